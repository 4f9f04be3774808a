' 使って見つかった誤った結果: 一覧の 2 行目の修正、照会結果の市町村コード、メニューからの明細の保存、2 つの納期限の合計報告
Imports FTRLibrary.PCBank.FBWCommon
Imports Fbw_Telmeza

Public Class WrongResultTests

    ''' <summary>
    ''' xUnit builds a new class instance per test, so this field reads My.Forms again for each
    ''' test.
    ''' </summary>
    Private ReadOnly Forms As Global.Fbw_Telmeza.My.MyProject.MyForms = Global.Fbw_Telmeza.My.MyProject.Forms

    ' 修正: 2 行目のファイルを選ぶと、一覧の再検索（転送状態）の後もそのファイルの出金口座が開く
    <Fact>
    Public Sub EditOfSecondRowOpensThatFile()
        Boot()
        ' Pick matches the returned number in the ファイル識別番号 column, and A is the text later
        ' expected from the dialog.
        Dim a As Integer = AddFile("A", 1, "1", {131016, 1, 1000})
        AddFile("BB", 1, "1", {11002, 2, 2000})
        Dim f As FM_SIM01 = Forms.FM_SIM01
        f.Show()
        Pick(f.odbg_Ichiran, "ファイル識別番号", a)
        Dim shown As String = Nothing
        ' This is registered before Run so that the FM_SIS01 opened by the toolbar click is
        ' captured.
        OnDialog(Of FM_SIS01)(Sub(d) shown = d.otxt_FileJoho.Text)
        Run(f, "ocsc_ToolButton_Click", 1)
        Assert.Equal("A", shown)
    End Sub

    ' 照会結果の明細（FM_SIM08）: 札幌市の市町村コードは先頭の 0 を付けて 011002 と出る
    <Fact>
    Public Sub InquiryDetailShowsMunicipalityCodeWithLeadingZero()
        Boot()
        Inquire(11002)
        Run(Forms.FM_SIM07, "ocsc_ToolButton_Click", 0)
        ' FormattedValue is read, so the check is on the text shown for the stored code 11002.
        Assert.Equal("011002", Forms.FM_SIM08.odbg_Ichiran.Rows(0).Cells("市町村コード").FormattedValue)
    End Sub

    ' 納付先明細: 給与税額を 24,000 → 25,000 にして 編集 > 次明細、[4107] に はい: 合計金額 も 25,000 で保存される
    <Fact>
    Public Sub NextPayeeFromMenuSavesRecomputedTotal()
        Boot()
        Dim m As FM_SIM02 = OpenPayees(AddFile("A", 1, "1", {131016, 1, 24000}, {11002, 1, 9000}))
        Pick(m.odbg_Meisai, "市町村コード", 131016)
        Run(m, "ocsc_ToolButton_Click", 3)
        Dim e As FM_SIM03 = Forms.FM_SIM03
        e.otxt_Zei_0.Text = "25000"
        MessageService.Answers.Enqueue(MsgBoxResult.Yes)
        e.m_Next_Click(Nothing, EventArgs.Empty)
        ' Both values must read 25000; a total still at 24000 would mean it was not recomputed
        ' before saving.
        Assert.Equal("25000|25000", Sql("SELECT 給与金額||'|'||合計金額 FROM 個税DTBL WHERE 市町村コード=131016"))
    End Sub

    ' 合計報告（FM_SIM09）: 納期限の違う 2 ファイルを送った会社でも、各組の承認状況を探して結果画面（FM_SIM10）が開く
    <Fact>
    Public Sub TotalReportOfTwoDueDatesOpensResult()
        Boot()
        Centres()
        Sql("INSERT INTO 口座名義TBL (銀行センター確認コード,当方センター確認コード,銀行コード,支店コード,科目コード,口座番号) VALUES ('1','00000000000001','0009','001',1,'0000012345')")
        Sql("INSERT INTO 会社コードTBL VALUES (1,'1234567890','TEST')")
        Dim b As Integer = AddFile("BB", 2, "1", {11002, 2, 2000})
        ' Only file b exists at this point, so the file added next keeps a different due date.
        Sql("UPDATE 個税HTTBL SET 納期限='260810'")
        Send(AddFile("A", 2, "1", {131016, 1, 1000}), b)
        AskTotalReport(0)
        ' Stray must stay empty before the result form's visibility is checked.
        Assert.Empty(Stray)
        Assert.True(Forms.FM_SIM10.Visible)
    End Sub

End Class
