Imports Microsoft.VisualBasic.PowerPacks.Printing
Public Class frmFloorsCtrWallLd

    Dim strInputfc As String
    Dim blnInputfc As Boolean
    Dim dblInputfc As Double
    Dim strInputk As String
    Dim blnInputk As Boolean
    Dim dblInputk As Double
    Dim strInputte As String
    Dim blnInputte As Boolean
    Dim dblInputte As Double
    Dim dblOutputP As Double
    Dim strMetric As String

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        ' The flags start False and are set only by the TextChanged handlers. If any box is blank
        ' or unparsable, nothing is calculated and the output is cleared.
        If blnInputfc And blnInputk And blnInputte Then
            Dim dblfc As Double = dblInputfc
            Dim dblk As Double = dblInputk
            Dim dblte As Double = dblInputte

            ' Metric inputs are scaled to psi, pci and inches first, so the one English-unit
            ' formula below serves both unit systems.
            If cbxMetric.Checked = True Then
                dblfc *= 0.1450377
                dblk *= 3.7037
                dblte *= 0.03937007874
            End If

            ' Worked example: fc = 4000 psi, k = 100 pci and te = 6 in give 12.8 × 63.25 × 36 ×
            ' (100 / 259,560,900)^0.25, about 726 plf. The constants 12.8 and 19000 assume English
            ' units.
            dblOutputP = 12.8 * (dblfc ^ 0.5) * (dblte ^ 2) * ((dblk / (19000 * (dblfc ^ 0.5) * (dblte ^ 3))) ^ 0.25)

            ' Converts the English result from plf to N/m.
            If cbxMetric.Checked = True Then
                dblOutputP *= 14.59390289
            End If

            lblOutput.Text = FormatNumber(dblOutputP.ToString, 3)
        Else
            lblOutput.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' On failure TryParse leaves dblInputk at 0. The flag, not the value, decides whether it is
    ''' used. Parsing follows the current culture.
    ''' </summary>
    Private Sub txtbxk_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxk.TextChanged
        strInputk = txtbxk.Text
        blnInputk = Double.TryParse(strInputk, dblInputk)
    End Sub

    Private Sub txtbxfc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxfc.TextChanged
        strInputfc = txtbxfc.Text
        blnInputfc = Double.TryParse(strInputfc, dblInputfc)
    End Sub

    Private Sub txtbxte_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxte.TextChanged
        strInputte = txtbxte.Text
        blnInputte = Double.TryParse(strInputte, dblInputte)
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        PrintForm1.Print(Me, PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        'Save inputs and outputs.
        Dim writer As System.IO.StreamWriter
        Dim strDialogResult As DialogResult


        'Display the save dialog box and get result.
        strDialogResult = dlgSave.ShowDialog()

        'Check if the result can be phrased as true (such as clicking yes, or ok)
        If strDialogResult = Windows.Forms.DialogResult.OK Then
            'Open new file.
            writer = New System.IO.StreamWriter(dlgSave.FileName, False)

            'Write input and output items.  Each is on the next line, and is typed
            'as text (a character string) even if it is numeric.
            writer.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                writer.WriteLine("Metric")
            Else
                writer.WriteLine("English")
            End If
            ' The line order here must match the reads in ToolStripMenuItem1_Click: title, units,
            ' fc, k, te, output.
            writer.WriteLine(txtbxfc.Text)
            writer.WriteLine(txtbxk.Text)
            writer.WriteLine(txtbxte.Text)
            writer.WriteLine(lblOutput.Text)

            'Close file.
            writer.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        'Read inputs and outputs.
        Dim reader As System.IO.StreamReader
        Dim strDialogResult As DialogResult


        'Display the open dialog box and get result.
        strDialogResult = dlgOpen.ShowDialog()

        'Check if the result can be phrased as true (such as clicking yes, or ok)
        If strDialogResult = Windows.Forms.DialogResult.OK Then
            'Open file.
            reader = New System.IO.StreamReader(dlgOpen.FileName)
            Try

                'Read input and output items.  Each is on the next line.
                'Read calculation title.
                txtbxTitle.Text = reader.ReadLine()

                'Read and compare metric/english unit input, then check
                '"Metric units" checkbox accordingly.
                strMetric = reader.ReadLine()
                ' Any line other than exactly "Metric" loads as English units.
                If strMetric = "Metric" Then
                    cbxMetric.Checked = True
                Else
                    cbxMetric.Checked = False
                End If

                'Read and save inputs.
                txtbxfc.Text = reader.ReadLine()
                txtbxk.Text = reader.ReadLine()
                txtbxte.Text = reader.ReadLine()
                ' The saved output is shown as stored and is not recalculated.
                lblOutput.Text = reader.ReadLine()


            Finally
                'Close file.
                reader.Close()
            End Try
        End If
    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim frmR As New frmReferences()
        frmR.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim frmC As New frmUnitConversion()
        frmC.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtbxTitle.Text = ""
        ' Clearing raises TextChanged, and the empty text fails to parse, so Calculate is disabled
        ' until new values are entered.
        txtbxfc.Text = ""
        txtbxk.Text = ""
        txtbxte.Text = ""
        lblOutput.Text = ""
    End Sub
End Class
