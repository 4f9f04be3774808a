' 振込先明細のジョブ: 一覧 FM_KYM02（金額・手数料、コピー、削除、金額クリア、合計）、個別 FM_KYM03、確認 FM_KYM04
Imports FTRLibrary.PCBank.FBWCommon
Imports Fbw_Kyuyo
Imports Fbw_Kyuyo.My.MyProject

Public Class PayeeTests

    Private ReadOnly DbFile As String = NewFilesDb()

    ' 一覧で給与ファイル（四月分）を選び、振込先明細（一覧）へ
    Private Function PayeeList() As FM_KYM02
        Dim m As FM_KYM01 = Forms.FM_KYM01
        m.Show()
        m.odbg_ichiran_KYM1.CurrentCell = m.odbg_ichiran_KYM1.Rows(0).Cells("ファイル内容")
        Click(m, "ocmd_GamenStatus_1_Click")
        Return Forms.FM_KYM02
    End Function

    Private Function Row(ByVal sql As String) As String
        Return CStr(Scalar(DbFile, sql))
    End Function

    <Theory>
    <InlineData("0005", "001", 300000, 400)>
    <InlineData("0009", "123", 300000, 100)>
    <InlineData("0009", "456", 300000, 200)>
    <InlineData("0009", "456", 0, 0)>
    Public Sub J10_AmountEditTakesFeeBandOfBankAndBranch(ByVal bank As String, ByVal branch As String, ByVal amount As Integer, ByVal fee As Integer)
        RunSql(DbFile, "UPDATE 給賞DTBL SET 被仕向銀行コード = '" & bank & "', 被仕向支店コード = '" & branch & "' WHERE 預金者名カナ = 'YAMADA TARO'")
        Dim f As FM_KYM02 = PayeeList()
        Dim g As DataGridView = f.odbg_Meisai_KYM2
        Dim r As DataGridViewRow = g.Rows.Cast(Of DataGridViewRow).First(Function(x) CStr(x.Cells("預金者名カナ").Value) = "YAMADA TARO")
        g.CurrentCell = r.Cells("振込金額")
        r.Cells("振込金額").Value = amount
        Run(f, "odbg_Meisai_KYM2_CellEndEdit", g, New DataGridViewCellEventArgs(g.CurrentCell.ColumnIndex, r.Index))
        Assert.Equal(amount & "|" & fee, Row("SELECT 振込金額||'|'||振込手数料 FROM 給賞DTBL WHERE 預金者名カナ = 'YAMADA TARO'"))
        Assert.Equal(CStr(150000 + amount) & "|" & CStr(100 + fee), Row("SELECT 合計金額||'|'||振込手数料合計 FROM 振込HTTBL WHERE ファイル識別番号 = 1"))
    End Sub

    <Fact>
    Public Sub J10_CopyDeleteClearAndTotals()
        Dim f As FM_KYM02 = PayeeList()
        f.odbg_Meisai_KYM2.CurrentCell = f.odbg_Meisai_KYM2.Rows(0).Cells("振込金額")
        Click(f, "ocsc_ToolButton_4_Click")
        Assert.Equal("3|650000", Row("SELECT count(*)||'|'||sum(振込金額) FROM 給賞DTBL WHERE ファイル識別番号 = 1"))
        f.odbg_Meisai_KYM2.CurrentCell = f.odbg_Meisai_KYM2.Rows(2).Cells("振込金額")
        Click(f, "ocsc_ToolButton_5_Click")
        Assert.Equal(4054, MessageService.LastMessageId)
        Assert.Equal("2|400000", Row("SELECT count(*)||'|'||sum(振込金額) FROM 給賞DTBL WHERE ファイル識別番号 = 1"))
        Click(f, "ocsc_ToolButton_6_Click")
        Assert.Equal("0|0", Row("SELECT sum(振込金額)||'|'||sum(振込手数料) FROM 給賞DTBL WHERE ファイル識別番号 = 1"))
        Dim shown As String = Nothing
        WhenShown("FM_KYS08", Sub(d)
                                  Dim s As FM_KYS08 = DirectCast(d, FM_KYS08)
                                  shown = s.olbl_Kensu.Text & "|" & s.olbl_Kingaku.Text & "|" & s.olbl_Tesuryo.Text
                                  d.Hide()
                              End Sub)
        Click(f, "ocsc_ToolButton_9_Click")
        Assert.Equal("0|0|0", shown)        '送信件数は金額のある明細だけ
    End Sub

End Class
