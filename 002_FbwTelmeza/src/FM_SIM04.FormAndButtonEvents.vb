' Shows the header record of the file whose number is in vgs_FileNO and gates the register, detail
' and print actions on that record. Load fills the button arrays and applies the permission flags,
' and VisibleChanged calls GridRequery. GridRequery replaces the shared recordset vmo_RS_Head and
' rebuilds every label and button state from it. The per-control click handlers all forward an
' index to one of two dispatchers: ocmd_GamenStatus_Click for screen buttons and
' ocsc_ToolButton_Click for tool buttons. Register can run a management-key check and a header
' update before posting, and it shares the olbl_wk_flg label with GridRequery.
Option Strict Off
Option Explicit On

Imports PCBank.FBWCommon
Imports FTRLibrary
Imports FTRLibrary.PCBank.FBWCommon
Imports Microsoft.VisualBasic.Compatibility.VB6
Imports GrapeCity.ActiveReports

Partial Friend Class FM_SIM04
    Inherits PCBank.FBWCommon.BaseForm

#Region "変数宣言修正　2007/06/11"
#End Region

    ''' <summary>
    ''' Set False at the start of pnss_head_update and True only after its commit succeeds. The
    ''' register path reads it to decide whether to go on to the post.
    ''' </summary>
    Private vmb_HeadUpdated As Boolean

    Private Sub FM_SIM04_VisibleChanged(ByVal sender As Object, _
                                          ByVal e As System.EventArgs) _
                                          Handles Me.VisibleChanged
        Call TraceLog.InfoLog(vgs_UserID, "開始")

        ' Load sets visibleEvent False before both of its Visible changes and sets it True only
        ' afterwards, so those changes return here without querying.
        If Me.Visible = False OrElse visibleEvent = False Then
            Call TraceLog.InfoLog(vgs_UserID, "終了")
            Exit Sub
        End If

        Call GridRequery()

        Call TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub

    ''' <summary>
    ''' Reloads vmo_RS_Head for vgs_FileNO and rebuilds labels and button states from it. It is
    ''' called on visibility changes and again after the detail dialog closes, so anything changed
    ''' there is shown.
    ''' </summary>
    Private Sub GridRequery()
        Call TraceLog.DebugLog(vgs_UserID, "開始")

        ' A "1" here makes this call skip the query once and clear the flag. It is set before the
        ' management-key check on register and cleared again when the register ends, whether it
        ' succeeds, is cancelled or fails.
        If olbl_wk_flg.Text = "1" Then
            olbl_wk_flg.Text = "0"
            Call TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If

        ' The inner joins return no row for a header whose 処理状態, 種別コード or 預金種目 has no match in its
        ' code table. vgs_FileNO is concatenated without quotes, so the WHERE compares it as a
        ' number.
        Dim vls_SQLTxt As String
        vls_SQLTxt = "SELECT DISTINCTROW "
        vls_SQLTxt = vls_SQLTxt & "個税ＨＴTBL.ファイル識別番号, "
        vls_SQLTxt = vls_SQLTxt & "個税ＨＴTBL.種別名, "
        vls_SQLTxt = vls_SQLTxt & "個税ＨＴTBL.ファイル内容, "
        vls_SQLTxt = vls_SQLTxt & "個税ＨＴTBL.作成者, "
        vls_SQLTxt = vls_SQLTxt & "個税ＨＴTBL.作成日, "
        vls_SQLTxt = vls_SQLTxt & "個税ＨＴTBL.銀行センター確認コード, "
        vls_SQLTxt = vls_SQLTxt & "個税ＨＴTBL.処理状態, "
        vls_SQLTxt = vls_SQLTxt & "個税ＨＴTBL.データ区分１, "
        vls_SQLTxt = vls_SQLTxt & "個税ＨＴTBL.種別コード, "
        vls_SQLTxt = vls_SQLTxt & "個税ＨＴTBL.ＣＤ区分, "
        vls_SQLTxt = vls_SQLTxt & "個税ＨＴTBL.委託者コード, "
        vls_SQLTxt = vls_SQLTxt & "個税ＨＴTBL.取引支店コード, "
        vls_SQLTxt = vls_SQLTxt & "個税ＨＴTBL.納期限, "
        vls_SQLTxt = vls_SQLTxt & "個税ＨＴTBL.納付月分, "
        vls_SQLTxt = vls_SQLTxt & "個税ＨＴTBL.委託者名漢字, "
        vls_SQLTxt = vls_SQLTxt & "個税ＨＴTBL.委託者名カナ, "
        vls_SQLTxt = vls_SQLTxt & "個税ＨＴTBL.住所漢字, "
        vls_SQLTxt = vls_SQLTxt & "個税ＨＴTBL.住所カナ, "
        vls_SQLTxt = vls_SQLTxt & "個税ＨＴTBL.データ区分８, "
        vls_SQLTxt = vls_SQLTxt & "個税ＨＴTBL.給与合計件数, "
        vls_SQLTxt = vls_SQLTxt & "個税ＨＴTBL.給与合計金額, "
        vls_SQLTxt = vls_SQLTxt & "個税ＨＴTBL.退職合計件数, "
        vls_SQLTxt = vls_SQLTxt & "個税ＨＴTBL.退職合計金額, "
        vls_SQLTxt = vls_SQLTxt & "個税ＨＴTBL.合計件数, "
        vls_SQLTxt = vls_SQLTxt & "個税ＨＴTBL.データ送信件数, "
        vls_SQLTxt = vls_SQLTxt & "個税ＨＴTBL.データ合計件数, "
        vls_SQLTxt = vls_SQLTxt & "個税ＨＴTBL.合計金額, "
        vls_SQLTxt = vls_SQLTxt & "個税ＨＴTBL.銀行コード, "
        vls_SQLTxt = vls_SQLTxt & "個税ＨＴTBL.銀行名漢字, "
        vls_SQLTxt = vls_SQLTxt & "個税ＨＴTBL.銀行名カナ, "
        vls_SQLTxt = vls_SQLTxt & "個税ＨＴTBL.支店コード, "
        vls_SQLTxt = vls_SQLTxt & "個税ＨＴTBL.支店名漢字, "
        vls_SQLTxt = vls_SQLTxt & "個税ＨＴTBL.支店名カナ, "
        vls_SQLTxt = vls_SQLTxt & "個税ＨＴTBL.預金種目, "
        vls_SQLTxt = vls_SQLTxt & "個税ＨＴTBL.口座番号, "
        vls_SQLTxt = vls_SQLTxt & "個税ＨＴTBL.ソート順, "
        vls_SQLTxt = vls_SQLTxt & "CS処理状態.内容, "
        vls_SQLTxt = vls_SQLTxt & "CS種別.内容, "
        vls_SQLTxt = vls_SQLTxt & "CS預金種目.内容, "
        vls_SQLTxt = vls_SQLTxt & "個税ＨＴTBL.当方センター確認コード "
        vls_SQLTxt = vls_SQLTxt & "FROM ((個税ＨＴTBL INNER JOIN CS処理状態 "
        vls_SQLTxt = vls_SQLTxt & "ON 個税ＨＴTBL.処理状態 = CS処理状態.コード) "
        vls_SQLTxt = vls_SQLTxt & "INNER JOIN CS種別 ON "
        vls_SQLTxt = vls_SQLTxt & "個税ＨＴTBL.種別コード = CS種別.コード) "
        vls_SQLTxt = vls_SQLTxt & "INNER JOIN CS預金種目 ON "
        vls_SQLTxt = vls_SQLTxt & "個税ＨＴTBL.預金種目 = CS預金種目.コード "
        vls_SQLTxt = vls_SQLTxt & "WHERE (((個税ＨＴTBL.ファイル識別番号)=" & vgs_FileNO & "));"

        ' The previous header recordset is closed before the new one replaces it, so only one
        ' stays open per form.
        If Not vmo_RS_Head Is Nothing Then vmo_RS_Head.Close()
        vmo_RS_Head = vgo_DB.Execute(vls_SQLTxt)

        Call pfss_Goukei_Set(vmo_RS_Head, 1)

        ' Fields read with & "" turn a database Null into an empty string. The joined 内容 columns
        ' are read without it and rely on the inner join having found a code row.
        olbl_Status.Text = vmo_RS_Head.Fields("CS処理状態.内容").Value

        olbl_jyusyo_kana.Text = vmo_RS_Head.Fields("住所カナ").Value & ""
        olbl_jyusyo_kanji.Text = vmo_RS_Head.Fields("住所漢字").Value & ""
        ' Month and Day are not zero-padded: month 3, day 5 shows "3" and "5".
        olbl_MM.Text = Month(CDate(vmo_RS_Head.Fields("作成日").Value))
        olbl_DD.Text = DateAndTime.Day(CDate(vmo_RS_Head.Fields("作成日").Value))

        olbl_Filenaiyo.Text = vmo_RS_Head.Fields("ファイル内容").Value & ""
        olbl_Sakuseisya.Text = vmo_RS_Head.Fields("作成者").Value & ""

        olbl_Bank.Text = vmo_RS_Head.Fields("銀行名漢字").Value & ""
        ' The kanji bank name is preferred, and the kana name is used only when the kanji name is
        ' empty. The branch name below follows the same rule.
        If olbl_Bank.Text = "" Then
            olbl_Bank.Text = vmo_RS_Head.Fields("銀行名カナ").Value & ""
        End If
        olbl_BankCd.Text = vmo_RS_Head.Fields("銀行コード").Value & ""

        olbl_Kamoku.Text = vmo_RS_Head.Fields("CS預金種目.内容").Value
        olbl_Branch.Text = vmo_RS_Head.Fields("支店名漢字").Value & ""
        If olbl_Branch.Text = "" Then
            olbl_Branch.Text = vmo_RS_Head.Fields("支店名カナ").Value & ""
        End If
        olbl_BranchCd.Text = vmo_RS_Head.Fields("支店コード").Value & ""
        ' Val drops leading zeros, so an account number of "0012345" shows as 12345.
        olbl_KouzaNo.Text = Val(vmo_RS_Head.Fields("口座番号").Value)

        olbl_ItakuNm_Kana.Text = vmo_RS_Head.Fields("委託者名カナ").Value & ""
        olbl_ItakuNm_Kanji.Text = vmo_RS_Head.Fields("委託者名漢字").Value & ""
        olbl_KaisyaCd.Text = vmo_RS_Head.Fields("委託者コード").Value & ""

        ' 納期限 is split into three two-character pairs, and each pair is right-aligned in two
        ' places by "@@". For example, "010203" becomes " 1/ 2/ 3".
        olbl_Noufu_Kigen.Text = Support.Format(Val(Mid(vmo_RS_Head.Fields("納期限").Value, 1, 2)), "@@") & _
                                    "/" & Support.Format(Val(Mid(vmo_RS_Head.Fields("納期限").Value, 3, 2)), "@@") & _
                                    "/" & Support.Format(Val(Mid(vmo_RS_Head.Fields("納期限").Value, 5, 2)), "@@")

        ' 納付月分 is split the same way into two pairs: "0405" becomes " 4/ 5".
        olbl_Noufu_Nendo.Text = Support.Format(Val(Mid(vmo_RS_Head.Fields("納付月分").Value, 1, 2)), "@@") & _
                                    "/" & Support.Format(Val(Mid(vmo_RS_Head.Fields("納付月分").Value, 3, 2)), "@@")

        ' "#,##0" groups thousands and shows zero as "0": 1234567 becomes "1,234,567".
        olbl_Kyuyo_Ken.Text = Support.Format(vmo_RS_Head.Fields("給与合計件数").Value, "#,##0")
        olbl_Kyoyo_Kin.Text = Support.Format(vmo_RS_Head.Fields("給与合計金額").Value, "#,##0")
        olbl_Taisyoku_Ken.Text = Support.Format(vmo_RS_Head.Fields("退職合計件数").Value, "#,##0")
        olbl_Taisyoku_Kin.Text = Support.Format(vmo_RS_Head.Fields("退職合計金額").Value, "#,##0")
        olbl_Gou_Ken.Text = Support.Format(vmo_RS_Head.Fields("合計件数").Value, "#,##0")
        olbl_Gou_Kin.Text = Support.Format(vmo_RS_Head.Fields("合計金額").Value, "#,##0")

        olbl_Total.Text = Support.Format(vmo_RS_Head.Fields("データ送信件数").Value, "#,##0")

        ' Every action is first made available again, so that disabling from an earlier requery
        ' does not carry over. The checks below then remove what the current record does not
        ' allow.
        ossc_OK.Enabled = True
        otxt_WakuKakunin.Visible = True
        ocsc_toolButton(2).Visible = True
        ocsc_toolButton(3).Visible = True
        m_Meisai.Enabled = True
        m_Print.Enabled = True
        m_Meisai.visible = True
        m_Bar2.visible = True
        m_Print.visible = True
        m_Bar0.visible = True


        ' For a header in state 2, OK is disabled but the detail and print buttons stay available.
        If vmo_RS_Head.Fields("処理状態").Value = 2 Then
            ossc_OK.Enabled = False
        End If

        ' Focus moves only when this form is the active one. After FM_SIS03 closes, OK gets focus
        ' if it is enabled, otherwise the detail button does.
        If Not Form.ActiveForm Is Nothing Then
            If Form.ActiveForm.Name = "FM_SIM04" Then
                If ossc_OK.Enabled = True Then
                    ossc_OK.Focus()
                Else
                    ocsc_toolButton(2).Focus()
                End If
            End If
        End If

        'データ送信件数が0の場合、総合･OK･一覧ボタンを使用不可とし、メッセージを表示
        If vmo_RS_Head.Fields("データ送信件数").Value = 0 Then
            ' This check comes before the amount check, so a file with no records shows only this
            ' message and returns.
            ossc_OK.Enabled = False
            ocsc_toolButton(2).visible = False
            ocsc_toolButton(3).visible = False
            m_Meisai.Visible = False
            m_Bar2.Visible = False
            m_Print.Visible = False
            m_Bar0.Visible = False

            '2007/06/15 追加
            Application.DoEvents()

            Call pfss_ErrMsg(7347) '--M_SIM04015--
            ' vms_LoadFlg is set True in Load and cleared on both early exits of this method. It
            ' is not cleared on the normal path.
            vms_LoadFlg = False

            Call TraceLog.DebugLog(vgs_UserID, "終了")

            Exit Sub
        End If

        '合計金額が999億9999まで
        If vmo_RS_Head.Fields("合計金額").Value > 99999999999.0 Then
            ossc_OK.Enabled = False
            ocsc_toolButton(2).Visible = False
            ocsc_toolButton(3).Visible = False
            m_Meisai.visible = False
            m_Bar2.visible = False
            m_Print.visible = False
            m_Bar0.visible = False

            '2007/06/15 追加
            Application.DoEvents()

            Call pfss_ErrMsg(7266) '--M_SIM04003--
            vms_LoadFlg = False

            Call TraceLog.DebugLog(vgs_UserID, "終了")

            Exit Sub
        End If
        Call TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub

    Private Sub FM_SIM04_Load(ByVal eventSender As System.Object, _
                              ByVal eventArgs As System.EventArgs) _
            Handles MyBase.Load

        Call TraceLog.InfoLog(vgs_UserID, "開始")

        ' While visibleEvent is False, VisibleChanged ignores the two Visible changes made in this
        ' method.
        visibleEvent = False

        Me.Visible = False

        'ロードイベントの制御用
        vms_LoadFlg = True

        '-----------------------------
        'メニューボタンの設定
        '-----------------------------

#Region "メニューボタン配列へのセットを追加　07/16"
        ' The separately declared controls are copied into index-based arrays, so code elsewhere
        ' can address buttons by number.
        ocmd_GamenStatus(0) = ocmd_GamenStatus_0
        ocmd_GamenStatus(1) = ocmd_GamenStatus_1
        ocmd_GamenStatus(2) = ocmd_GamenStatus_2
        ocmd_GamenStatus(3) = ocmd_GamenStatus_3
        ocmd_GamenStatus(4) = ocmd_GamenStatus_4
        ocmd_GamenStatus(5) = ocmd_GamenStatus_5
#End Region

        '-----------------------------
        'ツールボタンの設定
        '-----------------------------

#Region "ツールボタン配列へのセットを追加　07/16"
        ocsc_toolButton(0) = ocsc_toolButton_0
        ocsc_toolButton(1) = ocsc_toolButton_1
        ocsc_toolButton(2) = ocsc_toolButton_2
        ocsc_toolButton(3) = ocsc_toolButton_3
        ocsc_toolButton(4) = ocsc_toolButton_4
        ' Tool button slot 5 is left as Nothing, so code must not use ocsc_toolButton(5).
        ocsc_toolButton(5) = Nothing
#End Region

        ' pfss_Magic runs after both arrays are filled. The permission checks below then set
        ' Enabled on screen buttons 1, 3, 4 and 5, and buttons 0 and 2 keep whatever state they
        ' had.
        Call pfss_Magic(Me)

        '登録ボタンは、登録権限があるときのみアクティブ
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

        Me.Visible = True
        visibleEvent = True

        Call TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub


    '-----------------------------
    'フォームがクローズされるときの処理
    '必要な場合は記述する
    '-----------------------------
    Private Sub FM_SIM04_FormClosing(ByVal eventSender As System.Object, _
                                       ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) _
            Handles Me.FormClosing

        Call TraceLog.InfoLog(vgs_UserID, "開始")

        ' Cancel starts from the incoming value and is written back at the end, so only a user
        ' close with vms_UnloadFlg False cancels the close here.
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As CloseReason = eventArgs.CloseReason
        Select Case UnloadMode
            Case CloseReason.UserClosing
                If vms_UnloadFlg = False Then
                    Call pfss_UnloadMSG()
                    Cancel = True
                End If
            Case Else
        End Select

        ' pfss_UnloadForm runs on every user close, even when the close was just cancelled above,
        ' and always after pfss_UnloadMSG.
        If UnloadMode = System.Windows.Forms.CloseReason.UserClosing Then
            Call pfss_UnloadForm()
        End If

        eventArgs.Cancel = Cancel

        Call TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub

    Public Sub m_End_Click(ByVal eventSender As System.Object, _
                           ByVal eventArgs As System.EventArgs) _
            Handles m_End.Click
        Call TraceLog.InfoLog(vgs_UserID, "開始")

        ' The menu item shares tool button 4's path, which ends the application.
        Call ocsc_ToolButton_Click(4)

        Call TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Public Sub m_Meisai_Click(ByVal eventSender As System.Object, _
                              ByVal eventArgs As System.EventArgs) _
            Handles m_Meisai.Click
        Call TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(2)
        Call TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Public Sub m_Print_Click(ByVal eventSender As System.Object, _
                             ByVal eventArgs As System.EventArgs) _
            Handles m_Print.Click
        Call TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(3)
        Call TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Each screen-button handler forwards its own index to ocmd_GamenStatus_Click.
    ''' </summary>
    Private Sub ocmd_GamenStatus_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_0.Click
        Call TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocmd_GamenStatus_Click(0)
        Call TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocmd_GamenStatus_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_1.Click
        Call TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocmd_GamenStatus_Click(1)
        Call TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocmd_GamenStatus_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_2.Click
        Call TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocmd_GamenStatus_Click(2)
        Call TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocmd_GamenStatus_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_3.Click
        Call TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocmd_GamenStatus_Click(3)
        Call TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocmd_GamenStatus_4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_4.Click
        Call TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocmd_GamenStatus_Click(4)
        Call TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocmd_GamenStatus_5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_5.Click
        Call TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocmd_GamenStatus_Click(5)
        Call TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Index 1 registers, and index 2 does nothing here. Any other index closes vmo_RS_Head,
    ''' disposes the form and then calls pfss_Gamen_Status, which still receives Me after Dispose.
    ''' </summary>
    Private Sub ocmd_GamenStatus_Click(ByRef vms_Index As Integer)
        Call TraceLog.DebugLog(vgs_UserID, "開始")

        Select Case vms_Index
            Case 1    '登録
                ' Only a header in state 2 needs the key check and the reset to state 1 before
                ' posting. Headers in other states go straight to pffs_Post_HTBL.
                If vmo_RS_Head.Fields("処理状態").Value = 2 Then 'Connection A
                    If vgs_KanriKey_Umu = 1 Then
                        olbl_wk_flg.Text = "1"
                    End If
                    '管理キー処理
                    Call pfss_KanriKey_Check()
                    ' A ButtonResult of 1 from FMZ_0012 counts as confirmation. Any other result
                    ' abandons the register and clears the skip flag.
                    If FMZ_0012.Instance.ButtonResult = 1 Then
                        pnss_head_update()
                    Else
                        olbl_wk_flg.Text = "0"
                        Call TraceLog.DebugLog(vgs_UserID, "終了")
                        Exit Sub
                    End If
                    ' A failed update has already rolled back and shown its message, so the
                    ' register stops here without posting.
                    If vmb_HeadUpdated = False Then
                        olbl_wk_flg.Text = "0"
                        Call TraceLog.DebugLog(vgs_UserID, "終了")
                        Exit Sub
                    End If
                End If

                ' If the post fails, olbl_wk_flg is cleared and nothing further happens here.
                If pffs_Post_HTBL(99, vgs_FileNO, 0) = False Then
                    olbl_wk_flg.Text = "0"
                    Call TraceLog.DebugLog(vgs_UserID, "終了")
                    Exit Sub
                End If
                ' On success the flag is cleared before the screen change, so the next visibility
                ' change queries normally.
                olbl_wk_flg.Text = "0"

                Call pfss_Gamen_Status(Me, vms_Index)

            Case 2    '明細

            Case Else   '終了
                vmo_RS_Head.Close()
                Me.Dispose()
                Call pfss_Gamen_Status(Me, vms_Index)
        End Select

        Call TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub

    ''' <summary>
    ''' Sets 処理状態 to 1 on this file's header row inside a transaction. On success it commits and
    ''' sets vmb_HeadUpdated. On any exception it logs the error, shows the error text and rolls
    ''' back. The Finally block closes the row's recordset on both paths, including the early Exit
    ''' Sub.
    ''' </summary>
    Private Sub pnss_head_update()
        Dim vos_Err As Exception

        Call TraceLog.DebugLog(vgs_UserID, "開始")

        '#############################################
        '#                                           #
        '# Connection Error  04/08/26                #
        '#                                           #
        '#############################################
        vmb_HeadUpdated = False
        Dim vlo_Rs As FTRLibrary.PCBank.FBWCommon.DB.Recordset = Nothing
        Try
            vgo_DB.BeginTrans()

            Dim vls_SQLTxt As String
            vls_SQLTxt = ""
            vls_SQLTxt = vls_SQLTxt & "SELECT * FROM 個税ＨＴTBL " & _
                                        "WHERE ファイル識別番号 = " & vgs_FileNO
            vlo_Rs = vgo_DB.Execute(vls_SQLTxt)
            vlo_Rs.Fields("処理状態").Value = 1
            vlo_Rs.Update()
            vgo_DB.CommitTrans()
            vmb_HeadUpdated = True
            Call TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        Catch vos_Err
            Call TraceLog.ErrorLog(vgs_UserID, vos_Err)
            MsgBox(ErrorToString())
            vgo_DB.RollbackTrans()
            ' The Finally block runs before control reaches Finish, so the recordset is closed on
            ' the error path as well.
            GoTo Finish
        Finally
            If Not vlo_Rs Is Nothing Then vlo_Rs.Close()
        End Try

Finish:

        Call TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Each tool-button handler forwards its own index to ocsc_ToolButton_Click.
    ''' </summary>
    Private Sub ocsc_toolButton_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_toolButton_0.Click
        Call TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(0)
        Call TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_toolButton_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_toolButton_1.Click
        Call TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(1)
        Call TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_toolButton_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_toolButton_2.Click
        Call TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(2)
        Call TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_toolButton_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_toolButton_3.Click
        Call TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(3)
        Call TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_toolButton_4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_toolButton_4.Click
        Call TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(4)
        Call TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Handles indexes 2, 3 and 4. Indexes 0 and 1 only reset vmo_save_index. Print uses whatever
    ''' vmo_RS_Head holds from the last GridRequery.
    ''' </summary>
    Private Sub ocsc_ToolButton_Click(ByRef vms_Index As Integer)
        Call TraceLog.DebugLog(vgs_UserID, "開始")

        '押されたボタンの判定
        vmo_save_index = 99

        Select Case vms_Index
            'detail
            Case 2
                ' The detail dialog is modal, so GridRequery runs only after it closes and then
                ' picks up any changes it made.
                FM_SIS03.ShowDialog()
                Call GridRequery()
            Case 3
                Call PrintOut.pnss_print_SIM3(vmo_RS_Head)
            Case 4
                '終了
                Call TraceLog.DebugLog(vgs_UserID, "終了")
                ' Application.Exit asks the application to close its forms and returns to this
                ' method, so the trailing log call still runs.
                Application.Exit()
        End Select

        Call TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

End Class
