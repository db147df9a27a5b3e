''' <summary>
''' Computes a four-layer weighted sum, in which each layer's thickness is multiplied by its
''' coefficient, and shows it rounded to two decimals. Each input box's TextChanged handler parses
''' its text into a value field and a success flag. The Calculate button reads only those fields,
''' never the boxes themselves. Save and Open write and read the same eleven-line text layout, and
''' because Open assigns the boxes' Text, their handlers re-run and refresh the fields. The menu
''' items close or print the form, open helper forms, or start external programs.
''' </summary>
Public Class frmPavementSN

    ''' <summary>
    ''' Each input box owns three fields: its raw text, whether that text parsed as a Double, and
    ''' the parsed value. All three are written only by that box's TextChanged handler.
    ''' </summary>
    Private strInputta As String
    Private blnInputta As Boolean
    Private dblInputta As Double

    Private strInputa1 As String
    Private blnInputa1 As Boolean
    Private dblInputa1 As Double

    Private strInputtb As String
    Private blnInputtb As Boolean
    Private dblInputtb As Double

    Private strInputa2 As String
    Private blnInputa2 As Boolean
    Private dblInputa2 As Double

    Private strInputtsb As String
    Private blnInputtsb As Boolean
    Private dblInputtsb As Double

    Private strInputa3 As String
    Private blnInputa3 As Boolean
    Private dblInputa3 As Double

    ''' <summary>
    ''' The fourth layer's flags start True, so a calculation can run before its two boxes are ever
    ''' touched, with both of its values at zero.
    ''' </summary>
    Private strInputtad As String
    Private blnInputtad As Boolean = True
    Private dblInputtad As Double

    Private strInputa4 As String
    Private blnInputa4 As Boolean = True
    Private dblInputa4 As Double


    ''' <summary>
    ''' Set by each successful calculation, but Save writes the label text rather than this field.
    ''' </summary>
    Private dblOutputSN As Double
    ''' <summary>
    ''' Holds the second line of an opened file; only the exact text "Metric" checks the metric box,
    ''' and anything else, including a missing line, unchecks it.
    ''' </summary>
    Private strMetric As String


    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click

        ' All eight flags must be True, or nothing is calculated and the label is cleared. The
        ' flags of the first three layers start False, so those six boxes must be set first.
        If blnInputta = True And blnInputtb = True And blnInputtsb = True And blnInputtad = True And _
            blnInputa1 = True And blnInputa2 = True And blnInputa3 = True And blnInputa4 = True Then
            Dim dblta As Double = dblInputta
            Dim dbltb As Double = dblInputtb
            Dim dbltsb As Double = dblInputtsb
            Dim dbltad As Double = dblInputtad
            ' In metric mode the thicknesses are taken as millimetres and converted to inches at
            ' 25.4 mm per inch, while the coefficients stay as entered; for example, 100 mm
            ' becomes about 3.937 in.
            If cbxMetric.Checked = True Then
                dblta /= 25.4
                dbltb /= 25.4
                dbltsb /= 25.4
                dbltad /= 25.4
            End If

            ' Example: thicknesses 4, 6, 8 and 0 with coefficients 0.44, 0.14, 0.11 and 0 give
            ' 1.76 + 0.84 + 0.88 + 0 = 3.48.
            dblOutputSN = (dblta * dblInputa1) + (dbltb * dblInputa2) + (dbltsb * dblInputa3) + (dbltad * dblInputa4)

            ' FormatNumber rounds the result to two decimal places for display.
            lblOutput.Text = FormatNumber(dblOutputSN.ToString, 2)

        Else
            lblOutput.Text = ""
        End If

    End Sub

    Private Sub txtbxta_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxta.TextChanged

        strInputta = txtbxta.Text
        ' TryParse sets the value to zero and returns False when the text does not parse, so an
        ' empty or non-numeric box in any of the first three layers blocks the calculation.
        blnInputta = Double.TryParse(strInputta, dblInputta)

    End Sub

    Private Sub txtbxa1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxa1.TextChanged

        strInputa1 = txtbxa1.Text
        blnInputa1 = Double.TryParse(strInputa1, dblInputa1)

    End Sub

    Private Sub txtbxtb_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxtb.TextChanged

        strInputtb = txtbxtb.Text
        blnInputtb = Double.TryParse(strInputtb, dblInputtb)

    End Sub

    Private Sub txtbxa2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxa2.TextChanged

        strInputa2 = txtbxa2.Text
        blnInputa2 = Double.TryParse(strInputa2, dblInputa2)

    End Sub

    Private Sub txtbxts_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxts.TextChanged

        strInputtsb = txtbxts.Text
        blnInputtsb = Double.TryParse(strInputtsb, dblInputtsb)

    End Sub

    Private Sub txtbxa3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxa3.TextChanged

        strInputa3 = txtbxa3.Text
        blnInputa3 = Double.TryParse(strInputa3, dblInputa3)

    End Sub

    Private Sub txtbxtad_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxtad.TextChanged

        strInputtad = txtbxtad.Text
        blnInputtad = Double.TryParse(strInputtad, dblInputtad)
        ' TryParse leaves the value at zero on failure, so this test makes blank or non-numeric
        ' text count as a valid zero thickness, which makes the fourth layer optional.
        If dblInputtad = 0 Then blnInputtad = True

    End Sub

    Private Sub txtbxa4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxa4.TextChanged

        strInputa4 = txtbxa4.Text
        blnInputa4 = Double.TryParse(strInputa4, dblInputa4)
        ' As with the fourth thickness, text that fails to parse becomes an accepted zero
        ' coefficient.
        If dblInputa4 = 0 Then blnInputa4 = True

    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click

        Me.Close()

    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click

        ' FullWindow prints the whole form window, including its frame, not just the client area.
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.FullWindow)

    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click

        Dim dlgResultSave As DialogResult

        dlgResultSave = dlgSave.ShowDialog

        If dlgResultSave = Windows.Forms.DialogResult.OK Then

            ' Passing False overwrites any existing file instead of appending to it.
            Dim strmwrtrSave As New System.IO.StreamWriter(dlgSave.FileName, False)

            ' The order of these lines is the file format: title, unit word, the four thickness
            ' and coefficient pairs in layer order, then the shown result. Open reads them back in
            ' exactly this order.
            strmwrtrSave.WriteLine(txtbxTitle.Text)
            If cbxMetric.Checked = True Then
                strmwrtrSave.WriteLine("Metric")
            Else
                strmwrtrSave.WriteLine("English")
            End If
            strmwrtrSave.WriteLine(txtbxta.Text)
            strmwrtrSave.WriteLine(txtbxa1.Text)
            strmwrtrSave.WriteLine(txtbxtb.Text)
            strmwrtrSave.WriteLine(txtbxa2.Text)
            strmwrtrSave.WriteLine(txtbxts.Text)
            strmwrtrSave.WriteLine(txtbxa3.Text)
            strmwrtrSave.WriteLine(txtbxtad.Text)
            strmwrtrSave.WriteLine(txtbxa4.Text)
            strmwrtrSave.WriteLine(lblOutput.Text)

            strmwrtrSave.Close()

        End If

    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click

        Dim dlgResultOpen As DialogResult

        dlgResultOpen = dlgOpen.ShowDialog

        If dlgResultOpen = Windows.Forms.DialogResult.OK Then

            Dim strmrdrOpen As New System.IO.StreamReader(dlgOpen.FileName)
            Try

                ' Each assignment to a box fires its TextChanged handler, so the parse fields are
                ' refreshed as the file is read. A missing line reads as Nothing, which leaves the
                ' box empty.
                txtbxTitle.Text = strmrdrOpen.ReadLine
                strMetric = strmrdrOpen.ReadLine
                If strMetric = "Metric" Then
                    cbxMetric.Checked = True
                Else
                    cbxMetric.Checked = False
                End If
                txtbxta.Text = strmrdrOpen.ReadLine
                txtbxa1.Text = strmrdrOpen.ReadLine
                txtbxtb.Text = strmrdrOpen.ReadLine
                txtbxa2.Text = strmrdrOpen.ReadLine
                txtbxts.Text = strmrdrOpen.ReadLine
                txtbxa3.Text = strmrdrOpen.ReadLine
                txtbxtad.Text = strmrdrOpen.ReadLine
                txtbxa4.Text = strmrdrOpen.ReadLine
                ' The stored result is shown as saved, not recomputed; pressing Calculate
                ' recomputes it from the loaded inputs and the current unit setting.
                lblOutput.Text = strmrdrOpen.ReadLine

            Finally
                ' Finally closes the reader even if filling a control throws partway through the
                ' file.
                strmrdrOpen.Close()
            End Try

        End If

    End Sub

    Private Sub ReferencesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferencesToolStripMenuItem.Click

        Dim RefFrm As frmReferences

        RefFrm = New frmReferences

        ' Show(Me) makes this form the owner, so the new window stays in front of it and closes
        ' with it. Each click opens another instance.
        RefFrm.Show(Me)

    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click

        Dim UnitConversionFrm As frmUnitConversion

        UnitConversionFrm = New frmUnitConversion

        UnitConversionFrm.Show(Me)

    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click

        ' Process.Start throws if nothing exists at this fixed path.
        Process.Start("C:\Windows\System32\Calc.exe")

    End Sub

    Private Sub AASHTOGuideToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AASHTOGuideToolStripMenuItem.Click

        ' The document opens in whatever program the shell associates with its file type.
        Process.Start("C:\Program Files\CE Calc\Pavement\References\AASHTO Pavement Design.pdf")

    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click

        ' Clearing each box fires its handler, so the first three layers' flags drop to False,
        ' while the fourth layer's flags become True with zero values. The metric box keeps its
        ' state.
        txtbxTitle.Text = ""
        txtbxta.Text = ""
        txtbxa1.Text = ""
        txtbxtb.Text = ""
        txtbxa2.Text = ""
        txtbxts.Text = ""
        txtbxa3.Text = ""
        txtbxtad.Text = ""
        txtbxa4.Text = ""
        lblOutput.Text = ""

    End Sub

End Class
