' Adds two numbers typed into text boxes and shows their sum to two decimals, with menu commands
' to save or load a five-line text record, print the form, and open helper windows or the
' calculator. Each box's TextChanged handler parses its text into a shared value and success flag,
' and Calculate only reads those fields. Save and open use the same line order: title, unit word,
' the two inputs, then the shown result.
Imports System.IO

Public Class frmSurveyHI
    '//FIELDS
    Dim strInputR As String
    ''' <summary>
    ''' Booleans start False, so Calculate before any typing clears the output.
    ''' </summary>
    Dim blnInputR As Boolean
    Dim dblInputR As Double

    Dim strInputBME As String
    Dim blnInputBME As Boolean
    Dim dblInputBME As Double

    Dim dblOutput As Double
    Dim strMetric As String

    '//EVENTS
    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        ' If either box fails to parse, lblOutput is cleared.
        If blnInputR = True And blnInputBME = True Then
            dblOutput = dblInputBME + dblInputR
            ' For example, 12.5 and 3.456 sum to 15.956, which is shown as 15.96.
            lblOutput.Text = FormatNumber(dblOutput.ToString, 2)
        Else
            lblOutput.Text = ""
        End If
    End Sub
    Private Sub txtbxR_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxR.TextChanged
        Me.strInputR = txtbxR.Text
        ' On failure TryParse leaves the value at 0, so the flag alone says whether the value can
        ' be used.
        Me.blnInputR = Double.TryParse(strInputR, Me.dblInputR)
    End Sub

    Private Sub txtbxBME_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxBME.TextChanged
        Me.strInputBME = txtbxBME.Text
        Me.blnInputBME = Double.TryParse(strInputBME, Me.dblInputBME)
    End Sub
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub
    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        PrintForm1.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeFullWindow)
    End Sub
    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim msgr As DialogResult = dlgSave.ShowDialog
        If msgr = DialogResult.OK Then
            ' False overwrites any existing file instead of appending.
            Dim strmOutput As New StreamWriter(dlgSave.FileName, False)
            strmOutput.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                strmOutput.WriteLine("Metric")
            Else
                strmOutput.WriteLine("English")
            End If
            strmOutput.WriteLine(txtbxR.Text)
            strmOutput.WriteLine(txtbxBME.Text)
            ' The result is stored as displayed, not recomputed on load.
            strmOutput.WriteLine(lblOutput.Text)
            strmOutput.Close()
        End If
    End Sub
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim msgr As DialogResult = dlgOpen.ShowDialog
        If msgr = DialogResult.OK Then
            Dim strmOpen As New StreamReader(dlgOpen.FileName)
            Try
                txtbxTitle.Text = strmOpen.ReadLine
                strMetric = strmOpen.ReadLine
                ' Any other second line, including a missing one, unchecks the box.
                If Me.strMetric = "Metric" Then
                    cbxMetric.Checked = True
                Else
                    cbxMetric.Checked = False
                End If
                ' Setting these boxes raises TextChanged when the text differs, so the parsed
                ' fields follow the loaded inputs without retyping.
                txtbxR.Text = strmOpen.ReadLine
                txtbxBME.Text = strmOpen.ReadLine
                lblOutput.Text = strmOpen.ReadLine
            Finally
                ' Finally closes the reader even if reading or a control update throws.
                strmOpen.Close()
            End Try
        End If
    End Sub
    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim msg5 As New frmReferences
        ' Show(Me) opens a modeless window owned by this form.
        msg5.Show(Me)
    End Sub
    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim msg6 As New frmUnitConversion
        msg6.Show(Me)
    End Sub
    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")
    End Sub
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtbxTitle.Text = ""
        ' Clearing fires TextChanged, which resets the flags, so Calculate shows no result until new
        ' numbers are entered.
        txtbxR.Text = ""
        txtbxBME.Text = ""
        lblOutput.Text = ""
    End Sub
End Class
