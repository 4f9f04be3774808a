' 印刷: 選んだファイルだけを印字する（レコードセットの Filter）、合計報告一覧（AR_IK008）の見出しと総合計
Imports System.IO
Imports Fbw_Telmeza

Public Class PrintTests

    ' 2ファイルのうち A だけをプリント（全明細）すると、A の納付先だけが載る
    <Fact>
    Public Sub PrintOfOneFileHoldsOnlyItsPayees()
        Boot()
        Dim a As Integer = AddFile("A", 1, "1", {131016, 1, 1000})
        AddFile("BB", 1, "1", {11002, 2, 2000})
        Dim f As FM_SIM01 = Global.Fbw_Telmeza.My.MyProject.Forms.FM_SIM01
        f.Show()
        Pick(f.odbg_Ichiran, "ファイル識別番号", a)
        OnDialog(Of FMZ_0004)(Sub(d) Run(d, "ocsc_ToolButton_Click", 0))
        Run(f, "ocsc_ToolButton_Click", 4)
        Dim text As String = File.ReadAllText(Directory.GetFiles(cdz_Common.vgs_PrintPath).Single())
        Assert.Contains("131016", text)
        Assert.DoesNotContain("011002", text)
    End Sub

    ' 合計報告一覧は欄ごとの見出し、行の納付期限（年から）、pfss_GSM_Update が求めた総合計を印字する
    <Fact>
    Public Sub TotalReportListHasHeadingsAndGrandTotal()
        Boot()
        Sql("INSERT INTO W合計報告表示TBL (番号,照会内容,振込依頼人名,振込指定年,振込指定日,振込口数,振込金額) VALUES ('01','市町村','ｴｰ','26','0710',1,1000),('02','市町村','ﾋﾞｰ','26','0710',2,2500)")
        Dim owner As Form = New Form
        cdz_GSM.pfss_GSM_Update(owner)
        Dim text As String = File.ReadAllText(Directory.GetFiles(cdz_Common.vgs_PrintPath, "AR_IK008_*").Single())
        Assert.Contains("振込依頼人名", text)
        Assert.Contains("納付期限", text)
        Assert.Contains("26/07/10", text)
        Assert.Contains("3件", text)
        Assert.Contains("3,500円", text)
    End Sub
End Class
