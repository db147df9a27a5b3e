Public Class frmTrafficVrtCrvSagStop

#Region "Module Level Declarations"
    Dim strInputG1 As String                  'Value entered for G1 as a string
    Dim blnInputG1 As Boolean                 'The boolean flag variable for G1
    Dim dblInputG1 As Double                  'The double variable for holding G1
    Dim strInputG2 As String                  'Value entered for G2 as a string
    Dim blnInputG2 As Boolean                 'The boolean flag variable for G2
    Dim dblInputG2 As Double                  'The double variable for holding G2
    Dim strInputS As String                   'Value entered for S as a string
    Dim blnInputS As Boolean                  'The boolean flag variable for S
    Dim dblInputS As Double                   'The double variable for holding S
    Dim dblOutputLC1 As Double                'The double variable for holding the derived LC when LC > S
    Dim dblOutputLC2 As Double                'The double variable for holding the derived LC when LC < S
    Dim strMetric As String                   'Variable to read and save metric or english tag to be compared to check box and finally written in file 
#End Region

    ''' <summary>
    ''' Nothing is shown unless all three inputs parsed; otherwise the outputs are
    ''' cleared. The 400 + 3.5S formulas are in feet, with grades in percent, so G2 - G1 is
    ''' the algebraic grade difference. For example, G1 = -2, G2 = 3 and S = 400 give LC1 = 5 *
    ''' 160000 / 1800 = 444.44 and LC2 = 800 - 1800 / 5 = 440. Only 444.44 &gt; 400 holds, so "LC
    ''' &gt; S" and 444.44 are shown.
    ''' </summary>
    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        '*****************************************************************************************
        'Name:          btnCalculate_Click
        'Inputs:        System.Object - sender, System.EventArgs - e
        'Returns:       Nothing
        'Calls:         Nothing
        'Description:   This procedure gets the information needed and calculates the Sag vertical curve length.
        '*****************************************************************************************
        lblOutputLC.Text = ""
        lblOutput.Text = ""
        If blnInputG1 = True And blnInputG2 = True And blnInputS = True Then
            Dim dblS As Double = dblInputS            'Sight distance in feet used in the formulas
            If cbxMetric.Checked = True Then
                ' Metres to feet (3.280839895 ft per m), so the same feet-based constants serve
                ' both unit systems.
                dblS *= 3.280839895
            End If
            dblOutputLC1 = ((dblInputG2 - dblInputG1) * (dblS ^ 2)) / (400.0 + (3.5 * dblS))
            ' When G2 equals G1 this divides by zero in Double, which gives an infinity rather
            ' than an exception.
            dblOutputLC2 = (2.0 * dblS) - ((400.0 + (3.5 * dblS)) / (dblInputG2 - dblInputG1))
            If cbxMetric.Checked = True Then
                ' Back to metres (0.3048 m per ft) before comparing, because dblInputS stays in
                ' the units the user typed.
                dblOutputLC1 *= 0.3048
                dblOutputLC2 *= 0.3048
            End If
            If dblOutputLC1 > dblInputS Then
                lblOutputLC.Text = "LC > S"
                lblOutput.Text = FormatNumber(dblOutputLC1.ToString, 2)
            End If
            ' Both tests always run. If both hold, this branch overwrites the "LC > S" result. If
            ' neither holds, the labels stay cleared.
            If dblInputG2 <> dblInputG1 AndAlso dblOutputLC2 <= dblInputS Then
                lblOutputLC.Text = "LC < S"
                lblOutput.Text = FormatNumber(dblOutputLC2.ToString, 2)
            End If
        End If
    End Sub

    Private Sub txtbxG1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxG1.TextChanged
        '*****************************************************************************************
        'Name:          txtbxG1_TextChanged
        'Inputs:        System.Object - sender, System.EventArgs - e
        'Returns:       Nothing
        'Calls:         Nothing
        'Description:   This procedure checks if the data inputted for G1.
        '*****************************************************************************************
        strInputG1 = txtbxG1.Text
        ' TryParse uses the current culture and sets dblInputG1 to 0 when it fails.
        blnInputG1 = Double.TryParse(strInputG1, dblInputG1)
        ' Only text that parses is accepted. Positive values keep the TryParse flag, so the sign
        ' is not enforced.
        If blnInputG1 AndAlso dblInputG1 <= 0.0 Then
            blnInputG1 = True
        End If
    End Sub

    Private Sub txtbxG2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxG2.TextChanged
        '*****************************************************************************************
        'Name:          txtbxG2_TextChanged
        'Inputs:        System.Object - sender, System.EventArgs - e
        'Returns:       Nothing
        'Calls:         Nothing
        'Description:   This procedure checks if the data inputted for G2.
        '*****************************************************************************************
        strInputG2 = txtbxG2.Text
        ' No sign check here. An unparseable G2 keeps Calculate from producing output.
        blnInputG2 = Double.TryParse(strInputG2, dblInputG2)
    End Sub

    Private Sub txtbxS_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxS.TextChanged
        '*****************************************************************************************
        'Name:          txtbxS_TextChanged
        'Inputs:        System.Object - sender, System.EventArgs - e
        'Returns:       Nothing
        'Calls:         Nothing
        'Description:   This procedure gets the sight distance as a string and checks
        '               if it is a double in nature.
        '*****************************************************************************************
        strInputS = txtbxS.Text
        ' S is kept in the user's units; Calculate converts a copy to feet.
        blnInputS = Double.TryParse(strInputS, dblInputS)
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        '*****************************************************************************************
        'Name:          ToolStripMenuItem2_Click
        'Inputs:        System.Object - sender, System.EventArgs - e
        'Returns:       Nothing
        'Calls:         Nothing
        'Description:   This procedure handles the Close option in the File menu bar.
        '               Closes this form. 
        '*****************************************************************************************
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        '*****************************************************************************************
        'Name:          ToolStripMenuItem1_Click
        'Inputs:        System.Object - sender, System.EventArgs - e
        'Returns:       Nothing
        'Calls:         Nothing
        'Description:   This procedure handles the Open option in the File menu bar.
        '               Allows user to open and read in data from a file.
        '*****************************************************************************************
        Dim dlgResult As DialogResult                                       'Variable used to determine result of Open Dialog Box
        Dim inFile As IO.StreamReader                                       'StreamReader declared to perform reading of file
        ' On Cancel nothing is read and the form is left unchanged.
        dlgResult = dlgOpen.ShowDialog                                      'Shows the Open Dialog Box and store result in a variable
        If dlgResult = Windows.Forms.DialogResult.OK Then
            ' The reader expects the seven lines in the order Save writes them: title, unit tag,
            ' G1, G2, S, LC label, length.
            inFile = New IO.StreamReader(dlgOpen.FileName)                  'Creates instance of StreamReader and opens a file
            Try
                txtbxTitle.Text = inFile.ReadLine                               'Reads next line in the file which is the Title
                ' Only the exact text "Metric" checks the box; any other line, including a missing
                ' one, means imperial.
                strMetric = inFile.ReadLine                                     'Reads next line in the file which is the Imperial/Metric value for use in check-box
                If strMetric = "Metric" Then
                    cbxMetric.Checked = True
                Else
                    cbxMetric.Checked = False
                End If
                ' Setting Text raises TextChanged, so the loaded values are parsed into the flags and
                ' doubles just as if typed.
                txtbxG1.Text = inFile.ReadLine                                  'Reads next line in the file which is the Grade G1
                txtbxG2.Text = inFile.ReadLine                                  'Reads next line in the file which is the Grade G2
                txtbxS.Text = inFile.ReadLine                                   'Reads next line in the file which is the Sight Distance
                ' The saved result labels are shown as stored, not recalculated from the loaded
                ' inputs.
                lblOutputLC.Text = inFile.ReadLine                              'Reads next line in the file which is the label of LC
                lblOutput.Text = inFile.ReadLine                                'Reads next line in the file which is the Length-Value
            Finally
                inFile.Close()                                                  'Closes the StreamReader
            End Try
        End If
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        '*****************************************************************************************
        'Name:          ToolStripMenuItem3_Click
        'Inputs:        System.Object - sender, System.EventArgs - e
        'Returns:       Nothing
        'Calls:         Nothing
        'Description:   This procedure handles the Save option in the File menu bar.
        '               Allows user to write data and save to a file.
        '*****************************************************************************************
        Dim dlgResult As DialogResult                               'Used to determine result of Save Dialog Box
        Dim outFile As IO.StreamWriter                              'StreamWriter declared to perform writing of file
        dlgResult = dlgSave.ShowDialog                              'Shows the Save Dialog Box and store result in a variable
        If dlgResult = Windows.Forms.DialogResult.OK Then
            ' False overwrites any existing file instead of appending to it.
            outFile = New IO.StreamWriter(dlgSave.FileName, False)  'Creates instance of StreamWriter and opens a file for writing
            outFile.WriteLine(txtbxTitle.Text)                      'Writes the Title as a line into file
            ' This tag must match the "Metric" test in the Open handler.
            If cbxMetric.Checked = True Then
                outFile.WriteLine("Metric")
            Else
                outFile.WriteLine("English")
            End If
            outFile.WriteLine(txtbxG1.Text)
            outFile.WriteLine(txtbxG2.Text)
            outFile.WriteLine(txtbxS.Text)
            ' The output labels are saved as displayed, so an empty or stale result is written
            ' too.
            outFile.WriteLine(lblOutputLC.Text)
            outFile.WriteLine(lblOutput.Text)
            outFile.Close()                                         'Closes the StreamWriter
        End If
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        '*****************************************************************************************
        'Name:          ToolStripMenuItem4_Click
        'Inputs:        System.Object - sender, System.EventArgs - e
        'Returns:       Nothing
        'Calls:         Nothing
        'Description:   This procedure handles the Print option in the File menu bar.
        '               Prints the client area of the form.
        '*****************************************************************************************
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        '*****************************************************************************************
        'Name:          ReferenceToolStripMenuItem_Click 
        'Inputs:        System.Object - sender, System.EventArgs - e
        'Returns:       Nothing
        'Calls:         Nothing
        'Description:   This procedure creates and displays a new form that holds references.
        '*****************************************************************************************
        Dim frmReferenceForm As New frmReferences               'Creates refrence to a new form

        ' Passing Me makes this form the owner, so the new window stays above it and closes with
        ' it.
        frmReferenceForm.Show(Me)                               'Makes instance of the new form visible
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        '*****************************************************************************************
        'Name:          ConversionsToolStripMenuItem_Click
        'Inputs:        System.Object - sender, System.EventArgs - e
        'Returns:       Nothing
        'Calls:         Nothing
        'Description:   This procedure creates and displays a new form that holds unit conversions.
        '*****************************************************************************************
        Dim frmConvertForm As New frmUnitConversion             'Creates reference to a new form

        frmConvertForm.Show(Me)                                 'Makes instance of the new form visible
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        '*****************************************************************************************
        'Name:          CalculatorToolStripMenuItem_Click
        'Inputs:        System.Object - sender, System.EventArgs - e
        'Returns:       Nothing
        'Calls:         Nothing
        'Description:   This procedure calls and enables a system calculator.
        '*****************************************************************************************
        Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        '*****************************************************************************************
        'Name:          btnClear_Click
        'Inputs:        System.Object - sender, System.EventArgs - e
        'Returns:       Nothing
        'Calls:         Nothing
        'Description:   This procedure clears all text fields and outputs.
        '*****************************************************************************************
        txtbxTitle.Text = ""
        ' Clearing raises TextChanged, so G1, G2 and S become invalid.
        txtbxG1.Text = ""
        txtbxG2.Text = ""
        txtbxS.Text = ""
        ' The label text is cleared, but dblOutputLC1 and dblOutputLC2 keep their last values
        ' until the next calculation.
        lblOutputLC.Text = ""
        lblOutput.Text = ""
    End Sub
End Class
