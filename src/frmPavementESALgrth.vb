Option Strict On
Option Explicit On

Imports System.IO

''' <summary>
''' Form that totals design-period ESALs from first-year ESALs, a constant growth rate and a period
''' in years.
''' </summary>
Public Class frmPavementESALgrth

    'Declare module level variables.
    Private strInputESALy1 As String
    Private blnInputESALy1 As Boolean
    Private dblInputESALy1 As Double

    Private strInputi As String
    Private blnInputi As Boolean
    Private dblInputi As Double

    Private strInputx As String
    Private blnInputx As Boolean
    Private dblInputx As Double

    Private dblOutputESALx As Double

    ''' <summary>
    ''' Calculates only when all three inputs parsed; otherwise the result is cleared.
    ''' </summary>
    Private Sub btnCalculate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCalculate.Click

        'Check for valid input; make sure it has been entered.

        If blnInputESALy1 And blnInputi And blnInputx Then

            ' The rate is typed in percent, as its label asks, so 5 means 0.05: 1000 ESALs, i = 5,
            ' x = 2 gives 1000 × 2.05 = 2,050.00. A zero rate means no growth, so the total is the
            ' first-year ESALs times the years.
            If dblInputi = 0 Then
                dblOutputESALx = dblInputESALy1 * dblInputx
            Else
                dblOutputESALx = dblInputESALy1 * (((1 + dblInputi / 100) ^ dblInputx - 1) / (dblInputi / 100))
            End If

            lblOutput.Text = FormatNumber(dblOutputESALx.ToString, 2)

        Else
            lblOutput.Text = ""
        End If

    End Sub

    Private Sub txtbxx_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxx.TextChanged

        strInputx = CStr(txtbxx.Text)

        ' TryParse uses the current culture and sets the value to 0 when it fails. TextChanged
        ' also fires when Open or Clear sets the text, so the flags follow those too.
        blnInputx = Double.TryParse(strInputx, dblInputx)

    End Sub

    Private Sub txtbxESALy1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxESALy1.TextChanged

        strInputESALy1 = CStr(txtbxESALy1.Text)

        blnInputESALy1 = Double.TryParse(strInputESALy1, dblInputESALy1)

    End Sub

    Private Sub txtbxi_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbxi.TextChanged

        strInputi = CStr(txtbxi.Text)

        blnInputi = Double.TryParse(strInputi, dblInputi)

    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click

        Me.Close()

    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click

        'Print form.

        PrintForm1.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)

    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click

        'Save value.

        Dim newStreamWriter As System.IO.StreamWriter
        Dim dialogresult As DialogResult

        dialogresult = dlgSave.ShowDialog

        If dialogresult = Windows.Forms.DialogResult.OK Then

            ' False overwrites any existing file.
            newStreamWriter = New StreamWriter(dlgSave.FileName, False)

            'Write values.

            newStreamWriter.WriteLine(txtbxTitle.Text)
            ' The line order must match the order read back in Open.
            newStreamWriter.WriteLine(txtbxESALy1.Text)
            newStreamWriter.WriteLine(txtbxx.Text)
            newStreamWriter.WriteLine(txtbxi.Text)
            newStreamWriter.WriteLine(lblOutput.Text)

            newStreamWriter.Close()

        End If

    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click

        'Declare variables.

        Dim newStreamReader As StreamReader
        Dim dialogresult As DialogResult

        'Call the dialog box control here.  Otherwise it will not work.

        dialogresult = dlgOpen.ShowDialog

        If dialogresult = Windows.Forms.DialogResult.OK Then

            ' ReadLine returns Nothing past the end of a short file, which leaves that box empty.
            newStreamReader = New StreamReader(dlgOpen.FileName)
            Try

                'Read values.

                txtbxTitle.Text = (newStreamReader.ReadLine)
                txtbxESALy1.Text = (newStreamReader.ReadLine)
                txtbxx.Text = (newStreamReader.ReadLine)
                txtbxi.Text = (newStreamReader.ReadLine)
                ' The result is shown as saved, not recalculated.
                lblOutput.Text = (newStreamReader.ReadLine)

            Finally
                newStreamReader.Close()
            End Try

        End If

    End Sub

    Private Sub RefereToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RefereToolStripMenuItem.Click

        Dim frmReference As New frmReferences

        frmReference.Show(Me)

    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click

        Dim frmUnitConvert As New frmUnitConversion

        frmUnitConvert.Show(Me)

    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click

        'Call the calculator from the Windows location.

        Process.Start("C:\Windows\System32\Calc.exe")

    End Sub

    Private Sub AASHTOGuideToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AASHTOGuideToolStripMenuItem.Click

        'Load AASHTO Pavement Design.pdf file from the default location.

        Process.Start("C:\Program Files\CE Calc\Pavement\References\AASHTO Pavement Design.pdf")

    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click

        'Clear text boxes.

        txtbxTitle.Text = ""
        ' Clearing resets the flags, so Calculate shows no result until all inputs are entered again.
        txtbxESALy1.Text = ""
        txtbxx.Text = ""
        txtbxi.Text = ""
        lblOutput.Text = ""

    End Sub
End Class
