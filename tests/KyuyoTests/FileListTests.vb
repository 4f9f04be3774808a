' 出金口座情報（一覧）FM_KYM01 からのジョブ: 一覧、ヘッダ新規・修正、コピー、削除、結合、印刷
Imports Mono.Data.Sqlite
Imports FTRLibrary.PCBank.FBWCommon
Imports Fbw_Kyuyo
Imports Fbw_Kyuyo.My.MyProject

Public Class FileListTests

    Public Sub New()
        DbFile = NewFilesDb()
    End Sub

    Private DbFile As String

    <Fact>
    Public Sub J1_ListShowsEveryFileNewestFirst()
        Forms.FM_KYM01.Show()
        Dim rows = Forms.FM_KYM01.odbg_ichiran_KYM1.Rows.Cast(Of DataGridViewRow).
            Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells("ファイル内容").Value)).ToArray()
        Assert.Equal({"四月分", "夏季"}, rows)
    End Sub

    <Fact>
    Public Sub Start_ListsBothFilesAndJ18_RepairsSentToReused()
        RunSql(DbFile, "UPDATE 振込HTTBL SET 処理状態 = 9 WHERE ファイル識別番号 = 2")
        Dim data As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Data")
        IO.Directory.CreateDirectory(data)
        IO.File.Copy(DbFile, IO.Path.Combine(data, "FBW.mdb"), True)
        Dim listed As Integer = -1
        WhenShown("FM_KYM01", Sub(f)
                                  listed = DirectCast(f, FM_KYM01).rec_ichiran.RecordCount
                                  System.Windows.Forms.Application.ExitThread()
                              End Sub)
        Main.Main()
        Assert.Equal(2, listed)
        Assert.Equal(4L, Scalar(IO.Path.Combine(data, "FBW.mdb"), "SELECT 処理状態 FROM 振込HTTBL WHERE ファイル識別番号 = 2"))
    End Sub

    ' 新規作成: 出金口座情報（詳細）FM_KYS01 で口座一覧 FMZ_0003 の先頭口座を選び（account が True のとき）、
    ' 内容・振込日を入れて実行し、最後に画面を閉じる
    Private Sub NewHeader(ByVal account As Boolean, ByVal day As String)
        Forms.FM_KYM01.Show()
        WhenShown("FM_KYS01", Sub(d)
                                  Dim h As FM_KYS01 = DirectCast(d, FM_KYS01)
                                  If account Then
                                      WhenShown("FMZ_0003", Sub(k) Click(k, "ocsc_ToolButton_0_Click"))
                                      Click(h, "ocmd_Kouza_Click")
                                      h.Enabled = True    'Mono: Hide で閉じたダイアログは呼び出し元を無効のまま残す（blockers.md 2）
                                  End If
                                  h.otxt_FileJoho.Text = "五月分"
                                  h.otxt_Month.Text = "5"
                                  h.otxt_Day.Text = day
                                  Click(h, "ocsc_ToolButton_0_Click")
                                  If h.Visible Then Click(h, "ocsc_ToolButton_4_Click")
                              End Sub)
        Click(Forms.FM_KYM01, "ocsc_ToolButton_0_Click")
    End Sub

    <Fact>
    Public Sub J2_NewHeaderTakesAccountCompanyAndDate()
        NewHeader(True, "24")
        Assert.Equal("11|給与振込|0009|123|1|1234567|0000012345|001|1|05-24", Scalar(DbFile,
            "SELECT 種別コード||'|'||種別名||'|'||仕向銀行コード||'|'||仕向支店コード||'|'||預金種目||'|'||口座番号||'|'||依頼人コード||'|'||当方センター確認コード||'|'||処理状態||'|'||strftime('%m-%d',取組日) FROM 振込HTTBL WHERE ファイル内容 = '五月分'"))
    End Sub

    <Theory>
    <InlineData(False, "24", 7081)>
    <InlineData(True, "", 7078)>
    Public Sub HeaderWithoutAccountOrDateIsRefused(ByVal account As Boolean, ByVal day As String, ByVal message As Integer)
        NewHeader(account, day)
        Assert.Equal(message, MessageService.LastMessageId)
        Assert.Equal(2L, Scalar(DbFile, "SELECT count(*) FROM 振込HTTBL"))
    End Sub

End Class
