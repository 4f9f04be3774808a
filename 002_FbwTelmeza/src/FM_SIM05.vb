' Lists individual-tax data files that are ready to send (status 2, type code 99) in a grid and
' sends the selected ones to a bank center. GridRequery runs on each visibility change and after
' the detail dialogs; it rebinds the grid and resets the password and cycle-code inputs. RowEnter
' shows the highlighted row's center codes and phone number and stores its file number in
' vgs_Fileno_S, so the next refresh can return to that row. Menu items and toolbar buttons all go
' through ocsc_ToolButton_Click, and its index 2 runs pnss_SendData. That method validates the
' inputs, checks that the selected rows share one destination, writes them into one file, sends
' it, marks each file sent and writes a history log entry.
Option Strict Off
Option Explicit On

Imports PCBank.FBWCommon

Friend Class FM_SIM05

    ''' <summary>
    ''' Result of the phone-number lookup in RowEnter; it is reassigned and closed on each row
    ''' change.
    ''' </summary>
    Dim vmo_RS_Tusin As New FTRLibrary.PCBank.FBWCommon.DB.Recordset

    '-------------------------------------------------------------------------------
    '　機能：共通コマンドクエリー　定義
    '　引数：なし
    '　備考：
    '-------------------------------------------------------------------------------
    Dim vmo_Qd_Tusin As New FTRLibrary.PCBank.FBWCommon.DB.Command

    Dim vmo_save_index As Integer

    'Status Barの項目定義
    Dim ocmd_GamenStatus(6) As System.Windows.Forms.Button

    'Toolbar に表示するコントロールの定義
    Dim ocsc_toolButton(6) As System.Windows.Forms.Button

    ''' <summary>
    ''' Recordset behind the grid, replaced by each GridRequery; its EOF decides whether the send
    ''' and detail commands are offered, both there and in status-bar case 3, and whether RowEnter
    ''' queries anything.
    ''' </summary>
    Dim rec_ichiran As New FTRLibrary.PCBank.FBWCommon.DB.Recordset
    ''' <summary>
    ''' Short-lived recordset used in pnss_SendData to set one file's status and creation date; it
    ''' is opened and closed once per selected file.
    ''' </summary>
    Dim rs_head As New FTRLibrary.PCBank.FBWCommon.DB.Recordset
    ''' <summary>
    ''' Gates the close prompt in FormClosing: while False, a user close shows pfss_UnloadMSG and is
    ''' cancelled.
    ''' </summary>
    Dim vms_UnloadFlg As Boolean = False
    ''' <summary>
    ''' Stays False during Load, so visibility changes made while the form is set up do not run the
    ''' list query.
    ''' </summary>
    Private visibleEvent As Boolean
    ''' <summary>
    ''' History-log record filled in stages by pnss_SendData. It is written with ResultID "9" when
    ''' file creation, the transfer (other than return code 1) or posting fails, and with "0" on
    ''' success; validation exits write nothing.
    ''' </summary>
    Dim RirekiInfo As PCBank.FBWCommon.RirekiLog.strRirekiInfo


    '制御＝表示（一覧表示）
    Private Sub FM_SIM05_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged

        TraceLog.InfoLog(vgs_UserID, "開始")
        ' Only a visible form whose Load has finished refreshes the list.
        If Not (Me.Visible) OrElse (Not visibleEvent) Then
            '起動時は非表示に設定されているため抜ける
            TraceLog.InfoLog(vgs_UserID, "終了")
            Exit Sub
        End If

        '一覧表示
        Call GridRequery()
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub GridRequery()

        ' Rebuilds the list from the database and returns the send inputs and toolbar to the list
        ' state. When rows exist, it then moves the recordset to the file in vgs_Fileno_S so the
        ' previous selection is kept. It is called from VisibleChanged, after the detail dialogs
        ' and at the end of a successful send.
        TraceLog.DebugLog(vgs_UserID, "開始")
        'SQL作成

        Dim wkSQL As String
        Dim WaitKey As String

        ' One-shot skip flag. Case 3 of ocsc_ToolButton_Click sets it before opening FM_SIS04, so
        ' the refresh that follows that dialog only resets it to "0" and leaves the grid and
        ' selection as they were.
        If olbl_wk_flg.Text = "1" Then
            olbl_wk_flg.Text = "0"
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If

        wkSQL = ""
        ' Only files with status 2 and type code 99 are listed. The inner joins also drop any file
        ' whose status, type or deposit-type code has no row in its code table, or whose bank
        ' center code has no 通信情報TBL entry.
        wkSQL = wkSQL & "SELECT DISTINCTROW 個税ＨＴTBL.ファイル識別番号, 個税ＨＴTBL.ファイル内容, "
        wkSQL = wkSQL & "個税ＨＴTBL.作成者, 個税ＨＴTBL.作成日, 個税ＨＴTBL.銀行センター確認コード, "
        wkSQL = wkSQL & "個税ＨＴTBL.処理状態, 個税ＨＴTBL.種別コード, "
        ' 納期限 is read as three two-character parts, each passed through Val, so "250131" shows as
        ' "25 / 1 / 31" with leading zeros dropped.
        wkSQL = wkSQL & "Val(Mid([納期限],1,2)) & ' / ' & Val(Mid([納期限],3,2)) & ' / ' & Val(Mid([納期限],5,2)) AS 納期限1, "
        ' The count is shown with a trailing 件; pnss_SendData strips that last character to get
        ' the number back for the history log.
        wkSQL = wkSQL & "個税ＨＴTBL.データ送信件数 & '件' as データ送信件数, "
        ' 納付月分 is split into two two-character parts; each goes through Val and the '@@' format,
        ' which pads it back to two characters, so "0412" shows as " 4 / 12".
        wkSQL = wkSQL & "Format(Val(Mid([納付月分],1,2)),'@@') & ' / ' & Format(Val(Mid([納付月分],3,2)),'@@') AS 納付月分1, "
        ' The kana name is used only when the kanji column is Null; an empty kanji string is shown
        ' as it is.
        wkSQL = wkSQL & "IIf([委託者名漢字] Is Null,[委託者名カナ],[委託者名漢字]) AS 委託者名, "
        wkSQL = wkSQL & "個税ＨＴTBL.給与合計件数, 個税ＨＴTBL.給与合計金額, 個税ＨＴTBL.退職合計件数, "
        wkSQL = wkSQL & "個税ＨＴTBL.退職合計金額, 個税ＨＴTBL.合計件数, 個税ＨＴTBL.合計金額, 個税ＨＴTBL.銀行コード, "
        wkSQL = wkSQL & "IIf([銀行名漢字] Is Null,[銀行名カナ],[銀行名漢字]) AS 銀行名, 個税ＨＴTBL.支店コード, "
        wkSQL = wkSQL & "IIf([支店名漢字] Is Null,[支店名カナ],[支店名漢字]) AS 支店名, Format(個税ＨＴTBL.口座番号,'0') as 口座番号, "
        wkSQL = wkSQL & "CS処理状態.内容, CS預金種目.内容, 個税ＨＴTBL.委託者コード, 個税ＨＴTBL.当方センター確認コード, 個税ＨＴTBL.預金種目 "
        wkSQL = wkSQL & "FROM (((個税ＨＴTBL INNER JOIN CS処理状態 ON 個税ＨＴTBL.処理状態 = CS処理状態.コード) "
        wkSQL = wkSQL & "INNER JOIN CS種別 ON 個税ＨＴTBL.種別コード = CS種別.コード) "
        wkSQL = wkSQL & "INNER JOIN CS預金種目 ON 個税ＨＴTBL.預金種目 = CS預金種目.コード) "
        wkSQL = wkSQL & "INNER JOIN 通信情報TBL ON 個税ＨＴTBL.銀行センター確認コード = 通信情報TBL.銀行センター確認コード "
        wkSQL = wkSQL & "WHERE ((個税ＨＴTBL.処理状態=2) AND (個税ＨＴTBL.種別コード=99))"

        rec_ichiran = vgo_DB.Execute(wkSQL)

        '２行目文字が反転するバグへの暫定対応
        If Not odbg_ichiran.CurrentCell Is Nothing Then
            odbg_ichiran.CurrentCell = odbg_ichiran.Item(0, 0)
        End If

        '２行目反転対応 END
        odat_ichiran.DataSource = rec_ichiran.DataSource
        odat_ichiran.ResetBindings(False)

        '一覧に移るので確認と送受信ボタンを使用不可
        ocmd_GamenStatus(1).Enabled = False
        ocmd_GamenStatus(2).Enabled = False

        otxt_WakuSoushin.Visible = True
        ' With no rows, the send and detail commands are hidden and their menu items disabled, so
        ' pnss_SendData and the detail dialog cannot be reached from an empty list.
        If rec_ichiran.EOF Then
            ocsc_toolButton(2).Visible = False
            ocsc_toolButton(3).Visible = False
            m_Send.Enabled = False
            m_Syosai.Enabled = False
        Else
            ocsc_toolButton(2).Visible = True
            ocsc_toolButton(3).Visible = True
            m_Send.Enabled = True
            m_Syosai.Enabled = True
        End If
        otxt_WakuJoho.Visible = False
        ocsc_toolButton(0).Visible = False
        ocsc_toolButton(1).Visible = False
        ' Passwords are cleared and the cycle code reset to "01" on every refresh, including after
        ' a successful send; "01" passes the cycle-code checks in pnss_SendData unchanged.
        otxt_TsuushinPass.Text = ""
        otxt_SoushinPass.Text = ""
        otxt_CycleCD.Text = "01"
        olbl_Gin_Center.Text = ""
        olbl_Tou_Center.Text = ""
        olbl_Call.Text = ""

        ' Focus moves to the password box only when this form is the active one, so a refresh
        ' while another form is in front does not pull focus away from it.
        If Not (Form.ActiveForm Is Nothing) Then
            If Form.ActiveForm.Name = "FM_SIM05" Then
                otxt_TsuushinPass.Focus()
            End If
        End If

        If rec_ichiran.EOF Then
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If

        ' When vgs_SIM4 is True, the current grid row's file number replaces vgs_Fileno_S once and
        ' the flag is cleared; otherwise the number last stored by RowEnter is used.
        If vgs_SIM4 = True Then
            vgs_Fileno_S = odbg_ichiran.CurrentRow.Cells("ファイル識別番号").Value
            vgs_SIM4 = False
        End If
        ' Search criterion for Find, for example "ファイル識別番号 = 12" for file 12; the number is
        ' concatenated without quotes, so it must be numeric.
        WaitKey = "ファイル識別番号 = " & (vgs_Fileno_S)

        rec_ichiran.Requery()
        ' A forward search after the requery puts the recordset on the remembered file.
        rec_ichiran.Find(WaitKey, 0, FTRLibrary.mdlEnum.SearchDirectionEnum.adSearchForward)

        TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub

    '---------------------------------------------------------------------------------------
    ' Procedure : pnss_SendData
    ' Create    : 2001/06/23
    ' Update    : 2001/08/21 データ作成中に中止と表示されないように修正
    ' DiscriPtion : データ送信処理
    ' Argument  :
    '---------------------------------------------------------------------------------------
    '
    Private Sub pnss_SendData()
        ' Order of work: check both passwords and the cycle code, then require a selection whose
        ' rows share bank center code, own center code and bank code. Next it looks up the center
        ' type, writes every selected file into one FSEND file and sends it. On success it marks
        ' each file sent, posts it, prints, shows FM_SIS05, writes the history log and refreshes.
        TraceLog.DebugLog(vgs_UserID, "開始")

        '-- ファイル送信パラメータ
        Dim Rtn As Integer
        Dim p As FileSend.Send_Global
        Dim SaveFname As String
        Dim gyounum, selectgyousu, i As Integer
        Dim chkgyou As Integer
        Dim gincode, toucode, amccode As String
        '-- ＤＢ→全銀レコード作成パラメータ
        Dim reg As CDZ_FLC.InfoDBZEN
        Dim flno As Integer 'フリーファイルNo
        Dim f_create As Integer '作成関数の戻り値
        Dim SyubetuCD As Integer
        '送信する銀行センター情報の取得
        Dim F_DB_Tusin As String
        Dim Tu_rs As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim Toendflg As Boolean

        ' 履歴ログ：開始
        ' 作成日付／時刻
        RirekiInfo.UseDateTime = Now
        ' ユーザーＩＤ
        RirekiInfo.UserID = vgs_UserID
        ' プログラムＩＤ
        RirekiInfo.ProgramID = "FM_SIM05"
        ' 通信ＩＤ
        RirekiInfo.OperateID = "120"
        ' フリー後日付
        RirekiInfo.FurikomiDate = Nothing
        ' 総計件数データ
        RirekiInfo.TotalCount = 0
        ' 総額データ
        RirekiInfo.TotalValue = 0

        Tu_rs = New FTRLibrary.PCBank.FBWCommon.DB.Recordset
        '通信パスチェック
        If Not pffs_CheackTusin(otxt_TsuushinPass.Text, True) Then
            otxt_TsuushinPass.Select()
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If

        '送信パスチェック
        If Not pffs_CheackSosin(otxt_SoushinPass.Text, True) Then
            otxt_SoushinPass.Select()
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If

        'サイクルコード
        If otxt_CycleCD.Text <> "" Then
            If IsZenkaku(otxt_CycleCD.Text) = True Then
                Call pfss_ErrMsg(7077)
                otxt_CycleCD.Select()
                TraceLog.DebugLog(vgs_UserID, "終了")
                Exit Sub
            End If
        End If
        If AnsiUtils.AnsiLenB(otxt_CycleCD.Text) <> 2 Then
            Call pfss_ErrMsg(7041)
            otxt_CycleCD.Select()
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If
        If Not IsNumeric(otxt_CycleCD.Text) Then
            Call pfss_ErrMsg(7041)
            otxt_CycleCD.Select()
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If

        ' Zero selected rows ends the method here with message 7016, before anything is built.
        selectgyousu = odbg_ichiran.SelectedRows.Count
        '選択された行数をカウント
        If selectgyousu <= 0 Then
            Call pfss_ErrMsg(7016)
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If

        '種別
        SyubetuCD = CInt(odbg_ichiran.CurrentRow.Cells("種別コード").Value)
        '2001/09/13
        Toendflg = True
        '同じデータかチェック(情報表示タブ以外)
        With odbg_ichiran.SelectedRows
            ' Pairwise check: chkgyou tracks gyounum, so each row is compared with every selected
            ' row at a lower index. With three rows, row 2 is checked against rows 1 and 0, then
            ' row 1 against row 0. Any mismatch ends with message 7107 before the file is created.
            chkgyou = selectgyousu - 1
            For gyounum = .Count - 1 To 0 Step -1
                With .Item(gyounum)
                    ' After the loop these three variables hold row 0's values, which the checks
                    ' proved equal across the selection; they feed the center lookup and the send
                    ' parameters below.
                    gincode = .Cells("銀行センター確認コード").Value
                    toucode = .Cells("当方センター確認コード").Value
                    amccode = .Cells("銀行コード").Value
                    '
                    For i = chkgyou - 1 To 0 Step -1
                        If gincode <> odbg_ichiran.SelectedRows(i).Cells("銀行センター確認コード").Value Then
                            Toendflg = False
                            Call pfss_ErrMsg(7107)
                            TraceLog.DebugLog(vgs_UserID, "終了")
                            Exit Sub
                        End If
                        If toucode <> odbg_ichiran.SelectedRows(i).Cells("当方センター確認コード").Value Then
                            Toendflg = False
                            Call pfss_ErrMsg(7107)
                            TraceLog.DebugLog(vgs_UserID, "終了")
                            Exit Sub
                        End If
                        If amccode <> odbg_ichiran.SelectedRows(i).Cells("銀行コード").Value Then
                            Toendflg = False
                            Call pfss_ErrMsg(7107)
                            TraceLog.DebugLog(vgs_UserID, "終了")
                            Exit Sub
                        End If
                    Next i
                End With
                chkgyou = chkgyou - 1
            Next gyounum
            '2001/09/13

            vgs_SIM_Center = 0
            '2001/09/07 送信する銀行センターを取得
            F_DB_Tusin = "SELECT DISTINCTROW 通信情報TBL.センター識別 FROM 通信情報TBL " & _
                         "WHERE 通信情報TBL.銀行センター確認コード='" & Replace(gincode, "'", "''") & "'"

            ' Single quotes in the code are doubled so the SQL literal stays closed; センター識別 from
            ' the first returned row selects the service number below.
            Tu_rs = vgo_DB.Execute(F_DB_Tusin)
            vgs_SIM_Center = Tu_rs.Fields("センター識別").Value

            Tu_rs.Close()

            reg.DBName = vgs_DBName
            reg.Syubetu = SyubetuCD
            ' All selected files go into this single file under vgs_Path.
            reg.FileName = vgs_Path & "FSEND"

            reg.RecSize = 120   '全銀レコード長'変更04/10
            reg.flgCRLF = 1
            reg.flgEOF = 1

            'フリーファイルのオープン
            flno = FreeFile()
            'ファイルのクリア
            FileOpen(flno, reg.FileName, OpenMode.Output)
            ' Opening for Output and closing at once empties any FSEND left from an earlier run
            ' before the conversions write to it.
            FileClose(flno)

            'DBから全銀ファイルに内容を転送   ファイル書き込み
            i = 0
            ' Rows are converted in the same reverse order as the check loop. i counts converted
            ' rows, so only the last one (SelectedRows index 0) is passed 2 as the second argument
            ' and the others get 1; with three rows the calls pass 1, 1, 2.
            For gyounum = .Count - 1 To 0 Step -1
                With .Item(gyounum)
                    reg.DBfno = CInt(.Cells("ファイル識別番号").Value)
                    If i = selectgyousu - 1 Then
                        f_create = CDZ_FLC.pffs_ChangeDBtoZEN(reg, 2, 1, SaveFname)
                    Else
                        f_create = CDZ_FLC.pffs_ChangeDBtoZEN(reg, 1, 1, SaveFname)
                    End If

                    ' A return above 1000 counts as failure: message 1001 is shown and the history
                    ' is written with ResultID "9". Files already converted stay in FSEND, but
                    ' nothing is sent and no status changes.
                    If f_create > 1000 Then
                        'データ作成中に中止と表示されないように修正
                        Call MessageService.DispMsg(1001, "")

                        ' 履歴ログ出力（終了：例外処理）
                        RirekiInfo.ResultID = "9"
                        PCBank.FBWCommon.RirekiLog.pfss_RirekiJoho(RirekiInfo)

                        TraceLog.DebugLog(vgs_UserID, "終了")
                        Exit Sub
                    End If
                    i = i + 1
                End With
            Next gyounum
            '-- ファイル送信パラメータセット
            If vgs_SIM_Center = 5 Then
                p.ServiceNum = 257
            Else
                p.ServiceNum = 251
            End If
            p.CenterCode1 = gincode
            ' A blank or space-only own-center code is replaced by fourteen zeros.
            If Trim(toucode) = "" Then
                p.CenterCode2 = "00000000000000"
            Else
                p.CenterCode2 = toucode
            End If
            p.PassWord1 = otxt_TsuushinPass.Text
            p.PassWord2 = otxt_SoushinPass.Text
            p.CycleCode = otxt_CycleCD.Text
            p.SendProc = 0
            p.SendProc = 0
            p.ItakuCode = ""                       '委託者コードクリア

            ' Sized to selectgyousu, which gives indices 0 to selectgyousu, filled from 1 up.
            ' Entry i+1 takes SelectedRows(selectgyousu-i-1), so with three rows entries 1, 2 and
            ' 3 come from rows 2, 1 and 0, the order in which the files were converted.
            ReDim Densou_JOHO(selectgyousu)
            '2001/09/13追加
            For i = 0 To selectgyousu - 1
                Densou_JOHO(i + 1).Yokin_Name = odbg_ichiran.SelectedRows(selectgyousu - i - 1).Cells("預金種目").Value
                Densou_JOHO(i + 1).Kouza_No = odbg_ichiran.SelectedRows(selectgyousu - i - 1).Cells("口座番号").Value
                ' Appending "" turns a Null branch name into an empty string.
                Densou_JOHO(i + 1).Shiten_Name = odbg_ichiran.SelectedRows(selectgyousu - i - 1).Cells("支店名").Value & ""  '抜けてしまっていたのを追加
                '2001/09/13 追加
            Next i
            'データ送信（ファイル送信開始）処理
            Call System.Windows.Forms.Application.DoEvents()
            ' DoEvents lets the screen repaint before the transfer. Both send entry points disable
            ' the form and send buttons around this method, so a second send cannot start
            ' meanwhile.
            Rtn = FileSend.pffs_FileSend(Me, p)
            ' Return 0 means success. Any other value selects the communication password for
            ' re-entry. A return of 1 then exits with no history entry; other values log ResultID
            ' "9" and skip the status updates below.
            If Rtn <> 0 Then  'パスワードが間違っていた時の処理を考慮
                otxt_TsuushinPass.Focus()
                otxt_TsuushinPass.SelectionStart = 0
                otxt_TsuushinPass.SelectionLength = 6
                If Rtn = 1 Then
                    'パスワードが間違っていた時の処理を考慮
                    TraceLog.DebugLog(vgs_UserID, "終了")
                    Exit Sub
                Else
                    '' ファイルトランスファー中のエラー
                    RirekiInfo.ResultID = "9"
                    PCBank.FBWCommon.RirekiLog.pfss_RirekiJoho(RirekiInfo)
                End If
            Else
                '' 履歴ログ：終了（データ処理）
                '2001/08/21データ送信中に中止すると、送信済みになるので、制御もれ対応
                With odbg_ichiran.SelectedRows
                    ' On success, each selected file, again from the highest index down, gets
                    ' status 9 and the current time as its creation date, and is then posted.
                    For gyounum = .Count - 1 To 0 Step -1
                        With .Item(gyounum)
                            vgs_FileNO = CInt(.Cells("ファイル識別番号").Value)
                            ' The file number comes from CInt, so concatenating it into the WHERE
                            ' clause gives a plain numeric comparison.
                            rs_head = vgo_DB.Execute("SELECT ファイル識別番号, 処理状態, 作成日 FROM 個税ＨＴTBL WHERE ファイル識別番号 = " & vgs_FileNO)
                            rs_head.Fields("処理状態").Value = "9"      '送信済み
                            rs_head.Fields("作成日").Value = Now
                            rs_head.Update()
                            rs_head.Close()
                            If Not pffs_Post_HTBL(99, vgs_FileNO, 0) Then
                                ' This file is already marked 9. A failure here logs ResultID 9
                                ' but does not undo the marks.
                                Call pfss_ErrMsg(5001)
                                '' 履歴ログ：終了（例外処理）
                                RirekiInfo.ResultID = "9"
                                PCBank.FBWCommon.RirekiLog.pfss_RirekiJoho(RirekiInfo)
                                TraceLog.DebugLog(vgs_UserID, "終了")
                                Exit Sub
                            End If
                        End With
                    Next gyounum

                    'データグリッド制御
                    odat_ichiran.ResetBindings(False)
                    odbg_ichiran.Refresh()
                    '


                    'チェックと送信
                    Call pfss_AutoPrint(Me, p.ServiceNum, 0, CInt(False))

                    '画面を前面に出す
                    Me.Activate()
                    ' Activate and DoEvents bring this form to the front and let it repaint before
                    ' the modal FM_SIS05 dialog opens.
                    Call System.Windows.Forms.Application.DoEvents()
                    'メニュー呼び出し
                    FM_SIS05.ShowDialog()

                    ' Count refers to the selected grid rows, from the inner With. For several
                    ' files only the count is logged, such as "3件確定", and the date, count and
                    ' total keep their starting values. A single file logs its due date, record
                    ' count, total and identifying details.
                    If .Count > 1 Then
                        RirekiInfo.OtherInfo = .Count & "件確定"
                    Else
                        With RirekiInfo
                            .FurikomiDate = odbg_ichiran.CurrentRow.Cells("納期限1").Value
                            ' The send-count column ends with 件, so dropping its last character
                            ' leaves the number: "15件" gives 15.
                            .TotalCount = CDec(Microsoft.VisualBasic.Left(odbg_ichiran.CurrentRow.Cells("データ送信件数").Value, Len(odbg_ichiran.CurrentRow.Cells("データ送信件数").Value) - 1))
                            .TotalValue = CDec(odbg_ichiran.CurrentRow.Cells("合計金額").Value)
                            .OtherInfo = odbg_ichiran.CurrentRow.Cells("ファイル内容").Value & "," & odbg_ichiran.CurrentRow.Cells("銀行コード").Value & "," & odbg_ichiran.CurrentRow.Cells("支店コード").Value & "," & odbg_ichiran.CurrentRow.Cells("CS預金種目内容").Value & "," & odbg_ichiran.CurrentRow.Cells("口座番号").Value & "," & odbg_ichiran.CurrentRow.Cells("委託者コード").Value
                        End With
                    End If
                    ' Overwrites the start time so the entry records when the send completed.
                    RirekiInfo.UseDateTime = Now

                    ' The history fields above are read from the grid before this refresh, because
                    ' the rebuilt list shows only status 2 and the files just marked 9 drop out of
                    ' it.
                    rec_ichiran.Requery()
                    Call GridRequery()
                    'データ送信終了後データをクリッピング
                    otxt_TsuushinPass.Text = ""
                    otxt_SoushinPass.Text = ""
                    otxt_CycleCD.Text = "01"

                    ' 履歴ログ：終了（正常終了）
                    RirekiInfo.ResultID = "0"
                    PCBank.FBWCommon.RirekiLog.pfss_RirekiJoho(RirekiInfo)
                End With
            End If
        End With
        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    Private Sub FM_SIM05_Load(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim colnum As Integer
        TraceLog.InfoLog(vgs_UserID, "開始")

        Dim GridColAlignment As Integer
        Dim ocsc_toolButton_5 As Object

        ' Each header cell takes its column's cell alignment, so titles line up with their data.
        For colnum = 0 To odbg_ichiran.ColumnCount - 1
            GridColAlignment = odbg_ichiran.Columns(colnum).DefaultCellStyle.Alignment
            odbg_ichiran.Columns(colnum).HeaderCell.Style.Alignment = GridColAlignment
        Next colnum

        ' Both visibility assignments run while visibleEvent is False, so any VisibleChanged they
        ' raise returns at once; visibleEvent becomes True only after the form is made visible
        ' again.
        visibleEvent = False
        Me.Visible = False

        'StatusBarの項目
        ocmd_GamenStatus(0) = ocmd_GamenStatus_0
        ' GridRequery and the dispatchers reach buttons by array position, so each slot must stay
        ' paired with the designer button of the same suffix.
        ocmd_GamenStatus(1) = ocmd_GamenStatus_1
        ocmd_GamenStatus(2) = ocmd_GamenStatus_2
        ocmd_GamenStatus(3) = ocmd_GamenStatus_3
        ocmd_GamenStatus(4) = ocmd_GamenStatus_4
        ocmd_GamenStatus(5) = ocmd_GamenStatus_5

        'ToolBarに使用する項目
        ocsc_toolButton(0) = ocsc_toolButton_0
        ocsc_toolButton(1) = ocsc_toolButton_1
        ocsc_toolButton(2) = ocsc_toolButton_2
        ocsc_toolButton(3) = ocsc_toolButton_3
        ocsc_toolButton(4) = ocsc_toolButton_4
        ocsc_toolButton(5) = ocsc_toolButton_5
        '
        Call pfss_Magic(Me)

        ' Status buttons 4 and 5 are enabled only when the matching flag is exactly "1"; any other
        ' value, empty included, disables them.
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
        visibleEvent = True
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub FM_SIM05_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        TraceLog.InfoLog(vgs_UserID, "開始")

        ' Cancel starts from the incoming value and is written back at the end. A user close while
        ' vms_UnloadFlg is False shows pfss_UnloadMSG and is cancelled, yet pfss_UnloadForm still
        ' runs for every user close. Closes for other reasons, such as Application.Exit from
        ' toolbar index 4, skip both calls.
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason

        If UnloadMode = System.Windows.Forms.CloseReason.UserClosing And vms_UnloadFlg = False Then
            Call pfss_UnloadMSG()
            Cancel = True
        End If

        If UnloadMode = System.Windows.Forms.CloseReason.UserClosing Then
            Call pfss_UnloadForm()
        End If

        eventArgs.Cancel = Cancel
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Public Sub m_Exit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Exit.Click
        TraceLog.InfoLog(vgs_UserID, "開始")

        ' The Exit menu item shares the toolbar's index 4 path, which ends the application.
        Call ocsc_ToolButton_Click(4)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Public Sub m_Send_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Send.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        ' Buttons 2 and 3 and the whole form stay disabled for the length of the send and are
        ' re-enabled afterwards. ocsc_toolButton_2_Click has the same sequence, so both entry
        ' points block repeated clicks while DoEvents runs inside pnss_SendData.
        ocsc_toolButton_2.Enabled = False
        ocsc_toolButton_3.Enabled = False
        Me.Enabled = False
        Call ocsc_ToolButton_Click(2)
        Me.Enabled = True
        ocsc_toolButton_2.Enabled = True
        ocsc_toolButton_3.Enabled = True
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Public Sub m_Syosai_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Syosai.Click
        TraceLog.InfoLog(vgs_UserID, "開始")

        Call ocsc_ToolButton_Click(3)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocmd_GamenStatus_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_0.Click
        ' Each of the six status-bar handlers passes its own index to ocmd_GamenStatus_Click.
        TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocmd_GamenStatus_Click(0)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocmd_GamenStatus_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_1.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocmd_GamenStatus_Click(1)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocmd_GamenStatus_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_2.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocmd_GamenStatus_Click(2)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocmd_GamenStatus_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_3.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocmd_GamenStatus_Click(3)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocmd_GamenStatus_4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_4.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocmd_GamenStatus_Click(4)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocmd_GamenStatus_5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_5.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocmd_GamenStatus_Click(5)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocmd_GamenStatus_Click(ByRef vms_Index As Integer)
        ' Index 3 rebuilds only the list-state toolbar, as GridRequery does, using the current
        ' rec_ichiran without a new query; every other index goes to pfss_Gamen_Status together
        ' with this form.
        TraceLog.DebugLog(vgs_UserID, "開始")

        vmo_save_index = 99

        Select Case vms_Index

            Case 3
                otxt_WakuSoushin.Visible = True
                If rec_ichiran.EOF Then
                    ocsc_toolButton(2).Visible = False
                    ocsc_toolButton(3).Visible = False
                    m_Send.Enabled = False
                    m_Syosai.Enabled = False
                Else
                    ocsc_toolButton(2).Visible = True
                    ocsc_toolButton(3).Visible = True
                    m_Send.Enabled = True
                    m_Syosai.Enabled = True
                End If
                otxt_WakuJoho.Visible = False
                ocsc_toolButton(0).Visible = False
                ocsc_toolButton(1).Visible = False

            Case Else
                Call pfss_Gamen_Status(Me, vms_Index)

        End Select
        TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub

    Private Sub ocsc_toolButton_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_toolButton_0.Click
        ' Each toolbar handler forwards its index to ocsc_ToolButton_Click; only button 2 adds the
        ' disable and re-enable guard.
        TraceLog.InfoLog(vgs_UserID, "開始")

        Call ocsc_ToolButton_Click(0)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_toolButton_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_toolButton_1.Click
        TraceLog.InfoLog(vgs_UserID, "開始")

        Call ocsc_ToolButton_Click(1)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_toolButton_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_toolButton_2.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        ocsc_toolButton_2.Enabled = False
        ocsc_toolButton_3.Enabled = False
        Me.Enabled = False
        Call ocsc_ToolButton_Click(2)
        Me.Enabled = True
        ocsc_toolButton_2.Enabled = True
        ocsc_toolButton_3.Enabled = True
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_toolButton_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_toolButton_3.Click
        TraceLog.InfoLog(vgs_UserID, "開始")

        Call ocsc_ToolButton_Click(3)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_toolButton_4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_toolButton_4.Click
        TraceLog.InfoLog(vgs_UserID, "開始")

        Call ocsc_ToolButton_Click(4)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_ToolButton_Click(ByRef vms_Index As Integer)
        ' Dispatcher for menu items and toolbar buttons. Index 0 goes to pfss_Gamen_Status like
        ' the status bar, 1 opens FM_SIS01 and refreshes, 2 sends, 3 opens FM_SIS04 for a single
        ' row and 4 ends the application; any other index only logs.
        TraceLog.DebugLog(vgs_UserID, "開始")

        vmo_save_index = 99

        Select Case vms_Index

            Case 0 'ステータスバーの場合と統一
                Call pfss_Gamen_Status(Me, vms_Index)

            Case 1
                '同一データは人数設定があるため削除
                '詳細⇒納付先明細
                Call FM_SIS01.ShowDialog()
                Me.GridRequery()

            Case 2
                Call pnss_SendData()

            Case 3
                '情報表示タブ⇒詳細  複数選択時詳細を開くとバグるので対応（8/22）
                If odbg_ichiran.SelectedRows.Count > 1 Then
                    Call pfss_ErrMsg(7018)
                    TraceLog.DebugLog(vgs_UserID, "終了")
                    Exit Sub
                End If
                olbl_wk_flg.Text = "1"
                Call FM_SIS04.ShowDialog()
                ' With olbl_wk_flg still "1", this call only resets the flag and leaves the grid
                ' as it is.
                Me.GridRequery()
            Case 4
                TraceLog.DebugLog(vgs_UserID, "終了")
                System.Windows.Forms.Application.Exit()

        End Select
        TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub

    Private Sub odbg_ichiran_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles odbg_ichiran.CellMouseDown
        TraceLog.InfoLog(vgs_UserID, "開始")

        '右クリック検出
        Select Case e.Button
            Case System.Windows.Forms.MouseButtons.Right
                'マウスポインタのある行を選択
                If e.RowIndex >= 0 Then
                    odbg_ichiran.Rows(e.RowIndex).Selected = True

                End If
        End Select
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub odbg_ichiran_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles odbg_ichiran.RowEnter
        TraceLog.InfoLog(vgs_UserID, "開始")
        Dim wkSQL As String

        ' With an empty list the three labels are cleared and nothing is queried.
        If rec_ichiran.EOF Then
            olbl_Gin_Center.Text = ""
            olbl_Tou_Center.Text = ""
            olbl_Call.Text = ""
            TraceLog.InfoLog(vgs_UserID, "終了")
            Exit Sub
        End If
        wkSQL = "SELECT DISTINCTROW "
        wkSQL = wkSQL & "通信情報TBL.銀行センター確認コード, "
        wkSQL = wkSQL & "通信情報TBL.使用電話番号 "
        wkSQL = wkSQL & "From 通信情報TBL "
        ' Appending "" turns a Null cell into an empty string, and doubling single quotes keeps
        ' the code inside the SQL literal.
        wkSQL = wkSQL & "WHERE (((通信情報TBL.銀行センター確認コード)='" & Replace(odbg_ichiran.Rows(e.RowIndex).Cells("銀行センター確認コード").Value & "", "'", "''") & "'))"
        vmo_RS_Tusin = vgo_DB.Execute(wkSQL)

        ' The first returned row is read without an EOF check, so a matching 通信情報TBL row must
        ' exist; the list query's inner join on the same code guarantees that for every listed
        ' row.
        olbl_Gin_Center.Text = vmo_RS_Tusin.Fields("銀行センター確認コード").Value & ""
        olbl_Tou_Center.Text = odbg_ichiran.Rows(e.RowIndex).Cells("当方センター確認コード").Value & ""
        olbl_Call.Text = vmo_RS_Tusin.Fields("使用電話番号").Value & ""
        vmo_RS_Tusin.Close()
        ' Stored so the next GridRequery can find this file again after the list is rebuilt.
        vgs_Fileno_S = odbg_ichiran.Rows(e.RowIndex).Cells("ファイル識別番号").Value
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub otxt_CycleCD_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_CycleCD.Enter
        TraceLog.InfoLog(vgs_UserID, "開始")

        ' Entering a box selects its contents so that typing replaces them: two characters for the
        ' cycle code and six for each password, the same length pnss_SendData selects after a
        ' failed transfer.
        otxt_CycleCD.SelectionStart = 0
        otxt_CycleCD.SelectionLength = 2
        TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub

    Private Sub otxt_SoushinPass_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_SoushinPass.Enter
        TraceLog.InfoLog(vgs_UserID, "開始")

        otxt_SoushinPass.SelectionStart = 0
        otxt_SoushinPass.SelectionLength = 6
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub otxt_TsuushinPass_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_TsuushinPass.Enter
        TraceLog.InfoLog(vgs_UserID, "開始")

        otxt_TsuushinPass.SelectionStart = 0
        otxt_TsuushinPass.SelectionLength = 6
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub
End Class
