' Shows the header and detail records of the one file picked by the shared file number vgs_FileNO.
' On load, the header query runs first, because its ソート順 value decides how the detail recordset is
' sorted before it is bound to the grid through odat_SIS31. The back button goes through
' ocsc_ToolButton_Click, which sets vms_UnloadFlg before calling Close. That lets FormClosing tell
' a button close from one started from the window itself. The grid mouse and row events keep the
' selected row in step with the row the user is on.
Option Strict Off
Option Explicit On

Imports PCBank.FBWCommon
Imports FTRLibrary.PCBank.FBWCommon.DB

Friend Class FM_SIS03
    '---------------------------------------------------------------------------
    '   クラス名    : FM_SIS03
    '   処理概要    : 賦課額・納付額一覧画面クラス
    '---------------------------------------------------------------------------
    Dim vms_SQL As String           'SQL文作成用
    ''' <summary>
    ''' Shared counter, used as the column index in Load's alignment loop.
    ''' </summary>
    Dim vms_i As Integer            '汎用カウンター

    ''' <summary>
    ''' Holds the detail query result; Load sorts it before handing it on to vmo_RS_Data.
    ''' </summary>
    Dim vmo_RS_SIS31 As New Recordset 'Activequeryを設定  
    Dim vmo_Qd_SiS31 As New Command     'Commandオブジェクト
    ''' <summary>
    ''' Header result for the file; its ソート順 field picks the detail sort order.
    ''' </summary>
    Dim vmo_RS_Head As New Recordset    'ヘッダレコード
    Dim vmo_Qd_Head As New Command      'Commandオブジェクト
    ''' <summary>
    ''' Recordset the grid data comes from; RowEnter checks its EOF state.
    ''' </summary>
    Dim vmo_RS_Data As New Recordset    'データレコード

    ''' <summary>
    ''' Set to 99 on each toolbar button action.
    ''' </summary>
    Dim vmo_save_index As Integer       'ボタン押下時インデックス保存(トレース用)
    ''' <summary>
    ''' True only between a toolbar button starting the close and FormClosing clearing it, so
    ''' FormClosing can tell that close from a user close.
    ''' </summary>
    Dim vms_UnloadFlg As Boolean = False    'クローズフラグ

    '---------------------------------------------------------------------------
    '   機能        : フォームが表示される時のイベント処理
    '   備考        : 
    '   ----------  ----------------- --------------------------------------------
    Private Sub FM_SIS03_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
        '------<訂正履歴> -----------------------------------------------------------
        '   訂正日付    : 
        '   担当者      : 
        '   訂正内容    : 
        '   ----------  ----------------- --------------------------------------------
        Call TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ' VisibleChanged fires on hide as well as on show; the hide case just logs and leaves.
        If Not Me.Visible Then
            Call TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If
        ' Focusing the grid on show means the grid, not the toolbar, holds focus when the form
        ' appears.
        odbg_SIS31.Focus()

    End Sub

    '---------------------------------------------------------------------------
    '   機能        : 画面ロード処理
    '   備考        : 
    '   ----------  ----------------- --------------------------------------------
    Private Sub FM_SIS03_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        '------<訂正履歴> -----------------------------------------------------------
        '   訂正日付    : 
        '   担当者      : 
        '   訂正内容    : 
        '   ----------  ----------------- --------------------------------------------
        Call TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        '明細グリッドへ設定
        Dim vms_SQL As String
        Dim vml_Align As Integer

        ' Copies each column's cell alignment onto its header, so a right-aligned amount column
        ' also gets a right-aligned header.
        For vms_i = 0 To odbg_SIS31.ColumnCount - 1
            vml_Align = odbg_SIS31.Columns.Item(vms_i).DefaultCellStyle.Alignment
            odbg_SIS31.Columns.Item(vms_i).HeaderCell.Style.Alignment = vml_Align
        Next

        ' Sets the shared flag to 2 before any query runs.
        vgs_Kouza_Flg = 2

        ' Passes the form to pfss_Centering before the data is loaded.
        Call pfss_Centering(Me)

        ' The header query's three INNER JOINs turn the status, type and deposit-type codes into
        ' their 内容 text. A header whose code has no match in CS処理状態, CS種別 or CS預金種目 therefore
        ' returns no row.
        vms_SQL = "SELECT DISTINCTROW "
        vms_SQL = vms_SQL & "個税ＨＴTBL.ファイル識別番号, "
        vms_SQL = vms_SQL & "個税ＨＴTBL.種別名, "
        vms_SQL = vms_SQL & "個税ＨＴTBL.ファイル内容, "
        vms_SQL = vms_SQL & "個税ＨＴTBL.作成者, "
        vms_SQL = vms_SQL & "個税ＨＴTBL.作成日, "
        vms_SQL = vms_SQL & "個税ＨＴTBL.銀行センター確認コード, "
        vms_SQL = vms_SQL & "個税ＨＴTBL.処理状態, "
        vms_SQL = vms_SQL & "個税ＨＴTBL.データ区分１, "
        vms_SQL = vms_SQL & "個税ＨＴTBL.種別コード, "
        vms_SQL = vms_SQL & "個税ＨＴTBL.ＣＤ区分, "
        vms_SQL = vms_SQL & "個税ＨＴTBL.委託者コード, "
        vms_SQL = vms_SQL & "個税ＨＴTBL.取引支店コード, "
        vms_SQL = vms_SQL & "個税ＨＴTBL.納期限, "
        vms_SQL = vms_SQL & "個税ＨＴTBL.納付月分, "
        vms_SQL = vms_SQL & "個税ＨＴTBL.委託者名漢字, "
        vms_SQL = vms_SQL & "個税ＨＴTBL.委託者名カナ, "
        vms_SQL = vms_SQL & "個税ＨＴTBL.住所漢字, "
        vms_SQL = vms_SQL & "個税ＨＴTBL.住所カナ, "
        vms_SQL = vms_SQL & "個税ＨＴTBL.データ区分８, "
        vms_SQL = vms_SQL & "個税ＨＴTBL.給与合計件数, "
        vms_SQL = vms_SQL & "個税ＨＴTBL.給与合計金額, "
        vms_SQL = vms_SQL & "個税ＨＴTBL.退職合計件数, "
        vms_SQL = vms_SQL & "個税ＨＴTBL.退職合計金額, "
        vms_SQL = vms_SQL & "個税ＨＴTBL.合計件数, "
        vms_SQL = vms_SQL & "個税ＨＴTBL.データ送信件数, "
        vms_SQL = vms_SQL & "個税ＨＴTBL.データ合計件数, "
        vms_SQL = vms_SQL & "個税ＨＴTBL.合計金額, "
        vms_SQL = vms_SQL & "個税ＨＴTBL.銀行コード, "
        vms_SQL = vms_SQL & "個税ＨＴTBL.銀行名漢字, "
        vms_SQL = vms_SQL & "個税ＨＴTBL.銀行名カナ, "
        vms_SQL = vms_SQL & "個税ＨＴTBL.支店コード, "
        vms_SQL = vms_SQL & "個税ＨＴTBL.支店名漢字, "
        vms_SQL = vms_SQL & "個税ＨＴTBL.支店名カナ, "
        vms_SQL = vms_SQL & "個税ＨＴTBL.預金種目, "
        vms_SQL = vms_SQL & "個税ＨＴTBL.口座番号, "
        vms_SQL = vms_SQL & "個税ＨＴTBL.ソート順, "
        vms_SQL = vms_SQL & "CS処理状態.内容, "
        vms_SQL = vms_SQL & "CS種別.内容, "
        vms_SQL = vms_SQL & "CS預金種目.内容, "
        vms_SQL = vms_SQL & "個税ＨＴTBL.当方センター確認コード "
        vms_SQL = vms_SQL & "FROM ((個税ＨＴTBL INNER JOIN CS処理状態 "
        vms_SQL = vms_SQL & "ON 個税ＨＴTBL.処理状態 = CS処理状態.コード) "
        vms_SQL = vms_SQL & "INNER JOIN CS種別 ON "
        vms_SQL = vms_SQL & "個税ＨＴTBL.種別コード = CS種別.コード) "
        vms_SQL = vms_SQL & "INNER JOIN CS預金種目 ON "
        vms_SQL = vms_SQL & "個税ＨＴTBL.預金種目 = CS預金種目.コード "
        ' vgs_FileNO is appended with no quotes, so it is compared as a number against ファイル識別番号.
        vms_SQL = vms_SQL & "WHERE (((個税ＨＴTBL.ファイル識別番号)="
        vms_SQL = vms_SQL & vgs_FileNO
        vms_SQL = vms_SQL & "));"

        'SELECT実行
        vmo_RS_Head = vgo_DB.Execute(vms_SQL)

        ' Detail query for the same file number; the IIf gives the kanji municipal name, or the
        ' kana name where the kanji is Null, under the alias 市町村名.
        vms_SQL = "SELECT DISTINCTROW "
        vms_SQL = vms_SQL & "個税ＤTBL.ファイル識別番号, "
        vms_SQL = vms_SQL & "個税ＤTBL.ID, "
        vms_SQL = vms_SQL & "IIf([市町村名漢字] Is Null,"
        vms_SQL = vms_SQL & "[市町村名カナ],[市町村名漢字]) AS 市町村名, "
        vms_SQL = vms_SQL & "個税ＤTBL.データ区分２, "
        vms_SQL = vms_SQL & "個税ＤTBL.市町村コード, "
        vms_SQL = vms_SQL & "個税ＤTBL.市町村名漢字, "
        vms_SQL = vms_SQL & "個税ＤTBL.市町村名カナ, "
        vms_SQL = vms_SQL & "個税ＤTBL.指定番号, "
        vms_SQL = vms_SQL & "個税ＤTBL.給与所得者異動コード, "
        vms_SQL = vms_SQL & "個税ＤTBL.給与件数, "
        vms_SQL = vms_SQL & "個税ＤTBL.給与金額, "
        vms_SQL = vms_SQL & "個税ＤTBL.退職者件数, "
        vms_SQL = vms_SQL & "個税ＤTBL.退職者金額, "
        vms_SQL = vms_SQL & "個税ＤTBL.合計件数, "
        vms_SQL = vms_SQL & "個税ＤTBL.合計金額, "
        vms_SQL = vms_SQL & "個税ＤTBL.人員, "
        vms_SQL = vms_SQL & "個税ＤTBL.支払金額, "
        vms_SQL = vms_SQL & "個税ＤTBL.市町村民税, "
        vms_SQL = vms_SQL & "個税ＤTBL.都道府県民税, "
        vms_SQL = vms_SQL & "個税ＤTBL.明細作成日, "
        vms_SQL = vms_SQL & "個税ＤTBL.通番, "
        vms_SQL = vms_SQL & "CS異動.内容 "
        ' The inner join to CS異動 drops detail rows whose 給与所得者異動コード is not in that table.
        vms_SQL = vms_SQL & "FROM 個税ＤTBL INNER JOIN CS異動 ON "
        vms_SQL = vms_SQL & "個税ＤTBL.給与所得者異動コード = CS異動.コード "
        vms_SQL = vms_SQL & "WHERE ((個税ＤTBL.ファイル識別番号="
        vms_SQL = vms_SQL & vgs_FileNO
        ' Rows whose 合計金額 is 0 are left out of the list.
        vms_SQL = vms_SQL & ") AND (個税ＤTBL.合計金額<>0));"

        'SELECT実行
        vmo_RS_SIS31 = vgo_DB.Execute(vms_SQL)

        ' Each sort ends with [ID], so ties fall into ID order; with ソート順 1, two rows of the same
        ' 市町村コード and 指定番号 appear by ID. A value other than 0, 1 or 2 keeps the order the query
        ' returned.
        Select Case vmo_RS_Head.Fields("ソート順").Value
            Case 0 'ID
                vmo_RS_SIS31.Sort = "[ID]"
            Case 1 '市町村毎
                vmo_RS_SIS31.Sort = "[市町村コード],[指定番号],[ID]"
            Case 2 '異動毎
                vmo_RS_SIS31.Sort = "[給与所得者異動コード],[市町村コード],[ID]"
        End Select

        ' The sorted detail recordset becomes the grid's data, and its DataSource is what
        ' odat_SIS31 is given.
        vmo_RS_Data = vmo_RS_SIS31
        odat_SIS31.DataSource = vmo_RS_Data.DataSource

        Call TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    Private Sub FM_SIS03_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        '------<訂正履歴> -----------------------------------------------------------
        '   訂正日付    : 
        '   担当者      : 
        '   訂正内容    : 
        '   ----------  ----------------- --------------------------------------------
        Call TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ' Works on a local copy of Cancel and writes it back at the end, so both branches below
        ' share one exit.
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        ' A user close without the flag calls pfss_UnloadMSG and cancels the close; when the back
        ' button started the close the flag is True, so neither step runs.
        If UnloadMode = System.Windows.Forms.CloseReason.UserClosing And vms_UnloadFlg = False Then
            Call pfss_UnloadMSG()
            Cancel = True
        End If
        ' pfss_UnloadForm runs for every user close, including one just cancelled above.
        If UnloadMode = System.Windows.Forms.CloseReason.UserClosing Then
            Call pfss_UnloadForm()
        End If
        eventArgs.Cancel = Cancel
        ' Clearing the flag means a later close from the window itself goes through the message
        ' step again.
        vms_UnloadFlg = False

        Call TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub


    ''' <summary>
    ''' Back button: forwards index 0 to the shared button handler.
    ''' </summary>
    Private Sub ocsc_toolButton_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_toolButton_0.Click
        '------<訂正履歴> -----------------------------------------------------------
        '   訂正日付    : 
        '   担当者      : 
        '   訂正内容    : 
        '   ----------  ----------------- --------------------------------------------
        Call TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        '戻るボタン
        Call ocsc_ToolButton_Click(0)

        Call TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")


    End Sub

    '----------------------------------------------------------------------'
    '   関数名      : ocsc_ToolButton_Click
    '   機能        : ボタンクリック(オペレーション呼び出し用)
    '   戻り値      : なし
    '   備考        :
    '----------------------------------------------------------------------'
    Private Sub ocsc_ToolButton_Click(ByRef vms_Index As Integer)
        '------<訂正履歴> -----------------------------------------------------------
        '   訂正日付    : 2009/09/24
        '   担当者      : 
        '   訂正内容    : 戻るボタン追加に伴う追加
        '   ----------  ----------------- --------------------------------------------

        Call TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        ' Both values are set before the index is checked, so the flag is already True when Close
        ' raises FormClosing.
        vmo_save_index = 99
        vms_UnloadFlg = True

        Select Case vms_Index
            Case 0 '閉じる

                ' Close raises FormClosing, then Dispose releases the form and its controls, so
                ' the form is not shown again after this case.
                Call Me.Close() 'メモリの解放（コントロールの解放）
                Call Me.Dispose() ' その他の後始末

            Case 1

        End Select

        Call TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    ''' <summary>
    ''' A left click keeps the grid's default behaviour; a right click on a data row selects it,
    ''' while the header row (RowIndex -1) is ignored.
    ''' </summary>
    Private Sub odbg_SIS31_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles odbg_SIS31.CellMouseDown
        '------<訂正履歴> -----------------------------------------------------------
        '   訂正日付    : 
        '   担当者      : 
        '   訂正内容    : 
        '   ----------  ----------------- --------------------------------------------
        Call TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Select Case e.Button
            Case MouseButtons.Left

            Case MouseButtons.Right
                If e.RowIndex >= 0 Then
                    Me.odbg_SIS31.Rows(e.RowIndex).Selected = True
                End If
        End Select

        Call TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    '2009/10/19 セルのフォーカス状態とレコードの同期化 ---- START -----
    Private Sub odbg_SIS31_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles odbg_SIS31.RowEnter
        '------<訂正履歴> -----------------------------------------------------------
        '   訂正日付    : 
        '   担当者      : 
        '   訂正内容    : 
        '   ----------  ----------------- --------------------------------------------
        Call TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        ' When the data recordset is at EOF, the selection is left as it is.
        If vmo_RS_Data.EOF() = True Then
            Call TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        ' Selecting the row being entered keeps the highlighted row the same as the row of the
        ' focused cell, whether it was reached by mouse or keyboard.
        Me.odbg_SIS31.Rows(e.RowIndex).Selected = True

        Call TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub
    '2009/10/19 ----- END -----

    Private Sub ossc_toolButton_Click(ByRef vms_Index As Integer)
        '------<訂正履歴> -----------------------------------------------------------
        '   訂正日付    : 
        '   担当者      : 
        '   訂正内容    : 
        '   ----------  ----------------- --------------------------------------------
        Call TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Call TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub


End Class
