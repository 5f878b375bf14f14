' Collects the home hospice visit entries from this form into a homeHospiceRecord and packs them
' into the form-level strings AddCodes, VisitTimes and KindCodes when cmdExit is clicked.
' homeHospiceToType reads the controls in one of two layouts chosen by notWDRG and returns False
' to keep the form open when a check fails. Initialize must run on a new record before
' homeHospiceToType, because the string defaults and one-element arrays are what the packing
' relies on. A facility code that differs from SisulKiho can also be written back to the bh table.
' The remaining helpers look up and show facility names.
Imports cspModCommon.modCommon
Imports MySql.Data.MySqlClient

Partial Public Class HomeHospiceForm
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Flag fields hold "0" or "1", and time fields hold 12-digit yyyyMMddHHmm stamps. The Meonheos
    ''' arrays gather up to three entries that are joined with "/" into the matching single string.
    ''' </summary>
    Private Structure homeHospiceRecord

        '의료급여1종여부
        Public baseKind As String
        '의료급여 담당의사 면허번호
        Public Meonheo As String
        ''' <summary>
        ''' Holds up to three cmbMeonheo entries. Their "/"-joined form becomes Meonheo.
        ''' </summary>
        Public Meonheos() As String
        '임종가산여부
        Public deathAdd As String
        ''' <summary>
        ''' A start and end pair like this one is written into VisitTimes as 24 characters, start
        ''' first.
        ''' </summary>
        Public deathSTime As String
        Public deathETime As String
        '임종기간 수혜자와 상담및 동의 및 연명의료계획서, 사전의료의향서, 연명의료중지등결정에 관한 법률 제16조에 따른 연명의료중지등결정서(별지 제6호 서식) 단서 조항에 따라 환자가족의 서면동의서 확인시 가산
        Public deathProtocol As String
        '의사가 준수시
        Public doctorFirstAdd As String
        Public doctorSecondAdd As String
        Public doctorSTime As String
        Public doctorETime As String
        '간호사방문관리료
        Public nurseAdd As String
        Public nurseSTime As String
        Public nurseETime As String
        Public nurseKind As String
        Public nurseMeonheo As String
        Public nurseMeonheos() As String
        '사회복지사 상담 관리료
        Public socialAdd As String
        Public socialSTime As String
        Public socialETime As String
        Public socialKind As String
        Public socialMeonheo As String
        Public socialMeonheos() As String
        '대중교통이용 동행지원료
        Public trafficAdd As String
        Public trafficSTime As String
        Public trafficETime As String
        '2명이상 가정전문간호사 서비스 제공시 가산 추가
        Public Nurses As String
        '임종결과시 시설기호입력필요
        Public Sisul As String
        Public sisulKiho As String
        Public sisulName As String
        '의료급여 통합환자관리료 산정
        Public manageAdd As String
        '의료급여 통합환자관리료 산정 초기평가및계획
        Public manageFirstExist As String

        ''' <summary>
        ''' A structure created with New leaves its arrays as Nothing, so this must run first.
        ''' homeHospiceToType writes to nurseMeonheos(0) and socialMeonheos(0) and calls Contains on
        ''' them, which needs the arrays to exist. The twelve zeros keep an unused time pair the
        ''' same width as a filled one.
        ''' </summary>
        Sub Initialize()
            ' "6" and "7" are the codes that kindNameSeek maps to nurse and social worker.
            baseKind = "6"
            Meonheo = ""
            ReDim Meonheos(0)
            deathAdd = "0"
            deathSTime = "000000000000"
            deathETime = "000000000000"
            deathProtocol = "0"
            doctorFirstAdd = "0"
            doctorSecondAdd = "0"
            doctorSTime = "000000000000"
            doctorETime = "000000000000"
            nurseAdd = "0"
            nurseSTime = "000000000000"
            nurseETime = "000000000000"
            nurseKind = "6"
            nurseMeonheo = ""
            ReDim nurseMeonheos(0)
            socialAdd = "0"
            socialSTime = "000000000000"
            socialETime = "000000000000"
            socialKind = "7"
            socialMeonheo = ""
            ReDim socialMeonheos(0)
            trafficAdd = "0"
            trafficSTime = "000000000000"
            trafficETime = "000000000000"
            Nurses = "0"
            Sisul = "0"
            sisulKiho = ""
            sisulName = ""
            manageAdd = "0"
            manageFirstExist = "0"
        End Sub
    End Structure

    Private Sub cmdExit_Click(sender As System.Object, e As System.EventArgs) Handles cmdExit.Click
        Dim sSql As String
        Dim hhR As New homeHospiceRecord
        hhR.Initialize()
        If homeHospiceToType(hhR) = False Then Exit Sub
        ' Nine one-character flags come first, then sisulKiho padded or cut to 11 characters by
        ' LSet, then two more flags, for 22 characters in total. For example, a kiho of "12345678"
        ' is stored as "12345678" followed by three spaces.
        AddCodes = hhR.doctorFirstAdd + hhR.doctorSecondAdd + hhR.nurseAdd + hhR.deathAdd + hhR.socialAdd + hhR.trafficAdd + hhR.deathProtocol + hhR.Nurses + hhR.Sisul + LSet(hhR.sisulKiho, 11) + hhR.manageAdd + hhR.manageFirstExist
        ' Five 24-character pairs separated by tabs, in this order: doctor, nurse, death, social
        ' and traffic.
        VisitTimes = hhR.doctorSTime + hhR.doctorETime + vbTab + hhR.nurseSTime + hhR.nurseETime + vbTab + hhR.deathSTime + hhR.deathETime + vbTab + hhR.socialSTime + hhR.socialETime + vbTab + hhR.trafficSTime + hhR.trafficETime
        ' The first layout keeps a single kind with its joined entries. The other layout keeps the
        ' nurse part and the social part separated by a tab.
        If notWDRG = True Then
            KindCodes = hhR.baseKind + hhR.Meonheo
        Else
            KindCodes = hhR.nurseKind + hhR.nurseMeonheo + vbTab + hhR.socialKind + hhR.socialMeonheo
        End If
        ' Sisul is set to "1" only in the notWDRG branch of homeHospiceToType, so this write-back
        ' can only happen in that layout.
        If Trim(hhR.Sisul) = "1" And Trim(hhR.sisulKiho) <> "" Then
            If Trim(hhR.sisulKiho) <> Trim(SisulKiho) Then
                If Msg("인적사항에 등록된 시설기호와 다릅니다.!!" & vbCrLf &
                        "인적사항에도 적용하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.Yes Then
                    ' Stores the facility code typed on this form into bh_okymd of the bh row for
                    ' the current Chart, BenefitType and Chymd. Each value is escaped before it
                    ' goes into the SQL text.
                    sSql = " UPDATE bh SET "
                    sSql = sSql & " bh_okymd = '" & MySqlHelper.EscapeString(hhR.sisulKiho & "") & "' "
                    sSql = sSql & " WHERE bh_chart = '" & MySqlHelper.EscapeString(Chart & "") & "' "
                    sSql = sSql & " AND bh_yuhyung = '" & MySqlHelper.EscapeString(BenefitType & "") & "' "
                    sSql = sSql & " AND bh_chymd = '" & MySqlHelper.EscapeString(Chymd & "") & "' "
                    My_EXECUTE(myCon, sSql, WSREC.DBDir)
                End If
            End If
        End If
        ' The form closes only after the record has been built without a failed check, whether or
        ' not the update ran.
        Me.Close()
    End Sub
    ''' <summary>
    ''' The notWDRG branch fills baseKind, Meonheo, Nurses and the facility fields. The other branch
    ''' fills the doctor, nurse, social, death and management fields. A Yes/No prompt that defaults
    ''' to No, or a duplicate entry, makes the function return False and leaves the record partly
    ''' filled.
    ''' </summary>
    Private Function homeHospiceToType(ByRef hhR As homeHospiceRecord) As Boolean
        Dim meonheoStr As String
        If notWDRG = True Then
            hhR.baseKind = Strings.Left(Me.cmbKind.Text, 1)
            ' Val of a blank or non-numeric first character is 0, so that case falls back to "6".
            If Val(hhR.baseKind) < 1 Then
                hhR.baseKind = "6"
            End If
            ReDim Preserve hhR.Meonheos(0)
            hhR.Meonheos(0) = Strings.Left(cmbMeonheo.Text, 10)
            If Trim(hhR.Meonheos(0)) = "" Then
                If MsgBox("간호사 면허번호가 없습니다.!!" & vbCrLf & vbCrLf &
                           "그래도, 계속하시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "한빛메디칼") = MsgBoxResult.No Then
                    homeHospiceToType = False
                    Exit Function
                End If
            End If
            '2020.1.1부터 적용
            If Trim(ServiceDate) >= "20200101" Then
                '2020.10.23 가정전문간호사 관련 추가 추가
                If chkNurses.Checked = True Then
                    hhR.Nurses = "1"
                    ' The second entry is checked only after the first has been read. The third
                    ' entry, from cmbMeonheo2, is read only when the second is not blank.
                    meonheoStr = Trim(Strings.Left(cmbMeonheo1.Text, 10))
                    If Trim(meonheoStr) = "" Then
                        If MsgBox("2인이상 가정전문간호사 방문시에는 면허번호를 2개이상 입력하여야 합니다.!!" & vbCrLf & vbCrLf &
                                   "그래도, 계속하시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "한빛메디칼") = MsgBoxResult.No Then
                            homeHospiceToType = False
                            Exit Function
                        End If
                    End If
                    '입력값 검증
                    If Trim(meonheoStr) <> "" Then
                        ' The entry is compared after trimming. Returning here leaves Nurses
                        ' already set to "1", but cmdExit_Click discards the record on False.
                        If Trim(hhR.Meonheos(0)) = Trim(meonheoStr) Then
                            MsgBox("같은 면허번호가 입력되었습니다.!!", vbInformation, "한빛메디칼")
                            Return False
                        End If
                        ReDim Preserve hhR.Meonheos(1)
                        hhR.Meonheos(1) = meonheoStr
                        meonheoStr = Trim(Strings.Left(cmbMeonheo2.Text, 10))
                        If Trim(meonheoStr) <> "" Then
                            '입력값 검증
                            If Trim(hhR.Meonheos(0)) = Trim(meonheoStr) Or
                                Trim(hhR.Meonheos(1)) = Trim(meonheoStr) Then
                                MsgBox("같은 면허번호가 입력되었습니다.!!", vbInformation, "한빛메디칼")
                                Return False
                            End If
                            ReDim Preserve hhR.Meonheos(2)
                            hhR.Meonheos(2) = meonheoStr
                        End If
                    End If
                End If

                If Me.chkSisul.Checked = True Then
                    hhR.Sisul = "1"
                    hhR.sisulKiho = Trim(Me.txtSisulKiho.Text)
                    If Trim(hhR.sisulKiho) = "" Then
                        If Msg("시설기호가 없습니다.!!" & vbCrLf & vbCrLf &
                                "그래도, 계속하시겠습니까?", MessageBoxButtons.YesNo, 2, "") = DialogResult.No Then
                            homeHospiceToType = False
                            Exit Function
                        End If
                    End If
                End If
            End If
            ' For example, the entries "111" and "222" become "111/222". When only the first slot
            ' is used, Meonheo is that single entry, even if it is blank.
            hhR.Meonheo = Join(hhR.Meonheos, "/")
        Else
            ' When both boxes are checked, only doctorFirstAdd is set, but the shared time fields
            ' are filled either way.
            If chkDoctor1.Checked = True Or chkDoctor2.Checked = True Then
                If Me.chkDoctor1.Checked = True Then
                    hhR.doctorFirstAdd = "1"
                Else
                    If Me.chkDoctor2.Checked = True Then
                        hhR.doctorSecondAdd = "1"
                    End If
                End If
                hhR.doctorSTime = Format(Me.dtpDoctor1.Value, "yyyyMMdd") &
                                          Format(Me.dtpDoctorTime1.Value, "HHmm")
                hhR.doctorETime = Format(Me.dtpDoctor2.Value, "yyyyMMdd") &
                                          Format(Me.dtpDoctorTime2.Value, "HHmm")
                ' Fixed-width digit stamps compare in time order. With the same date, a start of
                ' 0930 and an end of 0900 is rejected, and equal stamps are also rejected.
                If Trim(hhR.doctorSTime) >= Trim(hhR.doctorETime) Then
                    MsgBox("의사 방문기간을 잘 못 입력하였습니다.!!", MsgBoxStyle.Information, "한빛메디칼")
                    homeHospiceToType = False
                    Exit Function
                End If
            End If
            If Me.chkNurse.Checked = True Then
                hhR.nurseAdd = "1"
                hhR.nurseSTime = Format(Me.dtpNurse1.Value, "yyyyMMdd") &
                                        Format(Me.dtpNurseTime1.Value, "HHmm")
                hhR.nurseETime = Format(Me.dtpNurse2.Value, "yyyyMMdd") &
                                        Format(Me.dtpNurseTime2.Value, "HHmm")
                If Trim(hhR.nurseSTime) >= Trim(hhR.nurseETime) Then
                    MsgBox("간호사 방문기간을 잘 못 입력하였습니다.!!", MsgBoxStyle.Information, "한빛메디칼")
                    homeHospiceToType = False
                    Exit Function
                End If
                ' This assignment does not affect KindCodes in this layout, because KindCodes uses
                ' nurseKind here.
                hhR.baseKind = "6"
                ' This depends on Initialize having created nurseMeonheos(0).
                hhR.nurseMeonheos(0) = Trim(Strings.Left(Me.cmbNurseMeonheo0.Text, 10))
                If Trim(hhR.nurseMeonheos(0)) = "" Then
                    If MsgBox("간호사 면허번호가 없습니다.!!" & vbCrLf & vbCrLf &
                            "그래도, 계속하시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "한빛메디칼") = MsgBoxResult.No Then
                        homeHospiceToType = False
                        Exit Function
                    End If
                End If
                ' A blank second entry skips the third. Contains checks each new entry against
                ' every slot already filled, so any repeated entry stops the save.
                meonheoStr = Trim(Strings.Left(Me.cmbNurseMeonheo1.Text, 10))
                '입력값 검증
                If meonheoStr = "" Then
                ElseIf hhR.nurseMeonheos.Contains(meonheoStr) = True Then
                    Msg("같은 면허번호가 입력되었습니다.!!", MessageBoxButtons.OK, 1, "")
                    Return False
                Else
                    ReDim Preserve hhR.nurseMeonheos(1)
                    hhR.nurseMeonheos(1) = meonheoStr
                    meonheoStr = Trim(Strings.Left(Me.cmbNurseMeonheo2.Text, 10))
                    '입력값 검증
                    If meonheoStr = "" Then
                    ElseIf hhR.nurseMeonheos.Contains(meonheoStr) = True Then
                        Msg("같은 면허번호가 입력되었습니다.!!", MessageBoxButtons.OK, 1, "")
                        Return False
                    Else
                        ReDim Preserve hhR.nurseMeonheos(2)
                        hhR.nurseMeonheos(2) = meonheoStr
                    End If
                End If
                ' The joined value goes into the KindCodes nurse part after nurseKind.
                hhR.nurseMeonheo = Join(hhR.nurseMeonheos, "/")
            End If
            If Me.chkSocial.Checked = True Then
                hhR.socialAdd = "1"
                hhR.socialSTime = Format(Me.dtpSocial1.Value, "yyyyMMdd") &
                                        Format(Me.dtpSocialTime1.Value, "HHmm")
                hhR.socialETime = Format(Me.dtpSocial2.Value, "yyyyMMdd") &
                                        Format(Me.dtpSocialTime2.Value, "HHmm")
                If Trim(hhR.socialSTime) >= Trim(hhR.socialETime) Then
                    MsgBox("사회복지사 방문기간을 잘 못 입력하였습니다.!!", MsgBoxStyle.Information, "한빛메디칼")
                    homeHospiceToType = False
                    Exit Function
                End If
                ' The social entries follow the same three-slot, no-duplicate rule as the nurse
                ' entries above.
                hhR.socialMeonheos(0) = Trim(Strings.Left(Me.cmbSocialMeonheo0.Text, 10))
                If Trim(hhR.socialMeonheos(0)) = "" Then
                    If MsgBox("사회복지사 면허번호가 없습니다.!!" & vbCrLf & vbCrLf &
                            "그래도, 계속하시겠습니까?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "한빛메디칼") = MsgBoxResult.No Then
                        homeHospiceToType = False
                        Exit Function
                    End If
                End If
                meonheoStr = Trim(Strings.Left(Me.cmbSocialMeonheo1.Text, 10))
                '입력값 검증
                If meonheoStr = "" Then
                ElseIf hhR.socialMeonheos.Contains(meonheoStr) = True Then
                    Msg("같은 면허번호가 입력되었습니다.!!", MessageBoxButtons.OK, 1, "")
                    Return False
                Else
                    ReDim Preserve hhR.socialMeonheos(1)
                    hhR.socialMeonheos(1) = meonheoStr
                    meonheoStr = Trim(Strings.Left(Me.cmbSocialMeonheo2.Text, 10))
                    '입력값 검증
                    If meonheoStr = "" Then
                    ElseIf hhR.socialMeonheos.Contains(meonheoStr) = True Then
                        Msg("같은 면허번호가 입력되었습니다.!!", MessageBoxButtons.OK, 1, "")
                        Return False
                    Else
                        ReDim Preserve hhR.socialMeonheos(2)
                        hhR.socialMeonheos(2) = meonheoStr
                    End If
                End If
                hhR.socialMeonheo = Join(hhR.socialMeonheos, "/")
            End If
            ' This check reads flags set earlier in the same call, so the doctor and nurse blocks
            ' must stay ahead of it. Otherwise a valid death entry would be rejected.
            If Me.chkDeath.Checked = True Then
                If Trim(hhR.doctorFirstAdd) <> "1" And Trim(hhR.doctorSecondAdd) <> "1" And Trim(hhR.nurseAdd) <> "1" Then
                    MsgBox(" 임종가산은 의사방문시와 간호사방문시에만 적용할 수 있습니다.!!", MsgBoxStyle.Information, "한빛메디칼")
                    homeHospiceToType = False
                    Exit Function
                End If
                hhR.deathAdd = "1"
                hhR.deathSTime = Format(Me.dtpDeath1.Value, "yyyyMMdd") &
                                         Format(Me.dtpDeathTime1.Value, "HHmm")
                hhR.deathETime = Format(Me.dtpDeath2.Value, "yyyyMMdd") &
                                        Format(Me.dtpDeathTime2.Value, "HHmm")
                If Trim(hhR.deathSTime) >= Trim(hhR.deathETime) Then
                    MsgBox("임종기간을 잘 못 입력하였습니다.!!", MsgBoxStyle.Information, "한빛메디칼")
                    homeHospiceToType = False
                    Exit Function
                End If
                ' The value is reset here so that unchecking chkProtocol always gives "0".
                hhR.deathProtocol = "0"
                If Me.chkProtocol.Checked = True Then
                    hhR.deathProtocol = "1"
                End If
            End If
            ' manageFirstExist can be "1" only while manageAdd is "1", even if the sub-checkbox
            ' was left checked.
            hhR.manageAdd = If(Me.chk통합환자관리료산정.Checked = True, "1", "0")
            hhR.manageFirstExist = If(hhR.manageAdd = "1" AndAlso Me.chk초기평가및계획.Checked = True, "1", "0")
        End If
        Return True
    End Function
    ''' <summary>
    ''' Maps a one-character kind code to a job title: 1 doctor, 2 dentist, 3 Korean medicine
    ''' doctor, 6 nurse and 7 social worker. Any other code, including blank, gives "".
    ''' </summary>
    Private Function kindNameSeek(ByVal Kind As String) As String
        Select Case Trim(Kind)
            Case "1"
                kindNameSeek = "의사"
            Case "2"
                kindNameSeek = "치과의사"
            Case "3"
                kindNameSeek = "한의사"
            Case "6"
                kindNameSeek = "간호사"
            Case "7"
                kindNameSeek = "사회복지사"
            Case Else
                kindNameSeek = ""
        End Select
    End Function

    Private Sub HomeHospiceForm_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' Loads clsSeek from cspSeek.dll by reflection and passes kiho and sisulName to BoSeek to be
    ''' filled. Trim of Nothing gives "", so the controls change only when a code comes back.
    ''' </summary>
    Private Sub sisulSeek()
        Dim kiho As String = Nothing
        Dim sisulName As String = Nothing
        DllReflection("cspSeek.dll", "clsSeek").BoSeek(
                Nothing,
                Nothing,
                kiho,
                sisulName,
                Nothing
            )
        If Trim(kiho) <> "" Then
            ' Checking the box first triggers chkSisul_CheckedChanged, which loads SisulKiho into
            ' the text boxes. The two lines after it then overwrite those with the picked values,
            ' so this order must stay.
            Me.chkSisul.Checked = True
            Me.txtSisulKiho.Text = kiho
            Me.txtSisulName.Text = sisulName
        End If
    End Sub
    Private Sub sisulDisplay(ByVal kiho As String)
        Me.txtSisulKiho.Text = kiho
        Me.txtSisulName.Text = sisulNameSeek(kiho)
    End Sub
    ''' <summary>
    ''' Returns the trimmed bo_myung of the first bo row with this code, or "" when there is no row.
    ''' Appending "" turns a DBNull value into an empty string.
    ''' </summary>
    Private Function sisulNameSeek(ByVal kiho As String) As String
        Dim SQL As String
        SQL = " SELECT bo_myung FROM bo "
        SQL = SQL + " WHERE bo_kiho = '" & MySqlHelper.EscapeString(kiho & "") & "' "
        Dim rd As DataTable = My_SELECT(myCon, SQL, WSREC.DBDir)
        If rd.Rows.Count = 0 Then
            sisulNameSeek = ""
        Else
            sisulNameSeek = Trim(rd.Rows(0)("bo_myung") & "")
        End If
        rd.Dispose()
        rd = Nothing
    End Function

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        sisulSeek()
    End Sub

    Private Sub chkSisul_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkSisul.CheckedChanged
        ' FormLoadChk keeps this handler from overwriting the text boxes while the form is still
        ' being set up.
        If FormLoadChk = False Then Exit Sub
        If Me.chkSisul.Checked = True Then
            ' Checking the box restores the facility from SisulKiho. Unchecking it clears both
            ' boxes, so a later save has no code to compare.
            Me.txtSisulKiho.Text = SisulKiho
            Me.txtSisulName.Text = sisulNameSeek(SisulKiho)
        Else
            Me.txtSisulKiho.Text = ""
            Me.txtSisulName.Text = ""
        End If
    End Sub

    Private Sub chk통합환자관리료산정_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chk통합환자관리료산정.CheckedChanged
        ' The sub-checkbox can be changed only while the parent box is checked. homeHospiceToType
        ' also ignores it otherwise.
        Me.chk초기평가및계획.Enabled = Me.chk통합환자관리료산정.Checked
    End Sub

End Class
