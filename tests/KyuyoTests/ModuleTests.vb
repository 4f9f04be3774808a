Imports System.Globalization
Imports System.IO
Imports System.Threading
Imports Fbw_Kyuyo

' cdz_Common / cdz_post / CDZ_BANK の規則（ジョブが頼るもの）
Public Class ModuleTests

    <Fact>
    Public Sub MaxLenChkCountsFullWidthAsTwoBytes()
        Thread.CurrentThread.CurrentCulture = New CultureInfo("ja-JP")
        Dim tb As New TextBox With {.Text = "あいう"}     '6 バイト、上限 7
        Dim key As Integer = Asc("え")
        cdz_Common.pfss_MaxLenChk(key, tb, 7)
        Assert.Equal(0, key)
        key = Asc("a")
        cdz_Common.pfss_MaxLenChk(key, tb, 7)
        Assert.Equal(Asc("a"), key)
    End Sub

End Class
