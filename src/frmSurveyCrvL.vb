Public Class frmSurveyCrvL
    Dim strInputR As String
    Dim blnInputR As Boolean
    Dim dblInputR As Double
    Dim strInputI As String
    Dim blnInputI As Boolean
    Dim dblInputI As Double
    Dim dblOutput As Double
    Dim strMetric As String


    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        ' Both inputs must parse. If either fails, the output is cleared.
        If (blnInputR And blnInputI) Then
            dblOutput = dblInputR * dblInputI * (2 * 3.141592654 / 360)
            lblOutput.Text = FormatNumber(dblOutput.ToString(), 2)
        Else
            lblOutput.Text = ""
        End If
    End Sub

    Private Sub txtbxR_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxR.TextChanged
        strInputR = txtbxR.Text
        ' TryParse sets dblInputR to 0 and the flag to False on failure, so an empty or
        ' non-numeric box makes Calculate clear the output.
        blnInputR = Double.TryParse(strInputR, dblInputR)
    End Sub

    Private Sub txtbxI_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxI.TextChanged
        strInputI = txtbxI.Text
        ' This works like the R handler, so both flags must be True before any result is shown.
        blnInputI = Double.TryParse(strInputI, dblInputI)
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click

        ' Only the client area is printed, so the window border and title bar are left out.
        PrintForm1.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)


    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click

        Dim strmWriter As IO.StreamWriter
        Dim diaSaveFileResults As DialogResult

        diaSaveFileResults = dlgSave.ShowDialog()

        If (diaSaveFileResults = Windows.Forms.DialogResult.OK) Then
            ' Passing False overwrites an existing file rather than appending, and the write order
            ' must match the read order in the open handler.
            strmWriter = New IO.StreamWriter(dlgSave.FileName, False)
            strmWriter.WriteLine(Me.txtbxTitle.Text)
            If Me.cbxMetric.Checked Then
                strmWriter.WriteLine("Metric")
            Else
                strmWriter.WriteLine("English")
            End If
            strmWriter.WriteLine(Me.txtbxR.Text)
            strmWriter.WriteLine(Me.txtbxI.Text)
            ' The output is stored as its formatted display text, and loading puts it back without
            ' recomputing it.
            strmWriter.WriteLine(Me.lblOutput.Text)
            strmWriter.Close()
        End If


    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click

        Dim strmReader As IO.StreamReader
        Dim diaOpenFileResults As DialogResult

        diaOpenFileResults = dlgOpen.ShowDialog()

        If (diaOpenFileResults = Windows.Forms.DialogResult.OK) Then
            strmReader = New IO.StreamReader(dlgOpen.FileName)
            Try
                Me.txtbxTitle.Text = strmReader.ReadLine
                strMetric = strmReader.ReadLine
                ' Any value other than exactly "Metric" unchecks the box, including a missing
                ' line.
                If strMetric = "Metric" Then
                    Me.cbxMetric.Checked = True
                Else
                    Me.cbxMetric.Checked = False
                End If
                ' Setting the text raises TextChanged, so the loaded inputs are parsed again and
                ' Calculate works without retyping them.
                Me.txtbxR.Text = strmReader.ReadLine
                Me.txtbxI.Text = strmReader.ReadLine
                Me.lblOutput.Text = strmReader.ReadLine
            Finally
                ' Finally releases the file even if an assignment above throws.
                strmReader.Close()
            End Try

        End If


    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click

        Dim frmNewReference As frmReferences

        frmNewReference = New frmReferences
        ' Each click opens a new modeless window owned by this form.
        frmNewReference.Show(Me)

    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click

        Dim frmNewConversions As frmUnitConversion

        frmNewConversions = New frmUnitConversion
        frmNewConversions.Show(Me)


    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click


        Me.txtbxTitle.Text = ""
        ' Clearing the boxes raises TextChanged, which resets both parse flags to False.
        Me.txtbxR.Text = ""
        Me.txtbxI.Text = ""
        Me.lblOutput.Text = ""


    End Sub
End Class
