' Lets the user choose a center, a 当方センター確認コード and a ten-digit company code, enter optional
' sending and transfer dates and a password, then sends an inquiry through FileSend, loads each
' line of the received FRECEIVE file into 合計報告TBL and opens a result screen. Load calls
' pfss_Start1, and the selection handlers cascade from ocob_Sikibetu to ocbo_Toho to ocob_Kaisya
' to the memo label. The access button runs pnfs_InputCheck, then pnss_SyoninKekka, which chains
' pnfs_SetTusin, pnfs_MakeDB and pnss_ShowSyokai. State crosses screens through cdz_GOM, and
' closeBtn decides whether a close is allowed.
Option Strict Off
Option Explicit On
Friend Class FM_IKM08
    Inherits PCBank.FBWCommon.BaseForm

    '振込指定日(月日) 会社コードＭＥＭＯ領域で使用
    Private vms_FuriSiteiBi As String
    '送信日(月日) 会社コードＭＥＭＯ領域で使用
    Private vms_SosinBi As String

    ''' <summary>
    ''' Set by ocmd_Henkou_Click just before the form is hidden. The next time the form becomes
    ''' visible, FM_IKM08_VisibleChanged moves focus to ocob_Sikibetu and clears the flag, so this
    ''' happens once per hide.
    ''' </summary>
    Private vms_acflg As Boolean

    ''' <summary>
    ''' Number of non-blank codes that pnss_Kouza_RD added to ocbo_Toho. It is reset to 0 before
    ''' every load, so an empty result leaves it at 0.
    ''' </summary>
    Private vgs_ToKen As Integer

    ''' <summary>
    ''' False while FM_IKM08_Load hides and reshows the form, so FM_IKM08_VisibleChanged ignores
    ''' those changes. It is set True only after loading has finished.
    ''' </summary>
    Private visibleEvent As Boolean
    ''' <summary>
    ''' While False, a close is cancelled in FM_IKM08_FormClosing. Each method that leaves the
    ''' screen sets it True just before calling Close, and FM_IKM08_FormClosed sets it True as well.
    ''' </summary>
    Public closeBtn As Boolean

    ''' <summary>
    ''' History record shared by pnss_SyoninKekka and pnfs_MakeDB. The first fills time, user,
    ''' program and operation, and the second adds OtherInfo. pnfs_MakeDB writes it through
    ''' pfss_RirekiJoho with ResultID 0 once the received file is read, and pnss_SyoninKekka writes
    ''' it with ResultID 9 on failure.
    ''' </summary>
    Private RirekiInfo As PCBank.FBWCommon.RirekiLog.strRirekiInfo

    ''' <summary>
    ''' Executable file names compared with the calling module's name in pnss_SyoninKekka to choose
    ''' the ProgramID written to history. SOUFURI gives FM_IKM08 and KYUYO gives FM_KYM08.
    ''' </summary>
    Private Const SOUFURI As String = "FBWIKATU.exe"
    Private Const KYUYO As String = "FBWKYUYO.exe"

    '1993/08/31 当方センター確認コード選択時
    Private Sub pnss_Kouza_RD()

        ' Lists the distinct 当方センター確認コード values in 口座名義TBL for the bank center code shown in
        ' olbl_Ginko and loads them into ocbo_Toho, counting the ones added in vgs_ToKen. Single
        ' quotes in the label text are doubled so the value stays inside its SQL string literal.
        ' With no matching rows the combo is left empty.
        Dim Rs As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim SQL As String

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        SQL = " select  DISTINCTROW "
        SQL = SQL & " 当方センター確認コード"
        SQL = SQL & " from 口座名義TBL"
        SQL = SQL & " where 銀行センター確認コード = '" & Replace(olbl_Ginko.Text, "'", "''") & "'"
        SQL = SQL & " GROUP BY 銀行センター確認コード, 当方センター確認コード"

        Rs = cdz_Common.vgo_DB.Execute(SQL)
        vgs_ToKen = 0
        ocbo_Toho.Items.Clear()
        If Rs.EOF Then
            vgs_ToKen = 0
        Else
            While Not Rs.EOF
                ' A row whose code is blank or only spaces is neither added nor counted, but
                ' MoveNext still advances past it.
                If Trim(Rs.Fields("当方センター確認コード").Value) <> "" Then
                    ocbo_Toho.Items.Add(Rs.Fields("当方センター確認コード").Value)
                    vgs_ToKen = vgs_ToKen + 1
                End If
                Rs.MoveNext()
            End While
        End If
        Rs.Close()

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    ''' <summary>
    ''' Returns at once while the form is hidden or while FM_IKM08_Load is still running with
    ''' visibleEvent False.
    ''' </summary>
    Private Sub FM_IKM08_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.VisibleChanged
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        If Me.Visible = False OrElse Me.visibleEvent = False Then
            PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        If vms_acflg = False Then
        Else
            ocob_Sikibetu.Focus()
            vms_acflg = False
        End If

        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''************************************************************************
    ''＊＊機能概要：自機能の会社コードに関するＭＥＭＯ情報を取得
    ''＊＊返り値　：ＭＥＭＯ情報
    ''＊＊機能詳細：
    ''＊＊備　考　：基準日：2001/12/X
    ''************************************************************************
    Private Function pnfs_MemoGet(ByRef vrs_TouRokuNo As Integer, ByRef vrs_KaisyaCode As String) As String
        ' Returns the メモ情報 of the 会社コードTBL row that matches both the registration number and the
        ' company code, or an empty string when no row matches. Appending "" turns the field value
        ' into a string before it is returned. ocob_Kaisya_SelectedIndexChanged supplies the
        ' registration number that pnss_GetKaisyaCode stored as item data.
        Dim Rs As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim SQL As String
        Dim vrs_Memo As String

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        vrs_Memo = ""

        SQL = " SELECT メモ情報"
        SQL = SQL & " FROM 会社コードTBL"
        SQL = SQL & " where 口座登録番号 = " & vrs_TouRokuNo
        SQL = SQL & " and 会社コード = '" & Replace(vrs_KaisyaCode, "'", "''") & "'"

        Rs = cdz_Common.vgo_DB.Execute(SQL)
        If Rs.EOF = False Then
            vrs_Memo = Rs.Fields("メモ情報").Value & ""
        Else
            vrs_Memo = ""
        End If
        Rs.Close()

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

        pnfs_MemoGet = vrs_Memo

    End Function

    ''' <summary>
    ''' Only writes the start and end trace entries. No state changes when the form loses
    ''' activation.
    ''' </summary>
    Private Sub FM_IKM08_Deactivate(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Deactivate
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' The form is built while hidden and with visibleEvent False, so FM_IKM08_VisibleChanged does
    ''' nothing until the end. pfss_Start1 must run here because it opens cdz_GOM.vgo_Tusin, which
    ''' pnss_End1 and pnss_ShowSyokai later close. The send and inquiry buttons are enabled only
    ''' when their security flag is exactly "1"; any other value disables them.
    ''' </summary>
    Private Sub FM_IKM08_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        visibleEvent = False
        Me.Visible = False
        Call MyBase.pfss_Magic(Me)

        Call pfss_Start1()

        vms_acflg = False

        Call cdz_Common2.pfss_SetObvatroCenterList(ocob_Sikibetu)

        If cdz_Common.vgs_Sec_Soushin = "1" Then
            ocmd_Sosin.Enabled = True
        Else
            ocmd_Sosin.Enabled = False
        End If

        If cdz_Common.vgs_Sec_Syoukai = "1" Then
            ocmd_Syokai.Enabled = True
        Else
            ocmd_Syokai.Enabled = False
        End If

        ' Cleared so that a close is refused until a navigation method sets it again.
        Me.closeBtn = False

        Me.Visible = True
        Me.visibleEvent = True

        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Cancels the close only when closeBtn is False and the reason is UserClosing, after
    ''' pfss_UnloadMSG shows its message. Me.Close from code also reports UserClosing, which is why
    ''' each navigation method sets closeBtn before closing. Application.Exit reports
    ''' ApplicationExitCall and is not cancelled here.
    ''' </summary>
    Private Sub FM_IKM08_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason

        If Me.closeBtn = False Then
            If UnloadMode = System.Windows.Forms.CloseReason.UserClosing Then
                Call cdz_Common.pfss_UnloadMSG()
                Cancel = True
            End If
        End If

        eventArgs.Cancel = Cancel

        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Marks the form as closable and closes FM_IKM09 through FM_IKM12 together with it.
    ''' pnss_ShowSyokai closes this form before it shows FM_IKM09 or FM_IKM10, so this runs before
    ''' that screen appears.
    ''' </summary>
    Private Sub FM_IKM08_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Me.closeBtn = True
        FM_IKM09.Close()
        FM_IKM10.Close()
        FM_IKM11.Close()
        FM_IKM12.Close()

        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' The menu exit uses the same path as the end button: pnss_End1, cdz_GOM.pfss_End, then
    ''' Application.Exit.
    ''' </summary>
    Public Sub m_Exit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Exit.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ocsc_End_Click(0)

        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Choosing a 当方センター確認コード reloads ocob_Kaisya for that code and the current olbl_Ginko.
    ''' pnss_GetKaisyaCode also clears the typed company code and the memo.
    ''' </summary>
    Private Sub ocbo_Toho_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocbo_Toho.SelectedIndexChanged
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Call pnss_GetKaisyaCode()

        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Any change to the company code text blanks the memo, so a memo never stays beside a code it
    ''' was not read for. ocob_Kaisya_SelectedIndexChanged fills the memo again when a listed code
    ''' is picked.
    ''' </summary>
    Private Sub ocob_Kaisya_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocob_Kaisya.TextChanged
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        olbl_Memo.Text = ""

        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub ocob_Kaisya_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocob_Kaisya.SelectedIndexChanged
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ' With no listed item selected there is no item data to read, so the memo stays blank.
        If ocob_Kaisya.SelectedIndex = -1 Then
            olbl_Memo.Text = ""
        Else
            ' GetItemData returns the 口座登録番号の先頭 value that pnss_GetKaisyaCode stored with this
            ' item. Together with the displayed code, it keys the memo lookup.
            olbl_Memo.Text = pnfs_MemoGet(Compatibility.VB6.GetItemData(ocob_Kaisya, ocob_Kaisya.SelectedIndex), ocob_Kaisya.Text)
        End If

        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub ocob_Kaisya_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocob_Kaisya.Enter
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        '初期選択は入力されている文字列を反転
        ocob_Kaisya.SelectionStart = 0
        ocob_Kaisya.SelectionLength = Len(ocob_Kaisya.Text)

        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Calendar button 0 fills the sending month and day fields.
    ''' </summary>
    Private Sub ocsc_Calendar_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_Calendar_0.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ocsc_Calendar_Click(0)

        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Calendar button 1 fills the transfer month and day fields.
    ''' </summary>
    Private Sub ocsc_Calendar_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_Calendar_1.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ocsc_Calendar_Click(1)

        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '************************************************************************
    '＊＊機能概要：カレンダーボタン
    '＊＊返り値　：なし
    '＊＊機能詳細：ＭＵＬＴＩ用に振込指定日、送信日にカレンダーボタン追加
    '＊＊備　考　：
    '************************************************************************
    Private Sub ocsc_Calendar_Click(ByRef Index As Integer)
        ' Opens the shared calendar dialog. Only when ButtonResult is 1 does it write the chosen
        ' month and day into the two text boxes for Index: 0 for the sending date and 1 for the
        ' transfer date. Formats "m" and "d" give numbers without leading zeros, so the fifth of
        ' March is written as 3 and 5. Focus then moves to the next field in entry order. Any
        ' other ButtonResult leaves the fields untouched.
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Select Case Index
            Case 0

                Call PCBank.FBWCommon.FMZ_0002.Instance.ShowCalendarInput()

                If PCBank.FBWCommon.FMZ_0002.Instance.ButtonResult = 1 Then

                    otxt_SosinTuki.Text = Compatibility.VB6.Format(PCBank.FBWCommon.FMZ_0002.Instance.SelectedDate, "m")
                    otxt_SosinBi.Text = Compatibility.VB6.Format(PCBank.FBWCommon.FMZ_0002.Instance.SelectedDate, "d")
                    otxt_SiteiTuki.Focus()
                End If

            Case 1
                Call PCBank.FBWCommon.FMZ_0002.Instance.ShowCalendarInput()

                If PCBank.FBWCommon.FMZ_0002.Instance.ButtonResult = 1 Then

                    otxt_SiteiTuki.Text = Compatibility.VB6.Format(PCBank.FBWCommon.FMZ_0002.Instance.SelectedDate, "m")
                    otxt_SiteiBi.Text = Compatibility.VB6.Format(PCBank.FBWCommon.FMZ_0002.Instance.SelectedDate, "d")
                    otxt_Ansyo.Focus()
                End If
        End Select

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub ocmd_Henkou_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_Henkou.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ' The flag must be set before Hide so the reshown form puts focus back on ocob_Sikibetu.
        ' Hide keeps the form loaded and its entries unchanged.
        vms_acflg = True

        Call Me.Hide()

        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Disables the button and the whole form while the inquiry runs, so a second click or edit
    ''' cannot start another send, and enables both again afterwards.
    ''' </summary>
    Private Sub ocsc_Access_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_Access_0.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ocsc_Access_0.Enabled = False

        Me.Enabled = False

        Call ocsc_Access_Click(0)

        Me.Enabled = True

        ocsc_Access_0.Enabled = True

        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Runs one inquiry: it validates the inputs, then sends, stores and shows the results through
    ''' pnss_SyoninKekka, then removes the received file. Nothing is sent when pnfs_InputCheck
    ''' fails.
    ''' </summary>
    Private Sub ocsc_Access_Click(ByRef Index As Integer)
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim StatusFile As String

        ' Copied before validation because pnfs_SetTusin and pnfs_SetIrai1 read the kind from
        ' cdz_GOM.vgs_FuriSyu, not from the combo.
        cdz_GOM.vgs_FuriSyu = Compatibility.VB6.GetItemString(ocob_Syokai, ocob_Syokai.SelectedIndex)

        'Length Check
        If Not pnfs_InputCheck() Then
            PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        Call pnss_SyoninKekka()


        StatusFile = cdz_Common.vgs_Path & "FRECEIVE"
        ' FRECEIVE is deleted after processing unless vgs_FReceiveFSendLeftFlag is set. The
        ' File.Exists test keeps Kill from being called on a file that is not there.
        If Not cdz_Common.vgs_FReceiveFSendLeftFlag And System.IO.File.Exists(StatusFile) Then
            Kill(StatusFile)
        End If

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' pnss_End1 clears the inputs and closes cdz_GOM.vgo_Tusin, and closeBtn is set so
    ''' FM_IKM08_FormClosing does not refuse the Close. The screen opened afterwards depends on the
    ''' subsystem: FM_IKM05 for 総合振込, FM_KYM05 for 給与・賞与, and none for any other value.
    ''' </summary>
    Private Sub ocmd_Sosin_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_Sosin.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Call pnss_End1()

        Me.closeBtn = True
        Me.Close()

        Select Case cdz_GOM.vgs_GOM_SubSystem
            Case "総合振込"
                FM_IKM05.Show()
            Case "給与・賞与"
                FM_KYM05.Show()
            Case Else
        End Select

        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Same sequence as ocmd_Sosin_Click, ending on FM_IKM06 or FM_KYM06 for the subsystem.
    ''' </summary>
    Private Sub ocmd_Syokai_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_Syokai.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Call pnss_End1()

        Me.closeBtn = True
        Me.Close()

        Select Case cdz_GOM.vgs_GOM_SubSystem
            Case "総合振込"
                FM_IKM06.Show()
            Case "給与・賞与"
                FM_KYM06.Show()
            Case Else
        End Select

        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Same sequence, returning to FM_IKM01 or FM_KYM01. That form is set Enabled before Show so it
    ''' accepts input when it reappears.
    ''' </summary>
    Private Sub ocmd_Syukin_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_Syukin.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Call pnss_End1()

        Me.closeBtn = True
        Me.Close()

        Select Case cdz_GOM.vgs_GOM_SubSystem
            Case "総合振込"
                FM_IKM01.Enabled = True
                FM_IKM01.Show()
            Case "給与・賞与"
                FM_KYM01.Enabled = True
                FM_KYM01.Show()
            Case Else
        End Select

        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' SelectedIndex becomes -1 when pnss_End1 clears the combo, and the handler then stops before
    ''' any lookup. Otherwise the chosen item's data goes to pfss_GetObvatroCenterInfo. The
    ''' GinkoCenter, CallCenter and Site values then go to olbl_Ginko, olbl_Call and olbl_Aite, and
    ''' ocbo_Toho is refilled for the olbl_Ginko code. pnfs_InputCheck later requires both this
    ''' combo and ocbo_Toho to have a selection.
    ''' </summary>
    Private Sub ocob_Sikibetu_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocob_Sikibetu.SelectedIndexChanged
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Dim GinkoCenter As String
        Dim CallCenter As String
        Dim Site As String

        If ocob_Sikibetu.SelectedIndex = -1 Then
            PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        Call cdz_Common2.pfss_GetObvatroCenterInfo(Compatibility.VB6.GetItemData(ocob_Sikibetu, ocob_Sikibetu.SelectedIndex), GinkoCenter, CallCenter, Site)

        olbl_Ginko.Text = GinkoCenter
        olbl_Call.Text = CallCenter
        olbl_Aite.Text = Site

        Call cdz_Common2.pfss_SetCompanyCodeList(ocbo_Toho, olbl_Ginko.Text)

        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_End_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_End_0.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Call ocsc_End_Click(0)

        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' pnss_End1 runs first so that cdz_GOM.vgo_Tusin is closed before cdz_GOM.pfss_End and
    ''' Application.Exit. Application.Exit closes forms with CloseReason.ApplicationExitCall, so
    ''' FM_IKM08_FormClosing lets this form close even though closeBtn is still False.
    ''' </summary>
    Private Sub ocsc_End_Click(ByRef Index As Integer)
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        'End Button Process
        Call pnss_End1()
        Call cdz_GOM.pfss_End()

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        Call System.Windows.Forms.Application.Exit()
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub otxt_Ansyo_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_Ansyo.Enter
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        '初期選択は入力されている文字列を反転
        otxt_Ansyo.SelectionStart = 0
        otxt_Ansyo.SelectionLength = Len(otxt_Ansyo.Text)

        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub otxt_SiteiBi_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_SiteiBi.Enter
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        '初期選択は入力されている文字列を反転
        otxt_SiteiBi.SelectionStart = 0
        otxt_SiteiBi.SelectionLength = Len(otxt_SiteiBi.Text)

        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub otxt_SiteiTuki_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_SiteiTuki.Enter
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        '初期選択は入力されている文字列を反転
        otxt_SiteiTuki.SelectionStart = 0
        otxt_SiteiTuki.SelectionLength = Len(otxt_SiteiTuki.Text)

        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub otxt_SosinBi_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_SosinBi.Enter
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        '初期選択は入力されている文字列を反転
        otxt_SosinBi.SelectionStart = 0
        otxt_SosinBi.SelectionLength = Len(otxt_SosinBi.Text)

        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub otxt_SosinTuki_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_SosinTuki.Enter
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        '初期選択は入力されている文字列を反転
        otxt_SosinTuki.SelectionStart = 0
        otxt_SosinTuki.SelectionLength = Len(otxt_SosinTuki.Text)

        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '************************************************************************
    '＊＊機能概要：文字列中に全角数字が１つでもある場合は TRUE 返す
    '＊＊返り値　：全角数字があれば True
    '＊＊機能詳細：全角の０〜９を探す
    '＊＊備　考　：
    '************************************************************************
    Private Function pnfs_IsZenkakuSuuji(ByRef vvs_str As String) As Boolean
        ' Checks for each full-width digit ０ to ９ with InStr and returns True at the first one
        ' found. A string with none, including an empty one, gives False. For example, "１23" stops
        ' at the second array entry and returns True. pnfs_InputCheck runs this after the
        ' IsNumeric test, so a company code that passed that test is still rejected when it
        ' contains full-width digits.
        Dim arr_suuji(10) As String
        Dim vl_idx As Integer

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        arr_suuji(0) = "０"
        arr_suuji(1) = "１"
        arr_suuji(2) = "２"
        arr_suuji(3) = "３"
        arr_suuji(4) = "４"
        arr_suuji(5) = "５"
        arr_suuji(6) = "６"
        arr_suuji(7) = "７"
        arr_suuji(8) = "８"
        arr_suuji(9) = "９"

        For vl_idx = 0 To 9
            If InStr(vvs_str, arr_suuji(vl_idx)) <> 0 Then
                pnfs_IsZenkakuSuuji = True
                PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Function
            End If
        Next

        pnfs_IsZenkakuSuuji = False

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Function

    ''' <summary>
    ''' Validates the screen in a fixed order and stops at the first failure: it shows the message,
    ''' selects the control at fault and returns False. It returns True only when every check
    ''' passes. The company code must be non-empty, numeric, free of full-width digits and exactly
    ''' 10 bytes long as measured by AnsiLenB, so ten half-width digits pass.
    ''' </summary>
    Private Function pnfs_InputCheck() As Boolean
        Dim errmsg As String

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        pnfs_InputCheck = False

        If ocob_Sikibetu.SelectedIndex = -1 Then
            Call cdz_Common.pfss_ErrMsg(9465)
            ocob_Sikibetu.Select()
            PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)

            PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

        If ocbo_Toho.SelectedIndex = -1 Then
            Call cdz_Common.pfss_ErrMsg(7129)
            ocbo_Toho.Select()
            PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)

            PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

        If ocob_Kaisya.Text = "" Then
            Call cdz_Common.pfss_ErrMsg(7179)
            ocob_Kaisya.Select()
            PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)

            PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

        If IsNumeric(ocob_Kaisya.Text) = False Then
            Call cdz_Common.pfss_ErrMsg(7127)
            ocob_Kaisya.Select()
            PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)

            PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

        If pnfs_IsZenkakuSuuji(ocob_Kaisya.Text) = True Then
            Call cdz_Common.pfss_ErrMsg(7180)
            ocob_Kaisya.Select()
            PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)

            PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

        If PCBank.FBWCommon.AnsiUtils.AnsiLenB(ocob_Kaisya.Text) <> 10 Then
            Call cdz_Common.pfss_ErrMsg(7082)
            ocob_Kaisya.Select()
            PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)

            PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

        ' From here to On Error GoTo 0, any runtime error jumps to Err_Renamed, which is how an
        ' impossible date is reported, since DateValue throws on one. The sending date from
        ' pffs_GetSosinBi is prefixed with the current year, so a value of 13/01 becomes that year
        ' followed by /13/01 and fails. errmsg is set just before each DateValue so the handler
        ' knows which field caused the error.
        On Error GoTo Err_Renamed
        vms_SosinBi = cdz_GOM.pffs_GetSosinBi()

        If vms_SosinBi <> "" Then
            errmsg = "入力された送信日が無効です。"
            Call DateValue(CStr(Year(Now)) & "/" & vms_SosinBi)
        End If

        ' A result of 1 from pffs_CheckZenkakuGou rejects the field. In that case this method
        ' shows no message of its own; it only selects the field and returns False.
        If cdz_GOM.pffs_CheckZenkakuGou(otxt_SosinTuki.Text) = 1 Then
            otxt_SosinTuki.Select()
            PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)

            PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

        If cdz_GOM.pffs_CheckZenkakuGou(otxt_SosinBi.Text) = 1 Then
            otxt_SosinBi.Select()
            PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)

            PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

        ' The transfer-specified date gets the same year-prefixed DateValue check. errmsg is
        ' switched first, so a failure here reports message 2095 and selects otxt_SiteiTuki.
        vms_FuriSiteiBi = cdz_GOM.pffs_GetFuriSiteiBi()

        If vms_FuriSiteiBi <> "" Then
            errmsg = "入力された振込指定日が無効です。"
            Call DateValue(CStr(Year(Now)) & "/" & vms_FuriSiteiBi)
        End If

        If cdz_GOM.pffs_CheckZenkakuGou(otxt_SiteiTuki.Text) = 1 Then
            otxt_SiteiTuki.Select()
            PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)

            PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

        If cdz_GOM.pffs_CheckZenkakuGou(otxt_SiteiBi.Text) = 1 Then
            otxt_SiteiBi.Select()
            PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)

            PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If
        ' Error trapping ends here, so a failure inside pffs_CheackTusin does not reach
        ' Err_Renamed. The password check that follows rejects the field when pffs_CheackTusin
        ' returns False.
        On Error GoTo 0

        If cdz_Common.pffs_CheackTusin(otxt_Ansyo.Text, True) = False Then
            otxt_Ansyo.Select()
            PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)

            PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

        pnfs_InputCheck = True

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        Exit Function

' Reached only from the date range above. errmsg still holds the last text assigned to it. An
' error after the sending date check and before the transfer date check is therefore reported as
' an invalid sending date, and an error before errmsg is first set falls to the MsgBox with the
' raw error text. The result stays False from its first assignment.
Err_Renamed:
        If errmsg <> "" Then
            If errmsg = "入力された送信日が無効です。" Then
                Call cdz_Common.pfss_ErrMsg(2096)
                otxt_SosinTuki.Select()
            Else
                Call cdz_Common.pfss_ErrMsg(2095)
                otxt_SiteiTuki.Select()
            End If
            Err.Clear()
        Else
            MsgBox(ErrorToString(Err.Number))
        End If
        PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Function

    ''' <summary>
    ''' Prepares the form: it opens 通信情報TBL into the shared cdz_GOM.vgo_Tusin, loads the company
    ''' code list and fills ocob_Syokai for the current subsystem. 総合振込 and any unknown subsystem
    ''' get only 総合振込, while 給与・賞与 gets 給与振込 and 賞与振込. Index 0 is always selected, so
    ''' ocsc_Access_Click has a kind to copy.
    ''' </summary>
    Public Sub pfss_Start1()
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        ' vgo_Tusin stays open until pnss_End1 closes it. Every navigation path calls pnss_End1
        ' before closing the form, except pnss_ShowSyokai, which closes vgo_Tusin itself.
        cdz_GOM.vgo_Tusin = cdz_Common.vgo_DB.Execute("通信情報TBL")

        '2000/07/02 検索時、口座名義テーブルの当方センター確認コードを条件に追加する
        Call pnss_GetKaisyaCode()

        ocob_Syokai.Items.Clear()

        Select Case cdz_GOM.vgs_GOM_SubSystem
            Case "総合振込"
                ocob_Syokai.Items.Add("総合振込")
                ocob_Syokai.SelectedIndex = 0
            Case "給与・賞与"
                ocob_Syokai.Items.Add("給与振込")
                ocob_Syokai.Items.Add("賞与振込")
                ocob_Syokai.SelectedIndex = 0
            Case Else
                ocob_Syokai.Items.Add("総合振込")
                ocob_Syokai.SelectedIndex = 0
        End Select

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Returns the screen to its empty state and closes cdz_GOM.vgo_Tusin. Setting ocbo_Toho's
    ''' index to -1 can raise its SelectedIndexChanged and rerun pnss_GetKaisyaCode with the labels
    ''' already blank. ocob_Kaisya is cleared again right after, so the form ends empty either way.
    ''' ocob_Syokai is emptied too, and only pfss_Start1 refills it.
    ''' </summary>
    Private Sub pnss_End1()
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        olbl_Aite.Text = ""
        olbl_Call.Text = ""
        olbl_Ginko.Text = ""
        ocbo_Toho.SelectedIndex = -1
        ocob_Sikibetu.SelectedIndex = -1

        ocob_Kaisya.Items.Clear()
        ocob_Syokai.Items.Clear()

        ocob_Kaisya.Text = ""
        otxt_SosinTuki.Text = ""
        otxt_SosinBi.Text = ""
        otxt_SiteiTuki.Text = ""
        otxt_SiteiBi.Text = ""
        otxt_Ansyo.Text = ""

        cdz_GOM.vgo_Tusin.Close()

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''************************************************************************
    ''＊＊機能概要：会社コード取得
    ''＊＊返り値　：なし
    ''＊＊機能詳細：
    ''＊＊備　考　：
    ''************************************************************************
    '2001/11/xx 返り値無し。リストは口座登録番号の小さい会社コードの表示順を採用する
    '2000/07/02(日) 当方センターコードが条件指定されていない不具合を修正
    Private Sub pnss_GetKaisyaCode()
        ' Fills ocob_Kaisya with the company codes that match the bank center code in olbl_Ginko
        ' and the 当方センター確認コード in ocbo_Toho.Text. The query joins 口座名義TBL to 通信情報TBL on the bank
        ' center code and to 会社コードTBL on the registration number. Its three OR branches differ
        ' only in 科目コード (1, 2 or 9), and each requires センター識別 1 or 2. Grouping by 会社コード gives one
        ' row per code, sorted by code, with First choosing one registration number for it.
        Dim Rs As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim Rs2 As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim SQL As String

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        SQL = " SELECT DISTINCT First(会社コードTBL.口座登録番号)"
        SQL = SQL & "  AS 口座登録番号の先頭,"
        SQL = SQL & "  会社コードTBL.会社コード"
        SQL = SQL & " FROM (口座名義TBL INNER JOIN 通信情報TBL ON 口座名義TBL.銀行センター確認コード = 通信情報TBL.銀行センター確認コード)"
        SQL = SQL & "  INNER JOIN 会社コードTBL ON 口座名義TBL.口座登録番号 = 会社コードTBL.口座登録番号"

        '総合振込(１支店）(単方センター確認コード=口座の当方センター確認コード）
        SQL = SQL & "  WHERE (((通信情報TBL.センター識別)=1 OR (通信情報TBL.センター識別)=2 )"
        SQL = SQL & "  AND ((口座名義TBL.科目コード)=1)"
        SQL = SQL & "  AND ((通信情報TBL.銀行センター確認コード)='" & Replace(olbl_Ginko.Text, "'", "''") & "')"
        SQL = SQL & "  AND ((口座名義TBL.当方センター確認コード)='" & Replace(ocbo_Toho.Text, "'", "''") & "'))"

        '給与・賞与（単方センター確認コード=口座の当方センター確認コード）
        SQL = SQL & "  OR (((通信情報TBL.センター識別)=1 OR (通信情報TBL.センター識別)=2 )"
        SQL = SQL & "  AND ((口座名義TBL.科目コード)=2)"
        SQL = SQL & "  AND ((通信情報TBL.銀行センター確認コード)='" & Replace(olbl_Ginko.Text, "'", "''") & "')"
        SQL = SQL & "  AND ((口座名義TBL.当方センター確認コード)='" & Replace(ocbo_Toho.Text, "'", "''") & "'))"

        '給与・賞与（単方センター確認コード=口座の当方センター確認コード）
        SQL = SQL & "  OR (((通信情報TBL.センター識別)=1 OR (通信情報TBL.センター識別)=2 )"
        SQL = SQL & "  AND ((口座名義TBL.科目コード)=9)"
        SQL = SQL & "  AND ((通信情報TBL.銀行センター確認コード)='" & Replace(olbl_Ginko.Text, "'", "''") & "')"
        SQL = SQL & "  AND ((口座名義TBL.当方センター確認コード)='" & Replace(ocbo_Toho.Text, "'", "''") & "'))"

        SQL = SQL & " GROUP BY 会社コードTBL.会社コード"
        SQL = SQL & " ORDER BY 会社コードTBL.会社コード"

        Rs = cdz_Common.vgo_DB.Execute(SQL)

        '会社コードコンボボックスにセット
        Rs2 = Rs
        ' Text and memo are cleared before the refill, so a code typed for the previous selection
        ' does not stay with the new list.
        ocob_Kaisya.Text = ""
        olbl_Memo.Text = ""
        ocob_Kaisya.Items.Clear()
        While Not Rs2.EOF
            ' Each item shows the company code and carries the registration number as item data,
            ' which ocob_Kaisya_SelectedIndexChanged passes to pnfs_MemoGet. Rs2 refers to the
            ' same recordset as Rs, so closing Rs2 closes the recordset opened above.
            Call ocob_Kaisya.Items.Add(New Compatibility.VB6.ListBoxItem(Rs2.Fields("会社コード").Value, Rs2.Fields("口座登録番号の先頭").Value))
            Rs2.MoveNext()
        End While
        Rs2.Close()
        Rs2 = Nothing

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    ''' <summary>
    ''' Runs the send-and-store sequence after validation. It fills RirekiInfo, deletes the earlier
    ''' communication and status files and sends through pnfs_SetTusin. It then writes the received
    ''' lines with pnfs_MakeDB and, on success, hands the dates stored by pnfs_InputCheck to
    ''' pnss_ShowSyokai, which leaves this screen.
    ''' </summary>
    Private Sub pnss_SyoninKekka()
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim HOKOKU_FLG As Boolean
        Dim RetCode As Integer
        Dim ProgramName As String

        ' StackFrame(1) is the method that called this one, and its module name is the file name
        ' of the executable containing that method. The ProgramID written to history therefore
        ' depends on which program runs this form; any other file name leaves ProgramID empty.
        Dim failedInfo As New StackFrame(1)


        'モジュール名にて実行元のModuleを指定
        Dim method As Reflection.MethodBase = failedInfo.GetMethod
        Select Case method.Module.Name
            Case SOUFURI
                ProgramName = "FM_IKM08"
            Case KYUYO
                ProgramName = "FM_KYM08"
            Case Else
                ProgramName = "" 'ここに入ることは無いはず
        End Select


        With RirekiInfo
            .UseDateTime = Now
            .UserID = cdz_Common.vgs_UserID
            .ProgramID = ProgramName 'モジュール名から取得
            .OperateID = "130"
        End With


        HOKOKU_FLG = cdz_GOM.pffs_DeleteTusinFile() '通信ファイル(FSEND,FRECEIVE)の削除

        HOKOKU_FLG = cdz_GOM.pffs_DeleteStatusFile() '処理結果ファイル(STATUS)の削除


        'ファイル送信、通信ファイル作成
        HOKOKU_FLG = pnfs_SetTusin(RetCode)

        ' When the send fails with RetCode 1, the access button and the password field are enabled
        ' again and focus goes to the password, with no history written. Any other code writes a
        ' failure record (ResultID 9) and selects the password field. In both cases pnfs_MakeDB is
        ' not called.
        If HOKOKU_FLG = False Then
            Select Case RetCode
                Case 1
                    ocsc_Access_0.Enabled = True
                    ocsc_Access_0.Select()
                    otxt_Ansyo.Enabled = True
                    otxt_Ansyo.Focus()
                    PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                    Exit Sub

                Case Else
                    RirekiInfo.UseDateTime = Now
                    RirekiInfo.ResultID = "9"
                    Call PCBank.FBWCommon.RirekiLog.pfss_RirekiJoho(RirekiInfo)

                    otxt_Ansyo.Select()
                    PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                    Exit Sub
            End Select
        End If

        'データベースへ書き込む
        HOKOKU_FLG = pnfs_MakeDB()

        ' When pnfs_MakeDB returns False after reading the file, the ResultID 0 record it wrote is
        ' followed by this ResultID 9 record.
        If HOKOKU_FLG = False Then
            RirekiInfo.UseDateTime = Now
            RirekiInfo.ResultID = "9"
            Call PCBank.FBWCommon.RirekiLog.pfss_RirekiJoho(RirekiInfo)

            PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        Else
            ' vms_FuriSiteiBi and vms_SosinBi were stored by pnfs_InputCheck from the same getters
            ' that pnfs_SetTusin used, so the result screen is queried with the dates that were
            ' sent.
            Call pnss_ShowSyokai(vms_FuriSiteiBi, vms_SosinBi)


            PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        End If

    End Sub

    ''************************************************************************
    ''＊＊機能概要：ファイルセット
    ''＊＊返り値　：通信結果
    ''＊＊機能詳細：
    ''＊＊備　考　：
    ''************************************************************************
    Private Function pnfs_SetTusin(ByRef RetCode As Integer) As Boolean
        ' Builds the send parameters for FileSend.pffs_FileSend and returns whether
        ' pffs_TusinRetCdChk accepts the return code. The raw code goes back through RetCode so
        ' pnss_SyoninKekka can handle code 1 separately. The service number follows
        ' cdz_GOM.vgs_FuriSyu, with one value for each of the three kinds and none assigned for
        ' any other text.
        Dim Furi_siteibi As String
        Dim Sosin_bi As String
        Dim Ansyou As String

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim ts As FileSend.Send_Global

        Sosin_bi = cdz_GOM.pffs_GetSosinBi() '7/29
        Furi_siteibi = cdz_GOM.pffs_GetFuriSiteiBi() '7/29
        Ansyou = otxt_Ansyo.Text

        Select Case cdz_GOM.vgs_FuriSyu
            Case "総合振込"
                ts.ServiceNum = 214
            Case "給与振込"
                ts.ServiceNum = 224
            Case "賞与振込"
                ts.ServiceNum = 234
            Case Else
        End Select

        ts.CenterCode1 = olbl_Ginko.Text
        ts.CenterCode2 = ocbo_Toho.Text

        '暗証番号(6byte) 左詰め
        ts.PassWord1 = PCBank.FBWCommon.AnsiUtils.AnsiLeftB(Ansyou, 6)
        ts.PassWord2 = PCBank.FBWCommon.AnsiUtils.AnsiLeftB(Ansyou, 6)

        ' A blank transfer-specified date is sent as 0000. Otherwise the date is sent as four
        ' digits, month then day, so the fifth of March becomes 0305. The sending date below
        ' follows the same rule.
        If Furi_siteibi = "" Then
            ts.date1 = "0000"
        Else
            ts.date1 = Compatibility.VB6.Format(cdz_GOM.pffs_GetFuriSiteiBi(), "mmdd")
        End If

        If Sosin_bi = "" Then
            ts.date2 = "0000"
        Else
            ts.date2 = Compatibility.VB6.Format(cdz_GOM.pffs_GetSosinBi(), "mmdd")
        End If

        ts.SendProc = 3
        ts.ItakuCode = ocob_Kaisya.Text

        RetCode = FileSend.pffs_FileSend(Me, ts)

        ' Activate brings this form back to the front after the send.
        Call Me.Activate()

        pnfs_SetTusin = cdz_GOM.pffs_TusinRetCdChk(RetCode)

        'For Debug
        cdz_GOM.vgu_Tusin = ts '通信結果退避

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Function

    ''' <summary>
    ''' Builds a HOKOKU_HOST record for the selected company and dates and passes it, with the FSEND
    ''' path, to cdz_GOM.pffs_CngAnsyo, returning that call's result. SoDataSyu follows the inquiry
    ''' kind: 給与振込 gives 11, 賞与振込 gives 12, and 総合振込 or any other text gives 21.
    ''' </summary>
    Public Function pnfs_SetIrai1() As Boolean
        Dim ts As cdz_GOM.HOKOKU_HOST
        Dim AutoHokoku As Boolean

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        ts.DataKu = "1"

        Select Case cdz_GOM.vgs_FuriSyu
            Case "給与振込"
                ts.SoDataSyu = "11"
            Case "賞与振込"
                ts.SoDataSyu = "12"
            Case "総合振込"
                ts.SoDataSyu = "21"
            Case Else
                ts.SoDataSyu = "21"
        End Select

        ts.CodeKu = "0"

        '委託者コード(10BYTE)
        ts.ItakuCode = PCBank.FBWCommon.AnsiUtils.AnsiLeftB(Compatibility.VB6.GetItemString(ocob_Kaisya, ocob_Kaisya.SelectedIndex) & Space(10), 10)

        '振込指定日(8BYTE)
        If cdz_GOM.pffs_GetFuriSiteiBi() = "" Then
            ' A blank date becomes eight spaces. Otherwise the full year, month and day are
            ' written as eight digits, as for DataTenBi below.
            ts.NofuKigen = Space(8)
        Else
            ts.NofuKigen = Compatibility.VB6.Format(cdz_GOM.pffs_GetFuriSiteiBi(), "yyyymmdd")
        End If

        '依頼人ＭＥＭＯ７. １ページで使用
        If cdz_GOM.pffs_GetSosinBi() = "" Then
            ts.DataTenBi = Space(8)
        Else
            ts.DataTenBi = Compatibility.VB6.Format(cdz_GOM.pffs_GetSosinBi(), "yyyymmdd")
        End If

        ' The remaining fields are filled with spaces to the width each Space call gives; only
        ' GinkoCode and GinkoName carry fixed text.
        ts.IraiMei = Space(40)
        ts.GinkoCode = "0009"
        ts.GinkoName = "ｽﾐﾄﾓ" + Space(11)
        ts.SitenCode = Space(4)
        ts.SitenName = Space(15)
        ts.YokinSyu = Space(1)
        ts.KozaNo = Space(8)
        ts.GoukeiKen = Space(7)
        ts.GoukeiKin = Space(15)
        ts.SudeGoukeiKen = Space(7)
        ts.SudeGoukeiKin = Space(15)
        ts.TuikaGoukeiKen = Space(7)
        ts.TuikaGoukeiKin = Space(15)
        ts.HokokuJo = Space(1)
        ts.OldAnsyu = Space(6)
        ts.NewAnsyo = Space(6)
        ts.Dumy = Space(4)

        AutoHokoku = cdz_GOM.pffs_CngAnsyo(ts, cdz_Common.vgs_Path & "FSEND")

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

        pnfs_SetIrai1 = AutoHokoku

    End Function

    ''************************************************************************
    ''＊＊機能概要：データベース作成
    ''＊＊返り値　：成否
    ''＊＊機能詳細：
    ''＊＊備　考　：
    ''************************************************************************

    Public Function pnfs_MakeDB() As Boolean
        ' Reads the FRECEIVE file line by line into 合計報告TBL and returns True only when the table
        ' has rows afterwards. Each error label closes only what is open at its point: Err_Renamed
        ' before the file is open, Err_Renamed_1 once the file is open, and Err_Renamed_2 once the
        ' recordset is open as well.
        Dim ts As cdz_GOM.HOKOKU_HOST


        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim Rs As FTRLibrary.PCBank.FBWCommon.DB.Recordset

        '受信ファイルのオープン
        Dim F As Integer
        ' FreeFile picks an unused file number, so FileOpen does not clash with files opened
        ' elsewhere.
        F = FreeFile()
        On Error GoTo Err_Renamed
        FileOpen(F, cdz_Common.vgs_Path & "FRECEIVE", OpenMode.Input)
        On Error GoTo 0

        '合計報告テーブルまでのレコードセットを作成する
        On Error GoTo Err_Renamed_1
        Rs = cdz_Common.vgo_DB.Execute("合計報告TBL")
        On Error GoTo 0

        Dim S As String
        Dim SyoninFlg As Boolean
        Dim FRead As Integer
        ' pffs_SyoninAllDelete is called on the recordset before the first line is read.
        SyoninFlg = cdz_GOM.pffs_SyoninAllDelete(Rs)

        '受信ファイルのデータをループさせる
        FRead = 0
        ' Each line is parsed into ts by pffs_SyokaiToken and inserted through pffs_SyoninInsert,
        ' together with the trimmed company code and RirekiInfo, and FRead counts the lines. The
        ' handler set inside the loop stays active after it, so failures in Requery or RecordCount
        ' also go to Err_Renamed_2. An empty file never enters the loop and leaves error trapping
        ' off.
        Do While Not EOF(F)
            On Error GoTo Err_Renamed_2
            'レコードを取得する
            S = LineInput(F)

            '招金通知を解析して、Ｔ構造体に値を設定する
            SyoninFlg = cdz_GOM.pffs_SyokaiToken(S, ts)

            RirekiInfo.OtherInfo = ocob_Kaisya.Text 'カラだと困る？

            SyoninFlg = cdz_GOM.pffs_SyoninInsert(Rs, ts, Trim(ocob_Kaisya.Text), RirekiInfo)
            FRead = FRead + 1
        Loop

        ' With more than one line, the date and totals are cleared and OtherInfo gives the line
        ' count, so three lines give 3件結果照会. With a single line they keep whatever the loop left.
        If FRead > 1 Then '照会結果が2件以上の時は、件数を入れておく
            With RirekiInfo
                .FurikomiDate = Nothing
                .TotalCount = Nothing
                .TotalValue = Nothing
                .OtherInfo = FRead & "件結果照会"
            End With
        End If

        ' ResultID 0 is written as soon as the file has been read, before the row count check
        ' below.
        RirekiInfo.UseDateTime = Now
        RirekiInfo.ResultID = "0"
        Call PCBank.FBWCommon.RirekiLog.pfss_RirekiJoho(RirekiInfo)


        ' Requery reloads the recordset so that RecordCount includes the rows inserted above.
        ' MoveFirst is skipped when the set is empty.
        Rs.Requery()

        If Not Rs.EOF Then Rs.MoveFirst()

        If Rs.RecordCount <= 0 Then
            Call cdz_Common.pfss_ErrMsg(7051)
            pnfs_MakeDB = False
        Else
            pnfs_MakeDB = True
        End If

        'ファイルのクローズ
        FileClose()

        Rs.Close()

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        Exit Function

' Reached when FRECEIVE cannot be opened, so there is nothing to close yet.
Err_Renamed:
        MsgBox("Error Number " & Err.Number & ":" & ErrorToString(Err.Number))
        pnfs_MakeDB = False
        PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        Exit Function

' Reached when 合計報告TBL cannot be opened. The received file is already open, and FileClose with no
' argument closes every file opened with FileOpen, including F.
Err_Renamed_1:
        FileClose()
        MsgBox("Error Number " & Err.Number & ":" & ErrorToString(Err.Number))
        pnfs_MakeDB = False
        PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        Exit Function

' Reached from the read loop or the steps after it. Both the file and the recordset are closed
' before the error is reported.
Err_Renamed_2:
        FileClose()
        Rs.Close()
        MsgBox("Error Number " & Err.Number & ":" & ErrorToString(Err.Number))
        pnfs_MakeDB = False
        PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Function

    ''' <summary>
    ''' Prepares cdz_GOM.vgu_GouMei and vgu_GouIch for the result screens and leaves this form. Both
    ''' get the company code, this form's name as CallForm and the two dates. vgu_GouMei's year
    ''' fields are set to the current year, the same year pnfs_InputCheck put in front of the dates
    ''' when it validated them.
    ''' </summary>
    Public Sub pnss_ShowSyokai(ByRef vvs_Furi As String, ByRef vvs_Sosin As String)
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        cdz_GOM.vgu_GouMei.Irainin = ""

        cdz_GOM.vgu_GouMei.KaisyaCd = ocob_Kaisya.Text
        cdz_GOM.vgu_GouMei.KouGin = ""
        cdz_GOM.vgu_GouMei.Siten = ""
        cdz_GOM.vgu_GouMei.Yokin = 0 ' 入力関数ではの科目読み飛ばすため
        cdz_GOM.vgu_GouMei.KozaNo = 0 ' 口座番号も読み飛ばされるため

        cdz_GOM.vgu_GouMei.CallForm = "FM_IKM08" '前の画面の名前
        cdz_GOM.vgu_GouMei.QueryName = cdz_GOM.cgs_qSYUKEI_GKM1 ' 呼ばれる関数が区別している

        cdz_GOM.vgu_GouMei.NofuKigen = vvs_Furi
        cdz_GOM.vgu_GouMei.SosinBi = vvs_Sosin

        cdz_GOM.vgu_GouMei.FuriSiteiNen = Year(Today)
        cdz_GOM.vgu_GouMei.SosinNen = Year(Today)

        cdz_GOM.vgu_GouIch.KaisyaCd = ocob_Kaisya.Text
        cdz_GOM.vgu_GouIch.CallForm = "FM_IKM08"
        cdz_GOM.vgu_GouIch.NofuKigen = vvs_Furi
        cdz_GOM.vgu_GouIch.SosinBi = vvs_Sosin

        ' The list query name depends on which dates were entered. Neither gives Q_GKM2_S一覧集計,
        ' only the sending date adds 送信, only the transfer date adds 振込, and both leave it empty.
        If vvs_Furi = "" Then
            If vvs_Sosin = "" Then
                cdz_GOM.vgu_GouIch.QueryName = "Q_GKM2_S一覧集計" ' 呼ばれる関数が区別している
            Else
                cdz_GOM.vgu_GouIch.QueryName = "Q_GKM2_S一覧集計送信" ' 呼ばれる関数が区別している
            End If
        Else
            If vvs_Sosin = "" Then
                cdz_GOM.vgu_GouIch.QueryName = "Q_GKM2_S一覧集計振込" ' 呼ばれる関数が区別している
            Else
                cdz_GOM.vgu_GouIch.QueryName = ""
            End If
        End If

        ' vgo_Tusin is closed here and not through pnss_End1, so the entries stay on the form
        ' until it closes.
        cdz_GOM.vgo_Tusin.Close()

        ' An empty query name (both dates given) goes to FM_IKM10; any other name goes to
        ' FM_IKM09. closeBtn is set so the Close is not refused. Closing first also runs
        ' FM_IKM08_FormClosed, which closes FM_IKM09 through FM_IKM12 before the next screen is
        ' shown, and DoEvents lets pending messages from the close run. FM_IKM10 is started after
        ' Show, and FM_IKM09 before it.
        If cdz_GOM.vgu_GouIch.QueryName = "" Then
            Me.closeBtn = True
            Me.Close()
            System.Windows.Forms.Application.DoEvents()
            FM_IKM10.Show()
            FM_IKM10.pfss_Start3()
            System.Windows.Forms.Application.DoEvents()
            FM_IKM10.Activate()

        Else
            Me.closeBtn = True
            Me.Close()
            System.Windows.Forms.Application.DoEvents()
            FM_IKM09.pfss_Start2()
            FM_IKM09.Show()
            System.Windows.Forms.Application.DoEvents()
            FM_IKM09.Activate()
        End If

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
End Class
