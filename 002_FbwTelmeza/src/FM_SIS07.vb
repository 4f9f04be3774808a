' Copies one resident-tax payment file, chosen by vgs_FileNO, from the local database into the
' file-post database on another drive. Load reads the file's header row into vmo_RS_Head and shows
' its status, memo, creator, due date, count and total. It also fills the destination, sender and
' comment combo boxes from past transfer memos. The send button validates the inputs and then
' calls pnss_FileSend. That method writes the header and every detail row into the BX tables in
' one transaction, saves the memos, closes the post database and updates the local header through
' pffs_Post_HTBL. Load must run before pnss_FileSend, because the header INSERT reads its values
' from vmo_RS_Head.
Imports FBWCommon
Imports FBWCommon.Controls

Imports FTRLibrary
Imports System.Data.OleDb
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Imports PCBank.FBWCN
Imports PCBank.Options


Partial Friend Class FM_SIS07
	Inherits PCBank.FBWCommon.BaseForm
	''' <summary>
	''' Holds the single header row for the current file. It is filled once in Load and read again,
	''' field by field, when pnss_FileSend builds the header INSERT. The data shown on screen and
	''' the data copied therefore come from the same row.
	''' </summary>
	Private vmo_RS_Head As FTRLibrary.PCBank.FBWCommon.DB.Recordset = New FTRLibrary.PCBank.FBWCommon.DB.Recordset
	
	''' <summary>
	''' Sets the captions, resets the shared cgs_Post_ID to "0" and sets FM_SIM01's work-flag label
	''' to "1". It then loads the header with its status, kind and deposit-type texts, and fills the
	''' three memo combos. Only the current row of the header query is read. No check is made that
	''' the query found a row.
	''' </summary>
	Private Sub FM_SIS07_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Dim alo_Cmd As New FTRLibrary.PCBank.FBWCommon.DB.Command
		Dim als_sql As String
		Dim alo_RS As New FTRLibrary.PCBank.FBWCommon.DB.Recordset
		Dim ali_i As Integer
		Dim als_Sql_Head As String
		Me.pfss_Centering(Me)
		olbl_Title.Text = "他のパソコンのファイルポストに、納付データを転送します｡"
		ofra_Detail.Text = " 納付データの詳細 "
		olbl_MemoTitle.Text = "納付内容メモ"
		olbl_TheDayTitle.Text = "納付期限"
		olbl_CountTitle.Text = "送信件数"
		olbl_KingakuTitle.Text = "合計税額"
		cgs_Post_ID = "0"
		FM_SIM01.olbl_wk_flg.Text = "1"
		'２００５／４／１９　ＤＢのダイレクト追加に書き換える
		'２００４／１１／２９　全てのデータの表示を0:SP処理遂行不可以外に変更
		als_Sql_Head = "SELECT DISTINCTROW "
		als_Sql_Head = als_Sql_Head + "個税ＨＴTBL.ファイル識別番号, "
		als_Sql_Head = als_Sql_Head + "個税ＨＴTBL.種別名, "
		als_Sql_Head = als_Sql_Head + "個税ＨＴTBL.ファイル内容, "
		als_Sql_Head = als_Sql_Head + "個税ＨＴTBL.作成者, "
		als_Sql_Head = als_Sql_Head + "個税ＨＴTBL.作成日, "
		als_Sql_Head = als_Sql_Head + "個税ＨＴTBL.銀行センター確認コード, "
		als_Sql_Head = als_Sql_Head + "個税ＨＴTBL.処理状態, "
		als_Sql_Head = als_Sql_Head + "個税ＨＴTBL.データ区分１, "
		als_Sql_Head = als_Sql_Head + "個税ＨＴTBL.種別コード, "
		als_Sql_Head = als_Sql_Head + "個税ＨＴTBL.ＣＤ区分, "
		als_Sql_Head = als_Sql_Head + "個税ＨＴTBL.委託者コード, "
		als_Sql_Head = als_Sql_Head + "個税ＨＴTBL.取引支店コード, "
		als_Sql_Head = als_Sql_Head + "個税ＨＴTBL.納期限, "
		als_Sql_Head = als_Sql_Head + "個税ＨＴTBL.納付月分, "
		als_Sql_Head = als_Sql_Head + "個税ＨＴTBL.委託者名漢字, "
		als_Sql_Head = als_Sql_Head + "個税ＨＴTBL.委託者名カナ, "
		als_Sql_Head = als_Sql_Head + "個税ＨＴTBL.住所漢字, "
		als_Sql_Head = als_Sql_Head + "個税ＨＴTBL.住所カナ, "
		als_Sql_Head = als_Sql_Head + "個税ＨＴTBL.データ区分８, "
		als_Sql_Head = als_Sql_Head + "個税ＨＴTBL.給与合計件数, "
		als_Sql_Head = als_Sql_Head + "個税ＨＴTBL.給与合計金額, "
		als_Sql_Head = als_Sql_Head + "個税ＨＴTBL.退職合計件数, "
		als_Sql_Head = als_Sql_Head + "個税ＨＴTBL.退職合計金額, "
		als_Sql_Head = als_Sql_Head + "個税ＨＴTBL.合計件数, "
		als_Sql_Head = als_Sql_Head + "個税ＨＴTBL.データ送信件数, "
		als_Sql_Head = als_Sql_Head + "個税ＨＴTBL.データ合計件数, "
		als_Sql_Head = als_Sql_Head + "個税ＨＴTBL.合計金額, "
		als_Sql_Head = als_Sql_Head + "個税ＨＴTBL.銀行コード, "
		als_Sql_Head = als_Sql_Head + "個税ＨＴTBL.銀行名漢字, "
		als_Sql_Head = als_Sql_Head + "個税ＨＴTBL.銀行名カナ, "
		als_Sql_Head = als_Sql_Head + "個税ＨＴTBL.支店コード, "
		als_Sql_Head = als_Sql_Head + "個税ＨＴTBL.支店名漢字, "
		als_Sql_Head = als_Sql_Head + "個税ＨＴTBL.支店名カナ, "
		als_Sql_Head = als_Sql_Head + "個税ＨＴTBL.預金種目, "
		als_Sql_Head = als_Sql_Head + "個税ＨＴTBL.口座番号, "
		als_Sql_Head = als_Sql_Head + "個税ＨＴTBL.ソート順, "
		' Three joined code tables each have a column named 内容, so later lookups must use
		' qualified names such as "CS処理状態.内容" to pick the right one.
		als_Sql_Head = als_Sql_Head + "CS処理状態.内容, "
		als_Sql_Head = als_Sql_Head + "CS種別.内容, "
		als_Sql_Head = als_Sql_Head + "CS預金種目.内容, "
        als_Sql_Head = als_Sql_Head + "個税ＨＴTBL.当方センター確認コード "
        ' These are inner joins, so a header whose status, kind or deposit-type code has no
        ' matching row in its code table produces no row at all.
        als_Sql_Head = als_Sql_Head + "FROM ((個税ＨＴTBL INNER JOIN CS処理状態 "
        als_Sql_Head = als_Sql_Head + "ON 個税ＨＴTBL.処理状態 = CS処理状態.コード) "
        als_Sql_Head = als_Sql_Head + "INNER JOIN CS種別 ON "
        als_Sql_Head = als_Sql_Head + "個税ＨＴTBL.種別コード = CS種別.コード) "
        als_Sql_Head = als_Sql_Head + "INNER JOIN CS預金種目 ON "
        als_Sql_Head = als_Sql_Head + "個税ＨＴTBL.預金種目 = CS預金種目.コード "
        ' The file number goes into the SQL as a bare value without quotes, so vgs_FileNO must
        ' hold a numeric ID.
        als_Sql_Head = als_Sql_Head + "WHERE (((個税ＨＴTBL.ファイル識別番号)=" & vgs_FileNO & "));"
		vmo_RS_Head = vgo_DB.Execute(als_Sql_Head)
		' A DBNull status, memo or creator is shown as an empty string. The due date, count and
		' amount below get no such check.
		olbl_Status.Text = CStr(IIf(IsDBNull(vmo_RS_Head.Fields("CS処理状態.内容").Value), "", vmo_RS_Head.Fields("CS処理状態.内容").Value))
		olbl_Memo.Text = CStr(IIf(IsDBNull(vmo_RS_Head.Fields("ファイル内容").Value), "", vmo_RS_Head.Fields("ファイル内容").Value))
		olbl_SakuseiSya.Text = CStr(IIf(IsDBNull(vmo_RS_Head.Fields("作成者").Value), "", vmo_RS_Head.Fields("作成者").Value))
		'二艇の月付は、画面表示のみ標準に変換
		olbl_TheDay.Text = VB6.Format(Val(Mid(vmo_RS_Head.Fields("納期限").Value, 1, 2)), "@@") & "/" & VB6.Format(Val(Mid(vmo_RS_Head.Fields("納期限").Value, 3, 2)), "@@") & "/" & VB6.Format(Val(Mid(vmo_RS_Head.Fields("納期限").Value, 5, 2)), "@@")
		' "#,##0" adds thousands separators and always keeps at least one digit. For example,
		' 1234567 is shown as "1,234,567" and 0 as "0".
		olbl_Count.Text = VB6.Format(vmo_RS_Head.Fields("データ送信件数").Value, "#,##0")
		olbl_Kingaku.Text = VB6.Format(vmo_RS_Head.Fields("合計金額").Value, "#,##0")
		Call pfss_Drive_Syoki(odrv_Drive)


		' Memo kind 0 fills the destination combo, kind 1 the sender combo and kind 2 the comment
		' combo. Rows come newest first because of ORDER BY 更新日時 DESC. pnss_FileSend passes the
		' same kind numbers to pfss_Memo_Upd.
		For ali_i = 0 To 2
			als_sql = "SElECT メモ "
			als_sql = als_sql + " from 転送メモ履歴TBL "
			als_sql = als_sql + " where メモ種類 = " & ali_i & ""
			als_sql = als_sql + " ORDER BY 更新日時 DESC "
			alo_RS = vgo_DB.Execute(als_sql)
			' The RecordCount check skips an empty result before MoveFirst is called. Null memo
			' values are skipped inside the loop, so they never become blank items.
			If alo_RS.RecordCount <> 0 Then
				alo_RS.MoveFirst()
				While alo_RS.EOF <> True
					If IsDBNull(alo_RS.Fields("メモ").Value) <> True Then
						Select Case ali_i
							Case 0
								ocbo_Atesaki.Items.Add(alo_RS.Fields("メモ").Value)
							Case 1
								ocbo_TensoSya.Items.Add(alo_RS.Fields("メモ").Value)
							Case 2
								ocbo_Comment.Items.Add(alo_RS.Fields("メモ").Value)
						End Select
					End If
					alo_RS.MoveNext()
				End While
			End If
		Next ali_i

		Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub
	''' <summary>
	''' Every edit of the destination text is passed to pfss_Drive_Find together with the drive
	''' control. Picking a remembered destination therefore runs the drive lookup with that text.
	''' </summary>
	Private Sub ocbo_Atesaki_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocbo_Atesaki.TextChanged
		Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		Call pfss_Drive_Find(odrv_Drive, ocbo_Atesaki.Text)
		Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub
	''' <summary>
	''' The button and the whole form stay disabled while the send runs. DoEvents then processes any
	''' queued input while the form is still disabled, so clicks made during the transfer are not
	''' acted on afterwards.
	''' </summary>
	Private Sub ocmd_ToolButton_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_ToolButton_0.Click
		Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		ocmd_ToolButton_0.Enabled = False
		Me.Enabled = False
		Call ocmd_ToolButton_Click(0)
		System.Windows.Forms.Application.DoEvents()
		Me.Enabled = True
		ocmd_ToolButton_0.Enabled = True
		Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub
	Private Sub ocmd_ToolButton_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_ToolButton_1.Click
		Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		Call ocmd_ToolButton_Click(1)
		Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub
	''' <summary>
	''' Index 0 validates the inputs and sends the file; index 1 closes the form. Both set
	''' FM_SIM01.vms_UnCancel: True after a send attempt, False on cancel. Checks run in a fixed
	''' order and stop at the first failure, which gets the focus: drive, then a non-blank
	''' destination (message 7078), then pffs_MemoCmbErrCheck on the destination, sender and
	''' comment. The sender and comment may be blank, but they still pass through the memo check.
	''' </summary>
	Private Sub ocmd_ToolButton_Click(ByRef Index As Integer)
		Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
		Select Case Index
			Case 0
				If Not pffs_Drive_Check(odrv_Drive) Then
					odrv_Drive.Focus()
					Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
					Exit Sub
				End If
				If Trim(ocbo_Atesaki.Text) = "" Then
					Call pfss_ErrMsg(7078)
					ocbo_Atesaki.Focus()
					Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
					Exit Sub
				End If
				If Not pffs_MemoCmbErrCheck(ocbo_Atesaki.Text) Then
					ocbo_Atesaki.Focus()
					Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
					Exit Sub
				End If
				If Not pffs_MemoCmbErrCheck(ocbo_TensoSya.Text) Then
					ocbo_TensoSya.Focus()
					Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
					Exit Sub
				End If
				If Not pffs_MemoCmbErrCheck(ocbo_Comment.Text) Then
					ocbo_Comment.Focus()
					Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
					Exit Sub
				End If
				pnss_FileSend()
				FM_SIM01.vms_UnCancel = True
			Case 1
				Me.Close()
                Me.Dispose()
				FM_SIM01.vms_UnCancel = False
		End Select
		Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
	End Sub


	''' <summary>
	''' Opens the post database under handle 99 and checks its version. Inside one transaction it
	''' inserts the header, reads back the new header's ID and inserts each local detail row with
	''' that ID, then stores any non-blank memos. After committing, it records the memo info in
	''' shared state, closes the post database, updates the local header, refreshes FM_SIM01's list
	''' and closes this form.
	''' </summary>
	Private Sub pnss_FileSend()
		Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Dim alo_Rs_Head As New FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim alo_RS_Data As New FTRLibrary.PCBank.FBWCommon.DB.Recordset
		Dim alo_RS_Dummy As New FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim alo_Cmd As New FTRLibrary.PCBank.FBWCommon.DB.Command
        Dim ali_Loop As Integer
        Dim ali_RecCount As Integer
        Dim ali_X As Integer
        Dim ali_FileNo_box As Integer
		Try
			' The post database path is the first two characters of the selected drive followed by
			' vgs_Box_NDBPath. For example, a drive value beginning "e:" gives "e:" plus that
			' path. If the open fails, the drive control gets the focus and nothing is written.
			If Not pffs_OpenPostMDB(99, Mid(odrv_Drive.Drive, 1, 2) & cdz_Common.vgs_Box_NDBPath) Then
				odrv_Drive.Focus()
				Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
				Exit Sub
			End If
			' After a failed version check the post database is disposed here, because no later
			' step will close it.
			If Not pffs_Post_Version_Check(99) Then
				Call vgo_DB_BOX.Dispose()
				odrv_Drive.Focus()
				Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
				Exit Sub
			End If
			Me.Enabled = False
			alo_RS_Dummy = vgo_DB_BOX.Execute("BX個税ＨＴTBL")
			' Everything up to CommitTrans runs in this transaction: the header, the details and
			' the memo updates. The Catch block rolls it back, so the post database does not keep
			' only part of the file.
			vgo_DB_BOX.BeginTrans()
			'書き込み処理
			Dim als_sql_Head As String
			als_sql_Head = ""
			' The columns follow the local header query, except that ファイル識別番号 is left out so the
			' post table assigns its own ID. Four columns are added: the transfer time and the
			' three transfer memos.
			als_sql_Head = als_sql_Head + "INSERT INTO BX個税ＨＴTBL("
			als_sql_Head = als_sql_Head + "種別名, "
			als_sql_Head = als_sql_Head + "ファイル内容, "
			als_sql_Head = als_sql_Head + "作成者, "
			als_sql_Head = als_sql_Head + "作成日, "
			als_sql_Head = als_sql_Head + "銀行センター確認コード, "
			als_sql_Head = als_sql_Head + "処理状態, "
			als_sql_Head = als_sql_Head + "データ区分1, "
			als_sql_Head = als_sql_Head + "種別コード, "
			als_sql_Head = als_sql_Head + "CD区分, "
			als_sql_Head = als_sql_Head + "委託者コード, "
			als_sql_Head = als_sql_Head + "取引支店コード, "
			als_sql_Head = als_sql_Head + "納期限, "
			als_sql_Head = als_sql_Head + "納付月分, "
			als_sql_Head = als_sql_Head + "委託者名漢字, "
			als_sql_Head = als_sql_Head + "委託者名カナ, "
			als_sql_Head = als_sql_Head + "住所漢字, "
			als_sql_Head = als_sql_Head + "住所カナ, "
			als_sql_Head = als_sql_Head + "データ区分8, "
			als_sql_Head = als_sql_Head + "給与合計件数, "
			als_sql_Head = als_sql_Head + "給与合計金額, "
			als_sql_Head = als_sql_Head + "退職合計件数, "
			als_sql_Head = als_sql_Head + "退職合計金額, "
			als_sql_Head = als_sql_Head + "合計件数, "
			als_sql_Head = als_sql_Head + "データ送信件数, "
			als_sql_Head = als_sql_Head + "データ合計件数, "
			als_sql_Head = als_sql_Head + "合計金額, "
			als_sql_Head = als_sql_Head + "銀行コード, "
			als_sql_Head = als_sql_Head + "銀行名漢字, "
			als_sql_Head = als_sql_Head + "銀行名カナ, "
			als_sql_Head = als_sql_Head + "支店コード, "
			als_sql_Head = als_sql_Head + "支店名漢字, "
			als_sql_Head = als_sql_Head + "支店名カナ, "
			als_sql_Head = als_sql_Head + "預金種目, "
			als_sql_Head = als_sql_Head + "口座番号, "
			als_sql_Head = als_sql_Head + "ソート順, "
			als_sql_Head = als_sql_Head + "当方センター確認コード, "
			als_sql_Head = als_sql_Head + "転送日時, "
			als_sql_Head = als_sql_Head + "転送メモ・宛先, "
			als_sql_Head = als_sql_Head + "転送メモ・転送者, "
			als_sql_Head = als_sql_Head + "転送メモ・コメント "
			als_sql_Head = als_sql_Head + ") VALUES ("
			' Each header value passes through SqlRC0 and is wrapped in double quotes, so every
			' value, numbers included, goes in as a quoted literal. The finished statement then
			' passes through SqlRC1.
			als_sql_Head = als_sql_Head + """" & cdz_Common.SqlRC0(vmo_RS_Head.Fields("種別名").Value) & """, "
			als_sql_Head = als_sql_Head + """" & cdz_Common.SqlRC0(vmo_RS_Head.Fields("ファイル内容").Value) & """, "

			als_sql_Head = als_sql_Head + """" & cdz_Common.SqlRC0(vmo_RS_Head.Fields("作成者").Value) & """, "
			als_sql_Head = als_sql_Head + """" & cdz_Common.SqlRC0(vmo_RS_Head.Fields("作成日").Value) & """, "
			als_sql_Head = als_sql_Head + """" & cdz_Common.SqlRC0(vmo_RS_Head.Fields("銀行センター確認コード").Value) & """, "
			als_sql_Head = als_sql_Head + """" & cdz_Common.SqlRC0(vmo_RS_Head.Fields("処理状態").Value) & """, "
			als_sql_Head = als_sql_Head + """" & cdz_Common.SqlRC0(vmo_RS_Head.Fields("データ区分1").Value) & """, "
			als_sql_Head = als_sql_Head + """" & cdz_Common.SqlRC0(vmo_RS_Head.Fields("種別コード").Value) & """, "

			als_sql_Head = als_sql_Head + """" & cdz_Common.SqlRC0(vmo_RS_Head.Fields("CD区分").Value) & """, "
			als_sql_Head = als_sql_Head + """" & cdz_Common.SqlRC0(vmo_RS_Head.Fields("委託者コード").Value) & """, "
			als_sql_Head = als_sql_Head + """" & cdz_Common.SqlRC0(vmo_RS_Head.Fields("取引支店コード").Value) & """, "
			als_sql_Head = als_sql_Head + """" & cdz_Common.SqlRC0(vmo_RS_Head.Fields("納期限").Value) & """, "
			als_sql_Head = als_sql_Head + """" & cdz_Common.SqlRC0(vmo_RS_Head.Fields("納付月分").Value) & """, "

			als_sql_Head = als_sql_Head + """" & cdz_Common.SqlRC0(vmo_RS_Head.Fields("委託者名漢字").Value) & """, "
			als_sql_Head = als_sql_Head + """" & cdz_Common.SqlRC0(vmo_RS_Head.Fields("委託者名カナ").Value) & """, "
			als_sql_Head = als_sql_Head + """" & cdz_Common.SqlRC0(vmo_RS_Head.Fields("住所漢字").Value) & """, "
			als_sql_Head = als_sql_Head + """" & cdz_Common.SqlRC0(vmo_RS_Head.Fields("住所カナ").Value) & """, "
			als_sql_Head = als_sql_Head + """" & cdz_Common.SqlRC0(vmo_RS_Head.Fields("データ区分8").Value) & """, "
			als_sql_Head = als_sql_Head + """" & cdz_Common.SqlRC0(vmo_RS_Head.Fields("給与合計件数").Value) & """, "
			als_sql_Head = als_sql_Head + """" & cdz_Common.SqlRC0(vmo_RS_Head.Fields("給与合計金額").Value) & """, "
			als_sql_Head = als_sql_Head + """" & cdz_Common.SqlRC0(vmo_RS_Head.Fields("退職合計件数").Value) & """, "
			als_sql_Head = als_sql_Head + """" & cdz_Common.SqlRC0(vmo_RS_Head.Fields("退職合計金額").Value) & """, "
			als_sql_Head = als_sql_Head + """" & cdz_Common.SqlRC0(vmo_RS_Head.Fields("合計件数").Value) & """, "
			als_sql_Head = als_sql_Head + """" & cdz_Common.SqlRC0(vmo_RS_Head.Fields("データ送信件数").Value) & """, "
			als_sql_Head = als_sql_Head + """" & cdz_Common.SqlRC0(vmo_RS_Head.Fields("データ合計件数").Value) & """, "
			als_sql_Head = als_sql_Head + """" & cdz_Common.SqlRC0(vmo_RS_Head.Fields("合計金額").Value) & """, "
			als_sql_Head = als_sql_Head + """" & cdz_Common.SqlRC0(vmo_RS_Head.Fields("銀行コード").Value) & """, "
			als_sql_Head = als_sql_Head + """" & cdz_Common.SqlRC0(vmo_RS_Head.Fields("銀行名漢字").Value) & """, "
			als_sql_Head = als_sql_Head + """" & cdz_Common.SqlRC0(vmo_RS_Head.Fields("銀行名カナ").Value) & """, "

			als_sql_Head = als_sql_Head + """" & cdz_Common.SqlRC0(vmo_RS_Head.Fields("支店コード").Value) & """, "
			als_sql_Head = als_sql_Head + """" & cdz_Common.SqlRC0(vmo_RS_Head.Fields("支店名漢字").Value) & """, "
			als_sql_Head = als_sql_Head + """" & cdz_Common.SqlRC0(vmo_RS_Head.Fields("支店名カナ").Value) & """, "
			als_sql_Head = als_sql_Head + """" & cdz_Common.SqlRC0(vmo_RS_Head.Fields("預金種目").Value) & """, "
			als_sql_Head = als_sql_Head + """" & cdz_Common.SqlRC0(vmo_RS_Head.Fields("口座番号").Value) & """, "
			als_sql_Head = als_sql_Head + """" & cdz_Common.SqlRC0(vmo_RS_Head.Fields("ソート順").Value) & """, "
			als_sql_Head = als_sql_Head + """" & cdz_Common.SqlRC0(vmo_RS_Head.Fields("当方センター確認コード").Value) & """, "
			' The transfer time is Now() converted to text in the current locale format.
			als_sql_Head = als_sql_Head + """" & Now() & """, "
			' A blank memo makes IIf return Nothing, and concatenating Nothing gives no
			' characters, so the column receives an empty quoted string. Non-blank memos are
			' trimmed before SqlRC0.
			als_sql_Head = als_sql_Head + """" & IIf(Trim(ocbo_Atesaki.Text) = "", Nothing, cdz_Common.SqlRC0(Trim(ocbo_Atesaki.Text))) & """, "
			als_sql_Head = als_sql_Head + """" & IIf(Trim(ocbo_TensoSya.Text) = "", Nothing, cdz_Common.SqlRC0(Trim(ocbo_TensoSya.Text))) & """, "
			als_sql_Head = als_sql_Head + """" & IIf(Trim(ocbo_Comment.Text) = "", Nothing, cdz_Common.SqlRC0(Trim(ocbo_Comment.Text))) & """) "
			als_sql_Head = cdz_Common.SqlRC1(als_sql_Head)
            vgo_DB_BOX.ExecuteNonQuery(als_sql_Head, True)
            'ＢＯＸＤＢに追加したファイルのＩＤを取得
            '２００５／５／６　ダイレクト追加の関係上、書き換え。
            Dim Hcmd As System.Data.Common.DbCommand
            Dim HReader As System.Data.Common.DbDataReader
            ' SELECT @@IDENTITY runs on the post database's own command immediately after the
            ' header INSERT, so it returns the ID just assigned to that header. If any other
            ' insert ran in between, this ID would no longer belong to the header.
            Hcmd = vgo_DB_BOX.Command
            Hcmd.CommandText = "SELECT @@IDENTITY As ID"
            HReader = Hcmd.ExecuteReader
            HReader.Read()
            ali_FileNo_box = HReader.Item("ID")
            HReader.Close()

			'２００５／４／１９　ＤＢのダイレクト追加に書き換える
			alo_RS_Dummy = vgo_DB_BOX.Execute("BX個税ＤTBL")
			'*** 内部ＤＢの明細データ数分繰り返し **************************
			'２００４／１１／２９　全てのデータの表示を0:SP処理遂行不可以外に変更
			Dim als_sql_Data As String
		

			' Detail rows are read from the local database for the same file number that was used
			' for the header in Load.
			als_sql_Data = "SELECT DISTINCTROW "
			als_sql_Data = als_sql_Data + "個税ＤTBL.ファイル識別番号, "
			als_sql_Data = als_sql_Data + "個税ＤTBL.ID, "
			als_sql_Data = als_sql_Data + "個税ＤTBL.データ区分２, "
			als_sql_Data = als_sql_Data + "個税ＤTBL.市町村コード, "
			als_sql_Data = als_sql_Data + "個税ＤTBL.市町村名漢字, "
			als_sql_Data = als_sql_Data + "個税ＤTBL.市町村名カナ, "
			als_sql_Data = als_sql_Data + "個税ＤTBL.指定番号, "
			als_sql_Data = als_sql_Data + "個税ＤTBL.給与所得者異動コード, "
            als_sql_Data = als_sql_Data + "個税ＤTBL.給与件数, "
            als_sql_Data = als_sql_Data + "個税ＤTBL.給与金額, "
            als_sql_Data = als_sql_Data + "個税ＤTBL.退職者件数, "
            als_sql_Data = als_sql_Data + "個税ＤTBL.退職者金額, "
            als_sql_Data = als_sql_Data + "個税ＤTBL.合計件数, "
            als_sql_Data = als_sql_Data + "個税ＤTBL.合計金額, "
            als_sql_Data = als_sql_Data + "個税ＤTBL.人員, "
            als_sql_Data = als_sql_Data + "個税ＤTBL.支払金額, "
            als_sql_Data = als_sql_Data + "個税ＤTBL.市町村民税, "
            als_sql_Data = als_sql_Data + "個税ＤTBL.都道府県民税, "
            als_sql_Data = als_sql_Data + "個税ＤTBL.明細作成日, "
            als_sql_Data = als_sql_Data + "個税ＤTBL.通番 "

            als_sql_Data = als_sql_Data + "From 個税ＤTBL "
            als_sql_Data = als_sql_Data + "WHERE (((個税ＤTBL.ファイル識別番号)=" & vgs_FileNO & "));"
            alo_RS_Data = vgo_DB.Execute(als_sql_Data)
            ' The count is taken after MoveLast so that it covers every row, and then the cursor
            ' returns to the first row. For example, three local detail rows give ali_RecCount = 3
            ' and three INSERTs. When there are no rows, no details are written and the header is
            ' still kept.
            If alo_RS_Data.EOF <> True Then
                alo_RS_Data.MoveLast()
                ali_RecCount = alo_RS_Data.RecordCount
                alo_RS_Data.MoveFirst()
                For ali_X = 1 To ali_RecCount
                    als_sql_Data = ""
                    als_sql_Data = als_sql_Data + "INSERT INTO BX個税ＤTBL("
                    als_sql_Data = als_sql_Data + "ファイル識別番号, "
                    als_sql_Data = als_sql_Data + "データ区分２, "
                    als_sql_Data = als_sql_Data + "市町村コード, "
                    als_sql_Data = als_sql_Data + "市町村名漢字, "
                    als_sql_Data = als_sql_Data + "市町村名カナ, "
                    als_sql_Data = als_sql_Data + "指定番号, "
                    als_sql_Data = als_sql_Data + "給与所得者異動コード, "
                    als_sql_Data = als_sql_Data + "給与件数, "
                    als_sql_Data = als_sql_Data + "給与金額, "
                    als_sql_Data = als_sql_Data + "退職者件数, "
                    als_sql_Data = als_sql_Data + "退職者金額, "
                    als_sql_Data = als_sql_Data + "合計件数, "
                    als_sql_Data = als_sql_Data + "合計金額, "
                    als_sql_Data = als_sql_Data + "人員, "
                    als_sql_Data = als_sql_Data + "支払金額, "
                    als_sql_Data = als_sql_Data + "市町村民税, "
                    als_sql_Data = als_sql_Data + "都道府県民税, "
                    als_sql_Data = als_sql_Data + "明細作成日, "
                    als_sql_Data = als_sql_Data + "通番 "
                    als_sql_Data = als_sql_Data + ") VALUES ("
                    ' Each copied detail row is linked to the new post header through the ID read
                    ' back above, not through the local file number. The local row's own ID column
                    ' is read but not copied.
                    als_sql_Data = als_sql_Data + """" & ali_FileNo_box & """, "
                    als_sql_Data = als_sql_Data + """" & cdz_Common.SqlRC0(alo_RS_Data.Fields("データ区分２").Value) & """, "
                    als_sql_Data = als_sql_Data + """" & cdz_Common.SqlRC0(alo_RS_Data.Fields("市町村コード").Value) & """, "
                    als_sql_Data = als_sql_Data + """" & cdz_Common.SqlRC0(alo_RS_Data.Fields("市町村名漢字").Value) & """, "
                    als_sql_Data = als_sql_Data + """" & cdz_Common.SqlRC0(alo_RS_Data.Fields("市町村名カナ").Value) & """, "

                    als_sql_Data = als_sql_Data + """" & cdz_Common.SqlRC0(alo_RS_Data.Fields("指定番号").Value) & """, "
                    als_sql_Data = als_sql_Data + """" & cdz_Common.SqlRC0(alo_RS_Data.Fields("給与所得者異動コード").Value) & """, "
                    als_sql_Data = als_sql_Data + """" & cdz_Common.SqlRC0(alo_RS_Data.Fields("給与件数").Value) & """, "
                    als_sql_Data = als_sql_Data + """" & cdz_Common.SqlRC0(alo_RS_Data.Fields("給与金額").Value) & """, "
                    als_sql_Data = als_sql_Data + """" & cdz_Common.SqlRC0(alo_RS_Data.Fields("退職者件数").Value) & """, "

                    als_sql_Data = als_sql_Data + """" & cdz_Common.SqlRC0(alo_RS_Data.Fields("退職者金額").Value) & """, "
                    als_sql_Data = als_sql_Data + """" & cdz_Common.SqlRC0(alo_RS_Data.Fields("合計件数").Value) & """, "
                    als_sql_Data = als_sql_Data + """" & cdz_Common.SqlRC0(alo_RS_Data.Fields("合計金額").Value) & """, "
                    als_sql_Data = als_sql_Data + """" & cdz_Common.SqlRC0(alo_RS_Data.Fields("人員").Value) & """, "
                    als_sql_Data = als_sql_Data + """" & cdz_Common.SqlRC0(alo_RS_Data.Fields("支払金額").Value) & """, "
                    als_sql_Data = als_sql_Data + """" & cdz_Common.SqlRC0(alo_RS_Data.Fields("市町村民税").Value) & """, "
                    als_sql_Data = als_sql_Data + """" & cdz_Common.SqlRC0(alo_RS_Data.Fields("都道府県民税").Value) & """, "
                    als_sql_Data = als_sql_Data + """" & cdz_Common.SqlRC0(alo_RS_Data.Fields("明細作成日").Value) & """, "
                    als_sql_Data = als_sql_Data + """" & cdz_Common.SqlRC0(alo_RS_Data.Fields("通番").Value) & """) "
                    als_sql_Data = cdz_Common.SqlRC1(als_sql_Data)
                    vgo_DB_BOX.ExecuteNonQuery(als_sql_Data, True)
                    alo_RS_Data.MoveNext()
                Next
            End If
            alo_RS_Data.Close()
            ' Memos are saved only when their trimmed text is non-blank. They use kinds 0, 1 and
            ' 2, the same numbers Load uses to fill the combos, and they are saved inside the open
            ' transaction.
            If Trim(ocbo_Atesaki.Text) <> "" Then
                Call pfss_Memo_Upd(0, Trim(ocbo_Atesaki.Text), odrv_Drive)
            End If
            If Trim(ocbo_TensoSya.Text) <> "" Then
                Call pfss_Memo_Upd(1, Trim(ocbo_TensoSya.Text), odrv_Drive)
            End If
            If Trim(ocbo_Comment.Text) <> "" Then
                Call pfss_Memo_Upd(2, Trim(ocbo_Comment.Text), odrv_Drive)
            End If
            ' Nothing is kept in the post database until this commit succeeds.
            Call vgo_DB_BOX.CommitTrans()
            ' The shared memo record gets the transfer time and the three texts as Char arrays. A
            ' blank text becomes an empty array, and a non-blank text is stored untrimmed, unlike
            ' the trimmed values written to the database.
            cgs_Memo_Jyouhou.転送日 = Now()
            cgs_Memo_Jyouhou.宛先 = CType(IIf(Trim(ocbo_Atesaki.Text) = "", "", ocbo_Atesaki.Text), Char())
            cgs_Memo_Jyouhou.転送者 = CType(IIf(Trim(ocbo_TensoSya.Text) = "", "", ocbo_TensoSya.Text), Char())
            cgs_Memo_Jyouhou.コメント = CType(IIf(Trim(ocbo_Comment.Text) = "", "", ocbo_Comment.Text), Char())
            '口座フラグに２を立てて一覧と元を消さないようにする。
            vgs_Kouza_Flg = 2
            ' The post database is closed before pffs_Post_HTBL is called with handle 99, the
            ' local file number and 1. If that call returns False, the method exits with the form
            ' still open, and the button handler then re-enables it.
            Call vgo_DB_BOX.Dispose()
            '２００４／１０／３０　追加 ***************************************
            If Not pffs_Post_HTBL(99, vgs_FileNO, 1) Then
                Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Sub
            End If
            '***************************************************************
            FM_SIM01.odat_Ichiran.ResetBindings(False)
            ' The form closes only after a fully successful send. The Exit Sub that follows skips
            ' the final log line after the Try block.
            Me.Close()
            Me.Dispose()
            Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        Catch ex As Exception
            ' Any error in the send, including one raised before BeginTrans, is logged and shown.
            ' The transaction is then rolled back, the post database is disposed and the form is
            ' re-enabled so the user can retry.
            Call PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            MsgBox(ErrorToString)
            vgo_DB_BOX.RollbackTrans()

            Call vgo_DB_BOX.Dispose()
            Me.Enabled = True
        End Try
        Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
End Class
