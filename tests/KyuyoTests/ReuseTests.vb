' 送信済（処理状態 4）のファイルの再利用: FM_KYM01 の修正で [7003] に答える
Imports FTRLibrary.PCBank.FBWCommon
Imports Fbw_Kyuyo
Imports Fbw_Kyuyo.My.MyProject

Public Class ReuseTests

    ' [7003] は はい/いいえ の問い: Silent の既定の答え（はい）で、ファイルは作成中（1）に戻り詳細画面が開く
    <Fact>
    Public Sub EditOfSentFileReusesItOnYes()
        ' File 2 is set to 4. Its row is row 1 of the list.
        RunSql(NewFilesDb(), "UPDATE 振込HTTBL SET 処理状態 = 4 WHERE ファイル識別番号 = 2")
        Dim f As FM_KYM01 = Forms.FM_KYM01
        f.Show()
        f.odbg_ichiran_KYM1.CurrentCell = f.odbg_ichiran_KYM1.Rows(1).Cells("ファイル内容")
        Dim opened As Boolean
        WhenShown("FM_KYS01", Sub(d)
                                  opened = True
                                  ' Button 4 closes the detail dialog so ShowDialog returns.
                                  Click(d, "ocsc_ToolButton_4_Click")
                              End Sub)
        Click(f, "ocsc_ToolButton_1_Click")
        Assert.True(opened)
        ' vgs_DBName is the file NewFilesDb set, so this reads the state the program wrote.
        Assert.Equal(1L, Scalar(cdz_Common.vgs_DBName, "SELECT 処理状態 FROM 振込HTTBL WHERE ファイル識別番号 = 2"))
    End Sub

End Class
