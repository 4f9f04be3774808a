' 銀行センター（代替）との通信: センターが受け付けないときの知らせ、合計報告が返す会社ごとの出金口座。
Imports System.IO
Imports FTRLibrary.PCBank.FBWCommon
Imports Fbw_Telmeza

Public Class CentreTests

    ''' <summary>
    ''' These are the program's default form instances; Boot resets them, so each test gets fresh
    ''' screens.
    ''' </summary>
    Private ReadOnly Forms As Global.Fbw_Telmeza.My.MyProject.MyForms = Global.Fbw_Telmeza.My.MyProject.Forms

    ' 送信暗証が違えばセンターは受け付けず、FileSend がセンターの返した理由を知らせる。ファイルは確認済のまま
    <Fact>
    Public Sub RefusedSendTellsTheCentresReason()
        Boot()
        ' Centres sets the passwords to 111111, 222222 and 333333, so the send password 999999
        ' below cannot match.
        Centres()
        Dim a As Integer = AddFile("A", 2, "1", {131016, 1, 1000})
        Forms.FM_SIM01.Show()
        Run(Forms.FM_SIM01, "ocmd_GamenStatus_Click", 3)
        Dim s As FM_SIM05 = Forms.FM_SIM05
        Pick(s.odbg_ichiran, "ファイル識別番号", a)
        s.otxt_TsuushinPass.Text = "111111"
        s.otxt_SoushinPass.Text = "999999"
        s.otxt_CycleCD.Text = "01"
        Run(s, "ocsc_ToolButton_Click", 2)
        Assert.Equal("センターが受け付けませんでした。" & vbCrLf & "送信暗証が違います", MessageService.LastMessageText)
        ' State stays 2 (confirmed); a send the centre accepted would set 4.
        Assert.Equal(2L, Sql("SELECT 処理状態 FROM 個税HTTBL WHERE ファイル識別番号=" & a))
    End Sub

    ' 二社が同じ当方センターで送ったとき、二社目の合計報告はその会社の出金口座（銀行・支店の名前とも）で返る
    <Fact>
    Public Sub TotalReportOfSecondCompanyHasItsOwnAccount()
        Boot()
        Centres()
        ' accounts.txt lists, per 委託者コード, the bank, bank name, branch name, deposit type and
        ' account number the centre reports back.
        File.WriteAllLines(Path.Combine(cdz_Common.vgs_CenterPath, "accounts.txt"), {"0000077777,0009,ﾃｽﾄｷﾞﾝｺｳ,ﾎﾝﾃﾝ,1,3456789", "0000088888,0009,ﾃｽﾄｷﾞﾝｺｳ,ﾎﾝﾃﾝ,2,0011223"})
        Sql("INSERT INTO 口座名義TBL (銀行センター確認コード,当方センター確認コード,科目コード) VALUES ('1','00000000000001',1),('1','00000000000001',2)")
        Sql("INSERT INTO 会社コードTBL VALUES (1,'0000077777','A'),(2,'0000088888','B')")
        Dim a As Integer = AddFile("A", 2, "1", {131016, 1, 1000})
        Dim b As Integer = AddFile("BB", 2, "1", {11002, 2, 2000})
        ' Each file gets its own company code, so the centre holds one total per company.
        Sql("UPDATE 個税HTTBL SET 委託者コード=CASE ファイル識別番号 WHEN " & a & " THEN '0000077777' ELSE '0000088888' END")
        Send(a, b)
        ' Index 1 is the second entry of the company list, 0000088888.
        AskTotalReport(1)
        ' Expected: branch 001, type 2, account 0011223 padded to 00011223, and amount 2000, the
        ' total of file b alone.
        Assert.Equal("0000088888|0009|ﾃｽﾄｷﾞﾝｺｳ|001|ﾎﾝﾃﾝ|2|00011223|2000", Sql("SELECT 委託者コード||'|'||仕向銀行コード||'|'||仕向銀行名||'|'||仕向支店コード||'|'||仕向支店名||'|'||預金種目||'|'||口座番号||'|'||合計報告金額 FROM 合計報告TBL"))
        Assert.Empty(Stray)
    End Sub
End Class
