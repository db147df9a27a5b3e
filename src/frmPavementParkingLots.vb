''' <summary>
''' Works out a thickness value from two numeric inputs, S'c and k, and a design index chosen with
''' ten radio buttons, using a fixed table. btnCalculate_Click parses both text boxes again and
''' scales them when the metric box is checked. It then validates them in a set order and walks
''' three levels of bands (S'c, then k, then DI) to a single table value, which it scales back and
''' writes to lblOutputt. The Save and Open menu handlers move the same controls through a six-line
''' text file, using one line order, and Clear empties them. The form-level fields are shared
''' scratch state, written both by the TextChanged handlers and by the Calculate handler.
''' </summary>
Public Class frmPavementParkingLots

    ''' <summary>
    ''' These hold the text, the parse flag and the parsed value of txtbxSc. txtbxSc_TextChanged
    ''' writes all three, while btnCalculate_Click rewrites only the flag and the value. After a
    ''' calculation with the metric box checked, dblInputSc holds the scaled figure rather than the
    ''' typed one. It keeps that figure until the next keystroke or click parses the box again.
    ''' </summary>
    Dim strInputSc As String
    Dim blnInputSc As Boolean
    Dim dblInputSc As Double

    ''' <summary>
    ''' These hold the text, the parse flag and the parsed value of txtbxk, kept the same way as the
    ''' S'c trio above. txtbxk_TextChanged writes all three, and btnCalculate_Click rewrites the
    ''' flag and the value. A metric calculation leaves dblInputk holding the scaled figure; for
    ''' example, 27 typed becomes 99.9999.
    ''' </summary>
    Dim strInputk As String
    Dim blnInputk As Boolean
    Dim dblInputk As Double

    Dim strInputDI As String
    Dim blnInputDI As Boolean
    ''' <summary>
    ''' The design index, 1 to 10. It is set to 0 when a calculation runs with no button
    ''' checked.
    ''' </summary>
    Dim IntInputDI As Integer

    ''' <summary>
    ''' Holds the last table value found by btnCalculate_Click, after any metric scaling. It is only
    ''' overwritten when a lookup runs. A click that ends in an "Invalid" message leaves the
    ''' previous number here, and so does btnClear_Click. Only lblOutputt tells the user which case
    ''' happened.
    ''' </summary>
    Dim dblOutputt As Double

    ''' <summary>
    ''' These are scratch holders for the second and fifth lines read by the Open handler: the unit
    ''' word and the design index text. The Open handler is the only code here that sets or reads
    ''' them, so after a load they simply hold those lines of the last file.
    ''' </summary>
    Dim strMetric As String
    Dim strbutton As String

    ''' <summary>
    ''' Turns the two text boxes and the checked radio button into one table value. The steps run in
    ''' a fixed order: parse, scale metric entries, map the radio button to 1 to 10, then validate
    ''' S'c, k and DI in turn. It then selects one of ten S'c bands, one of seven k blocks inside it
    ''' and one of ten DI branches inside that. Finally it scales the value back when metric is
    ''' checked and formats it. Moving the scaling after the range checks would change which inputs
    ''' are accepted.
    ''' </summary>
    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click

        ' Both boxes are parsed again on every click instead of relying on the values the
        ' TextChanged handlers stored. As a result, the in-place metric scaling below starts from
        ' the typed text each time and never compounds across repeated clicks. Double.TryParse
        ' follows the current culture's number format and stores 0 when it fails.
        blnInputSc = Double.TryParse(txtbxSc.Text, dblInputSc)
        blnInputk = Double.TryParse(txtbxk.Text, dblInputk)

        ' Both inputs must parse as numbers. If either fails, nothing is calculated and
        ' lblOutputt is cleared, with no error shown. An empty text box fails to parse.
        If blnInputSc = True And blnInputk = True Then

            ' Metric entries are scaled in place before any range check, so every limit below is
            ' tested against the scaled numbers. For example, 4000 typed for S'c becomes 4000 ×
            ' 0.1450377 = 580.15, which falls in the 550-600 band. Likewise, 27 typed for k
            ' becomes 27 × 3.7037 = 99.9999, just under 100, so it uses the 50-100 k rows rather
            ' than the 100-200 ones.
            If cbxMetric.Checked = True Then
                dblInputSc = dblInputSc * 0.1450377
                dblInputk = dblInputk * 3.7037

            End If




            ' Maps the checked radio button to the design index 1 to 10. The ten buttons sit
            ' directly on the form, so they form one group and at most one is checked. When none
            ' is checked, for example after Clear or on a fresh form, IntInputDI is set to 0 and
            ' "Invalid DI" is shown instead of a thickness.
            If rbtn1.Checked = True Then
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
                IntInputDI = 0
            End If


            ' The checks run S'c first, then k, then DI, and only the first failure is shown. With
            ' S'c 950 and k 10, for example, the label reads "Invalid S'c" and the k problem goes
            ' unmentioned. S'c is accepted from 400 up to but not including 900. In metric mode
            ' that means typed values of about 2758 to 6205: 2757 scales to 399.87 and fails, 6205
            ' scales to 899.96 and passes, and 6206 scales to 900.10 and fails.
            If dblInputSc >= 900 Or dblInputSc < 400 Then
                lblOutputt.Text = "Invalid S'c"


            ElseIf dblInputk > 500 Or dblInputk < 25 Then
                lblOutputt.Text = "Invalid k"
            ElseIf IntInputDI = 0 Then
                lblOutputt.Text = "Invalid DI"
            Else

                ' The outer chain picks one 50-wide S'c band whose lower bound is inclusive, so
                ' 450 exactly belongs to the 450-500 band, not this one. Inside each band, seven
                ' separate If blocks test k over 25-50, 50-100, 100-200, 200-300, 300-400,
                ' 400-500, and 500 and above. Their ranges do not overlap, so for an accepted k
                ' just one block assigns dblOutputt. Ten S'c bands times seven k blocks times ten
                ' DI branches give 700 stored values.
                If dblInputSc >= 400 And dblInputSc < 450 Then


                    ' The 400-450 band with k 25-50 holds the largest values in the table: DI 1
                    ' gives 6, and DI 9 and DI 10 give 12. For example, S'c 420, k 30 and DI 9
                    ' reach this block and set 12, displayed as 12.00. Metric entries that scale
                    ' to the same bands, such as 2900 and 8.1 (giving 420.61 and 29.99997), show
                    ' 304.80.
                    If dblInputk >= 25 And dblInputk < 50 Then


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
                            dblOutputt = 11
                        ElseIf IntInputDI = 8 Then
                            dblOutputt = 11
                        ElseIf IntInputDI = 9 Then
                            dblOutputt = 12
                        ElseIf IntInputDI = 10 Then
                            dblOutputt = 12
                        End If
                    End If

                    ' Within one S'c band, the k block changes the answer only for some DI values.
                    ' At S'c 400-450, moving k from the 25-50 block to this 50-100 block leaves DI
                    ' 1 to DI 4 at 6, 7, 8 and 9. It does, however, drop DI 5 from 10 to 9 and DI
                    ' 10 from 12 to 11.
                    If dblInputk >= 50 And dblInputk < 100 Then


                        If IntInputDI = 1 Then
                            dblOutputt = 6
                        ElseIf IntInputDI = 2 Then
                            dblOutputt = 7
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
                    ' A k of exactly 100 enters this block, because each block's lower bound is
                    ' inclusive and the block above stops below 100. For S'c 430 and DI 10, k 99.9
                    ' and k 100 both give 11. DI 1, by contrast, changes from 6 to 5 across that
                    ' boundary.
                    If dblInputk >= 100 And dblInputk < 200 Then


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
                    ' In metric mode this 200-300 block is reached from typed k values just above
                    ' 54 and below 81. 54 scales to 199.9998 and stays in the 100-200 block, while
                    ' 54.1 scales to 200.37 and lands here.
                    If dblInputk >= 200 And dblInputk < 300 Then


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
                    ' Here is a worked row. S'c 440 and k 350 reach this block, where DI 1 and DI
                    ' 2 both give 5 and DI 5 and DI 6 both give 8. DI 7 through DI 10 all give 9,
                    ' so raising the index beyond 7 does not change the result here.
                    If dblInputk >= 300 And dblInputk < 400 Then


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
                    ' The 400-500 block takes k up to but not including 500. In metric mode that
                    ' covers 135 typed, since 135 × 3.7037 = 499.9995, so that entry uses these
                    ' rows rather than the 500 block below.
                    If dblInputk >= 400 And dblInputk < 500 Then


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
                    ' The k check above rejects anything over 500, so this block is reached only
                    ' when k is exactly 500 after any scaling. For example, S'c 400, k 500 and DI
                    ' 4 give 6, one less than the 7 the 400-500 block gives for k 499.
                    If dblInputk >= 500 Then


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

                ElseIf dblInputSc >= 450 And dblInputSc < 500 Then


                    ' This is the 450-500 band; a metric S'c of 3200 scales to 464.12 and lands
                    ' here. Compared with the 400-450 band at the same k 25-50, DI 1 falls from 6
                    ' to 5 and DI 10 falls from 12 to 11. DI 2 to DI 4 keep 7, 8 and 9.
                    If dblInputk >= 25 And dblInputk < 50 Then


                        If IntInputDI = 1 Then
                            dblOutputt = 5
                        ElseIf IntInputDI = 2 Then
                            dblOutputt = 7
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
                    ' For example, S'c 480, k 75 and DI 3 set 7 here, and the label shows 7.00.
                    ' With metric checked, typed values such as 3300 and 20 scale to 478.62 and
                    ' 74.07, reach the same entry, and show 177.80.
                    If dblInputk >= 50 And dblInputk < 100 Then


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
                    ' For example, S'c 455, k 180 and DI 8 give 10. Raising k to 200 moves the
                    ' inputs into the next block, where DI 8 gives 9 but DI 5 and DI 7 keep 8 and
                    ' 9.
                    If dblInputk >= 100 And dblInputk < 200 Then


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
                    ' In the 450-500 band the k 200-300 row starts 5, 5, 6, so DI 1 and DI 2 share
                    ' 5 and the result only grows from DI 3 on. S'c 500 exactly moves to the next
                    ' band, where DI 2 also gives 5, from that band's own row.
                    If dblInputk >= 200 And dblInputk < 300 Then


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
                    ' S'c 450-500 with k 300-400 is the first row in this band whose DI 1 value is
                    ' 4. For example, S'c 470, k 310 and DI 8 give 8.
                    If dblInputk >= 300 And dblInputk < 400 Then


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
                    If dblInputk >= 400 And dblInputk < 500 Then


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
                    ' This block covers k exactly 500 in the 450-500 band. DI 2 and DI 3 share 5,
                    ' and DI 4 and DI 5 share 6, so neighbouring indices often print the same
                    ' result.
                    If dblInputk >= 500 Then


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
                ElseIf dblInputSc >= 500 And dblInputSc < 550 Then


                    ' This is the 500-550 band; 3500 typed in metric mode scales to 507.63 and
                    ' arrives here. For k 25-50, DI 6 and DI 7 both give 9, and DI 8 to DI 10 give
                    ' 10, so the three highest indices all print 10.00.
                    If dblInputk >= 25 And dblInputk < 50 Then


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
                            dblOutputt = 9
                        ElseIf IntInputDI = 8 Then
                            dblOutputt = 10
                        ElseIf IntInputDI = 9 Then
                            dblOutputt = 10
                        ElseIf IntInputDI = 10 Then
                            dblOutputt = 10
                        End If
                    End If
                    ' For example, S'c 525, k 60 and DI 5 give 8. With the metric box checked,
                    ' typed values such as 3620 and 16.2 reach the same entry, scaling to 525.04
                    ' and 59.99994, and the label then shows 203.20.
                    If dblInputk >= 50 And dblInputk < 100 Then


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
                    ' For example, take S'c 500 exactly, k 150 and DI 6. 500 fails the 450-500
                    ' test and passes this band's lower bound, so the value is 8.
                    If dblInputk >= 100 And dblInputk < 200 Then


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
                    ' In the 500-550 band, k 200-300 is the first row whose DI 1 value drops to 4;
                    ' the rows for lower k start at 5.
                    If dblInputk >= 200 And dblInputk < 300 Then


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
                    ' In metric mode, typed k values from just above 81 up to 108 fall in this
                    ' 300-400 block. 81 scales to 299.9997 and stays in the 200-300 block, 81.01
                    ' scales to 300.04 and lands here, and 108 scales to 399.9996 and also stays
                    ' here.
                    If dblInputk >= 300 And dblInputk < 400 Then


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
                    ' This is k 400-500 in the 500-550 band. DI 1 and DI 2 both give 4, and the
                    ' value reaches 8 only at DI 9 and DI 10.
                    If dblInputk >= 400 And dblInputk < 500 Then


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
                            dblOutputt = 8
                        ElseIf IntInputDI = 10 Then
                            dblOutputt = 8
                        End If
                    End If
                    ' This is k exactly 500 in the 500-550 band. DI 7 through DI 10 all give 7, so
                    ' every one of them prints 7.00.
                    If dblInputk >= 500 Then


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
                ElseIf dblInputSc >= 550 And dblInputSc < 600 Then


                    ' This is the 550-600 band, reached by the 4000 metric example above (580.15).
                    ' At k 25-50 the row is 5, 6, 7, 8, 8, 9, 9, 9, 10, 10, so DI 6 through DI 8
                    ' collapse to one value.
                    If dblInputk >= 25 And dblInputk < 50 Then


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
                    ' As a metric example, typed values 4000 and 20 scale to 580.15 and 74.07 and
                    ' reach this k 50-100 block. With DI 2 they set 5, shown as 127.00.
                    If dblInputk >= 50 And dblInputk < 100 Then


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
                    ' For example, S'c 560, k 120 and DI 9 give 9. The same S'c with k 99 uses the
                    ' row above and also gives 9 for DI 9, but DI 1 goes from 5 there to 4 here.
                    If dblInputk >= 100 And dblInputk < 200 Then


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
                    ' For example, S'c 575 and k 250 with DI 4 give 6. That is one less than the 7
                    ' the same k and DI get in the 500-550 band.
                    If dblInputk >= 200 And dblInputk < 300 Then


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
                    ' This is k 300-400 in the 550-600 band, where DI 6 through DI 8 give 7. A k
                    ' of exactly 400 leaves this block for the next one, where DI 6 drops to 6.
                    If dblInputk >= 300 And dblInputk < 400 Then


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
                    If dblInputk >= 400 And dblInputk < 500 Then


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
                    ' This is k exactly 500 at S'c 550-600. DI 5 through DI 8 all give 6, and DI 9
                    ' and DI 10 give 7.
                    If dblInputk >= 500 Then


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
                ElseIf dblInputSc >= 600 And dblInputSc < 650 Then


                    ' This is the 600-650 band; 4300 typed in metric mode scales to 623.66 and
                    ' lands here. At k 25-50, DI 2 and DI 3 share 6, and DI 7 through DI 10 all
                    ' give 9.
                    If dblInputk >= 25 And dblInputk < 50 Then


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
                            dblOutputt = 9
                        End If
                    End If
                    ' In the 600-650 band, k 50-100 is the first row whose DI 1 value is 4. From
                    ' the 650-700 band upward, every k block starts at 4.
                    If dblInputk >= 50 And dblInputk < 100 Then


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
                    ' Example lookup in the 600 to 650 psi band with k 100-200 pci: DI 4 through
                    ' DI 7 all give 7 in and DI 8 to DI 10 give 8 in. Entries repeat across
                    ' neighbouring indices, so each DI needs its own branch rather than a formula.
                    If dblInputk >= 100 And dblInputk < 200 Then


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
                            dblOutputt = 7
                        ElseIf IntInputDI = 8 Then
                            dblOutputt = 8
                        ElseIf IntInputDI = 9 Then
                            dblOutputt = 8
                        ElseIf IntInputDI = 10 Then
                            dblOutputt = 8
                        End If
                    End If
                    ' For example, S'c 610, k 210 and DI 3 give 5, one less than the 6 the 100-200
                    ' row gives. DI 5, by contrast, gives 7 in both rows.
                    If dblInputk >= 200 And dblInputk < 300 Then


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
                    ' S'c 600-650 with k 300-400 holds the same values as the 550-600 band's k
                    ' 400-500 row, and DI 7 through DI 10 give 7.
                    If dblInputk >= 300 And dblInputk < 400 Then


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
                    ' As a metric example, typed values 4300 and 120 scale to 623.66 and 444.44
                    ' and reach this block. DI 4 then gives 5, shown as 127.00.
                    If dblInputk >= 400 And dblInputk < 500 Then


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
                    ' This is k exactly 500 at S'c 600-650. DI 1 to DI 3 give 4, DI 4 and DI 5
                    ' give 5, and DI 6 to DI 10 give 6.
                    If dblInputk >= 500 Then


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
                ElseIf dblInputSc >= 650 And dblInputSc < 700 Then


                    ' This is the 650-700 band; 4600 typed in metric mode scales to 667.17. From
                    ' here up, DI 1 gives 4 in every k block. For example, S'c 680, k 40 and DI 9
                    ' give 9.
                    If dblInputk >= 25 And dblInputk < 50 Then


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
                    If dblInputk >= 50 And dblInputk < 100 Then


                        ' At S'c 650-700 with k 50-100, DI 4 through DI 6 share 7 and DI 7 through
                        ' DI 10 share 8. Only five distinct results therefore appear across the
                        ' ten indices.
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
                    If dblInputk >= 100 And dblInputk < 200 Then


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
                    ' S'c 650-700 with k 200-300 is a row where DI 10 alone steps up: DI 6 through
                    ' DI 9 give 7, and DI 10 gives 8.
                    If dblInputk >= 200 And dblInputk < 300 Then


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
                    ' For example, S'c 690, k 399.9 and DI 8 give 7. At k 400 the next block gives
                    ' 6 for the same index.
                    If dblInputk >= 300 And dblInputk < 400 Then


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
                    ' This is k 400-500 at S'c 650-700. As a metric example, typed values 4600 and
                    ' 120 scale to 667.17 and 444.44 and reach this block, where DI 5 gives 5,
                    ' printed as 127.00.
                    If dblInputk >= 400 And dblInputk < 500 Then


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
                    ' This is k exactly 500 at S'c 650-700, where the ten indices give three 4s,
                    ' three 5s and four 6s.
                    If dblInputk >= 500 Then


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
                ElseIf dblInputSc >= 700 And dblInputSc < 750 Then


                    ' This is the 700-750 band; 5000 typed in metric mode scales to 725.19. At k
                    ' 25-50, DI 6 to DI 9 all give 8, so only DI 10 reaches 9.
                    If dblInputk >= 25 And dblInputk < 50 Then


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
                    ' For example, S'c 740 and k 90 give 9 with DI 10 but 8 with DI 9.
                    If dblInputk >= 50 And dblInputk < 100 Then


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
                            dblOutputt = 8
                        ElseIf IntInputDI = 8 Then
                            dblOutputt = 8
                        ElseIf IntInputDI = 9 Then
                            dblOutputt = 8
                        ElseIf IntInputDI = 10 Then
                            dblOutputt = 9
                        End If
                    End If
                    If dblInputk >= 100 And dblInputk < 200 Then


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
                            dblOutputt = 8
                        ElseIf IntInputDI = 10 Then
                            dblOutputt = 8
                        End If
                    End If
                    ' For example, S'c 720, k 260 and DI 6 give 6. S'c 700 exactly also lands in
                    ' this band and gives the same, while 699.99 uses the 650-700 row and gives 7.
                    If dblInputk >= 200 And dblInputk < 300 Then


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
                    ' This is k 300-400 at S'c 700-750, where DI 5 through DI 8 give 6. As a
                    ' metric example, typed values 5000 and 100 scale to 725.19 and 370.37, and
                    ' with DI 5 they print 152.40.
                    If dblInputk >= 300 And dblInputk < 400 Then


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
                            dblOutputt = 7
                        ElseIf IntInputDI = 10 Then
                            dblOutputt = 7
                        End If
                    End If
                    If dblInputk >= 400 And dblInputk < 500 Then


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
                    ' This is k exactly 500 at S'c 700-750. DI 1 through DI 4 give 4, DI 5 to DI 7
                    ' give 5, and DI 8 to DI 10 give 6.
                    If dblInputk >= 500 Then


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
                ElseIf dblInputSc >= 750 And dblInputSc < 800 Then


                    ' This is the 750-800 band; 5300 typed in metric mode scales to 768.70. At k
                    ' 25-50, DI 3 and DI 4 share 6, and DI 5 to DI 7 share 7.
                    If dblInputk >= 25 And dblInputk < 50 Then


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
                    ' For example, S'c 760, k 55 and DI 4 give 6, the same value the k 25-50 row
                    ' of this band gives for DI 4.
                    If dblInputk >= 50 And dblInputk < 100 Then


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
                    If dblInputk >= 100 And dblInputk < 200 Then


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
                    ' As a metric example, typed values 5300 and 60 scale to 768.70 and 222.22 and
                    ' use this k 200-300 row. DI 8 gives 7, printed as 177.80.
                    If dblInputk >= 200 And dblInputk < 300 Then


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
                    ' This is k 300-400 at S'c 750-800. DI 6 through DI 10 all give 6, so the top
                    ' five indices print the same result.
                    If dblInputk >= 300 And dblInputk < 400 Then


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
                    If dblInputk >= 400 And dblInputk < 500 Then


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
                    ' This is k exactly 500 at S'c 750-800. DI 1 to DI 4 give 4, DI 5 to DI 9 give
                    ' 5, and only DI 10 gives 6.
                    If dblInputk >= 500 Then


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
                ElseIf dblInputSc >= 800 And dblInputSc < 850 Then


                    ' This is the 800-850 band; 5700 typed in metric mode scales to 826.71. For
                    ' example, S'c 825, k 45 and DI 5 give 7.
                    If dblInputk >= 25 And dblInputk < 50 Then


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
                    ' At S'c 800-850 with k 50-100, DI 6 through DI 10 all give 7. As a metric
                    ' example, typed values 5700 and 15 scale to 826.71 and 55.56 and reach this
                    ' row.
                    If dblInputk >= 50 And dblInputk < 100 Then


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
                    If dblInputk >= 100 And dblInputk < 200 Then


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
                    ' This is S'c 800-850 with k 200-300. DI 1 to DI 3 give 4, and DI 10 alone
                    ' steps up to 7 from the 6 shared by DI 6 to DI 9.
                    If dblInputk >= 200 And dblInputk < 300 Then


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
                    ' For example, S'c 849.99, k 300 and DI 7 give 6. S'c 850 moves to the last
                    ' band, where the same k and DI give 5.
                    If dblInputk >= 300 And dblInputk < 400 Then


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
                    If dblInputk >= 400 And dblInputk < 500 Then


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
                    ' This is k exactly 500 at S'c 800-850. The first five indices give 4, and the
                    ' last five give 5.
                    If dblInputk >= 500 Then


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
                ElseIf dblInputSc >= 850 And dblInputSc < 900 Then


                    ' This is the last band, and it shares its upper limit of 900 with the S'c
                    ' validation above. In metric mode, 6000 typed scales to 870.23 and 6205
                    ' scales to 899.96, and both land here.
                    If dblInputk >= 25 And dblInputk < 50 Then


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
                    ' For example, S'c 899.9, k 99.9 and DI 4 give 6 from this band's k 50-100
                    ' row.
                    If dblInputk >= 50 And dblInputk < 100 Then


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
                    If dblInputk >= 100 And dblInputk < 200 Then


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
                    ' For example, S'c 880, k 280 and DI 5 give 5, while DI 6 through DI 10 all
                    ' give 6.
                    If dblInputk >= 200 And dblInputk < 300 Then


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
                    If dblInputk >= 300 And dblInputk < 400 Then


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
                    ' This is k 400-500 at S'c 850-900. DI 5 through DI 9 give 5, and only DI 10
                    ' gives 6.
                    If dblInputk >= 400 And dblInputk < 500 Then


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
                    ' This is k exactly 500 at S'c 850-900. DI 1 to DI 6 give 4, and DI 7 to DI 10
                    ' give 5.
                    If dblInputk >= 500 Then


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
                            dblOutputt = 4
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
                ' With the metric box checked, the table value is scaled by 25.4 only after the
                ' lookup, so the stored table numbers themselves never change. For example, 4
                ' becomes 101.6 and 12 becomes 304.8.
                If cbxMetric.Checked = True Then
                    dblOutputt = dblOutputt * 25.4
                End If
                ' FormatNumber with two decimal places turns 7 into "7.00" and 177.8 into
                ' "177.80". This label is the only place the result is shown, and Save writes its
                ' text as it stands.
                lblOutputt.Text = FormatNumber(dblOutputt.ToString, 2)
            End If
        Else
            lblOutputt.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Me.Close closes this form. Windows it owns, such as the references and conversion windows
    ''' opened with Show(Me), close with it.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        ' Prints an image of the form as it looks on screen, including the window frame. The
        ' printout therefore shows the current text boxes, the checked DI and the result label,
        ' with no recalculation.
        PrintForm1.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.FullWindow)
    End Sub

    ''' <summary>
    ''' Writes the form to a six-line text file in a fixed order: the title, the word "Metric" or
    ''' "English", the S'c text, the k text, the DI number and the result label text. The Open
    ''' handler reads the lines back in the same order, so the two must change together. The raw box
    ''' text is written, not the parsed or scaled numbers, and nothing is recalculated first.
    ''' </summary>
    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim result As DialogResult

        result = dlgSave.ShowDialog()

        ' Only OK goes on to write; a cancelled dialog leaves any existing file untouched.
        If result = Windows.Forms.DialogResult.OK Then
            ' The False argument makes the writer replace an existing file rather than append to
            ' it.
            Dim objWriter As New System.IO.StreamWriter(dlgSave.FileName, False)

            objWriter.WriteLine(txtbxTitle.Text)
            ' The unit line is the only record of the metric box in the file, and Open compares it
            ' with "Metric".
            If cbxMetric.Checked = True Then
                objWriter.WriteLine("Metric")
            Else
                objWriter.WriteLine("English")
            End If
            objWriter.WriteLine(txtbxSc.Text)
            objWriter.WriteLine(txtbxk.Text)
            ' Writes the design index as "1" to "10". When no radio button is checked, an empty
            ' line is written, so the file always has six lines.
            If rbtn1.Checked = True Then
                objWriter.WriteLine("1")
            ElseIf rbtn2.Checked = True Then
                objWriter.WriteLine("2")
            ElseIf rbtn3.Checked = True Then
                objWriter.WriteLine("3")
            ElseIf rbtn4.Checked = True Then
                objWriter.WriteLine("4")
            ElseIf rbtn5.Checked = True Then
                objWriter.WriteLine("5")
            ElseIf rbtn6.Checked = True Then
                objWriter.WriteLine("6")
            ElseIf rbtn7.Checked = True Then
                objWriter.WriteLine("7")
            ElseIf rbtn8.Checked = True Then
                objWriter.WriteLine("8")
            ElseIf rbtn9.Checked = True Then
                objWriter.WriteLine("9")
            ElseIf rbtn10.Checked = True Then
                objWriter.WriteLine("10")
            Else
                objWriter.WriteLine("")
            End If

            ' The result label is saved as shown, so a file can hold "Invalid k", an empty line or
            ' a formatted number such as 177.80. Loading it later restores that text without
            ' checking it against the saved inputs.
            objWriter.WriteLine(lblOutputt.Text)
            objWriter.Close()
        End If
    End Sub

    ''' <summary>
    ''' Loads a file written by the Save handler, reading the six lines in the order they were
    ''' written and putting each into its control. The result label is filled from the file rather
    ''' than recalculated, so it shows what was on screen when the file was saved.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim result As DialogResult

        result = dlgOpen.ShowDialog()

        ' A cancelled dialog leaves every control as it was.
        If result = Windows.Forms.DialogResult.OK Then
            Dim objReader As New System.IO.StreamReader(dlgOpen.FileName)
            ' The Finally block closes the reader even when setting a control throws; the
            ' exception still propagates after the close.
            Try


                txtbxTitle.Text = objReader.ReadLine
                strMetric = objReader.ReadLine
                ' Any second line other than "Metric" unchecks the box, including "English" and a
                ' missing line at the end of the file.
                If strMetric = "Metric" Then
                    cbxMetric.Checked = True
                Else
                    cbxMetric.Checked = False
                End If
                ' Setting these text boxes raises their TextChanged handlers, so dblInputSc and
                ' dblInputk are parsed again from the loaded text straight away.
                txtbxSc.Text = objReader.ReadLine
                txtbxk.Text = objReader.ReadLine
                strbutton = objReader.ReadLine
                ' Setting one radio button to True unchecks the others in the group. A DI line
                ' that matches none of "1" to "10" changes no button, so the previous selection
                ' stays on screen. The empty line Save writes when nothing was checked is one such
                ' line.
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
                lblOutputt.Text = objReader.ReadLine

            Finally
                objReader.Close()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Parses txtbxSc again on every change. After each keystroke, blnInputSc reports whether the
    ''' current text is a number, and dblInputSc holds that number or 0 when parsing fails.
    ''' btnCalculate_Click parses the box again itself before validating.
    ''' </summary>
    Private Sub txtbxSc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxSc.TextChanged

        strInputSc = txtbxSc.Text
        blnInputSc = Double.TryParse(strInputSc, dblInputSc)

    End Sub

    ''' <summary>
    ''' Works like the S'c handler, for txtbxk. Clearing the box, as btnClear_Click does, leaves
    ''' blnInputk False and dblInputk at 0.
    ''' </summary>
    Private Sub txtbxk_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxk.TextChanged

        strInputk = txtbxk.Text
        blnInputk = Double.TryParse(strInputk, dblInputk)

    End Sub

    ''' <summary>
    ''' Each click creates a new references window and shows it modeless with this form as owner.
    ''' Several can therefore be open at once, and they stay in front of this form.
    ''' </summary>
    Private Sub ReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferenceToolStripMenuItem.Click
        Dim frmRef As New frmReferences

        frmRef.Show(Me)
    End Sub

    ''' <summary>
    ''' Follows the same pattern for the unit conversion window: each click creates a new modeless
    ''' instance owned by this form.
    ''' </summary>
    Private Sub ConversionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConversionsToolStripMenuItem.Click
        Dim frmUC As New frmUnitConversion
        frmUC.Show(Me)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CalculatorToolStripMenuItem.Click
        ' Starts the calculator from a fixed path as a separate process, which keeps running after
        ' this form closes.
        Process.Start("C:\Windows\System32\Calc.exe")
    End Sub

    ''' <summary>
    ''' Resets the title, inputs, DI selection and result. The metric checkbox is left as it is, and
    ''' so are IntInputDI and dblOutputt. Because the inputs become empty, Calculate shows no result
    ''' until new values are typed.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtbxTitle.Text = ""
        ' Emptying the S'c and k boxes raises their TextChanged handlers. Those leave blnInputSc
        ' and blnInputk False, and the two doubles at 0.
        txtbxSc.Text = ""
        txtbxk.Text = ""
        ' Unchecking every button leaves the group with no selection. That is the state in which
        ' Calculate shows "Invalid DI" and Save writes an empty DI line.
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
        lblOutputt.Text = ""
    End Sub
End Class
