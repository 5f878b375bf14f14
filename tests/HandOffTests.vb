''' <summary>
''' The exam room's hand-off to the newer chart module, loaded by name from the output folder.
''' </summary>
Public Class HandOffTests
    Inherits DbTest

    Public Sub New()
        Exec("INSERT INTO doctor VALUES ('81', '김한의', '01', '80', '20200101', '');
              INSERT INTO pgauth VALUES ('doc1', '한방진료실');")
    End Sub

    Private Shared Sub ExamRoomWith(ByVal setup As String, ByVal newHJinchal As Boolean, ByVal handsOff As Boolean)
        Exec("DELETE FROM clientsetup; INSERT INTO clientsetup VALUES ('TESTPC', '0002', '32', @setup)", New With {setup})
        WSREC.NewHJinchal = newHJinchal
        Ui.Run(Sub()
                   Call New clsHhanJinChal().hJinChal(myCon, WSREC, WKSREC, "", Doctor())
                   Assert.Equal(handsOff, Opened("frmEMRJinchal") IsNot Nothing)
                   Assert.Equal(handsOff, Opened("frmHJinchal") Is Nothing)
               End Sub)
    End Sub

    <Fact>
    Public Sub ExamRoom_HandsOffWhenTheClientSetupSaysSo()
        ExamRoomWith("x,2", False, True)
        ExamRoomWith("x,0", True, True)
        ExamRoomWith("x,0", False, False)
        ExamRoomWith("x,1", True, False)
        ' Any other part count leaves the choice to NewHJinchal.
        ExamRoomWith("2", True, True)
    End Sub
End Class
