''' <summary>
''' The references list opened from the start screen, and the evaluation-copy notice.
''' </summary>
Public Class ReferencesTests

    <Fact>
    Public Sub ReferencesButtonListsReferences()
        ' The licence dialog shown in Load is closed, which leaves the start screen open.
        AnswerLicenceDialog(Sub(f) f.Close())
        Dim start As New AlvoNo.frmZalviTor()
        start.Show()
        start.btnReferences.PerformClick()
        Dim refs As AlvoNo.frmReferences = start.OwnedForms.OfType(Of AlvoNo.frmReferences)().Single()
        Assert.True(refs.Visible)
        Assert.Equal({"Unified Facilities Criteria - Concrete Floor Slabs",
                      "Unified Facilities Criteria - Geometric Design of Roads",
                      "Unified Facilities Criteria - Pavement Design",
                      "Unified Facilities Criteria - Topo Surveying",
                      "AASHTO Pavement Design Guide"},
                     {refs.Label1.Text, refs.Label2.Text, refs.Label3.Text, refs.Label4.Text, refs.Label5.Text})
        start.Close()
        start.Dispose()
    End Sub

    <Fact>
    Public Sub PurchaseKeyCloseButtonCloses()
        Dim frm As New AlvoNo.frmPurchaseKey()
        frm.Show()
        Assert.Contains("http://www.prinenia.com", frm.Label1.Text)
        frm.btnClose.PerformClick()
        Assert.True(frm.IsDisposed)
    End Sub

End Class
