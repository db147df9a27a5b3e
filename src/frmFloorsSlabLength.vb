''' <summary>
''' Computes a length from three numbers typed into text boxes, and also saves, opens, prints and
''' clears the form's entries. Each TextChanged handler re-parses its box into a Double field and a
''' success flag, and the Calculate button reads only those fields. When the metric box is checked,
''' the inputs are scaled by fixed factors before the formula, and the result is scaled afterwards.
''' Save writes six lines in a fixed order, and Open reads them back in that same order.
''' </summary>
Public Class frmFloorsSlabLength
    Dim strInputhr, strInputfs, strInputS As String
    ''' <summary>
    ''' Each flag is False until its box holds text that Double.TryParse accepts, and a failed parse
    ''' also leaves the matching value at 0.
    ''' </summary>
    Dim blnInputhr, blnInputfs, blnInputS As Boolean
    Dim dblInputhr, dblInputfs, dblInputS As Double
    Dim dblOutputL As Double
    Dim strMetric As String

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        Dim dblTemp As Double
        Dim dblhr As Double
        Dim dblfs As Double

        ' If any input fails to parse, nothing is calculated and lblOutput is cleared.
        If blnInputhr = True And blnInputfs = True And blnInputS = True Then
            ' Working on copies keeps the metric scaling out of the stored inputs, so repeated
            ' clicks do not rescale them.
            dblhr = dblInputhr
            dblfs = dblInputfs
            If cbxMetric.Checked = True Then
                dblhr = dblInputhr * 0.03937007874
                dblfs = dblInputfs * 0.1450377
            End If
            ' The result is L = (0.00047 * hr * (fs * S)^2)^(1/3). For example, hr = 1, fs = 10
            ' and S = 10 give 100, then 10000, then 4.7, whose cube root is about 1.675.
            dblTemp = dblfs * dblInputS
            dblTemp = dblTemp ^ 2
            'Find the value to get the cube root function using ^(1/3)
            dblOutputL = (0.00047 * dblhr * dblTemp) ^ (1 / 3)

            'Convert back to metric if necessary
            If cbxMetric.Checked = True Then
                ' The result is scaled only in metric mode, because the formula itself works in
                ' the unscaled units.
                dblOutputL = dblOutputL * 0.3048
            End If
            'Insert commas into the number
            lblOutput.Text = FormatNumber(dblOutputL.ToString, 3)
        Else
            lblOutput.Text = ""
        End If
    End Sub

    Private Sub txtbxhr_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxhr.TextChanged
        strInputhr = txtbxhr.Text
        ' Validation happens on every keystroke, so Calculate never parses text itself.
        blnInputhr = Double.TryParse(strInputhr, dblInputhr)
    End Sub

    Private Sub txtbxfs_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxfs.TextChanged
        strInputfs = txtbxfs.Text
        blnInputfs = Double.TryParse(strInputfs, dblInputfs)
    End Sub

    Private Sub txtbxS_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxS.TextChanged
        strInputS = txtbxS.Text
        blnInputS = Double.TryParse(strInputS, dblInputS)
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeFullWindow)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim objFile As System.IO.StreamWriter
        If dlgSave.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Passing False overwrites an existing file instead of appending to it.
            objFile = New System.IO.StreamWriter(dlgSave.FileName, False)
            ' The line order here must match the order the Open handler reads.
            objFile.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                objFile.WriteLine("Metric")
            Else
                objFile.WriteLine("English")
            End If
            objFile.WriteLine(txtbxhr.Text)
            objFile.WriteLine(txtbxfs.Text)
            objFile.WriteLine(txtbxS.Text)
            objFile.WriteLine(lblOutput.Text)
            objFile.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim objFile As System.IO.StreamReader
        If dlgOpen.ShowDialog = Windows.Forms.DialogResult.OK Then
            objFile = New System.IO.StreamReader(dlgOpen.FileName)
            Try
                txtbxTitle.Text = objFile.ReadLine
                strMetric = objFile.ReadLine
                ' Only the exact text "Metric" selects metric. Any other line, or a file that ends
                ' early, selects English.
                If strMetric = "Metric" Then
                    cbxMetric.Checked = True
                Else
                    cbxMetric.Checked = False
                End If
                ' Setting each Text property raises its TextChanged handler, which refreshes the
                ' parsed fields. The output is restored from the file, not recalculated.
                txtbxhr.Text = objFile.ReadLine
                txtbxfs.Text = objFile.ReadLine
                txtbxS.Text = objFile.ReadLine
                lblOutput.Text = objFile.ReadLine
            Finally
                objFile.Close()
            End Try
        End If
    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim frmReferencesNew As frmReferences = New frmReferences
        ' Each click opens a new instance owned by this form.
        frmReferencesNew.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim frmUnitConversionnew As frmUnitConversion = New frmUnitConversion
        frmUnitConversionnew.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")

    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtbxTitle.Text = ""
        ' Clearing the boxes makes their handlers set the flags to False, so a later Calculate
        ' blanks the output.
        txtbxhr.Text = ""
        txtbxfs.Text = ""
        txtbxS.Text = ""
        lblOutput.Text = ""

End Sub

End Class
