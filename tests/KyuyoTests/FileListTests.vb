' 出金口座情報（一覧）FM_KYM01 からのジョブ: 一覧、ヘッダ新規・修正、コピー、削除、結合、印刷
Imports Mono.Data.Sqlite
Imports FTRLibrary.PCBank.FBWCommon
Imports Fbw_Kyuyo
Imports Fbw_Kyuyo.My.MyProject

Public Class FileListTests

    ' 2 ファイル（給与 1 作成中 2 明細、賞与 2 送信可 0 明細）を持つメイン DB を開く
    Public Sub New()
        Dim file As String = TestDb.NewMainDb()
        RunSql(file, "INSERT INTO 口座名義TBL VALUES (1,'0001','001','0009','FBW BANK','FBW銀行','123','HONTEN','本店',1,'0001234567','ABC SHOJI','ABC商事')",
                  "INSERT INTO 会社コードTBL VALUES (1,'0000012345','月次')",
                  "INSERT INTO 手数料TBL (銀行コード,給賞当行,給賞本支,給賞他行) VALUES ('0009',100,200,400)",
                  "INSERT INTO 振込HTTBL (ファイル識別番号,種別名,ファイル内容,作成日,銀行センター確認コード,処理状態,種別コード,依頼人コード,依頼人名カナ,取組日,仕向銀行コード,仕向銀行名カナ,仕向支店コード,仕向支店名カナ,預金種目,口座番号,データ送信件数,データ合計件数,合計金額,当方センター確認コード) VALUES " &
                  "(1,'給与','四月分','2024-04-01 09:00:00','0001',1,11,'0000012345','ABC SHOJI','2024-04-25','0009','FBW BANK','123','HONTEN',1,'1234567',2,2,400000,'001')," &
                  "(2,'賞与','夏季','2024-03-01 09:00:00','0001',2,12,'0000012345','ABC SHOJI','2024-06-28','0009','FBW BANK','123','HONTEN',1,'1234567',0,0,0,'001')",
                  "INSERT INTO 給賞DTBL (ファイル識別番号,被仕向銀行コード,被仕向銀行名カナ,被仕向支店コード,被仕向支店名カナ,預金種目,口座番号,預金者名カナ,振込金額,振込手数料,社員コード,所属コード) VALUES " &
                  "(1,'0005','OTHER BANK','001','EKIMAE',1,'0000001','YAMADA TARO',250000,400,'1001','10'),(1,'0009','FBW BANK','123','HONTEN',2,'0000002','SUZUKI HANAKO',150000,100,'1002','20')")
        DbFile = file
        UseDb(file)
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

End Class
