''' <summary>
''' The menus: each button opens its screen as a form owned by the menu.
''' </summary>
Public Class MenuTests

    ' Clicks the button, checks that exactly one new owned form of type t appeared, and closes it.
    Private Shared Sub AssertOpens(ByVal menu As Form, ByVal btn As Button, ByVal t As Type)
        ' The owned forms are captured before the click, so forms the menu already owned are not
        ' counted as opened by this button.
        Dim before As Form() = menu.OwnedForms
        btn.PerformClick()
        ' Array.IndexOf compares references here, so only form instances that were absent before
        ' the click remain in added.
        Dim added As Form() = Array.FindAll(menu.OwnedForms, Function(o) Array.IndexOf(before, o) < 0)
        ' The check fails if the button opened no form, opened more than one, or opened a form
        ' without setting the menu as its owner, because such a form never appears in OwnedForms.
        Assert.Single(added)
        Assert.IsType(t, added(0))
        ' Closing the new form keeps OwnedForms short for the next call and stops windows piling
        ' up while one menu is exercised button after button.
        added(0).Close()
    End Sub

    <Fact>
    Public Sub SurveyingOpensEachCalculator()
        ' The menu is shown before any clicks so it has a window and can own the forms it opens.
        ' Using disposes it once every button has been tried.
        Using m As New AlvoNo.frmSurveying()
            m.Show()
            ' The buttons are tried in sequence on the same menu instance. Each call relies on the
            ' previous one having closed its form.
            AssertOpens(m, m.btnDistStad, GetType(AlvoNo.frmSurveyingDMS))
            AssertOpens(m, m.btnStadDistIncl, GetType(AlvoNo.frmSurveyStadIncl))
            AssertOpens(m, m.btnHI, GetType(AlvoNo.frmSurveyHI))
            AssertOpens(m, m.btnElevation, GetType(AlvoNo.frmSurveyPtElv))
            AssertOpens(m, m.btnPtElevIncl, GetType(AlvoNo.frmSurveyPtElvIncl))
            AssertOpens(m, m.btnVolAvgEndArea, GetType(AlvoNo.frmSurveyVolAvgEnd))
            AssertOpens(m, m.btnVolGridSq, GetType(AlvoNo.frmSurveyVolGrdSq))
            AssertOpens(m, m.btnTraverseLegLength, GetType(AlvoNo.frmSurveyTraverseLegL))
            AssertOpens(m, m.btnTravAz, GetType(AlvoNo.frmSurveyAzimuth))
            AssertOpens(m, m.btnTravLatDep, GetType(AlvoNo.frmSurveyLatDep))
            AssertOpens(m, m.btnTravArea, GetType(AlvoNo.frmSurveyTravArea))
        End Using
    End Sub

    <Fact>
    Public Sub PavementOpensEachCalculator()
        Using m As New AlvoNo.frmPavement()
            m.Show()
            AssertOpens(m, m.btnPavementESAL, GetType(AlvoNo.frmPavementESAL))
            AssertOpens(m, m.btnPavementESALDP, GetType(AlvoNo.frmPavementESALpd))
            AssertOpens(m, m.btnPavementESALFG, GetType(AlvoNo.frmPavementESALgrth))
            AssertOpens(m, m.btnPavementSN, GetType(AlvoNo.frmPavementSN))
            AssertOpens(m, m.btnPavementRigidAs, GetType(AlvoNo.frmPavementAs))
            AssertOpens(m, m.btnPavementFlexible, GetType(AlvoNo.frmPavementFlex))
            AssertOpens(m, m.btnPavementRigid, GetType(AlvoNo.frmPavementRigid))
            ' This button and the next one open floor-slab calculator types, the same types that
            ' FloorSlabsOpensEachCalculator expects from btnFloorsTL and btnFloorsReinForce.
            AssertOpens(m, m.btnConcRds, GetType(AlvoNo.frmFloorsTrafficLoads))
            AssertOpens(m, m.btnConcReinf, GetType(AlvoNo.frmFloorsReinfTh))
            AssertOpens(m, m.btnConcPvmntModSoil, GetType(AlvoNo.frmFloorsModSoil))
            AssertOpens(m, m.btnConcJointSpace, GetType(AlvoNo.frmFloorsSlabLength))
            AssertOpens(m, m.btnFlexPvmnt, GetType(AlvoNo.frmPavementDIFlex))
            AssertOpens(m, m.btnFlexPvmntStabSoil, GetType(AlvoNo.frmPavementFlexStabSoil))
            AssertOpens(m, m.btnConcParking, GetType(AlvoNo.frmPavementParkingLots))
            AssertOpens(m, m.btnFP, GetType(AlvoNo.frmPavementFP))
            AssertOpens(m, m.btnFPBt, GetType(AlvoNo.frmPavementFPT))
        End Using
    End Sub

    <Fact>
    Public Sub FloorSlabsOpensEachCalculator()
        ' The floor-slab menu is checked the same way: one AssertOpens per button, each naming the
        ' exact form type expected.
        Using m As New AlvoNo.frmConcreteFloorSlabs()
            m.Show()
            AssertOpens(m, m.btnFloorsTL, GetType(AlvoNo.frmFloorsTrafficLoads))
            AssertOpens(m, m.btnFloorStaLL, GetType(AlvoNo.frmFloorsStaLL))
            AssertOpens(m, m.btnStaLLth, GetType(AlvoNo.frmFloorsStaLLthickness))
            AssertOpens(m, m.btnFlexStrength, GetType(AlvoNo.frmConcreteFlexStrength))
            AssertOpens(m, m.btnEdgeWallLoad, GetType(AlvoNo.frmFloorsEdgeWallLd))
            AssertOpens(m, m.btnCtrWallLoad, GetType(AlvoNo.frmFloorsCtrWallLd))
            AssertOpens(m, m.btnEdgeWallLoadTh, GetType(AlvoNo.frmFloorsEdgeWallLdTh))
            AssertOpens(m, m.btnCtrWallLoadTh, GetType(AlvoNo.frmFloorsCtrWallLdTh))
            AssertOpens(m, m.btnFloorsModSoil, GetType(AlvoNo.frmFloorsModSoil))
            AssertOpens(m, m.btnFloorSlabLength, GetType(AlvoNo.frmFloorsSlabLength))
            AssertOpens(m, m.btnFloorsReinForce, GetType(AlvoNo.frmFloorsReinfTh))
            AssertOpens(m, m.btnFiberReinf, GetType(AlvoNo.frmFloorsFiberConcTh))
            AssertOpens(m, m.btnFiberDeflection, GetType(AlvoNo.frmFloorsFiberConcDefl))
            AssertOpens(m, m.btnAllowDefl, GetType(AlvoNo.frmFloorsFiberAllDefl))
        End Using
    End Sub

    <Fact>
    Public Sub StartScreenOpensEachMenu()
        ' Closing the licence dialog (not its Exit button) leaves the start screen open.
        AnswerLicenceDialog(Sub(f) f.Close())
        ' The licence answer is armed before the start screen is created, so the timer is already
        ' polling Application.OpenForms whenever the licence dialog appears.
        Using s As New AlvoNo.frmZalviTor()
            s.Show()
            ' Visible being true shows that closing the licence dialog did not take the start
            ' screen down with it. Otherwise the menu checks below could not run.
            Assert.True(s.Visible)
            ' Each start-screen button should open exactly one menu form owned by the start
            ' screen.
            AssertOpens(s, s.btnTraffic, GetType(AlvoNo.frmTraffic))
            AssertOpens(s, s.btnSurveying, GetType(AlvoNo.frmSurveying))
            AssertOpens(s, s.btnPavement, GetType(AlvoNo.frmPavement))
            AssertOpens(s, s.btnFoundations, GetType(AlvoNo.frmConcreteFloorSlabs))
            AssertOpens(s, s.btnUnitConversions, GetType(AlvoNo.frmUnitConversion))
            AssertOpens(s, s.btnReferences, GetType(AlvoNo.frmReferences))
        End Using
    End Sub

End Class
