' Validates the entry form, then writes one header row of 個税ＨＴTBL from the form fields and the
' account data held in vgu_Com_K; it also reads memo text for a company code. pnss_data_update
' first clears vms_Err and runs pnfs_Date_Check, which sets vms_Err to 1 at the first failing
' field, and it writes only after a clean check. vgs_jyotai_10 selects the row: 1 or 3 add a new
' row, 2 edits the row matching vgs_FileNO, and 3 also merges after posting. After commit the file
' number is posted, the list on FM_SIM01 is refreshed and the form closes. pnfs_SIS11_Gamen_Clear
' empties the inputs.
Imports ftrLibrary.PCBank.FBWCommon.Util
Imports ftrLibrary.PCBank.FBWCommon
Imports ftrLibrary.PCBank.FBWCommon.DB
Imports Fbw_Telmeza.cdz_SIM
Imports Microsoft.VisualBasic.Compatibility
Imports PCBank.FBWCommon

Partial Friend Class FM_SIS01
	Inherits PCBank.FBWCommon.BaseForm
	
	''' <summary>
	''' Returns the メモ情報 text of the 会社コードTBL row matching both keys, or "" when no row matches. Val
	''' turns the registration number into a number before it is spliced into the SQL, so "0123"
	''' becomes 123 and text with no leading digits becomes 0. Each single quote in the company code
	''' is doubled so the value stays inside its string literal.
	''' </summary>
	Private Function pnfs_MemoGet(ByRef vrs_TouRokuNo As String, ByRef vrs_KaisyaCode As String) As String
		Dim vlo_DB As FTRLibrary.PCBank.FBWCommon.DB.Recordset
		Dim vls_Sql As String
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
		
		vlo_DB = New FTRLibrary.PCBank.FBWCommon.DB.Recordset
		
		pnfs_MemoGet = ""
		
		vls_Sql = " SELECT メモ情報"
		vls_Sql = vls_Sql & " FROM 会社コードTBL"
		vls_Sql = vls_Sql & " where 口座登録番号 = " & Val(vrs_TouRokuNo)
		vls_Sql = vls_Sql & " and 会社コード = '" & Replace(vrs_KaisyaCode, "'", "''") & "'"
		
		vlo_DB = cdz_Common.vgo_DB.Execute(vls_Sql)
		
		If vlo_DB.EOF = False Then
			' Appending "" turns a null memo into an empty string rather than failing the
			' conversion to String.
			pnfs_MemoGet = vlo_DB.Fields("メモ情報").Value & ""
		End If
		vlo_DB.Close()
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
	End Function
	
	Private Sub pnss_data_update()
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
		
		' pnfs_Date_Check only ever sets vms_Err to 1 and never back to 0, so the flag must be
		' cleared here before each check.
		vms_Err = 0
		
		pnfs_Date_Check()
		If vms_Err = 1 Then
			TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
			Exit Sub
		End If
		
		Dim vlb_InTrans As Boolean = False
		Try
			' For a merge (state 3), the progress panel is shown and DoEvents lets it paint before
			' the long work starts.
			If (vgs_jyotai_10 = 3) Then
				opic_MergeMsg.Visible = True
				Application.DoEvents()
			End If
			
			' A new header row starts with its totals, counts and sort order at zero, and the two
			' data-kind fields set to 1 and 8. The row stays pending until Update below.
			If vgs_jyotai_10 = 1 Or vgs_jyotai_10 = 3 Then
				'UPDATE 2015-11-18 ADD START
				'個税ＨＴTBL更新
				cdz_Common.vgo_DB.BeginTrans()
				' vlb_InTrans records that a transaction is open, so the Catch block rolls back
				' only in that case.
				vlb_InTrans = True
				vmo_RS_Head = cdz_Common.vgo_DB.Execute("個税ＨＴTBL")
				vmo_RS_Head.AddNew(True)
				vmo_RS_Head.Fields("給与合計件数").Value = 0
				vmo_RS_Head.Fields("給与合計金額").Value = 0
				vmo_RS_Head.Fields("退職合計件数").Value = 0
				vmo_RS_Head.Fields("退職合計金額").Value = 0
				vmo_RS_Head.Fields("合計件数").Value = 0
				vmo_RS_Head.Fields("データ送信件数").Value = 0
				vmo_RS_Head.Fields("データ合計件数").Value = 0
				vmo_RS_Head.Fields("合計金額").Value = 0
				vmo_RS_Head.Fields("ソート順").Value = 0
				vmo_RS_Head.Fields("データ区分１").Value = 1
				vmo_RS_Head.Fields("データ区分８").Value = 8
			ElseIf vgs_jyotai_10 = 2 Then
				' In edit state, the existing row is read by its file number before the
				' transaction begins. vgs_FileNO is concatenated into the SQL as it is.
				vmo_RS_Head = cdz_Common.vgo_DB.Execute("SELECT * FROM 個税ＨＴTBL WHERE ファイル識別番号 = " & vgs_FileNO)
				cdz_Common.vgo_DB.BeginTrans()
				vlb_InTrans = True
			Else
				' In any other state, the fields below are written into whatever row vmo_RS_Head
				' already holds.
				cdz_Common.vgo_DB.BeginTrans()
				vlb_InTrans = True
				'UPDATE 2015-11-18 ADD END
			End If
			'マージ
			'UPDATE 2015-11-18 START
			If otxt_jyusyo_kana.Text = "" Then
				' Each optional text is stored as Nothing when its box is empty, rather than as
				' "".
				vmo_RS_Head.Fields("住所カナ").Value = Nothing
			Else
				vmo_RS_Head.Fields("住所カナ").Value = otxt_jyusyo_kana.Text
			End If
			If otxt_jyusyo_kanji.Text = "" Then
				vmo_RS_Head.Fields("住所漢字").Value = Nothing
			Else
				vmo_RS_Head.Fields("住所漢字").Value = otxt_jyusyo_kanji.Text
			End If
			If otxt_FileJoho.Text = "" Then
				vmo_RS_Head.Fields("ファイル内容").Value = Nothing
			Else
				vmo_RS_Head.Fields("ファイル内容").Value = otxt_FileJoho.Text
			End If
			If otxt_Sakuseisya.Text = "" Then
				vmo_RS_Head.Fields("作成者").Value = Nothing
			Else
				vmo_RS_Head.Fields("作成者").Value = otxt_Sakuseisya.Text
			End If
			vmo_RS_Head.Fields("作成日").Value = Now
			vmo_RS_Head.Fields("委託者コード").Value = ocbo_KaisyaCode.Text
			' Each part is padded to two digits and then joined. For example, parts "5", "3", "31"
			' give "050331", and payment-month parts "5", "6" give "0506".
			vmo_RS_Head.Fields("納期限").Value = VB6.Format(otxt_Kigen(0).Text, "00") & VB6.Format(otxt_Kigen(1).Text, "00") & VB6.Format(otxt_Kigen(2).Text, "00")
			vmo_RS_Head.Fields("納付月分").Value = VB6.Format(otxt_noufuym(0).Text, "00") & VB6.Format(otxt_noufuym(1).Text, "00")
			vmo_RS_Head.Fields("銀行コード").Value = vgu_Com_K.vgs_BankCd
			If vgu_Com_K.vgs_BankNmKanji = "" Then
				vmo_RS_Head.Fields("銀行名漢字").Value = Nothing
			Else
				vmo_RS_Head.Fields("銀行名漢字").Value = vgu_Com_K.vgs_BankNmKanji
			End If
			If vgu_Com_K.vgs_BankNmKana = "" Then
				vmo_RS_Head.Fields("銀行名カナ").Value = Nothing
			Else
				vmo_RS_Head.Fields("銀行名カナ").Value = vgu_Com_K.vgs_BankNmKana
			End If
			vmo_RS_Head.Fields("支店コード").Value = vgu_Com_K.vgs_SitenCd
			If vgu_Com_K.vgs_SitenNmKanji = "" Then
				vmo_RS_Head.Fields("支店名漢字").Value = Nothing
			Else
				vmo_RS_Head.Fields("支店名漢字").Value = vgu_Com_K.vgs_SitenNmKanji
			End If
			If vgu_Com_K.vgs_SitenNmKana = "" Then
				vmo_RS_Head.Fields("支店名カナ").Value = Nothing
			Else
				vmo_RS_Head.Fields("支店名カナ").Value = vgu_Com_K.vgs_SitenNmKana
			End If
			vmo_RS_Head.Fields("預金種目").Value = vgu_Com_K.vgs_KamokuCd
			' The account number is padded to seven digits, so "1234" is stored as "0001234".
			vmo_RS_Head.Fields("口座番号").Value = VB6.Format(vgu_Com_K.vgs_KouzaNo, "0000000")
			If vgu_Com_K.vgs_KouzaNmKanji = "" Then
				vmo_RS_Head.Fields("委託者名漢字").Value = Nothing
			Else
				vmo_RS_Head.Fields("委託者名漢字").Value = vgu_Com_K.vgs_KouzaNmKanji
			End If
			vmo_RS_Head.Fields("委託者名カナ").Value = vgu_Com_K.vgs_KouzaNmKana
			vmo_RS_Head.Fields("銀行センター確認コード").Value = vgu_Com_K.vgs_BankKakuninCd
			vmo_RS_Head.Fields("取引支店コード").Value = vgu_Com_K.vgs_SitenCd
			vmo_RS_Head.Fields("当方センター確認コード").Value = vgu_Com_K.vgs_TohoKakuninCd
			' The kind name, status 1, kind code 99 and CD class 0 are fixed for every header this
			' form writes.
			vmo_RS_Head.Fields("種別名").Value = "個人地方税"
			vmo_RS_Head.Fields("処理状態").Value = 1
			vmo_RS_Head.Fields("種別コード").Value = 99
			vmo_RS_Head.Fields("CD区分").Value = 0
			'UPDATE 2015-11-18 END
			
			vmo_RS_Head.Update()
			
			' For an edit, the file number is read back from the row. For a new row, it comes from
			' NewNo after Update.
			If vgs_jyotai_10 = 2 Then
				vmo_Marge_FNo = vmo_RS_Head.Fields("ファイル識別番号").Value
			ElseIf vgs_jyotai_10 = 1 Or vgs_jyotai_10 = 3 Then
				vmo_Marge_FNo = vmo_RS_Head.NewNo
			End If
			
			'ADD START VER.12 2016-01-21
			cdz_Common.vgo_DB.CommitTrans()
			vlb_InTrans = False
			
			' If posting with kind 99 fails, the form stays open with the row already committed
			' and the list on FM_SIM01 is not refreshed.
			If cdz_post.pffs_Post_HTBL(99, vmo_Marge_FNo, 0) = False Then
				vmo_RS_Head.Close()
				opic_MergeMsg.Visible = False
				TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
				Exit Sub
			End If
			'ADD  END VER.12 2016-01-21
			If vgs_jyotai_10 = 3 Then
				' Merging runs only in state 3 and uses the file number just saved.
				pnss_Marge_Update(vmo_Marge_FNo)
				opic_MergeMsg.Visible = False
			End If
			
			vmo_RS_Head.Close()
			
			' The flag is set to 2, and the list on FM_SIM01 is requeried and rebound so it shows
			' the saved row before this form closes.
			vgs_Kouza_Flg = 2
			FM_SIM01.rec_ichiran.Requery()
			FM_SIM01.odat_Ichiran.ResetBindings(False)
			
			Me.Close()
			
			TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
			Exit Sub
			
		Catch ex As Exception
			' An error is logged and shown through ErrorToString. The merge panel is then hidden,
			' and the transaction is rolled back only if it is still open.
			TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
			Call MsgBox(ErrorToString)
			opic_MergeMsg.Visible = False
			If vlb_InTrans Then
				cdz_Common.vgo_DB.RollbackTrans()
			End If
		End Try
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
		
	End Sub
	
	''' <summary>
	''' Checks the fields in screen order and stops at the first failure. On failure it sets vms_Err
	''' to 1, shows the numbered message and moves focus to the field, or to the account search
	''' button for account errors. A clean run leaves vms_Err untouched.
	''' </summary>
	Private Sub pnfs_Date_Check()
		
		Dim vms_ErrNo As Short 'UPGRADE_WARNING: cdz_Common.pfss_ErrMsg の updated シグネチャでは、引数 'vrs_MsgNo' をバイト型に設定できません。 ヘルプをクリックしてください。
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
		
		' Trim makes a kana address made only of spaces count as empty.
		If Trim(otxt_jyusyo_kana.Text) = "" Then
			vms_Err = 1
			vms_ErrNo = 7078
			Call cdz_Common.pfss_ErrMsg(vms_ErrNo) 'データを入力して下さい
			otxt_jyusyo_kana.Focus()
			otxt_jyusyo_kana.SelectionStart = 0
			otxt_jyusyo_kana.SelectionLength = 50
			TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
			Exit Sub
		End If
		
		If otxt_jyusyo_kana.Text <> "" Then
			If IsZenkaku(otxt_jyusyo_kana.Text) = True Then
				vms_Err = 1
				vms_ErrNo = 7077
				Call cdz_Common.pfss_ErrMsg(vms_ErrNo) '半角で入力して下さい
				otxt_jyusyo_kana.Focus()
				otxt_jyusyo_kana.SelectionStart = 0
				otxt_jyusyo_kana.SelectionLength = 50
				TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
				Exit Sub
			End If
		End If
		
		If otxt_jyusyo_kanji.Text <> "" Then
			' The kanji address, file info and author are limited by their AnsiLenB length
			' compared with each box's MaxLength, not by the String character count.
			If AnsiUtils.AnsiLenB(otxt_jyusyo_kanji.Text) > otxt_jyusyo_kanji.MaxLength Then
				vms_Err = 1
				vms_ErrNo = 7064
				Call cdz_Common.pfss_ErrMsg(vms_ErrNo) '全角32文字以内で入力してください
				otxt_jyusyo_kanji.Focus()
				TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
				Exit Sub
			End If
		End If
		
		If otxt_FileJoho.Text <> "" Then
			If AnsiUtils.AnsiLenB(otxt_FileJoho.Text) > otxt_FileJoho.MaxLength Then
				vms_Err = 1
				vms_ErrNo = 7064
				Call cdz_Common.pfss_ErrMsg(vms_ErrNo) '全角32文字以内で入力してください
				otxt_FileJoho.Focus()
				TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
				Exit Sub
			End If
		End If
		
		If otxt_Sakuseisya.Text <> "" Then
			If AnsiUtils.AnsiLenB(otxt_Sakuseisya.Text) > otxt_Sakuseisya.MaxLength Then
				vms_Err = 1
				vms_ErrNo = 7064
				Call cdz_Common.pfss_ErrMsg(vms_ErrNo) '全角32文字以内で入力してください
				otxt_Sakuseisya.Focus()
				TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
				Exit Sub
			End If
		End If
		
		
		' Both the shown account number and the confirmation code in vgu_Com_K must be filled, or
		' the user is sent back to the account search button.
		If olbl_Kouza_no.Text = "" Then
			vms_Err = 1
			vms_ErrNo = 7081
			Call cdz_Common.pfss_ErrMsg(vms_ErrNo) '口座検索ボタンをおしてください
			ocmd_Kouza.Focus()
			TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
			Exit Sub
		End If
		
		If Trim(vgu_Com_K.vgs_TohoKakuninCd) = "" Then
			vms_Err = 1
			vms_ErrNo = 7081
			Call cdz_Common.pfss_ErrMsg(vms_ErrNo) '口座検索ボタンを押してください
			ocmd_Kouza.Focus()
			TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
			Exit Sub
		End If
		
		' Only the account kind codes 1, 2, 3 and 9 are accepted.
		If vgu_Com_K.vgs_KamokuCd <> 1 And vgu_Com_K.vgs_KamokuCd <> 2 And vgu_Com_K.vgs_KamokuCd <> 3 And vgu_Com_K.vgs_KamokuCd <> 9 Then
			vms_Err = 1
			vms_ErrNo = 7084
			Call cdz_Common.pfss_ErrMsg(vms_ErrNo) '普通・当座・貯蓄預金でお願いします
			ocmd_Kouza.Focus()
			TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
			Exit Sub
		End If
		
		If ocbo_KaisyaCode.Text = "" Then
			vms_Err = 1
			vms_ErrNo = 7078
			Call cdz_Common.pfss_ErrMsg(vms_ErrNo) 'データを入力して下さい
			ocbo_KaisyaCode.Focus()
			TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
			Exit Sub
		End If
		
		If ocbo_KaisyaCode.Text <> "" Then
			If IsZenkaku(ocbo_KaisyaCode.Text) = True Then
				vms_Err = 1
				vms_ErrNo = 7077
				Call cdz_Common.pfss_ErrMsg(vms_ErrNo) '半角で入力して下さい
				ocbo_KaisyaCode.Focus()
				TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
				Exit Sub
			End If
		End If
		
		If ocbo_KaisyaCode.Text <> "" Then
			If cdz_Common.pffs_ChkOnlyNumber(ocbo_KaisyaCode.Text) = False Then
				vms_Err = 1
				vms_ErrNo = 7065
				Call cdz_Common.pfss_ErrMsg(vms_ErrNo) '数字のみで入力してください
				ocbo_KaisyaCode.Focus()
				TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
				Exit Sub
			End If
		End If
		
		' After the digits-only check, the code's AnsiLenB length must be exactly 10, so a
		' nine-digit entry such as "123456789" fails.
		If AnsiUtils.AnsiLenB(ocbo_KaisyaCode.Text) <> 10 Then
			vms_Err = 1
			vms_ErrNo = 7113
			Call cdz_Common.pfss_ErrMsg(vms_ErrNo) '適正な値を入力してください
			ocbo_KaisyaCode.Focus()
			TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
			Exit Sub
		End If
		
		' Each of the three due-date parts must be present, half-width and digits only.
		For vms_i = 0 To 2
			If otxt_Kigen(vms_i).Text = "" Then
				vms_Err = 1
				vms_ErrNo = 7078
				Call cdz_Common.pfss_ErrMsg(vms_ErrNo) 'データを入力して下さい
				otxt_Kigen(vms_i).Focus()
				otxt_Kigen(vms_i).SelectionStart = 0
				otxt_Kigen(vms_i).SelectionLength = 2
				TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
				Exit Sub
			End If
			
			If otxt_Kigen(vms_i).Text <> "" Then
				If IsZenkaku(otxt_Kigen(vms_i).Text) = True Then
					vms_Err = 1
					vms_ErrNo = 7077
					Call cdz_Common.pfss_ErrMsg(vms_ErrNo) '半角で入力して下さい
					otxt_Kigen(vms_i).Focus()
					TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
					Exit Sub
				End If
			End If
			
			If cdz_Common.pffs_ChkOnlyNumber(otxt_Kigen(vms_i).Text) = False Then
				vms_Err = 1
				vms_ErrNo = 7113
				Call cdz_Common.pfss_ErrMsg(vms_ErrNo) '適正な値を入力してください
				otxt_Kigen(vms_i).Focus()
				otxt_Kigen(vms_i).SelectionStart = 0
				otxt_Kigen(vms_i).SelectionLength = 2
				TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
				Exit Sub
			End If
			
		Next 
		
		' Only parts 1 and 2 are tried as month and day in the current year. For example, "02"
		' with "30" fails, and "02" with "29" passes only in a leap year. Part 0 is checked only
		' as digits, yet focus goes to it when this check fails.
		If IsDate(Year(Now) & "/" & otxt_Kigen(1).Text & "/" & otxt_Kigen(2).Text) = False Then
			vms_Err = 1
			vms_ErrNo = 7113
			Call cdz_Common.pfss_ErrMsg(vms_ErrNo) '適正な値を入力してください
			otxt_Kigen(0).Focus()
			otxt_Kigen(0).SelectionStart = 0
			otxt_Kigen(0).SelectionLength = 2
			TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
			Exit Sub
		End If
		
		' The two payment-month parts get the same presence, half-width and digits checks as the
		' due date.
		For vms_i = 0 To 1
			If otxt_noufuym(vms_i).Text = "" Then
				vms_Err = 1
				vms_ErrNo = 7078
				Call cdz_Common.pfss_ErrMsg(vms_ErrNo) 'データを入力して下さい
				otxt_noufuym(vms_i).Focus()
				otxt_noufuym(vms_i).SelectionStart = 0
				otxt_noufuym(vms_i).SelectionLength = 2
				TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
				Exit Sub
			End If
			
			If otxt_noufuym(vms_i).Text <> "" Then
				If IsZenkaku(otxt_noufuym(vms_i).Text) = True Then
					vms_Err = 1
					vms_ErrNo = 7077
					Call cdz_Common.pfss_ErrMsg(vms_ErrNo) '半角で入力して下さい
					otxt_noufuym(vms_i).Focus()
					TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
					Exit Sub
				End If
			End If
			
			If cdz_Common.pffs_ChkOnlyNumber(otxt_noufuym(vms_i).Text) = False Then
				vms_Err = 1
				vms_ErrNo = 7113
				Call cdz_Common.pfss_ErrMsg(vms_ErrNo) '適正な値を入力してください
				otxt_noufuym(vms_i).Focus()
				otxt_noufuym(vms_i).SelectionStart = 0
				otxt_noufuym(vms_i).SelectionLength = 2
				TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
				Exit Sub
			End If
			
		Next 
		
		' Part 1 must be a valid month, tested as day 01 of the current year, so "13" fails. Part
		' 0 only needs to be digits.
		If IsDate(Year(Now) & "/" & otxt_noufuym(1).Text & "/01") = False Then
			vms_Err = 1
			vms_ErrNo = 7113
			Call cdz_Common.pfss_ErrMsg(vms_ErrNo) '適正な値を入力してください
			otxt_noufuym(0).Focus()
			otxt_noufuym(0).SelectionStart = 0
			otxt_noufuym(0).SelectionLength = 2
			TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
			Exit Sub
		End If
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
		
	End Sub
	
	''' <summary>
	''' Empties every input and label and the company-code list, and sets vgs_Kousin_flg to True.
	''' Because olbl_Kouza_no is emptied, pnfs_Date_Check will require a new account search before
	''' the next save.
	''' </summary>
	Public Sub pnfs_SIS11_Gamen_Clear()
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
		Dim i As Integer
		
		otxt_jyusyo_kana.Text = ""
		otxt_jyusyo_kanji.Text = ""
		otxt_FileJoho.Text = ""
		otxt_Sakuseisya.Text = ""
		olbl_Bank.Text = ""
		olbl_Branch.Text = ""
		olbl_Kamoku.Text = ""
		olbl_Kouza_no.Text = ""
		olbl_Itakusya.Text = ""
		For i = 0 To 2
			otxt_Kigen(i).Text = ""
		Next 
		For i = 0 To 1
			otxt_noufuym(i).Text = ""
		Next 
		ocbo_KaisyaCode.Items.Clear()
		vgs_Kousin_flg = True
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
		
	End Sub
End Class
