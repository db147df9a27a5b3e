Option Explicit On
Option Strict On
''' <summary>
''' Form that converts n passes of one single axle load into the equivalent number of 18 kip
''' (80.07 kN) single axle loads, ESAL, by the fourth power load equivalency factor.
''' </summary>
Public Class frmPavementESAL

    ''' <summary>
    ''' These fields are set only by the TextChanged handlers and are read by Calculate.
    ''' </summary>
    Private strInputW As String           'This is the string value that will hold the value entered by the user
    Private blnInputW As Boolean          'This value holds the status of the conversion to double
    Private dblInputW As Double           'This value holds the converted value from string to double

    Private strInputn As String         'This is the string value that will hold the value entered by the user
    Private blnInputn As Boolean          'This value holds the status of the conversion to double
    Private dblInputn As Double           'This value holds the converted value from string to double

    Private dblOutputLEF As Double         'This is the load equivalency factor
    Private dblOutputESAL As Double        'This is the number of ESALs
    Private strMetric As String


    Private Sub txtbxW_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxW.TextChanged
        'This code converts the value entered to a string and then to a double value
        'It also checks to ensure only numeric values can be entered
        strInputW = txtbxW.Text
        blnInputW = Double.TryParse(strInputW, dblInputW)
    End Sub
    Private Sub txtbxn_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxn.TextChanged
        'This code converts the value entered to a string and then to a double value
        'It also checks to ensure only numeric values can be entered
        strInputn = txtbxn.Text
        blnInputn = Double.TryParse(strInputn, dblInputn)
    End Sub
    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click

        'This subroutine is called when the Calculate button is clicked
        'This checks to ensure the value entered was numeric and the calculation can be performed
        If blnInputW And blnInputn Then
            ' The standard axle is 18 kip, or 80.07 kN when the metric box is checked. For example
            ' W = 36 kip gives LEF = 2^4 = 16, and n = 50 passes give 800 ESALs.
            If cbxMetric.Checked Then
                dblOutputLEF = (dblInputW / 80.07) ^ 4
            Else
                dblOutputLEF = (dblInputW / 18) ^ 4
            End If
            dblOutputESAL = dblInputn * dblOutputLEF
            lblOutputLEF.Text = FormatNumber(dblOutputLEF.ToString, 4)
            lblOutputESAL.Text = FormatNumber(dblOutputESAL.ToString, 2)
        Else
            lblOutputLEF.Text = ""
            lblOutputESAL.Text = ""
        End If
    End Sub
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub
    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        'To use the print functions the VB Power Pack 10.0 must be installed on the users machine
        'Code to print the form
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        'These lines of code are used to open and save a routine
        'As text files
        Dim result As DialogResult 'This code allows the user to save the calculation
        result = dlgSave.ShowDialog
        'If the user selects save then the calculation will be written to the file selected
        If result = System.Windows.Forms.DialogResult.OK Then
            ' False overwrites any existing file instead of appending to it.
            Dim objWriter As New System.IO.StreamWriter(dlgSave.FileName, False)
            ' One value per line, in the order Open reads them back: title, unit word, W, n, LEF,
            ' ESAL.
            objWriter.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked Then
                objWriter.WriteLine("Metric")
            Else
                objWriter.WriteLine("English")
            End If
            objWriter.WriteLine(txtbxW.Text)
            objWriter.WriteLine(txtbxn.Text)
            objWriter.WriteLine(lblOutputLEF.Text)
            objWriter.WriteLine(lblOutputESAL.Text)
            'This closes the file
            objWriter.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        'These lines of code are used to open and save a routine
        'As text files
        Dim result As DialogResult    'This code allows the user to open a previous calculation
        result = dlgOpen.ShowDialog
        'If the user selects open then the file selected will be opened
        If result = System.Windows.Forms.DialogResult.OK Then
            Dim objReader As New System.IO.StreamReader(dlgOpen.FileName)
            Try
                txtbxTitle.Text = objReader.ReadLine
                strMetric = objReader.ReadLine
                ' Any line other than exactly "Metric" counts as English units.
                If strMetric = "Metric" Then
                    cbxMetric.Checked = True
                Else
                    cbxMetric.Checked = False
                End If
                ' Assigning Text raises TextChanged, so the parse flags and values match the loaded
                ' file. The results are shown as saved, not recalculated.
                txtbxW.Text = objReader.ReadLine
                txtbxn.Text = objReader.ReadLine
                lblOutputLEF.Text = objReader.ReadLine
                lblOutputESAL.Text = objReader.ReadLine
            Finally
                'This closes the file
                objReader.Close()
            End Try
        End If
    End Sub

    Private Sub ReferencesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferencesToolStripMenuItem.Click
        Dim objFormReferences As New frmReferences
        ' Shown without blocking, owned by this form.
        objFormReferences.Show(Me)
    End Sub
    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim objFormConversions As New frmUnitConversion
        objFormConversions.Show(Me)
    End Sub
    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        'This line opens the windows designed calculator
        Process.Start("C:\Windows\System32\Calc.exe")
    End Sub
    Private Sub AASHTOGuideToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AASHTOGuideToolStripMenuItem.Click
        'This line opens the designated AASHTO Guidance Manual
        Process.Start("C:\Program Files\CE Calc\Pavement\References\AASHTO Pavement Design.pdf")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        'This code clears the fields
        Me.txtbxTitle.Text = ""
        ' Clearing raises TextChanged, which sets each flag to False, so Calculate stays inactive
        ' until both inputs are entered again. The metric box is left as it is.
        Me.txtbxW.Text = ""
        Me.txtbxn.Text = ""
        Me.lblOutputLEF.Text = ""
        Me.lblOutputESAL.Text = ""

    End Sub
End Class
