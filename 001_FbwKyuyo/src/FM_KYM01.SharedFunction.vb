' Grid-driven helpers for the FM_KYM01 list form. They check for a single selection, copy one
' transfer file (its header row in 振込HTTBL and its detail rows in 給賞ＤTBL) under a new file number,
' and refresh the list when the form becomes visible. KY_Common.vgs_FileNO is the shared state.
' The copy reads it as the source file, while GridRequery uses it to reselect the same file after
' rec_ichiran is requeried and then writes back the number of the row it settled on. After a
' refresh, button and menu state is set from the record count and the vgs_Sec_* permission flags.
Imports FTRLibrary
Imports FTRLibrary.PCBank.FBWCommon
Imports FTRLibrary.PCBank.FBWCommon.DB
Imports PCBank.FBWCommon

Partial Friend Class FM_KYM01
    Inherits PCBank.FBWCommon.BaseForm

#Region "pnss_CheckMark"
    ''' <summary>
    ''' Returns False after showing message 7018 when more than one grid row is selected; zero or
    ''' one selected row passes.
    ''' </summary>
    Private Function pnss_CheckMark() As Boolean
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        If odbg_ichiran_KYM1.SelectedRows.Count > 1 Then
            pfss_ErrMsg(7018)
            pnss_CheckMark = False
        Else
            pnss_CheckMark = True
        End If

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Function
#End Region
#Region "pnss_RecordCopy"
    ''' <summary>
    ''' Duplicates the file whose number is in KY_Common.vgs_FileNO. Guards run first, and each one
    ''' exits before the transaction opens: an empty list (message 7051), the trailer check on the
    ''' current row, the reuse check for rows in state 4, and, when management keys are in use, the
    ''' key dialog.
    ''' </summary>
    Private Sub pnss_RecordCopy()
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim rst As New Recordset
        Dim rst_KYM1 As New Recordset
        Dim sql As String
        Dim db As New Database
        Dim i As Integer
        Dim Max_Id As Integer
        Dim kariDen As Integer
        Dim irow As DataGridViewRow

        Try
            If rec_ichiran.RecordCount = 0 Then
                pfss_ErrMsg(7051)
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Sub
            End If
            If pffs_ChkTrailerNull(odbg_ichiran_KYM1.CurrentRow.Cells("種別コード").Value, odbg_ichiran_KYM1.CurrentRow.Cells("ファイル識別番号").Value, True) = False Then
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Sub
            End If

            '2009/04/17 ADD START
            If odbg_ichiran_KYM1.CurrentRow.Cells("処理状態").Value = 4 Then
                If pffs_ChkSairiyou() = False Then
                    TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                    Exit Sub
                End If
            End If
            '2009/04/17 ADD END

            Dim intKensuu As Integer

            intKensuu = CInt(odbg_ichiran_KYM1.SelectedRows.Count)

            '入力チェック（管理キー)
            If KY_Common.vgs_KanriKey_Umu = 1 Then
                ' Moves rec_ichiran to each selected row before reading CurrentRow. Only the first
                ' row found in state 2 triggers the key check, and Exit For means the dialog is
                ' shown at most once; any result other than 1 cancels the copy.
                For Each irow In odbg_ichiran_KYM1.SelectedRows

                    Dim irowidx As Integer = odbg_ichiran_KYM1.Rows.IndexOf(irow)

                    rec_ichiran.RecordPostion = irowidx
                    If odbg_ichiran_KYM1.CurrentRow.Cells("処理状態").Value = 2 Then
                        KY_Common.pfss_KanriKey_Check()
                        If FMZ_0012.Instance.ButtonResult <> 1 Then
                            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                            Exit Sub
                        End If
                        Exit For
                    End If
                Next
            End If

            cdz_Common.vgo_DB.BeginTrans()
            ' The source file number is read after BeginTrans, so every failure from here on
            ' reaches the Catch and its rollback.
            kariDen = KY_Common.vgs_FileNO


            'ヘッダーレコードの取得
            sql = "SELECT DISTINCTROW "
            sql = sql & "振込ＨＴTBL.ファイル識別番号, "
            sql = sql & "振込ＨＴTBL.種別名, "
            sql = sql & "振込ＨＴTBL.ファイル内容, "
            sql = sql & "振込ＨＴTBL.作成者, "
            sql = sql & "振込ＨＴTBL.作成日, "
            sql = sql & "振込ＨＴTBL.銀行センター確認コード, "
            sql = sql & "振込ＨＴTBL.処理状態, "
            sql = sql & "振込ＨＴTBL.データ区分１, "
            sql = sql & "振込ＨＴTBL.種別コード, "
            sql = sql & "振込ＨＴTBL.ＣＤ区分, "
            sql = sql & "振込ＨＴTBL.依頼人コード, "
            sql = sql & "振込ＨＴTBL.依頼人名漢字, "
            sql = sql & "振込ＨＴTBL.依頼人名カナ, "
            sql = sql & "振込ＨＴTBL.取組日, "
            sql = sql & "振込ＨＴTBL.仕向銀行コード, "
            sql = sql & "振込ＨＴTBL.仕向銀行名漢字, "
            sql = sql & "振込ＨＴTBL.仕向銀行名カナ, "
            sql = sql & "振込ＨＴTBL.仕向支店コード, "
            sql = sql & "振込ＨＴTBL.仕向支店名漢字, "
            sql = sql & "振込ＨＴTBL.仕向支店名カナ, "
            sql = sql & "振込ＨＴTBL.預金種目, "
            sql = sql & "振込ＨＴTBL.口座番号, "
            sql = sql & "振込ＨＴTBL.データ区分８, "
            sql = sql & "振込ＨＴTBL.データ送信件数, "
            sql = sql & "振込ＨＴTBL.データ合計件数, "
            sql = sql & "振込ＨＴTBL.支払合計金額, "
            sql = sql & "振込ＨＴTBL.合計金額, "
            sql = sql & "振込ＨＴTBL.振込手数料合計, "
            sql = sql & "振込ＨＴTBL.先方負担手数料計, "
            sql = sql & "振込ＨＴTBL.当方負担手数料計, "
            sql = sql & "振込ＨＴTBL.識別表示, "
            sql = sql & "振込ＨＴTBL.依頼人明細識別, "
            sql = sql & "振込ＨＴTBL.ソート順, "
            sql = sql & "振込ＨＴTBL.伝票開区分, "
            sql = sql & "振込ＨＴTBL.当方センター確認コード "
            sql = sql & "From 振込HTTBL "
            ' Run without a WHERE, this recordset serves only as the target for AddNew. The same
            ' column list with the WHERE appended then yields the source row, so both recordsets
            ' share column positions.
            rst_KYM1 = cdz_Common.vgo_DB.Execute(sql)

            sql = sql & "Where (((振込HTTBL.ファイル識別番号) = " & kariDen & "))"
            rst = cdz_Common.vgo_DB.Execute(sql)

            rst_KYM1.AddNew(True)

            ' Copies by position starting at index 1, so column 0, ファイル識別番号, is not copied and the
            ' new row does not reuse the source file number.
            For i = 1 To rst.DataSource.Columns.Count - 1
                rst_KYM1.Fields(i).Value = rst.Fields(i).Value
            Next

            ' The copy is stamped with the current time and reset to state 1, whatever state the
            ' source row was in.
            rst_KYM1.Fields("作成日").Value = Now
            rst_KYM1.Fields("処理状態").Value = 1
            rst_KYM1.Update()

            ' The number assigned to the new header becomes the file number of the copied details.
            ' For example, copying file 12 into a new header numbered 40 inserts each detail row
            ' of file 12 with ファイル識別番号 40.
            Max_Id = Val(rst_KYM1.NewNo)
            '**コントロールの再表示
            rec_ichiran.Requery()

            'Data)Close
            rst.Close()
            ' Both recordsets are closed before rst_KYM1 is reused for the detail query.
            rst_KYM1.Close()

            '給賞ＤTBL コピー処理
            'データレコード取得
            sql = ""
            sql = sql & "SELECT DISTINCTROW "
            sql = sql & "給賞ＤTBL.ファイル識別番号, "
            sql = sql & "給賞ＤTBL.ID "
            sql = sql & "From 給賞ＤTBL "
            sql = sql & "Where (((給賞ＤTBL.ファイル識別番号) = " & kariDen & ")) "
            sql = sql & "ORDER BY 給賞ＤTBL.ID"
            ' This query only tests whether the source file has any detail rows; the copy itself
            ' is a single INSERT … SELECT.
            rst_KYM1 = cdz_Common.vgo_DB.Execute(sql)

            '該当ファイルが無い場合もコミット
            If rst_KYM1.RecordCount = 0 Then
                rst_KYM1.Close()
            Else
                rst_KYM1.Close()

                sql = ""
                sql = sql & "Insert Into "
                sql = sql & "給賞ＤTBL ( "
                sql = sql & "ファイル識別番号, "
                sql = sql & "データ区分２, "
                sql = sql & "被仕向銀行コード, "
                sql = sql & "被仕向銀行名漢字, "
                sql = sql & "被仕向銀行名カナ, "
                sql = sql & "被仕向支店コード, "
                sql = sql & "被仕向支店名漢字, "
                sql = sql & "被仕向支店名カナ, "
                sql = sql & "手形交換所番号, "
                sql = sql & "預金種目, "
                sql = sql & "口座番号, "
                sql = sql & "預金者名漢字, "
                sql = sql & "預金者名カナ, "
                sql = sql & "預金者名ソートカナ, "
                sql = sql & "振込金額, "
                sql = sql & "新規コード, "
                sql = sql & "社員コード, "
                sql = sql & "所属コード, "
                sql = sql & "振込手数料, "
                sql = sql & "明細作成日, "
                sql = sql & "通番  )"
                ' Max_Id is placed as a constant in the first select column, so every copied
                ' detail row points at the new header. The remaining columns follow the same order
                ' as the insert list.
                sql = sql & "SELECT DISTINCTROW " & Max_Id & " AS 式1, "
                sql = sql & "給賞ＤTBL.データ区分２, "
                sql = sql & "給賞ＤTBL.被仕向銀行コード, "
                sql = sql & "給賞ＤTBL.被仕向銀行名漢字, "
                sql = sql & "給賞ＤTBL.被仕向銀行名カナ, "
                sql = sql & "給賞ＤTBL.被仕向支店コード, "
                sql = sql & "給賞ＤTBL.被仕向支店名漢字, "
                sql = sql & "給賞ＤTBL.被仕向支店名カナ, "
                sql = sql & "給賞ＤTBL.手形交換所番号, "
                sql = sql & "給賞ＤTBL.預金種目, "
                sql = sql & "給賞ＤTBL.口座番号, "
                sql = sql & "給賞ＤTBL.預金者名漢字, "
                sql = sql & "給賞ＤTBL.預金者名カナ, "
                sql = sql & "給賞ＤTBL.預金者名ソートカナ, "
                sql = sql & "給賞ＤTBL.振込金額, "
                sql = sql & "給賞ＤTBL.新規コード, "
                sql = sql & "給賞ＤTBL.社員コード, "
                sql = sql & "給賞ＤTBL.所属コード, "
                sql = sql & "給賞ＤTBL.振込手数料, "
                sql = sql & "給賞ＤTBL.明細作成日, "
                sql = sql & "給賞ＤTBL.通番 "
                sql = sql & "From 給賞DTBL "
                sql = sql & "WHERE(((給賞ＤTBL.ファイル識別番号)=" & kariDen & "));"

                ' All detail rows are inserted in one statement inside the open transaction, so
                ' either every row is copied or the whole copy is rolled back.
                cdz_Common.vgo_DB.ExecuteNonQuery(sql, True)

            End If



            ' One commit covers the header insert and the detail insert together.
            Call cdz_Common.vgo_DB.CommitTrans()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub

        Catch ex As System.Exception
            TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            ' Shows the message of the current error, and the rollback undoes the header insert
            ' when the detail insert fails.
            MsgBox(ErrorToString)
            cdz_Common.vgo_DB.RollbackTrans()
        End Try
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")


    End Sub
#End Region
#Region "FM_KYM01_VisibleChanged"
    ''' <summary>
    ''' Refreshes the list each time the form is shown, unless visibleEvent is False; hiding the
    ''' form does nothing.
    ''' </summary>
    Private Sub FM_KYM01_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        If Not Visible OrElse visibleEvent = False Then
            TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        Enabled = True
        odbg_ichiran_KYM1.Enabled = True

        GridRequery()

        '　2009/07/27 修正
        If Visible And visibleEvent = True Then
            Dim enb As Boolean
            enb = Me.Enabled
            ' DoEvents pumps the message queue while the form is disabled, so input queued during
            ' the refresh is processed while the controls cannot accept it. The previous Enabled
            ' value is then restored.
            Me.Enabled = False
            Application.DoEvents()
            Me.Enabled = enb
        End If
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

#End Region
#Region "GridRequery"
    ''' <summary>
    ''' Requeries the list and reselects the row for KY_Common.vgs_FileNO, then sets focus. When the
    ''' list is empty, it also sets button and menu state.
    ''' </summary>
    Private Sub GridRequery()
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        ' A non-zero otxt_CallStatus acts as a one-shot skip. It is reset to 0 and this refresh is
        ' not performed, so the next call refreshes normally.
        If ((otxt_CallStatus.Text)) <> 0 Then
            otxt_CallStatus.Text = 0
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If
        Dim intIdx As Integer
        Dim intKensuu As Integer

        Dim intCurRowIdx As Integer

        intCurRowIdx = KY_Common.vgs_FileNO

        '行の再表示''***
        rec_ichiran.Requery()

        If rec_ichiran.RecordCount <> 0 Then

            intIdx = rec_ichiran.Find("ファイル識別番号=" & CStr(intCurRowIdx), 0, FTRLibrary.mdlEnum.SearchDirectionEnum.lgsdef_Find_Next)
            ' A file number that is no longer in the list falls back to the first record. For
            ' example, if file 15 was deleted, intIdx is 0 and vgs_FileNO becomes the file number
            ' of row 0.
            If intIdx < 0 OrElse intIdx >= rec_ichiran.RecordCount Then
                intIdx = 0
                rec_ichiran.MoveFirst()
            End If

            ' Deselects from the last index down, because each deselection removes an entry from
            ' SelectedRows. The row at the recordset position then becomes the only selection and
            ' the current cell.
            For intKensuu = odbg_ichiran_KYM1.SelectedRows.Count - 1 To 0 Step -1
                odbg_ichiran_KYM1.SelectedRows(intKensuu).Selected = False
            Next
            odbg_ichiran_KYM1.Rows(rec_ichiran.RecordPostion).Selected = True
            odbg_ichiran_KYM1.CurrentCell = odbg_ichiran_KYM1.Rows(rec_ichiran.RecordPostion).Cells(0)

            KY_Common.vgs_FileNO = odbg_ichiran_KYM1.Rows(intIdx).Cells("ファイル識別番号").Value

        End If

        ' From here on, errors are ignored so a focus or control-state failure does not stop the
        ' refresh. On Error GoTo 0 at the end restores normal handling.
        On Error Resume Next
        'フォーカスの設定
        '   2009/07/10 修正
        '   ※ApplicationクラスのFormsというコレクションは実際に表示されてるフォームを含む。
        '   そのため処理対象だけをチェックする必要あり。
        If Not Form.ActiveForm Is Nothing Then
            ' Focus moves only when this form is the active one, so a refresh while another form
            ' is in front does not take focus away from it.
            If Form.ActiveForm.Name = "FM_KYM01" Then
                If odat_Ichiran_KYM1.DataSource.EOF = False Then
                    odbg_ichiran_KYM1.Focus()
                Else
                    ' With the data source at EOF, a user with creation permission gets focus on
                    ' tool button 0, the button that is made visible for them when the list is
                    ' empty.
                    If vgs_Sec_Sakusei = "1" Then
                        ocsc_ToolButton(0).Focus()
                    Else
                        odbg_ichiran_KYM1.Focus()
                    End If
                End If
            End If
        End If

        'レコードが存在しない場合
        If rec_ichiran.RecordCount <= 0 Then
            ' With no records, row-level actions are switched off: status buttons 1 to 3, tool
            ' buttons 1–4, 7 and 8, and the print, detail, copy, delete, transfer and merge menus.
            ocmd_GamenStatus(1).Enabled = False
            ocmd_GamenStatus(2).Enabled = False
            ocmd_GamenStatus(3).Enabled = False
            'Botton非表示
            For i As Integer = 1 To 4
                ocsc_ToolButton(i).Visible = False
            Next
            ocsc_ToolButton(7).Visible = False
            ocsc_ToolButton(8).Visible = False
            'メニュー使用不可
            m_Print.Enabled = False
            m_Edit_Syosai.Enabled = False  '明細表示
            m_Copy.Enabled = False
            m_Del.Enabled = False
            m_Tensou.Enabled = False
            m_Mrege.Enabled = False 'マージ追加

            If vgs_Sec_Sakusei = "1" Then
                '２－２－２－１．属性改廃ボタンを表示します。
                ocsc_ToolButton(0).Visible = True
                ocsc_ToolButton(9).Visible = True
                '　　　　　　　２－２－２－２．　属性改廃メニューを使用可能にします。
                m_open.Enabled = True
                m_Torikomi.Enabled = True
                If Not Form.ActiveForm Is Nothing Then
                    If Form.ActiveForm.Name = "FM_KYM01" Then
                        ocsc_ToolButton(0).Focus()
                    End If
                End If
            Else
                ocsc_ToolButton(0).Visible = False
                m_open.Enabled = False
            End If

            'ボタン、メニューの制御
            If vgs_Sec_Sakusei = "0" And vgs_Sec_Kakunin = "0" And vgs_Sec_Soushin = "0" Then
                ' Runs after the creation branch and decides the final state of button 9 and the
                ' import menu. They are hidden only when the creation, confirmation and sending
                ' flags are all "0".
                ocsc_ToolButton(9).Visible = False
                m_Torikomi.Enabled = False
            Else
                ocsc_ToolButton(9).Visible = True
                m_Torikomi.Enabled = True
            End If
        End If

        On Error GoTo 0

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub
#End Region

End Class
