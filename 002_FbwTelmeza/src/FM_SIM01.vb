' Drives a Windows Forms list screen over 個税ＨＴTBL header rows whose 種別コード is 99, together with
' their 個税ＤTBL detail rows, both keyed by ファイル識別番号. GridRequery rebuilds the recordset rec_ichiran
' and binds it to the grid through odat_Ichiran. RowEnter and CurrentCellChanged keep the global
' vgs_FileNO and the recordset position in step with the row the user is on. Menu items, tool
' buttons and status buttons all funnel into two index-based dispatchers, which check the
' selection and then copy, delete, merge, print, transfer, import or open other screens. Rows
' whose 処理状態 is 2 go through pfss_KanriKey_Check and continue only when
' FMZ_0012.Instance.ButtonResult is 1, after which pnss_head_update sets them back to 処理状態 1. The
' label olbl_wk_flg and the flag vms_UnCancel are shared by these paths and decide whether the
' refresh after a dialog runs in full, in part or not at all.
Option Strict Off
Option Explicit On
Partial Friend Class FM_SIM01
    Inherits PCBank.FBWCommon.BaseForm


    Private vmo_RS1 As New FTRLibrary.PCBank.FBWCommon.DB.Recordset    'レコードセット共通エリア
    ''' <summary>
    ''' Set to 99 on entry to both ocmd_GamenStatus_Click and ocsc_ToolButton_Click.
    ''' </summary>
    Private vmo_save_index As Integer                       'ボタン押下時の退避

    ''' <summary>
    ''' Upper bound 6 gives seven slots, and Load fills slots 0 to 5 with the designer buttons
    ''' ocmd_GamenStatus_0 to _5 so that the permission and RowEnter code can switch them by number.
    ''' Slots 1 to 3 are the same objects that GridRequery reaches by their own names.
    ''' </summary>
    Private ocmd_GamenStatus(6) As Windows.Forms.Button     '画面常駐のコマンドボタン
    ''' <summary>
    ''' Upper bound 10 gives eleven slots, and Load fills slots 0 to 9. Slot 6 receives the local
    ''' ods_EventData, which is never assigned, so it holds Nothing, and slot 10 is never filled.
    ''' Any code that indexes either slot must check for Nothing first.
    ''' </summary>
    Private ocsc_toolButton(10) As Windows.Forms.Button     'ツールボタン

    ''' <summary>
    ''' Rebuilt by every GridRequery call and bound to the grid through odat_Ichiran, so its row
    ''' order is taken to be the grid's row order. CurrentCellChanged copies the grid row index into
    ''' RecordPostion, and GridRequery uses RecordPostion as a grid row index after Find.
    ''' </summary>
    Public rec_ichiran As FTRLibrary.PCBank.FBWCommon.DB.Recordset     '一覧用レコードセット

    ''' <summary>
    ''' Read in FormClosing: while it is False, a close that the user starts runs pfss_UnloadMSG and
    ''' is cancelled.
    ''' </summary>
    Private vms_UnloadFlg As Boolean = False                '!でウィンドウを閉じる際に利用する（Warning回避）
    ''' <summary>
    ''' Load sets this False before it touches Visible and sets it True only after its own Visible =
    ''' True. The VisibleChanged events that Load itself raises therefore skip the grid reload,
    ''' while later showings of the form do reload.
    ''' </summary>
    Private visibleEvent As Boolean         'FormがLoad艮のイベントのみ実行するためのFlg
    Private vms_beftime As String
    ''' <summary>
    ''' Set by pnss_RecordDel when no grid rows remain after a delete. The next GridRequery treats
    ''' it like an empty recordset, disables and hides the row commands, and then clears it.
    ''' </summary>
    Private btn_Delflg As Boolean = False

    '結合取消処理
    Public vms_UnCancel As Boolean = True

    '-------------------------------------------------------------------------------
    '   履歴ログの情報
    '-------------------------------------------------------------------------------
    Private RirekiInfo As PCBank.FBWCommon.RirekiLog.strRirekiInfo

    '-------------------------------------------------------------------------------
    '   一覧を１行選択以外で複数に一覧を隠す為のフラグ
    '-------------------------------------------------------------------------------
    Private vms_HideFlg As Boolean

    ''' <summary>
    ''' Writes 処理状態 1 and the current time into 作成日 of the 個税ＨＴTBL row for the grid's current
    ''' ファイル識別番号, inside its own transaction. The dispatchers and the double-click handler call it
    ''' after a status-2 row passes the management key check, and directly for status-4 rows. An
    ''' error is logged, shown with MsgBox and rolled back. Being a Sub, it tells the caller
    ''' nothing, and every caller continues either way.
    ''' </summary>
    Private Sub pnss_head_update()
        '==============================================================================
        '処理　　：処理状態の更新
        '戻り値　：False = 失敗
        '==============================================================================
        '変更履歴：
        '　2007/09/07　SIS140対応
        '==============================================================================
        Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")

        Dim ols_fld As String
        Dim ols_Val As String
        Dim tmpRs As New FTRLibrary.PCBank.FBWCommon.DB.Recordset

        Try
            vgo_DB.BeginTrans()

            '２次 ADD START
            'AG履歴情報上記情報を取得する
            ols_fld = "SELECT DISTINCTROW 個税ＨＴTBL.ファイル識別番号, 個税ＨＴTBL.処理状態, 個税ＨＴTBL.作成日 "
            ols_fld = ols_fld & "FROM  個税ＨＴTBL "
            ' The key comes from CurrentRow, not from the selection, so callers must make sure the
            ' current row is the file they mean. CInt raises an error, handled by the Catch below,
            ' when the cell cannot be converted.
            ols_fld = ols_fld & "Where 個税ＨＴTBL.ファイル識別番号 = " & CInt(odbg_Ichiran.CurrentRow.Cells("ファイル識別番号").Value)

            tmpRs = vgo_DB.Execute(ols_fld)
            ' The two fields are changed in the fetched row and written back by Update.
            ' rec_ichiran is not re-queried here, so the bound list only sees the change on a
            ' later refresh.
            tmpRs.Fields("処理状態").Value = 1
            tmpRs.Fields("作成日").Value = Now
            '２次 ADD END
            tmpRs.Update()
            tmpRs.Close()

            vgo_DB.CommitTrans()
            odat_Ichiran.ResetBindings(False)

            Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub

        Catch ex As Exception
            Call PCBank.FBWCommon.TraceLog.ErrorLog(vgs_UserID, ex)
            MsgBox(ErrorToString())
            ' RollbackTrans runs only after the message box is dismissed, so the transaction stays
            ' open while the error is on screen.
            vgo_DB.RollbackTrans()
            If tmpRs IsNot Nothing Then tmpRs.Close()
        End Try
        ' Reached only through the Catch path, because the successful path leaves through Exit Sub
        ' above.
        Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Copies the header row of the grid's current file into a new 個税ＨＴTBL row, then copies all of
    ''' that file's 個税ＤTBL detail rows under the new number, within one BeginTrans. The new header
    ''' gets 作成日 = Now, 処理状態 1 and 転送状態 0, and its number is read from Rs_wk.NewNo after Update.
    ''' Case 2 of ocsc_ToolButton_Click calls it after checking that rows exist, that at most one is
    ''' selected, and, for a status-2 source, that the management key passed.
    ''' </summary>
    Private Sub ossc_Copy_Click()
        '==============================================================================
        '　機能：コピー処理
        '　戻り値：
        '==============================================================================
        '　変更履歴：
        '　 2007/11/12　C426対応
        '==============================================================================
        Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")

        Dim Rs As New FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim Rs_wk As New FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim cmd1 As New FTRLibrary.PCBank.FBWCommon.DB.Command
        Dim db_txyoudb As New FTRLibrary.PCBank.FBWCommon.DB.Database

        Dim ols_fld As String
        Dim ll_File As Integer
        Dim Sikibetu_No As Integer
        Dim i_sqr As Integer
        Dim l_MeisaiFileNo As Integer

        Try
            '------------------------------------------------------------
            '   ＨＴその他報告書テーブル
            '------------------------------------------------------------
            vgo_DB.BeginTrans()

            Rs_wk.DataSource = rec_ichiran.DataSource
            ' Sikibetu_No is the source file's number. It is used only in the two source queries,
            ' never as a written key.
            Sikibetu_No = Val(odbg_Ichiran.CurrentRow.Cells("ファイル識別番号").Value)

            'コピー先レコードセットOPEN
            Rs_wk = vgo_DB.Execute("個税ＨＴTBL")

            'SELECT文発行

            ols_fld = "SELECT DISTINCTROW "
            ' The copy loop below pairs these columns with Rs_wk's fields by position, not by
            ' name. This list must therefore keep the same order as the columns of 個税ＨＴTBL that
            ' Rs_wk opens; adding, removing or moving a column in either place shifts every value
            ' after it.
            ols_fld = ols_fld & "個税ＨＴTBL.ファイル識別番号, "
            ols_fld = ols_fld & "個税ＨＴTBL.種別名, "
            ols_fld = ols_fld & "個税ＨＴTBL.ファイル内容, "
            ols_fld = ols_fld & "個税ＨＴTBL.作成者, "
            ols_fld = ols_fld & "個税ＨＴTBL.作成日, "
            ols_fld = ols_fld & "個税ＨＴTBL.銀行センター確認コード, "
            ols_fld = ols_fld & "個税ＨＴTBL.処理状態, "
            ols_fld = ols_fld & "個税ＨＴTBL.データ区分１, "
            ols_fld = ols_fld & "個税ＨＴTBL.種別コード, "
            ols_fld = ols_fld & "個税ＨＴTBL.ＣＤ区分, "
            ols_fld = ols_fld & "個税ＨＴTBL.委託者コード, "
            ols_fld = ols_fld & "個税ＨＴTBL.取引支店コード, "
            ols_fld = ols_fld & "個税ＨＴTBL.納期限, "
            ols_fld = ols_fld & "個税ＨＴTBL.納付月分, "
            ols_fld = ols_fld & "個税ＨＴTBL.委託者名漢字, "
            ols_fld = ols_fld & "個税ＨＴTBL.委託者名カナ, "
            ols_fld = ols_fld & "個税ＨＴTBL.住所漢字, "
            ols_fld = ols_fld & "個税ＨＴTBL.住所カナ, "
            ols_fld = ols_fld & "個税ＨＴTBL.データ区分８, "
            ols_fld = ols_fld & "個税ＨＴTBL.給与合計件数, "
            ols_fld = ols_fld & "個税ＨＴTBL.給与合計金額, "
            ols_fld = ols_fld & "個税ＨＴTBL.退職合計件数, "
            ols_fld = ols_fld & "個税ＨＴTBL.退職合計金額, "
            ols_fld = ols_fld & "個税ＨＴTBL.合計件数, "
            ols_fld = ols_fld & "個税ＨＴTBL.データ送信件数, "
            ols_fld = ols_fld & "個税ＨＴTBL.データ合計件数, "
            ols_fld = ols_fld & "個税ＨＴTBL.合計金額, "
            ols_fld = ols_fld & "個税ＨＴTBL.銀行コード, "
            ols_fld = ols_fld & "個税ＨＴTBL.銀行名漢字, "
            ols_fld = ols_fld & "個税ＨＴTBL.銀行名カナ, "
            ols_fld = ols_fld & "個税ＨＴTBL.支店コード, "
            ols_fld = ols_fld & "個税ＨＴTBL.支店名漢字, "
            ols_fld = ols_fld & "個税ＨＴTBL.支店名カナ, "
            ols_fld = ols_fld & "個税ＨＴTBL.預金種目, "
            ols_fld = ols_fld & "個税ＨＴTBL.口座番号, "
            ols_fld = ols_fld & "個税ＨＴTBL.ソート順, "
            ols_fld = ols_fld & "個税ＨＴTBL.当方センター確認コード "
            ols_fld = ols_fld & "From 個税ＨＴTBL "
            ols_fld = ols_fld & "WHERE (((個税ＨＴTBL.ファイル識別番号)=" & Sikibetu_No & "));"

            Rs = vgo_DB.Execute(ols_fld)

            'データセットに追加開始
            Rs_wk.AddNew(True)

            'フィールドの数を取得するためインクリメント変数を利用したLOOP
            For i_sqr = 1 To Rs.DataSource.Columns.Count - 1
                ' Worked count: the SELECT lists 37 columns, so Columns.Count - 1 is 36 and i_sqr
                ' runs from 1 to 36. That copies everything except index 0, ファイル識別番号, which the
                ' new row takes from its own numbering and which is read back through NewNo.
                Rs_wk.Fields(i_sqr).Value = Rs.Fields(i_sqr).Value
            Next

            ' These three assignments come after the loop so that they overwrite whatever the loop
            ' or the table put there. The copy starts as a 処理状態 1, 転送状態 0 record stamped with the
            ' current time.
            Rs_wk.Fields("作成日").Value = Now
            Rs_wk.Fields("処理状態").Value = 1   '前データをコピーし、処理状態を"作成中"にする。
            Rs_wk.Fields("転送状態").Value = 0   '前データをコピーし、転送状態を"未転送"にする。

            '取得した新規のファイル番号を返す
            If Not IsDBNull(Rs_wk.Fields("ファイル識別番号").Value) Then
                ll_File = Val(Rs_wk.Fields("ファイル識別番号").Value)
            End If
            Rs_wk.Update()
            ' Whatever was read above, ll_File ends up as NewNo from this Update. It becomes the
            ' ファイル識別番号 written into every copied detail row and is passed to pffs_Post_HTBL.
            ll_File = Rs_wk.NewNo

            Rs.Close()
            Rs_wk.Close()

            'ヘッダー新処理処理相違！！
            Dim lo_File As Integer
            Dim lo_pattern As Integer
            ' The arguments mirror the other pffs_Post_HTBL calls in this class: 99, the 種別コード
            ' that GridRequery lists, then the file number, then 0. Here the file number is the
            ' new copy's number rather than vgs_FileNO.
            lo_File = 99
            lo_pattern = 0
            ' A False result ends the copy before any detail rows are copied.
            If pffs_Post_HTBL(lo_File, ll_File, lo_pattern) = False Then
                'マジックコード更新Err済なのでそのまま抜ける
                Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
                Exit Sub
            End If

            '------------------------------------------------------------
            '   ＮＴその他報告書テーブル
            '------------------------------------------------------------
            '給与所得…処理区分「3」
            Rs_wk = vgo_DB.Execute("個税ＤTBL")

            ' This query reads the source file's detail rows only to learn whether any exist. The
            ' actual copy is the INSERT … SELECT below, which reads the same rows again inside the
            ' database.
            ols_fld = "SELECT DISTINCTROW "
            ols_fld = ols_fld & "個税ＤTBL.ファイル識別番号, "
            ols_fld = ols_fld & "個税ＤTBL.ID, "
            ols_fld = ols_fld & "個税ＤTBL.データ区分２, "
            ols_fld = ols_fld & "個税ＤTBL.市町村コード, "
            ols_fld = ols_fld & "個税ＤTBL.市町村名漢字, "
            ols_fld = ols_fld & "個税ＤTBL.市町村名カナ, "
            ols_fld = ols_fld & "個税ＤTBL.指定番号, "
            ols_fld = ols_fld & "個税ＤTBL.給与所得者異動コード, "
            ols_fld = ols_fld & "個税ＤTBL.給与件数, "
            ols_fld = ols_fld & "個税ＤTBL.給与金額, "
            ols_fld = ols_fld & "個税ＤTBL.退職者件数, "
            ols_fld = ols_fld & "個税ＤTBL.退職者金額, "
            ols_fld = ols_fld & "個税ＤTBL.合計件数, "
            ols_fld = ols_fld & "個税ＤTBL.合計金額, "
            ols_fld = ols_fld & "個税ＤTBL.人員, "
            ols_fld = ols_fld & "個税ＤTBL.支払金額, "
            ols_fld = ols_fld & "個税ＤTBL.市町村民税, "
            ols_fld = ols_fld & "個税ＤTBL.都道府県民税, "
            ols_fld = ols_fld & "個税ＤTBL.明細作成日, "
            ols_fld = ols_fld & "個税ＤTBL.通番 "
            ols_fld = ols_fld & "From 個税ＤTBL "
            ols_fld = ols_fld & "WHERE (((個税ＤTBL.ファイル識別番号)=" & Sikibetu_No & "));"

            Rs = vgo_DB.Execute(ols_fld)

            ' With no detail rows, the header copy alone is committed and the method ends, leaving
            ' the new file with a header and no details.
            If Rs.EOF = True Then
                vgo_DB.CommitTrans()
                Rs.Close()
                Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
                Exit Sub
            End If

            Rs.MoveLast()
            i_sqr = Rs.RecordCount
            Rs.MoveFirst()

            'COPY先のQuery文
            ols_fld = "INSERT INTO 個税ＤTBL "
            ' The INSERT names every detail column except ID, so the table supplies new ID values.
            ' In the SELECT part the new header number ll_File appears as a literal where the
            ' source ファイル識別番号 would be, and all other columns carry over unchanged.
            ols_fld = ols_fld & "( "
            ols_fld = ols_fld & "ファイル識別番号, "
            ols_fld = ols_fld & "データ区分２, "
            ols_fld = ols_fld & "市町村コード, "
            ols_fld = ols_fld & "市町村名漢字, "
            ols_fld = ols_fld & "市町村名カナ, "
            ols_fld = ols_fld & "指定番号, "
            ols_fld = ols_fld & "給与所得者異動コード, "
            ols_fld = ols_fld & "給与件数, "
            ols_fld = ols_fld & "給与金額, "
            ols_fld = ols_fld & "退職者件数, "
            ols_fld = ols_fld & "退職者金額, "
            ols_fld = ols_fld & "合計件数, "
            ols_fld = ols_fld & "合計金額, "
            ols_fld = ols_fld & "人員, "
            ols_fld = ols_fld & "支払金額, "
            ols_fld = ols_fld & "市町村民税, "
            ols_fld = ols_fld & "都道府県民税, "
            ols_fld = ols_fld & "明細作成日, "
            ols_fld = ols_fld & "通番 )"
            ols_fld = ols_fld & "SELECT DISTINCTROW "
            ols_fld = ols_fld & ll_File & ","  '２次 上と同様に変数のキャスト
            ols_fld = ols_fld & "個税ＤTBL.データ区分２, "
            ols_fld = ols_fld & "個税ＤTBL.市町村コード, "
            ols_fld = ols_fld & "個税ＤTBL.市町村名漢字, "
            ols_fld = ols_fld & "個税ＤTBL.市町村名カナ, "
            ols_fld = ols_fld & "個税ＤTBL.指定番号, "
            ols_fld = ols_fld & "個税ＤTBL.給与所得者異動コード, "
            ols_fld = ols_fld & "個税ＤTBL.給与件数, "
            ols_fld = ols_fld & "個税ＤTBL.給与金額, "
            ols_fld = ols_fld & "個税ＤTBL.退職者件数, "
            ols_fld = ols_fld & "個税ＤTBL.退職者金額, "
            ols_fld = ols_fld & "個税ＤTBL.合計件数, "
            ols_fld = ols_fld & "個税ＤTBL.合計金額, "
            ols_fld = ols_fld & "個税ＤTBL.人員, "
            ols_fld = ols_fld & "個税ＤTBL.支払金額, "
            ols_fld = ols_fld & "個税ＤTBL.市町村民税, "
            ols_fld = ols_fld & "個税ＤTBL.都道府県民税, "
            ' Now goes in as a #…# date literal built from its string form. Every copied detail
            ' row therefore gets the same 明細作成日, the moment this SQL text was built, instead of
            ' the source row's value.
            ols_fld = ols_fld & "#" & Now & "#, "
            ols_fld = ols_fld & "個税ＤTBL.通番 "
            ols_fld = ols_fld & "From 個税ＤTBL "
            ols_fld = ols_fld & "WHERE 個税ＤTBL.ファイル識別番号=" & Sikibetu_No & ";"

            Call vgo_DB.ExecuteNonQuery(ols_fld, True)

            ' This commit covers the header insert from Rs_wk.Update as well as the detail insert,
            ' since both ran after the single BeginTrans at the top.
            vgo_DB.CommitTrans()
            Rs.Close()
            '-------------------------------------------------------------
            Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub

        Catch ex As Exception
            Call PCBank.FBWCommon.TraceLog.ErrorLog(vgs_UserID, ex)
            MsgBox(ErrorToString())
            ' Any error caught here rolls back the work done since BeginTrans in either stage.
            vgo_DB.RollbackTrans()
        End Try
        Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    '----------------------------------------------------------------------------
    ' 機能      : レコード削除処理（履歴追加済）
    ' 返り値    :
    ' 機能説明  : fm_sim01 ～レコード削除～
    '----------------------------------------------------------------------------
    Private Sub pnss_RecordDel()
        ' Deletes the selected files. For each file the 個税ＤTBL detail rows go first and then the
        ' 個税ＨＴTBL header, all inside one transaction, followed by a history record written through
        ' RirekiLog.pfss_RirekiJoho. A single selection logs that row's deadline, send count,
        ' total and account details; a multi-row selection logs one entry carrying only the count.
        ' Status-2 rows in the selection require the management key first, and the user must
        ' confirm message 4074 before anything is deleted.
        Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")

        Dim responnse As Integer

        Dim title_no As String
        Dim sekyu_no As Integer
        Dim ols_Msg As String                       '確認メッセージ
        Dim sql As String
        Dim Item_Selected As Integer
        Dim li_cc As Integer
        Dim chk_sw As Boolean

        '２次 履歴情報設定
        With RirekiInfo
            ' RirekiInfo gets its defaults before the Try begins, so the failure entry written in
            ' the Catch also carries the user, the program id FM_SIM01 and operation id 230.
            .UseDateTime = Now()        '処理日時
            .UserID = vgs_UserID        'ユーザーID
            .ProgramID = "FM_SIM01"
            .OperateID = "230"
            .ResultID = "0"             '処理結果：正常
            ' CDate(Nothing) gives the default Date value and stands for "no date". The single-row
            ' path replaces it with the row's 納期限1.
            .FurikomiDate = CDate(Nothing)
            .TotalCount = 0
            .TotalValue = 0
        End With

        Try
            chk_sw = True
            Item_Selected = odbg_Ichiran.SelectedRows.Count
            ' With no row selected, message 7287 is shown and nothing is deleted.
            If Item_Selected = 0 Then
                Call pfss_ErrMsg(7287)
                Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
                Exit Sub
            End If

            If rec_ichiran.EOF = True Then
                Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
                Exit Sub
            End If

            '**************************************************************************
            '   処理状態チェック（作成中に指定があればチェック開始）
            '**************************************************************************
            If Item_Selected = 0 Then
                If odbg_Ichiran.CurrentRow.Cells("処理状態").Value = 2 Then
                    chk_sw = False
                End If
            Else
                '   選択された
                '既存行選択
                For Each row As Windows.Forms.DataGridViewRow In odbg_Ichiran.SelectedRows
                    ' One selected row with 処理状態 2 is enough to require the management key once
                    ' for the whole delete, so the loop stops at the first such row.
                    If row.Cells("処理状態").Value = 2 Then
                        chk_sw = False
                        Exit For
                    End If
                Next
            End If
            If chk_sw = False Then
                ' After pfss_KanriKey_Check, the delete continues only when ButtonResult on the
                ' shared FMZ_0012 instance is 1. Any other value ends the method with nothing
                ' changed.
                Call pfss_KanriKey_Check()

                '２次 管理キー認証処理 INSERT START 2012/08/13
                If PCBank.FBWCommon.FMZ_0012.Instance.ButtonResult = 1 Then
                Else
                    Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
                    Exit Sub
                End If
                '２次 INSERT END 2012/08/13
            End If

            ' Pending window messages are processed before the selection is read again below.
            Windows.Forms.Application.DoEvents()
            '割り込みチェック
            If odbg_Ichiran.CurrentRow.Selected = False Then
                ' When the current row is not among the selected rows, the current cell is moved
                ' onto the first selected row so that CurrentRow points at a row being deleted.
                ' The selected indices are saved before the move and every saved row is
                ' re-selected afterwards, so the confirmation counts the rows the user picked.
                Dim SelectedItems As Windows.Forms.DataGridViewSelectedRowCollection
                SelectedItems = odbg_Ichiran.SelectedRows()
                Dim updateRows As New System.Collections.Generic.List(Of Integer)
                For i As Integer = SelectedItems.Count - 1 To 0 Step -1
                    updateRows.Add(SelectedItems(i).Index)
                Next
                odbg_Ichiran.CurrentCell = SelectedItems(0).Cells(0)
                For Each index As Integer In updateRows
                    odbg_Ichiran.Rows(index).Selected = True
                Next
            End If
            ' The confirmation shows the number of selected rows. Answering No leaves every table
            ' untouched, because the transaction has not started yet.
            responnse = PCBank.FBWCommon.MessageService.DispMsg(4074, New String() {CStr(odbg_Ichiran.SelectedRows.Count), "納付先明細"})
            If responnse = MsgBoxResult.No Then
                Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
                Exit Sub
            End If

            vgo_DB.BeginTrans()

            ' The selection is counted again because the key dialog, the re-selection and the
            ' confirmation all run between the first count and this one.
            Item_Selected = odbg_Ichiran.SelectedRows.Count

            '**************************************************************************
            '   一覧選択があった場合の処理
            '**************************************************************************
            If Item_Selected = 1 Then   '１件の場合
                ' The single-row path reads CurrentRow, which the block above moved onto the
                ' selected row if it was elsewhere.
                With odbg_Ichiran.CurrentRow
                    '２次 履歴情報追加
                    RirekiInfo.UseDateTime = Now()
                    '２次 履歴情報更新
                    RirekiInfo.FurikomiDate = CDate(IIf(IsDBNull(.Cells("納期限1").Value), Nothing, .Cells("納期限1").Value))
                    ' A null or non-numeric データ送信件数 logs as 0; otherwise its Integer value is
                    ' logged.
                    If IsDBNull(.Cells("データ送信件数").Value) Then
                        RirekiInfo.TotalCount = 0
                    Else
                        If IsNumeric(.Cells("データ送信件数").Value) Then
                            RirekiInfo.TotalCount = CType(.Cells("データ送信件数").Value, Integer)
                        Else
                            RirekiInfo.TotalCount = 0
                        End If
                    End If
                    Dim wkstr As String
                    If IsDBNull(.Cells("合計金額").Value) Then
                        RirekiInfo.TotalValue = 0
                    Else
                        ' The last character of the 合計金額 text is cut off before parsing. Text such
                        ' as "12000X" becomes "12000" and logs 12000, while text that is still not
                        ' numeric after the cut logs 0.
                        wkstr = Microsoft.VisualBasic.Left(CType(.Cells("合計金額").Value, String), Microsoft.VisualBasic.Len(.Cells("合計金額").Value) - 1)
                        If IsNumeric(wkstr) Then
                            RirekiInfo.TotalValue = CType(wkstr, Decimal)
                        Else
                            RirekiInfo.TotalValue = 0
                        End If
                    End If

                    ' OtherInfo joins six cells with commas and writes an empty field for each
                    ' null, so each value keeps its position. For example, content A, a null bank
                    ' code, branch 001, type B, account 1234567 and consignor 0001 give
                    ' "A,,001,B,1234567,0001".
                    wkstr = IIf(IsDBNull(.Cells("ファイル内容").Value), "", .Cells("ファイル内容").Value) & ","
                    wkstr += IIf(IsDBNull(.Cells("銀行コード").Value), "", .Cells("銀行コード").Value) & ","
                    wkstr += IIf(IsDBNull(.Cells("支店コード").Value), "", .Cells("支店コード").Value) & ","
                    wkstr += IIf(IsDBNull(.Cells("CS預金種目内容").Value), "", .Cells("CS預金種目内容").Value) & ","
                    wkstr += IIf(IsDBNull(.Cells("口座番号").Value), "", .Cells("口座番号").Value) & ","
                    wkstr += IIf(IsDBNull(.Cells("委託者コード").Value), "", .Cells("委託者コード").Value)
                    RirekiInfo.OtherInfo = wkstr
                    RirekiInfo.ResultID = "0"

                    ' Details are deleted before the header for the same ファイル識別番号. Both statements
                    ' run inside the transaction opened above, so an error in either goes to the
                    ' Catch and its rollback.
                    sql = "delete from 個税ＤTBL "
                    sql = sql & "where ファイル識別番号 = " & CInt(.Cells("ファイル識別番号").Value)

                    Call vgo_DB.ExecuteNonQuery(sql, True)

                    sql = "delete from 個税ＨＴTBL "
                    sql = sql & "where ファイル識別番号 = " & CInt(.Cells("ファイル識別番号").Value)

                    Call vgo_DB.ExecuteNonQuery(sql, True)

                    ' The history entry is written after both deletes and before CommitTrans, with
                    ' ResultID 0.
                    Call PCBank.FBWCommon.RirekiLog.pfss_RirekiJoho(RirekiInfo)

                End With
            Else '複数の場合
                Dim SelectedItems As Windows.Forms.DataGridViewSelectedRowCollection
                SelectedItems = odbg_Ichiran.SelectedRows()

                '繰り返し
                For Each SelectedItem As Windows.Forms.DataGridViewRow In SelectedItems
                    ' With Option Strict Off, the cell value converts to Integer implicitly. This
                    ' path collects no per-row history details.
                    sekyu_no = SelectedItem.Cells("ファイル識別番号").Value

                    '２次 履歴情報追加
                    sql = "delete from 個税ＤTBL "
                    sql = sql & "where ファイル識別番号 = " & sekyu_no

                    Call vgo_DB.ExecuteNonQuery(sql, True)

                    sql = "delete from 個税ＨＴTBL "
                    sql = sql & "where ファイル識別番号 = " & sekyu_no

                    Call vgo_DB.ExecuteNonQuery(sql, True)
                    SelectedItem.Selected = False
                Next

                '２次 履歴情報追加
                With RirekiInfo
                    .UseDateTime = Now()
                    ' One history entry covers the whole multi-row delete. OtherInfo is the row
                    ' count followed by 件削除, and FurikomiDate and the totals keep the defaults set
                    ' at the top.
                    .OtherInfo = SelectedItems.Count & "件削除"
                    .ResultID = "0"
                End With
                Call PCBank.FBWCommon.RirekiLog.pfss_RirekiJoho(RirekiInfo)

            End If

            vgo_DB.CommitTrans()

            rec_ichiran.Requery()

            ' When the grid has no rows left after Requery, btn_Delflg makes the following
            ' GridRequery disable and hide the row commands even if its own check would not.
            If odbg_Ichiran.Rows.Count = 0 Then
                btn_Delflg = True
            End If

            ' GridRequery builds a fresh recordset and rebinds the grid. If vgs_FileNO still holds
            ' a deleted file's number, its Find matches nothing and no row is re-selected.
            Call GridRequery()
            odat_Ichiran.ResetBindings(False)

            ' When the refreshed list is empty, focus goes to tool button 0.
            If rec_ichiran.EOF = True Then
                ocsc_toolButton(0).Focus() '初回表示制御
            End If

            Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub

        Catch ex As Exception
            Call PCBank.FBWCommon.TraceLog.ErrorLog(vgs_UserID, ex)
            MsgBox(ErrorToString())
            vgo_DB.RollbackTrans()

            '２次 履歴情報追加
            RirekiInfo.UseDateTime = Now()
            ' The failure is recorded with ResultID 9 after the rollback, reusing whatever
            ' RirekiInfo fields were already filled.
            RirekiInfo.ResultID = "9"
            Call PCBank.FBWCommon.RirekiLog.pfss_RirekiJoho(RirekiInfo)
        End Try
        Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Each time the form becomes visible after Load has finished, it re-enables itself and the
    ''' grid and reloads the list through GridRequery. ocmd_GamenStatus_Click and the double-click
    ''' handler disable both before calling pfss_Gamen_Status.
    ''' </summary>
    Private Sub FM_SIM01_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        If Me.Visible = True AndAlso visibleEvent = True Then
            Me.Enabled = True
            Me.odbg_Ichiran.Enabled = True
            Call GridRequery()
            If Me.Visible And visibleEvent Then
                ' The form is disabled while DoEvents pumps pending messages, so clicks and keys
                ' queued during the reload arrive while input is refused. The saved Enabled value
                ' is then restored.
                Dim baseFormEnabled As Boolean = Me.Enabled
                Me.Enabled = False
                Windows.Forms.Application.DoEvents()
                Me.Enabled = baseFormEnabled
            End If
            Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
        Else
            Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds rec_ichiran from the 個税ＨＴTBL rows with 種別コード 99, newest 作成日 first, and binds it to
    ''' the grid. It then either disables the row commands when the list is empty or re-selects the
    ''' row whose ファイル識別番号 is in vgs_FileNO. The display columns are computed in the SQL, so the
    ''' grid receives text that is already formatted. When olbl_wk_flg is "1", the method only
    ''' rebinds the data and resets the flag to "0", leaving bindings, buttons and selection as they
    ''' were.
    ''' </summary>
    Private Sub GridRequery()
        Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")

        '(*2)処理状態つづき
        Dim ols_fld As String
        Dim ols_whr As String

        ols_fld = "SELECT DISTINCTROW 個税ＨＴTBL.ファイル識別番号, 個税ＨＴTBL.種別名, "
        ols_fld = ols_fld & "個税ＨＴTBL.ファイル内容, 個税ＨＴTBL.作成者, 個税ＨＴTBL.作成日, "
        ols_fld = ols_fld & "個税ＨＴTBL.処理状態, 個税ＨＴTBL.種別コード, 個税ＨＴTBL.委託者コード, "
        ' 納期限1 reads the stored value as three two-character parts and passes each through Val,
        ' which drops leading zeros, so "120708" shows as "12/7/8".
        ols_fld = ols_fld & "Val(Mid([納期限],1,2)) & '/' & Val(Mid([納期限],3,2)) & '/' & Val(Mid([納期限],5,2)) AS 納期限1, "
        ' 納付月分1 takes two two-character parts and formats each with '@@', which right-aligns into
        ' two characters padded with a space, so "0304" becomes " 3/ 4".
        ols_fld = ols_fld & "Format(Val(Mid([納付月分],1,2)),'@@') & '/' & Format(Val(Mid([納付月分],3,2)),'@@') AS 納付月分1, "
        ' Each name column uses the kanji form and falls back to kana only when the kanji column
        ' is Null. An empty string in the kanji column is not Null and is shown as it is.
        ols_fld = ols_fld & "IIf([委託者名漢字] Is Null,[委託者名カナ],[委託者名漢字]) AS 委託者名, "
        '２次 ADD START
        ols_fld = ols_fld & "個税ＨＴTBL.データ送信件数,個税ＨＴTBL.合計金額, "
        '合計税額と送信件数を取得
        '２次 ADD END
        ols_fld = ols_fld & "個税ＨＴTBL.銀行コード, "
        ols_fld = ols_fld & "IIf([銀行名漢字] Is Null,[銀行名カナ],[銀行名漢字]) AS 銀行名, "
        ols_fld = ols_fld & "個税ＨＴTBL.支店コード, IIf([支店名漢字] Is Null,[支店名カナ],[支店名漢字]) AS 支店名, "
        ' 口座番号 goes through the '0' format pattern, and each of the four CS tables supplies a 内容
        ' display text for its code.
        ols_fld = ols_fld & "個税ＨＴTBL.預金種目, Format(個税ＨＴTBL.口座番号,'0') as 口座番号, CS処理状態.内容, CS種別.内容, CS預金種目.内容, CS転送状態.内容, "
        ' 転送日時表示用 stays Null when there is no transfer time. Otherwise month, day and hour lose
        ' their leading zero and are space-padded to two characters through '@@', while the
        ' minutes keep both digits, giving a fixed-width text.
        ols_fld = ols_fld & "iif(個税ＨＴTBL.転送日時 is null,null, FORMAT(個税ＨＴTBL.転送日時,'yyyy') & '/' & format(val(format(個税ＨＴTBL.転送日時,'mm')),'@@') & '/' & format(val(format(個税ＨＴTBL.転送日時,'dd')),'@@') & ' ' & Format(val(left(format(個税ＨＴTBL.転送日時,'hh:nn'),2)),'@@') & ':' & right(format(個税ＨＴTBL.転送日時,'hh:nn'),2)) as 転送日時表示用, "
        ols_fld = ols_fld & "個税ＨＴTBL.転送状態, 個税ＨＴTBL.宛先, 個税ＨＴTBL.ソート順 "
        ' Before the lookups in CS処理状態 and CS転送状態, the joins map 処理状態 0 onto code 1 and a Null
        ' 転送状態 onto code 0, so rows with those values still appear. Because every join is INNER, a
        ' row whose code has no match in any one of the four CS tables is left out of the list.
        ols_fld = ols_fld & "FROM (((個税ＨＴTBL INNER JOIN CS処理状態 ON iif(個税ＨＴTBL.処理状態=0,1,個税ＨＴTBL.処理状態) = CS処理状態.コード) INNER JOIN CS種別 ON 個税ＨＴTBL.種別コード = CS種別.コード) INNER JOIN CS預金種目 ON 個税ＨＴTBL.預金種目 = CS預金種目.コード ) INNER JOIN CS転送状態 ON iif(個税ＨＴTBL.転送状態 is null,0,個税ＨＴTBL.転送状態) = CS転送状態.コード "
        ols_fld = ols_fld & "Where (((個税ＨＴTBL.種別コード) = 99)) "
        ols_fld = ols_fld & "ORDER BY 個税ＨＴTBL.作成日 DESC"

        'データセットの更新
        Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "Execute Start")
        rec_ichiran = vgo_DB.Execute(ols_fld)
        Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "Execute End")

        Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "Dataset Start")
        ' Binding happens before the olbl_wk_flg check, so even the shortened path below leaves
        ' the grid attached to the fresh data.
        odat_Ichiran.DataSource = rec_ichiran.DataSource
        Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "Dataset End")

        ' A "1" here makes this call skip ResetBindings, the empty-list handling, the re-selection
        ' and the focus change. The flag is reset, so only one call is shortened; callers set it
        ' before key checks, dialogs, merging and printing.
        If olbl_wk_flg.Text = "1" Then '管理キーが表示された場合、Requeryを実行しない。
            olbl_wk_flg.Text = "0"
            Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If

        'グリッドの設定
        odat_Ichiran.ResetBindings(False)

        'レコードセットがない場合はグリッドを隠す
        If rec_ichiran.EOF = True OrElse btn_Delflg Then
            ' When there are no rows, or a delete has just emptied the grid, status buttons 1 to 3
            ' and the row menu items are disabled and tool buttons 1 to 4, 7 and 8 are hidden.
            ' Tool buttons 0 and 9 are left untouched.
            ocmd_GamenStatus_1.Enabled = False
            ocmd_GamenStatus_2.Enabled = False
            ocmd_GamenStatus_3.Enabled = False

            m_Print.Enabled = False
            m_Tensou.Enabled = False
            m_Edit_Syosai.Enabled = False
            m_Copy.Enabled = False
            m_Del.Enabled = False
            m_Marge.Enabled = False
            ocsc_ToolButton_4.Visible = False
            ocsc_ToolButton_1.Visible = False
            ocsc_ToolButton_2.Visible = False
            ocsc_ToolButton_3.Visible = False
            ocsc_ToolButton_7.Visible = False
            ocsc_ToolButton_8.Visible = False

            If vgs_Sec_Sakusei = "1" Then
                ocsc_toolButton(0).Focus()
            End If
            ' btn_Delflg is cleared here, so it affects only the single refresh that follows a
            ' delete.
            btn_Delflg = False
            Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If

        ' vgs_SIM1 is set by Load and after a merge. The file number is then taken from the row
        ' that is current after the new binding rather than from the remembered value, and
        ' clearing the flag makes later refreshes use vgs_FileNO again.
        If vgs_SIM1 = True Then
            'ある程度データが出来た場合には最後のレコードを読み込む
            vgs_FileNO = odbg_Ichiran.CurrentRow.Cells("ファイル識別番号").Value
            vgs_SIM1 = False
        End If

        '２次 UPDATE START
        ols_whr = "ファイル識別番号 = " & vgs_FileNO
        '２次 UPDATE END
        rec_ichiran.Find(ols_whr, 0, FTRLibrary.mdlEnum.SearchDirectionEnum.adSearchForward)
        ' Find searches forward for the remembered ファイル識別番号. When it succeeds, RecordPostion is
        ' used directly as the grid row index to select that row and make it current, which
        ' depends on the grid's row order matching the recordset's.
        If rec_ichiran.EOF = False Then
            odbg_Ichiran.Rows(rec_ichiran.RecordPostion).Selected = True
            '２次 ADD START
            odbg_Ichiran.CurrentCell = odbg_Ichiran.Rows(rec_ichiran.RecordPostion).Cells(0)
            '２次 ADD END
        End If

        '取消の際にこのグリッドにフォーカスを設定します
        If Windows.Forms.Form.ActiveForm IsNot Nothing Then
            ' The grid takes focus only when this form is the application's active form, so a
            ' refresh that runs while another form is active does not pull focus here.
            If Windows.Forms.Form.ActiveForm.Name = "FM_SIM01" Then
                odbg_Ichiran.Focus()
            End If
        End If

        ' vms_HideFlg is cleared only on this full path, after which RowEnter tracks vgs_FileNO
        ' again. The empty-list and flag paths leave it unchanged.
        vms_HideFlg = False

        Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Sets up the form while it is hidden. It copies each column's cell alignment to its header,
    ''' maps the designer buttons into the two arrays, applies vgs_Sec_Soushin, vgs_Sec_Syoukai and
    ''' vgs_Sec_Houkoku to status buttons 3, 4 and 5, and sets vgs_SIM1 so that the first full
    ''' GridRequery selects the current row's file.
    ''' </summary>
    Private Sub FM_SIM01_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        Dim ols_fld As String
        Dim ods_EventData As Object
        Dim alg As Integer
        Dim i As Integer

        visibleEvent = False
        Me.Visible = False
        ' Each header takes its column's default cell alignment, so headers line up with their
        ' cells.
        For i = 0 To odbg_Ichiran.ColumnCount - 1
            alg = odbg_Ichiran.Columns.Item(i).DefaultCellStyle.Alignment
            odbg_Ichiran.Columns.Item(i).HeaderCell.Style.Alignment = alg
        Next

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
        ocsc_toolButton(4) = ocsc_ToolButton_4
        ocsc_toolButton(5) = ocsc_ToolButton_5
        ocsc_toolButton(6) = ods_EventData
        ocsc_toolButton(7) = ocsc_ToolButton_7
        ocsc_toolButton(8) = ocsc_ToolButton_8
        ocsc_toolButton(9) = ocsc_ToolButton_9

        Call pfss_Magic(Me)

        'ワクの設定（共通関数）
        olbl_wk_flg.Text = "0"

        ols_fld = "SELECT DISTINCTROW 個税ＨＴTBL.ファイル識別番号, 個税ＨＴTBL.種別名, "
        ols_fld = ols_fld & "個税ＨＴTBL.ファイル内容, 個税ＨＴTBL.作成者, 個税ＨＴTBL.作成日, "
        ols_fld = ols_fld & "個税ＨＴTBL.処理状態, 個税ＨＴTBL.種別コード, 個税ＨＴTBL.委託者コード, "
        ols_fld = ols_fld & "Val(Mid([納期限],1,2)) & '/' & Val(Mid([納期限],3,2)) & '/' & Val(Mid([納期限],5,2)) AS 納期限1, "
        ols_fld = ols_fld & "Format(Val(Mid([納付月分],1,2)),'@@') & '/' & Format(Val(Mid([納付月分],3,2)),'@@') AS 納付月分1, "
        ols_fld = ols_fld & "IIf([委託者名漢字] Is Null,[委託者名カナ],[委託者名漢字]) AS 委託者名, "
        '２次 ADD START
        ols_fld = ols_fld & "個税ＨＴTBL.データ送信件数,個税ＨＴTBL.合計金額, "
        '合計税額と送信件数を取得
        '２次 ADD END
        ols_fld = ols_fld & "個税ＨＴTBL.銀行コード, "
        ols_fld = ols_fld & "IIf([銀行名漢字] Is Null,[銀行名カナ],[銀行名漢字]) AS 銀行名, "
        ols_fld = ols_fld & "個税ＨＴTBL.支店コード, IIf([支店名漢字] Is Null,[支店名カナ],[支店名漢字]) AS 支店名, "
        ols_fld = ols_fld & "個税ＨＴTBL.預金種目, val(個税ＨＴTBL.口座番号) as 口座番号, CS処理状態.内容, CS種別.内容, CS預金種目.内容, CS転送状態.内容, "
        ols_fld = ols_fld & "iif(個税ＨＴTBL.転送日時 is null,null, FORMAT(個税ＨＴTBL.転送日時,'yyyy') & '/' & format(val(format(個税ＨＴTBL.転送日時,'mm')),'@@') & '/' & format(val(format(個税ＨＴTBL.転送日時,'dd')),'@@') & ' ' & Format(val(left(format(個税ＨＴTBL.転送日時,'hh:nn'),2)),'@@') & ':' & right(format(個税ＨＴTBL.転送日時,'hh:nn'),2)) as 転送日時表示用, "
        ols_fld = ols_fld & "個税ＨＴTBL.転送状態, 個税ＨＴTBL.宛先, 個税ＨＴTBL.ソート順 "
        ols_fld = ols_fld & "FROM (((個税ＨＴTBL INNER JOIN CS処理状態 ON 個税ＨＴTBL.処理状態 = CS処理状態.コード) INNER JOIN CS種別 ON 個税ＨＴTBL.種別コード = CS種別.コード) INNER JOIN CS預金種目 ON 個税ＨＴTBL.預金種目 = CS預金種目.コード ) INNER JOIN CS転送状態 ON 個税ＨＴTBL.転送状態 = CS転送状態.コード "
        ols_fld = ols_fld & "Where (((個税ＨＴTBL.種別コード) = 99)) "
        ols_fld = ols_fld & "ORDER BY 個税ＨＴTBL.作成日 DESC"

        '転送権限チェック--------------------------------------------------
        If vgs_Sec_Soushin = "1" Then
            '２次 ADD START
            ocmd_GamenStatus(3).Enabled = True
            '２次 ADD END
        Else
            ocmd_GamenStatus(3).Enabled = False
        End If

        '照会権限チェック--------------------------------------------------
        If vgs_Sec_Syoukai = "1" Then
            '２次 ADD START
            ocmd_GamenStatus(4).Enabled = True
            '２次 ADD END
        Else
            ocmd_GamenStatus(4).Enabled = False
        End If

        '報告権限チェック--------------------------------------------------
        If vgs_Sec_Houkoku = "1" Then
            '２次 ADD START
            ocmd_GamenStatus(5).Enabled = True
            '２次 ADD END
        Else
            ocmd_GamenStatus(5).Enabled = False
        End If

        ' vgs_SIM1 tells the next full GridRequery to take vgs_FileNO from the current row rather
        ' than from an older value.
        vgs_SIM1 = True
        Me.Visible = True
        visibleEvent = True
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub
    ''' <summary>
    ''' For a close that the user starts, pfss_UnloadMSG runs and the close is cancelled while
    ''' vms_UnloadFlg is False. pfss_UnloadForm runs for every user close, whatever the flag. A
    ''' close for any other reason keeps the Cancel value it arrived with.
    ''' </summary>
    Private Sub FM_SIM01_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        If UnloadMode = System.Windows.Forms.CloseReason.UserClosing And vms_UnloadFlg = False Then
            Call pfss_UnloadMSG()
            Cancel = True       'とりあえず Cancel を true にする
        End If
        If UnloadMode = System.Windows.Forms.CloseReason.UserClosing Then
            Call pfss_UnloadForm()   'フォームアンロード時処理
        End If
        eventArgs.Cancel = Cancel
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Each menu item forwards to ocsc_ToolButton_Click with the index of the matching tool button:
    ''' open 0, edit 1, copy 2, delete 3, print 4, exit 5, merge 7, transfer 8 and import 9. Menu
    ''' and toolbar therefore share one code path.
    ''' </summary>
    Public Sub m_Copy_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Copy.Click
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(2)
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Public Sub m_Del_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Del.Click
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(3)
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Public Sub m_Edit_Syosai_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Edit_Syosai.Click
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(1)
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Public Sub m_Exit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Exit.Click
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(5)
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Public Sub m_Marge_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Marge.Click
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(7)
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Public Sub m_open_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_open.Click
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(0)
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Public Sub m_Print_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Print.Click
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(4)
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Public Sub m_Tensou_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Tensou.Click
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(8)
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Public Sub m_Torikomi_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Torikomi.Click
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        '２次 ボタンの無効化 INSERT START 2012/08/15
        Me.ocsc_ToolButton_9.Enabled = False
        ' The import button and the whole form stay disabled while the import runs. DoEvents pumps
        ' pending messages before they are enabled again, so clicks made during the import reach a
        ' disabled form and cannot start a second import.
        Me.Enabled = False
        '２次 INSERT END 2012/08/15

        Call ocsc_ToolButton_Click(9)

        '２次 ボタンの有効化 INSERT START 2012/08/15
        Windows.Forms.Application.DoEvents()
        Me.Enabled = True
        Me.ocsc_ToolButton_9.Enabled = True
        '２次 INSERT END 2012/08/15

        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Each status button forwards its own index to ocmd_GamenStatus_Click.
    ''' </summary>
    Private Sub ocmd_GamenStatus_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_0.Click
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocmd_GamenStatus_Click(0)
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocmd_GamenStatus_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_1.Click
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocmd_GamenStatus_Click(1)
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocmd_GamenStatus_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_2.Click
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocmd_GamenStatus_Click(2)
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocmd_GamenStatus_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_3.Click
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocmd_GamenStatus_Click(3)
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocmd_GamenStatus_4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_4.Click
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocmd_GamenStatus_Click(4)
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocmd_GamenStatus_5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_5.Click
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocmd_GamenStatus_Click(5)
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Handles the status buttons. Indexes 1 and 2 need rows in the grid, at most one selected row,
    ''' and a passing pffs_ChkTrailerNull. Index 1 also prepares the current file: status 2 needs
    ''' the management key and is then reset, status 4 is reset directly, and pffs_Post_HTBL must
    ''' succeed. Every index other than 0 then disables this form and its grid, sets vms_HideFlg and
    ''' hands over to pfss_Gamen_Status; index 0 does nothing more.
    ''' </summary>
    Private Sub ocmd_GamenStatus_Click(ByRef vms_Index As Integer)
        Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")

        vmo_save_index = 99
        If vms_Index = 1 Or vms_Index = 2 Then

            If odbg_Ichiran.Rows.Count = 0 Then
                Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
                Exit Sub
            End If

            If odbg_Ichiran.SelectedRows.Count > 1 Then
                Call pfss_ErrMsg(7018)
                Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
                Exit Sub
            End If

            If pffs_ChkTrailerNull(odbg_Ichiran.CurrentRow.Cells("種別コード").Value, odbg_Ichiran.CurrentRow.Cells("ファイル識別番号").Value, True) = False Then 'データが無い場合は処理を中止する（Site攻めかえり）
                Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
                Exit Sub
            End If
        End If

        If vms_Index = 1 Then

            vgs_FileNO = odbg_Ichiran.CurrentRow.Cells("ファイル識別番号").Value
            If odbg_Ichiran.CurrentRow.Cells("処理状態").Value = 2 Then
                ' When vgs_KanriKey_Umu is 1, the flag label is set to "1" before the key check,
                ' so the next GridRequery skips its re-selection and button work.
                If vgs_KanriKey_Umu = 1 Then olbl_wk_flg.Text = "1"
                Call pfss_KanriKey_Check()

                '２次 管理キー認証処理 INSERT START 2012/08/13
                If PCBank.FBWCommon.FMZ_0012.Instance.ButtonResult = 1 Then
                    Call pnss_head_update()
                Else
                    Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
                    Exit Sub
                End If
                '２次 INSERT END 2012/08/13
            End If

            ' A status-4 row is reset to 処理状態 1 without any key check.
            If odbg_Ichiran.CurrentRow.Cells("処理状態").Value = 4 Then '★転送状態の確認に処理状態を変更
                Call pnss_head_update()
            End If

            ' pffs_Post_HTBL receives the vgs_FileNO set from the current row above. A False
            ' result stops before the screen change.
            If pffs_Post_HTBL(99, vgs_FileNO, 0) = False Then
                Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
                Exit Sub
            End If
        End If

        If vms_Index <> 0 Then

            ' vms_HideFlg keeps RowEnter from changing vgs_FileNO until the next full GridRequery
            ' clears it.
            vms_HideFlg = True


            ' VisibleChanged re-enables the form and the grid when the form becomes visible again.
            Me.Enabled = False
            Me.odbg_Ichiran.Enabled = False

            Call pfss_Gamen_Status(Me, vms_Index)
        End If

        Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Writes only its start and end trace entries. The comment before the end entry says this work
    ''' now goes through the print processing.
    ''' </summary>
    Private Sub ocmd_Hokoku_Click()
        '==============================================================================
        '機能：　オペレーションモード　報告ボタンの処理
        '引数：　
        '戻値：　
        '機能説明：
        '==============================================================================
        '変更履歴：
        ' 　2007/09/13  回収業務履歴対応 (SIS140)
        '==============================================================================
        '◆引数なしのプリント
        Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")

        '２次 プリントの処理に統一
        Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub

    Private Sub ocmd_Kakunin_Click()
        '==============================================================================
        '機能：　オペレーションモード　確認ボタンの処理
        '引数：　
        '戻値：　
        '機能説明：
        '==============================================================================
        '変更履歴：
        ' 　2007/09/13  回収業務履歴対応 (SIS140)
        '==============================================================================
        Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")

        Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub

    Private Sub ocmd_Sosin_Click()
        '==============================================================================
        '機能：　オペレーションモード　送信ボタンの処理
        '引数：　
        '戻値：　
        '機能説明：
        '==============================================================================
        '変更履歴：
        ' 　2007/09/13  回収業務履歴対応 (SIS140)
        '==============================================================================
        Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")

        Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocmd_Syokai_Click()
        '==============================================================================
        '機能：　オペレーションモード　照会ボタンの処理
        '引数：　
        '戻値：　
        '機能説明：
        '==============================================================================
        '変更履歴：
        ' 　2007/09/13  回収業務履歴対応 (SIS140)
        '==============================================================================
        Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")

        Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub

    ''' <summary>
    ''' Each tool button forwards its own index to ocsc_ToolButton_Click.
    ''' </summary>
    Private Sub ocsc_toolButton_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_0.Click
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(0)
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_toolButton_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_1.Click
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(1)
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_toolButton_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_2.Click
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(2)
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_toolButton_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_3.Click
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(3)
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_toolButton_4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_4.Click
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(4)
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_toolButton_5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_5.Click
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(5)
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_ToolButton_7_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_7.Click
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(7)
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_ToolButton_8_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_8.Click
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(8)
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_ToolButton_9_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_9.Click
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        '２次　8/14　二重起動防止機構追加
        '２次 ボタンの無効化 INSERT START 2012/08/15
        Me.ocsc_ToolButton_9.Enabled = False
        ' Uses the same guard as the import menu item: the button and form stay disabled during
        ' the import, and pending messages are pumped before they are enabled again.
        Me.Enabled = False
        '２次 INSERT END 2012/08/15

        Call ocsc_ToolButton_Click(9)

        '２次 ボタンの有効化 INSERT START 2012/08/15
        Windows.Forms.Application.DoEvents()
        Me.Enabled = True
        Me.ocsc_ToolButton_9.Enabled = True
        '２次 INSERT END 2012/08/15

        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Central dispatcher for the tool buttons and menu items. Each case checks the selection it
    ''' needs, sets the shared globals such as vgs_FileNO, vgs_jyotai_10, vgs_Kouza_Flg and
    ''' vgs_olbl_Param, shows the next screen or runs the action, and refreshes the list as that
    ''' case requires. olbl_wk_flg is reset to "0" on entry, so each action starts from a full
    ''' refresh unless it sets the flag again.
    ''' </summary>
    Private Sub ocsc_ToolButton_Click(ByRef vms_Index As Integer)
        Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")

        vmo_save_index = 99
        olbl_wk_flg.Text = "0"

        Select Case vms_Index
            Case 0 '新規
                '変更履歴：        　2007/09/07　SIS140対応
                vgs_Kouza_Flg = 2
                ' vgs_jyotai_10 is set before FM_SIS01 is used: 1 here for new, 2 in case 1 for
                ' edit, and 3 in the merge path.
                vgs_jyotai_10 = 1
                olbl_wk_flg.Text = "1"
                FM_SIS01.ShowDialog()
                FM_SIS01.Dispose()
                ' When vms_UnCancel is True the list is refreshed; when it is False it is only
                ' reset to True, so the flag governs one dialog return at a time. Because
                ' olbl_wk_flg was set to "1" before the dialog, this GridRequery rebinds the data
                ' and returns before re-selecting unless the flag was cleared meanwhile.
                If vms_UnCancel Then
                    Call GridRequery()
                Else
                    vms_UnCancel = True
                End If

            Case 1 '修正
                If odbg_Ichiran.Rows.Count = 0 Then
                    Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
                    Exit Sub
                End If

                If odbg_Ichiran.SelectedRows.Count > 1 Then
                    Call pfss_ErrMsg(7018)
                    Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
                    Exit Sub
                End If

                If pffs_ChkTrailerNull(odbg_Ichiran.CurrentRow.Cells("種別コード").Value, odbg_Ichiran.CurrentRow.Cells("ファイル識別番号").Value, True) = False Then 'データが無い場合は処理を中止する（Site攻めかえり）
                    Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
                    Exit Sub
                End If

                ' vgs_FileNO is set before any status handling, so the pffs_Post_HTBL call below
                ' receives this file.
                vgs_FileNO = odbg_Ichiran.CurrentRow.Cells("ファイル識別番号").Value
                If odbg_Ichiran.CurrentRow.Cells("処理状態").Value = 2 Then
                    If vgs_KanriKey_Umu = 1 Then olbl_wk_flg.Text = "1"
                    Call pfss_KanriKey_Check()

                    '２次 管理キー認証処理 INSERT START 2012/08/13
                    If PCBank.FBWCommon.FMZ_0012.Instance.ButtonResult = 1 Then
                        Call pnss_head_update()
                    Else
                        Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
                        Exit Sub
                    End If
                    '２次 INSERT END 2012/08/13

                End If

                If odbg_Ichiran.CurrentRow.Cells("処理状態").Value = 4 Then '★転送状態の確認に処理状態を変更
                    Call pnss_head_update()
                End If

                ' Appending an empty string lets a Null CS転送状態内容 cell compare as empty text, so
                ' only rows that show a transfer state run pffs_Post_HTBL here.
                If odbg_Ichiran.CurrentRow.Cells("CS転送状態内容").Value & "" <> "" Then
                    If pffs_Post_HTBL(99, vgs_FileNO, 0) = True Then
                        ' Requery can fire RowEnter, which writes vgs_FileNO, so the number is
                        ' saved before the Requery and restored after it.
                        Dim vcurSerialNo As Integer = vgs_FileNO
                        rec_ichiran.Requery()
                        vgs_FileNO = vcurSerialNo
                    End If
                End If
                vgs_jyotai_10 = 2
                FM_SIS01.ShowDialog()
                FM_SIS01.Dispose()

                ' After the edit dialog closes, the list is always rebuilt, without checking
                ' vms_UnCancel.
                Call GridRequery()
            Case 2 '複写
                If odbg_Ichiran.Rows.Count = 0 Then
                    Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
                    Exit Sub
                End If

                If odbg_Ichiran.SelectedRows.Count > 1 Then
                    Call pfss_ErrMsg(7018)
                    Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
                    Exit Sub
                End If
                If pffs_ChkTrailerNull(odbg_Ichiran.CurrentRow.Cells("種別コード").Value, odbg_Ichiran.CurrentRow.Cells("ファイル識別番号").Value, True) = False Then 'データが無い場合は処理を中止する（Site攻めかえり）
                    Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
                    Exit Sub
                End If
                ' The copy asks for the management key when the source has status 2, but unlike
                ' the edit path it does not reset the source's status.
                If odbg_Ichiran.CurrentRow.Cells("処理状態").Value = 2 Then
                    If vgs_KanriKey_Umu = 1 Then olbl_wk_flg.Text = "1"
                    Call pfss_KanriKey_Check()
                    '２次 管理キー認証処理 INSERT START 2012/08/13
                    If PCBank.FBWCommon.FMZ_0012.Instance.ButtonResult = 1 Then
                    Else
                        Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
                        Exit Sub
                    End If
                    '２次 INSERT END 2012/08/13
                End If
                ' After the copy, Requery refreshes the existing recordset and vgs_FileNO takes
                ' the current row's number, not the new number that ossc_Copy_Click produced.
                ossc_Copy_Click()
                rec_ichiran.Requery()
                vgs_FileNO = odbg_Ichiran.CurrentRow.Cells("ファイル識別番号").Value

            Case 3 '削除
                If odbg_Ichiran.Rows.Count = 0 Then
                    Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
                    Exit Sub
                End If
                ' Delete checks only that rows exist; pnss_RecordDel does its own selection and
                ' status checks.
                Call pnss_RecordDel()
            Case 4 'プリント
                If odbg_Ichiran.Rows.Count = 0 Then
                    Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
                    Exit Sub
                End If

                If odbg_Ichiran.SelectedRows.Count > 1 Then
                    Call pfss_ErrMsg(7018)
                    Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
                    Exit Sub
                End If

                If pffs_ChkTrailerNull(odbg_Ichiran.CurrentRow.Cells("種別コード").Value, odbg_Ichiran.CurrentRow.Cells("ファイル識別番号").Value, True) = False Then 'データが無い場合は処理を中止する（Site攻めかえり）
                    Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
                    Exit Sub
                End If
                ' vgs_olbl_Param is set to 0 before FMZ_0004 is shown as a dialog, and the print
                ' runs only after that dialog closes.
                vgs_olbl_Param = 0
                FMZ_0004.ShowDialog()
                vgs_FileNO = odbg_Ichiran.CurrentRow.Cells("ファイル識別番号").Value
                olbl_wk_flg.Text = "1"
                Call PrintOut.pnss_print_SIM1()

            Case 5 '終了
                ' Application.Exit closes forms with CloseReason.ApplicationExitCall, so the
                ' UserClosing branch in FormClosing, including pfss_UnloadMSG, does not run.
                Windows.Forms.Application.Exit()
            Case 7 '結合
                ' When the merge was not cancelled, vgs_SIM1 together with a "0" flag makes
                ' GridRequery run in full and select the current row's file.
                Call pnss_Marge_SIS11_Show()
                If Not vms_UnCancel Then
                    vms_UnCancel = True
                Else
                    vgs_SIM1 = True
                    olbl_wk_flg.Text = "0"
                    Call GridRequery()
                End If
            Case 8 '転送
                Call pnss_SISI_Show()
                Call ChDir(vgs_Path)

            Case 9 '取込
                Call pnss_SISO_Show()
                If vms_UnCancel Then
                    ' A completed import only re-queries the existing recordset, without the
                    ' rebinding and re-selection that GridRequery does.
                    rec_ichiran.Requery()
                Else
                    vms_UnCancel = True
                End If
        End Select
        Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Opens status screen 1 for the double-clicked file, as status button 1 does, but only for
    ''' users whose vgs_Sec_Sakusei is "1". A double-click on the header row (RowIndex -1) uses
    ''' SelectedRows(0), provided the current row is selected. On a data row the click counts only
    ''' when that row is both current and selected, and vgs_FileNO is then the value RowEnter left.
    ''' Unlike ocmd_GamenStatus_Click, this handler does not change vms_HideFlg.
    ''' </summary>
    Private Sub odbg_Ichiran_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles odbg_Ichiran.CellMouseDoubleClick
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        If e.RowIndex < -1 Then
            Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
            Exit Sub
        End If

        If vgs_Sec_Sakusei <> "1" Then
            Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
            Exit Sub
        End If

        If rec_ichiran.EOF = True Then
            Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
            Exit Sub
        End If

        If odbg_Ichiran.SelectedRows.Count > 1 Then
            Call pfss_ErrMsg(7018)
            Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
            Exit Sub
        End If
        If e.RowIndex = -1 Then
            If odbg_Ichiran.SelectedRows.Count = 0 Then
                Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
                Exit Sub
            End If
            If Not odbg_Ichiran.CurrentRow.Selected Then
                Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
                Exit Sub
            End If
            vgs_FileNO = odbg_Ichiran.SelectedRows(0).Cells("ファイル識別番号").Value
        Else
            If odbg_Ichiran.CurrentRow.Index <> e.RowIndex OrElse
                odbg_Ichiran.Rows(e.RowIndex).Selected = False Then
                Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
                Exit Sub
            End If
        End If

        If pffs_ChkTrailerNull(odbg_Ichiran.CurrentRow.Cells("種別コード").Value, odbg_Ichiran.CurrentRow.Cells("ファイル識別番号").Value, True) = False Then 'データが無い場合は処理を中止する（Site攻めかえり）
            Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If

        ' Status 2 needs the management key and is then reset to 処理状態 1; the status-4 block below
        ' resets without the key.
        If odbg_Ichiran.CurrentRow.Cells("処理状態").Value = 2 Then
            Call pfss_KanriKey_Check()


            If PCBank.FBWCommon.FMZ_0012.Instance.ButtonResult = 1 Then
                Call pnss_head_update()
            Else
                Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
                Exit Sub
            End If


            If vgs_kanri_show = True Then
            End If
        End If

        If odbg_Ichiran.CurrentRow.Cells("処理状態").Value = 4 Then
            '転送状態の確認に処理状態を変更
            Call pnss_head_update()
        End If

        If pffs_Post_HTBL(99, vgs_FileNO, 0) = False Then
            Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
            Exit Sub
        End If

        ' A set vgs_kanri_show is consumed here and turned into a "1" on olbl_wk_flg.
        If vgs_kanri_show = True Then
            vgs_kanri_show = False
            olbl_wk_flg.Text = "1"
        End If
        Me.Enabled = False
        Me.odbg_Ichiran.Enabled = False


        Call pfss_Gamen_Status(Me, 1)


        Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub
    ''' <summary>
    ''' A right click selects the row under the mouse, so the right-clicked row is part of the
    ''' selection the dispatchers read. A left click is left to the grid.
    ''' </summary>
    Private Sub odbg_Ichiran_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles odbg_Ichiran.CellMouseDown
        'セル上の処理
        Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
                'セルを選択する
            Case Windows.Forms.MouseButtons.Right
                '右クリックで選択状態をを残す
                If e.RowIndex >= 0 Then
                    odbg_Ichiran.Rows(e.RowIndex).Selected = True
                End If
        End Select
        Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    '''<summary>カレントセルが変わった時 rec_ichiranの行位置を同期する</summary>
    Private Sub odbg_Ichiran_CurrentCellChanged(sender As Object, e As EventArgs) Handles odbg_Ichiran.CurrentCellChanged
        ' CurrentRow can be Nothing, for example when the grid has no rows; the handler then
        ' leaves the recordset position alone.
        Dim cr As System.Windows.Forms.DataGridViewRow = Me.odbg_Ichiran.CurrentRow
        If cr Is Nothing Then
            Exit Sub
        End If
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        ' The grid row index is used as the recordset position, the same correspondence that
        ' GridRequery relies on in the other direction after Find.
        rec_ichiran.RecordPostion = Me.odbg_Ichiran.CurrentRow.Index

        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Runs as a row becomes current. It stores the row's ファイル識別番号 in vgs_FileNO, sets tool button
    ''' visibility and the enabled state of status buttons and menu items from vgs_Sec_Sakusei,
    ''' vgs_Sec_Kakunin and vgs_Sec_Soushin, and selects the row. Finally it narrows status buttons
    ''' 1 and 2 by the row's 処理状態. The permission blocks run in order, so a later block can turn on
    ''' what an earlier one turned off.
    ''' </summary>
    Private Sub odbg_Ichiran_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles odbg_Ichiran.RowEnter
        Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")

        ' A grid with no columns gets only new and import, depending on permissions. Tool 0 and
        ' the open menu need create rights; tool 9 and the import menu need at least one of the
        ' three rights.
        If odbg_Ichiran.ColumnCount = 0 Then
            ocmd_GamenStatus(1).Enabled = False
            ocmd_GamenStatus(2).Enabled = False
            ocmd_GamenStatus(3).Enabled = False
            ocsc_toolButton(1).Visible = False
            ocsc_toolButton(2).Visible = False
            ocsc_toolButton(3).Visible = False
            ocsc_toolButton(4).Visible = False
            ocsc_toolButton(7).Visible = False
            ocsc_toolButton(8).Visible = False
            m_Marge.Enabled = False
            m_Tensou.Enabled = False
            m_Print.Enabled = False
            m_Edit_Syosai.Enabled = False
            m_Copy.Enabled = False
            m_Del.Enabled = False
            If vgs_Sec_Sakusei = "1" Then
                ocsc_toolButton(0).Visible = True
                ocsc_toolButton(9).Visible = True
                m_open.Enabled = True
                m_Torikomi.Enabled = True
            Else
                ocsc_toolButton(0).Visible = False
                m_open.Enabled = False
            End If
            If vgs_Sec_Sakusei = "0" And vgs_Sec_Kakunin = "0" And vgs_Sec_Soushin = "0" Then
                ocsc_toolButton(9).Visible = False
                m_Torikomi.Enabled = False
            Else
                ocsc_toolButton(9).Visible = True
                m_Torikomi.Enabled = True
            End If
            Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
            Exit Sub
        End If

        If vms_HideFlg = False Then
            If Not odbg_Ichiran.CurrentRow Is Nothing Then
                ' The number comes from e.RowIndex, the row being entered. It is not written while
                ' vms_HideFlg is set, so vgs_FileNO keeps the value it had when the status screen
                ' was opened.
                vgs_FileNO = odbg_Ichiran.Rows(e.RowIndex).Cells("ファイル識別番号").Value
            End If
        End If

        If vgs_Sec_Sakusei = "1" Then
            ocmd_GamenStatus(1).Enabled = True
            '２次 ADD START
            ocsc_toolButton(0).Visible = True
            ocsc_toolButton(1).Visible = True
            ocsc_toolButton(2).Visible = True
            ocsc_toolButton(3).Visible = True
            ocsc_toolButton(4).Visible = True
            ocsc_toolButton(7).Visible = True
            ocsc_toolButton(8).Visible = True
            m_Marge.Enabled = True
            m_Tensou.Enabled = True
            '２次 ADD END
            m_open.Enabled = True
            m_Print.Enabled = True
            m_Edit_Syosai.Enabled = True
            m_Copy.Enabled = True
            m_Del.Enabled = True
            m_Torikomi.Enabled = True
            ocsc_toolButton(9).Visible = True
        Else
            ocmd_GamenStatus(1).Enabled = False
            ocsc_toolButton(0).Visible = False
            ocsc_toolButton(1).Visible = False
            ocsc_toolButton(2).Visible = False
            ocsc_toolButton(3).Visible = False
            ocsc_toolButton(7).Visible = False
            m_Marge.Enabled = False
            m_open.Enabled = False
            m_Edit_Syosai.Enabled = False
            m_Copy.Enabled = False
            m_Del.Enabled = False
        End If
        ' Worked case: with create "0" and confirm "1", the create block hides tools 0 to 3 and 7.
        ' This block then shows tools 4, 8 and 9 and enables transfer, import and print, so the
        ' user keeps print, transfer and import.
        If vgs_Sec_Kakunin = "1" Then
            ocmd_GamenStatus(2).Enabled = True
            '２次 ADD START
            ocsc_toolButton(4).Visible = True
            ocsc_toolButton(8).Visible = True
            ocsc_toolButton(9).Visible = True
            '２次 ADD END
            m_Tensou.Enabled = True
            m_Torikomi.Enabled = True
            m_Print.Enabled = True
        Else
            ocmd_GamenStatus(2).Enabled = False
        End If
        If vgs_Sec_Soushin = "1" Then
            ocmd_GamenStatus(3).Enabled = True
            '２次 ADD START
            ocsc_toolButton(4).Visible = True
            ocsc_toolButton(8).Visible = True
            ocsc_toolButton(9).Visible = True
            '２次 ADD END
            m_Tensou.Enabled = True
            m_Torikomi.Enabled = True
            m_Print.Enabled = True
        Else
            ocmd_GamenStatus(3).Enabled = False
        End If

        '権限チェック----------------------------------------------------------------
        If vgs_Sec_Sakusei = "0" And vgs_Sec_Kakunin = "0" And vgs_Sec_Soushin = "0" Then
            ' With none of the three rights, print, transfer and import are taken away again after
            ' the blocks above.
            ocsc_toolButton(4).Visible = False
            ocsc_toolButton(8).Visible = False
            ocsc_toolButton(9).Visible = False
            m_Tensou.Enabled = False
            m_Torikomi.Enabled = False
            m_Print.Enabled = False
        End If

        ' The entered row is selected explicitly, so every row that becomes current also appears
        ' in SelectedRows.
        odbg_Ichiran.Rows(e.RowIndex).Selected = True


        ' Status 1 enables button 1 with create rights and button 2 with confirm rights. Statuses
        ' 2 and 4 enable button 1 with create rights and always disable button 2. Any other value
        ' keeps what the permission blocks set.
        Select Case odbg_Ichiran.Rows.Item(e.RowIndex).Cells("処理状態").Value

            Case 1                  '作成中
                If vgs_Sec_Sakusei = "1" Then
                    ocmd_GamenStatus(1).Enabled = True
                Else
                    ocmd_GamenStatus(1).Enabled = False
                End If
                If vgs_Sec_Kakunin = "1" Then
                    ocmd_GamenStatus(2).Enabled = True
                Else
                    ocmd_GamenStatus(2).Enabled = False
                End If

            Case 2                  '確認済
                If vgs_Sec_Sakusei = "1" Then
                    ocmd_GamenStatus(1).Enabled = True
                Else
                    ocmd_GamenStatus(1).Enabled = False
                End If
                ocmd_GamenStatus(2).Enabled = False

            Case 4                  '送信済
                If vgs_Sec_Sakusei = "1" Then
                    ocmd_GamenStatus(1).Enabled = True
                Else
                    ocmd_GamenStatus(1).Enabled = False
                End If
                ocmd_GamenStatus(2).Enabled = False
        End Select
        Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Prepares a merge of two or more selected files. Each selected row must pass
    ''' pffs_ChkTrailerNull, and the management key is asked for once if any row has 処理状態 2. The
    ''' method then sets vgs_Kouza_Flg to 2, vgs_jyotai_10 to 3 and the flag label to "1", and calls
    ''' FM_SIS01.pnfs_Marge_Dsp. vgs_FileNO comes from the last entry of SelectedRows, because the
    ''' loop counts down: with three rows selected, ali runs 2, 1, 0 and the number is read from
    ''' SelectedRows(2).
    ''' </summary>
    Sub pnss_Marge_SIS11_Show()
        '------------------------------------------------------------------------
        '　機能　：　回収結合処理
        '　説明　：　入金ファイルを結合する。
        '　備考　：　選択されたファイル同士を結合できる。
        '　　　　　　今回はSQL文の作成だけにしておく。
        '------------------------------------------------------------------------
        '　作成　：　2004/02/07
        '------------------------------------------------------------------------
        '変更履歴：
        ' 　2007/09/07　　SIS140対応
        '------------------------------------------------------------------------
        Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")
        Dim Item_Selected As Integer
        Dim chk_sw As Boolean
        Dim ali As Integer

        If rec_ichiran.EOF = True Then
            Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If

        '   ---------------------------------------------------------------
        '   一覧選択レコード数を取得し２件未満の場合ダイアログを表示し処理を抜ける
        '   ---------------------------------------------------------------
        Item_Selected = odbg_Ichiran.SelectedRows.Count

        ' Fewer than two selected rows shows message 7282 and stops.
        If Item_Selected < 2 Then
            Call pfss_ErrMsg(7282)
            Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        Else
            chk_sw = True
            For ali = odbg_Ichiran.SelectedRows.Count - 1 To 0 Step -1
                If ali = (odbg_Ichiran.SelectedRows.Count - 1) Then
                    vgs_FileNO = odbg_Ichiran.SelectedRows(ali).Cells("ファイル識別番号").Value
                End If

                If pffs_ChkTrailerNull(odbg_Ichiran.SelectedRows(ali).Cells("種別コード").Value, _
                                odbg_Ichiran.SelectedRows(ali).Cells("ファイル識別番号").Value, True) = False Then 'データが無い場合は処理を中止する（Site攻めかえり）
                    Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
                    Exit Sub
                End If

                If odbg_Ichiran.SelectedRows(ali).Cells("処理状態").Value = 2 Then
                    chk_sw = False
                    ' The loop goes on so that rows not yet visited still get the trailer check.
                End If
            Next
        End If
        '**************************************************************************
        '   処理状態チェック（作成中に指定があればチェック開始）
        '**************************************************************************
        '処理状態チェック
        If chk_sw = False Then
            If vgs_KanriKey_Umu = 1 Then
                olbl_wk_flg.Text = "1"
            End If
            Call pfss_KanriKey_Check()
            '２次　管理キー認証処理 INSERT START 2012/08/13
            If PCBank.FBWCommon.FMZ_0012.Instance.ButtonResult = 1 Then

            Else
                Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
                Exit Sub
            End If
            '２次　INSERT END 2012/08/13
        End If

        vgs_Kouza_Flg = 2

        vgs_jyotai_10 = 3
        olbl_wk_flg.Text = "1"
        FM_SIS01.pnfs_Marge_Dsp()

        Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    Sub pnss_SISI_Show()
        '------------------------------------------------------------------------
        '機能　：　ファイル転送処理
        '------------------------------------------------------------------------
        Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")

        If odbg_Ichiran.Rows.Count = 0 Then
            Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If

        ' Transfer needs exactly one selected row; zero or several rows show message 7286.
        If odbg_Ichiran.SelectedRows.Count <> 1 Then
            Call pfss_ErrMsg(7286)
            Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If

        If pffs_ChkTrailerNull(odbg_Ichiran.CurrentRow.Cells("種別コード").Value, odbg_Ichiran.CurrentRow.Cells("ファイル識別番号").Value, True) = False Then
            Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If
        vgs_FileNO = odbg_Ichiran.CurrentRow.Cells("ファイル識別番号").Value
        FM_SIS07.ShowDialog()

        ' When the transfer was not cancelled, the list is rebuilt with GridRequery and the new
        ' recordset is then re-queried once more.
        If vms_UnCancel = True Then
            Call GridRequery()
            rec_ichiran.Requery()
        Else
            vms_UnCancel = True
        End If

        Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub

    Sub pnss_SISO_Show()
        '------------------------------------------------------------------------
        '機能　：　ファイル取込処理
        '------------------------------------------------------------------------
        Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")

        ' Import is handed entirely to FM_SIS08.pfss_SISO_Display. The caller in
        ' ocsc_ToolButton_Click afterwards checks vms_UnCancel to decide whether to re-query.
        FM_SIS08.pfss_SISO_Display()

        Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    Private Sub odbg_Ichiran_CellMouseUp(sender As Object, e As DataGridViewCellMouseEventArgs) Handles odbg_Ichiran.CellMouseUp
        Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
                ' After a left click, if exactly one row is selected but it is not the current
                ' row, the current cell moves onto it. CurrentRow, which most actions read, then
                ' matches the selection.
                If odbg_Ichiran.SelectedRows.Count = 1 AndAlso Not odbg_Ichiran.CurrentRow.Selected Then
                    odbg_Ichiran.CurrentCell = odbg_Ichiran.SelectedRows(0).Cells(0)
                End If
            Case Else
        End Select
        Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub
End Class
