' Computes two results, X and Y, from five numeric inputs: R2, R1, C, K and an angle in degrees.
' Each input box's TextChanged handler keeps a parsed value and a success flag for that box, and
' the Calculate button combines the five cached values and shows both results rounded to two
' places. Menu items save or load the title, a Metric/English choice, the five inputs and the two
' results as nine lines in a fixed order. Other items print the form, close it, open helper forms
' or start the Windows calculator, and Clear empties every box.
Option Explicit On
Option Strict On

Public Class frmSurveyStadIncl
    ''' <summary>
    ''' Each input has three fields: its raw text, whether it parsed, and the parsed value. The
    ''' flags start False, so Calculate blanks the results until all five boxes have held parseable
    ''' text.
    ''' </summary>
    Dim strInputR2 As String, blnInputR2 As Boolean, dblInputR2 As Double
    Dim strInputR1 As String, blnInputR1 As Boolean, dblInputR1 As Double
    Dim strInputC As String, blnInputC As Boolean, dblInputC As Double
    Dim strInputK As String, blnInputK As Boolean, dblInputK As Double
    Dim strInputAngle As String, blnInputAngle As Boolean, dblInputAngle As Double
    Dim dblOutputX As Double, dblOutputY As Double, strMetric As String
    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click


        ' Results change only when all five inputs parse. Otherwise the labels are cleared, also
        ' when they hold values loaded from a file.
        If blnInputR2 And blnInputR1 And blnInputC And blnInputK And blnInputAngle = True Then
            ' 0.01745329252 is π/180, which turns degrees into radians. The formulas are X =
            ' K(R2−R1)cos²θ + C·cosθ and Y = ½K(R2−R1)sin2θ + C·sinθ. For example, K=100, R2−R1=1,
            ' C=0 and θ=10 give X ≈ 100·0.9698 = 96.98 and Y ≈ 50·0.3420 = 17.10.
            dblOutputX = CDbl(dblInputK * (dblInputR2 - dblInputR1) * (Math.Cos(dblInputAngle * 0.01745329252)) ^ 2 + dblInputC * Math.Cos(dblInputAngle * 0.01745329252))
            lblOutputX.Text = FormatNumber(dblOutputX.ToString, 2)
            dblOutputY = CDbl(0.5 * dblInputK * (dblInputR2 - dblInputR1) * Math.Sin(2 * dblInputAngle * 0.01745329252) + dblInputC * Math.Sin(dblInputAngle * 0.01745329252))
            lblOutputY.Text = FormatNumber(dblOutputY.ToString, 2)

        Else
            lblOutputX.Text = ""
            lblOutputY.Text = ""
        End If
    End Sub

    Private Sub txtbxR2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxR2.TextChanged
        strInputR2 = txtbxR2.Text
        ' TryParse follows the current culture. An empty or non-numeric entry sets the flag False
        ' and the value to 0, which blocks Calculate until the text is corrected.
        blnInputR2 = Double.TryParse(strInputR2, dblInputR2)
    End Sub

    Private Sub txtbxR1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxR1.TextChanged
        strInputR1 = txtbxR1.Text
        blnInputR1 = Double.TryParse(strInputR1, dblInputR1)
    End Sub

    Private Sub txtbxC_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxC.TextChanged
        strInputC = txtbxC.Text
        blnInputC = Double.TryParse(strInputC, dblInputC)
    End Sub

    Private Sub txtbxK_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxK.TextChanged
        strInputK = txtbxK.Text
        blnInputK = Double.TryParse(strInputK, dblInputK)
    End Sub

    Private Sub txtbxAngle_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxAngle.TextChanged
        strInputAngle = txtbxAngle.Text
        blnInputAngle = Double.TryParse(strInputAngle, dblInputAngle)
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        ' Only the client area is printed, so the title bar and window frame are left out.
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim myStreamWriter As System.IO.StreamWriter, myDialogResult1 As DialogResult

        ' The order of the lines written here must match the ReadLine order in the load handler.
        ' Passing False to the writer overwrites an existing file.
        myDialogResult1 = dlgSave.ShowDialog
        If myDialogResult1 = DialogResult.OK Then

            myStreamWriter = New System.IO.StreamWriter(dlgSave.FileName, False)
            myStreamWriter.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                myStreamWriter.WriteLine("Metric")
            Else
                myStreamWriter.WriteLine("English")
            End If
            myStreamWriter.WriteLine(txtbxR2.Text)
            myStreamWriter.WriteLine(txtbxR1.Text)
            myStreamWriter.WriteLine(txtbxC.Text)
            myStreamWriter.WriteLine(txtbxK.Text)
            myStreamWriter.WriteLine(txtbxAngle.Text)
            ' Results are saved as the formatted text in the labels. They are empty if Calculate
            ' has not produced values.
            myStreamWriter.WriteLine(lblOutputX.Text)
            myStreamWriter.WriteLine(lblOutputY.Text)
            myStreamWriter.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim myStreamReader As System.IO.StreamReader, myDialogResult1 As DialogResult

        myDialogResult1 = dlgOpen.ShowDialog
        If myDialogResult1 = DialogResult.OK Then

            myStreamReader = New System.IO.StreamReader(dlgOpen.FileName)
            ' The Finally block closes the reader even when a read or assignment throws.
            Try
                txtbxTitle.Text = myStreamReader.ReadLine
                strMetric = myStreamReader.ReadLine
                ' Any second line other than exactly "Metric", including a missing line, unchecks
                ' the box.
                If strMetric = "Metric" Then
                    cbxMetric.Checked = True
                Else
                    cbxMetric.Checked = False
                End If

                ' Setting each Text raises that box's TextChanged handler, which refreshes its
                ' parsed value and flag. Pressing Calculate right after a load therefore uses the
                ' loaded inputs.
                txtbxR2.Text = myStreamReader.ReadLine
                txtbxR1.Text = myStreamReader.ReadLine
                txtbxC.Text = myStreamReader.ReadLine
                txtbxK.Text = myStreamReader.ReadLine
                txtbxAngle.Text = myStreamReader.ReadLine
                ' The loaded results are shown as stored in the file and are not recomputed. A
                ' file whose results disagree with its inputs keeps those results until Calculate
                ' runs.
                lblOutputX.Text = myStreamReader.ReadLine
                lblOutputY.Text = myStreamReader.ReadLine
            Finally
                myStreamReader.Close()
            End Try
        End If

    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        ' Each click creates a new window owned by this form, and this form stays usable while it
        ' is open.
        Dim frmReferences As New frmReferences
        frmReferences.Show(Me)
    End Sub


    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim frmUnitConversion As New frmUnitConversion
        frmUnitConversion.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtbxTitle.Text = ""
        ' Clearing the input boxes fires their TextChanged handlers, which sets every flag False.
        ' Calculate then blanks the results until new values are entered.
        txtbxR2.Text = ""
        txtbxR1.Text = ""
        txtbxC.Text = ""
        txtbxK.Text = ""
        txtbxAngle.Text = ""
        lblOutputX.Text = ""
        lblOutputY.Text = ""
    End Sub

End Class
