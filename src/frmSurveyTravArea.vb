''' <summary>
''' Computes the area enclosed by three to five coordinate points using the cross-multiplication
''' (shoelace) method, and shows the two cross-product sums and the area in labels. Each X or Y text
''' box has a TextChanged handler that parses its text into this form's fields. The Calculate click
''' then reads only those parsed fields and the metric checkbox. Save writes the title, unit word,
''' inputs and label texts to a text file in a fixed line order, and Open reads that same order back
''' into the controls. The Clear, Close, Print and window-opening menu items act only on the form
''' and its controls.
''' </summary>
Public Class frmSurveyTravArea
    ''' <summary>
    ''' Each point coordinate has three fields: the raw text, whether Double.TryParse succeeded, and
    ''' the parsed value. The matching TextChanged handler is the only code that writes them.
    ''' </summary>
    Private strInputX1 As String
    Private blnInputX1 As Boolean
    Private dblInputX1 As Double
    Private strInputX2 As String
    Private blnInputX2 As Boolean
    Private dblInputX2 As Double
    Private strInputX3 As String
    Private blnInputX3 As Boolean
    Private dblInputX3 As Double
    Private strInputX4 As String
    Private blnInputX4 As Boolean
    Private dblInputX4 As Double
    Private strInputX5 As String
    Private blnInputX5 As Boolean
    Private dblInputX5 As Double

    Private strInputY1 As String
    Private blnInputY1 As Boolean
    Private dblInputY1 As Double
    Private strInputY2 As String
    Private blnInputY2 As Boolean
    Private dblInputY2 As Double
    Private strInputY3 As String
    Private blnInputY3 As Boolean
    Private dblInputY3 As Double
    Private strInputY4 As String
    Private blnInputY4 As Boolean
    Private dblInputY4 As Double
    Private strInputY5 As String
    Private blnInputY5 As Boolean
    Private dblInputY5 As Double


    ''' <summary>
    ''' These hold the two diagonal product sums and the final area. On the metric path the two sums
    ''' are rescaled in place after their labels have already been filled.
    ''' </summary>
    Private dblOutputA1 As Double
    Private dblOutputA2 As Double
    Private dblOutputA As Double

    ''' <summary>
    ''' Used only while loading a file, to hold the unit line before it sets the checkbox.
    ''' </summary>
    Private strMetric As String

    ''' <summary>
    ''' Picks the largest complete point set, checking five, then four, then three. Partial extra
    ''' points are ignored: with points 1 to 4 complete and only Y5 filled, the four-point formula
    ''' runs. If any of points 1 to 3 is missing or unparseable, no branch runs and the outputs are
    ''' cleared.
    ''' </summary>
    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        ' VB's non-short-circuit And evaluates all ten flags, and every one must be True to take
        ' the five-point branch.
        Dim blnAllParametersPresent As Boolean
        'Determines what parameters are populated
        blnAllParametersPresent = blnInputX1 And blnInputX2 And blnInputX3 And blnInputX4 And blnInputX5 And blnInputY1 And blnInputY2 And blnInputY3 And blnInputY4 And blnInputY5

        'The following main 'if' statement determines what parameters are used.  If four points it executes that routine, etc.
        'If all 5 parameters
        If blnAllParametersPresent = True Then
            'Calculate Double 1 Area
            dblOutputA1 = (dblInputX1 * dblInputY2) + (dblInputX2 * dblInputY3) + (dblInputX3 * dblInputY4) + (dblInputX4 * dblInputY5) + (dblInputX5 * dblInputY1)
            ' The label shows the sum in the units the coordinates were entered in, because the
            ' metric scaling below runs after this. FormatNumber rounds the display to two
            ' decimals.
            lblOutput1.Text = FormatNumber(dblOutputA1.ToString, 2)
            'Calculate Double 2 Area
            dblOutputA2 = (dblInputX2 * dblInputY1) + (dblInputX3 * dblInputY2) + (dblInputX4 * dblInputY3) + (dblInputX5 * dblInputY4) + (dblInputX1 * dblInputY5)
            lblOutput2.Text = FormatNumber(dblOutputA2.ToString, 2)
            'If metric then convert sm to sf
            If cbxMetric.Checked = True Then
                ' Scaling both sums before subtracting gives the same result as scaling their
                ' difference. Done here, it lets the single acre divisor below serve both unit
                ' modes.
                dblOutputA1 = dblOutputA1 * 10.763910417
                dblOutputA2 = dblOutputA2 * 10.763910417
            End If
            'Calculate Area 
            dblOutputA = (Math.Abs((dblOutputA1 - dblOutputA2) / 2)) / 43560
            'If metric -> convert ac to ha
            If cbxMetric.Checked = True Then
                ' Worked example: a metric 100 by 100 square gives a sum difference of 20000. That
                ' is 10000 square meters, which becomes about 107639.1 square feet, about 2.471
                ' acres, and 1.000 after this factor.
                dblOutputA = dblOutputA * 0.40468564224
            End If

            ' Math.Abs makes the area the same whether the points are entered clockwise or
            ' counterclockwise; only the sign of A1 minus A2 flips.
            lblOutput3.Text = FormatNumber(dblOutputA.ToString, 3)
        ElseIf blnInputX1 = True And blnInputX2 = True And blnInputX3 = True And blnInputX4 = True And blnInputY1 = True And blnInputY2 = True And blnInputY3 = True And blnInputY4 = True Then
            'Calculate Double 1 Area
            dblOutputA1 = (dblInputX1 * dblInputY2) + (dblInputX2 * dblInputY3) + (dblInputX3 * dblInputY4) + (dblInputX4 * dblInputY1)
            ' The final X4 times Y1 term closes the loop back to the first point, as X5 times Y1
            ' does in the five-point branch.
            lblOutput1.Text = FormatNumber(dblOutputA1.ToString, 2)
            'Calculate Double 2 Area
            dblOutputA2 = (dblInputX2 * dblInputY1) + (dblInputX3 * dblInputY2) + (dblInputX4 * dblInputY3) + (dblInputX1 * dblInputY4)
            lblOutput2.Text = FormatNumber(dblOutputA2.ToString, 2)
            'If metric then convert sm to sf
            If cbxMetric.Checked = True Then
                dblOutputA1 = dblOutputA1 * 10.763910417
                dblOutputA2 = dblOutputA2 * 10.763910417
            End If
            'Calculate Area
            dblOutputA = (Math.Abs((dblOutputA1 - dblOutputA2) / 2)) / 43560
            'If metric convert ac to ha
            If cbxMetric.Checked = True Then
                dblOutputA = dblOutputA * 0.40468564224
            End If

            lblOutput3.Text = FormatNumber(dblOutputA.ToString, 3)
        ElseIf blnInputX1 = True And blnInputX2 = True And blnInputX3 = True And blnInputY1 = True And blnInputY2 = True And blnInputY3 = True Then
            'Calculate Area 1 Double Area
            dblOutputA1 = (dblInputX1 * dblInputY2) + (dblInputX2 * dblInputY3) + (dblInputX3 * dblInputY1)
            ' Worked example: points (0,0), (4,0) and (0,3) give A1 = 0 + 4*3 + 0 = 12 and A2 = 0.
            ' Half the difference is 6 square units, which is then divided by 43560 for acres.
            lblOutput1.Text = FormatNumber(dblOutputA1.ToString, 2)
            'Calculate Area 2 Double Area
            dblOutputA2 = (dblInputX2 * dblInputY1) + (dblInputX3 * dblInputY2) + (dblInputX1 * dblInputY3)
            lblOutput2.Text = FormatNumber(dblOutputA2.ToString, 2)
            'If metric convert sm to sf
            If cbxMetric.Checked = True Then
                dblOutputA1 = dblOutputA1 * 10.763910417
                dblOutputA2 = dblOutputA2 * 10.763910417
            End If
            'Calculate Area
            dblOutputA = (Math.Abs((dblOutputA1 - dblOutputA2) / 2)) / 43560
            'If metric convert ac to ha
            If cbxMetric.Checked = True Then
                dblOutputA = dblOutputA * 0.40468564224
            End If

            lblOutput3.Text = FormatNumber(dblOutputA.ToString, 3)
        Else
            ' Only the labels are cleared here. The numeric output fields keep the values from the
            ' last successful calculation.
            lblOutput1.Text = ""
            lblOutput2.Text = ""
            lblOutput3.Text = ""
        End If


    End Sub

    ''' <summary>
    ''' TextChanged fires on typing, on Clear, and when a file is loaded, so these fields always
    ''' follow the box contents. Empty or non-numeric text leaves the flag False and the value 0.
    ''' </summary>
    Private Sub txtbxY1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxY1.TextChanged
        strInputY1 = txtbxY1.Text
        blnInputY1 = Double.TryParse(strInputY1, dblInputY1)
    End Sub

    Private Sub txtbxX1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxX1.TextChanged
        strInputX1 = txtbxX1.Text
        blnInputX1 = Double.TryParse(strInputX1, dblInputX1)
    End Sub

    Private Sub txtbxY2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxY2.TextChanged
        strInputY2 = txtbxY2.Text
        blnInputY2 = Double.TryParse(strInputY2, dblInputY2)
    End Sub

    Private Sub txtbxX2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxX2.TextChanged
        strInputX2 = txtbxX2.Text
        blnInputX2 = Double.TryParse(strInputX2, dblInputX2)
    End Sub

    Private Sub txtbxY3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxY3.TextChanged
        strInputY3 = txtbxY3.Text
        blnInputY3 = Double.TryParse(strInputY3, dblInputY3)
    End Sub

    Private Sub txtbxX3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxX3.TextChanged
        strInputX3 = txtbxX3.Text
        blnInputX3 = Double.TryParse(strInputX3, dblInputX3)
    End Sub

    Private Sub txtbxY4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxY4.TextChanged
        strInputY4 = txtbxY4.Text
        blnInputY4 = Double.TryParse(strInputY4, dblInputY4)
    End Sub

    Private Sub txtbxX4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxX4.TextChanged
        strInputX4 = txtbxX4.Text
        blnInputX4 = Double.TryParse(strInputX4, dblInputX4)
    End Sub

    Private Sub txtbxY5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxY5.TextChanged
        strInputY5 = txtbxY5.Text
        blnInputY5 = Double.TryParse(strInputY5, dblInputY5)
    End Sub

    Private Sub txtbxX5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxX5.TextChanged
        strInputX5 = txtbxX5.Text
        blnInputX5 = Double.TryParse(strInputX5, dblInputX5)
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        'Clear the entries
        txtbxTitle.Text = ""
        ' Each assignment raises that box's TextChanged handler, which resets its parse flag to
        ' False. The metric checkbox is left as it was.
        txtbxX1.Text = ""
        txtbxY1.Text = ""
        txtbxX2.Text = ""
        txtbxY2.Text = ""
        txtbxX3.Text = ""
        txtbxY3.Text = ""
        txtbxX4.Text = ""
        txtbxY4.Text = ""
        txtbxX5.Text = ""
        txtbxY5.Text = ""
        lblOutput1.Text = ""
        lblOutput2.Text = ""
        lblOutput3.Text = ""
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        'Closes the form
        Me.Close()
    End Sub

    ''' <summary>
    ''' Prints the whole window, including the result labels, as currently shown.
    ''' </summary>
    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        'Prints form
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.FullWindow)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        'Exports data to text file
        Dim dlgResult As DialogResult
        ' The file layout is title, then the word Metric or English, then Y before X for points 1
        ' to 5, then the three label texts. The Open handler reads lines in exactly this order, so
        ' any change must be made in both places.
        dlgResult = Me.dlgSave.ShowDialog()
        If dlgResult = Windows.Forms.DialogResult.OK Then
            ' The False argument overwrites an existing file instead of appending to it.
            Dim swSaveData As New System.IO.StreamWriter(Me.dlgSave.FileName, False)
            swSaveData.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                swSaveData.WriteLine("Metric")
            Else
                swSaveData.WriteLine("English")
            End If

            swSaveData.WriteLine(txtbxY1.Text)
            swSaveData.WriteLine(txtbxX1.Text)
            swSaveData.WriteLine(txtbxY2.Text)
            swSaveData.WriteLine(txtbxX2.Text)
            swSaveData.WriteLine(txtbxY3.Text)
            swSaveData.WriteLine(txtbxX3.Text)
            swSaveData.WriteLine(txtbxY4.Text)
            swSaveData.WriteLine(txtbxX4.Text)
            swSaveData.WriteLine(txtbxY5.Text)
            swSaveData.WriteLine(txtbxX5.Text)
            swSaveData.WriteLine(lblOutput1.Text)
            swSaveData.WriteLine(lblOutput2.Text)
            swSaveData.WriteLine(lblOutput3.Text)
            swSaveData.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        'Open file and bring data into main
        Dim dlgResult As DialogResult
        dlgResult = Me.dlgOpen.ShowDialog()
        If dlgResult = Windows.Forms.DialogResult.OK Then
            Dim srOpenData As New System.IO.StreamReader(Me.dlgOpen.FileName)
            Try
                txtbxTitle.Text = srOpenData.ReadLine
                strMetric = srOpenData.ReadLine
                ' Any line other than exactly "Metric" unchecks the box, including Nothing when
                ' the file ends early.
                If strMetric = "Metric" Then
                    cbxMetric.Checked = True
                Else
                    cbxMetric.Checked = False
                End If

                ' Assigning each box raises its TextChanged handler, so the parsed fields are
                ' refreshed. ReadLine returns Nothing past the end of the file, which leaves the
                ' remaining boxes empty.
                txtbxY1.Text = srOpenData.ReadLine
                txtbxX1.Text = srOpenData.ReadLine
                txtbxY2.Text = srOpenData.ReadLine
                txtbxX2.Text = srOpenData.ReadLine
                txtbxY3.Text = srOpenData.ReadLine
                txtbxX3.Text = srOpenData.ReadLine
                txtbxY4.Text = srOpenData.ReadLine
                txtbxX4.Text = srOpenData.ReadLine
                txtbxY5.Text = srOpenData.ReadLine
                txtbxX5.Text = srOpenData.ReadLine

                ' The outputs are restored as saved text rather than recalculated. They can
                ' therefore disagree with the inputs until Calculate is clicked again.
                lblOutput1.Text = srOpenData.ReadLine
                lblOutput2.Text = srOpenData.ReadLine
                lblOutput3.Text = srOpenData.ReadLine
            Finally
                ' The reader is closed even if a ReadLine or control assignment throws.
                srOpenData.Close()
            End Try
        End If
    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        ' Each click creates a new modeless window owned by this form, so repeated clicks open
        ' several copies.
        Dim frmRef As New frmReferences
        frmRef.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim frmUnit As New frmUnitConversion
        frmUnit.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        ' Starts the calculator program from this fixed path as a separate process.
        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")
    End Sub
End Class
