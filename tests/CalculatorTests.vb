''' <summary>
''' The Calculator menu item starts the Windows Calculator's stand-in (stubs/Calc.exe, which runs xcalc).
''' </summary>
Public Class CalculatorTests

    ' Mono names a process by its program's path, such as /usr/bin/xcalc.
    Private Shared Function Calculators() As List(Of Diagnostics.Process)
        Dim found As New List(Of Diagnostics.Process)
        For Each p As Diagnostics.Process In Diagnostics.Process.GetProcesses()
            Try
                If p.ProcessName.EndsWith("xcalc") AndAlso Not p.HasExited Then found.Add(p)
            Catch ex As InvalidOperationException
            End Try
        Next
        Return found
    End Function

    <Fact>
    Public Sub CalculatorMenuStartsCalculator()
        Dim frm As New AlvoNo.frmSurveyArcL()
        frm.Show()
        Dim before As List(Of Integer) = Calculators().ConvertAll(Function(p) p.Id)
        frm.CalculatorToolStripMenuItem.PerformClick()
        Dim started As New List(Of Diagnostics.Process)
        For i As Integer = 1 To 50
            started = Calculators().FindAll(Function(p) Not before.Contains(p.Id))
            If started.Count > 0 Then Exit For
            Threading.Thread.Sleep(100)
        Next
        For Each p As Diagnostics.Process In started
            p.Kill()
        Next
        frm.Close()
        Assert.NotEmpty(started)
    End Sub

End Class
