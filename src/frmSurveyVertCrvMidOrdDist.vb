Imports System.IO
Public Class frmSurveyVertCrvMidOrdDist

    '--- This program calculates the middle ordinate distance of a 
    '--- vertical curve

    '--- global variable definitions
    Private strInputLC As String         'user input for Length of vert curve    
    Private blnInputLC As Boolean
    Private dblInputLC As Double

    Private strInputG2 As String         'user input for Grade exiting vert curve
    Private blnInputG2 As Boolean
    Private dblInputG2 As Double

    Private strInputG1 As String         'user input for Grade entering vert curve
    Private blnInputG1 As Boolean
    Private dblInputG1 As Double

    Private dblOutput As Double         'program output value 
    Private strMetric As String         'read data from txt file

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        ' The result is only updated when all three inputs are flagged; otherwise the label is
        ' cleared.
        If (blnInputLC = True And blnInputG2 = True And blnInputG1 = True) Then
            ' The absolute value makes the order of the grades irrelevant. For example, G1 = 3, G2
            ' = -2 and LC = 400 give 5 * 400 / 800 = 2.5, as the grades are in percent.
            dblOutput = (Math.Abs(dblInputG1 - dblInputG2) * (dblInputLC)) / 800
            lblOutput.Text = FormatNumber(dblOutput.ToString, 2)
        Else
            lblOutput.Text = ""
        End If
    End Sub

    Private Sub txtbxG1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxG1.TextChanged
        strInputG1 = txtbxG1.Text
        blnInputG1 = Double.TryParse(strInputG1, dblInputG1)
        If blnInputG1 And dblInputG1 <= 0 Then
            blnInputG1 = True
        End If
    End Sub

    Private Sub txtbxG2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxG2.TextChanged
        strInputG2 = txtbxG2.Text
        blnInputG2 = Double.TryParse(strInputG2, dblInputG2)
        If blnInputG2 And dblInputG2 <= 0 Then
            blnInputG2 = True
        End If
    End Sub

    Private Sub txtbxLC_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxLC.TextChanged
        strInputLC = txtbxLC.Text
        blnInputLC = Double.TryParse(strInputLC, dblInputLC)
    End Sub

    '--- Closes the form ---
    Private Sub ToolStripMenuItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    '--- Prints the form ---
    Private Sub ToolStripMenuItem4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.FullWindow)
    End Sub

    '--- Saves data in a text file
    Private Sub ToolStripMenuItem3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click

        Dim intResult As DialogResult = dlgSave.ShowDialog()

        Dim writer As StreamWriter
        If intResult = DialogResult.OK Then
            ' False makes the writer overwrite an existing file instead of appending.
            writer = New StreamWriter(dlgSave.FileName, False)
            ' The file is six lines in a fixed order: title, unit word, G1, G2, LC, output. The
            ' open handler reads them back by position, so both must change together.
            writer.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                writer.WriteLine("Metric")
            Else
                writer.WriteLine("English")
            End If
            writer.WriteLine(txtbxG1.Text)
            writer.WriteLine(txtbxG2.Text)
            writer.WriteLine(txtbxLC.Text)
            writer.WriteLine(lblOutput.Text)
            writer.Close()
        End If

    End Sub

    '--- Opens a text file and resores saved data ----
    Private Sub ToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click

        Dim intResult As DialogResult = dlgOpen.ShowDialog()

        Dim reader As StreamReader
        If intResult = DialogResult.OK Then
            reader = New StreamReader(dlgOpen.FileName)
            Try
                txtbxTitle.Text = reader.ReadLine
                strMetric = reader.ReadLine
                ' Any other second line, including a missing one, leaves the metric box unchecked.
                If strMetric = "Metric" Then
                    cbxMetric.Checked = True
                Else
                    cbxMetric.Checked = False
                End If
                ' Setting these texts raises each TextChanged handler, which parses the values again
                ' and sets the input flags.
                txtbxG1.Text = reader.ReadLine
                txtbxG2.Text = reader.ReadLine
                txtbxLC.Text = reader.ReadLine
                ' The output is taken from the file as saved, not recalculated.
                lblOutput.Text = reader.ReadLine
            Finally
                reader.Close()
            End Try
        End If

    End Sub

    '--- Opens the References form ---
    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim frm As New frmReferences
        ' Passing Me makes this form the owner of the new form.
        frm.Show(Me)
    End Sub

    '--- Opens the Conversions form ---
    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim frm As New frmUnitConversion
        frm.Show(Me)
    End Sub

    '--- Opens the Windows calculator ---
    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    '--- Clears all textboxes ---
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtbxTitle.Text = ""
        ' Clearing the boxes also raises their TextChanged handlers, so the parsed values and
        ' flags follow the empty text.
        txtbxG1.Text = ""
        txtbxG2.Text = ""
        txtbxLC.Text = ""
        lblOutput.Text = ""
    End Sub
End Class
