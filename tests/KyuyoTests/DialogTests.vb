' ダイアログを画面自身のボタンで終える（Mono の違いは基底画面 BaseForm で埋める）: 転送は閉じ、合計情報は [7001] を出さずに閉じる
Imports FTRLibrary.PCBank.FBWCommon
Imports Fbw_Kyuyo
Imports Fbw_Kyuyo.My.MyProject

Public Class DialogTests

    Public Sub New()
        NewFilesDb()
    End Sub

    ' 転送（FM_KYS06）は画面を使用不可にしたまま Close する: Windows のとおり閉じて一覧に戻る
    <Fact>
    Public Sub TransferClosesItsDialog()
        Dim box As String = TestDb.NewDb("box")
        cdz_Common.vgs_Box_LDBPath = box
        cdz_Common.vgs_Box_NDBPath = box.Substring(1)
        Dim leftOpen As Boolean
        WhenShown("FM_KYS06", Sub(d)
                                  DirectCast(d, FM_KYS06).ocbo_memo_0.Text = "経理課"
                                  Click(d, "ocmd_ToolButton_0_Click")
                                  ' Visibility is read right after the button click, and a dialog
                                  ' still shown is closed so the test can go on; the assertion
                                  ' then fails on leftOpen.
                                  leftOpen = d.Visible
                                  If leftOpen Then d.Close()
                              End Sub)
        Dim f As FM_KYM01 = Forms.FM_KYM01
        f.Show()
        f.odbg_ichiran_KYM1.CurrentCell = f.odbg_ichiran_KYM1.Rows(0).Cells("ファイル内容")
        Click(f, "ocsc_ToolButton_8_Click")
        Assert.False(leftOpen)
    End Sub

    ' 合計情報（FM_KYS08）は閉じるボタン（Hide）では [7001] を出さずに閉じ、次に開いたときの × では出す
    <Fact>
    Public Sub TotalsCloseByTheirButtonWithoutAsking()
        Dim f As FM_KYM01 = Forms.FM_KYM01
        f.Show()
        f.odbg_ichiran_KYM1.CurrentCell = f.odbg_ichiran_KYM1.Rows(0).Cells("ファイル内容")
        Click(f, "ocmd_GamenStatus_1_Click")
        Dim asked As New List(Of Integer)
        ' First pass: the button closes the dialog with no message, giving 0. Second pass: the
        ' close records 7001 and the button then gives 0. So asked ends as 0, 7001, 0.
        For Each cross As Boolean In {False, True}
            WhenShown("FM_KYS08", Sub(d)
                                      MessageService.LastMessageId = 0
                                      ' In a single-line If the statement after the colon also
                                      ' belongs to the Then, so asked gets an entry here only on
                                      ' the second pass.
                                      If cross Then d.Close() : asked.Add(MessageService.LastMessageId)    '× と同じ WM_CLOSE（画面が取り消す）
                                      MessageService.LastMessageId = 0
                                      Click(d, "ocsc_ToolButton_0_Click")
                                  End Sub)
            Click(Forms.FM_KYM02, "ocsc_ToolButton_9_Click")
            asked.Add(MessageService.LastMessageId)
        Next
        Assert.Equal({0, 7001, 0}, asked)
    End Sub
End Class
