' A print-options dialog that fills its print-method and paper-size combo boxes according to
' vgs_olbl_Param and hands the user's choices back through shared variables rather than return
' values. Load resets vgs_ochk_all and vgs_olbl_Select to 0. The combo and checkbox handlers then
' keep vgs_ocbo_How and vgs_ochk_all in step with the controls. The Start and Cancel buttons set
' vgs_olbl_Select to 1 or 0 before closing. A user close that no button started goes through
' cdz_Common.pfss_UnloadMSG and is cancelled.
Option Strict Off
Option Explicit On
Imports PCBank.FBWCommon


Partial Friend Class FMZ_0004
    Inherits PCBank.FBWCommon.BaseForm

    Private vmo_save_index As Integer     'INDEX保存用
    ''' <summary>
    ''' True only between a Start/Cancel click and the FormClosing it causes; FormClosing sets it
    ''' back to False, so a later close by the window's X again goes through the unload message.
    ''' </summary>
    Private vms_UnloadFlg As Boolean = False  '[X]閉じるボタン処理有無フラグ

    '''*************************************************************************************
    '''   TITLE        : 印刷
    '''   FUNCTION     : フォームロード時の処理
    '''   PARAMETER    : なし
    '''   RETURN       : なし
    '''*************************************************************************************
    Private Sub FMZ_0004_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        '初期値設定処理
        '画面中央表示
        pfss_Centering(Me)

        '------------------- 初期表示位置 -------------------
        '初期化
        ocbo_How.Items.Clear()
        ocbo_Size.Items.Clear()

        ' Assumes the checkbox starts unchecked; this value changes again only through
        ' ochk_all_CheckStateChanged.
        vgs_ochk_all = 0

        ' Only values 0 and 2 are handled; any other value leaves both combo boxes empty.
        Select Case vgs_olbl_Param
            Case 0                               '軒並み票
                ocbo_How.Items.Add("全明細")
                ocbo_How.Items.Add("金額入力分")
                ocbo_Size.Items.Add("Ａ４")

                ' Setting SelectedIndex raises ocbo_How_SelectedIndexChanged, which copies 0 into
                ' vgs_ocbo_How.
                ocbo_How.SelectedIndex = 0
                ocbo_Size.SelectedIndex = 0
                ocbo_How.Enabled = True
                ocbo_Size.Enabled = True

                ' With the checkbox disabled here, vgs_ochk_all stays at the 0 set above.
                ochk_all.Enabled = False

            Case 2                               '固定資産台帳

                ocbo_Size.Items.Add("Ａ４")

                ocbo_Size.SelectedIndex = 0
                ocbo_Size.Enabled = True

                ' Index meanings differ between cases: here index 0 is "合計のみ" and index 1 "全明細",
                ' while in case 0 index 0 is "全明細". So vgs_ocbo_How = 0 means a different choice
                ' depending on vgs_olbl_Param.
                If (vgs_houhou = 0) Then '金額明細一覧から合計のみ
                    ocbo_How.Items.Add("合計のみ")
                    ocbo_How.SelectedIndex = 0
                Else
                    ocbo_How.Items.Add("合計のみ")
                    ocbo_How.Items.Add("全明細")
                    ocbo_How.SelectedIndex = 0
                End If

                ocbo_How.Enabled = True
                ochk_all.Enabled = True

        End Select

        ' Defaults to the cancel value, so any close other than the Start button leaves 0.
        vgs_olbl_Select = 0

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' FormClosingイベント
    ''' </summary>
    ''' <param name="eventSender"></param>
    ''' <param name="eventArgs"></param>
    ''' <remarks></remarks>
    Private Sub FMZ_0004_FormClosing(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        ' Works on a local copy of Cancel and writes it back at the end, so both checks below can
        ' decide on it.
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason

        ' A user close that no button started shows the unload message and cancels the close.
        If UnloadMode = CloseReason.UserClosing And vms_UnloadFlg = False Then
            Call cdz_Common.pfss_UnloadMSG()
            Cancel = True
        End If

        ' Runs for every UserClosing reason, whether or not the flag was set.
        If (UnloadMode = CloseReason.UserClosing) Then
            Call cdz_Common.pfss_UnloadForm()
        End If

        eventArgs.Cancel = Cancel
        ' Reset here so the flag from one button click never carries over to a later close.
        vms_UnloadFlg = False
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '''*************************************************************************************
    '''   TITLE        : 印刷
    '''   FUNCTION     : 印刷方法
    '''   PARAMETER    : 
    '''   RETURN       :
    '''*************************************************************************************
    Private Sub ocbo_How_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocbo_How.SelectedIndexChanged
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        ' Stores the raw index; its meaning depends on which items Load added for vgs_olbl_Param.
        vgs_ocbo_How = ocbo_How.SelectedIndex
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '''*************************************************************************************
    '''   TITLE        : 印刷
    '''   FUNCTION     : 全てを印刷
    '''   PARAMETER    : なし
    '''   RETURN       : なし
    '''*************************************************************************************
    Private Sub ochk_all_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ochk_all.CheckStateChanged
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        ' Any state other than Unchecked, including Indeterminate, is stored as 1.
        If ochk_all.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            vgs_ochk_all = 0
        Else
            vgs_ochk_all = 1
        End If
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '''*************************************************************************************
    '''   TITLE        : 印刷
    '''   FUNCTION     : 開始ボタン処理
    '''   PARAMETER    : なし
    '''   RETURN       : なし
    '''*************************************************************************************
    Private Sub ocsc_toolButton_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_toolButton_0.Click
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(0)
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '''*************************************************************************************
    '''   TITLE        : 印刷
    '''   FUNCTION     : キャンセルボタン処理
    '''   PARAMETER    : なし
    '''   RETURN       : なし
    '''*************************************************************************************
    Private Sub ocsc_toolButton_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_toolButton_1.Click
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(1)
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '''*************************************************************************************
    '''   TITLE        : 印刷
    '''   FUNCTION     : ボタンクリック処理
    '''   PARAMETER    : なし
    '''   RETURN       : なし
    '''*************************************************************************************
    Private Sub ocsc_ToolButton_Click(ByRef vms_Index As Integer)
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        vmo_save_index = 99

        '[X]閉じるボタン処理有効
        vms_UnloadFlg = True

        ' Index 0 is Start and stores 1; index 1 is Cancel and stores 0. Any other index only sets
        ' the flag and leaves the form open.
        Select Case vms_Index
            Case 0
                vgs_olbl_Select = 1
                ' Close raises FormClosing with vms_UnloadFlg already True, so the unload message
                ' is skipped before the form is disposed.
                Me.Close()
                Me.Dispose()

            Case 1
                vgs_olbl_Select = 0

                Me.Close()
                Me.Dispose()

        End Select

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

End Class
