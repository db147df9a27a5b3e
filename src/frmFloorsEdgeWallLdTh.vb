''' <summary>
''' A form that computes one value, shown in lblOutput, from three numeric inputs using a
''' closed-form formula, with optional metric units. Each input text box parses itself on every
''' change into a cached Double plus a success flag, and the Calculate handler uses only those
''' cached values. Save and Open write and read a fixed six-line text file in this order: title,
''' unit word, the three inputs, then the output text. Loading sets the text boxes, which fires
''' their change handlers, so the cached values are current without retyping.
''' </summary>
Public Class frmFloorsEdgeWallLdTh
    Private strInputfc As String
    Private blnInputfc As Boolean
    Private dblInputfc As Double
    Private strInputk As String
    Private blnInputk As Boolean
    Private dblInputk As Double
    Private strInputP As String
    Private blnInputP As Boolean
    Private dblInputP As Double
    Private dblOutputte As Double
    Private strMetric As String

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        ' If any input fails to parse, nothing is calculated and the output is cleared.
        If blnInputfc And blnInputk And blnInputP Then
            Dim dblfc As Double = dblInputfc
            Dim dblk As Double = dblInputk
            Dim dblP As Double = dblInputP
            ' The unit box is read at click time, not at parse time, so toggling it and clicking
            ' Calculate again reinterprets the same typed numbers.
            If cbxMetric.Checked = True Then
                dblfc = dblfc * 0.1450377
                dblk = dblk * 3.7037
                dblP = dblP / 14.59390289
            End If
            ' The formula is evaluated in English units. For example, fc=4000, k=100 and P=10000
            ' give P/(9.93·√fc) ≈ 15.92; raising that to the fourth power, multiplying by
            ' 19000·√fc and dividing by k gives about 7.72e8, whose fifth root is about 59.9.
            dblOutputte = (19000 * (dblfc ^ 0.5) * ((dblP / (9.93 * (dblfc ^ 0.5))) ^ 4) / dblk) ^ 0.2
            If cbxMetric.Checked = True Then
                ' Converts the inches result to millimetres.
                dblOutputte = dblOutputte * 25.4
            End If
            lblOutput.Text = FormatNumber(dblOutputte.ToString, 2)
        Else
            lblOutput.Text = ""
        End If
    End Sub

    Private Sub txtbxk_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxk.TextChanged
        Me.strInputk = txtbxk.Text
        ' On a failed parse, TryParse sets the value to 0 and the flag to False, which blocks
        ' Calculate. Parsing follows the current culture's number format.
        blnInputk = Double.TryParse(strInputk, dblInputk)
    End Sub

    Private Sub txtbxfc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxfc.TextChanged
        Me.strInputfc = txtbxfc.Text
        blnInputfc = Double.TryParse(strInputfc, dblInputfc)
    End Sub

    Private Sub txtbxP_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxP.TextChanged
        Me.strInputP = txtbxP.Text
        blnInputP = Double.TryParse(strInputP, dblInputP)
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub


    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        PrintForm1.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim strmWriter As IO.StreamWriter
        If dlgSave.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Passing False overwrites any existing file instead of appending.
            strmWriter = New IO.StreamWriter(dlgSave.FileName, False)
            strmWriter.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                strmWriter.WriteLine("Metric")
            Else
                strmWriter.WriteLine("English")
            End If
            strmWriter.WriteLine(txtbxfc.Text)
            strmWriter.WriteLine(txtbxk.Text)
            strmWriter.WriteLine(txtbxP.Text)
            ' The output is saved as displayed, so it may be stale if inputs changed after the
            ' last calculation.
            strmWriter.WriteLine(lblOutput.Text)
            strmWriter.Close()
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim strmReader As IO.StreamReader
        If dlgOpen.ShowDialog() = Windows.Forms.DialogResult.OK Then
            strmReader = New IO.StreamReader(dlgOpen.FileName)
            Try
                txtbxTitle.Text = strmReader.ReadLine
                strMetric = strmReader.ReadLine
                ' Any line other than exactly "Metric", including Nothing at end of file, selects
                ' English.
                If strMetric = "Metric" Then
                    cbxMetric.Checked = True
                Else
                    cbxMetric.Checked = False
                End If
                txtbxfc.Text = strmReader.ReadLine
                txtbxk.Text = strmReader.ReadLine
                txtbxP.Text = strmReader.ReadLine
                ' The stored output is shown as is, not recomputed from the loaded inputs.
                lblOutput.Text = strmReader.ReadLine
            Finally
                strmReader.Close()
            End Try
        End If
    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim frmNewForm As New frmReferences
        frmNewForm.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim frmNewForm As New frmUnitConversion
        frmNewForm.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtbxTitle.Text = ""
        ' Clearing fires each TextChanged handler, and an empty string fails to parse, so
        ' Calculate will then clear the output.
        txtbxfc.Text = ""
        txtbxk.Text = ""
        txtbxP.Text = ""
        lblOutput.Text = ""
    End Sub
End Class
