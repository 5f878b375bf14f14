Imports Dapper
Imports pelnodexCalculateStructure
Imports cspModCommon.modCommon

''' <summary>
''' The Korean-medicine screen: exam room (JINSU True), payment (JINSU False) and prescription
''' entry. clsHhanJinChal opens it; Entry loads a patient's visit, and frmJd_ib lists the day's
''' inpatients.
''' </summary>
Public Class frmHJinchal
    Implements IMain

    Public EMRSIGN As Integer
    Public EMRSignFile As String = ""
    Public EMRSignAuto As String = ""
    Public EMRDocSignAuto As String = ""
    Public clsGoodoc As Object
    Public PJINCHAL As String = ""
    Public PGNAME As String = ""
    Public HANBANG As Boolean
    Public JINSU As Boolean
    Public FromEntry As Boolean
    Public mUsrR As cspVarSetup.clsVarSetup.userRecord
    Public LogAuto As Integer
    Public frmJd_ib As frmJd_ib

    ''' <summary>
    ''' The loaded patient and visit; blank until Entry loads one.
    ''' </summary>
    Public WJ As clsCalculateStructure.wjtRecord
    Public JR As clsCalculateStructure.jrRecord
    ''' <summary>
    ''' The screen's date as yyyyMMdd.
    ''' </summary>
    Public mYmd As String = ""
    ''' <summary>
    ''' Visits are kept in database JrDir &amp; business, in month tables JrTable &amp; yyyyMM.
    ''' </summary>
    Friend JrDir As String = ""
    Friend JrTable As String = ""
    ''' <summary>
    ''' A visit table's columns as jrRecord's fields; @saup gives the business.
    ''' </summary>
    Friend Const JrColumns As String = "@saup AS Saup, jr_weibgu AS Weibgu, jr_chart AS Chart, jr_ymd AS Ymd, jr_yuhyung AS Yuhyung, jr_jinchal AS Jinchal,
        jr_suname AS Suname, jr_chymd AS Chymd, jr_8 AS Jr8, jr_9 AS Jr9, jr_etc7 AS Etc7, jr_etc8 AS Etc8, jr_etc9 AS Etc9"

    Public Sub New()
        InitializeComponent()
        frmJd_ib = New frmJd_ib With {.Main = Me, .TopLevel = False, .FormBorderStyle = FormBorderStyle.None, .Dock = DockStyle.Fill}
        pnlIB.Controls.Add(frmJd_ib)
        frmJd_ib.Show()
    End Sub

    ''' <summary>
    ''' The Korean-medicine visit tables. The entry points call this before they set HANBANG, so
    ''' it does not read it.
    ''' </summary>
    Public Sub Table_Name()
        JrDir = WSREC.MisDir
        JrTable = "jr"
    End Sub

    ''' <summary>
    ''' Sets the screen's date (today when ymd is blank) and fills the business and doctor
    ''' combos; first also clears every part.
    ''' </summary>
    Public Sub FirstSetting(ByVal first As Boolean, ByVal ymd As String)
        mYmd = If(Trim(ymd & "") = "", Format(Now, "yyyyMMdd"), Trim(ymd))
        dtpYmd.Value = CDate(Format(Val(mYmd), "0000-00-00"))
        MCombox_Saup(cmbSaup, lblSaup, HANBANG)
        MCombox_Doctor(cmbJinchal, mYmd, False, HANBANG)
        If Trim(PJINCHAL) <> "" Then cmbJinchal.SelectedValue = PJINCHAL
        If first Then
            Clear_IB()
            Clear_Sub()
            Clear_Data()
        End If
    End Sub

    ''' <summary>
    ''' Loads one visit and its patient, after taking the chart-in-use mark. When another
    ''' computer holds the mark, its message is shown and nothing is loaded.
    ''' </summary>
    Public Sub Entry(ByVal saup As String, ByVal weibgu As String, ByVal chart As String, ByVal yuhyung As String, ByVal ymd As String)
        Clear_Sub()
        Clear_Data()
        If Trim(ymd & "") = "" Then ymd = mYmd
        Dim db As String = JrDir & saup
        Dim table As String = JrTable & Mid(ymd, 1, 6)
        TableCreate(myCon, "", db, table)
        Dim tJr = DpQueryFirst(Of clsCalculateStructure.jrRecord)(myCon,
            "SELECT " & JrColumns & " FROM " & table & " WHERE jr_chart = @chart AND jr_ymd = @ymd AND jr_weibgu = @weibgu AND jr_yuhyung = @yuhyung",
            New With {saup, chart, ymd, weibgu, yuhyung}, db)
        Dim tWj = DpQueryFirst(Of clsCalculateStructure.wjtRecord)(myCon,
            "SELECT wj_chart AS Chart, wj_suname AS Suname, wj_jumin AS Jumin, wj_sex AS Sex, wj_birthday AS BirthDay, wj_tel AS Tel, wj_hptel AS hpTel,
                    wj_post AS Post, wj_juso AS Juso, wj_piboname AS Piboname, wj_saupkiho AS SaupKiho, wj_saupmyung AS Saupmyung, wj_sagoymd AS Sagoymd,
                    wj_jongbl AS Jongbl, wj_xray AS Xray, wj_9 AS Wj9, wj_10 AS Wj10, wj_lymd AS Lymd
             FROM wj WHERE wj_chart = @chart", New With {chart}, WSREC.DBDir)
        If tJr.Chart Is Nothing OrElse tWj.Chart Is Nothing Then
            Msg(chart & "번 환자의 " & ymd & " 진료자료가 없습니다.!!")
            Exit Sub
        End If
        Dim sMsg As String = ChartUsing(saup, weibgu, chart, tWj.Suname, yuhyung, tJr.Jinchal, ymd, mUsrR.Name)
        If sMsg <> "" Then
            Msg(sMsg)
            Exit Sub
        End If
        WJ = tWj
        JR = tJr
        lblPatient.Text = String.Format("{0}  {1}  ({2}/{3})  유형 {4}  {5}", WJ.Chart, WJ.Suname, WJ.Sex, WJ.BirthDay, JR.Yuhyung, Format(Val(JR.Ymd), "0000-00-00"))
        If JINSU = False Then
            Dim misuTot As Double
            ChongMisuKumak(chart, ymd, misuTot)
            lblMisu.Text = "미수금 " & Format(misuTot, "#,##0")
        End If
    End Sub

    Public Sub Clear_IB() Implements IMain.Clear_IB
        frmJd_ib.lvIB.Items.Clear()
    End Sub

    Public Sub Clear_Sub() Implements IMain.Clear_Sub
        lblMisu.Text = ""
    End Sub

    Public Sub Clear_Data() Implements IMain.Clear_Data
        WJ = New clsCalculateStructure.wjtRecord
        JR = New clsCalculateStructure.jrRecord
        lblPatient.Text = ""
    End Sub

    ''' <summary>
    ''' The screen lists its date's inpatients once it is first shown.
    ''' </summary>
    Private Sub frmHJinchal_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        frmJd_ib.mSearch()
    End Sub

    Private Sub btnWj_Click(sender As Object, e As EventArgs) Handles btnWj.Click
        If WJ.Chart Is Nothing Then Exit Sub
        Dim f As New wjForm
        f.wjR = SetWjR(WJ, JR, dtpYmd.Value)
        f.CurrentUser = mUsrR
        f.LogAuto = LogAuto
        f.Show(Me)
    End Sub

    Private Sub btnHospice_Click(sender As Object, e As EventArgs) Handles btnHospice.Click
        HomeHospiceOpen(False)
    End Sub

    Private Sub btnNurse_Click(sender As Object, e As EventArgs) Handles btnNurse.Click
        HomeHospiceOpen(True)
    End Sub

    ''' <summary>
    ''' Opens the add-on dialog for the loaded visit and, when it was confirmed, stores what it
    ''' returns in the visit's etc7, etc8 and etc9.
    ''' </summary>
    Private Sub HomeHospiceOpen(ByVal notWDRG As Boolean)
        If JR.Chart Is Nothing Then Exit Sub
        Dim f As New HomeHospiceForm
        f.notWDRG = notWDRG
        f.ServiceDate = JR.Ymd
        f.Chart = JR.Chart
        f.BenefitType = JR.Yuhyung
        f.Chymd = JR.Chymd
        f.SisulKiho = DpQueryFirst(Of String)(myCon, "SELECT bh_okymd FROM bh WHERE bh_chart = @Chart AND bh_yuhyung = @Yuhyung AND bh_chymd = @Chymd",
                                              New With {JR.Chart, JR.Yuhyung, JR.Chymd}, WSREC.DBDir) & ""
        f.firstSetting(JR.Etc7, JR.Etc8, JR.Etc9)
        f.ShowDialog(Me)
        If f.AddCodes = "" Then Exit Sub
        JR.Etc7 = f.AddCodes
        JR.Etc8 = f.VisitTimes
        JR.Etc9 = f.KindCodes
        myCon.Execute("UPDATE " & JrDir & JR.Saup & "." & JrTable & Mid(JR.Ymd, 1, 6) & " SET jr_etc7 = @Etc7, jr_etc8 = @Etc8, jr_etc9 = @Etc9
                       WHERE jr_chart = @Chart AND jr_ymd = @Ymd AND jr_weibgu = @Weibgu", New With {JR.Etc7, JR.Etc8, JR.Etc9, JR.Chart, JR.Ymd, JR.Weibgu})
    End Sub
End Class
