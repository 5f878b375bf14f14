Imports System.Threading
Imports MySql.Data.MySqlClient

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Sets the globals as the host does and gives every test empty tables: databases qvtest
''' (WSREC.DBDir), qvtesthmis01 (MisDir + business 01), cs2002 and emr are made from the shipped
''' schema once, then emptied before each test. QUALEVIK_TEST_DB overrides the connection.
''' </summary>
Public MustInherit Class DbTest
    Private Shared made As Boolean
    Public Shared ReadOnly Dbs() As String = {"qvtest", "qvtesthmis01", "cs2002", "emr"}
    Public Shared ReadOnly Today As String = Format(Now, "yyyyMMdd")

    Protected Sub New()
        If Not made Then
            myCon = New MySqlConnection(If(Environment.GetEnvironmentVariable("QUALEVIK_TEST_DB"),
                                           "server=localhost;uid=qualevik;pwd=qualevik;database=qvtest;charset=utf8mb4"))
            Using root As New MySqlConnection(New MySqlConnectionStringBuilder(myCon.ConnectionString) With {.Database = ""}.ConnectionString)
                root.Open()
                Dim schema = New IO.StreamReader(GetType(cspModCommon.modCommon).Assembly.GetManifestResourceStream("schema.sql")).ReadToEnd()
                For Each db In Dbs
                    root.Execute("DROP DATABASE IF EXISTS " & db & "; CREATE DATABASE " & db & "; USE " & db & ";" & schema)
                Next
            End Using
            made = True
        End If
        WSREC = New SuRec With {.DBDir = "qvtest", .MisDir = "qvtesthmis", .JinryoDir = "qvtestjinryo"}
        ReDim WKSREC(99)
        WKSREC(1).Yoyangno = "12345678"
        COMNAME = "TESTPC"
        EncryptKey = "test-key"
        For Each db In Dbs
            For Each t In myCon.Query(Of String)("SELECT table_name FROM information_schema.tables WHERE table_schema = @db", New With {db})
                myCon.Execute("TRUNCATE TABLE " & db & "." & t)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Runs statements in qvtest (or the database named in them).
    ''' </summary>
    Protected Shared Sub Exec(ByVal sql As String, Optional ByVal param As Object = Nothing)
        UseQvtest()
        myCon.Execute(sql, param)
    End Sub

    Protected Shared Function Scalar(Of T)(ByVal sql As String, Optional ByVal param As Object = Nothing) As T
        UseQvtest()
        Return myCon.QueryFirstOrDefault(Of T)(sql, param)
    End Function

    Private Shared Sub UseQvtest()
        If myCon.State <> ConnectionState.Open Then myCon.Open()
        myCon.ChangeDatabase("qvtest")
    End Sub

    Protected Shared Function Doctor() As userRecord
        Return New userRecord With {.ID = "doc1", .Name = "김한의", .Bu = "06", .SeBu = "81", .Jinchal = "81"}
    End Function
End Class
