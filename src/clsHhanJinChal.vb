' Three entry points each open the frmHJinchal form set up for a different page: the clinic room,
' payment registration and prescription registration. Each first checks page authority with
' authReadFromID, then sets the form's flags, calls Table_Name and FirstSetting, shows it, and
' stores the LoginLogInsert result in LogAuto. hJinChal may instead hand off to JinchalLoad in
' cspEMRJinchal.dll, and may ask for a sign or a certificate login first. hByEntry can reuse an
' open prescription form when a chart is passed.
Imports cspModCommon

Public Class clsHhanJinChal

    Sub hJinChal(ByVal tCon As MySql.Data.MySqlClient.MySqlConnection, ByVal tWSREC As cspVarSetup.clsVarSetup.SuRec, ByVal tWKSREC() As cspVarSetup.clsVarSetup.KwaSuRec, Optional ByVal tappPath As String = "", Optional ByVal tUsrR As cspVarSetup.clsVarSetup.userRecord = Nothing, Optional ByVal clsGoodoc As Object = Nothing)
        baseTableCreate()
        Dim oForm As frmHJinchal
        Dim wPgID As String = "한방진료실"
        Dim vAuth As Boolean

        vAuth = authReadFromID(tUsrR, wPgID, True)
        If vAuth = False Then Exit Sub

        '신형진찰기록 적용 check
        Dim oLoadArray() As String
        ' Exactly two parts makes the second part decide. With "0" or "" the handoff happens only
        ' when NewHJinchal is set, with "2" it always happens, and with any other value such as
        ' "1" the classic form opens. With any other part count, NewHJinchal alone decides. For
        ' example, "x,2" always hands off.
        oLoadArray = Split(clientSetupRead("0002", "32"), ",")
        If oLoadArray.Count = 2 Then '그룹 정리 값
            If oLoadArray(1) = "0" Then
                ' Exit Sub after JinchalLoad means no classic form is created and no login log is
                ' written here.
                If WSREC.NewHJinchal = True Then Call DllReflection("cspEMRJinchal.dll", "ClsHanJinChal").JinchalLoad(tUsrR, clsGoodoc) : Exit Sub
            ElseIf oLoadArray(1) = "2" Then
                Call DllReflection("cspEMRJinchal.dll", "ClsHanJinChal").JinchalLoad(tUsrR, clsGoodoc) : Exit Sub
            ElseIf oLoadArray(1) = "" Then
                If WSREC.NewHJinchal = True Then Call DllReflection("cspEMRJinchal.dll", "ClsHanJinChal").JinchalLoad(tUsrR, clsGoodoc) : Exit Sub
            End If
        Else
            If WSREC.NewHJinchal = True Then Call DllReflection("cspEMRJinchal.dll", "ClsHanJinChal").JinchalLoad(tUsrR, clsGoodoc) : Exit Sub
        End If

        oForm = New frmHJinchal
        With oForm
            If UCase(WSREC.Setup240) = "Y" Then
                ' EMRSIGN is 2 only when the trimmed Setup136 is "1", and only that case asks for
                ' a sign.
                If Trim(WSREC.Setup136) = "1" Then
                    .EMRSIGN = 2
                Else
                    .EMRSIGN = 1
                End If
                If .EMRSIGN = 2 Then
                    If Msg(" 사인을 하시겠습니까?" & vbCrLf & vbCrLf _
                    & " 사인을 하지 않으면 저장(삭제) 할 수 없습니다.!!", MessageBoxButtons.YesNo, 1, "") = DialogResult.Yes Then
                        Dim tstrFile As String = ""
                        Dim tstrAuto As String = ""
                        ' If the user answers No, EMRSignFile and EMRSignAuto keep whatever the
                        ' form holds, and the prompt warns that saving or deleting is then
                        ' blocked.
                        Call clsSign.Request(tUsrR, Format(Date.Now, "yyyyMMdd"), "한방진료실", tstrFile, tstrAuto, "", "0")
                        .EMRSignFile = tstrFile
                        .EMRSignAuto = tstrAuto
                    End If
                End If
            End If
            If UCase(WSREC.Setup30) = "Y" Then
                ' A value outside 1 to 3 becomes 1. For example, a blank Setup32 gives Val 0,
                ' which becomes 1.
                tUsrR.certIndex = Val(WSREC.Setup32)
                If (tUsrR.certIndex < 1 Or tUsrR.certIndex > 3) Then tUsrR.certIndex = 1
                Select Case tUsrR.certIndex
                    Case 1
                        ' The result of this login is not stored, so case 1 never stops the form
                        ' from opening.
                        clsCert.Login(tUsrR, True, False)
                    Case 2, 3
                        If Msg(" 인증서로그인 하시겠습니까?" & vbCrLf & vbCrLf _
                        & " 인증서 로그인을 하지 않으면 저장(삭제) 할 수 없습니다.!!", MessageBoxButtons.YesNo, 1, "") = DialogResult.Yes Then
                            tUsrR.certYes = clsCert.Login(tUsrR, False, False)
                            ' Declining the prompt still opens the form. Accepting and then
                            ' failing the login leaves without showing it.
                            If tUsrR.certYes = False Then Exit Sub
                        End If
                End Select
            End If

            .clsGoodoc = clsGoodoc
            .Table_Name()
            If Trim(tUsrR.Bu) = "06" Then
                .PJINCHAL = tUsrR.Jinchal
                ' EMRSignAuto is filled only by the sign request above, so otherwise this copies
                ' the form's existing value.
                .EMRDocSignAuto = .EMRSignAuto
            End If

            .Text = "한방진료실"
            .PGNAME = "한방진료실"
            .HANBANG = True
            .mUsrR = tUsrR
            .JINSU = True
            ' FirstSetting runs before Show, and LogAuto is set only after the form is visible.
            .FirstSetting(True, Nothing)
            .Show()
            .LogAuto = LoginLogInsert(tUsrR, .PGNAME)
        End With
    End Sub

    Sub hSnEntry(ByVal tCon As MySql.Data.MySqlClient.MySqlConnection, ByVal tWSREC As cspVarSetup.clsVarSetup.SuRec, ByVal tWKSREC() As cspVarSetup.clsVarSetup.KwaSuRec, Optional ByVal tappPath As String = "", Optional ByVal tUsrR As cspVarSetup.clsVarSetup.userRecord = Nothing)
        ' The form is created before the authority check. When the check fails it is never shown
        ' or logged.
        Dim oForm As New frmHJinchal
        Dim vAuth As Boolean
        Dim wPgID As String

        baseTableCreate()

        '-----------------------------------------------------------------
        wPgID = "한방수납등록"                                    'Page인증
        vAuth = authReadFromID(tUsrR, wPgID, True)
        '-----------------------------------------------------------------

        If vAuth = True Then
            With oForm
                .Table_Name()
                If Trim(tUsrR.Bu) = "06" Then
                    ' This page takes PJINCHAL from SeBu, whereas the clinic room takes it from
                    ' Jinchal.
                    .PJINCHAL = tUsrR.SeBu
                End If

                .Text = "한방수납등록"
                .PGNAME = "한방수납등록"
                .HANBANG = True
                .mUsrR = tUsrR
                ' JINSU False sets this page apart from the other two entry points, which both set
                ' it True.
                .JINSU = False
                .FirstSetting(True, Nothing)
                .Show()
                .LogAuto = LoginLogInsert(tUsrR, .PGNAME)
            End With
        End If

    End Sub


    Sub hByEntry(ByVal tCon As MySql.Data.MySqlClient.MySqlConnection, ByVal tWSREC As cspVarSetup.clsVarSetup.SuRec, ByVal tWKSREC() As cspVarSetup.clsVarSetup.KwaSuRec, Optional ByVal tappPath As String = "", Optional ByVal tUsrR As cspVarSetup.clsVarSetup.userRecord = Nothing, Optional ByVal tSAUP As String = "", Optional ByVal tWEIBGU As String = "", Optional ByVal tCHART As String = "", Optional ByVal tYUHYUNG As String = "", Optional ByVal tYMD As String = "", Optional ByVal TopVisible As Boolean = False)
        Dim newform As Boolean = True
        Dim oForm As frmHJinchal = Nothing
        Dim tform As Form

        ' Reuse is looked for only when a chart is given. The loop does not stop early, so the
        ' last open form whose PGNAME ends in "처방등록" is chosen.
        If tCHART <> "" Then
            For Each tform In Application.OpenForms
                If UCase(tform.Name) = "FRMHJINCHAL" Then
                    If Right(CType(tform, frmHJinchal).PGNAME, 4) = "처방등록" Then
                        newform = False
                        oForm = tform
                    End If
                End If
            Next
        End If

        If oForm Is Nothing Then oForm = New frmHJinchal
        baseTableCreate()

        Dim wPgID As String
        Dim vAuth As Boolean

        '-----------------------------------------------------------------
        wPgID = "한방처방등록"                                    'Page인증
        vAuth = authReadFromID(tUsrR, wPgID, True)
        '-----------------------------------------------------------------

        If vAuth = True Then
            With oForm
                If Trim(tUsrR.Bu) = "06" Then
                    .PJINCHAL = tUsrR.SeBu
                End If
                .mUsrR = tUsrR
                .Text = "한방처방등록"
                .PGNAME = "한방처방등록"
                .FromEntry = True
                .HANBANG = True
                .JINSU = True
                .Table_Name()
                If TopVisible = True Then
                    .BringToFront()
                End If
                ' This passes False and tYMD, unlike the other pages, which pass True and Nothing.
                .FirstSetting(False, tYMD)
                ' Entry runs only for a chart that is non-blank after trimming, and a reused form
                ' receives the new chart this way.
                If Trim(tCHART) <> "" Then .Entry(tSAUP, tWEIBGU, tCHART, tYUHYUNG, tYMD)
                .frmJd_ib.mSearch()
                ' A reused form is only activated, so it gets no second login log entry.
                If newform = True Then
                    .Show()
                    .LogAuto = LoginLogInsert(tUsrR, .PGNAME)

                Else

                    .Activate()

                End If
            End With
        End If

    End Sub
End Class
