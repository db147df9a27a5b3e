<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The start: frmZalviTor's Load runs the licence check, which the stand-in always refuses.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub LicenceDialogExitClosesStartScreen()
        Dim seen As String = Nothing
        Dim timer As New Timer() With {.Interval = 200}
        AddHandler timer.Tick,
            Sub()
                For Each f As Form In Application.OpenForms
                    If TypeOf f Is QlmLicenseFrm Then
                        timer.Stop()
                        seen = f.Text
                        For Each c As Control In f.Controls
                            If TypeOf c Is Button Then CType(c, Button).PerformClick()
                        Next
                        Exit For
                    End If
                Next
            End Sub
        timer.Start()
        Dim start As New AlvoNo.frmZalviTor()
        start.Show()
        Assert.NotNull(seen)
        Assert.True(start.IsDisposed OrElse Not start.Visible)
    End Sub

End Class
