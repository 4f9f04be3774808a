Imports Fbw_Kyuyo

Public Class ReportFormatTests
    <Fact>
    Public Sub CountOnReportTakesItsUnit()
        Assert.Equal("1,200件", cdz_AcRp.pfss_Set_件数編集2(1200, 8, 0))
    End Sub
End Class
