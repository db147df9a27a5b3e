''' <summary>
''' Earthwork volume between two end areas by the average end area method.
''' </summary>
Public Class frmSurveyVolAvgEnd

    ''' <summary>
    ''' Each input has a text copy, a parse flag and a parsed value. The TextChanged handlers set
    ''' them and Calculate reads them. The flags start False, so Calculate clears the output until
    ''' all three boxes have been filled in.
    ''' </summary>
    Dim strInputA1 As String
    Dim blnInputA1 As Boolean
    Dim dblInputA1 As Double
    Dim strInputA2 As String
    Dim blnInputA2 As Boolean
    Dim dblInputA2 As Double
    Dim strInputL As String
    Dim blnInputL As Boolean
    Dim dblInputL As Double
    Dim dblOutputVol As Double
    ''' <summary>
    ''' Holds the unit line read back by Open. Only the exact text "Metric" checks the metric box;
    ''' any other line leaves it unchecked.
    ''' </summary>
    Dim strMetric As String

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        ' All three inputs must parse; otherwise the output is cleared.
        If blnInputA1 = True And blnInputA2 = True And blnInputL = True Then
            ' V = L(A1 + A2)/2. Example: A1 = 100, A2 = 170, L = 54 gives 7290 cubic feet.
            dblOutputVol = dblInputL * (dblInputA1 + dblInputA2) / 2
            ' Dividing by 27 turns cubic feet into cubic yards (7290 / 27 = 270 cy). Metric inputs
            ' in m^2 and m already give cubic metres.
            If cbxMetric.Checked = False Then
                dblOutputVol = dblOutputVol / 27
            End If
            ' The volume is turned into text with three decimals, so 270 cubic yards shows as
            ' 270.000.
            lblOutput.Text = FormatNumber(dblOutputVol.ToString, 3)
        Else
            lblOutput.Text = ""
        End If
    End Sub

    Private Sub txtbxA1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxA1.TextChanged
        strInputA1 = txtbxA1.Text
        ' An empty or non-numeric box sets the flag False.
        blnInputA1 = Double.TryParse(strInputA1, dblInputA1)
    End Sub

    ''' <summary>
    ''' Works like the A1 handler. A failed parse leaves the value at 0 and the flag False, so the
    ''' next Calculate clears the output.
    ''' </summary>
    Private Sub txtbxA2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxA2.TextChanged
        strInputA2 = txtbxA2.Text
        blnInputA2 = Double.TryParse(strInputA2, dblInputA2)
    End Sub

    ''' <summary>
    ''' Same pattern for the length between the two end areas.
    ''' </summary>
    Private Sub txtbxL_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxL.TextChanged
        strInputL = txtbxL.Text
        blnInputL = Double.TryParse(strInputL, dblInputL)
    End Sub

    ''' <summary>
    ''' Emptying the boxes raises their TextChanged handlers, which set all three flags False. The
    ''' metric box keeps its state.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtbxTitle.Text = ""
        txtbxA1.Text = ""
        txtbxA2.Text = ""
        txtbxL.Text = ""
        lblOutput.Text = ""
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim sw As System.IO.StreamWriter
        Dim intReturn As New DialogResult
        Dim strFname As String
        ' Cancel writes nothing and leaves any existing file untouched.
        intReturn = dlgSave.ShowDialog()
        If intReturn = Windows.Forms.DialogResult.OK Then
            strFname = dlgSave.FileName
            ' False overwrites an existing file instead of appending, so a file holds exactly one
            ' calculation.
            sw = New System.IO.StreamWriter(strFname, False)
            ' Line order: title, unit word, A1, A2, L, volume. Open reads the same order.
            sw.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                sw.WriteLine("Metric")
            Else
                sw.WriteLine("English")
            End If
            sw.WriteLine(txtbxA1.Text)
            sw.WriteLine(txtbxA2.Text)
            sw.WriteLine(txtbxL.Text)
            sw.WriteLine(lblOutput.Text)
            ' Closing the writer flushes the buffered lines to disk.
            sw.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim sr As System.IO.StreamReader
        Dim intReturn As New DialogResult
        Dim strFname As String
        ' Open restores the form from the six lines that Save writes, reading them in the same
        ' order.
        intReturn = dlgOpen.ShowDialog
        If intReturn = Windows.Forms.DialogResult.OK Then
            strFname = dlgOpen.FileName
            sr = New System.IO.StreamReader(strFname)
            Try
                txtbxTitle.Text = sr.ReadLine
                strMetric = sr.ReadLine
                If strMetric = "Metric" Then
                    cbxMetric.Checked = True
                Else
                    cbxMetric.Checked = False
                End If
                ' Assigning each box raises its TextChanged handler, so the parse flags and values
                ' match the loaded text.
                txtbxA1.Text = sr.ReadLine
                txtbxA2.Text = sr.ReadLine
                txtbxL.Text = sr.ReadLine
                ' The volume is restored as saved, not recalculated.
                lblOutput.Text = sr.ReadLine
            Finally
                ' The Finally block closes the file even when a read throws part way through.
                sr.Close()
            End Try
        End If
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        ' Only the client area is copied from the screen and printed as a single page, shrunk to
        ' fit inside the margins.
        Me.PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim frmReferences As New frmReferences
        ' Each click opens another references window. It is modeless and owned by this form.
        frmReferences.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim frmUnitConversion As New frmUnitConversion
        frmUnitConversion.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        ' Starts the calculator from a fixed path and does not wait for it to exit.
        Process.Start("C:\Windows\System32\Calc.exe")
    End Sub
End Class
