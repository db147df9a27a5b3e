Imports System.IO
Public Class frmSurveyRadius
    'Variables used for fitting input values to the radius equation
    '5729.6/dblInputD = dblOutput, the radius of the curve
    Dim strInputD As String
    Dim blnInputD As Boolean
    Dim dblInputD As Double
    Dim dblOutput As Double
    Dim strMetric As String

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click

        'Software will calculate the Radius of curve given the input degree of curvature to curvature equation.

        If blnInputD = True Then
            ' With D = 2 this gives 2864.8. A D of 0 still parses, and Double division then yields
            ' Infinity instead of an error.
            dblOutput = 5729.6 / dblInputD
            lblOutput.Text = FormatNumber(dblOutput.ToString, 2)

        Else
            lblOutput.Text = ""
        End If



    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        'Close this form
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        'Print function window
        Me.PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        'Save function
        Dim outfile As StreamWriter
        Dim result As DialogResult
        result = dlgSave.ShowDialog()

        If result = Windows.Forms.DialogResult.OK Then
            ' False overwrites any existing file instead of appending.
            outfile = New StreamWriter(dlgSave.FileName, False)


            'Output data to text file is a very specific order!

            outfile.WriteLine(txtbxTitle.Text)

            ' This line order (title, units, D, radius) must match what ToolStripMenuItem1_Click
            ' reads back.
            If cbxMetric.Checked = True Then
                outfile.WriteLine("Metric")
            Else
                outfile.WriteLine("English")
            End If

            outfile.WriteLine(txtbxD.Text)
            outfile.WriteLine(lblOutput.Text)

            outfile.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim infile As StreamReader
        Dim result As DialogResult
        result = dlgOpen.ShowDialog()

        If result = Windows.Forms.DialogResult.OK Then
            infile = New StreamReader(dlgOpen.FileName)
            Try


                'Create a set of read statements to retrieve a calculation for viewing

                txtbxTitle.Text = infile.ReadLine()
                strMetric = infile.ReadLine()
                ' Only the exact line "Metric" checks the box. Any other value, or a missing line,
                ' means English.
                If strMetric = "Metric" Then
                    cbxMetric.Checked = True
                Else
                    cbxMetric.Checked = False
                End If
                ' Setting the text fires txtbxD_TextChanged, so the parsed value is refreshed before
                ' the next Calculate.
                txtbxD.Text = infile.ReadLine()
                ' The saved radius is shown as stored. It is not recomputed from D.
                lblOutput.Text = infile.ReadLine()

            Finally
                infile.Close()
            End Try
        End If

    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        'Open references from menu
        Dim newform As New frmReferences
        newform.Show(Me)

    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        'Open unit conversion form
        Dim newform As New frmUnitConversion
        newform.Show(Me)

    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        'Open windows calculator
        Process.Start("C:\Windows\System32\Calc.exe")

    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        'This button resets the values input entered by users
        txtbxTitle.Text = ""
        txtbxD.Text = ""
        lblOutput.Text = ""

    End Sub

    Private Sub txtbxD_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxD.TextChanged
        'These statements confirm that the degree of curve input is a numeric value
        strInputD = txtbxD.Text
        ' Runs on every edit, so the flag always matches the current text. Blank or non-numeric
        ' text leaves the flag False and the value 0.
        blnInputD = Double.TryParse(strInputD, dblInputD)

    End Sub
End Class
