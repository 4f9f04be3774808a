' Drives the detail-entry screen for one transfer file. On each show it reloads the file's header
' row and its detail rows, sorts the details by the header's sort setting, and then either
' positions on the remembered detail or starts a new one. Navigation routines move the shared
' detail recordset vmo_RS_Meisai, redraw the detail area and store the current row's ID in
' vgs_MeisaiNo. Menu items and per-button click handlers pass a fixed index to
' oscs_ToolButton_Click or ocmd_GamenStatus_Click. Edits set vms_ChangeFlag, which pnss_SaveCheck
' reads before leaving, offering save, discard or cancel.
Option Strict Off
Option Explicit On

Imports FTRLibrary.PCBank.FBWCommon.DB
Imports PCBank.FBWCommon
Imports FTRLibrary.PCBank
Partial Friend Class FM_KYM03
	Inherits PCBank.FBWCommon.BaseForm
	
	'共通の明細レコードセットへコピー
	Private Sub pfss_CopyRsMeisai(ByRef rsMeisai_Upd As Recordset)
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID,"開始")
		
		
		' Overwrites the current row of vmo_RS_Meisai field by field with the same 17 columns from
		' rsMeisai_Upd. The joined 内容 column and ファイル識別番号 are not copied, and nothing here commits
		' the row, so the caller decides when it is written.
		vmo_RS_Meisai.Fields("ID").Value = rsMeisai_Upd.Fields("ID").Value
		vmo_RS_Meisai.Fields("被仕向銀行コード").Value = rsMeisai_Upd.Fields("被仕向銀行コード").Value
		vmo_RS_Meisai.Fields("被仕向銀行名漢字").Value = rsMeisai_Upd.Fields("被仕向銀行名漢字").Value
		vmo_RS_Meisai.Fields("被仕向銀行名カナ").Value = rsMeisai_Upd.Fields("被仕向銀行名カナ").Value
		vmo_RS_Meisai.Fields("被仕向支店コード").Value = rsMeisai_Upd.Fields("被仕向支店コード").Value
		vmo_RS_Meisai.Fields("被仕向支店名漢字").Value = rsMeisai_Upd.Fields("被仕向支店名漢字").Value
		vmo_RS_Meisai.Fields("被仕向支店名カナ").Value = rsMeisai_Upd.Fields("被仕向支店名カナ").Value
		vmo_RS_Meisai.Fields("預金種目").Value = rsMeisai_Upd.Fields("預金種目").Value
		vmo_RS_Meisai.Fields("口座番号").Value = rsMeisai_Upd.Fields("口座番号").Value
		vmo_RS_Meisai.Fields("預金者名漢字").Value = rsMeisai_Upd.Fields("預金者名漢字").Value
		vmo_RS_Meisai.Fields("預金者名カナ").Value = rsMeisai_Upd.Fields("預金者名カナ").Value
		vmo_RS_Meisai.Fields("預金者名ソートカナ").Value = rsMeisai_Upd.Fields("預金者名ソートカナ").Value
		vmo_RS_Meisai.Fields("振込金額").Value = rsMeisai_Upd.Fields("振込金額").Value
		vmo_RS_Meisai.Fields("社員コード").Value = rsMeisai_Upd.Fields("社員コード").Value
		vmo_RS_Meisai.Fields("所属コード").Value = rsMeisai_Upd.Fields("所属コード").Value
		vmo_RS_Meisai.Fields("振込手数料").Value = rsMeisai_Upd.Fields("振込手数料").Value
		vmo_RS_Meisai.Fields("明細作成日").Value = rsMeisai_Upd.Fields("明細作成日").Value
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID,"終了")
		
	End Sub
	
	''' <summary>
	''' Jumps to the final detail row, redraws the detail area and remembers that row's ID for the
	''' next show of the screen.
	''' </summary>
	Private Sub pnss_RecordLast()
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID,"開始")
		
		vmo_RS_Meisai.MoveLast()
		
		'明細欄のクリア＆表示
		
		pfss_DispMeisai_KYM21()
		
		vgs_MeisaiNo = CInt(vmo_RS_Meisai.Fields("ID").Value)
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID,"終了")
		
	End Sub
	
	''' <summary>
	''' Steps forward one row. When that runs past the end, the cursor is put back on the last row,
	''' message 7131 is shown and the display is not redrawn, so vgs_MeisaiNo ends up holding the
	''' last row's ID.
	''' </summary>
	Private Sub pnss_RecordNext()
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID,"開始")
		
		vmo_RS_Meisai.MoveNext()
		
		If vmo_RS_Meisai.EOF Then
			
			vmo_RS_Meisai.MoveLast()

            Call MessageService.DispMsg(7131, "")

        Else
			'明細欄のクリア＆表示
			pfss_DispMeisai_KYM21()
			
		End If
		
		vgs_MeisaiNo = CInt(vmo_RS_Meisai.Fields("ID").Value)
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID,"終了")
	End Sub
	
	
	Private Sub pnss_RecordPrev()
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID,"開始")
		
		
		' Position 0 is treated as the first row: message 7130 is shown and the cursor stays where
		' it is. Otherwise the cursor steps back one row and the detail area is redrawn.
		If vmo_RS_Meisai.RecordPostion = 0 Then
			'最初のレコードだった時

            Dim vlw_Answer As Integer
            vlw_Answer = MessageService.DispMsg(7130, "")
			
		Else
			
			vmo_RS_Meisai.MovePrevious()
			
			'明細欄のクリア＆表示
			pfss_DispMeisai_KYM21()
			
		End If
		
		vgs_MeisaiNo = CInt(vmo_RS_Meisai.Fields("ID").Value)
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID,"終了")
	End Sub
	
	''' <summary>
	''' Moves to the first detail row in the current sort order, redraws it and remembers its ID.
	''' </summary>
	Private Sub pnss_RecordTop()
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID,"開始")
		
		vmo_RS_Meisai.MoveFirst()
		
		'明細欄のクリア＆表示
		pfss_DispMeisai_KYM21()
		
		vgs_MeisaiNo = CInt(vmo_RS_Meisai.Fields("ID").Value)
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID,"終了")
	End Sub
	
	''' <summary>
	''' Returns whether the caller may leave the current detail. With no pending change it returns
	''' True without asking. Otherwise message 4107 asks: Yes validates with pnss_Check and, when
	''' valid, saves through pnss_RecordEntry and returns True, or returns False if validation
	''' fails. No clears vgs_NewMeisaiFlag and returns True. Cancel returns False, and any other
	''' answer keeps the default True.
	''' </summary>
	Private Function pnss_SaveCheck() As Boolean
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID,"開始")
		
        Dim vlw_Answer As Integer
        Dim vlf_Return As Boolean = True

        If vms_ChangeFlag = True Then
			
			'データが変っていた時
			
			'SAVE処理呼出
			vlw_Answer = MessageService.DispMsg(4107, "")

            Select Case vlw_Answer
				
				'【YES】
				Case 6 'vbyes
					
					'入力の必須チェック
					If pnss_Check() = True Then
						vlf_Return = True
						
						'入力項目のフォーカスアウトが発生しないので、ここで計算しておく
						Call otxt_BankCD_Leave(otxt_BankCD, New System.EventArgs())
						Call otxt_BranchCD_Leave(otxt_BranchCD, New System.EventArgs())
						
						' The charge is recalculated when the amount text is numeric, after the
						' bank and branch Leave handlers above have run, and before
						' pnss_RecordEntry stores the row.
						If IsNumeric(otxt_Furikomi.Text) And Not IsDBNull(otxt_BankCD.Text) Then
							Call pnss_CalcCharge()
						End If
						
						pnss_RecordEntry()
					Else
						vlf_Return = False
					End If
					
					'【NO】
				Case 7 'vbno
					vlf_Return = True
					' Answering No also drops new-detail mode, so the next show of this screen
					' enables the record navigation buttons and menu items again.
					vgs_NewMeisaiFlag = 0
					
					'【CANCEL】
				Case 2 'vbCancel
					vlf_Return = False
			End Select
		End If
		
		pnss_SaveCheck = vlf_Return
		
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID,"終了")
		
	End Function
	
	''' <summary>
	''' Runs the screen's per-show setup. A hide, or any change while visibleEvent is False as
	''' during Load, exits early. On a hide after loading with call status 0, the header recordset
	''' is closed first.
	''' </summary>
	Private Sub FM_KYM03_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
		
		TraceLog.InfoLog(cdz_Common.vgs_UserID,"開始")
		
		'画面表示イベントでなければ、終了
		If Me.Visible = False Or visibleEvent = False Then

            '戻るボタン押下時
            If visibleEvent = True Then
                '照会依頼人入力画面からはステータス０で戻る
                If otxt_CallStatus.Text = 0 Then
                    vmo_RS_Head.Close()
                End If

            End If


            '画面表示イベントでなければ、終了
            TraceLog.InfoLog(cdz_Common.vgs_UserID,"終了")
			Exit Sub
		End If
		
		'呼び出し状態[照会依頼人入力→メニュー画面]の場合は、表示イベントを無視する
		If otxt_CallStatus.Text = 1 Then
			' The flag is consumed here: resetting it to 0 means only this one show is skipped and
			' the next one reloads normally.
			otxt_CallStatus.Text = "0"
			
			TraceLog.InfoLog(cdz_Common.vgs_UserID,"終了")
			Exit Sub
		End If
		
		'新規明細入力時には、起動イベントでは表示イベントは動かない。よって、
		'明細枠の表示フラグは、ここでセットされる必要がある
		otxt_WakuMeisai.Visible = True
		oscs_ToolButton(0).Visible = True
		oscs_ToolButton(1).Visible = True
		m_Save.Enabled = True
		
		Dim vli_LoopCounter As Integer
		
		' A value of 0 means an existing detail is shown, so buttons 2 to 9 and the record menu
		' items become available. Any other value is new-detail entry, where they are hidden and
		' disabled while buttons 0 and 1 and the save item stay enabled.
		If vgs_NewMeisaiFlag = 0 Then
			For vli_LoopCounter = 2 To 9
				oscs_ToolButton(vli_LoopCounter).Visible = True
			Next 
			m_Open.Enabled = True
			m_Del.Enabled = True
			m_Clear.Enabled = True
			m_Head.Enabled = True
			m_Prev.Enabled = True
			m_Next.Enabled = True
			m_Last.Enabled = True
			m_Search.Enabled = True
			
		Else
			For vli_LoopCounter = 2 To 9
				oscs_ToolButton(vli_LoopCounter).Visible = False
			Next 
			m_Open.Enabled = False
			m_Del.Enabled = False
			m_Clear.Enabled = False
			m_Head.Enabled = False
			m_Prev.Enabled = False
			m_Next.Enabled = False
			m_Last.Enabled = False
			m_Search.Enabled = False
		End If
		
		'スタートアップ表示
		If ShowOpeningScreen_flg = False Then
			' The opening screen is shown at most once until it is hidden at the end of this
			' method. DoEvents lets it paint before the queries run.
			If ShowOpeningScreen_openflg = False Then
				start_form.ShowOpeningScreen()
				ShowOpeningScreen_openflg = True
				Application.DoEvents()
			End If
		End If
		
		Dim vls_Sql As String
		
		' The header query selects the row for vgs_FileNO whose type code is 11 or 12, newest
		' creation date first. pnss_DispHead then reads the result from vmo_RS_Head.
		vls_Sql = "SELECT DISTINCTROW 振込ＨＴTBL.ファイル識別番号," & vbCr
		vls_Sql = vls_Sql & "振込ＨＴTBL.種別名, 振込ＨＴTBL.ファイル内容," & vbCr
		vls_Sql = vls_Sql & "振込ＨＴTBL.作成者, 振込ＨＴTBL.作成日," & vbCr
		vls_Sql = vls_Sql & "振込ＨＴTBL.銀行センター確認コード, 振込ＨＴTBL.処理状態," & vbCr
		vls_Sql = vls_Sql & "振込ＨＴTBL.種別コード, 振込ＨＴTBL.依頼人コード, 振込ＨＴTBL.取組日," & vbCr
		vls_Sql = vls_Sql & "振込ＨＴTBL.仕向銀行コード,振込ＨＴTBL.仕向支店コード, 振込ＨＴTBL.データ送信件数," & vbCr
		vls_Sql = vls_Sql & "振込ＨＴTBL.データ合計件数, 振込ＨＴTBL.合計金額, 振込ＨＴTBL.振込手数料合計," & vbCr
		vls_Sql = vls_Sql & "振込ＨＴTBL.ソート順, 振込ＨＴTBL.口座番号" & vbCr
		vls_Sql = vls_Sql & "From 振込ＨＴTBL" & vbCr
		vls_Sql = vls_Sql & "Where (((振込ＨＴTBL.ファイル識別番号) =" & vgs_FileNO & ") And ((振込HTTBL.種別コード) = 11 Or (振込HTTBL.種別コード) = 12))" & vbCr
		vls_Sql = vls_Sql & "ORDER BY 振込ＨＴTBL.作成日 DESC;" & vbCr
		
		vmo_RS_Head = vgo_DB.Execute(vls_Sql)
		
		Call pnss_DispHead()
		
		' The detail query is kept in the form field vms_SQL_Meisai. It joins each detail to
		' CS預金種目 on the deposit-type code to bring in that type's 内容 text; detail rows whose code
		' has no match there are dropped by the inner join.
		vms_SQL_Meisai = "SELECT DISTINCTROW "
		vms_SQL_Meisai = vms_SQL_Meisai & "CS預金種目.内容, "
		vms_SQL_Meisai = vms_SQL_Meisai & "給賞ＤTBL.ファイル識別番号, "
		vms_SQL_Meisai = vms_SQL_Meisai & "給賞ＤTBL.ID, "
		vms_SQL_Meisai = vms_SQL_Meisai & "給賞ＤTBL.被仕向銀行コード, "
		vms_SQL_Meisai = vms_SQL_Meisai & "給賞ＤTBL.被仕向銀行名漢字, "
		vms_SQL_Meisai = vms_SQL_Meisai & "給賞ＤTBL.被仕向銀行名カナ, "
		vms_SQL_Meisai = vms_SQL_Meisai & "給賞ＤTBL.被仕向支店コード, "
		vms_SQL_Meisai = vms_SQL_Meisai & "給賞ＤTBL.被仕向支店名漢字, "
		vms_SQL_Meisai = vms_SQL_Meisai & "給賞ＤTBL.被仕向支店名カナ, "
		vms_SQL_Meisai = vms_SQL_Meisai & "給賞ＤTBL.預金種目, "
		vms_SQL_Meisai = vms_SQL_Meisai & "給賞ＤTBL.口座番号, "
		vms_SQL_Meisai = vms_SQL_Meisai & "給賞ＤTBL.預金者名漢字, "
		vms_SQL_Meisai = vms_SQL_Meisai & "給賞ＤTBL.預金者名カナ, "
		vms_SQL_Meisai = vms_SQL_Meisai & "給賞ＤTBL.預金者名ソートカナ, "
		vms_SQL_Meisai = vms_SQL_Meisai & "給賞ＤTBL.振込金額, "
		vms_SQL_Meisai = vms_SQL_Meisai & "給賞ＤTBL.社員コード, "
		vms_SQL_Meisai = vms_SQL_Meisai & "給賞ＤTBL.所属コード, "
		vms_SQL_Meisai = vms_SQL_Meisai & "給賞ＤTBL.振込手数料, "
		vms_SQL_Meisai = vms_SQL_Meisai & "給賞ＤTBL.明細作成日 "
		vms_SQL_Meisai = vms_SQL_Meisai & "FROM 給賞ＤTBL "
		vms_SQL_Meisai = vms_SQL_Meisai & "INNER JOIN CS預金種目 "
		vms_SQL_Meisai = vms_SQL_Meisai & "            ON 給賞ＤTBL.預金種目 = CS預金種目.コード "
		vms_SQL_Meisai = vms_SQL_Meisai & "WHERE (((給賞ＤTBL.ファイル識別番号)=" & vgs_FileNO & "));"
		
		vmo_rs_Orign = vgo_DB.Execute(vms_SQL_Meisai)
		
		' The header's ソート順 picks the detail order, and every choice ends with [ID] so ties fall
		' back to ID order. For example, 2 orders by bank, then branch, then employee code, then
		' ID. A value outside 0 to 4 sets no sort.
		Select Case vmo_RS_Head.Fields("ソート順").Value
			Case 0
				'ID
				vmo_rs_Orign.Sort = "[ID]"
				
			Case 1
				'カナ順
				vmo_rs_Orign.Sort = "[被仕向銀行コード],[被仕向支店コード],[預金者名ソートカナ],[ID]"
				
			Case 2
				'社員順
				vmo_rs_Orign.Sort = "[被仕向銀行コード],[被仕向支店コード],[社員コード],[ID]"
				
			Case 3
				'送金受取人・漢字名順
				vmo_rs_Orign.Sort = "[預金者名ソートカナ],[ID]"
				
			Case 4
				'社員・送金受取人順
				vmo_rs_Orign.Sort = "[社員コード],[ID]"
				
		End Select
		
		' The sorted recordset becomes the shared navigation recordset, and the grid is bound to
		' its data source.
		vmo_RS_Meisai = vmo_rs_Orign
		
		odat_Meisai_KYM21.DataSource = vmo_RS_Meisai.DataSource
		
		If vgs_NewMeisaiFlag = 0 Then
			' Find searches forward from position 0 for the remembered vgs_MeisaiNo, so returning
			' to the screen lands on the detail last navigated to.
			vmo_RS_Meisai.Find("ID = " & vgs_MeisaiNo, 0, FTRLibrary.mdlEnum.SearchDirectionEnum.AdForward)
			
			' Deposit-type codes 1, 2 and 9 map to combo indexes 0, 1 and 2, matching the order in
			' which Load added 普通, 当座 and その他; any other code shows index 0. Setting SelectedIndex
			' raises SelectedIndexChanged when the index actually changes, and that handler sets
			' vms_ChangeFlag.
			Select Case vmo_RS_Meisai.Fields("預金種目").Value
				Case 1
					'普通
					ocbo_Kamoku.SelectedIndex = 0
				Case 2
					'当座
					ocbo_Kamoku.SelectedIndex = 1
				Case 9
					'その他
					ocbo_Kamoku.SelectedIndex = 2
				Case Else
					ocbo_Kamoku.SelectedIndex = 0
			End Select
			
			Call pfss_DispMeisai_KYM21()
			
		Else
			
			' In new-detail mode no existing row is sought; pnss_RecordAdd is called instead.
			pnss_RecordAdd()
			
		End If
		
		
		If Form.ActiveForm Is Nothing = False Then
			
			'アクティブなフォームの時だけフォーカスと移す
			If Form.ActiveForm.Name = "FM_KYM03" Then
				otxt_Uketori_kana.Focus()
			End If
			
		End If
		
		'スタートアップ画面閉じる
		If ShowOpeningScreen_openflg = True Then
			' The opening screen is hidden only if this call opened it. Clearing the flag lets a
			' later show open it again.
			Application.DoEvents()
			start_form.Hide()
			ShowOpeningScreen_openflg = False
		End If
		
		TraceLog.InfoLog(cdz_Common.vgs_UserID,"終了")
	End Sub
	
	''' <summary>
	''' visibleEvent stays False until the last step, so any VisibleChanged raised before then takes
	''' the early exit and runs no queries.
	''' </summary>
	Private Sub FM_KYM03_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		TraceLog.InfoLog(cdz_Common.vgs_UserID,"開始")
		
		visibleEvent = False
		Me.Visible = False
		
		'事前処理 画面機能を配列に取得
		
		'ツールバー
		oscs_ToolButton(0) = oscs_ToolButton_0
		oscs_ToolButton(1) = oscs_ToolButton_1
		oscs_ToolButton(2) = oscs_ToolButton_2
		oscs_ToolButton(3) = oscs_ToolButton_3
		oscs_ToolButton(4) = oscs_ToolButton_4
		oscs_ToolButton(5) = oscs_ToolButton_5
		oscs_ToolButton(6) = oscs_ToolButton_6
		oscs_ToolButton(7) = oscs_ToolButton_7
		oscs_ToolButton(8) = oscs_ToolButton_8
		oscs_ToolButton(9) = oscs_ToolButton_9
		oscs_ToolButton(10) = oscs_ToolButton_10
		oscs_ToolButton(11) = oscs_ToolButton_11
		oscs_ToolButton(13) = oscs_ToolButton_13
		
		'総合管理者/管理者/板長
		'ステータスパレット
		ocmd_GamenStatus(0) = ocmd_GamenStatus_0
		ocmd_GamenStatus(1) = ocmd_GamenStatus_1
		ocmd_GamenStatus(2) = ocmd_GamenStatus_2
		ocmd_GamenStatus(3) = ocmd_GamenStatus_3
		ocmd_GamenStatus(4) = ocmd_GamenStatus_4
		ocmd_GamenStatus(5) = ocmd_GamenStatus_5
		
		'初期処理
		Call pfss_Magic(Me)
		
		vms_ToolButtonIndex = 999
		
		' Status buttons 2 to 5 are enabled only when the matching permission flag is exactly "1".
		' Buttons 0 and 1 are not touched here.
		If vgs_Sec_Kakunin = "1" Then
			ocmd_GamenStatus(2).Enabled = True
		Else
			ocmd_GamenStatus(2).Enabled = False
		End If
		
		If vgs_Sec_Soushin = "1" Then
			ocmd_GamenStatus(3).Enabled = True
		Else
			ocmd_GamenStatus(3).Enabled = False
		End If
		
		If vgs_Sec_Syoukai = "1" Then
			ocmd_GamenStatus(4).Enabled = True
		Else
			ocmd_GamenStatus(4).Enabled = False
		End If
		
		If vgs_Sec_Houkoku = "1" Then
			ocmd_GamenStatus(5).Enabled = True
		Else
			ocmd_GamenStatus(5).Enabled = False
		End If
		
		
		' Item order must match the code-to-index mapping in VisibleChanged: code 1 to index 0,
		' code 2 to index 1, code 9 to index 2.
		Me.ocbo_Kamoku.Items.Add(("普通"))
		Me.ocbo_Kamoku.Items.Add(("当座"))
		Me.ocbo_Kamoku.Items.Add(("その他"))
		
		' Call status starts at 0, the state in which a later hide closes the header recordset.
		otxt_CallStatus.Text = 0
		
		meCloseBtn = False
		
		Me.Visible = True
		visibleEvent = True
		
		TraceLog.InfoLog(cdz_Common.vgs_UserID,"終了")
		
	End Sub
	
	''' <summary>
	''' A close flagged by meCloseBtn or closeBtn passes through with the incoming Cancel value. A
	''' close started by the user runs pfss_UnloadMSG and is then cancelled. Closes for any other
	''' reason are allowed.
	''' </summary>
	Private Sub FM_KYM03_FormClosing(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		
		TraceLog.InfoLog(cdz_Common.vgs_UserID,"開始")
		
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
		
		If meCloseBtn = True Then
			GoTo EventExitSub
		End If
		
		If closeBtn = True Then
			GoTo EventExitSub
		End If
		
		If UnloadMode = System.Windows.Forms.CloseReason.UserClosing Then
			
			'画面が閉じる時の確認
			Call cdz_Common.pfss_UnloadMSG()
			
			Cancel = True
			
		End If
		
EventExitSub: 
		eventArgs.Cancel = Cancel
		
		TraceLog.InfoLog(cdz_Common.vgs_UserID,"終了")
		
	End Sub
	
	''' <summary>
	''' Each menu item forwards a fixed index to the shared tool-button handler: save 0, open 2,
	''' delete 3, clear 4, head 5, previous 6, next 7, last 8, search 9, sum 10, exit 11 and help
	''' 12. Menu and toolbar therefore run the same code.
	''' </summary>
	Public Sub m_Clear_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Clear.Click
		TraceLog.InfoLog(cdz_Common.vgs_UserID,"開始")
		Call oscs_ToolButton_Click(4)
		TraceLog.InfoLog(cdz_Common.vgs_UserID,"終了")
	End Sub
	
	Public Sub m_Del_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Del.Click
		TraceLog.InfoLog(cdz_Common.vgs_UserID,"開始")
		Call oscs_ToolButton_Click(3)
		TraceLog.InfoLog(cdz_Common.vgs_UserID,"終了")
	End Sub
	
	Public Sub m_Exit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Exit.Click
		TraceLog.InfoLog(cdz_Common.vgs_UserID,"開始")
		Call oscs_ToolButton_Click(11)
		TraceLog.InfoLog(cdz_Common.vgs_UserID,"終了")
	End Sub
	
	Public Sub m_Head_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Head.Click
		TraceLog.InfoLog(cdz_Common.vgs_UserID,"開始")
		Call oscs_ToolButton_Click(5)
		TraceLog.InfoLog(cdz_Common.vgs_UserID,"終了")
	End Sub
	
	Private Sub m_HelpShow_Click()
		TraceLog.DebugLog(cdz_Common.vgs_UserID,"開始")
		Call oscs_ToolButton_Click(12)
		TraceLog.DebugLog(cdz_Common.vgs_UserID,"終了")
	End Sub
	
	Public Sub m_Last_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Last.Click
		TraceLog.InfoLog(cdz_Common.vgs_UserID,"開始")
		Call oscs_ToolButton_Click(8)
		TraceLog.InfoLog(cdz_Common.vgs_UserID,"終了")
	End Sub
	
	Public Sub m_Next_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Next.Click
		TraceLog.InfoLog(cdz_Common.vgs_UserID,"開始")
		Call oscs_ToolButton_Click(7)
		TraceLog.InfoLog(cdz_Common.vgs_UserID,"終了")
	End Sub
	
	Public Sub m_open_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Open.Click
		TraceLog.InfoLog(cdz_Common.vgs_UserID,"開始")
		Call oscs_ToolButton_Click(2)
		TraceLog.InfoLog(cdz_Common.vgs_UserID,"終了")
	End Sub
	
	Public Sub m_Prev_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Prev.Click
		TraceLog.InfoLog(cdz_Common.vgs_UserID,"開始")
		Call oscs_ToolButton_Click(6)
		TraceLog.InfoLog(cdz_Common.vgs_UserID,"終了")
	End Sub
	
	Public Sub m_Save_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Save.Click
		TraceLog.InfoLog(cdz_Common.vgs_UserID,"開始")
		Call oscs_ToolButton_Click(0)
		TraceLog.InfoLog(cdz_Common.vgs_UserID,"終了")
	End Sub
	
	Public Sub m_Search_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Search.Click
		TraceLog.InfoLog(cdz_Common.vgs_UserID,"開始")
		Call oscs_ToolButton_Click(9)
		TraceLog.InfoLog(cdz_Common.vgs_UserID,"終了")
	End Sub
	
	Public Sub m_Sum_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Sum.Click
		TraceLog.InfoLog(cdz_Common.vgs_UserID,"開始")
		Call oscs_ToolButton_Click(10)
		TraceLog.InfoLog(cdz_Common.vgs_UserID,"終了")
	End Sub
	
	''' <summary>
	''' Any change of the deposit-type selection, including one made by code while displaying a row,
	''' marks the detail as edited for pnss_SaveCheck.
	''' </summary>
	Private Sub ocbo_Kamoku_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocbo_Kamoku.SelectedIndexChanged
		TraceLog.InfoLog(cdz_Common.vgs_UserID,"開始")
		vms_ChangeFlag = True
		TraceLog.InfoLog(cdz_Common.vgs_UserID,"終了")
	End Sub
	
	''' <summary>
	''' Status buttons 0 to 5 each forward their own index to ocmd_GamenStatus_Click.
	''' </summary>
	Private Sub ocmd_GamenStatus_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_0.Click
		TraceLog.InfoLog(cdz_Common.vgs_UserID,"開始")
		Call ocmd_GamenStatus_Click(0)
		TraceLog.InfoLog(cdz_Common.vgs_UserID,"終了")
	End Sub
	
	Private Sub ocmd_GamenStatus_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_1.Click
		TraceLog.InfoLog(cdz_Common.vgs_UserID,"開始")
		Call ocmd_GamenStatus_Click(1)
		TraceLog.InfoLog(cdz_Common.vgs_UserID,"終了")
	End Sub
	
	Private Sub ocmd_GamenStatus_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_2.Click
		TraceLog.InfoLog(cdz_Common.vgs_UserID,"開始")
		Call ocmd_GamenStatus_Click(2)
		TraceLog.InfoLog(cdz_Common.vgs_UserID,"終了")
	End Sub
	
	Private Sub ocmd_GamenStatus_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_3.Click
		TraceLog.InfoLog(cdz_Common.vgs_UserID,"開始")
		Call ocmd_GamenStatus_Click(3)
		TraceLog.InfoLog(cdz_Common.vgs_UserID,"終了")
	End Sub
	
	Private Sub ocmd_GamenStatus_4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_4.Click
		TraceLog.InfoLog(cdz_Common.vgs_UserID,"開始")
		Call ocmd_GamenStatus_Click(4)
		TraceLog.InfoLog(cdz_Common.vgs_UserID,"終了")
	End Sub
	
	Private Sub ocmd_GamenStatus_5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_5.Click
		TraceLog.InfoLog(cdz_Common.vgs_UserID,"開始")
		Call ocmd_GamenStatus_Click(5)
		TraceLog.InfoLog(cdz_Common.vgs_UserID,"終了")
	End Sub
	
	''' <summary>
	''' Index 1 does nothing. Any other index first runs pnss_SaveCheck and calls pfss_MoveScreen
	''' only when it returns True, so Cancel or a failed validation keeps the user on this screen.
	''' Call status is reset to 0 before moving.
	''' </summary>
	Private Sub ocmd_GamenStatus_Click(ByRef vms_Index As Integer)
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID,"開始")
		If vms_Index = 1 Then
		Else
			
			If pnss_SaveCheck = True Then
				otxt_CallStatus.Text = 0
				pfss_MoveScreen(vms_Index, Me)
			End If
			
		End If
		
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID,"終了")
		
	End Sub
	
	Private Sub olbl_bankkj_Change()
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID,"開始")
		' Marks the detail as changed so pnss_SaveCheck prompts before the user leaves.
		vms_ChangeFlag = True
		TraceLog.DebugLog(cdz_Common.vgs_UserID,"終了")
	End Sub
	
	Private Sub olbl_branchkj_Change()
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID,"開始")
		vms_ChangeFlag = True
		TraceLog.DebugLog(cdz_Common.vgs_UserID,"終了")
	End Sub
	
	''' <summary>
	''' Tool buttons forward their index to oscs_ToolButton_Click, the same handler the menu items
	''' use.
	''' </summary>
	Private Sub oscs_ToolButton_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles oscs_ToolButton_0.Click
		TraceLog.InfoLog(cdz_Common.vgs_UserID,"開始")
		Call oscs_ToolButton_Click(0)
		TraceLog.InfoLog(cdz_Common.vgs_UserID,"終了")
	End Sub
	
	Private Sub oscs_ToolButton_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles oscs_ToolButton_1.Click
		TraceLog.InfoLog(cdz_Common.vgs_UserID,"開始")
		Call oscs_ToolButton_Click(1)
		TraceLog.InfoLog(cdz_Common.vgs_UserID,"終了")
	End Sub
	
	Private Sub oscs_ToolButton_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles oscs_ToolButton_2.Click
		TraceLog.InfoLog(cdz_Common.vgs_UserID,"開始")
		Call oscs_ToolButton_Click(2)
		TraceLog.InfoLog(cdz_Common.vgs_UserID,"終了")
	End Sub
End Class
