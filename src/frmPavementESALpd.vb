Option Explicit On
Option Strict On
''' <summary>
''' Form that converts an ESAL count for n sample years into the count for an x-year design period.
''' </summary>
Public Class frmPavementESALpd

    ''' <summary>
    ''' These fields are set only by the TextChanged handlers and are read by Calculate.
    ''' </summary>
    Private strInputESALn As String           'This is the string value that will hold the value entered by the user
    Private blnInputESALn As Boolean          'This value holds the status of the conversion to double
    Private dblInputESALn As Double           'This value holds the converted value from string to double

    Private strInputn As String         'This is the string value that will hold the value entered by the user
    Private blnInputn As Boolean          'This value holds the status of the conversion to double
    Private dblInputn As Double           'This value holds the converted value from string to double

    Private strInputx As String         'This is the string value that will hold the value entered by the user
    Private blnInputx As Boolean          'This value holds the status of the conversion to double
    Private dblInputx As Double           'This value holds the converted value from string to double

    Private dblOutputESALx As Double       'This is the output ESAL for x years


    Private Sub txtbxESALn_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxESALn.TextChanged
        'This code converts the value entered to a string and then to a double value
        'It also checks to ensure only numeric values can be entered
        strInputESALn = txtbxESALn.Text
        ' TryParse uses the current culture and sets the value to 0 and the flag to False when the
        ' text is not numeric. Calculate then does nothing and leaves the previous result showing.
        blnInputESALn = Double.TryParse(strInputESALn, dblInputESALn)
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
        If blnInputESALn And blnInputn And blnInputx Then
            ' Scales the sample total by the ratio of design period to sample period; for example
            ' ESALn = 200,000 over n = 2 with x = 20 gives 2,000,000. With n = 0 the Double
            ' division gives Infinity, or NaN if x is also 0, rather than throwing.
            dblOutputESALx = dblInputESALn * (dblInputx / dblInputn) 'Calculates the number of ESALs for x years
            'The format function is used to only display 2 digits after the decimal place
            lblOutput.Text = FormatNumber(dblOutputESALx.ToString, 2)
        Else
            lblOutput.Text = ""
        End If
    End Sub
    Private Sub txtbxx_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxx.TextChanged
        'This code converts the value entered to a string and then to a double value
        'It also checks to ensure only numeric values can be entered
        strInputx = txtbxx.Text
        blnInputx = Double.TryParse(strInputx, dblInputx)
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
            'This writes the entire calculation routine to a text file
            objWriter.WriteLine(txtbxTitle.Text)
            ' One value per line, in the order Open reads them back: title, ESALn, n, x, result.
            objWriter.WriteLine(txtbxESALn.Text)
            objWriter.WriteLine(txtbxn.Text)
            objWriter.WriteLine(txtbxx.Text)
            objWriter.WriteLine(lblOutput.Text)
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
                'These lines of code open the calculation routine enabling the data to be viewed
                txtbxTitle.Text = objReader.ReadLine
                ' Assigning Text raises TextChanged, so the parse flags and values match the loaded
                ' file. The lines must be read in the same order Save writes them. A file with fewer
                ' lines makes ReadLine return Nothing, which leaves the box empty.
                txtbxESALn.Text = objReader.ReadLine
                txtbxn.Text = objReader.ReadLine
                txtbxx.Text = objReader.ReadLine
                lblOutput.Text = objReader.ReadLine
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
        ' until all three inputs are entered again.
        Me.txtbxESALn.Text = ""
        Me.txtbxn.Text = ""
        Me.txtbxx.Text = ""
        Me.lblOutput.Text = ""

    End Sub
End Class
