Imports Dapper
Imports pelnodexCalculateStructure
Imports cspModCommon.modCommon

''' <summary>
''' The inpatient part of frmHJinchal: the screen date's inpatient visits of its business.
''' </summary>
Public Class frmJd_ib
    Public Main As frmHJinchal

    ''' <summary>
    ''' Lists the visits of the screen's date with Weibgu "1".
    ''' </summary>
    Public Sub mSearch()
        lvIB.Items.Clear()
        Dim db As String = Main.JrDir & Main.cmbSaup.SelectedValue
        Dim table As String = Main.JrTable & Mid(Main.mYmd, 1, 6)
        TableCreate(myCon, "", db, table)
        Dim visits = myCon.Query(Of clsCalculateStructure.jrRecord)(
            "SELECT " & frmHJinchal.JrColumns & " FROM " & db & "." & table & " WHERE jr_ymd = @mYmd AND jr_weibgu = '1' ORDER BY jr_chart",
            New With {.saup = Main.cmbSaup.SelectedValue & "", Main.mYmd})
        For Each r In visits
            Dim item = lvIB.Items.Add(r.Chart)
            item.SubItems.Add(r.Suname)
            item.SubItems.Add(r.Yuhyung)
            item.SubItems.Add(r.Jinchal)
            item.Tag = r
        Next
    End Sub

    Private Sub lvIB_ItemActivate(sender As Object, e As EventArgs) Handles lvIB.ItemActivate
        Dim r As clsCalculateStructure.jrRecord = lvIB.SelectedItems(0).Tag
        Main.Entry(r.Saup, r.Weibgu, r.Chart, r.Yuhyung, r.Ymd)
    End Sub
End Class
