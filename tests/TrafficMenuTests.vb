''' <summary>
''' frmTraffic: each button opens its calculator as a new form owned by the menu.
''' </summary>
Public Class TrafficMenuTests

    <Fact>
    Public Sub ButtonsOpenTheirCalculators()
        ' For each button, the forms the menu owns are captured before the click and compared
        ' after it. Exactly one new owned form of the matching type must appear.
        Dim menu As New AlvoNo.frmTraffic()
        menu.Show()
        Dim buttons() As Button = {menu.btnCrstVrtCrvPass, menu.btnStoppingSightDist, menu.btnCrstVrtCrvStop,
            menu.btnVrtCrvSagStop, menu.btnSkiddingDist, menu.btnMinCrvRad, menu.btnDegCrv, menu.btnRadius,
            menu.btnCrvL, menu.btnArcL, menu.btnChordLngth, menu.btnDistPItoPC, menu.btnTanOff, menu.btnIntAngle,
            menu.btnGrdChngeRt, menu.btnVertCrvPntEl, menu.btnVertCrvMidOrdDist, menu.btnSpirCrvReqL,
            menu.btnSpiralCrvLS, menu.btnSpiralCrvDeflAng}
        ' The kinds array is paired with the buttons array by index, so both must keep the same
        ' length and order. Several traffic buttons open the surveying forms.
        Dim kinds() As Type = {GetType(AlvoNo.frmTrafficCrstVrtCrvPass), GetType(AlvoNo.frmTrafficStoppingSightDist),
            GetType(AlvoNo.frmTrafficCrstVrtCrvStop), GetType(AlvoNo.frmTrafficVrtCrvSagStop),
            GetType(AlvoNo.frmTrafficSkiddingDist), GetType(AlvoNo.frmTrafficMinCrvRad), GetType(AlvoNo.frmSurveyDegCrv),
            GetType(AlvoNo.frmSurveyRadius), GetType(AlvoNo.frmSurveyCrvL), GetType(AlvoNo.frmSurveyArcL),
            GetType(AlvoNo.frmSurveyChordLngth), GetType(AlvoNo.frmSurveyDistPItoPC), GetType(AlvoNo.frmSurveyTanOff),
            GetType(AlvoNo.frmSurveyIntAngle), GetType(AlvoNo.frmSurveyGrdChngeRt), GetType(AlvoNo.frmSurveyVertCrvPntEl),
            GetType(AlvoNo.frmSurveyVertCrvMidOrdDist), GetType(AlvoNo.frmSurveySpirCrvReqL),
            GetType(AlvoNo.frmSurveySpiralCrvLS), GetType(AlvoNo.frmSurveySpiralCrvDeflAng)}
        For i As Integer = 0 To buttons.Length - 1
            Dim before() As Form = menu.OwnedForms
            buttons(i).PerformClick()
            Dim added() As Form = Array.FindAll(menu.OwnedForms, Function(f) Array.IndexOf(before, f) < 0)
            Assert.Single(added)
            Assert.IsType(kinds(i), added(0))
        Next
        ' Every calculator opened by the loop is closed before the menu itself.
        For Each f As Form In menu.OwnedForms
            f.Close()
        Next
        menu.Close()
    End Sub

End Class
