Public Class frmTrafficMinCrvRad
    Private dblOutputf As Double
    Private dblOutputR As Double

    'This is for when the output is calculated ---------------------------
    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        ' If either box did not parse, nothing is computed and the result is cleared.
        If blnInputMPH = True And blnInputANG Then
            If cbxMetric.Checked Then
                'Convert to MPH from km per hr. Then convert back at the end.
                dblInputMPH *= 0.6213712
            End If
            ' f falls with speed in mph: 40 gives 0.16-0.01*1 = 0.15, 60 gives 0.14-0.02*1 = 0.12,
            ' and both bands give 0.14 at 50, so f is continuous.
            If dblInputMPH < 30 Then
                dblOutputf = 0.16
            ElseIf dblInputMPH >= 30 And dblInputMPH < 50 Then
                dblOutputf = 0.16 - 0.01 * ((dblInputMPH - 30) / 10)
            Else
                dblOutputf = 0.14 - 0.02 * ((dblInputMPH - 50) / 10)
            End If
            ' 0.01745329252 is pi/180, turning degrees into radians. Example: 60 mph and 6 deg
            ' give 3600/(15*(0.1051+0.12)) = about 1066 ft.
            dblOutputR = (dblInputMPH ^ 2) / (15 * (Math.Tan(dblInputANG * 0.01745329252) + dblOutputf))
            If cbxMetric.Checked Then
                ' The formula always yields feet, because the speed is in mph at this point.
                dblOutputR *= 0.3048   'Convert to meters
                ' The converted speed stays in the shared field, which only TextChanged reparses,
                ' so it is restored here or each further click would convert it again.
                dblInputMPH /= 0.6213712   'Convert the speed back to km per hr
            End If
            lblOutput.Text = FormatNumber(dblOutputR.ToString(), 3)
        Else
            lblOutput.Text = ""
        End If
    End Sub
    'End of the sub for the results calculation -------------------------

    'Start of subs to handle the input textboxs in the left textbox area------------------------------
    'For the txtbxMPH Textbox that will be used a few times throughout the form
    Private strInputMPH As String
    Private blnInputMPH As Boolean
    Private dblInputMPH As Double
    Private Sub txtbxMPH_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxMPH.TextChanged
        strInputMPH = txtbxMPH.Text
        blnInputMPH = Double.TryParse(strInputMPH, dblInputMPH)
    End Sub

    'For the txtbxANG Textbox that will be used a few times throughout the form
    Private strInputANG As String
    Private blnInputANG As Boolean
    Private dblInputANG As Double
    Private Sub txtbxANG_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxANG.TextChanged
        strInputANG = txtbxANG.Text
        blnInputANG = Double.TryParse(strInputANG, dblInputANG)
    End Sub
    'End of subs to handle the input textboxes on the left of the form ----------------------------------------

    'Start of the sub for the save formatting---------------------------
    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        ' The file holds five lines in this order: title, unit word, speed, angle, result. Open
        ' reads them back in the same order.
        Dim dlgResult As DialogResult = dlgSave.ShowDialog()

        If dlgResult = Windows.Forms.DialogResult.OK Then
            Dim sw As New System.IO.StreamWriter(dlgSave.FileName, False)

            sw.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked Then
                sw.WriteLine("Metric")
            Else
                sw.WriteLine("English")
            End If
            sw.WriteLine(txtbxMPH.Text)
            sw.WriteLine(txtbxANG.Text)
            sw.WriteLine(lblOutput.Text)

            sw.Close()
        End If
    End Sub
    'End of the sub for the save formatting ------------------------------

    'Start of the sub for the open formatting---------------------------
    Private strMetric As String
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim dlgResult As DialogResult = dlgOpen.ShowDialog()

        If dlgResult = Windows.Forms.DialogResult.OK Then
            Dim sr As New System.IO.StreamReader(dlgOpen.FileName)
            Try
                'Start reading the file
                txtbxTitle.Text = sr.ReadLine
                strMetric = sr.ReadLine
                ' Any second line other than exactly "Metric" is read as English units.
                If strMetric = "Metric" Then
                    cbxMetric.Checked = True
                Else
                    cbxMetric.Checked = False
                End If
                ' Setting the text raises TextChanged, which reparses the value, so Calculate works on
                ' the loaded inputs.
                txtbxMPH.Text = sr.ReadLine
                txtbxANG.Text = sr.ReadLine
                ' The saved result is shown as text and is not recalculated.
                lblOutput.Text = sr.ReadLine

            Finally
                'Close up the Stream so no more reading can go on.
                sr.Close()
            End Try
        End If
    End Sub
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        'Close this form.
        Me.Close()
    End Sub
    'End of the sub for the open formatting ------------------------------------------

    'Start of the sub for the print formatting----------------------------------------
    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeFullWindow)
    End Sub
    'End of the sub for the print formatting ------------------------------------------

    'Start of the menu options at the top of this form ------------------------------
    'Start of the reference selection at the top to bring up another form
    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim frmRef As New frmReferences
        frmRef.Show(Me)
    End Sub
    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim frmSubUnits As New frmUnitConversion
        frmSubUnits.Show(Me)
    End Sub
    'End of the reference selection at the top to bring up another form
    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        Process.Start("C:\Windows\System32\Calc.exe")
    End Sub
    'End of the menu options at the top of this form --------------------------------

    'Start of the sub for the clear button-----------------------
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Emptying the boxes makes the parse flags false, so Calculate shows no result until new
        ' values are typed. The metric box keeps its state.
        txtbxTitle.Text = ""
        txtbxMPH.Text = ""
        txtbxANG.Text = ""
        lblOutput.Text = ""
    End Sub
    'End of the sub for the clear button--------------------------------------------------------

End Class
