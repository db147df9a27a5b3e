''' <summary>
''' A launcher form: each button handler creates a fresh instance of another form and opens it as a
''' modeless window owned by this one, with no data passed between them.
''' </summary>
Public Class frmConcreteFloorSlabs

    ''' <summary>
    ''' No handler keeps a reference to the form it opens, so every click creates a separate window,
    ''' and clicking twice gives two independent copies instead of bringing the first back.
    ''' </summary>
    Private Sub btnFloorsTL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFloorsTL.Click

        Dim FloorTL As New frmFloorsTrafficLoads

        ' Show with an owner returns at once and leaves this form usable, while the owned window
        ' stays in front of it and is minimized and closed along with it.
        FloorTL.Show(Me)

    End Sub

    Private Sub btnFloorStaLL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFloorStaLL.Click

        Dim Floor As New frmFloorsStaLL

        Floor.Show(Me)

    End Sub

    Private Sub btnStaLLth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStaLLth.Click

        Dim FloorTh As New frmFloorsStaLLthickness

        FloorTh.Show(Me)

    End Sub

    Private Sub btnFlexStrength_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFlexStrength.Click

        Dim FlexStr As New frmConcreteFlexStrength

        FlexStr.Show(Me)

    End Sub

    Private Sub btnEdgeWallLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdgeWallLoad.Click

        Dim EdgeWallLoad As New frmFloorsEdgeWallLd

        EdgeWallLoad.Show(Me)

    End Sub

    ''' <summary>
    ''' This handler and the thickness variants below differ from the others only in the form type
    ''' they construct, so a new calculator needs just a new button and a handler of this same
    ''' shape.
    ''' </summary>
    Private Sub btnCtrWallLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCtrWallLoad.Click

        Dim CtrWallLoad As New frmFloorsCtrWallLd

        CtrWallLoad.Show(Me)

    End Sub

    Private Sub btnEdgeWallLoadTh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdgeWallLoadTh.Click

        Dim EdgeWallLoadTh As New frmFloorsEdgeWallLdTh

        EdgeWallLoadTh.Show(Me)

    End Sub

    Private Sub btnCtrWallLoadTh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCtrWallLoadTh.Click

        Dim CtrWallLoadTh As New frmFloorsCtrWallLdTh

        CtrWallLoadTh.Show(Me)

    End Sub

    Private Sub btnFloorsModSoil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFloorsModSoil.Click

        Dim FloorModSoil As New frmFloorsModSoil

        FloorModSoil.Show(Me)

    End Sub

    Private Sub btnFloorSlabLength_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFloorSlabLength.Click

        Dim FloorSlabL As New frmFloorsSlabLength

        FloorSlabL.Show(Me)

    End Sub

    Private Sub btnFloorsReinForce_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFloorsReinForce.Click

        Dim FloorReinfTh As New frmFloorsReinfTh

        FloorReinfTh.Show(Me)

    End Sub

    Private Sub btnFiberReinf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiberReinf.Click

        Dim FloorFiberTh As New frmFloorsFiberConcTh

        FloorFiberTh.Show(Me)

    End Sub

    Private Sub btnFiberDeflection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiberDeflection.Click

        Dim FloorFiberDefl As New frmFloorsFiberConcDefl

        FloorFiberDefl.Show(Me)

    End Sub

    ''' <summary>
    ''' The Handles clause needs a WithEvents field with exactly this button name in the class, so
    ''' renaming the control without updating the clause breaks the wiring.
    ''' </summary>
    Private Sub btnAllowDefl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllowDefl.Click

        Dim FloorAllDefl As New frmFloorsFiberAllDefl

        FloorAllDefl.Show(Me)

    End Sub

End Class
