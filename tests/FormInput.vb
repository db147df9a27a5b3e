''' <summary>
''' Fills a calculator's text boxes the way a user types into them.
''' </summary>
Module FormInput

    ''' <summary>Sets text boxes by name: name, text, name, text, ...</summary>
    Sub Fill(ByVal f As Form, ByVal ParamArray pairs() As String)
        For i As Integer = 0 To pairs.Length - 1 Step 2
            f.Controls.Find(pairs(i), True)(0).Text = pairs(i + 1)
        Next
    End Sub

End Module
