Public Class frmFloorsEdgeWallLd
    'Declare variables used in module
    Dim strInputfc As String
    Dim blnInputfc As Boolean
    Dim dblInputfc As Double
    Dim strInputk As String
    Dim blnInputk As Boolean
    Dim dblInputk As Double
    Dim strInputte As String
    Dim blnInputte As Boolean
    Dim dblInputte As Double
    Dim dblOutputP As Double

    Dim strMetric As String

    ''' <summary>
    ''' When any input fails to parse, nothing is calculated and the output is cleared.
    ''' </summary>
    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        'Check input andd proceed if valid input
        If blnInputfc = True And blnInputk = True And blnInputte = True Then
            'Work on copies so the entered values are not converted more than once
            Dim dblfc As Double = dblInputfc
            Dim dblk As Double = dblInputk
            Dim dblte As Double = dblInputte
            'Converts to English units if Metric checkbox is checked
            If cbxMetric.Checked = True Then
                'Convert from metric to English units
                'Convert from kPa to psi
                dblfc = dblfc * 0.1450377
                'Convert from MPa/m to pci
                dblk = dblk * 3.7037
                'Convert from millimeters to inches
                dblte = dblte * 0.03937007874
            End If
            'Calculate the maximum allowable wall load at the free edge
            dblOutputP = 9.93 * dblfc ^ 0.5 * dblte ^ 2 * (dblk / (19000 * dblfc ^ 0.5 * dblte ^ 3)) ^ 0.25
            'Converts from English to Metric units if Metric checkbox is checked
            If cbxMetric.Checked = True Then
                ' A result in plf is multiplied by 14.59390289 to give N/m, so metric output is in
                ' N/m.
                dblOutputP = dblOutputP * 14.59390289
            End If
            'Output value in numerical format
            lblOutput.Text = FormatNumber(dblOutputP.ToString, 3)
        Else
            lblOutput.Text = ""
        End If
    End Sub

    Private Sub txtbxk_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxk.TextChanged
        'Read modulus of subgrade reaction input and set associated boolean variable to indicate whether valid input value has been entered
        strInputk = txtbxk.Text
        ' This runs on every edit. If parsing fails, the flag is False and the stored value is 0.
        blnInputk = Double.TryParse(strInputk, dblInputk)
    End Sub

    Private Sub txtbxfc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxfc.TextChanged
        'Read the concrete compressive strength input and set associated boolean variable to indicate whether valid input value has been entered
        strInputfc = txtbxfc.Text
        blnInputfc = Double.TryParse(strInputfc, dblInputfc)
    End Sub

    Private Sub txtbxte_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxte.TextChanged
        'Read the slab thickness input and set associated boolean variable to indicate whether valid input value has been entered
        strInputte = txtbxte.Text
        blnInputte = Double.TryParse(strInputte, dblInputte)
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        'Close the form
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        'Send the client area of the form to the printer
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        'Save Input and Output Values to an external file

        'Show the save dialog box
        Dim dresult As System.Windows.Forms.DialogResult
        Dim objWriter As IO.StreamWriter

        'Get the output file name from the user
        dresult = dlgSave.ShowDialog()

        If dresult = Windows.Forms.DialogResult.OK Then
            ' Save and Open share one six-line layout: title, unit system, fc, k, te, output.
            ' Change both together.
            objWriter = New IO.StreamWriter(dlgSave.FileName, False)
            'Write input and output values to save file
            objWriter.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                objWriter.WriteLine("Metric")
            Else
                objWriter.WriteLine("English")
            End If
            objWriter.WriteLine(txtbxfc.Text)
            objWriter.WriteLine(txtbxk.Text)
            objWriter.WriteLine(txtbxte.Text)
            objWriter.WriteLine(lblOutput.Text)

            'Clean up resources
            objWriter.Close()

        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        'Read input and output values from a previous save file
        Dim dresult As System.Windows.Forms.DialogResult
        Dim objReader As IO.StreamReader

        'Get the file name from the user
        dresult = dlgOpen.ShowDialog()

        If dresult = Windows.Forms.DialogResult.OK Then
            'Read input and output values from save file 
            objReader = New IO.StreamReader(dlgOpen.FileName)
            Try
                txtbxTitle.Text = objReader.ReadLine
                ' Any line other than "Metric", including a missing line, loads as English units.
                strMetric = objReader.ReadLine()
                If strMetric = "Metric" Then
                    cbxMetric.Checked = True
                Else
                    cbxMetric.Checked = False
                End If
                ' Setting these texts fires the TextChanged handlers, which re-parse the values and
                ' update the valid-input flags.
                txtbxfc.Text = objReader.ReadLine
                txtbxk.Text = objReader.ReadLine
                txtbxte.Text = objReader.ReadLine
                ' The saved output is shown as it was stored and is not recalculated, so it may not
                ' match the inputs until Calculate is pressed.
                lblOutput.Text = objReader.ReadLine

            Finally
                'Clean up resources
                objReader.Close()
            End Try

        End If

    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        'Create new instance of form
        Dim frmNewFormInstance As New frmReferences

        'Display References form
        frmNewFormInstance.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        'Create new instance of form
        Dim frmNewFormInstance As New frmUnitConversion

        'Display Unit Conversion form
        frmNewFormInstance.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        'Display Windows Calculator
        Dim myOtherProcess As Process = Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        'Clear the input and output values
        txtbxTitle.Text = ""
        txtbxfc.Text = ""
        txtbxk.Text = ""
        txtbxte.Text = ""
        ' Emptying the inputs sets all three flags to False. The metric checkbox is left as it is.
        lblOutput.Text = ""

    End Sub

End Class
