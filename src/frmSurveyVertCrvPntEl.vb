' Computes the elevation at a point on a vertical curve as a quadratic in X: (R/2)·X² + G1·X + the
' BVC elevation. Each input textbox re-parses its text into cached fields whenever it changes, and
' the Calculate button reads only those cached values and their success flags. A title, a
' Metric/English flag, the four raw inputs and the shown result can be saved to a seven-line text
' file and loaded back in the same order.
Imports System.IO


Public Class frmSurveyVertCrvPntEl
    ''' <summary>
    ''' Each input has a raw string, a parse-success flag and a parsed value, all kept current by
    ''' that textbox's TextChanged handler.
    ''' </summary>
    Dim strInputR As String
    Dim blnInputR As Boolean
    Dim dblInputR As Double
    Dim strInputX As String
    Dim blnInputX As Boolean
    Dim dblInputX As Double
    Dim strInputG1 As String
    Dim blnInputG1 As Boolean
    Dim dblInputG1 As Double
    Dim strInputElBVC As String
    Dim blnInputElBVC As Boolean
    Dim dblInputElBVC As Double
    Dim dblOutput As Double

    Dim strMetric As String


    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click


        ' All four flags must be set; otherwise nothing is computed and the result is
        ' cleared.
        If blnInputR = True And blnInputX = True And blnInputG1 = True And blnInputElBVC = True Then

            ' Exponentiation binds tighter than multiplication, so this is (R/2)·(X²); e.g. R=0.4,
            ' X=2, G1=1.5, BVC=100 gives 0.2·4 + 3 + 100 = 103.8.
            dblOutput = (dblInputR / 2) * dblInputX ^ 2 + dblInputG1 * dblInputX + dblInputElBVC

            ' FormatNumber turns the string back into a number and shows it with two decimals, so
            ' 103.8 is displayed as "103.80".
            lblOutput.Text = FormatNumber(dblOutput.ToString, 2)
        Else
            lblOutput.Text = ""
        End If

    End Sub

    Private Sub txtbxR_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxR.TextChanged

        strInputR = txtbxR.Text
        ' TryParse fails on empty or non-numeric text, which leaves the flag False and the value
        ' 0, so Calculate then blanks the result.
        blnInputR = Double.TryParse(strInputR, dblInputR)

        If blnInputR AndAlso dblInputR <= 0 Then
            blnInputR = True
        End If
    End Sub

    Private Sub txtbxX_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxX.TextChanged

        strInputX = txtbxX.Text
        blnInputX = Double.TryParse(strInputX, dblInputX)

    End Sub

    Private Sub txtbxG1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxG1.TextChanged

        strInputG1 = txtbxG1.Text
        blnInputG1 = Double.TryParse(strInputG1, dblInputG1)

        If blnInputG1 AndAlso dblInputG1 <= 0 Then
            blnInputG1 = True
        End If

    End Sub

    Private Sub txtbxBVC_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxBVC.TextChanged

        strInputElBVC = txtbxBVC.Text
        blnInputElBVC = Double.TryParse(strInputElBVC, dblInputElBVC)

    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click

        Me.Close()

    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click

        ' Prints only the form's client area, without its title bar or borders.
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)

    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click

        Dim objWriter As StreamWriter

        Dim strResult As DialogResult = dlgSave.ShowDialog()

        If strResult = Windows.Forms.DialogResult.OK Then

            ' Passing False overwrites any existing file rather than appending to it.
            objWriter = New StreamWriter(dlgSave.FileName, False)

            ' The loader reads these lines back positionally, so this write order must stay in
            ' step with it.
            objWriter.WriteLine(txtbxTitle.Text)

            If cbxMetric.Checked = True Then
                objWriter.WriteLine("Metric")
            Else
                objWriter.WriteLine("English")
            End If

            objWriter.WriteLine(txtbxR.Text)
            objWriter.WriteLine(txtbxX.Text)
            objWriter.WriteLine(txtbxG1.Text)
            objWriter.WriteLine(txtbxBVC.Text)

            objWriter.WriteLine(lblOutput.Text)

            objWriter.Close()

        End If

    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click

        Dim objReader As StreamReader

        If dlgOpen.ShowDialog = Windows.Forms.DialogResult.OK Then

            objReader = New StreamReader(dlgOpen.FileName)
            Try
                txtbxTitle.Text = objReader.ReadLine

                strMetric = objReader.ReadLine
                ' Any second line other than exactly "Metric" leaves the checkbox cleared.
                If strMetric = "Metric" Then
                    cbxMetric.Checked = True
                Else
                    cbxMetric.Checked = False
                End If

                ' Setting each Text raises its TextChanged handler, so the cached values and flags
                ' are re-parsed; the result label comes from the file rather than being
                ' recalculated.
                txtbxR.Text = objReader.ReadLine
                txtbxX.Text = objReader.ReadLine
                txtbxG1.Text = objReader.ReadLine
                txtbxBVC.Text = objReader.ReadLine

                lblOutput.Text = objReader.ReadLine

            Finally
                objReader.Close()
            End Try

        End If

    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim frmRef As New frmReferences
        ' Passing Me makes this form the owner of the reference window.
        frmRef.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim frmConv As New frmUnitConversion
        frmConv.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtbxTitle.Text = ""
        ' Emptying each box raises its TextChanged handler, which resets that input's flag to
        ' False.
        txtbxR.Text = ""
        txtbxX.Text = ""
        txtbxG1.Text = ""
        txtbxBVC.Text = ""
        lblOutput.Text = ""

    End Sub

  
End Class
