''' <summary>
''' The entry points as the host calls them, the screen's Entry and inpatient list, and the two
''' dialogs it opens, under Xvfb against MariaDB.
''' </summary>
Public Class ScreenTests
    Inherits DbTest

    ''' <summary>
    ''' Today is formatted yyyyMMdd in DbTest, so its first six characters give the yyyyMM suffix of
    ''' the current month's visit table, qvtesthmis01.jr plus this value.
    ''' </summary>
    Private Shared ReadOnly Month As String = Mid(Today, 1, 6)

    ''' <summary>
    ''' Runs after the DbTest constructor has truncated every table, so each test starts with only
    ''' these rows. The misu rows hold 15000 with ms_end NULL and 5000 with ms_end '1'. The payment
    ''' test expects only the first.
    ''' </summary>
    Public Sub New()
        ' Exec switches the connection to qvtest first, so these unqualified tables are filled
        ' there. pgauth grants doc1, the ID Doctor() returns, the three page names the three entry
        ' points open.
        Exec("INSERT INTO doctor VALUES ('81', '김한의', '01', '80', '20200101', ''), ('82', '박한의', '01', '81', '20200101', ''), ('01', '이내과', '01', '01', '20200101', '');
              INSERT INTO pgauth VALUES ('doc1', '한방진료실'), ('doc1', '한방수납등록'), ('doc1', '한방처방등록');
              INSERT INTO wj (wj_chart, wj_suname, wj_jumin, wj_sex, wj_birthday, wj_tel, wj_hptel, wj_juso, wj_sagoymd)
                VALUES ('100', '홍길동', '5001011234567', '1', '19500101', '02-123-4567', '010-1234-5678', '서울시 중구', ''),
                       ('200', '김영희', '6002022345678', '2', '19600202', '', '', '', '');
              INSERT INTO bohoja (bhj_chart, bhj_name, bhj_kwange, bhj_tel) VALUES ('100', '홍아들', '자', '010-9999-0000');
              INSERT INTO misu (ms_chart, ms_restkumak, ms_end) VALUES ('100', 15000, NULL), ('100', 5000, '1');")
        ' The month's visit table is made in qvtesthmis01 before the insert below, which names it
        ' fully and so does not depend on the connection's current database.
        TableCreate(myCon, "", "qvtesthmis01", "jr" & Month)
        ' Two visits today. Chart 100 has jr_weibgu '1' with attending 81, and chart 200 has '2'
        ' with attending 82. The Entry and hByEntry calls below pass these same weibgu and yuhyung
        ' values.
        myCon.Execute("INSERT INTO qvtesthmis01.jr" & Month & " (jr_chart, jr_ymd, jr_weibgu, jr_yuhyung, jr_jinchal, jr_suname, jr_chymd)
                       VALUES ('100', @Today, '1', '11', '81', '홍길동', '20200101'), ('200', @Today, '2', '11', '82', '김영희', '20200101')", New With {Today})
    End Sub

    ''' <summary>
    ''' Opened uses FirstOrDefault, so with no exam-room form open this returns Nothing. Assert.Null
    ''' relies on that.
    ''' </summary>
    Private Shared Function Screen() As frmHJinchal
        Return CType(Opened("frmHJinchal"), frmHJinchal)
    End Function

    ''' <summary>
    ''' loginlog is emptied before each test, so the count is exactly the openings logged during
    ''' this test.
    ''' </summary>
    Private Shared Function LogCount() As Integer
        Return Scalar(Of Integer)("SELECT COUNT(*) FROM loginlog")
    End Function

    <Fact>
    Public Sub ExamRoom_OpensWithTheCombosFilledAndLogsTheOpening()
        ' Ui.Run disposes every open form when the body ends, so Screen() in one test never finds
        ' a form left by another.
        Ui.Run(Sub()
                   Call New clsHhanJinChal().hJinChal(myCon, WSREC, WKSREC, "", Doctor())
                   Dim f = Screen()
                   Assert.True(f.JINSU)
                   Assert.Equal("한방진료실", f.PGNAME)
                   ' Only the Korean-medicine doctors (kwamok 80 and up), the user's room chosen.
                   Assert.Equal(2, f.cmbJinchal.Items.Count)
                   ' 81 is chosen because Doctor() sets Jinchal to 81. That doctor is one of the
                   ' two listed.
                   Assert.Equal("81", f.cmbJinchal.SelectedValue)
                   Assert.Equal("01", f.cmbSaup.SelectedValue)
                   ' Ties the opened form to the loginlog row written for this page and user: its
                   ' LogAuto must equal that row's ll_auto.
                   Assert.Equal(f.LogAuto, Scalar(Of Integer)("SELECT ll_auto FROM loginlog WHERE ll_pgname = '한방진료실' AND ll_id = 'doc1'"))
               End Sub)
    End Sub

    <Fact>
    Public Sub ExamRoom_WithoutThePagePermissionOpensNothing()
        Ui.Run(Sub()
                   ' Queued before the call because the message box is modal. The Ui timer answers
                   ' it with OK while hJinChal is still waiting on it.
                   Reply("OK")
                   ' nurse9 has no pgauth row, so the page is refused.
                   Call New clsHhanJinChal().hJinChal(myCon, WSREC, WKSREC, "", New userRecord With {.ID = "nurse9", .Name = "최간호", .Bu = "03"})
                   Assert.Null(Screen())
                   Assert.Contains("권한", Messages.Single())
                   ' A refused opening leaves loginlog empty.
                   Assert.Equal(0, LogCount())
               End Sub)
    End Sub

    <Fact>
    Public Sub ExamRoom_AFailedCertificateLoginOpensNothing()
        ' Settings on WSREC last only for this test, since the DbTest constructor builds a new
        ' SuRec for each one.
        WSREC.Setup30 = "Y"
        WSREC.Setup32 = "2"
        Ui.Run(Sub()
                   Reply("Yes")
                   Call New clsHhanJinChal().hJinChal(myCon, WSREC, WKSREC, "", Doctor())
                   Assert.Null(Screen())
                   Assert.Contains("인증서로그인", Messages.Single())
               End Sub)
    End Sub

    <Fact>
    Public Sub ExamRoom_AsksForASignatureOnlyWhenSetup136Is1()
        WSREC.Setup240 = "Y"
        WSREC.Setup136 = "1"
        Ui.Run(Sub()
                   Reply("No")
                   Call New clsHhanJinChal().hJinChal(myCon, WSREC, WKSREC, "", Doctor())
                   ' Answering No to the signature question leaves EMRSIGN at 2. Without the
                   ' question, in the second run, it is 1.
                   Assert.Equal(2, Screen().EMRSIGN)
                   Assert.Contains("사인을 하시겠습니까", Messages.Single())
               End Sub)
        ' WSREC is not reset between the two Run calls, so only Setup136 changes for the second
        ' run.
        WSREC.Setup136 = "2"
        Ui.Run(Sub()
                   Call New clsHhanJinChal().hJinChal(myCon, WSREC, WKSREC, "", Doctor())
                   Assert.Equal(1, Screen().EMRSIGN)
                   Assert.Empty(Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub Payment_ListsTheInpatientsOnceShownAndShowsTheChosenOnesUnpaidTotal()
        Ui.Run(Sub()
                   Call New clsHhanJinChal().hSnEntry(myCon, WSREC, WKSREC, "", Doctor())
                   Dim f = Screen()
                   ' The payment entry opens the same form type with JINSU false, where the exam
                   ' room leaves it true.
                   Assert.False(f.JINSU)
                   Assert.Equal("한방수납등록", f.Text)
                   Dim lv = f.frmJd_ib.lvIB
                   Assert.Equal({"100"}, lv.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
                   ' Activate selects row 0 and raises ItemActivate as a double-click would, which
                   ' loads that patient.
                   Activate(lv, 0)
                   ' Only the open misu row counts. Its 15000 is shown with a thousands separator,
                   ' and the 5000 row with ms_end '1' is left out, so the total is not 20,000.
                   Assert.Equal("미수금 15,000", f.lblMisu.Text)
                   Assert.Equal(1, LogCount())
               End Sub)
    End Sub

    <Fact>
    Public Sub Prescription_LoadsTheChartAndReusesTheOpenScreen()
        Ui.Run(Sub()
                   Dim entry As New clsHhanJinChal()
                   ' The arguments match the seeded visit: business 01, weibgu 1, chart 100,
                   ' yuhyung 11, today.
                   entry.hByEntry(myCon, WSREC, WKSREC, "", Doctor(), "01", "1", "100", "11", Today)
                   Dim f = Screen()
                   Assert.Equal("홍길동", f.WJ.Suname)
                   Assert.Equal("100", f.JR.Chart)
                   Assert.Equal(1, f.frmJd_ib.lvIB.Items.Count)
                   ' A second call for chart 200 with weibgu 2 must load into the form already
                   ' open. It must not open a second one or write a second log row.
                   entry.hByEntry(myCon, WSREC, WKSREC, "", Doctor(), "01", "2", "200", "11", Today)
                   Assert.Same(f, Screen())
                   Assert.Equal(1, Application.OpenForms.Cast(Of Form).Count(Function(x) x.Name = "frmHJinchal"))
                   Assert.Equal("김영희", f.WJ.Suname)
                   Assert.Equal(1, LogCount())
               End Sub)
    End Sub

    <Fact>
    Public Sub Entry_AChartMarkedByAnotherComputerLoadsNothing()
        ' ChartUsing records the mark under COMNAME, still TESTPC from DbTest. Switching COMNAME
        ' afterwards makes the screen see a mark from another computer, and the message names
        ' TESTPC. Swapping these two lines would record OTHERPC instead.
        ChartUsing("01", "1", "100", "홍길동", "11", "81", Today, "이간호")
        COMNAME = "OTHERPC"
        Ui.Run(Sub()
                   Reply("OK")
                   Dim f As New frmHJinchal
                   ' Table_Name then FirstSetting must run before Entry. LoadedScreen keeps the
                   ' same order.
                   f.Table_Name()
                   f.FirstSetting(True, Today)
                   f.Entry("01", "1", "100", "11", Today)
                   ' The refused chart leaves WJ.Chart unset and the patient label empty.
                   Assert.Null(f.WJ.Chart)
                   Assert.Equal("", f.lblPatient.Text)
                   Assert.Contains("'TESTPC'님께서 사용중", Messages.Single())
               End Sub)
    End Sub

    <Fact>
    Public Sub InpatientList_ListsTheDaysInpatientsAndLoadsTheChosenOne()
        Ui.Run(Sub()
                   Dim f As New frmHJinchal
                   f.Table_Name()
                   f.FirstSetting(True, Today)
                   ' The form is shown before mSearch fills lvIB. Only chart 100 comes back, not
                   ' chart 200, whose visit has weibgu 2.
                   f.Show()
                   f.frmJd_ib.mSearch()
                   Dim lv = f.frmJd_ib.lvIB
                   Assert.Equal({"100"}, lv.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
                   Activate(lv, 0)
                   Assert.Equal("홍길동", f.WJ.Suname)
               End Sub)
    End Sub

    <Fact>
    Public Sub PatientDetails_ShowsTheLoadedPatientAndLogsTheViewing()
        ' sagoymd is set nine days back. The details window shows that date followed by (10), one
        ' more than the days elapsed.
        Exec("UPDATE wj SET wj_sagoymd = @d WHERE wj_chart = '100'", New With {.d = Format(Now.AddDays(-9), "yyyyMMdd")})
        Ui.Run(Sub()
                   Call New clsHhanJinChal().hByEntry(myCon, WSREC, WKSREC, "", Doctor(), "01", "1", "100", "11", Today)
                   Dim f = Screen()
                   f.JR.Yuhyung = "07"
                   Click(f, "btnWj")
                   Dim w = Opened("wjForm")
                   ' The 13-digit jumin is shown split 6 and 7 with a hyphen: 5001011234567
                   ' becomes 500101-1234567.
                   Assert.Equal("500101-1234567", Find(Of Control)(w, "txtJumin").Text)
                   Assert.Equal("010-1234-5678", Find(Of Control)(w, "txtHpTel").Text)
                   Assert.Equal(Format(Now.AddDays(-9), "yyyy-MM-dd") & "(10)", Find(Of Control)(w, "txtSagoYmd").Text)
                   ' The guardian row is listed as name(relation) / telephone.
                   Assert.Contains(" > 홍아들(자) / 010-9999-0000", Find(Of Control)(w, "Meboholist").Text)
                   ' Opening the details writes a loginacclog row with action 열람 whose lal_logauto
                   ' equals the screen's LogAuto.
                   Assert.Equal(f.LogAuto, Scalar(Of Integer)("SELECT lal_logauto FROM loginacclog WHERE lal_chart = '100' AND lal_action = '열람' AND lal_id = 'doc1'"))
               End Sub)
    End Sub
End Class

''' <summary>
''' Drives the dialog opened by btnHospice and btnNurse on a loaded screen and checks the jr_etc7,
''' jr_etc8 and jr_etc9 values it writes to chart 100's visit row.
''' </summary>
Public Class HomeHospiceTests
    Inherits DbTest

    Private Shared ReadOnly Table As String = "qvtesthmis01.jr" & Mid(Today, 1, 6)

    Public Sub New()
        ' Employees N-1001 and N-1002 share code 30 and S-2001 has 31; these are the IDs the
        ' licence combos offer. bh links chart 100 to facility 11111111111, which the nursing test
        ' later replaces.
        Exec("INSERT INTO doctor VALUES ('81', '김한의', '01', '80', '20200101', '');
              INSERT INTO wj (wj_chart, wj_suname) VALUES ('100', '홍길동');
              INSERT INTO employee VALUES ('N-1001', '간호일', '30', '20200101', '29991231', ''), ('N-1002', '간호이', '30', '20200101', '29991231', ''),
                                          ('S-2001', '복지일', '31', '20200101', '29991231', '');
              INSERT INTO bo VALUES ('11111111111', '행복요양원'), ('22222222222', '사랑요양원');
              INSERT INTO bh VALUES ('100', '11', '20200101', '11111111111');")
        TableCreate(myCon, "", "qvtesthmis01", "jr" & Mid(Today, 1, 6))
        ' The visit uses weibgu '2', and LoadedScreen's Entry passes the same value.
        myCon.Execute("INSERT INTO " & Table & " (jr_chart, jr_ymd, jr_weibgu, jr_yuhyung, jr_jinchal, jr_suname, jr_chymd) VALUES ('100', @Today, '2', '11', '81', '홍길동', '20200101')", New With {Today})
    End Sub

    Private Shared Function LoadedScreen() As frmHJinchal
        ' JINSU and HANBANG are set before setup. Show comes after Entry, so the buttons act on
        ' the loaded visit.
        Dim f As New frmHJinchal With {.JINSU = True, .HANBANG = True}
        f.Table_Name()
        f.FirstSetting(True, Today)
        f.Entry("01", "2", "100", "11", Today)
        f.Show()
        Return f
    End Function

    Private Shared Function Stored() As String()
        ' QueryFirst returns a dynamic row, so the three columns are read by name into an array in
        ' etc7, etc8, etc9 order.
        Dim r = myCon.QueryFirst("SELECT jr_etc7, jr_etc8, jr_etc9 FROM " & Table & " WHERE jr_chart = '100'")
        Return {r.jr_etc7, r.jr_etc8, r.jr_etc9}
    End Function

    <Fact>
    Public Sub HomeHospice_RejectsAnEndBeforeItsStartAndStoresTheConfirmedVisit()
        Dim d As String = Format(Now, "yyyy-MM-dd")
        Ui.Run(Sub()
                   Dim screen = LoadedScreen()
                   ' pending is first-in first-out, and Answer acts only on its head. So the two
                   ' dialog handlers and the Reply between them must be queued in the order the
                   ' windows appear: dialog, error box, dialog again.
                   WhenShown("HomeHospiceForm", Sub(f)
                                                    ' The doctor's date picker stays disabled until its
                                                    ' checkbox is ticked.
                                                    Assert.False(Find(Of Control)(f, "dtpDoctor1").Enabled)
                                                    Find(Of CheckBox)(f, "chkDoctor1").Checked = True
                                                    Assert.True(Find(Of Control)(f, "dtpDoctor1").Enabled)
                                                    Find(Of CheckBox)(f, "chkSocial").Checked = True
                                                    Pick(f, "cmbSocialMeonheo0", 0)
                                                    Find(Of Control)(f, "dtpDoctorTime1").Text = d & " 10:00"
                                                    ' An end of 09:30 before the 10:00 start makes
                                                    ' exiting fail with the error box, after which the
                                                    ' dialog shows again for the handler below.
                                                    Find(Of Control)(f, "dtpDoctorTime2").Text = d & " 09:30"
                                                    Find(Of Control)(f, "dtpSocialTime1").Text = d & " 13:00"
                                                    Find(Of Control)(f, "dtpSocialTime2").Text = d & " 14:30"
                                                    Click(f, "cmdExit")
                                                End Sub)
                   Reply("OK")
                   WhenShown("HomeHospiceForm", Sub(f)
                                                    Find(Of Control)(f, "dtpDoctorTime2").Text = d & " 11:30"
                                                    Click(f, "cmdExit")
                                                End Sub)
                   Click(screen, "btnHospice")
                   Assert.Contains("의사 방문기간을 잘 못 입력하였습니다", Messages.Single())
                   Dim ymd As String = Today
                   ' etc7 holds 9 flag characters, an 11-character facility code (blank here) and
                   ' 2 more. etc8 holds five tab-separated 24-character slots, each start and end
                   ' as yyyyMMddHHmm, zero-filled when unused. Here the doctor is in the first
                   ' slot and the social worker in the fourth. etc9 ends with the picked S-2001.
                   Assert.Equal({"100010000" & Space(11) & "00",
                                 ymd & "1000" & ymd & "1130" & vbTab & New String("0"c, 24) & vbTab & New String("0"c, 24) & vbTab & ymd & "1300" & ymd & "1430" & vbTab & New String("0"c, 24),
                                 "6" & vbTab & "7S-2001"}, Stored())
                   ' The screen's in-memory JR.Etc7 is updated to match what was stored.
                   Assert.Equal(Stored()(0), screen.JR.Etc7)
                   ' Opened again, the dialog shows what was stored.
                   WhenShown("HomeHospiceForm", Sub(f)
                                                    Assert.True(Find(Of CheckBox)(f, "chkSocial").Checked)
                                                    Assert.Equal("S-2001", Find(Of Control)(f, "cmbSocialMeonheo0").Text)
                                                    Assert.Equal(d & " 11:30", Format(CType(Find(Of Control)(f, "dtpDoctorTime2"), DateTimePicker).Value, "yyyy-MM-dd HH:mm"))
                                                    Click(f, "cmdExit")
                                                End Sub)
                   Click(screen, "btnHospice")
                   ' Exiting again without changes leaves etc7 as it was.
                   Assert.Equal("100010000" & Space(11) & "00", Stored()(0))
               End Sub)
    End Sub

    <Fact>
    Public Sub HomeNursing_FacilityFromTheSearchIsStoredAndOfferedForThePatient()
        Ui.Run(Sub()
                   Dim screen = LoadedScreen()
                   WhenShown("HomeHospiceForm", Sub(f)
                                                    Pick(f, "cmbMeonheo", 0)
                                                    Find(Of CheckBox)(f, "chkNurses").Checked = True
                                                    Pick(f, "cmbMeonheo1", 1)
                                                    ' ClickLink opens the facility search over the
                                                    ' dialog. Its answer then runs while the dialog
                                                    ' waits.
                                                    ClickLink(f)
                                                End Sub)
                   WhenShown("frmBoSeek", Sub(s)
                                              ' Searching 사랑 narrows the two seeded facilities to
                                              ' one.
                                              Find(Of Control)(s, "txtFind").Text = "사랑"
                                              Dim lv = Find(Of ListView)(s, "lvBo")
                                              Assert.Equal(1, lv.Items.Count)
                                              lv.Items(0).Selected = True
                                              Click(s, "btnOk")
                                          End Sub)
                   WhenShown("HomeHospiceForm", Sub(f)
                                                    Assert.True(Find(Of CheckBox)(f, "chkSisul").Checked)
                                                    Assert.Equal("22222222222", Find(Of Control)(f, "txtSisulKiho").Text)
                                                    Assert.Equal("사랑요양원", Find(Of Control)(f, "txtSisulName").Text)
                                                    Click(f, "cmdExit")
                                                End Sub)
                   ' Answers the box saying the chosen code differs from the facility code stored
                   ' in bh for the patient. Yes writes the new code there, as the last assertion
                   ' checks.
                   Reply("Yes")
                   Click(screen, "btnNurse")
                   Assert.Contains("시설기호와 다릅니다", Messages.Single())
                   ' With a facility chosen, etc7's middle 11 characters hold its code. The picked
                   ' nurse IDs N-1002 and N-1001 appear in etc9.
                   Assert.Equal({"000000011" & "22222222222" & "00", New String("0"c, 24) & (vbTab & New String("0"c, 24)) & (vbTab & New String("0"c, 24)) & (vbTab & New String("0"c, 24)) & (vbTab & New String("0"c, 24)), "6N-1002    /N-1001"}, Stored())
                   ' As read here, bh_okymd is the column that receives the newly chosen 11-digit
                   ' facility code.
                   Assert.Equal("22222222222", Scalar(Of String)("SELECT bh_okymd FROM bh WHERE bh_chart = '100'"))
               End Sub)
    End Sub

    <Fact>
    Public Sub HomeNursing_ACancelledSearchLeavesTheFacilityAsItWas()
        Ui.Run(Sub()
                   Dim screen = LoadedScreen()
                   ' The search is opened and then cancelled. The dialog's facility fields must
                   ' stay as they were.
                   WhenShown("HomeHospiceForm", AddressOf ClickLink)
                   WhenShown("frmBoSeek", Sub(s) Click(s, "btnCancel"))
                   WhenShown("HomeHospiceForm", Sub(f)
                                                    Assert.False(Find(Of CheckBox)(f, "chkSisul").Checked)
                                                    Assert.Equal("", Find(Of Control)(f, "txtSisulKiho").Text)
                                                    Pick(f, "cmbMeonheo", 0)
                                                    Click(f, "cmdExit")
                                                End Sub)
                   Click(screen, "btnNurse")
                   ' Nothing chosen leaves nine zero flags and a blank code.
                   Assert.Equal("000000000" & Space(11) & "00", Stored()(0))
               End Sub)
    End Sub

    ''' <summary>
    ''' Chooses a licence from the list, as the user would.
    ''' </summary>
    Private Shared Sub Pick(ByVal f As Form, ByVal combo As String, ByVal index As Integer)
        ' Find takes the first control with this name anywhere in the form and throws if there is
        ' none.
        Dim c = Find(Of ComboBox)(f, combo)
        ' The item is chosen by setting Text to its string. The combo matches it against its
        ' items.
        c.Text = CStr(c.Items(index))
    End Sub

    Private Shared Sub ClickLink(ByVal f As Form)
        Dim link = Find(Of LinkLabel)(f, "LinkLabel1")
        ' OnLinkClicked is protected, so it is called through reflection with the label's first
        ' link. A label with no links would throw here.
        GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
    End Sub
End Class
