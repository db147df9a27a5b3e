''' <summary>
''' Computes a thickness h from four values w, k, s and E typed into text boxes, using h =
''' E·(w/(257.876·s))²/k. Each box's TextChanged handler re-parses its text into a cached Double and
''' a success flag, and Calculate reads only those cached fields. When the metric box is checked,
''' inputs are converted to psi/pci before the formula and the inch result is scaled to millimetres.
''' Save and Open write and read a seven-line text file in one fixed order: title, unit word, s, k,
''' w, E, result.
''' </summary>
Public Class frmFloorsStaLLthickness

    Dim strInputw As String, blnInputw As Boolean, dblInputw As Double
    Dim strInputk As String, blnInputk As Boolean, dblInputk As Double
    Dim strInputs As String, blnInputs As Boolean, dblInputs As Double
    Dim strInputE As String, blnInputE As Boolean, dblInputE As Double
    Dim dblOutputh As Double
    Dim strMetric As String

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click

        ' If any input fails to parse, nothing is computed and lblOutput is cleared.
        If blnInputw = True And blnInputk = True And blnInputs = True And blnInputE = True Then
            ' Local copies keep the metric conversion from altering the cached parsed values, so
            ' pressing Calculate repeatedly gives the same result.
            Dim dblw As Double = dblInputw, dblk As Double = dblInputk, dbls As Double = dblInputs, dblE As Double = dblInputE
            If cbxMetric.Checked = True Then
                dblw = dblw / 47.88025881736441
                dblk = dblk * 3.7037 'pci per MPa/m
                dbls = dbls * 0.1450377 'psi per Kpa
                dblE = dblE * 0.1450377
            End If
            ' Example in English units: E=4000000, w=10000, s=400, k=100 gives 10000/103150.4 ≈
            ' 0.096946, squared ≈ 0.0093985, times E ≈ 37594, divided by k ≈ 375.94. A zero k or s
            ' makes this Double division yield Infinity or NaN rather than raising an exception.
            dblOutputh = (dblE * ((dblw / (257.876 * dbls)) ^ 2)) / (dblk)
            If cbxMetric.Checked = True Then
                dblOutputh = dblOutputh * 25.4 'mm per in
            End If
            ' FormatNumber rounds to three decimals and inserts group separators, so the label
            ' text is not the raw Double.
            lblOutput.Text = FormatNumber(dblOutputh.ToString, 3)
        Else
            lblOutput.Text = ""
        End If

    End Sub

    Private Sub txtbxk_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxk.TextChanged
        strInputk = txtbxk.Text
        ' Runs on every keystroke; a failed parse sets dblInputk to 0 and the flag to False, which
        ' blocks Calculate until the text parses again.
        blnInputk = Double.TryParse(strInputk, dblInputk)
    End Sub

    Private Sub txtbxs_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxs.TextChanged
        strInputs = txtbxs.Text
        blnInputs = Double.TryParse(strInputs, dblInputs)
    End Sub

    Private Sub txtbxw_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxw.TextChanged
        strInputw = txtbxw.Text
        blnInputw = Double.TryParse(strInputw, dblInputw)
    End Sub

    Private Sub txtbxE_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxE.TextChanged
        strInputE = txtbxE.Text
        blnInputE = Double.TryParse(strInputE, dblInputE)
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        Me.PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.FullWindow)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim objwriter As System.IO.StreamWriter
        Dim DialogueResult As System.Windows.Forms.DialogResult

        DialogueResult = dlgSave.ShowDialog

        If (DialogueResult = Windows.Forms.DialogResult.OK) Then
            ' False overwrites any existing file rather than appending.
            objwriter = New System.IO.StreamWriter(dlgSave.FileName, False)
            objwriter.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                objwriter.WriteLine("Metric")
            Else
                objwriter.WriteLine("English")
            End If
            ' The order written here (s, k, w, E) is the order Open reads back, so the two must
            ' change together.
            objwriter.WriteLine(txtbxs.Text)
            objwriter.WriteLine(txtbxk.Text)
            objwriter.WriteLine(txtbxw.Text)
            objwriter.WriteLine(txtbxE.Text)
            objwriter.WriteLine(lblOutput.Text)
            objwriter.Close()
        End If


    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim objreader As System.IO.StreamReader
        Dim DialogueResult As System.Windows.Forms.DialogResult
        DialogueResult = dlgOpen.ShowDialog

        If (DialogueResult = Windows.Forms.DialogResult.OK) Then
            objreader = New System.IO.StreamReader(dlgOpen.FileName)
            Try
                txtbxTitle.Text = objreader.ReadLine()
                strMetric = objreader.ReadLine()
                ' Any other text, including Nothing at end of file, selects English units.
                If strMetric = "Metric" Then
                    cbxMetric.Checked = True
                Else
                    cbxMetric.Checked = False
                End If
                ' Assigning Text raises each box's TextChanged, so the cached values and flags are
                ' refreshed and Calculate works immediately after loading.
                txtbxs.Text = objreader.ReadLine()
                txtbxk.Text = objreader.ReadLine()
                txtbxw.Text = objreader.ReadLine()
                txtbxE.Text = objreader.ReadLine()
                ' The saved result is restored as text, not recomputed from the loaded inputs.
                lblOutput.Text = objreader.ReadLine()
            Finally
                objreader.Close()
            End Try
        End If

    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim frm As New frmReferences
        ' Passing Me makes this form the owner of the modeless window.
        frm.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim frm As New frmUnitConversion
        frm.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        ' Launches the calculator from a fixed absolute path.
        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    ''' <summary>
    ''' Emptying the boxes makes each TryParse fail, so Calculate shows no result until new values are
    ''' entered.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtbxTitle.Text = ""
        txtbxs.Text = ""
        txtbxk.Text = ""
        txtbxw.Text = ""
        txtbxE.Text = ""
        lblOutput.Text = ""
    End Sub
End Class
