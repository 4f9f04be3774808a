' 使って見つかった誤った結果（issue 19）: 一覧の 2 行目の修正
Imports FTRLibrary.PCBank.FBWCommon
Imports Fbw_Telmeza

Public Class WrongResultTests

    Private ReadOnly Forms As Global.Fbw_Telmeza.My.MyProject.MyForms = Global.Fbw_Telmeza.My.MyProject.Forms

    ' 修正: 2 行目のファイルを選ぶと、一覧の再検索（転送状態）の後もそのファイルの出金口座が開く
    <Fact>
    Public Sub EditOfSecondRowOpensThatFile()
        Boot()
        Dim a As Integer = AddFile("A", 1, "1", {131016, 1, 1000})
        AddFile("BB", 1, "1", {11002, 2, 2000})
        Dim f As FM_SIM01 = Forms.FM_SIM01
        f.Show()
        Pick(f.odbg_Ichiran, "ファイル識別番号", a)
        Dim shown As String = Nothing
        OnDialog(Of FM_SIS01)(Sub(d) shown = d.otxt_FileJoho.Text)
        Run(f, "ocsc_ToolButton_Click", 1)
        Assert.Equal("A", shown)
    End Sub

End Class
