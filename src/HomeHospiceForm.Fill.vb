' Fills the home hospice entry form from three packed record strings and keeps each group of date,
' time and license inputs enabled in step with its checkbox. firstSetting is the entry point. It
' loads the staff license combos, picks one of two panels from notWDRG and parses the strings into
' a homeHospiceRecord, inline for the notWDRG layout or through jrToType and meonheoSlice
' otherwise, then passes that record to homeHospiceDisplay. The combos are filled before display
' sets their Text. ServiceDate is shared state: it filters which staff are listed and, compared as
' a yyyyMMdd string, decides which newer controls appear.
Imports FarPoint.Win.Spread.Model
Imports pelnodexCalculateStructure
Imports pelnodexCalculateStructure.modContractMeonRecord
Imports pelnodexModels
Imports cspModCommon

Partial Public Class HomeHospiceForm
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' In the notWDRG layout, ojrEtc9 holds a kind digit followed by slash-separated licenses.
    ''' ojrEtc7 carries flags at positions 8 and 9 and an 11-character facility code from position
    ''' 10.
    ''' </summary>
    Sub firstSetting(ojrEtc7 As String, ojrEtc8 As String, ojrEtc9 As String)
        Dim hhR As homeHospiceRecord = New homeHospiceRecord

        employeeMeonheoComboAdd("30")
        employeeMeonheoComboAdd("31")

        ' Exactly one of the two panels is visible. Moving the license panel to the hospice
        ' panel's location makes both layouts occupy the same spot.
        pnl간호사면허번호등록.Visible = notWDRG
        pnl가정형호스피스.Visible = (notWDRG = False)

        pnl간호사면허번호등록.Location = pnl가정형호스피스.Location
        If notWDRG = True Then
            Me.Height = 235
            hhR.Initialize()
            hhR.baseKind = Strings.Left(ojrEtc9, 1)
            ' Val of a non-digit, "0" or an empty string is below 1, so "0ABC" or "" falls back to
            ' kind "6". "3ABC" keeps kind "3" with licenses "ABC".
            If Val(hhR.baseKind) < 1 Then hhR.baseKind = "6"
            hhR.Meonheo = Trim(Mid(ojrEtc9, 2))
            hhR.Meonheos = Split(hhR.Meonheo, "/")
            ' ReDim Preserve keeps the first three entries and adds unset slots for missing ones,
            ' so homeHospiceDisplay can always read Meonheos(0) to (2). A fourth license is
            ' dropped.
            ReDim Preserve hhR.Meonheos(2)

            hhR.Nurses = Mid(ojrEtc7, 8, 1)
            ' Any flag other than "1" (blank, space, "0" or anything else) is normalised to "0",
            ' so later checks only compare with "1".
            If Trim(hhR.Nurses) <> "1" Then hhR.Nurses = "0"
            hhR.Sisul = Mid(ojrEtc7, 9, 1)
            If Trim(hhR.Sisul) <> "1" Then hhR.Sisul = "0"
            hhR.sisulKiho = Mid(ojrEtc7, 10, 11)
            hhR.sisulName = sisulNameSeek(hhR.sisulKiho)
        Else
            ' Every picker starts at the current date and time. homeHospiceDisplay overwrites only
            ' the groups whose flag is "1", so unflagged groups keep showing now.
            dtpDeath1.Value = Format(Now, "yyyy-MM-dd")
            dtpDeath2.Value = Format(Now, "yyyy-MM-dd")
            dtpDeathTime1.Value = Format(Now, "HH:mm")
            dtpDeathTime2.Value = Format(Now, "HH:mm")

            dtpDoctor1.Value = Format(Now, "yyyy-MM-dd")
            dtpDoctor2.Value = Format(Now, "yyyy-MM-dd")
            dtpDoctorTime1.Text = Format(Now, "HH:mm")
            dtpDoctorTime2.Text = Format(Now, "HH:mm")

            dtpNurse1.Value = Format(Now, "yyyy-MM-dd")
            dtpNurse2.Value = Format(Now, "yyyy-MM-dd")
            dtpNurseTime1.Text = Format(Now, "HH:mm")
            dtpNurseTime2.Text = Format(Now, "HH:mm")

            dtpSocial1.Value = Format(Now, "yyyy-MM-dd")
            dtpSocial2.Value = Format(Now, "yyyy-MM-dd")
            dtpSocialTime1.Text = Format(Now, "HH:mm")
            dtpSocialTime2.Text = Format(Now, "HH:mm")

            ' homeHospiceDisplay reads baseKind and Meonheos only in the notWDRG branch, so this
            ' layout depends on the per-role license arrays that jrToType fills.
            hhR = jrToType(ojrEtc7, ojrEtc8, ojrEtc9)

            ' yyyyMMdd strings compare in date order, so a ServiceDate of "20200901" or later
            ' shows the integrated management panel and "20200831" does not.
            If Trim(ServiceDate) >= "20200901" Then
                pnl통합환자관리료.Visible = True
            End If

        End If
        homeHospiceDisplay(hhR)

    End Sub
    ''' <summary>
    ''' Only writes controls: notWDRG picks the layout and ServiceDate gates newer controls. A group
    ''' whose flag is not "1" keeps the state the designer and firstSetting gave it.
    ''' </summary>
    Private Sub homeHospiceDisplay(hhR As homeHospiceRecord)
        If notWDRG = True Then
            ' The kind text is the digit, a space and the name kindNameSeek returns for that
            ' digit.
            cmbKind.Text = hhR.baseKind + " " + kindNameSeek(hhR.baseKind)
            cmbMeonheo.Text = hhR.Meonheos(0)

            ' Before 20200101 the nurse and facility controls stay hidden even when the record
            ' flags them.
            If Trim(ServiceDate) >= "20200101" Then
                chkNurses.Visible = True
                chkSisul.Visible = True
                pnlSisul.Visible = True
                pnlMeonheo.Visible = True
                If Trim(hhR.Nurses) = "1" Then
                    chkNurses.Checked = True
                    cmbMeonheo1.Text = hhR.Meonheos(1)
                    cmbMeonheo2.Text = hhR.Meonheos(2)
                End If

                If Trim(hhR.Sisul) = "1" Then
                    chkSisul.Checked = True
                    txtSisulKiho.Text = hhR.sisulKiho
                    txtSisulName.Text = hhR.sisulName
                End If
            End If


        Else
            ' The facility fields are filled only when at least one doctor flag is "1". Both
            ' doctor checks share one set of date and time pickers.
            If Trim(hhR.doctorFirstAdd) = "1" Or Trim(hhR.doctorSecondAdd) = "1" Then
                If Trim(hhR.doctorFirstAdd) = "1" Then chkDoctor1.Checked = True
                If Trim(hhR.doctorSecondAdd) = "1" Then chkDoctor2.Checked = True
                If Trim(hhR.Sisul) = "1" Then
                    chkSisul.Checked = True
                    txtSisulKiho.Text = hhR.sisulKiho
                    txtSisulName.Text = hhR.sisulName
                End If

                dtpDoctor1.Enabled = True
                dtpDoctor2.Enabled = True
                dtpDoctorTime1.Enabled = True
                dtpDoctorTime2.Enabled = True
                ' Stored times are 12 digits. Digits 1-8 go through the 0000-00-00 mask as the
                ' date and digits 9-12 through the 00:00 mask as the time, so 1430 shows as 14:30.
                dtpDoctor1.Value = Format(myVal(Strings.Left(hhR.doctorSTime, 8)), "0000-00-00")
                dtpDoctorTime1.Text = Format(myVal(Mid(hhR.doctorSTime, 9, 4)), "00:00")
                dtpDoctor2.Value = Format(myVal(Strings.Left(hhR.doctorETime, 8)), "0000-00-00")
                dtpDoctorTime2.Text = Format(myVal(Mid(hhR.doctorETime, 9, 4)), "00:00")

            End If

            If Trim(hhR.nurseAdd) = "1" Then
                chkNurse.Checked = True
                dtpNurse1.Enabled = True
                dtpNurse2.Enabled = True
                dtpNurseTime1.Enabled = True
                dtpNurseTime2.Enabled = True

                dtpNurse1.Value = Format(myVal(Strings.Left(hhR.nurseSTime, 8)), "0000-00-00")
                dtpNurseTime1.Text = Format(myVal(Mid(hhR.nurseSTime, 9, 4)), "00:00")
                dtpNurse2.Value = Format(myVal(Strings.Left(hhR.nurseETime, 8)), "0000-00-00")
                dtpNurseTime2.Text = Format(myVal(Mid(hhR.nurseETime, 9, 4)), "00:00")

                ' meonheoSlice always returns three slots, so these three reads stay in range.
                cmbNurseMeonheo0.Text = hhR.nurseMeonheos(0)
                cmbNurseMeonheo1.Text = hhR.nurseMeonheos(1)
                cmbNurseMeonheo2.Text = hhR.nurseMeonheos(2)

            End If

            If Trim(hhR.socialAdd) = "1" Then
                chkSocial.Checked = True
                dtpSocial1.Enabled = True
                dtpSocial2.Enabled = True
                dtpSocialTime1.Enabled = True
                dtpSocialTime2.Enabled = True

                dtpSocial1.Value = Format(myVal(Strings.Left(hhR.socialSTime, 8)), "0000-00-00")
                dtpSocialTime1.Text = Format(myVal(Mid(hhR.socialSTime, 9, 4)), "00:00")
                dtpSocial2.Value = Format(myVal(Strings.Left(hhR.socialETime, 8)), "0000-00-00")
                dtpSocialTime2.Text = Format(myVal(Mid(hhR.socialETime, 9, 4)), "00:00")

                ' socialMeonheos comes from the second tab field of the license string.
                cmbSocialMeonheo0.Text = hhR.socialMeonheos(0)
                cmbSocialMeonheo1.Text = hhR.socialMeonheos(1)
                cmbSocialMeonheo2.Text = hhR.socialMeonheos(2)

            End If

            If Trim(hhR.deathAdd) = "1" Then
                chkDeath.Checked = True
                dtpDeath1.Enabled = True
                dtpDeath2.Enabled = True
                dtpDeathTime1.Enabled = True
                dtpDeathTime2.Enabled = True
                ' chkProtocol is usable only together with the death group, but its checked state
                ' comes from the separate deathProtocol flag.
                chkProtocol.Enabled = True

                dtpDeath1.Value = Format(myVal(Strings.Left(hhR.deathSTime, 8)), "0000-00-00")
                dtpDeathTime1.Text = Format(myVal(Mid(hhR.deathSTime, 9, 4)), "00:00")
                dtpDeath2.Value = Format(myVal(Strings.Left(hhR.deathETime, 8)), "0000-00-00")
                dtpDeathTime2.Text = Format(myVal(Mid(hhR.deathETime, 9, 4)), "00:00")

                If Trim(hhR.deathProtocol) = "1" Then chkProtocol.Checked = True


            End If

            If Trim(hhR.manageAdd) = "1" Then
                chk통합환자관리료산정.Checked = True
                chk초기평가및계획.Enabled = True
                ' The initial-evaluation box is enabled whenever management is flagged, but
                ' checked only when manageFirstExist is "1".
                chk초기평가및계획.Checked = (Trim(hhR.manageFirstExist) = "1")
            End If

        End If
    End Sub
    ''' <summary>
    ''' bCode "30" feeds the six general and nurse license combos, and "31" feeds the three social
    ''' combos. Each call clears only its own set, so calling again does not duplicate entries.
    ''' </summary>
    Private Sub employeeMeonheoComboAdd(bCode As String)

        Select Case bCode
            Case "30"
                cmbMeonheo.Items.Clear()
                cmbMeonheo1.Items.Clear()
                cmbMeonheo2.Items.Clear()
                cmbNurseMeonheo0.Items.Clear()
                cmbNurseMeonheo1.Items.Clear()
                cmbNurseMeonheo2.Items.Clear()
            Case "31"
                cmbSocialMeonheo0.Items.Clear()
                cmbSocialMeonheo1.Items.Clear()
                cmbSocialMeonheo2.Items.Clear()

        End Select

        Dim sql As String = " SELECT emp_meonheo, emp_name FROM employee "
        sql = sql + " WHERE emp_bcode = '" & bCode & "' "
        ' Lists only staff whose employment range covers ServiceDate (start on or before it, end
        ' on or after it) and whose emp_dc is not "1", ordered by name.
        sql = sql + " AND emp_ymd <= '" & ServiceDate & "' "
        sql = sql + " AND emp_eymd >= '" & ServiceDate & "' "
        sql = sql + " AND emp_dc <> '1' "
        sql = sql + " ORDER BY emp_name ASC "

        Dim dt1 As DataTable = My_SELECT(myCon, sql, WSREC.DBDir)
        ' With no rows, the combos stay empty after the clear above.
        If dt1.Rows.Count < 1 Then
            dt1 = Nothing
            Exit Sub
        End If

        For Each r As DataRow In dt1.Rows
            Dim tempName As String = Trim($"{r("emp_name")}")
            ' Each item is the license passed through HLeft with 10, a space, and the trimmed
            ' name.
            Dim empMeonheo As String = cspModCommon.modCommon.HLeft(Trim($"{r("emp_meonheo")}"), 10, False) + " " + tempName

            Select Case bCode
                Case "30"
                    cmbMeonheo.Items.Add(empMeonheo)
                    cmbMeonheo1.Items.Add(empMeonheo)
                    cmbMeonheo2.Items.Add(empMeonheo)
                    cmbNurseMeonheo0.Items.Add(empMeonheo)
                    cmbNurseMeonheo1.Items.Add(empMeonheo)
                    cmbNurseMeonheo2.Items.Add(empMeonheo)
                Case "31"
                    cmbSocialMeonheo0.Items.Add(empMeonheo)
                    cmbSocialMeonheo1.Items.Add(empMeonheo)
                    cmbSocialMeonheo2.Items.Add(empMeonheo)
            End Select

        Next
        dt1.Dispose()

    End Sub
    ''' <summary>
    ''' jrEtc7 is read as one-character flags: 1 and 2 doctor, 3 nurse, 4 death, 5 social, 6
    ''' traffic, 7 death protocol, 21 management, 22 existing initial evaluation. Positions 8 to 20
    ''' belong to the notWDRG layout. jrEtc8 supplies the times and jrEtc9 the license lists.
    ''' </summary>
    Private Function jrToType(jrEtc7 As String, jrEtc8 As String, jrEtc9 As String) As homeHospiceRecord
        Dim r As homeHospiceRecord = New homeHospiceRecord
        r.Initialize()

        r.doctorFirstAdd = Mid(jrEtc7, 1, 1)
        If Trim(r.doctorFirstAdd) <> "1" Then r.doctorFirstAdd = "0"

        r.doctorSecondAdd = Mid(jrEtc7, 2, 1)
        If Trim(r.doctorSecondAdd) <> "1" Then r.doctorSecondAdd = "0"

        r.nurseAdd = Mid(jrEtc7, 3, 1)
        If Trim(r.nurseAdd) <> "1" Then r.nurseAdd = "0"
        ' Parameters without ByRef are passed by value, so only the returned three-slot array
        ' reaches the record.
        r.nurseMeonheos = meonheoSlice(jrEtc9, r.nurseKind, r.nurseMeonheo)

        r.socialAdd = Mid(jrEtc7, 5, 1)
        If Trim(r.socialAdd) <> "1" Then r.socialAdd = "0"
        ' isSisul True makes meonheoSlice read the second tab field with default kind "7", which
        ' is where social licenses are taken from.
        r.socialMeonheos = meonheoSlice(jrEtc9, r.socialKind, r.nurseMeonheo, True)

        r.deathAdd = Mid(jrEtc7, 4, 1)
        If Trim(r.deathAdd) <> "1" Then r.deathAdd = "0"

        r.trafficAdd = Mid(jrEtc7, 6, 1)
        If Trim(r.trafficAdd) <> "1" Then r.trafficAdd = "0"
        r.deathProtocol = Mid(jrEtc7, 7, 1)
        If Trim(r.deathProtocol) <> "1" Then r.deathProtocol = "0"

        r.manageAdd = Mid(jrEtc7, 21, 1)
        If Trim(r.manageAdd) <> "1" Then r.manageAdd = "0"

        r.manageFirstExist = Mid(jrEtc7, 22, 1)
        If Trim(r.manageFirstExist) <> "1" Then r.manageFirstExist = "0"

        ' Times are read only when jrEtc8 has exactly five tab-separated fields, in the order
        ' doctor, nurse, death, social, traffic. Any other count leaves the times as Initialize
        ' set them.
        Dim T1() As String = Split(jrEtc8, vbTab)
        If UBound(T1) = 4 Then
            ' Each field packs a 12-character start followed by a 12-character end, read as
            ' characters 1-12 and 13-24. A blank half becomes twelve zeros.
            r.doctorSTime = Mid(T1(0), 1, 12)
            If Trim(r.doctorSTime) = "" Then r.doctorSTime = "000000000000"
            r.doctorETime = Mid(T1(0), 13, 12)
            If Trim(r.doctorETime) = "" Then r.doctorETime = "000000000000"

            r.nurseSTime = Mid(T1(1), 1, 12)
            If Trim(r.nurseSTime) = "" Then r.nurseSTime = "000000000000"
            r.nurseETime = Mid(T1(1), 13, 12)
            If Trim(r.nurseETime) = "" Then r.nurseETime = "000000000000"

            r.deathSTime = Mid(T1(2), 1, 12)
            If Trim(r.deathSTime) = "" Then r.deathSTime = "000000000000"
            r.deathETime = Mid(T1(2), 13, 12)
            If Trim(r.deathETime) = "" Then r.deathETime = "000000000000"

            r.socialSTime = Mid(T1(3), 1, 12)
            If Trim(r.socialSTime) = "" Then r.socialSTime = "000000000000"
            r.socialETime = Mid(T1(3), 13, 12)
            If Trim(r.socialETime) = "" Then r.socialETime = "000000000000"

            r.trafficSTime = Mid(T1(4), 1, 12)
            If Trim(r.trafficSTime) = "" Then r.trafficSTime = "000000000000"
            r.trafficETime = Mid(T1(4), 13, 12)
            If Trim(r.trafficETime) = "" Then r.trafficETime = "000000000000"
        End If

        Return r
    End Function
    ''' <summary>
    ''' Returns three elements. Without isSisul it reads tab field 0 with default kind "6". With
    ''' isSisul it reads field 1 with default kind "7", and returns three unset slots when that
    ''' field is absent. For example, "2L1/L2/L3/L4" gives kind "2" and L1, L2, L3.
    ''' </summary>
    Private Function meonheoSlice(jrEtc9 As String, baseKind As String, Meonheo As String, Optional isSisul As Boolean = False) As String()
        Dim T2() As String = Split(jrEtc9, vbTab)

        Dim Meonheos() As String = Nothing
        ' Sizing before the branch gives a three-slot result even when isSisul finds no second
        ' field.
        ReDim Preserve Meonheos(2)

        If isSisul = True Then
            baseKind = "7"
            If UBound(T2) >= 1 Then
                baseKind = Strings.Left(T2(1), 1)
                If Val(baseKind) = 0 Then baseKind = "7"
                Meonheo = Mid(T2(1), 2)
                Meonheos = Split(Mid(T2(1), 2), "/")
            End If
        Else
            baseKind = "6"
            baseKind = Strings.Left(T2(0), 1)
            ' Val of "0", a letter or an empty first character is 0, so "0L1" falls back to kind
            ' "6".
            If Val(baseKind) = 0 Then baseKind = "6"
            Meonheo = Mid(T2(0), 2)
            Meonheos = Split(Mid(T2(0), 2), "/")
        End If

        ReDim Preserve Meonheos(2)
        meonheoSlice = Meonheos

    End Function
    ''' <summary>
    ''' Guarded by FormLoadChk, so changes made during loading do not run it. homeHospiceDisplay
    ''' enables the death controls directly instead.
    ''' </summary>
    Private Sub chkDeath_CheckedChanged(sender As Object, e As EventArgs) Handles chkDeath.CheckedChanged
        If FormLoadChk Then
            deathEnabled(chkDeath.Checked)
        End If
    End Sub
    Private Sub deathEnabled(nEnabled As Boolean)
        dtpDeath1.Enabled = nEnabled
        dtpDeathTime1.Enabled = nEnabled
        dtpDeath2.Enabled = nEnabled
        dtpDeathTime2.Enabled = nEnabled
        chkProtocol.Enabled = nEnabled
    End Sub
    ''' <summary>
    ''' One handler serves both doctor checks. The shared pickers stay enabled while either is
    ''' checked, so unchecking chkDoctor1 with chkDoctor2 on keeps them enabled.
    ''' </summary>
    Private Sub chkDoctor1_CheckedChanged(sender As Object, e As EventArgs) Handles chkDoctor2.CheckedChanged, chkDoctor1.CheckedChanged
        If FormLoadChk Then
            doctorEnabled(chkDoctor1.Checked Or chkDoctor2.Checked)
        End If
    End Sub
    Private Sub doctorEnabled(nEnabled As Boolean)
        dtpDoctor1.Enabled = nEnabled
        dtpDoctorTime1.Enabled = nEnabled
        dtpDoctor2.Enabled = nEnabled
        dtpDoctorTime2.Enabled = nEnabled
    End Sub
    ''' <summary>
    ''' Unlike the death and doctor handlers, this one has no FormLoadChk guard. Setting
    ''' chkNurse.Checked during display therefore also enables the three nurse license combos.
    ''' </summary>
    Private Sub chkNurse_CheckedChanged(sender As Object, e As EventArgs) Handles chkNurse.CheckedChanged
        nurseEnabled(chkNurse.Checked)
    End Sub
    Private Sub nurseEnabled(nEnabled As Boolean)
        dtpNurse1.Enabled = nEnabled
        dtpNurseTime1.Enabled = nEnabled
        dtpNurse2.Enabled = nEnabled
        dtpNurseTime2.Enabled = nEnabled
        cmbNurseMeonheo0.Enabled = nEnabled
        cmbNurseMeonheo1.Enabled = nEnabled
        cmbNurseMeonheo2.Enabled = nEnabled
    End Sub
    ''' <summary>
    ''' Also unguarded, so a social flag of "1" enables the social license combos during display.
    ''' </summary>
    Private Sub chkSocial_CheckedChanged(sender As Object, e As EventArgs) Handles chkSocial.CheckedChanged
        socialEnabled(chkSocial.Checked)
    End Sub
    Private Sub socialEnabled(nEnabled As Boolean)
        dtpSocial1.Enabled = nEnabled
        dtpSocialTime1.Enabled = nEnabled
        dtpSocial2.Enabled = nEnabled
        dtpSocialTime2.Enabled = nEnabled
        cmbSocialMeonheo0.Enabled = nEnabled
        cmbSocialMeonheo1.Enabled = nEnabled
        cmbSocialMeonheo2.Enabled = nEnabled
    End Sub
End Class
