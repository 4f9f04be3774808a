' Shows the detail rows of 個税ＤTBL for one file number (vgs_FileNO) in a grid, with that file's
' 個税ＨＴTBL header record, and lets the user add, edit, copy, delete, zero amounts, search and
' re-sort them. Toolbar buttons and menu items all pass an index to ocsc_ToolButton_Click, which
' calls the matching pnss_SIM2_* routine. Each change runs in its own vgo_DB transaction and
' reports failure by setting vgs_err_syori to False. On success, pnfs_Head_Update recounts the
' header totals from the detail rows, then the grid recordset vmo_RS_Orign is requeried and sorted
' again by the stored ソート順. GridRequery rebuilds everything whenever the form becomes visible
' again after FM_SIM03 or another screen hides it.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

''' <summary>
''' Reads and writes module-level state that is not declared here, such as vgo_DB, vgs_FileNO,
''' vgs_Id, vgs_Id_Ato, vgs_sort_flg and vgs_err_syori, so routines talk to one another mostly
''' through those values rather than parameters.
''' </summary>
Friend Class FM_SIM02
    Inherits PCBank.FBWCommon.BaseForm

#Region "定数宣言"
    ''' <summary>
    ''' Shared buffer for every SQL string built in this form; each builder overwrites it from
    ''' scratch, and pnss_RecordDel declares a local of the same name that hides it.
    ''' </summary>
    Dim vms_SQL As String
    ''' <summary>
    ''' Loop counter that GridRequery uses when it makes toolbar buttons 2 to 8 visible.
    ''' </summary>
    Dim vms_i As Integer
    'クエリー、レコードセット
    Dim vmo_RS_Head As New FTRLibrary.PCBank.FBWCommon.DB.Recordset
    Dim vmo_Qd_Head As New FTRLibrary.PCBank.FBWCommon.DB.Command
    Dim vmo_RS_Data As New FTRLibrary.PCBank.FBWCommon.DB.Recordset
    Dim vmo_Qd_Data As New FTRLibrary.PCBank.FBWCommon.DB.Command
    ''' <summary>
    ''' Grid source bound through odat_Meisai1. Most actions check its EOF as the "no rows" guard,
    ''' and its RecordPostion is used as the grid row index after a Find.
    ''' </summary>
    Public vmo_RS_Orign As New FTRLibrary.PCBank.FBWCommon.DB.Recordset
    Dim vmo_Qd_Orign As New FTRLibrary.PCBank.FBWCommon.DB.Command
    Dim vmo_save_index As Integer
    'コントロール配列の宣言
    Private ocmd_GamenStatus(6) As System.Windows.Forms.Button
    ''' <summary>
    ''' Thirteen slots (0 to 12); Load fills 0 to 9 and 11 and sets 10 to Nothing. The slot numbers
    ''' are the same as the case numbers in ocsc_ToolButton_Click.
    ''' </summary>
    Private ocsc_toolButton(12) As System.Windows.Forms.Button
    ''' <summary>
    ''' While False, a user-initiated close is turned into the pfss_UnloadMSG prompt and cancelled
    ''' in FormClosing.
    ''' </summary>
    Dim vms_UnloadFlg As Boolean = False
    ''' <summary>
    ''' False while Load runs, so visibility changes during setup do not reload the grid. True
    ''' afterwards, so each later show calls GridRequery.
    ''' </summary>
    Dim visibleEvent As Boolean
    Dim vmo_kousin As Integer
    ''' <summary>
    ''' ShowOpeningScreen_flg False allows start_form to be shown as a wait screen during long work.
    ''' ShowOpeningScreen_openflg records that it is currently up, so each path shows it once and
    ''' hides it once.
    ''' </summary>
    Dim ShowOpeningScreen_flg As Boolean = False
    Dim ShowOpeningScreen_openflg As Boolean = False
    ''' <summary>
    ''' Shared sort dialog. Its SortIndex is kept equal to the header's ソート順 so it opens on the
    ''' current order, and a ButtonResult of 1 is treated as accepted.
    ''' </summary>
    Public Shared sortForm As New PCBank.FBWCommon.FMZ_0005(3)
    ''' <summary>
    ''' Shared wait screen; it is shown through ShowOpeningScreen and hidden with Hide by the
    ''' routines that guard it with ShowOpeningScreen_openflg.
    ''' </summary>
    Public Shared start_form As New PCBank.FBWCommon.FMZ_0001
#End Region
    'ソート処理
    Private Sub pnss_Sort()
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        ' The three orders match the ORDER BY clauses built in GridRequery, so an in-memory sort
        ' and a fresh load list rows the same way. ID is the last key in each, which keeps equal
        ' keys in a stable order. Any other flag value leaves the previous Sort unchanged.
        Select Case vgs_sort_flg
            Case 0
                vmo_RS_Orign.Sort = "[ID]"
            Case 1
                vmo_RS_Orign.Sort = "[市町村コード],[指定番号],[ID]"
            Case 2
                vmo_RS_Orign.Sort = "[給与所得者異動コード],[市町村コード],[ID]"
        End Select
        ' The DataSource is assigned again after changing Sort so the grid picks up the reordered
        ' view before Refresh repaints it.
        odat_Meisai1.DataSource = vmo_RS_Orign.DataSource
        odbg_Meisai.Refresh()
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    'コピー
    Private Sub ossc_Copy_Click()
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Dim Rs1 As New FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim Rs2 As New FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim Qd1 As New FTRLibrary.PCBank.FBWCommon.DB.Command
        Dim DB As New FTRLibrary.PCBank.FBWCommon.DB.Database
        Dim ii As Integer
        Dim max_no As Integer

        Try
            ' The insert runs in one transaction. Rs2 is opened with a WHERE that matches no rows
            ' ("1=0"), so it carries only the table's column layout for AddNew. Any exception
            ' rolls back and sets vgs_err_syori to False, which callers test.
            vgo_DB.BeginTrans()
            'レコードセット取得

            Rs2 = vgo_DB.Execute("select * from 個税ＤTBL where 1=0; ")


            'コピー元データ取得SQL
            vms_SQL = "SELECT DISTINCTROW "
            ' The copy below works by column index, so this column list must stay in the same
            ' order as the physical columns of 個税ＤTBL that "select *" returns for Rs2.
            vms_SQL = vms_SQL & "個税ＤTBL.ファイル識別番号, "
            vms_SQL = vms_SQL & "個税ＤTBL.ID, "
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
            vms_SQL = vms_SQL & "個税ＤTBL.通番 "
            vms_SQL = vms_SQL & "From 個税ＤTBL "
            vms_SQL = vms_SQL & "WHERE (((個税ＤTBL.ファイル識別番号)="
            vms_SQL = vms_SQL & CType(vgs_FileNO, String)
            vms_SQL = vms_SQL & ") AND ((個税ＤTBL.ID)="
            vms_SQL = vms_SQL & CType(vgs_Id, String)
            vms_SQL = vms_SQL & "));"

            Rs1 = vgo_DB.Execute(vms_SQL)


            'データのコピー
            Rs2.AddNew(True)
            ' Column 0 (file number) is copied first. Column 1 (ID) is skipped so the inserted row
            ' does not reuse the source ID.
            Rs2.Fields(0).Value = Rs1.Fields(0).Value
            'システム項目以外
            For ii = 2 To Rs1.DataSource.Columns.Count - 1
                Rs2.Fields(ii).Value = Rs1.Fields(ii).Value
            Next

            max_no = vgs_FileNO
            Rs2.Update()

            ' After Update, NewNo supplies the ID given to the inserted row. pnss_SIM2_copy
            ' searches the reloaded grid for this value.
            vgs_Id_Ato = Rs2.NewNo
            vgo_DB.CommitTrans()
            vmo_kousin = 0

            Rs1.Close()
            Rs2.Close()
            PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub

        Catch ex As Exception
            PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            MsgBox(ErrorToString)
            vgs_err_syori = False
            vgo_DB.RollbackTrans()
        End Try
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    'ソート
    Private Sub pnss_SIM2_sort()
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        If vmo_RS_Orign.EOF Then
            PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If
        'ソート画面表示
        sortForm.ShowSort()
        ' Any result other than 1 leaves the order, header and selection as they were.
        If sortForm.ButtonResult = 1 Then

            vgs_sort_flg = sortForm.SortIndex
            pnss_Sort()
            vgs_err_syori = True

            'ヘルプデータ読込
            pnfs_Head_Update()

            ' pnfs_Head_Update sets the flag to False when it fails. The first row is only
            ' selected after a successful save.
            If vgs_err_syori = True Then
                'データが１件以上有ればスクロール
                If odbg_Meisai.RowCount > 0 Then
                    'フォーカスの設定
                    odbg_Meisai.Rows(0).Selected = True
                    ' Selecting row 0 and making it current moves the highlight and the keyboard
                    ' position to the top after reordering.
                    odbg_Meisai.CurrentCell = odbg_Meisai.Rows(0).Cells(0)
                End If
            Else
                PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Sub
            End If
        End If
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    'データ検索画面の表示
    Private Sub pnss_SIM2_srch()
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        If vmo_RS_Orign.EOF Then
            PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If
        vgs_kensak = 0
        FMZ_0006.ShowDialog()
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    '金額クリア
    Private Sub pnss_SIM2_zero()
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        If vmo_RS_Orign.EOF Then
            PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If
        Dim vgi_msgResult As Integer
        ' If message 4019 is answered No, nothing is changed.
        vgi_msgResult = PCBank.FBWCommon.MessageService.DispMsg(4019, "")
        If vgi_msgResult = vbNo Then
            PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        ' The flag must be True before each step, because the called routines only ever set it to
        ' False on failure.
        vgs_err_syori = True

        ossc_Zero_Clear()
        If vgs_err_syori = True Then
            'ヘルプデータ読込
            pnfs_Head_Update()
            If vgs_err_syori = True Then
            Else
                PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Sub
            End If
        Else
            PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If
        'データ読み込み
        vmo_RS_Orign.Requery()
        ' The order is read back from the header that pnfs_Head_Update has just written, so it
        ' normally equals the vgs_sort_flg already in effect.
        vgs_sort_flg = vmo_RS_Head.Fields("ソート順").Value
        sortForm.SortIndex = vmo_RS_Head.Fields("ソート順").Value
        vgs_sikibetu = True
        'ソート処理
        pnss_Sort()

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    '削除
    Private Sub pnss_SIM2_delete()
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        If vmo_RS_Orign.EOF Then
            PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If
        ' The current row's ID is set before deleting, because pnss_RecordDel uses vgs_Id when
        ' only one row is selected.
        vgs_Id = odbg_Meisai.CurrentRow.Cells("ID").Value
        vgs_err_syori = True
        'データの削除
        pnss_RecordDel()

        ' If the confirmation inside pnss_RecordDel is answered No, the flag stays True, so the
        ' header recount and reload below still run with nothing deleted.
        If vgs_err_syori = True Then
            'ヘルプデータ読込
            pnfs_Head_Update()
            If vgs_err_syori = True Then
                ' The label shows the recounted total with thousands separators; for example, a
                ' count of 1234 is displayed as "1,234".
                olbl_Kensu.Text = VB6.Format(vmo_RS_Head.Fields("データ合計件数").Value, "#,##0")
            Else
                If ShowOpeningScreen_openflg = True Then
                    Application.DoEvents()
                    start_form.Hide()
                    ShowOpeningScreen_openflg = False
                End If
                PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Sub
            End If
        Else
            If ShowOpeningScreen_openflg = True Then
                Application.DoEvents()
                start_form.Hide()
                ShowOpeningScreen_openflg = False
            End If
            PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If
        'データ読み込み
        vmo_RS_Orign.Requery()
        ' The grid is requeried before sorting. Without that step, deleted rows would still be
        ' listed.
        vgs_sort_flg = vmo_RS_Head.Fields("ソート順").Value
        sortForm.SortIndex = vmo_RS_Head.Fields("ソート順").Value
        vgs_sikibetu = True

        'ソート処理
        pnss_Sort()

        ' The wait screen opened by pnss_RecordDel is closed on every exit path of this routine,
        ' including the failure branches above.
        If ShowOpeningScreen_openflg = True Then
            Application.DoEvents()
            start_form.Hide()
            ShowOpeningScreen_openflg = False
        End If
        'レコードが存在しない場合
        If odbg_Meisai.Rows.Count = 0 Then
            'スルーキーに新規入力ボタンにフォーカスを持たせる
            ocsc_toolButton(2).Focus()
            'ボタンの編集を不可
            ButtonVisibleChange(False)
            ' When the last rows were deleted, focus goes to the new-entry button and the editing
            ' buttons are hidden, so only adding a row remains possible.
            PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    '新規入力へ
    Private Sub pnss_SIM2_sinki()
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        ' vgs_jyotai_20 is 1 here for a new entry and 2 in pnss_SIM2_update and on a row
        ' double-click.
        vgs_jyotai_20 = 1
        vmo_RS_Head.Close()
        vmo_RS_Orign.Close()
        Me.Hide()
        Me.Enabled = False
        odbg_Meisai.Enabled = False
        FM_SIM03.Show()
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    'コピー
    Private Sub pnss_SIM2_copy()
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        If vmo_RS_Orign.EOF Then
            PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If
        ' A copy works on one row only; when several rows are selected, message 7018 is shown
        ' instead.
        If odbg_Meisai.SelectedRows.Count > 1 Then
            pfss_ErrMsg(7018)
            PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        Dim stSearch As String

        vgs_Id = odbg_Meisai.CurrentRow.Cells("ID").Value
        vgs_err_syori = True
        ' ossc_Copy_Click reads vgs_Id and sets vgs_Id_Ato. If it fails, the flag becomes False
        ' and no recount or reload happens.
        ossc_Copy_Click()

        If vgs_err_syori = True Then
            'ヘルプデータ読込
            pnfs_Head_Update()
            If vgs_err_syori = True Then
                olbl_Kensu.Text = VB6.Format(vmo_RS_Head.Fields("データ合計件数").Value, "#,##0")
            Else
                PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Sub
            End If
        Else
            PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If
        'データ読み込み
        vmo_RS_Orign.Requery()
        vgs_sort_flg = vmo_RS_Head.Fields("ソート順").Value
        sortForm.SortIndex = vmo_RS_Head.Fields("ソート順").Value
        vgs_sikibetu = True

        'ソート処理
        pnss_Sort()

        ' vgs_Id_Ato comes from the insert. Find searches forward from position 0 for it.
        stSearch = "[ID] = " & vgs_Id_Ato
        vmo_RS_Orign.Find(stSearch, 0, FTRLibrary.mdlEnum.SearchDirectionEnum.SearchForward)
        ' RecordPostion is used directly as the grid row index, which relies on the grid listing
        ' rows in recordset order after pnss_Sort. For example, if the new copy sorts to position
        ' 12, grid row 12 is selected.
        odbg_Meisai.Rows(vmo_RS_Orign.RecordPostion).Selected = True
        odbg_Meisai.CurrentCell = odbg_Meisai.Rows(vmo_RS_Orign.RecordPostion).Cells(0)
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    '修正
    Private Sub pnss_SIM2_update()
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        If vmo_RS_Orign.EOF Then
            PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If
        If odbg_Meisai.SelectedRows.Count > 1 Then
            pfss_ErrMsg(7018)
            PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        ' The edited record is identified only through vgs_Id, which is set here from the current
        ' row.
        vgs_Id = odbg_Meisai.CurrentRow.Cells("ID").Value
        vgs_jyotai_20 = 2
        vmo_RS_Head.Close()
        vmo_RS_Orign.Close()
        Me.Hide()
        Me.Enabled = False
        odbg_Meisai.Enabled = False
        FM_SIM03.Show()
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    '金額クリア
    Private Sub ossc_Zero_Clear()
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Dim Rs1 As New FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim Qd1 As New FTRLibrary.PCBank.FBWCommon.DB.Command

        Try
            vgo_DB.BeginTrans()

            '個税ＤTBL更新SQL
            vms_SQL = "UPDATE 個税ＤTBL "
            ' 給与件数, 退職者件数 and 人員 are left unchanged. Because 合計金額 becomes 0 on every row, the next
            ' pnfs_Head_Update finds no row with a nonzero total, so データ送信件数 and the per-category
            ' counts in the header come out as 0.
            vms_SQL = vms_SQL & "SET "
            vms_SQL = vms_SQL & "給与金額=0, "
            vms_SQL = vms_SQL & "退職者金額=0, "
            vms_SQL = vms_SQL & "合計件数=0, "
            vms_SQL = vms_SQL & "合計金額=0, "
            vms_SQL = vms_SQL & "支払金額=0, "
            vms_SQL = vms_SQL & "市町村民税=0, "
            vms_SQL = vms_SQL & "都道府県民税=0 "
            vms_SQL = vms_SQL & "WHERE ファイル識別番号="
            vms_SQL = vms_SQL & CType(vgs_FileNO, String)
            vms_SQL = vms_SQL & ";"

            Call vgo_DB.ExecuteNonQuery(vms_SQL, True)
            vgo_DB.CommitTrans()

        Catch ex As Exception
            PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            MsgBox(ErrorToString)
            vgs_err_syori = False
            vgo_DB.RollbackTrans()
        End Try
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    '指定された個税ＤTBLレコードの削除処理
    Private Sub pnss_RecordDel()
        Dim vcs_tyusi1 As String
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Dim vgi_msgResult As Integer
        Dim mesaii_str As String

        Try
            Dim vms_SQL As String
            Dim list_cnt As Integer
            Dim tmp_Id As String
            Dim selectedRows As DataGridViewSelectedRowCollection
            With odbg_Meisai

                'チェックの入っていない行を取得
                If .SelectedRows.Count = 0 Then
                    ' With no rows selected, message 7287 is shown and nothing is deleted;
                    ' vgs_err_syori keeps its value from the caller.
                    pfss_ErrMsg(7287)
                    PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                    Exit Sub
                End If
                ' The selection is captured here. The multi-row loop below deletes from this
                ' captured collection.
                selectedRows = .SelectedRows
                If vmo_RS_Orign.EOF Then
                    PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                    Exit Sub
                End If

                Application.DoEvents()

                '選択されていない行があれば選択を外す
                If .CurrentRow.Selected = False Then
                    ' When the current row is not part of the selection, the current cell is moved
                    ' to the first selected row so that vgs_Id names a row being deleted. Moving
                    ' the current cell can change the selection, so the selected indexes are saved
                    ' first and selected again afterwards.
                    Dim selectIndexList As New Generic.List(Of Integer)

                    For i As Integer = selectedRows.Count - 1 To 0 Step -1
                        selectIndexList.Add(selectedRows(i).Index)
                    Next

                    .CurrentCell = selectedRows(0).Cells(0)
                    vgs_Id = .CurrentRow.Cells("ID").Value

                    For Each targetSelectIndex As Integer In selectIndexList
                        .Rows(targetSelectIndex).Selected = True
                    Next targetSelectIndex

                End If
            End With

            ' The confirmation message is given the number of selected rows as text.
            vgi_msgResult = PCBank.FBWCommon.MessageService.DispMsg(4054, CStr(odbg_Meisai.SelectedRows.Count))

            If vgi_msgResult = vbNo Then
                PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Sub
            End If
            ' The wait screen is shown only after the user confirms, and only if it is not already
            ' up.
            If ShowOpeningScreen_flg = False Then
                If ShowOpeningScreen_openflg = False Then
                    start_form.ShowOpeningScreen()
                    ShowOpeningScreen_openflg = True
                    Application.DoEvents()
                End If
            End If
            vgo_DB.BeginTrans()

            ' With exactly one row, the delete uses vgs_Id. With several rows, the loop issues one
            ' DELETE per row ID and commits once. For example, three selected rows with IDs 5, 8
            ' and 9 produce three statements and a single commit.
            list_cnt = odbg_Meisai.SelectedRows.Count
            If list_cnt = 1 Then
                vms_SQL = "delete from 個税ＤTBL "
                vms_SQL = vms_SQL & " WHERE ファイル識別番号 = " & vgs_FileNO
                vms_SQL = vms_SQL & " AND ID = " & vgs_Id
                Call vgo_DB.ExecuteNonQuery(vms_SQL, True)
                vgo_DB.CommitTrans()
            Else
                Dim selectedDataGridViewRow As DataGridViewRow
                For Each selectedDataGridViewRow In selectedRows
                    tmp_Id = selectedDataGridViewRow.Cells("ID").Value
                    vms_SQL = "delete from 個税ＤTBL "
                    vms_SQL = vms_SQL & " WHERE ファイル識別番号 = " & vgs_FileNO
                    vms_SQL = vms_SQL & " AND ID = " & tmp_Id
                    Call vgo_DB.ExecuteNonQuery(vms_SQL, True)
                Next
                vgo_DB.CommitTrans()
            End If

            PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        Catch ex As Exception
            If ShowOpeningScreen_openflg = True Then
                start_form.Hide()
                ShowOpeningScreen_openflg = False
            End If
            PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            MsgBox(ErrorToString)
            vgs_err_syori = False
            vgo_DB.RollbackTrans()
        End Try
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    '情報計画テーブル更新処理
    Private Sub pnfs_Head_Update()
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Dim Rs1 As New FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim Qd1 As New FTRLibrary.PCBank.FBWCommon.DB.Command
        Try
            vgo_DB.BeginTrans()

            'レコードセット取得
            vms_SQL = "SELECT DISTINCTROW "
            ' The header is loaded without the code-table joins used in GridRequery, because this
            ' recordset is updated and written back.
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
            vms_SQL = vms_SQL & "個税ＨＴTBL.当方センター確認コード "
            vms_SQL = vms_SQL & "FROM 個税ＨＴTBL "
            vms_SQL = vms_SQL & "WHERE (((個税ＨＴTBL.ファイル識別番号)="
            vms_SQL = vms_SQL & vgs_FileNO
            vms_SQL = vms_SQL & "));"

            vmo_RS_Head = vgo_DB.Execute(vms_SQL)

            ' The first aggregate covers every detail row of the file. It supplies the amount
            ' totals and データ合計件数.
            vms_SQL = "SELECT DISTINCTROW "
            vms_SQL = vms_SQL & "Count(*) AS 件数, "
            vms_SQL = vms_SQL & "Sum([給与件数]) AS 給与件数1, "
            vms_SQL = vms_SQL & "Sum([給与金額]) AS 給与金額1, "
            vms_SQL = vms_SQL & "Sum([退職者件数]) AS 退職者件数1, "
            vms_SQL = vms_SQL & "Sum([退職者金額]) AS 退職者金額1, "
            vms_SQL = vms_SQL & "Sum([合計件数]) AS 合計件数1, "
            vms_SQL = vms_SQL & "Sum([合計金額]) AS 合計金額1, "
            vms_SQL = vms_SQL & "Sum([人員]) AS 人員1, "
            vms_SQL = vms_SQL & "Sum([支払金額]) AS 支払金額1, "
            vms_SQL = vms_SQL & "Sum([市町村民税]) AS 市町村民税1, "
            vms_SQL = vms_SQL & "Sum([都道府県民税]) AS 都道府県民税1 "
            vms_SQL = vms_SQL & "From 個税ＤTBL "
            vms_SQL = vms_SQL & "WHERE (((個税ＤTBL.ファイル識別番号)="
            vms_SQL = vms_SQL & vgs_FileNO
            vms_SQL = vms_SQL & "));"

            Rs1 = vgo_DB.Execute(vms_SQL)

            ' Sum over zero rows returns Null, so each Null is stored as 0. For example, after the
            ' last row is deleted, all three amount totals become 0.
            If IsDBNull(Rs1.Fields("給与金額1").Value) = True Then
                vmo_RS_Head.Fields("給与合計金額").Value = 0
            Else
                vmo_RS_Head.Fields("給与合計金額").Value = Rs1.Fields("給与金額1").Value
            End If

            If IsDBNull(Rs1.Fields("退職者金額1").Value) = True Then
                vmo_RS_Head.Fields("退職合計金額").Value = 0
            Else
                vmo_RS_Head.Fields("退職合計金額").Value = Rs1.Fields("退職者金額1").Value
            End If

            If IsDBNull(Rs1.Fields("合計金額1").Value) = True Then
                vmo_RS_Head.Fields("合計金額").Value = 0
            Else
                vmo_RS_Head.Fields("合計金額").Value = Rs1.Fields("合計金額1").Value
            End If
            If IsDBNull(Rs1.Fields("件数").Value) = True Then
                vmo_RS_Head.Fields("データ合計件数").Value = 0
            Else
                vmo_RS_Head.Fields("データ合計件数").Value = Rs1.Fields("件数").Value
            End If
            Rs1.Close()

            ' The second aggregate only counts rows whose 合計金額 is not 0. It supplies データ送信件数 and
            ' the 件数 totals. For example, with 3 rows of which one has 合計金額 0, データ合計件数 is 3 but
            ' データ送信件数 is 2.
            vms_SQL = "SELECT DISTINCTROW "
            vms_SQL = vms_SQL & "Count(*) AS 件数, "
            vms_SQL = vms_SQL & "Sum([給与件数]) AS 給与件数1, "
            vms_SQL = vms_SQL & "Sum([退職者件数]) AS 退職者件数1, "
            vms_SQL = vms_SQL & "Sum([合計件数]) AS 合計件数1, "
            vms_SQL = vms_SQL & "Sum([人員]) AS 人員1 "
            vms_SQL = vms_SQL & "From 個税ＤTBL "
            vms_SQL = vms_SQL & "WHERE (((個税ＤTBL.ファイル識別番号)="
            vms_SQL = vms_SQL & vgs_FileNO
            vms_SQL = vms_SQL & ") AND ((個税ＤTBL.合計金額)<>0));"

            Rs1 = vgo_DB.Execute(vms_SQL)
            If IsDBNull(Rs1.Fields("件数").Value) = True Then
                vmo_RS_Head.Fields("データ送信件数").Value = 0
            Else
                vmo_RS_Head.Fields("データ送信件数").Value = Rs1.Fields("件数").Value
            End If
            If IsDBNull(Rs1.Fields("給与件数1").Value) = True Then
                vmo_RS_Head.Fields("給与合計件数").Value = 0
            Else
                vmo_RS_Head.Fields("給与合計件数").Value = Rs1.Fields("給与件数1").Value
            End If

            If IsDBNull(Rs1.Fields("退職者件数1").Value) = True Then
                vmo_RS_Head.Fields("退職合計件数").Value = 0
            Else
                vmo_RS_Head.Fields("退職合計件数").Value = Rs1.Fields("退職者件数1").Value
            End If
            If IsDBNull(Rs1.Fields("合計件数1").Value) = True Then
                vmo_RS_Head.Fields("合計件数").Value = 0
            Else
                vmo_RS_Head.Fields("合計件数").Value = Rs1.Fields("合計件数1").Value
            End If

            ' This is the only place in this form where the sort order is written back, so a
            ' choice made in the sort dialog lasts past a reload.
            vmo_RS_Head.Fields("ソート順").Value = vgs_sort_flg
            ' 作成日 is overwritten with the current time on every recount.
            vmo_RS_Head.Fields("作成日").Value = Now()
            vmo_RS_Head.Update()
            vgo_DB.CommitTrans()
            Rs1.Close()

            '合計情報設定
            pfss_Goukei_Set(vmo_RS_Head, 1)

            ' pfss_Goukei_Set runs only after a successful commit, so the totals display is not
            ' refreshed with values that were rolled back.
            PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub

        Catch ex As Exception
            ' On failure, the wait screen opened by the calling routine is hidden here before the
            ' error message is shown.
            If ShowOpeningScreen_openflg = True Then
                start_form.Hide()
                ShowOpeningScreen_openflg = False
            End If
            PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            MsgBox(ErrorToString)
            vgs_err_syori = False
            vgo_DB.RollbackTrans()
        End Try
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub
    '表示イベント
    Private Sub FM_SIM02_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        If Not Me.Visible Then
            PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If
        If visibleEvent = False Then
            PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If
        ' The form and grid were disabled when control passed to another screen; they are
        ' re-enabled before reloading.
        Me.Enabled = True
        odbg_Meisai.Enabled = True
        GridRequery()
        ' After the reload, the form is briefly disabled while DoEvents runs, so queued clicks and
        ' keys are handled while it cannot act on them. The previous Enabled state is then
        ' restored.
        If Me.Visible And visibleEvent = True Then
            Dim tmpEnabled = Me.Enabled
            Me.Enabled = False
            System.Windows.Forms.Application.DoEvents()
            Me.Enabled = tmpEnabled
        End If
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Reloads the header, totals display, grid rows and labels for vgs_FileNO. It enables the
    ''' toolbar and menus, hides the wait screen, and reselects the row whose ID is in vgs_Id.
    ''' </summary>
    Private Sub GridRequery()
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        ' When olbl_wk_flg holds "1", one reload is skipped and the flag is reset to "0".
        If olbl_wk_flg.Text = "1" Then
            olbl_wk_flg.Text = "0"
            PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If
        If ShowOpeningScreen_flg = False Then
            If ShowOpeningScreen_openflg = False Then
                start_form.ShowOpeningScreen()
                ShowOpeningScreen_openflg = True
                Application.DoEvents()
            End If
        End If
        'SELECT文作成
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
        ' The header is joined to three code tables for display text. Because the joins are INNER,
        ' a header whose status, kind or deposit-type code has no match returns no row.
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
        vms_SQL = vms_SQL & "WHERE (((個税ＨＴTBL.ファイル識別番号)="
        vms_SQL = vms_SQL & CType(vgs_FileNO, String)
        vms_SQL = vms_SQL & "));"

        vmo_RS_Head = vgo_DB.Execute(vms_SQL)

        '合計情報設定
        pfss_Goukei_Set(vmo_RS_Head, 1)

        vms_SQL = "SELECT DISTINCTROW "
        vms_SQL = vms_SQL & "個税ＤTBL.ファイル識別番号, "
        vms_SQL = vms_SQL & "個税ＤTBL.ID, "
        ' 市町村名 falls back to the kana name when the kanji name is Null. For example, a row with
        ' only a kana name shows that kana name in this column.
        vms_SQL = vms_SQL & "IIf([市町村名漢字] Is Null,"
        vms_SQL = vms_SQL & "[市町村名カナ],"
        vms_SQL = vms_SQL & "[市町村名漢字]"
        vms_SQL = vms_SQL & ") AS 市町村名, "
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
        vms_SQL = vms_SQL & "個税ＤTBL.明細作成日 , "
        vms_SQL = vms_SQL & "個税ＤTBL.通番, "
        vms_SQL = vms_SQL & "CS異動.内容 "
        vms_SQL = vms_SQL & "FROM 個税ＤTBL "
        ' This INNER JOIN drops detail rows whose 給与所得者異動コード has no match in CS異動, while
        ' pnfs_Head_Update still counts those rows in its totals.
        vms_SQL = vms_SQL & "INNER JOIN CS異動 "
        vms_SQL = vms_SQL & "ON 個税ＤTBL.給与所得者異動コード = CS異動.コード "
        vms_SQL = vms_SQL & "WHERE (((個税ＤTBL.ファイル識別番号)="
        vms_SQL = vms_SQL & CType(vgs_FileNO, String)
        vms_SQL = vms_SQL & "))"
        'ソート順キー部作成
        vgs_sort_flg = vmo_RS_Head.Fields("ソート順").Value
        ' The stored ソート順 drives both the ORDER BY below and the sort dialog's starting choice.
        ' Values other than 0, 1 and 2 add no ORDER BY.
        sortForm.SortIndex = vmo_RS_Head.Fields("ソート順").Value
        Select Case vgs_sort_flg
            Case 0
                vms_SQL = vms_SQL & " ORDER BY 個税ＤTBL.ID;"
            Case 1
                vms_SQL = vms_SQL & " ORDER BY"
                vms_SQL = vms_SQL & " 個税ＤTBL.市町村コード,"
                vms_SQL = vms_SQL & "個税ＤTBL.指定番号,"
                vms_SQL = vms_SQL & "個税ＤTBL.ID;"
            Case 2
                vms_SQL = vms_SQL & " ORDER BY"
                vms_SQL = vms_SQL & " 個税ＤTBL.給与所得者異動コード,"
                vms_SQL = vms_SQL & "個税ＤTBL.市町村コード,"
                vms_SQL = vms_SQL & "個税ＤTBL.ID;"
        End Select

        vmo_RS_Orign = vgo_DB.Execute(vms_SQL)
        '閲覧
        odat_Meisai1.DataSource = vmo_RS_Orign.DataSource
        ' vgs_sikibetu is set to True after every grid load and re-sort in this form.
        vgs_sikibetu = True

        'ヘッダー情報の項目設定
        olbl_filenaiyou.Text = vmo_RS_Head.Fields("ファイル内容").Value & ""
        ' 納期限 is read as three two-character parts joined with "/". Val drops leading zeros and
        ' "@@" pads each part to two characters, so a part such as "07" is shown as " 7".
        olbl_nofuymd.Text = VB6.Format(Val(Mid(vmo_RS_Head.Fields("納期限").Value, 1, 2)), "@@") & "/" & VB6.Format(Val(Mid(vmo_RS_Head.Fields("納期限").Value, 3, 2)), "@@") & "/" & VB6.Format(Val(Mid(vmo_RS_Head.Fields("納期限").Value, 5, 2)), "@@")
        ' Val turns the account number into a number, which drops leading zeros; for example,
        ' "0012345" becomes 12345.
        olbl_Kouza_no.Text = Val(vmo_RS_Head.Fields("口座番号").Value)
        olbl_Kensu.Text = VB6.Format(vmo_RS_Head.Fields("データ合計件数").Value, "#,##0")

        otxt_WakuMeisai.Visible = True

        ' Buttons 2 to 8 and their menus are enabled here. The empty-grid branch below hides the
        ' editing buttons again through ButtonVisibleChange.
        For vms_i = 2 To 8
            ocsc_toolButton(vms_i).Visible = True
        Next
        m_open.Enabled = True
        m_EditMeisai.Enabled = True
        m_Copy.Enabled = True
        m_Del.Enabled = True
        m_Clear.Enabled = True
        m_Search.Enabled = True
        m_Sort.Enabled = True

        ' The wait screen is hidden before the focus changes below, so focus lands on this form.
        If ShowOpeningScreen_openflg = True Then
            Application.DoEvents()
            start_form.Hide()
            ShowOpeningScreen_openflg = False
        End If
        'レコードが存在しない場合
        If odbg_Meisai.Rows.Count = 0 Then
            'スルーキーに新規入力ボタンにフォーカスを持たせる
            ocsc_toolButton(2).Focus()
            'ボタンの編集を不可
            ButtonVisibleChange(False)
            PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If
        ' When vgs_SIM2 is set, the row made current by the fresh binding replaces the saved
        ' vgs_Id. The flag is cleared so this happens only once.
        If vgs_SIM2 Then
            vgs_Id = odbg_Meisai.CurrentRow.Cells("ID").Value
            vgs_SIM2 = False
        End If

        Dim stSearch As String
        ' Find searches from position 0. If the saved ID is gone, for example because that row was
        ' deleted, the recordset reaches EOF and is moved back to the first record instead.
        stSearch = "[ID] = " & vgs_Id
        vmo_RS_Orign.Find(stSearch, 0, FTRLibrary.mdlEnum.SearchDirectionEnum.SearchForward)

        If Not vmo_RS_Orign.EOF Then
            odbg_Meisai.Rows(vmo_RS_Orign.RecordPostion).Selected = True
            odbg_Meisai.CurrentCell = odbg_Meisai.Rows(vmo_RS_Orign.RecordPostion).Cells(0)
        Else
            vmo_RS_Orign.MoveFirst()
        End If

        'ポップアップでの検索から戻った場合対応----
        If Form.ActiveForm IsNot Nothing Then
            ' The grid only takes focus when this form is the active one, so a popup still in
            ' front keeps its focus.
            If Form.ActiveForm.Name = "FM_SIM02" Then
                odbg_Meisai.Focus()
            End If
        End If
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    'ロード時の処理
    Private Sub FM_SIM02_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Dim i As Integer
        Dim wk_alignment As Object
        ' Each column header takes the alignment of its column's cells.
        For i = 0 To odbg_Meisai.ColumnCount - 1 Step 1
            wk_alignment = odbg_Meisai.Columns(i).DefaultCellStyle.Alignment
            odbg_Meisai.Columns(i).HeaderCell.Style.Alignment = wk_alignment
        Next

        ' visibleEvent stays False until the end, so hiding and showing the form here does not
        ' trigger GridRequery.
        visibleEvent = False        '表示されていない
        Me.Visible = False
        ocmd_GamenStatus(0) = ocmd_GamenStatus_0
        ocmd_GamenStatus(1) = ocmd_GamenStatus_1
        ocmd_GamenStatus(2) = ocmd_GamenStatus_2
        ocmd_GamenStatus(3) = ocmd_GamenStatus_3
        ocmd_GamenStatus(4) = ocmd_GamenStatus_4
        ocmd_GamenStatus(5) = ocmd_GamenStatus_5
        ' Slot numbers follow the button names. Slot 10 has no button, and ocsc_ToolButton_Click
        ' has no case for 10.
        ocsc_toolButton(0) = ocsc_toolButton_0
        ocsc_toolButton(1) = ocsc_toolButton_1
        ocsc_toolButton(2) = ocsc_toolButton_2
        ocsc_toolButton(3) = ocsc_toolButton_3
        ocsc_toolButton(4) = ocsc_toolButton_4
        ocsc_toolButton(5) = ocsc_toolButton_5
        ocsc_toolButton(6) = ocsc_toolButton_6
        ocsc_toolButton(7) = ocsc_toolButton_7
        ocsc_toolButton(8) = ocsc_toolButton_8
        ocsc_toolButton(9) = ocsc_toolButton_9
        ocsc_toolButton(10) = Nothing
        ocsc_toolButton(11) = ocsc_toolButton_11
        'ボタンの可視不可視設定
        pfss_Magic(Me)

        ' Status buttons 2 to 5 are enabled only when their security flag is exactly "1". Buttons
        ' 0 and 1 are not changed here.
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

        Me.Visible = True
        visibleEvent = True        '表示された
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    'このフォームを閉じる直前
    Private Sub FM_SIM02_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        ' Cancel starts as the incoming value and is written back at the end, so only the branch
        ' below can cancel the close.
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        ' A user close while vms_UnloadFlg is False shows the pfss_UnloadMSG prompt and is always
        ' cancelled here. pfss_UnloadForm is still called for every user close. Closes from
        ' Application.Exit come through with a different CloseReason and skip both calls.
        If UnloadMode = CloseReason.UserClosing And vms_UnloadFlg = False Then
            pfss_UnloadMSG()
            Cancel = True
        End If
        If UnloadMode = CloseReason.UserClosing Then
            pfss_UnloadForm()
        End If
        eventArgs.Cancel = Cancel

        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    'メニューイベント
    Public Sub m_Clear_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Clear.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Dim Index As Integer = 6

        ocsc_ToolButton_Click(Index)

        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Public Sub m_Copy_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Copy.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Dim Index As Integer = 4

        ocsc_ToolButton_Click(Index)

        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Public Sub m_Del_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Del.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Dim Index As Integer = 5
        ocsc_ToolButton_Click(Index)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Public Sub m_EditMeisai_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_EditMeisai.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Dim Index As Integer = 3
        ocsc_ToolButton_Click(Index)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Public Sub m_Exit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Exit.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Dim Index As Integer = 9
        ocsc_ToolButton_Click(Index)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Public Sub m_open_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_open.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Dim Index As Integer = 2
        ocsc_ToolButton_Click(Index)

        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Public Sub m_Search_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Search.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Dim Index As Integer = 7
        ocsc_ToolButton_Click(Index)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Public Sub m_Sort_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Sort.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Dim Index As Integer = 8
        ocsc_ToolButton_Click(Index)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Public Sub m_Sum_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Sum.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Dim Index As Integer = 11
        ocsc_ToolButton_Click(Index)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    '各ボタンのイベント処理
    Private Sub ocmd_GamenStatus_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_0.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Dim Index As Integer = 0
        ocmd_GamenStatus_Click(Index)

        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Private Sub ocmd_GamenStatus_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_1.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Dim Index As Integer = 1
        ocmd_GamenStatus_Click(Index)

        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Private Sub ocmd_GamenStatus_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_2.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Dim Index As Integer = 2
        ocmd_GamenStatus_Click(Index)

        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Private Sub ocmd_GamenStatus_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_3.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Dim Index As Integer = 3
        ocmd_GamenStatus_Click(Index)

        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Private Sub ocmd_GamenStatus_4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_4.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Dim Index As Integer = 4
        ocmd_GamenStatus_Click(Index)

        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Private Sub ocmd_GamenStatus_5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_5.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Dim Index As Integer = 5
        ocmd_GamenStatus_Click(Index)

        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    ''' <summary>
    ''' Index 1 stays on this screen and only refreshes which buttons are visible. Every other
    ''' index, including 0, closes both recordsets, disables the form and grid, and passes the index
    ''' to pfss_Gamen_Status.
    ''' </summary>
    Private Sub ocmd_GamenStatus_Click(ByRef vms_Index As Integer)
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        vmo_save_index = 99
        Select Case vms_Index
            Case 1
                otxt_WakuMeisai.Visible = True
                'ボタンのデータ設定
                If vmo_RS_Orign.EOF Then
                    ' The new-entry button stays available even when there are no rows; only the
                    ' editing buttons depend on whether the recordset is at EOF.
                    ocsc_toolButton(2).Visible = True
                    m_open.Enabled = True
                    'ボタンの編集を不可
                    ButtonVisibleChange(False)
                Else
                    ocsc_toolButton(2).Visible = True
                    m_open.Enabled = True
                    'ボタンの編集を可
                    ButtonVisibleChange(True)
                End If
                'ボタンのデータ設定-----------------
            Case Else
                vmo_RS_Head.Close()
                vmo_RS_Orign.Close()
                Me.Enabled = False
                odbg_Meisai.Enabled = False
                pfss_Gamen_Status(Me, vms_Index)
        End Select
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    '各ボタンのイベント処理
    Private Sub ocsc_toolButton_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_toolButton_0.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Dim Index As Integer = 0
        ocsc_ToolButton_Click(Index)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Private Sub ocsc_toolButton_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_toolButton_1.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Dim Index As Integer = 1
        ocsc_ToolButton_Click(Index)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Private Sub ocsc_toolButton_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_toolButton_2.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Dim Index As Integer = 2
        ocsc_ToolButton_Click(Index)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Private Sub ocsc_toolButton_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_toolButton_3.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Dim Index As Integer = 3
        ocsc_ToolButton_Click(Index)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Private Sub ocsc_toolButton_4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_toolButton_4.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Dim Index As Integer = 4
        ocsc_ToolButton_Click(Index)

        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Private Sub ocsc_toolButton_5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_toolButton_5.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Dim Index As Integer = 5
        ocsc_ToolButton_Click(Index)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Private Sub ocsc_ToolButton_6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_toolButton_6.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Dim Index As Integer = 6
        ocsc_ToolButton_Click(Index)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Private Sub ocsc_ToolButton_7_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_toolButton_7.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Dim Index As Integer = 7
        ocsc_ToolButton_Click(Index)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Private Sub ocsc_ToolButton_8_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_toolButton_8.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Dim Index As Integer = 8
        ocsc_ToolButton_Click(Index)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Private Sub ocsc_ToolButton_9_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_toolButton_9.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Dim Index As Integer = 9
        ocsc_ToolButton_Click(Index)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Private Sub ocsc_toolButton_11_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_toolButton_11.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Dim Index As Integer = 11
        ocsc_ToolButton_Click(Index)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    ''' <summary>
    ''' Dispatches the toolbar and menu indexes to the routines of this form. vmo_save_index is set
    ''' to 99 on every call.
    ''' </summary>
    Private Sub ocsc_ToolButton_Click(ByRef vms_Index As Integer)
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        vmo_save_index = 99
        Select Case vms_Index
            Case 2
                '新規入力
                pnss_SIM2_sinki()
            Case 3
                '修正
                pnss_SIM2_update()
            Case 4
                'コピー
                pnss_SIM2_copy()
            Case 5
                '削除
                pnss_SIM2_delete()
            Case 6
                '金額クリア
                pnss_SIM2_zero()
            Case 7
                'データ検索
                pnss_SIM2_srch()
            Case 8
                'ソート
                pnss_SIM2_sort()
            Case 9
                'メニューへ
                PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                ' Ends the whole application, not just this form. FormClosing then sees a reason
                ' other than UserClosing, so no confirmation is shown.
                Application.Exit()
            Case 11
                '合計情報
                FM_SIS06.ShowDialog()
                ' After the modal totals dialog closes, the header, totals display and grid are
                ' reloaded, because that dialog may have changed the data.
                GridRequery()
        End Select
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    '納付先明細一覧の行をダブルクリックするとモード20になる
    Private Sub odbg_Meisai_CellMouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles odbg_Meisai.CellMouseDoubleClick
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        If e.RowIndex < -1 Then
            PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If
        If vmo_RS_Orign.EOF Then
            PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If
        If odbg_Meisai.SelectedRows.Count > 1 Then
            pfss_ErrMsg(7018)
            PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If
        ' vgs_Id is overwritten with the current row's ID before the checks below, even on paths
        ' that then exit without opening the edit form.
        vgs_Id = odbg_Meisai.CurrentRow.Cells("ID").Value
        If e.RowIndex = -1 Then
            If odbg_Meisai.SelectedRows.Count = 0 Then
                PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Sub
            End If
            vgs_Id = odbg_Meisai.SelectedRows(0).Cells("ID").Value
        Else
            ' This stops a double-click from opening a row other than the one the user has current
            ' and highlighted.
            If odbg_Meisai.CurrentRow.Index <> e.RowIndex OrElse Not odbg_Meisai.Rows(e.RowIndex).Selected Then
                PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Sub
            End If
        End If

        vgs_jyotai_20 = 2
        vmo_RS_Head.Close()
        vmo_RS_Orign.Close()

        Me.Hide()
        Me.Enabled = False
        odbg_Meisai.Enabled = False
        FM_SIM03.Show()
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Private Sub odbg_Meisai_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles odbg_Meisai.CellMouseDown
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
            Case Windows.Forms.MouseButtons.Right
                'VBの動きに合わせて、ダグるとポッポアップが行選択されていなくても表示されているので表示されるようにする
                If e.RowIndex >= 0 Then
                    ' A right-click on a data row adds that row to the selection, so a popup
                    ' opened by the click acts on it. Clicks on the header row (index -1) are
                    ' ignored.
                    odbg_Meisai.Rows(e.RowIndex).Selected = True
                End If
        End Select
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    ''' <summary>
    ''' Keeps the buttons, the selection and the recordset position in step with the row the user
    ''' moves to.
    ''' </summary>
    Private Sub odbg_Meisai_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles odbg_Meisai.RowEnter
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        ' With an empty grid, vgs_Id is reset to 0 and the editing buttons are hidden.
        If odbg_Meisai.Rows.Count = 0 Then
            vgs_Id = 0
            ButtonVisibleChange(False)
            PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If
        ButtonVisibleChange(True)
        odbg_Meisai.Rows(e.RowIndex).Selected = True
        ' The recordset position follows the grid row index, which assumes both list rows in the
        ' same order.
        vmo_RS_Orign.RecordPostion = e.RowIndex
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    '合計情報の表示
    Private Sub ossc_Gou_Click()
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        FM_SIS06.ShowDialog()
        GridRequery()
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    'ボタンの編集不可処理
    Private Sub ButtonVisibleChange(ByVal flg As Boolean)
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        ocsc_toolButton(3).Visible = flg '修正
        ocsc_toolButton(4).Visible = flg 'コピー
        ocsc_toolButton(5).Visible = flg '削除
        ocsc_toolButton(6).Visible = flg '金額クリア
        ocsc_toolButton(7).Visible = flg 'データ検索
        ocsc_toolButton(8).Visible = flg 'ソート
        m_EditMeisai.Enabled = flg '修正
        m_Copy.Enabled = flg 'コピー
        m_Del.Enabled = flg '削除
        m_Clear.Enabled = flg '金額クリア
        m_Search.Enabled = flg 'データ検索
        m_Sort.Enabled = flg 'ソート
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub odbg_Meisai_CellMouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles odbg_Meisai.CellMouseUp
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
                '選択行数が１で現在行が選択されていなかった場合、現在行を選択行にする
                If odbg_Meisai.SelectedRows.Count = 1 AndAlso Not odbg_Meisai.CurrentRow.Selected Then
                    ' After a left click leaves exactly one selected row that is not the current
                    ' row, that row becomes current. Edit, copy and delete read vgs_Id from
                    ' CurrentRow, so this keeps them working on the highlighted row.
                    odbg_Meisai.CurrentCell = odbg_Meisai.SelectedRows(0).Cells(0)
                End If
        End Select
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

End Class
