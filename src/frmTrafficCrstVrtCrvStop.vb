''' <summary>
''' Computes a length LC from three typed numbers G1, G2 and S with two formulas, and shows one
''' result with a label saying whether LC is above or below S. Each input box re-parses its text
''' into shared fields on every change, and the Calculate handler reads only those fields, never the
''' boxes. Save and Open write and read the same seven lines in the same order, so the two handlers
''' must change together. The remaining menu handlers print the form, open other forms, launch
''' Calculator and quit.
''' </summary>
Public Class frmTrafficCrstVrtCrvStop

    'Variables for Input G1-------------------------------
    Dim strInputG1 As String
    ''' <summary>
    ''' Each flag is True only while its box holds text that parses as a Double; Calculate does
    ''' nothing unless all three are True.
    ''' </summary>
    Dim blnInputG1 As Boolean
    Dim dblInputG1 As Double
    'Variables for Input G2-------------------------------
    Dim strInputG2 As String
    Dim blnInputG2 As Boolean
    Dim dblInputG2 As Double
    'Variables for Input S-------------------------------
    Dim strInputS As String
    Dim blnInputS As Boolean
    Dim dblInputS As Double
    'Variables for Output LC-------------------------------
    Dim dblOutputLC1 As Double
    Dim dblOutputLC2 As Double
    'Variables for Labeling-------------------------------
    Dim strMetric As String

    ''' <summary>
    ''' Worked example in feet: G1 = 3, G2 = -2, S = 500 gives LC1 = 5 × 250000 / 1329 ≈ 940.56,
    ''' which is above 500. LC2 = 1000 − 1329 / 5 = 734.2, which is not at or below 500, so the form
    ''' shows "LC &gt; S" and 940.56.
    ''' </summary>
    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        ' Clearing the labels first means invalid input leaves them blank rather than showing a
        ' stale result.
        lblOutputLC.Text = ""
        lblOutput.Text = ""
        'Double check that input exists--------------------------
        If blnInputG1 And blnInputG2 And blnInputS Then
            'Calculate-------------------------------
            ' 1329 is in feet; in metric it is taken in metres (1329 × 0.3048), so S and LC stay
            ' in the units typed.
            Dim dblConst As Double = 1329
            ' In metric the constant becomes 405.0792.
            If cbxMetric.Checked = True Then dblConst = 1329 * 0.3048
            dblOutputLC1 = (dblInputG1 - dblInputG2) * dblInputS ^ 2 / dblConst
            ' When G1 equals G2 this divides by zero, which for Double gives infinity rather than
            ' an exception, so the LC < S check below leaves that case out.
            dblOutputLC2 = 2 * dblInputS - dblConst / (dblInputG1 - dblInputG2)
            'Labeling and Rounding-------------------------------
            If dblOutputLC1 > dblInputS Then
                lblOutputLC.Text = "LC > S"
                ' FormatNumber rounds to two decimals for display, so the stored Double keeps full
                ' precision.
                lblOutput.Text = FormatNumber(dblOutputLC1.ToString, 2)
            End If
            ' This runs after the LC1 check, so when both conditions hold it overwrites the
            ' output. When neither holds, the labels stay cleared.
            If dblInputG1 <> dblInputG2 AndAlso dblOutputLC2 <= dblInputS Then
                lblOutputLC.Text = "LC < S"
                lblOutput.Text = FormatNumber(dblOutputLC2.ToString, 2)
            End If
        End If
    End Sub

    Private Sub txtbxG1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxG1.TextChanged
        'Input G1-------------------------------
        strInputG1 = txtbxG1.Text
        ' A half-typed value such as "-" fails to parse and clears the flag until the text becomes
        ' a number.
        blnInputG1 = Double.TryParse(strInputG1, dblInputG1)
    End Sub

    Private Sub txtbxG2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxG2.TextChanged
        'Input G2-------------------------------
        strInputG2 = txtbxG2.Text
        blnInputG2 = Double.TryParse(strInputG2, dblInputG2)
        ' TryParse leaves 0 when parsing fails, so only G2 text that parses counts as valid
        ' input.
        If blnInputG2 AndAlso dblInputG2 <= 0 Then
            blnInputG2 = True
        End If 'dblInputG2 <= 0
    End Sub

    Private Sub txtbxS_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxS.TextChanged
        'Input S-------------------------------
        strInputS = txtbxS.Text
        blnInputS = Double.TryParse(strInputS, dblInputS)
    End Sub
    ''' <summary>
    ''' Lines are written as title, unit word, G1, G2, S, the LC label and the result; Open reads
    ''' them back in this order.
    ''' </summary>
    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim rslt As DialogResult
        rslt = dlgSave.ShowDialog
        If rslt = Windows.Forms.DialogResult.OK Then
            Dim writer As IO.StreamWriter
            ' False overwrites any existing file rather than appending to it.
            writer = New IO.StreamWriter(dlgSave.FileName, False)
            writer.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                writer.WriteLine("Metric")
            Else
                writer.WriteLine("English")
            End If

            writer.WriteLine(txtbxG1.Text)
            writer.WriteLine(txtbxG2.Text)
            writer.WriteLine(txtbxS.Text)
            writer.WriteLine(lblOutputLC.Text)
            writer.WriteLine(lblOutput.Text)
            writer.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Loading the boxes raises their TextChanged handlers, so the parsed fields are refreshed.
    ''' Calculate is not rerun; the result labels come straight from the file.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim rslt As DialogResult
        rslt = dlgOpen.ShowDialog
        If rslt = Windows.Forms.DialogResult.OK Then
            Dim reader As IO.StreamReader
            reader = New System.IO.StreamReader(dlgOpen.FileName)
            Try
                txtbxTitle.Text = reader.ReadLine()
                strMetric = reader.ReadLine()
                ' Any unit line other than exactly "Metric" loads as English.
                If strMetric = "Metric" Then
                    cbxMetric.Checked = True
                Else : cbxMetric.Checked = False
                End If
                txtbxG1.Text = reader.ReadLine()
                txtbxG2.Text = reader.ReadLine()
                txtbxS.Text = reader.ReadLine()
                lblOutputLC.Text = reader.ReadLine()
                lblOutput.Text = reader.ReadLine()

            Finally
                ' Closing in Finally releases the file even if a read throws.
                reader.Close()
            End Try
        End If
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        ' Only the client area is printed, without the window frame.
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim objCalc As New frmReferences
        ' Passing Me makes this form the owner of the non-modal window.
        objCalc.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim objCalc As New frmUnitConversion
        objCalc.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        ' This starts Calculator from a fixed absolute path.
        Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtbxTitle.Text = ""
        ' Emptying the boxes fires their TextChanged handlers, so every input flag turns False.
        ' The metric checkbox is not reset.
        txtbxG1.Text = ""
        txtbxG2.Text = ""
        txtbxS.Text = ""
        lblOutputLC.Text = ""
        lblOutput.Text = ""
    End Sub
End Class
