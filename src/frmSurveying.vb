' A menu for surveying calculations. Each button's Click handler creates a new instance of one
' calculation form and shows it modelessly, owned by this menu. The handlers share no state and
' need no call order. Every click opens a separate window, so pressing a button twice gives two
' independent copies.
Option Explicit On

Public Class frmSurveying

    Private Sub btnDistStad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDistStad.Click

        Dim frm As New frmSurveyingDMS
        ' Show(Me) makes this menu the owner, so the new form stays above the menu and is
        ' minimized and closed along with it, while the menu stays usable.
        frm.Show(Me)

    End Sub

    Private Sub btnStadDistIncl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStadDistIncl.Click

        ' A fresh instance per click means no entered values carry over from an earlier window of
        ' the same kind.
        Dim frm As New frmSurveyStadIncl
        frm.Show(Me)

    End Sub

    Private Sub btnHI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHI.Click

        Dim frm As New frmSurveyHI
        frm.Show(Me)

    End Sub

    Private Sub btnElevation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnElevation.Click

        Dim frm As New frmSurveyPtElv
        frm.Show(Me)

    End Sub

    Private Sub btnPtElevIncl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPtElevIncl.Click

        Dim frm As New frmSurveyPtElvIncl
        frm.Show(Me)

    End Sub

    Private Sub btnVolAvgEndArea_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVolAvgEndArea.Click

        Dim frm As New frmSurveyVolAvgEnd
        frm.Show(Me)

    End Sub

    Private Sub btnVolGridSq_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVolGridSq.Click

        Dim frm As New frmSurveyVolGrdSq
        frm.Show(Me)

    End Sub

    Private Sub btnTraverseLegLength_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTraverseLegLength.Click

        Dim frm As New frmSurveyTraverseLegL
        frm.Show(Me)

    End Sub

    Private Sub btnTravAz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTravAz.Click

        Dim frm As New frmSurveyAzimuth
        frm.Show(Me)

    End Sub

    Private Sub btnTravLatDep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTravLatDep.Click

        Dim frm As New frmSurveyLatDep
        frm.Show(Me)

    End Sub

    Private Sub btnTravArea_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTravArea.Click

        Dim frm As New frmSurveyTravArea
        ' No reference to the opened form is kept, so the menu cannot later reach, reuse or close
        ' it itself.
        frm.Show(Me)

    End Sub

End Class
