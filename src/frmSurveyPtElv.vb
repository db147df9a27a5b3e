''' <summary>
''' Computes elevations for up to five surveyed points by subtracting each point's rod reading from
''' one shared height of instrument (HI). Each text box's TextChanged handler re-parses its text
''' into a paired value field and success flag, so those fields track the box contents as they
''' change. Calculate reads only these fields, never the boxes, and writes formatted results to five
''' labels. Save writes title, unit line, HI, the five point/rod pairs and the five result labels as
''' eighteen lines in a fixed order, and Open reads them back in that same order. Assigning box text
''' on Open or Clear re-runs the parse handlers.
''' </summary>
Public Class frmSurveyPtElv

    ''' <summary>
    ''' A row is written only when HI, its point number and its rod reading all parsed. Any other
    ''' row is skipped, and its label is cleared.
    ''' </summary>
    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        If blnInputHI = True And blnInputPt1 = True And blnInputR1 = True Then
            ' Example: HI 105.32 and rod 4.87 give 100.45, shown as "Pt. 7, El. 100.45" when the
            ' point box holds 7; FormatNumber rounds to two decimals, so 100.449 also shows
            ' 100.45.
            dblOutput1 = dblInputHI - dblInputR1
            lblOutput1.Text = "Pt. " & IntInputPt1.ToString & ", El. " & FormatNumber(dblOutput1.ToString, 2)
        Else
            lblOutput1.Text = ""
        End If

        If blnInputHI = True And blnInputPt2 = True And blnInputR2 = True Then
            dblOutput2 = dblInputHI - dblInputR2
            lblOutput2.Text = "Pt. " & IntInputPt2.ToString & ", El. " & FormatNumber(dblOutput2.ToString, 2)
        Else
            lblOutput2.Text = ""
        End If

        If blnInputHI = True And blnInputPt3 = True And blnInputR3 = True Then
            dblOutput3 = dblInputHI - dblInputR3
            lblOutput3.Text = "Pt. " & IntInputPt3.ToString & ", El. " & FormatNumber(dblOutput3.ToString, 2)
        Else
            lblOutput3.Text = ""
        End If

        If blnInputHI = True And blnInputPt4 = True And blnInputR4 = True Then
            dblOutput4 = dblInputHI - dblInputR4
            lblOutput4.Text = "Pt. " & IntInputPt4.ToString & ", El. " & FormatNumber(dblOutput4.ToString, 2)
        Else
            lblOutput4.Text = ""
        End If

        If blnInputHI = True And blnInputPt5 = True And blnInputR5 = True Then
            dblOutput5 = dblInputHI - dblInputR5
            lblOutput5.Text = "Pt. " & IntInputPt5.ToString & ", El. " & FormatNumber(dblOutput5.ToString, 2)
        Else
            lblOutput5.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' HI state shared by all five rows. The flag is False until the box first changes, so with no
    ''' HI typed every row comes out blank.
    ''' </summary>
    Dim strInputHI As String
    Dim blnInputHI As Boolean
    Dim dblInputHI As Double
    Private Sub txtbxHI_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxHI.TextChanged
        strInputHI = txtbxHI.Text
        ' An empty or non-numeric entry fails the parse, which sets the flag False and the value
        ' to 0. The parse follows the current culture's number format.
        blnInputHI = Double.TryParse(strInputHI, dblInputHI)
    End Sub

    Dim strInputPt1 As String
    Dim blnInputPt1 As Boolean
    ''' <summary>
    ''' Point numbers must parse as Integer, so entries like "12.5" or "A3" leave this row blank on
    ''' Calculate.
    ''' </summary>
    Dim IntInputPt1 As Integer
    Private Sub txtbxPt1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxPt1.TextChanged
        strInputPt1 = txtbxPt1.Text
        ' Re-parsed on every keystroke, so the flag always reflects the box's latest text.
        blnInputPt1 = Integer.TryParse(strInputPt1, IntInputPt1)
    End Sub

    Dim strInputR1 As String
    Dim blnInputR1 As Boolean
    ''' <summary>
    ''' Rod reading for row 1; it is subtracted from HI, so a larger reading gives a lower
    ''' elevation.
    ''' </summary>
    Dim dblInputR1 As Double
    Private Sub txtbxR1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxR1.TextChanged
        strInputR1 = txtbxR1.Text
        blnInputR1 = Double.TryParse(strInputR1, dblInputR1)
    End Sub

    Dim strInputPt2 As String
    Dim blnInputPt2 As Boolean
    Dim IntInputPt2 As Integer
    Private Sub txtbxPt2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxPt2.TextChanged
        strInputPt2 = txtbxPt2.Text
        blnInputPt2 = Integer.TryParse(strInputPt2, IntInputPt2)
    End Sub

    Dim strInputR2 As String
    Dim blnInputR2 As Boolean
    Dim dblInputR2 As Double
    Private Sub txtbxR2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxR2.TextChanged
        strInputR2 = txtbxR2.Text
        blnInputR2 = Double.TryParse(strInputR2, dblInputR2)
    End Sub

    Dim strInputPt3 As String
    Dim blnInputPt3 As Boolean
    Dim IntInputPt3 As Integer
    Private Sub txtbxPt3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxPt3.TextChanged
        strInputPt3 = txtbxPt3.Text
        blnInputPt3 = Integer.TryParse(strInputPt3, IntInputPt3)
    End Sub

    Dim strInputR3 As String
    Dim blnInputR3 As Boolean
    Dim dblInputR3 As Double
    Private Sub txtbxR3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxR3.TextChanged
        strInputR3 = txtbxR3.Text
        blnInputR3 = Double.TryParse(strInputR3, dblInputR3)
    End Sub

    Dim strInputPt4 As String
    Dim blnInputPt4 As Boolean
    Dim IntInputPt4 As Integer
    Private Sub txtbxPt4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxPt4.TextChanged
        strInputPt4 = txtbxPt4.Text
        blnInputPt4 = Integer.TryParse(strInputPt4, IntInputPt4)
    End Sub

    Dim strInputR4 As String
    Dim blnInputR4 As Boolean
    Dim dblInputR4 As Double
    Private Sub txtbxR4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxR4.TextChanged
        strInputR4 = txtbxR4.Text
        blnInputR4 = Double.TryParse(strInputR4, dblInputR4)
    End Sub

    Dim strInputPt5 As String
    Dim blnInputPt5 As Boolean
    Dim IntInputPt5 As Integer
    Private Sub txtbxPt5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxPt5.TextChanged
        strInputPt5 = txtbxPt5.Text
        blnInputPt5 = Integer.TryParse(strInputPt5, IntInputPt5)
    End Sub

    Dim strInputR5 As String
    Dim blnInputR5 As Boolean
    Dim dblInputR5 As Double
    Private Sub txtbxR5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxR5.TextChanged
        strInputR5 = txtbxR5.Text
        blnInputR5 = Double.TryParse(strInputR5, dblInputR5)
    End Sub

    ''' <summary>
    ''' Last elevations computed for each row; only Calculate writes them, and the labels carry the
    ''' displayed copies.
    ''' </summary>
    Dim dblOutput1 As Double
    Dim dblOutput2 As Double
    Dim dblOutput3 As Double
    Dim dblOutput4 As Double
    Dim dblOutput5 As Double

    ''' <summary>
    ''' Only the point and rod boxes and the result labels are blanked. HI, the title and the metric
    ''' checkbox keep their values, and the TextChanged handlers fire on each assignment, resetting
    ''' those row flags to False.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtbxPt1.Text = ""
        txtbxR1.Text = ""
        txtbxPt2.Text = ""
        txtbxR2.Text = ""
        txtbxPt3.Text = ""
        txtbxR3.Text = ""
        txtbxPt4.Text = ""
        txtbxR4.Text = ""
        txtbxPt5.Text = ""
        txtbxR5.Text = ""
        lblOutput1.Text = ""
        lblOutput2.Text = ""
        lblOutput3.Text = ""
        lblOutput4.Text = ""
        lblOutput5.Text = ""
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        ' ClientAreaOnly prints the form's contents without its title bar and border.
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub


    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click

        ' Nothing is written unless the user confirms a file name.
        Dim OK As DialogResult = dlgSave.ShowDialog()

        If OK = System.Windows.Forms.DialogResult.OK Then

            ' False means an existing file at this path is overwritten rather than appended to.
            Dim sw As New IO.StreamWriter(dlgSave.FileName, False)

            sw.WriteLine(txtbxTitle.Text)
            ' Only a unit label is recorded; no value is converted between units.
            If cbxMetric.Checked = True Then
                sw.WriteLine("Metric")
            Else
                sw.WriteLine("English")

            End If
            ' The raw box text is saved, not the parsed values, so unparseable entries round-trip
            ' unchanged.
            sw.WriteLine(txtbxHI.Text)
            sw.WriteLine(txtbxPt1.Text)
            sw.WriteLine(txtbxR1.Text)
            sw.WriteLine(txtbxPt2.Text)
            sw.WriteLine(txtbxR2.Text)
            sw.WriteLine(txtbxPt3.Text)
            sw.WriteLine(txtbxR3.Text)
            sw.WriteLine(txtbxPt4.Text)
            sw.WriteLine(txtbxR4.Text)
            sw.WriteLine(txtbxPt5.Text)
            sw.WriteLine(txtbxR5.Text)

            ' Results are saved as the label text, so a reopened file shows them without
            ' recalculating.
            sw.WriteLine(lblOutput1.Text)
            sw.WriteLine(lblOutput2.Text)
            sw.WriteLine(lblOutput3.Text)
            sw.WriteLine(lblOutput4.Text)
            sw.WriteLine(lblOutput5.Text)

            sw.Close()
        End If
    End Sub

    ''' <summary>
    ''' Holds the unit line read on Open, which is the second line of the file.
    ''' </summary>
    Dim strMetric As String
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim OK As DialogResult = dlgOpen.ShowDialog()
        If OK = System.Windows.Forms.DialogResult.OK Then
            Dim sr As New IO.StreamReader(dlgOpen.FileName)
            Try
                txtbxTitle.Text = sr.ReadLine()
                strMetric = sr.ReadLine
                ' Any other text, including a missing line, unchecks the box and so selects
                ' English.
                If strMetric = "Metric" Then
                    cbxMetric.Checked = True
                Else
                    cbxMetric.Checked = False
                End If
                ' Each assignment raises TextChanged, which refreshes the parse flags and values
                ' from the file. If the file ends early, ReadLine returns Nothing and the box
                ' becomes empty.
                txtbxHI.Text = sr.ReadLine()
                txtbxPt1.Text = sr.ReadLine()
                txtbxR1.Text = sr.ReadLine()
                txtbxPt2.Text = sr.ReadLine()
                txtbxR2.Text = sr.ReadLine()
                txtbxPt3.Text = sr.ReadLine()
                txtbxR3.Text = sr.ReadLine()
                txtbxPt4.Text = sr.ReadLine()
                txtbxR4.Text = sr.ReadLine()
                txtbxPt5.Text = sr.ReadLine()
                txtbxR5.Text = sr.ReadLine()

                ' Labels are restored verbatim from the file rather than recomputed; pressing
                ' Calculate rebuilds them from the loaded inputs.
                lblOutput1.Text = sr.ReadLine()
                lblOutput2.Text = sr.ReadLine()
                lblOutput3.Text = sr.ReadLine()
                lblOutput4.Text = sr.ReadLine()
                lblOutput5.Text = sr.ReadLine()

            Finally
                ' Runs even if reading or assigning a line throws, so the file handle is released
                ' either way.
                sr.Close()
            End Try
        End If
    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        ' Shown modeless and owned by this form, so it stays on top of it without blocking input
        ' here.
        Dim form As New frmReferences
        form.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim form As New frmUnitConversion
        form.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        ' Starts the calculator from a fixed system path.
        Process.Start("C:\Windows\System32\Calc.exe")
    End Sub
End Class
