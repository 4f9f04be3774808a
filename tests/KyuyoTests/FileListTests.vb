' 出金口座情報（一覧）FM_KYM01 からのジョブ: 一覧、ヘッダ新規・修正、コピー、削除、結合、印刷
Imports Mono.Data.Sqlite
Imports FTRLibrary.PCBank.FBWCommon
Imports Fbw_Kyuyo
Imports Fbw_Kyuyo.My.MyProject

Public Class FileListTests

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own database from
    ''' NewFilesDb in DbFile.
    ''' </summary>
    Public Sub New()
        DbFile = NewFilesDb()
    End Sub

    Private DbFile As String

    <Fact>
    Public Sub ListShowsEveryFileNewestFirst()
        Forms.FM_KYM01.Show()
        ' The grid's trailing new-row entry is left out, so exactly the two files must come back,
        ' in this order.
        Dim rows = Forms.FM_KYM01.odbg_ichiran_KYM1.Rows.Cast(Of DataGridViewRow).
            Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells("ファイル内容").Value)).ToArray()
        Assert.Equal({"四月分", "夏季"}, rows)
    End Sub

    <Fact>
    Public Sub Start_ListsBothFilesAndRepairsSentToReused()
        ' Setting file 2 to state 9 before start-up is what the last assertion expects to find
        ' changed to 4 in the copied FBW.mdb.
        RunSql(DbFile, "UPDATE 振込HTTBL SET 処理状態 = 9 WHERE ファイル識別番号 = 2")
        Dim data As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Data")
        IO.Directory.CreateDirectory(data)
        ' The test database is copied as FBW.mdb into a Data folder under the application base
        ' directory, and the final check reads that copy, not DbFile.
        IO.File.Copy(DbFile, IO.Path.Combine(data, "FBW.mdb"), True)
        Dim listed As Integer = -1
        WhenShown("FM_KYM01", Sub(f)
                                  listed = DirectCast(f, FM_KYM01).rec_ichiran.RecordCount
                                  ' ExitThread lets Main.Main return here instead of waiting for
                                  ' the list to be closed.
                                  System.Windows.Forms.Application.ExitThread()
                              End Sub)
        Main.Main()
        Assert.Equal(2, listed)
        ' Scalar yields a Long for SQLite integers, hence 4L.
        Assert.Equal(4L, Scalar(IO.Path.Combine(data, "FBW.mdb"), "SELECT 処理状態 FROM 振込HTTBL WHERE ファイル識別番号 = 2"))
    End Sub

    ' 新規作成: 出金口座情報（詳細）FM_KYS01 で口座一覧 FMZ_0003 の先頭口座を選び（account が True のとき）、
    ' 内容・振込日を入れて実行し、最後に画面を閉じる
    Private Sub NewHeader(ByVal account As Boolean, ByVal day As String)
        Forms.FM_KYM01.Show()
        WhenShown("FM_KYS01", Sub(d)
                                  Dim h As FM_KYS01 = DirectCast(d, FM_KYS01)
                                  If account Then
                                      ' The account list handler is registered before
                                      ' ocmd_Kouza_Click opens the list, so it runs when the list
                                      ' is shown.
                                      WhenShown("FMZ_0003", Sub(k) Click(k, "ocsc_ToolButton_0_Click"))
                                      Click(h, "ocmd_Kouza_Click")
                                  End If
                                  h.otxt_FileJoho.Text = "五月分"
                                  h.otxt_Month.Text = "5"
                                  h.otxt_Day.Text = day
                                  Click(h, "ocsc_ToolButton_0_Click")
                                  ' A refused header leaves the dialog visible, so button 4 closes
                                  ' it; an accepted one is already hidden and is left alone.
                                  If h.Visible Then Click(h, "ocsc_ToolButton_4_Click")
                              End Sub)
        Click(Forms.FM_KYM01, "ocsc_ToolButton_0_Click")
    End Sub

    <Fact>
    Public Sub NewHeaderTakesAccountCompanyAndDate()
        NewHeader(True, "24")
        ' The expected string joins the columns with '|'; strftime gives 05-24 from month 5 and
        ' the day 24 typed into the dialog.
        Assert.Equal("11|給与振込|0009|123|1|1234567|0000012345|001|1|05-24", Scalar(DbFile,
            "SELECT 種別コード||'|'||種別名||'|'||仕向銀行コード||'|'||仕向支店コード||'|'||預金種目||'|'||口座番号||'|'||依頼人コード||'|'||当方センター確認コード||'|'||処理状態||'|'||strftime('%m-%d',取組日) FROM 振込HTTBL WHERE ファイル内容 = '五月分'"))
    End Sub

    <Theory>
    <InlineData(False, "24", 7081)>
    <InlineData(True, "", 7078)>
    Public Sub HeaderWithoutAccountOrDateIsRefused(ByVal account As Boolean, ByVal day As String, ByVal message As Integer)
        NewHeader(account, day)
        ' Without an account the message is 7081, and with an empty day it is 7078. The count
        ' stays at the two files already present, so nothing was saved.
        Assert.Equal(message, MessageService.LastMessageId)
        Assert.Equal(2L, Scalar(DbFile, "SELECT count(*) FROM 振込HTTBL"))
    End Sub

    ' 口座一覧 FMZ_0003 を口座のないまま開いて閉じ、口座を登録してから開き直すと確定ボタンが出る
    <Fact>
    Public Sub AccountListOffersConfirmOnceAnAccountIsRegistered()
        RunSql(DbFile, "DELETE FROM 口座名義TBL")
        Dim confirm As Boolean = False
        Forms.FM_KYM01.Show()
        WhenShown("FM_KYS01", Sub(d)
                                  ' The first opening finds no account and is closed with button
                                  ' 1; the account is inserted only after that, between the two
                                  ' openings.
                                  WhenShown("FMZ_0003", Sub(k) Click(k, "ocsc_ToolButton_1_Click"))
                                  Click(d, "ocmd_Kouza_Click")
                                  RunSql(DbFile, "INSERT INTO 口座名義TBL VALUES (1,'0001','001','0009','FBW BANK','FBW銀行','123','HONTEN','本店',1,'0001234567','ABC SHOJI','ABC商事')")
                                  WhenShown("FMZ_0003", Sub(k)
                                                            confirm = DirectCast(k, FMZ_0003).ocsc_ToolButton_0.Visible
                                                            Click(k, "ocsc_ToolButton_0_Click")
                                                        End Sub)
                                  Click(d, "ocmd_Kouza_Click")
                                  Click(d, "ocsc_ToolButton_4_Click")
                              End Sub)
        Click(Forms.FM_KYM01, "ocsc_ToolButton_0_Click")
        Assert.True(confirm)
    End Sub

    ' 一覧 FM_KYM01 を開き、行（0 = 四月分, 1 = 夏季）を選ぶ。先頭の行がカレント行
    Private Function Pick(ByVal ParamArray rows() As Integer) As FM_KYM01
        Dim f As FM_KYM01 = Forms.FM_KYM01
        f.Show()
        ' The current cell is moved before rows are marked selected, because moving it can change
        ' the selection; rows(0) thus becomes the current row.
        f.odbg_ichiran_KYM1.CurrentCell = f.odbg_ichiran_KYM1.Rows(rows(0)).Cells("ファイル内容")
        For Each r As Integer In rows
            f.odbg_ichiran_KYM1.Rows(r).Selected = True
        Next
        Return f
    End Function

    <Fact>
    Public Sub EditReopensConfirmedFileAndSavesHeader()
        WhenShown("FM_KYS01", Sub(d)
                                  DirectCast(d, FM_KYS01).otxt_FileJoho.Text = "夏季賞与"
                                  Click(d, "ocsc_ToolButton_0_Click")
                              End Sub)
        Click(Pick(1), "ocsc_ToolButton_1_Click")
        ' File 2 is the 夏季 row. Only its content is edited, and after the save its state is
        ' expected to be 1, its kind 12 and its date 06-28.
        Assert.Equal("夏季賞与|1|12|06-28", Scalar(DbFile, "SELECT ファイル内容||'|'||処理状態||'|'||種別コード||'|'||strftime('%m-%d',取組日) FROM 振込HTTBL WHERE ファイル識別番号 = 2"))
    End Sub

    <Fact>
    Public Sub CopyMakesNewFileWithItsPayees()
        Click(Pick(0), "ocsc_ToolButton_2_Click")
        ' The copy is the only file numbered above 2, and it should carry 四月分's two payees
        ' totalling 400000.
        Assert.Equal("四月分|1|2|400000", Scalar(DbFile, "SELECT h.ファイル内容||'|'||h.処理状態||'|'||count(*)||'|'||sum(d.振込金額) FROM 振込HTTBL h JOIN 給賞DTBL d ON d.ファイル識別番号 = h.ファイル識別番号 WHERE h.ファイル識別番号 > 2"))
    End Sub

    <Fact>
    Public Sub DeleteRemovesSelectedFilesWithPayees()
        Click(Pick(0, 1), "ocsc_ToolButton_3_Click")
        ' 4074 is the last message shown, and both tables end up empty, payees included.
        Assert.Equal(4074, MessageService.LastMessageId)
        Assert.Equal(0L, Scalar(DbFile, "SELECT (SELECT count(*) FROM 振込HTTBL) + (SELECT count(*) FROM 給賞DTBL)"))
    End Sub

    <Fact>
    Public Sub MergeMakesNewHeaderWithPayeesOfBothFiles()
        ' File 2 is made kind 11 like 四月分 and given one payee of 50000. The merge then joins 四月分's
        ' two payees (400000) with it: 3 payees, 450000 in all.
        RunSql(DbFile, "UPDATE 振込HTTBL SET 種別コード = 11, 種別名 = '給与' WHERE ファイル識別番号 = 2",
               "INSERT INTO 給賞DTBL (ファイル識別番号,被仕向銀行コード,被仕向支店コード,預金種目,口座番号,預金者名カナ,振込金額,振込手数料) VALUES (2,'0009','123',1,'0000003','SATO JIRO',50000,100)")
        WhenShown("FM_KYS01", Sub(d)
                                  Dim h As FM_KYS01 = DirectCast(d, FM_KYS01)
                                  WhenShown("FMZ_0003", Sub(k) Click(k, "ocsc_ToolButton_0_Click"))
                                  Click(h, "ocmd_Kouza_Click")
                                  h.otxt_FileJoho.Text = "結合"
                                  h.otxt_Month.Text = "5"
                                  h.otxt_Day.Text = "24"
                                  Click(h, "ocsc_ToolButton_0_Click")
                              End Sub)
        Click(Pick(0, 1), "ocsc_ToolButton_7_Click")
        Assert.Equal("3|3|450000", Scalar(DbFile, "SELECT h.データ合計件数||'|'||count(*)||'|'||h.合計金額 FROM 振込HTTBL h JOIN 給賞DTBL d ON d.ファイル識別番号 = h.ファイル識別番号 WHERE h.ファイル内容 = '結合'"))
        ' Both source files still exist after the merge.
        Assert.Equal(2L, Scalar(DbFile, "SELECT count(*) FROM 振込HTTBL WHERE ファイル識別番号 <= 2"))
    End Sub

    <Fact>
    Public Sub PrintListsPayeesOfSelectedFile()
        ' FMZ_0004 is confirmed with button 0 as soon as it is shown, so printing runs without a
        ' prompt left open.
        WhenShown("FMZ_0004", Sub(d) Click(d, "ocsc_ToolButton_0_Click"))
        Click(Pick(0), "ocsc_ToolButton_4_Click")
        Dim text As String = Printed()
        Assert.Contains("YAMADA TARO", text)
        Assert.Contains("SUZUKI HANAKO", text)
    End Sub

    <Fact>
    Public Sub TransferPutsFileIntoFilePost()
        Dim box As String = TestDb.NewDb("box")
        cdz_Common.vgs_Box_LDBPath = box
        cdz_Common.vgs_Box_NDBPath = box.Substring(1)       'pfss_Syoki: ドライブ名を除いた残り（ドライブ "/" が前に付く）
        WhenShown("FM_KYS06", Sub(d)
                                  DirectCast(d, FM_KYS06).ocbo_memo_0.Text = "経理課"
                                  Click(d, "ocmd_ToolButton_0_Click")
                                  ' The dialog is closed here only if the transfer left it open,
                                  ' so a failed transfer does not hang the test.
                                  If d.Visible Then d.Close()
                              End Sub)
        Click(Pick(0), "ocsc_ToolButton_8_Click")
        Assert.Equal("四月分|経理課|2|400000", Scalar(box, "SELECT h.ファイル内容||'|'||h.[転送メモ・宛先]||'|'||count(*)||'|'||sum(d.振込金額) FROM BX給賞HTTBL h JOIN BX給賞DTBL d ON d.ファイル識別番号 = h.ファイル識別番号"))
        ' After the transfer the box holds the file with the memo and both payees, and the main
        ' header's 転送状態 becomes 1.
        Assert.Equal(1L, Scalar(DbFile, "SELECT 転送状態 FROM 振込HTTBL WHERE ファイル識別番号 = 1"))
    End Sub

    <Fact>
    Public Sub ImportTakesFileFromFilePost()
        Dim box As String = TestDb.NewDb("box")
        cdz_Common.vgs_Box_LDBPath = box
        ' The main database is attached as m so that file 1's header and payees can be copied into
        ' the box under number 7, with content 転送分.
        RunSql(box, "ATTACH '" & DbFile & "' AS m",
               "INSERT INTO BX給賞HTTBL (ファイル識別番号,種別名,ファイル内容,作成日,銀行センター確認コード,処理状態,種別コード,依頼人コード,依頼人名カナ,取組日,仕向銀行コード,仕向支店コード,預金種目,口座番号,データ送信件数,データ合計件数,合計金額,当方センター確認コード) " &
               "SELECT 7,種別名,'転送分',作成日,銀行センター確認コード,処理状態,種別コード,依頼人コード,依頼人名カナ,取組日,仕向銀行コード,仕向支店コード,預金種目,口座番号,データ送信件数,データ合計件数,合計金額,当方センター確認コード FROM m.振込HTTBL WHERE ファイル識別番号 = 1",
               "INSERT INTO BX給賞DTBL (ファイル識別番号,被仕向銀行コード,被仕向支店コード,預金種目,口座番号,預金者名カナ,振込金額,振込手数料) SELECT 7,被仕向銀行コード,被仕向支店コード,預金種目,口座番号,預金者名カナ,振込金額,振込手数料 FROM m.給賞DTBL WHERE ファイル識別番号 = 1")
        WhenShown("FM_KYS07", Sub(d)
                                  Dim k As FM_KYS07 = DirectCast(d, FM_KYS07)
                                  k.odbg_Ichiran.Rows(0).Selected = True
                                  Click(k, "ocmd_ToolButton_0_Click")
                                  If d.Visible Then d.Close()
                              End Sub)
        Click(Pick(0), "ocsc_ToolButton_9_Click")
        ' The imported file gets 転送状態 0 and both payees, and the box must end empty, header and
        ' payees alike.
        Assert.Equal("0|2|400000", Scalar(DbFile, "SELECT h.転送状態||'|'||count(*)||'|'||sum(d.振込金額) FROM 振込HTTBL h JOIN 給賞DTBL d ON d.ファイル識別番号 = h.ファイル識別番号 WHERE h.ファイル内容 = '転送分'"))
        Assert.Equal(0L, Scalar(box, "SELECT (SELECT count(*) FROM BX給賞HTTBL) + (SELECT count(*) FROM BX給賞DTBL)"))
    End Sub

End Class
