' Runs the 1993 AASHTO flexible-pavement equation for a Windows form: it predicts the ESALs a
' design can carry and compares that figure with the required ESALs. Each input box keeps a text,
' parse-flag and value triple current as the user types, and Calculate reads only those fields.
' Save writes the title, unit choice, six inputs and two results as ten lines in a fixed order,
' and Open reads them back in that same order. Loading a file sets the boxes and so fires their
' TextChanged handlers, which refreshes the parsed fields without a separate step.
Imports System.IO
Public Class frmPavementFlex
    'CHECK TO SEE IF INPUTS ESSENTIAL FOR CALCULATIONS HAVE BEEN MADE/VALIDATED
    Private strInputESALr As String
    ''' <summary>
    ''' Each input has three fields: the raw text, whether Double.TryParse succeeded, and the parsed
    ''' value, which is 0 when parsing fails.
    ''' </summary>
    Private blnInputESALr As Boolean
    Private dblInputESALr As Double

    Private strInputZR As String
    Private blnInputZR As Boolean
    Private dblInputZR As Double

    Private strInputSo As String
    Private blnInputSo As Boolean
    Private dblInputSo As Double

    Private strInputSN As String
    Private blnInputSN As Boolean
    Private dblInputSN As Double

    Private strInputdPSI As String
    Private blnInputdPSI As Boolean
    Private dblInputdPSI As Double

    Private strInputMR As String
    Private blnInputMR As Boolean
    Private dblInputMR As Double

    ''' <summary>
    ''' This holds the last predicted ESAL value and is only written by Calculate.
    ''' </summary>
    Private dblOutputESAL As Double

    ''' <summary>
    ''' This holds the unit line read from a file; any text other than "Metric" is treated as
    ''' English.
    ''' </summary>
    Private strMetric As String

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        ' If any input failed to parse, nothing is calculated and the results are cleared.
        If blnInputESALr = True And blnInputZR = True And blnInputSo = True And blnInputSN = True And blnInputdPSI = True And blnInputMR = True Then
            ' The metric checkbox has no flag of its own, so it is read at calculation time and
            ' scales only MR.
            Dim dblMR As Double = dblInputMR
            'MR converstion to English
            If cbxMetric.Checked Then
                ' A metric MR of 34474 times 0.1450377 gives about 5000 in English units.
                dblMR = dblInputMR * 0.1450377
            End If
            ' This computes log10(ESAL) and then raises 10 to it. Only the dPSI log term is
            ' divided by (0.4 + 1094/(SN+1)^5.19). For example, ZR=-1.645, So=0.45, SN=5, dPSI=2.7
            ' and MR=5000 give -0.740 + 7.283 + 0 + 0.712 = 7.255, which is about 18,000,000
            ' ESALs. With dPSI=0, Log10 gives negative infinity, so the output is 0.
            dblOutputESAL = 10 ^ ((dblInputZR * dblInputSo) + 9.36 * Math.Log10(dblInputSN + 1) + Math.Log10(dblInputdPSI / 2.7) / (0.4 + 1094 / (dblInputSN + 1) ^ 5.19) + (2.32 * Math.Log10(dblMR) - 7.87))
            ' FormatNumber shows two decimals with digit grouping.
            lblOutput.Text = FormatNumber(dblOutputESAL.ToString, 2)
            ' A design passes when the required ESALs do not exceed the predicted capacity, and an
            ' exact tie counts as valid.
            If dblInputESALr <= dblOutputESAL Then
                lblOutput2.Text = "Valid Design"
            Else
                lblOutput2.Text = "Invalid Design"
            End If
        Else
            lblOutput.Text = ""
            lblOutput2.Text = ""
        End If
    End Sub

    Private Sub txtbxESALr_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxESALr.TextChanged
        strInputESALr = txtbxESALr.Text
        ' This also runs when Open or Clear sets the text, so the flags follow programmatic
        ' changes as well as typing.
        blnInputESALr = Double.TryParse(strInputESALr, dblInputESALr)
    End Sub

    Private Sub txtbxZR_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxZR.TextChanged
        strInputZR = txtbxZR.Text
        blnInputZR = Double.TryParse(strInputZR, dblInputZR)
    End Sub

    Private Sub txtbxSo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxSo.TextChanged
        strInputSo = txtbxSo.Text
        blnInputSo = Double.TryParse(strInputSo, dblInputSo)
    End Sub

    Private Sub txtbxSN_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxSN.TextChanged
        strInputSN = txtbxSN.Text
        blnInputSN = Double.TryParse(strInputSN, dblInputSN)
    End Sub

    Private Sub txtbxdPSI_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxdPSI.TextChanged
        strInputdPSI = txtbxdPSI.Text
        blnInputdPSI = Double.TryParse(strInputdPSI, dblInputdPSI)
    End Sub

    Private Sub txtbxMR_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxMR.TextChanged
        strInputMR = txtbxMR.Text
        blnInputMR = Double.TryParse(strInputMR, dblInputMR)
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        ' ClientAreaOnly prints the form's contents without its title bar or border.
        Me.PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim drSave As DialogResult
        Dim objStreamWriter As StreamWriter
        drSave = dlgSave.ShowDialog()
        If drSave = Windows.Forms.DialogResult.OK Then
            ' Passing False overwrites any existing file rather than appending to it.
            objStreamWriter = New StreamWriter(dlgSave.FileName, False)
            ' The ten lines must stay in the same order that Open reads them.
            objStreamWriter.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked Then
                objStreamWriter.WriteLine("Metric")
            Else
                objStreamWriter.WriteLine("English")
            End If
            objStreamWriter.WriteLine(txtbxESALr.Text)
            objStreamWriter.WriteLine(txtbxZR.Text)
            objStreamWriter.WriteLine(txtbxSo.Text)
            objStreamWriter.WriteLine(txtbxSN.Text)
            objStreamWriter.WriteLine(txtbxdPSI.Text)
            objStreamWriter.WriteLine(txtbxMR.Text)
            ' The displayed results are saved as text, so a file keeps them even if no calculation
            ' was made.
            objStreamWriter.WriteLine(lblOutput.Text)
            objStreamWriter.WriteLine(lblOutput2.Text)
            objStreamWriter.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim drOpen As DialogResult
        Dim objStreamReader As StreamReader
        drOpen = dlgOpen.ShowDialog()
        If drOpen = Windows.Forms.DialogResult.OK Then
            ' Closing the reader in Finally releases the file even if a read throws.
            objStreamReader = New StreamReader(dlgOpen.FileName)
            Try
                txtbxTitle.Text = objStreamReader.ReadLine()
                strMetric = objStreamReader.ReadLine()
                ' Only the exact text "Metric" turns the checkbox on.
                If strMetric = "Metric" Then
                    cbxMetric.Checked = True
                Else
                    cbxMetric.Checked = False
                End If
                ' If the file has fewer lines, ReadLine returns Nothing and that box is left
                ' empty.
                txtbxESALr.Text = objStreamReader.ReadLine()
                txtbxZR.Text = objStreamReader.ReadLine()
                txtbxSo.Text = objStreamReader.ReadLine()
                txtbxSN.Text = objStreamReader.ReadLine()
                txtbxdPSI.Text = objStreamReader.ReadLine()
                txtbxMR.Text = objStreamReader.ReadLine()
                ' The results are restored as saved, not recalculated, so they may not match the
                ' inputs if the file was edited.
                lblOutput.Text = objStreamReader.ReadLine()
                lblOutput2.Text = objStreamReader.ReadLine()
            Finally
                objStreamReader.Close()
            End Try
        End If
    End Sub

    Private Sub ReferencesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferencesToolStripMenuItem.Click
        Dim objReferences As New frmReferences()
        objReferences.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim objUnits As New frmUnitConversion()
        objUnits.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        ' Process.Start opens the file at this fixed path.
        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub AASHTOGuideToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AASHTOGuideToolStripMenuItem.Click
        ' The PDF opens in the system's default viewer.
        System.Diagnostics.Process.Start("C:\Program Files\CE Calc\Pavement\References\AASHTO Pavement Design.pdf")
    End Sub

    ''' <summary>
    ''' Clearing the boxes sets every parse flag to False, so Calculate shows no result until all six
    ''' inputs are entered again. The metric checkbox is left as it was.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' The title has no parse flag and does not affect the calculation.
        txtbxTitle.Text = ""
        txtbxESALr.Text = ""
        txtbxZR.Text = ""
        txtbxSo.Text = ""
        txtbxSN.Text = ""
        txtbxdPSI.Text = ""
        txtbxMR.Text = ""
        ' The result labels are cleared directly because emptying the inputs does not touch them.
        lblOutput.Text = ""
        lblOutput2.Text = ""
    End Sub
End Class
