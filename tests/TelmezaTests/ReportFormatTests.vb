Imports Fbw_Telmeza

Public Class ReportFormatTests
    <Fact>
    Public Sub AmountOnReportIsGroupedAndStarredWhenTooLong()
        Assert.Equal("1,234,567円", cdz_AcRp.pfss_Set_金額編集2(1234567D, 12, 0))
        ' With the same amount and a smaller second argument, the whole field is expected to
        ' become asterisks.
        Assert.Equal("********", cdz_AcRp.pfss_Set_金額編集2(1234567D, 8, 1))
        ' A zero count is expected to give empty text.
        Assert.Equal("", cdz_AcRp.pfss_Set_件数編集2(0, 8, 2))
    End Sub
End Class
