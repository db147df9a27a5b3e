' Computes the degree of curve from a radius typed into a text box, and saves or loads the title,
' unit choice, radius and result as four text lines. The TextChanged handler parses the radius and
' records success in a flag, and the Calculate button reads that flag and value. Saving and
' opening use the same line order. Menu items print, close, open the reference and conversion
' forms, and launch the system calculator.
Imports Microsoft.VisualBasic.PowerPacks.Printing

Public Class frmSurveyDegCrv
    Dim strInputR As String
    Dim blnInputR As Boolean
    Dim dblInputR As Double

    Dim dblOutput As Double

    Dim strMetric As String

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        If blnInputR = True Then
            ' Degree of curve D = 5729.6 / R. For example, R = 1000 gives 5.7296, shown as 5.73.
            ' Runs only when the radius text last parsed as a number; otherwise the output is
            ' cleared.
            dblOutput = 5729.6 / dblInputR
            ' FormatNumber gets the value as a string and shows two decimals, so R = 250 gives
            ' 22.9184, displayed as 22.92.
            lblOutput.Text = FormatNumber(dblOutput.ToString, 2)
        Else
            lblOutput.Text = ""
        End If
    End Sub

    Private Sub txtbxR_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxR.TextChanged
        strInputR = txtbxR.Text
        ' TryParse sets the flag False and the value to zero for empty or non-numeric text.
        blnInputR = Double.TryParse(strInputR, dblInputR)
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        ' ClientAreaOnly prints the form's contents without its border and title bar.
        PrintForm1.Print(Me, PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim diagresults As DialogResult
        diagresults = dlgSave.ShowDialog
        If diagresults = Windows.Forms.DialogResult.OK Then
            ' False overwrites an existing file instead of appending; lines go out as title, unit
            ' word, radius text, output text.
            Dim SW As New System.IO.StreamWriter(dlgSave.FileName, False)
            SW.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                SW.WriteLine("Metric")
            Else
                SW.WriteLine("English")
            End If
            SW.WriteLine(txtbxR.Text)
            SW.WriteLine(lblOutput.Text)
            SW.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim diagresults As DialogResult
        diagresults = dlgOpen.ShowDialog
        If diagresults = Windows.Forms.DialogResult.OK Then
            Dim SR As New System.IO.StreamReader(dlgOpen.FileName)
            Try
                txtbxTitle.Text = SR.ReadLine
                strMetric = SR.ReadLine
                ' Any line other than exactly "Metric" unchecks the box.
                If strMetric = "Metric" Then
                    cbxMetric.Checked = True
                Else
                    cbxMetric.Checked = False
                End If
                ' Setting the radius text raises TextChanged, which refreshes the parse flag and
                ' value; the output is shown as stored, not recomputed.
                txtbxR.Text = SR.ReadLine
                lblOutput.Text = SR.ReadLine

            Finally
                ' Finally closes the reader even if one of the assignments throws.
                SR.Close()
            End Try
        End If
    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim fmrReferences As New frmReferences
        fmrReferences.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim fmrUnitConversion As New frmUnitConversion
        fmrUnitConversion.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtbxTitle.Text = ""
        ' Clearing the radius makes the parse flag False, so Calculate then blanks the output; the
        ' metric checkbox keeps its state.
        txtbxR.Text = ""
        lblOutput.Text = ""
    End Sub
End Class
