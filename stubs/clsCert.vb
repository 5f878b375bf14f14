' Stand-in for the certificate login (a sign-in service that is not here). No certificate can be
' read, so every login fails.
Namespace cspModCommon
    Public Class clsCert
        Public Shared Function Login(ByRef user As cspVarSetup.clsVarSetup.userRecord, ByVal automatic As Boolean, ByVal showList As Boolean) As Boolean
            user.certYes = False
            Return False
        End Function
    End Class
End Namespace
