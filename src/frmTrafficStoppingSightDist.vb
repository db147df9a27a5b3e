Public Class frmTrafficStoppingSightDist
    '   This form calculates the stopping sight distance on a road

    Dim strInputMPH As String
    Dim blnInputMPH As Boolean
    Dim dblInputMPH As Double

    Dim strInputtp As String
    Dim blnInputtp As Boolean
    Dim dblInputtp As Double

    Dim strInputf As String
    Dim blnInputf As Boolean
    Dim dblInputf As Double

    Dim strInputG As String
    Dim blnInputG As Boolean
    Dim dblInputG As Double


    Dim dblOutputS As Double

    Dim strMetric As String     'Used for model save and open

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        ' If any input fails to parse, nothing is computed and lblOutput is cleared.
        If blnInputMPH And blnInputtp And blnInputf And blnInputG And dblInputf + dblInputG / 100 > 0 Then
            Dim dblSpeed As Double = dblInputMPH
            If cbxMetric.Checked = True Then
                ' The formula works only in English units, so kph is converted to mph here (100
                ' kph gives 62.137 mph) and the feet result is turned into metres below.
                dblSpeed = dblSpeed * 0.6213712
            End If
            ' Speed is in mph, so for 60 mph, tp 2.5, f 0.35 and G 0, S = 220.5 + 3600/10.5 =
            ' 563.357 ft. G is typed in percent and added to f as a fraction, and f+G must be above
            ' 0, as the check above makes sure.
            dblOutputS = 1.47 * dblInputtp * dblSpeed + dblSpeed ^ 2 / (30 * (dblInputf + dblInputG / 100))
            If cbxMetric.Checked = True Then
                dblOutputS = dblOutputS * 0.3048
            End If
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

    Private Sub txtbxtp_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxtp.TextChanged
        strInputtp = txtbxtp.Text
        blnInputtp = Double.TryParse(strInputtp, dblInputtp)
    End Sub

    Private Sub txtbxG_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxG.TextChanged
        strInputG = txtbxG.Text
        blnInputG = Double.TryParse(strInputG, dblInputG)
        ' A failed parse leaves dblInputG at 0, so only a grade that parses counts as valid; a
        ' level road is entered as 0. Any value at or below zero is accepted.
        If blnInputG AndAlso dblInputG <= 0 Then
            blnInputG = True
        End If
    End Sub

    '**************************************************************************************
    '       Procedures for the file menu of the form
    '**************************************************************************************

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        ' This procedure saves a stopping sight distance calculation to a text file.

        Dim [resume] As DialogResult
        [resume] = dlgSave.ShowDialog()

        If [resume] = DialogResult.OK Then
            ' The file is overwritten. Its line order (title, units, speed, tp, f, G, result) must
            ' match the open procedure.
            Dim outputfile As New System.IO.StreamWriter(dlgSave.FileName, False)
            outputfile.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then

                outputfile.WriteLine("Metric")
            Else
                outputfile.WriteLine("English")
            End If
            outputfile.WriteLine(txtbxMPH.Text)
            outputfile.WriteLine(txtbxtp.Text)
            outputfile.WriteLine(txtbxf.Text)

            outputfile.WriteLine(txtbxG.Text)
            outputfile.WriteLine(lblOutput.Text)
            outputfile.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeFullWindow)
    End Sub


    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        ' This procedure opens a stopping sight distance calculation from a text file.
        Dim [resume] As DialogResult
        [resume] = dlgOpen.ShowDialog()

        If [resume] = DialogResult.OK Then
            Dim inputfile As New System.IO.StreamReader(dlgOpen.FileName)
            Try
                txtbxTitle.Text = inputfile.ReadLine

                strMetric = inputfile.ReadLine  'Read the english-metric choice from text file
                ' Any other text, including a missing line, selects English units.
                If strMetric = "Metric" Then
                    cbxMetric.Checked = True
                Else
                    cbxMetric.Checked = False
                End If
                ' Setting each box fires its TextChanged handler, so the inputs are parsed again. The
                ' saved result is shown as read and is not recalculated.
                txtbxMPH.Text = inputfile.ReadLine


                txtbxtp.Text = inputfile.ReadLine

                txtbxf.Text = inputfile.ReadLine

                txtbxG.Text = inputfile.ReadLine


                lblOutput.Text = inputfile.ReadLine
            Finally
                inputfile.Close()
            End Try
        End If
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    '*************************************************************************************
    '       Procedures for the Reference Menu of the form
    '*************************************************************************************

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim ReferencesForm As New frmReferences
        ReferencesForm.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim ConversionForm As New frmUnitConversion
        ConversionForm.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' This procedure clears the text and output boxes of data
        Me.txtbxTitle.Text = ""

        ' The handlers mark these inputs invalid.
        Me.txtbxMPH.Text = ""
        Me.txtbxtp.Text = ""
        Me.txtbxf.Text = ""
        Me.txtbxG.Text = ""

        Me.lblOutput.Text = ""
    End Sub

End Class
