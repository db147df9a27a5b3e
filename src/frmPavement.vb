''' <summary>
''' Serves as a launcher: each button's Click handler builds a new instance of one calculation form
''' and shows it without blocking, with this form as its owner. The handlers share no state and need
''' no call order; they differ only in which form type they construct. Because each click creates a
''' fresh instance, pressing the same button twice opens two independent windows. Owned windows stay
''' in front of this form, minimize with it and close when it closes.
''' </summary>
Public Class frmPavement

    'Pavement Design - AASHTO
    Private Sub btnPavementESAL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPavementESAL.Click

        ' A new window is built on every click, and the local variable is its only reference, so
        ' this form cannot later find, reuse or close the window it opened.
        Dim frmPavementESALinst As New frmPavementESAL

        ' Show(Me) returns at once rather than waiting like ShowDialog, so this handler ends while
        ' the new window stays open and this form remains usable for opening others.
        frmPavementESALinst.Show(Me)

    End Sub

    Private Sub btnPavementESALDP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPavementESALDP.Click

        Dim frmPavementESALpdinst As New frmPavementESALpd

        frmPavementESALpdinst.Show(Me)

    End Sub

    Private Sub btnPavementESALFG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPavementESALFG.Click

        Dim frmPavementESALgrthinst As New frmPavementESALgrth

        frmPavementESALgrthinst.Show(Me)

    End Sub

    Private Sub btnPavementSN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPavementSN.Click

        Dim frmPavementSNinst As New frmPavementSN

        frmPavementSNinst.Show(Me)

    End Sub

    Private Sub btnPavementRigidAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPavementRigidAs.Click

        Dim frmPavementAsinst As New frmPavementAs

        frmPavementAsinst.Show(Me)

    End Sub

    ''' <summary>
    ''' The form opened here is a different type from the one opened by the UFC flexible pavement
    ''' button further down, so the two buttons do not open the same window.
    ''' </summary>
    Private Sub btnPavementFlexible_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPavementFlexible.Click

        Dim frmPavementFlexinst As New frmPavementFlex

        frmPavementFlexinst.Show(Me)

    End Sub

    Private Sub btnPavementRigid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPavementRigid.Click

        Dim frmPavementRigidinst As New frmPavementRigid

        frmPavementRigidinst.Show(Me)

    End Sub
    'Pavement Design - UFC
    Private Sub btnConcRds_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConcRds.Click

        ' Under this heading some buttons open types named frmFloors and others frmPavement, so
        ' the type name does not tell which heading a button is listed under.
        Dim frmFloorsTrafficLoadsinst As New frmFloorsTrafficLoads

        frmFloorsTrafficLoadsinst.Show(Me)

    End Sub

    Private Sub btnConcReinf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConcReinf.Click

        Dim frmFloorsReinfThinst As New frmFloorsReinfTh

        frmFloorsReinfThinst.Show(Me)

    End Sub

    Private Sub btnConcPvmntModSoil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConcPvmntModSoil.Click

        Dim frmFloorsModSoilinst As New frmFloorsModSoil

        frmFloorsModSoilinst.Show(Me)

    End Sub

    Private Sub btnConcJointSpace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConcJointSpace.Click

        Dim frmFloorsSlabLengthinst As New frmFloorsSlabLength

        frmFloorsSlabLengthinst.Show(Me)

    End Sub

    Private Sub btnFlexPvmnt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFlexPvmnt.Click

        Dim frmPavementDIFlexinst As New frmPavementDIFlex

        frmPavementDIFlexinst.Show(Me)

    End Sub

    Private Sub btnFlexPvmntStabSoil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFlexPvmntStabSoil.Click

        Dim frmPavementFlexStabSoilinst As New frmPavementFlexStabSoil

        frmPavementFlexStabSoilinst.Show(Me)

    End Sub
    Private Sub btnConcParking_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConcParking.Click

        Dim frmPavementParkingLotsinst As New frmPavementParkingLots

        frmPavementParkingLotsinst.Show(Me)

    End Sub

    Private Sub btnFP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFP.Click

        Dim frmPavementFPinst As New frmPavementFP

        frmPavementFPinst.Show(Me)

    End Sub

    Private Sub btnFPBt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFPBt.Click

        Dim frmPavementFPTinst As New frmPavementFPT

        ' Each handler is connected to its button only through its Handles clause; a new button
        ' needs its own handler with a matching Handles clause to open anything.
        frmPavementFPTinst.Show(Me)

    End Sub


End Class
