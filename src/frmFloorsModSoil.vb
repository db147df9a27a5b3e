' Computes ho from three numeric inputs h, hs and Ef with a 1.4-power formula, optionally in
' metric units, and saves or reloads the form's fields as a six-line text file. Each input box's
' TextChanged handler re-parses its text into shared fields, so btnCalculate_Click reads those
' cached values rather than the boxes. Loading a file or clearing the form sets the box texts,
' which fires the same handlers and keeps the cached values in step.
Option Strict On
Option Explicit On
Option Infer Off

Public Class frmFloorsModSoil

    ''' <summary>
    ''' Each input keeps its raw text, whether it parsed as a Double, and the parsed value; only the
    ''' TextChanged handlers write these.
    ''' </summary>
    Dim strInputh As String
    Dim blnInputh As Boolean
    Dim dblInputh As Double

    Dim strInpuths As String
    Dim blnInpuths As Boolean
    Dim dblInpuths As Double

    Dim strInputEf As String
    Dim blnInputEf As Boolean
    Dim dblInputEf As Double

    Dim dblOutputho As Double

    Dim strMetric As String

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click

        ' Any empty or unparsable input leaves its flag False, so nothing is calculated and
        ' lblOutput is cleared.
        If blnInputh And blnInpuths And blnInputEf = True Then

            Dim dblEf As Double = dblInputEf
            Dim dblh As Double = dblInputh
            Dim dblhs As Double = dblInpuths

            If cbxMetric.Checked = True Then
                dblEf = dblEf * 0.1450377
                dblh = dblh * 0.03937007874
                dblhs = dblhs * 0.03937007874
            End If

            ' Example: h=6, hs=10, Ef=1000 gives an inner term of 0.63, then 12.286 − 0.524 =
            ' 11.762, so ho ≈ 5.82. If the subtracted term exceeds h^1.4 the base is negative and
            ' the result is NaN.
            dblOutputho = ((dblh ^ 1.4 - (0.0063 * dblEf ^ (1 / 3) * dblhs) ^ 1.4) ^ (1 / 1.4))
            If cbxMetric.Checked = True Then dblOutputho = dblOutputho * 25.4
            lblOutput.Text = FormatNumber(dblOutputho.ToString, 2)

        Else
            lblOutput.Text = ""
        End If

    End Sub

    Private Sub txtbxh_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxh.TextChanged

        strInputh = Me.txtbxh.Text
        ' On failure TryParse sets dblInputh to 0, but the False flag keeps that value out of the
        ' calculation.
        blnInputh = Double.TryParse(strInputh, dblInputh)

    End Sub

    Private Sub txtbxhs_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxhs.TextChanged

        strInpuths = Me.txtbxhs.Text
        blnInpuths = Double.TryParse(strInpuths, dblInpuths)

    End Sub

    Private Sub txtbxEf_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxEf.TextChanged

        strInputEf = Me.txtbxEf.Text
        blnInputEf = Double.TryParse(strInputEf, dblInputEf)

    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.FullWindow)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim result As DialogResult = dlgSave.ShowDialog
        Dim sWriteData As System.IO.StreamWriter
        If result = Windows.Forms.DialogResult.OK Then
            ' False overwrites any existing file; the six lines written here must stay in the
            ' order the open handler reads them back.
            sWriteData = New System.IO.StreamWriter(dlgSave.FileName, False)
            sWriteData.WriteLine(txtbxTitle.Text)

            If cbxMetric.Checked = True Then
                sWriteData.WriteLine("Metric")
            Else
                sWriteData.WriteLine("English")
            End If

            sWriteData.WriteLine(txtbxh.Text)
            sWriteData.WriteLine(txtbxhs.Text)
            sWriteData.WriteLine(txtbxEf.Text)
            sWriteData.WriteLine(lblOutput.Text)

            sWriteData.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim result As DialogResult = dlgOpen.ShowDialog
        Dim sReadData As System.IO.StreamReader
        If result = Windows.Forms.DialogResult.OK Then
            sReadData = New System.IO.StreamReader(dlgOpen.FileName)
            Try
                txtbxTitle.Text = sReadData.ReadLine()

                strMetric = sReadData.ReadLine()
                ' Any text other than exactly "Metric" leaves the checkbox unchecked.
                If strMetric = "Metric" Then
                    cbxMetric.Checked = True
                Else
                    cbxMetric.Checked = False
                End If

                ' Each assignment fires that box's TextChanged handler, refreshing the parsed
                ' fields for the next Calculate.
                txtbxh.Text = sReadData.ReadLine()
                txtbxhs.Text = sReadData.ReadLine()
                txtbxEf.Text = sReadData.ReadLine()
                ' The result is shown as saved, not recomputed.
                lblOutput.Text = sReadData.ReadLine()

            Finally
                sReadData.Close()
            End Try
        End If
    End Sub


    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim menuRef As New frmReferences
        menuRef.Show(Me)
    End Sub


    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim menuConv As New frmUnitConversion
        menuConv.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Emptying the boxes fires their TextChanged handlers, whose failed parses set every input
        ' flag False.
        txtbxTitle.Text = ""
        txtbxh.Text = ""
        txtbxhs.Text = ""
        txtbxEf.Text = ""
        lblOutput.Text = ""
    End Sub
End Class
