''' <summary>
''' The pavement calculators: Calculate on each form, the rules it rests on, and the mended faults.
''' Expected values are worked by hand from each form's own labels, formula or table.
''' </summary>
Public Class PavementTests

    ' ----- AASHTO 1993 sections -----

    ''' <summary>Label11: log10(dPSI/2.7) is divided by (0.4+1094/(SN+1)^5.19); metric MR is in kPa.</summary>
    <Fact>
    Public Sub FlexCalculateDividesLogAsLabelShows()
        Using f As New frmPavementFlex()
            f.Show()
            ' Fill sets all six inputs by name before Calculate. A missing box name would throw
            ' from the Find lookup in Fill rather than fail the assertion.
            Fill(f, "txtbxESALr", "5000000", "txtbxZR", "-1.645", "txtbxSo", "0.45", "txtbxSN", "5", "txtbxdPSI", "1.7", "txtbxMR", "5000")
            f.btnCalculate.PerformClick()
            Assert.Equal("7,130,217.07", f.lblOutput.Text)
            ' The computed 7,130,217 here is above the 5,000,000 entered as ESALr.
            Assert.Equal("Valid Design", f.lblOutput2.Text)
            f.cbxMetric.Checked = True
            ' Only MR is refilled, and the other boxes keep their values. 5000 psi × 6.8948 ≈
            ' 34,474 kPa, so the metric result moves only by the rounding in that conversion.
            Fill(f, "txtbxMR", "34474")
            f.btnCalculate.PerformClick()
            Assert.Equal("7,130,315.23", f.lblOutput.Text)
        End Using
    End Sub

    <Fact>
    Public Sub RigidCalculate()
        Using f As New frmPavementRigid()
            f.Show()
            Fill(f, "txtbxESALr", "5000000", "txtbxZR", "-1.645", "txtbxSo", "0.35", "txtbxpt", "2.5", "txtbxdPSI", "1.7",
                 "txtbxSc", "650", "txtbxCd", "1", "txtbxJ", "3.2", "txtbxEc", "5000000", "txtbxk", "200", "txtbxD", "10")
            f.btnCalculate.PerformClick()
            Assert.Equal("6,360,725.38", f.lblOutput.Text)
            ' This form's wording is "Design Valid", while frmPavementFlex uses "Valid Design".
            ' Each form's own text is asserted.
            Assert.Equal("Design Valid", f.lblOutput2.Text)
            f.cbxMetric.Checked = True
            ' D 254 mm is exactly 10 in, but 4500 kPa, 34,500,000 kPa and 54 MPa/m are only near
            ' 650 psi, 5,000,000 psi and 200 pci. That is why the metric result differs from the
            ' US one.
            Fill(f, "txtbxSc", "4500", "txtbxEc", "34500000", "txtbxk", "54", "txtbxD", "254")
            f.btnCalculate.PerformClick()
            Assert.Equal("6,449,038.18", f.lblOutput.Text)
        End Using
    End Sub

    <Fact>
    Public Sub RigidSaveOpenKeepsCd()
        ' GetTempFileName creates an empty file, so deleting it leaves a unique path for Save to
        ' create afresh.
        Dim path As String = IO.Path.GetTempFileName()
        IO.File.Delete(path)
        Using f As New frmPavementRigid()
            f.Show()
            ' Cd and J are given different values, so losing or swapping either field on reload
            ' would show in the assertions.
            Fill(f, "txtbxSc", "650", "txtbxCd", "1.1", "txtbxJ", "3.2")
            AnswerFileDialog(f.dlgSave, path)
            f.ToolStripMenuItem3.PerformClick()
        End Using
        Using f As New frmPavementRigid()
            f.Show()
            AnswerFileDialog(f.dlgOpen, path)
            f.ToolStripMenuItem1.PerformClick()
            Assert.Equal("1.1", f.txtbxCd.Text)
            Assert.Equal("3.2", f.txtbxJ.Text)
        End Using
        IO.File.Delete(path)
    End Sub

    ''' <summary>The additional layer is optional: three layers on a fresh form give SN.</summary>
    <Fact>
    Public Sub SNCalculateThreeLayersOnFreshForm()
        Using f As New frmPavementSN()
            f.Show()
            ' The additional-layer boxes stay empty: 4 × 0.44 + 6 × 0.14 + 8 × 0.11 = 1.76 + 0.84
            ' + 0.88 = 3.48.
            Fill(f, "txtbxta", "4", "txtbxa1", "0.44", "txtbxtb", "6", "txtbxa2", "0.14", "txtbxts", "8", "txtbxa3", "0.11")
            f.btnCalculate.PerformClick()
            Assert.Equal("3.48", f.lblOutput.Text)
            f.cbxMetric.Checked = True
            ' 101.6, 152.4 and 203.2 mm are exactly 4, 6 and 8 in, and the coefficients are
            ' unchanged. So the structural number is again 3.48 with no unit of its own.
            Fill(f, "txtbxta", "101.6", "txtbxtb", "152.4", "txtbxts", "203.2")
            f.btnCalculate.PerformClick()
            Assert.Equal("3.48", f.lblOutput.Text)
        End Using
    End Sub

    ' ----- ESAL and steel -----

    <Fact>
    Public Sub ESALgrthCalculate()
        Using f As New frmPavementESALgrth()
            f.Show()
            ' 100,000 × ((1.04³ − 1) / 0.04) = 100,000 × 3.1216 = 312,160 over three years.
            Fill(f, "txtbxESALy1", "100000", "txtbxi", "4", "txtbxx", "3")
            f.btnCalculate.PerformClick()
            Assert.Equal("312,160.00", f.lblOutput.Text)
            ' No growth: three years of 100,000.
            Fill(f, "txtbxi", "0")
            f.btnCalculate.PerformClick()
            Assert.Equal("300,000.00", f.lblOutput.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ESALpdCalculate()
        Using f As New frmPavementESALpd()
            f.Show()
            ' The expected figure equals 150,000 × 20 / 3.
            Fill(f, "txtbxESALn", "150000", "txtbxn", "3", "txtbxx", "20")
            f.btnCalculate.PerformClick()
            Assert.Equal("1,000,000.00", f.lblOutput.Text)
        End Using
    End Sub

    <Fact>
    Public Sub AsCalculate()
        Using f As New frmPavementAs()
            f.Show()
            ' 1.8 × 80 × 150 / (2 × 30,000) = 0.36. In the metric case 24.384 m and 206,843 kPa
            ' are 80 ft and 30,000 psi, and 2.32 equals 0.36 × 6.4516 rounded.
            Fill(f, "txtbxF", "1.8", "txtbxL", "80", "txtbxw", "150", "txtbxFs", "30000")
            f.btnCalculate.PerformClick()
            Assert.Equal("0.36", f.lblOutput.Text)
            f.cbxMetric.Checked = True
            Fill(f, "txtbxL", "24.384", "txtbxw", "2402.77", "txtbxFs", "206843")
            f.btnCalculate.PerformClick()
            Assert.Equal("2.32", f.lblOutput.Text)
        End Using
    End Sub

    ' ----- Thickness from curves and tables -----

    ''' <summary>Each segment joins the rows on either side: DI 3 from CBR 2.5 to 3 runs from 22 to 19.5 in.</summary>
    <Fact>
    Public Sub DIFlexCalculateJoinsRows()
        Using f As New frmPavementDIFlex()
            f.Show()
            f.rbtn3.Checked = True
            ' CBR 2.75 lies halfway along the segment, so 22 − 0.5 × 2.5 = 20.75 in.
            Fill(f, "txtbxCBR", "2.75")
            f.btnCalculate.PerformClick()
            Assert.Equal("20.75", f.lblOutputt.Text)
            f.cbxMetric.Checked = True
            ' CBR has no unit, so recalculating without refilling only converts the display: 20.75
            ' × 25.4 = 527.05 mm.
            f.btnCalculate.PerformClick()
            Assert.Equal("527.05", f.lblOutputt.Text)
            ' Halfway between the ends they join: DI 1 4.3 to 3.2 in, DI 3 10 to 8.5, DI 4 6.5 to 4.8, DI 7 4.4 to 2.
            f.cbxMetric.Checked = False
            For Each c In {Tuple.Create(f.rbtn1, "17.5", "3.75"), Tuple.Create(f.rbtn3, "9", "9.25"),
                           Tuple.Create(f.rbtn4, "17.5", "5.65"), Tuple.Create(f.rbtn7, "39", "3.20")}
                ' Checking one radio button unchecks the others in its group, so each pass uses
                ' only that pass's design index.
                c.Item1.Checked = True
                Fill(f, "txtbxCBR", c.Item2)
                f.btnCalculate.PerformClick()
                Assert.Equal(c.Item3, f.lblOutputt.Text)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub DIFlexCBROutOfRangeShowsInvalidCBR()
        Using f As New frmPavementDIFlex()
            f.Show()
            f.rbtn3.Checked = True
            ' 51 lies above the CBR range the form accepts, so the message replaces the thickness.
            Fill(f, "txtbxCBR", "51")
            f.btnCalculate.PerformClick()
            Assert.Equal("Invalid CBR", f.lblOutputt.Text)
        End Using
    End Sub

    ''' <summary>DFI 1500, 5% - 100 pcf: (1500-1000)*0.026+45 = 58 in; an empty DFI shows no depth.</summary>
    <Fact>
    Public Sub FPCalculateConvertsOnlyForDisplay()
        Using f As New frmPavementFP()
            f.Show()
            f.rbtn5per100.Checked = True
            Fill(f, "txtbxDFI", "1500")
            f.btnCalculate.PerformClick()
            Assert.Equal("58.00", f.lblOutputFP.Text)
            f.cbxMetric.Checked = True
            ' DFI is not refilled or converted, so only the depth changes: 58 × 25.4 = 1,473.20
            ' mm.
            f.btnCalculate.PerformClick()
            Assert.Equal("1,473.20", f.lblOutputFP.Text)
            Fill(f, "txtbxDFI", "")
            ' An empty DFI gives 0.00 rather than an error message or an exception.
            f.btnCalculate.PerformClick()
            Assert.Equal("0.00", f.lblOutputFP.Text)
        End Using
    End Sub

    ''' <summary>FP 48, t 6, r 1.4: c = 42, s = 0.185c = 7.77, b = 0.725c = 30.45 in; no r picked gives no s and b.</summary>
    <Fact>
    Public Sub FPTCalculateConvertsOnlyForDisplay()
        Using f As New frmPavementFPT()
            f.Show()
            f.rbtnr14.Checked = True
            Fill(f, "txtbxFP", "48", "txtbxt", "6")
            f.btnCalculate.PerformClick()
            Assert.Equal({"42.00", "30.45", "7.77"}, {f.lblOutputc.Text, f.lblOutputb.Text, f.lblOutputs.Text})
            f.cbxMetric.Checked = True
            ' 1219.2 and 152.4 mm are 48 and 6 in. The US results × 25.4 give 1,066.80, 773.43 and
            ' 197.36 (197.358 rounded), asserted in c, b, s order.
            Fill(f, "txtbxFP", "1219.2", "txtbxt", "152.4")
            f.btnCalculate.PerformClick()
            Assert.Equal({"1,066.80", "773.43", "197.36"}, {f.lblOutputc.Text, f.lblOutputb.Text, f.lblOutputs.Text})
            f.rbtnr14.Checked = False
            f.btnCalculate.PerformClick()
            ' c does not depend on r, so it stays at 1,066.80 while b and s fall to 0.00.
            Assert.Equal({"1,066.80", "0.00", "0.00"}, {f.lblOutputc.Text, f.lblOutputb.Text, f.lblOutputs.Text})
        End Using
    End Sub

    ''' <summary>S'c 650-700 psi, k 100-200 pci, DI 7 gives 7 in; 600-650 psi with DI 8 gives 8 in. Saved with no
    ''' DI checked, the result comes back.</summary>
    <Fact>
    Public Sub ParkingLotsCalculate()
        ' A unique temp name, deleted at the end, keeps the saved file from clashing with other
        ' runs.
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".txt")
        Using f As New frmPavementParkingLots()
            f.Show()
            f.rbtn7.Checked = True
            Fill(f, "txtbxSc", "650", "txtbxk", "150")
            f.btnCalculate.PerformClick()
            Assert.Equal("7.00", f.lblOutputt.Text)
            f.rbtn8.Checked = True
            ' k stays at 150 from the previous fill, so only S'c moves from the 650–700 band into
            ' the 600–650 band.
            Fill(f, "txtbxSc", "620")
            f.btnCalculate.PerformClick()
            Assert.Equal("8.00", f.lblOutputt.Text)
            f.rbtn7.Checked = True
            f.cbxMetric.Checked = True
            ' 4600 kPa ≈ 667.2 psi (650–700 band) and 40 MPa/m ≈ 147.4 pci (100–200 band). DI 7
            ' gives 7 in, shown as 177.80 mm.
            Fill(f, "txtbxSc", "4600", "txtbxk", "40")
            f.btnCalculate.PerformClick()
            Assert.Equal("177.80", f.lblOutputt.Text)
            ' No design index is checked when saving, yet the reopened form shows 177.80. The
            ' shown result is therefore stored and restored, not recomputed from the radio
            ' buttons.
            f.rbtn7.Checked = False
            AnswerFileDialog(f.dlgSave, path)
            f.ToolStripMenuItem3.PerformClick()
        End Using
        Using f As New frmPavementParkingLots()
            f.Show()
            AnswerFileDialog(f.dlgOpen, path)
            f.ToolStripMenuItem1.PerformClick()
            Assert.Equal("177.80", f.lblOutputt.Text)
        End Using
        IO.File.Delete(path)
    End Sub

    ''' <summary>S'c 450 and k 100 open their bands: 450-500 psi, 100-200 pci, DI 5 gives 8 in (the lower bands give 9).</summary>
    <Fact>
    Public Sub ParkingLotsBandEdgeBelongsToUpperBand()
        Using f As New frmPavementParkingLots()
            f.Show()
            f.rbtn5.Checked = True
            ' Both values sit exactly on the lower edges of their bands, so this checks which band
            ' owns the boundary.
            Fill(f, "txtbxSc", "450", "txtbxk", "100")
            f.btnCalculate.PerformClick()
            Assert.Equal("8.00", f.lblOutputt.Text)
        End Using
    End Sub

End Class
