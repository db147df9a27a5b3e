''' <summary>
''' The concrete floor calculators: Calculate on each form, the rules it rests on, and the mended faults.
''' Expected values are worked by hand from each form's own labels, formula or table.
''' </summary>
Public Class FloorsTests

    ''' <summary>Sets text boxes by name (name, text, name, text, ...) and clicks Calculate.</summary>
    Private Shared Sub Calc(f As Form, ParamArray pairs() As String)
        Fill(f, pairs)
        CType(f.Controls.Find("btnCalculate", True)(0), Button).PerformClick()
    End Sub

    ' ----- Formulas -----

    <Fact>
    Public Sub FlexStrengthCalculate()
        Using f As New frmConcreteFlexStrength()
            f.Show()
            ' 4000^0.667 = 252.68; * 2.3 = 581.17 psi.
            Calc(f, "txtbxfc", "4000")
            Assert.Equal("581.17", f.lblOutput.Text)
            ' 27579 kPa is 4000 psi; 581.17 psi is 4007.01 kPa.
            f.cbxMetric.Checked = True
            Calc(f, "txtbxfc", "27579")
            Assert.Equal("4,007.01", f.lblOutput.Text)
        End Using
    End Sub

    ' fc = 3600 psi (root 60), k = 100 pci, te = 6 in: k / (19000 * 60 * 216) = 4.0611E-7, ^0.25 = 0.025244.
    ' Metric 27579 kPa, 27 MPa/m, 152.4 mm are 4000 psi, 100 pci, 6 in; the plf result is * 14.5939 N/m.
    <Fact>
    Public Sub CtrWallLdCalculate()
        Using f As New frmFloorsCtrWallLd()
            f.Show()
            ' 12.8 * 60 * 36 * 0.025244 = 697.95 plf.
            Calc(f, "txtbxfc", "3600", "txtbxk", "100", "txtbxte", "6")
            Assert.Equal("697.950", f.lblOutput.Text)
            f.cbxMetric.Checked = True
            ' 726.078 plf * 14.5939 = 10,596.30 N/m.
            Calc(f, "txtbxfc", "27579", "txtbxk", "27", "txtbxte", "152.4")
            Assert.Equal("10,596.300", f.lblOutput.Text)
        End Using
    End Sub

    <Fact>
    Public Sub EdgeWallLdCalculate()
        Using f As New frmFloorsEdgeWallLd()
            f.Show()
            ' 9.93 * 60 * 36 * 0.025244 = 541.46 plf.
            Calc(f, "txtbxfc", "3600", "txtbxk", "100", "txtbxte", "6")
            Assert.Equal("541.456", f.lblOutput.Text)
            f.cbxMetric.Checked = True
            ' 563.278 plf * 14.5939 = 8,220.41 N/m.
            Calc(f, "txtbxfc", "27579", "txtbxk", "27", "txtbxte", "152.4")
            Assert.Equal("8,220.411", f.lblOutput.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CtrWallLdThCalculate()
        Using f As New frmFloorsCtrWallLdTh()
            f.Show()
            ' (1000 / (12.8 * 60))^4 = 2.87443; * 19000 * 60 / 100 = 32768.5; ^0.2 = 8.00 in.
            Calc(f, "txtbxfc", "3600", "txtbxk", "100", "txtbxP", "1000")
            Assert.Equal("8.00", f.lblOutput.Text)
            f.cbxMetric.Checked = True
            ' 4000 psi, 100 pci, 14594 N/m = 1000 plf give 7.7512 in = 196.88 mm.
            Calc(f, "txtbxfc", "27579", "txtbxk", "27", "txtbxP", "14594")
            Assert.Equal("196.88", f.lblOutput.Text)
        End Using
    End Sub

    <Fact>
    Public Sub EdgeWallLdThCalculate()
        Using f As New frmFloorsEdgeWallLdTh()
            f.Show()
            ' (1000 / (9.93 * 60))^4 = 7.9363; * 19000 * 60 / 100 = 90473; ^0.2 = 9.80 in.
            Calc(f, "txtbxfc", "3600", "txtbxk", "100", "txtbxP", "1000")
            Assert.Equal("9.80", f.lblOutput.Text)
            f.cbxMetric.Checked = True
            ' 4000 psi, 100 pci, 1000 plf give 9.4968 in = 241.22 mm.
            Calc(f, "txtbxfc", "27579", "txtbxk", "27", "txtbxP", "14594")
            Assert.Equal("241.22", f.lblOutput.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ModSoilCalculate()
        Using f As New frmFloorsModSoil()
            f.Show()
            ' 8^1.4 = 18.379; (0.0063 * 8000000^(1/3) * 4)^1.4 = 5.04^1.4 = 9.625; 8.754^(1/1.4) = 4.71 in.
            Calc(f, "txtbxh", "8", "txtbxhs", "4", "txtbxEf", "8000000")
            Assert.Equal("4.71", f.lblOutput.Text)
            f.cbxMetric.Checked = True
            ' 203.2 mm, 101.6 mm, 55158056 kPa are 8 in, 4 in, 8000000 psi: 4.70987 in = 119.63 mm.
            Calc(f, "txtbxh", "203.2", "txtbxhs", "101.6", "txtbxEf", "55158056")
            Assert.Equal("119.63", f.lblOutput.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SlabLengthCalculate()
        Using f As New frmFloorsSlabLength()
            f.Show()
            ' (0.00047 * 6 * (60000 * 0.1)^2)^(1/3) = 101520^(1/3) = 46.650 ft.
            Calc(f, "txtbxhr", "6", "txtbxfs", "60000", "txtbxS", "0.1")
            Assert.Equal("46.650", f.lblOutput.Text)
            f.cbxMetric.Checked = True
            ' 152.4 mm and 413685 kPa are 6 in and 60000 psi: 46.6499 ft * 0.3048 = 14.219 m.
            Calc(f, "txtbxhr", "152.4", "txtbxfs", "413685", "txtbxS", "0.1")
            Assert.Equal("14.219", f.lblOutput.Text)
        End Using
    End Sub

    <Fact>
    Public Sub StaLLCalculate()
        Using f As New frmFloorsStaLL()
            f.Show()
            ' kh/E = 100 * 4 / 4000000 = 0.0001, root 0.01: 257.876 * 300 * 0.01 = 773.628 psf.
            Calc(f, "txtbxs", "300", "txtbxk", "100", "txtbxh", "4", "txtbxE", "4000000")
            Assert.Equal("773.628", f.lblOutput.Text)
            f.cbxMetric.Checked = True
            ' 2068 kPa = 299.94 psi, 100 pci, 4 in, 4000000 psi: 773.47 psf * 47.880 = 37,033.836 N/m2.
            Calc(f, "txtbxs", "2068", "txtbxk", "27", "txtbxh", "101.6", "txtbxE", "27579028")
            Assert.Equal("37,033.836", f.lblOutput.Text)
        End Using
    End Sub

    <Fact>
    Public Sub StaLLthicknessCalculate()
        Using f As New frmFloorsStaLLthickness()
            f.Show()
            ' (773.628 / (257.876 * 300))^2 = 0.0001; * 4000000 / 100 = 4.000 in.
            Calc(f, "txtbxw", "773.628", "txtbxs", "300", "txtbxk", "100", "txtbxE", "4000000")
            Assert.Equal("4.000", f.lblOutput.Text)
            f.cbxMetric.Checked = True
            ' 37000 N/m2 = 772.76 psf, 299.94 psi, 100 pci, 4000000 psi: 3.9927 in = 101.414 mm.
            Calc(f, "txtbxw", "37000", "txtbxs", "2068", "txtbxk", "27", "txtbxE", "27579028")
            Assert.Equal("101.414", f.lblOutput.Text)
        End Using
    End Sub

    ' ----- Charts and tables -----

    <Fact>
    Public Sub FiberAllDeflCalculate()
        Using f As New frmFloorsFiberAllDefl()
            f.Show()
            ' 100 to 1000 passes: 0.221 - 500 * 0.0000911 = 0.17545 in; * 25.4 = 4.456 mm.
            Calc(f, "txtbxTP", "500")
            Assert.Equal("0.18", f.lblOutput.Text)
            f.cbxMetric.Checked = True
            Calc(f, "txtbxTP", "500")
            Assert.Equal("4.46", f.lblOutput.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ReinfThCalculate()
        Using f As New frmFloorsReinfTh()
            f.Show()
            ' One inch: (10 - 7) * 0.1 + 0.08 = 0.38 %; two inches: (13 - 10) * 0.2 + 0.13 = 0.73 %.
            f.btnOne.Checked = True
            Calc(f, "txtbxh", "10")
            Assert.Equal("0.38", f.lblOutput.Text)
            f.btnTwo.Checked = True
            Calc(f, "txtbxh", "10")
            Assert.Equal("0.73", f.lblOutput.Text)
            ' 254 mm = 10 in.
            f.cbxMetric.Checked = True
            f.btnOne.Checked = True
            Calc(f, "txtbxh", "254")
            Assert.Equal("0.38", f.lblOutput.Text)
            ' The two-inch curve starts at 8 in, so 190.5 mm (7.5 in) is out of its range.
            f.btnTwo.Checked = True
            Calc(f, "txtbxh", "190.5")
            Assert.Equal("h value out of range", f.lblOutput.Text)
        End Using
    End Sub

    <Fact>
    Public Sub FiberConcThCalculate()
        Using f As New frmFloorsFiberConcTh()
            f.Show()
            ' S'c 600 to 650, k 100 to 200, DI 7: 6.5 in.
            f.rbtn7.Checked = True
            Calc(f, "txtbxSc", "600", "txtbxk", "150")
            Assert.Equal("6.500", f.lblOutputt.Text)
            ' 4000 kPa = 580.2 psi (550 to 600), 50 MPa/m = 185.2 pci (100 to 200), DI 7: 7 in = 177.8 mm.
            f.cbxMetric.Checked = True
            Calc(f, "txtbxSc", "4000", "txtbxk", "50")
            Assert.Equal("177.800", f.lblOutputt.Text)
        End Using
    End Sub

    <Fact>
    Public Sub TrafficLoadsCalculate()
        Using f As New frmFloorsTrafficLoads()
            f.Show()
            ' S'c 650 to 700, k 200 to 300, DI 4: 6 in.
            f.rbtn4.Checked = True
            Calc(f, "txtbxSc", "650", "txtbxk", "250")
            Assert.Equal("6.00", f.lblOutputt.Text)
            ' 3500 kPa = 507.6 psi (500 to 550), 50 MPa/m = 185.2 pci (100 to 200), DI 3: 6 in = 152.4 mm.
            f.cbxMetric.Checked = True
            f.rbtn3.Checked = True
            Calc(f, "txtbxSc", "3500", "txtbxk", "50")
            Assert.Equal("152.40", f.lblOutputt.Text)
            ' With no design index checked there is no thickness to show.
            f.rbtn3.Checked = False
            Calc(f, "txtbxSc", "3500", "txtbxk", "50")
            Assert.Equal("Invalid DI", f.lblOutputt.Text)
        End Using
    End Sub

    ''' <summary>Bands include their lower edge: S'c 450 and k 100 give 8 in; the bands below give 9 in.</summary>
    <Fact>
    Public Sub TrafficLoadsBandEdgeTakesUpperBand()
        Using f As New frmFloorsTrafficLoads()
            f.Show()
            f.rbtn5.Checked = True
            Calc(f, "txtbxSc", "450", "txtbxk", "100")
            Assert.Equal("8.00", f.lblOutputt.Text)
        End Using
    End Sub

    <Fact>
    Public Sub OutOfRangeShowsFormsMessage()
        Using f As New frmFloorsFiberConcTh()
            f.Show()
            f.rbtn1.Checked = True
            Calc(f, "txtbxSc", "1000", "txtbxk", "100")
            Assert.Equal("Invalid S'c", f.lblOutputt.Text)
        End Using
        Using f As New frmFloorsTrafficLoads()
            f.Show()
            f.rbtn1.Checked = True
            Calc(f, "txtbxSc", "900", "txtbxk", "100")
            Assert.Equal("Invalid S'c", f.lblOutputt.Text)
        End Using
        Using f As New frmFloorsReinfTh()
            f.Show()
            f.btnOne.Checked = True
            Calc(f, "txtbxh", "14")
            Assert.Equal("h value out of range", f.lblOutput.Text)
        End Using
        Using f As New frmFloorsFiberAllDefl()
            f.Show()
            Calc(f, "txtbxTP", "50")
            Assert.Equal("Invalid TP", f.lblOutput.Text)
        End Using
    End Sub

    ' ----- Mends of frmFloorsFiberConcDefl -----

    ''' <summary>The range messages stay on screen instead of being overwritten by the old result.</summary>
    <Fact>
    Public Sub FiberConcDeflKeepsRangeMessages()
        Using f As New frmFloorsFiberConcDefl()
            f.Show()
            f.rbtn100.Checked = True
            Calc(f, "txtbxT", "4", "txtbxk", "100")
            Assert.Equal("Invalid T", f.lblOutput.Text)
            Calc(f, "txtbxT", "8", "txtbxk", "600")
            Assert.Equal("Invalid k", f.lblOutput.Text)
        End Using
    End Sub

    ''' <summary>k takes the row at or below it, as T takes its band: T 8 to 8.5 in, 100 kips.</summary>
    <Fact>
    Public Sub FiberConcDeflCalculateUsesRowAtOrBelowK()
        Using f As New frmFloorsFiberConcDefl()
            f.Show()
            f.rbtn100.Checked = True
            Calc(f, "txtbxT", "8", "txtbxk", "150")
            Assert.Equal("0.042", f.lblOutput.Text)
            Calc(f, "txtbxT", "8", "txtbxk", "450")
            Assert.Equal("0.020", f.lblOutput.Text)
            Calc(f, "txtbxT", "8", "txtbxk", "500")
            Assert.Equal("0.017", f.lblOutput.Text)
            ' 210 mm = 8.27 in, 121.5 MPa/m = 450.0 pci: 0.020 in * 25.4 = 0.508 mm.
            f.cbxMetric.Checked = True
            Calc(f, "txtbxT", "210", "txtbxk", "121.5")
            Assert.Equal("0.508", f.lblOutput.Text)
        End Using
    End Sub

End Class
