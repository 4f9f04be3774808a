' Handles row movement, deletion, editing and adding on the file list screen. When the user enters
' a row of odbg_ichiran_KYM1, the code moves rec_ichiran to that row and saves the row's file
' identification number in vgs_FileNO. It then shows or enables toolbar, menu and status buttons
' according to the three permission flags and the row's 処理状態. Deletion removes every selected file
' from 給賞ＤTBL and 振込ＨＴTBL in one transaction and writes one operation history entry. Editing
' resets a file to state 1, requeries the grid and opens FM_KYS01, using the vgs_FileNO saved on
' row entry; adding opens the same dialog with vgs_NewHeaderFlag set to 1.
Imports PCBank.FBWCommon

Partial Class FM_KYM01
    Inherits PCBank.FBWCommon.BaseForm

    ''' <summary>
    ''' モジュール情報    : 一覧行移動時処理
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub odbg_ichiran_KYM1_RowEnter(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) _
                                                                        Handles odbg_ichiran_KYM1.RowEnter

        ' ss_cnt only drives the loop that hides toolbar buttons 1 to 4 when the list is empty.
        Dim ss_cnt As Integer
        '----------------------------------------------------------------------
        '   開始ログ出力
        '----------------------------------------------------------------------
        TraceLog.InfoLog(vgs_UserID, "開始")

        '------------------------------------------------------------------------------------
        '   レコードがある場合の処理
        '------------------------------------------------------------------------------------
        If rec_ichiran.RecordCount <> 0 Then
            ' Selecting the entered row and moving rec_ichiran to the same index keeps grid and
            ' recordset on one record; the delete routine relies on this when it checks
            ' rec_ichiran.EOF.
            odbg_ichiran_KYM1.Rows(e.RowIndex).Selected = True

            ' レコードポインタ位置更新
            rec_ichiran.RecordPostion = e.RowIndex

            '管理情報退避
            vgs_FileNO = CInt(odbg_ichiran_KYM1.Rows(e.RowIndex).Cells("ファイル識別番号").Value)

            ' ボタン状態制御（処理状態別）
            If vgs_Sec_Sakusei = "1" Then
                ' The permission blocks run in the order 作成, 確認, 送信. The 作成 else branch hides only
                ' buttons 0-3 and 7, and leaves 4, 8 and 9 and the print, transfer and import
                ' menus to the later blocks and the all-"0" check.
                ocmd_GamenStatus(1).Enabled = True
                ocsc_ToolButton(0).Visible = True
                ocsc_ToolButton(1).Visible = True
                ocsc_ToolButton(2).Visible = True
                ocsc_ToolButton(3).Visible = True
                ocsc_ToolButton(4).Visible = True
                ocsc_ToolButton(7).Visible = True
                ocsc_ToolButton(8).Visible = True
                ocsc_ToolButton(9).Visible = True
                m_open.Enabled = True
                m_Print.Enabled = True
                m_Edit_Syosai.Enabled = True
                m_Copy.Enabled = True
                m_Del.Enabled = True
                m_Tensou.Enabled = True
                m_Mrege.Enabled = True
                m_Torikomi.Enabled = True
            Else
                ocmd_GamenStatus(1).Enabled = False
                ocsc_ToolButton(0).Visible = False
                ocsc_ToolButton(1).Visible = False
                ocsc_ToolButton(2).Visible = False
                ocsc_ToolButton(3).Visible = False
                ocsc_ToolButton(7).Visible = False
                m_Mrege.Enabled = False
                m_open.Enabled = False
                m_Edit_Syosai.Enabled = False
                m_Copy.Enabled = False
                m_Del.Enabled = False
            End If

            ' Either 確認 or 送信 permission alone shows buttons 4, 8 and 9 and enables transfer,
            ' import and print. For example, 作成="0" with 確認="1" keeps buttons 0-3 and 7 hidden but
            ' shows 4, 8 and 9.
            If vgs_Sec_Kakunin = "1" Then
                ocmd_GamenStatus(2).Enabled = True
                ocsc_ToolButton(4).Visible = True
                ocsc_ToolButton(8).Visible = True
                ocsc_ToolButton(9).Visible = True
                m_Tensou.Enabled = True
                m_Torikomi.Enabled = True
                m_Print.Enabled = True
            Else
                ocmd_GamenStatus(2).Enabled = False
            End If

            If vgs_Sec_Soushin = "1" Then
                ocmd_GamenStatus(3).Enabled = True
                ocsc_ToolButton(4).Visible = True
                ocsc_ToolButton(8).Visible = True
                ocsc_ToolButton(9).Visible = True
                m_Tensou.Enabled = True
                m_Torikomi.Enabled = True
                m_Print.Enabled = True
            Else
                ocmd_GamenStatus(3).Enabled = False
            End If

            ' Only when all three flags are literally "0" are buttons 4, 8 and 9 and their menu
            ' items hidden. A flag holding a value other than "1" or "0" skips both this block and
            ' the enabling ones, so those controls keep their earlier state.
            If vgs_Sec_Sakusei = "0" And vgs_Sec_Kakunin = "0" And vgs_Sec_Soushin = "0" Then
                ocsc_ToolButton(4).Visible = False
                ocsc_ToolButton(8).Visible = False
                ocsc_ToolButton(9).Visible = False
                m_Tensou.Enabled = False
                m_Torikomi.Enabled = False
                m_Print.Enabled = False
            End If

            ' The row's 処理状態 then narrows the status buttons. State 1 re-applies the permission
            ' result, states 2 and 4 disable status button 2 even with 確認 permission, and any
            ' other state keeps what was set above; status button 3 is not changed here.
            Select Case odbg_ichiran_KYM1.Rows(e.RowIndex).Cells("処理状態").Value

                Case 1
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

                ' For example, with all three flags "1", a state 2 row ends with status buttons 1
                ' and 3 enabled and 2 disabled.
                Case 2
                    If vgs_Sec_Sakusei = "1" Then
                        ocmd_GamenStatus(1).Enabled = True
                    Else
                        ocmd_GamenStatus(1).Enabled = False
                    End If
                    ocmd_GamenStatus(2).Enabled = False

                Case 4
                    If vgs_Sec_Sakusei = "1" Then
                        ocmd_GamenStatus(1).Enabled = True
                    Else
                        ocmd_GamenStatus(1).Enabled = False
                    End If
                    ocmd_GamenStatus(2).Enabled = False

            End Select
        Else
            ' レコードが0件の場合の制御

            ' 画面下段ボタン制御
            ocmd_GamenStatus(1).Enabled = False
            ocmd_GamenStatus(2).Enabled = False
            ocmd_GamenStatus(3).Enabled = False

            ' ツールバーボタン状態制御
            For ss_cnt = 1 To 4
                ocsc_ToolButton(ss_cnt).Visible = False
            Next ss_cnt
            ' Together with the loop this hides toolbar buttons 1 to 4, 7 and 8; buttons 0 and 9
            ' and m_open are decided by the permission checks below.
            ocsc_ToolButton(7).Visible = False
            ocsc_ToolButton(8).Visible = False

            ' メニューバーボタン状態制御
            m_Print.Enabled = False
            m_Edit_Syosai.Enabled = False
            m_Copy.Enabled = False
            m_Del.Enabled = False
            m_Tensou.Enabled = False
            m_Mrege.Enabled = False

            If vgs_Sec_Sakusei = "1" Then
                ocsc_ToolButton(0).Visible = True
                ocsc_ToolButton(9).Visible = True
                m_open.Enabled = True
                m_Torikomi.Enabled = True

                ' Focus moves to the add button only when this form is the active form, so a row
                ' entry raised while another window is in front does not pull focus back.
                If System.Windows.Forms.Form.ActiveForm IsNot Nothing AndAlso System.Windows.Forms.Form.ActiveForm.Name = "FM_KYM01" Then
                    Me.ocsc_ToolButton(0).Focus()
                End If
            Else
                ocsc_ToolButton(0).Visible = False
                m_open.Enabled = False
            End If

            ' With no records, import (button 9 and m_Torikomi) stays available unless every
            ' permission flag is "0".
            If vgs_Sec_Sakusei = "0" And vgs_Sec_Kakunin = "0" And vgs_Sec_Soushin = "0" Then
                ocsc_ToolButton(9).Visible = False
                m_Torikomi.Enabled = False
            Else
                ocsc_ToolButton(9).Visible = True
                m_Torikomi.Enabled = True
            End If

        End If

        TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub

    ''' <summary>
    ''' Exit Sub inside the Try still runs the Finally block, so milog_State is set to False before
    ''' each early exit to suppress the history entry for aborted deletions. An exception leaves it
    ''' True, so failures are still logged.
    ''' </summary>
    Private Sub pnss_RecordDel()

        Dim ss_UpdateSQL As String
        Dim si_BtnID As Integer
        Dim sin_lineNo As Integer
        Dim milog_State As Boolean = True
        Dim sin_recCNT As Integer

        TraceLog.DebugLog(vgs_UserID, "開始")

        Try

            '------------------------------------------------------------------------------------
            '   操作履歴に格納する値を退避
            '------------------------------------------------------------------------------------
            With RirekiInfo
                ' These defaults remain for a multi-row delete, which therefore logs
                ' Date.MinValue, a count of 0 and an amount of 0.
                .UseDateTime = Now
                .UserID = vgs_UserID
                .ProgramID = "FM_KYM01"
                .OperateID = "230"  'ファイル内容ログ削除
                .FurikomiDate = Date.MinValue
                .TotalCount = 0
                .TotalValue = 0
            End With

            '------------------------------------------------------------------------------------
            '   レコード件数を確認
            '   対象０件の場合、エラー
            '------------------------------------------------------------------------------------
            sin_recCNT = odbg_ichiran_KYM1.SelectedRows.Count
            ' This count bounds the deletion loop and is shown in the confirmation, so it must
            ' still equal SelectedRows.Count when the loop runs.
            If sin_recCNT = 0 Then
                pfss_ErrMsg(7287)
                TraceLog.DebugLog(vgs_UserID, "終了")
                milog_State = False
                Exit Sub
            End If

            '------------------------------------------------------------------------------------
            '現在のレコードが存在しない場合エラー
            '------------------------------------------------------------------------------------
            If rec_ichiran.EOF = True Then
                pfss_ErrMsg(7051)
                TraceLog.DebugLog(vgs_UserID, "終了")
                milog_State = False
                Exit Sub
            End If

            '------------------------------------------------------------------------------------
            '完了データが存在する場合、管理者キー管理を行って削除するかどうかを確認する
            '------------------------------------------------------------------------------------
            If vgs_KanriKey_Umu = 1 Then
                ' The administrator key check runs at most once. The first selected row in state 2
                ' triggers it; a ButtonResult of 1 ends the scan and allows the whole deletion,
                ' and any other result cancels it.
                For Each Row As DataGridViewRow In odbg_ichiran_KYM1.SelectedRows
                    If Row.Cells("処理状態").Value = 2 Then
                        pfss_KanriKey_Check()
                        If FMZ_0012.Instance.ButtonResult = 1 Then
                            Exit For
                        Else
                            TraceLog.DebugLog(vgs_UserID, "終了")
                            milog_State = False
                            Exit Sub
                        End If
                    End If
                Next
            End If

            '------------------------------------------------------------------------------------
            '   カーソル行を一時選択状態にし、削除時のメッセージを表示する
            '------------------------------------------------------------------------------------
            Application.DoEvents()

            'タップルされてない場合、選択行を選択状態にする
            If odbg_ichiran_KYM1.CurrentRow.Selected = False Then
                ' When the current row is not part of the selection, the selected indices are
                ' saved first, the current cell moves to the first selected row, and the saved
                ' rows are selected again. The selection from before the move is what gets
                ' deleted, and CurrentRow, read below for the history, is one of the deleted rows.
                Dim rowIndexList As New List(Of Integer)
                For i As Integer = odbg_ichiran_KYM1.SelectedRows.Count - 1 To 0 Step -1
                    rowIndexList.Add(odbg_ichiran_KYM1.SelectedRows(i).Index)
                Next
                odbg_ichiran_KYM1.CurrentCell = odbg_ichiran_KYM1.SelectedRows(0).Cells(0)
                For Each rowIndex In rowIndexList
                    odbg_ichiran_KYM1.Rows(rowIndex).Selected = True
                Next
            End If
            '削除確認メッセージ
            si_BtnID = MessageService.DispMsg(4074, sin_recCNT, "振込先明細")

            ' キャンセルが押された場合
            If si_BtnID = vbNo Then
                TraceLog.DebugLog(vgs_UserID, "終了")
                milog_State = False
                Exit Sub
            End If
            '------------------------------------------------------------------------------------
            '   削除処理開始
            '------------------------------------------------------------------------------------
            vgo_DB.BeginTrans()

            ' 操作履歴ログ格納
            If sin_recCNT > 1 Then
                ' For example, three selected rows give OtherInfo "3件削除" and no per-file details.
                RirekiInfo.OtherInfo = sin_recCNT & "件削除"
            Else
                Dim tmpFILENAIYOU As String
                If IsDBNull(odbg_ichiran_KYM1.CurrentRow.Cells("ファイル内容").Value) Then
                    tmpFILENAIYOU = ""
                Else
                    tmpFILENAIYOU = odbg_ichiran_KYM1.CurrentRow.Cells("ファイル内容").Value
                End If

                With RirekiInfo
                    ' CDate(Nothing) yields the default Date, so a null 振込日 logs the same value as
                    ' the multi-row case, and a null send count logs 0.
                    .FurikomiDate = CDate(IIf(IsDBNull(odbg_ichiran_KYM1.CurrentRow.Cells("振込日").Value) = True, Nothing, odbg_ichiran_KYM1.CurrentRow.Cells("振込日").Value))
                    .TotalCount = CInt(IIf(IsDBNull(odbg_ichiran_KYM1.CurrentRow.Cells("データ送信件数").Value) = True, 0, odbg_ichiran_KYM1.CurrentRow.Cells("データ送信件数").Value))
                    If IsDBNull(odbg_ichiran_KYM1.CurrentRow.Cells("合計金額").Value) = True OrElse IsNumeric(odbg_ichiran_KYM1.CurrentRow.Cells("合計金額").Value) = False Then
                        .TotalValue = 0
                    Else
                        ' A non-null numeric 合計金額 is stored with its last character removed; a
                        ' null or non-numeric value logs 0.
                        .TotalValue = Strings.Left(odbg_ichiran_KYM1.CurrentRow.Cells("合計金額").Value, Len(odbg_ichiran_KYM1.CurrentRow.Cells("合計金額").Value) - 1)
                    End If
                    ' OtherInfo becomes six comma-separated fields: file content, bank code,
                    ' branch code, 内容2, account number and requester code. A null becomes an empty
                    ' field, so a null branch code shows up as two adjacent commas.
                    .OtherInfo = tmpFILENAIYOU & "," & IIf(IsDBNull(odbg_ichiran_KYM1.CurrentRow.Cells("銀行コード").Value), "", odbg_ichiran_KYM1.CurrentRow.Cells("銀行コード").Value) & "," & IIf(IsDBNull(odbg_ichiran_KYM1.CurrentRow.Cells("支店コード").Value), "", odbg_ichiran_KYM1.CurrentRow.Cells("支店コード").Value) & "," & IIf(IsDBNull(odbg_ichiran_KYM1.CurrentRow.Cells("内容2").Value), "", odbg_ichiran_KYM1.CurrentRow.Cells("内容2").Value) & "," & IIf(IsDBNull(odbg_ichiran_KYM1.CurrentRow.Cells("口座番号").Value), "", odbg_ichiran_KYM1.CurrentRow.Cells("口座番号").Value) & "," & IIf(IsDBNull(odbg_ichiran_KYM1.CurrentRow.Cells("依頼人コード").Value), "", odbg_ichiran_KYM1.CurrentRow.Cells("依頼人コード").Value)
                End With

            End If


            For sin_Count As Integer = 0 To sin_recCNT - 1

                '削除のパラメータとなる識別番号を取得
                sin_lineNo = odbg_ichiran_KYM1.SelectedRows(sin_Count).Cells("ファイル識別番号").Value

                Dim tmpFILENAIYOU As String
                If IsDBNull(odbg_ichiran_KYM1.SelectedRows(sin_Count).Cells("ファイル内容").Value) Then
                    tmpFILENAIYOU = ""
                Else
                    tmpFILENAIYOU = odbg_ichiran_KYM1.SelectedRows(sin_Count).Cells("ファイル内容").Value
                End If

                'SQL作成
                ss_UpdateSQL = "delete from 給賞ＤTBL "

                ' Detail rows in 給賞ＤTBL are deleted before the header row in 振込ＨＴTBL for the same
                ' file number. All statements run inside the transaction begun above, so an error
                ' that reaches the Catch rolls back every file.
                ss_UpdateSQL = ss_UpdateSQL & "where ファイル識別番号 = " & sin_lineNo
                pfss_DBExec(ss_UpdateSQL)

                ss_UpdateSQL = "delete from 振込ＨＴTBL "
                ss_UpdateSQL = ss_UpdateSQL & "where ファイル識別番号 = " & sin_lineNo
                pfss_DBExec(ss_UpdateSQL)
            Next

            ' The requery flag is raised only on the success path, just before the commit.
            vgs_SyukkinKozaRequeryFlg = True

            '------------------------------------------------------------------------------------
            '   DB処理成功
            '------------------------------------------------------------------------------------
            vgo_DB.CommitTrans()

            RirekiInfo.ResultID = "0"

        Catch ex As Exception
            TraceLog.ErrorLog(vgs_UserID, ex)
            ' milog_State is still True here, so the Finally block records the failed attempt with
            ' result "9".
            MsgBox(ErrorToString)
            vgo_DB.RollbackTrans()
            RirekiInfo.ResultID = "9"
        Finally
            If milog_State = True Then
                ' データ系処理終了後に履歴追加
                RirekiInfo.UseDateTime = Now
                RirekiLog.pfss_RirekiJoho(RirekiInfo)
            End If
        End Try

        TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub

    ''' <summary>
    ''' Reopens the current file for editing after the trailer, reuse and admin-key checks pass. A
    ''' file not in state 1 is set back to state 1 with a new 作成日; then the header is posted, the
    ''' grid is requeried with the same file selected, and FM_KYS01 is shown modally.
    ''' </summary>
    Private Sub pnss_RecordEdit()

        Dim intSelect As Integer
        Dim ss_UpdateSQL As String

        TraceLog.DebugLog(vgs_UserID, "開始")

        intSelect = -1

        '------------------------------------------------------------------------------------
        '   該当データが存在しない場合、エラー
        '------------------------------------------------------------------------------------

        If odbg_ichiran_KYM1.CurrentRow.Index >= 0 Then

            '------------------------------------------------------------------------------------
            '   トレーラレコードの存在チェック
            '------------------------------------------------------------------------------------
            If pffs_ChkTrailerNull(odbg_ichiran_KYM1.CurrentRow.Cells("種別コード").Value, odbg_ichiran_KYM1.CurrentRow.Cells("ファイル識別番号").Value, True) = False Then
                ' Any failed check ends the routine with nothing written and without moving focus
                ' below.
                TraceLog.DebugLog(vgs_UserID, "終了")
                Exit Sub
            End If
            '------------------------------------------------------------------------------------
            '   伝送データ作成済みデータである場合、再利用不可のためエラー
            '------------------------------------------------------------------------------------
            If odbg_ichiran_KYM1.CurrentRow.Cells("処理状態").Value = 4 Then
                ' State 4 files continue only when pffs_ChkSairiyou returns True.
                If pffs_ChkSairiyou() = False Then
                    TraceLog.DebugLog(vgs_UserID, "終了")
                    Exit Sub
                End If
            End If


            '------------------------------------------------------------------------------------
            '   完了データの場合、管理者キー確認
            '------------------------------------------------------------------------------------
            If odbg_ichiran_KYM1.CurrentRow.Cells("処理状態").Value = 2 Then
                ' Unlike deletion, the admin key is asked only for state 2 and only when
                ' vgs_KanriKey_Umu is 1; any ButtonResult other than 1 aborts.
                If vgs_KanriKey_Umu = 1 Then
                    pfss_KanriKey_Check()
                    If FMZ_0012.Instance.ButtonResult <> 1 Then
                        TraceLog.DebugLog(vgs_UserID, "終了")
                        Exit Sub
                    End If
                End If
            End If

            '------------------------------------------------------------------------------------
            If odbg_ichiran_KYM1.CurrentRow.Cells("処理状態").Value <> 1 Then
                ' The UPDATE targets vgs_FileNO from the row-enter handler, not the current row's
                ' cell, so both must refer to the same file. 作成日 is embedded as the text form of
                ' Now.
                vgo_DB.BeginTrans()

                ss_UpdateSQL = ""
                ss_UpdateSQL = "UPDATE DISTINCTROW 振込ＨＴTBL "            'UPDATE文

                ss_UpdateSQL = ss_UpdateSQL & "SET 振込ＨＴTBL.処理状態 = 1 , "                    'SET文
                ss_UpdateSQL = ss_UpdateSQL & "振込ＨＴTBL.作成日 = '" & Now & "'"

                ss_UpdateSQL = ss_UpdateSQL & " WHERE 振込ＨＴTBL.ファイル識別番号 = " & vgs_FileNO   'WHERE文
                vgo_DB.ExecuteNonQuery(ss_UpdateSQL, True)

                vgo_DB.CommitTrans()
            End If


            intSelect = odbg_ichiran_KYM1.CurrentRow.Index

            'タップルされてない場合、選択行を選択状態にする
            odbg_ichiran_KYM1.Rows(intSelect).Selected = True

            pffs_Post_HTBL(11, vgs_FileNO, 0)

            '-----------------------------------------------------------------------------------

            ' 移動先のレコードへ
            intSelect = rec_ichiran.Find("ファイル識別番号=" & vgs_FileNO, 0, FTRLibrary.mdlEnum.SearchDirectionEnum.adSearchForward)
            ' Find's position is used directly as a grid row index, so rec_ichiran and the grid
            ' rows must stay in the same order.
            odbg_ichiran_KYM1.Rows(intSelect).Selected = True

            ' 再描写
            odbg_ichiran_KYM1.Refresh()

            '一覧の再検索
            GridRequery()
            '画面サイズ変更
            vgs_NewHeaderFlag = 0

            '送信データ取込画面起動
            FM_KYS01.ShowDialog()
            ' Disposing the default-instance form means the next FM_KYS01 reference creates a new
            ' form.
            FM_KYS01.Dispose()

        Else
            ' Reached when the current row index is negative.
            pfss_ErrMsg(7051)
        End If

        ' Focus returns to toolbar button 1 after the edit and after this error, but not after the
        ' early exits above.
        ocsc_ToolButton_1.Select()
        ocsc_ToolButton_1.Focus()


        TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub

    ''' <summary>
    ''' Opens FM_KYS01 for a new file. vgs_NewHeaderFlag is 1 only while the dialog is open from
    ''' here and goes back to 0 afterwards, the value the edit path opens the dialog with.
    ''' </summary>
    Private Sub pnss_RecordAdd()

        TraceLog.DebugLog(vgs_UserID, "開始")

        '送信データ取込画面起動
        vgs_NewHeaderFlag = 1

        FM_KYS01.ShowDialog()
        FM_KYS01.Dispose()

        vgs_NewHeaderFlag = 0

        TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub

End Class
