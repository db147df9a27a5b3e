''' <summary>
''' Computes a skidding distance from speed, friction factor f and grade G typed into the form. It
''' works in English units or, when the metric box is checked, takes km/h and gives meters. Each
''' text box's TextChanged handler parses its value into shared fields, and the Calculate button
''' reads those fields, so the result changes only when Calculate is clicked. Menu items save and
''' load the title, unit choice, three inputs and displayed result as six lines in a fixed order,
''' print the form, or open reference, conversion and calculator windows.
''' </summary>
Public Class frmTrafficSkiddingDist
    ''' <summary>
    ''' Raw text, parse success and parsed value are kept for each input, so the Calculate handler
    ''' never reads the text boxes itself.
    ''' </summary>
    Private strInputMPH, strInputf, strInputG As String
    Private blnInputMPH, blnInputf, blnInputG As Boolean
    Private dblInputMPH, dblInputf, dblInputG, dblOutputS As Double
    ''' <summary>
    ''' Holds the unit line read from a file; only the exact text "Metric" selects metric.
    ''' </summary>
    Private strMetric As String
    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        ' Nothing is computed and the output is cleared until all three inputs parse.
        If blnInputMPH = True And _
                blnInputf = True And _
                blnInputG = True And _
                dblInputf + dblInputG / 100 > 0 Then
            Dim dblSpeed As Double = dblInputMPH
            If cbxMetric.Checked = True Then
                ' Metric speed is typed in km/h and converted to mph before the formula; 100 km/h
                ' becomes 62.137 mph, which with f = 0.7 and G = 0 gives 3861.0 / 21 = 183.86 ft.
                dblSpeed *= 0.6213712
            End If
            ' Skidding distance in feet from speed in mph: S = V^2 / (30(f + G)), with G typed in
            ' percent. For example, 60 mph with f = 0.4 and G = 0 gives 3600 / 12 = 300 ft.
            dblOutputS = (dblSpeed ^ 2) / (30 * (dblInputf + dblInputG / 100))
            If cbxMetric.Checked = True Then
                ' Feet are turned into meters only after the formula, so the example above shows
                ' 56.04.
                dblOutputS *= 0.3048
            End If
            ' Shown rounded to three decimal places.
            lblOutput.Text = FormatNumber(dblOutputS.ToString, 3)
        Else
            lblOutput.Text = ""
        End If
    End Sub
    Private Sub txtbxf_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxf.TextChanged
        strInputf = txtbxf.Text
        blnInputf = Double.TryParse(strInputf, dblInputf)
    End Sub
    Private Sub txtbxMPH_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxMPH.TextChanged
        strInputMPH = txtbxMPH.Text
        blnInputMPH = Double.TryParse(strInputMPH, dblInputMPH)
    End Sub
    Private Sub txtbxG_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxG.TextChanged
        strInputG = txtbxG.Text
        blnInputG = Double.TryParse(strInputG, dblInputG)
        ' A failed parse leaves dblInputG at 0, so only a grade that parses counts as valid; a
        ' level road is entered as 0.
        If blnInputG AndAlso dblInputG <= 0 Then blnInputG = True
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim result As DialogResult = dlgOpen.ShowDialog

        If result = Windows.Forms.DialogResult.OK Then
            Dim StreamRdr As New System.IO.StreamReader(dlgOpen.FileName)
            Try

                txtbxTitle.Text = StreamRdr.ReadLine

                ' Lines must come in the order the save handler writes them: title, unit flag,
                ' speed, f, G, result.
                strMetric = StreamRdr.ReadLine
                If strMetric = "Metric" Then
                    cbxMetric.Checked = True
                Else
                    cbxMetric.Checked = False
                End If

                ' Setting these boxes fires their TextChanged handlers, so the loaded values are
                ' parsed as if typed.
                txtbxMPH.Text = StreamRdr.ReadLine
                txtbxf.Text = StreamRdr.ReadLine
                txtbxG.Text = StreamRdr.ReadLine
                ' The saved result is shown as stored, not recalculated from the loaded inputs.
                lblOutput.Text = StreamRdr.ReadLine

            Finally
                StreamRdr.Close()
            End Try
        End If
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim result As DialogResult = dlgSave.ShowDialog

        If result = DialogResult.OK Then
            ' Passing False overwrites any existing file rather than appending to it.
            Dim StreamWrtr As New System.IO.StreamWriter(dlgSave.FileName, False)

            StreamWrtr.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                StreamWrtr.WriteLine("Metric")
            Else
                StreamWrtr.WriteLine("English")
            End If
            StreamWrtr.WriteLine(txtbxMPH.Text)
            StreamWrtr.WriteLine(txtbxf.Text)
            StreamWrtr.WriteLine(txtbxG.Text)
            ' Writes the label text, so a cleared or stale result is saved as displayed.
            StreamWrtr.WriteLine(lblOutput.Text)

            StreamWrtr.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim frmReference As New frmReferences
        frmReference.Show(Me)

    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim frmConversion As New frmUnitConversion
        frmConversion.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        Dim path As String = "C:\Windows\System32\Calc.exe"
        ' Starts the calculator from a fixed system path.
        Process.Start(path)
    End Sub

    ''' <summary>
    ''' Clearing the boxes makes speed, f and G invalid until re-entered.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtbxTitle.Text = ""
        txtbxMPH.Text = ""
        txtbxf.Text = ""
        txtbxG.Text = ""
        lblOutput.Text = ""
    End Sub
End Class
