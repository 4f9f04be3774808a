' Drives an inquiry screen where the user picks a center from ocob_Sikibetu, a 当方センター確認コード and a
' company code, may give a send date and a payment deadline, and enters a communication PIN.
' Pressing ocsc_Access_0 validates the input in pnfs_InputCheck, sends the request through
' FileSend in pnfs_SetTusin, loads every line of the received FRECEIVE file into 合計報告TBL in
' pnfs_MakeDB, writes a history log entry and opens FM_SIM10 or FM_SIM11. The lists form a chain:
' the center choice fills the bank labels and ocbo_Toho, the ocbo_Toho choice refills ocob_Kaisya,
' and the ocob_Kaisya choice shows that company's memo. The recordset cdz_GSM.vgo_Tusin is opened
' by pfss_Start1 during Load and closed either by pnss_End1 when another menu is chosen or by
' pnss_ShowSyokai when results are shown. vms_SosinBi and vms_NofuKigen are captured during
' validation and later handed to pnss_ShowSyokai, while RirekiInfo is built up across
' pnss_SyoninKekka and pffs_SyoninInsert before each write to the history log.
Option Strict Off
Option Explicit On
Imports FTRLibrary
Imports FTRLibrary.PCBank.FBWCommon
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
''' <summary>
''' Form class built on BaseForm; every handler and helper below logs a start and end trace entry
''' through TraceLog under the current user ID.
''' </summary>
Friend Class FM_SIM09
    Inherits PCBank.FBWCommon.BaseForm
    ''' <summary>
    ''' Value returned by cdz_GSM.pffs_GetNofuKigen during pnfs_InputCheck and passed to
    ''' pnss_ShowSyokai; an empty string means no deadline was given, and that choice decides which
    ''' summary query and result form are used.
    ''' </summary>
    Private vms_NofuKigen As String                         '納付期限
    ''' <summary>
    ''' Value returned by cdz_GSM.pffs_GetSosinBi during pnfs_InputCheck and passed to
    ''' pnss_ShowSyokai; as with the deadline, an empty string selects a different summary query.
    ''' </summary>
    Private vms_SosinBi As String
    ''' <summary>
    ''' While True, GridRequery gives ocob_Sikibetu focus a second time and then clears the flag;
    ''' Load starts it at False.
    ''' </summary>
    Private vms_acflg As Boolean
    'UPGRADE_ADDITION: イベント FM_SIM09.VisibleChanged が追加されました。 ヘルプ その他のクリックについて
    Private visibleEvent As Boolean
    ''' <summary>
    ''' Number of non-blank codes that pnss_Kouza_RD placed in ocbo_Toho; it is reset to 0 before
    ''' each reload.
    ''' </summary>
    Private vgs_ToKen As Integer

    ''' <summary>
    ''' Declared with upper bound 3, so it has four slots, but Load fills only slots 0 to 2 with the
    ''' three deadline boxes and slot 3 stays Nothing; every loop here runs 0 to 2. The calendar
    ''' writes month into slot 1 and day into slot 2.
    ''' </summary>
    Private otxt_Kigen(3) As PCBank.FBWCommon.Controls.ftrTextBox

    Private vms_UnloadFlg As Boolean = False            '追加 2009/09/18

    ''' <summary>
    ''' History-log record: pnss_SyoninKekka sets user, program and operation, pffs_SyoninInsert
    ''' overwrites the date, totals and details for each inserted row (the last row wins), and
    ''' pfss_RirekiJoho writes it out.
    ''' </summary>
    Private RirekiInfo As PCBank.FBWCommon.RirekiLog.strRirekiInfo
    ''' <summary>
    ''' Report record that only pnfs_SetIrai1 fills and passes to cdz_GSM.pffs_CngAnsyo.
    ''' </summary>
    Private vmu_Hokoku As cdz_GSM.HOKOKU_HOST


    ''' <summary>
    ''' Reloads ocbo_Toho with the 当方センター確認コード values stored in 口座名義TBL for the bank center code
    ''' shown in olbl_Ginko; grouping on both codes returns one row per code pair.
    ''' </summary>
    Private Sub pnss_Kouza_RD()
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Dim rs As New FTRLibrary.PCBank.FBWCommon.DB.Recordset()
        Dim vls_sql As String
        vls_sql = " SElECT  DISTINCTROW "
        vls_sql = vls_sql & " 当方センター確認コード"
        vls_sql = vls_sql & " from 口座名義TBL"
        ' Doubling apostrophes keeps the label text inside the SQL literal, so a code such as A'B
        ' is sent as 'A''B' and cannot end the string early.
        vls_sql = vls_sql & " where 銀行センター確認コード = '" & Replace(olbl_Ginko.Text, "'", "''") & "'"
        vls_sql = vls_sql & " GROUP BY 銀行センター確認コード, 当方センター確認コード"
        '取得したSQLを実行する
        rs = cdz_Common.vgo_DB.Execute(vls_sql)
        ' The count and the list are both cleared before reading, so a rerun replaces the previous
        ' entries instead of adding to them.
        vgs_ToKen = 0
        ocbo_Toho.Items.Clear() 'クリア
        '当方センター確認コードに一致するデータが一件も無い場合
        If rs.EOF = True Then
            vgs_ToKen = 0
        Else
            '一致するデータが一件以上ある場合
            Do Until rs.EOF = True
                'コンボボックスにデータを格納
                If Trim(rs.Fields("当方センター確認コード").Value & "") <> "" Then
                    ocbo_Toho.Items.Add(rs.Fields("当方センター確認コード").Value)
                    vgs_ToKen = vgs_ToKen + 1
                End If
                rs.MoveNext()
            Loop
        End If
        rs.Close()
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Runs GridRequery only when the form becomes visible after Load has finished; hide events and
    ''' events raised during Load return early.
    ''' </summary>
    Private Sub FM_SIM09_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        If Me.Visible = False OrElse visibleEvent = False Then
            PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        'VBの標準｢Activate」イベントに近づけるため旧「Activate」イベントの中身を「VisibleChanged」イベントへ
        GridRequery()
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Gives the center combo focus; the calendar handler calls this right after its dialog closes
    ''' and then moves focus on to the next field, so the final focus depends on the dialog result.
    ''' </summary>
    Private Sub GridRequery()
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        '画面が更新されない時「Form_Activate」に書き加え
        '***********************
        ocob_Sikibetu.Focus()
        '***********************
        If vms_acflg Then
            ocob_Sikibetu.Focus()
            vms_acflg = False
        End If
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ' メモの取り出し
    Private Function pnfs_MemoGet(ByRef vrs_TouRokuNo As Integer, ByRef vrs_KaisyaCode As String) As String
        ' Returns メモ情報 for the given account registration number and company code. It returns ""
        ' when no row matches, and also when the field is Null, because of the & "" below.
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Dim rs As New FTRLibrary.PCBank.FBWCommon.DB.Recordset()
        Dim vls_sql As String
        pnfs_MemoGet = ""
        'SQL文作成
        vls_sql = " SELECT メモ情報"
        vls_sql = vls_sql & " FROM 会社コードTBL"
        ' The registration number is an Integer and is placed into the SQL unquoted; only the
        ' company code needs quoting and apostrophe doubling.
        vls_sql = vls_sql & " where 口座登録番号 = " & vrs_TouRokuNo
        vls_sql = vls_sql & " and 会社コード = '" & Replace(vrs_KaisyaCode, "'", "''") & "'"
        '取得したSQLを実行する
        rs = cdz_Common.vgo_DB.Execute(vls_sql)
        '納付先会社に一致するメモがあるか？
        If rs.EOF = True Then
            pnfs_MemoGet = ""
        Else
            'あればフォームに表示
            pnfs_MemoGet = rs.Fields("メモ情報").Value & ""
        End If
        rs.Close()
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Function

    ''' <summary>
    ''' Load order matters: the form is hidden and visibleEvent is held False, pfss_Start1 opens
    ''' 通信情報TBL and fills the company list, the deadline boxes are mapped into otxt_Kigen, the
    ''' buttons are enabled by security flags, and only then is the center list filled and the form
    ''' shown.
    ''' </summary>
    Private Sub FM_SIM09_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        ' Cleared before Visible is changed so that the VisibleChanged handler ignores the hide
        ' and show performed inside Load.
        visibleEvent = False
        Me.Visible = False
        pfss_Magic(Me)
        pfss_Start1()
        vms_acflg = False

        ' The array must be filled before any handler or helper indexes otxt_Kigen, such as the
        ' GotFocus and KeyPress wrappers, pnfs_InputCheck or pnss_End1.
        otxt_Kigen(0) = otxt_Kigen_0
        otxt_Kigen(1) = otxt_Kigen_1
        otxt_Kigen(2) = otxt_Kigen_2
        'フラグをチェック チェックマークがあれば許可
        If cdz_Common.vgs_Sec_Soushin = "1" Then
            ocmd_Sosin.Enabled = True
        Else
            ocmd_Sosin.Enabled = False
        End If
        'フラグをチェック チェックマークがあれば許可
        If cdz_Common.vgs_Sec_Syoukai = "1" Then
            ocmd_Syokai.Enabled = True
        Else
            ocmd_Syokai.Enabled = False
        End If
        ' Fills the center combo with entries whose ItemData is later handed to
        ' pfss_GetSmbcCenterInfo when one is selected.
        cdz_Common2.pfss_SetSmbcCenterList(ocob_Sikibetu)
        ' Visible is set before visibleEvent becomes True, so any VisibleChanged raised by this
        ' assignment still returns early; GridRequery first runs on a later show.
        Me.Visible = True
        visibleEvent = True
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' A close started by the user (close box, Alt+F4) shows cdz_Common.pfss_UnloadMSG and is
    ''' cancelled; closes for any other reason, such as the Application.Exit in ocsc_End_Click, go
    ''' through unchanged.
    ''' </summary>
    Private Sub FM_SIM09_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        'UnloadメソッドからFormClosingイベントへ移動
        If UnloadMode = System.Windows.Forms.CloseReason.UserClosing Then
            cdz_Common.pfss_UnloadMSG()
            Cancel = True
        End If
        eventArgs.Cancel = Cancel
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Closing this form also closes the default instances of the result forms FM_SIM10 to
    ''' FM_SIM13.
    ''' </summary>
    Private Sub FM_SIM09_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        FM_SIM10.Close()
        FM_SIM11.Close()
        FM_SIM12.Close()
        FM_SIM13.Close()
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    'UPGRADE_WARNING: イベント m_Exit.Click は FormShow でも発生するようになりました。 ヘルプをクリックしてください
    Public Sub m_Exit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Exit.Click
        ' The menu Exit routes to the same path as the end button, which ends the application; the
        ' Index value is not read there.
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Dim Index As Integer = 0
        'UPGRADE_WARNING: Event m_Exit.Click はバージョンアップ時に初期化されない場合があります。 ヘルプ をクリックしてください。
        ocsc_End_Click(Index)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '当方センターコンボボックスが選択されたときに発生するイベント
    Private Sub ocbo_Toho_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocbo_Toho.SelectedIndexChanged
        ' A new 当方センター choice changes the filter of pnss_GetKaisyaCode, which rebuilds the company
        ' list and clears the company text and memo.
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        pnss_GetKaisyaCode()
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub ocob_Kaisya_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocob_Kaisya.TextChanged
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        ' Any change to the company text clears the memo; a memo is shown again only when an item
        ' is chosen from the list, since only list items carry the registration number the lookup
        ' needs.
        olbl_Memo.Text = ""
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub ocob_Kaisya_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocob_Kaisya.SelectedIndexChanged
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        If ocob_Kaisya.SelectedIndex = -1 Then
            olbl_Memo.Text = ""
        Else
            ' The item's ItemData holds the 口座登録番号の先頭 value that pnss_GetKaisyaCode stored with
            ' it, and the visible text is the company code, which together form the memo lookup
            ' key.
            olbl_Memo.Text = pnfs_MemoGet(Compatibility.VB6.GetItemData(ocob_Kaisya, ocob_Kaisya.SelectedIndex), ocob_Kaisya.Text)
        End If
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '会社コードコンボボックスにフォーカスがあたったとき
    Private Sub ocob_Kaisya_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocob_Kaisya.Enter
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        '全選択状態にする
        ocob_Kaisya.SelectionStart = 0
        ' Selects the whole text so typing replaces it; the length is measured in ANSI bytes by
        ' AnsiLenB, matching how the code is checked in pnfs_InputCheck.
        ocob_Kaisya.SelectionLength = PCBank.FBWCommon.AnsiUtils.AnsiLenB(ocob_Kaisya.Text)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_Calendar_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_Calendar_0.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Dim Index As Integer = 0
        'UPGRADE_WARNING: Event ocsc_Calendar.Click はバージョンアップ時に初期化されない場合があります。 ヘルプ をクリックしてください。
        ocsc_Calendar_Click(Index)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_Calendar_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_Calendar_1.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Dim Index As Integer = 1
        'UPGRADE_WARNING: Event ocsc_Calendar.Click はバージョンアップ時に初期化されない場合があります。 ヘルプ をクリックしてください。
        ocsc_Calendar_Click(Index)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    '依頼日付をカレンダー入力する
    Private Sub ocsc_Calendar_Click(ByRef Index As Integer)
        ' Shared calendar handler: index 0 fills the send month and day, index 1 fills deadline
        ' boxes 1 and 2. On OK focus moves to the next field, and on cancel it goes back to the
        ' calendar button that was pressed.
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Select Case Index
            Case 0   '送信日付カレンダー
                PCBank.FBWCommon.FMZ_0002.Instance.ShowCalendarInput()
                GridRequery()

                If PCBank.FBWCommon.FMZ_0002.Instance.ButtonResult = vbOK Then
                    ' The "m" and "d" formats give no leading zero, so a selected date in month 3,
                    ' day 5 puts "3" and "5" into the boxes.
                    otxt_SosinTuki.Text = VB6.Format(PCBank.FBWCommon.FMZ_0002.Instance.SelectedDate, "m")
                    otxt_SosinBi.Text = VB6.Format(PCBank.FBWCommon.FMZ_0002.Instance.SelectedDate, "d")
                    '依頼日付
                    otxt_Kigen(0).Focus()
                Else
                    ocsc_Calendar_0.Select()
                End If

            Case 1   '納付期限カレンダー
                PCBank.FBWCommon.FMZ_0002.Instance.ShowCalendarInput()
                GridRequery()

                If PCBank.FBWCommon.FMZ_0002.Instance.ButtonResult = vbOK Then
                    ' Box 0 of the deadline is not touched by the calendar, so the user must fill
                    ' it by hand; pnfs_SetTusin later pads each of the three boxes to two digits.
                    otxt_Kigen(1).Text = VB6.Format(PCBank.FBWCommon.FMZ_0002.Instance.SelectedDate, "m")
                    otxt_Kigen(2).Text = VB6.Format(PCBank.FBWCommon.FMZ_0002.Instance.SelectedDate, "d")
                    otxt_Ansyo.Focus()
                Else
                    ocsc_Calendar_1.Select()
                End If

        End Select
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' The button and the whole form are disabled while the inquiry runs, so a second click or
    ''' other input cannot start another transfer until ocsc_Access_Click returns.
    ''' </summary>
    Private Sub ocsc_Access_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_Access_0.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        ocsc_Access_0.Enabled = False
        Me.Enabled = False
        Dim Index As Integer = 0
        'UPGRADE_WARNING: Event ocsc_Access.Click はバージョンアップ時に初期化されない場合があります。 ヘルプ をクリックしてください。
        ocsc_Access_Click(Index)
        Me.Enabled = True
        ocsc_Access_0.Enabled = True
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' The transfer runs only when pnfs_InputCheck returns True. After it, the received file
    ''' FRECEIVE under vgs_Path is deleted unless vgs_FReceiveFSendLeftFlag is True, whether or not
    ''' pnss_SyoninKekka succeeded.
    ''' </summary>
    Private Sub ocsc_Access_Click(ByRef Index As Integer)
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim uninput_check As Boolean
        uninput_check = pnfs_InputCheck()
        If uninput_check Then
            '承諾結果への転送
            pnss_SyoninKekka()

            'ＳＩＭ０９：Once file clear
            Dim vrs_Path As String = cdz_Common.vgs_Path & "FRECEIVE"
            ' File.Exists guards Kill, which would raise an error for a file that is not there.
            If cdz_Common.vgs_FReceiveFSendLeftFlag = False And System.IO.File.Exists(vrs_Path) Then
                Kill(vrs_Path)
            End If
        End If
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        Exit Sub
    End Sub

    ''' <summary>
    ''' Switching menus first resets the fields and closes vgo_Tusin through pnss_End1, then hides
    ''' this form and shows FM_SIM05.
    ''' </summary>
    Private Sub ocmd_Sosin_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_Sosin.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        pnss_End1()
        Me.Hide()
        FM_SIM05.Show()
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Same reset and hide as the send button, then shows FM_SIM06.
    ''' </summary>
    Private Sub ocmd_Syokai_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_Syokai.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        pnss_End1()
        Me.Hide()
        FM_SIM06.Show()
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Same reset and hide, then re-enables FM_SIM01 before showing it.
    ''' </summary>
    Private Sub ocmd_Syukin_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_Syukin.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        pnss_End1()
        Me.Hide()
        FM_SIM01.Enabled = True
        FM_SIM01.Show()
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Choosing a center fills the bank name, call code and partner labels from the item's ItemData
    ''' and then refills ocbo_Toho for that bank center code.
    ''' </summary>
    Private Sub ocob_Sikibetu_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocob_Sikibetu.SelectedIndexChanged
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Dim vls_GinkoName As String
        Dim vls_CallCode As String
        Dim vls_AiteName As String

        ' SelectedIndex becomes -1 when pnss_End1 clears the combo; returning here keeps the
        ' labels that pnss_End1 has just blanked.
        If ocob_Sikibetu.SelectedIndex = -1 Then
            PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        ' The three string variables are filled through the call's by-reference parameters and
        ' then copied to the labels.
        cdz_Common2.pfss_GetSmbcCenterInfo(Compatibility.VB6.GetItemData(ocob_Sikibetu, ocob_Sikibetu.SelectedIndex), vls_GinkoName, vls_CallCode, vls_AiteName)
        olbl_Ginko.Text = vls_GinkoName
        olbl_Call.Text = vls_CallCode
        olbl_Aite.Text = vls_AiteName


        ' olbl_Ginko must be set before this call, because the company code list is keyed on the
        ' bank center code shown in the label.
        cdz_Common2.pfss_SetCompanyCodeList(ocbo_Toho, olbl_Ginko.Text)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_End_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_End_0.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Dim Index As Integer = 0
        'UPGRADE_WARNING: Event ocsc_End.Click はバージョンアップ時に初期化されない場合があります。 ヘルプ をクリックしてください。
        ocsc_End_Click(Index)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Index is not used. Application.Exit closes every open form with a reason other than user
    ''' closing, so FM_SIM09_FormClosing does not cancel it.
    ''' </summary>
    Private Sub ocsc_End_Click(ByRef Index As Integer)
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        '合計報告メニューへ
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        Application.Exit()
    End Sub

    '入力項目テキストボックスにフォーカスがあたったとき
    Private Sub otxt_Ansyo_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_Ansyo.Enter
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        '全選択状態にする
        otxt_Ansyo.SelectionStart = 0
        ' Selects the whole PIN so a new entry replaces the old one.
        otxt_Ansyo.SelectionLength = PCBank.FBWCommon.AnsiUtils.AnsiLenB(otxt_Ansyo.Text)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub otxt_Kigen_0_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_Kigen_0.Enter
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Dim Index As Integer = 0
        'UPGRADE_WARNING: Event otxt_Kigen.GotFocus はバージョンアップ時に初期化されない場合があります。 ヘルプ をクリックしてください。
        otxt_Kigen_GotFocus(Index)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub otxt_Kigen_1_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_Kigen_1.Enter
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Dim Index As Integer = 1
        'UPGRADE_WARNING: Event otxt_Kigen.GotFocus はバージョンアップ時に初期化されない場合があります。 ヘルプ をクリックしてください。
        otxt_Kigen_GotFocus(Index)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub otxt_Kigen_2_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_Kigen_2.Enter
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Dim Index As Integer = 2
        'UPGRADE_WARNING: Event otxt_Kigen.GotFocus はバージョンアップ時に初期化されない場合があります。 ヘルプ をクリックしてください。
        otxt_Kigen_GotFocus(Index)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '納付期限テキストボックスにフォーカスがあたったとき
    Private Sub otxt_Kigen_GotFocus(ByRef Index As Integer)
        ' Each deadline box holds a two-digit part, so the first two characters are selected and
        ' the next two digits typed replace them.
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        otxt_Kigen(Index).SelectionStart = 0
        otxt_Kigen(Index).SelectionLength = 2
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' The three KeyPress wrappers convert the key to a code, let the shared handler change it, and
    ''' write it back; a code of 0 marks the key as handled so it is not entered.
    ''' </summary>
    Private Sub otxt_Kigen_0_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles otxt_Kigen_0.KeyPress
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)
        Dim Index As Integer = 0
        'UPGRADE_WARNING: Event otxt_Kigen.KeyPress はバージョンアップ時に初期化されない場合があります。 ヘルプ をクリックしてください。
        otxt_Kigen_KeyPress(Index, KeyAscii)
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub otxt_Kigen_1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles otxt_Kigen_1.KeyPress
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)
        Dim Index As Integer = 1
        'UPGRADE_WARNING: Event otxt_Kigen.KeyPress はバージョンアップ時に初期化されない場合があります。 ヘルプ をクリックしてください。
        otxt_Kigen_KeyPress(Index, KeyAscii)
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub otxt_Kigen_2_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles otxt_Kigen_2.KeyPress
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)
        Dim Index As Integer = 2
        'UPGRADE_WARNING: Event otxt_Kigen.KeyPress はバージョンアップ時に初期化されない場合があります。 ヘルプ をクリックしてください。
        otxt_Kigen_KeyPress(Index, KeyAscii)
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub otxt_Kigen_KeyPress(ByRef Index As Integer, ByRef KeyAscii As Integer)
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        ' Enter (13) is swallowed so it does not reach the box; all other keys pass through
        ' unchanged.
        If KeyAscii = 13 Then KeyAscii = 0
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '送信日付テキストボックス
    Private Sub otxt_SosinBi_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_SosinBi.Enter
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        otxt_SosinBi.SelectionStart = 0
        otxt_SosinBi.SelectionLength = PCBank.FBWCommon.AnsiUtils.AnsiLenB(otxt_SosinBi.Text)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub otxt_SosinTuki_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_SosinTuki.Enter
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        otxt_SosinTuki.SelectionStart = 0
        otxt_SosinTuki.SelectionLength = PCBank.FBWCommon.AnsiUtils.AnsiLenB(otxt_SosinTuki.Text)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Returns True as soon as any full-width digit from ０ to ９ occurs anywhere in the string; for
    ''' example "12３" is found on the fourth pass. An empty string gives False. The array has 11
    ''' slots but only 0 to 9 are used.
    ''' </summary>
    Private Function pnfs_IsZenkakuSuuji(ByRef vvs_str As String) As Boolean
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Dim vns_Zenkaku(10) As String
        Dim Cnt As Integer
        vns_Zenkaku(0) = "０"
        vns_Zenkaku(1) = "１"
        vns_Zenkaku(2) = "２"
        vns_Zenkaku(3) = "３"
        vns_Zenkaku(4) = "４"
        vns_Zenkaku(5) = "５"
        vns_Zenkaku(6) = "６"
        vns_Zenkaku(7) = "７"
        vns_Zenkaku(8) = "８"
        vns_Zenkaku(9) = "９"

        For Cnt = 0 To 9
            ' InStr returns the 1-based position of the match, or 0 when it is absent.
            If InStr(vvs_str, vns_Zenkaku(Cnt)) <> 0 Then
                pnfs_IsZenkakuSuuji = True
                PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Function
            End If
        Next Cnt

        pnfs_IsZenkakuSuuji = False
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Function

    ''' <summary>
    ''' Checks run in a fixed order: center chosen, 当方センター chosen, company code present, not
    ''' full-width, numeric, no full-width digits and exactly 10 bytes, then send date, deadline and
    ''' PIN. The first failure shows its message, focuses the control and returns False; True is
    ''' returned only when every check passes.
    ''' </summary>
    Private Function pnfs_InputCheck() As Boolean
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        pnfs_InputCheck = False
        Dim vls_Checkstr As String
        Dim vls_Nofu_Tuki As String
        Dim vls_Nofu_Bi As String
        Dim Cnt As Integer
        Dim YearTmp As Integer
        '
        '会社コード
        If ocob_Sikibetu.SelectedIndex = -1 Then
            cdz_Common.pfss_ErrMsg(9465)
            ocob_Sikibetu.Select()
            PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        Else
            If ocbo_Toho.SelectedIndex = -1 Then
                cdz_Common.pfss_ErrMsg(7129)
                ocbo_Toho.Select()
                PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Else
                '会社コード未入力だと全件になる
                If ocob_Kaisya.Text = "" Then
                    cdz_Common.pfss_ErrMsg(7179)
                    ocob_Kaisya.Select()
                    PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Else
                    '会社コードチェック
                    '全角
                    If ocob_Kaisya.Text <> "" Then
                        If cdz_SIM.IsZenkaku(ocob_Kaisya.Text) = True Then
                            cdz_Common.pfss_ErrMsg(7077)
                            ocob_Kaisya.Select()
                            PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                            Exit Function
                        End If
                    End If
                    '数値以外
                    If IsNumeric(ocob_Kaisya.Text) = False Then
                        cdz_Common.pfss_ErrMsg(7127)
                        ocob_Kaisya.Select()
                        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                    Else
                        '全角数字
                        If pnfs_IsZenkakuSuuji(ocob_Kaisya.Text) Then
                            cdz_Common.pfss_ErrMsg(7180)
                            ocob_Kaisya.Select()
                            PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                        Else
                            '以上でなければ１０桁だろう
                            If PCBank.FBWCommon.AnsiUtils.AnsiLenB(ocob_Kaisya.Text) <> 10 Then
                                cdz_Common.pfss_ErrMsg(7082)
                                ocob_Kaisya.Select()
                                PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                            Else
                                ' From here any runtime error jumps to ErrHandle, where
                                ' vls_Checkstr tells which field was being checked at the time.
                                On Error GoTo ErrHandle
                                '送信日を取得（返り値はmmdd)
                                vms_SosinBi = cdz_GSM.pffs_GetSosinBi()
                                ' The send date checks run only when pffs_GetSosinBi returns a
                                ' value; otherwise no send date is validated.
                                If vms_SosinBi <> "" Then
                                    If otxt_SosinTuki.Text <> "" Then
                                        If cdz_SIM.IsZenkaku(otxt_SosinTuki.Text) = True Then
                                            cdz_Common.pfss_ErrMsg(7077)
                                            otxt_SosinTuki.Select()
                                            PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                                            Exit Function
                                        End If
                                    End If

                                    If otxt_SosinBi.Text <> "" Then
                                        If cdz_SIM.IsZenkaku(otxt_SosinBi.Text) = True Then
                                            cdz_Common.pfss_ErrMsg(7077)
                                            otxt_SosinBi.Select()
                                            PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                                            Exit Function
                                        End If
                                    End If

                                    ' The message is set before DateValue so that an error raised
                                    ' by it is reported as an invalid send date.
                                    vls_Checkstr = "入力された送信日が無効です。"
                                    ' The result is discarded; DateValue is called only to raise
                                    ' an error when the current year joined with vms_SosinBi does
                                    ' not form a valid date.
                                    DateValue(Year(Now()) & "/" & vms_SosinBi)
                                End If
                                '納付期限を取得（返り値はyymmdd)
                                vms_NofuKigen = cdz_GSM.pffs_GetNofuKigen()
                                ' The deadline checks run only when pffs_GetNofuKigen returns a
                                ' value; the other branch handles boxes filled while no deadline
                                ' was returned.
                                If vms_NofuKigen <> "" Then
                                    '入力チェック
                                    For Cnt = 0 To 2
                                        If otxt_Kigen(Cnt).Text <> "" Then
                                            If cdz_SIM.IsZenkaku(otxt_Kigen(Cnt).Text) = True Then
                                                cdz_Common.pfss_ErrMsg(7077)
                                                otxt_Kigen(Cnt).Select()
                                                PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                                                Exit Function
                                            End If
                                        End If
                                    Next Cnt

                                    vls_Checkstr = "入力された納付期限が無効です。"
                                    ' The month is bytes 3 and 4 of vms_NofuKigen. Val drops
                                    ' leading zeros before the result is stored in a String under
                                    ' Option Strict Off, so "04" becomes "4", which lets the Case
                                    ' labels below match; for "990431" the month is "4" and the
                                    ' day 31 exceeds 30.
                                    vls_Nofu_Tuki = Val(PCBank.FBWCommon.AnsiUtils.AnsiMidB(vms_NofuKigen, 3, 2))
                                    If vls_Nofu_Tuki < 1 Or vls_Nofu_Tuki > 12 Then
                                        GoTo ErrHandle
                                    End If

                                    '日付チェック
                                    vls_Nofu_Bi = Val(PCBank.FBWCommon.AnsiUtils.AnsiMidB(vms_NofuKigen, 5))
                                    YearTmp = 0
                                    Select Case vls_Nofu_Tuki
                                        Case "2"
                                            ' If the current month is later than February, the
                                            ' deadline is taken to fall in next year's February,
                                            ' so the leap test uses next year; for example, in
                                            ' month 11 of year Y, year Y+1 is tested.
                                            If Val(VB6.Format(Today, "mm")) > vls_Nofu_Tuki Then YearTmp = 1 '対象の月が過去でない
                                            YearTmp = Val(VB6.Format(Today, "yyyy")) + YearTmp
                                            ' Leap years are decided by divisibility by 4 alone,
                                            ' allowing day 29; otherwise February allows days 1 to
                                            ' 28.
                                            If YearTmp Mod 4 = 0 Then '閏年チェック
                                                If vls_Nofu_Bi < 1 Or vls_Nofu_Bi > 29 Then
                                                    GoTo ErrHandle
                                                End If
                                            Else
                                                If vls_Nofu_Bi < 1 Or vls_Nofu_Bi > 28 Then
                                                    GoTo ErrHandle
                                                End If
                                            End If
                                        ' April, June, September and November allow days 1 to 30;
                                        ' every other month falls to Case Else and allows 1 to 31.
                                        Case "4", "6", "9", "11"    '30日迄
                                            If vls_Nofu_Bi < 1 Or vls_Nofu_Bi > 30 Then
                                                GoTo ErrHandle
                                            End If
                                        Case Else
                                            If vls_Nofu_Bi < 1 Or vls_Nofu_Bi > 31 Then
                                                GoTo ErrHandle
                                            End If
                                    End Select
                                Else
                                    'end up check
                                    vls_Checkstr = "すべてのボックスに納付期限を入力してください。"
                                    ' With no deadline returned, any non-blank deadline box leads
                                    ' to ErrHandle under the all-boxes message, shown as error
                                    ' 2015.
                                    For Cnt = 0 To 2
                                        If Trim(otxt_Kigen(Cnt).Text) <> "" Then
                                            GoTo ErrHandle
                                        End If
                                    Next Cnt
                                End If
                                ' Error trapping ends before the PIN check, so errors from
                                ' pffs_CheackTusin are not caught by ErrHandle.
                                On Error GoTo 0
                                ' On False only the PIN box is focused here; the check itself is
                                ' passed True as its second argument.
                                If cdz_Common.pffs_CheackTusin(otxt_Ansyo.Text, True) = False Then
                                    otxt_Ansyo.Select()
                                    PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                                    Exit Function
                                End If
                                pnfs_InputCheck = True
                                PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                                Exit Function
' Reached by the explicit GoTo lines or by any runtime error after error trapping starts; the
' function's result remains False on this path.
ErrHandle:
                                ' vls_Checkstr is empty only when an error occurs before any
                                ' message has been set, such as inside pffs_GetSosinBi; the raw
                                ' error text is shown then.
                                If vls_Checkstr <> "" Then
                                    Select Case vls_Checkstr
                                        Case "入力された送信日が無効です。"
                                            cdz_Common.pfss_ErrMsg(2096)
                                            otxt_SosinTuki.Select()
                                        Case "入力された納付期限が無効です。"
                                            cdz_Common.pfss_ErrMsg(2098)
                                            otxt_Kigen(0).Select()
                                        Case Else
                                            cdz_Common.pfss_ErrMsg(2015)
                                            otxt_Kigen(0).Select()
                                    End Select
                                    ' Clearing Err keeps this handled error from being seen by
                                    ' later Err checks.
                                    Err.Clear()
                                Else
                                    MsgBox(ErrorToString(Err.Number))
                                End If
                                PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Function

    '******************************************************************************
    'NAME       : pfss_Start1
    'Function   : 初期化処理（Form_load）
    'Memo       :
    '******************************************************************************
    Public Sub pfss_Start1()        '*
        ' Opens 通信情報TBL as the shared recordset cdz_GSM.vgo_Tusin, which stays open until
        ' pnss_End1 or pnss_ShowSyokai closes it, then loads the company list using whatever bank
        ' label and 当方センター text the form has at that moment.
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        '通信情報テーブルをオープン
        cdz_GSM.vgo_Tusin = cdz_Common.vgo_DB.Execute("通信情報TBL")

        '会社コード一覧を取得
        pnss_GetKaisyaCode()

        olbl_Syokai.Text = "個人地方税納付"
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    '******************************************************************************
    'NAME       : pnss_End1
    'Function   : 終了時の画面の状態を戻す
    'Memo       :
    '******************************************************************************
    Private Sub pnss_End1()         '*
        ' Blanks every input and label before another menu is shown, then closes the shared
        ' recordset opened by pfss_Start1.
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        '照会先
        olbl_Aite.Text = ""
        'コール先
        olbl_Call.Text = ""
        '銀行センター確認コード
        olbl_Ginko.Text = ""
        '当方センター確認コード
        ocbo_Toho.SelectedIndex = -1
        '識別コード
        ocob_Sikibetu.SelectedIndex = -1
        '会社コード
        ocob_Kaisya.Items.Clear()
        ocob_Kaisya.Text = ""
        '送信月日
        otxt_SosinTuki.Text = ""
        otxt_SosinBi.Text = ""
        '納付期限
        otxt_Kigen(0).Text = ""
        otxt_Kigen(1).Text = ""
        otxt_Kigen(2).Text = ""
        '通信暗証
        otxt_Ansyo.Text = ""

        '通信情報テーブルをクローズ
        cdz_GSM.vgo_Tusin.Close()
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub
    ''' <summary>
    ''' Rebuilds ocob_Kaisya with the company codes linked to the shown bank center code and the
    ''' chosen 当方センター code, and clears the company text and memo first.
    ''' </summary>
    Private Sub pnss_GetKaisyaCode()
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Dim rs As New FTRLibrary.PCBank.FBWCommon.DB.Recordset()
        Dim sql As String

        ' The four OR groups below are identical except for 科目コード 1, 2, 3 or 9; each requires
        ' センター識別 1 or 2 plus matching bank and 当方センター codes. Grouping on 会社コード with the First
        ' aggregate yields one row per company code, carrying one of its registration numbers.
        sql = " SELECT DISTINCT First(会社コードTBL.口座登録番号)"
        sql = sql & "  AS 口座登録番号の先頭,"
        sql = sql & "  会社コードTBL.会社コード"
        sql = sql & " FROM (口座名義TBL INNER JOIN 通信情報TBL ON 口座名義TBL.銀行センター確認コード = 通信情報TBL.銀行センター確認コード)"
        sql = sql & "  INNER JOIN 会社コードTBL ON 口座名義TBL.口座登録番号 = 会社コードTBL.口座登録番号"
        sql = sql & "  WHERE (((通信情報TBL.センター識別)=1 OR (通信情報TBL.センター識別)=2 )"
        sql = sql & "  AND ((口座名義TBL.科目コード)=1)"
        ' Each literal doubles apostrophes in the label and combo text, so the values stay inside
        ' their quotes.
        sql = sql & "  AND ((通信情報TBL.銀行センター確認コード)='" & Replace(olbl_Ginko.Text, "'", "''") & "')"
        sql = sql & "  AND ((口座名義TBL.当方センター確認コード)='" & Replace(ocbo_Toho.Text, "'", "''") & "'))"
        sql = sql & "  OR (((通信情報TBL.センター識別)=1 OR (通信情報TBL.センター識別)=2 )"
        sql = sql & "  AND ((口座名義TBL.科目コード)=2)"
        sql = sql & "  AND ((通信情報TBL.銀行センター確認コード)='" & Replace(olbl_Ginko.Text, "'", "''") & "')"
        sql = sql & "  AND ((口座名義TBL.当方センター確認コード)='" & Replace(ocbo_Toho.Text, "'", "''") & "'))"
        sql = sql & "  OR (((通信情報TBL.センター識別)=1 OR (通信情報TBL.センター識別)=2 )"
        sql = sql & "  AND ((口座名義TBL.科目コード)=3)"
        sql = sql & "  AND ((通信情報TBL.銀行センター確認コード)='" & Replace(olbl_Ginko.Text, "'", "''") & "')"
        sql = sql & "  AND ((口座名義TBL.当方センター確認コード)='" & Replace(ocbo_Toho.Text, "'", "''") & "'))"
        sql = sql & "  OR (((通信情報TBL.センター識別)=1 OR (通信情報TBL.センター識別)=2 )"
        sql = sql & "  AND ((口座名義TBL.科目コード)=9)"
        sql = sql & "  AND ((通信情報TBL.銀行センター確認コード)='" & Replace(olbl_Ginko.Text, "'", "''") & "')"
        sql = sql & "  AND ((口座名義TBL.当方センター確認コード)='" & Replace(ocbo_Toho.Text, "'", "''") & "'))"
        sql = sql & " GROUP BY 会社コードTBL.会社コード"
        sql = sql & " ORDER BY 会社コードTBL.会社コード"

        rs = cdz_Common.vgo_DB.Execute(sql)

        With rs
            ocob_Kaisya.Text = ""
            olbl_Memo.Text = ""
            ocob_Kaisya.Items.Clear()
            Do Until .EOF = True
                ' The company code becomes the item text and the registration number becomes
                ' ItemData, which ocob_Kaisya_SelectedIndexChanged reads back for the memo lookup.
                ocob_Kaisya.Items.Add(New VB6.ListBoxItem(.Fields("会社コード").Value, .Fields("口座登録番号の先頭").Value))
                .MoveNext()
            Loop
            .Close()
        End With
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '******************************************************************************
    'NAME       : pnss_SyoninKekka
    'Function   : 承諾情報を承諾結果テーブルへの転送の関数
    'Memo       : 09:合計報告対象取引の照会
    '******************************************************************************
    Private Sub pnss_SyoninKekka()
        ' Sets up the history record, deletes old files, sends the request, loads the reply into
        ' 合計報告TBL and then shows the results. Each failure writes result "9" (except send code 1)
        ' and stops before the results form.
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Const pcs_Program As String = "FM_SIM09"                'プログラムＩＤ
        Dim iSendCode As Integer    '伝送結果コード
        Dim iRowCount As Integer = 0   '転送件数

        Dim Retcode As Boolean

        RirekiInfo.UseDateTime = Now
        RirekiInfo.UserID = vgs_UserID
        RirekiInfo.ProgramID = pcs_Program
        RirekiInfo.OperateID = "130"

        ' All five date boxes must be non-empty; CDate("0:00:00") is a time-only value with no
        ' calendar date in it.
        If otxt_Kigen_0.Text <> "" And otxt_Kigen_1.Text <> "" And otxt_Kigen_2.Text <> "" And _
            otxt_SosinTuki.Text <> "" And otxt_SosinBi.Text <> "" Then
            RirekiInfo.FurikomiDate = CDate("0:00:00")
        End If

        'ＳＩＭ０９：DELETE OLD FILES FOR STATUS AND TUSIN
        Retcode = cdz_GSM.pffs_DeleteTusinFile()
        Retcode = cdz_GSM.pffs_DeleteStatusFile()

        'ＳＩＭ０９：ONCE FILE WRITE
        Retcode = pnfs_SetTusin(iSendCode)  'FILE WRITE AND SEND
        If Retcode = False Then
            ' 履歴ログを記録
            otxt_Ansyo.Focus()
            If iSendCode = 1 Then
                'カード抜かれたログはThisのerror処理でCALLされるPSUB_NOMORECART時記録されるので、ここではPSUB_NOMORECART
                'の数値と合わせるため未登録
            Else
                RirekiInfo.UseDateTime = Now
                RirekiInfo.ResultID = "9"
                PCBank.FBWCommon.RirekiLog.pfss_RirekiJoho(RirekiInfo)
            End If

            PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        'ＳＩＭ０９：ONCE REC FILE READ AND TO LETUCE
        Retcode = pnfs_MakeDB(iRowCount)
        If Retcode = False Then
            'ＳＩＭ０９：RETURN DB ERROR
            ' 履歴ログを記録
            RirekiInfo.UseDateTime = Now
            RirekiInfo.ResultID = "9"
            PCBank.FBWCommon.RirekiLog.pfss_RirekiJoho(RirekiInfo)

            PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        '画面遷移
        If iRowCount > 1 Then
            With RirekiInfo
                .UseDateTime = Now
                .FurikomiDate = CDate("0:00:00")
                .TotalCount = 0
                .TotalValue = CDec(0)
                .OtherInfo = CStr(iRowCount) & "件結果照会"

            End With
        End If
        ' Success is logged as result "0" before the form changes, and the captured deadline and
        ' send date decide which results form pnss_ShowSyokai opens.
        RirekiInfo.UseDateTime = Now
        RirekiInfo.ResultID = "0"
        PCBank.FBWCommon.RirekiLog.pfss_RirekiJoho(RirekiInfo)

        '納付期限と送信日を引数にする
        pnss_ShowSyokai(vms_NofuKigen, vms_SosinBi)
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    ''' <summary>
    ''' Builds the Send_Global request from the form and sends it. The raw result code comes back
    ''' through RetCode, the function returns the outcome of pffs_TusinRetCdChk, and the request is
    ''' kept in cdz_GSM.vgu_Tusin.
    ''' </summary>
    Private Function pnfs_SetTusin(ByRef RetCode As Integer) As Boolean
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Dim vrs_NofuKigen As String
        Dim vrs_SosinBi As String
        Dim Password As String

        Dim senddata As FileSend.Send_Global

        vrs_SosinBi = cdz_GSM.pffs_GetSosinBi()

        vrs_NofuKigen = cdz_GSM.pffs_GetNofuKigen()

        '通信暗証番号
        Password = CStr(otxt_Ansyo.Text)

        senddata.ServiceNum = 254
        senddata.CenterCode1 = CType(olbl_Ginko.Text, Char())               '銀行センター確認コード
        senddata.CenterCode2 = CType(ocbo_Toho.Text, Char())                '当方センタ確認コード
        ' Only the first six ANSI bytes of the PIN are sent, and the same value fills both
        ' password fields.
        senddata.PassWord1 = PCBank.FBWCommon.AnsiUtils.AnsiLeftB(Password, 6)               '暗証番号
        senddata.PassWord2 = PCBank.FBWCommon.AnsiUtils.AnsiLeftB(Password, 6)               '暗証番号
        '納付期限
        If vrs_NofuKigen = "" Then
            senddata.date3 = CType("000000", Char())                '納付期限
        Else
            ' Each box is padded to two digits and joined, so boxes "1", "4" and "9" give
            ' "010409"; when no deadline is returned, six zeros are sent instead.
            senddata.date3 = CType(VB6.Format(otxt_Kigen(0).Text, "00") & VB6.Format(otxt_Kigen(1).Text, "00") & VB6.Format(otxt_Kigen(2).Text, "00"), Char())
        End If
        '送信日付
        If vrs_SosinBi = "" Then
            senddata.date2 = CType("0000", Char())                  '日付２
        Else
            '引数を'mmdd'の形に直す
            senddata.date2 = CType(VB6.Format(cdz_GSM.pffs_GetSosinBi(), "mmdd"), Char())  '日付２
        End If
        senddata.SendProc = 3

        ' The company code text is converted to a character array as typed; pnfs_InputCheck has
        ' already required it to be 10 bytes.
        senddata.ItakuCode = CType(ocob_Kaisya.Text, Char())
        '合計報告処理（ＮＯ６）伝送
        RetCode = FileSend.pffs_FileSend(Me, senddata)
        ' Brings this form back to the front once the send call returns.
        Me.Activate()

        pnfs_SetTusin = cdz_GSM.pffs_TusinRetCdChk(RetCode)

        '送信したデータを保存処理（ファイル書き込み用）
        cdz_GSM.vgu_Tusin = senddata
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Function

    '******************************************************************************
    'NAME       : pnfs_SetIrai1
    'Function   : 依頼情報作成
    'Memo       : 05:払込利用特設件数の設定、06:払込利用特設金額の設定
    '******************************************************************************
    Public Function pnfs_SetIrai1() As Boolean
        ' Fills vmu_Hokoku with fixed codes, the chosen company code, the send date or eight
        ' spaces, and space-padded blanks for every other field, then passes it with the FSEND
        ' path to pffs_CngAnsyo and returns that result.
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        With vmu_Hokoku
            .DataKu = "1"
            .SoDataSyu = "99"
            .CodeKu = "0"
            ' Padding with ten spaces and cutting at ten bytes makes the code exactly ten bytes,
            ' so "12345" becomes "12345" plus five spaces and longer codes are cut.
            .ItakuCode = PCBank.FBWCommon.AnsiUtils.AnsiLeftB(VB6.GetItemString(ocob_Kaisya, ocob_Kaisya.SelectedIndex) & Space(10), 10)
            If cdz_GSM.pffs_GetSosinBi() <> "" Then
                .DataTenBi = VB6.Format(cdz_GSM.pffs_GetSosinBi(), "yyyymmdd")
            Else
                .DataTenBi = Space(8)
            End If

            .IraiMei = Space(40)
            .GinkoCode = "0009"
            ' The bank name literal is padded with 11 spaces, and each other field is space-filled
            ' to its own fixed width.
            .GinkoName = "ｽﾐﾄﾓ" & Space(11)
            .SitenCode = Space(4)
            .SitenName = Space(15)
            .YokinSyu = Space(1)
            .KozaNo = Space(8)
            .GoukeiKen = Space(7)
            .GoukeiKin = Space(15)
            .SudeGoukeiKen = Space(7)
            .SudeGoukeiKin = Space(15)
            .TuikaGoukeiKen = Space(7)
            .TuikaGoukeiKin = Space(15)
            .HokokuJo = Space(1)
            .OldAnsyu = Space(6)
            .NewAnsyo = Space(6)
            .Dumy = Space(4)
            pnfs_SetIrai1 = cdz_GSM.pffs_CngAnsyo(vmu_Hokoku, cdz_Common.vgs_Path & "FSEND")
        End With
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Function

    '******************************************************************************
    'NAME       : pnfs_MakeDB
    'Function   : 受信ファイルをレコード一件ずつ読み込み、合計報告TBLへ登録する関数
    '
    'Return     :
    'Parameter  :
    'Memo       :
    '******************************************************************************
    Public Function pnfs_MakeDB(ByRef RecCount As Integer) As Boolean
        ' Reads FRECEIVE line by line into 合計報告TBL after deleting every existing row, and returns
        ' False on file or table errors, or when the table ends up empty; RecCount receives the
        ' number of lines read.
        Dim vls_DataStr As String
        Dim rs As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim RetCode As Boolean
        Dim vrs_HokokuDatans As HOKOKU_HOST
        Dim Free_Number As Integer
        Dim vli_Count As Integer = 0
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        'FRECEIVE READY
        Free_Number = FreeFile()                    '空きのファイル番号を得る
        On Error GoTo FileOpen_Err
        ' Each On Error GoTo 0 between the steps stops a handler from covering the next step, so
        ' every error label knows which resources are open.
        FileOpen(Free_Number, cdz_Common.vgs_Path & "FRECEIVE", OpenMode.Input, , OpenShare.Default) 'FRECEIVEのファイルオープン
        On Error GoTo 0

        On Error GoTo Rec_Err
        rs = cdz_Common.vgo_DB.Execute("合計報告TBL")

        On Error GoTo 0

        '合計報告TBLを全件クリア
        RetCode = cdz_GSM.pffs_SyoninAllDelete(rs)

        ' The loop counts every line read, whatever the return values of pffs_SyokaiToken and
        ' pffs_SyoninInsert; the FileRead_Err trap set inside the loop remains active after it
        ' ends.
        Do Until EOF(Free_Number)
            '-------- STARTING BIG LOOP ----------
            '結果データを読み込み
            On Error GoTo FileRead_Err
            '＜合計報告処理ｎｏ６結果情報取得詳細へ＞
            vls_DataStr = LineInput(Free_Number)
            RetCode = cdz_GSM.pffs_SyokaiToken(vls_DataStr, vrs_HokokuDatans)

            RetCode = pffs_SyoninInsert(rs, vrs_HokokuDatans, Trim(ocob_Kaisya.Text))

            vli_Count = vli_Count + 1
        Loop

        ' Requery makes RecordCount reflect the rows just inserted; the empty check below relies
        ' on it.
        rs.Requery()
        If Not rs.EOF Then rs.MoveFirst()

        If rs.RecordCount <= 0 Then
            'エラーの場合
            cdz_Common.pfss_ErrMsg(7051)      '該当する照会結果がありません。
            pnfs_MakeDB = False
        Else
            pnfs_MakeDB = True
        End If
        ' The line count is handed back even when the table is empty. The FileClose call after it
        ' has no argument, so it closes every file opened through FileOpen, not only Free_Number.
        RecCount = vli_Count

        'FCLOSE
        FileClose()

        rs.Close()

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        Exit Function
' Only the file open can fail here, so nothing else needs closing.
FileOpen_Err:
        MsgBox("Error Number " & CStr(Err.Number) & ":" & ErrorToString(Err.Number))
        pnfs_MakeDB = False
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        Exit Function
' The file is open but the table is not, so only the file is closed.
Rec_Err:
        FileClose()
        MsgBox("Error Number " & CStr(Err.Number) & ":" & ErrorToString(Err.Number))

        pnfs_MakeDB = False
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        Exit Function
' Both the file and the recordset are open on this path, so both are closed before the message.
FileRead_Err:

        FileClose()
        rs.Close()
        MsgBox("Error Number " & CStr(Err.Number) & ":" & ErrorToString(Err.Number))
        pnfs_MakeDB = False
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Function

    '******************************************************************************
    'NAME       : pffs_SyoninInsert
    'Function   : レコードに挿入される情報を渡し、合計報告TBLへ登録する関数
    '
    'Return     :
    'Parameter  :
    '******************************************************************************
    Public Function pffs_SyoninInsert(ByRef vvs_Syonin As FTRLibrary.PCBank.FBWCommon.DB.Recordset, ByRef vvu_Hokoku As HOKOKU_HOST, ByRef vvs_KaisyaCd As String) As Boolean
        ' Adds one row to 合計報告TBL from a parsed record, then stores its deadline, totals and
        ' account details in RirekiInfo; it returns False on any error, including a date that
        ' cannot be converted.
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim vls_NofuKigen As String
        Dim vls_TenBi As String
        vls_NofuKigen = vvu_Hokoku.NofuKigen
        ' DataTenBi is read as bytes 1 to 4, 5 to 6 and 7 to 8, so "AAAABBCC" becomes "AAAA/BB/CC"
        ' for the DateValue call below.
        vls_TenBi = PCBank.FBWCommon.AnsiUtils.AnsiLeftB(vvu_Hokoku.DataTenBi, 4) & "/" & PCBank.FBWCommon.AnsiUtils.AnsiMidB(vvu_Hokoku.DataTenBi, 5, 2) & "/" & PCBank.FBWCommon.AnsiUtils.AnsiMidB(vvu_Hokoku.DataTenBi, 7, 2)
        On Error GoTo InsertErr
        'ID項目がAUTOインクリメントのため

        With vvs_Syonin
            .AddNew(False)
            .Fields("データ区分").Value = Trim(vvu_Hokoku.DataKu)
            ' Val turns blank or non-numeric text into 0, so numeric columns get 0 instead of
            ' raising an error; text columns are stored trimmed.
            .Fields("通信データ種別").Value = CInt(Val(vvu_Hokoku.SoDataSyu))
            .Fields("コード区分").Value = CInt(Val(vvu_Hokoku.CodeKu))
            .Fields("委託者コード").Value = Trim(vvu_Hokoku.ItakuCode)
            ' A blank transfer date gives "    /  /  ", which DateValue cannot convert, so the
            ' insert jumps to InsertErr.
            .Fields("データ伝送日").Value = DateValue(vls_TenBi)
            .Fields("依頼人名").Value = Trim(vvu_Hokoku.IraiMei)
            .Fields("仕向銀行コード").Value = Trim(vvu_Hokoku.GinkoCode)
            .Fields("仕向銀行名").Value = Trim(vvu_Hokoku.GinkoName)
            .Fields("仕向支店コード").Value = Trim(vvu_Hokoku.SitenCode)
            .Fields("仕向支店名").Value = Trim(vvu_Hokoku.SitenName)
            .Fields("預金種目").Value = CInt(Val(vvu_Hokoku.YokinSyu))
            .Fields("口座番号").Value = Trim(vvu_Hokoku.KozaNo)
            .Fields("合計報告件数").Value = CInt(Val(vvu_Hokoku.GoukeiKen))
            .Fields("合計報告金額").Value = CDec(Val(vvu_Hokoku.GoukeiKin))
            .Fields("既報告件数").Value = CInt(Val(vvu_Hokoku.SudeGoukeiKen))
            .Fields("既報告金額").Value = CDec(Val(vvu_Hokoku.SudeGoukeiKin))
            .Fields("追加報告件数").Value = CInt(Val(vvu_Hokoku.TuikaGoukeiKen))
            .Fields("追加報告金額").Value = CDec(Val(vvu_Hokoku.TuikaGoukeiKin))
            .Fields("報告状況").Value = CInt(Val(vvu_Hokoku.HokokuJo))
            .Fields("納付期限").Value = CStr(vls_NofuKigen)
            .Update()
        End With

        'remember financial institution and branch for the history log
        With RirekiInfo
            ' The row is already stored when this runs. The date is built from the current year
            ' and the deadline's characters 3 and 4 and its last two, so "990415" gives month 04,
            ' day 15; a failure here still returns False.
            .FurikomiDate = CDate(Year(Now) & "/" & Mid(CStr(vls_NofuKigen), 3, 2) & "/" & CStr(Strings.Right(vls_NofuKigen, 2)))
            .TotalCount = Val(vvu_Hokoku.GoukeiKen)
            .TotalValue = CDec(Val(vvu_Hokoku.GoukeiKin))
            ' The account number passes through Val, which drops leading zeros, so "00012345" is
            ' logged as "12345"; only the last three characters of the branch code are kept.
            .OtherInfo = CStr(vvu_Hokoku.GinkoCode) & "," & CStr(Strings.Right(vvu_Hokoku.SitenCode, 3)) & "," & cdz_GSM.pffs_GetYokinNaiyo(Val(vvu_Hokoku.YokinSyu)) & "," & CStr(Val(vvu_Hokoku.KozaNo)) & "," & ocob_Kaisya.Text
        End With
        pffs_SyoninInsert = True
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

        Exit Function
' Any error after the trap is set lands here, and the function returns False without undoing what
' was already stored.
InsertErr:

        pffs_SyoninInsert = False
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Function

    '******************************************************************************
    'NAME       : pnss_ShowSyokai
    'Function   : メニュー ５：振込指定、６：合計報告対象の照会 から呼び出される共通の処理
    'Memo       : 6:払込指定
    '           : 09:合計報告対象の照会
    '           : 納付期限と送信日が未入力だった時の処理あり
    '******************************************************************************
    'UPGRADE_NOTE: 条件付きコンパイル定数が呼び出されました: M5_UDB
    Public Sub pnss_ShowSyokai(ByRef vvs_Furi As String, ByRef vvs_Sosin As String)
        ' Fills the shared structures that the result forms read, picks a summary query from which
        ' of the deadline and send date are empty, closes vgo_Tusin, then shows FM_SIM10 or
        ' FM_SIM11 and disposes this form.
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        '5
        With cdz_GSM.vgu_GouMei
            .Irainin = ""                               '依頼人
            .KaisyaCd = ocob_Kaisya.Text              '会社コード
            .KouGin = ""                               '工銀　（未使用）
            .Siten = ""                                 '支店  （未使用）
            .Yokin = 0                                 '預金種目（未使用）
            .KozaNo = 0                                   '口座番号（未使用）
            .CallForm = "FM_SIM09"                            '呼び出し元フォーム名
            ' The detail query lists every column the result screen shows, ordered first by ID,
            ' which keeps the rows in the order they were inserted.
            .QueryName = "SELECT DISTINCTROW 合計報告TBL.依頼人名, 合計報告TBL.仕向銀行コード, 合計報告TBL.仕向銀行名, 合計報告TBL.仕向支店コード, " & "合計報告TBL.仕向支店名, 合計報告TBL.預金種目, 合計報告TBL.口座番号, 合計報告TBL.合計報告件数, 合計報告TBL.合計報告金額, 合計報告TBL.報告状況, 合計報告TBL.納付期限, 合計報告TBL.データ伝送日, 合計報告TBL.委託者コード From 合計報告TBL ORDER BY 合計報告TBL.ID,合計報告TBL.仕向銀行コード, 合計報告TBL.仕向支店コード, 合計報告TBL.口座番号, 合計報告TBL.納付期限, 合計報告TBL.データ伝送日, 合計報告TBL.委託者コード;"
            .NofuKigen = vvs_Furi                             '納付期限
            .SosinBi = vvs_Sosin
            ' Only the current year is supplied, since the send date carries no year of its own.
            .SosinNen = CStr(Year(Today))

        End With

        '1
        '送信日、納付期限が入力された時
        '一覧合計（送信日単位、納付期限単位）
        With cdz_GSM.vgu_GouIch
            .KaisyaCd = ocob_Kaisya.Text
            .CallForm = "FM_SIM09"                            '呼び出し元フォーム名
            .NofuKigen = vvs_Furi                             '納付期限
            .SosinBi = vvs_Sosin
            ' Both empty selects the inline query totalling by company, deadline and transfer
            ' date. A send date alone selects the saved query Q_GSM2_S一覧集計送信, a deadline alone
            ' selects Q_GSM2_S一覧集計振込, and both present leave QueryName empty.
            If vvs_Furi = "" Then
                If vvs_Sosin = "" Then
                    '納付期限、送信日未入力
                    .QueryName = "SELECT DISTINCTROW 合計報告TBL.委託者コード, 合計報告TBL.納付期限, 合計報告TBL.データ伝送日, " & "Sum(合計報告TBL.合計報告件数) AS 合計報告件数の合計, " & "Sum(合計報告TBL.合計報告金額) AS 合計報告金額の合計 " & "From 合計報告TBL " & "GROUP BY 合計報告TBL.委託者コード, 合計報告TBL.納付期限, 合計報告TBL.データ伝送日 " & "ORDER BY 合計報告TBL.委託者コード, 合計報告TBL.納付期限, 合計報告TBL.データ伝送日;"
                Else
                    '納付期限未入力
                    .QueryName = "Q_GSM2_S一覧集計送信"
                End If
            Else
                If vvs_Sosin = "" Then
                    '送信日未入力
                    .QueryName = "Q_GSM2_S一覧集計振込"
                Else
                    .QueryName = ""
                End If
            End If

        End With

        '通信情報テーブルをクローズ
        cdz_GSM.vgo_Tusin.Close()

        ' An empty query name means both the deadline and the send date were given, which opens
        ' FM_SIM11; every other case opens FM_SIM10.
        If cdz_GSM.vgu_GouIch.QueryName = "" Then
            '結果一覧合計

            Me.Hide()
            ' DoEvents lets the hide finish before the next form starts up; FM_SIM11 is
            ' initialised after Show, while FM_SIM10 is initialised before it.
            Application.DoEvents()
            FM_SIM11.Show()
            FM_SIM11.pfss_Start3()
            Application.DoEvents()
            FM_SIM11.Activate()
            ' This form is disposed once the next form is up, so none of its field values carry
            ' over to a later visit.
            Me.Dispose()
        Else
            Me.Hide()
            Application.DoEvents()
            FM_SIM10.pfss_Start2()
            FM_SIM10.Show()
            Application.DoEvents()
            FM_SIM10.Activate()
            Me.Dispose()
        End If
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub
End Class
