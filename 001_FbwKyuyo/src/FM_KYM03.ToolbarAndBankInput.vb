' Handles this entry form's toolbar buttons and checks and looks up the bank and branch codes the
' user types. Each button's Click handler logs and passes a fixed index to oscs_ToolButton_Click,
' which runs entry, copy, delete, zero-amount, record navigation, search dialogs, exit and the
' bank/branch picker. Most actions first need pnss_SaveCheck to return True. The bank and branch
' code fields share vms_ChangeFlag, vms_ErrorFLG and the remembered values vms_BankSearch and
' vms_BranchSearch1 to 3. Enter records the current code, and Leave checks the code and reruns the
' CDZ_BANK lookup only when the code differs from the recorded one, then records the new code.
Option Strict Off
Option Explicit On

Imports FTRLibrary.PCBank.FBWCommon.DB
Imports Microsoft.VisualBasic.Compatibility
Imports Microsoft.VisualBasic.Compatibility.VB6

Imports PCBank.FBWCommon


Partial Friend Class FM_KYM03
    Inherits PCBank.FBWCommon.BaseForm

    '↓↓ショートカットキー対応 2008/08/07 ↓↓
    '↑↑ショートカットキー対応 2008/08/07 ↑↑

    '↓↓PC-BANK TASK No.1619 2021/10/27 CHANGE START↓↓
    '↑↑PC-BANK TASK No.1619 2021/10/27 CHANGE END↑↑

    '↓↓PC-BANK 2301-0002 Edit BEGIN
    '↑↑PC-BANK 2301-0002 Edit END

#Region "ツールバー touroku"
    ''' <summary>
    ''' Passes index 3 to the shared dispatcher between start and end log entries; the handlers
    ''' below follow the same pattern and differ only in the index they pass.
    ''' </summary>
    Private Sub oscs_ToolButton_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles oscs_ToolButton_3.Click

        Call TraceLog.InfoLog(vgs_UserID, "開始")

        Call oscs_ToolButton_Click(3)

        Call TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub

    Private Sub oscs_ToolButton_4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles oscs_ToolButton_4.Click

        Call TraceLog.InfoLog(vgs_UserID, "開始")

        Call oscs_ToolButton_Click(4)

        Call TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub

    Private Sub oscs_ToolButton_5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles oscs_ToolButton_5.Click

        Call TraceLog.InfoLog(vgs_UserID, "開始")

        Call oscs_ToolButton_Click(5)

        Call TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub

    Private Sub oscs_ToolButton_6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles oscs_ToolButton_6.Click

        Call TraceLog.InfoLog(vgs_UserID, "開始")

        Call oscs_ToolButton_Click(6)

        Call TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub

    Private Sub oscs_ToolButton_7_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles oscs_ToolButton_7.Click

        Call TraceLog.InfoLog(vgs_UserID, "開始")

        Call oscs_ToolButton_Click(7)

        Call TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub

    Private Sub oscs_ToolButton_8_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles oscs_ToolButton_8.Click

        Call TraceLog.InfoLog(vgs_UserID, "開始")

        Call oscs_ToolButton_Click(8)

        Call TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub

    Private Sub oscs_ToolButton_9_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles oscs_ToolButton_9.Click

        Call TraceLog.InfoLog(vgs_UserID, "開始")

        Call oscs_ToolButton_Click(9)

        Call TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub

    Private Sub oscs_ToolButton_10_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles oscs_ToolButton_10.Click

        Call TraceLog.InfoLog(vgs_UserID, "開始")

        Call oscs_ToolButton_Click(10)

        Call TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub

    Private Sub oscs_ToolButton_11_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles oscs_ToolButton_11.Click

        Call TraceLog.InfoLog(vgs_UserID, "開始")

        Call oscs_ToolButton_Click(11)

        Call TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub

    Private Sub oscs_ToolButton_13_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles oscs_ToolButton_13.Click

        Call TraceLog.InfoLog(vgs_UserID, "開始")

        Call oscs_ToolButton_Click(13)

        Call TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub

    ''' <summary>
    ''' The index is only read, even though it is passed ByRef. Each Case is one toolbar action, and
    ''' an index with no Case does nothing beyond logging.
    ''' </summary>
    Private Sub oscs_ToolButton_Click(ByRef vms_Index As Integer)

        Call TraceLog.DebugLog(vgs_UserID, "開始")

        Dim II As Integer

        ' Set before the Select, so every branch starts with vms_ToolButtonIndex at 999.
        vms_ToolButtonIndex = 999

        Select Case vms_Index
            Case 0

                ' The charge is recomputed only when the transfer amount text is numeric, and this
                ' happens before pnss_Check validates the record.
                If (IsNumeric(otxt_Furikomi.Text) = True And IsDBNull(otxt_BankCD.Text) = False) Then
                    Call pnss_CalcCharge()
                End If

                ' Only after a valid record is stored are toolbar buttons 2 through 9 and the menu
                ' items turned on. The count label is then refreshed from the header recordset's
                ' total field with thousands separators, so 1234 shows as "1,234".
                If pnss_Check() = True Then
                    Call pnss_RecordEntry()

                    For II = 2 To 9
                        oscs_ToolButton(II).Visible = True
                    Next II
                    m_Open.Enabled = True
                    m_Del.Enabled = True
                    m_Clear.Enabled = True
                    m_Head.Enabled = True
                    m_Prev.Enabled = True
                    m_Next.Enabled = True
                    m_Last.Enabled = True
                    m_Search.Enabled = True

                    olbl_meisai_Sum.Text = VB6.Format(vmo_RS_Head.Fields("データ合計件数").Value, "###,##0")
                    otxt_Uketori_kana.Focus()
                End If

            Case 1
                '終了
                If pnss_SaveCheck() = True Then
                    ' The flag is set before Close. After this form is disposed, the parent form
                    ' FM_KYM02 is enabled again and shown.
                    meCloseBtn = True
                    Me.Close()
                    Me.Dispose()
                    FM_KYM02.Enabled = True
                    FM_KYM02.Show()

                End If

            Case 2
                '複写
                If pnss_SaveCheck() = True Then
                    ' Copies into a new record only after the save check passes.
                    Call pnss_RecordAdd()
                End If

            Case 3
                '削除

                If pnss_RecordDel() = True Then
                    ' The details and the count label are refreshed only when pnss_RecordDel
                    ' reports success.
                    Call pfss_DispMeisai_KYM21()
                    olbl_meisai_Sum.Text = VB6.Format(vmo_RS_Head.Fields("データ合計件数").Value, "###,##0")
                End If

            Case 4
                '０円処理
                Call pnss_Money0()

            Case 5
                '先頭
                If pnss_SaveCheck = True Then
                    ' Cases 5 to 8 (first, previous, next, last) all go through the save check,
                    ' then put focus back on the recipient kana field.
                    Call pnss_RecordTop()
                    otxt_Uketori_kana.Focus()
                End If

            Case 6
                '前へ
                If pnss_SaveCheck = True Then
                    Call pnss_RecordPrev()
                    otxt_Uketori_kana.Focus()
                End If

            Case 7
                '次へ
                If pnss_SaveCheck = True Then
                    Call pnss_RecordNext()
                    otxt_Uketori_kana.Focus()
                End If

            Case 8
                '最終
                If pnss_SaveCheck() = True Then
                    Call pnss_RecordLast()
                    otxt_Uketori_kana.Focus()
                End If

            Case 9
                '検索呼出
                If pnss_SaveCheck() = True Then
                    ' Call status is set to 1 and the type label on FMZ_0006 is set to 1 before
                    ' the search dialog opens.
                    otxt_CallStatus.Text = 1
                    FMZ_0006.olbl_shubetu.Text = 1
                    Call pnss_Search()
                End If

            Case 10
                '検索呼出
                otxt_CallStatus.Text = 1
                ' Unlike case 9, this dialog opens with no save check.
                FM_KYS08.ShowDialog()

            Case 11
                '↓↓PC-BANK TASK No.1619 2021/10/27 CHANGE START↓↓
                If pnss_SaveCheck() = True Then

                    Call TraceLog.DebugLog(vgs_UserID, "終了")

                    ' Ends the whole application, not just this form, and only after the save
                    ' check passes.
                    Application.Exit()
                End If
                '↑↑PC-BANK TASK No.1619 2021/10/27 CHANGE END↑↑
            Case 13
                otxt_CallStatus.Text = 1
                ' Opens the bank/branch picker. A ButtonResult of 0 leaves every field as it was.
                ' Any other result fills the bank code, the kana cut to 15 characters, and the
                ' kanji through pnfs_BankKanjiReset with 20. Only result 2 also fills the branch
                ' fields; any other nonzero result clears them.
                FMZ_0007.Instance.ShowSelectBankBranch()


                If FMZ_0007.Instance.ButtonResult <> 0 Then

                    otxt_BankCD.Text = FMZ_0007.Instance.BankCode
                    otxt_BankKN.Text = Strings.Left(FMZ_0007.Instance.BankNameKana, 15)
                    olbl_BankKJ.Text = pnfs_BankKanjiReset(FMZ_0007.Instance.BankNameKanji, 20)
                    If FMZ_0007.Instance.ButtonResult = 2 Then
                        otxt_BranchCD.Text = FMZ_0007.Instance.BranchCode
                        otxt_BranchKN.Text = Strings.Left(FMZ_0007.Instance.BranchNameKana, 15)
                        olbl_BranchKJ.Text = pnfs_BankKanjiReset(FMZ_0007.Instance.BranchNameKanji, 20)
                    Else
                        otxt_BranchCD.Text = ""
                        otxt_BranchKN.Text = ""
                        olbl_BranchKJ.Text = ""
                    End If
                End If

                ' Focus moves to the account-type combo whatever the picker returned. The
                ' remembered search values are then set to the current field contents, so a later
                ' Leave of the bank or branch code field finds them equal and does not rerun the
                ' lookup over the picked names.
                ocbo_Kamoku.Focus()

                '↓↓PC-BANK 2301-0002 Edit BEGIN
                vms_BranchSearch1 = otxt_BankCD.Text
                vms_BranchSearch2 = otxt_BankKN.Text
                vms_BankSearch = otxt_BankCD.Text
                vms_BranchSearch3 = otxt_BranchCD.Text
                '↑↑PC-BANK 2301-0002 Edit END

        End Select

        Call TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub
    ''' <summary>
    ''' Shows FMZ_0006 modally, then copies the ID of vmo_RS_Meisai's current row into vgs_MeisaiNo.
    ''' This needs the recordset to have a current row when the dialog closes.
    ''' </summary>
    Private Sub pnss_Search()

        Call TraceLog.DebugLog(vgs_UserID, "開始")

        FMZ_0006.ShowDialog()
        vgs_MeisaiNo = vmo_RS_Meisai.Fields("ID").Value

        Call TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub

#End Region

#Region "otxt_ginkou_cdテキストボックス"
    ''' <summary>
    ''' Every change to the bank code marks the record as changed, including text set by code such
    ''' as the picker.
    ''' </summary>
    Private Sub otxt_BankCD_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_BankCD.TextChanged

        Call TraceLog.InfoLog(vgs_UserID, "開始")

        '変更中フラグをTrueにセットする
        vms_ChangeFlag = True

        Call TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub

    ''' <summary>
    ''' Selects the four-digit code and records it in vms_BankSearch, which Leave compares against
    ''' to decide whether to look the bank up again. The kana field goes back into the tab order
    ''' until KeyUp decides otherwise.
    ''' </summary>
    Private Sub otxt_BankCD_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_BankCD.Enter

        Call TraceLog.InfoLog(vgs_UserID, "開始")
        With otxt_BankCD
            .SelectionStart = 0
            .SelectionLength = 4
        End With

        '↓↓PC-BANK 2301-0002 Edit BEGIN
        vms_BankSearch = otxt_BankCD.Text
        '↑↑PC-BANK 2301-0002 Edit END
        otxt_BankKN.TabStop = True

        Call TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub

    ''' <summary>
    ''' The Tab key (code 9) returns early, so arriving by Tab does not change TabStop. When exactly
    ''' four characters are present, a lookup result of 1, which Leave treats as a found bank and
    ''' fills the names from, takes the kana field out of the tab order. A result of 0 puts it back,
    ''' and other results leave it unchanged. Any other length restores the tab stop.
    ''' </summary>
    Private Sub otxt_BankCD_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles otxt_BankCD.KeyUp

        Call TraceLog.InfoLog(vgs_UserID, "開始")

        Dim KeyCode As Integer
        Dim Shift As Integer
        KeyCode = eventArgs.KeyCode
        Shift = eventArgs.KeyData \ &H10000

        ' Buffers of 15 and 20 characters are handed to the lookup. Leave reads the kana and kanji
        ' names from these buffers after the call.
        Dim ls_Banklen As New FixedLengthString(15)
        Dim ls_BankShiten As New FixedLengthString(20)

        Select Case KeyCode
            Case 9 'キーTAB
                Exit Sub
        End Select

        If Len(otxt_BankCD.Text) = 4 Then
            Select Case CDZ_BANK.pffs_BankFind(otxt_BankCD.Text, ls_Banklen.Value, ls_BankShiten.Value)
                Case 0
                    otxt_BankKN.TabStop = True
                Case 1
                    otxt_BankKN.TabStop = False
            End Select
        Else
            otxt_BankKN.TabStop = True
        End If

        Call TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub


    ''' <summary>
    ''' Recomputes the charge first, then holds vms_ErrorFLG at 1 until the input check passes, so a
    ''' failed check leaves it at 1. For example, entering with "0001" and leaving unchanged skips
    ''' the lookup. Changing it to "0005" runs the lookup: 0 clears the names, 1 fills them and
    ''' jumps to the branch code, 2 shows message 6048 and keeps the names. Afterwards
    ''' vms_BankSearch becomes "0005".
    ''' </summary>
    Private Sub otxt_BankCD_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_BankCD.Leave

        Call TraceLog.InfoLog(vgs_UserID, "開始")
        Dim ls_Banklen As New FixedLengthString(15)
        Dim ls_BankShiten As New FixedLengthString(20)

        Call pnss_CalcCharge()

        vms_ErrorFLG = 1

        '入力チェック
        If pnfs_Check_BankCD() = 1 Then
            Call TraceLog.InfoLog(vgs_UserID, "終了")
            Exit Sub
        End If

        '↓↓PC-BANK 2301-0002 Edit BEGIN
        vms_ErrorFLG = 0

        If vms_BankSearch <> otxt_BankCD.Text Then
            '↑↑PC-BANK 2301-0002 Edit END
            Select Case CDZ_BANK.pffs_BankFind(otxt_BankCD.Text, ls_Banklen.Value, ls_BankShiten.Value)
                Case 0
                    otxt_BankKN.Text = ""
                    olbl_BankKJ.Text = ""
                Case 1
                    otxt_BankKN.Text = Trim(ls_Banklen.Value)
                    olbl_BankKJ.Text = pnfs_BankKanjiReset(Trim(ls_BankShiten.Value), 20)
                    otxt_BranchCD.Focus()

                Case 2
                    Call MessageService.DispMsg(6048, "")
            End Select

            '↓↓PC-BANK 2301-0002 Edit BEGIN
            vms_BankSearch = otxt_BankCD.Text
            '↑↑PC-BANK 2301-0002 Edit END
        End If

        Call TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub

    ''' <summary>
    ''' Returns 1 at the first failing check, with focus back on the code field, and returns 0 when
    ''' all three checks pass. Only the second length check shows a message (7113) from inside this
    ''' function.
    ''' </summary>
    Private Function pnfs_Check_BankCD() As Integer

        Call TraceLog.DebugLog(vgs_UserID, "開始")

        pnfs_Check_BankCD = 1

        '数字チェック
        If pffs_CheckNumeric_OnlyNumber(otxt_BankCD.Text) = 1 Then
            otxt_BankCD.Focus()
            Call TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Function
        End If

        '桁数チェック
        If pffs_CheckLength(otxt_BankCD.Text, 4) = 1 Then
            otxt_BankCD.Focus()
            Call TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Function
        End If

        '桁数チェック
        If pffs_CheckLength2(otxt_BankCD.Text, 4) = 1 Then
            Call pfss_ErrMsg(7113)
            otxt_BankCD.Focus()
            Call TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Function
        End If

        Call TraceLog.DebugLog(vgs_UserID, "終了")

        pnfs_Check_BankCD = 0

    End Function

    ''' <summary>
    ''' Any kana edit clears the kanji label, because that label was filled from the previous
    ''' lookup.
    ''' </summary>
    Private Sub otxt_BankKN_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_BankKN.TextChanged

        Call TraceLog.InfoLog(vgs_UserID, "開始")

        vms_ChangeFlag = True

        olbl_BankKJ.Text = ""

        Call TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub

    ''' <summary>
    ''' Selects up to 15 characters and records the text in CompareString, so Leave can tell whether
    ''' it changed.
    ''' </summary>
    Private Sub otxt_BankKN_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_BankKN.Enter

        Call TraceLog.InfoLog(vgs_UserID, "開始")
        With otxt_BankKN
            .SelectionStart = 0
            .SelectionLength = 15
        End With
        CompareString = otxt_BankKN.Text

        Call TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub

    Private Sub otxt_BankKN_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles otxt_BankKN.KeyPress

        Call TraceLog.InfoLog(vgs_UserID, "開始")

        Dim KeyAscii As Integer
        KeyAscii = Asc(eventArgs.KeyChar)

        ' pfss_MaxLenChk may set KeyAscii to 0. The character is then written back, and a 0 marks
        ' the key as handled, so it is not inserted.
        Call pfss_MaxLenChk(KeyAscii, CType(otxt_BankKN, Object), otxt_BankKN.MaxLength)
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

        Call TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub

    Private Sub otxt_BankKN_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_BankKN.Leave

        Call TraceLog.InfoLog(vgs_UserID, "開始")

        ' The kanji label is cleared only if the kana differs from the text recorded on Enter.
        If CompareString <> otxt_BankKN.Text Then
            olbl_BankKJ.Text = ""
        End If

        Call TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub

#End Region

#Region "otxt_gin_siten_cdテキストボックス"
    ''' <summary>
    ''' Marks the record as changed on any branch code edit, just as the bank code field does.
    ''' </summary>
    Private Sub otxt_BranchCD_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_BranchCD.TextChanged

        Call TraceLog.InfoLog(vgs_UserID, "開始")

        '変更中フラグをTrueにセットする
        vms_ChangeFlag = True

        Call TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub

    ''' <summary>
    ''' Selects the three-digit branch code and records it in vms_BranchSearch3 for the comparison
    ''' on Leave.
    ''' </summary>
    Private Sub otxt_BranchCD_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_BranchCD.Enter
        Call TraceLog.InfoLog(vgs_UserID, "開始")
        With otxt_BranchCD
            .SelectionStart = 0
            .SelectionLength = 3
        End With

        '↓↓PC-BANK 2301-0002 Edit BEGIN
        vms_BranchSearch3 = otxt_BranchCD.Text
        '↑↑PC-BANK 2301-0002 Edit END

        otxt_BranchKN.TabStop = True


        Call TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub

    ''' <summary>
    ''' Works like the bank KeyUp but for three digits. The lookup uses the bank code, bank kana and
    ''' branch code, and result 1 removes the branch kana field from the tab order.
    ''' </summary>
    Private Sub otxt_BranchCD_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles otxt_BranchCD.KeyUp

        Call TraceLog.InfoLog(vgs_UserID, "開始")

        Dim KeyCode As Integer
        Dim Shift As Integer
        KeyCode = eventArgs.KeyCode
        Shift = eventArgs.KeyData \ &H10000
        Dim ls_Branchlen As New FixedLengthString(15)
        Dim ls_BranchShiten As New FixedLengthString(20)

        Select Case KeyCode
            Case 9 'キーTAB
                Exit Sub
        End Select

        If Len(otxt_BranchCD.Text) = 3 Then
            Select Case CDZ_BANK.pffs_BranchFind(otxt_BankCD.Text, otxt_BankKN.Text, otxt_BranchCD.Text, ls_Branchlen.Value, ls_BranchShiten.Value)
                Case 0
                    otxt_BranchKN.TabStop = True
                Case 1
                    otxt_BranchKN.TabStop = False
            End Select
        Else
            otxt_BranchKN.TabStop = True
        End If

        Call TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub

    ''' <summary>
    ''' The lookup reruns when the branch code changed since Enter, or when it did not but the bank
    ''' code differs from vms_BranchSearch1. For example, with branch "123" kept and bank "0001"
    ''' changed to "0005", the second test fires. The first path updates all three remembered
    ''' values; the second updates only the bank code and kana.
    ''' </summary>
    Private Sub otxt_BranchCD_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_BranchCD.Leave
        Call TraceLog.InfoLog(vgs_UserID, "開始")

        Call pnss_CalcCharge()

        vms_ErrorFLG = 1
        '入力チェック
        If pnfs_Check_BranchCD() = 1 Then
            Call TraceLog.InfoLog(vgs_UserID, "終了")
            Exit Sub
        End If

        vms_ErrorFLG = 0
        '↓↓PC-BANK 2301-0002 Edit BEGIN
        If vms_BranchSearch3 <> otxt_BranchCD.Text Then
            pnss_DirectSearch_Set()

            '条件を更新
            vms_BranchSearch1 = otxt_BankCD.Text
            vms_BranchSearch2 = otxt_BankKN.Text
            vms_BranchSearch3 = otxt_BranchCD.Text

        ElseIf vms_BranchSearch1 <> otxt_BankCD.Text Then
            pnss_DirectSearch_Set()

            vms_BranchSearch1 = otxt_BankCD.Text
            vms_BranchSearch2 = otxt_BankKN.Text

        Else
        End If

        Call TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub

    ''' <summary>
    ''' A result of 0 clears the branch names, and 1 fills the kana cut to 15 characters and the
    ''' kanji through pnfs_BankKanjiReset with 20. Any other result leaves both as they were. Unlike
    ''' the bank lookup, this one does not move focus.
    ''' </summary>
    Private Sub pnss_DirectSearch_Set()

        Call TraceLog.DebugLog(vgs_UserID, "開始")

        Dim ls_Branchlen As New FixedLengthString(15)
        Dim ls_BranchShiten As New FixedLengthString(20)

        Select Case CDZ_BANK.pffs_BranchFind(otxt_BankCD.Text, otxt_BankKN.Text, otxt_BranchCD.Text, ls_Branchlen.Value, ls_BranchShiten.Value)
            Case 0
                otxt_BranchKN.Text = ""
                olbl_BranchKJ.Text = ""

            Case 1
                otxt_BranchKN.Text = Strings.Left(Trim(ls_Branchlen.Value), 15)
                olbl_BranchKJ.Text = pnfs_BankKanjiReset(Trim(ls_BranchShiten.Value), 20)
        End Select

        Call TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub
    '↑↑PC-BANK 2301-0002 Edit END

    Private Function pnfs_Check_BranchCD() As Integer

        ' Uses the same three checks as pnfs_Check_BankCD but with a length of 3. It returns 1
        ' with focus on the branch code at the first failure, and 0 when all checks pass.
        Call TraceLog.DebugLog(vgs_UserID, "開始")

        pnfs_Check_BranchCD = 1

        '数字チェック
        If pffs_CheckNumeric_OnlyNumber(otxt_BranchCD.Text) = 1 Then
            otxt_BranchCD.Focus()
            Call TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Function
        End If

        '桁数チェック
        If pffs_CheckLength(otxt_BranchCD.Text, 3) = 1 Then
            otxt_BranchCD.Focus()
            Call TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Function
        End If

        '桁数チェック
        If pffs_CheckLength2(otxt_BranchCD.Text, 3) = 1 Then
            Call pfss_ErrMsg(7113)
            otxt_BranchCD.Focus()
            Call TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Function
        End If

        Call TraceLog.DebugLog(vgs_UserID, "終了")

        pnfs_Check_BranchCD = 0

    End Function

#End Region


End Class
