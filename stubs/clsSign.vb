' Stand-in for the signature pad (a device that is not here). It asks for no signature and hands
' back no signature file, as when the pad gives nothing.
Namespace cspModCommon
    Public Class clsSign
        Public Shared Sub Request(ByVal user As cspVarSetup.clsVarSetup.userRecord, ByVal ymd As String, ByVal pageName As String, ByRef signFile As String, ByRef signAuto As String, ByVal chart As String, ByVal gubun As String)
            signFile = ""
            signAuto = ""
        End Sub
    End Class
End Namespace
