Imports System.Globalization
Imports System.Threading
Imports Fbw_Kyuyo
Imports FTRLibrary.PCBank.FBWCommon

' cdz_Common / cdz_post / CDZ_BANK の規則（ジョブが頼るもの）
Public Class ModuleTests

    <Fact>
    Public Sub MaxLenChkCountsFullWidthAsTwoBytes()
        ' Asc and the byte count follow the current culture's code page. Under ja-JP, "あいう" is 6
        ' bytes and each full-width character counts 2.
        Thread.CurrentThread.CurrentCulture = New CultureInfo("ja-JP")
        Dim tb As New TextBox With {.Text = "あいう"}     '6 バイト、上限 7
        Dim key As Integer = Asc("え")
        ' With 6 of 7 bytes used, "え" would make 8, so the key is set to 0 and the character is
        ' dropped. A half-width "a" makes exactly 7 and is passed through unchanged.
        cdz_Common.pfss_MaxLenChk(key, tb, 7)
        Assert.Equal(0, key)
        key = Asc("a")
        cdz_Common.pfss_MaxLenChk(key, tb, 7)
        Assert.Equal(Asc("a"), key)
    End Sub

    <Fact>
    Public Sub TrailerCheckRefusesAFileWithoutTotalsAndPostStatusFollowsTheTransfer()
        Dim file As String = TestDb.NewMainDb()
        ' File 1 has a 取組日, a total count and a total amount; file 2 has all three NULL.
        ' pffs_ChkTrailerNull accepts file 1 and refuses file 2 with a message.
        RunSql(file, "INSERT INTO 振込HTTBL (ファイル識別番号,種別コード,処理状態,取組日,データ合計件数,合計金額,転送状態) VALUES (1,11,2,'2024-04-25',2,400000,0),(2,11,1,NULL,NULL,NULL,0)")
        UseDb(file)
        Assert.True(cdz_Common.pffs_ChkTrailerNull(11, 1, True))
        Assert.False(cdz_Common.pffs_ChkTrailerNull(11, 2, True))
        Assert.NotEqual(0, MessageService.LastMessageId)

        cdz_post.cgs_Memo_Jyouhou.宛先 = "経理課"
        ' SS_Send writes 転送状態 1 and stores the memo's 宛先. Calling again with 0 puts 転送状態 back to
        ' 0.
        Assert.True(cdz_post.pffs_Post_HTBL(11, 1, cdz_post.cgs_Post_Status.SS_Send))
        Assert.Equal(1L, Scalar(file, "SELECT 転送状態 FROM 振込HTTBL WHERE ファイル識別番号 = 1"))
        Assert.Equal("経理課", Scalar(file, "SELECT 宛先 FROM 振込HTTBL WHERE ファイル識別番号 = 1"))
        Assert.True(cdz_post.pffs_Post_HTBL(11, 1, 0))
        Assert.Equal(0L, Scalar(file, "SELECT 転送状態 FROM 振込HTTBL WHERE ファイル識別番号 = 1"))
    End Sub

    <Fact>
    Public Sub BankMasterFindsWhatItRegistered()
        Dim kinyu As String = TestDb.NewDb("kinyu")
        cdz_Common.vgs_KinyuDBName = kinyu
        cdz_Common.pfss_OpenKinyuDB()
        Dim kana As String = "", kanji As String = ""
        ' The bank master is fresh, so 0009 is not found (0) until it is registered. After
        ' registration, the find returns 1 and fills kana and kanji.
        Assert.Equal(0, CDZ_BANK.pffs_BankFind("0009", kana, kanji))
        CDZ_BANK.pfss_BankTouroku("0009", "FBW ﾊﾞﾝｸ", "FBW銀行")
        CDZ_BANK.pfss_BranchTouroku("0009", "FBW ﾊﾞﾝｸ", "123", "ﾎﾝﾃﾝ", "本店")
        Assert.Equal(1, CDZ_BANK.pffs_BankFind("0009", kana, kanji))
        Assert.Equal("FBW銀行", kanji)
        Assert.Equal(1, CDZ_BANK.pffs_BranchFind("0009", "FBW ﾊﾞﾝｸ", "123", kana, kanji))
        Assert.Equal("ﾎﾝﾃﾝ", kana)
        ' Branch 999 was never registered under bank 0009, so the branch lookup returns 0.
        Assert.Equal(0, CDZ_BANK.pffs_BranchFind("0009", "FBW ﾊﾞﾝｸ", "999", kana, kanji))
    End Sub

End Class
