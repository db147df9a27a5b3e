Imports System.IO
''' <summary>
''' This form finds the required floor thickness t from fixed tables. The tables are indexed by an
''' S'c band (50 psi steps from 400 to 900), a k band (25, 50, 100, 200, 300, 400, 500 pci) and a
''' design index from 1 to 10. All lookups are done in English units.
''' </summary>
Public Class frmFloorsTrafficLoads

    ''' <summary>
    ''' These fields are shared by the TextChanged handlers and Calculate. After a metric
    ''' calculation, dblInputSc holds psi rather than the kPa that was typed in.
    ''' </summary>
    Dim strInputSc As String
    ''' <summary>
    ''' blnInputSc is reassigned by Calculate right before it is tested, so the value left here by
    ''' txtbxSc_TextChanged never decides whether a lookup runs; it only reflects the last keystroke
    ''' parse.
    ''' </summary>
    Dim blnInputSc As Boolean
    ''' <summary>
    ''' Holds the S'c number as parsed. Double.TryParse stores 0 when the text is not a number, but
    ''' then the flag is False and Calculate empties the result label without using this value.
    ''' Example: typing 3500 in metric mode leaves 3500 here until Calculate scales it to about
    ''' 507.6.
    ''' </summary>
    Dim dblInputSc As Double

    ''' <summary>
    ''' After a metric calculation, dblInputk holds pci rather than the MPa/m that was typed in.
    ''' </summary>
    Dim strInputk As String
    ''' <summary>
    ''' Plays the same role as blnInputSc for the k box. Calculate reparses txtbxk.Text and replaces
    ''' this flag before the If that combines both flags, so a failed k parse on its own is enough
    ''' to blank the result.
    ''' </summary>
    Dim blnInputk As Boolean
    ''' <summary>
    ''' Metric scaling happens in place on this field, and it can push a typed value across a band
    ''' edge. Example: 27 MPa/m times 3.7037 is 99.9999 pci, so it reads the 50 to 100 block rather
    ''' than 100 to 200, while 27.1 MPa/m gives 100.37 pci and reads the higher block.
    ''' </summary>
    Dim dblInputk As Double

    Dim strInputDI As String
    Dim blnInputDI As Boolean
    ''' <summary>
    ''' This is the design index from 1 to 10, set from the radio buttons; the table rows compare
    ''' against these exact integers.
    ''' </summary>
    Dim IntInputDI As Integer

    ''' <summary>
    ''' This holds inches while the tables are read, and millimetres after the metric step.
    ''' </summary>
    Dim dblOutputt As Double

    ''' <summary>
    ''' These hold the raw lines read by Open for the unit mode and the design index.
    ''' </summary>
    Dim strMetric As String
    ''' <summary>
    ''' Open compares this line with = against the exact strings "1" to "10", so a line such as " 3"
    ''' or "03" selects no button and the earlier selection stays in place.
    ''' </summary>
    Dim strbutton As String

    ''' <summary>
    ''' The steps run in a fixed order: parse the inputs, convert metric to English, read the design
    ''' index, check the ranges, look up the table, convert back to metric, then display. The range
    ''' check and the lookup both depend on the English values, so the conversion must stay ahead of
    ''' them. The conversion back to millimetres must stay after the lookup.
    ''' </summary>
    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click

        'Reads the inputs again so that they are converted from the entered values
        blnInputSc = Double.TryParse(txtbxSc.Text, dblInputSc)
        ' Both boxes are parsed again on every click, even though the TextChanged handlers already
        ' parse them. The metric step below multiplies dblInputSc and dblInputk in place, so
        ' reusing the stored values would scale an earlier conversion a second time. If either
        ' parse fails, the whole calculation is skipped and lblOutputt is cleared.
        blnInputk = Double.TryParse(txtbxk.Text, dblInputk)

        'Checks for invalid inputs into input boxes
        If blnInputSc = True And blnInputk = True Then


            'Checks if Metric checkbox is checked

            'Metric section, converts inputs into English units and outputs will be converted to Metric units
            If cbxMetric.Checked Then

                ' This converts kPa to psi, as shown in the input label. Example: 3500 kPa *
                ' 0.1450377 = 507.6 psi, which uses the 500 to 550 band.
                dblInputSc = dblInputSc * 0.1450377
                ' This converts MPa/m to pci, as shown in the input label. Example: 50 MPa/m *
                ' 3.7037 = 185.2 pci, which uses the 100 to 200 band.
                dblInputk = dblInputk * 3.7037

            End If

            ' All ten buttons sit directly on the form, so at most one can be checked and the
            ' first checked one is used. If none is checked, no result is calculated.
            If rbtn1.Checked Then
                ' The integer stored here is the only design index the tables see. Button n always
                ' gives n, and Save maps the same buttons to the same digits, so a saved file
                ' reproduces the index chosen here.
                IntInputDI = 1
            ElseIf rbtn2.Checked Then
                IntInputDI = 2
            ElseIf rbtn3.Checked Then
                IntInputDI = 3
            ElseIf rbtn4.Checked Then
                IntInputDI = 4
            ElseIf rbtn5.Checked Then
                IntInputDI = 5
            ElseIf rbtn6.Checked Then
                IntInputDI = 6
            ElseIf rbtn7.Checked Then
                IntInputDI = 7
            ElseIf rbtn8.Checked Then
                IntInputDI = 8
            ElseIf rbtn9.Checked Then
                IntInputDI = 9
            ElseIf rbtn10.Checked Then
                IntInputDI = 10
            Else
                ' Reached only when all ten buttons are unchecked, which happens after Clear or
                ' before any button has been picked. The parsed and possibly converted S'c and k
                ' are discarded.
                lblOutputt.Text = "Invalid DI"
                ' Leaving here skips the range checks, the lookup and the millimetre step.
                ' dblOutputt keeps whatever an earlier successful calculation stored, but the
                ' label shows only the message.
                Exit Sub
            End If

            'First we see if Sc or k is out of the bounds
            If dblInputSc >= 900 Or dblInputSc < 400 Then
                ' The metric conversion must run before this check, because both limits and every
                ' band below are in psi and pci. The accepted S'c range is 400 up to but not
                ' including 900 psi. Example: 6300 kPa becomes 913.7 psi and is rejected here,
                ' while 6200 kPa becomes 899.2 psi and is accepted. Exiting here skips the unit
                ' conversion and the number formatting, so the label shows only this message.
                lblOutputt.Text = "Invalid S'c"
                ' Because the S'c test comes first, input that fails both limits, such as 950 psi
                ' with k 600, reports only Invalid S'c; k is checked only after S'c passes.
                Exit Sub

            ElseIf dblInputk > 500 Or dblInputk < 25 Then
                ' The accepted k range is 25 to 500 inclusive, so k = 500 passes, unlike the S'c
                ' upper limit. Example: 135 MPa/m becomes 499.9995 pci and lands in the 400 to 500
                ' band, while 140 MPa/m becomes 518.5 pci and is rejected.
                lblOutputt.Text = "Invalid k"
                ' Past this point S'c lies in 400 to under 900 and k in 25 to 500. The ten S'c
                ' bands below meet edge to edge with no gap, and inside each band the seven k
                ' blocks cover 25 through 500 exactly. Every DI here is 1 to 10, so dblOutputt is
                ' assigned on every path that reaches the display step.
                Exit Sub


                'S'c     400 to 450
            ElseIf dblInputSc >= 400 And dblInputSc < 450 Then

                'k       25 to 50
                If dblInputk >= 25 And dblInputk < 50 Then

                    ' Each S'c band holds one sub-table for each k band. Every band, for both S'c
                    ' and k, includes its lower bound and excludes its upper bound, so 450 psi
                    ' falls in the 450 to 500 band and k = 100 falls in the 100 to 200 band. The k
                    ' blocks are separate If statements, not ElseIf, but their ranges never
                    ' overlap, so at most one of them assigns dblOutputt. The table values are
                    ' whole inches from 4 to 12.
                    If IntInputDI = 1 Then
                        ' In this lowest S'c band with k from 25 to under 50, the row runs from 6
                        ' in at DI 1 up to 12 in at DI 9 and DI 10; these two entries are the only
                        ' 12s anywhere in the tables. Example: S'c 420, k 30 and DI 7 fall into
                        ' this block and give 11 in, shown as 11.00 in English mode or 279.40 in
                        ' metric mode.
                        dblOutputt = 6
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 9
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 10
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 10
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 11
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 11
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 12
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 12
                    End If

                End If

                'k       50 to 100
                If dblInputk >= 50 And dblInputk < 100 Then

                    ' With k from 50 to under 100, this row equals the 25 to 50 row for DI 1 to 6
                    ' and DI 8, and is one inch thinner at DI 7, DI 9 and DI 10. Example: S'c 400
                    ' with k 50 and DI 7 gives 10 in, since both 400 and 50 are inclusive lower
                    ' bounds; k 49.9 with the same S'c and DI would read the block above and give
                    ' 11 in.
                    If IntInputDI = 1 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 9
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 10
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 10
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 10
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 11
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 11
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 11
                    End If

                End If

                'k       100 to 200
                If dblInputk >= 100 And dblInputk < 200 Then

                    ' Example: S'c 430, k 150 and DI 5 give 9 in from this block. The k band stops
                    ' just short of 200, so k 199.9 still reads this row, while k 200 moves to the
                    ' next block, where DI 5 gives 8 in; a one-unit change in k at a band edge can
                    ' change the thickness by a whole inch.
                    If IntInputDI = 1 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 9
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 10
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 10
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 10
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 11
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 11
                    End If

                End If

                'k       200 to 300
                If dblInputk >= 200 And dblInputk < 300 Then

                    ' Example: S'c 449.9 with k 250 and DI 8 gives 10 in here. Raising S'c to
                    ' exactly 450 leaves this band, because its upper bound is excluded, and the
                    ' 450 to 500 band's 200 to 300 block gives 9 in for DI 8 instead.
                    If IntInputDI = 1 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 9
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 9
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 10
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 10
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 10
                    End If

                End If

                'k       300 to 400
                If dblInputk >= 300 And dblInputk < 400 Then

                    ' DI 2 and DI 3 share 6 in within this block, so switching between those two
                    ' buttons at, for example, S'c 410 and k 350 leaves the answer unchanged. DI
                    ' 10 is the only index that reaches 10 in here.
                    If IntInputDI = 1 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 9
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 9
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 9
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 10
                    End If

                End If

                'k       400 to 500
                If dblInputk >= 400 And dblInputk < 500 Then

                    ' For k from 400 to under 500 in this band, DI 1 drops to the 4 in minimum for
                    ' the first time. Metric example: 2900 kPa becomes 420.6 psi and 120 MPa/m
                    ' becomes 444.4 pci, so this block is read; with DI 6 it gives 8 in, which the
                    ' final step turns into 203.2 mm and displays as 203.20.
                    If IntInputDI = 1 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 9
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 9
                    End If

                End If

                'k       500ish
                If dblInputk >= 500 Then

                    ' Larger k values have already been rejected above, so this block runs only
                    ' when k is exactly 500. The same holds for the matching block in every S'c
                    ' band.
                    If IntInputDI = 1 Then
                        ' Example: S'c 440 with k exactly 500 and DI 4 gives 6 in here. That is
                        ' one inch less than the 7 in the 400 to 500 block gives for DI 4, so
                        ' reaching k 500 can thin the result compared with k 499.9.
                        dblOutputt = 4
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 8
                    End If

                End If



                'S'c    450 to 500
            ElseIf dblInputSc >= 450 And dblInputSc < 500 Then

                'k       25 to 50
                If dblInputk >= 25 And dblInputk < 50 Then

                    ' This is the 450 to 500 psi band. Example: S'c 475, k 40, DI 5 gives 9 in.
                    If IntInputDI = 1 Then
                        ' In the 450 to 500 band with soft support, going from DI 2 to DI 3 jumps
                        ' two inches, from 6 to 8. Example: S'c 460, k 25 and DI 3 give 8 in. k 25
                        ' passes the range check because that limit is inclusive, while k 24.9 is
                        ' rejected as Invalid k before any band is tried.
                        dblOutputt = 5
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 9
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 9
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 10
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 10
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 11
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 11
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 11
                    End If

                End If

                'k       50 to 100
                If dblInputk >= 50 And dblInputk < 100 Then

                    ' Example: S'c 490, k 60 and DI 10 give 11 in, shown as 11.00 in English mode.
                    ' In metric mode, 3380 kPa and 16.2 MPa/m convert to about 490.2 psi and 60.0
                    ' pci and reach this same row, and the 11 in is shown as 279.40.
                    If IntInputDI = 1 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 9
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 9
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 10
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 10
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 10
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 11
                    End If

                End If

                'k       100 to 200
                If dblInputk >= 100 And dblInputk < 200 Then

                    ' Example: S'c 480, k 180 and DI 4 give 8 in. The same k and DI with S'c 500
                    ' give 7 in, because 500 is the inclusive start of the next band, so a small
                    ' rise in S'c across 500 lowers the answer by an inch here.
                    If IntInputDI = 1 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 9
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 9
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 10
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 10
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 10
                    End If

                End If

                'k       200 to 300
                If dblInputk >= 200 And dblInputk < 300 Then

                    ' DI 1 and DI 2 give the same 5 in, and DI 7 through DI 10 all give 9 in, so
                    ' in this block the result stops changing after DI 7. Example: S'c 455, k
                    ' 299.9 and DI 9 give 9 in; k 300 reads the next block, where DI 9 also gives
                    ' 9 in.
                    If IntInputDI = 1 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 9
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 9
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 9
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 9
                    End If

                End If

                'k       300 to 400
                If dblInputk >= 300 And dblInputk < 400 Then

                    ' Example: S'c 455, k 399.99 and DI 8 give 8 in here. k 400 moves to the next
                    ' block, where DI 8 also gives 8 in, but DI 6 drops from 8 in to 7 in across
                    ' the same edge.
                    If IntInputDI = 1 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 9
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 9
                    End If

                End If

                'k       400 to 500
                If dblInputk >= 400 And dblInputk < 500 Then

                    ' Metric example: 3300 kPa becomes 478.6 psi and 110 MPa/m becomes 407.4 pci,
                    ' which selects this block. DI 8 then gives 8 in, and the conversion after the
                    ' lookup turns that into 203.2 mm, displayed as 203.20.
                    If IntInputDI = 1 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 8
                    End If

                End If

                'k       500ish
                If dblInputk >= 500 Then

                    ' Example: S'c 470 with k 500 gives 4 in for both DI 1 and DI 2. DI 6 to DI 9
                    ' all give 7 in, and only DI 10 rises to 8 in.
                    If IntInputDI = 1 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 8
                    End If

                End If


                'S'c   500 to 550
            ElseIf dblInputSc >= 500 And dblInputSc < 550 Then

                'k  25 to 50
                If dblInputk >= 25 And dblInputk < 50 Then

                    ' This is the 500 to 550 psi band. Example: S'c 500, k 100, DI 3 gives 6 in
                    ' from the 100 to 200 sub-table below.
                    If IntInputDI = 1 Then
                        ' Example: S'c 525, k 45 and DI 6 give 9 in. In metric mode, 3500 kPa is
                        ' 507.6 psi and 12 MPa/m is 44.4 pci, so they read this same row; with DI
                        ' 10 that gives 11 in, displayed as 279.40.
                        dblOutputt = 5
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 9
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 9
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 10
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 10
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 10
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 11
                    End If

                End If

                'k       50 to 100
                If dblInputk >= 50 And dblInputk < 100 Then

                    ' Example: S'c 549.99 with k 99 and DI 5 gives 8 in. Both band tops are
                    ' excluded, so S'c 550 switches to the next band and k 100 to the next block,
                    ' and either change alone leads to a different row.
                    If IntInputDI = 1 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 9
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 9
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 9
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 10
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 10
                    End If

                End If

                'k       100 to 200
                If dblInputk >= 100 And dblInputk < 200 Then

                    ' The metric run of 3500 kPa and 50 MPa/m converts to 507.6 psi and 185.2 pci
                    ' and lands in this row. With DI 10 it gives 10 in, which becomes 254.0 mm and
                    ' is shown as 254.00. DI 1 and DI 2 share 5 in here.
                    If IntInputDI = 1 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 9
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 9
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 9
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 10
                    End If

                End If

                'k       200 to 300
                If dblInputk >= 200 And dblInputk < 300 Then

                    ' Example: S'c 510, k 200 and DI 9 give 9 in. 200 is this block's inclusive
                    ' start, so k 199.99 with the same S'c reads the block above, where DI 1 gives
                    ' 5 in instead of the 4 in here.
                    If IntInputDI = 1 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 9
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 9
                    End If

                End If

                'k       300 to 400
                If dblInputk >= 300 And dblInputk < 400 Then

                    ' Example: S'c 540, k 300 and DI 7 give 7 in, the same as DI 5 and DI 6. DI 2
                    ' and DI 3 also share a value, 5 in, so for this block those two buttons give
                    ' the same result.
                    If IntInputDI = 1 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 8
                    End If

                End If

                'k       400 to 500
                If dblInputk >= 400 And dblInputk < 500 Then

                    ' Example: S'c 505, k 450 and DI 10 give 8 in, while DI 6 through DI 9 all
                    ' give 7 in; only DI 10 climbs above 7 in here.
                    If IntInputDI = 1 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 8
                    End If

                End If

                'k       500ish
                If dblInputk >= 500 Then

                    ' Example: S'c 530 with k 500 and DI 7 gives 6 in, the same as DI 4, DI 5 and
                    ' DI 6. The 400 to 500 block gives 7 in for DI 7, so k exactly 500 is an inch
                    ' thinner at that index.
                    If IntInputDI = 1 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 7
                    End If

                End If

                'S'c   550 to 600
            ElseIf dblInputSc >= 550 And dblInputSc < 600 Then

                'k       25 to 50
                If dblInputk >= 25 And dblInputk < 50 Then

                    ' This is the 550 to 600 psi band; an S'c of exactly 550 lands here, not in
                    ' the band above. Example: k 30, DI 4 gives 8 in.
                    If IntInputDI = 1 Then
                        ' Example: S'c 575, k 49 and DI 9 give 10 in. In metric mode, 4000 kPa
                        ' converts to 580.2 psi, inside this 550 to 600 band. With 10 MPa/m, which
                        ' converts to 37.0 pci, it reads this row, and DI 9 gives 10 in, displayed
                        ' as 254.00.
                        dblOutputt = 5
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 9
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 9
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 9
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 10
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 10
                    End If

                End If

                'k       50 to 100
                If dblInputk >= 50 And dblInputk < 100 Then

                    ' Example: S'c 560, k 80 and DI 4 give 7 in, the same as DI 3, and DI 7 to DI
                    ' 10 all give 9 in. A metric k of 27 MPa/m converts to 99.9999 pci and reads
                    ' this block, not the 100 to 200 one, whenever S'c is in this band.
                    If IntInputDI = 1 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 9
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 9
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 9
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 9
                    End If

                End If

                'k       100 to 200
                If dblInputk >= 100 And dblInputk < 200 Then

                    ' Example: S'c 590, k 150 and DI 8 give 9 in; in metric mode that thickness is
                    ' shown as 228.60. DI 8 is the lowest index that reaches 9 in within this
                    ' block.
                    If IntInputDI = 1 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 9
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 9
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 9
                    End If

                End If

                'k       200 to 300
                If dblInputk >= 200 And dblInputk < 300 Then

                    ' Example: S'c 599.9, k 280 and DI 5 give 7 in. S'c 600 moves to the 600 to
                    ' 650 band, whose 200 to 300 block also gives 7 in for DI 5, so that edge does
                    ' not change the answer for this k and DI.
                    If IntInputDI = 1 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 8
                    End If

                End If

                'k       300 to 400
                If dblInputk >= 300 And dblInputk < 400 Then

                    ' Metric example: 3850 kPa is 558.4 psi and 90 MPa/m is 333.3 pci, so this
                    ' block is read. DI 6 gives 7 in, displayed as 177.80. DI 5 through DI 8 all
                    ' give 7 in here.
                    If IntInputDI = 1 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 8
                    End If

                End If

                'k       400 to 500
                If dblInputk >= 400 And dblInputk < 500 Then

                    ' DI 6 through DI 10 all give 7 in here. Example: S'c 570, k 480 and DI 2 give
                    ' 4 in, the same as DI 1, so the first two buttons give the same result for
                    ' this block.
                    If IntInputDI = 1 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 7
                    End If

                End If

                'k       500ish
                If dblInputk >= 500 Then

                    ' Example: S'c exactly 550 with k exactly 500 and DI 8 gives 7 in. 550 is the
                    ' inclusive bottom of this band, and 500 is the one k value this block can
                    ' receive after the range check.
                    If IntInputDI = 1 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 7
                    End If

                End If

                'S'c   600 to 650
            ElseIf dblInputSc >= 600 And dblInputSc < 650 Then

                'k       25 to 50
                If dblInputk >= 25 And dblInputk < 50 Then

                    ' This is the 600 to 650 psi band. Example: S'c 600, k 75, DI 1 gives 4 in.
                    If IntInputDI = 1 Then
                        ' Example: S'c 620, k 35 and DI 5 give 8 in, and DI 7 to DI 10 all give 9
                        ' in. In metric mode, 4275 kPa converts to about 620.0 psi and lands in
                        ' this band.
                        dblOutputt = 5
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 9
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 9
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 9
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 9
                    End If

                End If

                'k       50 to 100
                If dblInputk >= 50 And dblInputk < 100 Then

                    ' Example: S'c 640, k 50 and DI 8 give 9 in. k 50 is the inclusive start of
                    ' this block, so the 25 to 50 row, which also gives 9 in for DI 8, applies
                    ' only below 50.
                    If IntInputDI = 1 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 9
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 9
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 9
                    End If

                End If

                'k       100 to 200
                If dblInputk >= 100 And dblInputk < 200 Then

                    ' Metric example: 4200 kPa is 609.2 psi and 30 MPa/m is 111.1 pci, so this
                    ' block is read. DI 6 gives 7 in, converted to 177.8 mm and shown as 177.80.
                    ' DI 7 to DI 10 all give 8 in.
                    If IntInputDI = 1 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 8
                    End If

                End If

                'k       200 to 300
                If dblInputk >= 200 And dblInputk < 300 Then

                    ' Example: S'c 630, k 250 and DI 3 give 5 in, the same as DI 2. DI 5 through
                    ' DI 8 share 7 in.
                    If IntInputDI = 1 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 8
                    End If

                End If

                'k       300 to 400
                If dblInputk >= 300 And dblInputk < 400 Then

                    ' Example: S'c 645, k 390 and DI 7 give 7 in. DI 4 to DI 6 all give 6 in and
                    ' DI 7 to DI 10 all give 7 in, so the row changes value only at DI 3, DI 4 and
                    ' DI 7.
                    If IntInputDI = 1 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 7
                    End If

                End If

                'k       400 to 500
                If dblInputk >= 400 And dblInputk < 500 Then

                    ' DI 5 through DI 9 give the same 6 in here, and only DI 10 rises to 7 in.
                    ' Example: S'c 610, k 420 and DI 9 give 6 in, shown as 152.40 in metric mode.
                    If IntInputDI = 1 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 7
                    End If

                End If

                'k       500ish
                If dblInputk >= 500 Then

                    ' Example: S'c 649.99, k 500 and DI 3 give 4 in. S'c 650 moves to the next
                    ' band, whose k 500 block also gives 4 in for DI 3. DI 1 to DI 3 all sit at
                    ' the 4 in minimum here.
                    If IntInputDI = 1 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 7
                    End If

                End If

                'Sc     650 to 700
            ElseIf dblInputSc >= 650 And dblInputSc < 700 Then

                'k       25 to 50
                If dblInputk >= 25 And dblInputk < 50 Then

                    ' This is the 650 to 700 psi band. Example: k 200, DI 10 gives 8 in from the
                    ' 200 to 300 sub-table.
                    If IntInputDI = 1 Then
                        ' Example: S'c 680, k 40 and DI 8 give 9 in. In metric mode, 4600 kPa
                        ' converts to 667.2 psi, inside this band, and 8 MPa/m converts to 29.6
                        ' pci, so they read this row too.
                        dblOutputt = 4
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 9
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 9
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 9
                    End If

                End If

                'k       50 to 100
                If dblInputk >= 50 And dblInputk < 100 Then

                    ' Example: S'c 690 with k 90 gives 8 in for DI 9 and 9 in for DI 10. DI 6 to
                    ' DI 9 share 8 in, so DI 10 is the only index that reaches 9 in here.
                    If IntInputDI = 1 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 9
                    End If

                End If

                'k       100 to 200
                If dblInputk >= 100 And dblInputk < 200 Then

                    ' Example: S'c 655, k 100 and DI 4 give 6 in. 100 is this block's inclusive
                    ' start, so k 99.99 reads the 50 to 100 block and gives 7 in for DI 4.
                    If IntInputDI = 1 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 8
                    End If

                End If

                'k       200 to 300
                If dblInputk >= 200 And dblInputk < 300 Then

                    ' Example: S'c 699, k 275 and DI 6 give 7 in, and DI 2 gives 4 in just like DI
                    ' 1. DI 10 is the only index at 8 in within this block.
                    If IntInputDI = 1 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 8
                    End If

                End If

                'k       300 to 400
                If dblInputk >= 300 And dblInputk < 400 Then

                    ' Metric example: 4500 kPa and 100 MPa/m become 652.7 psi and 370.4 pci, which
                    ' select this block. DI 8 gives 7 in, converted to 177.8 mm and shown as
                    ' 177.80.
                    If IntInputDI = 1 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 7
                    End If

                End If

                'k       400 to 500
                If dblInputk >= 400 And dblInputk < 500 Then

                    ' Example: S'c 670, k 499 and DI 5 give 6 in. DI 5 through DI 9 share that
                    ' value, and DI 1 to DI 3 share the 4 in minimum.
                    If IntInputDI = 1 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 7
                    End If

                End If

                'k       500ish
                If dblInputk >= 500 Then

                    ' Example: S'c 660, k 500 and DI 10 give 6 in, one inch less than the 7 in the
                    ' 400 to 500 block gives for DI 10. DI 4 to DI 6 share 5 in here.
                    If IntInputDI = 1 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 6
                    End If

                End If

                'S'c     700 to 750
            ElseIf dblInputSc >= 700 And dblInputSc < 750 Then

                'k       25 to 50
                If dblInputk >= 25 And dblInputk < 50 Then

                    ' This is the 700 to 750 psi band. Example: k 300, DI 9 gives 7 in.
                    If IntInputDI = 1 Then
                        ' Example: S'c 720, k 25 and DI 10 give 9 in. DI 10 is the only index at 9
                        ' in within this block, and DI 4 to DI 6 share 7 in.
                        dblOutputt = 4
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 9
                    End If

                End If

                'k       50 to 100
                If dblInputk >= 50 And dblInputk < 100 Then

                    ' Example: S'c 740, k 70 and DI 4 give 6 in, the same as DI 3. DI 5 to DI 7
                    ' share 7 in, and DI 8 to DI 10 share 8 in.
                    If IntInputDI = 1 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 8
                    End If

                End If

                'k       100 to 200
                If dblInputk >= 100 And dblInputk < 200 Then

                    ' Metric example: 5000 kPa is 725.2 psi and 40 MPa/m is 148.1 pci, so this
                    ' block is read. DI 9 gives 8 in, which becomes 203.2 mm and is shown as
                    ' 203.20.
                    If IntInputDI = 1 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 8
                    End If

                End If

                'k       200 to 300
                If dblInputk >= 200 And dblInputk < 300 Then

                    ' Example: S'c 749.99, k 200 and DI 7 give 7 in. S'c 750 reads the next band
                    ' instead, where the same k and DI give 6 in, so crossing that S'c edge lowers
                    ' the answer by an inch here.
                    If IntInputDI = 1 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 7
                    End If

                End If

                'k       300 to 400
                If dblInputk >= 300 And dblInputk < 400 Then

                    ' Example: S'c 710, k 399 and DI 4 give 5 in, the same as DI 3. DI 5 through
                    ' DI 8 share 6 in.
                    If IntInputDI = 1 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 7
                    End If

                End If

                'k       400 to 500
                If dblInputk >= 400 And dblInputk < 500 Then

                    ' DI 6 to DI 10 all give 6 in. Example: S'c 730, k 400 and DI 3 give 4 in. k
                    ' 400 is this block's inclusive start, and k 399.99 reads the 300 to 400
                    ' block, where DI 3 gives 5 in.
                    If IntInputDI = 1 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 6
                    End If

                End If

                'k       500ish
                If dblInputk >= 500 Then

                    ' Example: S'c 700, k 500 and DI 7 give 5 in. S'c 700 is the inclusive bottom
                    ' of this band, so at S'c 699.99 the 650 to 700 band's k 500 block applies and
                    ' gives 6 in for DI 7.
                    If IntInputDI = 1 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 6
                    End If

                End If

                'S'c     750 to 800
            ElseIf dblInputSc >= 750 And dblInputSc < 800 Then

                'k       25 to 50
                If dblInputk >= 25 And dblInputk < 50 Then

                    ' This is the 750 to 800 psi band. Example: k 100, DI 6 gives 7 in.
                    If IntInputDI = 1 Then
                        ' Example: S'c 760, k 45 and DI 7 give 8 in, and DI 7 through DI 10 share
                        ' that value. In metric mode, 5240 kPa converts to about 760.0 psi and
                        ' lands in this band.
                        dblOutputt = 4
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 8
                    End If

                End If

                'k       50 to 100
                If dblInputk >= 50 And dblInputk < 100 Then

                    ' Example: S'c 790, k 99.5 and DI 5 give 7 in. DI 2 and DI 3 both give 5 in,
                    ' and DI 5 through DI 8 share 7 in.
                    If IntInputDI = 1 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 8
                    End If

                End If

                'k       100 to 200
                If dblInputk >= 100 And dblInputk < 200 Then

                    ' Metric example: 5300 kPa is 768.7 psi and 45 MPa/m is 166.7 pci, so this
                    ' block is read. DI 3 gives 5 in, converted to 127.0 mm and shown as 127.00.
                    ' DI 6 to DI 10 all give 7 in.
                    If IntInputDI = 1 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 7
                    End If

                End If

                'k       200 to 300
                If dblInputk >= 200 And dblInputk < 300 Then

                    ' Example: S'c 780, k 210 and DI 8 give 7 in. DI 5 to DI 7 share 6 in, so DI 8
                    ' is where the row steps up to 7.
                    If IntInputDI = 1 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 7
                    End If

                End If

                'k       300 to 400
                If dblInputk >= 300 And dblInputk < 400 Then

                    ' Example: S'c 799, k 350 and DI 10 give 7 in, the only 7 in this block. DI 1
                    ' to DI 3 all give 4 in.
                    If IntInputDI = 1 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 7
                    End If

                End If

                'k       400 to 500
                If dblInputk >= 400 And dblInputk < 500 Then

                    ' Example: S'c 770, k 460 and DI 6 give 5 in. DI 4 to DI 6 share 5 in, and DI
                    ' 7 to DI 10 share 6 in.
                    If IntInputDI = 1 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 6
                    End If

                End If

                'k       500ish
                If dblInputk >= 500 Then

                    ' DI 1 to DI 4 share the 4 in minimum here, and DI 5 to DI 8 share 5 in.
                    ' Example: S'c 750, k 500 and DI 9 give 6 in.
                    If IntInputDI = 1 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 6
                    End If

                End If


                'S'c    800 to 850
            ElseIf dblInputSc >= 800 And dblInputSc < 850 Then


                'k       25 to 50
                If dblInputk >= 25 And dblInputk < 50 Then

                    ' This is the 800 to 850 psi band. Example: k 400, DI 4 gives 4 in.
                    If IntInputDI = 1 Then
                        ' Metric example: 5600 kPa is 812.2 psi and 10 MPa/m is 37.0 pci, so this
                        ' block is read. DI 5 gives 7 in, converted to 177.8 mm and shown as
                        ' 177.80.
                        dblOutputt = 4
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 8
                    End If

                End If

                'k       50 to 100
                If dblInputk >= 50 And dblInputk < 100 Then

                    ' Example: S'c 820, k 55 and DI 10 give 8 in, the only 8 in this block. DI 6
                    ' to DI 9 share 7 in.
                    If IntInputDI = 1 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 8
                    End If

                End If

                'k       100 to 200
                If dblInputk >= 100 And dblInputk < 200 Then

                    ' Example: S'c 849.99, k 199 and DI 8 give 7 in. Moving S'c to 850 reads the
                    ' 850 to 900 band's 100 to 200 block, which holds the same ten values as this
                    ' one, so that edge does not change the result for this k band.
                    If IntInputDI = 1 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 7
                    End If

                End If

                'k       200 to 300
                If dblInputk >= 200 And dblInputk < 300 Then

                    ' Example: S'c 810, k 240 and DI 9 give 7 in, while DI 5 to DI 8 give 6 in.
                    If IntInputDI = 1 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 7
                    End If

                End If

                'k       300 to 400
                If dblInputk >= 300 And dblInputk < 400 Then

                    ' Example: S'c 835, k 300 and DI 6 give 6 in. DI 6 to DI 10 all give 6 in, and
                    ' DI 1 to DI 3 give 4 in.
                    If IntInputDI = 1 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 6
                    End If

                End If

                'k       400 to 500
                If dblInputk >= 400 And dblInputk < 500 Then

                    ' Example: S'c 845, k 490 and DI 8 give 6 in. DI 5 to DI 7 share 5 in, and DI
                    ' 1 to DI 4 share the 4 in minimum.
                    If IntInputDI = 1 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 6
                    End If

                End If

                'k       500ish
                If dblInputk >= 500 Then

                    ' DI 1 to DI 5 all give 4 in here, and only DI 10 reaches 6 in. Example: S'c
                    ' 800, k 500 and DI 10 give 6 in, shown as 152.40 in metric mode.
                    If IntInputDI = 1 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 6
                    End If

                End If


                'S'c    850 to 900
            ElseIf dblInputSc >= 850 And dblInputSc < 900 Then


                'k       25 to 50
                If dblInputk >= 25 And dblInputk < 50 Then

                    ' This is the 850 to 900 psi band. Values of 900 and above have already been
                    ' rejected above. Example: k 500, DI 10 gives 5 in.
                    If IntInputDI = 1 Then
                        ' Example: S'c 899.99 is still accepted, and with k 30 and DI 9 it gives 8
                        ' in. In metric mode, 5900 kPa converts to 855.7 psi and also reads this
                        ' band.
                        dblOutputt = 4
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 8
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 8
                    End If

                End If

                'k       50 to 100
                If dblInputk >= 50 And dblInputk < 100 Then

                    ' Metric example: 6000 kPa is 870.2 psi and 20 MPa/m is 74.1 pci, so this
                    ' block is read. DI 4 gives 6 in, converted to 152.4 mm and shown as 152.40.
                    ' DI 6 to DI 10 all give 7 in.
                    If IntInputDI = 1 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 7
                    End If

                End If

                'k       100 to 200
                If dblInputk >= 100 And dblInputk < 200 Then

                    ' Example: S'c 860, k 120 and DI 8 give 7 in. This block holds the same ten
                    ' values as the 100 to 200 block of the 800 to 850 band.
                    If IntInputDI = 1 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 7
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 7
                    End If

                End If

                'k       200 to 300
                If dblInputk >= 200 And dblInputk < 300 Then

                    ' Example: S'c 880, k 260 and DI 3 give 4 in, the same as DI 1 and DI 2. DI 6
                    ' to DI 10 all give 6 in.
                    If IntInputDI = 1 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 6
                    End If

                End If

                'k       300 to 400
                If dblInputk >= 300 And dblInputk < 400 Then

                    ' Example: S'c 890, k 310 and DI 7 give 5 in. DI 1 to DI 4 share the 4 in
                    ' minimum, and DI 8 to DI 10 share 6 in.
                    If IntInputDI = 1 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 6
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 6
                    End If

                End If

                'k       400 to 500
                If dblInputk >= 400 And dblInputk < 500 Then

                    ' Example: S'c 855, k 410 and DI 9 give 5 in. DI 5 to DI 9 share that value,
                    ' and only DI 10 reaches 6 in.
                    If IntInputDI = 1 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 6
                    End If

                End If

                'k       500ish
                If dblInputk >= 500 Then

                    ' This row, for the highest S'c band with k 500, never exceeds 5 in: DI 1 to
                    ' DI 5 give 4 in and DI 6 to DI 10 give 5 in. Example: S'c 850, k 500 and DI 1
                    ' give 4 in, shown as 101.60 in metric mode.
                    If IntInputDI = 1 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 2 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 3 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 4 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 5 Then
                        dblOutputt = 4
                    ElseIf IntInputDI = 6 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 7 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 8 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 9 Then
                        dblOutputt = 5
                    ElseIf IntInputDI = 10 Then
                        dblOutputt = 5
                    End If

                End If

            End If


            'Metric/English     Since we start by converting everything to English the output will need to be converted if the output is desired as Metric. 
            If cbxMetric.Checked = True Then
                ' The tables give inches, so this turns the result into millimetres only for
                ' display in metric mode. Example: 6 in * 25.4 = 152.4 mm, shown as 152.40. A full
                ' metric run might read 3500 kPa, 50 MPa/m and DI 3, which gives 507.6 psi, 185.2
                ' pci, 6 in from the table, and finally 152.4 mm.
                dblOutputt = dblOutputt * 25.4
            End If

            ' The result is shown with two decimals, so a table value of 7 appears as 7.00. Save
            ' writes this label text as it stands, so a saved result can be a number, an "Invalid"
            ' message, or empty.
            lblOutputt.Text = FormatNumber(dblOutputt.ToString, 2)

        Else
            ' Reached when either box fails to parse, including the empty boxes Clear leaves.
            ' Unlike the DI and range failures, the label is emptied rather than given a message,
            ' and neither the metric conversion nor the lookup runs.
            lblOutputt.Text = ""
        End If

    End Sub


#Region "File"

    ''' <summary>
    ''' This closes only this form; reference or conversion windows that it owns close with it.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' ClientAreaOnly leaves out the title bar and border, so the printout is identified only by
    ''' the calculation title box.
    ''' </summary>
    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        ' Prints the form as currently displayed.
        PrintForm1.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
    End Sub

    ''' <summary>
    ''' Save writes a plain text file, one value per line, in this order: title, "Metric" or
    ''' "English", the S'c text, the k text, the design index as "1" to "10", and the result text.
    ''' Open reads the lines back in the same order, so any change to the format must be made in
    ''' both places. The design index line is left empty when none of the buttons is checked.
    ''' </summary>
    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        ' ShowDialog blocks until the dialog closes. Any result other than OK, such as Cancel,
        ' writes nothing and leaves any existing file untouched.
        Dim result As DialogResult = dlgSave.ShowDialog
        If result = Windows.Forms.DialogResult.OK Then
            Dim Writer As StreamWriter
            ' Passing False overwrites an existing file. The boxes are saved as typed, not as
            ' converted values, so a metric file keeps kPa and MPa/m.
            Writer = New StreamWriter(dlgSave.FileName, False)
            ' Open puts whatever the first line holds back into the title box. If the title text
            ' ever contained a line break, it would be split across two lines and every later
            ' value would be read one line late.
            Writer.WriteLine(txtbxTitle.Text)

            ' Open treats only the exact line "Metric" as metric mode; every other value means
            ' English.
            If cbxMetric.Checked = True Then
                ' This literal must equal the string Open compares strMetric against; any other
                ' spelling would be read back as English.
                Writer.WriteLine("Metric")
            Else
                Writer.WriteLine("English")
            End If

            ' The text is saved in the units selected by the checkbox, so the unit line above is
            ' needed to read it back correctly.
            Writer.WriteLine(txtbxSc.Text)

            ' The k text is written exactly as typed, so text that failed to parse, such as
            ' letters, is saved and later restored unchanged. After reopening, Calculate blanks
            ' the result again.
            Writer.WriteLine(txtbxk.Text)

            ' The number written here is the one Open matches against "1" to "10".
            If rbtn1.Checked = True Then
                ' The buttons are tested in the same order as in Calculate, so if more than one
                ' were checked, Save and Calculate would both pick the lowest-numbered one.
                Writer.WriteLine("1")
            ElseIf rbtn2.Checked = True Then
                Writer.WriteLine("2")
            ElseIf rbtn3.Checked = True Then
                Writer.WriteLine("3")
            ElseIf rbtn4.Checked = True Then
                Writer.WriteLine("4")
            ElseIf rbtn5.Checked = True Then
                Writer.WriteLine("5")
            ElseIf rbtn6.Checked = True Then
                Writer.WriteLine("6")
            ElseIf rbtn7.Checked = True Then
                Writer.WriteLine("7")
            ElseIf rbtn8.Checked = True Then
                Writer.WriteLine("8")
            ElseIf rbtn9.Checked = True Then
                Writer.WriteLine("9")
            ElseIf rbtn10.Checked = True Then
                Writer.WriteLine("10")
            Else
                ' Writing an empty line instead of skipping it keeps the file at six lines, so
                ' Open still finds the result on the sixth line when no index was chosen.
                Writer.WriteLine("")
            End If


            ' This saves the displayed text, not dblOutputt, so a metric result is stored in
            ' millimetres with two decimals.
            Writer.WriteLine(lblOutputt.Text)
            ' The writer buffers its output; closing it flushes the lines to disk and releases the
            ' file.
            Writer.Close()
        End If
    End Sub

    ''' <summary>
    ''' Open reads the lines in the order Save wrote them. Setting the text boxes raises their
    ''' TextChanged handlers, which parse the new values. The result is restored from the file as
    ''' saved text and is not recalculated.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim result As DialogResult = dlgOpen.ShowDialog
        If result = Windows.Forms.DialogResult.OK Then
            Dim Reader As StreamReader
            ' StreamWriter writes UTF-8 by default and StreamReader reads UTF-8 by default, so
            ' non-ASCII characters in the title survive a save and a later open.
            Reader = New StreamReader(dlgOpen.FileName)
            ' The Try begins after the reader exists, so the Finally always has an open reader to
            ' close, even if setting one of the controls raises an exception partway through.
            Try
                ' ReadLine returns Nothing at the end of the file, and assigning that to Text leaves
                ' the box empty, so a short file clears the fields that follow.
                txtbxTitle.Text = Reader.ReadLine

                ' This value is kept in a field rather than a local, but only this method reads
                ' it, so its value after Open returns has no effect elsewhere.
                strMetric = Reader.ReadLine
                ' A missing unit line also makes this English, which clears the checkbox.
                If strMetric = "Metric" Then
                    ' Setting the checkbox from the file makes the next Calculate read the
                    ' restored numbers in the units they were saved in: kPa and MPa/m when
                    ' checked, psi and pci when not.
                    cbxMetric.Checked = True
                Else
                    cbxMetric.Checked = False
                End If

                ' Assigning Text raises txtbxSc_TextChanged, which parses the loaded value.
                txtbxSc.Text = Reader.ReadLine

                ' As with the S'c box above, assigning Text here raises txtbxk_TextChanged, which
                ' stores the loaded text in strInputk and parses it.
                txtbxk.Text = Reader.ReadLine

                ' The fifth line holds the design index as Save wrote it: a number from 1 to 10,
                ' or an empty line.
                strbutton = Reader.ReadLine

                ' A line outside "1" to "10", or a missing one, leaves the radio buttons as they were.
                If strbutton = "1" Then
                    ' Checking a radio button clears the others in the same container, so after
                    ' this only the loaded index remains selected.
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

                ' The saved result text is shown as it is; it is not recomputed from the loaded
                ' inputs.
                lblOutputt.Text = Reader.ReadLine

            Finally
                ' Closing the reader releases the file so that it can be saved over later.
                Reader.Close()
            End Try

        End If


    End Sub

#End Region

#Region "Checks for invalid inputs"

    ''' <summary>
    ''' This parses on every keystroke. Calculate parses again before using the value, so these
    ''' results never reach the lookup directly.
    ''' </summary>
    Private Sub txtbxSc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxSc.TextChanged
        ' The text is copied to strInputSc, but Calculate reads txtbxSc.Text itself.
        ' Double.TryParse here uses the current culture, so whether a comma or a point is the
        ' decimal separator depends on the system settings, and the same rule applies in
        ' Calculate.
        strInputSc = txtbxSc.Text
        blnInputSc = Double.TryParse(strInputSc, dblInputSc)
    End Sub

    ''' <summary>
    ''' This handler does for the k box what the S'c handler does. Clearing the box, as Clear does,
    ''' sets blnInputk to False and dblInputk to 0, and the text itself is kept in strInputk.
    ''' </summary>
    Private Sub txtbxk_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxk.TextChanged
        strInputk = txtbxk.Text
        blnInputk = Double.TryParse(strInputk, dblInputk)
    End Sub

#End Region

#Region "References, Conversions, Calculator"

    ''' <summary>
    ''' Each click opens a new modeless window owned by this form; it is minimized and closed
    ''' together with this form.
    ''' </summary>
    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim frmdisplay As New frmReferences
        ' Passing Me as the owner keeps the reference window in front of this form while both are
        ' open.
        frmdisplay.Show(Me)
    End Sub

    ''' <summary>
    ''' Each click opens a new modeless window owned by this form, as with References.
    ''' </summary>
    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim frmdisplay As New frmUnitConversion
        ' The owner argument keeps the conversion window in front of this form while both are
        ' open.
        frmdisplay.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        ' This starts the calculator as a separate process that this form neither waits for nor
        ' tracks.
        System.Diagnostics.Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

#End Region

    ''' <summary>
    ''' Clear unchecks every design index button, leaving none selected, which clicking the buttons
    ''' alone cannot do. The metric checkbox is not changed. Emptying the boxes raises TextChanged,
    ''' and parsing "" fails, so the parse flags become False.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Emptying the title means a Save right after Clear writes an empty first line.
        txtbxTitle.Text = ""
        ' Emptying these two boxes raises both TextChanged handlers, which leave strInputSc and
        ' strInputk empty and set dblInputSc and dblInputk to 0.
        txtbxSc.Text = ""
        txtbxk.Text = ""
        ' After these lines, a Calculate with valid numbers stops at the Invalid DI message until
        ' a button is picked again, and a Save writes an empty index line.
        rbtn1.Checked = False
        rbtn2.Checked = False
        rbtn3.Checked = False
        rbtn4.Checked = False
        rbtn5.Checked = False
        rbtn6.Checked = False
        rbtn7.Checked = False
        rbtn8.Checked = False
        rbtn9.Checked = False
        rbtn10.Checked = False
        ' Clearing the label means a Save made straight after Clear stores an empty result line.
        lblOutputt.Text = ""
    End Sub
End Class
