''' <summary>
''' Computes an angle in degrees as the arcsine of X divided by R, and saves or reloads a worksheet
''' of title, unit choice, inputs and result as a plain text file. Each text box re-parses its text
''' on every change into cached fields, and Calculate reads only those cached values and flags.
''' Loading a file sets the box text, which runs the same change handlers, so the cached values
''' match the loaded inputs. Other menu items print the client area, close the form, open helper
''' forms or start the system calculator.
''' </summary>
Public Class frmSurveyIntAngle

    Dim strInputR As String
    Dim blnInputR As Boolean
    Dim dblInputR As Double

    Dim strInputX As String
    Dim blnInputX As Boolean
    Dim dblInputX As Double


    Dim dblOutput As Double
    Dim strMetric As String

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        ' Both inputs must have parsed. Otherwise the result is cleared.
        If blnInputR And blnInputX = True Then
            ' Arcsine gives radians, and 57.295779513 (180/π) turns them into degrees; for example
            ' X=5 and R=10 give Asin(0.5)=0.5236 rad, which is 30.00.
            dblOutput = Math.Asin(dblInputX / dblInputR) * 57.295779513
            ' The result is shown with two decimal places, and this label text, not the number, is
            ' what gets saved.
            lblOutput.Text = FormatNumber(dblOutput.ToString, 2)

        Else
            lblOutput.Text = ""
        End If '(check if variables are valid)..

    End Sub

    Private Sub txtbxR_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxR.TextChanged
        strInputR = txtbxR.Text
        ' TryParse uses the current culture and sets dblInputR to 0 on failure, so the flag, not
        ' the value, decides whether Calculate may use it.
        blnInputR = Double.TryParse(strInputR, dblInputR)

    End Sub

    Private Sub txtbxX_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxX.TextChanged
        strInputX = txtbxX.Text
        blnInputX = Double.TryParse(strInputX, dblInputX)

    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        PrintForm1.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim dlgResult As DialogResult
        Dim objWriter As System.IO.StreamWriter
        dlgResult = dlgSave.ShowDialog()
        If dlgResult = Windows.Forms.DialogResult.OK Then
            ' False makes the stream overwrite an existing file instead of appending.
            objWriter = New System.IO.StreamWriter(dlgSave.FileName, False)
            ' The five lines are written in the same order the open handler reads them back.
            objWriter.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                objWriter.WriteLine("Metric")
            Else
                objWriter.WriteLine("English")
            End If
            objWriter.WriteLine(txtbxR.Text)
            objWriter.WriteLine(txtbxX.Text)
            objWriter.WriteLine(lblOutput.Text)

            objWriter.Close()
        End If


    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim dlgResult As DialogResult
        Dim objReader As System.IO.StreamReader
        dlgResult = dlgOpen.ShowDialog()
        If dlgResult = Windows.Forms.DialogResult.OK Then
            objReader = New System.IO.StreamReader(dlgOpen.FileName)
            Try
                txtbxTitle.Text = objReader.ReadLine
                ' Any text other than exactly "Metric", including Nothing from a short file,
                ' leaves the box unchecked.
                strMetric = objReader.ReadLine
                If strMetric = "Metric" Then
                    cbxMetric.Checked = True
                Else
                    cbxMetric.Checked = False
                End If
                ' Setting Text fires TextChanged, which refreshes the parsed R and X.
                txtbxR.Text = objReader.ReadLine
                txtbxX.Text = objReader.ReadLine
                ' The stored result is shown as saved, not recomputed from the loaded inputs.
                lblOutput.Text = objReader.ReadLine
            Finally
                objReader.Close()
            End Try
        End If
    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        ' Each click makes a new form owned by this one.
        Dim frmReff As New frmReferences
        frmReff.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim frmConv As New frmUnitConversion
        frmConv.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    ''' <summary>
    ''' Empty boxes fail to parse, so Calculate shows no result until new input is entered.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' The metric check box keeps its state.
        txtbxTitle.Text = ""
        txtbxR.Text = ""
        txtbxX.Text = ""
        lblOutput.Text = ""
    End Sub
End Class
