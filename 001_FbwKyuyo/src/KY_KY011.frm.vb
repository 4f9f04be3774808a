' This partial form class wires the focus, key and leave events of the entry text boxes. Every
' TextChanged handler sets vms_ChangeFlag. Each Enter handler selects the box's text from the
' start. KeyPress handlers either swallow the Return key or pass keys through pfss_MaxLenChk. The
' Leave handlers for the numeric boxes validate and reformat the text, holding vms_ErrorFLG at 1
' until their checks pass. Leaving otxt_Furikomi runs pnfs_Check_Furikomi and, only when it
' passes, pnss_CalcCharge; pnfs_BankKanjiReset cuts a string to a byte limit.
Imports PCBank.FBWCommon
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Class FM_KYM03
	Inherits PCBank.FBWCommon.BaseForm

	'ミスエントリーチェック用

	Private Function pnfs_Check_Furikomi() As Integer
		' Runs its checks in a fixed order and stops at the first one that fails, putting focus
		' back on otxt_Furikomi. The numeric check comes first so that CLng and CDbl below only
		' see text that got past it.
		TraceLog.DebugLog(vgs_UserID, "開始")
		' The result starts at 1 (failure), so every early Exit Function reports failure; only
		' reaching the end returns 0.
		pnfs_Check_Furikomi = 1
		If pffs_CheckNumeric(otxt_Furikomi.Text) = 1 Then
			otxt_Furikomi.Focus()
			TraceLog.DebugLog(vgs_UserID, "終了")
			Exit Function
		End If
		'最大桁数チェック
		If pffs_CheckLength(CStr(CLng(otxt_Furikomi.Text)), 10) = 1 Then
			'10桁目以降を切り捨て
			otxt_Furikomi.Text = Mid(otxt_Furikomi.Text, 1, otxt_Furikomi.MaxLength)
			' The digit count is measured on CStr(CLng(...)), so thousands separators are not
			' counted: "1,234,567" is checked as the 7 digits "1234567". After truncating, the
			' whole text is selected so the user can retype it.
			otxt_Furikomi.SelectionStart = 0
			otxt_Furikomi.SelectionLength = otxt_Furikomi.MaxLength
			otxt_Furikomi.Focus()
			TraceLog.DebugLog(vgs_UserID, "終了")
			Exit Function
		End If
		'マイナスチェック
		If otxt_Furikomi.Text <> "" Then
			' Guarded by the non-empty test because CDbl would fail on an empty string; the Leave
			' handler already turns empty text into "0" before calling.
			If pffs_CheckMinus(CDbl(otxt_Furikomi.Text)) = 1 Then
				otxt_Furikomi.Focus()
				TraceLog.DebugLog(vgs_UserID, "終了")
				Exit Function
			End If
		End If

		' All checks passed.
		pnfs_Check_Furikomi = 0
		TraceLog.DebugLog(vgs_UserID, "終了")
	End Function

	Private Sub otxt_BranchKN_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_BranchKN.TextChanged
		TraceLog.InfoLog(vgs_UserID, "開始")
		' Any edit of the branch kana clears the displayed olbl_BranchKJ label, so a name from the
		' previous value is not left showing.
		vms_ChangeFlag = True
		olbl_BranchKJ.Text = ""
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub

	Private Sub otxt_BranchKN_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_BranchKN.Enter
		TraceLog.InfoLog(vgs_UserID, "開始")
		' Selects up to the first 15 characters, so typing replaces the existing text.
		otxt_BranchKN.SelectionStart = 0
		otxt_BranchKN.SelectionLength = 15
		'支店名の入力されていない場合を考慮して
		'初期で格納しておく
		CompareString = otxt_BranchKN.Text
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub

	Private Sub otxt_BranchKN_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles otxt_BranchKN.KeyPress
		TraceLog.InfoLog(vgs_UserID, "開始")
		Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)
		' If KeyAscii is 0 after pfss_MaxLenChk, the key is marked handled below and is not typed
		' into the box.
		Call pfss_MaxLenChk(KeyAscii, (otxt_BranchKN), (otxt_BranchKN.MaxLength))
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub

	Private Sub otxt_BranchKN_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_BranchKN.Leave
		TraceLog.InfoLog(vgs_UserID, "開始")
		' CompareString holds the text captured in otxt_BranchKN_Enter, so the label is cleared
		' only when leaving with a different value than on entry.
		If CompareString <> otxt_BranchKN.Text Then
			'支店名が変更されていた場合
			'支店番号が入力されていない場合を考慮して
			'画面上の支店名を削除するよう変更
			olbl_BranchKJ.Text = ""
		End If
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub

	Private Sub otxt_Furikomi_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_Furikomi.TextChanged
		TraceLog.InfoLog(vgs_UserID, "開始")
		' Like the other TextChanged handlers, this only marks the screen as changed.
		vms_ChangeFlag = True
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub

	Private Sub otxt_Furikomi_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_Furikomi.Enter
		TraceLog.InfoLog(vgs_UserID, "開始")
		otxt_Furikomi.SelectionStart = 0
		' Selects up to 20 characters, enough to cover the comma-formatted amount.
		otxt_Furikomi.SelectionLength = 20
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub

	Private Sub otxt_Furikomi_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_Furikomi.Leave
		TraceLog.InfoLog(vgs_UserID, "開始")
		If otxt_Furikomi.TextLength > 0 Then
			' Non-numeric text shows message 7065, sets the error flag and keeps focus. It returns
			' before formatting, so the text the user typed is left as it is.
			If (Not IsNumeric(otxt_Furikomi.Text)) Then
				Call pfss_ErrMsg(7065)
				vms_ErrorFLG = 1
				otxt_Furikomi.Focus()
				TraceLog.DebugLog(vgs_UserID, "終了")
				Exit Sub
			End If
		End If

		' Inserts thousands separators, e.g. "1234567" becomes "1,234,567".
		otxt_Furikomi.Text = VB6.Format(otxt_Furikomi.Text, "###,##0")

		' An empty box becomes "0", so the amount checks and the charge calculation see a number.
		If otxt_Furikomi.Text = "" Then
			otxt_Furikomi.Text = "0"
		End If
		' The flag stays 1 if pnfs_Check_Furikomi fails. It is cleared, and pnss_CalcCharge is
		' run, only after every check has passed.
		vms_ErrorFLG = 1
		If pnfs_Check_Furikomi() = 1 Then
			TraceLog.InfoLog(vgs_UserID, "終了")
			Exit Sub
		End If
		vms_ErrorFLG = 0

		Call pnss_CalcCharge()

		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub

	Private Sub otxt_Kouza_No_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_Kouza_No.TextChanged
		TraceLog.InfoLog(vgs_UserID, "開始")
		vms_ChangeFlag = True
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub

	Private Sub otxt_Kouza_No_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_Kouza_No.Enter
		TraceLog.InfoLog(vgs_UserID, "開始")
		otxt_Kouza_No.SelectionStart = 0
		' Selects up to 7 characters from the start of the box.
		otxt_Kouza_No.SelectionLength = 7
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub

	Private Sub otxt_Kouza_No_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles otxt_Kouza_No.KeyDown
		TraceLog.InfoLog(vgs_UserID, "開始")
		Dim KeyCode As Integer = eventArgs.KeyCode
		Dim Shift As Integer = eventArgs.KeyData \ &H10000
		If KeyCode = System.Windows.Forms.Keys.Return Then
			KeyCode = 0
		End If
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub

	Private Sub otxt_Kouza_No_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles otxt_Kouza_No.KeyPress
		TraceLog.InfoLog(vgs_UserID, "開始")
		Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)
		' Return (13) is turned into 0 and marked handled below, so pressing Enter never inserts a
		' character into this box.
		If KeyAscii = 13 Then
			KeyAscii = 0
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub

	Private Sub otxt_Shain_No_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_Shain_No.TextChanged
		TraceLog.InfoLog(vgs_UserID, "開始")
		vms_ChangeFlag = True
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub

	Private Sub otxt_Shain_No_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_Shain_No.Enter
		TraceLog.InfoLog(vgs_UserID, "開始")
		otxt_Shain_No.SelectionStart = 0
		' Selects up to 10 characters from the start of the box.
		otxt_Shain_No.SelectionLength = 10
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub

	Private Sub otxt_Shain_No_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles otxt_Shain_No.KeyDown
		TraceLog.InfoLog(vgs_UserID, "開始")
		Dim KeyCode As Integer = eventArgs.KeyCode
		Dim Shift As Integer = eventArgs.KeyData \ &H10000
		If KeyCode = System.Windows.Forms.Keys.Return Then
			KeyCode = 0
		End If
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub

	Private Sub otxt_Shain_No_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles otxt_Shain_No.KeyPress
		TraceLog.InfoLog(vgs_UserID, "開始")
		Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)
		' Same Return-key suppression as in otxt_Kouza_No_KeyPress.
		If KeyAscii = 13 Then
			KeyAscii = 0
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub

	Private Sub otxt_Shain_No_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_Shain_No.Leave
		TraceLog.InfoLog(vgs_UserID, "開始")
		' The flag is 1 for as long as a check fails. Empty text skips both checks and passes.
		vms_ErrorFLG = 1
		If otxt_Shain_No.Text <> "" Then
			' Text containing anything other than digits is rejected with message 7113.
			If Not pffs_ChkOnlyNumber(otxt_Shain_No.Text) Then
				Call pfss_ErrMsg(7113)
				otxt_Shain_No.Focus()
				TraceLog.DebugLog(vgs_UserID, "終了")
				Exit Sub
			End If

			' Full-width text is rejected with the same message 7113, even when the digit check
			' above accepted it.
			If JString1.IsZenkaku(otxt_Shain_No.Text) = True Then
				Call pfss_ErrMsg(7113)
				otxt_Shain_No.Focus()
				TraceLog.DebugLog(vgs_UserID, "終了")
				Exit Sub
			End If
		End If

		vms_ErrorFLG = 0
		' The "#0" format drops leading zeros, e.g. "007" becomes "7".
		otxt_Shain_No.Text = VB6.Format(otxt_Shain_No.Text, "#0")
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub

	Private Sub otxt_Shozoku_No_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_Shozoku_No.TextChanged
		TraceLog.InfoLog(vgs_UserID, "開始")
		vms_ChangeFlag = True
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub

	Private Sub otxt_Shozoku_No_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_Shozoku_No.Enter
		TraceLog.InfoLog(vgs_UserID, "開始")
		otxt_Shozoku_No.SelectionStart = 0
		otxt_Shozoku_No.SelectionLength = 10
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub

	Private Sub otxt_Shozoku_No_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles otxt_Shozoku_No.KeyDown
		TraceLog.InfoLog(vgs_UserID, "開始")
		Dim KeyCode As Integer = eventArgs.KeyCode
		Dim Shift As Integer = eventArgs.KeyData \ &H10000
		If KeyCode = System.Windows.Forms.Keys.Return Then
			KeyCode = 0
		End If
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub

	Private Sub otxt_Shozoku_No_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles otxt_Shozoku_No.KeyPress
		TraceLog.InfoLog(vgs_UserID, "開始")
		Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)
		If KeyAscii = 13 Then
			KeyAscii = 0
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub

	Private Sub otxt_Shozoku_No_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_Shozoku_No.Leave
		TraceLog.InfoLog(vgs_UserID, "開始")
		' Same checks, messages and formatting as otxt_Shain_No_Leave, applied to otxt_Shozoku_No.
		vms_ErrorFLG = 1
		If otxt_Shozoku_No.Text <> "" Then
			If Not pffs_ChkOnlyNumber(otxt_Shozoku_No.Text) Then
				Call pfss_ErrMsg(7113)
				otxt_Shozoku_No.Focus()
				TraceLog.DebugLog(vgs_UserID, "終了")
				Exit Sub
			End If

			If JString1.IsZenkaku(otxt_Shozoku_No.Text) = True Then
				Call pfss_ErrMsg(7113)
				otxt_Shozoku_No.Focus()
				TraceLog.DebugLog(vgs_UserID, "終了")
				Exit Sub
			End If
		End If

		vms_ErrorFLG = 0
		otxt_Shozoku_No.Text = VB6.Format(otxt_Shozoku_No.Text, "#0")
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub

	Private Sub otxt_uketori_kan_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_Uketori_kan.TextChanged
		TraceLog.InfoLog(vgs_UserID, "開始")
		vms_ChangeFlag = True
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub

	Private Sub otxt_uketori_kan_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_Uketori_kan.Enter
		TraceLog.InfoLog(vgs_UserID, "開始")
		otxt_Uketori_kan.SelectionStart = 0
		otxt_Uketori_kan.SelectionLength = 30
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub

	Private Sub otxt_Uketori_kan_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles otxt_Uketori_kan.KeyPress
		TraceLog.InfoLog(vgs_UserID, "開始")
		Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)
		' Same key filtering through pfss_MaxLenChk as otxt_BranchKN_KeyPress, with this box's
		' MaxLength.
		Call pfss_MaxLenChk(KeyAscii, (otxt_Uketori_kan), (otxt_Uketori_kan.MaxLength))
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub

	Private Sub otxt_Uketori_kana_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_Uketori_kana.TextChanged
		TraceLog.InfoLog(vgs_UserID, "開始")
		vms_ChangeFlag = True
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub

	Private Sub otxt_Uketori_kana_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_Uketori_kana.Enter
		TraceLog.InfoLog(vgs_UserID, "開始")
		otxt_Uketori_kana.SelectionStart = 0
		otxt_Uketori_kana.SelectionLength = 30
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub

	Private Sub otxt_Uketori_kana_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles otxt_Uketori_kana.KeyPress
		TraceLog.InfoLog(vgs_UserID, "開始")
		Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)
		Call pfss_MaxLenChk(KeyAscii, (otxt_Uketori_kana), (otxt_Uketori_kana.MaxLength))
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub

	''' <summary>
	''' Cuts vvs_Kanji so its ANSI byte length does not exceed vvs_Len, counting characters one by
	''' one so a double-byte character is never split in half.
	''' </summary>
	Private Function pnfs_BankKanjiReset(ByVal vvs_Kanji As String, ByVal vvs_Len As String) As String
		TraceLog.DebugLog(vgs_UserID, "開始")

		'－－機能－－
		'バイト制限で漢字を使用する方があるため、バイト数をチェックして文字数で切る。

		On Error Resume Next
		pnfs_BankKanjiReset = ""

		' Strings whose byte length is already within the limit are returned unchanged by the Else
		' branch.
		If AnsiUtils.AnsiLenB(vvs_Kanji) > CDbl(vvs_Len) Then
			Dim i As Integer
			Dim Counter As Integer
			Dim vls_Kanji As String
			Counter = 0
			Dim vdp_kanji As String = ""

			' At most vvs_Len characters are examined, because every character adds at least one
			' byte to Counter.
			For i = 1 To CInt(vvs_Len)
				vls_Kanji = Mid(vvs_Kanji, i, 1)

				' Asc returns a negative value for a double-byte ANSI character, which is counted
				' as 2 bytes; any other character is counted as 1.
				If Asc(vls_Kanji) < 0 Then
					Counter = Counter + 2
				Else
					Counter = Counter + 1
				End If

				' Once Counter reaches the limit, the current character is kept only if Counter
				' equals the limit exactly. With vvs_Len "5" and "aアイウ" (7 bytes), Counter runs 1,
				' 3, 5, so the result is "aアイ". With "アイウ" (6 bytes), Counter runs 2, 4, 6; the
				' third character would overshoot by one byte and is dropped, giving "アイ".
				If Counter >= CDbl(vvs_Len) Then
					If Counter < CDbl(vvs_Len) + 1 Then
						vdp_kanji = vdp_kanji + vls_Kanji
					End If
					pnfs_BankKanjiReset = vdp_kanji
					Exit For
				End If

				vdp_kanji = vdp_kanji + vls_Kanji
			Next i

		Else
			pnfs_BankKanjiReset = vvs_Kanji
		End If

		TraceLog.DebugLog(vgs_UserID, "終了")
	End Function

End Class
