Imports cspModCommon.modCommon

' Stand-in for the search module cspSeek.dll, which is not here: a small working facility search
' over table bo in WSREC.DBDir.
Public Class clsSeek
    ''' <summary>
    ''' Lets the user pick a facility; kiho and name come back empty when the search is cancelled.
    ''' </summary>
    Public Sub BoSeek(ByVal owner As Object, ByVal gubun As Object, ByRef kiho As String, ByRef name As String, ByVal etc As Object)
        kiho = ""
        name = ""
        Using f As New frmBoSeek
            If f.ShowDialog() = DialogResult.OK AndAlso f.lvBo.SelectedItems.Count > 0 Then
                kiho = f.lvBo.SelectedItems(0).Text
                name = f.lvBo.SelectedItems(0).SubItems(1).Text
            End If
        End Using
    End Sub
End Class

''' <summary>
''' The facilities whose code or name contains the typed text.
''' </summary>
Friend Class frmBoSeek
    Inherits Form
    Friend ReadOnly txtFind As New TextBox With {.Name = "txtFind", .Dock = DockStyle.Top}
    Friend ReadOnly lvBo As New ListView With {.Name = "lvBo", .Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True, .MultiSelect = False, .HideSelection = False}
    Private ReadOnly rows As DataTable

    Public Sub New()
        Name = "frmBoSeek"
        Text = "시설기호 검색"
        ClientSize = New Size(420, 320)
        StartPosition = FormStartPosition.CenterParent
        Dim btnOk As New Button With {.Name = "btnOk", .Text = "확인", .DialogResult = DialogResult.OK}
        Dim btnCancel As New Button With {.Name = "btnCancel", .Text = "취소", .DialogResult = DialogResult.Cancel}
        Dim bottom As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 34, .FlowDirection = FlowDirection.RightToLeft}
        bottom.Controls.AddRange({btnCancel, btnOk})
        lvBo.Columns.Add("시설기호", 110)
        lvBo.Columns.Add("시설명", 280)
        Controls.AddRange({lvBo, txtFind, bottom})
        AcceptButton = btnOk
        CancelButton = btnCancel
        rows = My_SELECT(myCon, "SELECT bo_kiho, bo_myung FROM bo ORDER BY bo_kiho", WSREC.DBDir)
        AddHandler txtFind.TextChanged, Sub() ShowRows()
        AddHandler lvBo.ItemActivate, Sub() DialogResult = DialogResult.OK
        ShowRows()
    End Sub

    Private Sub ShowRows()
        lvBo.Items.Clear()
        For Each r As DataRow In rows.Rows
            If InStr(r("bo_kiho") & " " & r("bo_myung"), txtFind.Text) > 0 Then lvBo.Items.Add(New ListViewItem({r("bo_kiho") & "", r("bo_myung") & ""}))
        Next
    End Sub
End Class
