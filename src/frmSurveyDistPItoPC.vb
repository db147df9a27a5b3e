Public Class frmSurveyDistPItoPC

    'Declare variables
    Dim strInputR As String
    ''' <summary>
    ''' True only while txtbxR holds text that Double.TryParse accepts in the current culture;
    ''' dblInputR is meaningful only then.
    ''' </summary>
    Dim blnInputR As Boolean
    Dim dblInputR As Double
    Dim strInputI As String
    Dim blnInputI As Boolean
    Dim dblInputI As Double

    Dim dblOutput As Double
    Dim strMetric As String


    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        'Deterimine output
        If blnInputR = True And blnInputI = True Then
            ' Example: R = 100 and I = 60 give 60 × 0.01745329252 / 2 ≈ 0.5236 rad, whose tangent
            ' is ≈ 0.57735, so the result shows as 57.74.
            dblOutput = dblInputR * Math.Tan(dblInputI * 0.01745329252 / 2)
            lblOutput.Text = FormatNumber(dblOutput.ToString, 2)
        Else
            ' Blanks the result when either input fails to parse, so an earlier answer is not left
            ' on show.
            lblOutput.Text = ""
        End If
    End Sub

    Private Sub txtbxR_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxR.TextChanged
        'Validate Input
        strInputR = txtbxR.Text
        ' On failure TryParse sets dblInputR to 0, so the flag, not the value, decides whether
        ' Calculate runs.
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
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim k As DialogResult
        k = dlgSave.ShowDialog

        If k = Windows.Forms.DialogResult.OK Then
            ' False overwrites any existing file at the chosen path.
            Dim writer As New System.IO.StreamWriter(dlgSave.FileName, False)

            writer.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked Then
                writer.WriteLine("Metric")
            Else
                writer.WriteLine("English")
            End If
            ' The raw box text is written, so unparsable input is saved exactly as typed.
            writer.WriteLine(txtbxR.Text)
            writer.WriteLine(txtbxI.Text)
            writer.WriteLine(lblOutput.Text)

            writer.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim k As DialogResult
        k = dlgOpen.ShowDialog

        If k = Windows.Forms.DialogResult.OK Then
            Dim reader As New System.IO.StreamReader(dlgOpen.FileName)
            Try

                txtbxTitle.Text = reader.ReadLine
                strMetric = reader.ReadLine
                ' Any line other than exactly "Metric" leaves the box unchecked.
                If strMetric = "Metric" Then
                    cbxMetric.Checked = True
                Else
                    cbxMetric.Checked = False
                End If
                ' Setting Text fires TextChanged, which re-parses the loaded values into the
                ' shared fields.
                txtbxR.Text = reader.ReadLine
                txtbxI.Text = reader.ReadLine
                ' The saved result is shown as read from the file and is not recalculated.
                lblOutput.Text = reader.ReadLine

            Finally
                reader.Close()
            End Try
        End If
    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim r As New frmReferences
        r.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim u As New frmUnitConversion
        u.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtbxTitle.Text = ""
        ' Empty text fails to parse, so Calculate shows no result until both fields hold numbers
        ' again.
        txtbxR.Text = ""
        txtbxI.Text = ""
        lblOutput.Text = ""
    End Sub
End Class
