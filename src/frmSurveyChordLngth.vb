''' <summary>
''' Computes a chord length from a radius and an angle typed into two text boxes, and lets those
''' entries be saved to a file, reloaded, printed or cleared. Each text box's change handler
''' re-parses its text into a number plus a success flag. The Calculate button reads only those
''' cached fields, so it uses whatever the boxes held at their last edit. Saving writes five lines
''' (title, unit word, radius, angle, output), and opening reads them back in that same order, so
''' the two handlers must stay in step.
''' </summary>
Public Class frmSurveyChordLngth

#Region "Dimensions"
    Private strInputR As String  'ft
    ''' <summary>
    ''' True only when the radius box's current text parsed as a Double; after a failed parse
    ''' TryParse leaves dblInputR at 0.
    ''' </summary>
    Private blnInputR As Boolean
    Private dblInputR As Double

    Private strInputAngle As String  'deg
    Private blnInputAngle As Boolean
    Private dblInputAngle As Double

    Private dblOutput As Double

    Private strMetric As String

#End Region

#Region "Calculate Button"
    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click

        ' Both entries must have parsed; otherwise the output label is cleared.
        If blnInputR And blnInputAngle = True Then

            ' Chord = 2R·sin(Δ/2), with 0.01745329252 (π/180) turning degrees into radians; for
            ' example R = 100 and angle 60 give 2·100·sin(30°) = 100.
            dblOutput = 2 * dblInputR * System.Math.Sin(dblInputAngle * 0.01745329252 / 2)

            ' FormatNumber rounds to two decimals with digit grouping, so 1234.5678 shows as
            ' 1,234.57 in a culture using comma grouping.
            lblOutput.Text = FormatNumber(dblOutput.ToString, 2)
        Else
            lblOutput.Text = ""
        End If

    End Sub

#End Region

#Region "Textboxes"
    Private Sub txtbxR_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxR.TextChanged
        strInputR = txtbxR.Text
        ' Parsing follows the current culture, so decimal and grouping separators depend on the
        ' machine's settings.
        blnInputR = Double.TryParse(strInputR, dblInputR)
    End Sub

    Private Sub txtbxAngle_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxAngle.TextChanged
        strInputAngle = txtbxAngle.Text
        blnInputAngle = Double.TryParse(strInputAngle, dblInputAngle)
    End Sub

#End Region

#Region "Menu Strip File"

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        'Print
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim g As System.Windows.Forms.DialogResult
        g = dlgSave.ShowDialog()

        If (g = Windows.Forms.DialogResult.OK) Then
            ' False overwrites any existing file rather than appending to it.
            Dim objWriter As New System.IO.StreamWriter(dlgSave.FileName, False)
            'Input
            objWriter.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                objWriter.WriteLine("Metric")
            Else
                objWriter.WriteLine("English")
            End If
            objWriter.WriteLine(txtbxR.Text)
            objWriter.WriteLine(txtbxAngle.Text)
            'Output
            objWriter.WriteLine(lblOutput.Text)

            objWriter.Close()
        End If

    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim f As System.Windows.Forms.DialogResult
        f = dlgOpen.ShowDialog()

        If (f = Windows.Forms.DialogResult.OK) Then
            'Gets file
            Dim objReader As New System.IO.StreamReader(dlgOpen.FileName)
            Try

                'Reads text from objReader
                txtbxTitle.Text = objReader.ReadLine()
                ' Any unit line other than exactly "Metric", including a missing line, leaves the
                ' box unchecked.
                strMetric = objReader.ReadLine()
                If strMetric = "Metric" Then
                    cbxMetric.Checked = True
                Else
                    cbxMetric.Checked = False
                End If
                ' Setting the box text raises TextChanged, which re-parses into the cached fields,
                ' so Calculate works on loaded values without retyping.
                txtbxR.Text = objReader.ReadLine()
                txtbxAngle.Text = objReader.ReadLine()
                ' The saved output is shown as stored, not recomputed from the loaded inputs.
                lblOutput.Text = objReader.ReadLine()

            Finally
                ' Runs even when a read throws, so the file handle is released.
                objReader.Close()
            End Try
        End If

    End Sub

#End Region

#Region "Menu Strip Reference/Converion/Calculator"
    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim frmReferencestemp As New frmReferences
        ' Passing Me makes this form the owner of the new window, which stays non-modal.
        frmReferencestemp.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim frmConversiontemp As New frmUnitConversion
        frmConversiontemp.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

#End Region

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtbxTitle.Text = ""
        ' Clearing fires TextChanged, the empty text fails to parse, and the next Calculate blanks
        ' the output; the metric box keeps its state.
        txtbxR.Text = ""
        txtbxAngle.Text = ""
        lblOutput.Text = ""
    End Sub
End Class
