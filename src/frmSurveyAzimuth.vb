''' <summary>
''' Computes a survey azimuth in degrees from departure and latitude entries, and lets the user
''' save, reload, print or clear them. Each TextChanged handler parses its box into a Double and a
''' success flag on every edit, and Calculate reads only those cached fields. Saved files hold five
''' lines in a fixed order (title, unit word, departure, latitude, result), and the open handler
''' reads them back in that same order. Menu items also open the reference and conversion forms and
''' the system calculator.
''' </summary>
Public Class frmSurveyAzimuth
    ''' <summary>
    ''' Departure cache, refreshed only by txtbxDep_TextChanged, so the flag stays False until that
    ''' box is first edited.
    ''' </summary>
    Dim strInputDep As String
    Dim blnInputDep As Boolean
    Dim dblInputDep As Double

    Dim strInputLat As String
    Dim blnInputLat As Boolean
    Dim dblInputLat As Double

    Dim dblOutput As Double

    ''' <summary>
    ''' Holds the unit line of an opened file, and any text other than exactly "Metric" unchecks the
    ''' box.
    ''' </summary>
    Dim strMetric As String

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click

        ' Math.Atan2 returns radians, so 57.295779513 (180/pi) turns them into degrees. Example:
        ' Dep 100, Lat 100 gives 0.7854 rad, shown as 45.00. The signs of Dep and Lat keep the
        ' quadrant, and 360 is added to a negative angle, so Dep -100, Lat -100 gives 225.00. If
        ' either field does not parse, the output is cleared.
        If blnInputDep = True And blnInputLat = True Then

            'Calculates the function
            dblOutput = Math.Atan2(dblInputDep, dblInputLat) * 57.295779513
            ' Atan2 gives angles from just above -180 up to 180 degrees, so this maps them into 0
            ' to 360; Dep -100, Lat 100 gives -45, stored as 315.
            If dblOutput < 0 Then dblOutput += 360

            'Format output with 2 decimal places
            lblOutput.Text = FormatNumber(dblOutput.ToString, 2)

        Else
            lblOutput.Text = ""
        End If


    End Sub

    Private Sub txtbxDep_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxDep.TextChanged

        strInputDep = txtbxDep.Text
        ' On failure TryParse leaves the value 0 and the flag False, and parsing follows the
        ' current culture's number format.
        blnInputDep = Double.TryParse(strInputDep, dblInputDep)

    End Sub

    Private Sub txtbxLat_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxLat.TextChanged

        strInputLat = txtbxLat.Text
        blnInputLat = Double.TryParse(strInputLat, dblInputLat)

    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        'Closes program
        Me.Close()

    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        'prints the form
        PrintForm1.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        'Saves the form with values entered by the user

        Dim r As DialogResult
        Dim objStreamWriter As System.IO.StreamWriter

        r = dlgSave.ShowDialog

        If r = Windows.Forms.DialogResult.OK Then

            ' False overwrites any existing file rather than appending.
            objStreamWriter = New System.IO.StreamWriter(dlgSave.FileName, False)
            objStreamWriter.WriteLine(txtbxTitle.Text)

            If cbxMetric.Checked Then
                objStreamWriter.WriteLine("Metric")
            Else
                objStreamWriter.WriteLine("English")
            End If

            objStreamWriter.WriteLine(txtbxDep.Text)
            objStreamWriter.WriteLine(txtbxLat.Text)
            ' The result is saved as displayed, so it reflects the last Calculate or load, not
            ' necessarily the current boxes.
            objStreamWriter.WriteLine(lblOutput.Text)

            objStreamWriter.Close()
        End If

    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        'Opens a file

        Dim r As DialogResult
        Dim objStreamReader As System.IO.StreamReader

        r = dlgOpen.ShowDialog

        If r = Windows.Forms.DialogResult.OK Then

            objStreamReader = New System.IO.StreamReader(dlgOpen.FileName)
            Try
                txtbxTitle.Text = objStreamReader.ReadLine()

                strMetric = objStreamReader.ReadLine

                ' The comparison is exact and case-sensitive.
                If strMetric = "Metric" Then
                    cbxMetric.Checked = True
                Else
                    cbxMetric.Checked = False
                End If

                ' Setting these boxes fires their TextChanged handlers, which refresh the parse
                ' caches from the file's values.
                txtbxDep.Text = objStreamReader.ReadLine()
                txtbxLat.Text = objStreamReader.ReadLine()
                ' The saved result is shown as read, without recalculating.
                lblOutput.Text = objStreamReader.ReadLine()

            Finally
                ' Runs even if a read throws, so the file is released.
                objStreamReader.Close()
            End Try

        End If

    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click

        'Brings up frmReferences
        Dim newReferences As New frmReferences
        ' Show(Me) opens a non-modal form owned by this one, and each click creates a new
        ' instance.
        newReferences.Show(Me)

    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click

        'Brings up frmUnitConversion
        Dim newConversion As New frmUnitConversion
        newConversion.Show(Me)

    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        'Run the calculator
        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")

    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        'Blanks out all the user-entered cells
        txtbxTitle.Text = ""
        ' Clearing these boxes fires their TextChanged handlers, setting both flags False, so a
        ' later Calculate blanks the output.
        txtbxDep.Text = ""
        txtbxLat.Text = ""
        lblOutput.Text = ""

    End Sub
End Class
