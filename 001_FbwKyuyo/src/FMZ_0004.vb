' Lets the user pick a print target and a paper size from two drop-downs, then records which
' toolbar button was pressed and hides the form. Load fills both lists once, but each time the
' form becomes visible the lists are cleared and rebuilt from the code in olbl_Param, so that
' label decides the options offered. The pressed button is reported only through olbl_Select,
' which is reset to 0 on every showing. A close started by the user is refused unless
' KY_Common.closeBtn is True.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports PCBank.FBWCommon
Partial Friend Class FMZ_0004
    Inherits PCBank.FBWCommon.BaseForm

    Private vms_ToolButtonIndex As Integer

	'---------------------------------------------------------------------------
	'   機能：フォームの表示状態変更時に実行
	'  引数：なし
	'  戻値：なし
	'---------------------------------------------------------------------------
	Private Sub FMZ_0004_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

		' Hide in the button handler also raises this event, and this early exit leaves
		' olbl_Select and both lists untouched while the form is hidden.
		If Me.Visible = False Then
            TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
			Exit Sub
		End If

		'↓2007/10/04 机上改訂基本番号586-3 追加
		'プルダウン項目削除
		ocbo_Target.Items.Clear()
		ocbo_Size.Items.Clear()

		' A code other than 0, 1 or 3 leaves both lists empty with no selection set.
		Select Case olbl_Param.Text
			Case "0" 'ユーザーマスター
				ocbo_Target.Items.Add("全明細")
				ocbo_Target.Items.Add("金額入力分")
				ocbo_Size.Items.Add("Ａ４")
				ocbo_Size.Items.Add("Ｂ４")


				ocbo_Target.SelectedIndex = 0
				ocbo_Size.SelectedIndex = 0

				ocbo_Target.Enabled = True
				ocbo_Size.Enabled = True

				'↓2011/01/20 マルチテナント対応
				ochk_All.Enabled = False
				'↑2011/01/20 マルチテナント対応
                '↓2014/06/27 作業No1490
            Case "1" 'ユーザーマスター(新システムからのデータ入力用)
                ocbo_Size.Items.Add("Ａ４")

                ocbo_Size.SelectedIndex = 0

                ocbo_Target.Enabled = True
                ocbo_Size.Enabled = True

                ochk_All.Enabled = True
                ochk_All.CheckState = System.Windows.Forms.CheckState.Unchecked

                'マスタにアカウント金額の初期表示('合計のみ'表示)の取得方法
                If CDbl(FM_KYM07.otxt_How.Text) = 0 Then
                    ocbo_Target.Items.Add("合計のみ")
                Else
                    ocbo_Target.Items.Add("合計のみ")
                    ocbo_Target.Items.Add("全明細")
                End If

                ocbo_Target.SelectedIndex = 0
			Case "3" '比較表
				ocbo_Target.Items.Add("金額入力分")
				ocbo_Size.Items.Add("Ａ４")
				ocbo_Size.Items.Add("Ｂ４")


				ocbo_Target.SelectedIndex = 0
				ocbo_Size.SelectedIndex = 0

				ocbo_Target.Enabled = True
				ocbo_Size.Enabled = True

				ochk_All.Enabled = False
		End Select

		'選択内容の表示
		olbl_Select.Text = CStr(0)

		ocbo_Target.Select()

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

	End Sub

	'---------------------------------------------------------------------------
	'   機能：Form_Load時に実行
	'  引数：なし
	'  戻値：なし
	'---------------------------------------------------------------------------
	Private Sub FMZ_0004_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

		'フォーム中央表示
		Call pfss_Centering(CType(Me, System.Windows.Forms.Form))
		'処理終了フラグの初期化
		vms_ToolButtonIndex = 999
        'プルダウン項目作成
        ocbo_Target.Items.Add("全明細")
		ocbo_Target.Items.Add("金額が入っている明細")

		ocbo_Size.Items.Add("Ａ４")
		ocbo_Size.Items.Add("Ｂ４")

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

	End Sub

	'---------------------------------------------------------------------------
	'   機能：フォームのアンロード時に実行
	'  引数：Cancel       true: アンロードを中断する
	'       : UnloadMode  イベントを発生させるもの
	'  戻値：なし
	'---------------------------------------------------------------------------
    Private Sub FMZ_0004_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason

        ' Only a close by the user is blocked; closes for any other reason, or any close while
        ' closeBtn is True, go through.
        If KY_Common.closeBtn = False Then
            If UnloadMode = System.Windows.Forms.CloseReason.UserClosing Then
                cdz_Common.pfss_UnloadMSG()
                Cancel = True
            End If
        End If
        ' Cancel is a local copy, so it must be written back for the refusal to take effect.
        eventArgs.Cancel = Cancel
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    '---------------------------------------------------------------------------
    '   機能：ツールバーのボタン選択時に実行
    '  引数：なし
    '  戻値：なし
    '---------------------------------------------------------------------------
    Private Sub ocsc_ToolButton_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_0.Click
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Dim index As Integer = 0
        ' Both button handlers go through one shared routine, each passing its own fixed index.
        ocsc_ToolButton_Click(index)
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_ToolButton_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_1.Click
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Dim index As Integer = 1
        ocsc_ToolButton_Click(index)
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_ToolButton_Click(ByRef Index As Integer)
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        '処理終了フラグの初期化
        vms_ToolButtonIndex = 999

        'ボタン押し下げ時処理
        Select Case Index
            Case 0
                olbl_Select.Text = CStr(1)
            Case 1
                olbl_Select.Text = CStr(0)
        End Select

        ' Hiding rather than closing keeps the form and its labels in place, and the
        ' VisibleChanged handler returns early for this case.
        Me.Hide()
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub
End Class
