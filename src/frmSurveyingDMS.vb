''' <summary>
''' Computes a result from four numeric inputs as K times (R2 minus R1) plus C, and saves or loads a
''' form's worth of inputs as a seven-line text file. Each input box's TextChanged handler re-parses
''' its text into a cached value and a success flag, and Calculate reads only those cached fields.
''' Loading a file sets the text boxes, which raises their TextChanged handlers and refreshes the
''' cached values. Menu items close, print the client area, open owned reference and conversion
''' forms, or start the system calculator.
''' </summary>
Public Class frmSurveyingDMS
    ''' <summary>
    ''' Each input has a raw string, a parse-success flag and a parsed value, written only by its
    ''' TextChanged handler; flags start False, so Calculate blanks the output until every box holds
    ''' a valid number.
    ''' </summary>
    Dim strInputR2 As String
    Dim blnInputR2 As Boolean
    Dim dblInputR2 As Double

    Dim strInputR1 As String
    Dim blnInputR1 As Boolean
    Dim dblInputR1 As Double

    Dim strInputC As String
    Dim blnInputC As Boolean
    Dim dblInputC As Double

    Dim strInputK As String
    Dim blnInputK As Boolean
    Dim dblInputK As Double

    Dim dblOutput As Double
    ''' <summary>
    ''' Holds the unit line read from a file; only the open handler uses it.
    ''' </summary>
    Dim strMetric As String


    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click

        ' Calculate clears the result unless all four inputs parsed, so no earlier result stays
        ' on screen after an input turns invalid.
        If blnInputR2 = True And blnInputR1 = True And blnInputC = True And blnInputK = True Then

            ' For example K=100, R2=5.25, R1=3.5, C=2 gives 100 * 1.75 + 2 = 177.
            dblOutput = dblInputK * (dblInputR2 - dblInputR1) + dblInputC

            ' Rounds to two decimals for display, so 177 shows as 177.00.
            lblOutput.Text = FormatNumber(dblOutput.ToString, 2)

        Else
            lblOutput.Text = ""
        End If
    End Sub

    Private Sub txtbxR2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxR2.TextChanged
        strInputR2 = txtbxR2.Text
        ' TryParse uses the current culture; an empty or non-numeric box sets the flag False and
        ' the value 0.
        blnInputR2 = Double.TryParse(strInputR2, dblInputR2)
    End Sub

    Private Sub txtbxR1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxR1.TextChanged
        strInputR1 = txtbxR1.Text
        blnInputR1 = Double.TryParse(strInputR1, dblInputR1)
    End Sub

    Private Sub txtbxC_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxC.TextChanged
        strInputC = txtbxC.Text
        blnInputC = Double.TryParse(strInputC, dblInputC)
    End Sub

    Private Sub txtbxK_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxK.TextChanged
        strInputK = txtbxK.Text
        blnInputK = Double.TryParse(strInputK, dblInputK)
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        ' Prints only the form's client area, leaving out the title bar and borders.
        PrintForm1.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        ' File layout is title, unit line, R2, R1, C, K, then result, one per line in that order,
        ' which the open handler reads back in the same order.
        Dim dlgResult As DialogResult = dlgSave.ShowDialog()
        If dlgResult = System.Windows.Forms.DialogResult.OK Then
            ' False overwrites any existing file rather than appending.
            Dim outputStream As New System.IO.StreamWriter(dlgSave.FileName, False)
            outputStream.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                outputStream.WriteLine("Metric")
            Else
                outputStream.WriteLine("English")
            End If

            outputStream.WriteLine(txtbxR2.Text)
            outputStream.WriteLine(txtbxR1.Text)
            outputStream.WriteLine(txtbxC.Text)
            outputStream.WriteLine(txtbxK.Text)

            ' Writes the label as displayed, which may be blank, rather than recomputing.
            outputStream.WriteLine(lblOutput.Text)

            outputStream.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim dlgResult As DialogResult = dlgOpen.ShowDialog()
        If dlgResult = System.Windows.Forms.DialogResult.OK Then
            Dim inputStream As New System.IO.StreamReader(dlgOpen.FileName)
            ' Finally closes the reader even if a line fails to apply; ReadLine past the end
            ' returns Nothing, which leaves a box empty.
            Try
                txtbxTitle.Text = inputStream.ReadLine
                strMetric = inputStream.ReadLine
                ' Anything other than exactly "Metric", including a missing line, unchecks the
                ' box.
                If strMetric = "Metric" Then
                    cbxMetric.Checked = True
                Else
                    cbxMetric.Checked = False
                End If

                ' Setting each box fires its TextChanged handler, so the parsed fields match the
                ' loaded text.
                txtbxR2.Text = inputStream.ReadLine
                txtbxR1.Text = inputStream.ReadLine
                txtbxC.Text = inputStream.ReadLine
                txtbxK.Text = inputStream.ReadLine
                lblOutput.Text = inputStream.ReadLine

            Finally
                inputStream.Close()
            End Try
        End If
    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        ' A new owned, non-modal window opens on each click.
        Dim frmReference As New frmReferences
        frmReference.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim frmUC As New frmUnitConversion
        frmUC.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Clearing the boxes fires their handlers, so every flag goes False and Calculate then
        ' blanks the result.
        txtbxTitle.Text = ""
        txtbxR2.Text = ""
        txtbxR1.Text = ""
        txtbxC.Text = ""
        txtbxK.Text = ""
        lblOutput.Text = ""
    End Sub
End Class
