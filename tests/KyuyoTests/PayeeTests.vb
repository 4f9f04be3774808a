' 振込先明細のジョブ: 一覧 FM_KYM02（金額・手数料、コピー、削除、金額クリア、合計）、個別 FM_KYM03、確認 FM_KYM04
Imports FTRLibrary.PCBank.FBWCommon
Imports Fbw_Kyuyo
Imports Fbw_Kyuyo.My.MyProject

Public Class PayeeTests

    ''' <summary>
    ''' xUnit builds a new instance of the class for every test. This initializer therefore gives
    ''' each test a freshly seeded database, reset forms and reset globals.
    ''' </summary>
    Private ReadOnly DbFile As String = NewFilesDb()

    ' 一覧で給与ファイル（四月分）を選び、振込先明細（一覧）へ
    Private Function PayeeList() As FM_KYM02
        Dim m As FM_KYM01 = Forms.FM_KYM01
        m.Show()
        ' Setting CurrentCell chooses the file whose details the button opens. Row 0 is the 四月分
        ' file 1.
        m.odbg_ichiran_KYM1.CurrentCell = m.odbg_ichiran_KYM1.Rows(0).Cells("ファイル内容")
        Click(m, "ocmd_GamenStatus_1_Click")
        Return Forms.FM_KYM02
    End Function

    Private Function Row(ByVal sql As String) As String
        ' The queries join several columns with '|', so one string comparison checks them all.
        Return CStr(Scalar(DbFile, sql))
    End Function

    ''' <summary>
    ''' For the company's bank 0009, fees follow 手数料TBL: another bank (0005) pays 400 (給賞他行), the
    ''' same bank and branch (0009/123) pays 100 (給賞当行), and the same bank at another branch
    ''' (0009/456) pays 200 (給賞本支). An amount of 0 gets fee 0.
    ''' </summary>
    <Theory>
    <InlineData("0005", "001", 300000, 400)>
    <InlineData("0009", "123", 300000, 100)>
    <InlineData("0009", "456", 300000, 200)>
    <InlineData("0009", "456", 0, 0)>
    Public Sub AmountEditTakesFeeBandOfBankAndBranch(ByVal bank As String, ByVal branch As String, ByVal amount As Integer, ByVal fee As Integer)
        ' Only YAMADA's destination changes, and it changes before the list screen loads the rows.
        RunSql(DbFile, "UPDATE 給賞DTBL SET 被仕向銀行コード = '" & bank & "', 被仕向支店コード = '" & branch & "' WHERE 預金者名カナ = 'YAMADA TARO'")
        Dim f As FM_KYM02 = PayeeList()
        Dim g As DataGridView = f.odbg_Meisai_KYM2
        Dim r As DataGridViewRow = g.Rows.Cast(Of DataGridViewRow).First(Function(x) CStr(x.Cells("預金者名カナ").Value) = "YAMADA TARO")
        ' CurrentCell is set first so the handler works on the edited cell. The handler is called
        ' by hand because setting Value in code does not raise CellEndEdit.
        g.CurrentCell = r.Cells("振込金額")
        r.Cells("振込金額").Value = amount
        Run(f, "odbg_Meisai_KYM2_CellEndEdit", g, New DataGridViewCellEventArgs(g.CurrentCell.ColumnIndex, r.Index))
        Assert.Equal(amount & "|" & fee, Row("SELECT 振込金額||'|'||振込手数料 FROM 給賞DTBL WHERE 預金者名カナ = 'YAMADA TARO'"))
        ' Header totals add SUZUKI's unchanged 150000 and fee 100. For example, 0009/456 with
        ' 300000 gives 450000 and 300.
        Assert.Equal(CStr(150000 + amount) & "|" & CStr(100 + fee), Row("SELECT 合計金額||'|'||振込手数料合計 FROM 振込HTTBL WHERE ファイル識別番号 = 1"))
    End Sub

    <Fact>
    Public Sub CopyDeleteClearAndTotals()
        Dim f As FM_KYM02 = PayeeList()
        f.odbg_Meisai_KYM2.CurrentCell = f.odbg_Meisai_KYM2.Rows(0).Cells("振込金額")
        Click(f, "ocsc_ToolButton_4_Click")
        ' Copying row 0 (YAMADA, 250000) gives 3 rows and 400000 + 250000 = 650000.
        Assert.Equal("3|650000", Row("SELECT count(*)||'|'||sum(振込金額) FROM 給賞DTBL WHERE ファイル識別番号 = 1"))
        f.odbg_Meisai_KYM2.CurrentCell = f.odbg_Meisai_KYM2.Rows(2).Cells("振込金額")
        ' Deleting row 2, the copy, brings the file back to 2 rows and 400000, and message 4054 is
        ' raised.
        Click(f, "ocsc_ToolButton_5_Click")
        Assert.Equal(4054, MessageService.LastMessageId)
        Assert.Equal("2|400000", Row("SELECT count(*)||'|'||sum(振込金額) FROM 給賞DTBL WHERE ファイル識別番号 = 1"))
        ' Clears the amount and fee of every detail of the file, while the rows stay.
        Click(f, "ocsc_ToolButton_6_Click")
        Assert.Equal("0|0", Row("SELECT sum(振込金額)||'|'||sum(振込手数料) FROM 給賞DTBL WHERE ファイル識別番号 = 1"))
        Dim shown As String = Nothing
        WhenShown("FM_KYS08", Sub(d)
                                  Dim s As FM_KYS08 = DirectCast(d, FM_KYS08)
                                  shown = s.olbl_Kensu.Text & "|" & s.olbl_Kingaku.Text & "|" & s.olbl_Tesuryo.Text
                                  ' Hiding the dialog ends its ShowDialog, so the click on the
                                  ' next line returns.
                                  d.Hide()
                              End Sub)
        Click(f, "ocsc_ToolButton_9_Click")
        Assert.Equal("0|0|0", shown)        '送信件数は金額のある明細だけ
    End Sub

    ' 振込先明細（個別）FM_KYM03 を新規で開いて入力し、登録する
    Private Function NewPayee(ByVal account As String) As FM_KYM03
        ' This button on the list opens FM_KYM03 empty, for a new detail.
        Click(PayeeList(), "ocsc_ToolButton_2_Click")
        Dim f As FM_KYM03 = Forms.FM_KYM03
        f.otxt_Uketori_kana.Text = "TANAKA ICHIRO"
        f.otxt_BankCD.Text = "0010"
        Click(f, "otxt_BankCD_Leave")          'マスタにない銀行: 名前は空になり、手で入れる
        f.otxt_BankKN.Text = "NEW BANK"
        f.otxt_BranchCD.Text = "777"
        Click(f, "otxt_BranchCD_Leave")
        f.otxt_BranchKN.Text = "MINAMI"
        f.ocbo_Kamoku.SelectedIndex = 0
        f.otxt_Kouza_No.Text = account
        f.otxt_Furikomi.Text = "100000"
        ' Saves the detail. The Leave handlers were called by hand above, because setting Text in
        ' code does not move focus.
        Click(f, "oscs_ToolButton_0_Click")
        Return f
    End Function

    <Fact>
    Public Sub NewPayeeSavedWithFeeAndBankRegisteredThenBackToList()
        Dim f As FM_KYM03 = NewPayee("1234567")
        ' 預金種目 1 comes from combo index 0. Bank 0010 is not the company's bank 0009, so the fee is
        ' 400 (給賞他行).
        Assert.Equal("0010|777|1|1234567|100000|400", Row("SELECT 被仕向銀行コード||'|'||被仕向支店コード||'|'||預金種目||'|'||口座番号||'|'||振込金額||'|'||振込手数料 FROM 給賞DTBL WHERE 預金者名カナ = 'TANAKA ICHIRO'"))
        ' Header totals: 3 details, 400000 + 100000 = 500000, and fees 400 + 100 + 400 = 900.
        Assert.Equal("3|500000|900", Row("SELECT データ合計件数||'|'||合計金額||'|'||振込手数料合計 FROM 振込HTTBL WHERE ファイル識別番号 = 1"))
        ' Saving also registers the hand-typed bank and branch names in the bank master.
        Assert.Equal("NEW BANK|MINAMI", CStr(Scalar(cdz_Common.vgs_KinyuDBName, "SELECT b.銀行名カナ||'|'||s.支店名カナ FROM 銀行TBL b JOIN 支店TBL s ON s.銀行コード = b.銀行コード WHERE b.銀行コード = '0010' AND s.支店コード = '777'")))
        ' Returns to the list, which now shows the new detail as a third row.
        Click(f, "oscs_ToolButton_1_Click")
        Assert.Equal(3, Forms.FM_KYM02.odbg_Meisai_KYM2.RowCount)
    End Sub

    <Fact>
    Public Sub PayeeWithBadAccountNumberIsRefused()
        NewPayee("12A4567")
        ' The letter in the account number makes the save fail with 7113, and no row is written.
        Assert.Equal(7113, MessageService.LastMessageId)
        Assert.Equal(0L, Scalar(DbFile, "SELECT count(*) FROM 給賞DTBL WHERE 預金者名カナ = 'TANAKA ICHIRO'"))
    End Sub

    ' 一覧でファイル（0 = 四月分, 1 = 夏季）を選び、確認画面へ
    Private Function ConfirmScreen(ByVal row As Integer) As FM_KYM04
        Dim m As FM_KYM01 = Forms.FM_KYM01
        m.Show()
        m.odbg_ichiran_KYM1.CurrentCell = m.odbg_ichiran_KYM1.Rows(row).Cells("ファイル内容")
        Click(m, "ocmd_GamenStatus_2_Click")
        Return Forms.FM_KYM04
    End Function

    <Fact>
    Public Sub ConfirmRefusesFileWithoutPayees()
        ' File 2 is put in state 1 like file 1 but has no details. The confirm screen then shows
        ' 7347 and keeps OK disabled.
        RunSql(DbFile, "UPDATE 振込HTTBL SET 処理状態 = 1 WHERE ファイル識別番号 = 2")
        Dim f As FM_KYM04 = ConfirmScreen(1)
        Assert.Equal(7347, MessageService.LastMessageId)
        Assert.False(f.ossc_OK.Enabled)
    End Sub

    <Fact>
    Public Sub ConfirmShowsPayeesAndMakesFileSendable()
        Dim f As FM_KYM04 = ConfirmScreen(0)
        Dim payees As Integer = -1
        WhenShown("FM_KYS03", Sub(d)
                                  payees = DirectCast(d, FM_KYS03).odbg_Meisai_KYS31.RowCount
                                  d.Close()
                              End Sub)
        ' The payee list dialog for file 1 shows its 2 details.
        Click(f, "ocsc_ToolButton_2_Click")
        Assert.Equal(2, payees)
        ' OK moves file 1 from 1 to 2 and sets the status label to 送信可.
        Click(f, "ossc_OK_Click")
        Assert.Equal(2L, Scalar(DbFile, "SELECT 処理状態 FROM 振込HTTBL WHERE ファイル識別番号 = 1"))
        Assert.Equal("送信可", f.olbl_Status.Text)
    End Sub

    <Fact>
    Public Sub SearchMovesToPayeeByEmployeeCode()
        Dim f As FM_KYM02 = PayeeList()
        ' The search dialog is answered with condition 0 and pattern 1002, SUZUKI's 社員コード. Its
        ' buttons 0 and then 3 are pressed in that order.
        WhenShown("FMZ_0006", Sub(d)
                                  Dim k As FMZ_0006 = DirectCast(d, FMZ_0006)
                                  k.ocbo_jyoken.SelectedIndex = 0
                                  k.otxt_Pattern.Text = "1002"
                                  Click(k, "ocsc_ToolButton_0_Click")
                                  Click(k, "ocsc_ToolButton_3_Click")
                              End Sub)
        ' The list's current row moves to the match.
        Click(f, "ocsc_ToolButton_7_Click")
        Assert.Equal("SUZUKI HANAKO", CStr(f.odbg_Meisai_KYM2.CurrentRow.Cells("預金者名カナ").Value))
    End Sub

    ' 振込先明細（個別）FM_KYM03 の検索で該当がないとき、画面の明細はそのままで次の明細へ進める
    <Fact>
    Public Sub SearchWithoutMatchKeepsPayee()
        Dim l As FM_KYM02 = PayeeList()
        l.odbg_Meisai_KYM2.CurrentCell = l.odbg_Meisai_KYM2.Rows(0).Cells("振込金額")
        ' This list button opens FM_KYM03 on the current row, YAMADA.
        Click(l, "ocsc_ToolButton_3_Click")
        Dim f As FM_KYM03 = Forms.FM_KYM03
        WhenShown("FMZ_0006", Sub(d)
                                  Dim k As FMZ_0006 = DirectCast(d, FMZ_0006)
                                  k.ocbo_jyoken.SelectedIndex = 0
                                  k.otxt_Pattern.Text = "9999"
                                  Click(k, "ocsc_ToolButton_0_Click")
                                  Click(k, "ocsc_ToolButton_3_Click")
                              End Sub)
        Click(f, "oscs_ToolButton_9_Click")
        ' Pattern 9999 matches no 社員コード, so 7112 is shown. Moving to the next detail afterwards
        ' still reaches SUZUKI, so YAMADA was kept as the current detail.
        Assert.Equal(7112, MessageService.LastMessageId)
        Click(f, "oscs_ToolButton_7_Click")
        Assert.Equal("SUZUKI HANAKO", f.otxt_Uketori_kana.Text)
    End Sub

    <Fact>
    Public Sub BankAndBranchCodesLookUpTheMaster()
        ' Seeds the bank master that UseDb created for this test, so both codes are found.
        RunSql(cdz_Common.vgs_KinyuDBName, "INSERT INTO 銀行TBL VALUES ('0005','OTHER BANK','他銀行')", "INSERT INTO 支店TBL VALUES ('0005','001','EKIMAE','駅前','OTHER BANK')")
        Click(PayeeList(), "ocsc_ToolButton_2_Click")
        Dim f As FM_KYM03 = Forms.FM_KYM03
        f.otxt_BankCD.Text = "0005"
        Click(f, "otxt_BankCD_Leave")
        f.otxt_BranchCD.Text = "001"
        Click(f, "otxt_BranchCD_Leave")
        ' The Leave handlers fill the kana text boxes and the kanji labels from the master.
        Assert.Equal("OTHER BANK|他銀行|EKIMAE|駅前", f.otxt_BankKN.Text & "|" & f.olbl_BankKJ.Text & "|" & f.otxt_BranchKN.Text & "|" & f.olbl_BranchKJ.Text)
    End Sub

    <Fact>
    Public Sub ConfirmScreenPrintsB4ListOfPayees()
        Dim f As FM_KYM04 = ConfirmScreen(0)
        WhenShown("FMZ_0004", Sub(d)
                                  ' Size index 1 is chosen, then button 0 prints.
                                  DirectCast(d, FMZ_0004).ocbo_Size.SelectedIndex = 1
                                  Click(d, "ocsc_ToolButton_0_Click")
                              End Sub)
        Click(f, "ocsc_ToolButton_3_Click")
        ' Single() also asserts that exactly one file was printed.
        Dim printedFile As String = IO.Directory.GetFiles(GrapeCity.ActiveReports.Document.SectionDocument.PrintFolder).Single()
        Assert.StartsWith("AR_KY002", IO.Path.GetFileName(printedFile))
        Assert.Contains("SUZUKI HANAKO", IO.File.ReadAllText(printedFile))
    End Sub

    <Fact>
    Public Sub EditOpensPayeeAndMovesToNextAndBack()
        Dim l As FM_KYM02 = PayeeList()
        l.odbg_Meisai_KYM2.CurrentCell = l.odbg_Meisai_KYM2.Rows(0).Cells("振込金額")
        Click(l, "ocsc_ToolButton_3_Click")
        Dim f As FM_KYM03 = Forms.FM_KYM03
        Dim first As String = f.otxt_Uketori_kana.Text
        Click(f, "oscs_ToolButton_7_Click")
        Dim second As String = f.otxt_Uketori_kana.Text
        Click(f, "oscs_ToolButton_6_Click")
        ' Details are in the order YAMADA, SUZUKI: button 7 moves to the next detail and button 6
        ' moves back.
        Assert.Equal({"YAMADA TARO", "SUZUKI HANAKO", "YAMADA TARO"}, {first, second, f.otxt_Uketori_kana.Text})
    End Sub

End Class
