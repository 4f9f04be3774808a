' Shows and edits the detail rows of one transfer file in a grid, with a header area above it, and
' keeps both in step with the database. GridRequery is the central loader: it reads the header row
' of 振込ＨＴTBL for vgs_FileNO, queries the 給賞ＤTBL rows in the saved sort order and binds them to the
' grid. It also re-selects the row whose ID is in vgs_MeisaiNo and enables the tool buttons and
' menus according to the fee-table check. Menu items and tool buttons both funnel into
' ocsc_ToolButton_Click by index, which dispatches to add, edit, copy, delete, zero-amount,
' search, sort, summary or exit. Editing an amount in the grid recomputes that row's fee in
' CellEndEdit, writes it in a transaction and re-totals the header through
' KY_Common.pfss_SumHeader. The globals vgs_MeisaiNo, vgs_MFileNO and vgs_FileNO carry the current
' row and file between this form, the edit form FM_KYM03 and the dialogs it opens.
Imports FTRLibrary.PCBank.FBWCommon.DB
Imports PCBank.FBWCommon
Imports FTRLibrary
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
''' <summary>
''' The form is hidden and shown again rather than reloaded, so most state lives in the fields below
''' and is refreshed by GridRequery on each visibility change.
''' </summary>
Friend Class FM_KYM02
    Inherits PCBank.FBWCommon.BaseForm

    ''' <summary>
    ''' Scratch SQL text shared by pnss_RecordDel and pnss_Yen0; each overwrites it before use.
    ''' </summary>
    Private vms_SQL As String
    Private vmo_QD_Meisai As FTRLibrary.PCBank.FBWCommon.DB.Command = New FTRLibrary.PCBank.FBWCommon.DB.Command
    ''' <summary>
    ''' Recordset bound to the grid; pnss_Sort and GridRequery set it from vmo_rs_Orign, and edits
    ''' write their new field values back into it.
    ''' </summary>
    Private vmo_RS_Meisai As Recordset = New Recordset
    ''' <summary>
    ''' Detail recordset as loaded by GridRequery; Requery on it followed by pnss_Sort is how the
    ''' grid is refreshed after a database change.
    ''' </summary>
    Private vmo_rs_Orign As Recordset = New Recordset
    Private vms_SQL_Meisai As String
    Private vmo_QD_Head As FTRLibrary.PCBank.FBWCommon.DB.Command = New FTRLibrary.PCBank.FBWCommon.DB.Command
    ''' <summary>
    ''' Header row of 振込ＨＴTBL for the current file; it supplies 仕向銀行コード, 仕向支店コード and ソート順, and it
    ''' receives totals and the saved sort index.
    ''' </summary>
    Private vmo_RS_Head As Recordset = New Recordset
    Private vms_SQL_Head As String
    ''' <summary>
    ''' Cached result of pnss_ChargeCheck from the last GridRequery; RowEnter reads it to decide
    ''' whether the tool buttons may be shown.
    ''' </summary>
    Private vms_ChargeFlag As Boolean
    ''' <summary>
    ''' Transfer date as a yyyyMMdd number, rolled forward into the current or next year by
    ''' GridRequery and compared with 適用開始振込指定日 when fees are computed.
    ''' </summary>
    Private vmd_TorikumiDate As Long
    Private vmo_RS_BranchGroup As Recordset = New Recordset
    Private vms_ToolButtonIndex As Integer
    Private visibleEvent As Boolean
    ''' <summary>
    ''' Seven slots of which Load fills 0 to 5, so the index equals the screen number passed to
    ''' ocmd_GamenStatus_Click.
    ''' </summary>
    Private ocmd_GamenStatus(6) As System.Windows.Forms.Button
    ''' <summary>
    ''' Thirteen slots of which Load fills 2 to 10, matching the indexes dispatched by
    ''' ocsc_ToolButton_Click.
    ''' </summary>
    Private ocsc_ToolButton(12) As System.Windows.Forms.Button
    ''' <summary>
    ''' Set while the form is about to be hidden for another screen, so RowEnter does not overwrite
    ''' vgs_MeisaiNo; GridRequery clears it at the end of a reload.
    ''' </summary>
    Private hideFlg As Boolean
    Private Yen0Flag As Boolean
    ''' <summary>
    ''' Stays True except right after a successful delete; ocsc_ToolButton_Click reads it to resync
    ''' the current row and then sets it back to True.
    ''' </summary>
    Private DeleCFlag As Boolean = True
    Private ShowOpeningScreen_flg As Boolean = False
    ''' <summary>
    ''' Records whether this form opened start_form's opening screen, so the screen is hidden once,
    ''' on success and on error alike.
    ''' </summary>
    Private ShowOpeningScreen_openflg As Boolean = False
    Public Shared start_form As PCBank.FBWCommon.FMZ_0001 = New PCBank.FBWCommon.FMZ_0001

    ''' <summary>
    ''' Duplicates the current detail row as a new row in the same file and then selects the copy;
    ''' ocsc_ToolButton_Click only calls it when pnss_CheckMark reports at most one selected row.
    ''' </summary>
    Private Sub pnss_RecordCopy()

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim vms_SQLPast_Meisai As String
        Dim vmo_RS_Past As Recordset = New Recordset
        Dim vmo_RS_New As Recordset = New Recordset
        Dim vml_NewMeisaiNo As Integer
        Dim vmi_LoopCount As Integer
        Dim vlb_Committed As Boolean = False
        ' The insert runs in a transaction; vlb_Committed keeps the catch block from rolling back
        ' once the commit has happened, because later grid updates can still throw.
        Try
            cdz_Common.vgo_DB.BeginTrans()


            vms_SQLPast_Meisai = "SELECT DISTINCTROW "
            vms_SQLPast_Meisai = vms_SQLPast_Meisai + "給賞ＤTBL.ファイル識別番号, "
            vms_SQLPast_Meisai = vms_SQLPast_Meisai + "給賞ＤTBL.ID, "
            vms_SQLPast_Meisai = vms_SQLPast_Meisai + "給賞ＤTBL.データ区分２, "
            vms_SQLPast_Meisai = vms_SQLPast_Meisai + "給賞ＤTBL.被仕向銀行コード, "
            vms_SQLPast_Meisai = vms_SQLPast_Meisai + "給賞ＤTBL.被仕向銀行名漢字, "
            vms_SQLPast_Meisai = vms_SQLPast_Meisai + "給賞ＤTBL.被仕向銀行名カナ, "
            vms_SQLPast_Meisai = vms_SQLPast_Meisai + "給賞ＤTBL.被仕向支店コード, "
            vms_SQLPast_Meisai = vms_SQLPast_Meisai + "給賞ＤTBL.被仕向支店名漢字, "
            vms_SQLPast_Meisai = vms_SQLPast_Meisai + "給賞ＤTBL.被仕向支店名カナ, "
            vms_SQLPast_Meisai = vms_SQLPast_Meisai + "給賞ＤTBL.手形交換所番号, "
            vms_SQLPast_Meisai = vms_SQLPast_Meisai + "給賞ＤTBL.預金種目, "
            vms_SQLPast_Meisai = vms_SQLPast_Meisai + "給賞ＤTBL.口座番号, "
            vms_SQLPast_Meisai = vms_SQLPast_Meisai + "給賞ＤTBL.預金者名漢字, "
            vms_SQLPast_Meisai = vms_SQLPast_Meisai + "給賞ＤTBL.預金者名カナ, "
            vms_SQLPast_Meisai = vms_SQLPast_Meisai + "給賞ＤTBL.預金者名ソートカナ, "
            vms_SQLPast_Meisai = vms_SQLPast_Meisai + "給賞ＤTBL.振込金額, "
            vms_SQLPast_Meisai = vms_SQLPast_Meisai + "給賞ＤTBL.新規コード, "
            vms_SQLPast_Meisai = vms_SQLPast_Meisai + "給賞ＤTBL.社員コード, "
            vms_SQLPast_Meisai = vms_SQLPast_Meisai + "給賞ＤTBL.所属コード, "
            vms_SQLPast_Meisai = vms_SQLPast_Meisai + "給賞ＤTBL.振込手数料, "
            vms_SQLPast_Meisai = vms_SQLPast_Meisai + "給賞ＤTBL.明細作成日, "
            vms_SQLPast_Meisai = vms_SQLPast_Meisai + "給賞ＤTBL.通番 "
            vms_SQLPast_Meisai = vms_SQLPast_Meisai + "From 給賞ＤTBL "

            ' WHERE 0=1 returns no rows but carries the full column list, giving an empty
            ' recordset with the table's shape to AddNew into.
            vmo_RS_New = vgo_DB.Execute(vms_SQLPast_Meisai + " WHERE 0=1 ")

            ' The source row is located by the current grid row's file number plus vgs_MeisaiNo,
            ' which RowEnter keeps equal to the selected row's ID.
            vms_SQLPast_Meisai = vms_SQLPast_Meisai & "WHERE 給賞ＤTBL.ファイル識別番号=" & vmo_RS_Meisai.Fields("ファイル識別番号").Value & " "
            vms_SQLPast_Meisai = vms_SQLPast_Meisai + "AND 給賞ＤTBL.ID=" & vgs_MeisaiNo & "; "

            vmo_RS_Past = vgo_DB.Execute(vms_SQLPast_Meisai)
            ' 明細作成

            vmo_RS_New.AddNew(True)
            ' Column 0 (ファイル識別番号) is copied so the copy stays in the same file; column 1 (ID) is
            ' left unset for the new record.
            vmo_RS_New.Fields(0).Value = vmo_RS_Past.Fields(0).Value


            ' The SELECT lists 22 columns, indexes 0 to 21, so this loop copies 2 to 21, that is
            ' データ区分２ through 通番, everything except ID.
            For vmi_LoopCount = 2 To vmo_RS_Past.DataSource.Columns.Count - 1
                vmo_RS_New.Fields(vmi_LoopCount).Value = vmo_RS_Past.Fields(vmi_LoopCount).Value
            Next vmi_LoopCount

            ' After Update, NewNo on the recordset gives the ID assigned to the inserted row; it
            ' is used below to find and select the copy.
            vmo_RS_New.Update()

            ' 最終IDをセット
            vml_NewMeisaiNo = vmo_RS_New.NewNo
            ' レコードセットをクローズ
            vmo_RS_New.Close()

            vmo_RS_Past.Close()

            vgo_DB.CommitTrans()
            vlb_Committed = True

            ' Header totals are recomputed from the detail rows after the commit, so the header
            ' row reflects the extra amount and fee.
            Call KY_Common.pfss_SumHeader(vmo_RS_Head)


            ' Requery plus pnss_Sort reloads the grid in the current sort order before the new ID
            ' is searched for.
            vmo_rs_Orign.Requery()

            pnss_Sort()
            With vmo_RS_Meisai
                ' RecordPostion after Find is the row index of the copy in the sorted grid; the
                ' row is selected and column 2 becomes the current cell so it is in view.
                .Find("ID=" & vml_NewMeisaiNo, 0, mdlEnum.SearchDirectionEnum.Forward)

                odbg_Meisai_KYM2.Rows(vmo_RS_Meisai.RecordPostion).Selected = True
                odbg_Meisai_KYM2.CurrentCell = odbg_Meisai_KYM2.Rows(vmo_RS_Meisai.RecordPostion).Cells(2)
            End With

            ' ヘッダー部表示
            pnss_DispHead()

            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        Catch excpError As Exception
            TraceLog.ErrorLog(cdz_Common.vgs_UserID, excpError)
            MsgBox(ErrorToString())
            ' Only an uncommitted insert is rolled back; an error after commit just shows the
            ' message and leaves the copy in place.
            If Not vlb_Committed Then vgo_DB.RollbackTrans()
        End Try

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Hides this form and opens FM_KYM03 in new-row mode (vgs_NewMeisaiFlag = 1); while hidden,
    ''' VisibleChanged closes the recordsets, and when the form is shown again GridRequery reloads
    ''' them.
    ''' </summary>
    Private Sub pnss_RecordAdd()

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Me.Enabled = False
        odbg_Meisai_KYM2.Enabled = False
        Me.Hide()
        vgs_NewMeisaiFlag = 1
        FM_KYM03.Show()
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Deletes every selected grid row from 給賞ＤTBL in one transaction after a count confirmation,
    ''' then re-totals the header and reloads the grid; on success it clears DeleCFlag for the
    ''' caller.
    ''' </summary>
    Private Sub pnss_RecordDel()

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim vml_Anser As Integer
        Dim vml_Delcount As Integer
        Dim vmi_rowcount As Integer
        Dim vlb_Committed As Boolean = False
        Try
            ' No selected row raises message 7287; an empty recordset (EOF) raises 7051, and in
            ' both cases nothing is deleted.
            If odbg_Meisai_KYM2.SelectedRows.Count = 0 Then
                '7287:明細が選択されていません
                Call pfss_ErrMsg(7287)
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Sub
            End If

            If (vmo_rs_Orign.EOF = True) Then

                '7051:処理対象レコードが指定されていません
                Call pfss_ErrMsg(7051)
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Sub

            End If

            ' When the current row is outside the selection, the selected row indexes are saved,
            ' the current cell is moved to the first selected row, and each saved row is selected
            ' again, so the current row ends up in the selection and no chosen row is lost.
            If odbg_Meisai_KYM2.CurrentRow.Selected = False Then
                Dim vml_Indexes As List(Of Integer) = New List(Of Integer)

                Dim rows = odbg_Meisai_KYM2.SelectedRows
                For i As Integer = rows.Count - 1 To 0 Step -1
                    vml_Indexes.Add(rows(i).Index)
                Next
                odbg_Meisai_KYM2.CurrentCell = rows(0).Cells(0)

                For Each int_Idx As Integer In vml_Indexes
                    odbg_Meisai_KYM2.Rows(int_Idx).Selected = True
                Next
            End If

            ' Focus and DoEvents let the grid repaint its selection before the count is read for
            ' the confirmation message.
            odbg_Meisai_KYM2.Focus()
            System.Windows.Forms.Application.DoEvents()
            vmi_rowcount = odbg_Meisai_KYM2.SelectedRows.Count
            ' Message 4054 is shown with the number of selected rows; only a No answer cancels the
            ' delete.
            vml_Anser = MessageService.DispMsg(4054, CStr(vmi_rowcount))
            If vml_Anser = MsgBoxResult.No Then
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Sub
            End If

            ' The opening screen is shown only if this method did not already open it; the open
            ' flag makes sure the matching Hide runs exactly once on every exit path.
            If ShowOpeningScreen_flg = False Then
                If ShowOpeningScreen_openflg = False Then
                    start_form.ShowOpeningScreen()
                    ShowOpeningScreen_openflg = True
                    System.Windows.Forms.Application.DoEvents()
                End If
            End If
            vgo_DB.BeginTrans()
            Dim selectedRows = odbg_Meisai_KYM2.SelectedRows
            For Each selectedRow As DataGridViewRow In selectedRows
                ' The counters are reused here: vml_Delcount holds the row's ファイル識別番号 and
                ' vmi_rowcount its ID, and together they identify one row of 給賞ＤTBL.
                vml_Delcount = selectedRow.Cells("ファイル識別番号").Value
                vmi_rowcount = selectedRow.Cells("ID").Value
                vms_SQL = "delete from 給賞ＤTBL "
                vms_SQL = vms_SQL & "where ファイル識別番号 = " & vml_Delcount & " and ID = " & vmi_rowcount

                'SQL文を実行
                Call pfss_DBExec(vms_SQL)
            Next
            ' Commit comes before the header re-total and the grid reload; a failure in those
            ' later steps is caught but does not roll back the deletes.
            vgo_DB.CommitTrans()
            vlb_Committed = True
            ' MoveFirst after Requery puts the recordset on the first row, because the deleted
            ' rows may have included the previous position.
            Call KY_Common.pfss_SumHeader(vmo_RS_Head)
            vmo_rs_Orign.Requery()
            vmo_rs_Orign.MoveFirst()
            pnss_Sort()
            ' ヘッダー部表示
            pnss_DispHead()
            If ShowOpeningScreen_openflg Then
                System.Windows.Forms.Application.DoEvents()
                start_form.Hide()
                ShowOpeningScreen_openflg = False
            End If

            ' Signals ocsc_ToolButton_Click to run RowEnter on row 0, so vgs_MeisaiNo again names
            ' a row that exists.
            DeleCFlag = False
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        Catch excpError As Exception
            ' The opening screen is hidden before the error is logged and shown, so the message
            ' box is not covered.
            If ShowOpeningScreen_openflg Then
                start_form.Hide()
                ShowOpeningScreen_openflg = False
            End If
            TraceLog.ErrorLog(cdz_Common.vgs_UserID, excpError)
            MsgBox(ErrorToString())
            If Not vlb_Committed Then vgo_DB.RollbackTrans()
        End Try

        If ShowOpeningScreen_openflg Then
            System.Windows.Forms.Application.DoEvents()
            start_form.Hide()
            ShowOpeningScreen_openflg = False
        End If
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Opens the FMZ_0006 dialog modally and then calls GridRequery; when the caller has set
    ''' otxt_CallStatus to 1, that call only resets the flag and skips the reload.
    ''' </summary>
    Private Sub pnss_Search()

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        FMZ_0006.ShowDialog()
        Call GridRequery()

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Applies the sort chosen in sortForm to the loaded detail recordset in memory and rebinds the
    ''' grid, without another query.
    ''' </summary>
    Private Sub pnss_Sort()
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim vml_KeyID As Integer
        vml_KeyID = -1
        ' The sort index is written to the header's ソート順 only when it differs, so the next
        ' GridRequery builds its ORDER BY from the same choice.
        If vmo_RS_Head.Fields("ソート順").Value = sortForm.SortIndex Then
        Else
            vmo_RS_Head.Fields("ソート順").Value = sortForm.SortIndex
            vmo_RS_Head.Update()
        End If

        ' Each sort key ends with [ID], so rows with equal keys always keep a fixed order; cases 2
        ' and 4 use ソート社員コード, the null-free alias built in GridRequery.
        Select Case sortForm.SortIndex
            Case 0
                vmo_rs_Orign.Sort = "[ID]"


            Case 1
                vmo_rs_Orign.Sort = "[被仕向銀行コード],[被仕向支店コード],[預金者名ソートカナ],[ID]"
            Case 2
                vmo_rs_Orign.Sort = "[被仕向銀行コード],[被仕向支店コード],[ソート社員コード],[ID]"
            Case 3
                vmo_rs_Orign.Sort = "[預金者名ソートカナ],[ID]"
            Case 4
                vmo_rs_Orign.Sort = "[ソート社員コード],[ID]"

        End Select
        ' The grid's data source is replaced with the sorted recordset's source; any sort index
        ' outside 0 to 4 leaves the previous Sort string in place.
        vmo_RS_Meisai = vmo_rs_Orign
        Me.odat_Meisai_KYM2.DataSource = vmo_RS_Meisai.DataSource
        Me.odbg_Meisai_KYM2.Refresh()

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Sets 振込金額 and 振込手数料 to 0 for every detail row of the current file and zeroes the header
    ''' totals, after a confirmation, then reloads the grid and keeps the previously current row
    ''' selected.
    ''' </summary>
    Private Sub pnss_Yen0()
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim vml_KeyID As Integer
        Dim vml_Anser As Integer

        odbg_Meisai_KYM2.Focus()
        System.Windows.Forms.Application.DoEvents()
        ' Message 4059 asks for confirmation; only No cancels, so any other answer goes on to the
        ' update.
        vml_Anser = MessageService.DispMsg(4059, "")

        If vml_Anser = MsgBoxResult.No Then
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        Else
            Try
                vgo_DB.BeginTrans()
                ' The UPDATE has no ID condition, so it touches every row whose ファイル識別番号 equals
                ' vgs_FileNO.
                vms_SQL = "update 給賞ＤTBL set " & _
                          "振込金額 = 0, " & _
                          "振込手数料 = 0 " & _
                          "where ファイル識別番号 = " & vgs_FileNO

                'SQL文を実行
                Call pfss_DBExec((vms_SQL))

                odbg_Meisai_KYM2.Refresh()
                ' The header totals are set directly to 0 instead of being re-summed, and the
                ' header Update runs inside the same transaction as the detail UPDATE.
                vmo_RS_Head.Fields("合計金額").Value = 0
                vmo_RS_Head.Fields("振込手数料合計").Value = 0
                vmo_RS_Head.Fields("データ送信件数").Value = 0
                vmo_RS_Head.Update()
                vgo_DB.CommitTrans()

            Catch excpError As Exception
                TraceLog.ErrorLog(cdz_Common.vgs_UserID, excpError)
                vgo_DB.RollbackTrans()
                ' The exception goes back to ocsc_ToolButton_Click, which shows it and reloads. The
                ' reload below is skipped on failure.
                Throw excpError
            End Try

            ' 事前にID(キー)をセット
            vml_KeyID = vgs_MeisaiNo

            ' 再検索実行
            vmo_rs_Orign.Requery()
            ' vml_KeyID was taken from vgs_MeisaiNo before the reload; if Find reaches EOF the row
            ' is not re-selected and the grid keeps its default position.
            pnss_Sort()
            ' ヘッダー部表示
            pnss_DispHead()

            If vmo_RS_Meisai.EOF = False Then
                vmo_RS_Meisai.Find("ID=" & vml_KeyID, 0, mdlEnum.SearchDirectionEnum.Forward)

                If vmo_RS_Meisai.EOF = False Then
                    ' マッチング出来た場合は、元のレコード
                    Me.odbg_Meisai_KYM2.Rows(vmo_RS_Meisai.RecordPostion).Selected = True
                    Me.odbg_Meisai_KYM2.CurrentCell = Me.odbg_Meisai_KYM2.Rows(vmo_RS_Meisai.RecordPostion).Cells(2)
                End If

            End If
        End If

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Shared sort dialog whose SortIndex carries the sort choice between GridRequery, pnss_Sort
    ''' and the sort button.
    ''' </summary>
    Private Shared sortForm As PCBank.FBWCommon.FMZ_0005 = New PCBank.FBWCommon.FMZ_0005(1)
    ''' <summary>
    ''' Drives the load and close cycle: when the form is hidden after Load, the recordsets are
    ''' closed unless a dialog flag is pending; when shown, it re-enables the form and grid and
    ''' reloads through GridRequery.
    ''' </summary>
    Private Sub FM_KYM02_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged

        ' visibleEvent is False during Load, so visibility changes made there take neither
        ' branch's work and simply exit.
        If Me.Visible = True AndAlso visibleEvent = True Then
            PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Else
            If visibleEvent = True Then
                ' otxt_CallStatus "1" means a dialog from this form is open; the recordsets are
                ' then kept open so the form can carry on after the dialog closes.
                If otxt_CallStatus.Text = 0 Then
                    vmo_RS_Head.Close()
                    vmo_rs_Orign.Close()
                End If
            End If
            Exit Sub
        End If
        ' Add and edit disable the form and grid before hiding it; they are re-enabled here before
        ' the reload.
        Me.Enabled = True
        Me.odbg_Meisai_KYM2.Enabled = True


        Call GridRequery()
        ' Disabling and re-enabling around DoEvents lets pending input be processed while the form
        ' ignores it, then restores the earlier Enabled state.
        If Me.Visible And visibleEvent = True Then
            Dim old As Boolean
            old = Me.Enabled
            Me.Enabled = False
            System.Windows.Forms.Application.DoEvents()
            Me.Enabled = old
        End If
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    ''' <summary>
    ''' Reloads the header row and the detail rows of vgs_FileNO, re-selects the row in vgs_MeisaiNo
    ''' and sets buttons and menus from the fee-table check; it is called after every screen return
    ''' and dialog.
    ''' </summary>
    Private Sub GridRequery()
        ' A pending otxt_CallStatus of 1 is consumed here: it is reset to 0 and this one reload is
        ' skipped.
        If (otxt_CallStatus.Text = 1) Then
            otxt_CallStatus.Text = 0
            Exit Sub
        End If

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim vmi_Index As Integer
        Dim vms_Result As Object

        '**************************************
        '** ヘッダー部読込
        '**************************************

        Dim tmpSQL As String
        Dim NextDay As String
        Dim rest As String

        If ShowOpeningScreen_flg = False Then
            If ShowOpeningScreen_openflg = False Then
                start_form.ShowOpeningScreen()
                ShowOpeningScreen_openflg = True
                System.Windows.Forms.Application.DoEvents()
            End If
        End If


        otxt_WakuMeisai.Visible = True

        ' Header query restricted to the current file and 種別コード 11 or 12, newest 作成日 first; only
        ' the row the recordset is positioned on is used.
        tmpSQL = "SELECT DISTINCTROW 振込ＨＴTBL.ファイル識別番号," & vbCr
        tmpSQL = tmpSQL & "振込ＨＴTBL.種別名, 振込ＨＴTBL.ファイル内容," & vbCr
        tmpSQL = tmpSQL & "振込ＨＴTBL.作成者, 振込ＨＴTBL.作成日," & vbCr
        tmpSQL = tmpSQL & "振込ＨＴTBL.銀行センター確認コード, 振込ＨＴTBL.処理状態," & vbCr
        tmpSQL = tmpSQL & "振込ＨＴTBL.種別コード, 振込ＨＴTBL.依頼人コード, 振込ＨＴTBL.取組日," & vbCr
        tmpSQL = tmpSQL & "振込ＨＴTBL.仕向銀行コード,振込ＨＴTBL.仕向支店コード, 振込ＨＴTBL.データ送信件数," & vbCr
        tmpSQL = tmpSQL & "振込ＨＴTBL.データ合計件数, 振込ＨＴTBL.合計金額, 振込ＨＴTBL.振込手数料合計," & vbCr
        tmpSQL = tmpSQL & "振込ＨＴTBL.ソート順, 振込ＨＴTBL.口座番号" & vbCr
        tmpSQL = tmpSQL & "From 振込ＨＴTBL" & vbCr
        tmpSQL = tmpSQL & "Where (((振込HTTBL.ファイル識別番号) =" & vgs_FileNO & ") And" & _
              " ((振込HTTBL.種別コード) = 11 Or (振込HTTBL.種別コード) = 12))" & vbCr
        tmpSQL = tmpSQL & "ORDER BY 振込ＨＴTBL.作成日 DESC;" & vbCr

        vmo_RS_Head = vgo_DB.Execute(tmpSQL)
        ' データ読込
        pnss_DispHead()

        ' A header whose 処理状態 is 2 or 4 is set to 1 with 作成日 set to now, in its own transaction; a
        ' failure is rethrown to the caller after rollback.
        If vmo_RS_Head.Fields("処理状態").Value = 2 Or vmo_RS_Head.Fields("処理状態").Value = 4 Then

            Try
                vgo_DB.BeginTrans()

                vmo_RS_Head.Fields("処理状態").Value = 1
                vmo_RS_Head.Fields("作成日").Value = Now
                vmo_RS_Head.Update()


                vgo_DB.CommitTrans()

            Catch excpError As Exception
                TraceLog.ErrorLog(cdz_Common.vgs_UserID, excpError)
                vgo_DB.RollbackTrans()
                Throw excpError
            End Try
        End If
        ' A null 取組日 gives an empty string here, and today's yyyyMMdd is used as the transfer date
        ' instead.
        NextDay = IIf(IsDBNull(vmo_RS_Head.Fields("取組日").Value) = True, "", Format(vmo_RS_Head.Fields("取組日").Value, "yyyyMMdd"))
        If Trim(NextDay) = "" Then
            vmd_TorikumiDate = Format(Now, "yyyyMMdd")
        Else
            ' Only the month and day of the stored 取組日 are kept; the year is chosen below.
            rest = NextDay.Substring(4)

            ' If today's month-day is later than the stored month-day, the date falls in next
            ' year, otherwise in this year; an equal month-day stays in this year.
            If CInt(Now.ToString("MMdd")) > CInt(rest) Then
                NextDay = (CInt(Now.ToString("yyyy")) + 1).ToString & rest
            Else
                NextDay = (Now.ToString("yyyy")) & rest
            End If
            vmd_TorikumiDate = NextDay
        End If


        '**************************************
        '** 明細作成 
        '**************************************
        ' 電文明細部作成SQL

        vms_SQL_Meisai = "SELECT DISTINCTROW "

        ' 預金種目 is joined to CS預金種目 to show its 内容, so a detail row without a matching code there
        ' is not listed.
        vms_SQL_Meisai = vms_SQL_Meisai + "CS預金種目.内容, "
        vms_SQL_Meisai = vms_SQL_Meisai + "給賞ＤTBL.ファイル識別番号, "
        vms_SQL_Meisai = vms_SQL_Meisai + "給賞ＤTBL.ID, "
        vms_SQL_Meisai = vms_SQL_Meisai + "給賞ＤTBL.被仕向銀行コード, "
        vms_SQL_Meisai = vms_SQL_Meisai + "給賞ＤTBL.被仕向支店コード, "
        vms_SQL_Meisai = vms_SQL_Meisai + "給賞ＤTBL.預金種目, "
        ' 口座番号, 社員コード and 所属コード are formatted with '0' for display, while ソート社員コード turns a null
        ' 社員コード into '' so the in-memory sort in pnss_Sort always has a value.
        vms_SQL_Meisai = vms_SQL_Meisai + "Format(給賞ＤTBL.口座番号,'0') as 口座番号, "
        vms_SQL_Meisai = vms_SQL_Meisai + "給賞ＤTBL.預金者名ソートカナ, "
        vms_SQL_Meisai = vms_SQL_Meisai + "給賞ＤTBL.振込金額, "
        vms_SQL_Meisai = vms_SQL_Meisai + "Format(給賞ＤTBL.社員コード,'0') as 社員コード, "
        vms_SQL_Meisai = vms_SQL_Meisai + "IIf(IsNull(給賞ＤTBL.社員コード),'',給賞ＤTBL.社員コード) as ソート社員コード, "
        vms_SQL_Meisai = vms_SQL_Meisai + "Format(給賞ＤTBL.所属コード,'0') as 所属コード, "
        vms_SQL_Meisai = vms_SQL_Meisai + "給賞ＤTBL.振込手数料, "
        vms_SQL_Meisai = vms_SQL_Meisai + "給賞ＤTBL.明細作成日, "
        ' Kanji names are shown when present and kana names otherwise, for the recipient, bank and
        ' branch.
        vms_SQL_Meisai = vms_SQL_Meisai + "IIf([預金者名漢字] Is Null,"
        vms_SQL_Meisai = vms_SQL_Meisai + "    [預金者名カナ],"
        vms_SQL_Meisai = vms_SQL_Meisai + "    [預金者名漢字]) AS 受取人名, "
        vms_SQL_Meisai = vms_SQL_Meisai + "IIf([被仕向銀行名漢字] Is Null,"
        vms_SQL_Meisai = vms_SQL_Meisai + "    [被仕向銀行名カナ],"
        vms_SQL_Meisai = vms_SQL_Meisai + "    [被仕向銀行名漢字]) AS 銀行名, "
        vms_SQL_Meisai = vms_SQL_Meisai + "IIf([被仕向支店名漢字] Is Null,"
        vms_SQL_Meisai = vms_SQL_Meisai + "    [被仕向支店名カナ],"
        vms_SQL_Meisai = vms_SQL_Meisai + "    [被仕向支店名漢字]) AS 支店名, "
        vms_SQL_Meisai = vms_SQL_Meisai + "給賞ＤTBL.預金者名漢字, "
        vms_SQL_Meisai = vms_SQL_Meisai + "給賞ＤTBL.預金者名カナ  "
        vms_SQL_Meisai = vms_SQL_Meisai + "FROM 給賞ＤTBL "
        vms_SQL_Meisai = vms_SQL_Meisai + "INNER JOIN CS預金種目 "
        vms_SQL_Meisai = vms_SQL_Meisai + "            ON 給賞ＤTBL.預金種目 = CS預金種目.コード "
        vms_SQL_Meisai = vms_SQL_Meisai + "WHERE (((給賞ＤTBL.ファイル識別番号)=" & vgs_FileNO & ")) "

        ' ソート順でSQL文 変更

        sortForm.SortIndex = vmo_RS_Head.Fields("ソート順").Value
        ' The ORDER BY cases match the Sort strings of pnss_Sort, so the first load already shows
        ' the order saved in the header.
        Select Case sortForm.SortIndex
            Case 0 ' 表示順
                vms_SQL_Meisai = vms_SQL_Meisai + "ORDER BY 給賞ＤTBL.ID;"
            Case 1
                vms_SQL_Meisai = vms_SQL_Meisai + "ORDER BY 給賞ＤTBL.被仕向銀行コード,給賞ＤTBL.被仕向支店コード,給賞ＤTBL.預金者名ソートカナ,給賞ＤTBL.ID;"
            Case 2
                vms_SQL_Meisai = vms_SQL_Meisai + "ORDER BY 給賞ＤTBL.被仕向銀行コード,給賞ＤTBL.被仕向支店コード,給賞ＤTBL.社員コード,給賞ＤTBL.ID;"
            Case 3 'カナ順
                vms_SQL_Meisai = vms_SQL_Meisai + "ORDER BY 給賞ＤTBL.預金者名ソートカナ,給賞ＤTBL.ID;"
            Case 4
                vms_SQL_Meisai = vms_SQL_Meisai + "ORDER BY 給賞ＤTBL.社員コード,給賞ＤTBL.ID;"
        End Select

        ' SQL文を実行
        vmo_rs_Orign = vgo_DB.Execute(vms_SQL_Meisai)
        ' vmo_RS_Meisai is set from the freshly loaded vmo_rs_Orign and bound to the grid before
        ' the current row is searched for.
        vmo_RS_Meisai = vmo_rs_Orign
        Me.odat_Meisai_KYM2.DataSource = vmo_RS_Meisai.DataSource


        If vmo_RS_Meisai.RecordCount > 0 Then
            If vmo_RS_Meisai.EOF Then
            Else

                ' The row with ID vgs_MeisaiNo is sought; if it is gone, for example after a
                ' delete, the first row is used instead.
                vmo_RS_Meisai.Find("ID=" & vgs_MeisaiNo, 0, mdlEnum.SearchDirectionEnum.Forward)

                If vmo_RS_Meisai.EOF Then
                    ' マッチング出来ない場合は１行目のレコード

                    vmo_RS_Meisai.MoveFirst()
                End If

                ' Selecting the row and setting column 2 as the current cell makes the grid's
                ' current row and the recordset position agree.
                Me.odbg_Meisai_KYM2.Rows(vmo_RS_Meisai.RecordPostion).Selected = True
                Me.odbg_Meisai_KYM2.CurrentCell = Me.odbg_Meisai_KYM2.Rows(vmo_RS_Meisai.RecordPostion).Cells(2)


                ' The globals are refreshed from the row actually selected, so a missing ID in
                ' vgs_MeisaiNo is replaced by the first row's ID.
                vgs_MeisaiNo = Me.odbg_Meisai_KYM2.CurrentRow.Cells("ID").Value
                vgs_MFileNO = Me.odbg_Meisai_KYM2.CurrentRow.Cells("ファイル識別番号").Value
            End If
        End If

        '手数料情報取得
        Call KY_Common.pfss_GetTesuryoInfo(vmo_RS_Head.Fields("仕向銀行コード").Value)

        ' 料金チェック
        vms_Result = pnss_ChargeCheck(vmo_RS_Head.Fields("仕向銀行コード"))

        ' True means 手数料TBL has a row for the header's bank; the add button and menu are then
        ' available, and the edit-related buttons 3 to 8 and menus depend on whether any detail
        ' rows exist.
        If vms_Result = True Then
            vms_ChargeFlag = True
            Me.ocsc_ToolButton(2).Visible = True
            Me.m_open.Enabled = True
            If vmo_rs_Orign.RecordCount = 0 Then
                For vmi_Index = 3 To 8
                    Me.ocsc_ToolButton(vmi_Index).Visible = False
                Next

                Me.m_EditMeisai.Enabled = False
                Me.m_Copy.Enabled = False
                Me.m_Del.Enabled = False
                Me.m_Clear.Enabled = False
                Me.m_Search.Enabled = False
                Me.m_Sort.Enabled = False
            Else
                For vmi_Index = 3 To 8
                    Me.ocsc_ToolButton(vmi_Index).Visible = True
                Next
                Me.m_EditMeisai.Enabled = True
                Me.m_Copy.Enabled = True
                Me.m_Del.Enabled = True
                Me.m_Clear.Enabled = True
                Me.m_Search.Enabled = True
                Me.m_Sort.Enabled = True

            End If
            Me.odbg_Meisai_KYM2.Enabled = True
        Else
            ' No fee row for the bank hides every button from 2 to 8, disables the menus, shows
            ' message 7135 and disables the grid.
            vms_ChargeFlag = False

            For vmi_Index = 2 To 8
                Me.ocsc_ToolButton(vmi_Index).Visible = False
            Next

            Me.m_open.Enabled = False
            Me.m_EditMeisai.Enabled = False
            Me.m_Copy.Enabled = False
            Me.m_Del.Enabled = False
            Me.m_Clear.Enabled = False
            Me.m_Search.Enabled = False
            Me.m_Sort.Enabled = False


            ' メッセージ表示 
            Call pfss_ErrMsg(7135)
            Me.odbg_Meisai_KYM2.Refresh()
            Me.odbg_Meisai_KYM2.Enabled = False

        End If

        ' The opening screen is hidden before focus is set, so the focus call lands on this form.
        If ShowOpeningScreen_openflg Then
            System.Windows.Forms.Application.DoEvents()
            start_form.Hide()
            ShowOpeningScreen_openflg = False
        End If
        ' Focus is moved only when this form is the active one, to the grid when there are rows
        ' and to the add button when the recordset is at EOF.
        If odbg_Meisai_KYM2.Enabled = True Then
            If Form.ActiveForm IsNot Nothing Then
                If Form.ActiveForm.Name = "FM_KYM02" Then
                    If vmo_rs_Orign.EOF <> True Then
                        odbg_Meisai_KYM2.Focus()
                    Else
                        ocsc_ToolButton(2).Focus()
                    End If
                End If
            End If
        End If
        hideFlg = False

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    ''' <summary>
    ''' Returns True when 手数料TBL has at least one row for the given bank code and False when the
    ''' query hits EOF at once.
    ''' </summary>
    Private Function pnss_ChargeCheck(ByRef vas_BankCD As Object) As Object
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim vms_Result As Object

        Dim vms_SQL As String
        Dim vmo_RS_Charge As Recordset = New Recordset

        vms_SQL = "SELECT DISTINCTROW "
        vms_SQL = vms_SQL & "手数料TBL.銀行コード, "
        vms_SQL = vms_SQL & "手数料TBL.給賞当行, "
        vms_SQL = vms_SQL & "手数料TBL.給賞他行 "
        vms_SQL = vms_SQL & "From 手数料TBL "
        ' Single quotes in the code are doubled so the value stays inside the SQL string literal.
        vms_SQL = vms_SQL & "WHERE (((手数料TBL.銀行コード)='" & Replace(vas_BankCD.ToString, "'", "''") & "'));"


        vmo_RS_Charge = vgo_DB.Execute(vms_SQL)

        If vmo_RS_Charge.EOF Then
            vms_Result = False
        Else
            vms_Result = True
        End If


        vmo_RS_Charge.Close()
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        Return vms_Result

    End Function

    ''' <summary>
    ''' Sets up the form once: header alignment, control arrays, permission-based screen buttons and
    ''' the default button and menu state.
    ''' </summary>
    Private Sub FM_KYM02_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Dim vmi_LoopCount As Integer
        Dim vmo_DefAlignment As Integer

        ' Each column header takes the alignment of its column's cells.
        With odbg_Meisai_KYM2
            'ヘッダーの各セルの位置を内容に揃える
            For vmi_LoopCount = 0 To .ColumnCount - 1
                vmo_DefAlignment = .Columns(vmi_LoopCount).DefaultCellStyle.Alignment
                .Columns(vmi_LoopCount).HeaderCell.Style.Alignment = vmo_DefAlignment
            Next

        End With


        ' 画面の表示・非表示を設定
        visibleEvent = False
        ' visibleEvent is set False first, so the Visible changes made during Load do not reach
        ' GridRequery through VisibleChanged.
        Me.Visible = False


        ' 画面表示イベントコントロールをセット
        Me.ocmd_GamenStatus(0) = Me.ocmd_GamenStatus_0
        ' The designer buttons are copied into the arrays so code can address them by the same
        ' index used for dispatch.
        Me.ocmd_GamenStatus(1) = Me.ocmd_GamenStatus_1
        Me.ocmd_GamenStatus(2) = Me.ocmd_GamenStatus_2
        Me.ocmd_GamenStatus(3) = Me.ocmd_GamenStatus_3
        Me.ocmd_GamenStatus(4) = Me.ocmd_GamenStatus_4
        Me.ocmd_GamenStatus(5) = Me.ocmd_GamenStatus_5
        Me.ocsc_ToolButton(2) = Me.ocsc_ToolButton_2
        Me.ocsc_ToolButton(3) = Me.ocsc_ToolButton_3
        Me.ocsc_ToolButton(4) = Me.ocsc_ToolButton_4
        Me.ocsc_ToolButton(5) = Me.ocsc_ToolButton_5
        Me.ocsc_ToolButton(6) = Me.ocsc_ToolButton_6
        Me.ocsc_ToolButton(7) = Me.ocsc_ToolButton_7
        Me.ocsc_ToolButton(8) = Me.ocsc_ToolButton_8
        Me.ocsc_ToolButton(9) = Me.ocsc_ToolButton_9
        Me.ocsc_ToolButton(10) = Me.ocsc_ToolButton_10

        Call pfss_Magic(Me)

        vms_ToolButtonIndex = 999

        ' Screen buttons 2 to 5 are enabled only when the matching vgs_Sec_ flag is "1"; any other
        ' value disables them.
        If cdz_Common.vgs_Sec_Kakunin = "1" Then
            Me.ocmd_GamenStatus_2.Enabled = True
        Else
            Me.ocmd_GamenStatus_2.Enabled = False
        End If
        If cdz_Common.vgs_Sec_Soushin = "1" Then
            Me.ocmd_GamenStatus_3.Enabled = True
        Else
            Me.ocmd_GamenStatus_3.Enabled = False
        End If
        If cdz_Common.vgs_Sec_Syoukai = "1" Then
            Me.ocmd_GamenStatus_4.Enabled = True
        Else
            Me.ocmd_GamenStatus_4.Enabled = False
        End If
        If cdz_Common.vgs_Sec_Houkoku = "1" Then
            Me.ocmd_GamenStatus_5.Enabled = True
        Else
            Me.ocmd_GamenStatus_5.Enabled = False
        End If


        ' 0 means no dialog is pending, so the next GridRequery runs in full.
        Me.otxt_CallStatus.Text = 0

        ' 料金未払フラグ初期化
        vms_ChargeFlag = False

        Me.otxt_WakuMeisai.Visible = True
        Me.ocsc_ToolButton(2).Visible = True
        Me.ocsc_ToolButton(3).Visible = True
        Me.ocsc_ToolButton(4).Visible = True
        Me.ocsc_ToolButton(5).Visible = True
        Me.ocsc_ToolButton(6).Visible = True
        Me.ocsc_ToolButton(7).Visible = True
        Me.ocsc_ToolButton(8).Visible = True
        Me.m_open.Enabled = True
        Me.m_EditMeisai.Enabled = True
        Me.m_Copy.Enabled = True
        Me.m_Del.Enabled = True
        Me.m_Clear.Enabled = True
        Me.m_Search.Enabled = True
        Me.m_Sort.Enabled = True
        Me.m_Sum.Enabled = True
        ' closeBtn False means a window close by the user is turned into pfss_UnloadMSG by
        ' FormClosing instead of closing.
        closeBtn = False
        ' Visible is set True while visibleEvent is still False, so this show does not take the
        ' loading path of VisibleChanged.
        Me.Visible = True
        visibleEvent = True
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub pnss_DispHead()
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        'ファイル内容
        If IsDBNull(vmo_RS_Head.Fields("ファイル内容").Value) = True Then
            ' A null ファイル内容 shows as empty text.
            olbl_Furikomi.Text = ""
        Else
            olbl_Furikomi.Text = vmo_RS_Head.Fields("ファイル内容").Value
        End If

        '種別
        olbl_Shubetu.Text = Microsoft.VisualBasic.Left(vmo_RS_Head.Fields("種別名").Value, 2)

        '指定日
        olbl_Siteibi.Text = VB6.Format(Month(vmo_RS_Head.Fields("取組日").Value), "@@") & "/" & VB6.Format(Microsoft.VisualBasic.Day(vmo_RS_Head.Fields("取組日").Value), "@@")

        '口座番号
        olbl_Kouza_no.Text = VB6.Format(vmo_RS_Head.Fields("口座番号").Value, "#0")

        ' 明細件数
        Me.olbl_meisai_Sum.Text = VB6.Format(vmo_RS_Head.Fields("データ合計件数").Value, "###,##0")

        ' 種別名 is cut to its first two characters, 取組日 is shown as month/day, and データ合計件数 is shown
        ' with thousands separators.
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Cancels a close the user starts unless closeBtn is set, and calls pfss_UnloadMSG instead;
    ''' closes for other reasons pass through unchanged.
    ''' </summary>
    Private Sub FM_KYM02_FormClosing(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason

        If (Not closeBtn) AndAlso (UnloadMode = System.Windows.Forms.CloseReason.UserClosing) Then
            Call pfss_UnloadMSG()
            Cancel = True
        End If

        eventArgs.Cancel = Cancel
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Each menu handler forwards to ocsc_ToolButton_Click with its button index: m_open 2,
    ''' m_EditMeisai 3, m_Copy 4, m_Del 5, m_Clear 6, m_Search 7, m_Sort 8, m_Sum 9, m_Exit 10.
    ''' </summary>
    Public Sub m_Clear_Click(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles m_Clear.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(6)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Public Sub m_Copy_Click(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles m_Copy.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(4)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Public Sub m_Del_Click(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles m_Del.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(5)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Public Sub m_EditMeisai_Click(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles m_EditMeisai.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(3)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Public Sub m_Exit_Click(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles m_Exit.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(10)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Public Sub m_open_Click(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles m_open.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(2)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Public Sub m_Search_Click(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles m_Search.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(7)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Public Sub m_Sort_Click(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles m_Sort.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(8)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Public Sub m_Sum_Click(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles m_Sum.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(9)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Private Sub ocmd_GamenStatus_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_0.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call ocmd_GamenStatus_Click(0)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Private Sub ocmd_GamenStatus_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_1.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call ocmd_GamenStatus_Click(1)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Private Sub ocmd_GamenStatus_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_2.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call ocmd_GamenStatus_Click(2)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Private Sub ocmd_GamenStatus_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_3.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call ocmd_GamenStatus_Click(3)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Private Sub ocmd_GamenStatus_4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_4.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call ocmd_GamenStatus_Click(4)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Private Sub ocmd_GamenStatus_5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_5.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call ocmd_GamenStatus_Click(5)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    ''' <summary>
    ''' Index 1 does nothing; index 0 also sets Kym1Flag, and every other index disables and hides
    ''' this form through KY_Common.pfss_MoveScreen.
    ''' </summary>
    Private Sub ocmd_GamenStatus_Click(ByRef vms_Index As Integer)
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        If vms_Index = 1 Then

        Else
            If vms_Index = 0 Then
                Kym1Flag = True
            End If
            ' hideFlg stops RowEnter from rewriting vgs_MeisaiNo while the form is being left.
            hideFlg = True
            Me.Enabled = False
            odbg_Meisai_KYM2.Enabled = False
            Call KY_Common.pfss_MoveScreen(vms_Index, Me)

        End If
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' The tool button handlers forward their own number to ocsc_ToolButton_Click, so button n and
    ''' the menu item of index n behave the same.
    ''' </summary>
    Private Sub ocsc_ToolButton_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_2.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(2)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Private Sub ocsc_ToolButton_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_3.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(3)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Private Sub ocsc_ToolButton_4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_4.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(4)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Private Sub ocsc_ToolButton_5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_5.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(5)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Private Sub ocsc_ToolButton_6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_6.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(6)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Private Sub ocsc_ToolButton_7_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_7.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(7)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Private Sub ocsc_ToolButton_8_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_8.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(8)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Private Sub ocsc_ToolButton_9_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_9.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(9)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Private Sub ocsc_ToolButton_10_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_10.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(10)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    ''' <summary>
    ''' Both menu items and tool buttons route through here by index. Exceptions are logged, shown to
    ''' the user, and the list is reloaded.
    ''' </summary>
    Private Sub ocsc_ToolButton_Click(ByRef vms_Index As Integer)

        ' The index is ByRef only to match the callers; it is not changed here.
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        vms_ToolButtonIndex = 999
        Try
            ' hideFlg is set before add and edit hide the form, so grid events fired during the
            ' switch leave the current-row globals untouched.
            If vms_Index = 2 Then
                hideFlg = True

                Call pnss_RecordAdd()
            ElseIf vms_Index = 3 Then
                ' Edit and copy work on one row; pnss_CheckMark shows 7018 and blocks them when
                ' more than one row is selected.
                If pnss_CheckMark() Then
                    hideFlg = True
                    Call pnss_RecordEdit()
                End If

            ElseIf vms_Index = 4 Then
                If pnss_CheckMark() Then
                    Call pnss_RecordCopy()
                End If

            ElseIf vms_Index = 5 Then

                Call pnss_RecordDel()
                ' After a successful delete, RowEnter is run for row 0 to set vgs_MeisaiNo and the
                ' buttons, and the current cell is moved to column 2 of the current row.
                If Not DeleCFlag Then
                    odbg_Meisai_KYM2_RowEnter(odbg_Meisai_KYM2, New System.Windows.Forms.DataGridViewCellEventArgs(0, 0))
                    odbg_Meisai_KYM2.CurrentCell = Me.odbg_Meisai_KYM2.CurrentRow.Cells(2)
                End If

                ' Reset after every delete attempt, successful or not, so the resync runs only
                ' directly after a delete.
                DeleCFlag = True


            ElseIf vms_Index = 6 Then

                Call pnss_Yen0()

            ElseIf vms_Index = 7 Then
                ' The flag keeps VisibleChanged from closing the recordsets while the search
                ' dialog is up and makes the following GridRequery skip its reload.
                Me.otxt_CallStatus.Text = 1
                FMZ_0006.olbl_shubetu.Text = 0

                Call pnss_Search()
                odbg_Meisai_KYM2.Focus()
            ElseIf vms_Index = 8 Then
                Me.otxt_CallStatus.Text = 1

                Dim vml_KeyID As Integer
                ' The dialog starts from the sort order saved in the header row.
                sortForm.SortIndex = vmo_RS_Head.Fields("ソート順").Value
                ' ShowSort leaves the user's choice in SortIndex and its outcome in ButtonResult.
                sortForm.ShowSort()

                ' 再検索実行
                GridRequery()
                ' Only ButtonResult 1 re-sorts; otherwise the grid keeps its order.
                If sortForm.ButtonResult = 1 Then
                    ' 事前にID(キー)をセット
                    vml_KeyID = vgs_MeisaiNo
                    ' 再検索実行
                    Call pnss_Sort()

                    ' After re-sorting, the previous row is found by ID and selected; if it is not
                    ' found the recordset moves to the first row but the grid selection is not
                    ' changed.
                    If vmo_RS_Meisai.EOF = False Then

                        vmo_RS_Meisai.Find("ID=" & vml_KeyID, 0, mdlEnum.SearchDirectionEnum.Forward)

                        If vmo_RS_Meisai.EOF = False Then
                            ' マッチング出来た場合は、元のレコード
                            Me.odbg_Meisai_KYM2.Rows(vmo_RS_Meisai.RecordPostion).Selected = True
                            Me.odbg_Meisai_KYM2.CurrentCell = Me.odbg_Meisai_KYM2.Rows(vmo_RS_Meisai.RecordPostion).Cells(2)

                        Else
                            vmo_RS_Meisai.MoveFirst()
                        End If

                    End If
                End If
                odbg_Meisai_KYM2.Focus()
            ElseIf vms_Index = 9 Then

                ' Opens FM_KYS08 modally with the dialog flag set, then calls GridRequery, which
                ' consumes the flag.
                Me.otxt_CallStatus.Text = 1
                FM_KYS08.ShowDialog()

                Call GridRequery()

                odbg_Meisai_KYM2.Focus()
            ElseIf vms_Index = 10 Then

                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

                ' Exits the whole application, not just this form.
                System.Windows.Forms.Application.Exit()

            End If

        Catch excpError As Exception
            TraceLog.ErrorLog(cdz_Common.vgs_UserID, excpError)
            MsgBox(excpError.Message)
            ' The reload in the handler has its own catch, so a second failure is only logged and
            ' the first message is the one the user sees.
            Try
                Call GridRequery()
            Catch excpReload As Exception
                TraceLog.ErrorLog(cdz_Common.vgs_UserID, excpReload)
            End Try

        End Try

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        Exit Sub
    End Sub

    ''' <summary>
    ''' Checks the edited 振込金額 text before the grid accepts it: it must be numeric, at most 10
    ''' digits and not negative, otherwise the edit is cancelled and the grid is reloaded.
    ''' </summary>
    Private Sub odbg_Meisai_KYM2_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles odbg_Meisai_KYM2.CellValidating
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Dim vml_Dec As Decimal
        Dim tempStr As String
        Dim tempStr2 As String
        Dim vmi_RowCounter As Integer
        Dim vmi_CellCounter As Integer
        Dim ErrorFlg As Boolean = False

        ' The stored value is formatted the way the grid shows it, so 12345 becomes "12,345円"; if
        ' the edited text is still exactly that, the user changed nothing and no check is made.
        tempStr = VB6.Format(odbg_Meisai_KYM2.CurrentRow.Cells("振込金額").Value, "###,##0円")
        tempStr2 = odbg_Meisai_KYM2.CurrentRow.Cells("振込金額").EditedFormattedValue
        ' 値が変更されていない時
        If tempStr = tempStr2 Then
            PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If
        ' Text that is not numeric raises 7065.
        If Not IsNumeric(odbg_Meisai_KYM2.CurrentRow.Cells("振込金額").EditedFormattedValue) Then
            e.Cancel = True
            Call pfss_ErrMsg(7065)
            ErrorFlg = True
        End If

        If ErrorFlg = False Then

            ' The value is reformatted as plain digits and its length tested, so 12345678901 (11
            ' digits) raises 7064 while 1234567890 passes.
            If Len(VB6.Format(odbg_Meisai_KYM2.CurrentRow.Cells("振込金額").EditedFormattedValue, "#0")) > 10 Then
                e.Cancel = True
                Call pfss_ErrMsg(7064)
                ErrorFlg = True
            End If

        End If
        If ErrorFlg = False Then
            ' 値をセット
            vml_Dec = CDec(VB6.Format(odbg_Meisai_KYM2.CurrentRow.Cells("振込金額").EditedFormattedValue, "#0"))
            ' The amount is written to the recordset before the sign check, so a negative value
            ' reaches it too; the reload below replaces it.
            vmo_RS_Meisai.Fields("振込金額").Value = vml_Dec
            ' A negative amount raises 7256.
            If vml_Dec < 0 Then
                e.Cancel = True
                Call pfss_ErrMsg(7256)
                ErrorFlg = True
            End If
        End If
        ' On any error the current row and column are saved, the data is requeried and re-sorted,
        ' and the same cell is made current again so the user can correct the value.
        If ErrorFlg = True Then
            vmi_RowCounter = odbg_Meisai_KYM2.CurrentRow.Index
            vmi_CellCounter = odbg_Meisai_KYM2.CurrentCell.ColumnIndex
            e.Cancel = True
            vmo_rs_Orign.Requery()
            Call pnss_Sort()
            Me.odbg_Meisai_KYM2.CurrentCell = Me.odbg_Meisai_KYM2.Rows(vmi_RowCounter).Cells(vmi_CellCounter)
            odbg_Meisai_KYM2.Focus()
            PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

            Exit Sub
        End If
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Grid data errors are handled by running CellEndEdit for the current cell, so the row's
    ''' amount and fee are written through the usual path.
    ''' </summary>
    Private Sub odbg_Meisai_KYM2_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles odbg_Meisai_KYM2.DataError
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim vmi_RowCounter As Integer
        Dim vmi_CellCounter As Integer


        vmi_RowCounter = odbg_Meisai_KYM2.CurrentRow.Index
        vmi_CellCounter = odbg_Meisai_KYM2.CurrentCell.ColumnIndex

        ' The event arguments are built from the current cell, not from the error's cell.
        Call Me.odbg_Meisai_KYM2_CellEndEdit(sender, New DataGridViewCellEventArgs(vmi_CellCounter, vmi_RowCounter))
        ' When the current row is the last grid row, the current cell is set back onto it.
        If odbg_Meisai_KYM2.Rows.Count = vmi_RowCounter + 1 Then
            Me.odbg_Meisai_KYM2.CurrentCell = Me.odbg_Meisai_KYM2.Rows(vmi_RowCounter).Cells(vmi_CellCounter)
        End If
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    ''' <summary>
    ''' A left click with fewer than two selected rows moves the current cell to column 2 of the
    ''' current row; header clicks (row index below 0) are ignored.
    ''' </summary>
    Private Sub odbg_Meisai_KYM2_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles odbg_Meisai_KYM2.CellMouseClick
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        If e.RowIndex < 0 Then
            Exit Sub
        End If

        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left

                If odbg_Meisai_KYM2.SelectedRows.Count < 2 Then
                    odbg_Meisai_KYM2.CurrentCell = odbg_Meisai_KYM2.CurrentRow.Cells(2)
                End If

        End Select
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    ''' <summary>
    ''' After an edit, recomputes the row's fee from the head and destination bank and branch,
    ''' updates 振込金額, 振込手数料 and 明細作成日 in the database and re-totals the header.
    ''' </summary>
    Private Sub odbg_Meisai_KYM2_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles odbg_Meisai_KYM2.CellEndEdit
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Dim vmo_RS_Moto As Recordset = New Recordset
        Dim vml_Tesuryo As Decimal
        Dim vms_SQL As String
        Dim vmi_HonshitenCD As Integer
        Dim vmi_TelBranchCD As Integer
        Dim vmo_RS_Orign2 As Recordset = New Recordset

        ' A current row without an ID, for example an empty new row, is not written.
        If odbg_Meisai_KYM2.CurrentRow.Cells("ID").Value Is Nothing Then
            PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If
        ' A zero amount always gets a zero fee and skips every bank lookup.
        If odbg_Meisai_KYM2.CurrentRow.Cells("振込金額").Value = 0 Then
            vml_Tesuryo = 0
        Else
            ' 手数料を求める
            ' 仕向銀行コードと被仕向銀行コードが同じ場合
            If (vmo_RS_Head.Fields("仕向銀行コード").Value = odbg_Meisai_KYM2.CurrentRow.Cells("被仕向銀行コード").Value) Then

                ' Same bank and same branch take vgs_kyusyoToukou directly.
                If (vmo_RS_Head.Fields("仕向支店コード").Value = odbg_Meisai_KYM2.CurrentRow.Cells("被仕向支店コード").Value) Then
                    ' 同店利用手数料の場合
                    vml_Tesuryo = vgs_kyusyoToukou

                Else

                    ' Same bank and different branch: 支店グループ被仕向店TBL is searched for the head
                    ' branch and the destination branch, with quotes doubled inside the literals.
                    vms_SQL = "SELECT * FROM 支店グループ被仕向店TBL "
                    vms_SQL = vms_SQL & "WHERE 銀行コード = '" & Replace(vmo_RS_Head.Fields("仕向銀行コード").Value & "", "'", "''") & "'"
                    vms_SQL = vms_SQL & " AND   仕向支店コード = '" & Replace(vmo_RS_Head.Fields("仕向支店コード").Value & "", "'", "''") & "'"
                    vms_SQL = vms_SQL & " AND   被仕向支店コード = '" & Replace(odbg_Meisai_KYM2.CurrentRow.Cells("被仕向支店コード").Value & "", "'", "''") & "'"
                    vmo_RS_BranchGroup = vgo_DB.Execute(vms_SQL)

                    ' Only exactly one matching row is used; zero or several rows fall to
                    ' vgs_kyusyohonshiten.
                    If vmo_RS_BranchGroup.RecordCount = 1 Then
                        vmo_RS_BranchGroup.MoveFirst()
                        ' 手数料計算適用有無 other than "1" gives vgs_kyusyohonshiten; "1" with an empty
                        ' 適用開始振込指定日 gives vgs_kyusyoToukou.
                        If vmo_RS_BranchGroup.Fields("手数料計算適用有無").Value <> "1" Then
                            vml_Tesuryo = vgs_kyusyohonshiten
                        Else

                            '適用開始振込指定日が無記入の場合
                            If Trim(IIf(IsDBNull(vmo_RS_BranchGroup.Fields("適用開始振込指定日").Value) = True, "", vmo_RS_BranchGroup.Fields("適用開始振込指定日").Value)) = "" Then
                                vml_Tesuryo = vgs_kyusyoToukou

                            Else
                                '振込指定日が適用開始指定日前の場合
                                If CLng(Format(vmo_RS_BranchGroup.Fields("適用開始振込指定日").Value, "yyyyMMdd")) > vmd_TorikumiDate Then
                                    ' The start date is compared as a yyyyMMdd number with
                                    ' vmd_TorikumiDate: a start after the transfer date gives
                                    ' vgs_kyusyohonshiten, and a start on or before it gives
                                    ' vgs_kyusyoToukou.
                                    vml_Tesuryo = vgs_kyusyohonshiten

                                    '振込指定日が適用開始指定日になった場合
                                Else
                                    vml_Tesuryo = vgs_kyusyoToukou
                                End If
                            End If
                        End If
                    Else
                        ' Covers both no matching group row and more than one.
                        vml_Tesuryo = vgs_kyusyohonshiten
                    End If
                    vmo_RS_BranchGroup.Close()

                End If
            Else
                ' Different banks are compared by the グループID of vgo_dtBankGroup. Both banks
                ' must be found exactly once and share that value to get vgs_kyusyohonshiten. Any
                ' missing or duplicate entry falls through to vgs_kyusyoTakou.
                Dim dr() As DataRow = vgo_dtBankGroup.Select("銀行コード = " & vmo_RS_Head.Fields("仕向銀行コード").Value)
                Dim dr_Ban() As DataRow = vgo_dtBankGroup.Select("銀行コード = " & odbg_Meisai_KYM2.CurrentRow.Cells("被仕向銀行コード").Value)
                If dr.Length = 1 And dr_Ban.Length = 1 Then
                    vmi_HonshitenCD = dr(0)("グループID")
                    vmi_TelBranchCD = dr_Ban(0)("グループID")

                    ' 当行手数料
                    If vmi_HonshitenCD = vmi_TelBranchCD Then
                        vml_Tesuryo = vgs_kyusyohonshiten

                    Else
                        vml_Tesuryo = vgs_kyusyoTakou
                    End If
                Else
                    ' 他行
                    vml_Tesuryo = vgs_kyusyoTakou
                End If
            End If
            ' vmo_RS_Moto is only created and closed here; the fee comes from the cases above.
            vmo_RS_Moto.Close()
        End If

        Try

            ' The row is found by ファイル識別番号 and ID taken from the current grid row, so the current
            ' row must still be the edited one when this handler runs.
            vgo_DB.BeginTrans()
            ' 更新処理
            vms_SQL = ""
            vms_SQL = vms_SQL & "UPDATE DISTINCTROW 給賞ＤTBL SET "
            vms_SQL = vms_SQL & "振込金額 = " & odbg_Meisai_KYM2.CurrentRow.Cells("振込金額").Value & ", "
            vms_SQL = vms_SQL & "振込手数料 = " & vml_Tesuryo & ", "
            ' 明細作成日 is written as the current time, inside quotes.
            vms_SQL = vms_SQL & "明細作成日 = '" & Now & "' "
            vms_SQL = vms_SQL & "WHERE ファイル識別番号 = " & odbg_Meisai_KYM2.CurrentRow.Cells("ファイル識別番号").Value
            vms_SQL = vms_SQL & "  AND 給賞ＤTBL.ID =" & odbg_Meisai_KYM2.CurrentRow.Cells("ID").Value

            ' The fee and timestamp go into the bound recordset only after the commit, so the grid
            ' shows what the database holds.
            vgo_DB.ExecuteNonQuery(vms_SQL, True)
            vgo_DB.CommitTrans()
            ' 更新内容をレコードセットに保存
            vmo_RS_Meisai.Fields("振込手数料").Value = vml_Tesuryo
            ' On failure the transaction is rolled back and the error rethrown, so the header
            ' totals below are not recomputed.
            vmo_RS_Meisai.Fields("明細作成日").Value = Now

        Catch excpError As Exception
            TraceLog.ErrorLog(cdz_Common.vgs_UserID, excpError)
            vgo_DB.RollbackTrans()
            Throw excpError
        End Try
        ' Header totals are re-summed after each committed edit.
        Call KY_Common.pfss_SumHeader(vmo_RS_Head)
        ' Both recordsets are pointed at the grid's current data source, and the recordset
        ' position follows the grid's current row.
        vmo_RS_Meisai.DataSource = Me.odat_Meisai_KYM2.DataSource
        vmo_rs_Orign.DataSource = vmo_RS_Meisai.DataSource
        vmo_RS_Meisai.RecordPostion = Me.odbg_Meisai_KYM2.CurrentRow.Index
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' A double-click opens the edit screen through index 3, but only on a single selection that
    ''' agrees with the current row.
    ''' </summary>
    Private Sub odbg_Meisai_KYM2_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles odbg_Meisai_KYM2.CellMouseDoubleClick
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        ' The check passes for the column header row (-1) and data rows; an empty recordset ends
        ' the handler.
        If e.RowIndex < -1 OrElse vmo_rs_Orign.RecordCount = 0 Then
            PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

            Exit Sub
        End If
        If Not pnss_CheckMark() Then
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        ' On the header row the edit proceeds only if the current row is selected, and
        ' vgs_MeisaiNo is then taken from the first selected row.
        If e.RowIndex = -1 Then
            If odbg_Meisai_KYM2.SelectedRows.Count = 0 Then
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Sub
            End If

            If odbg_Meisai_KYM2.CurrentRow.Selected = False Then
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Sub
            Else
                vgs_MeisaiNo = Me.odbg_Meisai_KYM2.SelectedRows(0).Cells("ID").Value
            End If
        Else
            ' On a data row the edit proceeds only if the clicked row is both the current row and
            ' selected.
            If Not (odbg_Meisai_KYM2.CurrentRow.Index = e.RowIndex AndAlso odbg_Meisai_KYM2.Rows(e.RowIndex).Selected) Then
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Sub
            End If
        End If

        If odbg_Meisai_KYM2.CurrentRow.Index < 0 Then
        Else
            ' ocsc_ToolButton_Click runs pnss_CheckMark again before editing.
            Call Me.ocsc_ToolButton_Click(3)
        End If
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Enter in the grid is consumed so it does not move to the next row.
    ''' </summary>
    Private Sub odbg_Meisai_KYM2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles odbg_Meisai_KYM2.KeyPress
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Dim vms_KeyAscii As Integer

        vms_KeyAscii = Asc(e.KeyChar)
        ' Keys.Return is 13, so a carriage return becomes character 0 and is marked handled; every
        ' other key passes unchanged.
        If vms_KeyAscii = System.Windows.Forms.Keys.Return Then
            vms_KeyAscii = 0
            e.Handled = True
        End If
        e.KeyChar = Chr(vms_KeyAscii)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Focuses the grid on every press; a right click also selects the row under the pointer so the
    ''' context action works on that row.
    ''' </summary>
    Private Sub odbg_Meisai_KYM2_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles odbg_Meisai_KYM2.CellMouseDown
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ' Grid処理時にフォーカスがセットされなかった場合の救済
        Me.odbg_Meisai_KYM2.Focus()


        ' マウスのボタンによって処理を分岐
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
            Case Windows.Forms.MouseButtons.Right

                ' Negative row indexes (header clicks) are not selected.
                If Not e.RowIndex < 0 Then
                    Me.odbg_Meisai_KYM2.Rows(e.RowIndex).Selected = True
                End If

        End Select
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Returns False and shows 7018 when more than one row is selected; zero or one selected row
    ''' returns True.
    ''' </summary>
    Private Function pnss_CheckMark() As Boolean
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Dim vms_Result As Boolean
        ' Focus and DoEvents let the grid repaint before the message box appears.
        If odbg_Meisai_KYM2.SelectedRows.Count > 1 Then

            ' 複数明細選択中のようです
            odbg_Meisai_KYM2.Focus()
            System.Windows.Forms.Application.DoEvents()
            Call pfss_ErrMsg(7018)
            vms_Result = False
        Else
            vms_Result = True
        End If
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

        Return vms_Result
    End Function

    ''' <summary>
    ''' Kym1Flag is set when screen 0 is opened; vgs_MFileNO holds the file number of the last row
    ''' entered and is compared with vgs_FileNO in RowEnter.
    ''' </summary>
    Dim Kym1Flag As Boolean, vgs_MFileNO As Integer

    ''' <summary>
    ''' Keeps the globals, the recordset position and the button state in step with the row the grid
    ''' enters.
    ''' </summary>
    Private Sub odbg_Meisai_KYM2_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles odbg_Meisai_KYM2.RowEnter
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始" & e.RowIndex)

        ' After screen 0 has been opened, a change of vgs_FileNO clears hideFlg, so rows of the
        ' new file update the globals again.
        If Kym1Flag = True Then
            If vgs_MFileNO <> vgs_FileNO Then
                hideFlg = False
            End If
        End If
        ' While hideFlg is set, entering a row changes neither vgs_MeisaiNo nor the selection.
        If hideFlg = False Then
            If vmo_RS_Meisai.EOF = True Then
            Else
                Me.odbg_Meisai_KYM2.Rows(e.RowIndex).Selected = True
                vgs_MeisaiNo = Me.odbg_Meisai_KYM2.Rows(e.RowIndex).Cells("ID").Value
                vgs_MFileNO = Me.odbg_Meisai_KYM2.Rows(e.RowIndex).Cells("ファイル識別番号").Value
                Me.odbg_Meisai_KYM2.Columns(2).Selected = True

                ' The recordset position follows the grid row, so Fields on vmo_RS_Meisai refer to
                ' the entered row.
                vmo_RS_Meisai.RecordPostion = e.RowIndex

            End If
        End If

        ' The same button and menu rules as GridRequery's fee-check branch are applied on each row
        ' entry, based on the cached vms_ChargeFlag; when it is False they are left as they are.
        If vms_ChargeFlag Then
            Me.ocsc_ToolButton(2).Visible = True
            Me.m_open.Enabled = True
            Dim vmi_Index As Integer
            If vmo_rs_Orign.RecordCount = 0 Then
                For vmi_Index = 3 To 8
                    Me.ocsc_ToolButton(vmi_Index).Visible = False
                Next

                Me.m_EditMeisai.Enabled = False
                Me.m_Copy.Enabled = False
                Me.m_Del.Enabled = False
                Me.m_Clear.Enabled = False
                Me.m_Search.Enabled = False
                Me.m_Sort.Enabled = False
                ocsc_ToolButton(2).Focus()
            Else
                For vmi_Index = 3 To 8
                    Me.ocsc_ToolButton(vmi_Index).Visible = True
                Next
                Me.m_EditMeisai.Enabled = True
                Me.m_Copy.Enabled = True
                Me.m_Del.Enabled = True
                Me.m_Clear.Enabled = True
                Me.m_Search.Enabled = True
                Me.m_Sort.Enabled = True
            End If
        End If
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Hides this form and opens FM_KYM03 for the row in vgs_MeisaiNo (vgs_NewMeisaiFlag = 0);
    ''' GridRequery reloads when the form is shown again.
    ''' </summary>
    Private Sub pnss_RecordEdit()
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Me.Enabled = False
        odbg_Meisai_KYM2.Enabled = False
        Me.Hide()

        vgs_NewMeisaiFlag = 0
        FM_KYM03.Show()
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub odbg_Meisai_KYM2_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles odbg_Meisai_KYM2.CurrentCellChanged
    End Sub

    ''' <summary>
    ''' After a left click, if exactly one row is selected but it is not the current row, the
    ''' current cell moves to column 2 of that row, so later code that checks CurrentRow.Selected
    ''' sees them agree.
    ''' </summary>
    Private Sub odbg_Meisai_KYM2_CellMouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles odbg_Meisai_KYM2.CellMouseUp
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left

                If odbg_Meisai_KYM2.SelectedRows.Count = 1 Then
                    If Not odbg_Meisai_KYM2.CurrentRow.Selected Then
                        odbg_Meisai_KYM2.CurrentCell = odbg_Meisai_KYM2.SelectedRows(0).Cells(2)
                    End If
                End If
        End Select

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub

End Class
