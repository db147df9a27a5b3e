' Turns two numeric inputs and a chosen r option into three results: c is the first input minus
' the second, and s and b are fixed fractions of c set by the checked r button. The text box
' handlers parse each input on every edit into shared fields. The Calculate handler reads those
' fields, not the boxes, so results depend on the last parsed values. Save writes the title, unit
' flag, r tag, raw inputs and displayed results as eight lines, and Open reads them back in the
' same order. Other menu items print, close, or open helper windows.
Imports System.IO

Public Class frmPavementFPT
    '*******************Variables*******************
    Dim strInputrbtn As String
    Dim strInputFP As String
    ''' <summary>
    ''' Set by the TextChanged handlers; False when the box text fails to parse, in which case the
    ''' matching Double is zero.
    ''' </summary>
    Dim blnInputFP As Boolean
    Dim dblInputFP As Double
    Dim strInputt As String
    Dim blnInputt As Boolean
    Dim dblInputt As Double

    ''' <summary>
    ''' Kept across clicks, but reset to zero at the start of each calculation.
    ''' </summary>
    Dim dblOutputc As Double
    Dim dblOutputb As Double
    Dim dblOutputs As Double

    Dim strMetric As String

    Private Sub btnCalculate_Click(sender As Object, e As EventArgs) Handles btnCalculate.Click
        ' Results are only computed when both inputs parse. Otherwise the labels below show zero.
        dblOutputc = 0
        dblOutputs = 0
        dblOutputb = 0
        If blnInputFP = True And blnInputt = True Then
            Dim dblFP As Double = dblInputFP
            Dim dblT As Double = dblInputt

            ' Working values are divided by 25.4 before the fractions are applied, and the results
            ' are multiplied back afterward. For example, inputs 100 and 20 give c = 80/25.4,
            ' about 3.15, internally, then 80.00 on the label.
            If cbxMetric.Checked = True Then
                dblFP = dblFP / 25.4
                dblT = dblT / 25.4
            End If

            ' c is zero or negative when the second input is not smaller, and the fractions carry
            ' the sign through. With r06 and c = 40, s = 8.6 and b = 34.5.
            dblOutputc = dblFP - dblT

            ' Each r button sets s and b as fixed fractions of c. For example, r = 1.0 with c = 42
            ' gives s = 8.4 and b = 33.6. If no button is checked, s and b stay zero while c is
            ' updated.
            If rbtnr06.Checked = True Then
                dblOutputs = 0.215 * dblOutputc
                dblOutputb = 0.8625 * dblOutputc
            End If

            If rbtnr08.Checked = True Then
                dblOutputs = 0.2075 * dblOutputc
                dblOutputb = 0.825 * dblOutputc
            End If

            If rbtnr10.Checked = True Then
                dblOutputs = 0.2 * dblOutputc
                dblOutputb = 0.8 * dblOutputc
            End If

            If rbtnr12.Checked = True Then
                dblOutputs = 0.1925 * dblOutputc
                dblOutputb = 0.7625 * dblOutputc
            End If

            If rbtnr14.Checked = True Then
                dblOutputs = 0.185 * dblOutputc
                dblOutputb = 0.725 * dblOutputc
            End If

            If rbtnr16.Checked = True Then
                dblOutputs = 0.1775 * dblOutputc
                dblOutputb = 0.7125 * dblOutputc
            End If

            If rbtnr18.Checked = True Then
                dblOutputs = 0.175 * dblOutputc
                dblOutputb = 0.6875 * dblOutputc
            End If

            If rbtnr20.Checked = True Then
                dblOutputs = 0.16625 * dblOutputc
                dblOutputb = 0.6625 * dblOutputc
            End If

            If rbtnr25.Checked = True Then
                dblOutputs = 0.1525 * dblOutputc
                dblOutputb = 0.6125 * dblOutputc
            End If

            If rbtnr30.Checked = True Then
                dblOutputs = 0.1425 * dblOutputc
                dblOutputb = 0.5625 * dblOutputc
            End If

            If cbxMetric.Checked = True Then
                dblOutputc = dblOutputc * 25.4
                dblOutputb = dblOutputb * 25.4
                dblOutputs = dblOutputs * 25.4
            End If
        End If

        ' FormatNumber rounds to two decimals, so 8.6 shows as "8.60". These label strings, not
        ' the Doubles, are what Save writes.
        lblOutputc.Text = FormatNumber(dblOutputc.ToString, 2)
        lblOutputb.Text = FormatNumber(dblOutputb.ToString, 2)
        lblOutputs.Text = FormatNumber(dblOutputs.ToString, 2)
    End Sub

    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem4.Click
        ' ClientAreaOnly prints the form's client area without its title bar and borders.
        PrintForm1.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem3.Click
        Dim objResult As DialogResult = dlgSave.ShowDialog()

        If objResult = Windows.Forms.DialogResult.OK Then
            ' False opens the file for overwrite, replacing earlier content instead of appending.
            Dim objWrite As New StreamWriter(dlgSave.FileName, False)

            objWrite.WriteLine(txtbxTitle.Text)

            If cbxMetric.Checked = True Then
                objWrite.WriteLine("Metric")
            Else
                objWrite.WriteLine("English")
            End If

            If rbtnr06.Checked = True Then
                strInputrbtn = "r06"
            End If

            If rbtnr08.Checked = True Then
                strInputrbtn = "r08"
            End If

            If rbtnr10.Checked = True Then
                strInputrbtn = "r10"
            End If

            If rbtnr12.Checked = True Then
                strInputrbtn = "r12"
            End If

            If rbtnr14.Checked = True Then
                strInputrbtn = "r14"
            End If

            If rbtnr16.Checked = True Then
                strInputrbtn = "r16"
            End If

            If rbtnr18.Checked = True Then
                strInputrbtn = "r18"
            End If

            If rbtnr20.Checked = True Then
                strInputrbtn = "r20"
            End If

            If rbtnr25.Checked = True Then
                strInputrbtn = "r25"
            End If

            If rbtnr30.Checked = True Then
                strInputrbtn = "r30"
            End If

            ' The write order must match the reads in the Open handler: title, unit, tag, first
            ' input, second input, then the c, b and s labels.
            objWrite.WriteLine(strInputrbtn)
            objWrite.WriteLine(txtbxFP.Text)
            objWrite.WriteLine(txtbxt.Text)

            ' Saves the label text as shown, so a file saved before any Calculate holds whatever
            ' the labels displayed, possibly empty.
            objWrite.WriteLine(lblOutputc.Text)
            objWrite.WriteLine(lblOutputb.Text)
            objWrite.WriteLine(lblOutputs.Text)

            objWrite.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        Dim objResult As DialogResult = dlgOpen.ShowDialog()

        If objResult = Windows.Forms.DialogResult.OK Then
            ' The Finally block closes the reader even if a read or assignment throws.
            Dim objReader As New StreamReader(dlgOpen.FileName)
            Try

                txtbxTitle.Text = objReader.ReadLine()

                ' Only the exact text "Metric" checks the box; anything else, including Nothing at
                ' end of file, unchecks it.
                strMetric = objReader.ReadLine

                If strMetric = "Metric" Then
                    cbxMetric.Checked() = True
                Else
                    cbxMetric.Checked() = False
                End If

                ' An unrecognized or missing tag matches none of the checks below, so the radio
                ' buttons keep their current state.
                strInputrbtn = objReader.ReadLine()

                If strInputrbtn = "r06" Then
                    rbtnr06.Checked = True
                End If

                If strInputrbtn = "r08" Then
                    rbtnr08.Checked = True
                End If

                If strInputrbtn = "r10" Then
                    rbtnr10.Checked = True
                End If

                If strInputrbtn = "r12" Then
                    rbtnr12.Checked = True
                End If

                If strInputrbtn = "r14" Then
                    rbtnr14.Checked = True
                End If

                If strInputrbtn = "r16" Then
                    rbtnr16.Checked = True
                End If

                If strInputrbtn = "r18" Then
                    rbtnr18.Checked = True
                End If

                If strInputrbtn = "r20" Then
                    rbtnr20.Checked = True
                End If

                If strInputrbtn = "r25" Then
                    rbtnr25.Checked = True
                End If

                If strInputrbtn = "r30" Then
                    rbtnr30.Checked = True
                End If

                ' Assigning the boxes raises their TextChanged handlers, so the parsed fields are
                ' refreshed from the file text without a manual edit.
                txtbxFP.Text = objReader.ReadLine()
                txtbxt.Text = objReader.ReadLine()

                ' Results are restored as stored text and are not recomputed. They match the
                ' inputs only if the file was saved after a calculation.
                lblOutputc.Text = objReader.ReadLine()
                lblOutputb.Text = objReader.ReadLine()
                lblOutputs.Text = objReader.ReadLine()

            Finally
                objReader.Close()
            End Try
        End If
    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim pavRef As New frmReferences
        ' Show(Me) opens the window modeless, with this form as its owner.
        pavRef.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim pavConv As New frmUnitConversion
        pavConv.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CalculatorToolStripMenuItem.Click
        Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    ''' <summary>
    ''' Leaves the metric checkbox as it is. Emptying the input boxes fires their TextChanged
    ''' handlers, where the empty text fails to parse, so a Calculate right after Clear shows 0.00
    ''' for all three results.
    ''' </summary>
    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        txtbxTitle.Text = ""
        rbtnr06.Checked = False
        rbtnr08.Checked = False
        rbtnr10.Checked = False
        rbtnr12.Checked = False
        rbtnr14.Checked = False
        rbtnr16.Checked = False
        rbtnr18.Checked = False
        rbtnr20.Checked = False
        rbtnr25.Checked = False
        rbtnr30.Checked = False
        txtbxFP.Text = ""
        txtbxt.Text = ""
        lblOutputc.Text = ""
        lblOutputb.Text = ""
        lblOutputs.Text = ""
    End Sub

    Private Sub txtbxFP_TextChanged(sender As Object, e As EventArgs) Handles txtbxFP.TextChanged
        strInputFP = txtbxFP.Text
        ' TryParse uses the current culture's number format. On failure it stores zero and returns
        ' False, which skips the calculation.
        blnInputFP = Double.TryParse(strInputFP, dblInputFP)
    End Sub

    Private Sub txtbxt_TextChanged(sender As Object, e As EventArgs) Handles txtbxt.TextChanged
        strInputt = txtbxt.Text
        ' Same parsing rule as the first input; both flags must be True for Calculate to compute
        ' results.
        blnInputt = Double.TryParse(strInputt, dblInputt)
    End Sub
End Class
