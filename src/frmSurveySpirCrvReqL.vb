Imports Microsoft.VisualBasic.PowerPacks.Printing

Public Class frmSurveySpirCrvReqL

    Dim strInputR As String 'Entered Radius
    Dim blnInputR As Boolean
    Dim dblInputR As Double
    Dim strInputMPH As String 'Entered Design Speed
    Dim blnInputMPH As Boolean
    Dim dblInputMPH As Double
    Dim dblOutput As Double 'Spiral Length
    Dim strMetric As String 'Metric Check Box

    ''' <summary>
    ''' Inputs are converted to English units, run through the English formula, and the result is
    ''' converted back. Example: 50 mph and R = 1000 ft give 1.6 × 125000 / 1000 = 200 ft. If either
    ''' box fails to parse, the result is cleared.
    ''' </summary>
    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        If blnInputR And blnInputMPH Then
            Dim dblR As Double = dblInputR
            Dim dblMPH As Double = dblInputMPH
            ' The checkbox is read only here, so toggling it does not recompute a shown result.
            If cbxMetric.Checked Then
                dblR = dblR * 3.280839895 'm to ft
                dblMPH = dblMPH * 0.621372 'kph to mph
            End If 'Then Metric to English
            dblOutput = 1.6 * (dblMPH ^ 3) / dblR 'English Formula
            If cbxMetric.Checked Then dblOutput = dblOutput * 0.3048 'ft to m
            lblOutput.Text = FormatNumber(dblOutput.ToString, 3)
        Else
            lblOutput.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Parsed on every edit so Calculate uses the latest text; an empty box clears the flag.
    ''' </summary>
    Private Sub txtbxR_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxR.TextChanged
        strInputR = txtbxR.Text 'Radius
        blnInputR = Double.TryParse(strInputR, dblInputR)
    End Sub

    Private Sub txtbxMPH_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxMPH.TextChanged
        strInputMPH = txtbxMPH.Text 'Design Speed
        blnInputMPH = Double.TryParse(strInputMPH, dblInputMPH)
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click '' - Close
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click '' - Print
        Me.PrintForm1.Print(Me, PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    ''' <summary>
    ''' The file is five lines: title, units, speed, radius, spiral length. Open reads them in the
    ''' same order. An existing file is overwritten.
    ''' </summary>
    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click '' - Save
        Dim SaveDialog As System.Windows.Forms.DialogResult 'Save Dialog result (same as in Open)
        SaveDialog = Me.dlgSave.ShowDialog()

        If SaveDialog = Windows.Forms.DialogResult.OK Then
            Dim Writer As New System.IO.StreamWriter(dlgSave.FileName, False)
            Writer.WriteLine(txtbxTitle.Text) 'Save Title
            If cbxMetric.Checked Then
                Writer.WriteLine("Metric") 'Save Metric Checkbox
            Else
                Writer.WriteLine("English")
            End If
            Writer.WriteLine(txtbxMPH.Text) 'Save Design Speed
            Writer.WriteLine(txtbxR.Text) 'Save Radius
            Writer.WriteLine(lblOutput.Text) 'Save Spiral Length
            Writer.Close() 'Close File
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim OpenDialog As System.Windows.Forms.DialogResult 'Open Dialog result (same as in save)
        OpenDialog = Me.dlgOpen.ShowDialog()
        If OpenDialog = Windows.Forms.DialogResult.OK Then
            Dim Reader As New System.IO.StreamReader(dlgOpen.FileName)
            Try
                txtbxTitle.Text = Reader.ReadLine 'Open Title
                strMetric = Reader.ReadLine 'Open Metric Checkbox
                ' Any text other than "Metric", including a missing line, selects English units.
                If strMetric = "Metric" Then cbxMetric.Checked = True Else cbxMetric.Checked = False
                ' Setting the text fires TextChanged, so loaded values are parsed as if typed. The
                ' spiral length is shown as saved, not recalculated.
                txtbxMPH.Text = Reader.ReadLine 'Open Design Speed
                txtbxR.Text = Reader.ReadLine 'Open Radius
                lblOutput.Text = Reader.ReadLine 'Open Spiral Length
            Finally
                Reader.Close() 'Close File
            End Try
        End If
    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim frmRef As New frmReferences
        frmRef.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim frmConvert As New frmUnitConversion
        frmConvert.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    ''' <summary>
    ''' Empty inputs fail to parse, so Calculate shows no result until new values are entered.
    ''' </summary>
    Private Sub btnClear_Click(sender As System.Object, e As System.EventArgs) Handles btnClear.Click
        txtbxTitle.Text = ""
        txtbxMPH.Text = ""
        txtbxR.Text = ""
        lblOutput.Text = ""
    End Sub
End Class
