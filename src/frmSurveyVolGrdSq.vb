''' <summary>
''' Computes an earthwork volume from two cross-sections, and saves, loads and prints the inputs and
''' results. Each input text box has a TextChanged handler that parses its text into a cached number
''' and a success flag. The Calculate button reads only those cached fields, never the boxes. Save
''' and load share one fixed sixteen-line text layout, and loading fills the boxes, which fires the
''' same parse handlers. The other menu items print the form, close it, or open helper windows.
''' </summary>
Public Class frmSurveyVolGrdSq

    ''' <summary>
    ''' Each input keeps three fields: its raw text, whether Double.TryParse accepted it, and the
    ''' parsed value, which is 0 when parsing failed. Only the handler of the matching box writes
    ''' them.
    ''' </summary>
    Dim strInputPt1El1 As String
    Dim blnInputPt1El1 As Boolean
    Dim dblInputPt1El1 As Double
    Dim strInputPt1El2 As String
    Dim blnInputPt1El2 As Boolean
    Dim dblInputPt1El2 As Double
    Dim strInputPt2El1 As String
    Dim blnInputPt2El1 As Boolean
    Dim dblInputPt2El1 As Double
    Dim strInputPt2El2 As String
    Dim blnInputPt2El2 As Boolean
    Dim dblInputPt2El2 As Double
    Dim strInputPt3El1 As String
    Dim blnInputPt3El1 As Boolean
    Dim dblInputPt3El1 As Double
    Dim strInputPt3El2 As String
    Dim blnInputPt3El2 As Boolean
    Dim dblInputPt3El2 As Double
    Dim strInputPt4El1 As String
    Dim blnInputPt4El1 As Boolean
    Dim dblInputPt4El1 As Double
    Dim strInputPt4El2 As String
    Dim blnInputPt4El2 As Boolean
    Dim dblInputPt4El2 As Double
    Dim strInputL12 As String
    Dim blnInputL12 As Boolean
    Dim dblInputL12 As Double
    Dim strInputL34 As String
    Dim blnInputL34 As Boolean
    Dim dblInputL34 As Double
    Dim strInputL As String
    Dim blnInputL As Boolean
    Dim dblInputL As Double
    ''' <summary>
    ''' These hold the areas and volume from the last successful calculation. The labels show them
    ''' rounded, and save writes the label text rather than these numbers.
    ''' </summary>
    Dim dblOutputA12 As Double
    Dim dblOutputA34 As Double
    Dim dblOutputVol As Double
    ''' <summary>
    ''' Holds the unit line read from a file; only the load handler uses it.
    ''' </summary>
    Dim strMetric As String

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        ' All eleven inputs must parse; the title is not needed. If any fails, the outputs are
        ' cleared. The flags start False, so every box must be typed
        ' in or loaded first.
        If blnInputPt1El1 = True And blnInputPt1El2 = True And blnInputPt2El1 = True And blnInputPt2El2 = True And blnInputPt3El1 = True And blnInputPt3El2 = True And blnInputPt4El1 = True And blnInputPt4El2 = True And blnInputL = True And blnInputL12 = True And blnInputL34 = True Then
            ' The area is the length times the mean of two elevation differences. For example,
            ' point 1 going from 10 to 14 and point 2 from 10 to 12 give differences 4 and 2, with
            ' mean 3. A length of 20 then gives an area of 60. Each difference is second elevation
            ' minus first, so swapping the two boxes flips the sign.
            dblOutputA12 = dblInputL12 * ((dblInputPt1El2 - dblInputPt1El1 + (dblInputPt2El2 - dblInputPt2El1)) / 2)
            ' FormatNumber rounds to two decimals here and to three for the volume, adding digit
            ' grouping.
            lblOutput1.Text = FormatNumber(dblOutputA12.ToString, 2)
            dblOutputA34 = dblInputL34 * ((dblInputPt3El2 - dblInputPt3El1 + (dblInputPt4El2 - dblInputPt4El1)) / 2)
            lblOutput2.Text = FormatNumber(dblOutputA34.ToString, 2)
            ' Takes the average of the two areas times the overall length, divided by 27. For
            ' example, areas 60 and 40 with length 27 give 50 * 27 / 27 = 50.
            dblOutputVol = (dblOutputA12 + dblOutputA34) / 2 * dblInputL / 27
            ' The metric branch multiplies the 27 back, leaving the unscaled product, so the
            ' example above would give 1350.
            If cbxMetric.Checked = True Then
                dblOutputVol = dblOutputVol * 27
            End If
            lblOutput3.Text = FormatNumber(dblOutputVol.ToString, 3)
        Else
            lblOutput1.Text = ""
            lblOutput2.Text = ""
            lblOutput3.Text = ""
        End If
    End Sub

    Private Sub txtbxPt1El1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxPt1El1.TextChanged
        ' Runs on every keystroke and on any programmatic Text change, so clearing or loading also
        ' refreshes the cached value and flag; the other box handlers behave the same way.
        strInputPt1El1 = txtbxPt1El1.Text
        blnInputPt1El1 = Double.TryParse(strInputPt1El1, dblInputPt1El1)
    End Sub

    Private Sub txtbxPt1El2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxPt1El2.TextChanged
        strInputPt1El2 = txtbxPt1El2.Text
        blnInputPt1El2 = Double.TryParse(strInputPt1El2, dblInputPt1El2)
    End Sub

    Private Sub txtbxPt2El1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxPt2El1.TextChanged
        strInputPt2El1 = txtbxPt2El1.Text
        blnInputPt2El1 = Double.TryParse(strInputPt2El1, dblInputPt2El1)
    End Sub

    Private Sub txtbxPt2El2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxPt2El2.TextChanged
        strInputPt2El2 = txtbxPt2El2.Text
        blnInputPt2El2 = Double.TryParse(strInputPt2El2, dblInputPt2El2)
    End Sub

    Private Sub txtbxL12_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxL12.TextChanged
        strInputL12 = txtbxL12.Text
        blnInputL12 = Double.TryParse(strInputL12, dblInputL12)
    End Sub

    Private Sub txtbxPt3El1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxPt3El1.TextChanged
        strInputPt3El1 = txtbxPt3El1.Text
        blnInputPt3El1 = Double.TryParse(strInputPt3El1, dblInputPt3El1)
    End Sub

    Private Sub txtbxPt3El2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxPt3El2.TextChanged
        strInputPt3El2 = txtbxPt3El2.Text
        blnInputPt3El2 = Double.TryParse(strInputPt3El2, dblInputPt3El2)
    End Sub

    Private Sub txtbxPt4El1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxPt4El1.TextChanged
        strInputPt4El1 = txtbxPt4El1.Text
        blnInputPt4El1 = Double.TryParse(strInputPt4El1, dblInputPt4El1)
    End Sub

    Private Sub txtbxPt4El2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxPt4El2.TextChanged
        strInputPt4El2 = txtbxPt4El2.Text
        blnInputPt4El2 = Double.TryParse(strInputPt4El2, dblInputPt4El2)
    End Sub

    Private Sub txtbxL34_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxL34.TextChanged
        strInputL34 = txtbxL34.Text
        blnInputL34 = Double.TryParse(strInputL34, dblInputL34)
    End Sub

    Private Sub txtbxL_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxL.TextChanged
        strInputL = txtbxL.Text
        blnInputL = Double.TryParse(strInputL, dblInputL)
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Emptying each box fires its TextChanged handler, and an empty string fails TryParse.
        ' Every flag therefore drops to False, and Calculate blanks the outputs until new values
        ' are entered. The metric check box is left as it is.
        txtbxTitle.Text = ""
        txtbxPt1El1.Text = ""
        txtbxPt1El2.Text = ""
        txtbxPt2El1.Text = ""
        txtbxPt2El2.Text = ""
        txtbxPt3El1.Text = ""
        txtbxPt3El2.Text = ""
        txtbxPt4El1.Text = ""
        txtbxPt4El2.Text = ""
        txtbxL12.Text = ""
        txtbxL34.Text = ""
        txtbxL.Text = ""
        lblOutput1.Text = ""
        lblOutput2.Text = ""
        lblOutput3.Text = ""
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim sw As System.IO.StreamWriter
        Dim intReturn As New DialogResult
        Dim strFname As String
        ' Lines are written in this order: title, "Metric" or "English", the point 1 and 2
        ' elevations, L12, the point 3 and 4 elevations, L34, L, then the three output label
        ' texts. The load handler reads them back in exactly this order, so changing one requires
        ' changing the other.
        intReturn = dlgSave.ShowDialog()
        If intReturn = Windows.Forms.DialogResult.OK Then
            strFname = dlgSave.FileName
            ' False means an existing file is overwritten rather than appended to.
            sw = New System.IO.StreamWriter(strFname, False)
            sw.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                sw.WriteLine("Metric")
            Else
                sw.WriteLine("English")
            End If
            sw.WriteLine(txtbxPt1El1.Text)
            sw.WriteLine(txtbxPt1El2.Text)
            sw.WriteLine(txtbxPt2El1.Text)
            sw.WriteLine(txtbxPt2El2.Text)
            sw.WriteLine(txtbxL12.Text)
            sw.WriteLine(txtbxPt3El1.Text)
            sw.WriteLine(txtbxPt3El2.Text)
            sw.WriteLine(txtbxPt4El1.Text)
            sw.WriteLine(txtbxPt4El2.Text)
            sw.WriteLine(txtbxL34.Text)
            sw.WriteLine(txtbxL.Text)
            sw.WriteLine(lblOutput1.Text)
            sw.WriteLine(lblOutput2.Text)
            sw.WriteLine(lblOutput3.Text)
            sw.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim sr As System.IO.StreamReader
        Dim intReturn As New DialogResult
        Dim strFname As String
        intReturn = dlgOpen.ShowDialog
        If intReturn = Windows.Forms.DialogResult.OK Then
            strFname = dlgOpen.FileName
            ' The Finally closes the reader even if a ReadLine or an assignment throws.
            sr = New System.IO.StreamReader(strFname)
            Try
                txtbxTitle.Text = sr.ReadLine
                strMetric = sr.ReadLine
                ' Any line other than exactly "Metric", including a missing line, unchecks the
                ' box.
                If strMetric = "Metric" Then
                    cbxMetric.Checked = True
                Else
                    cbxMetric.Checked = False
                End If
                ' Setting each box fires its parse handler, so the cached values match the file
                ' without pressing Calculate. If the file has fewer than sixteen lines, ReadLine
                ' returns Nothing for the rest.
                txtbxPt1El1.Text = sr.ReadLine
                txtbxPt1El2.Text = sr.ReadLine
                txtbxPt2El1.Text = sr.ReadLine
                txtbxPt2El2.Text = sr.ReadLine
                txtbxL12.Text = sr.ReadLine
                txtbxPt3El1.Text = sr.ReadLine
                txtbxPt3El2.Text = sr.ReadLine
                txtbxPt4El1.Text = sr.ReadLine
                txtbxPt4El2.Text = sr.ReadLine
                txtbxL34.Text = sr.ReadLine
                txtbxL.Text = sr.ReadLine
                ' Output labels are restored as stored text, not recalculated, so they may not
                ' match the loaded inputs until Calculate is pressed.
                lblOutput1.Text = sr.ReadLine
                lblOutput2.Text = sr.ReadLine
                lblOutput3.Text = sr.ReadLine
            Finally
                sr.Close()
            End Try
        End If
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        ' Prints only the form's client area, without title bar or borders.
        Me.PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        ' A new, non-modal window owned by this form is created on every click.
        Dim frmReferences As New frmReferences
        frmReferences.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim frmUnitConversion As New frmUnitConversion
        frmUnitConversion.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        ' Starts the calculator from a fixed system path.
        Process.Start("C:\Windows\System32\Calc.exe")
    End Sub
End Class
