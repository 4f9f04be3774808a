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

End Class
