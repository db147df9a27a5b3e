''' <summary>
''' Windows form that computes a thickness from three inputs (fc, k and P) and can save, load, print
''' and clear them. Each input box's TextChanged handler parses its text into cached flag and value
''' fields, and btnCalculate reads only those cached fields. The Metric box converts inputs to psi,
''' pci and lb/ft before the formula and converts the inch result to mm after it. Save and open use
''' the same six-line text layout, and loading drives the same TextChanged path, which refreshes the
''' cached inputs.
''' </summary>
Public Class frmFloorsCtrWallLdTh
    Dim strInputfc As String
    Dim blnInputfc As Boolean
    Dim dblInputfc As Double
    Dim strInputk As String
    Dim blnInputk As Boolean
    Dim dblInputk As Double
    Dim strInputP As String
    Dim blnInputP As Boolean
    Dim dblInputP As Double
    Dim dblOutputte As Double
    Dim strMetric As String

    ''' <summary>
    ''' The boolean flags start False, so until each box has been edited or loaded, Calculate only
    ''' blanks the output.
    ''' </summary>
    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click

        ' Runs only when all three inputs parse; otherwise lblOutput is cleared.
        If blnInputfc And blnInputk And blnInputP Then
            Dim dblfc As Double = dblInputfc
            Dim dblk As Double = dblInputk
            Dim dblP As Double = dblInputP
            ' Unit conversion happens here at calculate time, so toggling Metric has no effect on
            ' the output until Calculate is clicked again.
            If cbxMetric.Checked = True Then
                dblfc *= 0.1450377 'Convert kPa to psi
                dblk *= 3.7037 'Convert to pci from MN/m/m
                dblP /= 14.59390289 'Convert N/m to lb/ft
            End If
            ' Example in English units: fc=4000, P=1000 and k=100 give sqrt(fc)=63.25, a ratio of
            ' 1000/809.6=1.235, a fourth power of 2.33, 19000*63.25*2.33/100≈27,980, and a fifth
            ' root of about 7.75 inches.
            dblOutputte = (19000 * dblfc ^ 0.5 * ((dblP) / (12.8 * dblfc ^ 0.5)) ^ 4 / (dblk)) ^ 0.2

            If cbxMetric.Checked = True Then
                dblOutputte *= 25.4 'convert inches to mm
            End If
            ' FormatNumber converts the string back to a number and rounds the display to two
            ' decimals. The unrounded value stays in dblOutputte.
            lblOutput.Text = FormatNumber(dblOutputte.ToString, 2)
        Else
            lblOutput.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Caches the parse result on every keystroke. A blank or non-numeric entry sets the flag
    ''' False, which blocks Calculate.
    ''' </summary>
    Private Sub txtbxk_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxk.TextChanged
        strInputk = txtbxk.Text
        blnInputk = Double.TryParse(strInputk, dblInputk)
    End Sub


    Private Sub txtbxfc_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxfc.TextChanged
        strInputfc = txtbxfc.Text
        blnInputfc = Double.TryParse(strInputfc, dblInputfc)
    End Sub


    Private Sub txtbxP_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxP.TextChanged
        strInputP = txtbxP.Text
        blnInputP = Double.TryParse(strInputP, dblInputP)
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        PrintForm1.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim strfilename As String
        Dim dlgResult As DialogResult = dlgSave.ShowDialog
        If dlgResult = Windows.Forms.DialogResult.OK Then
            strfilename = dlgSave.FileName
            ' Passing False overwrites any existing file. The write order here must match the read
            ' order in the open handler.
            Dim objOutFile As New System.IO.StreamWriter(strfilename, False)

            objOutFile.WriteLine(txtbxTitle.Text)

            If cbxMetric.Checked = True Then
                objOutFile.WriteLine("Metric")
            Else
                objOutFile.WriteLine("English")
            End If

            objOutFile.WriteLine(txtbxfc.Text)

            objOutFile.WriteLine(txtbxk.Text)

            objOutFile.WriteLine(txtbxP.Text)

            ' Saves the label as currently displayed, which may be stale if inputs changed after
            ' the last Calculate.
            objOutFile.WriteLine(lblOutput.Text)

            objOutFile.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim strFilename As String
        Dim dlgReult As DialogResult = dlgOpen.ShowDialog
        If dlgReult = Windows.Forms.DialogResult.OK Then
            strFilename = dlgOpen.FileName
            Dim objInputFile As New System.IO.StreamReader(strFilename)
            Try

                txtbxTitle.Text = objInputFile.ReadLine

                ' Any text other than exactly "Metric", including a missing line, leaves the box
                ' unchecked.
                strMetric = objInputFile.ReadLine
                If strMetric = "Metric" Then
                    cbxMetric.Checked = True
                Else : cbxMetric.Checked = False
                End If

                ' Assigning Text raises TextChanged, which re-parses the loaded values into the
                ' cached fields used by Calculate.
                txtbxfc.Text = objInputFile.ReadLine

                txtbxk.Text = objInputFile.ReadLine

                txtbxP.Text = objInputFile.ReadLine

                ' Restores the saved result text as is, without recalculating it.
                lblOutput.Text = objInputFile.ReadLine

            Finally
                objInputFile.Close()
            End Try

        End If
    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim frmNewForm As New frmReferences
        frmNewForm.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim frmNewForm As New frmUnitConversion
        frmNewForm.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    ''' <summary>
    ''' Setting each box to empty fires its TextChanged handler when the text actually changes,
    ''' which makes the flags False.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtbxTitle.Text = ""
        txtbxfc.Text = ""
        txtbxk.Text = ""
        txtbxP.Text = ""
        lblOutput.Text = ""
    End Sub
End Class
