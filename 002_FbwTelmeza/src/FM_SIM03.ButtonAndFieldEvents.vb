' Keeps a set of count and tax-amount boxes validated and summed into total labels, and clears the
' shared vgs_Kousin_flg whenever a bound input changes. Numbered screen-status and toolbar buttons
' each pass a fixed index to one dispatcher, which first resets vmo_save_index to 99. While
' vgs_Kousin_flg is False, leaving the current state (a status change or the exit button) first
' asks pnfs_Kousin_Chek and stops if it returns False. After each toolbar action, vgs_jyotai_20
' decides whether toolbar buttons 2 to 9 and the matching menu items are offered.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System
Imports Microsoft.VisualBasic.Compatibility
Imports PCBank.FBWCommon


Partial Friend Class FM_SIM03
	Inherits PCBank.FBWCommon.BaseForm

    ''' <summary>
    ''' Recomputes the count and tax totals whenever the combo changes. Index 0 locks the second
    ''' count box and tax boxes 1 to 3 at "0", so the totals then come from otxt_Ken(0) and
    ''' otxt_Zei(0) alone. Any other index unlocks them and keeps whatever they already hold.
    ''' </summary>
    Private Sub ocbo_Idou_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocbo_Idou.SelectedIndexChanged
        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        ' A new selection counts as an edit, so the next status change or exit goes through
        ' pnfs_Kousin_Chek again.
        vgs_Kousin_flg = False

        If ocbo_Idou.SelectedIndex = 0 Then
            otxt_Ken(1).Enabled = False
            otxt_Zei(1).Enabled = False
            otxt_Zei(2).Enabled = False
            otxt_Zei(3).Enabled = False
            otxt_Ken(1).Text = "0"
            otxt_Zei(1).Text = "0"
            otxt_Zei(2).Text = "0"
            otxt_Zei(3).Text = "0"
        Else
            otxt_Ken(1).Enabled = True
            otxt_Zei(1).Enabled = True
            otxt_Zei(2).Enabled = True
            otxt_Zei(3).Enabled = True
        End If

        Dim vls_Cnv_st As String
        Dim vld_Tmp_amt As Decimal

        ' Length limits are measured on the value reformatted without separators, so "1,234"
        ' becomes "1234", which is 4 bytes and passes the 5-byte limit for otxt_Ken(0), while
        ' "123456" is 6 and zeroes both count labels. otxt_Ken(1) allows at most 3 bytes.
        For vli_index As Integer = 0 To 1
            If IsNumeric(otxt_Ken(vli_index).Text) = True Then
                vls_Cnv_st = VB6.Format(otxt_Ken(vli_index).Text, "###0")
                If vli_index = 0 Then
                    If AnsiUtils.AnsiLenB(vls_Cnv_st) > 5 Then
                        olbl_Gou_Ken.Text = 0
                        olbl_Taisyoku_Ken.Text = 0
                        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
                        Exit Sub
                    End If
                Else
                    If AnsiUtils.AnsiLenB(vls_Cnv_st) > 3 Then
                        olbl_Gou_Ken.Text = 0
                        olbl_Taisyoku_Ken.Text = 0
                        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
                        Exit Sub
                    End If
                End If
            Else
                olbl_Gou_Ken.Text = 0
                olbl_Taisyoku_Ken.Text = 0
                PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
                Exit Sub
            End If
        Next
        ' Tax box 1 may hold 10 bytes and the others 9. An over-long box 1 exits without touching
        ' the tax labels. An over-long or non-numeric entry in boxes 0, 2 or 3 zeroes both tax
        ' labels first.
        For vli_index As Integer = 0 To 3
            If IsNumeric(otxt_Zei(vli_index).Text) = True Then
                vls_Cnv_st = VB6.Format(otxt_Zei(vli_index).Text, "###0")
                If vli_index = 1 Then
                    If AnsiUtils.AnsiLenB(vls_Cnv_st) > 10 Then
                        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
                        Exit Sub
                    End If
                Else
                    If AnsiUtils.AnsiLenB(vls_Cnv_st) > 9 Then
                        olbl_taisyoku_Zei.Text = 0
                        olbl_Gou_Zei.Text = 0
                        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
                        Exit Sub
                    End If
                End If
            Else
                olbl_taisyoku_Zei.Text = 0
                olbl_Gou_Zei.Text = 0
                PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
                Exit Sub
            End If
        Next

        ' The Text values convert to Decimal implicitly under Option Strict Off, which is reached
        ' only after every box has passed IsNumeric above. For example, 1,200 and 30 give a total
        ' count of 1,230, and the retirement count shows 30.
        vld_Tmp_amt = otxt_Ken(0).Text
        vld_Tmp_amt = vld_Tmp_amt + otxt_Ken(1).Text

        olbl_Gou_Ken.Text = VB6.Format(vld_Tmp_amt, "#,##0")
        olbl_Taisyoku_Ken.Text = VB6.Format(otxt_Ken(1).Text, "#,##0")

        ' The retirement tax is boxes 2 and 3, and the grand total adds box 0 to that. For
        ' example, 500,000 + 20,000 = 520,000, and adding 1,000,000 gives 1,520,000. Box 1 is
        ' validated above but enters neither sum.
        vld_Tmp_amt = otxt_Zei(2).Text
        vld_Tmp_amt = vld_Tmp_amt + otxt_Zei(3).Text

        olbl_taisyoku_Zei.Text = VB6.Format(vld_Tmp_amt, "#,##0")

        vld_Tmp_amt = vld_Tmp_amt + otxt_Zei(0).Text

        olbl_Gou_Zei.Text = VB6.Format(vld_Tmp_amt, "#,##0")

        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Each of the six status buttons only forwards its own fixed index, 0 to 5, to
    ''' ocmd_GamenStatus_Click, so all the shared logic lives there.
    ''' </summary>
    Private Sub ocmd_GamenStatus_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_0.Click
        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        Dim vli_index As Integer

        vli_index = 0

        ocmd_GamenStatus_Click(vli_index)

        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub

	Private Sub ocmd_GamenStatus_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_1.Click
        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        Dim vli_index As Integer

        vli_index = 1

        ocmd_GamenStatus_Click(vli_index)

        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub
	Private Sub ocmd_GamenStatus_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_2.Click
        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        Dim vli_index As Integer

        vli_index = 2

        ocmd_GamenStatus_Click(vli_index)

        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub
	Private Sub ocmd_GamenStatus_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_3.Click
        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        Dim vli_index As Integer

        vli_index = 3

        ocmd_GamenStatus_Click(vli_index)

        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub
	Private Sub ocmd_GamenStatus_4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_4.Click
        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        Dim vli_index As Integer

        vli_index = 4

        ocmd_GamenStatus_Click(vli_index)

        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub
	Private Sub ocmd_GamenStatus_5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_5.Click
        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        Dim vli_index As Integer

        vli_index = 5

        ocmd_GamenStatus_Click(vli_index)

        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub

	''' <summary>
	''' Index 1 only resets vmo_save_index and changes nothing else. Every other index must pass
	''' pnfs_Kousin_Chek while the form is marked as not updated, and is then applied to this form
	''' by pfss_Gamen_Status. vms_Index is ByRef but is never assigned here.
	''' </summary>
	Private Sub ocmd_GamenStatus_Click(ByRef vms_Index As Integer)
        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")

        ' Set on every press, before the pending-edit check, so it is 99 even when the status
        ' change is refused.
        vmo_save_index = 99

        ' The flag is True only when nothing has been edited since it was last set elsewhere. In
        ' that case the check is skipped and the status changes straight away.
        If vms_Index <> 1 Then
            If vgs_Kousin_flg = False Then
                If pnfs_Kousin_Chek() = False Then
                    PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
                    Exit Sub
                End If
            End If
        End If

        If vms_Index <> 1 Then
            pfss_Gamen_Status(Me, vms_Index)
        End If
        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

	''' <summary>
	''' The toolbar handlers only forward fixed indices, 0 to 10 and 12, to ocsc_ToolButton_Click,
	''' which maps each index to one action.
	''' </summary>
	Private Sub ocsc_toolButton_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_toolButton_0.Click
        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        Dim vls_Index As Integer

        vls_Index = 0

        ocsc_ToolButton_Click(vls_Index)

        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub

    Private Sub ocsc_toolButton_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_toolButton_1.Click
        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        Dim vls_Index As Integer

        vls_Index = 1

        ocsc_ToolButton_Click(vls_Index)

        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub
	Private Sub ocsc_toolButton_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_toolButton_2.Click
        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        Dim vls_Index As Integer

        vls_Index = 2

        ocsc_ToolButton_Click(vls_Index)

        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub
	Private Sub ocsc_toolButton_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_toolButton_3.Click
        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        Dim vls_Index As Integer

        vls_Index = 3

        ocsc_ToolButton_Click(vls_Index)

        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub
	Private Sub ocsc_toolButton_4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_toolButton_4.Click
        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        Dim vls_Index As Integer

        vls_Index = 4

        ocsc_ToolButton_Click(vls_Index)

        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub
	Private Sub ocsc_toolButton_5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_toolButton_5.Click
        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        Dim vls_Index As Integer

        vls_Index = 5

        ocsc_ToolButton_Click(vls_Index)

        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub
    Private Sub ocsc_ToolButton_6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_toolButton_6.Click
        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        Dim vls_Index As Integer

        vls_Index = 6

        ocsc_ToolButton_Click(vls_Index)

        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub
	Private Sub ocsc_ToolButton_7_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_toolButton_7.Click
        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        Dim vls_Index As Integer

        vls_Index = 7

        ocsc_ToolButton_Click(vls_Index)

        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub
	Private Sub ocsc_ToolButton_8_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_toolButton_8.Click
        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        Dim vls_Index As Integer

        vls_Index = 8

        ocsc_ToolButton_Click(vls_Index)

        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub
	Private Sub ocsc_ToolButton_9_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_toolButton_9.Click
        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        Dim vls_Index As Integer

        vls_Index = 9

        ocsc_ToolButton_Click(vls_Index)

        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub
    Private Sub ocsc_toolButton_10_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_toolButton_10.Click
        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        Dim vls_Index As Integer

        vls_Index = 10
        ocsc_ToolButton_Click(vls_Index)

        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub
	Private Sub ocsc_toolButton_12_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_toolButton_12.Click
        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        Dim vls_Index As Integer

        vls_Index = 12
        ocsc_ToolButton_Click(vls_Index)

        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub

	''' <summary>
	''' Runs the action for the pressed index, then resets the toolbar and menus from vgs_jyotai_20.
	''' That reset runs after every case except a refused exit, so an action that changes
	''' vgs_jyotai_20 is reflected at once.
	''' </summary>
	Private Sub ocsc_ToolButton_Click(ByRef vms_Index As Integer)
        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")
		' Reset on every toolbar press, before the action runs, the same way the status dispatcher
		' does.
		vmo_save_index = 99
		Select Case vms_Index
			Case 0
				'更新ボタン押下
				pnss_SIM21_update()
			Case 1
				'クリアボタン処理
				pnss_SIM21_cansel()
			Case 2
				'追加ボタン押下
				pnss_SIM21_add()
			Case 3
				'削除ボタン押下
				pnss_SIM21_delete()
			Case 4
				'初期化
				pnss_SIM21_zero()
			Case 5
				pnfs_SIM21_firstdate()
			Case 6
				'前に移動ボタン押下
				pnss_SIM21_mae()
			Case 7
				'次に移動ボタン押下
				pnss_SIM21_tugi()
			Case 8
				pnfs_SIM21_lastdate()
			Case 9
				pnss_SIM21_srch()
			' Exit is refused while pnfs_Kousin_Chek returns False on an unsaved form.
			' Application.Exit returns to this method, so the visibility block below still runs
			' before the application closes.
			Case 10
				If vgs_Kousin_flg = False Then
                    If pnfs_Kousin_Chek() = False Then
                        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
                        Exit Sub
                    End If
                End If
                PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
                Application.Exit()
            ' Marks the state for the modal dialog, then requeries the grid once it closes.
            ' ShowOpeningScreen_flg is True only for the duration of GridRequery, so it must be
            ' set back to False afterwards.
            Case 12
                vgs_jyotai_21 = 1
                FM_SIS06.ShowDialog()
                ShowOpeningScreen_flg = True
                GridRequery()
                ShowOpeningScreen_flg = False

        End Select
		' A value of 1 hides the record add, delete, navigation and search buttons and disables
		' their menu counterparts. Any other value restores all of them, and buttons 0, 1, 10 and
		' 12 are never touched.
		If vgs_jyotai_20 = 1 Then
            ocsc_toolButton(2).Visible = False
            ocsc_toolButton(3).Visible = False
            ocsc_toolButton(4).Visible = False
            ocsc_toolButton(5).Visible = False
            ocsc_toolButton(6).Visible = False
            ocsc_toolButton(7).Visible = False
            ocsc_toolButton(8).Visible = False
            ocsc_toolButton(9).Visible = False
            m_Open.Enabled = False
            m_Del.Enabled = False
            m_Clear.Enabled = False
            m_Head.Enabled = False
            m_Prev.Enabled = False
            m_Next.Enabled = False
            m_Last.Enabled = False
            m_Search.Enabled = False
        Else
            ocsc_toolButton(2).Visible = True
            ocsc_toolButton(3).Visible = True
            ocsc_toolButton(4).Visible = True
            ocsc_toolButton(5).Visible = True
            ocsc_toolButton(6).Visible = True
            ocsc_toolButton(7).Visible = True
            ocsc_toolButton(8).Visible = True
            ocsc_toolButton(9).Visible = True
            m_Open.Enabled = True
            m_Del.Enabled = True
            m_Clear.Enabled = True
            m_Head.Enabled = True
            m_Prev.Enabled = True
            m_Next.Enabled = True
            m_Last.Enabled = True
            m_Search.Enabled = True
        End If

        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Any keystroke in either count box marks the form as edited. The totals themselves are
    ''' recomputed only on Leave or when the combo changes.
    ''' </summary>
    Private Sub otxt_Ken_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_Ken.TextChanged
        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        Dim vli_index As Integer

        vli_index = otxt_Ken.GetIndex(CType(eventSender, TextBox))

        vgs_Kousin_flg = False

        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub

	''' <summary>
	''' Selects the box's contents on entry so typing replaces the value. A SelectionLength longer
	''' than the text is clamped by TextBox to the end of the text.
	''' </summary>
	Private Sub otxt_Ken_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_Ken.Enter
        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        Dim vli_index As Integer

        vli_index = otxt_Ken.GetIndex(CType(eventSender, TextBox))
        With otxt_Ken(vli_index)
            .SelectionStart = 0
            .SelectionLength = 6
        End With

        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub

	''' <summary>
	''' Enter (code 13) is turned into 0 and marked Handled, so it neither inserts a character nor
	''' reaches the box. All other keys pass through unchanged.
	''' </summary>
	Private Sub otxt_Ken_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles otxt_Ken.KeyPress
        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)
        Dim vli_index As Integer

        vli_index = otxt_Ken.GetIndex(CType(eventSender, TextBox))

        If KeyAscii = 13 Then
            KeyAscii = 0
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

	''' <summary>
	''' Normalises the count box being left and recomputes the count totals. The tax labels are left
	''' to ocbo_Idou_SelectedIndexChanged.
	''' </summary>
	Private Sub otxt_Ken_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_Ken.Leave
        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        Dim vls_Cnv_st As String
        Dim vli_index As Integer
        Dim vld_Tmp_amt As Decimal
        Dim vli_loop As Integer

        vli_index = otxt_Ken.GetIndex(CType(eventSender, TextBox))

        ' An empty box becomes "0", so clearing a field counts as zero instead of failing
        ' IsNumeric and blanking the totals.
        If otxt_Ken(vli_index).Text = "" Then
            otxt_Ken(vli_index).Text = "0"
        End If

        ' Only the box being left is reformatted with separators, for example "1500" becomes
        ' "1,500". An over-long value zeroes both count labels and keeps the raw text.
        If IsNumeric(otxt_Ken(vli_index).Text) = True Then
            vls_Cnv_st = VB6.Format(otxt_Ken(vli_index).Text, "###0")
            If vli_index = 0 Then
                If AnsiUtils.AnsiLenB(vls_Cnv_st) > 5 Then
                    olbl_Gou_Ken.Text = 0
                    olbl_Taisyoku_Ken.Text = 0
                    PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
                    Exit Sub
                End If
            Else
                If AnsiUtils.AnsiLenB(vls_Cnv_st) > 3 Then
                    olbl_Gou_Ken.Text = 0
                    olbl_Taisyoku_Ken.Text = 0
                    PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
                    Exit Sub
                End If
            End If
            otxt_Ken(vli_index).Text = VB6.Format(otxt_Ken(vli_index).Text, "#,##0")
        End If
        ' Both boxes are rechecked because the other box may still hold an invalid value. A
        ' non-numeric left box skipped the block above and is caught here.
        For vli_loop = 0 To 1
            If IsNumeric(otxt_Ken(vli_loop).Text) = True Then
                vls_Cnv_st = VB6.Format(otxt_Ken(vli_loop).Text, "###0")
                If vli_loop = 0 Then
                    If AnsiUtils.AnsiLenB(vls_Cnv_st) > 5 Then
                        olbl_Gou_Ken.Text = 0
                        olbl_Taisyoku_Ken.Text = 0
                        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
                        Exit Sub
                    End If
                Else
                    If AnsiUtils.AnsiLenB(vls_Cnv_st) > 3 Then
                        olbl_Gou_Ken.Text = 0
                        olbl_Taisyoku_Ken.Text = 0
                        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
                        Exit Sub
                    End If
                End If
            Else
                olbl_Gou_Ken.Text = 0
                olbl_Taisyoku_Ken.Text = 0
                PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
                Exit Sub
            End If
        Next

        ' At this point both boxes are numeric and within their limits, so the Decimal conversions
        ' below cannot fail.
        If IsNumeric(otxt_Ken(vli_index).Text) = True Then

            otxt_Ken(vli_index).Text = VB6.Format(otxt_Ken(vli_index).Text, "#,##0")
            vld_Tmp_amt = otxt_Ken(0).Text
            vld_Tmp_amt = vld_Tmp_amt + otxt_Ken(1).Text

            olbl_Gou_Ken.Text = VB6.Format(vld_Tmp_amt, "#,##0")
            olbl_Taisyoku_Ken.Text = VB6.Format(otxt_Ken(1).Text, "#,##0")

        End If

        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

	''' <summary>
	''' Any edit to this field marks the form as not updated.
	''' </summary>
	Private Sub otxt_Sitei_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_Sitei.TextChanged
        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        vgs_Kousin_flg = False

        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

	''' <summary>
	''' Preselects up to 15 characters on entry so typing overwrites the field.
	''' </summary>
	Private Sub otxt_Sitei_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_Sitei.Enter
        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        With otxt_Sitei
            .SelectionStart = 0
            .SelectionLength = 15
        End With

        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' KeyAscii is passed as a variable while the box and its MaxLength are passed in parentheses
    ''' as values. If the helper sets KeyAscii to 0, the key is discarded below via Handled.
    ''' </summary>
    Private Sub otxt_Sitei_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles otxt_Sitei.KeyPress
        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)

        Call pfss_MaxLenChk(KeyAscii, (otxt_Sitei), (otxt_Sitei.MaxLength))

        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Any edit to this field marks the form as not updated.
    ''' </summary>
    Private Sub otxt_SityoCd_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_SityoCd.TextChanged
        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        vgs_Kousin_flg = False

        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub
	''' <summary>
	''' Preselects up to 6 characters on entry so typing overwrites the field.
	''' </summary>
	Private Sub otxt_SityoCd_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_SityoCd.Enter
        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        With otxt_SityoCd
            .SelectionStart = 0
            .SelectionLength = 6
        End With

        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Any edit to this field marks the form as not updated.
    ''' </summary>
    Private Sub otxt_SityoNm_Kana_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_SityoNm_Kana.TextChanged
        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        vgs_Kousin_flg = False

        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

	''' <summary>
	''' Preselects up to 15 characters on entry so typing overwrites the field.
	''' </summary>
	Private Sub otxt_SityoNm_Kana_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_SityoNm_Kana.Enter
        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        With otxt_SityoNm_Kana
            .SelectionStart = 0
            .SelectionLength = 15
        End With

        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Uses the same length gate as otxt_Sitei, so a KeyAscii of 0 returned by pfss_MaxLenChk
    ''' discards the key.
    ''' </summary>
    Private Sub otxt_SityoNm_Kana_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles otxt_SityoNm_Kana.KeyPress
        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)

        Call pfss_MaxLenChk(KeyAscii, (otxt_SityoNm_Kana), (otxt_SityoNm_Kana.MaxLength))

        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Any edit to this field marks the form as not updated.
    ''' </summary>
    Private Sub otxt_SityoNm_Kanji_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_SityoNm_Kanji.TextChanged
        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        vgs_Kousin_flg = False

        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub
	''' <summary>
	''' Preselects up to 20 characters on entry so typing overwrites the field. This box has no
	''' KeyPress handler here, so no length gate runs on its keys.
	''' </summary>
	Private Sub otxt_SityoNm_Kanji_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_SityoNm_Kanji.Enter
        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        With otxt_SityoNm_Kanji
            .SelectionStart = 0
            .SelectionLength = 20
        End With

        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

End Class
