''' <summary>
''' Notice shown by the start screen when the licence check reports an evaluation copy: says
''' where a licence key is bought.
''' </summary>
Public Class frmPurchaseKey

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class
