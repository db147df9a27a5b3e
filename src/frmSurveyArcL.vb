''' <summary>
''' Computes the central angle, in degrees, that an arc of a given length spans on a circle of a
''' given radius. Each text-box edit re-parses its box into a value and a success flag kept in form
''' fields, and Calculate reads only those fields. Save writes the title, unit choice, radius, arc
''' length and result as five lines in a fixed order, and Open reads them back in that same order.
''' Other menu items close or print the form, open the reference and unit-conversion forms, or start
''' the Windows calculator.
''' </summary>
Public Class frmSurveyArcL

    'Define variables
    Dim strInputR As String
    Dim blnInputR As Boolean
    ''' <summary>
    ''' Holds the last parsed radius. TryParse sets it to zero when the text is not a number, so
    ''' blnInputR must be checked before it is used.
    ''' </summary>
    Dim dblInputR As Double
    Dim strInputArcL As String
    Dim blnInputArcL As Boolean
    Dim dblInputArcL As Double
    Dim dblOutput As Double
    Dim strMetric As String

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        ' If either box does not hold a number, the result is cleared.
        If blnInputR = True And blnInputArcL = True Then
            ' This is 360 times the arc length over the circumference. For example, radius 10 and
            ' arc length 15.70796 give 5654.87 / 62.83185, which is 90.
            dblOutput = (360 * dblInputArcL) / (2 * 3.141592654 * dblInputR)
            ' FormatNumber rounds the result for display to two decimal places, such as 90.00.
            lblOutput.Text = FormatNumber(dblOutput.ToString, 2)
        Else
            lblOutput.Text = ""
        End If
    End Sub

    Private Sub txtbxR_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxR.TextChanged
        strInputR = txtbxR.Text
        ' Parsing follows the current culture's number format. It runs on every edit, so Calculate
        ' always uses the box's present text.
        blnInputR = Double.TryParse(strInputR, dblInputR)
    End Sub

    Private Sub txtbxArcL_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxArcL.TextChanged
        strInputArcL = txtbxArcL.Text
        blnInputArcL = Double.TryParse(strInputArcL, dblInputArcL)
    End Sub
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        'Allows the form to be printed
        PrintForm1.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeFullWindow)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        'Allows the form to be saved
        Dim dlgResult As DialogResult
        Dim dlgWriter As System.IO.StreamWriter

        dlgResult = dlgSave.ShowDialog

        If dlgResult = DialogResult.OK Then
            ' Passing False overwrites any existing file instead of appending to it.
            dlgWriter = New System.IO.StreamWriter(dlgSave.FileName, False)
            ' The order of these five lines must match the reads in the Open handler.
            dlgWriter.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked Then
                dlgWriter.WriteLine("Metric")
            Else
                dlgWriter.WriteLine("English")
            End If
            dlgWriter.WriteLine(txtbxR.Text)
            dlgWriter.WriteLine(txtbxArcL.Text)
            dlgWriter.WriteLine(lblOutput.Text)

            dlgWriter.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        'Allows the form to be opened
        Dim dlgReader As System.IO.StreamReader
        Dim dlgResult As DialogResult

        dlgResult = dlgOpen.ShowDialog

        If dlgResult = DialogResult.OK Then
            dlgReader = New System.IO.StreamReader(dlgOpen.FileName)
            Try
                txtbxTitle.Text = dlgReader.ReadLine
                ' Any value other than "Metric", including Nothing when the file runs out of
                ' lines, leaves the box unchecked.
                strMetric = dlgReader.ReadLine
                If strMetric = "Metric" Then
                    cbxMetric.Checked = True
                Else
                    cbxMetric.Checked = False
                End If
                ' Setting Text raises TextChanged, which re-parses the value into the fields used
                ' by Calculate.
                txtbxR.Text = dlgReader.ReadLine
                txtbxArcL.Text = dlgReader.ReadLine
                ' The saved result text is restored as is, without being recalculated.
                lblOutput.Text = dlgReader.ReadLine


            Finally
                ' Finally closes the reader even if a read throws.
                dlgReader.Close()
            End Try
        End If

    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        'Complete list of references
        Dim frmReferences As New frmReferences
        ' Passing Me makes this form the owner of the modeless window.
        frmReferences.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim frmConversion As New frmUnitConversion
        frmConversion.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    ''' <summary>
    ''' Emptying the boxes makes both parses fail, so Calculate shows no result until new values are
    ''' entered.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' The cbxMetric checkbox is not reset.
        txtbxTitle.Text = ""
        txtbxR.Text = ""
        txtbxArcL.Text = ""
        lblOutput.Text = ""
    End Sub
End Class
