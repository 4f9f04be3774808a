' Lists 振込ＨＴTBL rows in 処理状態 2 with 種別コード 11 or 12 in a grid and sends the selected rows to a bank
' center through pffs_FileSend, using the passwords and cycle code typed on the form. GridRequery
' rebuilds the grid's recordset and resets the inputs, RowEnter fills the center and phone labels
' for the row entered, and every toolbar button and menu item funnels into ocsc_ToolButton_Click
' or ocmd_GamenStatus_Click. A send goes through pnss_SendData: it validates the inputs and
' selection, empties the FSEND file, and converts each selected file with pffs_ChangeDBtoZEN. It
' then transmits, marks the sent rows 9, prints, and moves every row at 9 to 4. The
' otxt_CallStatus text is a one-shot flag that makes the next GridRequery skip its query, and
' vgs_Kym4Flag forces one extra Requery after GamenStatus button 0 or 4.
Imports PCBank.FBWCommon
Imports FTRLibrary.PCBank.FBWCommon.DB
Imports PCBank.FBWCommon.TraceLog
Imports PCBank.FBWCommon.Controls
Imports PCBank.FBWCommon.RirekiLog
Imports PCBank.FBWCommon.FileControl

Partial Friend Class FM_KYM05
	Inherits PCBank.FBWCommon.BaseForm
	''' <summary>
	''' Only vmo_RS_Com and vms_SQL_Com among these query members are used in this form, both by
	''' RowEnter to look up the communication settings of the entered row.
	''' </summary>
	Dim vmo_QD_Com As New Command ''''通信設定パラメータを取得
	Dim vmo_RS_Com As New Recordset
	Dim vms_SQL_Com As String
	Dim vmo_QD_Send As New Command ''''振込データ送信に必要な情報を取得
	Dim vmo_RS_Send As New Recordset
	Dim vms_SQL_Send As String
	Dim selectrows As DataGridViewSelectedRowCollection
    ''' <summary>
    ''' Recordset behind the grid. Its EOF state decides whether the send and detail controls stay
    ''' available, both in GridRequery and in RowEnter.
    ''' </summary>
    Dim rec_Ichiran_KYM4 As New Recordset
    Dim vms_ToolButtonIndex As Integer
    ''' <summary>
    ''' Sized for seven slots, but Load fills only indexes 2 to 4, so only those may be read.
    ''' </summary>
    Dim ocsc_ToolButton(6) As System.Windows.Forms.Button
    Dim ocmd_GamenStatus(6) As System.Windows.Forms.Button
    ''' <summary>
    ''' False while Load runs, so the Visible toggles inside Load do not trigger a grid requery from
    ''' VisibleChanged.
    ''' </summary>
    Dim visibleEvent As Boolean
    ''' <summary>
    ''' When False, the next full GridRequery calls Requery once more and sets it True.
    ''' ocmd_GamenStatus_Click clears it for buttons 0 and 4.
    ''' </summary>
    Dim vgs_Kym4Flag As Boolean
    ''' <summary>
    ''' History record shared by pnss_SendData across its exits and passed to pfss_RirekiJoho on
    ''' failed conversion, failed transmission and success.
    ''' </summary>
    Dim RirekiInfo As strRirekiInfo

    ''''データ送信
    Private Sub pnss_SendData()
        ' Runs the whole send: input checks, selection checks, file preparation, conversion per
        ' row, transmission, then status updates, printing and history. Any failed check shows a
        ' message and returns before any file or table is touched.
        TraceLog.DebugLog(vgs_UserID, "開始")
        Dim wl_Rc As Integer
        Dim pwf_Request As FileSend.Send_Global
        Dim wl_OpenID As Integer
        Dim ws_SQL As String

        Dim lc_fbs_BankCode As String
        Dim lc_fbs_Center As String
        Dim lc_fbs_File As String
        Dim lc_fbs_Return As Integer
        Dim lc_fbs_ParamChk As Boolean

        ''''HTBLから該当通信センターのレコードを取得
        Dim work_rec As New Recordset
        Dim selectrows As DataGridViewSelectedRowCollection
        Dim iRow As DataGridViewRow

        ''ファイル作成用
        Dim cnt As Integer
        Dim Info_Fsend As CDZ_FLC.InfoDBZEN
        Dim ret As Integer
        Dim fileNum As Integer
        Dim errorMessage As String

        ''振込履歴のワニング回避
        With RirekiInfo
            ' Fills every history field up front, so a failure record written later carries
            ' defined values even when the single-row details below are never set.
            .UseDateTime = Now
            .UserID = vgs_UserID
            .ProgramID = "FM_KYM05"
            .OperateID = "120"
            .FurikomiDate = Nothing
            .TotalCount = 0
            .TotalValue = 0
        End With

        ''''通信暗証パラメータの設定及びチェック
        If Not pffs_CheackTusin(otxt_TsuushinPass.Text, True) Then
            otxt_TsuushinPass.Select()
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If

        If Not pffs_CheackSosin(otxt_SoushinPass.Text, True) Then
            otxt_SoushinPass.Select()
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If

        ' The cycle code must be exactly two half-width digits. Full-width input gets 7077, and
        ' wrong length or non-numeric input gets 7041. For example, "01" passes, "1" fails the
        ' length check and "ab" fails the numeric check.
        If otxt_CycleCD.Text <> vbNullString Then
            If JString1.IsZenkaku(Me.otxt_CycleCD.Text) = True Then
                pfss_ErrMsg(7077)
                otxt_CycleCD.Select()
                TraceLog.DebugLog(vgs_UserID, "終了")
                Exit Sub
            End If
        End If

        If Len(otxt_CycleCD.Text) <> 2 Then
            pfss_ErrMsg(7041)
            otxt_CycleCD.Select()
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If

        If IsNumeric(otxt_CycleCD.Text) = False Then
            pfss_ErrMsg(7041)
            otxt_CycleCD.Select()
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If

        ''  明細選択後の処理）
        ''    遷移条件）振込ONLINE集計画面から選択ボタンかF6キーで
        ''   　（ＨＴＢＬより該当口座の検索）

        wl_OpenID = Me.odbg_Ichiran_KYM4.SelectedRows.Count
        ' At least one grid row must be selected; the count is kept in wl_OpenID and later sizes
        ' the branch-name array and marks the last conversion call.
        If wl_OpenID <= 0 Then
            pfss_ErrMsg(7016)
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If
        ' The current row supplies the reference values. Every selected row must match its three
        ' center and bank codes (else 7107) and its 種別コード (else 7137), so one transmission never
        ' mixes destinations or salary with bonus.
        lc_fbs_Center = Me.odbg_Ichiran_KYM4.CurrentRow.Cells("銀行センター確認コード").Value
        ' Appending "" turns a Null cell into an empty string before comparison.
        lc_fbs_File = Me.odbg_Ichiran_KYM4.CurrentRow.Cells("当方センター確認コード").Value & ""
        lc_fbs_BankCode = Me.odbg_Ichiran_KYM4.CurrentRow.Cells("仕向銀行コード").Value & ""
        lc_fbs_Return = Me.odbg_Ichiran_KYM4.CurrentRow.Cells("種別コード").Value
        lc_fbs_ParamChk = True
        selectrows = Me.odbg_Ichiran_KYM4.SelectedRows
        For cnt = selectrows.Count - 1 To 0 Step -1
            iRow = selectrows(cnt)
            ''''選択されたデータが異なる銀行、同じ企業、異なる取組日である場合
            If lc_fbs_Center <> iRow.Cells("銀行センター確認コード").Value _
                Or lc_fbs_File <> iRow.Cells("当方センター確認コード").Value & "" _
                Or lc_fbs_BankCode <> iRow.Cells("仕向銀行コード").Value Then
                '  データを送信することができない旨のメッセージを出してメイン画面へ戻す
                lc_fbs_ParamChk = False
                pfss_ErrMsg(7107)
                TraceLog.DebugLog(vgs_UserID, "終了")
                Exit Sub
            Else
                ''''日付が異なる場合、データ提出回数が0の状態のものが選択された場合、
                If lc_fbs_Return <> iRow.Cells("種別コード").Value Then
                    '  データを送信することができない旨のメッセージを出してメイン画面へ戻す
                    lc_fbs_ParamChk = False
                    pfss_ErrMsg(7137)
                    TraceLog.DebugLog(vgs_UserID, "終了")
                    Exit Sub
                End If
            End If

        Next


        ' ReDim with the selection count gives indexes 0 through that count, and the loop fills
        ' from 1 upward. For example, 3 selected rows give indexes 0 to 3, with 1, 2 and 3 holding
        ' branch names and 0 left unset.
        ReDim Densou_JOHO(wl_OpenID)

        wl_Rc = 0
        ''''''複数選択の場合の確定処理
        For cnt = selectrows.Count - 1 To 0 Step -1
            iRow = selectrows(cnt)

            ''''''複数回データ送信を行う場合、支店名を渡す為の配列であり
            ''''''廃止するのが適当と考えるが、案件が無い為配列は残しておく
            Densou_JOHO(wl_Rc + 1).Shiten_Name = iRow.Cells("支店名").Value & ""
            wl_Rc = wl_Rc + 1
        Next
        ' These conversion settings are shared by every pffs_ChangeDBtoZEN call below; only DBfno
        ' changes per selected row.
        Info_Fsend.DBName = vgs_DBName
        Info_Fsend.Syubetu = lc_fbs_Return  '給与賞与２種類を設定
        Info_Fsend.FileName = vgs_Path & "FSEND"
        Info_Fsend.RecSize = 120
        Info_Fsend.flgCRLF = 1
        Info_Fsend.flgEOF = 0

        ''ファイル作成
        fileNum = FreeFile()
        ' Opening in Output mode and closing at once creates the FSEND file, or truncates it,
        ' before its name is handed to the conversion calls below.
        FileOpen(fileNum, Info_Fsend.FileName, OpenMode.Output)

        FileClose(fileNum)

        ''''通信前に個人別情報ファイルを作成する
        ''本年、前年度ファイル両方作成（ＤＢより移送）
        ''''個人別内容ファイル、集計ファイルを作成
        ''    A.   個人別情報ファイル（FIND.DAT）の中から、
        ''　        取組日・取込日・センター確認コード（以上３つの条件は選択）
        ''　        種別が同一のもの全て（種別コードを変換 11:給与=>298 12:賞与=>299 に変換）を作成する。
        ''     B,C.　個人別内容ファイル（FMEISAI.DAT）、集計ファイル（FKAKUTEI.DAT）の中から、
        ''　        (A.)の検索結果のレコードの明細情報、集計情報を全て抽出する。

        'A
        selectrows = Me.odbg_Ichiran_KYM4.SelectedRows
        ' Several selected rows are recorded only as "n件確定". A single row records its date, count,
        ' amount and a comma-joined line of file content, bank, branch, account type, account
        ' number and requester code.
        If selectrows.Count > 1 Then
            ''複数選択
            RirekiInfo.OtherInfo = selectrows.Count & "件確定"
        Else
            With RirekiInfo
                .FurikomiDate = CDate(odbg_Ichiran_KYM4.CurrentRow.Cells("振込日").Value)
                .TotalCount = Me.odbg_Ichiran_KYM4.CurrentRow.Cells("データ送信件数").Value
                ' 合計金額 holds a Decimal (a CURRENCY column), and Len of a Decimal gives its storage
                ' size, 16, not its digits, so Left keeps the whole amount.
                .TotalValue = CDec(Strings.Left(Me.odbg_Ichiran_KYM4.CurrentRow.Cells("合計金額").Value, _
                                              Len(odbg_Ichiran_KYM4.CurrentRow.Cells("合計金額").Value) - 1))
                .OtherInfo = Me.odbg_Ichiran_KYM4.CurrentRow.Cells("ファイル内容").Value & "," & _
                                  Me.odbg_Ichiran_KYM4.CurrentRow.Cells("仕向銀行コード").Value & "," & _
                                  Me.odbg_Ichiran_KYM4.CurrentRow.Cells("仕向支店コード").Value & "," & _
                                  Me.odbg_Ichiran_KYM4.CurrentRow.Cells("内容2").Value & "," & _
                                  Me.odbg_Ichiran_KYM4.CurrentRow.Cells("口座番号").Value & "," & _
                                  Me.odbg_Ichiran_KYM4.CurrentRow.Cells("依頼人コード").Value
            End With
        End If

        'Selectedrows　・・・選択した行単位

        wl_Rc = 0
        ''''''複数選択の場合の確定処理
        For cnt = selectrows.Count - 1 To 0 Step -1
            ' Rows are walked from last to first. The call for the final row, where wl_Rc reaches
            ' wl_OpenID - 1, passes 2 instead of 1 as the second argument. With 3 rows, wl_Rc 0
            ' and 1 pass 1 and wl_Rc 2 passes 2.
            iRow = selectrows(cnt)
            '''''データ送信を行った明細情報ファイル、集計情報ファイルのみ作成
            Info_Fsend.DBfno = CInt(iRow.Cells("ファイル識別番号").Value)
            If wl_Rc = wl_OpenID - 1 Then
                ret = pffs_ChangeDBtoZEN(Info_Fsend, 2, 1, errorMessage)
            Else
                ret = pffs_ChangeDBtoZEN(Info_Fsend, 1, 1, errorMessage)
            End If
            ' A return above 1000 counts as failure: message 5999, a history record with ResultID
            ' "9", and no transmission. Values up to 1000 let the loop continue.
            If ret > 1000 Then
                pfss_ErrMsg(5999)
                RirekiInfo.ResultID = "9"
                pfss_RirekiJoho(RirekiInfo)
                TraceLog.DebugLog(vgs_UserID, "終了")
                Exit Sub
            End If
            wl_Rc = wl_Rc + 1
        Next

        ''''ファイル作成はあらかじめ作成したファイルに書込む
        Select Case lc_fbs_Return
            ' The grid query admits only 種別コード 11 and 12, and the checks above make all selected
            ' rows share one code, so these two cases cover every send. Code 11 maps to service
            ' 221 and code 12 to service 231.
            Case 11
                '給与
                pwf_Request.ServiceNum = 221
            Case 12
                '賞与
                pwf_Request.ServiceNum = 231
        End Select

        ''''センターコード２．当方センターコードにフルバンクのセンターコードをグループ識別
        ''''番号（2 CHAR/2 BUSU)と取組日の下１桁（１BUSU）を含めて設定 ex. 01A03081
        '1 0801  ( 4 Char)
        pwf_Request.CenterCode1 = lc_fbs_Center
        ' A blank 当方センター確認コード is sent as fourteen zeros instead of an empty field.
        If Trim(lc_fbs_File) = "" Then
            pwf_Request.CenterCode2 = "00000000000000"
        Else
            pwf_Request.CenterCode2 = lc_fbs_File
        End If

        pwf_Request.PassWord1 = otxt_TsuushinPass.Text
        pwf_Request.PassWord2 = otxt_SoushinPass.Text

        pwf_Request.CycleCode = otxt_CycleCD.Text
        pwf_Request.SendProc = 0
        pwf_Request.SendProc = 0
        ''''振込データ送信用
        pwf_Request.ItakuCode = ""

        ''''発信前の必要情報画面表示　取り消し処理記述  ↓＊＊＊＊＊＊＊
        Application.DoEvents()

        wl_Rc = pffs_FileSend(Me, pwf_Request)

        ' pffs_FileSend returns 0 on success. A return of 1 re-enables the send button and leaves
        ' without a history record. Any other value records failure with ResultID "9".
        If wl_Rc <> 0 Then
            If wl_Rc = 1 Then
                ocsc_ToolButton_2.Enabled = True
                ocsc_ToolButton_2.Select()
                Me.otxt_TsuushinPass.Enabled = True
                Me.otxt_TsuushinPass.Focus()
                TraceLog.DebugLog(vgs_UserID, "終了")
                Exit Sub
            Else
                RirekiInfo.ResultID = "9"
                pfss_RirekiJoho(RirekiInfo)
                Me.otxt_TsuushinPass.Focus()
                TraceLog.DebugLog(vgs_UserID, "終了")
                Exit Sub
                ''''送信状態画面で送信終了した際、振込ＨＴＢＬ中の処理状態＝2，種別コード<>1,0の
                ''''レコードが全て99になっているはず＊＊＊＊＊
            End If
        Else    ''''送信終了後処理   通信終了時にＨＴＢＬに処理済み(9)を更新、印刷実行
            ' After a successful send, each selected row is set to 処理状態 9 through its own
            ' recordset and then passed to pffs_Post_HTBL with 11 and its file number.
            selectrows = Me.odbg_Ichiran_KYM4.SelectedRows
            For cnt = selectrows.Count - 1 To 0 Step -1
                iRow = selectrows(cnt)
                fileNum = iRow.Cells("ファイル識別番号").Value
                work_rec = vgo_DB.Execute("SELECT * FROM 振込ＨＴTBL WHERE ファイル識別番号 = " & CStr(fileNum))
                work_rec.Fields("処理状態").Value = 9
                work_rec.Update()
                work_rec.Close()
                Call pffs_Post_HTBL(11, iRow.Cells("ファイル識別番号").Value, 0)
            Next

            ''''印刷処理
            ''モード選択前処理

            rec_Ichiran_KYM4.Requery()
            ' Refreshes the grid before auto-print. pfss_AutoPrint receives both service numbers
            ' used above, 221 and 231.
            GridRequery()
            Application.DoEvents()
            pfss_AutoPrint(Me, 221, 231, False)
            ' Setting the flag to 1 before the dialog makes the next GridRequery call only reset
            ' it to 0 instead of rebuilding the grid.
            otxt_CallStatus.Text = 1
            FM_KYS05.ShowDialog()

            'HTBLを処理状態4(自動印刷済み)へ更新
            ws_SQL = "update 振込ＨＴTBL set 処理状態 = 4 where 処理状態 = 9"
            ' This update is not limited to the rows just sent; every row still at 9 moves to 4.
            pfss_DBExec(ws_SQL)

            Application.DoEvents()
            ' After the print dialog the form is reactivated, and GridRequery runs again. The
            ' inputs are reset and a success record with ResultID "0" and a fresh timestamp is
            ' written.
            Me.Activate()
            GridRequery()
            otxt_TsuushinPass.Text = ""
            otxt_SoushinPass.Text = ""
            otxt_CycleCD.Text = "01"
            Me.otxt_TsuushinPass.Focus()
            With RirekiInfo
                .UseDateTime = Now
                .ResultID = "0"
                pfss_RirekiJoho(RirekiInfo)
            End With
        End If
        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

	''' <summary>
	''' Once Load has finished, becoming visible again rebuilds the grid, for example after
	''' returning from another screen.
	''' </summary>
	Private Sub FM_KYM05_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        TraceLog.InfoLog(vgs_UserID, "開始")
        If Me.Visible = True Then
            If visibleEvent = True Then
                GridRequery()
                TraceLog.InfoLog(vgs_UserID, "終了")
                Exit Sub
            End If
        End If
        If visibleEvent = True Then
            If otxt_CallStatus.Text = 0 Then
            End If
        End If
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from 振込ＨＴTBL and resets the password, cycle code and label fields. If
    ''' otxt_CallStatus is 1 it only resets it to 0 and returns, so a caller can suppress exactly
    ''' one refresh.
    ''' </summary>
    Public Sub GridRequery()
        TraceLog.DebugLog(vgs_UserID, "開始")
        If otxt_CallStatus.Text = 1 Then
            otxt_CallStatus.Text = 0
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If
        ' The send and detail controls are shown first and hidden again below when the new
        ' recordset is empty.
        otxt_WakuSoushin.Visible = True
        ocsc_ToolButton(2).Visible = True
        ocsc_ToolButton(3).Visible = True
        m_Send.Enabled = True
        m_Syosai.Enabled = True

        Dim sql As String

        sql = "SELECT DISTINCTROW "
        sql = sql & "振込ＨＴTBL.ファイル識別番号, "
        ' 種別 shows the first two characters of 種別名, and 振込日 is built as month/day from 取組日. Each
        ' name column uses the kanji value when present and falls back to kana when the kanji is
        ' Null.
        sql = sql & "Left([種別名],2) AS 種別, "
        sql = sql & "振込ＨＴTBL.ファイル内容, "
        sql = sql & "振込ＨＴTBL.作成者, "
        sql = sql & "振込ＨＴTBL.作成日, "
        sql = sql & "振込ＨＴTBL.銀行センター確認コード, "
        sql = sql & "振込ＨＴTBL.処理状態, "
        sql = sql & "振込ＨＴTBL.データ区分１, "
        sql = sql & "振込ＨＴTBL.種別コード, "
        sql = sql & "振込ＨＴTBL.依頼人コード, "
        sql = sql & "Format(Month([取組日]),'@@') & '/' & Format(Day([取組日]),'@@') AS 振込日,"
        sql = sql & "振込ＨＴTBL.仕向銀行コード, "
        sql = sql & "振込ＨＴTBL.仕向支店コード, "
        sql = sql & "振込ＨＴTBL.預金種目, "
        sql = sql & "Format(振込ＨＴTBL.口座番号,'0') as 口座番号 , "
        sql = sql & "振込ＨＴTBL.データ送信件数, "
        sql = sql & "振込ＨＴTBL.データ合計件数, "
        sql = sql & "振込ＨＴTBL.合計金額, "
        sql = sql & "振込ＨＴTBL.振込手数料合計, "
        sql = sql & "振込ＨＴTBL.ソート順, "
        sql = sql & "CS処理状態.内容 AS 内容1, "
        sql = sql & "CS預金種目.内容 AS 内容2, "

        sql = sql & "IIf([仕向支店名漢字] Is Null,"
        sql = sql & "    [仕向支店名カナ],"
        sql = sql & "    [仕向支店名漢字]) AS 支店名, "
        sql = sql & "IIf([依頼人名漢字] Is Null,"
        sql = sql & "    [依頼人名カナ],"
        sql = sql & "    [依頼人名漢字]) AS 依頼人名, "
        sql = sql & "IIf([仕向銀行名漢字] Is Null,"
        sql = sql & "    [仕向銀行名カナ],"
        sql = sql & "    [仕向銀行名漢字]) AS 銀行名, "

        sql = sql & "振込ＨＴTBL.作成日, "
        sql = sql & "振込ＨＴTBL.当方センター確認コード "
        ' The joins keep only rows whose state, account type and bank center have matching entries
        ' in CS処理状態, CS預金種目 and 通信情報TBL. The filter keeps state 2 with type 11 or 12, newest 作成日
        ' first.
        sql = sql & "FROM ((CS処理状態 INNER JOIN 振込ＨＴTBL "
        sql = sql & "                                          ON CS処理状態.コード = 振込ＨＴTBL.処理状態) "
        sql = sql & "INNER JOIN CS預金種目 "
        sql = sql & "            ON 振込ＨＴTBL.預金種目 = CS預金種目.コード) "
        sql = sql & "INNER JOIN 通信情報TBL "
        sql = sql & "            ON 振込ＨＴTBL.銀行センター確認コード = 通信情報TBL.銀行センター確認コード "
        sql = sql & "Where (((振込HTTBL.処理状態) = 2) And ((振込HTTBL.種別コード) = 11 Or (振込HTTBL.種別コード) = 12)) "
        sql = sql & "ORDER BY 振込ＨＴTBL.作成日 DESC;"

        rec_Ichiran_KYM4 = vgo_DB.Execute(sql)


        otxt_TsuushinPass.Text = ""
        otxt_SoushinPass.Text = ""
        otxt_CycleCD.Text = "01"
        olbl_Gin_Center.Text = ""
        olbl_Tou_Center.Text = ""
        olbl_Call.Text = ""

        ' The cursor moves to the first cell before the data source is replaced, but only when the
        ' grid already has a current cell.
        If odbg_Ichiran_KYM4.CurrentCell IsNot Nothing Then
            ''1行目にカーソル移動
            odbg_Ichiran_KYM4.CurrentCell = odbg_Ichiran_KYM4.Item(0, 0)
        End If


        odat_Ichiran_KYM4.DataSource = rec_Ichiran_KYM4.DataSource

        ' An empty result hides the send and detail buttons and disables both menu items, so no
        ' send or detail can start without rows.
        If rec_Ichiran_KYM4.EOF = False Then
        Else
            ocsc_ToolButton(2).Visible = False
            ocsc_ToolButton(3).Visible = False
            m_Send.Enabled = False
            m_Syosai.Enabled = False
        End If

        ' Runs one extra Requery the first time after vgs_Kym4Flag was cleared, then sets the flag
        ' so later refreshes skip it.
        If vgs_Kym4Flag = False Then
            rec_Ichiran_KYM4.Requery()
            vgs_Kym4Flag = True
        End If

        ' Focus goes to the first password box only when this form is the active one, so a refresh
        ' behind a dialog does not take focus.
        If Form.ActiveForm IsNot Nothing Then
            If Form.ActiveForm.Name = "FM_KYM05" Then Me.otxt_TsuushinPass.Focus()
        End If
        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

	''' <summary>
	''' Copies each column's cell alignment to its header, wires the numbered control arrays to the
	''' designer buttons, and applies pfss_Magic. Screen buttons 4 and 5 are enabled only when
	''' vgs_Sec_Syoukai or vgs_Sec_Houkoku is "1".
	''' </summary>
	Private Sub FM_KYM05_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        TraceLog.InfoLog(vgs_UserID, "開始")
        ''DBより取得したセル内容の各列ごとの指定アライメントをヘッダに適用
        Dim ColumnAlign As Integer
        Dim ColumnLoop As Integer

        For ColumnLoop = 0 To odbg_Ichiran_KYM4.ColumnCount - 1
            ColumnAlign = odbg_Ichiran_KYM4.Columns(ColumnLoop).DefaultCellStyle.Alignment
            odbg_Ichiran_KYM4.Columns(ColumnLoop).HeaderCell.Style.Alignment = ColumnAlign
        Next

        ' visibleEvent stays False until the end, so the Visible changes made here do not requery
        ' through VisibleChanged.
        visibleEvent = False
        Me.Visible = False

        ocsc_ToolButton(2) = ocsc_ToolButton_2
        ocsc_ToolButton(3) = ocsc_ToolButton_3
        ocsc_ToolButton(4) = ocsc_ToolButton_4

        ocmd_GamenStatus(0) = ocmd_GamenStatus_0
        ocmd_GamenStatus(1) = ocmd_GamenStatus_1
        ocmd_GamenStatus(2) = ocmd_GamenStatus_2
        ocmd_GamenStatus(3) = ocmd_GamenStatus_3
        ocmd_GamenStatus(4) = ocmd_GamenStatus_4
        ocmd_GamenStatus(5) = ocmd_GamenStatus_5

        Call pfss_Magic(Me)

        vms_ToolButtonIndex = 999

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

        otxt_WakuSoushin.Visible = True
        ocsc_ToolButton(2).Visible = True
        ocsc_ToolButton(3).Visible = True
        otxt_CallStatus.Text = 0
        Me.Visible = True
        visibleEvent = True
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' When closeBtn is False, a user close, such as the [X] button, shows pfss_UnloadMSG and is
    ''' cancelled. Other close reasons, or a True closeBtn, let the form close.
    ''' </summary>
    Private Sub FM_KYM05_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        TraceLog.InfoLog(vgs_UserID, "開始")
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        If closeBtn = False Then
            If UnloadMode = Windows.Forms.CloseReason.UserClosing Then       '[X]ボタンを押した場合
                Call pfss_UnloadMSG()
                Cancel = True
            End If
        End If
        eventArgs.Cancel = Cancel
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

	Public Sub m_Exit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Exit.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocsc_ToolButton_Click((4))
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

	''' <summary>
	''' The send buttons and the whole form are disabled while the send runs, since pnss_SendData
	''' calls Application.DoEvents and a second click could otherwise start another send.
	''' </summary>
	Public Sub m_Send_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Send.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        Me.ocsc_ToolButton_2.Enabled = False
        Me.ocsc_ToolButton_3.Enabled = False
        Me.Enabled = False
        Call ocsc_ToolButton_Click((2))
        Me.Enabled = True
        Me.ocsc_ToolButton_3.Enabled = True
        Me.ocsc_ToolButton_2.Enabled = True
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

	Public Sub m_Syosai_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Syosai.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocsc_ToolButton_Click((3))
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

	Private Sub ocmd_GamenStatus_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_0.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocmd_GamenStatus_Click((0))
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

	Private Sub ocmd_GamenStatus_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_1.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocmd_GamenStatus_Click((1))
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

	Private Sub ocmd_GamenStatus_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_2.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocmd_GamenStatus_Click((2))
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

	Private Sub ocmd_GamenStatus_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_3.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocmd_GamenStatus_Click((3))
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

	Private Sub ocmd_GamenStatus_4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_4.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocmd_GamenStatus_Click((4))
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

	Private Sub ocmd_GamenStatus_5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_5.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocmd_GamenStatus_Click((5))
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

	''' <summary>
	''' Button 3 does nothing. Buttons 0 and 4 clear vgs_Kym4Flag so the next full GridRequery calls
	''' Requery again. Every index except 3 goes to pfss_MoveScreen.
	''' </summary>
	Private Sub ocmd_GamenStatus_Click(ByRef vms_Index As Integer)
        TraceLog.DebugLog(vgs_UserID, "開始")
        If vms_Index = 3 Then
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If
        If vms_Index = 0 Or vms_Index = 4 Then
            vgs_Kym4Flag = False
        End If
        Call pfss_MoveScreen(vms_Index, Me)
        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

	''' <summary>
	''' Disables the same controls as m_Send_Click for the same reason, and re-enables them even
	''' when the send failed.
	''' </summary>
	Private Sub ocsc_ToolButton_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_2.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        Me.ocsc_ToolButton_2.Enabled = False
        Me.ocsc_ToolButton_3.Enabled = False
        Me.Enabled = False
        Call ocsc_ToolButton_Click((2))
        Me.Enabled = True
        Me.ocsc_ToolButton_2.Enabled = True
        Me.ocsc_ToolButton_3.Enabled = True
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

	Private Sub ocsc_ToolButton_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_3.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocsc_ToolButton_Click((3))
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

	Private Sub ocsc_ToolButton_4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_4.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocsc_ToolButton_Click((4))
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

	''' <summary>
	''' Shared handler for toolbar buttons and menus. 2 sends, 3 opens the detail dialog for one
	''' row, and 4 ends the application.
	''' </summary>
	Private Sub ocsc_ToolButton_Click(ByRef vms_Index As Integer)
        TraceLog.DebugLog(vgs_UserID, "開始")

        vms_ToolButtonIndex = 999

        Select Case vms_Index
            Case 2
                '提出
                Call pnss_SendData()

            Case 3
                '詳細
                If odbg_Ichiran_KYM4.SelectedRows.Count > 1 Then
                    pfss_ErrMsg(7018)
                    TraceLog.DebugLog(vgs_UserID, "終了")
                    Exit Sub
                End If
                If odbg_Ichiran_KYM4.CurrentRow.Index >= 0 Then
                    ' The flag is set to 1 before FM_KYS04 opens. If no visibility event used it
                    ' up during the dialog, the GridRequery below only resets it to 0.
                    otxt_CallStatus.Text = 1
                    FM_KYS04.ShowDialog()
                    GridRequery()
                End If

            Case 4
                '終了
                TraceLog.DebugLog(vgs_UserID, "終了")
                Application.Exit()
        End Select
        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' A right click selects the row under the pointer so later actions target it. Header clicks
    ''' have RowIndex -1 and are ignored, and a left click adds nothing to the grid's own handling.
    ''' </summary>
    Private Sub odbg_Ichiran_KYM4_CellMouseDown(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) _
                                                 Handles odbg_Ichiran_KYM4.CellMouseDown
        TraceLog.InfoLog(vgs_UserID, "開始")
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
            Case Windows.Forms.MouseButtons.Right
                If e.RowIndex >= 0 Then
                    odbg_Ichiran_KYM4.Rows(e.RowIndex).Selected = True
                End If
        End Select
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Entering a row selects it and stores its file number in vgs_FileNO_Send. It then reads that
    ''' row's bank center from 通信情報TBL to show the center codes and phone number. A missing center
    ''' entry gives message 5027 and leaves the labels unchanged.
    ''' </summary>
    Private Sub odbg_Ichiran_KYM4_RowEnter(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) _
                                            Handles odbg_Ichiran_KYM4.RowEnter
        TraceLog.InfoLog(vgs_UserID, "開始")
        If rec_Ichiran_KYM4.EOF = False Then
            odbg_Ichiran_KYM4.Rows(e.RowIndex).Selected = True
            vgs_FileNO_Send = CInt(Me.odbg_Ichiran_KYM4.Rows(e.RowIndex).Cells("ファイル識別番号").Value)
            vms_SQL_Com = "SELECT DISTINCTROW "
            vms_SQL_Com = vms_SQL_Com & "通信情報TBL.銀行センター確認コード, "
            vms_SQL_Com = vms_SQL_Com & "通信情報TBL.センター識別, "
            vms_SQL_Com = vms_SQL_Com & "通信情報TBL.相手センター名, "
            vms_SQL_Com = vms_SQL_Com & "通信情報TBL.使用通信モード, "
            vms_SQL_Com = vms_SQL_Com & "通信情報TBL.使用電話番号, "
            vms_SQL_Com = vms_SQL_Com & "通信情報TBL.通信モード１, "
            vms_SQL_Com = vms_SQL_Com & "通信情報TBL.有無１, "
            vms_SQL_Com = vms_SQL_Com & "通信情報TBL.使用の有無１, "
            vms_SQL_Com = vms_SQL_Com & "通信情報TBL.電話番号１, "
            vms_SQL_Com = vms_SQL_Com & "通信情報TBL.通信モード２, "
            vms_SQL_Com = vms_SQL_Com & "通信情報TBL.有無２, "
            vms_SQL_Com = vms_SQL_Com & "通信情報TBL.使用の有無２, "
            vms_SQL_Com = vms_SQL_Com & "通信情報TBL.電話番号２, "
            vms_SQL_Com = vms_SQL_Com & "通信情報TBL.通信モード３, "
            vms_SQL_Com = vms_SQL_Com & "通信情報TBL.有無３, "
            vms_SQL_Com = vms_SQL_Com & "通信情報TBL.使用の有無３, "
            vms_SQL_Com = vms_SQL_Com & "通信情報TBL.電話番号３, "
            vms_SQL_Com = vms_SQL_Com & "通信情報TBL.通信モード４, "
            vms_SQL_Com = vms_SQL_Com & "通信情報TBL.有無４, "
            vms_SQL_Com = vms_SQL_Com & "通信情報TBL.使用の有無４, "
            vms_SQL_Com = vms_SQL_Com & "通信情報TBL.電話番号４, "
            vms_SQL_Com = vms_SQL_Com & "通信情報TBL.データ圧縮機能有無 "
            vms_SQL_Com = vms_SQL_Com & "From 通信情報TBL "
            ' Single quotes in the center code are doubled so the value stays inside the SQL
            ' string literal.
            vms_SQL_Com = vms_SQL_Com & "WHERE (((通信情報TBL.銀行センター確認コード)='" & Replace(Me.odbg_Ichiran_KYM4.Rows(e.RowIndex).Cells("銀行センター確認コード").Value & "", "'", "''") & "'));"

            vmo_RS_Com = vgo_DB.Execute(vms_SQL_Com)

            If vmo_RS_Com.EOF = False Then
                olbl_Gin_Center.Text = CStr(vmo_RS_Com.Fields("銀行センター確認コード").Value)
                olbl_Tou_Center.Text = Me.odbg_Ichiran_KYM4.Rows(e.RowIndex).Cells("当方センター確認コード").Value & ""
                olbl_Call.Text = CStr(vmo_RS_Com.Fields("使用電話番号").Value)
            Else
                pfss_ErrMsg(5027)
                vmo_RS_Com.Close()
                TraceLog.DebugLog(vgs_UserID, "終了")
                Exit Sub
            End If
            vmo_RS_Com.Close()
        Else
            ' With no rows, the send and detail buttons are hidden and the labels cleared.
            ocsc_ToolButton(2).Visible = False
            ocsc_ToolButton(3).Visible = False
            olbl_Gin_Center.Text = ""
            olbl_Tou_Center.Text = ""
            olbl_Call.Text = ""

        End If
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

	''' <summary>
	''' On entry the cycle code's two characters are selected so typing replaces them; the send
	''' check requires exactly two.
	''' </summary>
	Private Sub otxt_CycleCD_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_CycleCD.Enter
        TraceLog.InfoLog(vgs_UserID, "開始")
        With otxt_CycleCD
            .SelectionStart = 0
            .SelectionLength = 2
        End With
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub
	''' <summary>
	''' Selects the first six characters on entry so typing replaces the previous password.
	''' </summary>
	Private Sub otxt_SoushinPass_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_SoushinPass.Enter
        TraceLog.InfoLog(vgs_UserID, "開始")
        With otxt_SoushinPass
            .SelectionStart = 0
            .SelectionLength = 6
        End With
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub
	Private Sub otxt_TsuushinPass_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_TsuushinPass.Enter
        TraceLog.InfoLog(vgs_UserID, "開始")
        With otxt_TsuushinPass
            .SelectionStart = 0
            .SelectionLength = 6
        End With
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub
End Class
