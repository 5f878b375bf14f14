' Stand-in for the newer chart module cspEMRJinchal.dll, a whole program of its own that is not
' here. It opens a plain window that names the user, so that the hand-off can be seen.
Public Class ClsHanJinChal
    Public Sub JinchalLoad(ByVal user As cspVarSetup.clsVarSetup.userRecord, ByVal clsGoodoc As Object)
        Dim f As New Form With {.Name = "frmEMRJinchal", .Text = "한방진료실 (신형 진찰기록)", .ClientSize = New Size(400, 120)}
        f.Controls.Add(New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter,
                                       .Text = "신형 진찰기록: " & user.Name & " (" & user.ID & ")"})
        f.Show()
    End Sub
End Class
