<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The start: frmZalviTor's Load runs the licence check, which the stand-in always refuses.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub LicenceDialogExitClosesStartScreen()
        Dim seen As Boolean = False
        AnswerLicenceDialog(
            Sub(dialog)
                seen = True
                dialog.Controls.OfType(Of Button)().Single().PerformClick()
            End Sub)
        Dim start As New AlvoNo.frmZalviTor()
        start.Show()
        Assert.True(seen)
        Assert.True(start.IsDisposed)
    End Sub

End Class
