' Shows the detail lines of one transfer file in a grid, refreshing them each time the form
' becomes visible. GridRequery builds two queries keyed on vgs_FileNO: header rows from 振込HTTBL
' limited to type codes 11 and 12, and detail rows from 給賞ＤTBL joined to CS預金種目. The header's ソート順
' then picks the sort order for the detail rows, which are bound to the grid. Load must run before
' the first requery because it fills ocsc_ToolButton(0), which GridRequery focuses. The back
' button closes both recordsets and hides the form instead of closing it, so the next show queries
' again.
Option Strict Off
Option Explicit On
Imports Communicate.ComClass
Imports Tax.ComClass
Imports FBWCOMMN.cMSG
Imports VB = Microsoft.VisualBasic
Imports FTRLibrary.PCBank.FBWCommon
Imports PCBank.FBWCommon

Partial Friend Class FM_KYS03
	Inherits PCBank.FBWCommon.BaseForm
	'************************************************************************************************
	'*
	'*　機能          : フォームが表示されるたびに情報の更新を行う
	'*
	'*　機能説明      　: 明細内容を表示する
	'*
	'************************************************************************************************

	Private vms_SQL_Meisai As String
	''' <summary>
	''' Grid-bound detail recordset, assigned from vmo_rs_Orign only after the sort order has been
	''' set on that recordset.
	''' </summary>
	Private vmo_RS_Meisai As New FTRLibrary.PCBank.FBWCommon.DB.Recordset
	Private vmo_RS_Head As New FTRLibrary.PCBank.FBWCommon.DB.Recordset

    ''' <summary>
    ''' Detail recordset as returned by the query; its Sort is set here, and the back button closes
    ''' it.
    ''' </summary>
    Private vmo_rs_Orign As New FTRLibrary.PCBank.FBWCommon.DB.Recordset

    Private vms_SQL_Head As String

	''' <summary>
	''' One-element array; Load puts ocsc_ToolButton_0 in slot 0, and that slot is the back button.
	''' </summary>
	Private ocsc_ToolButton(0) As System.Windows.Forms.Button

	''' <summary>
	''' Reset to 999 in Load and on every back press.
	''' </summary>
	Private vms_ToolButtonIndex As Integer

	''' <summary>
	''' When True, a user close goes ahead; when False, FormClosing shows pfss_UnloadMSG and cancels
	''' the close.
	''' </summary>
	Dim vms_UnloadFlg As Boolean = True

	Private Sub FM_KYS03_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged

		TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

		' VisibleChanged also fires when the form is hidden, so the requery runs only when the
		' form is being shown.
		If Me.Visible = False Then
			TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
			Exit Sub
		End If

		' Requerying on every show keeps the grid in step with the current vgs_FileNO.
		Call GridRequery()

		TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub

	Private Sub GridRequery()
		'*
		'*	機能			: フォームが表示されるたびに情報の更新を行う
		'*	引数			: なし
		'*	備考			: なし
		'*
		'----------------------------------------------------------------------------------------------------

		TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

		If Me.Visible = False Then
			TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
			Exit Sub
		End If

    ' 見出し用SQL
      vms_SQL_Head = "SELECT DISTINCTROW "
    vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.ファイル識別番号, "
    vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.種別名, "
    vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.ファイル内容, "
    vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.作成者, "
    vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.作成日, "
    vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.銀行センター確認コード, "
    vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.処理状態, "
    vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.種別コード, "
    vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.依頼人コード, "
    vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.取組日, "
    vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.仕向銀行コード, "
    vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.仕向支店コード, "
    vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.データ送信件数, "
    vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.データ合計件数, "
    vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.合計金額, "
    vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.振込手数料合計, "
      vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.ソート順, "
      vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.口座番号 "
    vms_SQL_Head = vms_SQL_Head & "From 振込HTTBL "
    ' vgs_FileNO is inserted as unquoted text, so the statement parses only if it reads as a
    ' number literal.
    vms_SQL_Head = vms_SQL_Head & "Where (((振込HTTBL.ファイル識別番号) ="
    vms_SQL_Head = vms_SQL_Head & vgs_FileNO & ") "
    vms_SQL_Head = vms_SQL_Head & "           And ((振込HTTBL.種別コード) = 11 "
    vms_SQL_Head = vms_SQL_Head & "            Or (振込HTTBL.種別コード) = 12)) "
      ' Newest first, so when the recordset opens on its first row, the ソート順 read below comes from
      ' the most recent matching header.
      vms_SQL_Head = vms_SQL_Head & "ORDER BY 振込ＨＴTBL.作成日 DESC;"

    vmo_RS_Head = cdz_Common.vgo_DB.Execute(vms_SQL_Head)

    ' 給与データを取得するＳＱＬ
      vms_SQL_Meisai = "SELECT DISTINCTROW "
    vms_SQL_Meisai = vms_SQL_Meisai & "CS預金種目.内容, "
    vms_SQL_Meisai = vms_SQL_Meisai & "給賞ＤTBL.ファイル識別番号, "
    vms_SQL_Meisai = vms_SQL_Meisai & "給賞ＤTBL.ID, "
    vms_SQL_Meisai = vms_SQL_Meisai & "給賞ＤTBL.被仕向銀行コード, "
    vms_SQL_Meisai = vms_SQL_Meisai & "給賞ＤTBL.被仕向支店コード, "
    vms_SQL_Meisai = vms_SQL_Meisai & "給賞ＤTBL.預金種目, "
    vms_SQL_Meisai = vms_SQL_Meisai & "Format(給賞ＤTBL.口座番号,'0') as 口座番号 , "
    vms_SQL_Meisai = vms_SQL_Meisai & "給賞ＤTBL.預金者名ソートカナ, "
    vms_SQL_Meisai = vms_SQL_Meisai & "給賞ＤTBL.振込金額, "
    vms_SQL_Meisai = vms_SQL_Meisai & "Format(給賞ＤTBL.社員コード,'0') as 社員コード ,"
    ' The unformatted code is kept for sorting, because the text from Format sorts by characters
    ' ("10" before "9"), while the raw value puts 9 before 10.
    vms_SQL_Meisai = vms_SQL_Meisai & "給賞ＤTBL.社員コード as ソート社員コード ,"
    vms_SQL_Meisai = vms_SQL_Meisai & "Format(給賞ＤTBL.所属コード,'0') as 所属コード , "
    vms_SQL_Meisai = vms_SQL_Meisai & "給賞ＤTBL.振込手数料, "
    vms_SQL_Meisai = vms_SQL_Meisai & "給賞ＤTBL.明細作成日, "
    ' Each IIf prefers the kanji name and falls back to kana; for example, a Null 預金者名漢字 gives
    ' 受取人名 the value of 預金者名カナ.
    vms_SQL_Meisai = vms_SQL_Meisai & "IIf([預金者名漢字] Is Null,"
    vms_SQL_Meisai = vms_SQL_Meisai & "    [預金者名カナ],"
    vms_SQL_Meisai = vms_SQL_Meisai & "    [預金者名漢字]) AS 受取人名, "
    vms_SQL_Meisai = vms_SQL_Meisai & "IIf([被仕向銀行名漢字] Is Null,"
    vms_SQL_Meisai = vms_SQL_Meisai & "    [被仕向銀行名カナ],"
    vms_SQL_Meisai = vms_SQL_Meisai & "    [被仕向銀行名漢字]) AS 銀行名, "
    vms_SQL_Meisai = vms_SQL_Meisai & "IIf([被仕向支店名漢字] Is Null,"
    vms_SQL_Meisai = vms_SQL_Meisai & "    [被仕向支店名カナ],"
    vms_SQL_Meisai = vms_SQL_Meisai & "    [被仕向支店名漢字]) AS 支店名, "
    vms_SQL_Meisai = vms_SQL_Meisai & "給賞ＤTBL.預金者名漢字, "
    vms_SQL_Meisai = vms_SQL_Meisai & "給賞ＤTBL.預金者名カナ "
    vms_SQL_Meisai = vms_SQL_Meisai & "FROM 給賞ＤTBL "
    ' The INNER JOIN drops any detail row whose 預金種目 has no matching code in CS預金種目.
    vms_SQL_Meisai = vms_SQL_Meisai & "INNER JOIN CS預金種目 "
    vms_SQL_Meisai = vms_SQL_Meisai & "ON 給賞ＤTBL.預金種目 = CS預金種目.コード "
    vms_SQL_Meisai = vms_SQL_Meisai & "WHERE (((給賞ＤTBL.ファイル識別番号)="
    vms_SQL_Meisai = vms_SQL_Meisai & vgs_FileNO & ") "
    ' Rows with a zero transfer amount are left out of the grid.
    vms_SQL_Meisai = vms_SQL_Meisai & "AND ((給賞ＤTBL.振込金額)<>0));"

    vmo_rs_Orign = cdz_Common.vgo_DB.Execute(vms_SQL_Meisai)

    ' Each case ends with [ID] as a tie-breaker so that equal keys keep a fixed order; a ソート順
    ' outside 0–4 sets no Sort and leaves the query order.
    Select Case vmo_RS_Head.Fields("ソート順").Value
      Case 0
        vmo_rs_Orign.Sort = "[ID]"
      Case 1
        vmo_rs_Orign.Sort = "[被仕向銀行コード],[被仕向支店コード],[預金者名ソートカナ],[ID]"
      Case 2
        vmo_rs_Orign.Sort = "[被仕向銀行コード],[被仕向支店コード],[ソート社員コード],[ID]"
      Case 3
        vmo_rs_Orign.Sort = "[預金者名ソートカナ],[ID]"
      Case 4
        vmo_rs_Orign.Sort = "[ソート社員コード],[ID]"
    End Select

      vmo_RS_Meisai = vmo_rs_Orign

    ' The grid's rows come from this binding, so it must be set after the sort.
    odat_Meisai_KYS31.DataSource = vmo_RS_Meisai.DataSource

		' Depends on Load having filled ocsc_ToolButton(0).
		ocsc_ToolButton(0).Focus()

		TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
	End Sub

	Private Sub FM_KYS03_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		'*
		'*	機能			: 初期処理
		'*	引数			: なし
		'*	備考			: なし
		'*
		'----------------------------------------------------------------------------------------------------
		Dim lng_Align As Integer
		Dim lng_Cnt As Integer

		TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        With Me.odbg_Meisai_KYS31

            'フォーム中央位置指定
            Call pfss_Centering(Me)

            ' Copies each column's cell alignment to its header, so headers line up with their
            ' data.
            For lng_Cnt = 0 To .ColumnCount - 1
                lng_Align = .Columns(lng_Cnt).DefaultCellStyle.Alignment

                .Columns(lng_Cnt).HeaderCell.Style.Alignment = lng_Align
            Next
        End With

		vms_ToolButtonIndex = 999

		ocsc_ToolButton(0) = Me.ocsc_ToolButton_0

		TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

	End Sub

    Private Sub FM_KYS03_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        '*
        '*       機能          : フォームのアンロード時に発生するイベントの記述
        '*       引数          : Cancel As Integer - 0:イベントをキャンセルしない。
        '*                                           0以外:イベントをキャンセルする。
        '*                     : UnloadMode As Integer - ユーザーがフォームを閉じたときに設定される値
        '*-----------------------------------------------------------------------------------------------------

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        ' Cancel is worked on as a local copy and written back at the end, so a close not made by
        ' the user passes through unchanged.
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason

        Select Case UnloadMode
            Case System.Windows.Forms.CloseReason.UserClosing
                ' The empty True branch lets the user's close go ahead without a message.
                If vms_UnloadFlg = True Then
                Else
                    Call cdz_Common.pfss_UnloadMSG()
                    Cancel = True
                End If
        End Select

        eventArgs.Cancel = Cancel

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_ToolButton_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_0.Click
        '*
        '*	機能			: フォーム上のツールバーの「戻る」ボタンが押下されたとき
        '*	引数			: Index As Integer - 押されたボタンのIndex
        '*	備考			: なし
        '*
        '----------------------------------------------------------------------------------------------------

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Dim Index As Integer
        ' The back button is always passed as index 0.
        Index = 0

        Call ocsc_ToolButton_Click(Index)

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_ToolButton_Click(ByRef Index As Integer)
        '*
        '*	機能			: フォーム上のツールバーの「戻る」ボタンが押下されたとき
        '*	引数			: Index As Integer - 押されたボタンのIndex
        '*	備考			: なし
        '*
        '----------------------------------------------------------------------------------------------------

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        ' Both recordsets are closed before hiding. The next show rebuilds them through
        ' VisibleChanged and GridRequery.
        vms_ToolButtonIndex = 999

        vmo_RS_Head.Close()

        vmo_rs_Orign.Close()

        ' The form is hidden, not closed, so it stays loaded for reuse and FormClosing does not
        ' run.
        Me.Hide()

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

	Private Sub odbg_Meisai_KYS31_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles odbg_Meisai_KYS31.CellMouseDown

		TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

		Select Case e.Button
			Case System.Windows.Forms.MouseButtons.Left
			Case System.Windows.Forms.MouseButtons.Right
				' RowIndex is -1 for a header click, so only data rows get selected.
				If e.RowIndex >= 0 Then
					'クリックされたセルの行にカレントセルを移動
					Me.odbg_Meisai_KYS31.Rows(e.RowIndex).Selected = True
				End If
		End Select

		TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub

	Private Sub odbg_Meisai_KYS31_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles odbg_Meisai_KYS31.RowEnter

		TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

		' The entering row is selected only while the detail recordset holds records.
		If vmo_RS_Meisai.RecordCount > 0 Then
            Me.odbg_Meisai_KYS31.Rows(e.RowIndex).Selected = True
		End If

		TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub

End Class
