''' <summary>
''' Computes a spiral curve's deflection angle from three text boxes. Each box's TextChanged handler
''' reparses its text into a cached number and success flag, and Calculate combines only those
''' cached values. Save and Open write and read a six-line text file in one fixed order: title, unit
''' word, spiral angle, spiral length, distance, then result. The unit checkbox is stored and
''' restored but never enters the calculation. Other menu items close or print the form, or open
''' helper windows.
''' </summary>
Public Class frmSurveySpiralCrvDeflAng
    'Declaration of variables
    Dim strInputAngS As String      'angle of spiral (degrees)
    ''' <summary>
    ''' Booleans start False, so Calculate shows nothing until each box has changed at least once.
    ''' </summary>
    Dim blnInputAngS As Boolean
    Dim dblInputAngS As Double
    Dim strInputL As String         'horizontal distance from TS (tangent-spiral) to a point on the curve
    Dim blnInputL As Boolean
    Dim dblInputL As Double
    Dim strInputLS As String        'Length of spiral
    Dim blnInputLS As Boolean
    Dim dblInputLS As Double
    ''' <summary>
    ''' Only read inside Calculate; the label's text, not this value, is what gets saved.
    ''' </summary>
    Dim dblOutput As Double
    Dim strMetric As String

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click

        ' The result is only recalculated when all three boxes parse, otherwise the label is
        ' cleared. Units only need to match, since L/LS is a ratio and the Metric box
        ' is not used. Example: SI = 12, L = 100, LS = 200 gives (12/3)(0.5)^2 = 1.00 deg.
        If blnInputAngS = True And blnInputL = True And blnInputLS = True And dblInputLS <> 0 Then
            'Calculate output
            'Deflection angle (A) = Angle of spiral/3((L/LS)^2)
            dblOutput = (dblInputAngS / 3) * ((dblInputL / dblInputLS) ^ 2)
            lblOutput.Text = FormatNumber(dblOutput.ToString, 2)        'format output
        Else
            lblOutput.Text = ""
        End If

    End Sub

    Private Sub txtbxAngS_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxAngS.TextChanged
        strInputAngS = txtbxAngS.Text
        ' On failure TryParse leaves the value at 0 and the flag False. Parsing follows the
        ' current culture's number format.
        blnInputAngS = Double.TryParse(strInputAngS, dblInputAngS)
    End Sub

    Private Sub txtbxLS_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxLS.TextChanged
        strInputLS = txtbxLS.Text
        ' A zero here parses successfully, but Calculate still clears the result because it
        ' divides by this value.
        blnInputLS = Double.TryParse(strInputLS, dblInputLS)
    End Sub

    Private Sub txtbxL_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxL.TextChanged
        strInputL = txtbxL.Text
        ' Squaring in Calculate means a negative distance gives the same angle as its absolute
        ' value.
        blnInputL = Double.TryParse(strInputL, dblInputL)
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        'Close form    
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        'Print
        PrintForm1.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeFullWindow)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        'Save input variables
        Dim dlgResult As DialogResult
        Dim objWriter As System.IO.StreamWriter
        dlgResult = dlgSave.ShowDialog
        If dlgResult = Windows.Forms.DialogResult.OK Then
            ' False overwrites any existing file. The write order here, with spiral length before
            ' distance, must match the read order in the Open handler.
            objWriter = New System.IO.StreamWriter(dlgSave.FileName, False)
            objWriter.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                objWriter.WriteLine("Metric")
            Else
                objWriter.WriteLine("English")
            End If
            objWriter.WriteLine(txtbxAngS.Text)
            objWriter.WriteLine(txtbxLS.Text)
            objWriter.WriteLine(txtbxL.Text)
            ' The label is stored exactly as displayed and is not recomputed.
            objWriter.WriteLine(lblOutput.Text)
            objWriter.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        'Open input variables
        Dim dlgResult As DialogResult
        Dim objReader As System.IO.StreamReader
        dlgResult = dlgOpen.ShowDialog
        If dlgResult = Windows.Forms.DialogResult.OK Then
            objReader = New System.IO.StreamReader(dlgOpen.FileName)
            Try
                txtbxTitle.Text = objReader.ReadLine
                ' Any text other than exactly "Metric" unchecks the box, including a missing line.
                strMetric = objReader.ReadLine
                If strMetric = "Metric" Then
                    cbxMetric.Checked = True
                Else
                    cbxMetric.Checked = False
                End If
                ' Setting each Text fires that box's TextChanged, which refreshes the cached
                ' values and flags. The result label is restored from the file rather than
                ' recalculated.
                txtbxAngS.Text = objReader.ReadLine
                txtbxLS.Text = objReader.ReadLine
                txtbxL.Text = objReader.ReadLine
                lblOutput.Text = objReader.ReadLine
            Finally
                ' Finally closes the file even if assigning a control throws.
                objReader.Close()
            End Try
        End If
    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim frmReferences As New frmReferences
        ' Each click creates a new non-modal window owned by this form.
        frmReferences.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim frmUnitConversion As New frmUnitConversion
        frmUnitConversion.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        ' Starts the Windows calculator from a fixed system path.
        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' The unit checkbox is left unchanged.
        txtbxTitle.Text = ""
        ' Emptying the boxes makes their TryParse fail, so Calculate shows no result until the values
        ' are entered again.
        txtbxAngS.Text = ""
        txtbxLS.Text = ""
        txtbxL.Text = ""
        lblOutput.Text = ""
    End Sub
End Class
