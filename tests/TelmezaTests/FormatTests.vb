' VB6のFormatの意味（日付書式・"#,##0"・"@@"）がプログラムの処理を通してVB6と同じに出ることの確認。
Imports System.IO
Imports System.Text.RegularExpressions
Imports Fbw_Telmeza

Public Class FormatTests
    ''' <summary>
    ''' Both inputs pass through pffs_GetHenkan. Month and day come back zero-padded between #
    ''' signs, so 8 and 5 become 08/05.
    ''' </summary>
    <Fact>
    Public Sub DateTextBecomesMonthFirstJetLiteral()
        ' "mm/dd/yyyy" の mm は月（分ではない）。文字列の日付は日付として編集される
        Assert.Equal("#08/15/2009#", cdz_GSM.pffs_GetHenkan("2009/8/15"))
        ' FM_SIM10 が渡す「送信年 & "年" & 送信日」の形
        Assert.Equal("#08/05/2009#", cdz_GSM.pffs_GetHenkan("2009年8月5日"))
    End Sub

    <Fact>
    Public Sub PrintedTotalsReportHoldsEachBatchWithGroupedAmountsAndPaddedDate()
        ' These columns are the fields AR_SI003 reads. Every value is a string, so the report's
        ' formatting alone must add the grouping.
        Dim tbl As New DataTable
        For Each c As String In {"住所", "委託者名カナ", "委託者コード", "納期限2", "納付月2", "給与合計件数", "給与合計金額",
                                 "退職合計件数", "退職合計金額", "合計件数", "合計金額"}
            tbl.Columns.Add(c)
        Next
        ' 1234567 must print as 1,234,567円. The second row's 45500 must print as 45,500円.
        tbl.Rows.Add("東京都", "ｶﾌﾞｼｷｶﾞｲｼｬA", "1111111111", "令和 7年 7月31日", "令和 7年 6月分", "12", "1234567", "0", "0", "12", "1234567")
        tbl.Rows.Add("大阪府", "ｶﾌﾞｼｷｶﾞｲｼｬB", "2222222222", "令和 7年 7月31日", "令和 7年 6月分", "3", "45000", "1", "500", "4", "45500")
        Dim rs As New FTRLibrary.PCBank.FBWCommon.DB.Recordset
        rs.DataSource = tbl
        Dim folder As String = Path.Combine(Path.GetTempPath(), "fbwprint_" & Guid.NewGuid().ToString("N"))
        ' Output is sent to a new empty folder and preview is turned off. The test then expects
        ' exactly one printed file there, read with Single.
        GrapeCity.ActiveReports.Document.SectionDocument.PrintFolder = folder
        cdz_Common.vgs_PreviewReport = False

        cdz_AcRp.pfss_PrintReport(New AR_SI003, rs, "", 0)

        Dim printed As String = File.ReadAllText(Directory.GetFiles(folder).Single())
        Assert.Contains("1111111111", printed)
        Assert.Contains("1,234,567円", printed)
        Assert.Contains("2222222222", printed)
        Assert.Contains("45,500円", printed)
        ' 作成日時：月・日・時は "@@" で空白埋めの2桁、分は "00"
        Assert.Matches(New Regex("作成日時 \d{4}/( \d|1[0-2])/( \d|[12]\d|3[01]) ( \d|1\d|2[0-3]):[0-5]\d"), printed)
        ' Both rows fit on one page, so the page counter reads 1/1.
        Assert.Contains("1/1 頁", printed)
    End Sub
End Class
