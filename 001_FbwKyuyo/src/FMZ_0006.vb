' Implements a search dialog that finds a row in the detail list of one of two other forms,
' FM_KYM02 or FM_KYM03. Which form is searched depends on the numeric text of olbl_shubetu: 0
' means the FM_KYM02 grid, and any other value means the FM_KYM03 recordset. The user picks a
' field in ocbo_jyoken and types a pattern in otxt_Pattern. The toolbar handlers funnel into
' ocsc_ToolButton_Click, which validates the input, builds a filter expression and calls Find from
' the first row, backward or forward. On a hit it moves the target form to the found row; on a
' miss it restores the starting position. Closing with the close button hides the form rather than
' disposing it, so the next time it is shown the focus goes back to the combo.
Option Strict Off
Option Explicit On
Imports PCBank.FBWCommon
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Friend Class FMZ_0006
	Inherits PCBank.FBWCommon.BaseForm
	'=========================================================================
	'
	'   機能：[検索画面] クラス
	'
	'=========================================================================
	Private vms_ToolButtonIndex As Integer	'ToolBarボタンIndex

	''' <summary>
	''' Checked only when the user closes the window with the caption button; while it stays True
	''' that close proceeds unchecked.
	''' </summary>
	Private vms_UnloadFlg As Boolean = True    'UNLOADフラグ

    '************************************************************************************************
    '* 機能：検索パターンのチェック処理
    '*------------------------------------------------------------------------------------------------
    '* 戻値：チェック判定結果(True:チェックOK False:チェックNG)
    '************************************************************************************************
	Public Function pfss_KensakuChk(ByRef i_Wk As String) As Boolean ' ## 20040529 INSERT Start

		TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

		' The result starts as True and is turned False only when a double quote is found, so an
		' empty string passes.
		pfss_KensakuChk = True
		Dim wkcnt As Integer = Len(i_Wk)

		Dim i As Integer

		' Mid is 1-based, so the loop covers positions 1 through Len; "ab""c" fails at position 3.
		For i = 1 To wkcnt
			'１文字目から１文字ずつチェック
            If Mid(i_Wk, i, 1) = """" Then
                pfss_KensakuChk = False
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Function
			End If
		Next 
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Function

    Private Sub FMZ_0006_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        ' Runs on both hide and show, and only the show case refocuses the combo.
        If Visible = False Then
            TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        Call GridRequery()
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    ''************************************************************************************************
    ''* 機能：画面の更新処理
    ''*------------------------------------------------------------------------------------------------
    ''************************************************************************************************
    Private Sub GridRequery()

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        ' Puts focus on the search-field combo so the user can change the field or tab on to the
        ' pattern.
        Me.ocbo_jyoken.Select()


        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    ''************************************************************************************************
    ''* 機能：初期処理
    ''*------------------------------------------------------------------------------------------------
    ''************************************************************************************************
    Private Sub FMZ_0006_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Call pfss_Centering(Me)                        'センタリング

        vms_ToolButtonIndex = 999
        ' Items are added only while nothing is selected. Their order (0 employee number, 1
        ' department code, 2 kanji name, 3 kana name) must match the SelectedIndex cases in
        ' ocbo_jyoken_SelectedIndexChanged and ocsc_ToolButton_Click.
        If Me.ocbo_jyoken.SelectedIndex = -1 Then
            Me.ocbo_jyoken.Items.Clear()
            Me.ocbo_jyoken.Items.Add("社員番号")
            Me.ocbo_jyoken.Items.Add("所属コード")
            Me.ocbo_jyoken.Items.Add("受取人名（漢字）")
            Me.ocbo_jyoken.Items.Add("受取人名（カナ）")
            ' Index 0 is not selected here, so the IME setting for the code fields is applied
            ' directly.
            Me.otxt_Pattern.ImeMode = System.Windows.Forms.ImeMode.Disable
        End If

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub
    ''************************************************************************************************
    ''* 機能：画面を閉じる処理(×ボタン)
    ''*------------------------------------------------------------------------------------------------
    ''************************************************************************************************
    Private Sub FMZ_0006_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason

        ' Only a close started by the user is examined; any other CloseReason leaves Cancel as it
        ' arrived.
        Select Case UnloadMode

        Case System.Windows.Forms.CloseReason.UserClosing

            ' When the flag is False, a message is shown and the close is cancelled by writing
            ' Cancel back to the event args below.
            If vms_UnloadFlg = False Then
                cdz_Common.pfss_UnloadMSG()
                Cancel = True
            End If
        End Select


        eventArgs.Cancel = Cancel
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub
    ''************************************************************************************************
    ''* 機能：コンボ変更処理
    ''*------------------------------------------------------------------------------------------------
    ''************************************************************************************************
    Private Sub ocbo_jyoken_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocbo_jyoken.SelectedIndexChanged

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ' Code fields get the IME turned off, the kanji name gets hiragana input and the kana name
        ' gets half-width katakana, to match what each column holds.
        Select Case Me.ocbo_jyoken.SelectedIndex

            Case 0 '"社員番号
                Me.otxt_Pattern.ImeMode = System.Windows.Forms.ImeMode.Disable


            Case 1 '"所属コード
                Me.otxt_Pattern.ImeMode = System.Windows.Forms.ImeMode.Disable

            Case 2 '"受取人名（漢字）
                Me.otxt_Pattern.ImeMode = System.Windows.Forms.ImeMode.Hiragana
          
            Case 3 '"受取人名（カナ）
                Me.otxt_Pattern.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        End Select

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub
    ''************************************************************************************************
    ''* 機能：先頭明細押下時の処理
    ''*------------------------------------------------------------------------------------------------
    ''************************************************************************************************
    Private Sub ocsc_ToolButton_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_0.Click

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ' Each button handler only passes its fixed index to the shared handler, which holds all
        ' of the logic.
        Call ocsc_ToolButton_Click(0)

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    ''************************************************************************************************
    ''* 機能：前明細押下時の処理
    ''*------------------------------------------------------------------------------------------------
    ''************************************************************************************************
    Private Sub ocsc_ToolButton_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_1.Click

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Call ocsc_ToolButton_Click(1)

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    ''************************************************************************************************
    ''* 機能：次明細押下時の処理
    ''*------------------------------------------------------------------------------------------------
    ''************************************************************************************************
    Private Sub ocsc_ToolButton_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_2.Click

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Call ocsc_ToolButton_Click(2)

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    ''************************************************************************************************
    ''* 機能：画面を閉じる処理(閉じるボタン)
    ''*------------------------------------------------------------------------------------------------
    ''************************************************************************************************
    Private Sub ocsc_ToolButton_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_3.Click

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Call ocsc_ToolButton_Click(3)

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    ''************************************************************************************************
    ''* 機能：ツールボタンイベント
    ''*-----------------------------------------------------------------------------------------------
    ''* 引数：  I Index As Integer,    - (バインドされている)コントロールインデックス
    ''*-----------------------------------------------------------------------------------------------
    ''* 機能：  0 - 先頭明細
    ''*         1 - 前明細
    ''*         2 - 次明細
    ''*         3 - 閉じる
    ''************************************************************************************************
    Private Sub ocsc_ToolButton_Click(ByRef Index As Integer)

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim i_sql As String  'SQL文
        Dim i_wk As String
        Dim vl_Find As New FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim idx As Integer '   処理のインデックス
        Dim rtn As Integer


        ' Index arrives ByRef but is only read here.
        vms_ToolButtonIndex = 999


        ' Index 3 hides the form instead of closing it, so the chosen field and the pattern
        ' survive until the next search.
        If Index = 3 Then               '閉じるボタン押下か？
            Hide()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        ' The checks run in order: a field must be chosen, then a pattern entered, then the
        ' pattern must pass pfss_KensakuChk. Each failure shows its own message code and moves
        ' focus to the control at fault.
        Dim r As Short
        '検索条件が選択されているかチェック
        If Me.ocbo_jyoken.Text = "" Then
            r = 7033
            Call cdz_Common.pfss_ErrMsg(r)
            Me.ocbo_jyoken.Focus()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        '検索パターンが入力されているかチェック
        If Me.otxt_Pattern.Text = "" Then
            r = 7078
            Call cdz_Common.pfss_ErrMsg(r)
            Me.otxt_Pattern.Focus()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        ' ## 20040529 INSERT START
        '入力した検索パターンが不正か？
        If pfss_KensakuChk(Me.otxt_Pattern.Text) = False Then
            r = 7113
            Call cdz_Common.pfss_ErrMsg(r)
            Me.otxt_Pattern.Focus()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If
        ' ## 20040529 END 

        ' ## 20040724 INSERT 半角%の前に"["を付加
        i_wk = Replace(Me.otxt_Pattern.Text, "%", "[%]")
        '単一引用符をエスケープ
        i_wk = Replace(i_wk, "'", "''")

        'コンボの選択index毎に見出し文字列を変えながら条件式生成
        Select Case Me.ocbo_jyoken.SelectedIndex
            ' For list type 0 the code is compared as typed. For other types it is passed through
            ' the ten-digit zero format, so 123 becomes 0000000123.
            Case 0 '"社員番号
                If CDbl(Me.olbl_shubetu.Text) = 0 Then
                    i_sql = "社員コード = '" & i_wk & "'"
                Else
                    i_sql = "社員コード = '" & VB6.Format(i_wk, "0000000000") & "'"
                End If

            Case 1 '"所属コード
                If CDbl(Me.olbl_shubetu.Text) = 0 Then
                    i_sql = "所属コード = '" & i_wk & "'"
                Else
                    i_sql = "所属コード = '" & VB6.Format(i_wk, "0000000000") & "'"
                End If

            Case 2 '"受取人名（漢字）
                ' Name searches are prefix matches: the pattern 山'田 is escaped to 山''田 and yields
                ' 預金者名漢字 LIKE '山''田%'. A % typed by the user was wrapped as [%] before the quote
                ' doubling.
                i_sql = "預金者名漢字 LIKE '" & i_wk & "%'"

            Case 3 '"受取人名（カナ）
                ' Same prefix match, against the sort-kana column.
                i_sql = "預金者名ソートカナ LIKE '" & i_wk & "%'"
        End Select

        '起点となるレコードのポイントを取得
        If CDbl(Me.olbl_shubetu.Text) = 0 Then
            ' The starting point is the grid's current position. A new Recordset wraps the grid's
            ' DataTable, so Find moves this wrapper, not the binding source.
            idx = FM_KYM02.odat_Meisai_KYM2.Position
            vl_Find.DataSource = CType(FM_KYM02.odat_Meisai_KYM2.DataSource, System.Data.DataTable)
            vl_Find.RecordPostion = idx
        Else
            idx = FM_KYM03.vmo_rs_Orign.RecordPostion
            ' Here vl_Find is the same object as FM_KYM03.vmo_rs_Orign, so Find moves that form's
            ' recordset directly. That is why idx is kept for restoring it after a miss.
            vl_Find = FM_KYM03.vmo_rs_Orign
        End If
        'SQL文に合致するレコードの検索
        Select Case Index
            Case 0 '"先頭明細
                ' The first-row search starts from the top row with a skip count of 0; the
                ' next-row search starts from the current row with a skip count of 1.
                vl_Find.RecordPostion = 0
                Call vl_Find.Find(i_sql, 0, FTRLibrary.mdlEnum.SearchDirectionEnum.adSearchForward)
            Case 1 '"前明細
                ' A skip count of 1 steps off the current row, so a repeated press moves to the
                ' previous match instead of finding the same row again.
                Call vl_Find.Find(i_sql, 1, FTRLibrary.mdlEnum.SearchDirectionEnum.adSearchBackward)
            Case 2 '"次明細
                ' The forward counterpart; pressing it repeatedly walks through successive
                ' matches.
                Call vl_Find.Find(i_sql, 1, FTRLibrary.mdlEnum.SearchDirectionEnum.adSearchForward)
        End Select

        '該当するレコードが見つからなかった場合
        If vl_Find.EOF = True Then
            ' A miss is detected only through EOF, for the backward search as well. The return
            ' value of the message is stored but not read.
            rtn = MessageService.DispMsg(7112, "")
            ' The starting position saved in idx is put back, so the target form stays on the row
            ' it showed before the search.
            If CDbl(Me.olbl_shubetu.Text) = 0 Then
                FM_KYM02.odat_Meisai_KYM2.Position = idx
            Else
                FM_KYM03.vmo_rs_Orign.RecordPostion = idx
            End If
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        '見つかった場合はそのレコードまで表示を移す
        If CDbl(Me.olbl_shubetu.Text) = 0 Then
            ' Existing selections are cleared first so that only the found row ends up
            ' highlighted.
            If FM_KYM02.odbg_Meisai_KYM2.SelectedRows.Count <> 0 Then
                For Each row As System.Windows.Forms.DataGridViewRow In FM_KYM02.odbg_Meisai_KYM2.SelectedRows
                    row.Selected = False
                Next
            End If
            ' Uses the record position directly as the grid row index, which relies on the grid
            ' rows being in the same order as the DataTable.
            FM_KYM02.odbg_Meisai_KYM2.Rows(vl_Find.RecordPostion).Selected = True
            ' Setting CurrentCell (column 2) makes the DataGridView scroll the found row into
            ' view.
            FM_KYM02.odbg_Meisai_KYM2.CurrentCell = FM_KYM02.odbg_Meisai_KYM2.Rows(vl_Find.RecordPostion).Cells(2)
        Else
            ' For the other list type the found position is copied back, in case Find replaced the
            ' position, and FM_KYM03 redraws its detail display from that record.
            FM_KYM03.vmo_rs_Orign.RecordPostion = vl_Find.RecordPostion
            Call FM_KYM03.pfss_DispMeisai_KYM21()
        End If
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    'テキストの内容を選択
	Private Sub otxt_Pattern_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_Pattern.Enter

		TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

		' Selects the existing text on entry, so typing replaces the previous pattern (up to 30
		' characters are selected).
		Me.otxt_Pattern.SelectionStart = 0
		Me.otxt_Pattern.SelectionLength = 30

		TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

	End Sub
End Class
