Namespace cspVarSetup
    ''' <summary>
    ''' The settings and user the host fills before it calls the plug-in.
    ''' </summary>
    Public Class clsVarSetup
        ''' <summary>
        ''' Hospital settings: exam-code names, database names and the numbered setup switches.
        ''' </summary>
        Public Structure SuRec
            Public KichoGum0 As String
            Public KichoGum1 As String
            Public KichoGum2 As String
            Public KichoGum3 As String
            Public KichoGum4 As String
            Public KichoGum5 As String
            Public KichoGum6 As String
            Public KichoGum7 As String
            Public KichoGum8 As String
            Public KichoGum9 As String
            Public DBDir As String
            Public MisDir As String
            Public JinryoDir As String
            Public Setup30 As String
            Public Setup32 As String
            Public Setup122 As String
            Public Setup136 As String
            Public Setup153 As String
            Public Setup163 As String
            Public Setup240 As String
            Public NewHJinchal As Boolean
        End Structure

        ''' <summary>
        ''' Settings of one business, indexed by its business number.
        ''' </summary>
        Public Structure KwaSuRec
            Public Yoyangno As String
        End Structure

        ''' <summary>
        ''' The signed-in user. Bu "06" is a doctor, whose room is Jinchal or SeBu.
        ''' </summary>
        Public Structure userRecord
            Public ID As String
            Public Name As String
            Public Bu As String
            Public SeBu As String
            Public Jinchal As String
            Public certIndex As Integer
            Public certYes As Boolean
        End Structure
    End Class
End Namespace
