''' <summary>
''' Works out a reinforcement percentage from a thickness h typed into a text box, for one of two
''' options picked with radio buttons, and lets the user save, reopen, print or clear the form. Each
''' edit of the h box parses the text into shared fields, and the Calculate handler reads those
''' fields. When the metric box is checked, Calculate converts h from millimetres to inches. Save
''' writes five lines in the same order that Open reads them back: title, unit word, option word, h
''' text and result text.
''' </summary>
Public Class frmFloorsReinfTh
    ''' <summary>
    ''' txtbxh_TextChanged refreshes these three on every edit, and btnCalculate_Click uses
    ''' dblInputh only while blnInputh is True.
    ''' </summary>
    Dim strInputh As String
    Dim blnInputh As Boolean
    Dim dblInputh As Double

    Dim dblOutputS As Double

    ''' <summary>
    ''' Only the Open handler sets this, to the second line of the file.
    ''' </summary>
    Dim strMetric As String

#Region "Main Menu Strip"

#Region "File"
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()

    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click

        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeFullWindow)

    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        ' Display the dialogue box
        Dim dlgResults As DialogResult
        dlgResults = dlgSave.ShowDialog()

        Dim sw As IO.StreamWriter

        If dlgResults = Windows.Forms.DialogResult.OK Then
            ' False overwrites any existing file rather than appending to it.
            sw = New IO.StreamWriter(dlgSave.FileName, False)

            'Write variables to the file
            sw.WriteLine(txtbxTitle.Text)

            If cbxMetric.Checked = True Then
                sw.WriteLine("Metric")

            Else
                sw.WriteLine("English")
            End If

            If btnOne.Checked = True Then
                sw.WriteLine("One")
            ElseIf btnTwo.Checked = True Then
                sw.WriteLine("Two")
            Else
                ' An empty line keeps the five-line layout when no option is selected, so Open
                ' still finds h and the result on lines four and five.
                sw.WriteLine("")
            End If

            sw.WriteLine(txtbxh.Text)
            sw.WriteLine(lblOutput.Text)


            'Close the file
            sw.Close()

        End If

    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim dlgResults As DialogResult
        dlgResults = dlgOpen.ShowDialog()

        Dim strInputFromFile As String
        Dim sr As IO.StreamReader

        If dlgResults = Windows.Forms.DialogResult.OK Then
            sr = New IO.StreamReader(dlgOpen.FileName)
            Try

                txtbxTitle.Text = sr.ReadLine

                ' Open reads the lines in the order Save wrote them, so changing one handler means
                ' changing the other.
                strMetric = sr.ReadLine()

                If strMetric = "Metric" Then
                    cbxMetric.Checked = True
                Else
                    cbxMetric.Checked = False
                End If

                strInputFromFile = sr.ReadLine()
                ' If the word is neither "One" nor "Two", no button is set, so the earlier
                ' selection stays.
                If strInputFromFile = "One" Then
                    btnOne.Checked = True
                ElseIf strInputFromFile = "Two" Then
                    btnTwo.Checked = True
                End If

                ' Setting the text raises TextChanged, which re-parses h into the fields Calculate
                ' reads.
                txtbxh.Text = sr.ReadLine

                ' The saved result is shown as text and is not recalculated.
                lblOutput.Text = sr.ReadLine

            Finally
                ' Close the file
                sr.Close()
            End Try
        End If
    End Sub

#End Region

#Region "CALCULATE % REINFORCEMENT"


    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        ' The result is cleared first, so an entry that does not parse as a number, or neither
        ' option checked, leaves it empty.
        lblOutput.Text = ""
        If blnInputh = True Then
            Dim dblh As Double = dblInputh
            If cbxMetric.Checked = True Then
                ' Converts millimetres to inches, so 254 mm becomes 10.0 in.
                dblh = dblh * 0.03937007874 'Convert to inches for calculation
            End If
            ' Both limits are inclusive, so h of exactly 7 or 13 is still computed.
            If dblh >= 7 And dblh <= 13 Then
                If btnOne.Checked = True Then
                    ' The value rises by 0.1 per inch from 0.08 at 7 in. For h = 10 this gives 3 ×
                    ' 0.1 + 0.08 = 0.38, and at 13 in it gives 0.68.
                    dblOutputS = ((dblh - 7) * 0.1) + 0.08
                    lblOutput.Text = FormatNumber(dblOutputS.ToString, 2)
                End If
            End If
            If dblh >= 8 And dblh <= 13 Then
                If btnTwo.Checked = True Then
                    ' The value falls by 0.2 per inch toward 0.13 at 13 in. For h = 10 this gives
                    ' 3 × 0.2 + 0.13 = 0.73, and at 8 in it gives 1.13.
                    dblOutputS = ((13 - dblh) * 0.2) + 0.13
                    lblOutput.Text = FormatNumber(dblOutputS.ToString, 2)
                End If
            End If
            ' Below 8 in, the two-inch option is also reported as out of range.
            If dblh > 13 Or dblh < 7 Or (btnTwo.Checked = True And dblh < 8) Then
                lblOutput.Text = "h value out of range"
            End If

        End If

    End Sub

#End Region


#Region "TEXT CHANGED EVENT PROCEDURE"

    Private Sub txtbxh_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxh.TextChanged

        strInputh = txtbxh.Text
        ' Determine if the text can be converted to a Double
        blnInputh = Double.TryParse(strInputh, dblInputh)

    End Sub

#End Region


#Region "MENU"

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim frmReferenceInstance As New frmReferences()

        'Show the form
        frmReferenceInstance.Show(Me)

    End Sub
    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim frmUnitConversionInstance As New frmUnitConversion()
        frmUnitConversionInstance.Show(Me)

    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        Dim strCalc As String

        ' Starts the system calculator from a fixed path.
        strCalc = "C:\Windows\System32\Calc.exe"
        Process.Start(strCalc)

    End Sub

#End Region

#End Region


#Region "Clear"
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' The metric box is not cleared, so the unit choice carries over.
        Me.txtbxTitle.Text = ""
        Me.btnOne.Checked = False
        Me.btnTwo.Checked = False
        ' Emptying the text raises TextChanged, and the failed parse leaves blnInputh False, so
        ' Calculate then shows nothing.
        Me.txtbxh.Text = ""
        Me.lblOutput.Text = ""
    End Sub

#End Region


End Class
