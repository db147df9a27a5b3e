''' <summary>
''' Calculate on each surveying calculator, with expected values worked out by hand from the form's formula.
''' </summary>
Public Class SurveyingTests

    ''' <summary>
    ''' Each surveying form is filled after Show and reports a formatted string. The later 79,500.00
    ''' shows that thousands separators appear along with the two decimals.
    ''' </summary>
    <Fact>
    Public Sub StadiaDistance()
        Using f As New AlvoNo.frmSurveyingDMS()
            f.Show()
            f.txtbxK.Text = "100"
            f.txtbxR2.Text = "5.25"
            f.txtbxR1.Text = "3.75"
            f.txtbxC.Text = "1"
            f.btnCalculate.PerformClick()
            ' 100 × 1.50 + 1
            Assert.Equal("151.00", f.lblOutput.Text)
        End Using
    End Sub

    <Fact>
    Public Sub StadiaInclinedSighting()
        ' K times the rod interval of 1.5 gives 150 for X. Y uses half of that, 75, with the
        ' doubled angle, because sin 2θ / 2 equals sin θ cos θ. C enters X through cos and Y
        ' through sin.
        Using f As New AlvoNo.frmSurveyStadIncl()
            f.Show()
            f.txtbxK.Text = "100"
            f.txtbxR2.Text = "2.5"
            f.txtbxR1.Text = "1"
            f.txtbxC.Text = "1"
            f.txtbxAngle.Text = "30"
            f.btnCalculate.PerformClick()
            ' X = 150 × cos²30° + cos30° = 112.5 + 0.866; Y = 75 × sin60° + sin30° = 64.952 + 0.5
            Assert.Equal("113.37", f.lblOutputX.Text)
            Assert.Equal("65.45", f.lblOutputY.Text)
        End Using
    End Sub

    <Fact>
    Public Sub InstrumentHeight()
        ' The instrument height is the benchmark elevation plus the rod reading: 250.5 + 4.37 =
        ' 254.87.
        Using f As New AlvoNo.frmSurveyHI()
            f.Show()
            f.txtbxBME.Text = "250.5"
            f.txtbxR.Text = "4.37"
            f.btnCalculate.PerformClick()
            Assert.Equal("254.87", f.lblOutput.Text)
        End Using
    End Sub

    <Fact>
    Public Sub PointElevationsFromHI()
        ' Each point's elevation is HI minus that row's rod reading, for example 105.25 − 3.4 =
        ' 101.85 and 105.25 − 5.5 = 99.75. The label joins the number typed in the Pt box with
        ' that elevation.
        Using f As New AlvoNo.frmSurveyPtElv()
            f.Show()
            f.txtbxHI.Text = "105.25"
            f.txtbxPt1.Text = "7" : f.txtbxR1.Text = "3.4"
            f.txtbxPt2.Text = "8" : f.txtbxR2.Text = "2"
            f.txtbxPt3.Text = "9" : f.txtbxR3.Text = "3"
            f.txtbxPt4.Text = "10" : f.txtbxR4.Text = "4"
            f.txtbxPt5.Text = "11" : f.txtbxR5.Text = "5.5"
            f.btnCalculate.PerformClick()
            Assert.Equal("Pt. 7, El. 101.85", f.lblOutput1.Text)
            Assert.Equal("Pt. 8, El. 103.25", f.lblOutput2.Text)
            Assert.Equal("Pt. 9, El. 102.25", f.lblOutput3.Text)
            Assert.Equal("Pt. 10, El. 101.25", f.lblOutput4.Text)
            Assert.Equal("Pt. 11, El. 99.75", f.lblOutput5.Text)
        End Using
    End Sub

    <Fact>
    Public Sub PointElevationsInclinedSighting()
        ' Each row pairs a point with its own rod readings and vertical angle. The negative angle
        ' on point 2 puts that elevation below HI.
        Using f As New AlvoNo.frmSurveyPtElvIncl()
            f.Show()
            f.txtbxHI.Text = "100"
            f.txtbxK.Text = "100"
            f.txtbxC.Text = "1"
            f.txtbxPt1.Text = "1" : f.txtbxPt1R2.Text = "2" : f.txtbxPt1R1.Text = "1" : f.txtbxAngle1.Text = "30"
            f.txtbxPt2.Text = "2" : f.txtbxPt2R2.Text = "1.5" : f.txtbxPt2R1.Text = "1" : f.txtbxAngle2.Text = "-10"
            f.btnCalculate.PerformClick()
            ' 100 + 50 × sin60° + sin30° = 143.801; 100 + 25 × sin(-20°) + sin(-10°) = 91.276
            Assert.Equal("Pt. 1, El. 143.80", f.lblOutput1.Text)
            Assert.Equal("Pt. 2, El. 91.28", f.lblOutput2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub VolumeGridSquare()
        ' Depths are El2 − El1 at each point (2, 4, 1 and 3). Each pair of points forms a
        ' trapezoid end area, and the volume is the average end area times L.
        Using f As New AlvoNo.frmSurveyVolGrdSq()
            f.Show()
            f.txtbxPt1El1.Text = "10" : f.txtbxPt1El2.Text = "12"
            f.txtbxPt2El1.Text = "10" : f.txtbxPt2El2.Text = "14"
            f.txtbxL12.Text = "10"
            f.txtbxPt3El1.Text = "20" : f.txtbxPt3El2.Text = "21"
            f.txtbxPt4El1.Text = "20" : f.txtbxPt4El2.Text = "23"
            f.txtbxL34.Text = "5"
            f.txtbxL.Text = "27"
            f.btnCalculate.PerformClick()
            ' A12 = 10 × (2 + 4) / 2, A34 = 5 × (1 + 3) / 2, volume = (30 + 10) / 2 × 27 ft³ = 20 cy
            Assert.Equal("30.00", f.lblOutput1.Text)
            Assert.Equal("10.00", f.lblOutput2.Text)
            Assert.Equal("20.000", f.lblOutput3.Text)
            ' Metric: the same numbers in metres give 540 m³.
            f.cbxMetric.Checked = True
            ' Only the checkbox changes before this click. The English volume is divided by 27 for
            ' cubic yards and the metric one is not, so 20 × 27 = 540.
            f.btnCalculate.PerformClick()
            Assert.Equal("540.000", f.lblOutput3.Text)
        End Using
    End Sub

    <Fact>
    Public Sub TraverseLegLength()
        ' The leg length is the hypotenuse of departure and latitude: √(5² + 12²) = √169 = 13.
        Using f As New AlvoNo.frmSurveyTraverseLegL()
            f.Show()
            f.txtbxDep.Text = "5"
            f.txtbxLat.Text = "12"
            f.btnCalculate.PerformClick()
            Assert.Equal("13.00", f.lblOutput.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Azimuth()
        ' Departure over latitude is 0.75 for both 3/4 and −3/−4, so the second pair checks that
        ' the quadrant is chosen from the signs and not from the ratio alone.
        Using f As New AlvoNo.frmSurveyAzimuth()
            f.Show()
            f.txtbxDep.Text = "3"
            f.txtbxLat.Text = "4"
            f.btnCalculate.PerformClick()
            ' Atan(0.75) = 36.870°
            Assert.Equal("36.87", f.lblOutput.Text)
            ' The opposite leg points the other way: 180° + 36.87°.
            f.txtbxDep.Text = "-3"
            f.txtbxLat.Text = "-4"
            f.btnCalculate.PerformClick()
            Assert.Equal("216.87", f.lblOutput.Text)
        End Using
    End Sub

    <Fact>
    Public Sub LatitudeAndDeparture()
        ' With length 100 and azimuth 60°, the expected values are 100 cos 60° = 50 in lblOutput1
        ' and 100 sin 60° = 86.60 in lblOutput2.
        Using f As New AlvoNo.frmSurveyLatDep()
            f.Show()
            f.txtbxL.Text = "100"
            f.txtbxAz.Text = "60"
            f.btnCalculate.PerformClick()
            Assert.Equal("50.00", f.lblOutput1.Text)
            Assert.Equal("86.60", f.lblOutput2.Text)
        End Using
    End Sub

    <Fact>
    Public Sub TraverseAreaByCoordinates()
        ' The five corners are entered in order around the polygon. A1 and A2 are the two
        ' cross-product sums, and the area is half their difference. In English units it is shown
        ' in acres: 30000 / 43560 = 0.689.
        Using f As New AlvoNo.frmSurveyTravArea()
            f.Show()
            f.txtbxX1.Text = "10" : f.txtbxY1.Text = "10"
            f.txtbxX2.Text = "210" : f.txtbxY2.Text = "10"
            f.txtbxX3.Text = "210" : f.txtbxY3.Text = "110"
            f.txtbxX4.Text = "110" : f.txtbxY4.Text = "210"
            f.txtbxX5.Text = "10" : f.txtbxY5.Text = "110"
            f.btnCalculate.PerformClick()
            ' A1 = 100 + 23100 + 44100 + 12100 + 100, A2 = 2100 + 2100 + 12100 + 2100 + 1100;
            ' area = 60000 / 2 = 30000 sf = 0.689 ac
            Assert.Equal("79,500.00", f.lblOutput1.Text)
            Assert.Equal("19,500.00", f.lblOutput2.Text)
            Assert.Equal("0.689", f.lblOutput3.Text)
            ' Metric: 30000 m² = 3 ha.
            f.cbxMetric.Checked = True
            f.btnCalculate.PerformClick()
            ' The metric box changes only the area unit. The cross-product sum stays 79,500.00,
            ' while the area is shown in hectares.
            Assert.Equal("79,500.00", f.lblOutput1.Text)
            Assert.Equal("3.000", f.lblOutput3.Text)
        End Using
    End Sub

    <Fact>
    Public Sub InputThatDoesNotParseClearsPreviousResult()
        ' The first click leaves 13.00 in the label, so the empty label after "5x" shows that a
        ' failed parse clears the old result rather than leaving it.
        Using f As New AlvoNo.frmSurveyTraverseLegL()
            f.Show()
            f.txtbxDep.Text = "5"
            f.txtbxLat.Text = "12"
            f.btnCalculate.PerformClick()
            f.txtbxDep.Text = "5x"
            f.btnCalculate.PerformClick()
            Assert.Equal("", f.lblOutput.Text)
        End Using
    End Sub

End Class
