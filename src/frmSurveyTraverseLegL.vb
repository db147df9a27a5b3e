''' <summary>
''' Computes a survey traverse leg's length as the square root of departure squared plus latitude
''' squared. Each input box re-parses its text on every change into cached fields, and Calculate
''' reads those fields rather than the boxes. Save and Open write and read the same five lines in a
''' fixed order: title, unit word, departure, latitude and result. The menu items close or print the
''' form, open the reference or conversion forms, or start the system calculator.
''' </summary>
Public Class frmSurveyTraverseLegL

    Dim strInputDep As String
    ''' <summary>
    ''' Holds the result of the last TryParse on the departure text, so it is False for empty or
    ''' non-numeric text.
    ''' </summary>
    Dim blnInputDep As Boolean
    Dim dblInputDep As Double
    Dim strInputLat As String
    Dim blnInputLat As Boolean
    Dim dblInputLat As Double
    Dim dblOutput As Double
    Dim strMetric As String

    Private Sub btnCalculate_Click(sender As Object, e As EventArgs) Handles btnCalculate.Click
        'length=(departure^2 + latidude^2)^1/2   Units, ft
        'latidude = length *cos(azimuth angle)     Units, ft
        'departure = length *sin(azimuth angle)    Units, ft
        'azimuth angle = angle between line and the north south line Units, degrees
        If blnInputDep = True And blnInputLat = True Then
            ' Both values are squared, so their signs don't matter; departure 3 and latitude 4
            ' give 5.
            dblOutput = ((dblInputDep ^ 2) + (dblInputLat ^ 2)) ^ 0.5
            ' FormatNumber rounds to two decimals, so a result of 5 shows as "5.00".
            lblOutput.Text = FormatNumber(dblOutput.ToString, 2)
        Else
            ' Runs when either input failed to parse, so a stale result is never left on screen.
            lblOutput.Text = ""
        End If
    End Sub

    Private Sub txtbxDep_TextChanged(sender As Object, e As EventArgs) Handles txtbxDep.TextChanged
        strInputDep = txtbxDep.Text
        ' On failure TryParse leaves dblInputDep at 0, but the flag keeps that zero out of the
        ' calculation.
        blnInputDep = Double.TryParse(strInputDep, dblInputDep)
    End Sub

    Private Sub txtbxLat_TextChanged(sender As Object, e As EventArgs) Handles txtbxLat.TextChanged
        strInputLat = txtbxLat.Text
        blnInputLat = Double.TryParse(strInputLat, dblInputLat)
    End Sub

    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub


    Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem4.Click
        PrintForm1.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)

    End Sub

    Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem3.Click
        Dim write As System.windows.forms.DialogResult = dlgSave.ShowDialog
        Dim sw As System.IO.StreamWriter
        If write = DialogResult.OK Then
            ' False overwrites any existing file, and the write order below must match the read
            ' order in the Open handler.
            sw = New System.IO.StreamWriter(dlgSave.FileName, False)
            sw.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                sw.WriteLine("Metric")
            Else
                sw.WriteLine("English")
            End If
            sw.WriteLine(txtbxDep.Text)
            sw.WriteLine(txtbxLat.Text)
            sw.WriteLine(lblOutput.Text)
            sw.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        Dim read As System.windows.forms.DialogResult = dlgOpen.showdialog
        Dim sr As System.IO.StreamReader

        If read = DialogResult.OK Then
            sr = New System.IO.StreamReader(dlgOpen.filename)
            Try
                txtbxTitle.Text = sr.ReadLine
                strMetric = sr.ReadLine
                ' Only the exact word "Metric" checks the box; any other line, or a missing one,
                ' unchecks it.
                If strMetric = "Metric" Then
                    cbxMetric.Checked = True
                Else
                    cbxMetric.Checked = False
                End If
                ' Setting these texts raises TextChanged, which refreshes the parsed values used
                ' by Calculate.
                txtbxDep.Text = sr.ReadLine
                txtbxLat.Text = sr.ReadLine
                ' The saved result is shown as stored, not recomputed from the loaded inputs.
                lblOutput.Text = sr.ReadLine
            Finally
                sr.Close()
            End Try
        End If

    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim ref As New frmReferences
        ref.Show(Me)

    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim converter As New frmUnitConversion
        converter.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CalculatorToolStripMenuItem.Click
        Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        txtbxTitle.Text = ""
        ' Clearing the input boxes also resets their parse flags to False through TextChanged.
        txtbxDep.Text = ""
        txtbxLat.Text = ""
        lblOutput.Text = ""

    End Sub
End Class
