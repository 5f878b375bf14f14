Imports Dapper

Namespace cspModCommon
    Public Class clsCommon
        ''' <summary>
        ''' Dapper fills these fields by matching them to the column aliases in GetBohojaList's
        ''' query, so renaming a field breaks the mapping.
        ''' </summary>
        Public Structure BohojaListStructure
            Public Name As String
            Public Kwange As String
            Public Tel As String
        End Structure

        ''' <summary>
        ''' The patient's guardians (table bohoja), in the order they were entered.
        ''' </summary>
        Public Shared Function GetBohojaList(ByVal chart As String) As List(Of BohojaListStructure)
            ' The table name in the query is unqualified, so it is read from whichever database
            ' UseDatabase has just switched myCon to (WSREC.DBDir).
            UseDatabase(myCon, WSREC.DBDir)
            ' The anonymous object supplies @chart; a chart with no guardians gives an empty list,
            ' not Nothing.
            Return myCon.Query(Of BohojaListStructure)("SELECT bhj_name AS Name, bhj_kwange AS Kwange, bhj_tel AS Tel FROM bohoja WHERE bhj_chart = @chart ORDER BY bhj_seq",
                                                       New With {chart}).ToList()
        End Function
    End Class

    ''' <summary>
    ''' One row of the patient-data viewing log (table loginacclog).
    ''' </summary>
    Public Class loginAcclogModel
        Public Property ID As String
        Public Property Name As String
        Public Property LogAuto As Integer
        Public Property PgName As String
        Public Property Gubun As String
        Public Property Action As String
        Public Property Chart As String
        Public Property Suname As String
        Public Property Sex As String
        Public Property BirthDay As String
        Public Property ComName As String
    End Class

    Public Class loginAcclogData
        ''' <summary>
        ''' Writes who looked at whose data, from which opening (logAuto) and page.
        ''' </summary>
        Public Sub lalRecordSetting(ByVal id As String, ByVal name As String, ByVal logAuto As Integer, ByVal pgName As String, ByVal gubun As String, ByVal action As String, ByVal chart As String, ByVal suname As String, ByVal sex As String, ByVal birthDay As String)
            ' ComName comes from the global COMNAME rather than a parameter, so it stays blank
            ' until the host sets it.
            Dim r As New loginAcclogModel With {.ID = id, .Name = name, .LogAuto = logAuto, .PgName = pgName, .Gubun = gubun, .Action = action,
                                                .Chart = chart, .Suname = suname, .Sex = sex, .BirthDay = birthDay, .ComName = COMNAME}
            UseDatabase(myCon, WSREC.DBDir)
            ' lal_time is set by the server's NOW(), not by the calling computer's clock.
            myCon.Execute("INSERT INTO loginacclog (lal_id, lal_name, lal_logauto, lal_pgname, lal_gubun, lal_action, lal_chart, lal_suname, lal_sex, lal_birthday, lal_comname, lal_time)
                           VALUES (@ID, @Name, @LogAuto, @PgName, @Gubun, @Action, @Chart, @Suname, @Sex, @BirthDay, @ComName, NOW())", r)
        End Sub
    End Class
End Namespace
