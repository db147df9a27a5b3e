''' <summary>
''' The traffic calculators' Calculate, checked against values worked out by hand from each form's formula label.
''' </summary>
Public Class TrafficTests

    ' Sets each text box (box, text, box, text, ...) and clicks Calculate.
    Private Shared Sub Calc(ByVal btn As Button, ByVal ParamArray boxesAndTexts() As Object)
        ' Arguments alternate box and text, so the loop steps by two. They must come in pairs,
        ' with a TextBox at each even index.
        For i As Integer = 0 To boxesAndTexts.Length - 1 Step 2
            CType(boxesAndTexts(i), TextBox).Text = CStr(boxesAndTexts(i + 1))
        Next
        ' Boxes that are not named keep their previous text. Later calls rely on this to change
        ' one input at a time.
        btn.PerformClick()
    End Sub

    <Fact>
    Public Sub CrestPassingLength()
        ' The formula is chosen by comparing LC with S. With grades of ±3 the LC > S form gives
        ' 1939.86. With grades of ±1 the same form would give 2 × 1000² / 3093 = 646.62, which is
        ' below S, so the LC < S form is used instead.
        Using f As New AlvoNo.frmTrafficCrstVrtCrvPass()
            f.Show()
            ' 6 * 1000^2 / 3093 = 1939.86 > S
            Calc(f.btnCalculate, f.txtbxG1, "3", f.txtbxG2, "-3", f.txtbxS, "1000")
            Assert.Equal("LC > S", f.lblOutputLC.Text)
            Assert.Equal("1,939.86", f.lblOutput.Text)
            ' 2 * 1000 - 3093 / 2 = 453.5 < S
            Calc(f.btnCalculate, f.txtbxG1, "1", f.txtbxG2, "-1", f.txtbxS, "1000")
            Assert.Equal("LC < S", f.lblOutputLC.Text)
            Assert.Equal("453.50", f.lblOutput.Text)
            ' Metric: 304.8 m is 1000 ft, so LC is 1939.86 ft = 591.27 m.
            f.cbxMetric.Checked = True
            Calc(f.btnCalculate, f.txtbxG1, "3", f.txtbxG2, "-3", f.txtbxS, "304.8")
            Assert.Equal("591.27", f.lblOutput.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CrestStoppingLength()
        Using f As New AlvoNo.frmTrafficCrstVrtCrvStop()
            f.Show()
            ' 5 * 400^2 / 1329 = 601.96 > S
            Calc(f.btnCalculate, f.txtbxG1, "3", f.txtbxG2, "-2", f.txtbxS, "400")
            Assert.Equal("LC > S", f.lblOutputLC.Text)
            Assert.Equal("601.96", f.lblOutput.Text)
            ' 2 * 500 - 1329 / 2 = 335.5 < S
            Calc(f.btnCalculate, f.txtbxG1, "1", f.txtbxG2, "-1", f.txtbxS, "500")
            Assert.Equal("LC < S", f.lblOutputLC.Text)
            Assert.Equal("335.50", f.lblOutput.Text)
            ' Equal grades need no curve: nothing is shown.
            Calc(f.btnCalculate, f.txtbxG1, "-1")
            Assert.Equal({"", ""}, {f.lblOutputLC.Text, f.lblOutput.Text})
            ' Metric: 121.92 m is 400 ft, so LC is 601.96 ft = 183.48 m.
            f.cbxMetric.Checked = True
            Calc(f.btnCalculate, f.txtbxG1, "3", f.txtbxG2, "-2", f.txtbxS, "121.92")
            Assert.Equal("183.48", f.lblOutput.Text)
        End Using
    End Sub

    <Fact>
    Public Sub MinimumCurveRadius()
        ' The three speeds fall in three friction bands. The middle call changes only the speed
        ' and keeps the 6° angle. The last call zeroes the angle, so the radius is V² / 15f alone.
        Using f As New AlvoNo.frmTrafficMinCrvRad()
            f.Show()
            ' f = 0.12 at 60 mph: 3600 / (15 * (tan 6 + 0.12)) = 1066.173
            Calc(f.btnCalculate, f.txtbxMPH, "60", f.txtbxANG, "6")
            Assert.Equal("1,066.173", f.lblOutput.Text)
            ' f = 0.15 at 40 mph: 1600 / (15 * (tan 6 + 0.15)) = 418.130
            Calc(f.btnCalculate, f.txtbxMPH, "40")
            Assert.Equal("418.130", f.lblOutput.Text)
            ' f = 0.16 below 30 mph: 400 / (15 * 0.16) = 166.667
            Calc(f.btnCalculate, f.txtbxMPH, "20", f.txtbxANG, "0")
            Assert.Equal("166.667", f.lblOutput.Text)
            ' 100 kph = 62.13712 mph, f = 0.11573, radius in ft * 0.3048 = 355.278 m
            f.cbxMetric.Checked = True
            Calc(f.btnCalculate, f.txtbxMPH, "100", f.txtbxANG, "6")
            Assert.Equal("355.278", f.lblOutput.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SkiddingDistance()
        ' G is typed in percent and divided by 100. The metric call changes only the speed, so f =
        ' 0.35 and G = 5 remain and the denominator stays 30 × 0.40 = 12.
        Using f As New AlvoNo.frmTrafficSkiddingDist()
            f.Show()
            ' G 5 % is 0.05: 60^2 / (30 * (0.35 + 0.05)) = 300
            Calc(f.btnCalculate, f.txtbxMPH, "60", f.txtbxf, "0.35", f.txtbxG, "5")
            Assert.Equal("300.000", f.lblOutput.Text)
            ' 62.13712^2 / 12 * 0.3048 = 98.070 m
            f.cbxMetric.Checked = True
            Calc(f.btnCalculate, f.txtbxMPH, "100")
            Assert.Equal("98.070", f.lblOutput.Text)
        End Using
    End Sub

    <Fact>
    Public Sub StoppingSightDistance()
        ' The result is a reaction distance plus a braking distance. The braking part alone equals
        ' the skidding test's 300 for the same speed, f and G.
        Using f As New AlvoNo.frmTrafficStoppingSightDist()
            f.Show()
            ' G 5 % is 0.05: 1.47 * 2.5 * 60 + 60^2 / (30 * (0.35 + 0.05)) = 220.5 + 300
            Calc(f.btnCalculate, f.txtbxMPH, "60", f.txtbxtp, "2.5", f.txtbxf, "0.35", f.txtbxG, "5")
            Assert.Equal("520.500", f.lblOutput.Text)
            ' (1.47 * 2.5 * 62.13712 + 62.13712^2 / 12) * 0.3048 = 167.672 m
            f.cbxMetric.Checked = True
            Calc(f.btnCalculate, f.txtbxMPH, "100")
            Assert.Equal("167.672", f.lblOutput.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SagStoppingLength()
        Using f As New AlvoNo.frmTrafficVrtCrvSagStop()
            f.Show()
            ' 5 * 400^2 / (400 + 1400) = 444.44 > S
            Calc(f.btnCalculate, f.txtbxG1, "-2", f.txtbxG2, "3", f.txtbxS, "400")
            Assert.Equal("LC > S", f.lblOutputLC.Text)
            Assert.Equal("444.44", f.lblOutput.Text)
            ' 2 * 300 - (400 + 1050) / 4 = 237.5 < S
            Calc(f.btnCalculate, f.txtbxG1, "-2", f.txtbxG2, "2", f.txtbxS, "300")
            Assert.Equal("LC < S", f.lblOutputLC.Text)
            Assert.Equal("237.50", f.lblOutput.Text)
            ' S = 60 m = 196.85 ft: (2 * 196.85 - (400 + 3.5 * 196.85) / 4) * 0.3048 = 37.02 m < S
            f.cbxMetric.Checked = True
            ' Only S changes here, so G1 = −2 and G2 = 2 remain from the previous call, giving a
            ' grade difference of 4 in the LC < S form.
            Calc(f.btnCalculate, f.txtbxS, "60")
            Assert.Equal("LC < S", f.lblOutputLC.Text)
            Assert.Equal("37.02", f.lblOutput.Text)
        End Using
    End Sub

End Class
