''' <summary>
''' The module's lookups and checks (modHanJinChal) against MariaDB.
''' </summary>
Public Class ModuleTests
    Inherits DbTest

    <Fact>
    Public Sub ChartUsing_TakesTheMarkAndReportsAnotherComputersMark()
        Assert.Equal("", ChartUsing("01", "2", "100", "홍길동", "11", "81", "20261215", "김한의"))
        Assert.Equal("TESTPC", Scalar(Of String)("SELECT ing_comname FROM ingchart WHERE ing_chart = '100'"))
        ' The same computer taking it again is not blocked.
        Assert.Equal("", ChartUsing("01", "2", "100", "홍길동", "11", "81", "20261215", "김한의"))
        COMNAME = "OTHERPC"
        Assert.Equal("홍길동님의 2026년 12월 15일자료를 'TESTPC'님께서 사용중입니다.!!",
                     ChartUsing("01", "2", "100", "홍길동", "11", "81", "20261215", "이간호"))
        Assert.Equal(1, Scalar(Of Integer)("SELECT COUNT(*) FROM ingchart"))
    End Sub
End Class
