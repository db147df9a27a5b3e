''' <summary>
''' Computes a result from a typed TP value with a piecewise linear formula over ranges of TP, and
''' shows it rounded to two decimals, multiplied by 25.4 when the metric box is checked. Each edit
''' of the TP box re-parses the text into the form's shared fields, and Calculate reads only those
''' fields. Save writes the title, the unit word, the TP text and the shown result as four lines,
''' and Open reads them back in that same order. Other menu items print or close the form, or open
''' the reference, conversion and calculator windows.
''' </summary>
Public Class frmFloorsFiberAllDefl
    Dim strInputTP As String
    Dim blnInputTP As Boolean
    Dim dblInputTP As Double
    Dim dblOutput As Double
    Dim strMetric As String

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        ''Determine if design is metric or English units
        If blnInputTP = True Then
            ' The ranges are tested in order, so a TP of exactly 5500 takes the 1000 to 5500
            ' formula and not the next one.
            If dblInputTP > 1000000 Or dblInputTP < 100 Then
                lblOutput.Text = "Invalid TP"
                Exit Sub
            ElseIf dblInputTP >= 100 And dblInputTP < 1000 Then
                ' For example, a TP of 1000 in the next range gives 0.1362 - 0.00622 = 0.12998,
                ' which is shown as 0.13.
                dblOutput = 0.221 - (dblInputTP * 0.0000911)
            ElseIf dblInputTP >= 1000 And dblInputTP <= 5500 Then
                dblOutput = 0.1362 - (dblInputTP * 0.00000622)
            ElseIf dblInputTP >= 5500 And dblInputTP < 10000 Then
                dblOutput = 0.1277 - (dblInputTP * 0.000004667)
            ElseIf dblInputTP >= 10000 And dblInputTP < 55000 Then
                dblOutput = 0.0842 - (dblInputTP * 0.00000031778)
            ElseIf dblInputTP >= 55000 And dblInputTP < 100000 Then
                dblOutput = 0.0789 - (dblInputTP * 0.0000002222)
            ElseIf dblInputTP >= 100000 And dblInputTP < 550000 Then
                dblOutput = 0.05819 - (dblInputTP * 0.000000014889)
            ElseIf dblInputTP >= 550000 Then
                ' At 550,000 the previous formula gives 0.05819 - 0.00819 = 0.05000, so this flat
                ' value continues the curve without a jump.
                dblOutput = 0.05
            End If
            If cbxMetric.Checked = True Then
                ' Scaling comes after the range formula, so 0.12998 becomes 3.30 when metric is
                ' checked.
                dblOutput = dblOutput * 25.4
            End If
            ' Rounding affects only the label, and dblOutput keeps full precision.
            lblOutput.Text = FormatNumber(dblOutput.ToString, 2)
        Else
            lblOutput.Text = ""
        End If
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        'close form
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        ' Only the client area is printed, without the title bar or borders.
        PrintForm1.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        'Saving labels
        Dim dlgResult As New DialogResult
        dlgResult = dlgSave.ShowDialog()
        If dlgResult = Windows.Forms.DialogResult.OK Then
            ' False overwrites any existing file, and the order of the lines written here must
            ' match the reads in the Open handler.
            Dim objWriter As New System.IO.StreamWriter(dlgSave.FileName, False)
            objWriter.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                objWriter.WriteLine("Metric")
            Else
                objWriter.WriteLine("English")
            End If
            objWriter.WriteLine(txtbxTP.Text)
            ' The label's text is saved as shown, so a file can store an empty result or Invalid
            ' TP.
            objWriter.WriteLine(lblOutput.Text)
            objWriter.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        'Open previously saved labels
        'Opens previously saved entry
        Dim dlgResult As New DialogResult
        dlgResult = dlgOpen.ShowDialog()
        If dlgResult = Windows.Forms.DialogResult.OK Then
            Dim objReader As New System.IO.StreamReader(dlgOpen.FileName)
            Try
                txtbxTitle.Text = objReader.ReadLine
                strMetric = objReader.ReadLine
                ' Any other text, including the Nothing returned for a missing line, unchecks the
                ' box.
                If strMetric = "Metric" Then
                    cbxMetric.Checked = True
                Else
                    cbxMetric.Checked = False
                End If
                ' Setting this text fires TextChanged, so the loaded TP is re-parsed before any
                ' later Calculate.
                txtbxTP.Text = objReader.ReadLine
                ' The saved result is shown as it was stored and is not recalculated.
                lblOutput.Text = objReader.ReadLine
            Finally
                ' Finally closes the file even if a read or a control update throws.
                objReader.Close()
            End Try
        End If
    End Sub

    Private Sub txtbxTP_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxTP.TextChanged
        'Allows for input of a decimal as a string
        strInputTP = txtbxTP.Text
        ' If the text does not parse, TryParse sets dblInputTP to 0 and Calculate shows no result.
        blnInputTP = (Double.TryParse(strInputTP, dblInputTP))
    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        'References
        Dim frmTableRef As New frmReferences
        ' Passing Me makes this form the owner of the new window.
        frmTableRef.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        'conversions
        Dim UnitConv As New frmUnitConversion
        UnitConv.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        'Calculator
        Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Clear Button:  clears all fields on the form
        txtbxTitle.Text = ""
        ' This fires TextChanged, so Calculate shows no result until a new TP is entered.
        txtbxTP.Text = ""
        lblOutput.Text = ""
    End Sub
End Class
