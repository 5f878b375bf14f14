Imports Dapper
Imports MySql.Data.MySqlClient

Namespace cspModCommon
    ''' <summary>
    ''' The globals the host fills (connection, settings, computer name) and the helpers every
    ''' screen uses to reach the database.
    ''' </summary>
    Public Module modCommon
        Public myCon As MySqlConnection
        Public WSREC As cspVarSetup.clsVarSetup.SuRec
        Public WKSREC() As cspVarSetup.clsVarSetup.KwaSuRec
        Public COMNAME As String = ""
        ''' <summary>
        ''' The key Encryptsql encrypts with, from the host's settings.
        ''' </summary>
        Public EncryptKey As String = ""

        ''' <summary>
        ''' Opens the connection when needed and moves it to db, or to the database its connection
        ''' string names when db is blank.
        ''' </summary>
        Friend Sub UseDatabase(ByVal con As MySqlConnection, ByVal db As String)
            If con.State <> ConnectionState.Open Then con.Open()
            If Trim(db & "") = "" Then db = New MySqlConnectionStringBuilder(con.ConnectionString).Database
            If db <> "" AndAlso con.Database <> db Then con.ChangeDatabase(db)
        End Sub

        ''' <summary>
        ''' Runs the query in database db. A failed query is reported with Msg and gives an empty
        ''' table, since every caller reads Rows.Count at once.
        ''' </summary>
        Public Function My_SELECT(ByVal con As MySqlConnection, ByVal sql As String, ByVal db As String) As DataTable
            Dim dt As New DataTable
            Try
                UseDatabase(con, db)
                Using da As New MySqlDataAdapter(sql, con)
                    da.Fill(dt)
                End Using
            Catch ex As Exception
                Msg(ex.Message)
            End Try
            Return dt
        End Function

        ''' <summary>
        ''' Runs the statement in database db and returns the rows it changed; a failure is
        ''' reported with Msg and gives -1.
        ''' </summary>
        Public Function My_EXECUTE(ByVal con As MySqlConnection, ByVal sql As String, ByVal db As String) As Integer
            Try
                UseDatabase(con, db)
                Using cmd As New MySqlCommand(sql, con)
                    Return cmd.ExecuteNonQuery()
                End Using
            Catch ex As Exception
                Msg(ex.Message)
                Return -1
            End Try
        End Function

        ''' <summary>
        ''' The first column of the first row (or the row mapped onto T), Nothing when there is none.
        ''' </summary>
        Public Function DpQueryFirst(Of T)(ByVal con As MySqlConnection, ByVal sql As String, ByVal param As Object, ByVal db As String) As T
            UseDatabase(con, db)
            Return con.QueryFirstOrDefault(Of T)(sql, param)
        End Function

        ''' <summary>
        ''' defaultButton 2 makes the second button the default one.
        ''' </summary>
        Public Function Msg(ByVal text As String, Optional ByVal buttons As MessageBoxButtons = MessageBoxButtons.OK, Optional ByVal defaultButton As Integer = 1, Optional ByVal caption As String = "") As DialogResult
            Return MessageBox.Show(text, caption, buttons, MessageBoxIcon.Information,
                                   If(defaultButton = 2, MessageBoxDefaultButton.Button2, MessageBoxDefaultButton.Button1))
        End Function

        ''' <summary>
        ''' Creates the table in db (the connection's own database when blank) when it is missing,
        ''' from its definition in schema.sql. A month table such as jr202612 is made from the
        ''' definition of its prefix.
        ''' </summary>
        Public Sub TableCreate(ByVal con As MySqlConnection, ByVal src As String, ByVal db As String, ByVal table As String)
            Static schema As String
            If schema Is Nothing Then
                Using r As New IO.StreamReader(GetType(modCommon).Assembly.GetManifestResourceStream("schema.sql"))
                    schema = r.ReadToEnd()
                End Using
            End If
            For Each name As String In {table, Text.RegularExpressions.Regex.Replace(table, "\d{6}$", "")}
                Dim m = Text.RegularExpressions.Regex.Match(schema, "CREATE TABLE IF NOT EXISTS " & name & " \([^;]*")
                If m.Success Then
                    My_EXECUTE(con, m.Value.Replace("EXISTS " & name & " (", "EXISTS " & table & " ("), db)
                    Exit Sub
                End If
            Next
        End Sub

        ''' <summary>
        ''' A complete SQL expression that encrypts the value, so stored numbers compare equal.
        ''' </summary>
        Public Function Encryptsql(ByVal value As String) As String
            Return "AES_ENCRYPT('" & MySqlHelper.EscapeString(value & "") & "', '" & MySqlHelper.EscapeString(EncryptKey & "") & "')"
        End Function

        ''' <summary>
        ''' "1" for a child whose birth is not yet registered (digits 8 to 12 of the number are
        ''' zeros), else "0".
        ''' </summary>
        Public Function BabyCheck(ByVal jumin As String, ByVal ymd As String) As String
            Return If(Mid(jumin & "", 8, 5) = "00000", "1", "0")
        End Function

        ''' <summary>
        ''' True when table pgauth grants the user the page; otherwise False, with a message when
        ''' showMessage is set.
        ''' </summary>
        Public Function authReadFromID(ByVal user As cspVarSetup.clsVarSetup.userRecord, ByVal pageId As String, ByVal showMessage As Boolean) As Boolean
            Dim granted As Boolean = DpQueryFirst(Of String)(myCon, "SELECT pa_pgid FROM pgauth WHERE pa_id = @ID AND pa_pgid = @pageId",
                                                             New With {user.ID, pageId}, WSREC.DBDir) IsNot Nothing
            If Not granted AndAlso showMessage Then Msg("'" & pageId & "' 화면의 사용 권한이 없습니다.!!")
            Return granted
        End Function

        ''' <summary>
        ''' This computer's (COMNAME) stored client setting, "" when there is none.
        ''' </summary>
        Public Function clientSetupRead(ByVal group As String, ByVal item As String) As String
            Return DpQueryFirst(Of String)(myCon, "SELECT cs_value FROM clientsetup WHERE cs_comname = @COMNAME AND cs_group = @group AND cs_item = @item",
                                           New With {COMNAME, group, item}, WSREC.DBDir) & ""
        End Function

        ''' <summary>
        ''' Logs the opening of a page and returns the new row's number.
        ''' </summary>
        Public Function LoginLogInsert(ByVal user As cspVarSetup.clsVarSetup.userRecord, ByVal pageName As String) As Integer
            Return DpQueryFirst(Of Integer)(myCon, "INSERT INTO loginlog (ll_id, ll_name, ll_pgname, ll_comname, ll_time) VALUES (@ID, @Name, @pageName, @COMNAME, NOW()); SELECT LAST_INSERT_ID()",
                                            New With {user.ID, user.Name, pageName, COMNAME}, WSREC.DBDir)
        End Function

        ''' <summary>
        ''' Loads the DLL from the folder the program runs from and creates the named class.
        ''' </summary>
        Public Function DllReflection(ByVal dllName As String, ByVal className As String) As Object
            Dim asm = Reflection.Assembly.LoadFrom(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, dllName))
            Return Activator.CreateInstance(asm.GetTypes().First(Function(t) t.Name = className OrElse t.FullName = className))
        End Function

        ''' <summary>
        ''' Val that takes Nothing and DBNull as 0.
        ''' </summary>
        Public Function myVal(ByVal value As Object) As Double
            If value Is Nothing OrElse IsDBNull(value) Then Return 0
            Return Val(CStr(value))
        End Function

        ''' <summary>
        ''' The left part of str that fits in the given bytes of the Korean code page, never
        ''' splitting a character, padded with spaces to that width; noPad leaves the padding off.
        ''' </summary>
        Public Function HLeft(ByVal str As String, ByVal bytes As Integer, ByVal noPad As Boolean) As String
            Dim enc = Text.Encoding.GetEncoding(949)
            Dim result As String = ""
            For Each ch As Char In str & ""
                If enc.GetByteCount(result & ch) > bytes Then Exit For
                result &= ch
            Next
            If Not noPad Then result &= Space(bytes - enc.GetByteCount(result))
            Return result
        End Function
    End Module
End Namespace
