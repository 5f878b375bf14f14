' Shared helpers for a WinForms program backed by MySQL: combo-box loaders, lookups against code
' and master tables, checks on patient and registration data, and a few conversions. Most queries
' are built as text, with each value passed through SqlText and wrapped in single quotes, then run
' by My_SELECT or My_EXECUTE on myCon against WSREC.DBDir unless another database is named. State
' is shared at module level. GumSaName fills Codes, ChartUsing writes this computer's claim into
' ingchart, and NotReadingLoad sets WSREC.Setup163, so these must run before anything reads those
' values. The combo loaders bind a Dictionary through a BindingSource, so each item is a key/value
' pair that shows Value and selects by Key. IRCheck reports the first failing check through Msg
' and returns False.
Imports pelnodexCalculateStructure
Imports cspModCommon.modCommon
Imports pelnodexModels

Module modHanJinChal
#Region " API Constant Declarations "
    Private Declare Function IsWindow Lib "user32" (ByVal hwnd As Long) As Long
    Public Declare Function timeGetTime Lib "winmm.dll" () As Long
    Public Declare Sub GetSystemTime Lib "kernel32" (ByVal lpSystemTime As Date)
    Public Declare Function GetDesktopWindow Lib "user32" () As Long
    Public Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hWnd As Long, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Long) As Long
#End Region

    ''' <summary>
    ''' Show-window value of 1, meant for the nShowCmd argument of ShellExecute.
    ''' </summary>
    Public Const SW_SHOWNORMAL As Long = 1
    Public retMessage As String()
    ''' <summary>
    ''' Ten label strings, filled by GumSaName and read through the shared Codes field.
    ''' </summary>
    Public Structure GumsaMyung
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
        ''' <summary>
        ''' Clears all ten labels to empty strings so that no value from an earlier fill survives.
        ''' </summary>
        Public Sub Initialize()
            KichoGum0 = ""
            KichoGum1 = ""
            KichoGum2 = ""
            KichoGum3 = ""
            KichoGum4 = ""
            KichoGum5 = ""
            KichoGum6 = ""
            KichoGum7 = ""
            KichoGum8 = ""
            KichoGum9 = ""
        End Sub
    End Structure
    ''' <summary>
    ''' Shared across the module and its callers. Its values are only meaningful after GumSaName has
    ''' run.
    ''' </summary>
    Public Codes As GumsaMyung
    ''' <summary>
    ''' Copies each of the ten WSREC values into Codes. When a source value is empty, it substitutes
    ''' a fixed letter, A for slot 0 through J for slot 9. Codes is cleared first, so every slot
    ''' ends up non-empty.
    ''' </summary>
    Public Sub GumSaName()
        Codes.Initialize()
        If WSREC.KichoGum0 <> "" Then
            Codes.KichoGum0 = WSREC.KichoGum0
        Else
            Codes.KichoGum0 = "A"
        End If
        If WSREC.KichoGum1 <> "" Then
            Codes.KichoGum1 = WSREC.KichoGum1
        Else
            Codes.KichoGum1 = "B"
        End If
        If WSREC.KichoGum2 <> "" Then
            Codes.KichoGum2 = WSREC.KichoGum2
        Else
            Codes.KichoGum2 = "C"
        End If
        If WSREC.KichoGum3 <> "" Then
            Codes.KichoGum3 = WSREC.KichoGum3
        Else
            Codes.KichoGum3 = "D"
        End If
        If WSREC.KichoGum4 <> "" Then
            Codes.KichoGum4 = WSREC.KichoGum4
        Else

            Codes.KichoGum4 = "E"
        End If
        If WSREC.KichoGum5 <> "" Then
            Codes.KichoGum5 = WSREC.KichoGum5
        Else
            Codes.KichoGum5 = "F"
        End If
        If WSREC.KichoGum6 <> "" Then
            Codes.KichoGum6 = WSREC.KichoGum6
        Else
            Codes.KichoGum6 = "G"
        End If
        If WSREC.KichoGum7 <> "" Then
            Codes.KichoGum7 = WSREC.KichoGum7
        Else
            Codes.KichoGum7 = "H"
        End If
        If WSREC.KichoGum8 <> "" Then
            Codes.KichoGum8 = WSREC.KichoGum8
        Else
            Codes.KichoGum8 = "I"
        End If
        If WSREC.KichoGum9 <> "" Then

            Codes.KichoGum9 = WSREC.KichoGum9
        Else
            Codes.KichoGum9 = "J"
        End If
    End Sub


    ''' <summary>
    ''' Fills ComObj with stations whose bsb_index is '1', after a leading "00" entry for all.
    ''' ComObj is late-bound, so it must expose DataSource, DisplayMember and ValueMember at run
    ''' time. When the query returns no rows, the control keeps its old list.
    ''' </summary>
    Public Sub MCombox_Bsbase(ByVal ComObj As Object)
        Dim sSql As String = ""
        Dim sRtn As DataTable = New DataTable
        sSql = ""
        sSql = sSql & vbLf & "SELECT bsb_station, bsb_stationname"
        sSql = sSql & vbLf & "FROM bsbase"
        sSql = sSql & vbLf & "WHERE bsb_index =  '1'"
        '==================================================================================
        sRtn = My_SELECT(myCon, sSql, WSREC.DBDir)
        If sRtn.Rows.Count > 0 Then

            ' The "00" key goes in first. A station row whose code is also "00" would make
            ' Dictionary.Add throw on the duplicate key.
            Dim dic As New Dictionary(Of String, String)()
            dic.Add("00", "전체")
            For Each srow As DataRow In sRtn.Rows
                dic.Add(srow("bsb_station"), srow("bsb_stationname"))
            Next
            ' A BindingSource over a Dictionary lists KeyValuePair items, which is why the members
            ' are named "Value" and "Key".
            ComObj.DataSource = New BindingSource(dic, Nothing)
            ComObj.DisplayMember = "Value"
            ComObj.ValueMember = "Key"
        End If
        sRtn = Nothing
    End Sub
    ''' <summary>
    ''' Lists the two-character sub-codes of kt rows whose code starts with "48" and skips sub-code
    ''' "00". For example, kt_code "4803" becomes key "03". A repeated sub-code would throw on
    ''' Dictionary.Add.
    ''' </summary>
    Public Sub MCombox_Group(ByVal ComObj As Object)
        Dim sSql As String = ""
        Dim sRtn As DataTable = New DataTable
        sSql = ""
        sSql = sSql & vbLf & "Select substring(kt_code, 3,2) as kt_code, kt_myung"
        sSql = sSql & vbLf & "from kt"
        sSql = sSql & vbLf & "WHERE substring(kt_code,1,2) = '48'"
        sSql = sSql & vbLf & "AND substring(kt_code, 3,2) <> '00'"
        '==================================================================================
        sRtn = My_SELECT(myCon, sSql, WSREC.DBDir)
        If sRtn.Rows.Count > 0 Then

            Dim dic As New Dictionary(Of String, String)()

            For Each srow As DataRow In sRtn.Rows
                dic.Add(srow("kt_code"), srow("kt_myung"))
            Next
            ComObj.DataSource = New BindingSource(dic, Nothing)
            ComObj.DisplayMember = "Value"
            ComObj.ValueMember = "Key"
        End If
        sRtn = Nothing
    End Sub
    ''' <summary>
    ''' Lists doctors active on Ymd. A doctor with an empty doctor_jungji counts from doctor_ymd
    ''' onward. One with a stop date counts only while doctor_ymd &lt;= Ymd &lt;= doctor_jungji.
    ''' These comparisons are textual, so both sides must share one fixed-width digit format for the
    ''' ordering to hold.
    ''' </summary>
    Public Sub MCombox_Doctor(ByVal ComObj As Object, ByVal Ymd As String, Optional All As Boolean = False, Optional Hanbang As Boolean = False, Optional Listall As Boolean = False)
        Dim sSql As String = ""
        Dim sRtn As DataTable = New DataTable
        sSql = ""
        sSql = sSql & vbLf & "SELECT DISTINCT  doctor_code as Code, doctor_myung as Myung"
        sSql = sSql & vbLf & "FROM doctor"
        sSql = sSql & vbLf & "  WHERE ((doctor_jungji = '' AND doctor_ymd <= '" & SqlText(Ymd) & "' ) "
        sSql = sSql & vbLf & "    OR ( doctor_jungji <> '' AND doctor_ymd <= '" & SqlText(Ymd) & "' AND doctor_jungji >= '" & SqlText(Ymd) & "' ))"
        ' All=True skips the split on doctor_Kwamok. Otherwise Hanbang chooses codes from '80'
        ' upward or codes below '80', again compared as text.
        If All = False Then
            If Hanbang = False Then
                sSql = sSql & vbLf & " AND doctor_Kwamok < '80'"
            Else
                sSql = sSql & vbLf & " AND doctor_Kwamok >= '80'"
            End If
        End If
        sSql = sSql & vbLf & "ORDER BY doctor_code"
        '==================================================================================
        sRtn = My_SELECT(myCon, sSql, WSREC.DBDir)
        If sRtn.Rows.Count > 0 Then

            Dim dic As New Dictionary(Of String, String)()
            ' Listall puts a "00" entry at the top, so SelectedIndex 0 then selects it rather than
            ' the first doctor.
            If Listall = True Then
                dic.Add("00", "00 전체")
            End If
            For Each srow As DataRow In sRtn.Rows
                ' DISTINCT covers code and name together, so one code stored with two names would
                ' yield two rows and Dictionary.Add would throw on the second.
                dic.Add(srow("Code"), srow("Code") & " " & srow("Myung"))
            Next
            ComObj.DataSource = New BindingSource(dic, Nothing)
            ComObj.DisplayMember = "Value"
            ComObj.ValueMember = "Key"
            ComObj.SelectedIndex = 0
        End If
        sRtn = Nothing
    End Sub
    ''' <summary>
    ''' Lists the distinct doctor_saup values on one side of the '80' doctor_kwamok split. When
    ''' there is no value, ComObj is hidden and LabObj is left as it was.
    ''' </summary>
    Public Sub MCombox_Saup(ByVal ComObj As Object, ByVal LabObj As Object, Optional tHanbang As Boolean = False)
        Dim sRtn As DataTable = New DataTable
        Dim sSql As String = ""
        sSql = ""
        sSql = sSql & vbLf & "SELECT DISTINCT doctor_saup"
        sSql = sSql & vbLf & "FROM doctor "
        If tHanbang = True Then
            sSql = sSql & vbLf & " WHERE doctor_kwamok >= '80' "
        Else
            sSql = sSql & vbLf & " WHERE doctor_kwamok < '80' "
        End If
        sSql = sSql & vbLf & " ORDER BY doctor_saup ASC "
        '==================================================================================
        sRtn = My_SELECT(myCon, sSql, WSREC.DBDir)
        '==================================================================================
        If sRtn.Rows.Count = 0 Then
            ComObj.Visible = False
            Return
        End If
        Dim dic As New Dictionary(Of String, String)()
        For Each srow As DataRow In sRtn.Rows
            dic.Add(srow("doctor_saup"), srow("doctor_saup") & " 사업자")
        Next
        ComObj.DataSource = New BindingSource(dic, Nothing)
        ComObj.DisplayMember = "Value"
        ComObj.ValueMember = "Key"
        ComObj.SelectedIndex = 0
        ' With exactly one value there is nothing to choose, so the label and the combo are both
        ' hidden. The bound value stays selected at index 0 for callers that read it.
        If sRtn.Rows.Count = 1 Then
            LabObj.Visible = False
            ComObj.Visible = False
        Else
            LabObj.Visible = True
            ComObj.Visible = True
        End If
        sRtn = Nothing
    End Sub
    ''' <summary>
    ''' Same pattern as MCombox_Group, but for kt codes starting with "16", ordered by kt_code.
    ''' SelectedIndex -1 leaves nothing selected, so the caller must choose an entry or check for
    ''' none.
    ''' </summary>
    Public Sub MCombox_Kwamok(ByVal ComObj As Object)
        Dim sSql As String = ""
        Dim sRtn As DataTable = New DataTable
        sSql = ""
        sSql = sSql & vbLf & "SELECT mid(kt_code, 3,2) as Code, kt_myung as Myung"
        sSql = sSql & vbLf & "FROM kt"
        sSql = sSql & vbLf & "WHERE mid(kt_code,1,2) = '16'"
        sSql = sSql & vbLf & " AND mid(kt_code, 3,2) <> '00'"
        sSql = sSql & vbLf & "ORDER BY kt_code"
        '==================================================================================
        sRtn = My_SELECT(myCon, sSql, WSREC.DBDir)
        If sRtn.Rows.Count > 0 Then

            Dim dic As New Dictionary(Of String, String)()

            For Each srow As DataRow In sRtn.Rows
                dic.Add(srow("Code"), srow("Myung"))
            Next
            ComObj.DataSource = New BindingSource(dic, Nothing)
            ComObj.DisplayMember = "Value"
            ComObj.ValueMember = "Key"
            ComObj.SelectedIndex = -1
        End If
        sRtn = Nothing
    End Sub
    ''' <summary>
    ''' Rebuilds the option list of cmbObj according to Weibgu and then tries to restore the text
    ''' shown before the rebuild. Weibgu "1" gives five options. Any other value gives "0", plus "5"
    ''' and "6" when WSREC.Setup122 is "Y" in any letter case.
    ''' </summary>
    Public Sub consultComboSet(ByVal cmbObj As Object, ByVal Weibgu As String)
        Dim Temp As String = ""
        With cmbObj
            ' The text is captured before DataSource is replaced, because binding a new list
            ' resets the selection and the displayed text.
            Temp = Trim(.Text)
            Dim dic As New Dictionary(Of String, String)()

            If Trim(Weibgu) = "1" Then
                dic.Add("0", "없음")
                dic.Add("1", "타유형협진")
                dic.Add("2", "정신과협진")
                dic.Add("4", "한방협진")
                dic.Add("9", "일반협진")
            Else
                dic.Add("0", "없음")
                If UCase(WSREC.Setup122) = "Y" Then
                    '1V협진코드
                    dic.Add("5", "보훈일반질환")
                    dic.Add("6", "보훈감면X")
                End If
            End If
            .DataSource = New BindingSource(dic, Nothing)
            .DisplayMember = "Value"
            .ValueMember = "Key"
            .Enabled = True
            ' An empty earlier text is not written back, so the control keeps whatever selection
            ' the new binding gave it.
            If Trim(Temp) <> "" Then
                .Text = Temp
            End If
        End With
    End Sub
    ''' <summary>
    ''' Gu 0 formats the whole value as a number, so 1234567890 becomes 123/4567/890. Gu 1 formats
    ''' characters 5 to 7 followed by "호", so "005" becomes 005호. Empty input and other Gu values
    ''' return Str unchanged. Non-numeric input makes CLng or CInt throw.
    ''' </summary>
    Public Function Bstrim(ByVal Str As String, ByVal Gu As Integer) As String
        If Str <> "" Then
            If Gu = 0 Then
                Str = Format(CLng(Str), "000/0000/000")
            ElseIf Gu = 1 Then
                Str = Format(CInt(Mid(Str, 5, 3)), "000호")
            End If
        End If
        Return Str
    End Function
    ''' <summary>
    ''' Reads two hex digits per channel after removing any "#". For example, "#FF8000" gives red
    ''' 255, green 128 and blue 0. A missing pair gives Mid an empty string, Val("&amp;H") returns
    ''' 0, and that channel becomes 0.
    ''' </summary>
    Public Function ConvertToRgb(ByVal HexColor As String) As Color
        Dim sRed, sGreen, sBlue As String : sRed = "" : sGreen = "" : sBlue = ""
        HexColor = Replace(HexColor, "#", "")
        ' The channel values pass through the String variables and are converted back to numbers
        ' when Color.FromArgb is called.
        sRed = Val("&H" & Mid(HexColor, 1, 2))
        sGreen = Val("&H" & Mid(HexColor, 3, 2))
        sBlue = Val("&H" & Mid(HexColor, 5, 2))
        ConvertToRgb = Color.FromArgb(sRed, sGreen, sBlue)
    End Function
    ''' <summary>
    ''' Returns the trimmed computer_name of the first computer row whose computer_bigo starts with
    ''' Bu, or "" when none matches. There is no ORDER BY, so with several matches the row chosen is
    ''' whatever the server returns first.
    ''' </summary>
    Public Function ComputerSeek(ByVal Bu As String, Optional ByVal seBu As String = "") As String
        Dim Myno As String = ""
        Dim sSql As String = ""
        Dim sRtn As DataTable = New DataTable
        sSql = ""
        sSql = sSql & vbLf & "SELECT computer_name"
        sSql = sSql & vbLf & "FROM computer "
        sSql = sSql & vbLf & "WHERE LEFT(computer_bigo, 2) = '" & SqlText(Bu) & "' "
        ' seBu narrows the search only for Bu "06", which checks characters 3–4, and Bu "11",
        ' which accepts a match in positions 3–4, 5–6 or 7–8. For other Bu values seBu is ignored.
        If Trim(seBu) <> "" Then
            Select Case Trim(Bu)
                Case "06"
                    sSql = sSql & vbLf & "  AND MID(computer_bigo, 3, 2) = '" & SqlText(seBu) & "' "
                Case "11"
                    sSql = sSql & vbLf & "  AND ( MID(computer_bigo, 3, 2) = '" & SqlText(seBu) & "' "
                    sSql = sSql & vbLf & "     OR MID(computer_bigo, 5, 2) = '" & SqlText(seBu) & "' "
                    sSql = sSql & vbLf & "     OR MID(computer_bigo, 7, 2) = '" & SqlText(seBu) & "' ) "
            End Select
        End If
        '==================================================================================
        sRtn = My_SELECT(myCon, sSql, WSREC.DBDir)
        If sRtn.Rows.Count = 0 Then
            Myno = ""
        Else
            Myno = Trim(sRtn.Rows(0).Item("computer_name") & "")
        End If
        sRtn = Nothing
        ComputerSeek = Myno
    End Function
    Public Sub KichoTableCreate()

    End Sub
    ''' <summary>
    ''' Builds a new WJR_Record from the patient record wj and the jr record, taking CalYmd from
    ''' schedule. The fields are copied as they are, with no check or conversion.
    ''' </summary>
    Function SetWjR(ByVal wj As clsCalculateStructure.wjtRecord, ByVal jr As clsCalculateStructure.jrRecord, ByVal schedule As Date) As wjForm.WJR_Record
        Dim objClass As New wjForm.WJR_Record()
        objClass.Chart = wj.Chart
        objClass.Suname = wj.Suname
        objClass.Tel = wj.Tel
        objClass.hpTel = wj.hpTel
        objClass.PiboName = wj.Piboname
        objClass.SaupKiho = wj.SaupKiho
        objClass.SaupName = wj.Saupmyung
        objClass.SagoYmd = wj.Sagoymd
        objClass.CalYmd = schedule
        objClass.Jongbl = wj.Jongbl
        objClass.Juso = wj.juso
        objClass.XRay = wj.Xray
        objClass.GradeCode = jr.Weibgu
        objClass.Yuhyung = jr.Yuhyung
        objClass.JsugaApplied = jr.Jr8
        objClass.JsugaCode = jr.Jr9
        objClass.Gender = wj.Sex
        objClass.Birthday = wj.BirthDay
        objClass.Jumin = wj.Jumin
        Return objClass
    End Function
    ''' <summary>
    ''' Holds one Ich record and one It record together, so the pair can be passed around as one
    ''' object. The properties only get and set the backing fields.
    ''' </summary>
    Public Class ichit
        Private mIch As pelnodexModels.Cs2002.Ich
        Public Property IchRecord As pelnodexModels.Cs2002.Ich
            Get
                Return mIch
            End Get
            Set(ByVal Value As pelnodexModels.Cs2002.Ich)
                mIch = Value
            End Set
        End Property

        Private mIt As pelnodexModels.Cs2002.It
        Public Property ItRecord As pelnodexModels.Cs2002.It
            Get
                Return mIt
            End Get
            Set(ByVal Value As pelnodexModels.Cs2002.It)
                mIt = Value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Works as a soft lock on one chart for one day. If another computer (ing_comname different
    ''' from COMNAME) already holds the same key in ingchart, it returns a message naming that
    ''' computer. Otherwise it records this computer's claim and returns "". An empty result
    ''' therefore means the caller may proceed.
    ''' </summary>
    Public Function ChartUsing(ByVal Saup As String, ByVal Weibgu As String, ByVal Chart As String, ByVal Suname As String, ByVal Yuhyung As String, ByVal Jinchal As String, ByVal Ymd As String, ByVal USERNAME As String) As String
        Dim sMsg As String = ""
        Dim sSql As String = ""
        Dim sRtn As DataTable = New DataTable
        Dim sComName As String = ""
        sSql = ""
        sSql = sSql & vbLf & "SELECT * FROM ingchart "
        sSql = sSql & vbLf & "WHERE ing_saup = '" & SqlText(Saup) & "' "
        sSql = sSql & vbLf & "  AND ing_weibgu = '" & SqlText(Weibgu) & "' "
        sSql = sSql & vbLf & "  AND ing_chart = '" & SqlText(Chart) & "' "
        sSql = sSql & vbLf & "  AND ing_yuhyung = '" & SqlText(Yuhyung) & "' "
        sSql = sSql & vbLf & "  AND ing_jinchal = '" & SqlText(Jinchal) & "' "
        sSql = sSql & vbLf & "  AND ing_ymd = '" & SqlText(Ymd) & "' "
        sSql = sSql & vbLf & "  AND ing_comname <> '" & SqlText(COMNAME) & "' "
        '==================================================================================
        sRtn = My_SELECT(myCon, sSql, WSREC.DBDir)
        If sRtn.Rows.Count = 0 Then
            sMsg = ""
            sSql = ""
            ' REPLACE INTO deletes any row that clashes on a primary or unique key and then
            ' inserts, so a repeat claim from this computer rewrites its own row instead of
            ' failing. ing_ingtime gets the current time as HHmmss.
            sSql = sSql & vbLf & "REPLACE INTO ingchart "
            sSql = sSql & vbLf & " ( ing_saup, ing_weibgu, ing_chart, ing_yuhyung, ing_jinchal, ing_ymd, ing_ingtime, ing_suname, ing_comname, ing_usingname, ing_etc1, ing_etc2, ing_etc3 ) "
            sSql = sSql & vbLf & "VALUES ( "
            sSql = sSql & vbLf & "   '" & SqlText(Saup) & "', '" & SqlText(Weibgu) & "', '" & SqlText(Chart) & "', '" & SqlText(Yuhyung) & "', '" & SqlText(Jinchal) & "', '" & SqlText(Ymd) & "', '" & Format(DateTime.Now, "HHmmss") & "'"
            sSql = sSql & vbLf & " , '" & SqlText(Suname) & "', '" & SqlText(COMNAME) & "', '" & SqlText(USERNAME) & "', '', '', '' ) "
            Call My_EXECUTE(myCon, sSql, WSREC.DBDir)
        Else
            sComName = Trim(sRtn.Rows(0).Item("ing_comname") & "")
            ' CInt(Ymd) and the "0000년 00월 00일" pattern split an eight-digit Ymd into 4-2-2 digits
            ' for year, month and day. A non-numeric Ymd makes CInt throw.
            sMsg = Suname & "님의 " & Format(CInt(Ymd), "0000년 00월 00일") & "자료를 '" & sComName & "'님께서 사용중입니다.!!"
        End If
        sRtn = Nothing
        Return sMsg
    End Function
    ''' <summary>
    ''' Asks nMsgDisSeek twice and returns the first decisive code. Index "G" wins when it returns
    ''' "4" or "7". Otherwise index "3" is used, and only "C", "E" or "F" (in any case, returned as
    ''' stored) get through. Every other outcome is "0".
    ''' </summary>
    Public Function gongsangSeek(ByVal Chart As String, ByVal Jumin As String, ByVal Suname As String, ByVal Ymd As String) As String
        Dim Msg As String = ""
        Msg = nMsgDisSeek("G", Jumin, Ymd, Suname)
        If Trim(Msg) = "4" Or Trim(Msg) = "7" Then
            gongsangSeek = Msg
        Else
            Msg = nMsgDisSeek("3", Jumin, Ymd, Suname)
            Select Case UCase(Msg)
                Case "C", "E", "F"
                    gongsangSeek = Msg
                Case Else
                    gongsangSeek = "0"
            End Select
        End If
    End Function
    ''' <summary>
    ''' Depth-first search of a control tree. Each child is compared by Name, then its own children
    ''' are searched before the next sibling is tried, so the first match in that order is returned.
    ''' Nothing comes back when no control matches.
    ''' </summary>
    Public Function FindControlByName(ByVal ControlName As String, ByVal CurrentControl As Control) As Control
        Dim myControl As Control
        Dim ctlC As Control
        FindControlByName = Nothing
        For Each myControl In CurrentControl.Controls
            If myControl.Name = ControlName Then
                FindControlByName = myControl
                Exit Function
            End If
            ctlC = FindControlByName(ControlName, myControl)
            If Not ctlC Is Nothing Then
                FindControlByName = ctlC
                Exit Function
            End If
        Next
    End Function
    ''' <summary>
    ''' The result carries a status letter in front: "Y" followed by the trimmed doctor_saup, or "N"
    ''' followed by a message. Callers must strip or test the first character. The active-date
    ''' window is the same as in MCombox_Doctor, and the latest doctor_ymd wins.
    ''' </summary>
    Public Function SaupRead(ByVal Jinchal As String, ByVal Ymd As String) As String
        Dim sSaup As String = ""
        Dim sSql As String = ""
        Dim sRtn As DataTable = New DataTable
        sSql = ""
        sSql = sSql & vbLf & "SELECT doctor_saup"
        sSql = sSql & vbLf & "FROM doctor "
        sSql = sSql & vbLf & "WHERE doctor_code = '" & SqlText(Jinchal) & "' "
        sSql = sSql & vbLf & "  AND ((doctor_jungji = '' AND doctor_ymd <= '" & SqlText(Ymd) & "' ) "
        sSql = sSql & vbLf & "    OR (doctor_jungji <> '' AND doctor_ymd <= '" & SqlText(Ymd) & "' AND doctor_jungji >= '" & SqlText(Ymd) & "' ))"
        sSql = sSql & vbLf & "ORDER BY doctor_ymd DESC "
        '==================================================================================
        sRtn = My_SELECT(myCon, sSql, WSREC.DBDir)
        If sRtn.Rows.Count = 0 Then
            sRtn = Nothing
            SaupRead = "N 기초자료 => 의사등록에서 진찰실을 등록하세요.!!!"
            Exit Function
        Else
            sSaup = Trim(sRtn.Rows(0).Item("doctor_saup") & "")
            sRtn = Nothing
            SaupRead = "Y" & sSaup
        End If
    End Function
    ''' <summary>
    ''' Returns an index code: "5" for bohunGubun "11", "6" when the general branch's conditions all
    ''' hold, and "0" otherwise, including for "10", "20" and "30".
    ''' </summary>
    Public Function bohunIndexSeek(ByVal Yuhyung As String, ByVal Ymd As String, ByVal Gongsang As String, ByVal bohunGubun As String, ByVal Wj12 As String, ByVal Age As Integer) As String
        '11 :일반호텍
        '20 : 보호코드 : 8번 바로 대체 
        '30 : 의심환자 
        Dim Index As String = ""
        Index = "0"
        Select Case UCase(bohunGubun)
            Case "10" : Gongsang = "4"
            Case "11" : Gongsang = "4" : Index = "5" '일반호탁
            Case "20" : Gongsang = "7"
            Case "30" '의심환자
            Case Else

                If Trim(Gongsang) = "4" Or Trim(Gongsang) = "7" Then
                    Gongsang = "0"
                End If
                '전남공통
                If (Trim(Yuhyung) = "04" Or Trim(Yuhyung) = "05") And
                        Trim(Ymd) >= "20090701" And Age >= 75 And
                        Trim(Wj12) >= "1" And Trim(Wj12) <= "9" Then
                    Index = "6"
                End If
        End Select
        bohunIndexSeek = Index
    End Function
    ''' <summary>
    ''' Looks up br_mcode for code "08" followed by sCode and reduces the answer to two values. Only
    ''' a stored "1" gives "1". A missing row, an empty value or any other value gives "0".
    ''' </summary>
    Public Function bonGubunSeek(ByVal sCode As Object) As String
        Dim Bc As String = ""
        Dim sSql As String = ""
        Dim sRtn As DataTable = New DataTable
        sSql = ""
        sSql &= vbLf & " SELECT br_mcode FROM br "
        sSql &= vbLf & " WHERE br_code = '" & SqlText("08" & sCode) & "' "
        sRtn = My_SELECT(myCon, sSql, WSREC.DBDir)
        If sRtn.Rows.Count = 0 Then
            Bc = "0"
        Else
            Bc = Trim(sRtn.Rows(0).Item("br_mcode") & "")
        End If
        sRtn = Nothing
        If Trim(Bc) <> "1" Then Bc = "0"
        bonGubunSeek = Bc
        Exit Function
    End Function
    ''' <summary>
    ''' Checks the data needed before a registration can go ahead, in a fixed order. At the first
    ''' failure it shows a message through Msg and returns False. True means every check passed.
    ''' </summary>
    Public Function IRCheck(ByVal Jr As clsCalculateStructure.jrRecord, ByVal WJ As clsCalculateStructure.wjtRecord, ByVal NewTel As String, ByVal NewHP As String) As Boolean
        If Trim(WJ.Jumin) = "" Or Len(WJ.Jumin) < 13 Then
            Msg("예방접종 등록을 하려면 주민번호가 반드시 존재해야 합니다." & vbCrLf & vbCrLf &
                "주민번호를 등록한후에 사용하세요!")
            IRCheck = False : Exit Function
        End If
        If Trim(WJ.Suname) = "" Then
            Msg("예방접종 등록을 하려면 성명이 반드시 존재해야 합니다." & vbCrLf & vbCrLf &
                "성명을 등록한후에 사용하세요!")
            IRCheck = False : Exit Function
        End If
        ' A resident number whose characters 8–12 are "00000" marks a person whose birth is not
        ' yet registered. In that case the guardian's number in Wj9 and the name in Wj10 are
        ' required, and BirthDay must not start with "19" or lower and must not be later than
        ' today.
        If Mid(WJ.Jumin, 8, 5) = "00000" Then
            If Trim(WJ.Wj9) = "" Or Len(WJ.Wj9) < 13 Then
                Msg("출생신고가 안된 피접종자는 보호자 주민번호가 반드시 존재해야 합니다." & vbCrLf & vbCrLf &
                    "보호자 주민번호를 등록한후에 사용하세요!")
                IRCheck = False : Exit Function
            End If
            If Not IsJUminNum(WJ.Wj9) Then
                Msg("산모 주민번호가 올바르지 않습니다")
                IRCheck = False : Exit Function
            End If
            If Trim(WJ.Wj10) = "" Then
                Msg("출생신고가 안된 피접종자는 보호자 성명이 반드시 존재해야 합니다." & vbCrLf & vbCrLf &
                    "보호자 성명을 등록한후에 사용하세요!")
                IRCheck = False : Exit Function
            End If
            If Left(Trim(WJ.BirthDay), 2) <= "19" Then
                Msg("출생신고 안된 피접종자의 생년월일이 1900년대로 입력되었습니다.")
                IRCheck = False : Exit Function
            End If
            ' The empty Then branch means the pass case. The error is raised only when BirthDay
            ' sorts after today's yyyyMMdd.
            If Trim(WJ.BirthDay) <= Format(Now, "yyyyMMdd") Then
            Else
                Msg("현재날짜보다 실제생일이 더 빠릅니다!" & vbCrLf &
                    "실제 생년월일을 확인하세요!")
                IRCheck = False : Exit Function
            End If
        Else
            '외국인 번호는 7번째가 5,6,7,8이다
            Select Case Mid(WJ.Jumin, 7, 1)
                Case "5", "6", "7", "8"
                    If Not IsForeignerNum(WJ.Jumin) Then
                        Msg("피접종자 주민번호가 올바르지 않습니다")
                        IRCheck = False : Exit Function
                    End If
                Case Else
                    If Not IsJUminNum(WJ.Jumin) Then
                        Msg("피접종자 주민번호가 올바르지 않습니다")
                        IRCheck = False : Exit Function
                    End If
            End Select
        End If
        ' Fails only when neither stored number is accepted by TelCheck or HPCheck and the
        ' caller's NewTel, or failing that NewHP, is empty. Non-empty NewTel and NewHP skip the
        ' phone requirement.
        If TelCheck(WJ, NewTel) = False And HPCheck(WJ, NewHP) = False Then
            If NewTel = "" Then
                Msg("예방접종 등록을 하려면 전화번호(지역번호-국번-번호)가 반드시 존재해야 합니다." & vbCrLf & vbCrLf &
                    "전화번호(지역번호-국번-번호)를 등록한후에 사용하세요!")
                IRCheck = False : Exit Function
            End If

            If NewHP = "" Then
                Msg("예방접종 등록을 하려면 휴대폰번호(식별번호-국번-번호)가 반드시 존재해야 합니다." & vbCrLf & vbCrLf &
                    "휴대폰번호(식별번호-국번-번호)를 등록한후에 사용하세요!")
                IRCheck = False : Exit Function
            End If
        End If

        If Trim(WJ.Post) = "" Then
            Msg("예방접종 등록을 하려면 우편번호가 반드시 존재해야 합니다." & vbCrLf & vbCrLf & "우편번호를 등록한후에 사용하세요!")
            IRCheck = False : Exit Function
        End If
        ' Val keeps the leading digits and Format shapes eight of them as 0000-00-00 for IsDate.
        ' BirthDay must also be at least 8 characters long.
        If Trim(WJ.BirthDay) = "" Or IsDate(Format(Val(WJ.BirthDay), "0000-00-00")) = False Or Len(WJ.BirthDay) < 8 Then
            Msg("수진자의 생년월일을 확인하세요")
            IRCheck = False : Exit Function
        End If
        If IsDate(Format(Val(WJ.Lymd), "0000-00-00")) = False Then
            Msg("최종 수정일자가 날짜타입에 일치 하지 않습니다.")
            IRCheck = False : Exit Function
        End If
        ' The Yoyangno of the WKSREC entry for Jr.Saup must be numeric and no longer than 8
        ' characters.
        If (Len(WKSREC(Jr.Saup).Yoyangno) > 8 Or Not IsNumeric(WKSREC(Jr.Saup).Yoyangno)) Then
            Msg("요양기관기호를 확인 하세요.")
            IRCheck = False : Exit Function
        End If
        IRCheck = True : Exit Function
    End Function
    ''' <summary>
    ''' Validates a 13-digit number, or a 14-character one with a separator at position 7, which is
    ''' removed. The first 12 digits are weighted by 2,3,4,5,6,7,8,9,2,3,4,5 and summed. The check
    ''' digit is the last digit of 11 minus (sum Mod 11). For example, remainder 1 gives 10, whose
    ''' last digit is 0, and remainder 0 gives 11, whose last digit is 1. It then tests the month
    ''' and day digits.
    ''' </summary>
    Private Function IsJUminNum(ByVal Juminnum As String) As Boolean
        Dim Check As Integer = 0, Total As Integer = 0, Jbuho As String = ""
        Dim Myy As String = "", Mymd As String = "", Gender As Integer = 0, Nowmd As String = ""
        IsJUminNum = True
        Jbuho = "234567892345"
        Juminnum = Trim(Juminnum)
        If Len(Juminnum) = 13 Or Len(Juminnum) = 14 Then
            ' For 14 characters the first six and the last seven are kept, which drops whatever
            ' separator sits at position 7.
            If Len(Juminnum) = 14 Then Juminnum = Mid(Juminnum, 1, 6) & Right(Juminnum, 7)
            For Check = 1 To 12
                Total = Total + Val(Mid(Juminnum, Check, 1)) * Val(Mid(Jbuho, Check, 1))
            Next Check
            Total = Val(Right(CStr(11 - (Total Mod 11)), 1))
            If Val(Right(Juminnum, 1)) = Total Then
                '생일과 남녀구분
                If Val(Mid(Juminnum, 3, 2)) > 12 Then  '월이 안맞음
                    IsJUminNum = False
                End If
                Myy = Left(Juminnum, 2) '앞 2자리
                Mymd = Mid(Juminnum, 3, 4)
                Nowmd = Format(DateTime.Now, "MMdd")
                ' The two year digits are read as a year of the 2000s, so 29 February passes only when
                ' those digits form a leap year, such as "04" or "00". Month "00" makes DaysInMonth
                ' throw instead of returning False.
                If Format(Date.DaysInMonth(2000 + CInt(Myy), CInt(Mid(Juminnum, 3, 2))), "00") < Mid(Juminnum, 5, 2) Then
                    IsJUminNum = False '일이 안맞음
                End If
                Gender = Val(Mid(Juminnum, 7, 1))
                Select Case Gender
                    Case 1, 2, 5, 6, 7, 8  '1900대 출생
                        Myy = "19" & Myy
                    Case 0, 9 '1800대 출생
                        Myy = "18" & Myy
                    Case 3, 4 '2000대 출생
                        Myy = "20" & Myy
                End Select
                '현재년도 디스플레이
                Juminnum = (Format(DateTime.Now.AddYears(1), "yyyyMMdd"))
                If (Val(Nowmd) <= Val(Mymd)) Then
                    Juminnum = Juminnum & "(" & Val(Juminnum) - 1 & ")"
                Else
                    Juminnum = Juminnum & "(" & Val(Juminnum) - 2 & ")"
                End If
            Else
                IsJUminNum = False
            End If
        Else
            IsJUminNum = False
        End If
    End Function
    ''' <summary>
    ''' Foreigner-number variant of the same weighted sum. Digit 7 must be 5–8, and digits 8–9 must
    ''' form an even number. The check digit is 11 − (sum Mod 11), reduced by 10 if above 9, plus 2,
    ''' and reduced by 10 again if above 9. For example, remainder 3 gives 8, then 10, then 0.
    ''' </summary>
    Private Function IsForeignerNum(ByVal ForeignerNum As String) As Boolean
        Dim Svalue As String = "", I As Integer, jumin6 As Integer, fftotal As Integer, FfNum As Integer, SvalueI As Integer, Total As Integer
        Dim TjNum As String = ""
        IsForeignerNum = False
        TjNum = Trim(ForeignerNum)
        If TjNum = "" Then IsForeignerNum = False : Exit Function
        If Len(TjNum) <> 13 And (Len(TjNum) <> 14) Then
            IsForeignerNum = False : Exit Function
        End If
        ' Joins the first six characters to the next seven, which keeps all 14 characters, so the
        ' length test below then rejects 14-character input.
        If Len(TjNum) = 14 Then TjNum = Mid(TjNum, 1, 6) & Mid(TjNum, 7, 7)
        '13자리 아니면 틀림
        If Len(TjNum) <> 13 Then
            IsForeignerNum = False : Exit Function
        End If
        '8,9번째 짝수 홀수는? 0 or 2
        If (Val(Mid(TjNum, 8, 2)) Mod 2) Then
            IsForeignerNum = False : Exit Function
        End If

        '7번째는? 5,6,7,8 중에서 하나
        If (Mid(TjNum, 7, 1) <> "5") And (Mid(TjNum, 7, 1) <> "6") And (Mid(TjNum, 7, 1) <> "7") And (Mid(TjNum, 7, 1) <> "8") Then
            IsForeignerNum = False : Exit Function
        End If
        ' 마지막숫자를 빼 놓는다.
        FfNum = Val(Right(TjNum, 1))
        Svalue = "234567892345"
        fftotal = 0
        For I = 1 To 12
            jumin6 = Val(Mid(TjNum, I, 1))
            SvalueI = Val(Mid(Svalue, I, 1))
            fftotal = fftotal + (jumin6 * SvalueI)
        Next
        '위 계산식의 수에 11을 나눈 나머지를 11로 뺀 수
        Total = 11 - fftotal Mod 11
        If Total > 9 Then Total = Total - 10
        Total = Total + 2
        If Total > 9 Then Total = Total - 10
        IsForeignerNum = IIf(Total = FfNum, True, False)
    End Function
    ''' <summary>
    ''' Keeps only the digits of WJ.Tel and accepts landline numbers only. Mobile prefixes 010–019
    ''' fail. Prefix "02" needs at least 9 digits and any other prefix at least 10. The last four
    ''' digits must not be "0000", and the middle group must not be 000, 0000, 111 or 222. For
    ''' example, "02-123-4567" becomes "021234567", with middle group Mid(, 3, 3) = "123".
    ''' </summary>
    Private Function TelCheck(ByVal WJ As clsCalculateStructure.wjtRecord, ByVal NewTel As String) As Boolean
        Dim I As Integer = 0, Snum As String = "", Enum1 As String = ""
        If WJ.Tel = "" Then
            NewTel = "" : TelCheck = False
            Exit Function
        End If
        For I = 1 To Len(WJ.Tel)
            If IsNumeric(Mid(WJ.Tel, I, 1)) Then
                NewTel = NewTel & Mid(WJ.Tel, I, 1)
            End If
        Next
        If Mid(NewTel, 1, 3) = "010" Or Mid(NewTel, 1, 3) = "011" Or
                Mid(NewTel, 1, 3) = "016" Or Mid(NewTel, 1, 3) = "017" Or
                Mid(NewTel, 1, 3) = "018" Or Mid(NewTel, 1, 3) = "019" Then
            NewTel = "" : TelCheck = False : Exit Function
        End If
        If Left(NewTel, 2) = "02" Then
            If Len(NewTel) < 9 Then
                NewTel = "" : TelCheck = False : Exit Function
            End If
        Else
            If Len(NewTel) < 10 Then
                NewTel = "" : TelCheck = False : Exit Function
            End If
        End If
        If Left(NewTel, 2) = "02" Then
            Enum1 = Right(NewTel, 4)
            If Enum1 = "0000" Then TelCheck = False : Exit Function
            Snum = Mid(NewTel, 3, Len(NewTel) - 6)
            If Snum = "000" Or Snum = "0000" Or Snum = "111" Or Snum = "222" Then
                TelCheck = False : Exit Function
            End If
            NewTel = Left(NewTel, 2) & "-" & Snum & "-" & Enum1
            TelCheck = True : Exit Function
        Else
            Enum1 = Right(NewTel, 4)
            If Enum1 = "0000" Then TelCheck = False : Exit Function
            ' Non-"02" numbers use a three-digit prefix, so the middle group starts at position 4.
            ' For example, "0311234567" gives Mid(, 4, 3) = "123".
            Snum = Mid(NewTel, 4, Len(NewTel) - 7)
            If Snum = "000" Or Snum = "0000" Or Snum = "111" Or Snum = "222" Then
                TelCheck = False : Exit Function
            End If
            NewTel = Left(NewTel, 3) & "-" & Snum & "-" & Enum1
            TelCheck = True : Exit Function
        End If
    End Function
    ''' <summary>
    ''' Accepts only mobile numbers: after removing non-digits, the number must start with 010, 011,
    ''' 016, 017, 018 or 019, have at least 10 digits, and not end in "0000". For example,
    ''' "010-1234-5678" gives middle group Mid(, 4, 11 − 7) = "1234".
    ''' </summary>
    Private Function HPCheck(ByVal WJ As clsCalculateStructure.wjtRecord, ByVal NewHP As String) As Boolean
        Dim I As Integer = 0, Snum As String = "", Enum1 As String = ""
        If WJ.hpTel = "" Then
            NewHP = "" : HPCheck = False
            Exit Function
        End If
        For I = 1 To Len(WJ.hpTel)
            If IsNumeric(Mid(WJ.hpTel, I, 1)) Then
                NewHP = NewHP & Mid(WJ.hpTel, I, 1)
            End If
        Next
        If Not (Mid(NewHP, 1, 3) = "010" Or Mid(NewHP, 1, 3) = "011" Or
                Mid(NewHP, 1, 3) = "016" Or Mid(NewHP, 1, 3) = "017" Or
                Mid(NewHP, 1, 3) = "018" Or Mid(NewHP, 1, 3) = "019") Then
            NewHP = "" : HPCheck = False : Exit Function
        End If
        If Len(NewHP) < 10 Then
            NewHP = "" : HPCheck = False : Exit Function
        End If
        Enum1 = Right(NewHP, 4)
        If Enum1 = "0000" Then HPCheck = False : Exit Function
        Snum = Mid(NewHP, 4, Len(NewHP) - 7)
        NewHP = Left(NewHP, 3) & "-" & Snum & "-" & Enum1
        HPCheck = True : Exit Function
    End Function
    ''' <summary>
    ''' Sets WSREC.Setup163 from the latest foodstaff row of type 'F' for Saup dated on or before
    ''' Ymd. It becomes "Y" only when fs_yes is "1", and "N" when that value differs or no row
    ''' exists.
    ''' </summary>
    Public Sub NotReadingLoad(ByVal Saup As String, ByVal Ymd As String)
        Dim sSql As String = ""
        Dim sRtn As DataTable = New DataTable
        sSql = ""
        sSql &= vbLf & "SELECT fs_yes"
        sSql &= vbLf & "FROM foodstaff "
        sSql &= vbLf & "WHERE fs_saup = '" & SqlText(Saup) & "' "
        sSql &= vbLf & "  AND fs_gubun = 'F' "
        sSql &= vbLf & "  AND fs_ymd <= '" & SqlText(Ymd) & "' "
        sSql &= vbLf & "ORDER BY fs_ymd DESC "
        sSql &= vbLf & "LIMIT 1 "
        '==================================================================================
        sRtn = My_SELECT(myCon, sSql, WSREC.DBDir)
        If sRtn.Rows.Count = 0 Then
            WSREC.Setup163 = "N" : Exit Sub
        End If
        If Trim(sRtn.Rows(0).Item("fs_yes") & "") = "1" Then
            WSREC.Setup163 = "Y"
        Else
            WSREC.Setup163 = "N"
        End If
        sRtn = Nothing
    End Sub
    ''' <summary>
    ''' True when nmsgdis has any row for Jumin whose end date is on or after Ymd. Encryptsql's
    ''' result is spliced in without quotes, so it must supply its own SQL literal or expression.
    ''' </summary>
    Public Function disMsgSeek(ByVal Jumin As String, ByVal Ymd As String) As Boolean
        Dim mySTR As DataTable = New DataTable
        Dim sSql As String
        sSql = ""
        sSql &= vbLf & "SELECT * "
        sSql &= vbLf & "FROM nmsgdis "
        sSql &= vbLf & "WHERE ndis_jumin = " & Encryptsql(Jumin) & " "
        sSql &= vbLf & "AND ndis_eymd >= '" & SqlText(Ymd) & "' "
        mySTR = My_SELECT(myCon, sSql, WSREC.DBDir)
        If mySTR.Rows.Count = 0 Then
            disMsgSeek = False
        Else
            disMsgSeek = True
        End If
    End Function
    ''' <summary>
    ''' Returns ndis_gongsang from the nmsgdis row of index nInx that covers Ymd, with ndis_symd
    ''' &lt;= Ymd &lt; ndis_eymd. Unlike disMsgSeek, the end date itself is excluded. The latest
    ''' start date wins. Indices other than "1", "3" or "G"/"g", and a missing row, give "0".
    ''' </summary>
    Public Function nMsgDisSeek(ByVal nInx As String, ByVal Jumin As String, ByVal Ymd As String, Optional ByVal Suname As String = "") As String
        Dim Baby As String = ""
        Dim sSql As String = ""
        Dim sRtn As DataTable = New DataTable
        If Trim(nInx) <> "1" And Trim(nInx) <> "3" And UCase(nInx) <> "G" Then
            nMsgDisSeek = "0" : Exit Function
        End If
        'Baby = 0, 엄마 자료를 찾는다, baby = 1 baby를 찾는다
        Baby = BabyCheck(Jumin, Ymd)
        '자녀인경우는 이름까지 함께 체크를 해주어야 한다.
        sSql = ""
        sSql &= vbLf & "SELECT ndis_gongsang"
        sSql &= vbLf & "FROM nmsgdis "
        sSql &= vbLf & "WHERE ndis_index = '" & SqlText(nInx) & "' "
        sSql &= vbLf & "  AND ndis_jumin = " & Encryptsql(Jumin) & " "
        ' When BabyCheck reports "1", Jumin alone cannot tell people apart, so the name is matched
        ' as well.
        If Trim(Baby) = "1" Then
            sSql &= vbLf & "  AND ndis_suname = '" & SqlText(Suname) & "' "
        End If
        sSql &= vbLf & "  AND ndis_symd <= '" & SqlText(Ymd) & "' "
        sSql &= vbLf & "  AND ndis_eymd > '" & SqlText(Ymd) & "' "
        sSql &= vbLf & "ORDER BY ndis_symd DESC "
        '==================================================================================
        sRtn = My_SELECT(myCon, sSql, WSREC.DBDir)
        If sRtn.Rows.Count = 0 Then
            nMsgDisSeek = "0" : Exit Function
        Else
            nMsgDisSeek = Trim(sRtn.Rows(0).Item("ndis_gongsang") & "")
        End If
        sRtn = Nothing
        Exit Function
    End Function
    ''' <summary>
    ''' Reads msg2_etc17 from the latest nmessage2 row on or before Ymd for this Jumin, Yuhyung and
    ''' name. A value outside the numeric range 1–2 is blanked. Only the exact text "02" returns
    ''' True, and it shows a warning unless nonMessage is set, so "2" alone yields False.
    ''' </summary>
    Public Function patientRestrictSeek(ByVal Ymd As String, ByVal Jumin As String, ByVal Yuhyung As String, ByVal Suname As String, Optional ByVal nonMessage As Boolean = False) As Boolean
        Dim mySTR As DataTable = New DataTable
        Dim sBigo As String = ""
        Dim sQuery As String = ""
        sQuery = ""
        sQuery &= vbLf & "SELECT msg2_etc17"
        sQuery &= vbLf & "FROM nmessage2 "
        sQuery &= vbLf & "WHERE msg2_ymd <= '" & SqlText(Ymd) & "' "
        sQuery &= vbLf & "  AND msg2_jumin = " & Encryptsql(Jumin) & " "
        sQuery &= vbLf & "  AND msg2_yuhyung = '" & SqlText(Yuhyung) & "' "
        sQuery &= vbLf & "  AND msg2_suname = '" & SqlText(Suname) & "' "
        sQuery &= vbLf & "ORDER BY msg2_ymd DESC "
        sQuery &= vbLf & "LIMIT 1 "
        mySTR = My_SELECT(myCon, sQuery, WSREC.DBDir)
        If mySTR.Rows.Count = 0 Then
            patientRestrictSeek = False
        Else
            sBigo = Trim(mySTR.Rows(0).Item("msg2_etc17") & "")
            If Val(sBigo) < 1 Or Val(sBigo) > 2 Then
                sBigo = ""
            End If
            mySTR = Nothing
            Select Case Trim(sBigo)
                Case "02"
                    patientRestrictSeek = True
                    If nonMessage = False Then
                        Msg(Suname & "님은 급여제한 대상자입니다.!!" & vbCrLf &
                        "환자가 100%본인부담하여야 합니다.!!" & vbCrLf &
                        "단, 청구는 가능합니다.!!")
                    End If
                Case Else
                    patientRestrictSeek = False
            End Select
        End If
    End Function
    ''' <summary>
    ''' True means the code may be used. An unknown code returns False without a message. A code
    ''' with a stop date on or before Ymd returns False and, unless notMessage is set, shows the
    ''' stop date together with any ys_etc7 note. A stop date after Ymd keeps the code usable.
    ''' </summary>
    Public Function ysStopSeek(ByVal ysCode As String, ByVal Ymd As String, Optional notMessage As Boolean = False) As Boolean
        Dim YsSTR As DataTable = New DataTable
        Dim sJungJi As String = ""
        Dim sBigo As String = ""
        Dim sQuery As String
        sQuery = ""
        sQuery &= vbLf & "SELECT ys_jungji, ys_etc7"
        sQuery &= vbLf & "FROM ys "
        sQuery &= vbLf & "WHERE ys_code = '" & SqlText(ysCode) & "' "
        YsSTR = My_SELECT(myCon, sQuery, WSREC.DBDir)
        If YsSTR.Rows.Count = 0 Then
            ysStopSeek = False : Exit Function
        Else
            sJungJi = Trim(YsSTR.Rows(0).Item("ys_jungji") & "")
            '사용중지인 코드는 막자
            If Trim(sJungJi) <> "" And Trim(sJungJi) <= Trim(Ymd) Then
                sBigo = Trim(YsSTR.Rows(0).Item("ys_etc7") & "")
                If Trim(sBigo) <> "" Then
                    sBigo = " 안내 : " & sBigo
                End If
                If notMessage = False Then
                    Msg("입력하신 코드(" & ysCode & ") 는 " & Format(CInt(sJungJi), "0000년 00월 00일") & "에 사용중지되었습니다.!!" & vbCrLf & vbCrLf & sBigo)
                End If
                ysStopSeek = False : Exit Function
            End If
        End If
        YsSTR = Nothing
        ysStopSeek = True : Exit Function  '사용가능한 코드
    End Function
    ''' <summary>
    ''' Weights at or below Minwg return Minilto, and weights above Maxwg return Ilto. In between,
    ''' the value is Minilto plus Addilto times the rounded count of Addwg steps above Minwg, held
    ''' within Minilto..Ilto. For example, Wg 22, Minwg 10 and Addwg 5 give 2.4 steps, rounded to 2,
    ''' so Minilto 1 and Addilto 0.5 give 2.
    ''' </summary>
    Public Function ChildIlto(ByVal Wg As Double, ByVal Ilto As Double, ByVal Minwg As Double, ByVal Maxwg As Double, ByVal Addwg As Double, ByVal Minilto As Double, ByVal Addilto As Double) As Double
        Dim Total As Double = 0
        Dim I As Integer
        If (Wg <= Minwg) Then
            ChildIlto = Minilto : Exit Function
        End If
        If Wg > Maxwg Then
            ChildIlto = Ilto : Exit Function
        End If
        Dim f As Single = (Wg - Minwg) / Addwg
        I = Round(f)
        Total = Minilto + (Addilto * I)
        If Total < Minilto Then Total = Minilto
        If Total > Ilto Then Total = Ilto
        ChildIlto = (Total)
    End Function
    ''' <summary>
    ''' Returns the next day-count number for Chart on Ymd: the highest jy_daycnt plus 1, so the
    ''' first entry of a day gets 1 because IFNULL turns an empty MAX into 0. The table name jyTbl
    ''' is spliced in raw, and the database is DbName followed by Saup.
    ''' </summary>
    Public Function Jinryo_DayCnt(ByVal DbName As String, ByVal jyTbl As String, ByVal Saup As String, ByVal Chart As String, ByVal Ymd As String) As Double
        Dim sSql As String = ""
        Dim sRtn As DataTable = New DataTable
        Jinryo_DayCnt = 0
        sSql = ""
        sSql &= vbLf & "SELECT IFNULL(MAX(jy_daycnt), 0) as DayCnt"
        sSql &= vbLf & "FROM " & jyTbl & ""
        sSql &= vbLf & "WHERE jy_chart = '" & SqlText(Chart) & "'"
        sSql &= vbLf & "  AND jy_ymd = '" & SqlText(Ymd) & "'"
        '=================================================================================
        sRtn = My_SELECT(myCon, sSql, DbName & Saup)
        If sRtn.Rows.Count > 0 Then Jinryo_DayCnt = sRtn.Rows(0).Item("DayCnt") + 1
        sRtn = Nothing
    End Function
    ''' <summary>
    ''' Puts the sum of ms_restkumak over misu rows for Chart not marked ended into MisuTot. A NULL
    ''' ms_end counts as not ended. An empty Chart exits before MisuTot is reset, so the caller's
    ''' value is left untouched.
    ''' </summary>
    Public Sub ChongMisuKumak(ByVal Chart As String, ByVal Ymd As String, ByRef MisuTot As Double)
        Dim MisuSTR As DataTable = New DataTable
        '총미수금
        If Trim(Chart) = "" Then Exit Sub
        MisuTot = 0
        Dim sSql As String = ""
        sSql = ""
        sSql &= vbLf & "SELECT sum(ms_restkumak) AS MisuTot"
        sSql &= vbLf & "FROM misu "
        sSql &= vbLf & "WHERE ms_chart = '" & SqlText(Chart) & "' "
        sSql &= vbLf & "  AND ifnull(ms_end,'0') <> '1' "
        MisuSTR = My_SELECT(myCon, sSql, WSREC.DBDir)
        If MisuSTR.Rows.Count > 0 Then
            ' SUM over no rows returns NULL, so this check keeps MisuTot at 0 in that case.
            If IsDBNull(MisuSTR.Rows(0).Item("MisuTot")) = False Then MisuTot = MisuSTR.Rows(0).Item("MisuTot")
        End If
        MisuSTR = Nothing
    End Sub
    Public Sub JnRead(ByVal Ymd As String)

    End Sub
    Public Sub baseTableCreate()
        Call TableCreate(myCon, "", "", "certificateform")
        Call TableCreate(myCon, "", "", "ceruserauth")
        Call TableCreate(myCon, "", WSREC.DBDir, "hcheopdata")
        Call TableCreate(myCon, "", WSREC.DBDir, "hcheopdatalist")
        Call TableCreate(myCon, "", WSREC.DBDir, "herbsroom")

        '기초연결자료 전자의무기록 연결
        If UCase(WSREC.Setup153) = "Y" Then
            Call TableCreate(myCon, "", "emr", "mrform")
            Call TableCreate(myCon, "", "emr", "emrusersform")
        End If
        Call TableCreate(myCon, "", WSREC.DBDir, "prodisplayset")
    End Sub
    ''' <summary>
    ''' Only Jaboyn "4" runs a query. It finds the con_tojinchal of the latest consult row of type
    ''' '4' for the chart and admission date whose range con_ymd..con_endymd includes ymd, with both
    ''' ends inclusive. Every other case returns "".
    ''' </summary>
    Public Function ConsultJinchalSeek(ByVal chart As String, ByVal ibymd As String, ByVal ymd As String, ByVal Jaboyn As String) As String
        Dim sSql As String = ""
        If Jaboyn = "4" Then
            sSql = " SELECT con_tojinchal FROM consult 
             WHERE con_chart = @chart AND con_ibymd = @ibymd 
             AND @ymd between con_ymd and con_endymd AND con_gubun = '4'
             ORDER BY con_auto DESC LIMIT 1 "
            ' The property names of the anonymous object bind to @chart, @ibymd and @ymd. In VB,
            ' comparing Nothing with "" is True, so a missing row also gives "".
            Dim jinchalTxt As String = DpQueryFirst(Of String)(myCon, sSql, New With {chart, ibymd, ymd}, "cs2002")
            If jinchalTxt = "" Then
                Return ""
            Else
                Return jinchalTxt
            End If
        End If
        Return ""
    End Function
    ''' <summary>
    ''' True when the month table (jrtable plus the year and month digits, the first six characters
    ''' of ymd) has a row for chart on ymd. The database is WSREC.MisDir or WSREC.JinryoDir
    ''' depending on hanbang, followed by saup.
    ''' </summary>
    Public Function JrExist(ByVal chart As String, ByVal ymd As String, ByVal saup As String, ByVal hanbang As Boolean, ByVal jrtable As String) As Boolean
        Dim dirCase As String = If(hanbang, WSREC.MisDir, WSREC.JinryoDir) & saup
        Dim sqlCmd As String = String.Format(" SELECT 1 FROM {0} WHERE jr_chart = @chart AND jr_ymd = @ymd ", jrtable & Mid(ymd, 1, 6))
        Dim temp As String = DpQueryFirst(Of String)(myCon, sqlCmd,
                    New With {chart, ymd}, dirCase)

        Return temp IsNot Nothing
    End Function
    ''' <summary>
    ''' "Y" when gh holds a row for sub-code '00' on Ymd, "N" otherwise.
    ''' </summary>
    Public Function GonghyuCheck(ByVal Ymd As String) As String
        Dim mySTR As DataTable = New DataTable
        Dim sSql As String
        sSql = ""
        sSql = sSql & vbLf & "SELECT * FROM gh "
        sSql = sSql & vbLf & "WHERE gh_saup = '00' AND gh_ymd = '" & SqlText(Trim(Ymd)) & "' "
        '==================================================================================
        mySTR = My_SELECT(myCon, sSql, WSREC.DBDir)
        If mySTR.Rows.Count = 0 Then
            GonghyuCheck = "N"
        Else
            GonghyuCheck = "Y"
        End If
    End Function
    ''' <summary>
    ''' Escapes quotes and special characters with MySqlHelper.EscapeString for use inside
    ''' single-quoted literals, and turns Nothing into "". Every text-built query in this module
    ''' depends on it.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Global.MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(value, ""))
    End Function
End Module
