' Stand-in for the licence validator of a commercial licensing library (QLM), which is not to be had
' here. It always refuses: no licence is ever found valid and no evaluation copy is reported.
Namespace QLM

    Public Class LicenseValidator

        Public Function ValidateLicenseAtStartup(ByVal computerID As String, ByRef requiresInternet As Boolean, ByRef privateKey As String, ByRef tryEvalVersion As Boolean) As Boolean
            tryEvalVersion = False
            Return False
        End Function

    End Class

End Namespace
