''' <summary>
''' Looks up a deflection from a hard-coded table, using a thickness T, a modulus k and one of five
''' axle loads, with optional metric entry and display. The two text boxes copy their text into
''' string fields as it changes. The Calculate handler parses those strings, scales metric input
''' into the table's units, checks the ranges, and then picks one value from the block for the T
''' band and the row for the k band inside it. Save writes the title, a unit flag, the raw inputs, a
''' load token and the shown result as six lines, and Open reads them back in the same positions, so
''' the two handlers must change together. The other handlers close or print the form, open helper
''' windows, start the calculator or reset the inputs.
''' </summary>
Public Class frmFloorsFiberConcDefl
    ''' <summary>
    ''' Latest text of txtbxT, copied by its TextChanged handler. It stays Nothing until that box
    ''' first changes, and Calculate parses this copy rather than reading the box directly.
    ''' </summary>
    Dim strInputT As String
    ''' <summary>
    ''' Parse flag for T. Both the TextChanged handler and Calculate overwrite it, and only the
    ''' value set inside Calculate decides whether a result or an empty label is shown.
    ''' </summary>
    Dim blnInputT As Boolean
    ''' <summary>
    ''' Numeric T in the table's units once any metric scaling is applied; a lookup needs it between
    ''' 5 and 10 inclusive.
    ''' </summary>
    Dim dblInputT As Double

    ''' <summary>
    ''' Latest text of txtbxk, copied by its TextChanged handler; like strInputT it is Nothing until
    ''' the box first changes.
    ''' </summary>
    Dim strInputk As String
    ''' <summary>
    ''' Parse flag for k, overwritten by both the TextChanged handler and Calculate.
    ''' </summary>
    Dim blnInputk As Boolean
    ''' <summary>
    ''' Numeric k after any metric scaling; a lookup needs it between 25 and 500 inclusive.
    ''' </summary>
    Dim dblInputk As Double

    ''' <summary>
    ''' Selected axle load, where 0 means no load button is checked. Calculate resets it on every
    ''' click and then compares it against 25, 50, 75, 100 and 120 in each table row.
    ''' </summary>
    Dim IntInputL As Integer
    ''' <summary>
    ''' Looked-up deflection. It is a field, so it keeps the last value between clicks, but every
    ''' path that reaches the display assigns it first, because each table row sets a value for all
    ''' five loads.
    ''' </summary>
    Dim dblOutput As Double
    ''' <summary>
    ''' Second line of an opened file; only the exact text "Metric" checks the metric box.
    ''' </summary>
    Dim strMetric As String
    ''' <summary>
    ''' Fifth line of an opened file, matched against the load tokens that Save writes.
    ''' </summary>
    Dim strbutton As String

    ''' <summary>
    ''' Validates T and k, converts units, then picks one of five deflections from the block for the
    ''' T band and the row for the k band. The label is cleared when either input does not
    ''' parse.
    ''' </summary>
    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click

        'Reads the inputs again so the metric conversion is applied only once
        blnInputT = Double.TryParse(strInputT, dblInputT)
        ' Before anything has been typed the stored strings are Nothing, and TryParse returns
        ' False for them. Calculate therefore only clears the label until both boxes have had text
        ' entered.
        blnInputk = Double.TryParse(strInputk, dblInputk)

        ' If either input fails to parse, no message is shown and the label is cleared.
        If blnInputT = True And blnInputk = True Then
            'sets metric units to english
            If cbxMetric.Checked = True Then
                ' Multiplying by 0.03937007874 divides by 25.4, the same factor the result is
                ' multiplied by at the end. For example, 150 entered becomes about 5.906, which
                ' falls in the 5.5 to 6 block.
                dblInputT = dblInputT * 0.03937007874
                ' k is scaled by 3.7037 before the 25 to 500 check, so metric k passes only
                ' between about 6.75 and 135. For example, 40 becomes about 148.1, which selects
                ' the 100 to 200 row.
                dblInputk = dblInputk * 3.7037
            End If


            'The values for axle load are set to match the options for the user for rbtns in the form
            IntInputL = 0
            ' Each checked button overwrites IntInputL with one of the five load values that the
            ' table rows test for.
            If rbtn25.Checked = True Then IntInputL = 25
            If rbtn50.Checked = True Then IntInputL = 50
            If rbtn75.Checked = True Then IntInputL = 75
            If rbtn100.Checked = True Then IntInputL = 100
            ' All load buttons sit directly on the form, so checking one unchecks the others and
            ' at most one of these lines applies. With none checked, IntInputL stays 0 and
            ' "Invalid L" is shown.
            If rbtn120.Checked = True Then IntInputL = 120

            ' The checks run in this order and stop at the first failure, so with T and k both out
            ' of range only "Invalid T" appears. The bounds are inclusive, so T of exactly 5 or 10
            ' and k of exactly 25 or 500 pass. Metric input is checked after conversion, so metric
            ' T must be roughly 127 to 254 to get past this test.
            If dblInputT > 10 Or dblInputT < 5 Then
                ' Exit Sub skips the output scaling and formatting, leaving this message as the
                ' label text. Save would then write this text as the result line.
                lblOutput.Text = "Invalid T"
                Exit Sub
            ElseIf dblInputk > 500 Or dblInputk < 25 Then
                ' Reached only when T is already inside 5 to 10.
                lblOutput.Text = "Invalid k"
                Exit Sub
            ElseIf IntInputL = 0 Then
                ' Reached only when T and k are both valid but no load button is checked, for
                ' example after Clear.
                lblOutput.Text = "Invalid L"
                Exit Sub

            ElseIf dblInputT >= 5 And dblInputT < 5.5 Then 'Start of big If
                ' Like T, k selects its row by the band's lower edge: each row covers k from its
                ' own ">=" bound up to, but not including, the next. For example, k = 150 pci
                ' takes the 100 pci row.
                If dblInputk >= 25 And dblInputk < 50 Then 'Start of small if
                    ' T bands are half-open: each block runs from its own ">=" bound up to, but
                    ' not including, the next, so T = 6 selects the 6 to 6.5 block. The blocks
                    ' cover 5 up to 10.5 without gaps, so any T that passed the range check
                    ' matches exactly one block. Inside a row the five If lines are independent,
                    ' and exactly one matches because IntInputL holds one of the five loads here.
                    ' For example, T = 5.2, k = 30 and load 75 give 0.135.
                    If IntInputL = 25 Then dblOutput = 0.045
                    If IntInputL = 50 Then dblOutput = 0.09
                    If IntInputL = 75 Then dblOutput = 0.135
                    If IntInputL = 100 Then dblOutput = 0.18
                    If IntInputL = 120 Then dblOutput = 0.21
                    'End of k<25
                ElseIf dblInputk >= 50 And dblInputk < 100 Then
                    ' Values fall as k rises for the same T and load. For example, with T from 5
                    ' to 5.5 and load 100, the result drops from 0.18 in the 25 to 50 row to 0.125
                    ' in this 50 to 100 row.
                    If IntInputL = 25 Then dblOutput = 0.0325
                    If IntInputL = 50 Then dblOutput = 0.0625
                    If IntInputL = 75 Then dblOutput = 0.0925
                    If IntInputL = 100 Then dblOutput = 0.125
                    If IntInputL = 120 Then dblOutput = 0.145
                    'End of k<50
                ElseIf dblInputk >= 100 And dblInputk < 200 Then
                    ' Row for k from 100 up to 200. For example, k = 150, T = 5.25 and load 50
                    ' give 0.0425.
                    If IntInputL = 25 Then dblOutput = 0.021
                    If IntInputL = 50 Then dblOutput = 0.0425
                    If IntInputL = 75 Then dblOutput = 0.0625
                    If IntInputL = 100 Then dblOutput = 0.085
                    If IntInputL = 120 Then dblOutput = 0.1
                    'End of k<100
                ElseIf dblInputk >= 200 And dblInputk < 300 Then
                    ' Row for k from 200 up to 300.
                    If IntInputL = 25 Then dblOutput = 0.015
                    If IntInputL = 50 Then dblOutput = 0.03
                    If IntInputL = 75 Then dblOutput = 0.0425
                    If IntInputL = 100 Then dblOutput = 0.0575
                    If IntInputL = 120 Then dblOutput = 0.07
                    'End of k<200
                ElseIf dblInputk >= 300 And dblInputk < 400 Then
                    ' Row for k from 300 up to 400.
                    If IntInputL = 25 Then dblOutput = 0.0125
                    If IntInputL = 50 Then dblOutput = 0.0225
                    If IntInputL = 75 Then dblOutput = 0.035
                    If IntInputL = 100 Then dblOutput = 0.045
                    If IntInputL = 120 Then dblOutput = 0.055
                    'End of k<300
                ElseIf dblInputk >= 400 And dblInputk < 500 Then
                    ' Row for k from 400 up to 500; k = 499.9 still lands here.
                    If IntInputL = 25 Then dblOutput = 0.01
                    If IntInputL = 50 Then dblOutput = 0.02
                    If IntInputL = 75 Then dblOutput = 0.03
                    If IntInputL = 100 Then dblOutput = 0.04
                    If IntInputL = 120 Then dblOutput = 0.045
                    'End of k<400
                ElseIf dblInputk >= 500 Then
                    ' This row has no upper bound, but k above 500 was rejected earlier, so in
                    ' every block it serves only k of exactly 500 after any conversion.
                    If IntInputL = 25 Then dblOutput = 0.006
                    If IntInputL = 50 Then dblOutput = 0.0175
                    If IntInputL = 75 Then dblOutput = 0.025
                    If IntInputL = 100 Then dblOutput = 0.035
                    If IntInputL = 120 Then dblOutput = 0.04
                    'End of k>500
                End If
            ElseIf dblInputT >= 5.5 And dblInputT < 6 Then
                ' Block for T from 5.5 up to 6. Thicker bands give smaller values for the same k
                ' and load: load 120 in the lowest k row is 0.21 in the 5 to 5.5 block and 0.185
                ' here.
                If dblInputk >= 25 And dblInputk < 50 Then 'Start of small if
                    If IntInputL = 25 Then dblOutput = 0.04
                    If IntInputL = 50 Then dblOutput = 0.0775
                    If IntInputL = 75 Then dblOutput = 0.1175
                    If IntInputL = 100 Then dblOutput = 0.156
                    If IntInputL = 120 Then dblOutput = 0.185
                    'End of k<25
                ElseIf dblInputk >= 50 And dblInputk < 100 Then
                    ' Row for k from 50 up to 100 in the 5.5 to 6 block.
                    If IntInputL = 25 Then dblOutput = 0.0275
                    If IntInputL = 50 Then dblOutput = 0.054
                    If IntInputL = 75 Then dblOutput = 0.08
                    If IntInputL = 100 Then dblOutput = 0.1075
                    If IntInputL = 120 Then dblOutput = 0.1275
                    'End of k<50
                ElseIf dblInputk >= 100 And dblInputk < 200 Then
                    If IntInputL = 25 Then dblOutput = 0.0175
                    If IntInputL = 50 Then dblOutput = 0.0375
                    ' Worked metric trace: T entered as 150 becomes about 5.906, which picks this
                    ' block. k entered as 40 becomes about 148.1, which picks this row. Load 75
                    ' gives 0.055, and the final metric step multiplies that by 25.4 to display
                    ' 1.397.
                    If IntInputL = 75 Then dblOutput = 0.055
                    If IntInputL = 100 Then dblOutput = 0.0725
                    If IntInputL = 120 Then dblOutput = 0.0875
                    'End of k<100
                ElseIf dblInputk >= 200 And dblInputk < 300 Then
                    If IntInputL = 25 Then dblOutput = 0.0125
                    If IntInputL = 50 Then dblOutput = 0.025
                    If IntInputL = 75 Then dblOutput = 0.0375
                    If IntInputL = 100 Then dblOutput = 0.05
                    If IntInputL = 120 Then dblOutput = 0.06
                    'End of k<200
                ElseIf dblInputk >= 300 And dblInputk < 400 Then
                    If IntInputL = 25 Then dblOutput = 0.01
                    If IntInputL = 50 Then dblOutput = 0.018
                    If IntInputL = 75 Then dblOutput = 0.03
                    If IntInputL = 100 Then dblOutput = 0.04
                    If IntInputL = 120 Then dblOutput = 0.0475
                    'End of k<300
                ElseIf dblInputk >= 400 And dblInputk < 500 Then
                    If IntInputL = 25 Then dblOutput = 0.008
                    If IntInputL = 50 Then dblOutput = 0.0175
                    If IntInputL = 75 Then dblOutput = 0.025
                    If IntInputL = 100 Then dblOutput = 0.035
                    If IntInputL = 120 Then dblOutput = 0.04
                    'End of k<400
                ElseIf dblInputk >= 500 Then
                    ' Reached only at k of exactly 500, as in each block's last row.
                    If IntInputL = 25 Then dblOutput = 0.007
                    If IntInputL = 50 Then dblOutput = 0.015
                    If IntInputL = 75 Then dblOutput = 0.0225
                    If IntInputL = 100 Then dblOutput = 0.03
                    If IntInputL = 120 Then dblOutput = 0.035
                    'End of k>500
                End If

            ElseIf dblInputT >= 6 And dblInputT < 6.5 Then
                ' Block for T from 6 up to 6.5. T of exactly 6 lands here and not in the block
                ' above, because that block's upper bound is strict.
                If dblInputk >= 25 And dblInputk < 50 Then 'Start of small if
                    If IntInputL = 25 Then dblOutput = 0.035
                    If IntInputL = 50 Then dblOutput = 0.0675
                    If IntInputL = 75 Then dblOutput = 0.1025
                    If IntInputL = 100 Then dblOutput = 0.1375
                    If IntInputL = 120 Then dblOutput = 0.16
                    'End of k<25
                ElseIf dblInputk >= 50 And dblInputk < 100 Then
                    ' For example, T = 6.2, k = 60 and load 100 give 0.095.
                    If IntInputL = 25 Then dblOutput = 0.0225
                    If IntInputL = 50 Then dblOutput = 0.0475
                    If IntInputL = 75 Then dblOutput = 0.07
                    If IntInputL = 100 Then dblOutput = 0.095
                    If IntInputL = 120 Then dblOutput = 0.1125
                    'End of k<50
                ElseIf dblInputk >= 100 And dblInputk < 200 Then
                    If IntInputL = 25 Then dblOutput = 0.0175
                    If IntInputL = 50 Then dblOutput = 0.0325
                    If IntInputL = 75 Then dblOutput = 0.0475
                    If IntInputL = 100 Then dblOutput = 0.065
                    If IntInputL = 120 Then dblOutput = 0.0775
                    'End of k<100
                ElseIf dblInputk >= 200 And dblInputk < 300 Then
                    If IntInputL = 25 Then dblOutput = 0.01
                    If IntInputL = 50 Then dblOutput = 0.0225
                    If IntInputL = 75 Then dblOutput = 0.0325
                    If IntInputL = 100 Then dblOutput = 0.045
                    If IntInputL = 120 Then dblOutput = 0.0525
                    'End of k<200
                ElseIf dblInputk >= 300 And dblInputk < 400 Then
                    ' Row for k from 300 up to 400; for load 75 it gives 0.026 here, against 0.035
                    ' in the block above.
                    If IntInputL = 25 Then dblOutput = 0.009
                    If IntInputL = 50 Then dblOutput = 0.0175
                    If IntInputL = 75 Then dblOutput = 0.026
                    If IntInputL = 100 Then dblOutput = 0.035
                    If IntInputL = 120 Then dblOutput = 0.0425
                    'End of k<300
                ElseIf dblInputk >= 400 And dblInputk < 500 Then
                    If IntInputL = 25 Then dblOutput = 0.0075
                    If IntInputL = 50 Then dblOutput = 0.014
                    If IntInputL = 75 Then dblOutput = 0.022
                    If IntInputL = 100 Then dblOutput = 0.029
                    If IntInputL = 120 Then dblOutput = 0.036
                    'End of k<400
                ElseIf dblInputk >= 500 Then
                    If IntInputL = 25 Then dblOutput = 0.006
                    If IntInputL = 50 Then dblOutput = 0.012
                    If IntInputL = 75 Then dblOutput = 0.019
                    If IntInputL = 100 Then dblOutput = 0.026
                    If IntInputL = 120 Then dblOutput = 0.03
                    'End of k>500
                End If

            ElseIf dblInputT >= 6.5 And dblInputT < 7 Then
                ' Block for T from 6.5 up to 7.
                If dblInputk >= 25 And dblInputk < 50 Then 'Start of small if
                    If IntInputL = 25 Then dblOutput = 0.031
                    If IntInputL = 50 Then dblOutput = 0.061
                    If IntInputL = 75 Then dblOutput = 0.091
                    If IntInputL = 100 Then dblOutput = 0.122
                    If IntInputL = 120 Then dblOutput = 0.145
                    'End of k<25
                ElseIf dblInputk >= 50 And dblInputk < 100 Then
                    ' For example, T = 6.75, k = 80 and load 50 give 0.042.
                    If IntInputL = 25 Then dblOutput = 0.021
                    If IntInputL = 50 Then dblOutput = 0.042
                    If IntInputL = 75 Then dblOutput = 0.0625
                    If IntInputL = 100 Then dblOutput = 0.085
                    If IntInputL = 120 Then dblOutput = 0.1
                    'End of k<50
                ElseIf dblInputk >= 100 And dblInputk < 200 Then
                    If IntInputL = 25 Then dblOutput = 0.015
                    If IntInputL = 50 Then dblOutput = 0.029
                    If IntInputL = 75 Then dblOutput = 0.0425
                    If IntInputL = 100 Then dblOutput = 0.0575
                    If IntInputL = 120 Then dblOutput = 0.068
                    'End of k<100
                ElseIf dblInputk >= 200 And dblInputk < 300 Then
                    If IntInputL = 25 Then dblOutput = 0.009
                    If IntInputL = 50 Then dblOutput = 0.019
                    If IntInputL = 75 Then dblOutput = 0.03
                    If IntInputL = 100 Then dblOutput = 0.04
                    If IntInputL = 120 Then dblOutput = 0.0475
                    'End of k<200
                ElseIf dblInputk >= 300 And dblInputk < 400 Then
                    If IntInputL = 25 Then dblOutput = 0.008
                    If IntInputL = 50 Then dblOutput = 0.016
                    If IntInputL = 75 Then dblOutput = 0.024
                    If IntInputL = 100 Then dblOutput = 0.032
                    If IntInputL = 120 Then dblOutput = 0.038
                    'End of k<300
                ElseIf dblInputk >= 400 And dblInputk < 500 Then
                    ' Row for k from 400 up to 500 in the 6.5 to 7 block.
                    If IntInputL = 25 Then dblOutput = 0.006
                    If IntInputL = 50 Then dblOutput = 0.013
                    If IntInputL = 75 Then dblOutput = 0.019
                    If IntInputL = 100 Then dblOutput = 0.027
                    If IntInputL = 120 Then dblOutput = 0.032
                    'End of k<400
                ElseIf dblInputk >= 500 Then
                    If IntInputL = 25 Then dblOutput = 0.005
                    If IntInputL = 50 Then dblOutput = 0.012
                    If IntInputL = 75 Then dblOutput = 0.018
                    If IntInputL = 100 Then dblOutput = 0.023
                    If IntInputL = 120 Then dblOutput = 0.028
                    'End of k>500
                End If

            ElseIf dblInputT >= 7 And dblInputT < 7.5 Then
                ' Block for T from 7 up to 7.5.
                If dblInputk >= 25 And dblInputk < 50 Then 'Start of small if
                    If IntInputL = 25 Then dblOutput = 0.029
                    If IntInputL = 50 Then dblOutput = 0.056
                    If IntInputL = 75 Then dblOutput = 0.084
                    If IntInputL = 100 Then dblOutput = 0.112
                    If IntInputL = 120 Then dblOutput = 0.132
                    'End of k<25
                ElseIf dblInputk >= 50 And dblInputk < 100 Then
                    If IntInputL = 25 Then dblOutput = 0.018
                    If IntInputL = 50 Then dblOutput = 0.037
                    If IntInputL = 75 Then dblOutput = 0.055
                    If IntInputL = 100 Then dblOutput = 0.074
                    If IntInputL = 120 Then dblOutput = 0.088
                    'End of k<50
                ElseIf dblInputk >= 100 And dblInputk < 200 Then
                    If IntInputL = 25 Then dblOutput = 0.0125
                    If IntInputL = 50 Then dblOutput = 0.027
                    If IntInputL = 75 Then dblOutput = 0.04
                    ' Worked English trace: T = 7.25 picks this block, k = 150 picks this row and
                    ' load 100 gives 0.052. With the metric box unchecked, that is shown as 0.052
                    ' without scaling.
                    If IntInputL = 100 Then dblOutput = 0.052
                    If IntInputL = 120 Then dblOutput = 0.062
                    'End of k<100
                ElseIf dblInputk >= 200 And dblInputk < 300 Then
                    If IntInputL = 25 Then dblOutput = 0.009
                    If IntInputL = 50 Then dblOutput = 0.018
                    If IntInputL = 75 Then dblOutput = 0.028
                    If IntInputL = 100 Then dblOutput = 0.036
                    If IntInputL = 120 Then dblOutput = 0.042
                    'End of k<200
                ElseIf dblInputk >= 300 And dblInputk < 400 Then
                    If IntInputL = 25 Then dblOutput = 0.007
                    If IntInputL = 50 Then dblOutput = 0.014
                    If IntInputL = 75 Then dblOutput = 0.021
                    If IntInputL = 100 Then dblOutput = 0.027
                    If IntInputL = 120 Then dblOutput = 0.033
                    'End of k<300
                ElseIf dblInputk >= 400 And dblInputk < 500 Then
                    If IntInputL = 25 Then dblOutput = 0.006
                    If IntInputL = 50 Then dblOutput = 0.013
                    If IntInputL = 75 Then dblOutput = 0.018
                    If IntInputL = 100 Then dblOutput = 0.023
                    If IntInputL = 120 Then dblOutput = 0.029
                    'End of k<400
                ElseIf dblInputk >= 500 Then
                    ' At k of exactly 500 the values here step by 0.005 per load column up to 100,
                    ' then reach 0.025 at load 120.
                    If IntInputL = 25 Then dblOutput = 0.005
                    If IntInputL = 50 Then dblOutput = 0.01
                    If IntInputL = 75 Then dblOutput = 0.015
                    If IntInputL = 100 Then dblOutput = 0.02
                    If IntInputL = 120 Then dblOutput = 0.025
                    'End of k>500
                End If

            ElseIf dblInputT >= 7.5 And dblInputT < 8 Then
                ' Block for T from 7.5 up to 8. In this lowest k row the value grows by 0.025 per
                ' 25 of load up to load 100, then reaches 0.117 at load 120.
                If dblInputk >= 25 And dblInputk < 50 Then 'Start of small if
                    If IntInputL = 25 Then dblOutput = 0.025
                    If IntInputL = 50 Then dblOutput = 0.05
                    If IntInputL = 75 Then dblOutput = 0.075
                    If IntInputL = 100 Then dblOutput = 0.1
                    If IntInputL = 120 Then dblOutput = 0.117
                    'End of k<25
                ElseIf dblInputk >= 50 And dblInputk < 100 Then
                    If IntInputL = 25 Then dblOutput = 0.018
                    If IntInputL = 50 Then dblOutput = 0.034
                    If IntInputL = 75 Then dblOutput = 0.053
                    If IntInputL = 100 Then dblOutput = 0.07
                    If IntInputL = 120 Then dblOutput = 0.082
                    'End of k<50
                ElseIf dblInputk >= 100 And dblInputk < 200 Then
                    ' For example, T = 7.9, k = 199 and load 120 give 0.056; k = 200 would move to
                    ' the next row and give 0.04.
                    If IntInputL = 25 Then dblOutput = 0.012
                    If IntInputL = 50 Then dblOutput = 0.023
                    If IntInputL = 75 Then dblOutput = 0.035
                    If IntInputL = 100 Then dblOutput = 0.048
                    If IntInputL = 120 Then dblOutput = 0.056
                    'End of k<100
                ElseIf dblInputk >= 200 And dblInputk < 300 Then
                    If IntInputL = 25 Then dblOutput = 0.008
                    If IntInputL = 50 Then dblOutput = 0.016
                    If IntInputL = 75 Then dblOutput = 0.024
                    If IntInputL = 100 Then dblOutput = 0.034
                    If IntInputL = 120 Then dblOutput = 0.04
                    'End of k<200
                ElseIf dblInputk >= 300 And dblInputk < 400 Then
                    If IntInputL = 25 Then dblOutput = 0.007
                    If IntInputL = 50 Then dblOutput = 0.014
                    If IntInputL = 75 Then dblOutput = 0.021
                    If IntInputL = 100 Then dblOutput = 0.028
                    If IntInputL = 120 Then dblOutput = 0.033
                    'End of k<300
                ElseIf dblInputk >= 400 And dblInputk < 500 Then
                    If IntInputL = 25 Then dblOutput = 0.006
                    If IntInputL = 50 Then dblOutput = 0.011
                    If IntInputL = 75 Then dblOutput = 0.017
                    If IntInputL = 100 Then dblOutput = 0.023
                    If IntInputL = 120 Then dblOutput = 0.029
                    'End of k<400
                ElseIf dblInputk >= 500 Then
                    If IntInputL = 25 Then dblOutput = 0.005
                    If IntInputL = 50 Then dblOutput = 0.01
                    If IntInputL = 75 Then dblOutput = 0.015
                    If IntInputL = 100 Then dblOutput = 0.02
                    If IntInputL = 120 Then dblOutput = 0.025
                    'End of k>500
                End If

            ElseIf dblInputT >= 8 And dblInputT < 8.5 Then
                ' Block for T from 8 up to 8.5.
                If dblInputk >= 25 And dblInputk < 50 Then 'Start of small if
                    If IntInputL = 25 Then dblOutput = 0.022
                    If IntInputL = 50 Then dblOutput = 0.045
                    If IntInputL = 75 Then dblOutput = 0.067
                    If IntInputL = 100 Then dblOutput = 0.09
                    If IntInputL = 120 Then dblOutput = 0.106
                    'End of k<25
                ElseIf dblInputk >= 50 And dblInputk < 100 Then
                    If IntInputL = 25 Then dblOutput = 0.017
                    If IntInputL = 50 Then dblOutput = 0.032
                    If IntInputL = 75 Then dblOutput = 0.048
                    If IntInputL = 100 Then dblOutput = 0.064
                    If IntInputL = 120 Then dblOutput = 0.076
                    'End of k<50
                ElseIf dblInputk >= 100 And dblInputk < 200 Then
                    ' Row for k from 100 up to 200 in the 8 to 8.5 block.
                    If IntInputL = 25 Then dblOutput = 0.01
                    If IntInputL = 50 Then dblOutput = 0.021
                    If IntInputL = 75 Then dblOutput = 0.031
                    If IntInputL = 100 Then dblOutput = 0.042
                    If IntInputL = 120 Then dblOutput = 0.05
                    'End of k<100
                ElseIf dblInputk >= 200 And dblInputk < 300 Then
                    If IntInputL = 25 Then dblOutput = 0.007
                    If IntInputL = 50 Then dblOutput = 0.015
                    If IntInputL = 75 Then dblOutput = 0.023
                    If IntInputL = 100 Then dblOutput = 0.03
                    If IntInputL = 120 Then dblOutput = 0.035
                    'End of k<200
                ElseIf dblInputk >= 300 And dblInputk < 400 Then
                    If IntInputL = 25 Then dblOutput = 0.005
                    If IntInputL = 50 Then dblOutput = 0.011
                    If IntInputL = 75 Then dblOutput = 0.018
                    If IntInputL = 100 Then dblOutput = 0.024
                    If IntInputL = 120 Then dblOutput = 0.029
                    'End of k<300
                ElseIf dblInputk >= 400 And dblInputk < 500 Then
                    If IntInputL = 25 Then dblOutput = 0.004
                    If IntInputL = 50 Then dblOutput = 0.01
                    If IntInputL = 75 Then dblOutput = 0.015
                    If IntInputL = 100 Then dblOutput = 0.02
                    If IntInputL = 120 Then dblOutput = 0.025
                    'End of k<400
                ElseIf dblInputk >= 500 Then
                    ' At k of exactly 500, load 25 gives 0.003 here.
                    If IntInputL = 25 Then dblOutput = 0.003
                    If IntInputL = 50 Then dblOutput = 0.008
                    If IntInputL = 75 Then dblOutput = 0.014
                    If IntInputL = 100 Then dblOutput = 0.017
                    If IntInputL = 120 Then dblOutput = 0.02
                    'End of k>500
                End If

            ElseIf dblInputT >= 8.5 And dblInputT < 9 Then
                ' Block for T from 8.5 up to 9.
                If dblInputk >= 25 And dblInputk < 50 Then 'Start of small if
                    If IntInputL = 25 Then dblOutput = 0.021
                    If IntInputL = 50 Then dblOutput = 0.041
                    If IntInputL = 75 Then dblOutput = 0.061
                    If IntInputL = 100 Then dblOutput = 0.081
                    If IntInputL = 120 Then dblOutput = 0.097
                    'End of k<25
                ElseIf dblInputk >= 50 And dblInputk < 100 Then
                    If IntInputL = 25 Then dblOutput = 0.014
                    If IntInputL = 50 Then dblOutput = 0.028
                    If IntInputL = 75 Then dblOutput = 0.043
                    If IntInputL = 100 Then dblOutput = 0.058
                    If IntInputL = 120 Then dblOutput = 0.069
                    'End of k<50
                ElseIf dblInputk >= 100 And dblInputk < 200 Then
                    ' For example, T = 8.6, k = 120 and load 75 give 0.03.
                    If IntInputL = 25 Then dblOutput = 0.01
                    If IntInputL = 50 Then dblOutput = 0.018
                    If IntInputL = 75 Then dblOutput = 0.03
                    If IntInputL = 100 Then dblOutput = 0.038
                    If IntInputL = 120 Then dblOutput = 0.048
                    'End of k<100
                ElseIf dblInputk >= 200 And dblInputk < 300 Then
                    If IntInputL = 25 Then dblOutput = 0.007
                    If IntInputL = 50 Then dblOutput = 0.015
                    If IntInputL = 75 Then dblOutput = 0.022
                    If IntInputL = 100 Then dblOutput = 0.028
                    If IntInputL = 120 Then dblOutput = 0.034
                    'End of k<200
                ElseIf dblInputk >= 300 And dblInputk < 400 Then
                    If IntInputL = 25 Then dblOutput = 0.006
                    If IntInputL = 50 Then dblOutput = 0.012
                    If IntInputL = 75 Then dblOutput = 0.018
                    If IntInputL = 100 Then dblOutput = 0.024
                    If IntInputL = 120 Then dblOutput = 0.028
                    'End of k<300
                ElseIf dblInputk >= 400 And dblInputk < 500 Then
                    If IntInputL = 25 Then dblOutput = 0.005
                    If IntInputL = 50 Then dblOutput = 0.01
                    If IntInputL = 75 Then dblOutput = 0.015
                    If IntInputL = 100 Then dblOutput = 0.02
                    If IntInputL = 120 Then dblOutput = 0.023
                    'End of k<400
                ElseIf dblInputk >= 500 Then
                    If IntInputL = 25 Then dblOutput = 0.004
                    If IntInputL = 50 Then dblOutput = 0.007
                    If IntInputL = 75 Then dblOutput = 0.013
                    If IntInputL = 100 Then dblOutput = 0.018
                    If IntInputL = 120 Then dblOutput = 0.02
                    'End of k>500
                End If

            ElseIf dblInputT >= 9 And dblInputT < 9.5 Then
                ' Block for T from 9 up to 9.5.
                If dblInputk >= 25 And dblInputk < 50 Then 'Start of small if
                    If IntInputL = 25 Then dblOutput = 0.019
                    If IntInputL = 50 Then dblOutput = 0.038
                    If IntInputL = 75 Then dblOutput = 0.058
                    If IntInputL = 100 Then dblOutput = 0.078
                    If IntInputL = 120 Then dblOutput = 0.088
                    'End of k<25
                ElseIf dblInputk >= 50 And dblInputk < 100 Then
                    If IntInputL = 25 Then dblOutput = 0.0125
                    If IntInputL = 50 Then dblOutput = 0.027
                    If IntInputL = 75 Then dblOutput = 0.04
                    If IntInputL = 100 Then dblOutput = 0.0525
                    If IntInputL = 120 Then dblOutput = 0.0625
                    'End of k<50
                ElseIf dblInputk >= 100 And dblInputk < 200 Then
                    ' Row for k from 100 up to 200 in the 9 to 9.5 block.
                    If IntInputL = 25 Then dblOutput = 0.009
                    If IntInputL = 50 Then dblOutput = 0.018
                    If IntInputL = 75 Then dblOutput = 0.028
                    If IntInputL = 100 Then dblOutput = 0.038
                    If IntInputL = 120 Then dblOutput = 0.045
                    'End of k<100
                ElseIf dblInputk >= 200 And dblInputk < 300 Then
                    If IntInputL = 25 Then dblOutput = 0.0075
                    If IntInputL = 50 Then dblOutput = 0.015
                    If IntInputL = 75 Then dblOutput = 0.0225
                    If IntInputL = 100 Then dblOutput = 0.028
                    If IntInputL = 120 Then dblOutput = 0.034
                    'End of k<200
                ElseIf dblInputk >= 300 And dblInputk < 400 Then
                    If IntInputL = 25 Then dblOutput = 0.006
                    If IntInputL = 50 Then dblOutput = 0.011
                    If IntInputL = 75 Then dblOutput = 0.0175
                    If IntInputL = 100 Then dblOutput = 0.024
                    If IntInputL = 120 Then dblOutput = 0.028
                    'End of k<300
                ElseIf dblInputk >= 400 And dblInputk < 500 Then
                    If IntInputL = 25 Then dblOutput = 0.004
                    If IntInputL = 50 Then dblOutput = 0.009
                    If IntInputL = 75 Then dblOutput = 0.015
                    If IntInputL = 100 Then dblOutput = 0.019
                    If IntInputL = 120 Then dblOutput = 0.023
                    'End of k<400
                ElseIf dblInputk >= 500 Then
                    If IntInputL = 25 Then dblOutput = 0.003
                    If IntInputL = 50 Then dblOutput = 0.0075
                    If IntInputL = 75 Then dblOutput = 0.011
                    If IntInputL = 100 Then dblOutput = 0.016
                    If IntInputL = 120 Then dblOutput = 0.019
                    'End of k>500
                End If

            ElseIf dblInputT >= 9.5 And dblInputT < 10 Then
                ' Block for T from 9.5 up to 10. The upper bound is strict, so T of exactly 10
                ' goes on to the last block. Metric T of 254 converts to just under 10 and stays
                ' here.
                If dblInputk >= 25 And dblInputk < 50 Then 'Start of small if
                    If IntInputL = 25 Then dblOutput = 0.018
                    If IntInputL = 50 Then dblOutput = 0.034
                    If IntInputL = 75 Then dblOutput = 0.051
                    If IntInputL = 100 Then dblOutput = 0.068
                    If IntInputL = 120 Then dblOutput = 0.082
                    'End of k<25
                ElseIf dblInputk >= 50 And dblInputk < 100 Then
                    If IntInputL = 25 Then dblOutput = 0.0125
                    If IntInputL = 50 Then dblOutput = 0.025
                    If IntInputL = 75 Then dblOutput = 0.0375
                    If IntInputL = 100 Then dblOutput = 0.049
                    If IntInputL = 120 Then dblOutput = 0.059
                    'End of k<50
                ElseIf dblInputk >= 100 And dblInputk < 200 Then
                    If IntInputL = 25 Then dblOutput = 0.009
                    If IntInputL = 50 Then dblOutput = 0.0175
                    If IntInputL = 75 Then dblOutput = 0.026
                    If IntInputL = 100 Then dblOutput = 0.035
                    If IntInputL = 120 Then dblOutput = 0.042
                    'End of k<100
                ElseIf dblInputk >= 200 And dblInputk < 300 Then
                    ' For example, T = 9.75, k = 250 and load 25 give 0.005.
                    If IntInputL = 25 Then dblOutput = 0.005
                    If IntInputL = 50 Then dblOutput = 0.012
                    If IntInputL = 75 Then dblOutput = 0.0175
                    If IntInputL = 100 Then dblOutput = 0.024
                    If IntInputL = 120 Then dblOutput = 0.028
                    'End of k<200
                ElseIf dblInputk >= 300 And dblInputk < 400 Then
                    If IntInputL = 25 Then dblOutput = 0.004
                    If IntInputL = 50 Then dblOutput = 0.01
                    If IntInputL = 75 Then dblOutput = 0.016
                    If IntInputL = 100 Then dblOutput = 0.02
                    If IntInputL = 120 Then dblOutput = 0.025
                    'End of k<300
                ElseIf dblInputk >= 400 And dblInputk < 500 Then
                    If IntInputL = 25 Then dblOutput = 0.003
                    If IntInputL = 50 Then dblOutput = 0.008
                    If IntInputL = 75 Then dblOutput = 0.013
                    If IntInputL = 100 Then dblOutput = 0.017
                    If IntInputL = 120 Then dblOutput = 0.021
                    'End of k<400
                ElseIf dblInputk >= 500 Then
                    If IntInputL = 25 Then dblOutput = 0.0025
                    If IntInputL = 50 Then dblOutput = 0.007
                    If IntInputL = 75 Then dblOutput = 0.011
                    If IntInputL = 100 Then dblOutput = 0.014
                    If IntInputL = 120 Then dblOutput = 0.018
                    'End of k>500
                End If

            ElseIf dblInputT >= 10 And dblInputT < 10.5 Then
                ' Because T above 10 is rejected earlier, this block is reached only when T is
                ' exactly 10 after any conversion.
                If dblInputk >= 25 And dblInputk < 50 Then 'Start of small if
                    If IntInputL = 25 Then dblOutput = 0.017
                    If IntInputL = 50 Then dblOutput = 0.033
                    If IntInputL = 75 Then dblOutput = 0.048
                    If IntInputL = 100 Then dblOutput = 0.065
                    If IntInputL = 120 Then dblOutput = 0.078
                    'End of k<25
                ElseIf dblInputk >= 50 And dblInputk < 100 Then
                    If IntInputL = 25 Then dblOutput = 0.012
                    If IntInputL = 50 Then dblOutput = 0.023
                    If IntInputL = 75 Then dblOutput = 0.034
                    If IntInputL = 100 Then dblOutput = 0.045
                    If IntInputL = 120 Then dblOutput = 0.055
                    'End of k<50
                ElseIf dblInputk >= 100 And dblInputk < 200 Then
                    ' For example, T = 10, k = 100 and load 100 give 0.029.
                    If IntInputL = 25 Then dblOutput = 0.007
                    If IntInputL = 50 Then dblOutput = 0.015
                    If IntInputL = 75 Then dblOutput = 0.022
                    If IntInputL = 100 Then dblOutput = 0.029
                    If IntInputL = 120 Then dblOutput = 0.036
                    'End of k<100
                ElseIf dblInputk >= 200 And dblInputk < 300 Then
                    If IntInputL = 25 Then dblOutput = 0.005
                    If IntInputL = 50 Then dblOutput = 0.01
                    If IntInputL = 75 Then dblOutput = 0.015
                    If IntInputL = 100 Then dblOutput = 0.02
                    If IntInputL = 120 Then dblOutput = 0.025
                    'End of k<200
                ElseIf dblInputk >= 300 And dblInputk < 400 Then
                    If IntInputL = 25 Then dblOutput = 0.003
                    If IntInputL = 50 Then dblOutput = 0.0075
                    If IntInputL = 75 Then dblOutput = 0.012
                    If IntInputL = 100 Then dblOutput = 0.016
                    If IntInputL = 120 Then dblOutput = 0.019
                    'End of k<300
                ElseIf dblInputk >= 400 And dblInputk < 500 Then
                    If IntInputL = 25 Then dblOutput = 0.002
                    If IntInputL = 50 Then dblOutput = 0.005
                    If IntInputL = 75 Then dblOutput = 0.008
                    If IntInputL = 100 Then dblOutput = 0.012
                    If IntInputL = 120 Then dblOutput = 0.016
                    'End of k<400
                ElseIf dblInputk >= 500 Then
                    ' The corner case T = 10 and k = 500 holds the smallest values in the table,
                    ' starting at 0.0015 for load 25.
                    If IntInputL = 25 Then dblOutput = 0.0015
                    If IntInputL = 50 Then dblOutput = 0.004
                    If IntInputL = 75 Then dblOutput = 0.007
                    If IntInputL = 100 Then dblOutput = 0.01
                    If IntInputL = 120 Then dblOutput = 0.014
                    'End of k>500
                End If
            End If

            ' If the  cbxMetric box is checked *25.4 to change answer for inches to mm.
            If cbxMetric.Checked = True Then
                ' Uses the inverse of the T input factor, turning the table's inch result into
                ' millimetres for display; for example, 0.055 becomes 1.397.
                dblOutput = dblOutput * 25.4
            End If
            ' FormatNumber shows three digits after the decimal point, so four-decimal table
            ' values such as 0.0125 are rounded for display. This label text, not dblOutput, is
            ' what Save writes, so a saved result keeps only this formatted form.
            lblOutput.Text = FormatNumber(dblOutput.ToString, 3)

        Else
            ' Reached when either stored string fails to parse, including the empty strings left
            ' after Clear and the Nothing values before either box is first edited.
            lblOutput.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Closing this form also closes the reference and conversion windows it owns, because they are
    ''' shown with this form as owner.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        ' Prints only the client area as it currently looks, so the printed result is whatever the
        ' label holds, even if the inputs were edited after the last Calculate.
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        ' Nothing is written unless the dialog returns OK.
        Dim result As DialogResult = dlgSave.ShowDialog()

        If result = Windows.Forms.DialogResult.OK Then
            ' The False argument makes the writer replace an existing file instead of appending to
            ' it.
            Dim writer As System.IO.StreamWriter = _
New System.IO.StreamWriter(dlgSave.FileName, False)

            ' Lines are written in a fixed order: title, unit flag, T, k, load token and result.
            ' Open reads them back by position, so any change to this order or count must be made
            ' there too.
            writer.WriteLine(txtbxTitle.Text)
            ' The flag records which units the saved T and k text is in; the text itself is saved
            ' as typed, with no conversion.
            If cbxMetric.Checked = True Then
                writer.WriteLine("Metric")
            Else
                writer.WriteLine("English")
            End If
            ' Saves the box text rather than dblInputT, so non-numeric or out-of-range text is
            ' saved unchanged and comes back as typed.
            writer.WriteLine(txtbxT.Text)
            writer.WriteLine(txtbxk.Text)

            ' These tokens are matched literally when a file is opened, so changing their spelling
            ' stops older files from restoring the load. With no button checked an empty load line
            ' is written, since Open expects that line to be fifth.
            If rbtn25.Checked = True Then writer.WriteLine("25")
            ' At most one of these tokens is written, because only one load button can be checked
            ' at a time.
            If rbtn50.Checked = True Then writer.WriteLine("Fifty")
            If rbtn75.Checked = True Then writer.WriteLine("SevenFive")
            If rbtn100.Checked = True Then writer.WriteLine("100")
            If rbtn120.Checked = True Then writer.WriteLine("onetwenty")
            If Not (rbtn25.Checked Or rbtn50.Checked Or rbtn75.Checked Or rbtn100.Checked Or rbtn120.Checked) Then writer.WriteLine("")


            ' Saves the displayed result, which may be a number, an "Invalid" message or empty
            ' text. It may also be stale if the inputs changed after the last Calculate.
            writer.WriteLine(lblOutput.Text)
            ' Closing the writer flushes its buffered text to the file; without it the last lines
            ' might never be written.
            writer.Close()

        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        ' The form is left untouched unless the dialog returns OK.
        Dim result As DialogResult = dlgOpen.ShowDialog()
        If result = Windows.Forms.DialogResult.OK Then


            ' The reader is opened before Try, so Finally runs only for a reader that exists and
            ' closes it even if applying a line throws.
            Dim reader As New IO.StreamReader(dlgOpen.FileName)
            Try


                ' Lines are consumed strictly in the order Save writes them. If the file is
                ' shorter than six lines, ReadLine returns Nothing for the missing ones.
                txtbxTitle.Text = reader.ReadLine()
                strMetric = reader.ReadLine()
                ' Any other second line, including "English" or a missing line, unchecks the
                ' metric box.
                If strMetric = "Metric" Then
                    cbxMetric.Checked = True
                Else
                    cbxMetric.Checked = False
                End If
                ' Setting these boxes raises their TextChanged handlers, which refresh strInputT
                ' and strInputk, so a Calculate right after Open uses the loaded text.
                txtbxT.Text = reader.ReadLine()
                txtbxk.Text = reader.ReadLine()
                strbutton = reader.ReadLine()

                ' Only a token Save writes selects a button. An empty or unknown fifth line checks
                ' nothing, so whichever load button was checked before opening stays checked.
                If strbutton = "25" Then rbtn25.Checked = True
                If strbutton = "Fifty" Then rbtn50.Checked = True
                If strbutton = "SevenFive" Then rbtn75.Checked = True
                If strbutton = "100" Then rbtn100.Checked = True
                If strbutton = "onetwenty" Then rbtn120.Checked = True

                ' The result comes from the file as text and is not recalculated, so it shows what
                ' was displayed at save time until Calculate is pressed again.
                lblOutput.Text = reader.ReadLine()
            Finally
                reader.Close()
            End Try
        End If
    End Sub

    Private Sub txtbxT_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxT.TextChanged
        ' Keeps strInputT current for Calculate. The parse here only refreshes blnInputT and
        ' dblInputT, which Calculate parses again from this string.
        strInputT = txtbxT.Text
        blnInputT = Double.TryParse(strInputT, dblInputT)
    End Sub

    Private Sub txtbxk_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxk.TextChanged
        ' Keeps strInputk current for Calculate; as with T, the parse here is repeated in
        ' Calculate before any use.
        strInputk = txtbxk.Text
        blnInputk = Double.TryParse(strInputk, dblInputk)
    End Sub

    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        ' A new instance is created on every click, so repeated clicks open several windows.
        ' Show(Me) opens it without blocking and makes this form its owner.
        Dim frm As New frmReferences
        frm.Show(Me)
    End Sub

    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        ' As with the reference window, each click opens another owned, non-blocking window.
        Dim frm As New frmUnitConversion
        frm.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        ' Starts the calculator from a fixed system path; Process.Start throws if no program can
        ' be started from that path.
        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Setting the text boxes to empty raises their TextChanged handlers, so the stored strings
        ' become empty and a later Calculate only clears the label. The metric box is not reset.
        txtbxTitle.Text = ""
        txtbxT.Text = ""
        txtbxk.Text = ""
        ' With all five buttons unchecked, Calculate shows "Invalid L" once T and k are valid
        ' again, and Save writes an empty load line.
        rbtn25.Checked = False
        rbtn50.Checked = False
        rbtn75.Checked = False
        rbtn100.Checked = False
        rbtn120.Checked = False
        ' Clears the shown result, so Save or Print right after Clear records an empty result.
        lblOutput.Text = ""
    End Sub
End Class
