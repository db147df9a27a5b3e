''' <summary>
''' Calculate on each road geometry form, with values worked out by hand from the form's own formula.
''' The forms start in English units.
''' </summary>
Public Class RoadGeometryTests

    ''' <summary>
    ''' The boxes are filled only after Show, so the form's Load has already run. The result label
    ''' is read as formatted text with two decimals, so 28.648 must appear as 28.65.
    ''' </summary>
    <Fact>
    Public Sub ArcLCentralAngle()
        ' I = 360(50) / 2(3.1416)(100) = 28.648
        Using f As New frmSurveyArcL()
            f.Show()
            f.txtbxR.Text = "100"
            f.txtbxArcL.Text = "50"
            f.btnCalculate.PerformClick()
            Assert.Equal("28.65", f.lblOutput.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ChordLength()
        ' C = 2(100)sin(30 deg) = 100
        Using f As New frmSurveyChordLngth()
            f.Show()
            f.txtbxR.Text = "100"
            ' The angle typed is the full central angle. The formula halves it, so 60 gives sin
            ' 30° = 0.5 and a chord exactly equal to R.
            f.txtbxAngle.Text = "60"
            f.btnCalculate.PerformClick()
            Assert.Equal("100.00", f.lblOutput.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CurveLength()
        ' LC = 100(90)(2)(3.14159)/360 = 157.080
        Using f As New frmSurveyCrvL()
            f.Show()
            f.txtbxR.Text = "100"
            f.txtbxI.Text = "90"
            f.btnCalculate.PerformClick()
            Assert.Equal("157.08", f.lblOutput.Text)
        End Using
    End Sub

    <Fact>
    Public Sub DegreeOfCurve()
        ' D = 5729.6/1000 = 5.7296
        Using f As New frmSurveyDegCrv()
            f.Show()
            f.txtbxR.Text = "1000"
            f.btnCalculate.PerformClick()
            Assert.Equal("5.73", f.lblOutput.Text)
        End Using
    End Sub

    <Fact>
    Public Sub DistancePIToPC()
        ' T = 500 tan(30 deg) = 500(0.57735) = 288.675
        Using f As New frmSurveyDistPItoPC()
            f.Show()
            f.txtbxR.Text = "500"
            f.txtbxI.Text = "60"
            f.btnCalculate.PerformClick()
            ' 500 tan 30° is 288.6751, just above the halfway point, so two-place rounding gives
            ' 288.68.
            Assert.Equal("288.68", f.lblOutput.Text)
        End Using
    End Sub

    <Fact>
    Public Sub InteriorAngle()
        ' A = arcsin(50/100) = 30 deg
        Using f As New frmSurveyIntAngle()
            f.Show()
            ' X is exactly half of R, so the arcsine is exactly 30° and the label shows a whole
            ' angle as 30.00.
            f.txtbxR.Text = "100"
            f.txtbxX.Text = "50"
            f.btnCalculate.PerformClick()
            Assert.Equal("30.00", f.lblOutput.Text)
        End Using
    End Sub

    <Fact>
    Public Sub RadiusFromDegreeOfCurve()
        ' R = 5729.6/10 = 572.96
        Using f As New frmSurveyRadius()
            f.Show()
            ' This is the inverse of the degree-of-curve test: the same constant is divided by D
            ' instead of R, so together the two tests check both directions.
            f.txtbxD.Text = "10"
            f.btnCalculate.PerformClick()
            Assert.Equal("572.96", f.lblOutput.Text)
        End Using
    End Sub

    <Fact>
    Public Sub TangentOffset()
        ' x = 100 sin 30 = 50; y = 100(1 - cos 30) = 100(1 - 0.86603) = 13.397
        Using f As New frmSurveyTanOff()
            f.Show()
            f.txtbxR.Text = "100"
            f.txtbxI.Text = "30"
            f.btnCalculate.PerformClick()
            ' The form fills two labels: lblOutput1 holds x and lblOutput2 holds y, each rounded
            ' to two places (13.397 becomes 13.40).
            Assert.Equal("50.00", f.lblOutput1.Text)
            Assert.Equal("13.40", f.lblOutput2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SpiralRequiredLengthEnglishAndMetric()
        ' One form instance serves both unit systems, and this form formats its result with three
        ' decimals rather than two.
        Using f As New frmSurveySpirCrvReqL()
            f.Show()
            ' LS = 1.6(50^3)/1000 = 200 ft
            f.txtbxMPH.Text = "50"
            f.txtbxR.Text = "1000"
            f.btnCalculate.PerformClick()
            Assert.Equal("200.000", f.lblOutput.Text)
            ' 100 kph = 62.1372 mph, 500 m = 1640.42 ft: 1.6(62.1372^3)/1640.42 = 234.002 ft = 71.324 m
            f.cbxMetric.Checked = True
            f.txtbxMPH.Text = "100"
            f.txtbxR.Text = "500"
            f.btnCalculate.PerformClick()
            Assert.Equal("71.324", f.lblOutput.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SpiralDeflectionAngle()
        ' A = (12/3)(100/200)^2 = 4(0.25) = 1
        Using f As New frmSurveySpiralCrvDeflAng()
            f.Show()
            ' The squared length ratio makes the deflection grow with the square of distance along
            ' the spiral. At L = LS it would equal AngS/3, which here is 4°.
            f.txtbxAngS.Text = "12"
            f.txtbxL.Text = "100"
            f.txtbxLS.Text = "200"
            f.btnCalculate.PerformClick()
            Assert.Equal("1.00", f.lblOutput.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SpiralLength()
        ' LS = 100(12)/(8/2) = 300
        Using f As New frmSurveySpiralCrvLS()
            f.Show()
            f.txtbxAngS.Text = "12"
            f.txtbxD.Text = "8"
            f.btnCalculate.PerformClick()
            Assert.Equal("300.00", f.lblOutput.Text)
        End Using
    End Sub

    <Fact>
    Public Sub RateOfGradeChange()
        ' r = (3 - (-2))/4 = 1.25
        Using f As New frmSurveyGrdChngeRt()
            f.Show()
            ' A negative G1 and a positive G2 check that the rate is G2 − G1 with signs kept.
            ' Reversing them would give −1.25.
            f.txtbxG1.Text = "-2"
            f.txtbxG2.Text = "3"
            f.txtbxLC.Text = "4"
            f.btnCalculate.PerformClick()
            Assert.Equal("1.25", f.lblOutput.Text)
        End Using
    End Sub

    <Fact>
    Public Sub VerticalCurveMiddleOrdinate()
        ' Grades in percent: M = Abs(3 - (-2))(400)/800 = 2.5
        Using f As New frmSurveyVertCrvMidOrdDist()
            f.Show()
            ' The grades come in the opposite sign order to the rate test. The Abs keeps the
            ' ordinate positive, so swapping G1 and G2 would still give 2.50.
            f.txtbxG1.Text = "3"
            f.txtbxG2.Text = "-2"
            f.txtbxLC.Text = "400"
            f.btnCalculate.PerformClick()
            Assert.Equal("2.50", f.lblOutput.Text)
        End Using
    End Sub

    <Fact>
    Public Sub VerticalCurvePointElevation()
        ' El = (0.5/2)(2^2) + (-1.5)(2) + 100 = 1 - 3 + 100 = 98
        Using f As New frmSurveyVertCrvPntEl()
            f.Show()
            ' R, X, G1 and BVC feed a parabola. The rate term adds 1 and the grade term subtracts
            ' 3 from the BVC elevation of 100.
            f.txtbxR.Text = "0.5"
            f.txtbxX.Text = "2"
            f.txtbxG1.Text = "-1.5"
            f.txtbxBVC.Text = "100"
            f.btnCalculate.PerformClick()
            Assert.Equal("98.00", f.lblOutput.Text)
        End Using
    End Sub

End Class
