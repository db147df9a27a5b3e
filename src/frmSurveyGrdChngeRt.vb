''' <summary>
''' Computes a rate of grade change as (G2 − G1) / LC from three text boxes and shows it to two
''' decimals. Each input box's TextChanged handler parses its text into a field and sets a flag, and
''' btnCalculate_Click reads only those fields and flags. Save writes six lines in a fixed order:
''' title, "Metric" or "English", G1, G2, LC and the result. Open reads them back in the same order.
''' Other menu items close or print the form, open helper forms, or start the Windows calculator.
''' </summary>
Public Class frmSurveyGrdChngeRt

    Dim strInputG1 As String
    Dim blnInputG1 As Boolean
    Dim dblInputG1 As Double
    Dim strInputG2 As String
    Dim blnInputG2 As Boolean
    Dim dblInputG2 As Double
    Dim strInputLC As String
    Dim blnInputLC As Boolean
    Dim dblInputLC As Double
    Dim dblOutput As Double
    Dim strMetric As String

    Private Sub btnCalculate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCalculate.Click
        ' The result is only refreshed when all three inputs are flagged; otherwise lblOutput
        ' is cleared.
        If (blnInputG1 = True) And (blnInputG2 = True) And (blnInputLC = True) Then
            ' Example: G1 = -1.5, G2 = 2.5 and LC = 200 give (2.5 − (-1.5)) / 200 = 0.02, shown as
            ' "0.02".
            dblOutput = (dblInputG2 - dblInputG1) / dblInputLC
            lblOutput.Text = FormatNumber(dblOutput.ToString, 2)
        Else
            lblOutput.Text = ""
        End If



    End Sub

    Private Sub txtbxG1_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtbxG1.TextChanged
        strInputG1 = txtbxG1.Text
        ' When parsing fails, TryParse leaves dblInputG1 at 0 and the flag False, so Calculate
        ' blanks the result until the text parses.
        blnInputG1 = Double.TryParse(strInputG1, dblInputG1)
        If blnInputG1 AndAlso dblInputG1 <= 0 Then
            blnInputG1 = True
        End If

    End Sub

    Private Sub txtbxG2_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtbxG2.TextChanged
        strInputG2 = txtbxG2.Text
        blnInputG2 = Double.TryParse(strInputG2, dblInputG2)
        If blnInputG2 AndAlso dblInputG2 <= 0 Then
            blnInputG2 = True
        End If
    End Sub

    Private Sub txtbxLC_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtbxLC.TextChanged
        strInputLC = txtbxLC.Text
        ' The parsed LC is the divisor in btnCalculate_Click.
        blnInputLC = Double.TryParse(strInputLC, dblInputLC)
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItem4.Click
        Me.PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeFullWindow)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItem3.Click
        Dim resultsave As DialogResult = Me.dlgSave.ShowDialog
        If resultsave = DialogResult.OK Then
            ' Passing False overwrites any existing file. The line order here is the format the
            ' open handler expects.
            Dim writer As New IO.StreamWriter(Me.dlgSave.FileName, False)
            writer.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                writer.WriteLine("Metric")
            Else
                writer.WriteLine("English")
            End If

            writer.WriteLine(txtbxG1.Text)
            writer.WriteLine(txtbxG2.Text)
            writer.WriteLine(txtbxLC.Text)
            writer.WriteLine(lblOutput.Text)
            writer.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItem1.Click
        Dim result As DialogResult = Me.dlgOpen.ShowDialog
        If result = DialogResult.OK Then

            Dim reader As New IO.StreamReader(Me.dlgOpen.FileName)
            Try
                txtbxTitle.Text = reader.ReadLine

                strMetric = reader.ReadLine

                ' Any line other than exactly "Metric", including "English", unchecks the box.
                If strMetric = "Metric" Then
                    cbxMetric.Checked = True
                Else
                    cbxMetric.Checked = False
                End If

                ' Setting these texts raises each box's TextChanged, which re-parses the loaded
                ' values into the fields Calculate uses. lblOutput is restored from the file, not
                ' recomputed.
                txtbxG1.Text = reader.ReadLine
                txtbxG2.Text = reader.ReadLine
                txtbxLC.Text = reader.ReadLine
                lblOutput.Text = reader.ReadLine
            Finally
                ' Runs even if a read or assignment throws, so the file is not left open.
                reader.Close()
            End Try
        End If
    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim referencesfrm As New frmReferences

        ' Passing Me makes the new form owned by this one. Show is modeless, so both forms stay
        ' usable.
        referencesfrm.Show(Me)

    End Sub
    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim unitconversionfrm As New frmUnitConversion

        unitconversionfrm.Show(Me)

    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CalculatorToolStripMenuItem.Click
        Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub btnClear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClear.Click
        txtbxTitle.Text = ""
        ' Each emptied box raises TextChanged. Empty text fails TryParse, which clears its flag,
        ' so Calculate shows nothing until new values are typed.
        txtbxG1.Text = ""
        txtbxG2.Text = ""
        txtbxLC.Text = ""
        lblOutput.Text = ""
    End Sub
End Class
