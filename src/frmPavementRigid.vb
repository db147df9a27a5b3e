''' <summary>
''' Checks a rigid pavement design using the AASHTO 93 equation already named in the code. Each
''' input box's TextChanged handler re-parses its text into a field trio, and the Calculate button
''' reads those fields. If every input parsed, it converts metric values to English units, predicts
''' the ESALs the slab can carry and compares that with the required ESALs. The menu items save and
''' load the title, unit choice, inputs and output labels as plain text lines in one fixed order,
''' print the form, and open helper forms and external programs.
''' </summary>
Public Class frmPavementRigid
    ''' <summary>
    ''' Each input keeps three fields: the raw text, whether it last parsed as a Double, and the
    ''' parsed value. Only that box's TextChanged handler writes them.
    ''' </summary>
    Dim strInputESALr As String
    Dim blnInputESALr As Boolean
    Dim dblInputESALr As Double

    Dim strInputZR As String
    Dim blnInputZR As Boolean
    Dim dblInputZR As Double

    Dim strInputSo As String
    Dim blnInputSo As Boolean
    Dim dblInputSo As Double

    Dim strInputpt As String
    Dim blnInputpt As Boolean
    Dim dblInputpt As Double

    Dim strInputdPSI As String
    Dim blnInputdPSI As Boolean
    Dim dblInputdPSI As Double

    Dim strInputSc As String
    Dim blnInputSc As Boolean
    Dim dblInputSc As Double

    Dim strInputCd As String
    Dim blnInputCd As Boolean
    Dim dblInputCd As Double

    Dim strInputJ As String
    Dim blnInputJ As Boolean
    Dim dblInputJ As Double

    Dim strInputEc As String
    Dim blnInputEc As Boolean
    Dim dblInputEc As Double

    Dim strInputk As String
    Dim blnInputk As Boolean
    Dim dblInputk As Double

    Dim strInputD As String
    Dim blnInputD As Boolean
    Dim dblInputD As Double

    ''' <summary>
    ''' Holds only the most recent Calculate result; nothing else reads it later.
    ''' </summary>
    Dim dblOutputESAL As Double

    ''' <summary>
    ''' Holds the unit line read from a saved file; only the load handler uses it.
    ''' </summary>
    Dim strMetric As String

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        ' Runs only when every input box last parsed as a number. Otherwise nothing is calculated
        ' and the outputs are cleared.
        If blnInputESALr = True And blnInputZR = True And blnInputSo = True And blnInputpt = True And blnInputdPSI = True And blnInputSc = True And blnInputCd = True And blnInputJ = True And blnInputEc = True And blnInputk = True And blnInputD = True Then
            Dim dblSc As Double = dblInputSc
            Dim dblEc As Double = dblInputEc
            Dim dblk As Double = dblInputk
            Dim dblD As Double = dblInputD

            ' Only the four dimensional inputs (Sc, Ec, k, D) are converted. The other inputs are
            ' used exactly as typed. For example, D = 250 mm becomes 250 / 25.4 ≈ 9.84 in, and Sc
            ' = 4500 kPa becomes about 652.7 psi.
            If cbxMetric.Checked = True Then
                dblSc = dblSc * 0.1450377   'psi/kPa
                dblEc = dblEc * 0.1450377   'psi/kPa
                dblk = dblk * 3.7037        '(pci)/(MPa/m)
                dblD = dblD / 25.4     'in/mm
            End If

            ' Adds the log terms and raises 10 to the sum to turn the log of the predicted ESALs
            ' into ESALs. A zero ΔPSI gives log of 0, which is negative infinity, so the result is
            ' 0 when the other terms are finite. A non-positive ratio inside the last log gives
            ' NaN, and NaN then carries through to the result.
            dblOutputESAL = 10 ^ (dblInputZR * dblInputSo + 7.35 * Math.Log10(dblD + 1) - 0.06 + Math.Log10(dblInputdPSI / 3) / (1 + (1.624 * (10 ^ 7)) / ((dblD + 1) ^ 8.46)) + (4.22 - 0.32 * dblInputpt) * Math.Log10((dblSc * dblInputCd * ((dblD ^ 0.75) - 1.132)) / (215.63 * dblInputJ * ((dblD ^ 0.75) - (18.42 / (dblEc / dblk) ^ 0.25)))))   'AASHTO 93

            ' FormatNumber rounds to two decimals with digit grouping for display.
            lblOutput.Text = FormatNumber(dblOutputESAL.ToString, 2)

            ' The design passes when required ESALs are at most the predicted ESALs. For example,
            ' 5,000,000 required against 6,200,000 predicted is valid. A NaN prediction makes the
            ' comparison False, so the design reads invalid.
            If dblInputESALr <= dblOutputESAL Then
                lblOutput2.Text = "Design Valid"
            Else : lblOutput2.Text = "Design Invalid"
            End If
        Else
            lblOutput.Text = ""
            lblOutput2.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Fires on every keystroke and also whenever code assigns Text, as Clear and Open do. That
    ''' keeps the flag in step with the box. TryParse uses the current culture and sets the value to
    ''' 0 when it fails.
    ''' </summary>
    Private Sub txtbxESALr_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxESALr.TextChanged
        strInputESALr = txtbxESALr.Text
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

    Private Sub txtbxdPSI_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxdPSI.TextChanged
        strInputdPSI = txtbxdPSI.Text
        blnInputdPSI = Double.TryParse(strInputdPSI, dblInputdPSI)
    End Sub

    Private Sub txtbxpt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxpt.TextChanged
        strInputpt = txtbxpt.Text
        blnInputpt = Double.TryParse(strInputpt, dblInputpt)
    End Sub

    Private Sub txtbxSc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxSc.TextChanged
        strInputSc = txtbxSc.Text
        blnInputSc = Double.TryParse(strInputSc, dblInputSc)
    End Sub

    Private Sub txtbxCd_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxCd.TextChanged
        strInputCd = txtbxCd.Text
        blnInputCd = Double.TryParse(strInputCd, dblInputCd)
    End Sub

    Private Sub txtbxJ_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxJ.TextChanged
        strInputJ = txtbxJ.Text
        blnInputJ = Double.TryParse(strInputJ, dblInputJ)
    End Sub

    Private Sub txtbxEc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxEc.TextChanged
        strInputEc = txtbxEc.Text
        blnInputEc = Double.TryParse(strInputEc, dblInputEc)
    End Sub

    Private Sub txtbxk_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxk.TextChanged
        strInputk = txtbxk.Text
        blnInputk = Double.TryParse(strInputk, dblInputk)
    End Sub

    Private Sub txtbxD_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxD.TextChanged
        strInputD = txtbxD.Text
        blnInputD = Double.TryParse(strInputD, dblInputD)
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        ' ClientAreaOnly leaves the window frame and title bar off the printout.
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    ''' <summary>
    ''' Writes one value per line: the title, "Metric" or "English", the eleven inputs in a fixed
    ''' order, then the two output labels. The Open handler reads back in the same order, so both
    ''' handlers must change together.
    ''' </summary>
    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim rst As DialogResult
        Dim swFileOut As System.IO.StreamWriter

        rst = dlgSave.ShowDialog
        If rst = System.Windows.Forms.DialogResult.OK Then
            ' False overwrites any existing file instead of appending to it.
            swFileOut = New System.IO.StreamWriter(dlgSave.FileName, False)

            swFileOut.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                swFileOut.WriteLine("Metric")
            Else : swFileOut.WriteLine("English")
            End If

            swFileOut.WriteLine(txtbxESALr.Text)
            swFileOut.WriteLine(txtbxZR.Text)
            swFileOut.WriteLine(txtbxSo.Text)
            swFileOut.WriteLine(txtbxpt.Text)
            swFileOut.WriteLine(txtbxdPSI.Text)
            swFileOut.WriteLine(txtbxSc.Text)
            swFileOut.WriteLine(txtbxCd.Text)
            swFileOut.WriteLine(txtbxJ.Text)
            swFileOut.WriteLine(txtbxEc.Text)
            swFileOut.WriteLine(txtbxk.Text)
            swFileOut.WriteLine(txtbxD.Text)

            ' Saves the output labels as currently displayed. They are not recalculated, so they
            ' may be stale or empty.
            swFileOut.WriteLine(lblOutput.Text)
            swFileOut.WriteLine(lblOutput2.Text)
            swFileOut.Close()
        End If
    End Sub

    ''' <summary>
    ''' Reads the lines back in the order Save writes them. Setting each Text fires TextChanged,
    ''' which re-parses the inputs. The output labels are restored from the file, not recalculated.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim rst As DialogResult
        Dim srFileIn As System.IO.StreamReader

        rst = dlgOpen.ShowDialog
        If rst = System.Windows.Forms.DialogResult.OK Then
            srFileIn = New System.IO.StreamReader(dlgOpen.FileName)
            Try

                txtbxTitle.Text = srFileIn.ReadLine
                strMetric = srFileIn.ReadLine
                ' Any unit line other than exactly "Metric" unchecks the box, including a missing
                ' line.
                If strMetric = "Metric" Then
                    cbxMetric.Checked = True
                Else : cbxMetric.Checked = False
                End If
                txtbxESALr.Text = srFileIn.ReadLine
                txtbxZR.Text = srFileIn.ReadLine
                txtbxSo.Text = srFileIn.ReadLine
                txtbxpt.Text = srFileIn.ReadLine
                txtbxdPSI.Text = srFileIn.ReadLine
                txtbxSc.Text = srFileIn.ReadLine
                txtbxCd.Text = srFileIn.ReadLine
                txtbxJ.Text = srFileIn.ReadLine
                txtbxEc.Text = srFileIn.ReadLine
                txtbxk.Text = srFileIn.ReadLine
                txtbxD.Text = srFileIn.ReadLine

                lblOutput.Text = srFileIn.ReadLine
                lblOutput2.Text = srFileIn.ReadLine

            Finally
                ' Finally closes the reader even if a line assignment throws.
                srFileIn.Close()
            End Try

        End If
    End Sub

    Private Sub ReferencesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferencesToolStripMenuItem.Click
        ' Creates a new instance on each click. Show(Me) makes this form its owner.
        Dim frmReferences As New frmReferences
        frmReferences.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim frmConversions As New frmUnitConversion
        frmConversions.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        ' Starts the program at this fixed path.
        Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub AASHTOGuideToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AASHTOGuideToolStripMenuItem.Click
        ' Opens the document at this fixed path with the application associated with its file
        ' type.
        Process.Start("C:\Program Files\CE Calc\Pavement\References\AASHTO Pavement Design.pdf")
    End Sub

    ''' <summary>
    ''' Blanking the boxes fires their TextChanged handlers, which clears every parse flag, so
    ''' Calculate will then blank the outputs. The metric checkbox is left unchanged.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtbxTitle.Text = ""
        txtbxESALr.Text = ""
        txtbxZR.Text = ""
        txtbxSo.Text = ""
        txtbxpt.Text = ""
        txtbxdPSI.Text = ""
        txtbxSc.Text = ""
        txtbxCd.Text = ""
        txtbxJ.Text = ""
        txtbxEc.Text = ""
        txtbxk.Text = ""
        txtbxD.Text = ""

        lblOutput.Text = ""
        lblOutput2.Text = ""
    End Sub
End Class
