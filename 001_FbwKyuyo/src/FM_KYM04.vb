' Shows the header of the transfer file selected by vgs_FileNO (種別コード 11 or 12) and lets the user
' mark it ready to send, print its detail list, open a detail dialog or move to another screen.
' GridRequery loads the newest matching header row into vmo_RS_Head, and pnss_DispData copies that
' row into the labels. GridRequery also hides confirming and printing when the row has nothing to
' send or its total is over the limit. Toolbar buttons, menu entries and screen buttons each pass
' a fixed index to a shared handler. Setting otxt_CallStatus to 1 before a child dialog, key check
' or print makes the next GridRequery skip its reload and keeps VisibleChanged from closing the
' recordset; vms_LoadFlg makes VisibleChanged do nothing while Load runs.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6.Support
Imports PCBank.FBWCommon
Imports PCBank.FBWCommon.RirekiLog
Partial Friend Class FM_KYM04

    '************************************************************************
    '　機能　：　
    '　引数　：　なし
    '　戻値　：　なし
    '　備考　：
    '************************************************************************
    Private vmo_QD_Head As New FTRLibrary.PCBank.FBWCommon.DB.Command
    ''' <summary>
    ''' Holds the header row for vgs_FileNO and is replaced on each full GridRequery; pnss_DispData
    ''' and pnss_print read its first row, m_Recognize_Click writes to it, and VisibleChanged closes
    ''' it.
    ''' </summary>
    Private vmo_RS_Head As New FTRLibrary.PCBank.FBWCommon.DB.Recordset
    ''' <summary>
    ''' Holds the SQL text of the last header query built in GridRequery.
    ''' </summary>
    Private vms_SQL_Head As String

    Private vms_ToolButtonIndex As Integer
    ''' <summary>
    ''' Both arrays have slots 0 to 6, but Load fills only tool-button slots 2 to 4 and
    ''' screen-button slots 0 to 5, so other indexes hold Nothing.
    ''' </summary>
    Dim ocsc_ToolButton(6) As System.Windows.Forms.Button
    Dim ocmd_GamenStatus(6) As System.Windows.Forms.Button

    ''' <summary>
    ''' VisibleChanged closes vmo_RS_Head and FM_KYS03 on hide only when this is True and
    ''' otxt_CallStatus is 0.
    ''' </summary>
    Private visibleEvent As Boolean
    Public vms_LoadFlg As Boolean '初期処理中フラグ
    ''' <summary>
    ''' Filled at the start of ossc_OK_Click and handed to the history log at its end.
    ''' </summary>
    Private RirekiInfo As strRirekiInfo

    '************************************************************************
    '　機能　：　
    '　引数　：　なし
    '　戻値　：　なし
    '　備考　：
    '************************************************************************
    Private Sub pnss_DispData()
        ' Copies the first row of vmo_RS_Head into the labels, so GridRequery must have run first.
        ' Only ファイル内容 and 作成者 are tested for DBNull; the bank and branch names append an empty
        ' string so a null shows as empty text, and the other fields are assigned as they come.
        TraceLog.DebugLog(vgs_UserID, "開始")

        If IsDBNull(vmo_RS_Head.Fields("ファイル内容").Value) Then
            olbl_naiyo.Text = ""
        Else
            olbl_naiyo.Text = vmo_RS_Head.Fields("ファイル内容").Value
        End If

        ' Only the first two characters of 種別名 are shown; a shorter value is shown whole.
        olbl_shubetu.Text = Strings.Left(vmo_RS_Head.Fields("種別名").Value, 2)

        If IsDBNull(vmo_RS_Head.Fields("作成者").Value) Then
            olbl_Sakuseisya.Text = ""
        Else
            olbl_Sakuseisya.Text = vmo_RS_Head.Fields("作成者").Value
        End If

        ' 作成日 is split into unpadded month and day numbers, e.g. 3 and 5.
        olbl_Month.Text = DateAndTime.Month(vmo_RS_Head.Fields("作成日").Value)
        olbl_Day.Text = DateAndTime.Day(vmo_RS_Head.Fields("作成日").Value)
        olbl_Bankcode.Text = vmo_RS_Head.Fields("仕向銀行コード").Value
        olbl_Bank.Text = vmo_RS_Head.Fields("銀行名").Value & ""
        olbl_Branchcode.Text = vmo_RS_Head.Fields("仕向支店コード").Value
        olbl_Branch.Text = vmo_RS_Head.Fields("支店名").Value & ""
        olbl_Kamoku.Text = vmo_RS_Head.Fields("CS預金種目.内容").Value
        ' "#0" shows the account number as a plain integer without grouping, e.g. 1234567.
        olbl_KouzaNo.Text = VB6.Format(vmo_RS_Head.Fields("口座番号").Value, "#0")
        olbl_FurikomiNin.Text = vmo_RS_Head.Fields("依頼人名").Value
        olbl_CompanyCD.Text = vmo_RS_Head.Fields("依頼人コード").Value
        ' "@@" right-aligns each part in two characters with a leading space, so March 5 becomes "
        ' 3/ 5" and December 25 becomes "12/25".
        olbl_FurikomiBi.Text = VB6.Format(Month(vmo_RS_Head.Fields("取組日").Value), "@@") & "/" & VB6.Format(DateAndTime.Day(vmo_RS_Head.Fields("取組日").Value), "@@")
        ' Counts and amounts are grouped by thousands, e.g. 1234567 becomes "1,234,567" and 0
        ' stays "0"; ossc_OK_Click converts these texts back into numbers.
        olbl_Kensu.Text = VB6.Format(vmo_RS_Head.Fields("データ送信件数").Value, "###,##0")
        olbl_FurikomiGaku.Text = VB6.Format(vmo_RS_Head.Fields("合計金額").Value, "###,##0")
        olbl_Tesu.Text = VB6.Format(vmo_RS_Head.Fields("振込手数料合計").Value, "###,##0")
        olbl_Status.Text = vmo_RS_Head.Fields("CS処理状態.内容").Value

        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    '**********************************************************************
    '　機能　：　
    '　引数　：　なし
    '　戻値　：　なし
    '　備考　：
    '**********************************************************************
    Private Sub pnss_print()
        ' Gets print options from FMZ_0004 opened in mode 3, builds a header-plus-detail query for
        ' the current file sorted by the header's ソート順, and passes the result to one of two report
        ' classes picked by FMZ_0004.ocbo_Size. Any exception is logged and swallowed, so a failed
        ' print leaves the screen as it was.
        TraceLog.DebugLog(vgs_UserID, "開始")
        Dim Index As Integer
        Dim vos_FMZ_0004 As FTRLibrary.PCBank.FBWCommon.DB.Recordset

        Try

            FMZ_0004.olbl_Param.Text = 3
            FMZ_0004.ShowDialog()
            ' The caller has set otxt_CallStatus to 1, so if the flag is still 1 this call only
            ' resets it to 0 and focuses OK instead of reloading the header.
            GridRequery()

            ' Any value other than 1 in olbl_Select ends without printing; with Option Strict Off
            ' the text is converted to a number for this test, and non-numeric text raises an
            ' error that the Catch logs.
            If FMZ_0004.olbl_Select.Text <> 1 Then
                TraceLog.DebugLog(vgs_UserID, "終了")
                Exit Sub
            End If

            vos_FMZ_0004 = New FTRLibrary.PCBank.FBWCommon.DB.Recordset
            ' The header's ソート順 selects the ORDER BY clause built below.
            Index = vmo_RS_Head.Fields("ソート順").Value

            vgs_KY_SabTitle = "（金額入力分）"
            Dim strSQL_Body As String
            Dim strSQL_Sort As String

            ' Uses the same file filter as GridRequery but joins the detail table 給賞ＤTBL and two
            ' lookup tables, and formats amounts and account numbers inside the query, so the rows
            ' already carry display text such as "1,234円".
            strSQL_Body = strSQL_Body & "SELECT DISTINCTROW Format(Time(),""hh:nn"") AS 帳票時刻, "
            strSQL_Body = strSQL_Body & "振込ＨＴTBL.ファイル識別番号, 振込ＨＴTBL.種別名, "
            strSQL_Body = strSQL_Body & "振込ＨＴTBL.ファイル内容, 振込ＨＴTBL.作成者, "
            strSQL_Body = strSQL_Body & "振込ＨＴTBL.作成日, 振込ＨＴTBL.銀行センター確認コード, "
            strSQL_Body = strSQL_Body & "振込ＨＴTBL.処理状態, 振込ＨＴTBL.データ区分１, "
            strSQL_Body = strSQL_Body & "振込ＨＴTBL.種別コード, 振込ＨＴTBL.ＣＤ区分, "
            strSQL_Body = strSQL_Body & "振込ＨＴTBL.依頼人コード, 振込ＨＴTBL.依頼人名漢字, "
            strSQL_Body = strSQL_Body & "振込ＨＴTBL.依頼人名カナ, "
            strSQL_Body = strSQL_Body & "Format(Month([取組日]),""0"") AS 振込月, "
            strSQL_Body = strSQL_Body & "Format(Day([取組日]),""0"") AS 振込日, "
            strSQL_Body = strSQL_Body & "振込ＨＴTBL.仕向銀行コード, 振込ＨＴTBL.仕向銀行名漢字, "
            strSQL_Body = strSQL_Body & "振込ＨＴTBL.仕向銀行名カナ, 振込ＨＴTBL.仕向支店コード, "
            strSQL_Body = strSQL_Body & "振込ＨＴTBL.仕向支店名漢字, 振込ＨＴTBL.仕向支店名カナ, "
            strSQL_Body = strSQL_Body & "振込ＨＴTBL.預金種目, "
            strSQL_Body = strSQL_Body & "Format([振込ＨＴTBL].[口座番号],""0"") AS 仕向口座番号, "
            strSQL_Body = strSQL_Body & "振込ＨＴTBL.データ区分8 , 振込ＨＴTBL.データ送信件数, "
            strSQL_Body = strSQL_Body & "振込ＨＴTBL.データ合計件数,振込ＨＴTBL.支払合計金額,"
            strSQL_Body = strSQL_Body & "format(振込ＨＴTBL.データ送信件数,'#,##0') AS 明細件数,"
            strSQL_Body = strSQL_Body & "FORMAT$(振込ＨＴTBL.合計金額,'#,##0') AS 合計金額,"
            strSQL_Body = strSQL_Body & "FORMAT$(振込ＨＴTBL.振込手数料合計,'#,##0') AS 振込手数料合計,"
            strSQL_Body = strSQL_Body & "振込ＨＴTBL.先方負担手数料計, 振込ＨＴTBL.当方負担手数料計, "
            strSQL_Body = strSQL_Body & "振込ＨＴTBL.識別表示, 振込ＨＴTBL.依頼人明細識別, "
            strSQL_Body = strSQL_Body & "振込ＨＴTBL.ソート順, 振込ＨＴTBL.伝票開区分, CS処理状態.内容, "
            strSQL_Body = strSQL_Body & "CS預金種目.内容, 給賞ＤTBL.ファイル識別番号, 給賞ＤTBL.ID, "
            strSQL_Body = strSQL_Body & "給賞ＤTBL.データ区分２, 給賞ＤTBL.被仕向銀行コード, "
            strSQL_Body = strSQL_Body & "給賞ＤTBL.被仕向銀行名漢字, 給賞ＤTBL.被仕向銀行名カナ, "
            strSQL_Body = strSQL_Body & "給賞ＤTBL.被仕向支店コード, 給賞ＤTBL.被仕向支店名漢字, "
            strSQL_Body = strSQL_Body & "給賞ＤTBL.被仕向支店名カナ, 給賞ＤTBL.手形交換所番号, "
            strSQL_Body = strSQL_Body & "給賞ＤTBL.預金種目, "
            strSQL_Body = strSQL_Body & "Format([給賞ＤTBL].[口座番号],""0"") AS 被仕向口座番号, "
            strSQL_Body = strSQL_Body & "給賞ＤTBL.預金者名漢字 , 給賞ＤTBL.預金者名カナ, "
            strSQL_Body = strSQL_Body & "給賞ＤTBL.預金者名ソートカナ, "
            strSQL_Body = strSQL_Body & "FORMAT$(給賞ＤTBL.振込金額,'#,##0円') AS 振込金額,"
            strSQL_Body = strSQL_Body & "給賞ＤTBL.新規コード, 給賞ＤTBL.社員コード, "
            strSQL_Body = strSQL_Body & "給賞ＤTBL.所属コード, "
            strSQL_Body = strSQL_Body & "FORMAT$(給賞ＤTBL.振込手数料,'#,##0円') AS 振込手数料,"
            strSQL_Body = strSQL_Body & "給賞ＤTBL.明細作成日, 給賞ＤTBL.通番, CS預金種目_1.内容 "
            strSQL_Body = strSQL_Body & "FROM (((振込ＨＴTBL INNER JOIN CS処理状態 "
            strSQL_Body = strSQL_Body & "ON 振込ＨＴTBL.処理状態 = CS処理状態.コード) "
            strSQL_Body = strSQL_Body & "INNER JOIN CS預金種目 "
            strSQL_Body = strSQL_Body & "ON 振込ＨＴTBL.預金種目 = CS預金種目.コード) "
            ' The LEFT JOIN alone would keep a header that has no details, but the 振込金額<>0
            ' condition below drops such rows, because a NULL amount never passes that test.
            strSQL_Body = strSQL_Body & "LEFT JOIN 給賞ＤTBL "
            strSQL_Body = strSQL_Body & "ON 振込ＨＴTBL.ファイル識別番号 = 給賞ＤTBL.ファイル識別番号) "
            strSQL_Body = strSQL_Body & "LEFT JOIN CS預金種目 AS CS預金種目_1 "
            strSQL_Body = strSQL_Body & "ON 給賞ＤTBL.預金種目 = CS預金種目_1.コード "

            strSQL_Body = strSQL_Body & "Where (((振込HTTBL.ファイル識別番号) =" & vgs_FileNO & ") And ((振込HTTBL.種別コード) = 11 Or (振込HTTBL.種別コード) = 12))" & vbCr
            ' Detail rows with a zero amount are left out, e.g. a file with amounts 1000, 0 and
            ' 500 prints two rows.
            strSQL_Body = strSQL_Body & "AND 給賞ＤTBL.振込金額<>0 "

            ' Values 0 to 4 choose a sort key, with ID as the last tiebreaker; any other value
            ' leaves strSQL_Sort as Nothing, which joins as empty text, so the query has no ORDER
            ' BY.
            Select Case Index
                Case 0 'ID順
                    strSQL_Sort = " ORDER BY ID"
                Case 1 '金融機関順
                    strSQL_Sort = " ORDER BY 被仕向銀行コード, 被仕向支店コード, "
                    strSQL_Sort = strSQL_Sort & "預金者名ソートカナ, ID"
                Case 2 '金融機関コード順
                    strSQL_Sort = " ORDER BY 被仕向銀行コード, 被仕向支店コード, "
                    strSQL_Sort = strSQL_Sort & "社員コード, ID"
                Case 3 '預金者名順
                    strSQL_Sort = " ORDER BY 預金者名ソートカナ, ID"
                Case 4 '従業員コード順
                    strSQL_Sort = " ORDER BY 社員コード, ID"
            End Select

            strSQL_Body = strSQL_Body & strSQL_Sort
            vos_FMZ_0004 = vgo_DB.Execute(strSQL_Body)

            '2015/01/05　自動採番対応
            If FM_KYM01.odbg_ichiran_KYM1.CurrentRow.Cells("データ送信件数").Value = 0 Then
                ' Reached when the current row of FM_KYM01's grid shows a データ送信件数 of 0. This check
                ' reads the other form, not vmo_RS_Head, and it runs after the query has already
                ' executed; the message's return value overwrites Index, which is no longer used.
                Index = MessageService.DispMsg(6060, "")
                TraceLog.DebugLog(vgs_UserID, "終了")
                Exit Sub
            End If

            ' Both report objects are created, but only one goes to cdz_AcRp.pfss_PrintReport with
            ' the query result: size index 0 selects AR_KY001 and any other index selects
            ' AR_KY002.
            Dim vos_AR_KY002 As New AR_KY002
            Dim vos_AR_KY001 As New AR_KY001
            If FMZ_0004.ocbo_Size.SelectedIndex = 0 Then
                cdz_AcRp.pfss_PrintReport(vos_AR_KY001, vos_FMZ_0004)
            Else
                cdz_AcRp.pfss_PrintReport(vos_AR_KY002, vos_FMZ_0004)
            End If

        Catch ex As Exception
            TraceLog.ErrorLog(vgs_UserID, ex)
        End Try

        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Returns at once while Load is running. When the form is hidden, it closes the header
    ''' recordset and FM_KYS03 only if no child call is pending; when the form is shown, it reloads
    ''' through GridRequery.
    ''' </summary>
    Private Sub FM_KYM04_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        TraceLog.InfoLog(vgs_UserID, "開始")
        If vms_LoadFlg = True Then
            TraceLog.InfoLog(vgs_UserID, "終了")
            Exit Sub
        End If

        '2012/11/01 マルチスレッド対応 ADD START -------------------------------------
        If Me.Visible = False Then
            If visibleEvent AndAlso otxt_CallStatus.Text = 0 Then
                vmo_RS_Head.Close()
                FM_KYS03.Close()
            End If
            TraceLog.InfoLog(vgs_UserID, "終了")
            Exit Sub
        End If
        '2012/11/01 マルチスレッド対応 ADD End   -------------------------------------

        GridRequery()

        '-- 非表示から表示になる時の処理
        If Me.Visible And vms_LoadFlg = False Then
            ' Disables the form while pending messages are pumped, then restores the saved Enabled
            ' value rather than forcing True, so a form that was already disabled stays disabled.
            Dim _save_Enabled As Boolean = Me.Enabled           'Formのenable保持
            Me.Enabled = False                                  'Formのenableを一時的にFalse
            System.Windows.Forms.Application.DoEvents()
            Me.Enabled = _save_Enabled                          'Formのenable戻す
        End If
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Reloads the header row for vgs_FileNO, refreshes the labels and re-applies which actions are
    ''' available. Each full call first makes every action visible and enabled, then hides them
    ''' again for an empty or oversized file, so every call starts from the same state.
    ''' </summary>
    Private Sub GridRequery()
        TraceLog.DebugLog(vgs_UserID, "開始")
        '2012/06/27 標準版修正 ADD START ---------------------------------------------
        If otxt_CallStatus.Text = 1 Then
            ' A value of 1 marks a return from a child dialog, key check or print; the first call
            ' after that only clears the flag and focuses OK, leaving the recordset and labels
            ' unchanged.
            otxt_CallStatus.Text = 0
            If ossc_OK.Enabled = True Then
                ossc_OK.Focus()
            End If
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If
        '2012/06/27 標準版修正 ADD END   ---------------------------------------------
        otxt_WakuKakunin.Visible = True

        ocsc_ToolButton(2).Visible = True
        ocsc_ToolButton(3).Visible = True
        ossc_OK.Enabled = True

        m_Meisai.Visible = True
        m_Bar2.Visible = True
        m_Print.Visible = True
        m_Bar0.Visible = True

        ' Regroups the label texts, e.g. "1234567" becomes "1,234,567"; pnss_DispData overwrites
        ' both labels later in this method.
        olbl_FurikomiGaku.Text = VB6.Format(olbl_FurikomiGaku.Text, "#,##0")
        olbl_Tesu.Text = VB6.Format(olbl_Tesu.Text, "#,##0")

        vms_SQL_Head = "SELECT DISTINCTROW "
        vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.ファイル識別番号, "
        vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.種別名, "
        vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.ファイル内容, "
        vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.作成者, "
        vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.作成日, "
        vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.銀行センター確認コード, "
        vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.処理状態, "
        vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.依頼人コード, "
        vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.取組日, "
        vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.仕向銀行コード, "
        vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.仕向支店コード, "
        vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.預金種目, "
        vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.口座番号, "
        vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.データ送信件数, "
        vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.データ合計件数, "
        vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.合計金額, "
        vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.振込手数料合計, "
        vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.ソート順, "
        vms_SQL_Head = vms_SQL_Head & "CS処理状態.内容, "
        vms_SQL_Head = vms_SQL_Head & "CS預金種目.内容, "
        ' IIf uses the kana name when the kanji name is NULL for the requester, bank and branch;
        ' pnss_DispData reads the results through the aliases 依頼人名, 銀行名 and 支店名.
        vms_SQL_Head = vms_SQL_Head & "IIf([依頼人名漢字] Is Null,"
        vms_SQL_Head = vms_SQL_Head & "    [依頼人名カナ],"
        vms_SQL_Head = vms_SQL_Head & "    [依頼人名漢字]) AS 依頼人名, "
        vms_SQL_Head = vms_SQL_Head & "IIf([仕向銀行名漢字] Is Null,"
        vms_SQL_Head = vms_SQL_Head & "    [仕向銀行名カナ],"
        vms_SQL_Head = vms_SQL_Head & "    [仕向銀行名漢字]) AS 銀行名, "
        vms_SQL_Head = vms_SQL_Head & "IIf([仕向支店名漢字] Is Null,"
        vms_SQL_Head = vms_SQL_Head & "    [仕向支店名カナ],"
        vms_SQL_Head = vms_SQL_Head & "    [仕向支店名漢字]) AS 支店名, "
        vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.作成日 "

        vms_SQL_Head = vms_SQL_Head & "FROM (CS処理状態 INNER JOIN 振込ＨＴTBL "
        vms_SQL_Head = vms_SQL_Head & "                                          ON CS処理状態.コード = 振込ＨＴTBL.処理状態) "
        vms_SQL_Head = vms_SQL_Head & "    INNER JOIN CS預金種目 "
        vms_SQL_Head = vms_SQL_Head & "                ON 振込ＨＴTBL.預金種目 = CS預金種目.コード "

        ' vgs_FileNO is placed into the SQL text unquoted, so it has to hold a numeric file ID;
        ' with ORDER BY 作成日 DESC, the first row, which every later Fields read uses, is the newest
        ' one.
        vms_SQL_Head = vms_SQL_Head & "Where (((振込HTTBL.ファイル識別番号) = " & vgs_FileNO & ") And ((振込HTTBL.種別コード) = 11 Or (振込HTTBL.種別コード) = 12)) "
        vms_SQL_Head = vms_SQL_Head & "ORDER BY 振込ＨＴTBL.作成日 DESC;"

        vmo_RS_Head = vgo_DB.Execute(vms_SQL_Head)

        pnss_DispData()
        ' Focus moves only when this form is the active form, so a reload while another form is in
        ' front does not take focus from it.
        If Form.ActiveForm IsNot Nothing AndAlso Form.ActiveForm.Name = "FM_KYM04" Then
            ossc_OK.Focus()
        End If

        '振込対象が０のとき、確認・送信ボタンをグレーアウトする
        If vmo_RS_Head.Fields("データ送信件数").Value = 0 Then
            ' The menu entries and their separators are hidden along with the toolbar buttons, so
            ' neither the details nor the print action can be reached.
            ossc_OK.Enabled = False
            ocsc_ToolButton(2).Visible = False
            ocsc_ToolButton(3).Visible = False

            m_Meisai.Visible = False
            m_Bar2.Visible = False
            m_Print.Visible = False
            m_Bar0.Visible = False
            ' DoEvents lets the changed controls repaint before the message appears.
            System.Windows.Forms.Application.DoEvents()
            pfss_ErrMsg(7347)
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If

        ' The limit is twelve nines: a total of 999,999,999,999 still passes, while
        ' 1,000,000,000,000 hides the same actions as the zero-count case.
        If vmo_RS_Head.Fields("合計金額").Value > 999999999999.0# Then
            ossc_OK.Enabled = False
            ocsc_ToolButton(2).Visible = False
            ocsc_ToolButton(3).Visible = False

            m_Meisai.Visible = False
            m_Bar2.Visible = False
            m_Print.Visible = False
            m_Bar0.Visible = False
            System.Windows.Forms.Application.DoEvents()
            pfss_ErrMsg(7266)             '合計金額が上限に達していて振込確定不可！
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If

        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    '************************************************************************
    '　機能　：　
    '　引数　：　なし
    '　戻値　：　なし
    '　備考　：
    '************************************************************************
    Private Sub FM_KYM04_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' vms_LoadFlg stays True for the whole body, so the Visible changes here return early in
        ' VisibleChanged. Designer buttons are copied into the arrays, and screen buttons 1, 3, 4
        ' and 5 are enabled only when the matching global permission text is "1"; buttons 0 and 2
        ' keep their designer state.
        TraceLog.InfoLog(vgs_UserID, "開始")
        vms_LoadFlg = True
        '-- OBJECTのVisible一時的にFalse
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

        otxt_WakuKakunin.Visible = True

        If vgs_Sec_Sakusei = "1" Then
            ocmd_GamenStatus(1).Enabled = True
        Else
            ocmd_GamenStatus(1).Enabled = False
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

        ocsc_ToolButton(2).Visible = True
        ocsc_ToolButton(3).Visible = True
        ' Starts with no child call pending, so a later GridRequery does a full reload.
        otxt_CallStatus.Text = 0

        '-- OBJECTのVisible一時的にTrue
        Me.Visible = True
        ' Cleared only after Me.Visible = True, so VisibleChanged ignores that change and no
        ' header query runs during Load.
        vms_LoadFlg = False
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    '************************************************************************
    '　機能　：　
    '　引数　：　なし
    '　戻値　：　なし
    '　備考　：
    '************************************************************************
    Private Sub FM_KYM04_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Unless the global closeBtn is True, a close started by the user is cancelled after
        ' pfss_UnloadMSG runs; other close reasons, such as Application.Exit from tool button 4,
        ' are not cancelled here.
        TraceLog.InfoLog(vgs_UserID, "開始")
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason

        '-- ×ボタンをクリック時の対応
        If closeBtn = False Then
            If UnloadMode = System.Windows.Forms.CloseReason.UserClosing Then
                pfss_UnloadMSG()
                Cancel = True
            End If
        End If
        eventArgs.Cancel = Cancel
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' The menu entries reuse the toolbar logic: End maps to index 4, Meisai to 2 and Print to 3.
    ''' </summary>
    Public Sub m_End_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_End.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        Dim Index As Integer = 4
        ocsc_ToolButton_Click(Index)

        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Public Sub m_Meisai_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Meisai.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        Dim Index As Integer = 2
        ocsc_ToolButton_Click(Index)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Public Sub m_Print_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Print.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        Dim Index As Integer = 3
        ocsc_ToolButton_Click(Index)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    '************************************************************************
    '　機能　：　本鍵認識
    '　引数　：　なし
    '　戻値　：　なし
    '　備考　：
    '************************************************************************
    Private Sub m_Recognize_Click()
        ' Marks the file ready to send directly through vmo_RS_Head. It stops if OK is already
        ' disabled, and it needs a result of 1 from FMZ_0012 when vgs_KanriKey_Umu is 1; it then
        ' writes 処理状態 2 and disables OK. Unlike ossc_OK_Click, it does not touch 作成日, call
        ' pffs_Post_HTBL or write the history log.
        TraceLog.DebugLog(vgs_UserID, "開始")
        '呼び出しモードの設定

        If ossc_OK.Enabled = False Then
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If

        If vgs_KanriKey_Umu = 1 Then
            ' The flag is set before the key check, so a hide or reload triggered during the check
            ' skips both the recordset close and the GridRequery reload.
            otxt_CallStatus.Text = 1
            pfss_KanriKey_Check()
            If FMZ_0012.Instance.ButtonResult <> 1 Then
                TraceLog.DebugLog(vgs_UserID, "終了")
                Exit Sub
            End If
        End If

        ' The write goes through the recordset loaded by GridRequery, which is the newest header
        ' row of the file.
        vmo_RS_Head.Fields("処理状態").Value = 2
        vmo_RS_Head.Update()

        olbl_Status.Text = "送信可"

        ossc_OK.Enabled = False
        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Each screen button passes its own array slot number to ocmd_GamenStatus_Click.
    ''' </summary>
    Private Sub ocmd_GamenStatus_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_0.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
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

    '************************************************************************
    '　機能　：　
    '　引数　：　なし
    '　戻値　：　なし
    '　備考　：
    '************************************************************************
    Private Sub ocmd_GamenStatus_Click(ByRef vms_Index As Integer)
        ' Index 2 returns at once without moving. Index 1 first calls pffs_Post_HTBL(11,
        ' vgs_FileNO, 0); a key check comes first only when the status label reads "送信可" and
        ' vgs_KanriKey_Umu is 1, and a failed check stops both the post and the move. Every other
        ' index goes straight to pfss_MoveScreen.
        TraceLog.DebugLog(vgs_UserID, "開始")
        If vms_Index = 2 Then
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If

        If vms_Index = 1 Then
            If olbl_Status.Text = "送信可" Then
                If vgs_KanriKey_Umu = 1 Then
                    otxt_CallStatus.Text = 1
                    pfss_KanriKey_Check()
                    If FMZ_0012.Instance.ButtonResult <> 1 Then
                        TraceLog.DebugLog(vgs_UserID, "終了")
                        Exit Sub
                    End If

                End If
            End If
            '対象FileのHTTBLを更新
            Call pffs_Post_HTBL(11, vgs_FileNO, 0)
        End If

        Call pfss_MoveScreen(vms_Index, Me)
        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' The toolbar wrappers pass the same index numbers as the matching menu entries.
    ''' </summary>
    Private Sub ocsc_ToolButton_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_2.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        Dim Index As Integer = 2
        ocsc_ToolButton_Click(Index)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_ToolButton_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_3.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        Dim Index As Integer = 3
        ocsc_ToolButton_Click(Index)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_ToolButton_4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_4.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        Dim Index As Integer = 4
        ocsc_ToolButton_Click(Index)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Index 5 matches no Case in ocsc_ToolButton_Click, so this does nothing beyond logging.
    ''' </summary>
    Private Sub ocsc_ToolButton_5_Click()
        TraceLog.DebugLog(vgs_UserID, "開始")
        Dim Index As Integer = 5
        ocsc_ToolButton_Click(Index)
        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    '************************************************************************
    '　機能　：　
    '　引数　：　なし
    '　戻値　：　なし
    '　備考　：
    '************************************************************************
    Private Sub ocsc_ToolButton_Click(ByRef vms_Index As Integer)
        ' Handles the toolbar actions: 2 opens FM_KYS03 modally, disposes it and reloads; 3
        ' prints; 4 ends the application. Cases 2 and 3 set otxt_CallStatus to 1 first, so
        ' visibility changes while the child is open do not close the header recordset.
        TraceLog.DebugLog(vgs_UserID, "開始")
        vms_ToolButtonIndex = 999

        '-- Toolボタンクリック時の分岐
        Select Case vms_Index
            Case 2
                otxt_CallStatus.Text = 1
                FM_KYS03.ShowDialog()
                FM_KYS03.Dispose()
                ' If otxt_CallStatus is still 1 here, this call only resets it and focuses OK.
                GridRequery()
            Case 3

                otxt_CallStatus.Text = 1
                pnss_print()
            Case 4
                ' The end log is written before Application.Exit; FormClosing then sees
                ' CloseReason.ApplicationExitCall rather than UserClosing, so this form does not
                ' cancel the exit.
                TraceLog.DebugLog(vgs_UserID, "終了")
                System.Windows.Forms.Application.Exit()
        End Select
        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    ' (確認)ボタン時のクリック処理
    Private Sub ossc_OK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ossc_OK.Click
        ' Confirms the file. It fills the history record from the labels and requires the key
        ' check when vgs_KanriKey_Umu is 1; it then rereads the newest header row of vgs_FileNO in
        ' a new recordset, sets 処理状態 to 2 and 作成日 to now, posts the header and writes the history
        ' log. A failed key check returns before any database change or log write.
        TraceLog.InfoLog(vgs_UserID, "開始")
        '2019/02/14 標準版改定Ver.17.0対応（給与） ADD START
        With RirekiInfo
            .UseDateTime = DateAndTime.Now
            .UserID = vgs_UserID
            .ProgramID = "FM_KYM04"
            .OperateID = "220"
            .FurikomiDate = olbl_FurikomiBi.Text
            ' The labels hold grouped text from pnss_DispData, e.g. "1,234" and "5,000,000", which
            ' CInt and CDec turn back into 1234 and 5000000.
            .TotalCount = CInt(olbl_Kensu.Text)
            .TotalValue = CDec(olbl_FurikomiGaku.Text)
            .OtherInfo = olbl_naiyo.Text & "," &
                         olbl_Bankcode.Text & "," &
                         olbl_Branchcode.Text & "," &
                         olbl_Kamoku.Text & "," &
                         olbl_KouzaNo.Text & "," &
                         olbl_CompanyCD.Text
        End With
        ' The history record is written only at the end of this method, after the status update
        ' and the post.
        RirekiInfo.ResultID = "0"
        '2019/02/14 標準版改定Ver.17.0対応（給与） ADD END

        '呼び出しモードの設定

        If vgs_KanriKey_Umu = 1 Then
            otxt_CallStatus.Text = 1
            pfss_KanriKey_Check()

            If FMZ_0012.Instance.ButtonResult <> 1 Then
                TraceLog.InfoLog(vgs_UserID, "終了")
                Exit Sub
            End If

        End If

        Dim vms_SQL As String
        Dim vmo_RS As FTRLibrary.PCBank.FBWCommon.DB.Recordset

        vmo_RS = New FTRLibrary.PCBank.FBWCommon.DB.Recordset
        ' A separate recordset is used instead of vmo_RS_Head, so the header labels are not
        ' reloaded; only olbl_Status is updated by hand.
        vms_SQL = "SELECT DISTINCTROW 振込ＨＴTBL.ファイル識別番号,"
        vms_SQL = vms_SQL & "振込ＨＴTBL.作成日, "
        vms_SQL = vms_SQL & "振込ＨＴTBL.処理状態 "
        vms_SQL = vms_SQL & "FROM 振込ＨＴTBL "
        vms_SQL = vms_SQL & "Where (((振込ＨＴTBL.ファイル識別番号) = " & vgs_FileNO & ") And ((振込ＨＴTBL.種別コード) = 11 Or (振込HTTBL.種別コード) = 12)) "
        vms_SQL = vms_SQL & "ORDER BY 振込ＨＴTBL.作成日 DESC;"
        vmo_RS = vgo_DB.Execute(vms_SQL)

        vmo_RS.Fields("処理状態").Value = 2
        ' Setting 作成日 to the current time also keeps this row first in the 作成日 DESC order that
        ' later header queries use.
        vmo_RS.Fields("作成日").Value = System.DateTime.Now()
        vmo_RS.Update()

        olbl_Status.Text = "送信可"

        Call pffs_Post_HTBL(11, vgs_FileNO, 0)
        ossc_OK.Enabled = False
        ' Focus goes to screen button 3 when the send permission is "1"; otherwise it goes to
        ' button 0, whose Enabled state Load never changes.
        If vgs_Sec_Soushin = "1" Then
            ocmd_GamenStatus(3).Focus()
        Else
            ocmd_GamenStatus(0).Focus()
        End If

        '2019/02/14 標準版改定Ver.17.0対応（給与） ADD START
        '履歴ログ処理
        PCBank.FBWCommon.RirekiLog.pfss_RirekiJoho(RirekiInfo)
        '2019/02/14 標準版改定Ver.17.0対応（給与） ADD END

        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

End Class
