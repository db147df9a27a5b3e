''' <summary>
''' Turns a CBR number typed into txtbxCBR and a DI choice from ten radio buttons into one result,
''' using a piecewise-linear formula for each DI, and shows it with two decimals in lblOutputt.
''' txtbxCBR_TextChanged parses the text on every edit into the shared fields blnInputCBR and
''' dblInputCBR, and btnCalculate_Click reads those fields rather than the text box. When cbxMetric
''' is checked, the result is multiplied by 25.4 before it is shown. The save handler writes five
''' lines (title, unit word, CBR text, DI number, result text), and the open handler reads them back
''' in that same order. The other menu handlers close or print the form, open child forms, or start
''' the calculator.
''' </summary>
Public Class frmPavementDIFlex
    ''' <summary>
    ''' Holds the raw text from the last edit of txtbxCBR, kept only for the parse in
    ''' txtbxCBR_TextChanged.
    ''' </summary>
    Dim strInputCBR As String
    ''' <summary>
    ''' True only while the current txtbxCBR text parses as a Double. This is the gate
    ''' btnCalculate_Click checks before doing anything else.
    ''' </summary>
    Dim blnInputCBR As Boolean
    ''' <summary>
    ''' Parsed CBR value. It is meaningful only while blnInputCBR is True, because a failed TryParse
    ''' leaves it at 0.
    ''' </summary>
    Dim dblInputCBR As Double
    Dim strInputDI As String
    Dim blnInputDI As Boolean
    ''' <summary>
    ''' DI number 1 to 10, rebuilt from the radio buttons on every Calculate click, so it never
    ''' carries a stale choice into a calculation.
    ''' </summary>
    Dim IntInputDI As Integer
    ''' <summary>
    ''' Kept between clicks, but it is always overwritten before display, because every DI branch's
    ''' bands together cover the whole accepted range from 2 through 50.
    ''' </summary>
    Dim dblOutputt As Double
    ''' <summary>
    ''' Scratch strings for the unit line and the DI line read back by the open handler.
    ''' </summary>
    Dim strMetric, strbutton As String

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click

        ' blnInputCBR is set only by txtbxCBR_TextChanged. When the text does not parse, the click
        ' calculates nothing and the result is cleared.
        If blnInputCBR Then
            ' CBR must lie between 2 and 50 inclusive, the span the formulas below cover. For
            ' example, 1.5 or 55 shows "Invalid CBR" and leaves dblOutputt untouched.
            If dblInputCBR > 50 Or dblInputCBR < 2 Then
                lblOutputt.Text = "Invalid CBR"
                Exit Sub
            End If
            ' If no button is checked, "Invalid DI" is shown and nothing is calculated.
            If rbtn1.Checked Then
                IntInputDI = 1
            ElseIf rbtn2.Checked Then
                IntInputDI = 2
            ElseIf rbtn3.Checked Then
                IntInputDI = 3
            ElseIf rbtn4.Checked Then
                IntInputDI = 4
            ElseIf rbtn5.Checked Then
                IntInputDI = 5
            ElseIf rbtn6.Checked Then
                IntInputDI = 6
            ElseIf rbtn7.Checked Then
                IntInputDI = 7
            ElseIf rbtn8.Checked Then
                IntInputDI = 8
            ElseIf rbtn9.Checked Then
                IntInputDI = 9
            ElseIf rbtn10.Checked Then
                IntInputDI = 10
            Else
                lblOutputt.Text = "Invalid DI"
                Exit Sub
            End If

            ' Each DI branch is a run of independent If lines, one per CBR band. The bands don't
            ' overlap and each upper bound is inclusive, so exactly one line assigns. For example,
            ' DI 1 with CBR 4 falls in the band above 3 up to 5 and gives 20.5 - 4 × 2 = 12.5. A
            ' value exactly on an edge, such as 5, uses the lower band.
            If IntInputDI = 1 Then
                ' At the shared edge of 2.5, both DI 1 formulas agree: 29 - 12.5 = 16.5, and 26.5
                ' - 10 = 16.5.
                If dblInputCBR >= 2 And dblInputCBR <= 2.5 Then dblOutputt = 29 - dblInputCBR * 5
                If dblInputCBR > 2.5 And dblInputCBR <= 3 Then dblOutputt = 26.5 - dblInputCBR * 4
                If dblInputCBR > 3 And dblInputCBR <= 5 Then dblOutputt = 20.5 - dblInputCBR * 2
                If dblInputCBR > 5 And dblInputCBR <= 6 Then dblOutputt = 17 - dblInputCBR * 1.3
                If dblInputCBR > 6 And dblInputCBR <= 8 Then dblOutputt = 14.6 - dblInputCBR * 0.9
                If dblInputCBR > 8 And dblInputCBR <= 10 Then dblOutputt = 11.8 - dblInputCBR * 0.55
                If dblInputCBR > 10 And dblInputCBR <= 15 Then dblOutputt = 10.3 - dblInputCBR * 0.4
                If dblInputCBR > 15 And dblInputCBR <= 20 Then dblOutputt = 7.6 - dblInputCBR * 0.22
                If dblInputCBR > 20 And dblInputCBR <= 32 Then dblOutputt = 5.2 - dblInputCBR * 0.1
                ' Above 32 the result is a flat 2. The sloped band meets it at CBR 32, because 5.2
                ' - 32 × 0.1 = 2.
                If dblInputCBR > 32 And dblInputCBR <= 50 Then dblOutputt = 2


            ElseIf IntInputDI = 2 Then
                If dblInputCBR >= 2 And dblInputCBR <= 2.5 Then dblOutputt = 34 - dblInputCBR * 6
                If dblInputCBR > 2.5 And dblInputCBR <= 3 Then dblOutputt = 26.5 - dblInputCBR * 3
                If dblInputCBR > 3 And dblInputCBR <= 5 Then dblOutputt = 25 - dblInputCBR * 2.5
                If dblInputCBR > 5 And dblInputCBR <= 6 Then dblOutputt = 20 - dblInputCBR * 1.5
                If dblInputCBR > 6 And dblInputCBR <= 8 Then dblOutputt = 17.6 - dblInputCBR * 1.1
                If dblInputCBR > 8 And dblInputCBR <= 10 Then dblOutputt = 14.4 - dblInputCBR * 0.7
                If dblInputCBR > 10 And dblInputCBR <= 15 Then dblOutputt = 12 - dblInputCBR * 0.46
                If dblInputCBR > 15 And dblInputCBR <= 20 Then dblOutputt = 9 - dblInputCBR * 0.26
                If dblInputCBR > 20 And dblInputCBR <= 30 Then dblOutputt = 5.8 - dblInputCBR * 0.1
                If dblInputCBR > 30 And dblInputCBR <= 35 Then dblOutputt = 7.6 - dblInputCBR * 0.16
                ' Above 35 the result is a flat 2. The band before it reaches that value at CBR
                ' 35, because 7.6 - 35 × 0.16 = 2.
                If dblInputCBR > 35 And dblInputCBR <= 50 Then dblOutputt = 2


            ElseIf IntInputDI = 3 Then
                If dblInputCBR >= 2 And dblInputCBR <= 2.5 Then dblOutputt = 37 - dblInputCBR * 6
                If dblInputCBR > 2.5 And dblInputCBR <= 3 Then dblOutputt = 34.5 - dblInputCBR * 5
                If dblInputCBR > 3 And dblInputCBR <= 5 Then dblOutputt = 27 - dblInputCBR * 2.5
                If dblInputCBR > 5 And dblInputCBR <= 6 Then dblOutputt = 24.5 - dblInputCBR * 2
                If dblInputCBR > 6 And dblInputCBR <= 8 Then dblOutputt = 20 - dblInputCBR * 1.25
                If dblInputCBR > 8 And dblInputCBR <= 10 Then dblOutputt = 16 - dblInputCBR * 0.75
                If dblInputCBR > 10 And dblInputCBR <= 15 Then dblOutputt = 13.9 - dblInputCBR * 0.54
                If dblInputCBR > 15 And dblInputCBR <= 20 Then dblOutputt = 10.3 - dblInputCBR * 0.3
                If dblInputCBR > 20 And dblInputCBR <= 30 Then dblOutputt = 7.5 - dblInputCBR * 0.16
                If dblInputCBR > 30 And dblInputCBR <= 39 Then dblOutputt = 5.03 - dblInputCBR * 0.0778
                ' The flat 2 starts at 39. The band before it gives 5.03 - 39 × 0.0778 = 1.9958
                ' there, so the two differ slightly at the join.
                If dblInputCBR > 39 And dblInputCBR <= 50 Then dblOutputt = 2


            ElseIf IntInputDI = 4 Then
                If dblInputCBR >= 2 And dblInputCBR <= 2.5 Then dblOutputt = 37.5 - dblInputCBR * 5
                If dblInputCBR > 2.5 And dblInputCBR <= 3 Then dblOutputt = 37.5 - dblInputCBR * 5
                If dblInputCBR > 3 And dblInputCBR <= 5 Then dblOutputt = 31.5 - dblInputCBR * 3
                If dblInputCBR > 5 And dblInputCBR <= 6 Then dblOutputt = 26.5 - dblInputCBR * 2
                If dblInputCBR > 6 And dblInputCBR <= 8 Then dblOutputt = 23.5 - dblInputCBR * 1.5
                If dblInputCBR > 8 And dblInputCBR <= 10 Then dblOutputt = 18.3 - dblInputCBR * 0.85
                If dblInputCBR > 10 And dblInputCBR <= 15 Then dblOutputt = 16.4 - dblInputCBR * 0.66
                If dblInputCBR > 15 And dblInputCBR <= 20 Then dblOutputt = 11.6 - dblInputCBR * 0.34
                If dblInputCBR > 20 And dblInputCBR <= 30 Then dblOutputt = 8.2 - dblInputCBR * 0.17
                If dblInputCBR > 30 And dblInputCBR <= 42 Then dblOutputt = 5.85 - dblInputCBR * 0.09167
                ' The flat 2 starts at 42. The band before it gives 5.85 - 42 × 0.09167, about 2.0
                ' there.
                If dblInputCBR > 42 And dblInputCBR <= 50 Then dblOutputt = 2


            ElseIf IntInputDI = 5 Then
                If dblInputCBR >= 2 And dblInputCBR <= 2.5 Then dblOutputt = 42.5 - dblInputCBR * 6
                If dblInputCBR > 2.5 And dblInputCBR <= 3 Then dblOutputt = 42.5 - dblInputCBR * 6
                If dblInputCBR > 3 And dblInputCBR <= 5 Then dblOutputt = 33.5 - dblInputCBR * 3
                If dblInputCBR > 5 And dblInputCBR <= 6 Then dblOutputt = 28.5 - dblInputCBR * 2
                If dblInputCBR > 6 And dblInputCBR <= 8 Then dblOutputt = 25.5 - dblInputCBR * 1.5
                If dblInputCBR > 8 And dblInputCBR <= 10 Then dblOutputt = 23.5 - dblInputCBR * 1.25
                If dblInputCBR > 10 And dblInputCBR <= 15 Then dblOutputt = 18 - dblInputCBR * 0.7
                If dblInputCBR > 15 And dblInputCBR <= 20 Then dblOutputt = 13.2 - dblInputCBR * 0.38
                If dblInputCBR > 20 And dblInputCBR <= 30 Then dblOutputt = 10 - dblInputCBR * 0.22
                If dblInputCBR > 30 And dblInputCBR <= 46 Then dblOutputt = 6.025 - dblInputCBR * 0.0875
                ' The flat 2 starts at 46. The band before it gives 6.025 - 46 × 0.0875 = 2.0
                ' there.
                If dblInputCBR > 46 And dblInputCBR <= 50 Then dblOutputt = 2


            ElseIf IntInputDI = 6 Then
                If dblInputCBR >= 2 And dblInputCBR <= 2.5 Then dblOutputt = 50 - dblInputCBR * 8
                If dblInputCBR > 2.5 And dblInputCBR <= 3 Then dblOutputt = 45 - dblInputCBR * 6
                If dblInputCBR > 3 And dblInputCBR <= 5 Then dblOutputt = 37.5 - dblInputCBR * 3.5
                If dblInputCBR > 5 And dblInputCBR <= 6 Then dblOutputt = 30 - dblInputCBR * 2
                If dblInputCBR > 6 And dblInputCBR <= 8 Then dblOutputt = 28.5 - dblInputCBR * 1.75
                If dblInputCBR > 8 And dblInputCBR <= 10 Then dblOutputt = 22.5 - dblInputCBR * 1
                If dblInputCBR > 10 And dblInputCBR <= 15 Then dblOutputt = 20.3 - dblInputCBR * 0.78
                If dblInputCBR > 15 And dblInputCBR <= 20 Then dblOutputt = 15.5 - dblInputCBR * 0.46
                If dblInputCBR > 20 And dblInputCBR <= 30 Then dblOutputt = 10.5 - dblInputCBR * 0.21
                If dblInputCBR > 30 And dblInputCBR <= 48 Then dblOutputt = 7.867 - dblInputCBR * 0.1222
                ' The flat 2 starts at 48. The band before it gives 7.867 - 48 × 0.1222, about 2.0
                ' there.
                If dblInputCBR > 48 And dblInputCBR <= 50 Then dblOutputt = 2


            ElseIf IntInputDI = 7 Then
                If dblInputCBR >= 2 And dblInputCBR <= 2.5 Then dblOutputt = 55 - dblInputCBR * 9
                If dblInputCBR > 2.5 And dblInputCBR <= 3 Then dblOutputt = 47.5 - dblInputCBR * 6
                If dblInputCBR > 3 And dblInputCBR <= 5 Then dblOutputt = 40.75 - dblInputCBR * 3.75
                If dblInputCBR > 5 And dblInputCBR <= 6 Then dblOutputt = 34.5 - dblInputCBR * 2.5
                If dblInputCBR > 6 And dblInputCBR <= 8 Then dblOutputt = 28.5 - dblInputCBR * 1.5
                If dblInputCBR > 8 And dblInputCBR <= 10 Then dblOutputt = 26.5 - dblInputCBR * 1.25
                If dblInputCBR > 10 And dblInputCBR <= 15 Then dblOutputt = 23 - dblInputCBR * 0.9
                If dblInputCBR > 15 And dblInputCBR <= 20 Then dblOutputt = 17 - dblInputCBR * 0.5
                If dblInputCBR > 20 And dblInputCBR <= 30 Then dblOutputt = 12.2 - dblInputCBR * 0.26
                If dblInputCBR > 30 And dblInputCBR <= 48 Then dblOutputt = 8.4 - dblInputCBR * 0.1333
                If dblInputCBR > 48 And dblInputCBR <= 50 Then dblOutputt = 2


            ElseIf IntInputDI = 8 Then
                If dblInputCBR >= 2 And dblInputCBR <= 2.5 Then dblOutputt = 56 - dblInputCBR * 8
                If dblInputCBR > 2.5 And dblInputCBR <= 3 Then dblOutputt = 56 - dblInputCBR * 8
                If dblInputCBR > 3 And dblInputCBR <= 5 Then dblOutputt = 44 - dblInputCBR * 4
                If dblInputCBR > 5 And dblInputCBR <= 6 Then dblOutputt = 39 - dblInputCBR * 3
                If dblInputCBR > 6 And dblInputCBR <= 8 Then dblOutputt = 30 - dblInputCBR * 1.5
                If dblInputCBR > 8 And dblInputCBR <= 10 Then dblOutputt = 30 - dblInputCBR * 1.5
                If dblInputCBR > 10 And dblInputCBR <= 15 Then dblOutputt = 24 - dblInputCBR * 0.9
                If dblInputCBR > 15 And dblInputCBR <= 20 Then dblOutputt = 19.5 - dblInputCBR * 0.6
                If dblInputCBR > 20 And dblInputCBR <= 30 Then dblOutputt = 13.5 - dblInputCBR * 0.3
                ' DI 8 has no flat band. Its last sloped line runs to CBR 50 and ends at 7.8 - 50
                ' × 0.11 = 2.3.
                If dblInputCBR > 30 And dblInputCBR <= 50 Then dblOutputt = 7.8 - dblInputCBR * 0.11


            ElseIf IntInputDI = 9 Then
                If dblInputCBR >= 2 And dblInputCBR <= 2.5 Then dblOutputt = 63 - dblInputCBR * 10
                If dblInputCBR > 2.5 And dblInputCBR <= 3 Then dblOutputt = 58 - dblInputCBR * 8
                If dblInputCBR > 3 And dblInputCBR <= 5 Then dblOutputt = 46 - dblInputCBR * 4
                If dblInputCBR > 5 And dblInputCBR <= 6 Then dblOutputt = 41 - dblInputCBR * 3
                If dblInputCBR > 6 And dblInputCBR <= 8 Then dblOutputt = 35 - dblInputCBR * 2
                If dblInputCBR > 8 And dblInputCBR <= 10 Then dblOutputt = 29 - dblInputCBR * 1.25
                If dblInputCBR > 10 And dblInputCBR <= 15 Then dblOutputt = 26.5 - dblInputCBR * 1
                If dblInputCBR > 15 And dblInputCBR <= 20 Then dblOutputt = 20.8 - dblInputCBR * 0.62
                If dblInputCBR > 20 And dblInputCBR <= 30 Then dblOutputt = 15.4 - dblInputCBR * 0.35
                ' DI 9 also slopes all the way to 50 and ends at 8.725 - 50 × 0.1275 = 2.35.
                If dblInputCBR > 30 And dblInputCBR <= 50 Then dblOutputt = 8.725 - dblInputCBR * 0.1275


            ElseIf IntInputDI = 10 Then
                If dblInputCBR >= 2 And dblInputCBR <= 2.5 Then dblOutputt = 72 - dblInputCBR * 12
                If dblInputCBR > 2.5 And dblInputCBR <= 3 Then dblOutputt = 67 - dblInputCBR * 10
                If dblInputCBR > 3 And dblInputCBR <= 5 Then dblOutputt = 50.5 - dblInputCBR * 4.5
                If dblInputCBR > 5 And dblInputCBR <= 6 Then dblOutputt = 40.5 - dblInputCBR * 2.5
                If dblInputCBR > 6 And dblInputCBR <= 8 Then dblOutputt = 39 - dblInputCBR * 2.25
                If dblInputCBR > 8 And dblInputCBR <= 10 Then dblOutputt = 33 - dblInputCBR * 1.5
                If dblInputCBR > 10 And dblInputCBR <= 15 Then dblOutputt = 28 - dblInputCBR * 1
                If dblInputCBR > 15 And dblInputCBR <= 20 Then dblOutputt = 24.4 - dblInputCBR * 0.76
                If dblInputCBR > 20 And dblInputCBR <= 30 Then dblOutputt = 16.6 - dblInputCBR * 0.37
                ' DI 10 ends at 9.85 - 50 × 0.145 = 2.6 when CBR is 50.
                If dblInputCBR > 30 And dblInputCBR <= 50 Then dblOutputt = 9.85 - dblInputCBR * 0.145
            End If

            ' Scaling is applied after the band formula, so every table works in the same base
            ' units. For example, 12.5 becomes 12.5 × 25.4 = 317.5 when Metric is checked.
            If cbxMetric.Checked Then dblOutputt = dblOutputt * 25.4

            ' FormatNumber rounds the display to two decimal places, so 317.5 is shown as 317.50.
            ' The unrounded value stays in dblOutputt.
            lblOutputt.Text = FormatNumber(dblOutputt.ToString, 2)

        Else
            lblOutputt.Text = ""
        End If

    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        ' Closes only this form. Child forms opened with Show(Me) are owned by it.
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        ' FullWindow prints the whole window, title bar and borders included, rather than just the
        ' client area.
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.FullWindow)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim fileok As System.Windows.Forms.DialogResult
        ' Nothing is written unless the user confirms the save dialog.
        fileok = dlgSave.ShowDialog

        If fileok = Windows.Forms.DialogResult.OK Then
            ' The second argument, False, makes the writer overwrite any existing file instead of
            ' appending to it.
            Dim swSaveData As New System.IO.StreamWriter(dlgSave.FileName, False)
            ' The line order written here (title, unit, CBR, DI, result) is exactly the order
            ' ToolStripMenuItem1_Click reads back, so the two must change together.
            swSaveData.WriteLine(txtbxTitle.Text)

            ' Only the words "Metric" and "English" are written. The loader treats any text other
            ' than exactly "Metric" as unchecked.
            If cbxMetric.Checked Then
                swSaveData.WriteLine("Metric")
            Else
                swSaveData.WriteLine("English")
            End If

            ' The raw text is saved rather than dblInputCBR, so text that failed to parse is also
            ' restored as typed.
            swSaveData.WriteLine(txtbxCBR.Text)
            ' If no DI button is checked, an empty DI line is written.
            If rbtn1.Checked Then
                swSaveData.WriteLine("1")
            ElseIf rbtn2.Checked Then
                swSaveData.WriteLine("2")
            ElseIf rbtn3.Checked Then
                swSaveData.WriteLine("3")
            ElseIf rbtn4.Checked Then
                swSaveData.WriteLine("4")
            ElseIf rbtn5.Checked Then
                swSaveData.WriteLine("5")
            ElseIf rbtn6.Checked Then
                swSaveData.WriteLine("6")
            ElseIf rbtn7.Checked Then
                swSaveData.WriteLine("7")
            ElseIf rbtn8.Checked Then
                swSaveData.WriteLine("8")
            ElseIf rbtn9.Checked Then
                swSaveData.WriteLine("9")
            ElseIf rbtn10.Checked Then
                swSaveData.WriteLine("10")
            Else
                swSaveData.WriteLine("")
            End If

            ' The displayed text is stored as it is, which may be "Invalid CBR", "Invalid DI", an
            ' empty string or a value already scaled by 25.4.
            swSaveData.WriteLine(lblOutputt.Text)
            swSaveData.Close()
        End If

    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim fileok As System.Windows.Forms.DialogResult
        fileok = dlgOpen.ShowDialog
        If fileok = Windows.Forms.DialogResult.OK Then

            ' The Finally block closes the reader even if assigning a read value to a control
            ' throws.
            Dim rwReadData As New System.IO.StreamReader(dlgOpen.FileName)
            Try
                txtbxTitle.Text = rwReadData.ReadLine
                ' ReadLine returns Nothing past the end of the file. That compares unequal to
                ' "Metric", so a short file unchecks cbxMetric.
                strMetric = rwReadData.ReadLine
                If strMetric = "Metric" Then
                    cbxMetric.Checked = True
                Else
                    cbxMetric.Checked = False
                End If
                ' Setting Text raises txtbxCBR_TextChanged, which refreshes blnInputCBR and
                ' dblInputCBR just as typing would.
                txtbxCBR.Text = rwReadData.ReadLine
                strbutton = rwReadData.ReadLine
                ' An empty or unrecognised DI line matches no branch, so the radio buttons keep
                ' whatever state they had before the load.
                If strbutton = "1" Then
                    rbtn1.Checked = True
                ElseIf strbutton = "2" Then
                    rbtn2.Checked = True
                ElseIf strbutton = "3" Then
                    rbtn3.Checked = True
                ElseIf strbutton = "4" Then
                    rbtn4.Checked = True
                ElseIf strbutton = "5" Then
                    rbtn5.Checked = True
                ElseIf strbutton = "6" Then
                    rbtn6.Checked = True
                ElseIf strbutton = "7" Then
                    rbtn7.Checked = True
                ElseIf strbutton = "8" Then
                    rbtn8.Checked = True
                ElseIf strbutton = "9" Then
                    rbtn9.Checked = True
                ElseIf strbutton = "10" Then
                    rbtn10.Checked = True
                End If
                ' The result is taken from the file, not recomputed. If the file was edited by
                ' hand, it may not match the CBR and DI just loaded, until Calculate is clicked.
                lblOutputt.Text = rwReadData.ReadLine
            Finally
                rwReadData.Close()
            End Try
        End If
    End Sub
    
    Private Sub txtbxCBR_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxCBR.TextChanged
        strInputCBR = txtbxCBR.Text
        ' TryParse uses the current culture's number format. On failure it sets dblInputCBR to 0
        ' and returns False, so text such as "12abc" blocks calculation.
        blnInputCBR = Double.TryParse(strInputCBR, dblInputCBR)
    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim newMDIChildReferences As New frmReferences()
        ' Show(Me) opens a modeless form owned by this one. Each click creates another instance.
        newMDIChildReferences.Show(Me)
    End Sub


    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim newMDIChildUnitConversion As New frmUnitConversion()
        newMDIChildUnitConversion.Show(Me)
    End Sub


    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        ' Starts the calculator as a separate process and returns at once. The form does not wait
        ' for it.
        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtbxTitle.Text = ""
        ' Clearing the text raises txtbxCBR_TextChanged, so blnInputCBR becomes False and
        ' Calculate shows no result until a new CBR is typed.
        txtbxCBR.Text = ""
        ' With every DI button cleared, a later Calculate click shows "Invalid DI" until a button
        ' is chosen.
        rbtn1.Checked = False
        rbtn2.Checked = False
        rbtn3.Checked = False
        rbtn4.Checked = False
        rbtn5.Checked = False
        rbtn6.Checked = False
        rbtn7.Checked = False
        rbtn8.Checked = False
        rbtn9.Checked = False
        rbtn10.Checked = False
        ' dblOutputt and IntInputDI are not reset here. They are only overwritten by the next
        ' successful calculation.
        lblOutputt.Text = ""
    End Sub
End Class
