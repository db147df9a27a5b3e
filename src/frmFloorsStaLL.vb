Public Class frmFloorsStaLL
    Dim strInputh As String
    Dim blnInputh As Boolean
    Dim dblInputh As Double
    Dim strInputk As String
    Dim blnInputk As Boolean
    Dim dblInputk As Double
    Dim strInputs As String
    Dim blnInputs As Boolean
    Dim dblInputs As Double
    Dim strInputE As String
    Dim blnInputE As Boolean
    Dim dblInputE As Double
    Dim dblOutputw As Double
    Dim strMetric As String

    ''' <summary>
    ''' Nothing is calculated, and the output is cleared, until all four inputs parse. E = 0 gives
    ''' infinity and a negative kh/E gives NaN.
    ''' </summary>
    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        ' This procedure calculates maximum allowable static heavy wheel load

        If blnInputh And blnInputk And blnInputs And blnInputE Then

            ' Converted copies are used so that repeated clicks never convert the stored inputs
            ' twice. For example, s = 300 psi, k = 100 pci, h = 6 in and E = 4000000 psi give kh/E
            ' = 0.00015 and w ≈ 947.5 psf.
            Dim dblh As Double = dblInputh
            Dim dblk As Double = dblInputk
            Dim dbls As Double = dblInputs
            Dim dblE As Double = dblInputE

            ' Convert to english units

            If cbxMetric.Checked Then
                ' The formula works in English units, so mm, MPa/m and kPa inputs are converted to
                ' in, pci and psi first.
                dblh = dblh * 0.03937007874
                dblk = dblk * 3.7037
                dbls = dbls * 0.1450377
                dblE = dblE * 0.1450377
            End If

            ' Calculations

            dblOutputw = 257.876 * dbls * (dblk * dblh / dblE) ^ 0.5

            ' Convert to metric units

            If cbxMetric.Checked Then
                ' Converts psf to N/m² as 4.4482216 N per lbf times 10.763910417 ft² per m², so 1
                ' psf is about 47.88 N/m².
                dblOutputw = dblOutputw * 4.4482216 * 10.763910417
            End If

            ' Display output

            Me.lblOutput.Text = FormatNumber(dblOutputw.ToString, 3)

        Else
            Me.lblOutput.Text = ""
        End If
    End Sub

    Private Sub txtbxk_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxk.TextChanged
        ' This procedure determines that the text entered by the user can be converted to a double (a number expressed with decimals)

        strInputk = txtbxk.Text
        ' TryParse follows the current culture. Blank or non-numeric text sets the flag False and
        ' the value to 0.
        blnInputk = Double.TryParse(strInputk, dblInputk)
    End Sub

    Private Sub txtbxs_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxs.TextChanged
        ' This procedure determines that the text entered by the user can be converted to a double (a number expressed with decimals)

        strInputs = txtbxs.Text
        blnInputs = Double.TryParse(strInputs, dblInputs)
    End Sub
    Private Sub txtbxh_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxh.TextChanged
        ' This procedure determines that the text entered by the user can be converted to a double (a number expressed with decimals)

        strInputh = txtbxh.Text
        blnInputh = Double.TryParse(strInputh, dblInputh)
    End Sub

    Private Sub txtbxE_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxE.TextChanged
        ' This procedure determines that the text entered by the user can be converted to a double (a number expressed with decimals)

        strInputE = txtbxE.Text
        blnInputE = Double.TryParse(strInputE, dblInputE)
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        ' User clicked Close command

        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        ' User clicked print command

        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        ' User clicked save command, save inputs in a text file

        Dim result As DialogResult
        result = dlgSave.ShowDialog

        If result = DialogResult.OK Then
            ' The file is overwritten. The line order here must match the reads in the open
            ' handler.
            Dim outWrite As New System.IO.StreamWriter(dlgSave.FileName, False)
            outWrite.WriteLine(Me.txtbxTitle.Text)
            If Me.cbxMetric.Checked Then
                outWrite.WriteLine("Metric")
            Else
                outWrite.WriteLine("English")
            End If
            outWrite.WriteLine((Me.txtbxs.Text))
            outWrite.WriteLine((Me.txtbxk.Text))
            outWrite.WriteLine((Me.txtbxh.Text))
            outWrite.WriteLine((Me.txtbxE.Text))
            outWrite.WriteLine((Me.lblOutput.Text))
            outWrite.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        ' User clicked open command, get data and insert in textboxes on scree

        Dim result As DialogResult
        result = dlgOpen.ShowDialog

        If result = DialogResult.OK Then
            ' Each assignment fires TextChanged, so the parse flags are refreshed. Missing lines
            ' leave fields blank.
            Dim objReader As New System.IO.StreamReader(dlgOpen.FileName)
            Try
                Me.txtbxTitle.Text = CStr(objReader.ReadLine())
                strMetric = CStr(objReader.ReadLine())
                ' Only an exact, case-sensitive "Metric" selects metric units.
                If strMetric = "Metric" Then
                    Me.cbxMetric.Checked = True
                Else
                    Me.cbxMetric.Checked = False
                End If
                Me.txtbxs.Text = CStr(objReader.ReadLine())
                Me.txtbxk.Text = CStr(objReader.ReadLine())
                Me.txtbxh.Text = CStr(objReader.ReadLine())
                Me.txtbxE.Text = CStr(objReader.ReadLine())
                ' The saved output is shown as it was stored, not recomputed.
                Me.lblOutput.Text = CStr(objReader.ReadLine())
            Finally
                objReader.Close()
            End Try
        End If

    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        ' Show the reference table form

        Dim frmReference As New frmReferences
        frmReference.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        ' Show the unit conversion form

        Dim frmConversions As New frmUnitConversion
        frmConversions.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        ' Start the calculator utility

        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Clear out the input textboxes and the output label

        txtbxTitle.Text = ""
        ' Blanking fires TextChanged and clears each flag. The metric checkbox is left as it was.
        txtbxs.Text = ""
        txtbxk.Text = ""
        txtbxh.Text = ""
        txtbxE.Text = ""
        lblOutput.Text = ""
    End Sub
End Class
