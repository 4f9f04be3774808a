' Shows the rows of BX個税ＨＴTBL from the post database as a modal list, newest 転送日時 first. It copies
' the rows the user selects into the main database, header and detail alike, and then deletes them
' from the post tables. pfss_SISO_Display is the entry point: it opens the post database, checks
' its version and builds the CS処理状態 query, then calls ShowDialog, which raises the Load handler
' that fills the grid. Moving the current cell copies the row's fields into the labels beside the
' grid. OK runs pnss_FileReceive, which works inside a transaction on each database and closes the
' form once both commit; Cancel closes the post database and the form. State is shared with
' FM_SIM01 through olbl_wk_flg, vms_UnCancel and odat_Ichiran, and with cdz_post and cdz_Common
' through their database objects.
Option Strict Off
Option Explicit On
Imports FTRLibrary.PCBank.FBWCommon.DB
Imports System.Data.OleDb
Imports PCBank.FBWCommon
Imports PCBank.FBWCommon.Controls

''' <summary>
''' vms_Err, declared below, is set to 1 by pfss_SISO_Display before the form is shown and reset to
''' 0 by Load when the list is empty; RowEnter checks it before selecting rows.
''' </summary>
Friend Class FM_SIS08 : Inherits BaseForm
    '
    Dim vms_Err As Integer
    ''' <summary>
    ''' Control arrays let the handlers reach the designer's buttons and labels by index; Load fills
    ''' slots 0 and 1 before anything reads them.
    ''' </summary>
    Dim ocmd_ToolButton(2) As Button
    Dim olbl_Title(2) As ftrLabel
    ''' <summary>
    ''' Holds the recordset from the Load query; pnss_FileReceive checks its EOF to tell whether the
    ''' list had any rows at all.
    ''' </summary>
    Dim vpo_RS As New Recordset
    '================================================================================
    ' 機能      : フォームのロード処理
    ' 返り値    : なし
    ' 機能説明  : この処理はフォームロード時に実行されます
    ' 備考      : 
    '================================================================================
    Private Sub FM_SIS08_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Dim ii As Integer
        Dim l_Sql As String
        Dim j As Integer

        ' Copies each column's cell alignment onto its header so headers line up with their data;
        ' the Integer variable only carries the enum value across.
        For j = 0 To odbg_Ichiran.ColumnCount - 1
            ii = odbg_Ichiran.Columns(j).DefaultCellStyle.Alignment
            odbg_Ichiran.Columns(j).HeaderCell.Style.Alignment = CType(ii, DataGridViewContentAlignment)
        Next j

        ' The arrays must be filled before the empty-list branch uses ocmd_ToolButton(0) and
        ' before the title text goes to olbl_Title(1).
        ocmd_ToolButton(0) = ocmd_ToolButton_0
        ocmd_ToolButton(1) = ocmd_ToolButton_1
        olbl_Title(0) = olbl_Title_0
        olbl_Title(1) = olbl_Title_1


        Try

            Call pfss_Centering(Me) '中央に表示

            ' Sets FM_SIM01's flag label to "1" before the query runs, so it stays set even if
            ' loading then fails.
            FM_SIM01.olbl_wk_flg.Text = "1"

            l_Sql = "SELECT "

            l_Sql = l_Sql & "CS処理状態.内容, "
            l_Sql = l_Sql & "ファイル識別番号, "
            l_Sql = l_Sql & "ファイル内容, "
            l_Sql = l_Sql & "作成者, "
            ' 納期限 is cut into three two-character parts joined by "/"; a part below 10 drops its
            ' leading character and gets a space instead, so every part stays two characters wide,
            ' e.g. "07" shows as " 7" while "12" stays "12".
            l_Sql = l_Sql & "iif(mid(納期限, 1, 2) < 10, space(1) & cstr(mid(納期限, 2, 1)), cstr(mid(納期限, 1, 2))) & '/' & "
            l_Sql = l_Sql & "iif(mid(納期限, 3, 2) < 10, space(1) & cstr(mid(納期限, 4, 1)), cstr(mid(納期限, 3, 2))) & '/' & "
            l_Sql = l_Sql & "iif(mid(納期限, 5, 2) < 10, space(1) & cstr(mid(納期限, 6, 1)), cstr(mid(納期限, 5, 2))) as 取組日・表示用, "

            ' Count and amount are grouped by thousands and given a one-character unit suffix,
            ' e.g. 1234 becomes "1,234件"; CurrentCellChanged strips that suffix again for its
            ' labels.
            l_Sql = l_Sql & "format(データ送信件数, '#,##0') & '件'  as 件数, "
            l_Sql = l_Sql & "format(合計金額, '#,##0') & '円'  as 金額, "

            ' Short stamp for the grid: month, day and hour are padded with a leading space to two
            ' characters and the minute with a zero, so month 3, day 5, hour 9, minute 7 gives "
            ' 3/ 5  9:07".
            l_Sql = l_Sql & "iif(month(転送日時) < 10, space(1) & cstr(month(転送日時)), cstr(month(転送日時))) & '/' & "
            l_Sql = l_Sql & "iif(day(転送日時) < 10, space(1) & cstr(day(転送日時)), cstr(day(転送日時))) & space(1) & "
            l_Sql = l_Sql & "iif(hour(転送日時) < 10, space(1) & cstr(hour(転送日時)), cstr(hour(転送日時))) & ':' & "
            l_Sql = l_Sql & "format(minute(転送日時), '00') as 転送日時・表示用, "

            ' Separate date and time columns feed olbl_HokanDate and Label1; the date keeps the
            ' year and uses the same space padding for month and day.
            l_Sql = l_Sql & "cstr(year(転送日時)) & '/' & "
            l_Sql = l_Sql & "iif(month(転送日時) < 10, space(1) & cstr(month(転送日時)), cstr(month(転送日時))) & '/' & "
            l_Sql = l_Sql & "iif(day(転送日時) < 10, space(1) & cstr(day(転送日時)), cstr(day(転送日時))) as 転送日, "

            l_Sql = l_Sql & "iif(hour(転送日時) < 10, space(1) & cstr(hour(転送日時)), cstr(hour(転送日時))) & ':' & "
            l_Sql = l_Sql & "format(minute(転送日時), '00') as 転送時刻, "

            l_Sql = l_Sql & "転送メモ・宛先, "
            l_Sql = l_Sql & "転送メモ・転送者, "
            l_Sql = l_Sql & "転送メモ・コメント "

            ' The left join keeps rows whose 処理状態 has no matching コード, and their 内容 is then Null,
            ' which the status label shows as empty. CS処理状態 is the query pfss_SISO_Display creates
            ' before the form is shown.
            l_Sql = l_Sql & "FROM BX個税ＨＴTBL "
            l_Sql = l_Sql & "Left Join CS処理状態 ON BX個税ＨＴTBL.処理状態 = CS処理状態.コード "
            l_Sql = l_Sql & "ORDER BY 転送日時 DESC"

            ' The grid binds to the recordset's DataSource, so grid rows and vpo_RS describe the
            ' same result.
            vpo_RS = cdz_post.vgo_DB_BOX.Execute(l_Sql)
            odbg_Ichiran.DataSource = vpo_RS.DataSource

            olbl_Title(1).Text = "納付データを取り込みます。"
            ' Headers are set by column position, so these indices depend on the grid's column
            ' order and must follow any change to it.
            odbg_Ichiran.Columns(1).HeaderText = "納付期限"
            odbg_Ichiran.Columns(3).HeaderText = "送信件数"
            odbg_Ichiran.Columns(4).HeaderText = "合計税額"

            olbl_TheDayTitle.Text = "納付期限"
            olbl_CountTitle.Text = "送信件数"
            olbl_KingakuTitle.Text = "合計税額"
            olbl_MemoTitle.Text = "納付内容メモ"

            ' With no rows the grid and its panel are disabled and OK is hidden, leaving only
            ' Cancel; vms_Err = 0 also stops RowEnter from selecting rows. The early exit skips
            ' the end log entry.
            If odbg_Ichiran.Rows.Count = 0 Then
                vms_Err = 0
                odbg_Ichiran.Enabled = False
                opic_Ichiran.Enabled = False
                ocmd_ToolButton(0).Visible = False
                Exit Sub
            End If

            TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

        Catch ex As Exception

            ' Errors are logged and shown, and the form stays open with whatever the grid holds.
            TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            MsgBox(ErrorToString()) : TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

        End Try

    End Sub
    '================================================================================
    ' 機能      : [OK]ボタンを押下された時の処理
    ' 返り値    : なし
    ' 機能説明  : この処理は[OK]ボタンを押下時に実行されます
    ' 備考      : 
    '================================================================================
    Private Sub ocmd_ToolButton_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_ToolButton_0.Click
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Dim Index As Integer

        ' The button and the whole form are disabled while the import runs so a second click
        ' cannot start another; DoEvents then processes pending messages while they are still
        ' disabled, before both are turned back on.
        ocmd_ToolButton_0.Enabled = False
        Me.Enabled = False

        Index = 0
        ' Index 0 routes to the import branch of ocmd_ToolButton_Click.
        Call ocmd_ToolButton_Click(Index)
        System.Windows.Forms.Application.DoEvents()

        Me.Enabled = True
        ocmd_ToolButton_0.Enabled = True

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    '================================================================================
    ' 機能      : [キャンセル]ボタンを押下された時の処理
    ' 返り値    : なし
    ' 機能説明  : この処理は[キャンセル]ボタンを押下時に実行されます
    ' 備考      : 
    '================================================================================
    Private Sub ocmd_ToolButton_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_ToolButton_1.Click
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Dim Index As Integer

        Index = 1

        ' Index 1 routes to the closing branch, which disposes and closes the form.
        Call ocmd_ToolButton_Click(Index)

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    '================================================================================
    ' 機能      : [キャンセル],[OK]ボタンを押下された時の処理
    ' 返り値    : なし
    ' 機能説明  : キャンセル,OKボタン押下時に処理分け
    ' 備考      : 
    '================================================================================
    Private Sub ocmd_ToolButton_Click(ByRef Index As Integer)
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        ' Index 0 takes in the selected rows and index 1 closes; any other value does nothing.
        ' Index is ByRef but is not changed here.
        Select Case Index
            Case 0
                '選択されたレコードを取り込む。
                Call pnss_FileReceive()
                ' vms_UnCancel becomes True after the call whether the import completed, returned
                ' early or was rolled back, since pnss_FileReceive returns no result.
                FM_SIM01.vms_UnCancel = True
            Case 1
                ' The post database connection is closed before the form goes away, and
                ' vms_UnCancel is left False for FM_SIM01 to read.
                Call cdz_post.vgo_DB_BOX.Close()

                Call Me.Dispose()
                Call Me.Close()
                FM_SIM01.vms_UnCancel = False
        End Select

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    '================================================================================
    ' 機能      : ワークテーブル1の一覧をマウス右クリックで行選択処理
    ' 返り値    : なし
    ' 機能説明  : この処理は行をクリックする際に実行されます
    ' 備考      : 
    '================================================================================
    Private Sub odbg_Ichiran_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles odbg_Ichiran.CellMouseDown
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Try
            '右クリックした行を選択する。
            Select Case e.Button
                ' Left clicks are left to the grid's own selection handling; only the right button
                ' is handled here.
                Case Windows.Forms.MouseButtons.Left
                Case Windows.Forms.MouseButtons.Right
                    '右クリックの時、行選択する。
                    If e.RowIndex >= 0 Then
                        ' RowIndex is -1 on the column header, and the check above skips it so no
                        ' row lookup fails.
                        odbg_Ichiran.Rows(e.RowIndex).Selected = True '右クリックした行選択
                    End If
            End Select

            TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

        Catch ex As Exception

            TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            MsgBox(ErrorToString()) : TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

        End Try
    End Sub
    '================================================================================
    ' 機能      : ワークテーブル1の一覧の行変更時に説明欄の表示を変える
    ' 返り値    : なし
    ' 機能説明  : この処理は行を押下又は変更し、選択時に実行されます
    ' 備考      : 
    '================================================================================
    Private Sub odbg_Ichiran_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles odbg_Ichiran.CurrentCellChanged
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Dim CurrentRow As DataGridViewRow

        CurrentRow = Me.odbg_Ichiran.CurrentRow
        ' When there is no current row the labels keep their previous text.
        If CurrentRow Is Nothing Then TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了") : Exit Sub

        '項目名が入っている場合
        If Not (IsDBNull(CurrentRow.Cells("内容").Value)) Then
            ' Every field below follows the same rule: a DBNull cell clears its label, any other
            ' value is shown as text.
            Me.olbl_Status.Text = CType(CurrentRow.Cells("内容").Value, String)
        Else
            Me.olbl_Status.Text = ""
        End If

        If Not (IsDBNull(CurrentRow.Cells("取組日表示用").Value)) Then
            Me.olbl_TheDay.Text = CType(CurrentRow.Cells("取組日表示用").Value, String)
        Else
            Me.olbl_TheDay.Text = ""
        End If

        If Not (IsDBNull(CurrentRow.Cells("件数").Value)) Then
            ' The query appended one unit character to the count, so Left with Len - 1 drops it:
            ' "1,234件" shows as "1,234".
            Me.olbl_Count.Text = Microsoft.VisualBasic.Left(CType(CurrentRow.Cells("件数").Value, String), Len(CurrentRow.Cells("件数").Value) - 1)
        Else
            Me.olbl_Count.Text = ""
        End If

        If Not (IsDBNull(CurrentRow.Cells("転送日").Value)) Then
            Me.olbl_HokanDate.Text = CType(CurrentRow.Cells("転送日").Value, String)
        Else
            Me.olbl_HokanDate.Text = ""
        End If

        If Not (IsDBNull(CurrentRow.Cells("転送時刻").Value)) Then
            ' Label1 takes the separate time column built by the Load query.
            Me.Label1.Text = CType(CurrentRow.Cells("転送時刻").Value, String)
        Else
            Me.Label1.Text = ""
        End If

        If Not (IsDBNull(CurrentRow.Cells("作成者").Value)) Then
            Me.olbl_SakuseiSya.Text = CType(CurrentRow.Cells("作成者").Value, String)
        Else
            Me.olbl_SakuseiSya.Text = ""
        End If

        If Not (IsDBNull(CurrentRow.Cells("ファイル内容").Value)) Then
            Me.olbl_Memo.Text = CType(CurrentRow.Cells("ファイル内容").Value, String)
        Else
            Me.olbl_Memo.Text = ""
        End If

        If Not (IsDBNull(CurrentRow.Cells("金額").Value)) Then
            ' Same suffix removal as for the count, e.g. "1,500円" shows as "1,500".
            Me.olbl_Kingaku.Text = Microsoft.VisualBasic.Left(CType(CurrentRow.Cells("金額").Value, String), Len(CurrentRow.Cells("金額").Value) - 1)
        Else
            Me.olbl_Kingaku.Text = ""
        End If

        If Not (IsDBNull(CurrentRow.Cells("転送メモ宛先").Value)) Then
            Me.olbl_Atesaki.Text = CType(CurrentRow.Cells("転送メモ宛先").Value, String)
        Else
            Me.olbl_Atesaki.Text = ""
        End If

        If Not (IsDBNull(CurrentRow.Cells("転送メモ転送者").Value)) Then
            Me.olbl_TensoSya.Text = CType(CurrentRow.Cells("転送メモ転送者").Value, String)
        Else
            Me.olbl_TensoSya.Text = ""
        End If

        If Not (IsDBNull(CurrentRow.Cells("転送メモコメント").Value)) Then
            Me.olbl_Comment.Text = CType(CurrentRow.Cells("転送メモコメント").Value, String)
        Else
            Me.olbl_Comment.Text = ""
        End If

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    '================================================================================
    ' 機能      : RowEnterイベントプロシージャもしくは、
    '              cdbWork1.CellEnterを発生させ、一覧の行を移動させる
    ' 返り値    : なし
    ' 機能説明  : この処理は一覧の行をRowEnterイベントプロシージャまたは
    '              cdbWork1.CellEnterに連動して画面表示します。
    '              これがない場合一覧の移動を矢印キーで行ってもRowEnter
    '              も起こらず、今の場所が選択されたままになります。
    ' 備考       : なし 
    '================================================================================
    Private Sub odbg_Ichiran_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles odbg_Ichiran.RowEnter

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Try

            ' Only while vms_Err is nonzero does entering a row also select it, so arrow-key moves
            ' carry the selection with them; the row count check avoids indexing an empty grid.
            If vms_Err <> 0 Then
                If odbg_Ichiran.Rows.Count <> 0 Then
                    odbg_Ichiran.Rows(e.RowIndex).Selected = True
                End If
            End If

            TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

        Catch ex As Exception

            TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            MsgBox(ErrorToString()) : TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

        End Try

    End Sub
    '================================================================================
    ' 機能      :  選択されている行へフォーカスを移す
    ' 返り値    :  なし 
    ' 機能説明  : OK,キャンセルボタンの使用に関して、
    '          フォーカスが移動している状態にならないように、
    '          フォーカスを選択されている箇所へ移すためのプロシージャです。
    ' 備考      : なし
    '================================================================================
    Private Sub opic_Ichiran_GotFocus()
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        ' Hands focus to the grid so the selected row, not a button, is the focus target.
        odbg_Ichiran.Focus()
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    ''' <summary>
    ''' Copies each selected row from the post tables into the main database and then removes it
    ''' from the post tables. For every selected header it reads the full BX個税ＨＴTBL row, inserts it
    ''' into 個税ＨＴTBL, reads back the new autonumber and copies the matching BX個税ＤTBL rows under that
    ''' number; a second pass then deletes the originals. Both databases run in transactions that
    ''' commit only if every row succeeds, and on success the form closes.
    ''' </summary>
    Private Sub pnss_FileReceive()

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim vpo_Rs As New Recordset
        Dim vpo_RD As New Recordset
        Dim vpo_SRS As New Recordset
        Dim vpo_RC As New Recordset
        Dim vpo_Cmd As New Command
        Dim nID As Integer
        Dim l_NewID As Integer
        Dim n As Integer
        Dim i As Integer
        Dim l_SelectCount As Integer
        Dim lp_Sql As String
        Dim lp_RD_Sql As String
        Dim lp_S_Sql As String
        Dim l_ID As Integer
        Dim lp_Code As Boolean
        Dim vpo_Reader As Common.DbDataReader
        Dim lp_Command As Common.DbCommand
        Dim vpo_IDRS As Recordset


        Try

            ' vpo_RS at EOF means Load found no rows, so there is nothing to take in.
            If Me.vpo_RS.EOF Then TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了") : Exit Sub

            l_SelectCount = odbg_Ichiran.SelectedRows.Count

            ' At least one grid row must be selected; otherwise cdz_Common.pfss_ErrMsg shows its
            ' numbered message and nothing is changed.
            If l_SelectCount < 1 Then
                Call cdz_Common.pfss_ErrMsg(7287)
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了") : Exit Sub
            End If

            ' The form stays disabled for the whole import; only the error path turns it back on,
            ' since success closes the form.
            Me.Enabled = False

            Try
                lp_Code = True
                lp_S_Sql = ""

                ' The condition 0 = 1 returns no rows, so this only tests whether 個税ＤTBL can be
                ' queried through the post database connection. lp_Code keeps the outcome and
                ' later chooses between one INSERT ... SELECT on the post connection and
                ' row-by-row copying through the main connection.
                lp_S_Sql = "SELECT * FROM 個税ＤTBL WHERE 0 = 1"
                vpo_IDRS = cdz_post.vgo_DB_BOX.Execute(lp_S_Sql)
            Catch ex As Exception
                lp_Code = False
            End Try

            ' The main database object is rebuilt on every import with the ACE OLE DB provider,
            ' and any previous object is disposed first so only one stays open.
            cdz_Common.connStr = "Provider=Microsoft.ACE.OLEDB.12.0;" & "Data Source=" & cdz_Common.vgs_MainDBName & ";" & "Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
            If cdz_Common.vgo_MainDB IsNot Nothing Then cdz_Common.vgo_MainDB.Dispose()
            cdz_Common.vgo_MainDB = New FTRLibrary.PCBank.FBWCommon.DB.Database(cdz_Common.connStr)

            ' Transactions start on both connections before any write, so the catch block can undo
            ' the inserts on one side and the deletes on the other together.
            cdz_Common.vgo_MainDB.BeginTrans()
            cdz_post.vgo_DB_BOX.BeginTrans()

            With odbg_Ichiran.SelectedRows
                ' Selected rows are walked from last to first; this pass only reads the selection,
                ' and the deletes come in a separate pass after every copy.
                For n = .Count - 1 To 0 Step -1

                    With .Item(n)
                        '選択されたレコードのファイル識別番号を取得。
                        nID = .Cells("ファイル識別番号").Value
                    End With

                    lp_Sql = ""
                    lp_Sql = "SELECT DISTINCTROW ファイル識別番号, 種別名, ファイル内容, "
                    lp_Sql = lp_Sql & "作成者, 作成日, 銀行センター確認コード, 処理状態, "
                    lp_Sql = lp_Sql & "データ区分１, 種別コード, ＣＤ区分, 委託者コード, 取引支店コード, "
                    lp_Sql = lp_Sql & "納期限, 納付月分, 委託者名漢字, 委託者名カナ, 住所漢字, 住所カナ, "
                    lp_Sql = lp_Sql & "データ区分８, 給与合計件数, 給与合計金額, 退職合計件数, 退職合計金額, "
                    lp_Sql = lp_Sql & "合計件数, データ送信件数, データ合計件数, 合計金額, "
                    lp_Sql = lp_Sql & "銀行コード, 銀行名漢字, 銀行名カナ, 支店コード, 支店名漢字, 支店名カナ, "
                    lp_Sql = lp_Sql & "預金種目, 口座番号, ソート順, 当方センター確認コード "
                    lp_Sql = lp_Sql & "From BX個税ＨＴTBL "
                    ' ファイル識別番号 picks the header row, and only the recordset's current record is
                    ' read below.
                    lp_Sql = lp_Sql & "WHERE (((BX個税ＨＴTBL.ファイル識別番号)=" & nID & "));"
                    vpo_Rs = cdz_post.vgo_DB_BOX.Execute(lp_Sql)

                    lp_Sql = ""

                    lp_Sql = lp_Sql & "INSERT INTO 個税ＨＴTBL("
                    lp_Sql = lp_Sql & "種別名, "
                    lp_Sql = lp_Sql & "ファイル内容, "
                    lp_Sql = lp_Sql & "作成者, "
                    lp_Sql = lp_Sql & "作成日, "
                    lp_Sql = lp_Sql & "銀行センター確認コード, "
                    lp_Sql = lp_Sql & "処理状態, "
                    lp_Sql = lp_Sql & "データ区分1, "
                    lp_Sql = lp_Sql & "種別コード, "
                    lp_Sql = lp_Sql & "CD区分, "
                    lp_Sql = lp_Sql & "委託者コード, "
                    lp_Sql = lp_Sql & "取引支店コード, "
                    lp_Sql = lp_Sql & "納期限, "
                    lp_Sql = lp_Sql & "納付月分, "
                    lp_Sql = lp_Sql & "委託者名漢字, "
                    lp_Sql = lp_Sql & "委託者名カナ, "
                    lp_Sql = lp_Sql & "住所漢字, "
                    lp_Sql = lp_Sql & "住所カナ, "
                    lp_Sql = lp_Sql & "データ区分8, "
                    lp_Sql = lp_Sql & "給与合計件数, "
                    lp_Sql = lp_Sql & "給与合計金額, "
                    lp_Sql = lp_Sql & "退職合計件数, "
                    lp_Sql = lp_Sql & "退職合計金額, "
                    lp_Sql = lp_Sql & "合計件数, "
                    lp_Sql = lp_Sql & "データ送信件数, "
                    lp_Sql = lp_Sql & "データ合計件数, "
                    lp_Sql = lp_Sql & "合計金額, "
                    lp_Sql = lp_Sql & "銀行コード, "
                    lp_Sql = lp_Sql & "銀行名漢字, "
                    lp_Sql = lp_Sql & "銀行名カナ, "
                    lp_Sql = lp_Sql & "支店コード, "
                    lp_Sql = lp_Sql & "支店名漢字, "
                    lp_Sql = lp_Sql & "支店名カナ, "
                    lp_Sql = lp_Sql & "預金種目, "
                    lp_Sql = lp_Sql & "口座番号, "
                    lp_Sql = lp_Sql & "ソート順, "
                    lp_Sql = lp_Sql & "当方センター確認コード, "
                    lp_Sql = lp_Sql & "転送状態 "
                    lp_Sql = lp_Sql & ") VALUES ("

                    ' Every value is written as a double-quoted literal after passing through
                    ' cdz_Common.SqlRC0, and the finished statement goes through cdz_Common.SqlRC1
                    ' once more before it runs.
                    lp_Sql = lp_Sql & """" & cdz_Common.SqlRC0(vpo_Rs.Fields("種別名").Value) & """, "
                    lp_Sql = lp_Sql & """" & cdz_Common.SqlRC0(vpo_Rs.Fields("ファイル内容").Value) & """, "
                    lp_Sql = lp_Sql & """" & cdz_Common.SqlRC0(vpo_Rs.Fields("作成者").Value) & """, "
                    ' 作成日 becomes the time of the import instead of the value from the post row.
                    lp_Sql = lp_Sql & """" & Now & """, "
                    lp_Sql = lp_Sql & """" & cdz_Common.SqlRC0(vpo_Rs.Fields("銀行センター確認コード").Value) & """, "
                    lp_Sql = lp_Sql & """" & cdz_Common.SqlRC0(vpo_Rs.Fields("処理状態").Value) & """, "
                    lp_Sql = lp_Sql & """" & cdz_Common.SqlRC0(vpo_Rs.Fields("データ区分1").Value) & """, "
                    lp_Sql = lp_Sql & """" & cdz_Common.SqlRC0(vpo_Rs.Fields("種別コード").Value) & """, "
                    lp_Sql = lp_Sql & """" & cdz_Common.SqlRC0(vpo_Rs.Fields("CD区分").Value) & """, "
                    lp_Sql = lp_Sql & """" & cdz_Common.SqlRC0(vpo_Rs.Fields("委託者コード").Value) & """, "
                    lp_Sql = lp_Sql & """" & cdz_Common.SqlRC0(vpo_Rs.Fields("取引支店コード").Value) & """, "
                    lp_Sql = lp_Sql & """" & cdz_Common.SqlRC0(vpo_Rs.Fields("納期限").Value) & """, "
                    lp_Sql = lp_Sql & """" & cdz_Common.SqlRC0(vpo_Rs.Fields("納付月分").Value) & """, "
                    lp_Sql = lp_Sql & """" & cdz_Common.SqlRC0(vpo_Rs.Fields("委託者名漢字").Value) & """, "
                    lp_Sql = lp_Sql & """" & cdz_Common.SqlRC0(vpo_Rs.Fields("委託者名カナ").Value) & """, "
                    lp_Sql = lp_Sql & """" & cdz_Common.SqlRC0(vpo_Rs.Fields("住所漢字").Value) & """, "
                    lp_Sql = lp_Sql & """" & cdz_Common.SqlRC0(vpo_Rs.Fields("住所カナ").Value) & """, "
                    lp_Sql = lp_Sql & """" & cdz_Common.SqlRC0(vpo_Rs.Fields("データ区分8").Value) & """, "
                    lp_Sql = lp_Sql & """" & cdz_Common.SqlRC0(vpo_Rs.Fields("給与合計件数").Value) & """, "
                    lp_Sql = lp_Sql & """" & cdz_Common.SqlRC0(vpo_Rs.Fields("給与合計金額").Value) & """, "
                    lp_Sql = lp_Sql & """" & cdz_Common.SqlRC0(vpo_Rs.Fields("退職合計件数").Value) & """, "
                    lp_Sql = lp_Sql & """" & cdz_Common.SqlRC0(vpo_Rs.Fields("退職合計金額").Value) & """, "
                    lp_Sql = lp_Sql & """" & cdz_Common.SqlRC0(vpo_Rs.Fields("合計件数").Value) & """, "
                    lp_Sql = lp_Sql & """" & cdz_Common.SqlRC0(vpo_Rs.Fields("データ送信件数").Value) & """, "
                    lp_Sql = lp_Sql & """" & cdz_Common.SqlRC0(vpo_Rs.Fields("データ合計件数").Value) & """, "
                    lp_Sql = lp_Sql & """" & cdz_Common.SqlRC0(vpo_Rs.Fields("合計金額").Value) & """, "
                    lp_Sql = lp_Sql & """" & cdz_Common.SqlRC0(vpo_Rs.Fields("銀行コード").Value) & """, "
                    lp_Sql = lp_Sql & """" & cdz_Common.SqlRC0(vpo_Rs.Fields("銀行名漢字").Value) & """, "
                    lp_Sql = lp_Sql & """" & cdz_Common.SqlRC0(vpo_Rs.Fields("銀行名カナ").Value) & """, "
                    lp_Sql = lp_Sql & """" & cdz_Common.SqlRC0(vpo_Rs.Fields("支店コード").Value) & """, "
                    lp_Sql = lp_Sql & """" & cdz_Common.SqlRC0(vpo_Rs.Fields("支店名漢字").Value) & """, "
                    lp_Sql = lp_Sql & """" & cdz_Common.SqlRC0(vpo_Rs.Fields("支店名カナ").Value) & """, "
                    lp_Sql = lp_Sql & """" & cdz_Common.SqlRC0(vpo_Rs.Fields("預金種目").Value) & """, "
                    lp_Sql = lp_Sql & """" & cdz_Common.SqlRC0(vpo_Rs.Fields("口座番号").Value) & """, "
                    lp_Sql = lp_Sql & """" & cdz_Common.SqlRC0(vpo_Rs.Fields("ソート順").Value) & """, "
                    lp_Sql = lp_Sql & """" & cdz_Common.SqlRC0(vpo_Rs.Fields("当方センター確認コード").Value) & """, "
                    ' 転送状態 is always written as "0" for a header taken in here.
                    lp_Sql = lp_Sql & """" & CStr(0) & """" & ") "

                    lp_Sql = cdz_Common.SqlRC1(lp_Sql)


                    cdz_Common.vgo_MainDB.ExecuteNonQuery(lp_Sql, True)

                    ' SELECT @@IDENTITY runs on the main database's own command right after the
                    ' insert, so it returns the autonumber that insert created; it must stay on
                    ' this connection and directly follow the insert.
                    lp_Command = cdz_Common.vgo_MainDB.Command
                    lp_Command.CommandText = "SELECT @@IDENTITY As ID"

                    vpo_Reader = lp_Command.ExecuteReader

                    vpo_Reader.Read()
                    ' l_NewID replaces the post-side ファイル識別番号 as the key for the copied detail
                    ' rows.
                    l_NewID = vpo_Reader.Item("ID")
                    vpo_Reader.Close()

                    If lp_Code = True Then

                        lp_Sql = ""

                        ' One INSERT ... SELECT, run on the post connection, copies every detail
                        ' row of nID in ID order with ファイル識別番号 replaced by the literal l_NewID.
                        lp_Sql = "INSERT INTO 個税ＤTBL"
                        lp_Sql = lp_Sql & "(ファイル識別番号"
                        lp_Sql = lp_Sql & ",データ区分２"
                        lp_Sql = lp_Sql & ",市町村コード"
                        lp_Sql = lp_Sql & ",市町村名漢字"
                        lp_Sql = lp_Sql & ",市町村名カナ"
                        lp_Sql = lp_Sql & ",指定番号"
                        lp_Sql = lp_Sql & ",給与所得者異動コード"
                        lp_Sql = lp_Sql & ",給与件数"
                        lp_Sql = lp_Sql & ",給与金額"
                        lp_Sql = lp_Sql & ",退職者件数"
                        lp_Sql = lp_Sql & ",退職者金額"
                        lp_Sql = lp_Sql & ",合計件数"
                        lp_Sql = lp_Sql & ",合計金額"
                        lp_Sql = lp_Sql & ",人員"
                        lp_Sql = lp_Sql & ",支払金額"
                        lp_Sql = lp_Sql & ",市町村民税"
                        lp_Sql = lp_Sql & ",都道府県民税"
                        lp_Sql = lp_Sql & ",明細作成日"
                        lp_Sql = lp_Sql & ",通番"
                        lp_Sql = lp_Sql & ")" & " SELECT"
                        lp_Sql = lp_Sql & " " & l_NewID
                        lp_Sql = lp_Sql & ",データ区分２"
                        lp_Sql = lp_Sql & ",市町村コード"
                        lp_Sql = lp_Sql & ",市町村名漢字"
                        lp_Sql = lp_Sql & ",市町村名カナ"
                        lp_Sql = lp_Sql & ",指定番号"
                        lp_Sql = lp_Sql & ",給与所得者異動コード"
                        lp_Sql = lp_Sql & ",給与件数"
                        lp_Sql = lp_Sql & ",給与金額"
                        lp_Sql = lp_Sql & ",退職者件数"
                        lp_Sql = lp_Sql & ",退職者金額"
                        lp_Sql = lp_Sql & ",合計件数"
                        lp_Sql = lp_Sql & ",合計金額"
                        lp_Sql = lp_Sql & ",人員"
                        lp_Sql = lp_Sql & ",支払金額"
                        lp_Sql = lp_Sql & ",市町村民税"
                        lp_Sql = lp_Sql & ",都道府県民税"
                        lp_Sql = lp_Sql & ",明細作成日"
                        lp_Sql = lp_Sql & ",通番"
                        lp_Sql = lp_Sql & " FROM BX個税ＤTBL"
                        lp_Sql = lp_Sql & " WHERE ファイル識別番号 = " & nID
                        lp_Sql = lp_Sql & " ORDER BY ID"

                        cdz_post.vgo_DB_BOX.ExecuteNonQuery(lp_Sql, True)
                    Else


                        lp_RD_Sql = ""
                        lp_RD_Sql = "SELECT DISTINCTROW ファイル識別番号, ID, データ区分２, "
                        lp_RD_Sql = lp_RD_Sql & "市町村コード, 市町村名漢字, 市町村名カナ, 指定番号, "
                        lp_RD_Sql = lp_RD_Sql & "給与所得者異動コード, 給与件数, 給与金額, "
                        lp_RD_Sql = lp_RD_Sql & "退職者件数, 退職者金額, 合計件数, 合計金額, 人員, "
                        lp_RD_Sql = lp_RD_Sql & "支払金額, 市町村民税, 都道府県民税, 明細作成日, 通番 "
                        lp_RD_Sql = lp_RD_Sql & "From BX個税ＤTBL "
                        lp_RD_Sql = lp_RD_Sql & "WHERE (((BX個税ＤTBL.ファイル識別番号)=" & nID & ")) "

                        lp_RD_Sql = lp_RD_Sql & "ORDER BY ID"

                        ' Otherwise the detail rows are read from the post database and each one
                        ' is inserted through the main connection.
                        vpo_RD = cdz_post.vgo_DB_BOX.Execute(lp_RD_Sql)

                        If Not vpo_RD.EOF Then
                            ' MoveLast before RecordCount makes the count cover the whole result,
                            ' and MoveFirst rewinds; with 3 detail rows l_ID is 3 and the loop
                            ' inserts 3 rows in ID order.
                            vpo_RD.MoveLast()
                            l_ID = vpo_RD.RecordCount
                            vpo_RD.MoveFirst()
                            For i = 1 To l_ID
                                lp_Sql = ""

                                lp_Sql = lp_Sql & "INSERT INTO 個税ＤTBL("
                                lp_Sql = lp_Sql & "ファイル識別番号, "
                                lp_Sql = lp_Sql & "データ区分２, "
                                lp_Sql = lp_Sql & "市町村コード, "
                                lp_Sql = lp_Sql & "市町村名漢字, "
                                lp_Sql = lp_Sql & "市町村名カナ, "
                                lp_Sql = lp_Sql & "指定番号, "
                                lp_Sql = lp_Sql & "給与所得者異動コード, "
                                lp_Sql = lp_Sql & "給与件数, "
                                lp_Sql = lp_Sql & "給与金額, "
                                lp_Sql = lp_Sql & "退職者件数, "
                                lp_Sql = lp_Sql & "退職者金額, "
                                lp_Sql = lp_Sql & "合計件数, "
                                lp_Sql = lp_Sql & "合計金額, "
                                lp_Sql = lp_Sql & "人員, "
                                lp_Sql = lp_Sql & "支払金額, "
                                lp_Sql = lp_Sql & "市町村民税, "
                                lp_Sql = lp_Sql & "都道府県民税, "
                                lp_Sql = lp_Sql & "明細作成日, "
                                lp_Sql = lp_Sql & "通番 "
                                lp_Sql = lp_Sql & ") VALUES ("

                                ' Each detail row gets the header's new number l_NewID rather than
                                ' its original nID.
                                lp_Sql = lp_Sql & """" & CStr(l_NewID) & """" & ", "
                                lp_Sql = lp_Sql & """" & cdz_Common.SqlRC0(vpo_RD.Fields("データ区分２").Value) & """" & ", "
                                lp_Sql = lp_Sql & """" & cdz_Common.SqlRC0(vpo_RD.Fields("市町村コード").Value) & """" & ", "
                                lp_Sql = lp_Sql & """" & cdz_Common.SqlRC0(vpo_RD.Fields("市町村名漢字").Value) & """" & ", "
                                lp_Sql = lp_Sql & """" & cdz_Common.SqlRC0(vpo_RD.Fields("市町村名カナ").Value) & """" & ", "
                                lp_Sql = lp_Sql & """" & cdz_Common.SqlRC0(vpo_RD.Fields("指定番号").Value) & """" & ", "
                                lp_Sql = lp_Sql & """" & cdz_Common.SqlRC0(vpo_RD.Fields("給与所得者異動コード").Value) & """" & ", "
                                lp_Sql = lp_Sql & """" & cdz_Common.SqlRC0(vpo_RD.Fields("給与件数").Value) & """" & ", "
                                lp_Sql = lp_Sql & """" & cdz_Common.SqlRC0(vpo_RD.Fields("給与金額").Value) & """" & ", "
                                lp_Sql = lp_Sql & """" & cdz_Common.SqlRC0(vpo_RD.Fields("退職者件数").Value) & """" & ", "
                                lp_Sql = lp_Sql & """" & cdz_Common.SqlRC0(vpo_RD.Fields("退職者金額").Value) & """" & ", "
                                lp_Sql = lp_Sql & """" & cdz_Common.SqlRC0(vpo_RD.Fields("合計件数").Value) & """" & ", "
                                lp_Sql = lp_Sql & """" & cdz_Common.SqlRC0(vpo_RD.Fields("合計金額").Value) & """" & ", "
                                lp_Sql = lp_Sql & """" & cdz_Common.SqlRC0(vpo_RD.Fields("人員").Value) & """" & ", "
                                lp_Sql = lp_Sql & """" & cdz_Common.SqlRC0(vpo_RD.Fields("支払金額").Value) & """" & ", "
                                lp_Sql = lp_Sql & """" & cdz_Common.SqlRC0(vpo_RD.Fields("市町村民税").Value) & """" & ", "
                                lp_Sql = lp_Sql & """" & cdz_Common.SqlRC0(vpo_RD.Fields("都道府県民税").Value) & """" & ", "
                                lp_Sql = lp_Sql & """" & cdz_Common.SqlRC0(vpo_RD.Fields("明細作成日").Value) & """" & ", "
                                lp_Sql = lp_Sql & """" & cdz_Common.SqlRC0(vpo_RD.Fields("通番").Value) & """" & ") "


                                lp_Sql = cdz_Common.SqlRC1(lp_Sql)
                                cdz_Common.vgo_MainDB.ExecuteNonQuery(lp_Sql, True)

                                vpo_RD.MoveNext()
                            Next i
                        End If
                    End If
                Next


                ' Second pass over the same selection deletes the originals, detail before header,
                ' for each ファイル識別番号; it runs only after every copy has been written.
                For n = .Count - 1 To 0 Step -1

                    With .Item(n)
                        nID = .Cells("ファイル識別番号").Value
                    End With

                    lp_Sql = ""
                    lp_Sql = "delete from BX個税ＤTBL "
                    lp_Sql = lp_Sql & "where ファイル識別番号 = " & nID
                    cdz_post.vgo_DB_BOX.ExecuteNonQuery(lp_Sql, True)

                    lp_Sql = "delete from BX個税ＨＴTBL "
                    lp_Sql = lp_Sql & "where ファイル識別番号 = " & nID
                    cdz_post.vgo_DB_BOX.ExecuteNonQuery(lp_Sql, True)
                Next n
            End With

            vpo_RD.Close()

            ' Both transactions commit only once every copy and every delete has succeeded.
            cdz_Common.vgo_MainDB.CommitTrans()
            cdz_post.vgo_DB_BOX.CommitTrans()

            ' Resets FM_SIM01's binding source so its bound controls reread the list.
            FM_SIM01.odat_Ichiran.ResetBindings(False)

            ' Both connections are disposed here; pfss_SISO_Display opens the post database again
            ' before each showing.
            cdz_post.vgo_DB_BOX.Dispose()
            cdz_Common.vgo_MainDB.Dispose()

            Call Me.Close()
            Call Me.Dispose()

            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        Catch ex As Exception

            TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            ' Any failure rolls back both transactions and re-enables the form, which stays open
            ' so the user can retry or cancel.
            MsgBox(ErrorToString()) : cdz_Common.vgo_MainDB.RollbackTrans()
            cdz_post.vgo_DB_BOX.RollbackTrans()
            Me.Enabled = True
            Exit Sub
        End Try

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    ''' <summary>
    ''' Prepares the post database and shows this form modally; each step that fails returns without
    ''' showing it.
    ''' </summary>
    Public Sub pfss_SISO_Display()

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        ' cgs_Post_ID is set to "1" before the post database is opened and again after the version
        ' check.
        cdz_post.cgs_Post_ID = "1"
        'ポストデータベース取得
        If Not cdz_post.pffs_OpenPostMDB(99, vgs_Box_LDBPath) Then TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了") : Exit Sub

        'バージョンチェック
        If Not cdz_post.pffs_Post_Version_Check(99) Then TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了") : Exit Sub

        cdz_post.cgs_Post_ID = "1"

        'コード取得
        vms_Err = 1

        ' vms_Err = 1 above turns on row selection in RowEnter until Load finds the list empty.
        ' The CS処理状態 query built here is what the Load query left-joins, so it must exist before
        ' ShowDialog raises Load.
        If Not pffs_CreateComQuery(vgs_ConstDBName, cdz_post.vgo_DB_BOX, "CS処理状態") Then TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了") : Exit Sub
        ' ShowDialog blocks until the form is closed, either by Cancel or by a finished import.
        Call Me.ShowDialog()

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    '================================================================================
    ' 機能      : 表示処理
    ' 返り値    : なし
    ' 機能説明  : フォームの表示処理を行う
    ' 備考      : なし
    '================================================================================
    Private Sub FM_SIS08_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        '表示された時
        If Me.Visible = True Then
            ' On becoming visible the form is disabled while DoEvents processes pending messages,
            ' then given back its earlier Enabled state, so input queued before it appeared is not
            ' acted on.
            Dim l_EnableFlg As Boolean
            l_EnableFlg = Me.Enabled
            Me.Enabled = False
            Application.DoEvents()
            Me.Enabled = l_EnableFlg
        End If

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
End Class
