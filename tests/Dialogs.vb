''' <summary>
''' Answers the modal dialogs that a test drives the program into, from a Timer that ticks while
''' the dialog runs.
''' </summary>
Module Dialogs

    ''' <summary>
    ''' Answers the next showing of dlg with path, as if typed into Mono's dialog and confirmed.
    ''' </summary>
    Sub AnswerFileDialog(ByVal dlg As FileDialog, ByVal path As String)
        Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Dim button As Button = CType(GetType(FileDialog).GetField("openSaveButton", flags).GetValue(dlg), Button)
        Dim combo As ComboBox = CType(GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(dlg), ComboBox)
        Dim timer As New Timer() With {.Interval = 200}
        AddHandler timer.Tick,
            Sub()
                If Not button.Visible Then Return
                timer.Stop()
                combo.Text = path
                button.PerformClick()
            End Sub
        timer.Start()
    End Sub

    ''' <summary>
    ''' Hands the licence dialog to answer once it shows.
    ''' </summary>
    Sub AnswerLicenceDialog(ByVal answer As Action(Of Form))
        Dim timer As New Timer() With {.Interval = 200}
        AddHandler timer.Tick,
            Sub()
                For Each f As Form In Application.OpenForms
                    If TypeOf f Is QlmLicenseFrm Then
                        timer.Stop()
                        answer(f)
                        Exit For
                    End If
                Next
            End Sub
        timer.Start()
    End Sub

End Module
