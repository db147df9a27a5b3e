''' <summary>
''' The calculators frmSurveyVolAvgEnd, frmPavementESAL and frmPavementFlexStabSoil, driven through
''' their boxes, metric check box and Calculate button.
''' </summary>
Public Class NewCalculatorTests

    <Fact>
    Public Sub VolAvgEndGivesCubicYardsOrCubicMetres()
        Using f As New frmSurveyVolAvgEnd()
            f.Show()
            ' 54 ft * (100 + 170 sf) / 2 = 7290 cf, / 27 = 270 cy.
            f.txtbxA1.Text = "100"
            f.txtbxA2.Text = "170"
            f.txtbxL.Text = "54"
            f.btnCalculate.PerformClick()
            ' The volume is shown with three decimals, so 270 cy appears as "270.000".
            Assert.Equal("270.000", f.lblOutput.Text)
            ' 50 m * (10 + 20 m^2) / 2 = 750 m^3.
            f.cbxMetric.Checked = True
            ' In metric mode the areas and length are read as m² and m, and the result stays in m³
            ' with no division by 27. That is why 750 is shown unchanged.
            f.txtbxA1.Text = "10"
            f.txtbxA2.Text = "20"
            f.txtbxL.Text = "50"
            f.btnCalculate.PerformClick()
            Assert.Equal("750.000", f.lblOutput.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ESALGivesFourthPowerFactorInKipsOrKiloNewtons()
        Using f As New frmPavementESAL()
            f.Show()
            ' (36/18)^4 = 16; 50 passes * 16 = 800.
            f.txtbxW.Text = "36"
            f.txtbxn.Text = "50"
            f.btnCalculate.PerformClick()
            ' The load factor is formatted with four decimals and the ESAL with two. The metric
            ' case uses 80.07 kN where the US case uses 18 kips.
            Assert.Equal("16.0000", f.lblOutputLEF.Text)
            Assert.Equal("800.00", f.lblOutputESAL.Text)
            ' (40.035/80.07)^4 = 0.5^4 = 0.0625; 1000 passes * 0.0625 = 62.5.
            f.cbxMetric.Checked = True
            ' 40.035 is exactly half of 80.07, so the factor is the exact value 0.0625 and no
            ' rounding enters either assertion.
            f.txtbxW.Text = "40.035"
            f.txtbxn.Text = "1000"
            f.btnCalculate.PerformClick()
            Assert.Equal("0.0625", f.lblOutputLEF.Text)
            Assert.Equal("62.50", f.lblOutputESAL.Text)
        End Using
    End Sub

    <Fact>
    Public Sub FlexStabSoilDividesThicknessByEquivalencyFactor()
        Using f As New frmPavementFlexStabSoil()
            f.Show()
            ' 6 in / 1.5 = 4 in; no unit conversion in this form.
            f.txtbxt.Text = "6"
            f.txtbxEF.Text = "1.5"
            f.btnCalculate.PerformClick()
            ' The result is shown with two decimals, and no unit check box is touched because this
            ' form does not convert units.
            Assert.Equal("4.00", f.lblOutputts.Text)
        End Using
    End Sub

End Class
