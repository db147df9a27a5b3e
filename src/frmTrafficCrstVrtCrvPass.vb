Public Class frmTrafficCrstVrtCrvPass

    Dim strInputG1 As String
    Dim blnInputG1 As Boolean
    Dim dblInputG1 As Double
    Dim strInputG2 As String
    Dim blnInputG2 As Boolean
    Dim dblInputG2 As Double
    Dim strInputS As String
    Dim blnInputS As Boolean
    Dim dblInputS As Double
    Dim dblOutputLC1 As Double
    Dim dblOutputLC2 As Double
    Dim strMetric As String

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        ' Nothing is calculated unless all three inputs parsed; otherwise the labels are cleared.
        lblOutputLC.Text = ""
        lblOutput.Text = ""
        If blnInputG1 And blnInputG2 And blnInputS Then
            ' For example, G1 = 3, G2 = -3 and S = 1000 give LC1 = 6 × 1,000,000 / 3093 ≈ 1939.86,
            ' which exceeds S and is shown, while LC2 = 2000 - 515.5 = 1484.5 is above S and is
            ' not.
            ' 3093 is in feet; in metric it is taken in metres (3093 × 0.3048), so S and LC stay
            ' in the units typed.
            Dim dblConst As Double = 3093
            If cbxMetric.Checked = True Then dblConst = 3093 * 0.3048
            dblOutputLC1 = (dblInputG1 - dblInputG2) * (dblInputS ^ 2) / dblConst
            dblOutputLC2 = 2 * dblInputS - (dblConst / (dblInputG1 - dblInputG2))
            If dblOutputLC1 > dblInputS Then
                lblOutputLC.Text = "LC > S"
                lblOutput.Text = FormatNumber(dblOutputLC1.ToString, 2)
            End If
            ' This check runs after the first one, so when both cases hold, LC2 replaces LC1. When
            ' neither holds, the labels stay cleared. G1 equal to G2 would divide by zero above.
            If dblInputG1 <> dblInputG2 AndAlso dblOutputLC2 <= dblInputS Then
                lblOutputLC.Text = "LC < S"
                lblOutput.Text = FormatNumber(dblOutputLC2.ToString, 2)
            End If
            Exit Sub
        End If
    End Sub
    Private Sub txtbxG1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxG1.TextChanged
        strInputG1 = txtbxG1.Text
        blnInputG1 = Double.TryParse(strInputG1, dblInputG1)
        Exit Sub
    End Sub
    Private Sub txtbxG2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxG2.TextChanged
        strInputG2 = txtbxG2.Text
        blnInputG2 = Double.TryParse(strInputG2, dblInputG2)
        ' Any value at or below zero is accepted, but only when the text parses.
        If blnInputG2 AndAlso dblInputG2 <= 0 Then blnInputG2 = True
        Exit Sub
    End Sub
    Private Sub txtbxS_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxS.TextChanged
        strInputS = txtbxS.Text
        blnInputS = Double.TryParse(strInputS, dblInputS)
        Exit Sub
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        'Closes the current form
        Me.Close()
    End Sub 'Close Menu Item

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        'Prints only the form
        PrintForm1.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub 'Print Menu Item

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        'Allows User to Open File
        Dim ofdResult As DialogResult = dlgOpen.ShowDialog 'Shows Open Dialog

        If ofdResult = Windows.Forms.DialogResult.OK Then 'If user clicks OK
            Dim objReader As New System.IO.StreamReader(dlgOpen.FileName) 'Reads the file
            Try

                'Imports previous data
                txtbxTitle.Text = objReader.ReadLine
                ' The lines are read in the order Save writes them: title, unit word, G1, G2, S, case
                ' label, result. Any second line other than "Metric" unchecks the box.
                strMetric = objReader.ReadLine
                If strMetric = "Metric" Then cbxMetric.Checked = True Else cbxMetric.Checked = False
                ' Setting these texts raises TextChanged, so the parsed inputs match the reopened
                ' file.
                txtbxG1.Text = objReader.ReadLine
                txtbxG2.Text = objReader.ReadLine
                txtbxS.Text = objReader.ReadLine
                lblOutputLC.Text = objReader.ReadLine
                lblOutput.Text = objReader.ReadLine
            Finally
                objReader.Close()
            End Try
        End If
    End Sub 'Open Menu Item
    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        'Allows User to Save File
        Dim sfdResult As DialogResult = dlgSave.ShowDialog 'Shows Save Dialog

        If sfdResult = Windows.Forms.DialogResult.OK Then 'If user clicks OK
            Dim objWriter As New System.IO.StreamWriter(dlgSave.FileName, False) 'Begins to write the file

            'Exports current data
            objWriter.WriteLine(txtbxTitle.Text)
            ' Open depends on this exact line order and on the word "Metric".
            If cbxMetric.Checked = True Then objWriter.WriteLine("Metric") Else objWriter.WriteLine("English")
            objWriter.WriteLine(txtbxG1.Text)
            objWriter.WriteLine(txtbxG2.Text)
            objWriter.WriteLine(txtbxS.Text)
            objWriter.WriteLine(lblOutputLC.Text)
            objWriter.WriteLine(lblOutput.Text)
            objWriter.Close()
        End If

    End Sub 'Save Menu Item

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim frmOpen As New frmReferences 'Declares the variable
        frmOpen.Show(Me) 'Shows the form non-modally
    End Sub 'References Menu Item
    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim frmOpen As New frmUnitConversion 'Declares the variable
        frmOpen.Show(Me) 'Shows the form non-modally
    End Sub 'Conversions Menu Item

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")
    End Sub 'Calculator Menu Item

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtbxTitle.Text = ""
        ' The cleared texts fire TextChanged, which marks G1, G2 and S as not parsed. The Metric box
        ' is left as it was.
        txtbxG1.Text = ""
        txtbxG2.Text = ""
        txtbxS.Text = ""
        lblOutputLC.Text = ""
        lblOutput.Text = ""
        Exit Sub
    End Sub

End Class
