' Computes concrete flexural strength from compressive strength fc, and saves or reloads the
' inputs and result as a text file. Typing in txtbxfc parses the text into form fields, and
' Calculate reads only those fields. Save writes four lines, and Open reads them back in the same
' order. Opening sets txtbxfc, which reparses fc, but the result shown is the saved text, not a
' recomputed one.
Imports System.IO

Public Class frmConcreteFlexStrength
    ''' <summary>
    ''' These three fields are set together by txtbxfc_TextChanged. dblInputfc is 0 when parsing
    ''' fails, and blnInputfc gates btnCalculate_Click.
    ''' </summary>
    Dim strInputfc As String
    Dim blnInputfc As Boolean
    Dim dblInputfc As Double
    Dim dblOutputSc As Double
    Dim strMetric As String

    ''' <summary>
    ''' When the fc text does not parse, lblOutput is cleared.
    ''' </summary>
    Private Sub btnCalculate_Click(sender As System.Object, e As System.EventArgs) Handles btnCalculate.Click

        'ACI method - concrete flexural strength
        If blnInputfc Then
            ' Formula is in psi; metric fc (kPa) is converted to psi and the result back to kPa. Example: fc = 4000
            ' gives 2.3 × 4000^0.667 ≈ 2.3 × 252.7 ≈ 581.
            If cbxMetric.Checked Then
                ' 6.894757 converts psi to kPa. Example: fc = 27579 kPa is about 4000 psi, which
                ' gives about 581 psi, shown as about 4007 kPa.
                dblOutputSc = 2.3 * (dblInputfc / 6.894757) ^ 0.667 * 6.894757
            Else
                dblOutputSc = 2.3 * dblInputfc ^ 0.667
            End If

            'display results
            'use FormatNumber statement to set number of decimal places to 2
            lblOutput.Text = FormatNumber(dblOutputSc.ToString, 2)
        Else
            lblOutput.Text = ""
        End If

    End Sub

    Private Sub txtbxfc_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxfc.TextChanged

        'get user input
        strInputfc = txtbxfc.Text
        ' TryParse uses the current culture, so decimal and thousands separators follow the system
        ' settings.
        blnInputfc = Double.TryParse(strInputfc, dblInputfc)

    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()

    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click

        ' ClientAreaOnly prints the form's contents without its title bar and border.
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click

        Dim dlgResult As DialogResult

        dlgResult = dlgSave.ShowDialog()
        If dlgResult = Windows.Forms.DialogResult.OK Then
            ' False overwrites any existing file. The lines are the title, the unit word, the fc
            ' text and the result text.
            Dim sw As StreamWriter = New StreamWriter(dlgSave.FileName, False)
            sw.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked Then
                sw.WriteLine("Metric")
            Else
                sw.WriteLine("English")
            End If
            sw.WriteLine(txtbxfc.Text)
            sw.WriteLine(lblOutput.Text)
            sw.Close()

        End If
    End Sub


    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click

        Dim dlgResult As DialogResult

        dlgResult = dlgOpen.ShowDialog()
        If dlgResult = Windows.Forms.DialogResult.OK Then
            Dim sr As StreamReader = New StreamReader(dlgOpen.FileName)
            Try
                txtbxTitle.Text = sr.ReadLine
                strMetric = sr.ReadLine
                ' Any text other than "Metric", including a missing line, selects English units.
                If strMetric = "Metric" Then
                    cbxMetric.Checked = True
                Else
                    cbxMetric.Checked = False
                End If
                txtbxfc.Text = sr.ReadLine
                ' The stored result is shown as it is, and it is recalculated only when Calculate
                ' is pressed.
                lblOutput.Text = sr.ReadLine
            Finally
                sr.Close()
            End Try

        End If

    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim F2 As New frmReferences
        ' Passing Me makes this form the owner, so the new window stays above it and closes with
        ' it.
        F2.Show(Me)

    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim F3 As New frmUnitConversion
        F3.Show(Me)

    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtbxTitle.Text = ""
        ' This also clears blnInputfc through TextChanged, so Calculate shows no result until fc is
        ' re-entered.
        txtbxfc.Text = ""
        lblOutput.Text = ""

    End Sub
End Class
