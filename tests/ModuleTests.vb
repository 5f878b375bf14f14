''' <summary>
''' The module's lookups and checks (modHanJinChal) against MariaDB.
''' </summary>
Public Class ModuleTests
    Inherits DbTest

    <Fact>
    Public Sub ChartUsing_TakesTheMarkAndReportsAnotherComputersMark()
        ' COMNAME is TESTPC at this point, as the ingchart row read next shows, so the first call
        ' takes the mark for chart 100 and returns "" as its sign of success.
        Assert.Equal("", ChartUsing("01", "2", "100", "홍길동", "11", "81", "20261215", "김한의"))
        Assert.Equal("TESTPC", Scalar(Of String)("SELECT ing_comname FROM ingchart WHERE ing_chart = '100'"))
        ' The same computer taking it again is not blocked.
        Assert.Equal("", ChartUsing("01", "2", "100", "홍길동", "11", "81", "20261215", "김한의"))
        ' With another COMNAME the same chart is held by someone else; the refusal names the
        ' patient, gives 20261215 as 2026년 12월 15일, and names the computer stored in the mark.
        COMNAME = "OTHERPC"
        Assert.Equal("홍길동님의 2026년 12월 15일자료를 'TESTPC'님께서 사용중입니다.!!",
                     ChartUsing("01", "2", "100", "홍길동", "11", "81", "20261215", "이간호"))
        ' One row after three calls shows that neither the repeat from TESTPC nor the refused call
        ' from OTHERPC added a mark.
        Assert.Equal(1, Scalar(Of Integer)("SELECT COUNT(*) FROM ingchart"))
    End Sub

    Private Shared Function Keys(ByVal combo As ComboBox) As String()
        ' Cast throws unless every item is a KeyValuePair(Of String, String), so these checks also
        ' require the fillers to add items of that type.
        Return combo.Items.Cast(Of KeyValuePair(Of String, String)).Select(Function(k) k.Key).ToArray()
    End Function

    <Fact>
    Public Sub ComboFillers_ListTheRowsTheirRulesKeep()
        Exec("INSERT INTO bsbase VALUES ('01', '1병동', '1'), ('02', '2병동', '1'), ('03', '외래', '2');
              INSERT INTO kt VALUES ('4800', '그룹'), ('4801', '한방그룹'), ('1600', '과목'), ('1681', '한방내과'), ('4902', '기타');
              INSERT INTO doctor VALUES ('81', '김한의', '01', '80', '20200101', ''), ('82', '박한의', '01', '81', '20200101', '20261130'),
                                        ('83', '최한의', '01', '81', '20200101', '20261231'), ('84', '정한의', '01', '82', '20270101', ''),
                                        ('01', '이내과', '01', '01', '20200101', '');")
        Ui.Run(Sub()
                   Dim f As New Form
                   Dim combos = Enumerable.Range(0, 7).Select(Function(i) New ComboBox).ToArray()
                   Dim lbl As New Label
                   ' A combo bound through DataSource lists nothing and has no SelectedValue until
                   ' it has a BindingContext, which parenting it to a form provides.
                   f.Controls.AddRange(combos)
                   MCombox_Bsbase(combos(0))
                   ' The 03 row, the only one whose last column is 2, is left out, and "00" comes
                   ' first although no bsbase row has that code.
                   Assert.Equal({"00", "01", "02"}, Keys(combos(0)))
                   ' The keys 01 and 81 match the last two digits of the kt rows 4801 and 1681;
                   ' the 4800, 1600 and 4902 rows give no entry.
                   MCombox_Group(combos(1))
                   Assert.Equal({"01"}, Keys(combos(1)))
                   MCombox_Kwamok(combos(2))
                   Assert.Equal({"81"}, Keys(combos(2)))
                   Assert.Equal(-1, combos(2).SelectedIndex)
                   ' Both doctor lists drop 82, whose end 20261130 falls before 20261215, and 84,
                   ' whose start 20270101 falls after it; 83 stays because its end 20261231 is
                   ' later.
                   MCombox_Doctor(combos(3), "20261215", False, True, True)
                   Assert.Equal({"00", "81", "83"}, Keys(combos(3)))
                   Assert.Equal("00 전체", combos(3).Text)
                   ' With only the third argument True, doctor 01, whose fourth column is 01
                   ' rather than 80 to 82, is listed and no "00" entry is added.
                   MCombox_Doctor(combos(4), "20261215", True)
                   Assert.Equal({"01", "81", "83"}, Keys(combos(4)))
                   ' One business: the value is chosen but the label and combo are hidden.
                   MCombox_Saup(combos(5), lbl, True)
                   Assert.Equal("01", combos(5).SelectedValue)
                   Assert.False(lbl.Visible)
                   ' Doctor 85 is the first row under 02, and adding it alone brings the second
                   ' business and shows the label, so the list follows the doctor rows.
                   Exec("INSERT INTO doctor VALUES ('85', '한의사', '02', '80', '20200101', '')")
                   MCombox_Saup(combos(5), lbl, True)
                   Assert.Equal({"01", "02"}, Keys(combos(5)))
                   Assert.True(lbl.Visible)
                   consultComboSet(combos(6), "1")
                   Assert.Equal({"0", "1", "2", "4", "9"}, Keys(combos(6)))
                   WSREC.Setup122 = "Y"
                   consultComboSet(combos(6), "2")
                   Assert.Equal({"0", "5", "6"}, Keys(combos(6)))
               End Sub)
    End Sub

    <Fact>
    Public Sub SaupRead_GivesTheBusinessOfTheNewestActiveRecord()
        Exec("INSERT INTO doctor VALUES ('81', '김한의', '01', '80', '20200101', ''), ('81', '김한의', '02', '80', '20230101', ''), ('82', '박한의', '01', '80', '20200101', '20201231')")
        ' Doctor 81 has a 01 row from 20200101 and a 02 row from 20230101, so 20261215 gives Y02
        ' and 20210101, before the 02 row starts, gives Y01; 82 ended on 20201231, so its answer
        ' starts with N.
        Assert.Equal("Y02", SaupRead("81", "20261215"))
        Assert.Equal("Y01", SaupRead("81", "20210101"))
        Assert.StartsWith("N", SaupRead("82", "20261215"))
    End Sub

    Private Shared Function Patient(Optional ByVal jumin As String = "5001011234565") As clsCalculateStructure.wjtRecord
        Return New clsCalculateStructure.wjtRecord With {.Jumin = jumin, .Suname = "홍길동", .Tel = "02-123-4567", .hpTel = "", .Post = "04524",
                                                         .BirthDay = "19500101", .Lymd = "20261201", .Wj9 = "", .Wj10 = ""}
    End Function

    ''' <summary>
    ''' IRCheck of the patient; a refusal's message is answered and returned, a pass gives "".
    ''' </summary>
    Private Shared Function Refusal(ByVal wj As clsCalculateStructure.wjtRecord) As String
        Dim passed As Boolean
        Ui.Run(Sub()
                   Reply("OK")
                   passed = IRCheck(New clsCalculateStructure.jrRecord With {.Saup = "01"}, wj, "", "")
               End Sub)
        ' Single throws unless exactly one message was shown, so a refusal that shows none or
        ' several fails the test instead of returning.
        Return If(passed, "", Ui.Messages.Single())
    End Function

    <Fact>
    Public Sub IRCheck_PassesAValidRecordAndRefusesEachMissingPart()
        Assert.Equal("", Refusal(Patient()))
        Assert.Equal("", Refusal(Patient("9001015123467")))
        Assert.Equal("", Refusal(Patient("0002293123454")))
        ' A child born 20250101 is refused until both the guardian's number in Wj9 and the
        ' guardian's name in Wj10 are filled.
        Dim child = Patient("2501014000003")
        child.BirthDay = "20250101"
        Assert.Contains("보호자 주민번호", Refusal(child))
        child.Wj9 = "7001012345673"
        child.Wj10 = "김엄마"
        Assert.Equal("", Refusal(child))
        ' Changing only BirthDay to 19990101 turns this pass into a refusal, so BirthDay is
        ' checked along with the jumin.
        child.BirthDay = "19990101"
        Assert.Contains("1900년대", Refusal(child))
        ' Twelve digits are refused; the two cases below each differ from a passing jumin in a
        ' single digit.
        Assert.Contains("주민번호가 반드시", Refusal(Patient("500101123456")))
        Assert.Contains("피접종자 주민번호가 올바르지", Refusal(Patient("5001011234566")))
        Assert.Contains("피접종자 주민번호가 올바르지", Refusal(Patient("9001015133467")))
        Dim phones = Patient()
        ' A Tel of 010-1234-5678 is refused while hpTel is empty or holds another number, and
        ' passes once hpTel holds the same number.
        phones.Tel = "010-1234-5678"
        Assert.Contains("전화번호", Refusal(phones))
        phones.hpTel = "010-1234-5678"
        Assert.Equal("", Refusal(phones))
        phones.hpTel = "010-1234-0000"
        Assert.Contains("전화번호", Refusal(phones))
        Dim post = Patient()
        post.Post = ""
        Assert.Contains("우편번호", Refusal(post))
        ' Kept last, since it changes the shared WKSREC(1) that IRCheck checks here, and every
        ' case above expects a pass or another message.
        WKSREC(1).Yoyangno = "1234567A"
        Assert.Contains("요양기관기호", Refusal(Patient()))
    End Sub

    Private Shared Sub Dis(ByVal index As String, ByVal jumin As String, ByVal suname As String, ByVal symd As String, ByVal eymd As String, ByVal code As String)
        ' Encryptsql's result is spliced into the SQL unquoted, between parameters, so it is read
        ' as SQL text rather than bound as a value.
        Exec("INSERT INTO nmsgdis VALUES (@index, " & Encryptsql(jumin) & ", @suname, @symd, @eymd, @code)", New With {index, suname, symd, eymd, code})
    End Sub

    <Fact>
    Public Sub GongsangSeek_ReadsTheCoveringPeriodByIndex()
        Dis("G", "5001011234565", "홍길동", "20260101", "20261215", "4")
        Dis("3", "7001012345673", "김철수", "20260101", "20261231", "C")
        Dis("3", "7001012345673", "김철수", "20250101", "20251231", "E")
        Dis("3", "6001011234567", "박영희", "20260101", "20261231", "X")
        Dis("3", "2501014000003", "아기", "20260101", "20261231", "F")
        ' 20261214 lies inside 20260101 to 20261215, so the stored code 4 comes back.
        Assert.Equal("4", gongsangSeek("", "5001011234565", "홍길동", "20261214"))
        ' The end date itself is outside the period.
        Assert.Equal("0", gongsangSeek("", "5001011234565", "홍길동", "20261215"))
        ' Of 김철수's 2026 row (C) and 2025 row (E), only the 2026 one covers 20261215; 박영희's row
        ' covers the date too, yet its code X gives "0".
        Assert.Equal("C", gongsangSeek("", "7001012345673", "김철수", "20261215"))
        Assert.Equal("0", gongsangSeek("", "6001011234567", "박영희", "20261215"))
        ' A child not yet registered is matched by name too.
        Assert.Equal("F", gongsangSeek("", "2501014000003", "아기", "20261215"))
        Assert.Equal("0", gongsangSeek("", "2501014000003", "다른아기", "20261215"))
        Assert.Equal("0", nMsgDisSeek("2", "7001012345673", "20261215"))
        ' Unlike gongsangSeek, disMsgSeek counts the end date 20261215 as inside, and only the
        ' next day falls out.
        Assert.True(disMsgSeek("5001011234565", "20261215"))
        Assert.False(disMsgSeek("5001011234565", "20261216"))
    End Sub

    <Fact>
    Public Sub BohunIndexSeek_FollowsTheVeteranCode()
        ' With code 04 the fourth argument decides, 11 giving 5 and 20 giving 0; with code 05, 75
        ' gives 6 and 74 gives 0, 20090630 gives 0 even at 80, and code 01 gives 0.
        Assert.Equal("5", bohunIndexSeek("04", "20261215", "0", "11", "", 40))
        Assert.Equal("0", bohunIndexSeek("04", "20261215", "0", "20", "5", 80))
        Assert.Equal("6", bohunIndexSeek("05", "20261215", "4", "", "5", 75))
        Assert.Equal("0", bohunIndexSeek("05", "20261215", "4", "", "5", 74))
        Assert.Equal("0", bohunIndexSeek("05", "20090630", "4", "", "5", 80))
        Assert.Equal("0", bohunIndexSeek("01", "20261215", "4", "", "5", 80))
    End Sub

    <Fact>
    Public Sub BonGubunSeek_IsOneOnlyForMcodeOne()
        Exec("INSERT INTO br VALUES ('0801', '1'), ('0802', '2')")
        Assert.Equal("1", bonGubunSeek("01"))
        Assert.Equal("0", bonGubunSeek("02"))
        Assert.Equal("0", bonGubunSeek("03"))
    End Sub

    <Fact>
    Public Sub PatientRestrictSeek_WarnsOnlyForTheNewestRowOf02()
        Exec("INSERT INTO nmessage2 VALUES ('20260101', " & Encryptsql("5001011234565") & ", '11', '홍길동', '01'),
                                           ('20260601', " & Encryptsql("5001011234565") & ", '11', '홍길동', '02'),
                                           ('20260601', " & Encryptsql("7001012345673") & ", '11', '김철수', '2')")
        Ui.Run(Sub()
                   Reply("OK")
                   ' On 20261215 the newest 홍길동 row is the 20260601 one holding 02, so the warning
                   ' shows; on 20260301 only the 20260101 row holding 01 applies, and nothing is
                   ' warned.
                   Assert.True(patientRestrictSeek("20261215", "5001011234565", "11", "홍길동"))
                   Assert.Contains("급여제한 대상자", Messages.Single())
                   Assert.True(patientRestrictSeek("20261215", "5001011234565", "11", "홍길동", True))
                   Assert.False(patientRestrictSeek("20260301", "5001011234565", "11", "홍길동"))
                   ' 김철수's row holds 2, not 02, and the third argument 12 matches no row, so
                   ' neither warns.
                   Assert.False(patientRestrictSeek("20261215", "7001012345673", "11", "김철수"))
                   Assert.False(patientRestrictSeek("20261215", "5001011234565", "12", "홍길동"))
               End Sub)
    End Sub

    <Fact>
    Public Sub YsStopSeek_RefusesStoppedAndUnknownCodes()
        Exec("INSERT INTO ys VALUES ('A1', '', ''), ('A2', '20261201', '대체코드 A3'), ('A3', '20270101', '')")
        Ui.Run(Sub()
                   Reply("OK")
                   Assert.True(ysStopSeek("A1", "20261215"))
                   Assert.True(ysStopSeek("A3", "20261215"))
                   ' ZZ is refused without a message, since the single message checked below is
                   ' A2's, built from its stop date with its third column as the guidance line.
                   Assert.False(ysStopSeek("ZZ", "20261215"))
                   Assert.False(ysStopSeek("A2", "20261215"))
                   Assert.Equal("입력하신 코드(A2) 는 2026년 12월 01일에 사용중지되었습니다.!!" & vbCrLf & vbCrLf & " 안내 : 대체코드 A3", Messages.Single())
               End Sub)
    End Sub

    <Fact>
    Public Sub ChildIlto_RisesByWeightStepsWithinItsRange()
        ' The four values fit 1 at 10 plus 0.5 for each 5 above it (20 gives 1 + 2 × 0.5 = 2.0),
        ' held at 3 past 30 or when a step of 2 would carry 30 to 9.
        Assert.Equal(2.0, ChildIlto(20, 3, 10, 30, 5, 1, 0.5))
        Assert.Equal(1.0, ChildIlto(10, 3, 10, 30, 5, 1, 0.5))
        Assert.Equal(3.0, ChildIlto(31, 3, 10, 30, 5, 1, 0.5))
        Assert.Equal(3.0, ChildIlto(30, 3, 10, 30, 5, 1, 2))
    End Sub

    <Fact>
    Public Sub Counts_DayVisitsAndUnpaidTotal()
        TableCreate(myCon, "", "qvtesthmis01", "jy202612")
        ' The database is the first and third arguments joined, qvtesthmis01; an empty table gives
        ' 1 and two rows on 20261215 give 3, so the count is that day's rows plus one.
        Assert.Equal(1, Jinryo_DayCnt("qvtesthmis", "jy202612", "01", "100", "20261215"))
        myCon.Execute("INSERT INTO qvtesthmis01.jy202612 VALUES ('100', '20261215', 1), ('100', '20261215', 2), ('100', '20261214', 5)")
        Assert.Equal(3, Jinryo_DayCnt("qvtesthmis", "jy202612", "01", "100", "20261215"))
        Exec("INSERT INTO misu (ms_chart, ms_restkumak, ms_end) VALUES ('100', 1000, NULL), ('100', 2000, '0'), ('100', 4000, '1')")
        ' Starting from -1 shows that a chart with no rows sets total to 0 rather than leaving it.
        Dim total As Double = -1
        ChongMisuKumak("200", "20261215", total)
        Assert.Equal(0, total)
        ' 1000 with ms_end NULL plus 2000 with ms_end 0 make 3000; the 4000 row with ms_end 1 is
        ' left out.
        ChongMisuKumak("100", "20261215", total)
        Assert.Equal(3000, total)
        ChongMisuKumak("", "20261215", total)
        Assert.Equal(3000, total)
    End Sub

    <Fact>
    Public Sub VisitLookups_ConsultDoctorVisitExistsAndHoliday()
        myCon.Execute("INSERT INTO cs2002.consult (con_chart, con_ibymd, con_ymd, con_endymd, con_gubun, con_tojinchal)
                       VALUES ('100', '20261201', '20261201', '20261231', '4', '81'), ('100', '20261201', '20261210', '20261220', '4', '82'),
                              ('100', '20261201', '20261201', '20261231', '1', '83')")
        ' Both gubun 4 rows cover 20261215 and the one starting 20261210 gives 82; on 20261225
        ' only the 20261201 to 20261231 row covers, giving 81.
        Assert.Equal("82", ConsultJinchalSeek("100", "20261201", "20261215", "4"))
        Assert.Equal("81", ConsultJinchalSeek("100", "20261201", "20261225", "4"))
        ' Gubun 1 gives "" even though a gubun 1 row for 83 covers the date, and the admission
        ' date 20261101 matches no row.
        Assert.Equal("", ConsultJinchalSeek("100", "20261201", "20261215", "1"))
        Assert.Equal("", ConsultJinchalSeek("100", "20261101", "20261215", "4"))
        TableCreate(myCon, "", "qvtesthmis01", "jr202612")
        myCon.Execute("INSERT INTO qvtesthmis01.jr202612 (jr_chart, jr_ymd) VALUES ('100', '20261215')")
        Assert.True(JrExist("100", "20261215", "01", True, "jr"))
        Assert.False(JrExist("100", "20261214", "01", True, "jr"))
        Exec("INSERT INTO gh VALUES ('00', '20261225'), ('01', '20261224')")
        ' Only the gh row keyed 00 marks a holiday; 20261224, stored under 01, gives N.
        Assert.Equal("Y", GonghyuCheck("20261225"))
        Assert.Equal("N", GonghyuCheck("20261224"))
    End Sub

    <Fact>
    Public Sub NotReadingLoad_FollowsTheNewestFoodStaffRow()
        Exec("INSERT INTO foodstaff VALUES ('01', 'F', '20260101', '1'), ('01', 'F', '20261201', '0'), ('01', 'S', '20261210', '1')")
        ' On 20261130 the newest F row is the 20260101 one holding 1, giving Y; on 20261215 the
        ' 20261201 row holding 0 gives N, and the newer S row of 20261210 is not used.
        NotReadingLoad("01", "20261130")
        Assert.Equal("Y", WSREC.Setup163)
        NotReadingLoad("01", "20261215")
        Assert.Equal("N", WSREC.Setup163)
        ' Y is set first so that N on a date before every row shows the flag is reset, not left as
        ' it was.
        WSREC.Setup163 = "Y"
        NotReadingLoad("01", "20251231")
        Assert.Equal("N", WSREC.Setup163)
    End Sub

    <Fact>
    Public Sub Formats_ExamCodeNamesAndNumbers()
        WSREC.KichoGum0 = "혈압"
        GumSaName()
        Assert.Equal("혈압", Codes.KichoGum0)
        Assert.Equal("D", Codes.KichoGum3)
        ' Ten digits with kind 0 are split 3, 4 and 3 with slashes; kind 1 keeps the last three
        ' digits and adds 호.
        Assert.Equal("123/4567/890", Bstrim("1234567890", 0))
        Assert.Equal("214/8612/345", Bstrim("2148612345", 0))
        Assert.Equal("005호", Bstrim("1234005", 1))
        Assert.Equal("", Bstrim("", 0))
    End Sub

    <Fact>
    Public Sub BaseTableCreate_MakesTheMissingTablesAndTheEmrOnesOnlyWhenSet()
        myCon.Execute("DROP TABLE qvtest.herbsroom; DROP TABLE emr.mrform")
        baseTableCreate()
        ' The COUNT would fail if herbsroom were still missing, so 0 shows it was recreated empty;
        ' the emr table stays absent until Setup153 is Y.
        Assert.Equal(0, Scalar(Of Integer)("SELECT COUNT(*) FROM qvtest.herbsroom"))
        Assert.Equal(0, Scalar(Of Integer)("SELECT COUNT(*) FROM information_schema.tables WHERE table_schema = 'emr' AND table_name = 'mrform'"))
        WSREC.Setup153 = "Y"
        baseTableCreate()
        Assert.Equal(1, Scalar(Of Integer)("SELECT COUNT(*) FROM information_schema.tables WHERE table_schema = 'emr' AND table_name = 'mrform'"))
    End Sub
End Class
