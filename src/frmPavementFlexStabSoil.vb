''' <summary>
''' UFC flexible pavement on a stabilized soil: the thickness of a stabilized layer that replaces a
''' conventional base or subbase layer, by the stabilized material's equivalency factor.
''' </summary>
Public Class frmPavementFlexStabSoil
    Dim strInputt As String
    Dim blnInputt As Boolean
    Dim dblInputt As Double
    Dim strInputEF As String
    Dim blnInputEF As Boolean
    Dim dblInputEF As Double
    Dim dblOutputts As Double
    Dim strMetric As String

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click

        ' The flags are set only by the TextChanged handlers. When either text does not parse, the
        ' click calculates nothing and the result is cleared.
        If blnInputt And blnInputEF Then
            ' ts = t / EF, in the unit t was given in (in, or mm when metric). Example: 6 in of
            ' base replaced by a material with EF = 1.5 needs 4 in.
            dblOutputts = dblInputt / dblInputEF
            lblOutputts.Text = FormatNumber(dblOutputts.ToString, 2)
        Else
            lblOutputts.Text = ""
        End If

    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        ' FullWindow prints the whole window, including the title bar and menu, as it appears on
        ' screen.
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.FullWindow)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim fileok As System.Windows.Forms.DialogResult
        fileok = dlgSave.ShowDialog

        If fileok = Windows.Forms.DialogResult.OK Then
            ' The file has one value per line: title, unit word, t, EF, then the result text. The
            ' open handler reads the lines back in this same order. False overwrites any existing
            ' file.
            Dim swSaveData As New System.IO.StreamWriter(dlgSave.FileName, False)
            swSaveData.WriteLine(txtbxTitle.Text)

            If cbxMetric.Checked Then
                swSaveData.WriteLine("Metric")
            Else
                swSaveData.WriteLine("English")
            End If

            swSaveData.WriteLine(txtbxt.Text)
            swSaveData.WriteLine(txtbxEF.Text)
            swSaveData.WriteLine(lblOutputts.Text)
            swSaveData.Close()
        End If

    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim fileok As System.Windows.Forms.DialogResult
        fileok = dlgOpen.ShowDialog
        If fileok = Windows.Forms.DialogResult.OK Then

            Dim rwReadData As New System.IO.StreamReader(dlgOpen.FileName)
            Try
                txtbxTitle.Text = rwReadData.ReadLine
                strMetric = rwReadData.ReadLine
                ' Any line other than exactly "Metric" counts as English units.
                If strMetric = "Metric" Then
                    cbxMetric.Checked = True
                Else
                    cbxMetric.Checked = False
                End If
                ' Setting the text raises the TextChanged handlers, which refresh the parsed values.
                txtbxt.Text = rwReadData.ReadLine
                txtbxEF.Text = rwReadData.ReadLine
                ' The result is restored as saved, not recalculated.
                lblOutputts.Text = rwReadData.ReadLine
            Finally
                rwReadData.Close()
            End Try
        End If
    End Sub

    Private Sub txtbxt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxt.TextChanged
        strInputt = txtbxt.Text
        ' On a failed parse, TryParse sets the value to 0 and the flag to False.
        blnInputt = Double.TryParse(strInputt, dblInputt)
    End Sub

    Private Sub txtbxEF_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxEF.TextChanged
        strInputEF = txtbxEF.Text
        blnInputEF = Double.TryParse(strInputEF, dblInputEF)
    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim newMDIChildReferences As New frmReferences()
        newMDIChildReferences.Show(Me)
    End Sub


    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim newMDIChildUnitConversion As New frmUnitConversion()
        newMDIChildUnitConversion.Show(Me)
    End Sub


    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtbxTitle.Text = ""
        ' Clearing the text raises the TextChanged handlers, so Calculate shows no result until both
        ' inputs are typed again. cbxMetric is left as it was.
        txtbxt.Text = ""
        txtbxEF.Text = ""
        lblOutputts.Text = ""
    End Sub
End Class
