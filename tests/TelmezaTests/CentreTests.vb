' 銀行センター（代替）との通信: センターが受け付けないときの知らせ。
Imports FTRLibrary.PCBank.FBWCommon
Imports Fbw_Telmeza

Public Class CentreTests

    Private ReadOnly Forms As Global.Fbw_Telmeza.My.MyProject.MyForms = Global.Fbw_Telmeza.My.MyProject.Forms

    ' 送信暗証が違えばセンターは受け付けず、FileSend がセンターの返した理由を知らせる。ファイルは確認済のまま
    <Fact>
    Public Sub RefusedSendTellsTheCentresReason()
        Boot()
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
        Assert.Equal(2L, Sql("SELECT 処理状態 FROM 個税HTTBL WHERE ファイル識別番号=" & a))
    End Sub
End Class
