''' <summary>
''' Menu of traffic and road geometry calculators: traffic design, horizontal curves, vertical
''' curves and spiral curves. Each button opens a new modeless calculator owned by this form.
''' </summary>
Public Class frmTraffic

    'Traffic Design
    Private Sub btnCrstVrtCrvPass_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCrstVrtCrvPass.Click

        ' Each click makes a fresh instance, so clicking twice opens two separate windows, each
        ' with its own inputs; an already open calculator is not reused or brought to the front.
        Dim frm As New frmTrafficCrstVrtCrvPass
        ' Show returns at once, so this menu stays usable while the calculator is open. Because
        ' this form is the owner, the calculator stays in front of it and is minimized or closed
        ' along with it.
        frm.Show(Me)

    End Sub

    Private Sub btnStoppingSightDist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStoppingSightDist.Click

        Dim frm As New frmTrafficStoppingSightDist
        ' The local variable ends with the handler, but the window stays open, since a shown form
        ' is kept alive by the application until it is closed.
        frm.Show(Me)

    End Sub

    Private Sub btnCrstVrtCrvStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCrstVrtCrvStop.Click

        Dim frm As New frmTrafficCrstVrtCrvStop
        frm.Show(Me)

    End Sub

    Private Sub btnVrtCrvSagStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVrtCrvSagStop.Click

        Dim frm As New frmTrafficVrtCrvSagStop
        frm.Show(Me)

    End Sub

    Private Sub btnSkiddingDist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSkiddingDist.Click

        Dim frm As New frmTrafficSkiddingDist
        frm.Show(Me)

    End Sub

    Private Sub btnMinCrvRad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMinCrvRad.Click

        Dim frm As New frmTrafficMinCrvRad
        frm.Show(Me)

    End Sub

    'Horizontal Curves
    Private Sub btnDegCrv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDegCrv.Click

        ' The horizontal curve buttons open survey calculators, and they are opened the same way
        ' as the traffic ones above.
        Dim frm As New frmSurveyDegCrv
        frm.Show(Me)

    End Sub

    Private Sub btnRadius_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRadius.Click

        Dim frm As New frmSurveyRadius
        frm.Show(Me)

    End Sub

    Private Sub btnCrvL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCrvL.Click

        Dim frm As New frmSurveyCrvL
        frm.Show(Me)

    End Sub

    Private Sub btnArcL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArcL.Click

        Dim frm As New frmSurveyArcL
        frm.Show(Me)

    End Sub

    Private Sub btnChordLngth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChordLngth.Click

        Dim frm As New frmSurveyChordLngth
        frm.Show(Me)

    End Sub

    Private Sub btnDistPItoPC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDistPItoPC.Click

        Dim frm As New frmSurveyDistPItoPC
        frm.Show(Me)

    End Sub

    Private Sub btnTanOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTanOff.Click

        Dim frm As New frmSurveyTanOff
        frm.Show(Me)

    End Sub

    Private Sub btnIntAngle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIntAngle.Click

        Dim frm As New frmSurveyIntAngle
        frm.Show(Me)

    End Sub

    'Vertical Curves
    Private Sub btnGrdChngeRt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGrdChngeRt.Click

        ' The vertical curve calculators follow the same pattern: a new owned, modeless window on
        ' every click.
        Dim frm As New frmSurveyGrdChngeRt
        frm.Show(Me)

    End Sub

    Private Sub btnVertCrvPntEl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVertCrvPntEl.Click

        Dim frm As New frmSurveyVertCrvPntEl
        frm.Show(Me)

    End Sub

    Private Sub btnVertCrvMidOrdDist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVertCrvMidOrdDist.Click

        Dim frm As New frmSurveyVertCrvMidOrdDist
        frm.Show(Me)

    End Sub

    'Spiral Curves
    Private Sub btnSpirCrvReqL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpirCrvReqL.Click

        ' The spiral curve group works the same way, so a new button only needs its own handler
        ' like these.
        Dim frm As New frmSurveySpirCrvReqL
        frm.Show(Me)

    End Sub

    Private Sub btnSpiralCrvLS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpiralCrvLS.Click

        Dim frm As New frmSurveySpiralCrvLS
        frm.Show(Me)

    End Sub

    Private Sub btnSpiralCrvDeflAng_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpiralCrvDeflAng.Click

        Dim frm As New frmSurveySpiralCrvDeflAng
        ' No handler passes any data to the new window or reads anything back from it, so the
        ' calculators stay independent of this menu and of each other.
        frm.Show(Me)

    End Sub

End Class
