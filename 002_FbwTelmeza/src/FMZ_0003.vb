' Lists registered bank accounts from the account name table in a grid, lets the user pick one or
' cancel, and passes the result on through shared state. Each time the form becomes visible it
' runs a join query, binds the result, and decides which button is shown and focused. Load runs
' first: it copies column alignments to the headers, centres the form and fills the button array
' that the visibility handler reads. Both buttons go through one dispatcher. Confirm checks that
' no more than one row is selected, copies the current row's fields into cdz_SIM.vgu_Com_K and
' sets cdz_SIM.vgs_Kouza_Flg to 1; cancel sets the flag to 0. In both cases the grid is put back
' on its first row, the recordset is closed and the form is hidden rather than closed, so it can
' be shown again.
Option Strict Off
Option Explicit On

Imports FTRLibrary.PCBank.FBWCommon.DB

Friend Class FMZ_0003
    Inherits PCBank.FBWCommon.BaseForm

#Region "変数宣言"
    '=========================================================================
    '   変数定義
    '=========================================================================
    Dim vmo_RS1 As New Recordset
    Dim vmo_save_index As Integer

    ' ボタン
    Dim ocsc_toolButton(2) As System.Windows.Forms.Button

#End Region

#Region "フォームのイベント"

    '*******************************************************************************
    '*　機能：コントロール属性変更イベント                                         *
    '*                                                                             *
    '*　説明：                                                                     *
    '*                                                                             *
    '*　備考：                                                                     *
    '*******************************************************************************
    Private Sub FMZ_0003_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        '------------------------------------------------------------------------------
        '   処理開始
        '------------------------------------------------------------------------------
        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        '------------------------------------------------------------------------------
        '   ローカル変数宣言
        '------------------------------------------------------------------------------
        Dim vls_Sql As String

        '------------------------------------------------------------------------------
        '   メインルーチン(show)
        '------------------------------------------------------------------------------
        If Not Me.Visible Then
            ' Hiding the form also raises this event; returning here keeps the query and focus
            ' logic on the show path only.
            Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        '******************************************************************************
        '*　パラメータが異なった場合の処理を記述する。
        '******************************************************************************
        vls_Sql = "SELECT DISTINCTROW "
        ' pnss_Koza_Save reads cells by these column names, including the alias 当方確認コード and
        ' CS預金種目's 内容, so renaming a column here also means changing it there.
        vls_Sql = vls_Sql & "口座名義TBL.口座登録番号, "
        vls_Sql = vls_Sql & "口座名義TBL.銀行コード, "
        ' The display name prefers the kanji text and falls back to kana when kanji is null;
        ' branch and account names below use the same fallback.
        vls_Sql = vls_Sql & "IIf(IsNull(銀行名漢字),銀行名カナ,銀行名漢字) AS 銀行名, "
        vls_Sql = vls_Sql & "口座名義TBL.銀行名漢字, "
        vls_Sql = vls_Sql & "口座名義TBL.銀行名カナ, "
        vls_Sql = vls_Sql & "口座名義TBL.支店コード, "
        vls_Sql = vls_Sql & "IIf(IsNull(支店名漢字),支店名カナ,支店名漢字) AS 支店名, "
        vls_Sql = vls_Sql & "口座名義TBL.支店名漢字, "
        vls_Sql = vls_Sql & "口座名義TBL.支店名カナ, "
        vls_Sql = vls_Sql & "口座名義TBL.科目コード, "
        ' Formatting with '0' turns the account number into plain digit text, which pnss_Koza_Save
        ' later pads with zeros as a string.
        vls_Sql = vls_Sql & "Format(口座名義TBL.口座番号,'0') As 口座番号, "
        vls_Sql = vls_Sql & "IIf(IsNull(口座名漢字),口座名カナ,口座名漢字) AS 口座名, "
        vls_Sql = vls_Sql & "口座名義TBL.口座名漢字, "
        vls_Sql = vls_Sql & "口座名義TBL.口座名カナ, "
        vls_Sql = vls_Sql & "口座名義TBL.銀行センター確認コード, "
        vls_Sql = vls_Sql & "CS預金種目.内容, "
        vls_Sql = vls_Sql & "口座名義TBL.当方センター確認コード AS 当方確認コード "
        vls_Sql = vls_Sql & "FROM 口座名義TBL "
        vls_Sql = vls_Sql & "INNER JOIN "
        ' Because this is an inner join, an account whose subject code has no CS預金種目 row does not
        ' appear in the list.
        vls_Sql = vls_Sql & "CS預金種目 ON 口座名義TBL.科目コード = CS預金種目.コード;"

        ' 口座名義TBL・MOV取得
        vmo_RS1 = cdz_Common.vgo_DB.Execute(vls_Sql)
        ' Binds the query result to odat_koza; the grid row checks further down depend on this
        ' having filled odbg_koza.
        odat_koza.DataSource = vmo_RS1.DataSource

        ' EOF straight after the query means no accounts matched.
        If vmo_RS1.EOF Then
            ' With no rows the confirm button is hidden, so pnss_Koza_Save, which reads
            ' CurrentRow, can only be reached by button when rows exist.
            ocsc_toolButton(0).Visible = False
            ocsc_toolButton(1).Focus()
        Else
            ocsc_toolButton(0).Visible = True
            odbg_koza.Focus()
        End If

        ' A second focus step based on the grid's row count: cancel is selected for an empty grid
        ' and confirm otherwise, matching the button visibility set above.
        If odbg_koza.Rows.Count = 0 Then
            ocsc_ToolButton_1.Select()
        Else
            ocsc_ToolButton_0.Select()
        End If
    End Sub

    '*******************************************************************************
    '*　機能：フォームロードイベント                                                *
    '*                                                                             *
    '*　説明：                                                                     *
    '*                                                                             *
    '*　備考：                                                                     *
    '*******************************************************************************
    Private Sub FMZ_0003_Load(ByVal eventSender As System.Object, _
                            ByVal eventArgs As System.EventArgs) _
                            Handles MyBase.Load
        '------------------------------------------------------------------------------
        '   処理開始
        '------------------------------------------------------------------------------
        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        '------------------------------------------------------------------------------
        '   ローカル変数宣言
        '------------------------------------------------------------------------------
        Dim vli_Align As Integer

        '------------------------------------------------------------------------------
        '   DatagridViewのデータセット&ヘッダー中央
        '------------------------------------------------------------------------------
        For i As Integer = 0 To odbg_koza.ColumnCount - 1
            ' The alignment passes through an Integer; Option Strict Off allows the implicit enum
            ' conversions in both directions, so each header lines up like its cells.
            vli_Align = odbg_koza.Columns(i).DefaultCellStyle.Alignment
            odbg_koza.Columns(i).HeaderCell.Style.Alignment = vli_Align
        Next

        '------------------------------------------------------------------------------
        '   フォームのセンタリング
        '------------------------------------------------------------------------------
        Call pfss_Centering(Me)

        '------------------------------------------------------------------------------
        '   フォーム上のコントロール(ボタン)を配列へ格納
        '------------------------------------------------------------------------------
        ocsc_toolButton(0) = ocsc_ToolButton_0
        ' The array has to be filled before VisibleChanged uses ocsc_toolButton(0) and (1); only
        ' two of its three slots are set.
        ocsc_toolButton(1) = ocsc_ToolButton_1

        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
#End Region

#Region "ボタンクリック"
    ''' <summary>
    ''' Both click handlers only log and pass a fixed index to ocsc_ToolButton_Click.
    ''' </summary>
    Private Sub ocsc_toolButton_0_Click(ByVal eventSender As System.Object, _
                                        ByVal eventArgs As System.EventArgs) _
                                        Handles ocsc_ToolButton_0.Click
        '------------------------------------------------------------------------------
        '   処理開始
        '------------------------------------------------------------------------------
        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Call ocsc_ToolButton_Click(0)

        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_toolButton_1_Click(ByVal eventSender As System.Object, _
                                        ByVal eventArgs As System.EventArgs) _
                                        Handles ocsc_ToolButton_1.Click
        '------------------------------------------------------------------------------
        '   処理開始
        '------------------------------------------------------------------------------
        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Call ocsc_ToolButton_Click(1)

        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Index 0 saves the current row and 1 cancels; any other value does nothing. Index is ByRef,
    ''' but the callers pass literals, so nothing flows back to them.
    ''' </summary>
    Private Sub ocsc_ToolButton_Click(ByRef Index As Integer)
        '------------------------------------------------------------------------------
        '   処理開始
        '------------------------------------------------------------------------------
        Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        vmo_save_index = 99

        Select Case Index
            ' 確定ボタン押下時
            Case 0
                Call pnss_Koza_Save()

                ' キャンセルボタン押下時
            Case 1
                Call pnss_Koza_Cancel()

        End Select

        Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
#End Region

#Region "関数"
    '*******************************************************************************
    '*　機能：口座情報設定解除処理                                                 *
    '*                                                                             *
    '*　説明：                                                                     *
    '*                                                                             *
    '*　備考：                                                                     *
    '*******************************************************************************
    Private Sub pnss_Koza_Cancel()
        '------------------------------------------------------------------------------
        '   処理開始
        '------------------------------------------------------------------------------
        Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        ' 明細データ選択フラグを「選択しない」へ
        cdz_SIM.vgs_Kouza_Flg = 0

        If odbg_koza.Rows.Count <> 0 Then
            ' Leaves the first row selected and current before the recordset is closed and the
            ' form is hidden.
            odbg_koza.Rows(0).Selected = True

            '再描写
            odbg_koza.CurrentCell = odbg_koza.Rows(0).Cells(2)
            ' Moving the current cell to column 2 and then to column 1 makes the grid change cell
            ' even when (0,1) is already current.
            odbg_koza.CurrentCell = odbg_koza.Rows(0).Cells(1)
        End If

        ' RS閉じる
        Call vmo_RS1.Close()

        ' 画面を閉じる
        Me.Hide()

        Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Returns 1 after showing message 7018 when more than one row is selected, otherwise 0. Zero
    ''' selected rows passes, since the caller reads CurrentRow rather than the selection.
    ''' </summary>
    Private Function pnfs_SelectRow_Check() As Integer
        '------------------------------------------------------------------------------
        '   処理開始
        '------------------------------------------------------------------------------
        Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim vli_ErrInfo As Short
        '------------------------------------------------------------------------------
        '   戻り値初期設定
        '------------------------------------------------------------------------------
        pnfs_SelectRow_Check = 0

        If odbg_koza.SelectedRows.Count > 1 Then
            '選択行エラー
            vli_ErrInfo = 7018
            Call pfss_ErrMsg(vli_ErrInfo)
            pnfs_SelectRow_Check = 1
        End If

        Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Function

    '*******************************************************************************
    '*　機能：口座情報設定登録処理                                                 *
    '*                                                                             *
    '*　説明：                                                                     *
    '*                                                                             *
    '*　備考：                                                                     *
    '*******************************************************************************
    Private Sub pnss_Koza_Save()
        '------------------------------------------------------------------------------
        '   処理開始
        '------------------------------------------------------------------------------
        Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        '------------------------------------------------------------------------------
        '   データ存在チェック
        '------------------------------------------------------------------------------
        '選択行エラーチェックの結果チェック
        If pnfs_SelectRow_Check() = 1 Then
            ' On a multi-row selection the form stays open and vgs_Kouza_Flg keeps its previous
            ' value.
            Exit Sub
        End If

        ' 明細データ選択フラグを「選択する」へ
        cdz_SIM.vgs_Kouza_Flg = 1

        '科目コード = 2:普通、3:当座
        '比較用ファイルの科目コード = 1：普通、　2:当座
        cdz_SIM.vgu_Com_K.vgs_KouzaTourokuNo = Me.odbg_koza.CurrentRow.Cells("口座登録番号").Value
        ' Values come from CurrentRow, the row holding the current cell, not from SelectedRows.
        ' Cells copied without & "" keep their raw value, while appending an empty string turns a
        ' database null into an empty string.
        cdz_SIM.vgu_Com_K.vgs_BankCd = Me.odbg_koza.CurrentRow.Cells("銀行コード").Value
        cdz_SIM.vgu_Com_K.vgs_BankNmKanji = Me.odbg_koza.CurrentRow.Cells("銀行名漢字").Value & ""
        cdz_SIM.vgu_Com_K.vgs_BankNmKana = Me.odbg_koza.CurrentRow.Cells("銀行名カナ").Value & ""
        cdz_SIM.vgu_Com_K.vgs_SitenCd = Me.odbg_koza.CurrentRow.Cells("支店コード").Value
        cdz_SIM.vgu_Com_K.vgs_SitenNmKanji = Me.odbg_koza.CurrentRow.Cells("支店名漢字").Value & ""
        cdz_SIM.vgu_Com_K.vgs_SitenNmKana = Me.odbg_koza.CurrentRow.Cells("支店名カナ").Value & ""
        cdz_SIM.vgu_Com_K.vgs_KamokuCd = Me.odbg_koza.CurrentRow.Cells("科目コード").Value
        ' PadLeft to 10, then Mid from position 4 for 7 characters, keeps the last 7 digits of a
        ' 10-wide number. "123" becomes "0000000123" and then "0000123"; "12345678" becomes
        ' "0012345678" and then "2345678". Values longer than 10 are not padded, so Mid takes
        ' characters 4 to 10.
        cdz_SIM.vgu_Com_K.vgs_KouzaNo = Mid(Me.odbg_koza.CurrentRow.Cells("口座番号").Value.PadLeft(10, "0"), 4, 7)
        cdz_SIM.vgu_Com_K.vgs_KouzaNmKanji = Me.odbg_koza.CurrentRow.Cells("口座名漢字").Value & ""
        cdz_SIM.vgu_Com_K.vgs_KouzaNmKana = Me.odbg_koza.CurrentRow.Cells("口座名カナ").Value & ""
        cdz_SIM.vgu_Com_K.vgs_BankKakuninCd = Me.odbg_koza.CurrentRow.Cells("銀行センター確認コード").Value
        cdz_SIM.vgu_Com_K.vgs_kamokuNaiyo = Me.odbg_koza.CurrentRow.Cells("内容").Value
        cdz_SIM.vgu_Com_K.vgs_TohoKakuninCd = Me.odbg_koza.CurrentRow.Cells("当方確認コード").Value & ""

        ' This is the same row-0 reset as in pnss_Koza_Cancel, done after the copy above so that
        ' the copy still reads the user's row.
        If odbg_koza.Rows.Count <> 0 Then
            odbg_koza.Rows(0).Selected = True

            '再描写
            odbg_koza.CurrentCell = odbg_koza.Rows(0).Cells(2)
            odbg_koza.CurrentCell = odbg_koza.Rows(0).Cells(1)
        End If

        ' RS閉じる
        Call vmo_RS1.Close()

        ' 画面を閉じる
        Me.Hide()

        Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
#End Region

#Region "コントロールのイベント"
    Private Sub odbg_koza_RowEnter(ByVal sender As Object, _
                                   ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
                                   Handles odbg_koza.RowEnter
        '------------------------------------------------------------------------------
        '   処理開始
        '------------------------------------------------------------------------------
        Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        ' Skips when the recordset is empty; RowEnter can also fire while the grid is being bound
        ' in VisibleChanged.
        If vmo_RS1.EOF Then
            Exit Sub
        End If

        ' Selecting the entered row keeps the highlight on the row the current cell moves to,
        ' which is the row pnss_Koza_Save reads as CurrentRow.
        If odbg_koza.RowCount = 0 Then
        Else
            ' 再描画
            odbg_koza.Rows(e.RowIndex).Selected = True
        End If

        Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
#End Region

End Class
