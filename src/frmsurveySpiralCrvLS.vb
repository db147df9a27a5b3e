''' <summary>
''' Computes a single result from two typed numbers as 100 times the first divided by half the
''' second, and shows it to two decimals. Each input box's TextChanged handler parses its text into
''' a field and a success flag, and the Calculate button reads only those fields, so the parse
''' always reflects the current text. Save writes five lines in a fixed order (title, unit word,
''' both inputs, result) and Open reads them back in that same order. Other menu items close, print
''' or open helper forms.
''' </summary>
Public Class frmSurveySpiralCrvLS
    Private strInputAngS As String
    Private blnInputAngS As Boolean
    Private dblInputAngS As Double

    Private strInputD As String
    Private blnInputD As Boolean
    Private dblInputD As Double

    Private dblOutput As Double

    ''' <summary>
    ''' Holds the unit line read from a file; it is used only while loading.
    ''' </summary>
    Private strMetric As String

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        ' Both flags are set by the TextChanged handlers. If either box does not parse, the
        ' result is cleared.
        If blnInputAngS = True And blnInputD = True Then

            ' Dividing by half of D doubles the ratio: AngS 3 and D 40 give 100 * 3 / 20 = 15. A D
            ' of zero yields infinity (NaN if AngS is also zero) from Double division rather than
            ' an exception.
            dblOutput = 100 * dblInputAngS / (dblInputD / 2)

            ' FormatNumber converts the string back to a number and rounds to two places, so 15
            ' displays as "15.00".
            lblOutput.Text = FormatNumber(dblOutput.ToString, 2)
        Else
            lblOutput.Text = ""
        End If
    End Sub

    Private Sub txtbxAngS_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxAngS.TextChanged
        strInputAngS = txtbxAngS.Text
        ' On a failed parse TryParse leaves the value at zero and the flag False. Parsing follows
        ' the current culture's number format.
        blnInputAngS = Double.TryParse(strInputAngS, dblInputAngS)
    End Sub

    Private Sub txtbxD_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxD.TextChanged
        strInputD = txtbxD.Text
        blnInputD = Double.TryParse(strInputD, dblInputD)
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim OutStream As IO.StreamWriter

        Dim result As DialogResult = dlgSave.ShowDialog

        If result = Windows.Forms.DialogResult.OK Then
            ' False overwrites any existing file rather than appending.
            OutStream = New IO.StreamWriter(dlgSave.FileName, False)

            ' This line order must match what the Open handler reads back.
            OutStream.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                OutStream.WriteLine("Metric")
            Else
                OutStream.WriteLine("English")
            End If
            OutStream.WriteLine(txtbxAngS.Text)
            OutStream.WriteLine(txtbxD.Text)
            OutStream.WriteLine(lblOutput.Text)

            OutStream.Close()
        End If


    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim InStream As IO.StreamReader

        Dim result As DialogResult = dlgOpen.ShowDialog

        If result = Windows.Forms.DialogResult.OK Then
            InStream = New IO.StreamReader(dlgOpen.FileName)
            Try

                txtbxTitle.Text = InStream.ReadLine
                ' Any text other than exactly "Metric" leaves the box unchecked.
                strMetric = InStream.ReadLine
                If strMetric = "Metric" Then
                    cbxMetric.Checked = True
                Else
                    cbxMetric.Checked = False
                End If
                ' Setting these boxes fires their TextChanged handlers, so the parsed values and
                ' flags are refreshed. The result label instead shows the saved text and is not
                ' recalculated.
                txtbxAngS.Text = InStream.ReadLine
                txtbxD.Text = InStream.ReadLine
                lblOutput.Text = InStream.ReadLine

            Finally
                ' The Finally block closes the reader even if a read or assignment throws.
                InStream.Close()
            End Try
        End If


    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim ref As frmReferences
        ref = New frmReferences()
        ' Passing Me makes this form the owner of the new, non-modal window.
        ref.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim convert As frmUnitConversion
        convert = New frmUnitConversion()
        convert.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtbxTitle.Text = ""
        ' Clearing fires TextChanged, which resets the flags so Calculate shows no result.
        txtbxAngS.Text = ""
        txtbxD.Text = ""

        lblOutput.Text = ""


    End Sub
End Class
