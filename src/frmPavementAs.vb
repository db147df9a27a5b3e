''' <summary>
''' A pavement calculator form that works out a value from four numeric inputs, with an optional
''' metric mode. It can also save and load its inputs and result, print itself, and open helper
''' windows and files. Each input box's TextChanged handler re-parses its text into a cached flag
''' and value. The Calculate button reads only those cached values, never the boxes directly. Save
''' and Open share a fixed seven-line text layout, so the order of their reads and writes must
''' match.
''' </summary>
Public Class frmPavementAs

    Dim strInputF As String
    ''' <summary>
    ''' Boolean fields start False, so a box that has never been edited counts as invalid even if
    ''' the designer gave it text.
    ''' </summary>
    Dim blnInputF As Boolean
    Dim dblInputF As Double
    Dim strInputL As String
    Dim blnInputL As Boolean
    Dim dblInputL As Double
    Dim strInputw As String
    Dim blnInputw As Boolean
    Dim dblInputw As Double
    Dim strInputFs As String
    Dim blnInputFs As Boolean
    Dim dblInputFs As Double
    Dim dblOutputAs As Double
    Dim strMetric As String

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        ' If any field fails to parse, nothing is calculated and the result is cleared.
        If blnInputF = True And blnInputL = True And blnInputw = True And blnInputFs = True Then
            ' The inputs are copied into locals so that the metric conversion does not overwrite
            ' the cached values. Without the copy, repeated clicks would convert the same numbers
            ' again and again.
            Dim dblL As Double = dblInputL
            Dim dblFs As Double = dblInputFs
            Dim dblw As Double = dblInputw
            If cbxMetric.Checked = True Then
                'Convert to English units to do calculations
                dblL = dblL * 3.280839895
                ' F is used as entered in both modes. Only L, Fs and w are scaled.
                dblFs = dblFs * 0.1450377
                dblw = dblw * 0.06242796
            End If
            ' Worked example in English mode: F=1.2, L=40, w=100 and Fs=30000 give
            ' 1.2*40*100/60000 = 0.08.
            dblOutputAs = dblInputF * dblL * dblw / (2 * dblFs)
            ' In metric mode, the result computed from the converted inputs is scaled by 6.45
            ' before it is displayed.
            If cbxMetric.Checked = True Then
                'Convert back to metric units
                dblOutputAs = dblOutputAs * 6.45
            End If
            ' The result is shown with two decimal places. dblOutputAs keeps the unrounded value.
            lblOutput.Text = FormatNumber(dblOutputAs.ToString, 2)
        Else
            lblOutput.Text = ""
        End If

    End Sub

    Private Sub txtbxF_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxF.TextChanged
        strInputF = txtbxF.Text
        blnInputF = Double.TryParse(strInputF, dblInputF)
    End Sub

    Private Sub txtbxL_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxL.TextChanged
        strInputL = txtbxL.Text
        blnInputL = Double.TryParse(strInputL, dblInputL)
    End Sub

    Private Sub txtbxw_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxw.TextChanged
        strInputw = txtbxw.Text
        blnInputw = Double.TryParse(strInputw, dblInputw)
    End Sub

    Private Sub txtbxFs_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxFs.TextChanged
        strInputFs = txtbxFs.Text
        blnInputFs = Double.TryParse(strInputFs, dblInputFs)
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        ' Only the form's client area is printed, so the title bar and window border are left out.
        PrintForm1.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim dlgResult As DialogResult
        dlgResult = dlgSave.ShowDialog
        If dlgResult = Windows.Forms.DialogResult.OK Then
            ' Passing False overwrites any existing file. The line order written here (title, unit
            ' flag, F, L, w, Fs, result) is the order the Open handler reads back.
            Dim StreamWriter As New System.IO.StreamWriter(dlgSave.FileName, False)
            StreamWriter.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                StreamWriter.WriteLine("Metric")
            Else
                StreamWriter.WriteLine("English")
            End If
            StreamWriter.WriteLine(txtbxF.Text)
            StreamWriter.WriteLine(txtbxL.Text)
            StreamWriter.WriteLine(txtbxw.Text)
            StreamWriter.WriteLine(txtbxFs.Text)
            StreamWriter.WriteLine(lblOutput.Text)
            StreamWriter.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim dlgResult As DialogResult
        dlgResult = dlgOpen.ShowDialog
        If dlgResult = Windows.Forms.DialogResult.OK Then
            Dim StreamReader As New System.IO.StreamReader(dlgOpen.FileName)
            Try
                txtbxTitle.Text = StreamReader.ReadLine
                strMetric = StreamReader.ReadLine
                ' Any text other than exactly "Metric" selects English mode. This includes a
                ' missing line, because ReadLine returns Nothing at the end of the stream.
                If strMetric = "Metric" Then
                    cbxMetric.Checked = True
                Else
                    cbxMetric.Checked = False
                End If
                ' Setting each box's Text fires its TextChanged handler, which refreshes the
                ' cached parse flags and values.
                txtbxF.Text = StreamReader.ReadLine
                txtbxL.Text = StreamReader.ReadLine()
                txtbxw.Text = StreamReader.ReadLine()
                txtbxFs.Text = StreamReader.ReadLine()
                ' The saved result is restored as text and not recalculated. It stays as loaded
                ' until Calculate is clicked.
                lblOutput.Text = StreamReader.ReadLine
            Finally
                StreamReader.Close()
            End Try
        End If
    End Sub

    Private Sub ReferencesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ReferencesToolStripMenuItem.Click
        ' Each click opens a new window owned by this form.
        Dim Reference As New frmReferences
        Reference.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim Convert As New frmUnitConversion
        Convert.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        ' Both this handler and the guide handler start a process from a fixed absolute path.
        Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub AASHTOGuideToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AASHTOGuideToolStripMenuItem.Click
        Process.Start("C:\Program Files\CE Calc\Pavement\References\AASHTO Pavement Design.pdf")
    End Sub

    Private Sub btnClear_Click(sender As System.Object, e As System.EventArgs) Handles btnClear.Click
        ' The title is cleared along with the inputs, although it plays no part in the
        ' calculation.
        txtbxTitle.Text = ""
        ' Each emptied box fails its parse, so Calculate shows no result until all four are refilled.
        txtbxF.Text = ""
        txtbxL.Text = ""
        txtbxw.Text = ""
        txtbxFs.Text = ""
        lblOutput.Text = ""
    End Sub
End Class
