' Shows one patient's identity, contact, workplace, accident and guardian details, taken from the
' WJR_Record the caller places in wjR before the form loads. On load it clears the text controls,
' then builds a login access log record from CurrentUser, LogAuto and the record, then fills the
' controls. Guardian lines come from a lookup by chart number, and the long-term fee name comes
' from a database query by code.
Imports ComPublic.clsPublic
Imports cspModCommon.modCommon
Imports DevExpress.XtraEditors
Public Class wjForm
    Public LoginLog As cspModCommon.loginAcclogModel
    Public CurrentUser As cspVarSetup.clsVarSetup.userRecord
    Public LogAuto As Integer
    Public wjR As WJR_Record
    Public Structure WJR_Record
        Public Chart As String
        Public Jumin As String
        Public Suname As String
        Public Tel As String
        Public hpTel As String
        Public PiboName As String
        Public SaupKiho As String
        Public SaupName As String
        Public SagoYmd As String
        Public CalYmd As DateTime
        Public Jongbl As String
        Public Juso As String
        Public JungNo As String
        Public XRay As String
        Public Jsuga As String
        Public JName As String
        Public BoList As List(Of String)
        Public Yuhyung As String
        Public GradeCode As String
        Public JsugaApplied As String
        Public JsugaCode As String
        '성별, 생년월일
        Public Gender As String
        Public Birthday As String
    End Structure
    Private Sub wjForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Clearing first matters because the guardian list is appended with +=, so it must start
        ' empty.
        Call ClearSet()
        Dim tLog As New cspModCommon.loginAcclogData
        tLog.lalRecordSetting(CurrentUser.ID, CurrentUser.Name, LogAuto, "한방진료실환자인적확인", "01", "열람", wjR.Chart, wjR.Suname, wjR.Gender, wjR.Birthday)
        Call SetDataByWj(wjR)
    End Sub
    Private Sub SetDataByWj(ByVal wjr As WJR_Record)
        ' Inserts a hyphen after the first six characters, e.g. "8001011234567" becomes
        ' "800101-1234567".
        txtJumin.Text = Strings.Left(wjr.Jumin, 6) & "-" & Mid(wjr.Jumin, 7)
        txtSuname.Text = wjr.Suname
        txtTel.Text = wjr.Tel
        txtHpTel.Text = wjr.hpTel
        txtPiboName.Text = wjr.PiboName
        txtSaupkiho.Text = wjr.SaupKiho
        txtSaupName.Text = wjr.SaupName
        ' Val turns the digit string into a number that the format splits with hyphens, e.g.
        ' "20240105" gives "2024-01-05"; an empty value gives "0000-00-00", which fails IsDate.
        Dim mSagoYmd As String = Format(Val(wjr.SagoYmd), "0000-00-00")
        If (wjr.Yuhyung = "07" Or wjr.Yuhyung = "08") AndAlso IsDate(mSagoYmd) Then
            ' Day count is inclusive: accident 2024-01-05 with CalYmd 2024-01-07 gives Days 2,
            ' shown as "(3)".
            Dim uTs As TimeSpan = wjr.CalYmd - CType(mSagoYmd, DateTime)
            txtSagoYmd.Text = Format(Val(wjr.SagoYmd), "0000-00-00") & "(" & uTs.Days + 1 & ")"
        Else
            txtSagoYmd.Text = Format(Val(wjr.SagoYmd), "0000-00-00")
        End If
        txtJongbl.Text = wjr.Jongbl
        txtAddress.Text = wjr.Juso
        txtJungNum.Text = wjr.JungNo
        txtXray.Text = wjr.XRay

        '장기수가자료일 경우 장기수가 및 장기요양명칭을 별도기재
        If Trim(wjr.GradeCode) = "1" And UCase(wjr.JsugaApplied) = "Y" Then
            txtJsuga.Text = wjr.JsugaCode
            txtJName.Text = yjKormyungSeek(wjr.JsugaCode)
        End If

        '보호자 목록
        Dim Bl As List(Of cspModCommon.clsCommon.BohojaListStructure) = cspModCommon.clsCommon.GetBohojaList(wjr.Chart)
        If Bl IsNot Nothing AndAlso Bl.Count > 0 Then
            For Each rec In Bl
                ' Relation is shown in parentheses only when it is not empty.
                Dim bigo As String = If(rec.Kwange = "", "", String.Format("({0})", rec.Kwange))
                Meboholist.Text += String.Format(" > {0}{1} / {2}", rec.Name, bigo, rec.Tel) & vbCrLf
            Next
        End If
    End Sub
    ''' <summary>
    ''' Queries table hyj when Hanbang is True, else yj, with the code escaped and Nothing treated
    ''' as "". Returns the trimmed jk_kormyung of the first row, or "" when nothing matches.
    ''' </summary>
    Public Shared Function yjKormyungSeek(ysCode As String, Optional Hanbang As Boolean = False) As String
        Dim rtn As String = "" '보약코드, 보약코드 명칭
        Dim tbnm As String = If(Hanbang, "hyj", "yj")
        Dim qry As String = String.Format("
        SELECT jk_kormyung FROM {0}
        WHERE ys_code = '{1}' ", tbnm, MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(ysCode, "")))
        Dim dt As DataTable = cspModCommon.modCommon.My_SELECT(cspModCommon.modCommon.myCon, qry, cspModCommon.modCommon.WSREC.DBDir)
        If dt.Rows.Count = 0 Then
            dt.Dispose()
            Return rtn
        Else
            rtn = Trim(dt.Rows(0)("jk_kormyung") & "")
            dt.Dispose()
            Return rtn
        End If
    End Function
    Private Sub ClearSet()
        txtJumin.Text = ""
        txtSuname.Text = ""
        txtTel.Text = ""
        txtHpTel.Text = ""
        txtPiboName.Text = ""
        txtSaupkiho.Text = ""
        txtSaupName.Text = ""
        txtSagoYmd.Text = ""
        txtJongbl.Text = ""
        txtAddress.Text = ""
        txtJungNum.Text = ""
        txtXray.Text = ""
        txtJsuga.Text = ""
        txtJName.Text = ""
        Meboholist.Text = ""
    End Sub
End Class
