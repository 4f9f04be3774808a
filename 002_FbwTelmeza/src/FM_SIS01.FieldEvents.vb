' Field-level event handlers for an account-information form, plus the routine that opens it. Text
' changes in the entry boxes clear the shared flag vgs_Kousin_flg. Focus entry pre-selects the
' leading characters of a box. Key presses go through helpers that cancel a key by setting its
' code to 0. The indexed boxes otxt_Kigen_0..2 and otxt_noufuym_0..2 pass a fixed index to one
' shared helper per event. pnfs_Marge_Dsp opens the form: when vgs_jyotai_10 is 3 it first runs
' pnss_Marge_Sum and switches the layout to merge mode, then shows the form modally and disposes
' it.
Option Strict Off
Option Explicit On

Imports ActiveReports
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic.Compatibility
Imports PCBank.FBWCommon

Partial Friend Class FM_SIS01
    Inherits PCBank.FBWCommon.BaseForm

    '共有変数定義
    '以下、共有変数定義代入を行ってください。


    '出金口座情報

#Region "Windows フォーム デザイナで生成されたコード "
#End Region 

    ''' <summary>
    ''' Does the same reset of vgs_Kousin_flg that the TextChanged handlers below perform.
    ''' </summary>
    Private Sub olbl_Kouza_no_Change()
        TraceLog.DebugLog(vgs_UserID, "開始")

        vgs_Kousin_flg = False
        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

	''' <summary>
	''' Any edit to this box sets the shared flag to False, so code that later reads vgs_Kousin_flg
	''' sees that the content changed.
	''' </summary>
	Private Sub otxt_FileJoho_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_FileJoho.TextChanged
		TraceLog.InfoLog(vgs_UserID, "開始")

		vgs_Kousin_flg = False
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	''' <summary>
	''' Selecting from position 0 makes typing replace the current text. The TextBox limits the
	''' selection to the text actually present, so a length of 20 is safe on shorter or empty text.
	''' </summary>
	Private Sub otxt_FileJoho_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_FileJoho.Enter
		TraceLog.InfoLog(vgs_UserID, "開始")

		otxt_FileJoho.SelectionStart = 0
		otxt_FileJoho.SelectionLength = 20
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	''' <summary>
	''' Converts the typed character to a code so pfss_MaxLenChk can work on it. If the code comes
	''' back as 0, the keystroke is cancelled.
	''' </summary>
	Private Sub otxt_FileJoho_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles otxt_FileJoho.KeyPress
		TraceLog.InfoLog(vgs_UserID, "開始")

		Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)
		' The box and its own MaxLength are passed in, so the check uses this control's limit
		' rather than a fixed number.
		pfss_MaxLenChk(KeyAscii, otxt_FileJoho, otxt_FileJoho.MaxLength)
		eventArgs.KeyChar = Chr(KeyAscii)
		' Writing Chr(0) back does not by itself stop the key; setting Handled to True is what
		' keeps the TextBox from processing it.
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	''' <summary>
	''' Same flag reset as the other boxes: an address edit also marks the form as changed.
	''' </summary>
	Private Sub otxt_jyusyo_kana_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_jyusyo_kana.TextChanged
		TraceLog.InfoLog(vgs_UserID, "開始")

		vgs_Kousin_flg = False
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	''' <summary>
	''' Pre-selects up to 50 characters so the whole field is replaced on typing.
	''' </summary>
	Private Sub otxt_jyusyo_kana_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_jyusyo_kana.Enter
		TraceLog.InfoLog(vgs_UserID, "開始")

		otxt_jyusyo_kana.SelectionStart() = 0
		otxt_jyusyo_kana.SelectionLength() = 50
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	''' <summary>
	''' Same length check and cancel-on-zero path as the file-info box.
	''' </summary>
	Private Sub otxt_jyusyo_kana_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles otxt_jyusyo_kana.KeyPress
		TraceLog.InfoLog(vgs_UserID, "開始")

		Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)
		pfss_MaxLenChk(KeyAscii, otxt_jyusyo_kana, otxt_jyusyo_kana.MaxLength)
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	Private Sub otxt_jyusyo_kanji_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_jyusyo_kanji.TextChanged
		TraceLog.InfoLog(vgs_UserID, "開始")

		vgs_Kousin_flg = False
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	''' <summary>
	''' Pre-selects up to 50 characters, as for the kana address box.
	''' </summary>
	Private Sub otxt_jyusyo_kanji_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_jyusyo_kanji.Enter
		TraceLog.InfoLog(vgs_UserID, "開始")

		otxt_jyusyo_kanji.SelectionStart() = 0
		otxt_jyusyo_kanji.SelectionLength() = 50
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	''' <summary>
	''' Same length check and cancel-on-zero path as the kana address box.
	''' </summary>
	Private Sub otxt_jyusyo_kanji_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles otxt_jyusyo_kanji.KeyPress
		TraceLog.InfoLog(vgs_UserID, "開始")

		Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)
		pfss_MaxLenChk(KeyAscii, otxt_jyusyo_kanji, otxt_jyusyo_kanji.MaxLength)
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	''' <summary>
	''' Each of the three boxes forwards its fixed index (0, 1, 2) to one shared helper, so
	''' behaviour is defined once.
	''' </summary>
	Private Sub otxt_Kigen_0_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_Kigen_0.TextChanged
		TraceLog.InfoLog(vgs_UserID, "開始")

		Dim Index As Integer = 0
		otxt_Kigen_Change(Index)
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	Private Sub otxt_Kigen_1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_Kigen_1.TextChanged
		TraceLog.InfoLog(vgs_UserID, "開始")

		Dim Index As Integer = 1
		otxt_Kigen_Change(Index)
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	Private Sub otxt_Kigen_2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_Kigen_2.TextChanged
		TraceLog.InfoLog(vgs_UserID, "開始")

		Dim Index As Integer = 2
		otxt_Kigen_Change(Index)
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	''' <summary>
	''' The result is the same for every index: the flag is cleared.
	''' </summary>
	Private Sub otxt_Kigen_Change(ByRef Index As Integer)
		TraceLog.DebugLog(vgs_UserID, "開始")

		vgs_Kousin_flg = False
		TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub
	Private Sub otxt_Kigen_0_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_Kigen_0.Enter
		TraceLog.InfoLog(vgs_UserID, "開始")

		Dim Index As Integer = 0
		otxt_Kigen_GotFocus(Index)
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	Private Sub otxt_Kigen_1_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_Kigen_1.Enter
		TraceLog.InfoLog(vgs_UserID, "開始")

		Dim Index As Integer = 1
		otxt_Kigen_GotFocus(Index)
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	Private Sub otxt_Kigen_2_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_Kigen_2.Enter
		TraceLog.InfoLog(vgs_UserID, "開始")

		Dim Index As Integer = 2
		otxt_Kigen_GotFocus(Index)
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	''' <summary>
	''' otxt_Kigen(Index) looks up the box by the index passed from the Enter handlers, so only
	''' indices 0 to 2 occur. It selects the first two characters.
	''' </summary>
	Private Sub otxt_Kigen_GotFocus(ByRef Index As Integer)
		TraceLog.DebugLog(vgs_UserID, "開始")

		otxt_Kigen(Index).SelectionStart() = 0
		otxt_Kigen(Index).SelectionLength() = 2
		TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub
	''' <summary>
	''' Index 0 and the key code go to the shared helper; a code returned as 0 becomes Handled =
	''' True.
	''' </summary>
	Private Sub otxt_Kigen_0_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles otxt_Kigen_0.KeyPress
		TraceLog.InfoLog(vgs_UserID, "開始")

		Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)
		Dim Index As Integer = 0
		otxt_Kigen_KeyPress(Index, KeyAscii)
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	Private Sub otxt_Kigen_1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles otxt_Kigen_1.KeyPress
		TraceLog.InfoLog(vgs_UserID, "開始")

		Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)
		Dim Index As Integer = 1
		otxt_Kigen_KeyPress(Index, KeyAscii)
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	Private Sub otxt_Kigen_2_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles otxt_Kigen_2.KeyPress
		TraceLog.InfoLog(vgs_UserID, "開始")

		Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)
		Dim Index As Integer = 2
		otxt_Kigen_KeyPress(Index, KeyAscii)
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	''' <summary>
	''' Only the Enter key (13) is turned into 0; every other key passes through unchanged. Example:
	''' pressing Enter gives 13, which becomes 0, and the caller sets Handled, so the box receives
	''' nothing.
	''' </summary>
	Private Sub otxt_Kigen_KeyPress(ByRef Index As Integer, ByRef KeyAscii As Integer)
		TraceLog.DebugLog(vgs_UserID, "開始")

		If KeyAscii = 13 Then
			KeyAscii = 0
		End If
		TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub
	''' <summary>
	''' Same per-index forwarding as the Kigen boxes, here for the otxt_noufuym group.
	''' </summary>
	Private Sub otxt_noufuym_0_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_noufuym_0.TextChanged
		TraceLog.InfoLog(vgs_UserID, "開始")

		Dim Index As Integer = 0
		otxt_noufuym_Change(Index)
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	Private Sub otxt_noufuym_1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_noufuym_1.TextChanged
		TraceLog.InfoLog(vgs_UserID, "開始")

		Dim Index As Integer = 1
		otxt_noufuym_Change(Index)
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	''' <summary>
	''' Routes index 2 to the shared change helper the same way the index 0 and 1 handlers do.
	''' </summary>
	Private Sub otxt_noufuym_2_Change()
		TraceLog.DebugLog(vgs_UserID, "開始")

		Dim Index As Integer = 2
		otxt_noufuym_Change(Index)
		TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub
	''' <summary>
	''' The flag is cleared whatever the index.
	''' </summary>
	Private Sub otxt_noufuym_Change(ByRef Index As Integer)
		TraceLog.DebugLog(vgs_UserID, "開始")

		vgs_Kousin_flg = False
		TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub
	Private Sub otxt_noufuym_0_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_noufuym_0.Enter
		TraceLog.InfoLog(vgs_UserID, "開始")

		Dim Index As Integer = 0
		otxt_noufuym_GotFocus(Index)
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	Private Sub otxt_noufuym_1_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_noufuym_1.Enter
		TraceLog.InfoLog(vgs_UserID, "開始")

		Dim Index As Integer = 1
		otxt_noufuym_GotFocus(Index)
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	''' <summary>
	''' Routes index 2 to the shared focus helper.
	''' </summary>
	Private Sub otxt_noufuym_2_GotFocus()
		TraceLog.DebugLog(vgs_UserID, "開始")

		Dim Index As Integer = 2
		otxt_noufuym_GotFocus(Index)
		TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub
	''' <summary>
	''' Selects the first two characters of the indexed box.
	''' </summary>
	Private Sub otxt_noufuym_GotFocus(ByRef Index As Integer)
		TraceLog.DebugLog(vgs_UserID, "開始")

		otxt_noufuym(Index).SelectionStart() = 0
		otxt_noufuym(Index).SelectionLength() = 2
		TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub
	Private Sub otxt_noufuym_0_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles otxt_noufuym_0.KeyPress
		TraceLog.InfoLog(vgs_UserID, "開始")

		Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)
		Dim Index As Integer = 0
		otxt_noufuym_KeyPress(Index, KeyAscii)
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	Private Sub otxt_noufuym_1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles otxt_noufuym_1.KeyPress
		TraceLog.InfoLog(vgs_UserID, "開始")
		Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)
		Dim Index As Integer = 1
		otxt_noufuym_KeyPress(Index, KeyAscii)
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	''' <summary>
	''' Unlike the index 0 and 1 handlers, this takes the key code by reference and does no Chr or
	''' Handled conversion. A caller must apply the zero-means-cancel rule itself.
	''' </summary>
	Private Sub otxt_noufuym_2_KeyPress(ByRef KeyAscii As Integer)
		TraceLog.DebugLog(vgs_UserID, "開始")

		Dim Index As Integer = 2
		otxt_noufuym_KeyPress(Index, KeyAscii)
		TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub
	''' <summary>
	''' Same rule as the Kigen boxes: Enter (13) becomes 0, which the caller turns into a cancelled
	''' key.
	''' </summary>
	Private Sub otxt_noufuym_KeyPress(ByRef Index As Integer, ByRef KeyAscii As Integer)
		TraceLog.DebugLog(vgs_UserID, "開始")

		If KeyAscii = 13 Then
			KeyAscii = 0
		End If
		TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub
	''' <summary>
	''' An edit to the author box also clears the shared flag.
	''' </summary>
	Private Sub otxt_Sakuseisya_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_Sakuseisya.TextChanged
		TraceLog.InfoLog(vgs_UserID, "開始")
		vgs_Kousin_flg = False
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	''' <summary>
	''' Pre-selects up to 30 characters.
	''' </summary>
	Private Sub otxt_Sakuseisya_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_Sakuseisya.Enter
		TraceLog.InfoLog(vgs_UserID, "開始")

		otxt_Sakuseisya.SelectionStart() = 0
		otxt_Sakuseisya.SelectionLength() = 30
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	''' <summary>
	''' Selects the first item whose string equals the combo's current Text; Exit For keeps the
	''' first match when items repeat. If nothing matches, the selection is left as it was.
	''' </summary>
	Private Sub pnss_MemoSetInit()
		TraceLog.DebugLog(vgs_UserID, "開始")
		Dim i As Integer
		For i = 0 To ocbo_KaisyaCode.Items.Count - 1
			If VB6.GetItemString(ocbo_KaisyaCode, i) = ocbo_KaisyaCode.Text Then
				ocbo_KaisyaCode.SelectedIndex = i
				Exit For
			End If
		Next 
		' The handler is called directly because assigning the index it already holds raises no
		' SelectedIndexChanged event. Calling it here makes the dependent logic run in every case,
		' including when nothing matched.
		ocbo_KaisyaCode_SelectedIndexChanged(ocbo_KaisyaCode, New System.EventArgs())
		TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub
	Public Sub pnfs_Marge_Dsp()
		TraceLog.DebugLog(vgs_UserID, "開始")

		' Reset before the merge branch, so an error value left over from an earlier call cannot
		' close the form.
		vms_Err = 0

		If vgs_jyotai_10 = 3 Then
			' pnss_Marge_Sum reports failure by setting vms_Err to 1.
			Call pnss_Marge_Sum()
			If vms_Err = 1 Then
				' On failure, vgs_Kouza_Flg is set to 2, FM_SIM01's work label gets "1", and the
				' form closes before ShowDialog. The end log is written here because Exit Sub
				' skips the one at the bottom.
				vgs_Kouza_Flg = 2
				FM_SIM01.olbl_wk_flg.Text = "1"
				Me.Close()
				TraceLog.DebugLog(vgs_UserID, "終了")
				Exit Sub
			End If

			' Centres the message panel in the client area. Example at 15 twips per pixel: client
			' height 400 px is 6000 twips, panel 100 px is 1500 twips. 6000/2 − 1500/2 = 2250
			' twips, which is 150 px.
			opic_MergeMsg.Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(MyBase.ClientRectangle.Height) / 2 - VB6.PixelsToTwipsY(opic_MergeMsg.Height) / 2)
			opic_MergeMsg.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(MyBase.ClientRectangle.Width) / 2 - VB6.PixelsToTwipsX(opic_MergeMsg.Width) / 2)

            ' Same centring for the sum box, so it sits at the same position as the message panel.
            otxt_sum.Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(MyBase.ClientRectangle.Height) / 2 - VB6.PixelsToTwipsY(otxt_sum.Height) / 2)
            otxt_sum.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(MyBase.ClientRectangle.Width) / 2 - VB6.PixelsToTwipsX(otxt_sum.Width) / 2)

			' Merge mode changes the caption and heading, shows the two merge titles and the third
			' tool button, and swaps in the button images from the ocsc_ToolButtonM_* controls.
			Me.Text = "個人地方税：出金口座情報（ファイル結合）"
			Label1.Top = VB6.TwipsToPixelsY(60)
			Label1.Width = VB6.TwipsToPixelsX(5015)
			Label1.Text = "出金口座情報（ファイル結合）"
			olbl_MargeTitle_0.Visible = True
			olbl_MargeTitle_1.Visible = True
			ocsc_ToolButton_2.Visible = True
			ocsc_ToolButton_2.Image = ocsc_ToolButtonM_2.Image
			ocsc_ToolButton_0.Image = ocsc_ToolButtonM_0.Image
			ocsc_ToolButton_1.Image = ocsc_ToolButtonM_1.Image
			ToolTip1.SetToolTip(ocsc_ToolButton_2, "合計情報")
			ToolTip1.SetToolTip(ocsc_ToolButton_0, "実行")
			ToolTip1.SetToolTip(ocsc_ToolButton_1, "キャンセル")
			' Makes ocsc_ToolButton_1, whose tooltip is Cancel, the form's default button, so
			' Enter triggers it.
			VB6.SetDefault(ocsc_ToolButton_1, True)
		End If

		' ShowDialog blocks until the form closes. Dispose then releases it, so this instance
		' cannot be shown again after the call returns.
		Me.ShowDialog()
        Me.Dispose()
		TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub
End Class
