' Shows one total-report entry from cdz_GSM.vgu_GouIch and copies the matching 合計報告TBL rows into
' the work table Ｗ合計報告表示TBL. The form also routes the user to the other screens in the program.
' pfss_Start4 is the entry point: it fills the labels, then pnfs_MakeQuery opens two recordsets,
' and pnfs_AddMeisai rebuilds the work table from the first one. The three recordset fields are
' shared across these calls and are closed when pfss_Start4 ends. The window's close box is
' blocked, so the program exits through ocsc_End_Click, which calls Application.Exit.
Option Strict Off
Option Explicit On

Imports FTRLibrary.PCBank.FBWCommon
Imports FTRLibrary.PCBank.FBWCommon.DB
Imports PCBank.FBWCommon
Imports PCBank.FBWCommon.AnsiUtils
Imports PCBank.FBWCommon.Utils
Imports Fbw_Telmeza.cdz_GSM
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Friend Class FM_SIM12
    Inherits PCBank.FBWCommon.BaseForm


    ''' <summary>
    ''' Rows of 合計報告TBL for the current entry, opened by pnfs_MakeQuery and read once, front to
    ''' back, by pnfs_AddMeisai.
    ''' </summary>
    Private vmo_rsGouMei As New Recordset
    ''' <summary>
    ''' Per-報告状況 sums of count and amount, opened by pnfs_MakeQuery; like the other recordsets, it
    ''' is closed at the end of pfss_Start4.
    ''' </summary>
    Private vmo_rsHokoku As New Recordset
    ''' <summary>
    ''' Running row number for the work table; pnfs_AddMeisai resets it to 1 before each rebuild.
    ''' </summary>
    Private vms_Cnt As Integer
    ''' <summary>
    ''' Holds the work table Ｗ合計報告表示TBL while pnfs_AddMeisai appends rows to it.
    ''' </summary>
    Private vmo_Meisai As New Recordset
    Private vms_KozaNo As String

    ''' <summary>
    ''' Each button array has slots 0 and 1; Load fills slot 0 from the designer control, and
    ''' pfss_KekkaButtonEnabled reads slot 0.
    ''' </summary>
    Dim ocsc_End(1) As System.Windows.Forms.Button
	Dim ocsc_Help(1) As System.Windows.Forms.Button
	Dim ossc_ToIchiran(1) As System.Windows.Forms.Button
	Dim ossc_ToSyokai(1) As System.Windows.Forms.Button
	Dim ossc_TotalReport(1) As System.Windows.Forms.Button

    ''' <summary>
    ''' False while Load is still building the form, so that FM_SIM12_VisibleChanged skips its
    ''' input-flush step during setup.
    ''' </summary>
    Dim visibleEvent As Boolean

    '-----------------------------------------------
    '　処理概要：ロード処理
    '　      関数：Form_Load()
    '　      引数：
    '　    戻り値：
    '　     機能：初期処理を行う。詳細設計書参照。
    '　特記事項：
    '　　機能ＩＤ：1.2.1.1
    '-----------------------------------------------
    Private Sub FM_SIM12_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ' Clearing the flag first means that hiding and re-showing the form during Load does not
        ' run the VisibleChanged logic.
        visibleEvent = False

        Me.Visible = False

        pfss_Magic(Me)

        ocsc_End(0) = ocsc_End_0
        ossc_ToIchiran(0) = ossc_ToIchiran_0
        ossc_ToSyokai(0) = ossc_ToSyokai_0
        ossc_TotalReport(0) = ossc_TotalReport_0

        ' Only the exact string "1" enables the send button; any other value, including an empty
        ' one, disables it.
        If vgs_Sec_Soushin = "1" Then
            ocmd_Sosin.Enabled = True
        Else
            ocmd_Sosin.Enabled = False
        End If
        ' Same rule for the inquiry button: only "1" enables it.
        If vgs_Sec_Syoukai = "1" Then
            ocmd_Syokai.Enabled = True
        Else
            ocmd_Syokai.Enabled = False
        End If

        Me.Visible = True
        ' Set only after Me.Visible = True, so the VisibleChanged event raised by that line is
        ' skipped, and later shows are handled.
        visibleEvent = True

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub


    '---------------------------------------------------------------------
    Private Sub FM_SIM12_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        ' A user close from the title bar or Alt+F4 shows the message and is cancelled.
        ' Application.Exit raises this event with a different CloseReason, so that close is not
        ' cancelled.
        If UnloadMode = System.Windows.Forms.CloseReason.UserClosing Then
            'ｺﾝﾊﾟｲﾙ時に必要事項を表示
            cdz_Common.pfss_UnloadMSG()
            Cancel = True
        End If
        eventArgs.Cancel = Cancel

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub


    '-----------------------------------------------
    '　　　　詳細は設計書参照
    '　機能ＩＤ：1.1.0.0
    '　 ＩＯ　：
    '-----------------------------------------------
	Public Sub m_Exit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Exit.Click

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

		' The menu item reuses the end-button logic with button index 0.
		Dim Index As Integer = 0
        ocsc_End_Click(Index)

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

	End Sub

    '-----------------------------------------------
    '　　　　詳細は設計書参照
    '　機能ＩＤ：1.1.0.0
    '　 ＩＯ　：
    '-----------------------------------------------
	Public Sub m_Print_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Print.Click

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

		' The print menu item runs the same total-report action as button 0.
		Dim Index As Integer = 0
        ossc_TotalReport_Click(Index)

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    '-----------------------------------------------
    '　　　　詳細は設計書参照
    '　機能ＩＤ：1.1.0.0
    '　 ＩＯ　：
    '-----------------------------------------------
    Private Sub ocmd_Sosin_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_Sosin.Click

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ' Each of these three navigation handlers hides this form and closes FM_SIM09 before
        ' showing its target screen.
        Me.Hide()
        FM_SIM09.Close()
        FM_SIM05.Show()

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    '-----------------------------------------------
    '　　　　詳細は設計書参照
    '　機能ＩＤ：1.1.0.0
    '　 ＩＯ　：
    '-----------------------------------------------
    Private Sub ocmd_Syokai_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_Syokai.Click

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Me.Hide()
        FM_SIM09.Close()
        FM_SIM06.Show()

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    '-----------------------------------------------
    '　　　　詳細は設計書参照
    '　機能ＩＤ：1.1.0.0
    '　 ＩＯ　：
    '-----------------------------------------------
    Private Sub ocmd_Syukin_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_Syukin.Click

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Me.Hide()
        FM_SIM09.Close()
        ' FM_SIM01 is enabled before it is shown, so it accepts input even if it was disabled
        ' earlier.
        FM_SIM01.Enabled = True
        FM_SIM01.Show()

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    '-----------------------------------------------
    '　処理概要：一覧表画面へ戻る
    '　      関数：pfss_ocsc_ToIchiran_Click()
    '　      引数：
    '　    戻り値：
    '　     機能：一覧表を表示する。
    '　特記事項：
    '　　機能ＩＤ：1.2.3.5
    '-----------------------------------------------
    Private Sub ossc_ToIchiran_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ossc_ToIchiran_0.Click

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Dim Index As Integer = 0
        ossc_ToIchiran_Click(Index)

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    Private Sub ossc_ToIchiran_Click(ByRef Index As Integer)

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Me.Hide()
        ' pfss_Start2 runs before Show, so FM_SIM10 has its content loaded before it appears.
        FM_SIM10.pfss_Start2()
        FM_SIM10.Show()

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    '-----------------------------------------------
    '　　　　詳細は設計書参照
    '　機能ＩＤ：1.1.0.0
    '　 ＩＯ　：
    '-----------------------------------------------
    Private Sub ocsc_End_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_End_0.Click

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Dim Index As Integer = 0
        ocsc_End_Click(Index)

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    ''' <summary>
    ''' Index is not read here. The end log is written before Application.Exit, which closes every
    ''' open form and ends the message loop.
    ''' </summary>
    Private Sub ocsc_End_Click(ByRef Index As Integer)

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

        'パフォーマンス改善
        Application.Exit()

    End Sub

    '-----------------------------------------------
    '　　　　詳細は設計書参照
    '　機能ＩＤ：3.1.3.4.1
    '　 ＩＯ　：
    '-----------------------------------------------
    Private Sub ossc_ToSyokai_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ossc_ToSyokai_0.Click

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Dim Index As Integer = 0
        ossc_ToSyokai_Click(Index)

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    Private Sub ossc_ToSyokai_Click(ByRef Index As Integer)

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        ' Disposes this form and FM_SIM10, FM_SIM11 and FM_SIM13 before showing FM_SIM09. Any
        ' later use of these forms therefore gets freshly created instances.
        Me.Dispose()
        FM_SIM10.Dispose()
        FM_SIM11.Dispose()
        FM_SIM13.Dispose()
        FM_SIM09.Show()

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    '-----------------------------------------------
    '　　　　詳細は設計書参照
    '　機能ＩＤ：3.1.1
    '　 ＩＯ　：
    '-----------------------------------------------
    Private Sub ossc_TotalReport_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ossc_TotalReport_0.Click

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Dim Index As Integer = 0
        ossc_TotalReport_Click(Index)

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    Private Sub ossc_TotalReport_Click(ByRef Index As Integer)

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        ' Passes this form to cdz_GSM.pfss_GSM_Update, which does the total-report work.
        cdz_GSM.pfss_GSM_Update(Me)

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    '-----------------------------------------------
    '　処理概要：起動処理
    '　      関数：fss_Start()
    '　      引数：
    '　    戻り値：
    '　     機能：メニュー項目中のどこからも対象のモジュールを起動できるように
    '　　　　　　：する。詳細設計書参照。
    '　特記事項：
    '　　機能ＩＤ：1.2.1.1
    '-----------------------------------------------
    Public Sub pfss_Start4()
        ' The labels must be filled first, because pnfs_MakeQuery reads the company code from
        ' olbl_KaisyaCd.Text. The recordsets it opens are then used by pnfs_AddMeisai.
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        ' Not used below.
        Dim mes_temp As New Recordset
        '画面に情報を表示
        With cdz_GSM.vgu_GouIch
            olbl_KaisyaCd.Text = .KaisyaCd
            olbl_Furikomi.Text = "［" & cdz_GSM.vgs_FuriSyu & "］"
            olbl_IraiNin.Text = .Irainin
            olbl_KouGin.Text = .KouGin
            olbl_Siten.Text = .Siten
            olbl_Yokin.Text = cdz_GSM.pffs_GetYokinNaiyo(.Yokin)

            ' The "m" and "d" formats give the month and day without leading zeros; for example,
            ' month 3 and day 5 show as "3" and "5".
            olbl_SosinTuki.Text = VB6.Format(.SosinBi, "m")
            olbl_SosinBi.Text = VB6.Format(.SosinBi, "d")

            ' NofuKigen is split by byte position: bytes 1-2 go to the year label, bytes 3-4 to
            ' the month label, and byte 5 to the end goes to the day label.
            olbl_KigenNen.Text = VB6.Format(AnsiMidB(.NofuKigen, 1, 2))
            olbl_KigenTuki.Text = VB6.Format(AnsiMidB(.NofuKigen, 3, 2))
            ' pnfs_AddMeisai uses the same byte split.
            olbl_KigenBi.Text = VB6.Format(AnsiMidB(.NofuKigen, 5))

            '********追加************************************************
            olbl_KozaNo.Text = CStr(CInt(.KozaNo))
            '****************************************************
            olbl_SumiKen.Text = .GouKosu

            olbl_SumiYen.Text = .GouKingaku

            Call pnfs_MakeQuery()

            ' The Finally block closes all three recordsets even if pnfs_AddMeisai throws. The
            ' exception still propagates to the caller.
            Try
                Call pnfs_AddMeisai()

            Finally
                '*****追加****************************************************************
                vmo_rsGouMei.Close()
                vmo_rsHokoku.Close()
                vmo_Meisai.Close()
            End Try

        End With
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub
    '-----------------------------------------------
    '　処理概要：データ抽出条件作成
    '　      関数：Call pnfs_MakeQuery()
    '　      引数：なし
    '　    戻り値：なし
    '　     機能：抽出条件文の作成をする
    '　特記事項：
    '　　機能ＩＤ： 1.1.5.
    '-----------------------------------------------
    Private Function pnfs_MakeQuery() As Boolean
        ' Builds two Jet/Access SQL strings filtered by company code, due date and transmission
        ' date, and opens them into the shared recordset fields.
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim rs1Query As String
        Dim rs2Query As String
        ' Neither command object is used; both queries run through vgo_DB.Execute.
        Dim DefDataSCmd As New Command 'デフォルトデータ抽出用コマンド
        Dim DefDataSCmd2 As New Command 'デフォルトデータ抽出用コマンド
		Dim RecordDate As String
        Dim vlo_Para_SosinBi As String

        ' With "m/d" there is no zero padding, so month 3 and day 5 give "3/5". Prefixed with
        ' SosinNen, this forms the #year/3/5# date literal below.
        vlo_Para_SosinBi = VB6.Format(vgu_GouIch.SosinBi, "m/d")

        With DefDataSCmd

            '当月掛明細書印字済み
            rs1Query = "SELECT DISTINCTROW "
            rs1Query = rs1Query & "合計報告TBL.依頼人名, "
            rs1Query = rs1Query & "合計報告TBL.仕向銀行コード, "
            rs1Query = rs1Query & "合計報告TBL.仕向銀行名, "
            rs1Query = rs1Query & "合計報告TBL.仕向支店コード,  "
            rs1Query = rs1Query & "合計報告TBL.仕向支店名, "
            rs1Query = rs1Query & "合計報告TBL.預金種目, "
            rs1Query = rs1Query & "合計報告TBL.口座番号, "
            rs1Query = rs1Query & "合計報告TBL.報告状況, "
            rs1Query = rs1Query & "合計報告TBL.合計報告件数, "
            rs1Query = rs1Query & "合計報告TBL.合計報告金額, "
            rs1Query = rs1Query & "合計報告TBL.委託者コード, "
            rs1Query = rs1Query & "合計報告TBL.データ伝送日, "
            rs1Query = rs1Query & "合計報告TBL.納付期限 "
            rs1Query = rs1Query & "FROM 合計報告TBL "
            rs1Query = rs1Query & "WHERE (((合計報告TBL.委託者コード)= '"
            ' Single quotes in text values are doubled so they stay inside the SQL string literal.
            ' SosinNen and the date are inserted as they are.
            rs1Query = rs1Query & Replace(olbl_KaisyaCd.Text, "'", "''")
            rs1Query = rs1Query & "') AND ((合計報告TBL.納付期限)='"
            rs1Query = rs1Query & Replace(vgu_GouIch.NofuKigen, "'", "''")
            rs1Query = rs1Query & "') AND ((合計報告TBL.データ伝送日)="
            rs1Query = rs1Query & "#" & vgu_GouIch.SosinNen & "/" & vlo_Para_SosinBi & "#"
            ' Ordering by ID fixes the row order, and therefore the 番号 values that pnfs_AddMeisai
            ' assigns.
            rs1Query = rs1Query & ")) ORDER BY 合計報告TBL.ID ; "

            '備考を抽出
            rs2Query = "SELECT DISTINCTROW "
            ' Groups the same filtered rows by 報告状況 and sums the report counts and amounts for
            ' each status.
            rs2Query = rs2Query & "合計報告TBL.報告状況, "
            rs2Query = rs2Query & "Sum(合計報告TBL.合計報告件数"
            rs2Query = rs2Query & ") AS 合計報告件数の合計, "
            rs2Query = rs2Query & "Sum(合計報告TBL.合計報告金額 "
            rs2Query = rs2Query & ") AS 合計報告金額の合計 "
            rs2Query = rs2Query & "FROM 合計報告TBL "
            rs2Query = rs2Query & "WHERE (((合計報告TBL.委託者コード)= '"
            rs2Query = rs2Query & Replace(olbl_KaisyaCd.Text, "'", "''")
            rs2Query = rs2Query & "') AND ((合計報告TBL.納付期限)= '"
            rs2Query = rs2Query & Replace(vgu_GouIch.NofuKigen, "'", "''")
            rs2Query = rs2Query & "') AND ((合計報告TBL.データ伝送日)="
            rs2Query = rs2Query & "#" & vgu_GouIch.SosinNen & "/" & vlo_Para_SosinBi & "#"
            rs2Query = rs2Query & ")) GROUP BY 合計報告TBL.報告状況 "
            rs2Query = rs2Query & "ORDER BY 合計報告TBL.報告状況 ;"

            'レコードセット設定
            vmo_rsGouMei = vgo_DB.Execute(rs1Query)
            vmo_rsHokoku = vgo_DB.Execute(rs2Query)

        End With

        ' The function only ever returns True; a failed query throws instead.
        pnfs_MakeQuery = True

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Function

    '-----------------------------------------------
    '　処理概要：リスト表用にデータの追加を行う
    '　      関数：pfss_AddMeisai()
    '　      引数：Index()表示元画面のインデックス
    '　    戻り値：
    '　     機能：詳細設計書参照
    '　特記事項：
    '　作成日時：2003/05/22
    '　機能ＩＤ：ossc_Ichiran_Click 5.1.0.1.0
    '-----------------------------------------------
    Private Sub pnfs_AddMeisai()

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim vls_Tuki As String
        Dim vls_Hi As String

        Try
            ' The old contents of the work table are deleted and committed in a separate
            ' transaction before any rows are added. If the later insert loop fails, the table is
            ' left empty.
            vgo_DB.BeginTrans()
            Dim strSQL As String = "DELETE FROM Ｗ合計報告表示TBL"
            vgo_DB.ExecuteNonQuery(strSQL, True)
            vgo_DB.CommitTrans()
        Catch ex As Exception
            TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            vgo_DB.RollbackTrans()
            ' The rollback runs before the exception is re-thrown, so the caller still sees the
            ' failure.
            Throw ex
        End Try

        vmo_Meisai = vgo_DB.Execute("Ｗ合計報告表示TBL")

        ' All rows are inserted in one transaction, so a failure on any row rolls back every row
        ' added in this call.
        Try
            vgo_DB.BeginTrans()
            vms_Cnt = 1
            Do While Not vmo_rsGouMei.EOF
                With vmo_Meisai
                    .AddNew(False)
                    ' Left-pads the counter to two characters, so 1 becomes "01" and 12 stays
                    ' "12". From 100 up, only the last two digits remain, so 100 becomes "00".
                    .Fields("番号").Value = Strings.Right("00" & CStr(vms_Cnt), 2)
                    .Fields("振込口数").Value = vmo_rsGouMei.Fields("合計報告件数").Value
                    .Fields("振込金額").Value = CDec(vmo_rsGouMei.Fields("合計報告金額").Value)
                    .Fields("合計口数").Value = vmo_rsGouMei.Fields("合計報告件数").Value
                    .Fields("合計金額").Value = vmo_rsGouMei.Fields("合計報告金額").Value
                    ' The year comes from the first two bytes of NofuKigen, and 振込指定日 takes
                    ' everything from byte 3 on.
                    .Fields("振込指定年").Value = AnsiLeftB(vgu_GouIch.NofuKigen, 2)
                    .Fields("振込指定日").Value = AnsiMidB(vgu_GouIch.NofuKigen, 3)
                    .Fields("送信日").Value = VB6.Format(vgu_GouIch.SosinBi, "m月d日")
                    vls_Tuki = AnsiMidB(vgu_GouIch.NofuKigen, 3, 2)
                    vls_Hi = AnsiMidB(vgu_GouIch.NofuKigen, 5)
                    ' Gives "MM/DD" from NofuKigen bytes 3-4 and byte 5 onward.
                    .Fields("振込指定月日").Value = vls_Tuki & "/" & vls_Hi
                    ' Pads month and day with spaces to width two, so month 3 and day 5 give " 3/
                    ' 5", which keeps the columns aligned.
                    vls_Tuki = Strings.Right(Space(2) & VB6.Format(vgu_GouIch.SosinBi, "m"), 2)
                    vls_Hi = Strings.Right(Space(2) & VB6.Format(vgu_GouIch.SosinBi, "d"), 2)
                    .Fields("送信月日").Value = vls_Tuki & "/" & vls_Hi
                    .Fields("振込依頼人名").Value = vmo_rsGouMei.Fields("依頼人名").Value
                    .Fields("銀行名").Value = vmo_rsGouMei.Fields("仕向銀行名").Value
                    .Fields("支店名").Value = vmo_rsGouMei.Fields("仕向支店名").Value
                    .Fields("口座番号").Value = vmo_rsGouMei.Fields("口座番号").Value
                    .Fields("預金種目").Value = cdz_GSM.pffs_GetYokinNaiyo(vmo_rsGouMei.Fields("預金種目").Value)
                    .Fields("会社コード").Value = vmo_rsGouMei.Fields("委託者コード").Value
                    ' Stamps the current hour and minute on every row, each with its own Now call.
                    .Fields("印刷時刻").Value = VB6.Format(Now, "hh:nn")
                    .Fields("照会内容").Value = cdz_GSM.pffs_SyokaiNaiyo()
                    ' Only status 0 (未済) and 1 (済) set 承認状況; any other value leaves the field
                    ' unassigned on that row.
                    Select Case vmo_rsGouMei.Fields("報告状況").Value
                        Case 0
                            .Fields("承認状況").Value = "未済"
                        Case 1
                            .Fields("承認状況").Value = "済"
                    End Select
                    .Update()
                End With
                vms_Cnt = vms_Cnt + 1
                ' Advances the source recordset; the loop stops when EOF is reached, so an empty
                ' result adds no rows.
                vmo_rsGouMei.MoveNext()
            Loop
            vgo_DB.CommitTrans()
        Catch ex As Exception
            TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            vgo_DB.RollbackTrans()
            Throw ex
        End Try

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    ''' <summary>
    ''' Builds a parameterised Jet UPDATE that changes 報告状況 from 0 to 1 on the rows that match the
    ''' given company code, transmission date and due date.
    ''' </summary>
    Private Sub pnss_IchiUpdate()

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim Comm As New Command

        Comm = vgo_DB.ViewsCommand("")

        Comm.CommandText = "PARAMETERS 委託者コード Text, " & "納付期限 Text, " & "データ伝送日 DateTime; " & "UPDATE 合計報告TBL " & "SET 合計報告TBL.報告状況 = 1 " & "WHERE " & "(" & "((合計報告TBL.報告状況)=0) AND " & "((合計報告TBL.委託者コード)=[委託者コード]) AND " & "((合計報告TBL.データ伝送日)=[データ伝送日]) AND " & "((合計報告TBL.納付期限)=[納付期限])" & ");"

        With Comm

            .Parameters(0) = olbl_IraiNin.Text
            .Parameters(1) = olbl_KouGin.Text
            .Parameters(2) = olbl_Siten.Text
            .Parameters(3) = olbl_Yokin.Text
            .Parameters(4) = vgu_GouIch.KozaNo
            .Parameters(5) = VB6.Format(olbl_KigenNen.Text & "/" & olbl_KigenTuki.Text & "/" & olbl_KigenBi.Text, "yy/mm/dd")
            .Parameters(6) = VB6.Format(vgu_GouIch.SosinNen & "/" & olbl_SosinTuki.Text & "/" & olbl_SosinBi.Text, "yyyy/mm/dd")

            .Execute()

        End With

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    ''' <summary>
    ''' Enables or disables every navigation and action button on this form together, using vvs_flg.
    ''' </summary>
    Public Sub pfss_KekkaButtonEnabled(ByRef vvo_fm As System.Windows.Forms.Form, ByRef vvs_flg As Boolean)

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        With vvo_fm
            ocmd_Syukin.Enabled = vvs_flg
            ocmd_Sosin.Enabled = vvs_flg
            ocmd_Syokai.Enabled = vvs_flg
            ossc_ToSyokai(0).Enabled = vvs_flg
            ossc_ToIchiran(0).Enabled = vvs_flg
            ocsc_End(0).Enabled = vvs_flg
            ossc_TotalReport(0).Enabled = vvs_flg
        End With

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub
    '-----------------------------------------------
    '　処理概要：VisibleChanged処理
    '　      関数：Form_VisibleChanged()
    '　      引数：
    '　    戻り値：
    '　     機能：VisibleChangedイベントを矛盾なく動作させる為のイベント
    '　　　　　　：フォーカス制御：処理中は入力不可にする
    '　特記事項：
    '　　機能ＩＤ：1.2.1.1
    '-----------------------------------------------
    Private Sub FM_SIM12_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ' 自画面のVisible=Trueの時のみ
        If Me.Visible = True And visibleEvent = True Then

            ' Disables the form, processes the pending messages with DoEvents, then restores the
            ' previous Enabled state. Input queued while the form was busy reaches a disabled form
            ' and is dropped.
            Dim buf As Boolean = Me.Enabled
            Me.Enabled = False
            System.Windows.Forms.Application.DoEvents()
            Me.Enabled = buf

        End If

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub

End Class
