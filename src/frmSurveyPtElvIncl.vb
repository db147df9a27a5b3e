''' <summary>
''' Computes the elevation of up to two surveyed points from text-box inputs and shows each result
''' in its own label. Every TextChanged handler copies its box's text into a string field, parses it
''' with TryParse, and caches both the number and a success flag; the Calculate handler reads only
''' these cached fields, never the boxes themselves. Save writes the title, the unit choice, every
''' input and both result labels one per line in a fixed order, and Open reads them back in that
''' same order. Assigning the box texts during Open fires the same TextChanged handlers, so the
''' cached values are refreshed without retyping.
''' </summary>
Public Class frmSurveyPtElvIncl
    ''' <summary>
    ''' Each input has a trio of fields: raw text, parse-success flag and parsed value. Boolean
    ''' fields start False, so Calculate produces nothing until every box a point needs has held
    ''' parsable text.
    ''' </summary>
    Dim strInputHI As String
    Dim blnInputHI As Boolean
    Dim dblInputHI As Double

    Dim strInputK As String
    Dim blnInputK As Boolean
    Dim dblInputK As Double

    Dim strInputC As String
    Dim blnInputC As Boolean
    Dim dblInputC As Double

    Dim strInputPt1 As String
    Dim blnInputPt1 As Boolean
    Dim intInputPt1 As Integer

    Dim strInputPt1R2 As String
    Dim blnInputPt1R2 As Boolean
    Dim dblInputPt1R2 As Double

    Dim strInputPt1R1 As String
    Dim blnInputPt1R1 As Boolean
    Dim dblInputPt1R1 As Double

    Dim strInputPt2 As String
    Dim blnInputPt2 As Boolean
    Dim intInputPt2 As Integer

    Dim strInputPt2R2 As String
    Dim blnInputPt2R2 As Boolean
    Dim dblInputPt2R2 As Double

    Dim strInputPt2R1 As String
    Dim blnInputPt2R1 As Boolean
    Dim dblInputPt2R1 As Double

    Dim strInputAngle1 As String
    Dim blnInputAngle1 As Boolean
    Dim dblInputAngle1 As Double

    Dim strInputAngle2 As String
    Dim blnInputAngle2 As Boolean
    Dim dblInputAngle2 As Double

    ''' <summary>
    ''' Last computed elevations; strMetric is used only while loading a file.
    ''' </summary>
    Dim dblOutput1 As Double
    Dim dblOutput2 As Double
    Dim strMetric As String

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        ' Point 1 is computed only when its own inputs and the shared HI, K and C all parse;
        ' otherwise its label is cleared. Point 2 is checked separately, so
        ' either point can be computed without the other.
        If blnInputHI And blnInputPt1 And blnInputPt1R1 And blnInputPt1R2 And blnInputAngle1 And blnInputK And blnInputC Then
            ' The 0.01745329252 factor converts degrees to radians. Worked example: HI 100, K 100,
            ' R2 1.5, R1 0.5, angle 10, C 0 gives 0.5 × 100 × 1.0 × sin 20° ≈ 17.10, so the
            ' elevation is 117.10. If R1 exceeds R2, or the angle is negative, the first term goes
            ' negative.
            dblOutput1 = dblInputHI + (0.5 * dblInputK * (dblInputPt1R2 - dblInputPt1R1) * Math.Sin(2 * dblInputAngle1 * 0.01745329252) + dblInputC * Math.Sin(dblInputAngle1 * 0.01745329252))
            ' FormatNumber rounds to two decimals for display, for example "Pt. 7, El. 117.10";
            ' the stored double keeps full precision.
            lblOutput1.Text = "Pt. " + intInputPt1.ToString + ", El. " + FormatNumber(dblOutput1.ToString, 2)
        Else
            lblOutput1.Text = ""
        End If

        ' Point 2 shares HI, K and C with point 1 but uses its own point number, readings and
        ' angle.
        If blnInputHI And blnInputK And blnInputC And blnInputPt2 And blnInputPt2R2 And blnInputPt2R1 And blnInputAngle2 Then
            dblOutput2 = dblInputHI + (0.5 * dblInputK * (dblInputPt2R2 - dblInputPt2R1) * Math.Sin(2 * dblInputAngle2 * 0.01745329252) + dblInputC * Math.Sin(dblInputAngle2 * 0.01745329252))
            lblOutput2.Text = "Pt. " + intInputPt2.ToString + ", El. " + FormatNumber(dblOutput2.ToString, 2)
        Else
            lblOutput2.Text = ""
        End If
    End Sub

    Private Sub txtbxHI_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxHI.TextChanged
        strInputHI = txtbxHI.Text
        ' On failure TryParse sets the value to 0 and the flag to False, so empty or non-numeric
        ' text blocks any point that needs HI. Parsing follows the current culture's number
        ' format.
        blnInputHI = Double.TryParse(strInputHI, dblInputHI)
    End Sub

    Private Sub txtbxPt1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxPt1.TextChanged
        strInputPt1 = txtbxPt1.Text
        ' Point numbers must be whole numbers; text such as "7.5" fails here and suppresses point
        ' 1's result.
        blnInputPt1 = Integer.TryParse(strInputPt1, intInputPt1)
    End Sub

    Private Sub txtbxPt2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxPt2.TextChanged
        strInputPt2 = txtbxPt2.Text
        blnInputPt2 = Integer.TryParse(strInputPt2, intInputPt2)
    End Sub

    ''' <summary>
    ''' Emptying each box fires its TextChanged handler, which resets the matching flag to False, so
    ''' a later Calculate leaves both labels blank. The title, HI, K and C boxes are left as they
    ''' are and carry over to the next points.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtbxPt1.Text = ""
        txtbxPt1R2.Text = ""
        txtbxPt1R1.Text = ""
        txtbxAngle1.Text = ""
        txtbxPt2.Text = ""
        txtbxPt2R2.Text = ""
        txtbxPt2R1.Text = ""
        txtbxAngle2.Text = ""
        lblOutput1.Text = ""
        lblOutput2.Text = ""
    End Sub

    Private Sub txtbxC_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxC.TextChanged
        strInputC = txtbxC.Text
        blnInputC = Double.TryParse(strInputC, dblInputC)
    End Sub

    Private Sub txtbxK_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxK.TextChanged
        strInputK = txtbxK.Text
        blnInputK = Double.TryParse(strInputK, dblInputK)
    End Sub

    Private Sub txtbxPt1R2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxPt1R2.TextChanged
        strInputPt1R2 = txtbxPt1R2.Text
        blnInputPt1R2 = Double.TryParse(strInputPt1R2, dblInputPt1R2)
    End Sub

    Private Sub txtbxPt1R1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxPt1R1.TextChanged
        strInputPt1R1 = txtbxPt1R1.Text
        blnInputPt1R1 = Double.TryParse(strInputPt1R1, dblInputPt1R1)
    End Sub

    Private Sub txtbxAngle1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxAngle1.TextChanged
        strInputAngle1 = txtbxAngle1.Text
        blnInputAngle1 = Double.TryParse(strInputAngle1, dblInputAngle1)
    End Sub

    Private Sub txtbxPt2R2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxPt2R2.TextChanged
        strInputPt2R2 = txtbxPt2R2.Text
        blnInputPt2R2 = Double.TryParse(strInputPt2R2, dblInputPt2R2)
    End Sub

    Private Sub txtbxPt2R1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxPt2R1.TextChanged
        strInputPt2R1 = txtbxPt2R1.Text
        blnInputPt2R1 = Double.TryParse(strInputPt2R1, dblInputPt2R1)
    End Sub

    Private Sub txtbxAngle2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxAngle2.TextChanged
        strInputAngle2 = txtbxAngle2.Text
        blnInputAngle2 = Double.TryParse(strInputAngle2, dblInputAngle2)
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        ' Printing is delegated to the PrintForm1 component, with this form as the source.
        PrintForm1.Print(Me, 2)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim res As DialogResult
        res = dlgSave.ShowDialog
        If res = DialogResult.OK Then
            ' The False argument overwrites any existing file instead of appending to it. The
            ' order of the WriteLine calls below is the file format, and it must match the order
            ' of the ReadLine calls in the Open handler.
            Dim sw As New IO.StreamWriter(dlgSave.FileName, False)
            sw.WriteLine(txtbxTitle.Text)
            ' Open treats only the exact text "Metric" as metric; any other line unchecks the box.
            If cbxMetric.Checked = True Then
                sw.WriteLine("Metric")
            Else
                sw.WriteLine("English")
            End If
            sw.WriteLine(txtbxHI.Text)
            sw.WriteLine(txtbxC.Text)
            sw.WriteLine(txtbxK.Text)
            sw.WriteLine(txtbxPt1.Text)
            sw.WriteLine(txtbxPt1R2.Text)
            sw.WriteLine(txtbxPt1R1.Text)
            sw.WriteLine(txtbxAngle1.Text)
            sw.WriteLine(txtbxPt2.Text)
            sw.WriteLine(txtbxPt2R2.Text)
            sw.WriteLine(txtbxPt2R1.Text)
            sw.WriteLine(txtbxAngle2.Text)
            ' Results are saved as the label text, including the "Pt. …, El. …" wording, or as an
            ' empty line when no result was shown.
            sw.WriteLine(lblOutput1.Text)
            sw.WriteLine(lblOutput2.Text)
            sw.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim res As DialogResult
        res = dlgOpen.ShowDialog
        If res = DialogResult.OK Then
            ' The Finally block closes the reader even if an assignment below throws. When the
            ' file has fewer lines, ReadLine returns Nothing, and the remaining boxes end up
            ' empty.
            Dim sr As New IO.StreamReader(dlgOpen.FileName)
            Try
                txtbxTitle.Text = sr.ReadLine
                strMetric = sr.ReadLine
                If strMetric = "Metric" Then
                    cbxMetric.Checked = True
                Else
                    cbxMetric.Checked = False
                End If
                ' Each assignment fires the box's TextChanged handler, which re-parses the text
                ' into the cached fields so Calculate works right after loading.
                txtbxHI.Text = sr.ReadLine
                txtbxC.Text = sr.ReadLine
                txtbxK.Text = sr.ReadLine
                txtbxPt1.Text = sr.ReadLine
                txtbxPt1R2.Text = sr.ReadLine
                txtbxPt1R1.Text = sr.ReadLine
                txtbxAngle1.Text = sr.ReadLine
                txtbxPt2.Text = sr.ReadLine
                txtbxPt2R2.Text = sr.ReadLine
                txtbxPt2R1.Text = sr.ReadLine
                txtbxAngle2.Text = sr.ReadLine
                ' The labels show the text saved in the file rather than values recomputed from
                ' the loaded inputs.
                lblOutput1.Text = sr.ReadLine
                lblOutput2.Text = sr.ReadLine
            Finally
                sr.Close()
            End Try
        End If
    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        ' Each click opens a new, non-modal instance owned by this form.
        Dim frmReferences As New frmReferences
        frmReferences.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        ' Like the references window, a fresh non-modal converter owned by this form opens on
        ' every click.
        Dim frmUnitConversion As New frmUnitConversion
        frmUnitConversion.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        ' Starts the Windows calculator from its fixed system path.
        Process.Start("C:\Windows\System32\Calc.exe")
    End Sub
End Class
