' Shows a modal list of header records held in the box database (BX給賞ＨＴTBL, joined to CS処理状態 for a
' status text) and moves the rows the user selects into the main database. pnss_FM_KYS07_PopUp
' opens the box database through vgo_DB_BOX, runs the list query, binds the result to the grid and
' blocks in ShowDialog, while the grid events copy the current row into the detail labels. The OK
' button runs pnfs_DataUp. For each selected row it inserts a new 振込ＨＴTBL header through
' vgo_MainDB inside a transaction, copies the row's 給賞ＤTBL details under the new identity and
' deletes the box rows. Cancel, or an OK that succeeds, then closes vgo_DB_BOX and the form, so
' the box connection opened at pop-up must still be open when a button is pressed.
Imports Microsoft.VisualBasic.Compatibility
Imports FTRLibrary.PCBank.FBWCommon.DB
Imports PCBank.FBWCommon

''' <summary>
''' pnss_FM_KYS07_PopUp shows this form with ShowDialog and then closes and disposes it, so each
''' call reads a fresh list and the instance cannot be shown again afterwards.
''' </summary>
Friend Class FM_KYS07
	Inherits PCBank.FBWCommon.BaseForm

    '2008.04
    '給与編
    '授受用ポストフォーム


    Private ocmd_ToolButton As Button() = New Button(2) {}

    ''' <summary>
    ''' Holds the result of the list query built in pnss_FM_KYS07_PopUp; its DataSource is what
    ''' odat_HTTbl and the grid display. pnfs_DataUp declares a local of the same name, so the
    ''' per-file header reads there leave this field untouched.
    ''' </summary>
    Private rec_HTTbl As Recordset


    'メインフォームサブ起動
    Sub pnss_FM_KYS07_PopUp()
        TraceLog.DebugLog(vgs_UserID, "開始")

        Dim sqlSTR As String
        Dim rec_Work As New Recordset
        Dim ret_Bol As Boolean
        Dim ret_Int As Integer

        Dim col_Index As Integer
        col_Index = 0
        ' Copies each column's cell alignment onto its header, so a right-aligned amount column
        ' also gets a right-aligned header; with zero columns the loop does not run.
        Do While col_Index < odbg_Ichiran.ColumnCount
            ret_Int = odbg_Ichiran.Columns(col_Index).DefaultCellStyle.Alignment
            odbg_Ichiran.Columns(col_Index).HeaderCell.Style.Alignment = ret_Int

            col_Index = col_Index + 1
        Loop

        cgs_Post_ID = "1"

        Call pfss_Centering(Me)


        ' Month and day are padded to two characters with a leading space rather than a zero, so
        ' month 3, day 7 shows as " 3/ 7". The transfer time pads the hour the same way but the
        ' minutes with a zero, so 9:05 on that day shows as " 3/ 7  9:05". Rows come newest
        ' transfer first. The LEFT JOIN keeps headers whose 処理状態 has no matching CS処理状態 code and
        ' leaves 内容 Null for them.
        sqlSTR = "SELECT "
        sqlSTR = sqlSTR & "ファイル識別番号, "
        sqlSTR = sqlSTR & "CS処理状態.内容, "
        sqlSTR = sqlSTR & "ファイル内容, "
        sqlSTR = sqlSTR & "作成者, "
        sqlSTR = sqlSTR & "iif(month(取組日) < 10, space(1) & cstr(month(取組日)), cstr(month(取組日))) & '/' & "
        sqlSTR = sqlSTR & "iif(day(取組日) < 10, space(1) & cstr(day(取組日)), cstr(day(取組日))) as 取組日・表示用, "
        sqlSTR = sqlSTR & "データ送信件数 as 件数, "
        sqlSTR = sqlSTR & "合計金額 as 金額, "
        sqlSTR = sqlSTR & "iif(month(転送日時) < 10, space(1) & cstr(month(転送日時)), cstr(month(転送日時))) & '/' & "
        sqlSTR = sqlSTR & "iif(day(転送日時) < 10, space(1) & cstr(day(転送日時)), cstr(day(転送日時))) & space(1) & "
        sqlSTR = sqlSTR & "iif(hour(転送日時) < 10, space(1) & cstr(hour(転送日時)), cstr(hour(転送日時))) & ':' & "
        sqlSTR = sqlSTR & "format(minute(転送日時), '00') as 転送日時・表示用, "
        ' 転送日 puts the year in front of the same space-padded month and day, and 転送時刻 repeats the
        ' padded time part on its own for the separate time label.
        sqlSTR = sqlSTR & "cstr(year(転送日時)) & '/' & "
        sqlSTR = sqlSTR & "iif(month(転送日時) < 10, space(1) & cstr(month(転送日時)), cstr(month(転送日時))) & '/' & "
        sqlSTR = sqlSTR & "iif(day(転送日時) < 10, space(1) & cstr(day(転送日時)), cstr(day(転送日時))) as 転送日, "
        sqlSTR = sqlSTR & "iif(hour(転送日時) < 10, space(1) & cstr(hour(転送日時)), cstr(hour(転送日時))) & ':' & "
        sqlSTR = sqlSTR & "format(minute(転送日時), '00') as 転送時刻, "
        sqlSTR = sqlSTR & "転送メモ・宛先, "
        sqlSTR = sqlSTR & "転送メモ・転送者, "
        sqlSTR = sqlSTR & "転送メモ・コメント "
        sqlSTR = sqlSTR & "FROM BX給賞ＨＴTBL "
        sqlSTR = sqlSTR & "Left Join CS処理状態 ON BX給賞ＨＴTBL.処理状態 = CS処理状態.コード "
        sqlSTR = sqlSTR & "ORDER BY 転送日時 DESC"


        ' The box database must be opened and pass pffs_Post_Version_Check before any query runs
        ' on vgo_DB_BOX. A False from either call ends the pop-up without showing the form.
        ret_Bol = pffs_OpenPostMDB(11, vgs_Box_LDBPath)
        If ret_Bol = False Then
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If

        ret_Bol = pffs_Post_Version_Check(11)
        If ret_Bol = False Then
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If


        ' The list query joins CS処理状態, so this call on vgo_DB_BOX has to succeed first. On False
        ' the sub returns without the closing trace entry and without showing the form.
        If pffs_CreateComQuery(vgs_ConstDBName, vgo_DB_BOX, "CS処理状態") = False Then
            Exit Sub
        End If

        rec_HTTbl = vgo_DB_BOX.Execute(sqlSTR)

        ' Binding through odat_HTTbl makes its Count the row count that the empty-list check below
        ' and odbg_Ichiran_RowEnter rely on.
        Me.odat_HTTbl.DataSource = rec_HTTbl.DataSource

        ' Only slots 0 and 1 of the three-element array are filled; they are the OK and Cancel
        ' buttons.
        ocmd_ToolButton(0) = ocmd_ToolButton_0
        ocmd_ToolButton(1) = ocmd_ToolButton_1

        ' With an empty list the grid and its panel are disabled and OK is hidden, leaving Cancel
        ' as the only exit, so pnfs_DataUp is never reached without rows.
        If odat_HTTbl.Count = 0 Then
            odbg_Ichiran.Enabled = False
            opic_Ichiran.Enabled = False
            ocmd_ToolButton(0).Visible = False
        Else
            ocmd_ToolButton(0).Visible = True
        End If

        cgs_Post_ID = "1"
        ' ShowDialog blocks until a button handler closes the form. The form is then closed and
        ' disposed here, so the caller regains control only after any transfer has finished.
        Me.ShowDialog()
        Me.Close()
        Me.Dispose()

        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub


    'ＯＫボタン
    Private Sub ocmd_ToolButton_0_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles ocmd_ToolButton_0.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        ' The button and the form stay disabled while the transfer runs. DoEvents handles clicks
        ' queued in the meantime while both are still disabled, so those clicks cannot start a
        ' second transfer.
        ocmd_ToolButton_0.Enabled = False
        Me.Enabled = False

        ocmd_ToolButton_Click(0)

        System.Windows.Forms.Application.DoEvents()
        Me.Enabled = True
        ocmd_ToolButton_0.Enabled = True

        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub


    'キャンセルボタン
    Private Sub ocmd_ToolButton_1_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles ocmd_ToolButton_1.Click
        TraceLog.InfoLog(vgs_UserID, "開始")

        ' Index 1 skips the transfer branch and goes straight to closing the box connection and
        ' the form.
        ocmd_ToolButton_Click(1)

        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub


    'ツールボタン クリック
    Private Sub ocmd_ToolButton_Click(ByRef Index As Integer)
        TraceLog.DebugLog(vgs_UserID, "開始")

        Try
            ' With no selected row, message 7287 is shown and the sub returns with the form and
            ' box connection still open. If pnfs_DataUp returns False, the form is re-enabled and
            ' stays open so the user can retry. Only on success does control fall through to the
            ' close below.
            If Index = 0 Then
                If Me.odbg_Ichiran.SelectedRows.Count = 0 Then
                    Call pfss_ErrMsg(7287)
                    Me.odbg_Ichiran.Focus()
                    TraceLog.DebugLog(vgs_UserID, "終了")
                    Exit Sub
                Else
                    Me.Enabled = False
                    Me.Cursor = Cursors.WaitCursor
                    If pnfs_DataUp() = False Then
                        Me.Cursor = Cursors.Default
                        Me.Enabled = True
                        TraceLog.DebugLog(vgs_UserID, "終了")
                        Exit Sub
                    Else
                        ' Requery refreshes the list held by FM_KYM01 so that it reflects the
                        ' headers just added to the main database.
                        FM_KYM01.rec_ichiran.Requery()
                    End If
                    Me.Cursor = Cursors.Default
                End If
            End If

            ' Reached on Cancel and on a successful OK; this is where the connection opened in
            ' pnss_FM_KYS07_PopUp is released.
            vgo_DB_BOX.Close()
            Me.Close()
        Catch ex As Exception
            TraceLog.ErrorLog(vgs_UserID, ex)
            MsgBox(ErrorToString)
            Me.Cursor = Cursors.Default
            Me.Enabled = True
            Exit Try
        End Try

        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub


    'グリッドクリック
    Private Sub odbg_Ichiran_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles odbg_Ichiran.CellMouseDown
        TraceLog.InfoLog(vgs_UserID, "開始")

        ' A right click selects the row under the pointer. RowIndex is -1 on the header row, which
        ' is skipped. Left clicks keep the grid's own selection behaviour.
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
            Case Windows.Forms.MouseButtons.Right
                If Not e.RowIndex < 0 Then
                    odbg_Ichiran.Rows(e.RowIndex).Selected = True
                End If
        End Select

        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub


    '一覧グリッドカレント
    Private Sub odbg_Ichiran_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles odbg_Ichiran.CurrentCellChanged
        ' Without a current row, as can happen while the grid is being bound or emptied, the
        ' labels keep their previous text.
        If odbg_Ichiran.CurrentRow Is Nothing Then
            TraceLog.InfoLog(vgs_UserID, "終了")
            Exit Sub
        End If

        ' Each label is filled from the same-named cell of the current row, and DBNull is shown as
        ' an empty string.
        If Not IsDBNull(odbg_Ichiran.CurrentRow.Cells("内容").Value()) Then
            olbl_Status.Text = odbg_Ichiran.CurrentRow.Cells("内容").Value()
        Else
            olbl_Status.Text = ""
        End If

        If Not IsDBNull(odbg_Ichiran.CurrentRow.Cells("取組日表示用").Value()) Then
            olbl_TheDay.Text = odbg_Ichiran.CurrentRow.Cells("取組日表示用").Value()
        Else
            olbl_TheDay.Text = ""
        End If

        If Not IsDBNull(odbg_Ichiran.CurrentRow.Cells("件数").Value()) Then
            ' Counts and amounts get thousands separators, so 1234567 becomes 1,234,567 and 0
            ' stays 0.
            olbl_Count.Text = VB6.Format(odbg_Ichiran.CurrentRow.Cells("件数").Value(), "#,##0")
        Else
            olbl_Count.Text = ""
        End If

        If Not IsDBNull(odbg_Ichiran.CurrentRow.Cells("転送日").Value()) Then
            olbl_HokanDate.Text = odbg_Ichiran.CurrentRow.Cells("転送日").Value()
        Else
            olbl_HokanDate.Text = ""
        End If

        If Not IsDBNull(odbg_Ichiran.CurrentRow.Cells("転送時刻").Value()) Then
            Label1.Text = odbg_Ichiran.CurrentRow.Cells("転送時刻").Value()
        Else
            Label1.Text = ""
        End If

        If Not IsDBNull(odbg_Ichiran.CurrentRow.Cells("作成者").Value()) Then
            olbl_SakuseiSya.Text = odbg_Ichiran.CurrentRow.Cells("作成者").Value()
        Else
            olbl_SakuseiSya.Text = ""
        End If

        If Not IsDBNull(odbg_Ichiran.CurrentRow.Cells("ファイル内容").Value()) Then
            olbl_Memo.Text = odbg_Ichiran.CurrentRow.Cells("ファイル内容").Value()
        Else
            olbl_Memo.Text = ""
        End If

        If Not IsDBNull(odbg_Ichiran.CurrentRow.Cells("金額").Value()) Then
            olbl_Kingaku_0.Text = VB6.Format(odbg_Ichiran.CurrentRow.Cells("金額").Value(), "#,##0")
        Else
            olbl_Kingaku_0.Text = ""
        End If

        If Not IsDBNull(odbg_Ichiran.CurrentRow.Cells("転送メモ宛先").Value()) Then
            olbl_Atesaki.Text = odbg_Ichiran.CurrentRow.Cells("転送メモ宛先").Value()
        Else
            olbl_Atesaki.Text = ""
        End If

        If Not IsDBNull(odbg_Ichiran.CurrentRow.Cells("転送メモ転送者").Value()) Then
            olbl_TensoSya.Text = odbg_Ichiran.CurrentRow.Cells("転送メモ転送者").Value()
        Else
            olbl_TensoSya.Text = ""
        End If

        If Not IsDBNull(odbg_Ichiran.CurrentRow.Cells("転送メモコメント").Value()) Then
            olbl_Comment.Text = odbg_Ichiran.CurrentRow.Cells("転送メモコメント").Value()
        Else
            olbl_Comment.Text = ""
        End If
    End Sub


    '一覧グリッド行選択時
    Private Sub odbg_Ichiran_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles odbg_Ichiran.RowEnter
        TraceLog.InfoLog(vgs_UserID, "開始")

        ' Selecting the entered row keeps the current row and the selection in step, and
        ' pnfs_DataUp reads the selection through SelectedRows. The Count check skips this when
        ' the list is empty.
        If Me.odat_HTTbl.Count = 0 Then
            TraceLog.InfoLog(vgs_UserID, "終了")
            Exit Sub
        End If


        odbg_Ichiran.Rows(e.RowIndex).Selected = True
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub


    '一覧パネルゲットフォーカス
    Private Sub opic_Ichiran_GotFocus()
        TraceLog.DebugLog(vgs_UserID, "開始")
        Me.odbg_Ichiran.Focus()
        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub


    'データの更新登録
    Private Function pnfs_DataUp() As Boolean
        ' Returns True only after every selected row has been moved and the main-database
        ' transaction committed. Any error after the probe query goes to err_Main, which rolls
        ' back and returns False.
        TraceLog.DebugLog(vgs_UserID, "開始")

        Dim ret_Bol As Boolean
        Dim ret_Int As Integer

        Dim FileNo As Integer
        Dim Seq As Integer
        Dim sqlSTR As String
        Dim rec_HTTbl As New Recordset
        Dim rec_DTbl As New Recordset

        Dim rec_KHT_TBL As New Recordset
        Dim rec_KD_Tbl As New Recordset

        ret_Bol = False

        Dim Row As System.Int32
        Dim R_Row As DataGridViewRow
        Dim sel_Rows As DataGridViewSelectedRowCollection
        Dim row_Index As Integer
        Dim cmmd As System.Data.Common.DbCommand
        ' rtn stays True unless the probe query below raises an error, and it decides how the
        ' details are copied for every row.
        Dim rtn As Boolean = True

        ' err_Shori covers only the probe, a zero-row SELECT on 給賞ＤTBL through vgo_DB_BOX. If the
        ' probe raises, rtn becomes False and Resume Next carries on, which selects the row-by-row
        ' copy through vgo_MainDB instead of the single INSERT ... SELECT through vgo_DB_BOX.
        On Error GoTo err_Shori
        sqlSTR = ""
        sqlSTR = "SELECT * FROM 給賞ＤTBL WHERE 0 = 1"

        rec_DTbl = vgo_DB_BOX.Execute(sqlSTR)

        ' From this point on, any runtime error jumps to err_Main.
        On Error GoTo err_Main
        Dim connStr As String = _
            "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vgs_MainDBName & _
            ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"

        '追加分
        vgo_MainDB = New Database(connStr)
        ' The transaction spans the statements sent through vgo_MainDB: the header inserts and, in
        ' the row-by-row branch, the detail inserts. Statements sent through vgo_DB_BOX run
        ' outside it, so a rollback does not restore box rows that were already deleted.
        vgo_MainDB.BeginTrans()

        sel_Rows = Me.odbg_Ichiran.SelectedRows
        ' Selected rows are handled from the last index down to 0, and each row is deselected at
        ' the end of its pass. With three selected rows, indexes 2, 1 and 0 are processed in that
        ' order.
        For row_Index = sel_Rows.Count - 1 To 0 Step -1
            R_Row = sel_Rows(row_Index)
            FileNo = R_Row.Cells("ファイル識別番号").Value()

            ' FileNo is concatenated into the SQL as a bare number, so the cell must hold a
            ' numeric file identifier.
            sqlSTR = "select * from BX給賞ＨＴTBL where ファイル識別番号 = " & FileNo
            rec_HTTbl = vgo_DB_BOX.Execute(sqlSTR)

            sqlSTR = ""
            ' The new header copies the box header's fields, except that 作成日 becomes the current
            ' time as a #...# date literal and 転送状態 is set to "0". Each value passes through
            ' SqlRC0 and is wrapped in double quotes, and the whole statement passes through
            ' SqlRC1 before it is executed.
            sqlSTR = sqlSTR & "INSERT INTO 振込ＨＴTBL("
            sqlSTR = sqlSTR & "種別名, "
            sqlSTR = sqlSTR & "ファイル内容, "
            sqlSTR = sqlSTR & "作成者, "
            sqlSTR = sqlSTR & "作成日, "
            sqlSTR = sqlSTR & "銀行センター確認コード, "
            sqlSTR = sqlSTR & "処理状態, "
            sqlSTR = sqlSTR & "データ区分１, "
            sqlSTR = sqlSTR & "種別コード, "
            sqlSTR = sqlSTR & "ＣＤ区分, "
            sqlSTR = sqlSTR & "依頼人コード, "
            sqlSTR = sqlSTR & "依頼人名漢字, "
            sqlSTR = sqlSTR & "依頼人名カナ, "
            sqlSTR = sqlSTR & "取組日, "
            sqlSTR = sqlSTR & "仕向銀行コード, "
            sqlSTR = sqlSTR & "仕向銀行名漢字, "
            sqlSTR = sqlSTR & "仕向銀行名カナ, "
            sqlSTR = sqlSTR & "仕向支店コード, "
            sqlSTR = sqlSTR & "仕向支店名漢字, "
            sqlSTR = sqlSTR & "仕向支店名カナ, "
            sqlSTR = sqlSTR & "預金種目, "
            sqlSTR = sqlSTR & "口座番号, "
            sqlSTR = sqlSTR & "データ区分８, "
            sqlSTR = sqlSTR & "データ送信件数, "
            sqlSTR = sqlSTR & "データ合計件数, "
            sqlSTR = sqlSTR & "支払合計金額, "
            sqlSTR = sqlSTR & "合計金額, "
            sqlSTR = sqlSTR & "振込手数料合計, "
            sqlSTR = sqlSTR & "先方負担手数料計, "
            sqlSTR = sqlSTR & "当方負担手数料計, "
            sqlSTR = sqlSTR & "識別表示, "
            sqlSTR = sqlSTR & "依頼人明細識別, "
            sqlSTR = sqlSTR & "ソート順, "
            sqlSTR = sqlSTR & "伝票開区分, "
            sqlSTR = sqlSTR & "当方センター確認コード, "
            sqlSTR = sqlSTR & "転送状態 "
            sqlSTR = sqlSTR & ") VALUES ("
            sqlSTR = sqlSTR & """" & SqlRC0(rec_HTTbl.Fields("種別名").Value) & """, "
            sqlSTR = sqlSTR & """" & SqlRC0(rec_HTTbl.Fields("ファイル内容").Value) & """, "
            sqlSTR = sqlSTR & """" & SqlRC0(rec_HTTbl.Fields("作成者").Value) & """, "
            sqlSTR = sqlSTR & "#" & Now & "#, "
            sqlSTR = sqlSTR & """" & SqlRC0(rec_HTTbl.Fields("銀行センター確認コード").Value) & """, "
            sqlSTR = sqlSTR & """" & SqlRC0(rec_HTTbl.Fields("処理状態").Value) & """, "
            sqlSTR = sqlSTR & """" & SqlRC0(rec_HTTbl.Fields("データ区分１").Value) & """, "
            sqlSTR = sqlSTR & """" & SqlRC0(rec_HTTbl.Fields("種別コード").Value) & """, "
            sqlSTR = sqlSTR & """" & SqlRC0(rec_HTTbl.Fields("ＣＤ区分").Value) & """, "
            sqlSTR = sqlSTR & """" & SqlRC0(rec_HTTbl.Fields("依頼人コード").Value) & """, "
            sqlSTR = sqlSTR & """" & SqlRC0(rec_HTTbl.Fields("依頼人名漢字").Value) & """, "
            sqlSTR = sqlSTR & """" & SqlRC0(rec_HTTbl.Fields("依頼人名カナ").Value) & """, "
            sqlSTR = sqlSTR & """" & SqlRC0(rec_HTTbl.Fields("取組日").Value) & """, "
            sqlSTR = sqlSTR & """" & SqlRC0(rec_HTTbl.Fields("仕向銀行コード").Value) & """, "
            sqlSTR = sqlSTR & """" & SqlRC0(rec_HTTbl.Fields("仕向銀行名漢字").Value) & """, "
            sqlSTR = sqlSTR & """" & SqlRC0(rec_HTTbl.Fields("仕向銀行名カナ").Value) & """, "
            sqlSTR = sqlSTR & """" & SqlRC0(rec_HTTbl.Fields("仕向支店コード").Value) & """, "
            sqlSTR = sqlSTR & """" & SqlRC0(rec_HTTbl.Fields("仕向支店名漢字").Value) & """, "
            sqlSTR = sqlSTR & """" & SqlRC0(rec_HTTbl.Fields("仕向支店名カナ").Value) & """, "
            sqlSTR = sqlSTR & """" & SqlRC0(rec_HTTbl.Fields("預金種目").Value) & """, "
            sqlSTR = sqlSTR & """" & SqlRC0(rec_HTTbl.Fields("口座番号").Value) & """, "
            sqlSTR = sqlSTR & """" & SqlRC0(rec_HTTbl.Fields("データ区分８").Value) & """, "
            sqlSTR = sqlSTR & """" & SqlRC0(rec_HTTbl.Fields("データ送信件数").Value) & """, "
            sqlSTR = sqlSTR & """" & SqlRC0(rec_HTTbl.Fields("データ合計件数").Value) & """, "
            sqlSTR = sqlSTR & """" & SqlRC0(rec_HTTbl.Fields("支払合計金額").Value) & """, "
            sqlSTR = sqlSTR & """" & SqlRC0(rec_HTTbl.Fields("合計金額").Value) & """, "
            sqlSTR = sqlSTR & """" & SqlRC0(rec_HTTbl.Fields("振込手数料合計").Value) & """, "
            sqlSTR = sqlSTR & """" & SqlRC0(rec_HTTbl.Fields("先方負担手数料計").Value) & """, "
            sqlSTR = sqlSTR & """" & SqlRC0(rec_HTTbl.Fields("当方負担手数料計").Value) & """, "
            sqlSTR = sqlSTR & """" & SqlRC0(rec_HTTbl.Fields("識別表示").Value) & """, "
            sqlSTR = sqlSTR & """" & SqlRC0(rec_HTTbl.Fields("依頼人明細識別").Value) & """, "
            sqlSTR = sqlSTR & """" & SqlRC0(rec_HTTbl.Fields("ソート順").Value) & """, "
            sqlSTR = sqlSTR & """" & SqlRC0(rec_HTTbl.Fields("伝票開区分").Value) & """, "
            sqlSTR = sqlSTR & """" & SqlRC0(rec_HTTbl.Fields("当方センター確認コード").Value) & """, "
            sqlSTR = sqlSTR & """0"") "
            sqlSTR = SqlRC1(sqlSTR)

            vgo_MainDB.ExecuteNonQuery(sqlSTR, True)

            ' @@IDENTITY is read on vgo_MainDB's own command straight after the insert, so Row is
            ' the autonumber just assigned to the new 振込ＨＴTBL header. That number becomes the
            ' ファイル識別番号 of the copied details.
            cmmd = vgo_MainDB.Command
            cmmd.CommandText = "SELECT @@IDENTITY As ID"
            Dim reader As System.Data.Common.DbDataReader = cmmd.ExecuteReader
            reader.Read()
            Row = reader.Item("ID")
            reader.Close()

            ' When the probe succeeded, all details of FileNo are copied in one INSERT ... SELECT
            ' executed on vgo_DB_BOX. The literal Row replaces the old file number, and the rows
            ' are taken in ID order.
            If rtn = True Then
                sqlSTR = ""
                sqlSTR = "INSERT INTO 給賞ＤTBL"
                sqlSTR = sqlSTR & "(ファイル識別番号"
                sqlSTR = sqlSTR & ",データ区分２"
                sqlSTR = sqlSTR & ",被仕向銀行コード"
                sqlSTR = sqlSTR & ",被仕向銀行名漢字"
                sqlSTR = sqlSTR & ",被仕向銀行名カナ"
                sqlSTR = sqlSTR & ",被仕向支店コード"
                sqlSTR = sqlSTR & ",被仕向支店名漢字"
                sqlSTR = sqlSTR & ",被仕向支店名カナ"
                sqlSTR = sqlSTR & ",手形交換所番号"
                sqlSTR = sqlSTR & ",預金種目"
                sqlSTR = sqlSTR & ",口座番号"
                sqlSTR = sqlSTR & ",預金者名漢字"
                sqlSTR = sqlSTR & ",預金者名カナ"
                sqlSTR = sqlSTR & ",預金者名ソートカナ"
                sqlSTR = sqlSTR & ",振込金額"
                sqlSTR = sqlSTR & ",新規コード"
                sqlSTR = sqlSTR & ",社員コード"
                sqlSTR = sqlSTR & ",所属コード"
                sqlSTR = sqlSTR & ",振込手数料"
                sqlSTR = sqlSTR & ",明細作成日"
                sqlSTR = sqlSTR & ",通番"
                sqlSTR = sqlSTR & ") SELECT"
                sqlSTR = sqlSTR & " " & Row
                sqlSTR = sqlSTR & ",データ区分２"
                sqlSTR = sqlSTR & ",被仕向銀行コード"
                sqlSTR = sqlSTR & ",被仕向銀行名漢字"
                sqlSTR = sqlSTR & ",被仕向銀行名カナ"
                sqlSTR = sqlSTR & ",被仕向支店コード"
                sqlSTR = sqlSTR & ",被仕向支店名漢字"
                sqlSTR = sqlSTR & ",被仕向支店名カナ"
                sqlSTR = sqlSTR & ",手形交換所番号"
                sqlSTR = sqlSTR & ",預金種目"
                sqlSTR = sqlSTR & ",口座番号"
                sqlSTR = sqlSTR & ",預金者名漢字"
                sqlSTR = sqlSTR & ",預金者名カナ"
                sqlSTR = sqlSTR & ",預金者名ソートカナ"
                sqlSTR = sqlSTR & ",振込金額"
                sqlSTR = sqlSTR & ",新規コード"
                sqlSTR = sqlSTR & ",社員コード"
                sqlSTR = sqlSTR & ",所属コード"
                sqlSTR = sqlSTR & ",振込手数料"
                sqlSTR = sqlSTR & ",明細作成日"
                sqlSTR = sqlSTR & ",通番"
                sqlSTR = sqlSTR & " FROM BX給賞ＤTBL"
                sqlSTR = sqlSTR & " WHERE ファイル識別番号 = " & FileNo
                sqlSTR = sqlSTR & " ORDER BY ID"

                vgo_DB_BOX.ExecuteNonQuery(sqlSTR, True)
            Else

                ' Fallback branch: the details are read from the box and inserted one statement at
                ' a time through vgo_MainDB, which puts them inside the transaction.
                sqlSTR = ""
                sqlSTR = "SELECT * FROM BX給賞ＤTBL"
                sqlSTR = sqlSTR & " WHERE ファイル識別番号 = " & FileNo
                sqlSTR = sqlSTR & " ORDER BY ID"
                rec_KD_Tbl = vgo_DB_BOX.Execute(sqlSTR)


                ' EOF straight after opening means there are no detail rows, and the header stays
                ' without details. MoveLast then MoveFirst run before RecordCount is read, and
                ' RecordCount sets how many inserts the loop makes. Each pass ends with MoveNext.
                If rec_KD_Tbl.EOF = False Then
                    rec_KD_Tbl.MoveLast()
                    rec_KD_Tbl.MoveFirst()
                    For Seq = 1 To rec_KD_Tbl.RecordCount
                        '追加分
                        sqlSTR = ""
                        sqlSTR = sqlSTR & "INSERT INTO 給賞ＤTBL("
                        sqlSTR = sqlSTR & "ファイル識別番号, "
                        sqlSTR = sqlSTR & "データ区分２, "
                        sqlSTR = sqlSTR & "被仕向銀行コード, "
                        sqlSTR = sqlSTR & "被仕向銀行名漢字, "
                        sqlSTR = sqlSTR & "被仕向銀行名カナ, "
                        sqlSTR = sqlSTR & "被仕向支店コード, "
                        sqlSTR = sqlSTR & "被仕向支店名漢字, "
                        sqlSTR = sqlSTR & "被仕向支店名カナ, "
                        sqlSTR = sqlSTR & "手形交換所番号, "
                        sqlSTR = sqlSTR & "預金種目, "
                        sqlSTR = sqlSTR & "口座番号, "
                        sqlSTR = sqlSTR & "預金者名漢字, "
                        sqlSTR = sqlSTR & "預金者名カナ, "
                        sqlSTR = sqlSTR & "預金者名ソートカナ, "
                        sqlSTR = sqlSTR & "振込金額, "
                        sqlSTR = sqlSTR & "新規コード, "
                        sqlSTR = sqlSTR & "社員コード, "
                        sqlSTR = sqlSTR & "所属コード, "
                        sqlSTR = sqlSTR & "振込手数料, "
                        sqlSTR = sqlSTR & "明細作成日, "
                        sqlSTR = sqlSTR & "通番 "
                        sqlSTR = sqlSTR & ") VALUES ("
                        ' Row is quoted like the other values, so the new file number is sent as a
                        ' string literal.
                        sqlSTR = sqlSTR & """" & SqlRC0(Row) & """, "
                        sqlSTR = sqlSTR & """" & SqlRC0(rec_KD_Tbl.Fields("データ区分２").Value) & """, "
                        sqlSTR = sqlSTR & """" & SqlRC0(rec_KD_Tbl.Fields("被仕向銀行コード").Value) & """, "
                        sqlSTR = sqlSTR & """" & SqlRC0(rec_KD_Tbl.Fields("被仕向銀行名漢字").Value) & """, "
                        sqlSTR = sqlSTR & """" & SqlRC0(rec_KD_Tbl.Fields("被仕向銀行名カナ").Value) & """, "
                        sqlSTR = sqlSTR & """" & SqlRC0(rec_KD_Tbl.Fields("被仕向支店コード").Value) & """, "
                        sqlSTR = sqlSTR & """" & SqlRC0(rec_KD_Tbl.Fields("被仕向支店名漢字").Value) & """, "
                        sqlSTR = sqlSTR & """" & SqlRC0(rec_KD_Tbl.Fields("被仕向支店名カナ").Value) & """, "
                        sqlSTR = sqlSTR & """" & SqlRC0(rec_KD_Tbl.Fields("手形交換所番号").Value) & """, "
                        sqlSTR = sqlSTR & """" & SqlRC0(rec_KD_Tbl.Fields("預金種目").Value) & """, "
                        sqlSTR = sqlSTR & """" & SqlRC0(rec_KD_Tbl.Fields("口座番号").Value) & """, "
                        sqlSTR = sqlSTR & """" & SqlRC0(rec_KD_Tbl.Fields("預金者名漢字").Value) & """, "
                        sqlSTR = sqlSTR & """" & SqlRC0(rec_KD_Tbl.Fields("預金者名カナ").Value) & """, "
                        sqlSTR = sqlSTR & """" & SqlRC0(rec_KD_Tbl.Fields("預金者名ソートカナ").Value) & """, "
                        sqlSTR = sqlSTR & """" & SqlRC0(rec_KD_Tbl.Fields("振込金額").Value) & """, "
                        sqlSTR = sqlSTR & """" & SqlRC0(rec_KD_Tbl.Fields("新規コード").Value) & """, "
                        sqlSTR = sqlSTR & """" & SqlRC0(rec_KD_Tbl.Fields("社員コード").Value) & """, "
                        sqlSTR = sqlSTR & """" & SqlRC0(rec_KD_Tbl.Fields("所属コード").Value) & """, "
                        sqlSTR = sqlSTR & """" & SqlRC0(rec_KD_Tbl.Fields("振込手数料").Value) & """, "
                        sqlSTR = sqlSTR & """" & SqlRC0(rec_KD_Tbl.Fields("明細作成日").Value) & """, "
                        sqlSTR = sqlSTR & """" & SqlRC0(rec_KD_Tbl.Fields("通番").Value) & """) "
                        sqlSTR = SqlRC1(sqlSTR)
                        vgo_MainDB.ExecuteNonQuery(sqlSTR, True)

                        rec_KD_Tbl.MoveNext()
                    Next
                End If
            End If

            '削除
            'ＨＴ
            sqlSTR = "DELETE * FROM BX給賞ＨＴTBL "
            ' After the copy, the header and detail rows for FileNo are removed from the box, so
            ' the file is no longer listed there.
            sqlSTR = sqlSTR & "where ファイル識別番号 = " & FileNo
            vgo_DB_BOX.ExecuteNonQuery(sqlSTR, True)

            'データ
            sqlSTR = "DELETE * FROM BX給賞ＤTBL "
            sqlSTR = sqlSTR & "where ファイル識別番号 = " & FileNo
            vgo_DB_BOX.ExecuteNonQuery(sqlSTR, True)


            rec_HTTbl.Close()
            rec_DTbl.Close()
            rec_KD_Tbl.Close()
            rec_KHT_TBL.Close()

            R_Row.Selected = False
        Next

        ' Row holds the identity from the last pass, which is the header created for sel_Rows(0).
        ' When indexes 2, 1 and 0 are processed, the value from the third insert is the one kept.
        KY_Common.vgs_FileNO = Row

        'トランザクション終了
        vgo_MainDB.CommitTrans()
        ' The commit happens once, after all selected rows. An error on any row therefore discards
        ' every main-database insert of this call.
        vgo_MainDB.Close()

        On Error GoTo 0

        cmmd = Nothing

        ' ret_Bol becomes True only on this path; err_Main returns it while it is still False.
        ret_Bol = True
        TraceLog.DebugLog(vgs_UserID, "終了")
        Return ret_Bol

' Probe failure only: the failure is recorded in rtn and execution continues at the statement
' after the probe.
err_Shori:
        rtn = False
        Resume Next
' Any later error is logged and shown, then vgo_MainDB is rolled back and closed and the function
' returns False, so the caller keeps the dialog open.
err_Main:
        TraceLog.ErrorLog(vgs_UserID, Err.Description)

        MsgBox(ErrorToString)
        'ロールバック処理
        vgo_MainDB.RollbackTrans()
        vgo_MainDB.Close()
        TraceLog.DebugLog(vgs_UserID, "終了")
        Return ret_Bol
    End Function


    'FORMロード
    Private Sub FM_KYS07_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        TraceLog.InfoLog(vgs_UserID, "開始")

        ' Each time the form becomes visible it is disabled, pending messages are processed and
        ' its earlier Enabled state is restored, so input queued before it appeared reaches a
        ' disabled window.
        If Me.Visible = True Then
            Dim bak_Enabled As Boolean
            bak_Enabled = Me.Enabled
            Me.Enabled = False
            System.Windows.Forms.Application.DoEvents()
            Me.Enabled = bak_Enabled
        End If

        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

End Class
