''' <summary>
''' Computes the latitude and departure of a survey line from its length and azimuth in degrees, and
''' saves or loads the form's fields as a plain text file. The two TextChanged handlers parse each
''' input box into cached value and flag fields, and Calculate works from those cached values rather
''' than re-reading the boxes. Save writes six lines in a fixed order (title, unit word, length,
''' azimuth, latitude, departure), and Open reads them back in that same order. Other menu items
''' close or print the form, or open helper windows.
''' </summary>
Public Class frmSurveyLatDep

    Private strInputL As String
    ''' <summary>
    ''' True only while txtbxL parses as a Double; Calculate checks this flag before using
    ''' dblInputL.
    ''' </summary>
    Private blnInputL As Boolean
    Private dblInputL As Double
    Private strInputAz As String
    Private blnInputAz As Boolean
    Private dblInputAz As Double

    Private dblOutputLat As Double
    Private dblOutputDep As Double

    ''' <summary>
    ''' Holds the unit line read from a saved file; it is only used while loading.
    ''' </summary>
    Private strMetric As String

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        ' Calculation runs only when both boxes parse as numbers; otherwise the outputs are
        ' cleared.
        If (blnInputL And blnInputAz) Then
            ' 0.01745329252 is pi/180, converting degrees to radians. For example, L = 100 and Az
            ' = 60 gives a latitude of 100 × cos 60° = 50.00 and a departure of 100 × sin 60° =
            ' 86.60.
            dblOutputLat = dblInputL * Math.Cos(dblInputAz * 0.01745329252)
            ' Rounds the shown result to two decimals; dblOutputLat itself keeps full precision.
            lblOutput1.Text = FormatNumber(dblOutputLat.ToString, 2)
            dblOutputDep = dblInputL * Math.Sin(dblInputAz * 0.01745329252)
            lblOutput2.Text = FormatNumber(dblOutputDep.ToString, 2)
        Else
            lblOutput1.Text = ""
            lblOutput2.Text = ""
        End If
    End Sub

    Private Sub txtbxL_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxL.TextChanged
        strInputL = txtbxL.Text
        ' On a failed parse TryParse sets dblInputL to 0 and the flag to False, so a blank or
        ' non-numeric box blocks Calculate.
        blnInputL = Double.TryParse(strInputL, dblInputL)
    End Sub

    Private Sub txtbxAz_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxAz.TextChanged
        strInputAz = txtbxAz.Text
        blnInputAz = Double.TryParse(strInputAz, dblInputAz)
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        'Print Form
        PrintForm1.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        'Save Data
        Dim resultSave As DialogResult = dlgSave.ShowDialog()

        If (resultSave = Windows.Forms.DialogResult.OK) Then

            Dim cwriter As System.IO.StreamWriter = New System.IO.StreamWriter(dlgSave.FileName, False)

            'title
            cwriter.WriteLine(txtbxTitle.Text)
            ' The load code treats only the exact word "Metric" as checked, so this spelling must
            ' match it.
            If (cbxMetric.Checked = True) Then
                cwriter.WriteLine("Metric")
            Else
                cwriter.WriteLine("English")
            End If

            'inputs
            cwriter.WriteLine(txtbxL.Text)
            cwriter.WriteLine(txtbxAz.Text)


            'outputs
            cwriter.WriteLine(lblOutput1.Text)
            cwriter.WriteLine(lblOutput2.Text)


            ' Closing flushes the buffered lines; without it the file could be left incomplete.
            cwriter.Close()


        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        'Retrieve Data
        Dim resultOpen As DialogResult = dlgOpen.ShowDialog()

        If (resultOpen = Windows.Forms.DialogResult.OK) Then
            Dim creader As System.IO.StreamReader = New System.IO.StreamReader(dlgOpen.FileName)
            Try

                'title
                txtbxTitle.Text = creader.ReadLine

                strMetric = creader.ReadLine
                ' Any other text, including Nothing from a short file, leaves the box unchecked.
                If strMetric = "Metric" Then
                    cbxMetric.Checked = True
                Else
                    cbxMetric.Checked = False
                End If


                'inputs
                txtbxL.Text = creader.ReadLine
                txtbxAz.Text = creader.ReadLine
                ' The outputs come back exactly as saved text and are not recomputed from the
                ' loaded inputs.
                lblOutput1.Text = creader.ReadLine
                lblOutput2.Text = creader.ReadLine

            Finally
                ' Runs even if a read throws, so the file is released.
                creader.Close()
            End Try

        End If
    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        'Display reference information for flexible pavement thickness sizing and other uses
        Dim frm As New frmReferences
        frm.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        'A handy unit conversion program
        Dim frm As New frmUnitConversion
        frm.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        'Launch the default Windows calculator program
        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtbxTitle.Text = ""
        ' Clearing the inputs makes their parse fail, so Calculate shows no result until new values
        ' are typed.
        txtbxL.Text = ""
        txtbxAz.Text = ""
        lblOutput1.Text = ""
        lblOutput2.Text = ""
    End Sub

End Class
