' 銀行センターとの通信のジョブ: 送信 FM_KYM05、照会 FM_KYM06→FM_KYM07/FM_KYM13、合計報告 FM_IKM08→結果画面
Imports System.IO
Imports FTRLibrary.PCBank.FBWCommon
Imports Fbw_Kyuyo
Imports Fbw_Kyuyo.My.MyProject

Public Class SendTests

    Private ReadOnly DbFile As String = NewFilesDb()

    ' 給与ファイル 1 を送信可（処理状態 2）にして送信画面を開き、その行を選んで暗証を入れる
    Private Function SendScreen(ByVal tusin As String) As FM_KYM05
        ' File 1 becomes 2 and file 2 becomes 1, so file 1 alone is in state 2 and sits at row 0.
        RunSql(DbFile, "UPDATE 振込HTTBL SET 処理状態 = 2 WHERE ファイル識別番号 = 1", "UPDATE 振込HTTBL SET 処理状態 = 1 WHERE ファイル識別番号 = 2")
        Dim f As FM_KYM05 = Forms.FM_KYM05
        f.Show()
        f.odbg_Ichiran_KYM4.Rows(0).Selected = True
        f.otxt_TsuushinPass.Text = tusin
        f.otxt_SoushinPass.Text = "222222"
        Return f
    End Function

    <Fact>
    Public Sub SendWritesZenginFileToCentreAndMarksFileSent()
        RunSql(DbFile, "UPDATE オプション機能設定情報TBL SET 送信記録票自動出力設定有無 = '1', データ伝送用の合計票自動出力有無 = 1")
        ' Called after the update so it runs with both automatic prints switched on.
        cdz_aout.pfss_Set_Print()
        Dim f As FM_KYM05 = SendScreen("111111")
        Dim listed As Integer = -1
        WhenShown("FM_KYS05", Sub(d)
                                  listed = DirectCast(d, FM_KYS05).odbg_ichiran_KYS42.RowCount
                                  ' The dialog lists the files about to be sent (1 here) and is
                                  ' answered with its first button.
                                  Click(d, "CSCmdBtn1_0_Click")
                              End Sub)
        Click(f, "ocsc_ToolButton_2_Click")
        ' The centre folder is the DB folder. The sent file is found under "001" at any depth,
        ' where CentreHasSalaryFile also writes.
        Dim sent As String() = Directory.GetFiles(Path.Combine(Path.GetDirectoryName(DbFile), "001"), "22_*.dat", SearchOption.AllDirectories)
        Dim recs As String() = File.ReadAllLines(sent.Single())
        ' The header starts with record kind 1, 種別コード 11, then 0, then 依頼人コード 0000012345 and the
        ' client name, from file 1's header row.
        Assert.Equal("11100000012345ABC SHOJI", recs(0).Substring(0, 23).TrimEnd())
        ' Records are header, 2 details and trailer, so index 3 is the trailer: 8, count 000002
        ' and amount 000000400000.
        Assert.Equal("8000002000000400000", recs(3).Substring(0, 19))
        Assert.Equal(1, listed)
        Dim paper As String = Printed()       '自動印刷: 送信記録票と合計票
        Assert.Contains("給与（賞与）振込送信データ　送信記録票", paper)
        Assert.Contains("（データ伝送用の合計票）", paper)
        ' The file moves from 2 to 4 after sending.
        Assert.Equal(4L, Scalar(DbFile, "SELECT 処理状態 FROM 振込HTTBL WHERE ファイル識別番号 = 1"))

        ' 送ったものを照会すると同じ振込先と合計がＷテーブルに戻る
        InquireAllDetails()
        Assert.Equal("2|400000", Scalar(DbFile, "SELECT データ合計件数||'|'||合計金額 FROM W振込HTTBL"))
        Assert.Equal("SUZUKI HANAKO:150000,YAMADA TARO:250000", Scalar(DbFile, "SELECT group_concat(n, ',') FROM (SELECT trim(預金者名カナ)||':'||振込金額 AS n FROM W給賞DTBL ORDER BY 1)"))
    End Sub

    <Fact>
    Public Sub SendWithWrongPasswordIsRefusedAndLeavesFileToSend()
        Dim f As FM_KYM05 = SendScreen("999999")
        Dim detail As String = Nothing
        WhenShown("FM_KYS04", Sub(d)
                                  Dim k As FM_KYS04 = DirectCast(d, FM_KYS04)
                                  detail = k.olbl_CompanyCD.Text & "|" & k.olbl_Kensu.Text & "|" & k.olbl_FurikomiGaku.Text
                                  Click(k, "ocsc_ToolButton_0_Click")
                              End Sub)
        Click(f, "ocsc_ToolButton_3_Click")     '詳細
        Assert.Equal("0000012345|2|400,000", detail)
        Click(f, "ocsc_ToolButton_2_Click")
        ' With the wrong 通信 password no FRECEIVE file is written, and file 1 stays at 2.
        Assert.False(File.Exists(cdz_Common.vgs_Path & "FRECEIVE"))
        Assert.Equal(2L, Scalar(DbFile, "SELECT 処理状態 FROM 振込HTTBL WHERE ファイル識別番号 = 1"))
    End Sub

    <Fact>
    Public Sub SendOfFilesForDifferentCentresIsRefused()
        ' Adds a second centre 0002 and makes file 2 a 給与 file for it.
        RunSql(DbFile, "INSERT INTO 通信情報TBL (センター識別,銀行センター確認コード,相手センター名) VALUES (2,'0002','第二センター')",
               "UPDATE 振込HTTBL SET 処理状態 = 2, 種別コード = 11, 銀行センター確認コード = '0002' WHERE ファイル識別番号 = 2")
        Dim f As FM_KYM05 = SendScreen("111111")
        ' SendScreen puts file 2 back to 1, so it is set to 2 again here. GridRequery reloads the
        ' list, and the passwords are typed again before both rows are selected.
        RunSql(DbFile, "UPDATE 振込HTTBL SET 処理状態 = 2 WHERE ファイル識別番号 = 2")
        f.GridRequery()
        f.otxt_TsuushinPass.Text = "111111"
        f.otxt_SoushinPass.Text = "222222"
        f.odbg_Ichiran_KYM4.SelectAll()
        Click(f, "ocsc_ToolButton_2_Click")
        ' Files for two centres are refused with 7107, and both stay at 2.
        Assert.Equal(7107, MessageService.LastMessageId)
        Assert.Equal(2L, Scalar(DbFile, "SELECT count(*) FROM 振込HTTBL WHERE 処理状態 = 2"))
    End Sub

    ' 照会画面で全明細を照会する
    Private Sub InquireAllDetails()
        Dim f As FM_KYM06 = Forms.FM_KYM06
        f.Show()
        f.ocbo_Center.SelectedIndex = 0
        f.ocbo_TouCenter.SelectedIndex = 0
        f.ocbo_How.SelectedIndex = 1
        f.otxt_TsuushinPass.Text = "111111"
        f.otxt_SoushinPass.Text = "222222"
        Click(f, "ocsc_ToolButton_0_Click")
    End Sub

    ' 今日センターが受け付けた給与ファイル（ヘッダー・データ 1 件・トレーラー）
    Private Sub CentreHasSalaryFile()
        ' Today's folder under "001", named in the "22_*.dat" pattern the send test searches for.
        Dim day As String = Path.Combine(Path.GetDirectoryName(DbFile), "001", Now.ToString("yyyyMMdd"))
        Directory.CreateDirectory(day)
        ' Fields are padded with PadRight and Space to fixed positions. The trailer's count 000001
        ' and amount 000000250000 match the single 250000 data record.
        File.WriteAllLines(Path.Combine(day, "22_000000000.dat"), {
            "1110" & "0000012345" & "ABC SHOJI".PadRight(40) & "0425" & "0009" & "FBW BANK".PadRight(15) & "123" & "HONTEN".PadRight(15) & "1" & "1234567" & Space(17),
            "2" & "0005" & "OTHER BANK".PadRight(15) & "001" & "EKIMAE".PadRight(15) & "0000" & "1" & "0000001" & "YAMADA TARO".PadRight(30) & "0000250000" & "0" & "0000001001" & "0000000010" & Space(9),
            "8" & "000001" & "000000250000" & Space(101)})
    End Sub

    <Fact>
    Public Sub InquiryLoadsEachRecordKindAndPrintsBothLists()
        CentreHasSalaryFile()
        InquireAllDetails()
        Assert.Equal("0000012345|ABC SHOJI|0009|1234567|1|250000", Scalar(DbFile, "SELECT 依頼人コード||'|'||trim(依頼人名カナ)||'|'||仕向銀行コード||'|'||口座番号||'|'||データ合計件数||'|'||合計金額 FROM W振込HTTBL"))
        Assert.Equal("0005|001|1|0000001|YAMADA TARO|250000|0000001001", Scalar(DbFile, "SELECT 被仕向銀行コード||'|'||被仕向支店コード||'|'||預金種目||'|'||口座番号||'|'||trim(預金者名カナ)||'|'||振込金額||'|'||社員コード FROM W給賞DTBL"))
        ' Inquiry loads the W tables and shows FM_KYM07.
        Assert.True(Forms.FM_KYM07.Visible)

        ' The print dialog is answered with its button 0 for every print in this test.
        WhenShown("FMZ_0004", Sub(d) Click(d, "ocsc_ToolButton_0_Click"))
        Click(Forms.FM_KYM07, "ocsc_ToolButton_2_Click")
        Assert.Contains("ABC SHOJI", Printed())
        ' From FM_KYM07, button 0 leads to FM_KYM13, whose button 1 prints the details. Printed()
        ' joins all printed files, so the second check sees the new one.
        Click(Forms.FM_KYM07, "ocsc_ToolButton_0_Click")
        Click(Forms.FM_KYM13, "ocsc_ToolButton_1_Click")
        Assert.Contains("YAMADA TARO", Printed())
    End Sub

    ' 日付なしは一覧集計の結果画面 FM_IKM09（= FM_SIM10）、振込指定日と送信日の両方なら明細の結果画面 FM_IKM10（= FM_SIM11）
    <Theory>
    <InlineData(False, "FM_SIM10")>
    <InlineData(True, "FM_SIM11")>
    Public Sub TotalReportFillsTableAndOpensResultScreen(ByVal dates As Boolean, ByVal result As String)
        CentreHasSalaryFile()
        Dim f As FM_IKM08 = TotalReportScreen()
        If dates Then
            f.otxt_SiteiTuki.Text = "4" : f.otxt_SiteiBi.Text = "25"
            ' The send date is today, matching the folder CentreHasSalaryFile wrote.
            f.otxt_SosinTuki.Text = CStr(Today.Month) : f.otxt_SosinBi.Text = CStr(Today.Day)
        End If
        f.otxt_Ansyo.Text = "111111"
        Click(f, "ocsc_Access_0_Click")
        ' 合計報告TBL gets 1 item and 250000 from the centre's file, with 報告状況 0.
        Assert.Equal("0000012345|ABC SHOJI|1|250000|0", Scalar(DbFile, "SELECT 委託者コード||'|'||依頼人名||'|'||合計報告件数||'|'||合計報告金額||'|'||報告状況 FROM 合計報告TBL"))
        ' OpenForms is indexed by the form's Name, so the expected result screen is found by name.
        Assert.True(System.Windows.Forms.Application.OpenForms(result).Visible)
        Assert.Equal("ABC SHOJI", Scalar(DbFile, "SELECT 振込依頼人名 FROM W合計報告表示TBL"))
    End Sub

End Class
