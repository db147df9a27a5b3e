''' <summary>
''' Estimates frost penetration depth from a typed design freezing index and a chosen soil option,
''' using piecewise linear tables. txtbxDFI_TextChanged parses the text box into dblInputDFI and
''' blnInputDFI on every edit, and btnCalculate_Click reads only those fields, so the calculation
''' always uses the last parse. The table result is multiplied by 25.4 when the metric box is
''' checked. Save writes five lines (title, unit word, option key, index text, result text) and Open
''' reads them back in the same order, so the two handlers must change together.
''' </summary>
Public Class frmPavementFP
    ''' <summary>
    ''' Key of the selected option, filled from the radio buttons on save and matched against them
    ''' on open.
    ''' </summary>
    Private strInputrbtn As String
    Private strInputDFI As String

    ''' <summary>
    ''' True only when the current index text parsed as a Double; it gates the whole calculation.
    ''' </summary>
    Private blnInputDFI As Boolean

    ''' <summary>
    ''' Parsed index; Double.TryParse leaves it at 0 when parsing fails.
    ''' </summary>
    Private dblInputDFI As Double

    Private dblOutputFP As Double

    ''' <summary>
    ''' Unit word read from a saved file; only the exact text "Metric" checks the metric box.
    ''' </summary>
    Private strMetric As String

    Private Sub btnCalculate_Click(sender As System.Object, e As System.EventArgs) Handles btnCalculate.Click
        'Calcuates the frost penetration depth based on the inputs of frost index and soil density
        dblOutputFP = 0
        ' If the text did not parse, no table runs and the result stays at the 0 set above, so the
        ' label shows 0.00.
        If blnInputDFI = True Then
            ' Each branch interpolates linearly: it subtracts the segment's start index and adds
            ' the depth at that start, so neighbouring segments join. For example, at 200 the
            ' first segment gives 100*0.01+18 = 19, which is the next segment's base. At 1500 the
            ' result is (1500-1000)*0.026+45 = 58. An index below 100 or above this table's top of
            ' 4600 matches no branch and leaves 0.
            If rbtn5per100.Checked = True Then
                If dblInputDFI >= 100 And dblInputDFI <= 200 Then
                    dblOutputFP = ((dblInputDFI - 100) * 0.01) + 18
                ElseIf dblInputDFI > 200 And dblInputDFI <= 400 Then
                    dblOutputFP = ((dblInputDFI - 200) * 0.035) + 19
                ElseIf dblInputDFI > 400 And dblInputDFI <= 1000 Then
                    dblOutputFP = ((dblInputDFI - 400) * 0.031667) + 26
                ElseIf dblInputDFI > 1000 And dblInputDFI <= 2000 Then
                    dblOutputFP = ((dblInputDFI - 1000) * 0.026) + 45
                ElseIf dblInputDFI > 2000 And dblInputDFI <= 3000 Then
                    dblOutputFP = ((dblInputDFI - 2000) * 0.024) + 71
                ElseIf dblInputDFI > 3000 And dblInputDFI <= 4600 Then
                    dblOutputFP = ((dblInputDFI - 3000) * 0.020667) + 95
                End If
            End If
            ' Each option block is a separate If, so if more than one button were checked, the
            ' later block's result would overwrite the earlier one.
            If rbtn20per100.Checked = True Then
                If dblInputDFI >= 100 And dblInputDFI <= 200 Then
                    dblOutputFP = ((dblInputDFI - 100) * 0.01) + 15
                ElseIf dblInputDFI > 200 And dblInputDFI <= 400 Then
                    dblOutputFP = ((dblInputDFI - 200) * 0.03) + 16
                ElseIf dblInputDFI > 400 And dblInputDFI <= 1000 Then
                    dblOutputFP = ((dblInputDFI - 400) * 0.03) + 22
                ElseIf dblInputDFI > 1000 And dblInputDFI <= 2000 Then
                    dblOutputFP = ((dblInputDFI - 1000) * 0.023) + 40
                ElseIf dblInputDFI > 2000 And dblInputDFI <= 3000 Then
                    dblOutputFP = ((dblInputDFI - 2000) * 0.019) + 63
                ElseIf dblInputDFI > 3000 And dblInputDFI <= 4600 Then
                    dblOutputFP = ((dblInputDFI - 3000) * 0.015) + 82
                End If
            End If
            ' This table has different breakpoints and tops out at 4300. For example, 3000 gives
            ' (3000-2000)*0.02533+80 = 105.33.
            If rbtn5per115.Checked = True Then
                If dblInputDFI >= 100 And dblInputDFI <= 400 Then
                    dblOutputFP = ((dblInputDFI - 100) * 0.04) + 18
                ElseIf dblInputDFI > 400 And dblInputDFI <= 1000 Then
                    dblOutputFP = ((dblInputDFI - 400) * 0.035) + 30
                ElseIf dblInputDFI > 1000 And dblInputDFI <= 2000 Then
                    dblOutputFP = ((dblInputDFI - 1000) * 0.029) + 51
                ElseIf dblInputDFI > 2000 And dblInputDFI <= 3500 Then
                    dblOutputFP = ((dblInputDFI - 2000) * 0.02533) + 80
                ElseIf dblInputDFI > 3500 And dblInputDFI <= 4300 Then
                    dblOutputFP = ((dblInputDFI - 3500) * 0.0275) + 118
                End If
            End If
            ' This is the widest table and accepts an index up to 5400.
            If rbtn15per115.Checked = True Then
                If dblInputDFI >= 100 And dblInputDFI <= 400 Then
                    dblOutputFP = ((dblInputDFI - 100) * 0.04) + 16
                ElseIf dblInputDFI > 400 And dblInputDFI <= 1000 Then
                    dblOutputFP = ((dblInputDFI - 400) * 0.02667) + 28
                ElseIf dblInputDFI > 1000 And dblInputDFI <= 2000 Then
                    dblOutputFP = ((dblInputDFI - 1000) * 0.026) + 44
                ElseIf dblInputDFI > 2000 And dblInputDFI <= 3500 Then
                    dblOutputFP = ((dblInputDFI - 2000) * 0.022667) + 70
                ElseIf dblInputDFI > 3500 And dblInputDFI <= 5400 Then
                    dblOutputFP = ((dblInputDFI - 3500) * 0.018947) + 104
                End If
            End If
            ' These two options share one table, so they always give the same depth.
            If rbtn2per135.Checked = True Or rbtn5per150.Checked = True Then
                If dblInputDFI >= 100 And dblInputDFI <= 400 Then
                    dblOutputFP = ((dblInputDFI - 100) * 0.06) + 18
                ElseIf dblInputDFI > 400 And dblInputDFI <= 700 Then
                    dblOutputFP = ((dblInputDFI - 400) * 0.04) + 36
                ElseIf dblInputDFI > 700 And dblInputDFI <= 1000 Then
                    dblOutputFP = ((dblInputDFI - 700) * 0.04) + 48
                ElseIf dblInputDFI > 1000 And dblInputDFI <= 2000 Then
                    dblOutputFP = ((dblInputDFI - 1000) * 0.042) + 60
                ElseIf dblInputDFI > 2000 And dblInputDFI <= 4400 Then
                    dblOutputFP = ((dblInputDFI - 2000) * 0.040833) + 102
                End If
            End If
            If rbtn7per135.Checked = True Then
                If dblInputDFI >= 100 And dblInputDFI <= 400 Then
                    dblOutputFP = ((dblInputDFI - 100) * 0.05) + 16
                ElseIf dblInputDFI > 400 And dblInputDFI <= 700 Then
                    dblOutputFP = ((dblInputDFI - 400) * 0.036667) + 31
                ElseIf dblInputDFI > 700 And dblInputDFI <= 1000 Then
                    dblOutputFP = ((dblInputDFI - 700) * 0.033333) + 42
                ElseIf dblInputDFI > 1000 And dblInputDFI <= 2000 Then
                    dblOutputFP = ((dblInputDFI - 1000) * 0.04) + 52
                ElseIf dblInputDFI > 2000 And dblInputDFI <= 4400 Then
                    dblOutputFP = ((dblInputDFI - 2000) * 0.031667) + 92
                End If
            End If
            ' For example, 500 gives (500-400)*0.053333+40, which is about 45.33.
            If rbtn2per150.Checked = True Then
                If dblInputDFI >= 100 And dblInputDFI <= 400 Then
                    dblOutputFP = ((dblInputDFI - 100) * 0.07) + 19
                ElseIf dblInputDFI > 400 And dblInputDFI <= 700 Then
                    dblOutputFP = ((dblInputDFI - 400) * 0.053333) + 40
                ElseIf dblInputDFI > 700 And dblInputDFI <= 1000 Then
                    dblOutputFP = ((dblInputDFI - 700) * 0.046667) + 56
                ElseIf dblInputDFI > 1000 And dblInputDFI <= 2000 Then
                    dblOutputFP = ((dblInputDFI - 1000) * 0.048) + 70
                ElseIf dblInputDFI > 2000 And dblInputDFI <= 4400 Then
                    dblOutputFP = ((dblInputDFI - 2000) * 0.046667) + 118
                End If
            End If
        End If
        ' The conversion runs after the table lookup, so a zero or out-of-range result stays 0.
        If cbxMetric.Checked = True Then
            dblOutputFP = dblOutputFP * 25.4
        End If
        ' The depth is turned into a string and formatted back to two decimal places for display.
        lblOutputFP.Text = FormatNumber(dblOutputFP.ToString, 2)
    End Sub

    Private Sub ToolStripMenuItem2_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem4.Click
        ' Prints the whole form window through the PowerPacks PrintForm component.
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeFullWindow)
    End Sub

    Private Sub ToolStripMenuItem3_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim Result As DialogResult = dlgSave.ShowDialog()
        If Result = System.Windows.Forms.DialogResult.OK Then
            ' False means any existing file at the chosen path is overwritten rather than appended
            ' to.
            Dim objOutputFile As New System.IO.StreamWriter(dlgSave.FileName, False)
            objOutputFile.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                objOutputFile.WriteLine("Metric")
            Else
                objOutputFile.WriteLine("English")
            End If
            ' Reset so that with no option selected an empty line is still written, keeping the
            ' five-line layout that Open expects.
            strInputrbtn = ""
            If rbtn5per100.Checked = True Then
                strInputrbtn = "5per100"
            End If
            If rbtn20per100.Checked = True Then
                strInputrbtn = "20per100"
            End If
            If rbtn5per115.Checked = True Then
                strInputrbtn = "5per115"
            End If
            If rbtn15per115.Checked = True Then
                strInputrbtn = "15per115"
            End If
            If rbtn2per135.Checked = True Then
                strInputrbtn = "2per135"
            End If
            If rbtn7per135.Checked = True Then
                strInputrbtn = "7per135"
            End If
            If rbtn2per150.Checked = True Then
                strInputrbtn = "2per150"
            End If
            If rbtn5per150.Checked = True Then
                strInputrbtn = "5per150"
            End If
            objOutputFile.WriteLine(strInputrbtn)
            ' The raw text box content and the label text are saved, not the parsed values, so the
            ' stored result matches the inputs only if Calculate was run after the last edit.
            objOutputFile.WriteLine(txtbxDFI.Text)
            objOutputFile.WriteLine(lblOutputFP.Text)
            objOutputFile.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem1.Click
        'TITLE
        Dim Result As DialogResult = dlgOpen.ShowDialog()
        If Result = System.Windows.Forms.DialogResult.OK Then
            Dim objInputFile As New System.IO.StreamReader(dlgOpen.FileName)
            Try

                ' Lines are read in the order Save wrote them; ReadLine returns Nothing once the
                ' file ends, so a short file leaves the later fields blank.
                txtbxTitle.Text = objInputFile.ReadLine
                strMetric = objInputFile.ReadLine
                ' Any other value, including a missing line, unchecks the metric box.
                If strMetric = "Metric" Then
                    cbxMetric.Checked = True
                Else
                    cbxMetric.Checked = False
                End If

                ' An unknown or empty key checks nothing, so the option selected before opening
                ' stays as it was.
                strInputrbtn = objInputFile.ReadLine
                If strInputrbtn = "5per100" Then
                    rbtn5per100.Checked = True
                End If
                If strInputrbtn = "20per100" Then
                    rbtn20per100.Checked = True
                End If
                If strInputrbtn = "5per115" Then
                    rbtn5per115.Checked = True
                End If
                If strInputrbtn = "15per115" Then
                    rbtn15per115.Checked = True
                End If
                If strInputrbtn = "2per135" Then
                    rbtn2per135.Checked = True
                End If
                If strInputrbtn = "7per135" Then
                    rbtn7per135.Checked = True
                End If
                If strInputrbtn = "2per150" Then
                    rbtn2per150.Checked = True
                End If
                If strInputrbtn = "5per150" Then
                    rbtn5per150.Checked = True
                End If

                ' Assigning the text fires txtbxDFI_TextChanged, which refreshes dblInputDFI and
                ' blnInputDFI for the next calculation.
                txtbxDFI.Text = objInputFile.ReadLine
                ' The saved result is shown as stored, not recalculated from the loaded inputs.
                lblOutputFP.Text = objInputFile.ReadLine

            Finally
                ' The Finally block closes the reader even if reading or assigning a line throws.
                objInputFile.Close()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Runs on every change to the text, including changes made by Open and Clear, so the parsed
    ''' fields always follow the box.
    ''' </summary>
    Private Sub txtbxDFI_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtbxDFI.TextChanged
        strInputDFI = txtbxDFI.Text
        ' Parsing uses the current culture's number format; on failure the flag becomes False and
        ' the value 0.
        blnInputDFI = Double.TryParse(strInputDFI, dblInputDFI)
    End Sub

    '********************************************
    '***** MENU BAR AND MENU FORMS ITEMS ********
    '********************************************

    Private Sub ReferenceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReferenceToolStripMenuItem.Click
        ' A new non-modal instance is opened on each click, owned by this form.
        Dim frmReferences As New frmReferences
        frmReferences.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim frmUnitConversion As New frmUnitConversion
        frmUnitConversion.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CalculatorToolStripMenuItem.Click
        ' Launches the calculator from a fixed system path.
        Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    '********************************************
    '***** MENU BAR AND MENU FORMS ITEMS ********
    '********************************************

    Private Sub btnClear_Click(sender As System.Object, e As System.EventArgs) Handles btnClear.Click
        ' Clearing the index box fires TextChanged, which sets blnInputDFI to False. The metric
        ' box is not reset.
        txtbxTitle.Text = ""
        rbtn5per100.Checked = False
        rbtn20per100.Checked = False
        rbtn5per115.Checked = False
        rbtn15per115.Checked = False
        rbtn2per135.Checked = False
        rbtn7per135.Checked = False
        rbtn2per150.Checked = False
        rbtn5per150.Checked = False
        txtbxDFI.Text = ""
        lblOutputFP.Text = ""
    End Sub
End Class
