Namespace pelnodexCalculateStructure
    Public Class clsCalculateStructure
        ''' <summary>
        ''' One patient (table wj). Dates are yyyyMMdd strings.
        ''' </summary>
        Public Structure wjtRecord
            Public Chart As String
            Public Suname As String
            Public Jumin As String
            Public Sex As String
            Public BirthDay As String
            Public Tel As String
            Public hpTel As String
            Public Post As String
            Public Juso As String
            Public Piboname As String
            Public SaupKiho As String
            Public Saupmyung As String
            Public Sagoymd As String
            Public Jongbl As String
            Public Xray As String
            '보호자 주민번호, 보호자 성명
            Public Wj9 As String
            Public Wj10 As String
            '최종 수정일자
            Public Lymd As String
        End Structure

        ''' <summary>
        ''' One visit (month tables jr + yyyyMM). Weibgu "1" is an inpatient visit. Jr8 is "Y" when
        ''' the long-term-care fee applies and Jr9 is its code. Etc7 to Etc9 hold the home-hospice
        ''' add-ons.
        ''' </summary>
        Public Structure jrRecord
            Public Saup As String
            Public Weibgu As String
            Public Chart As String
            Public Ymd As String
            Public Yuhyung As String
            Public Jinchal As String
            Public Suname As String
            Public Chymd As String
            Public Jr8 As String
            Public Jr9 As String
            Public Etc7 As String
            Public Etc8 As String
            Public Etc9 As String
        End Structure
    End Class
End Namespace

Namespace pelnodexModels.Cs2002
    ''' <summary>
    ''' A prescription header and item of the cs2002 data; the module only pairs them.
    ''' </summary>
    Public Class Ich
    End Class

    Public Class It
    End Class
End Namespace
