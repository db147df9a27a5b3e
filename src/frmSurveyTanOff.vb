Partial Public Class frmSurveyTanOff
    ''' <summary>
    ''' Each input keeps three fields: its raw text, whether it parsed, and the parsed value.
    ''' </summary>
    Dim strInputR As String
    Dim blnInputR As Boolean
    Dim dblInputR As Double
    Dim strInputI As String
    Dim blnInputI As Boolean
    Dim dblInputI As Double
    Dim dblOutput1 As Double
    Dim dblOutput2 As Double
    Dim strMetric As String

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        'Solve for Horizontal Tangent Offset Distance
        If blnInputR = True And blnInputI = True Then
            ' 0.01745329252 is π/180, which converts degrees to radians. With R=100 and I=30: 100
            ' × (1 − cos 30°) = 13.40.
            dblOutput1 = dblInputR * (1 - System.Math.Cos(dblInputI * 0.01745329252))
            lblOutput2.Text = FormatNumber(dblOutput1.ToString, 2)

            ' The same inputs give 100 × sin 30° = 50.00. This value goes to lblOutput1, while the
            ' (1 − cos) value goes to lblOutput2.
            dblOutput2 = dblInputR * System.Math.Sin(dblInputI * 0.01745329252)
            lblOutput1.Text = FormatNumber(dblOutput2.ToString, 2)
        Else
            ' If either input fails to parse, both results are blanked so no stale value stays on
            ' screen.
            lblOutput2.Text = ""
            lblOutput1.Text = ""
        End If
    End Sub

    Private Sub txtbxR_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxR.TextChanged
        strInputR = txtbxR.Text
        ' On failure, TryParse sets the flag to False and the value to 0. It parses with the
        ' current culture.
        blnInputR = Double.TryParse(strInputR, dblInputR)
    End Sub

    Private Sub txtbxI_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxI.TextChanged
        strInputI = txtbxI.Text
        blnInputI = Double.TryParse(strInputI, dblInputI)
    End Sub


    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()

    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.FullWindow)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim ResultSave As DialogResult
        Dim IFile2 As System.IO.StreamWriter
        ResultSave = dlgSave.ShowDialog()
        If ResultSave = Windows.Forms.DialogResult.OK Then
            ' False overwrites any existing file. Lines are written as title, unit word, R, I,
            ' lblOutput1 and lblOutput2, the order the open handler reads them back.
            IFile2 = New System.IO.StreamWriter(dlgSave.FileName, False)
            IFile2.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                IFile2.WriteLine("Metric")
            Else
                IFile2.WriteLine("English")
            End If
            IFile2.WriteLine(txtbxR.Text)
            IFile2.WriteLine(txtbxI.Text)
            IFile2.WriteLine(lblOutput1.Text)
            IFile2.WriteLine(lblOutput2.Text)

            IFile2.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim ResultOpen As DialogResult
        Dim ofile As System.IO.StreamReader
        ResultOpen = dlgOpen.ShowDialog()
        If ResultOpen = Windows.Forms.DialogResult.OK Then
            ofile = New System.IO.StreamReader(dlgOpen.FileName)
            Try
                txtbxTitle.Text = ofile.ReadLine
                strMetric = ofile.ReadLine
                ' Any line other than exactly "Metric", including a missing one, clears the
                ' checkbox.
                If strMetric = "Metric" Then
                    cbxMetric.Checked = True
                Else
                    cbxMetric.Checked = False
                End If
                ' Assigning Text raises TextChanged, which reparses the input, so Calculate works
                ' on loaded values. The outputs are restored as saved text, not recomputed.
                txtbxR.Text = ofile.ReadLine
                txtbxI.Text = ofile.ReadLine
                lblOutput1.Text = ofile.ReadLine
                lblOutput2.Text = ofile.ReadLine

            Finally
                ' Finally closes the reader even if a read or an assignment throws.
                ofile.Close()
            End Try
        End If
    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim window As New frmReferences
        window.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim window As New frmUnitConversion
        window.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        ' Starts the calculator from a fixed Windows path.
        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtbxTitle.Text = ""
        ' The empty text fails to parse, so Calculate shows no result until new values are entered.
        txtbxR.Text = ""
        txtbxI.Text = ""
        lblOutput1.Text = ""
        lblOutput2.Text = ""
    End Sub
End Class
