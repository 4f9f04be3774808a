' Lists rows of the Ｗ個税ＨＴTBL table joined to CS種別 in a grid, and sends button and menu clicks on
' to other screens, a print run or application exit. Load hides the form while it aligns headers,
' fills the button arrays and applies the permission flags, and sets visibleEvent only at its end,
' so GridRequery runs only on later visibility changes. Menu items and buttons each pass a fixed
' index to one of two shared dispatchers. The current row's ID is kept in the shared vgs_Fileno_S,
' so a requery after returning from another screen can move the recordset back to the same record.
' Before the print dialog opens, olbl_wk_flg is set to "1", and this makes the next requery skip
' once.
Imports PCBank.FBWCommon

Friend Class FM_SIM07
    Inherits PCBank.FBWCommon.BaseForm

    '-------------------------------------------
    '   変数定義
    '-------------------------------------------
    '----- DB関連 
    Private vmo_RS_Itran As New FTRLibrary.PCBank.FBWCommon.DB.Recordset    '検索結果用Recordset
    Private vmo_Qd_Itran As New FTRLibrary.PCBank.FBWCommon.DB.Command     'コマンド文字データ 

    '----- 制御用 -----
    Private vmo_save_index As Integer              '終了時コマンドボタン
    ''' <summary>
    ''' VB arrays run from 0 to the bound, so this one has seven slots; Load fills slots 0 to 5.
    ''' </summary>
    Private ocmd_GamenStatus(6) As Button
    ''' <summary>
    ''' Six slots; Load fills slots 0 to 4.
    ''' </summary>
    Private ocsc_toolButton(5) As Button

    '----- 共通情報 -----
    '検索結果一覧表示用Recordset
    Public rec_ichiran As New FTRLibrary.PCBank.FBWCommon.DB.Recordset

    '画面制御
    Private vms_UnloadFlg As Boolean = False        'FormUnload出力

    'Form_Visibleイベントが発生する条件
    'ただし、源泉徴収の事業所・処理年月選択で対応
    Private visibleEvent As Boolean

    ''-------------------------------------------
    ''   イベント
    ''-------------------------------------------
    Private Sub FM_SIM07_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        '
        TraceLog.InfoLog(vgs_UserID, "開始")
        '
        If Not Me.Visible = True Then
            TraceLog.InfoLog(vgs_UserID, "終了")    'ログ出力
            Exit Sub
        End If

        ' Requeries only when the form is becoming visible and Load has finished; when it is
        ' hidden, or while Load is still running, the handler just logs and returns.
        If Me.visibleEvent Then
            ' データグリッドの表示処理
            GridRequery()
        Else
            TraceLog.InfoLog(vgs_UserID, "終了")    'ログ出力
            Exit Sub
        End If

        TraceLog.InfoLog(vgs_UserID, "終了")    'ログ出力

    End Sub
    ''' <summary>
    ''' Reloads the list and moves the recordset to the last remembered ID. If olbl_wk_flg is "1",
    ''' set just before the print dialog, it resets the flag to "0" and returns, so the first
    ''' requery after printing leaves the grid unchanged.
    ''' </summary>
    Private Sub GridRequery()
        Dim w_where As String

        TraceLog.DebugLog(vgs_UserID, "開始")
        '
        If olbl_wk_flg.Text = "1" Then
            olbl_wk_flg.Text = "0"
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If

        ' 納期限 is split into three two-character parts and 納付月分 into two, each run through Val and
        ' Format '@@'; e.g. "070531" gives " 7/ 5/31" and "0412" gives " 4/12". Because of the
        ' inner join, rows whose 種別コード has no match in CS種別 are not listed.
        Dim sql As String = "SELECT DISTINCTROW "
        sql += "Ｗ個税ＨＴTBL.ID, "
        sql += "Ｗ個税ＨＴTBL.委託者コード, "
        sql += "Format(Val(Mid([納期限],1,2)),'@@') & '/' & Format(Val(Mid([納期限],3,2)),'@@') & '/' & Format(Val(Mid([納期限],5,2)),'@@') AS 納期限1, "
        sql += "Format(Val(Mid([納付月分],1,2)),'@@') & '/' & Format(Val(Mid([納付月分],3,2)),'@@') AS 納付月分1, "
        sql += "Ｗ個税ＨＴTBL.委託者名カナ, "
        sql += "Ｗ個税ＨＴTBL.住所, "
        sql += "Ｗ個税ＨＴTBL.給与合計件数, "
        sql += "Ｗ個税ＨＴTBL.給与合計金額, "
        sql += "Ｗ個税ＨＴTBL.退職合計件数, "
        sql += "Ｗ個税ＨＴTBL.退職合計金額, "
        sql += "Ｗ個税ＨＴTBL.データ合計件数, "
        sql += "Ｗ個税ＨＴTBL.合計金額 "
        sql += "FROM Ｗ個税ＨＴTBL  "
        sql += "INNER JOIN CS種別 ON Ｗ個税ＨＴTBL.種別コード = CS種別.コード "
        sql += "ORDER BY Ｗ個税ＨＴTBL.ID "
        ' Execute returns a new recordset that replaces rec_ichiran; the grid is then rebound, and
        ' ResetBindings(False) refreshes the values without rebuilding the columns.
        rec_ichiran = vgo_DB.Execute(sql)

        odat_Ichiran.DataSource = rec_ichiran.DataSource
        odat_Ichiran.ResetBindings(False)

        ' When vgs_houhou is 0, the detail tool button is hidden and its menu item disabled; any
        ' other value turns both on.
        If vgs_houhou = 0 Then
            ocsc_ToolButton_0.Visible = False
            m_meisai.Enabled = False
        Else
            ocsc_ToolButton_0.Visible = True
            m_meisai.Enabled = True
        End If

        '----- 画面検索処理 -----
        If Form.ActiveForm IsNot Nothing AndAlso Form.ActiveForm.Name = "FM_SIM07" Then
            odbg_Ichiran.Focus()
        End If

        '２次以降の処理　前画面から戻った時の対応。
        If rec_ichiran.EOF Then
            TraceLog.DebugLog(vgs_UserID, "終了")    'ログ出力
            Exit Sub
        End If

        ' When vgs_SIM51 is set, the ID of the grid's current row becomes the target, and the flag
        ' is cleared so this happens only once.
        If vgs_SIM51 = True Then
            vgs_Fileno_S = odbg_Ichiran.CurrentRow.Cells("ID").Value
            vgs_SIM51 = False
        End If

        ' e.g. vgs_Fileno_S = 15 gives "[ID] = 15", searched forward with no rows skipped.
        w_where = "[ID] = " & vgs_Fileno_S
        rec_ichiran.Find(w_where, 0, FTRLibrary.mdlEnum.SearchDirectionEnum.adSearchForward)

        TraceLog.DebugLog(vgs_UserID, "終了")    'ログ出力

    End Sub
    Private Sub FM_SIM07_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim Index As Integer
        Dim w_aligu As Integer
        Dim p As Object
        TraceLog.InfoLog(vgs_UserID, "開始")
        ' Copies each column's cell alignment to its header cell.
        For Index = 0 To odbg_Ichiran.ColumnCount - 1
            w_aligu = odbg_Ichiran.Columns(Index).DefaultCellStyle.Alignment
            odbg_Ichiran.Columns(Index).HeaderCell.Style.Alignment = Val(w_aligu)
        Next

        '　データソースの設定時にもColumns(Index).Visible = True に設定されてしまうので、
        '　Visible で一括設定。
        visibleEvent = False
        Me.Visible = False

        pfss_Magic(DirectCast(Me, System.Windows.Forms.Form))

        ' The arrays let the code reach the buttons by number; slots 3 and 5 depend on the
        ' permission flags below.
        ocmd_GamenStatus(0) = ocmd_GamenStatus_0
        ocmd_GamenStatus(1) = ocmd_GamenStatus_1
        ocmd_GamenStatus(2) = ocmd_GamenStatus_2
        ocmd_GamenStatus(3) = ocmd_GamenStatus_3
        ocmd_GamenStatus(4) = ocmd_GamenStatus_4
        ocmd_GamenStatus(5) = ocmd_GamenStatus_5
        ocsc_toolButton(0) = ocsc_ToolButton_0
        ocsc_toolButton(1) = ocsc_ToolButton_1
        ocsc_toolButton(2) = ocsc_ToolButton_2
        ocsc_toolButton(3) = ocsc_ToolButton_3
        ocsc_toolButton(4) = p

        ' Button 3 is enabled only when vgs_Sec_Soushin is "1", and button 5 only when
        ' vgs_Sec_Houkoku is "1".
        If vgs_Sec_Soushin = "1" Then
            ocmd_GamenStatus(3).Enabled = True
        Else
            ocmd_GamenStatus(3).Enabled = False
        End If
        If vgs_Sec_Houkoku = "1" Then
            ocmd_GamenStatus(5).Enabled = True
        Else
            ocmd_GamenStatus(5).Enabled = False
        End If

        ' visibleEvent is set only after this line, so a VisibleChanged raised here returns
        ' without requerying.
        Me.Visible = True
        visibleEvent = True

        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub
    Private Sub FM_SIM07_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        TraceLog.InfoLog(vgs_UserID, "開始")
        ' The handler works on a local copy of Cancel and writes it back at the end. Close reasons
        ' other than UserClosing pass through unchanged, and pfss_UnloadForm runs on every user
        ' close, even one that is cancelled.
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        If UnloadMode = CloseReason.UserClosing And vms_UnloadFlg = False Then
            pfss_UnloadMSG()
            Cancel = True
        End If
        If UnloadMode = CloseReason.UserClosing Then
            pfss_UnloadForm()
        End If

        eventArgs.Cancel = Cancel
        TraceLog.InfoLog(vgs_UserID, "終了")    'ログ出力

    End Sub

    ''----- メニュー
    Public Sub m_Exit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Exit.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        ' Index 3 is the Application.Exit branch of ocsc_ToolButton_Click.
        Dim Index As Integer = 3
        ocsc_ToolButton_Click(Index)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub
    Public Sub m_Meisai_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_meisai.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        ' Index 0 opens the detail screen and does the same EOF and multi-selection checks as the
        ' tool button.
        Dim Index As Integer = 0
        ocsc_ToolButton_Click(Index)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Public Sub m_Print_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Print.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        ' Index 2 runs the print path.
        Dim Index As Integer = 2
        ocsc_ToolButton_Click(Index)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    '----- 押下ボタン -----

    Private Sub ocmd_GamenStatus_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_0.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        ' Each of these handlers passes its own button number to the shared dispatcher.
        Dim Index As Integer = 0
        ocmd_GamenStatus_Click(Index)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub
    Private Sub ocmd_GamenStatus_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_1.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        Dim Index As Integer = 1
        ocmd_GamenStatus_Click(Index)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub
    Private Sub ocmd_GamenStatus_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_2.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        Dim Index As Integer = 2
        ocmd_GamenStatus_Click(Index)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub
    Private Sub ocmd_GamenStatus_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_3.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        Dim Index As Integer = 3
        ocmd_GamenStatus_Click(Index)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub
    Private Sub ocmd_GamenStatus_4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_4.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        Dim Index As Integer = 4
        ocmd_GamenStatus_Click(Index)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub
    Private Sub ocmd_GamenStatus_5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_5.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        Dim Index As Integer = 5
        ocmd_GamenStatus_Click(Index)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    '----- 押下ボタンから呼ばれるサブルーチン -----

    Private Sub ocmd_GamenStatus_Click(ByRef vms_Index As Integer)
        TraceLog.DebugLog(vgs_UserID, "開始")
        vmo_save_index = 99

        ' Index 4 does nothing. For any other index, this form is disposed if its grid has rows
        ' and FM_SIM08 is disposed if its grid has rows, then pfss_Gamen_Status gets the index.
        If vms_Index <> 4 Then
            If Not odbg_Ichiran.RowCount = 0 Then
                Me.Dispose()
            End If
            ' Reading FM_SIM08's grid goes through its default instance, which VB creates again on
            ' the next access after Dispose.
            If Not FM_SIM08.odbg_Ichiran.Rows.Count = 0 Then
                FM_SIM08.Dispose()
            End If
            pfss_Gamen_Status(Me, vms_Index)
        End If

        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    '----- ツールボタン -----
    Private Sub ocsc_toolButton_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_0.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        ' Each tool button passes its fixed index to ocsc_ToolButton_Click.
        Dim Index As Integer = 0
        ocsc_ToolButton_Click(Index)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub
    Private Sub ocsc_toolButton_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_1.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        Dim Index As Integer = 1
        ocsc_ToolButton_Click(Index)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub
    Private Sub ocsc_toolButton_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_2.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        Dim Index As Integer = 2
        ocsc_ToolButton_Click(Index)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub
    Private Sub ocsc_toolButton_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_3.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        Dim Index As Integer = 3
        ocsc_ToolButton_Click(Index)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    '----- ツールボタンから呼ばれるサブルーチン -----

    Private Sub ocsc_ToolButton_Click(ByRef vms_Index As Integer)
        TraceLog.DebugLog(vgs_UserID, "開始")
        vmo_save_index = 99
        ' 0 opens the detail screen, 1 goes back to FM_SIM06, 2 prints, 3 exits, and any other
        ' index does nothing.
        Select Case vms_Index

            Case 0
                '（納付先明細へ）
                '１件も表示されていない場合にはボタンが押せない。
                If rec_ichiran.EOF Then
                    TraceLog.DebugLog(vgs_UserID, "終了")    'ログ出力
                    Exit Sub
                End If

                ' 複数明細選択中は明細遷移しない
                If odbg_Ichiran.SelectedRows.Count > 1 Then
                    pfss_ErrMsg(7018)
                    TraceLog.DebugLog(vgs_UserID, "終了")
                    Exit Sub
                End If
                '表示行がある場合のみフォームを破棄する
                If Not odbg_Ichiran.RowCount = 0 Then
                    Me.Dispose()
                End If
                If Not FM_SIM08.odbg_Ichiran.Rows.Count = 0 Then
                    FM_SIM08.Dispose()
                End If
                Me.Hide()
                FM_SIM08.Show()

            ' Goes back to FM_SIM06 with no row checks.
            Case 1
                Me.Dispose()
                Me.Hide()
                FM_SIM06.Show()

            Case 2
                '（プリント処理へ）
                '１件も表示されていない場合にはボタンが押せない。
                If rec_ichiran.EOF Then
                    TraceLog.DebugLog(vgs_UserID, "終了")    'ログ出力
                    Exit Sub
                End If

                ' The flag set here makes the requery that runs when this form is shown again skip
                ' once. The print runs after the modal dialog closes and its instance is disposed,
                ' whatever the dialog returned.
                vgs_olbl_Param = 2
                olbl_wk_flg.Text = "1"

                FMZ_0004.ShowDialog()
                FMZ_0004.Dispose()

                PrintOut.pnss_print_SIM51()
            Case 3
                TraceLog.DebugLog(vgs_UserID, "終了")    'ログ出力
                Application.Exit()
            Case Else
                '処理なし
        End Select

        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub
    ''---------------------------------------
    ''  マウス操作-データグリッドビュー
    ''----------------------------------------
    Private Sub odbg_Ichiran_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles odbg_Ichiran.CellMouseDown
        TraceLog.DebugLog(vgs_UserID, "開始")    'ログ出力

        ' A left click does nothing here. A right click selects the row under the pointer, and
        ' clicks on the header row (RowIndex -1) are ignored.
        Select Case e.Button
            Case MouseButtons.Left
                '左クリック

            Case MouseButtons.Right
                '右クリック（メニューを表示した後でセルを選択する）
                If Not e.RowIndex < 0 Then
                    odbg_Ichiran.Rows(e.RowIndex).Selected = True
                End If
        End Select
        TraceLog.DebugLog(vgs_UserID, "終了")    'ログ出力

    End Sub
    ''--------------------------------------------------------------------------------------------
    ''  データグリッドビューのセル移動等の処理
    '''-------------------------------------------------------------------------------------------
    Private Sub odbg_Ichiran_CurrentCellChanged(sender As Object, e As EventArgs) Handles odbg_Ichiran.CurrentCellChanged
        '
        TraceLog.DebugLog(vgs_UserID, "開始") 'ログ出力
        'ｄｖデータセットが終端の場合
        If rec_ichiran.EOF Then
            TraceLog.InfoLog(vgs_UserID, "終了") 'ログ出力
            Exit Sub
        End If

        ' CurrentRow can be Nothing, for example while the grid is being rebound; the ID saved
        ' here is what GridRequery searches for later.
        If odbg_Ichiran.CurrentRow IsNot Nothing Then
            vgs_Fileno_S = odbg_Ichiran.CurrentRow.Cells("ID").Value
        End If

        TraceLog.DebugLog(vgs_UserID, "終了") 'ログ出力

    End Sub
End Class
