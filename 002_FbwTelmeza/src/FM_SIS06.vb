' Shows a summary of four counts and three amounts read from vgu_Si_Gou, formatted with thousands
' separators, on a centred form. Closing is controlled by vms_UnloadFlg. The tool button sets the
' flag and then closes the form. A close the user starts any other way shows pfss_UnloadMSG and is
' cancelled.
Imports Microsoft.VisualBasic.Compatibility

Friend Class FM_SIS06
    Inherits PCBank.FBWCommon.BaseForm

    '---------------------------------------------------------------------------------
    '   クラス定数定義
    '---------------------------------------------------------------------------------

    '---------------------------------------------------------------------------------
    '   クラス変数定義
    '---------------------------------------------------------------------------------

    Dim vmo_save_index As Integer                            '押されたボタンのindex

    ''' <summary>
    ''' Load fills indices 0 to 3 from the designer's count labels so they can be set by index.
    ''' </summary>
    Private olbl_Kensu(4) As PCBank.FBWCommon.Controls.ftrLabel
    ''' <summary>
    ''' Load fills indices 0 to 2 from the designer's amount labels.
    ''' </summary>
    Private olbl_Kingak(3) As PCBank.FBWCommon.Controls.ftrLabel

    Dim vms_UnloadFlg As Boolean = False                '終了ボタン押下フラグ

    '===================================================================================
    '   処理名  : フォームロード時
    '===================================================================================
    Private Sub FM_SIS06_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        '変数初期設定

        olbl_Kensu(0) = olbl_Kensu_0
        olbl_Kensu(1) = olbl_Kensu_1
        olbl_Kensu(2) = olbl_Kensu_2
        olbl_Kensu(3) = olbl_Kensu_3
        olbl_Kingak(0) = olbl_Kingak_0
        olbl_Kingak(1) = olbl_Kingak_1
        olbl_Kingak(2) = olbl_Kingak_2

        '画面位置設定（中心）
        pfss_Centering(Me)

        ' 件数設定
        olbl_Kensu(0).Text = VB6.Format(vgu_Si_Gou.vgs_Ken1, "#,##0")
        ' "#,##0" adds thousands separators and keeps a single zero, so 1234567 shows as 1,234,567
        ' and 0 shows as 0.
        olbl_Kensu(1).Text = VB6.Format(vgu_Si_Gou.vgs_Ken2, "#,##0")
        olbl_Kensu(2).Text = VB6.Format(vgu_Si_Gou.vgs_Ken3, "#,##0")
        olbl_Kensu(3).Text = VB6.Format(vgu_Si_Gou.vgs_Ken4, "#,##0")

        ' 金額設定
        olbl_Kingak(0).Text = VB6.Format(vgu_Si_Gou.vgs_Kin1, "#,##0")
        olbl_Kingak(1).Text = VB6.Format(vgu_Si_Gou.vgs_Kin2, "#,##0")
        olbl_Kingak(2).Text = VB6.Format(vgu_Si_Gou.vgs_Kin3, "#,##0")

        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub

    '===================================================================================
    '   処理名　: フォームアンロード時発生
    '===================================================================================
    Private Sub FM_SIS06_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        With eventArgs
            Select Case .CloseReason
                Case System.Windows.Forms.CloseReason.UserClosing
                    ' Form.Close also reports UserClosing, so only this flag tells the tool
                    ' button's close apart from the close box. Without the flag, the button's own
                    ' close would be cancelled as well.
                    If Not vms_UnloadFlg Then
                        pfss_UnloadMSG()
                        .Cancel = True
                    End If
            End Select
            Select Case .CloseReason
                Case System.Windows.Forms.CloseReason.UserClosing
                    ' Runs on every user-initiated close, whether or not the block above set
                    ' Cancel.
                    pfss_UnloadForm()
            End Select

        End With

        ' The flag is cleared after each closing event, so a later close-box click is intercepted
        ' again.
        vms_UnloadFlg = False

        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub

    '===================================================================================
    '   処理名  : 画面クローズ時処理
    '===================================================================================
    Private Sub ocsc_ToolButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_toolButton.Click

        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        ' Must be set before Me.Close so that FormClosing lets this close through.
        vms_UnloadFlg = True                                ' 終了フラグセット

        ' 初期化
        vmo_save_index = 99

        ' フォームクローズ
        Me.Close()

        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")


    End Sub

End Class
