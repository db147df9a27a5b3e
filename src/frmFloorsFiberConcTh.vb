' Looks up a required floor thickness from a fixed chart keyed by concrete flexural strength,
' modulus of subgrade reaction and a design index from 1 to 10, and also saves, opens, clears and
' prints those entries. The two TextChanged handlers keep each input's text and a parse-success
' flag in form fields. Calculate reads those fields, the checked radio button and the metric box,
' scales metric entries into the chart's units, rejects values outside the chart, picks one cell
' and scales it back for metric. Save writes six lines in a fixed order and Open reads them back
' in that same order, so the two must change together.
Imports System.IO

''' <summary>
''' The fields below are the only state the handlers share: the TextChanged handlers write the input
''' strings and flags, Calculate reads them and writes the thickness and design index, and Open
''' writes the unit and button strings.
''' </summary>
Public Class frmFloorsFiberConcTh                                       'Declare name of this form
    ''' <summary>
    ''' Calculate re-parses this string rather than reading the box, so it has to track the box;
    ''' txtbxSc_TextChanged refreshes it on every edit and also when Open or Clear assign the Text
    ''' property.
    ''' </summary>
    Dim strInputSc As String                                    'Declare string representing the input flexural strength of concrete
    ''' <summary>
    ''' Starts False and is set only by txtbxSc_TextChanged, so Calculate does nothing until the box
    ''' has held parseable text at least once.
    ''' </summary>
    Dim blnInputSc As Boolean                                   'Declare boolean representing the input flexural strength of concrete
    ''' <summary>
    ''' Calculate scales this field in place when metric is checked, so after a metric calculation
    ''' it no longer equals the typed number until the next re-parse.
    ''' </summary>
    Dim dblInputSc As Double                                    'Declare double representing the input flexural strength of concrete
    ''' <summary>
    ''' Same role as strInputSc for the subgrade box: written only by txtbxk_TextChanged and
    ''' re-parsed by Calculate on each click.
    ''' </summary>
    Dim strInputk As String                                     'Declare string representing the input modulus of subgrade reaction
    Dim blnInputk As Boolean                                    'Declare boolean representing the input modulus of subgrade reaction
    ''' <summary>
    ''' Like dblInputSc, this is scaled in place by the metric step, so it holds the chart-unit
    ''' value after a metric calculation.
    ''' </summary>
    Dim dblInputk As Double                                     'Declare double representing the input modulus of subgrade reaction
    ''' <summary>
    ''' Holds 1 to 10 once Calculate passes the radio-button check; every chart row tests only these
    ''' ten integers.
    ''' </summary>
    Dim IntInputDI As Integer                                   'Declare integer representing the input design index
    ''' <summary>
    ''' A form field rather than a local, so it keeps the last result between clicks; each chart
    ''' cell replaces it, and the metric step multiplies it in place just before it is displayed.
    ''' </summary>
    Dim dblOutputt As Double                                    'Declare double representing the output required floor thickness
    ''' <summary>
    ''' Set only by Open from the second line of the file and compared with the exact word Metric.
    ''' </summary>
    Dim strMetric As String                                     'Declare string representing whether metric units are checked
    ''' <summary>
    ''' Set only by Open from the fifth line of the file and matched against the text 1 through 10.
    ''' </summary>
    Dim strbutton As String                                     'Declare string representing which button is checked

    ''' <summary>
    ''' Works in a fixed order: reload the numbers from the saved strings, convert metric entries,
    ''' read the design index, check the ranges, then find one chart cell through three nested
    ''' levels (a strength band 50 wide, a subgrade column, the design index), convert that cell
    ''' back for metric and show it to three decimals. Each failure path writes a short message into
    ''' lblOutputt and returns. Those paths leave dblOutputt holding the previous run's value.
    ''' </summary>
    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click     'Perform calculations when Calculate Button is clicked

        ' The two flags are set only by the TextChanged handlers. If either text does not parse,
        ' including an empty box, nothing is calculated and lblOutputt is cleared.
        If blnInputSc = True And blnInputk = True Then              'All required inputs must be numeric before running calculations
            ' The reload matters because the metric step below scales dblInputSc in place. With
            ' metric checked, an entry of 4000 becomes 580.15. A second click without this reload
            ' would scale 580.15 again to about 84.1, and that value would be rejected as out of
            ' range.
            Double.TryParse(strInputSc, dblInputSc)                 'Reload inputs so repeated calculations start from the entered values
            ' The TryParse result is ignored here because blnInputk, tested just above, already
            ' shows this same string parsed.
            Double.TryParse(strInputk, dblInputk)
            ' The box is read at click time, so toggling it changes how the same typed numbers are
            ' read on the next Calculate without any edit to them.
            If cbxMetric.Checked = True Then                        'Change from metric input to English units if metric is checked
                ' Scales the strength entry into the chart's units; for example, 4000 becomes
                ' 580.15, which lands in the 550 to 600 band.
                dblInputSc *= 0.1450377
                ' Scales the subgrade entry the same way; for example, 40 becomes about 148.15,
                ' which lands in the 100 to 200 column.
                dblInputk *= 3.7037
            End If

            ' A design index must be checked before calculating. If none is checked, the output
            ' reports it and the click stops before any table lookup.
            If rbtn1.Checked = True Then
                ' Buttons are tested from 1 to 10 and the first checked one wins. The index is
                ' read before the range checks, so a missing index is reported even when the
                ' numbers are also out of range.
                IntInputDI = 1
            ElseIf rbtn2.Checked = True Then
                IntInputDI = 2
            ElseIf rbtn3.Checked = True Then
                IntInputDI = 3
            ElseIf rbtn4.Checked = True Then
                IntInputDI = 4
            ElseIf rbtn5.Checked = True Then
                IntInputDI = 5
            ElseIf rbtn6.Checked = True Then
                IntInputDI = 6
            ElseIf rbtn7.Checked = True Then
                IntInputDI = 7
            ElseIf rbtn8.Checked = True Then
                IntInputDI = 8
            ElseIf rbtn9.Checked = True Then
                IntInputDI = 9
            ElseIf rbtn10.Checked = True Then
                IntInputDI = 10
            Else
                ' Reached after Clear, or after an Open whose fifth line matched no button on a
                ' form that had no selection before.
                lblOutputt.Text = "Invalid DI"
                Exit Sub
            End If

            ' Accepted strength is from 450 up to, but not including, 1000, measured after any
            ' metric conversion. A value of exactly 450 is valid and falls in the first band;
            ' exactly 1000 is rejected. Strength is checked first, so when both inputs are out of
            ' range only the strength message shows.
            If dblInputSc >= 1000 Or dblInputSc < 450 Then             'Invalid input if flexural strength is outside the chart range
                lblOutputt.Text = "Invalid S'c"
                Exit Sub
            ElseIf dblInputk > 500 Or dblInputk < 25 Then               'Invalid input if modulus of subgrade reaction is outside the chart range
                ' Accepted subgrade values run from 25 through 500 inclusive, unlike strength,
                ' whose top is exclusive. A value of exactly 500 passes here and is then served by
                ' the 500-and-above column of whichever band applies, not by the 400 to 500
                ' column.
                lblOutputt.Text = "Invalid k"
                Exit Sub
                'Begin solution algorithm
            ElseIf dblInputSc >= 450 And dblInputSc < 500 Then
                ' In this first band the subgrade columns form an ElseIf chain, while later bands
                ' use separate If blocks. The columns are disjoint (25-50, 50-100, 100-200,
                ' 200-300, 300-400, 400-500, 500 and above), so both forms select the same single
                ' column.
                If dblInputk >= 25 And dblInputk < 50 Then
                    ' Each column is a chain over design index 1 to 10. In this softest column the
                    ' thickness never falls as the index rises, going from 3.5 at index 1 to 9.5
                    ' at index 10.
                    If IntInputDI = 1 Then
                        dblOutputt = 3.5
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 8.5
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 9
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 9
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 9
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 9.5
                    End If
                ElseIf dblInputk >= 50 And dblInputk < 100 Then
                    ' 50 to 100 column of the 450-500 band; for example, strength 470, k 75 and
                    ' index 4 give 6.5.
                    If IntInputDI = 1 Then
                        dblOutputt = 3
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 6.5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 7.5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 8.5
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 9
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 9
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 9
                    End If
                ElseIf dblInputk >= 100 And dblInputk < 200 Then
                    ' 100 to 200 column. Compared with the 50 to 100 column above, each index
                    ' gives the same result or a thinner one; index 3, for example, drops from 6
                    ' to 5.5.
                    If IntInputDI = 1 Then
                        dblOutputt = 3
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 6.5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 7.5
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 8.5
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 8.5
                    End If
                ElseIf dblInputk >= 200 And dblInputk < 300 Then
                    ' 200 to 300 column; for example, strength 480, k 250 and index 10 give 8.
                    If IntInputDI = 1 Then
                        dblOutputt = 3
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 6.5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 7.5
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 7.5
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 8
                    End If
                ElseIf dblInputk >= 300 And dblInputk < 400 Then
                    ' 300 to 400 column; index 1 gives 2.5 here, the first value below 3 in this
                    ' band.
                    If IntInputDI = 1 Then
                        dblOutputt = 2.5
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 3.5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 6.5
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 7.5
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 7.5
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 8
                    End If
                ElseIf dblInputk >= 400 And dblInputk < 500 Then
                    ' 400 to 500 column; a k of 499.9 lands here, while exactly 500 goes to the
                    ' next column.
                    If IntInputDI = 1 Then
                        dblOutputt = 2.5
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 3.5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 6.5
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 6.5
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 7.5
                    End If
                ElseIf dblInputk >= 500 Then
                    ' Top column, reached only by a k of exactly 500, because larger values were
                    ' rejected above. For example, strength 450, k 500 and index 10 give 7.
                    If IntInputDI = 1 Then
                        dblOutputt = 2.5
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 3.5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 6.5
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 7
                    End If
                End If
            ElseIf dblInputSc >= 500 And dblInputSc < 550 Then
                ' Second strength band, 500 to 550. From here on each subgrade column is its own
                ' If rather than an ElseIf, so every column test runs, but at most one can be
                ' true. For example, strength 520, k 30 and index 6 give 8.
                If dblInputk >= 25 And dblInputk < 50 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 3
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 6.5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 7.5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 8.5
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 8.5
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 9
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 9
                    End If
                End If
                ' 50 to 100 column of the 500-550 band. Index 10 gives 9, the same as in the 25 to
                ' 50 column, so a stiffer subgrade does not thin the result at every index.
                If dblInputk >= 50 And dblInputk < 100 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 3
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 6.5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 7.5
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 8.5
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 9
                    End If
                End If
                ' 100 to 200 column; for example, strength 530, k 180 and index 7 give 7.5.
                If dblInputk >= 100 And dblInputk < 200 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 3
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 6.5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 7.5
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 7.5
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 8
                    End If
                End If
                ' 200 to 300 column; index 1 already drops to 2.5 here.
                If dblInputk >= 200 And dblInputk < 300 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2.5
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 3.5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 6.5
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 7.5
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 7.5
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 8
                    End If
                End If
                ' 300 to 400 column; indexes 5 and 6 both give 6, so neighbouring indexes can
                ' share a thickness.
                If dblInputk >= 300 And dblInputk < 400 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2.5
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 3.5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 6.5
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 7.5
                    End If
                End If
                ' 400 to 500 column; for example, strength 549.9, k 450 and index 8 give 6.5.
                If dblInputk >= 400 And dblInputk < 500 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2.5
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 3.5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 6.5
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 6.5
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 7
                    End If
                End If
                ' 500-only column of this band; index 2 gives 3 here, against 3.5 in the column
                ' before.
                If dblInputk >= 500 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2.5
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 3
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 6.5
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 6.5
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 7
                    End If
                End If
            ElseIf dblInputSc >= 550 And dblInputSc < 600 Then
                ' Third band, 550 to 600; for example, strength 560, k 40 and index 9 give 8.5.
                If dblInputk >= 25 And dblInputk < 50 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 3
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 6.5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 7.5
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 8.5
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 8.5
                    End If
                End If
                ' 50 to 100 column; for example, strength 575, k 60 and index 3 give 5.
                If dblInputk >= 50 And dblInputk < 100 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 3
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 6.5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 7.5
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 7.5
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 8
                    End If
                End If
                ' 100 to 200 column. The metric example from the conversion step, strength 4000
                ' and k 40 scaling to about 580.15 and 148.15, lands here. Index 5 then gives 6,
                ' which the output step turns into 152.400.
                If dblInputk >= 100 And dblInputk < 200 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2.5
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 3.5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 6.5
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 7.5
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 7.5
                    End If
                End If
                ' 200 to 300 column; for example, strength 590, k 220 and index 8 give 7.
                If dblInputk >= 200 And dblInputk < 300 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2.5
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 3.5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 6.5
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 7.5
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 7.5
                    End If
                End If
                ' 300 to 400 column; indexes 8, 9 and 10 all give 6.5.
                If dblInputk >= 300 And dblInputk < 400 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2.5
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 3
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 6.5
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 6.5
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 6.5
                    End If
                End If
                ' 400 to 500 column; index 1 drops to 2 here.
                If dblInputk >= 400 And dblInputk < 500 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 3
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 6.5
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 6.5
                    End If
                End If
                ' 500-only column; for example, strength 599, k 500 and index 10 give 6.5.
                If dblInputk >= 500 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 3
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 6.5
                    End If
                End If
            ElseIf dblInputSc >= 600 And dblInputSc < 650 Then
                ' Fourth band, 600 to 650. A strength of exactly 600 enters here because 600 is
                ' this band's inclusive lower bound. For example, strength 620, k 30 and index 10
                ' give 8.5.
                If dblInputk >= 25 And dblInputk < 50 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 3
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 6.5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 7.5
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 8.5
                    End If
                End If
                ' 50 to 100 column; for example, strength 620, k 80 and index 1 give 2.5.
                If dblInputk >= 50 And dblInputk < 100 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2.5
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 3.5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 6.5
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 7.5
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 7.5
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 8
                    End If
                End If
                ' 100 to 200 column; for example, strength 600, k 150 and index 5 give 6, shown as
                ' 6.000 in English units.
                If dblInputk >= 100 And dblInputk < 200 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2.5
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 3.5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 6.5
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 7.5
                    End If
                End If
                ' 200 to 300 column; for example, strength 640, k 299.9 and index 7 give 6.
                If dblInputk >= 200 And dblInputk < 300 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2.5
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 3
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 6.5
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 6.5
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 7
                    End If
                End If
                ' 300 to 400 column; indexes 7, 8 and 9 all give 6.
                If dblInputk >= 300 And dblInputk < 400 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 3
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 6.5
                    End If
                End If
                ' 400 to 500 column; for example, strength 649.9, k 400 and index 3 give 3.5.
                If dblInputk >= 400 And dblInputk < 500 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 3
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 3.5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 6
                    End If
                End If
                ' 500-only column; for example, strength 610, k 500 and index 8 give 5.5.
                If dblInputk >= 500 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 3
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 3.5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 6
                    End If
                End If
            ElseIf dblInputSc >= 650 And dblInputSc < 700 Then
                ' Fifth band, 650 to 700. For example, strength 650, k 25 and index 1 give 2.5,
                ' with both inputs on their inclusive lower bounds.
                If dblInputk >= 25 And dblInputk < 50 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2.5
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 6.5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 7.5
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 8
                    End If
                End If
                ' 50 to 100 column; for example, strength 690, k 99.9 and index 7 give 6.5.
                If dblInputk >= 50 And dblInputk < 100 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2.5
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 3.5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 6.5
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 6.5
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 7.5
                    End If
                End If
                ' 100 to 200 column; for example, strength 660, k 100 and index 9 give 7.
                If dblInputk >= 100 And dblInputk < 200 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2.5
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 3.5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 6.5
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 7
                    End If
                End If
                ' 200 to 300 column; indexes 7, 8 and 9 all give 6.
                If dblInputk >= 200 And dblInputk < 300 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 3
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 6.5
                    End If
                End If
                ' 300 to 400 column; for example, strength 680, k 350 and index 4 give 4.5.
                If dblInputk >= 300 And dblInputk < 400 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 3
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 3.5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 6
                    End If
                End If
                ' 400 to 500 column; for example, strength 670, k 420 and index 6 give 5.
                If dblInputk >= 400 And dblInputk < 500 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 3
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 3.5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 6
                    End If
                End If
                ' 500-only column; index 2 gives 2.5 here.
                If dblInputk >= 500 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 2.5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 3.5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 6
                    End If
                End If
            ElseIf dblInputSc >= 700 And dblInputSc < 750 Then
                ' Sixth band, 700 to 750; for example, strength 720, k 45 and index 4 give 5.5.
                If dblInputk >= 25 And dblInputk < 50 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2.5
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 3.5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 6.5
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 7.5
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 7.5
                    End If
                End If
                ' 50 to 100 column. For example, strength 700, k 50 and index 2 give 3.5; a k of
                ' exactly 50 belongs to this column rather than the one before.
                If dblInputk >= 50 And dblInputk < 100 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2.5
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 3.5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 6.5
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 6.5
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 7
                    End If
                End If
                ' 100 to 200 column; for example, strength 745, k 199 and index 8 give 6.
                If dblInputk >= 100 And dblInputk < 200 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2.5
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 3
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 6.5
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 6.5
                    End If
                End If
                ' 200 to 300 column; for example, strength 710, k 260 and index 3 give 3.5.
                If dblInputk >= 200 And dblInputk < 300 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 3
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 3.5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 6
                    End If
                End If
                ' 300 to 400 column; for example, strength 730, k 310 and index 10 give 6.
                If dblInputk >= 300 And dblInputk < 400 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 3
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 3.5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 6
                    End If
                End If
                ' 400 to 500 column; index 2 drops to 2.5 here.
                If dblInputk >= 400 And dblInputk < 500 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 2.5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 3.5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 5.5
                    End If
                End If
                ' 500-only column; indexes 7, 8 and 9 all give 5.
                If dblInputk >= 500 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 2.5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 3
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 5.5
                    End If
                End If
            ElseIf dblInputSc >= 750 And dblInputSc < 800 Then
                ' Seventh band, 750 to 800. For example, strength 760, k 35 and index 6 give 6,
                ' the same as index 5.
                If dblInputk >= 25 And dblInputk < 50 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2.5
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 3.5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 6.5
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 7.5
                    End If
                End If
                ' 50 to 100 column; for example, strength 790, k 55 and index 2 give 3.
                If dblInputk >= 50 And dblInputk < 100 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2.5
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 3
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 6.5
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 6.5
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 7
                    End If
                End If
                ' 100 to 200 column; for example, strength 750, k 120 and index 1 give 2.
                If dblInputk >= 100 And dblInputk < 200 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 3
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 6.5
                    End If
                End If
                ' 200 to 300 column; for example, strength 770, k 240 and index 6 give 5.
                If dblInputk >= 200 And dblInputk < 300 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 2.5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 3.5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 6
                    End If
                End If
                ' 300 to 400 column; for example, strength 780, k 380 and index 9 give 5.5.
                If dblInputk >= 300 And dblInputk < 400 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 2.5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 3.5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 5.5
                    End If
                End If
                ' 400 to 500 column; indexes 7, 8 and 9 all give 5.
                If dblInputk >= 400 And dblInputk < 500 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 2.5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 3
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 5.5
                    End If
                End If
                ' 500-only column; index 4 gives 3.5 here.
                If dblInputk >= 500 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 2.5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 3
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 3.5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 5
                    End If
                End If
            ElseIf dblInputSc >= 800 And dblInputSc < 850 Then
                ' Eighth band, 800 to 850; for example, strength 810, k 40 and index 3 give 4.
                If dblInputk >= 25 And dblInputk < 50 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2.5
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 3.5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 6.5
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 7
                    End If
                End If
                ' 50 to 100 column; indexes 4 and 5 both give 5.
                If dblInputk >= 50 And dblInputk < 100 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 3
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 6.5
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 6.5
                    End If
                End If
                ' 100 to 200 column; for example, strength 840, k 150 and index 10 give 6.
                If dblInputk >= 100 And dblInputk < 200 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 3
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 3.5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 6
                    End If
                End If
                ' 200 to 300 column; indexes 6, 7 and 8 all give 5.
                If dblInputk >= 200 And dblInputk < 300 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 2.5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 3.5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 5.5
                    End If
                End If
                ' 300 to 400 column; for example, strength 820, k 333 and index 4 give 4.
                If dblInputk >= 300 And dblInputk < 400 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 2.5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 3
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 5.5
                    End If
                End If
                ' 400 to 500 column; for example, strength 849.9, k 499.9 and index 10 give 5.
                If dblInputk >= 400 And dblInputk < 500 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 2.5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 3
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 3.5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 5
                    End If
                End If
                ' 500-only column; for example, strength 800, k 500 and index 1 give 2.
                If dblInputk >= 500 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 2.5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 3
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 3.5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 5
                    End If
                End If
            ElseIf dblInputSc >= 850 And dblInputSc < 900 Then
                ' Ninth band, 850 to 900; index 1 gives 2 even in this softest subgrade column.
                If dblInputk >= 25 And dblInputk < 50 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 3
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 6.5
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 6.5
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 7
                    End If
                End If
                ' 50 to 100 column; for example, strength 860, k 90 and index 4 give 4.5.
                If dblInputk >= 50 And dblInputk < 100 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 3
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 6.5
                    End If
                End If
                ' 100 to 200 column; for example, strength 880, k 110 and index 7 give 5.5.
                If dblInputk >= 100 And dblInputk < 200 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 3
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 3.5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 6
                    End If
                End If
                ' 200 to 300 column; for example, strength 899, k 280 and index 9 give 5.5.
                If dblInputk >= 200 And dblInputk < 300 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 2.5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 3.5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 5.5
                    End If
                End If
                ' 300 to 400 column; indexes 8, 9 and 10 all give 5.
                If dblInputk >= 300 And dblInputk < 400 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 2.5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 3
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 3.5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 5
                    End If
                End If
                ' 400 to 500 column; indexes 1 and 2 both give 2.
                If dblInputk >= 400 And dblInputk < 500 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 2
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 3
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 3.5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 5
                    End If
                End If
                ' 500-only column; indexes 5, 6 and 7 give 4, and indexes 8 through 10 give 4.5.
                If dblInputk >= 500 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 2
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 3
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 3.5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 4.5
                    End If
                End If
            ElseIf dblInputSc >= 900 And dblInputSc < 950 Then
                ' Tenth band, 900 to 950; for example, strength 900, k 25 and index 10 give 6.5.
                If dblInputk >= 25 And dblInputk < 50 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 3
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 6.5
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 6.5
                    End If
                End If
                ' 50 to 100 column; for example, strength 925, k 70 and index 6 give 5.
                If dblInputk >= 50 And dblInputk < 100 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 3
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 3.5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 6
                    End If
                End If
                ' 100 to 200 column; indexes 8, 9 and 10 all give 5.5.
                If dblInputk >= 100 And dblInputk < 200 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 2.5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 3.5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 5.5
                    End If
                End If
                ' 200 to 300 column; for example, strength 940, k 210 and index 5 give 4.
                If dblInputk >= 200 And dblInputk < 300 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 2.5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 3
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 3.5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 5
                    End If
                End If
                ' 300 to 400 column; indexes 1 and 2 both give 2.
                If dblInputk >= 300 And dblInputk < 400 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 2
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 3
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 3.5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 5
                    End If
                End If
                ' 400 to 500 column; for example, strength 930, k 450 and index 5 give 3.5.
                If dblInputk >= 400 And dblInputk < 500 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 2
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 3
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 3.5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 3.5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 4.5
                    End If
                End If
                ' 500-only column; index 3 gives 2.5 here.
                If dblInputk >= 500 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 2
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 2.5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 3
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 3.5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 4.5
                    End If
                End If
            ElseIf dblInputSc >= 950 And dblInputSc < 1000 Then
                ' Last band, 950 up to but not including 1000. For example, strength 999.9, k 30
                ' and index 8 give 6; a strength of exactly 1000 never reaches this band.
                If dblInputk >= 25 And dblInputk < 50 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 3
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 6.5
                    End If
                End If
                ' 50 to 100 column; for example, strength 960, k 65 and index 7 give 5.5.
                If dblInputk >= 50 And dblInputk < 100 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 3
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 3.5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 6
                    End If
                End If
                ' 100 to 200 column; for example, strength 975, k 175 and index 6 give 4.5.
                If dblInputk >= 100 And dblInputk < 200 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 2.5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 3.5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 5.5
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 5.5
                    End If
                End If
                ' 200 to 300 column; indexes 6, 7 and 8 all give 4.5.
                If dblInputk >= 200 And dblInputk < 300 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 2.5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 3
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 3.5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 5
                    End If
                End If
                ' 300 to 400 column; for example, strength 955, k 390 and index 10 give 5.
                If dblInputk >= 300 And dblInputk < 400 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 2
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 3
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 3.5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 3.5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 5
                    End If
                End If
                ' 400 to 500 column; for example, strength 990, k 410 and index 4 give 3.
                If dblInputk >= 400 And dblInputk < 500 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 2
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 2.5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 3
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 3.5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 4.5
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 4.5
                    End If
                End If
                ' 500-only column, the stiffest corner of the chart: with strength 950 to 1000 and
                ' k 500, index 1 gives 2 and index 10 gives 4.5.
                If dblInputk >= 500 Then
                    If IntInputDI = 1 Then
                        dblOutputt = 2
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 2
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 2.5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 3
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 3.5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 3.5
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 4.5
                    End If
                End If
            End If
            ' Runs only for inputs that reached the lookup, since every error path returned
            ' earlier. It reads the same box as the input step, so within one click the output
            ' uses the same units as the inputs.
            If cbxMetric.Checked = True Then                        'Change the output from English to metric units if metric is checked
                ' For example, a chart value of 6 becomes 152.4.
                dblOutputt *= 25.4
            End If
            ' FormatNumber with 3 gives three decimals, so 6 shows as 6.000 and 152.4 as 152.400.
            ' The double is first turned into a string, which FormatNumber converts back to a
            ' number under the current culture.
            lblOutputt.Text = FormatNumber(dblOutputt.ToString, 3)  'Format output
        Else
            ' This branch leaves dblOutputt alone, so the last successful result stays in the
            ' field even though the label is blank.
            lblOutputt.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Closes only this form. The References and Conversions windows, opened with Show(Me), are
    ''' owned by this form and close along with it.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click    'Perform command when Close tab is clicked
        Me.Close()                                                  'Close form
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click  'Perform command when Print tab is clicked
        ' ClientAreaOnly prints the inside of the window without its title bar and border. The
        ' printout shows the boxes and label as they stand, which can include an output left over
        ' from before the inputs were edited.
        PrintForm1.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)                                                      'Print form
    End Sub

    ''' <summary>
    ''' Writes the form to a text file as six lines: the title, the word Metric or English, the
    ''' strength text, the subgrade text, the design index and the output label. The boxes are saved
    ''' as typed rather than as converted numbers, and the label is saved as shown, so a file can
    ''' hold an output that no longer matches its inputs.
    ''' </summary>
    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim result As DialogResult
        ' A cancelled dialog returns something other than OK, and then nothing is written.
        result = dlgSave.ShowDialog()                               'Save file with shown dialog boxes
        If result = Windows.Forms.DialogResult.OK Then
            ' Passing False means an existing file at that path is overwritten rather than
            ' appended to, which keeps the six-line layout that Open expects.
            Dim objStreamWriter As New StreamWriter(dlgSave.FileName, False)    'Create new StreamWriter object named objStreamWriter

            ' If the title holds a line break, it spreads over several lines, and every later
            ' field shifts when the file is opened again.
            objStreamWriter.WriteLine(txtbxTitle.Text)              'Show title

            ' Open compares this line with the exact word Metric, so only that text reloads as
            ' metric.
            If cbxMetric.Checked = True Then                        'Show whether metric or English units
                objStreamWriter.WriteLine("Metric")
            Else
                objStreamWriter.WriteLine("English")
            End If

            ' Saved as typed, in whichever units the metric box said, so the unit line above is
            ' what gives these numbers their meaning on reload.
            objStreamWriter.WriteLine(txtbxSc.Text)                 'Flexural strength of concrete
            objStreamWriter.WriteLine(txtbxk.Text)                  'Modulus of subgrade reaction 

            ' The design index is written as the text "1" to "10", which is what Open compares
            ' against. If no button is checked, an empty line is written here, so the output text
            ' still lands on the line after it.
            If rbtn1.Checked = True Then
                objStreamWriter.WriteLine("1")
            ElseIf rbtn2.Checked = True Then
                objStreamWriter.WriteLine("2")
            ElseIf rbtn3.Checked = True Then
                objStreamWriter.WriteLine("3")
            ElseIf rbtn4.Checked = True Then
                objStreamWriter.WriteLine("4")
            ElseIf rbtn5.Checked = True Then
                objStreamWriter.WriteLine("5")
            ElseIf rbtn6.Checked = True Then
                objStreamWriter.WriteLine("6")
            ElseIf rbtn7.Checked = True Then
                objStreamWriter.WriteLine("7")
            ElseIf rbtn8.Checked = True Then
                objStreamWriter.WriteLine("8")
            ElseIf rbtn9.Checked = True Then
                objStreamWriter.WriteLine("9")
            ElseIf rbtn10.Checked = True Then
                objStreamWriter.WriteLine("10")
            Else
                objStreamWriter.WriteLine("")
            End If

            ' The label text is saved word for word, including messages such as Invalid k or an
            ' empty string, since no calculation runs on save.
            objStreamWriter.WriteLine(lblOutputt.Text)              'Output thickness
            ' Closing flushes the buffered lines to disk; until this runs the file may be
            ' incomplete.
            objStreamWriter.Close()                                 'Close objStreamWriter
        End If
    End Sub

    ''' <summary>
    ''' Puts the six lines, in the order Save wrote them, straight into the controls without running
    ''' Calculate, so the output shown is the saved label text. Assigning text to txtbxSc and txtbxk
    ''' fires their TextChanged handlers. Those handlers refresh the strings and flags that
    ''' Calculate uses, so a Calculate right after Open works from the loaded values.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim result As DialogResult
        result = dlgOpen.ShowDialog()                               'Open file with shown dialog boxes
        If result = Windows.Forms.DialogResult.OK Then
            Dim objStreamReader As New StreamReader(dlgOpen.FileName)    'Create new streamreader object named ObjStreamReader
            ' The Finally block closes the reader whether or not reading and assigning the lines
            ' completes.
            Try

                ' ReadLine returns Nothing once the file runs out of lines. A short file therefore
                ' leaves the later fields blank or unmatched instead of raising an error.
                txtbxTitle.Text = objStreamReader.ReadLine()            'Title of calculation

                strMetric = objStreamReader.ReadLine()                  'Whether metric units are used
                ' Any other text, including Nothing at the end of the file, which VB compares as
                ' an empty string, clears the metric box.
                If strMetric = "Metric" Then
                    cbxMetric.Checked = True
                Else
                    cbxMetric.Checked = False
                End If

                ' Assigning Text fires txtbxSc_TextChanged, which re-parses the loaded string and
                ' sets blnInputSc. A non-numeric saved value therefore makes the next Calculate
                ' blank the output.
                txtbxSc.Text = objStreamReader.ReadLine()               'Flexural Strength of Concrete
                ' Fires txtbxk_TextChanged in the same way, refreshing strInputk and blnInputk.
                txtbxk.Text = objStreamReader.ReadLine()                'Modulus of subgrade reaction

                ' Save writes this line as 1 through 10, or as an empty line when no button was
                ' checked.
                strbutton = objStreamReader.ReadLine()                  'Which radiobutton is checked

                ' If the line matches none of 1 to 10, no button is set here, so whatever design
                ' index was checked before Open stays checked.
                If strbutton = "1" Then
                    rbtn1.Checked = True
                ElseIf strbutton = "2" Then
                    rbtn2.Checked = True
                ElseIf strbutton = "3" Then
                    rbtn3.Checked = True
                ElseIf strbutton = "4" Then
                    rbtn4.Checked = True
                ElseIf strbutton = "5" Then
                    rbtn5.Checked = True
                ElseIf strbutton = "6" Then
                    rbtn6.Checked = True
                ElseIf strbutton = "7" Then
                    rbtn7.Checked = True
                ElseIf strbutton = "8" Then
                    rbtn8.Checked = True
                ElseIf strbutton = "9" Then
                    rbtn9.Checked = True
                ElseIf strbutton = "10" Then
                    rbtn10.Checked = True
                End If

                ' The label gets the saved text as it stands, so it reflects the inputs at save
                ' time rather than a fresh lookup.
                lblOutputt.Text = objStreamReader.ReadLine()            'Output summary

            Finally
                objStreamReader.Close()                                 'Close streamreader object
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Runs on every change, including the Text assignments made by Open and Clear, so strInputSc
    ''' and blnInputSc follow the box. Empty or non-numeric text sets the flag False, and TryParse
    ''' then leaves dblInputSc at 0.
    ''' </summary>
    Private Sub txtbxSc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxSc.TextChanged     'Perform control events of a text change on txtbxSc
        strInputSc = txtbxSc.Text                                   'Set strInputSc equal to the textbox for the input value
        ' TryParse follows the current culture, so the decimal and group separators it accepts
        ' depend on system settings. The number stored here is parsed again by Calculate before
        ' use.
        blnInputSc = Double.TryParse(strInputSc, dblInputSc)        'Define tryparse for Sc
    End Sub

    ''' <summary>
    ''' Mirror of the strength handler for the subgrade box: it keeps strInputk and blnInputk in
    ''' step with txtbxk for Calculate.
    ''' </summary>
    Private Sub txtbxk_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxk.TextChanged         'Perform control events of a text change on txtbxk
        strInputk = txtbxk.Text                                     'Set strInputk equal to the textbox for the input value
        ' Empty or non-numeric text sets blnInputk False, which makes Calculate only blank the
        ' output.
        blnInputk = Double.TryParse(strInputk, dblInputk)           'Define tryparse for k
    End Sub

    ''' <summary>
    ''' Each click creates a new window, so repeated clicks open several. Show(Me) makes each window
    ''' non-modal and owned by this form.
    ''' </summary>
    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim objfrmReferences As New frmReferences()                 'Declare name of new form as objfrmReferences
        objfrmReferences.Show(Me)                                   'Show new form objfrmReferences
    End Sub

    ''' <summary>
    ''' As with References, each click opens another non-modal window owned by this form.
    ''' </summary>
    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim objfrmUnitConversion As New frmUnitConversion           'Declare name of new form as objfrmUnitConversion
        objfrmUnitConversion.Show(Me)                               'Show new form objfrmUnitConversion
    End Sub

    ''' <summary>
    ''' Starts the calculator from a fixed system path. The call returns at once, and nothing from
    ''' the started program comes back to this form.
    ''' </summary>
    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")            'Start Calculator
    End Sub

    ''' <summary>
    ''' Clears by assigning empty text, which runs both TextChanged handlers and sets both parse
    ''' flags False. A later Calculate then only blanks the output until new numbers are typed. The
    ''' metric box is left as it is.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click          'Perform command when clear button is clicked
        txtbxTitle.Text = ""                'Clear Title
        txtbxSc.Text = ""                   'Clear Sc
        txtbxk.Text = ""                    'Clear k
        ' With every design-index button unchecked, Calculate reports Invalid DI only once both
        ' numbers are present again, since the parse flags are tested first.
        rbtn1.Checked = False               'Clear Design Index radio buttons
        rbtn2.Checked = False
        rbtn3.Checked = False
        rbtn4.Checked = False
        rbtn5.Checked = False
        rbtn6.Checked = False
        rbtn7.Checked = False
        rbtn8.Checked = False
        rbtn9.Checked = False
        rbtn10.Checked = False
        lblOutputt.Text = ""                'Clear output
    End Sub

End Class
