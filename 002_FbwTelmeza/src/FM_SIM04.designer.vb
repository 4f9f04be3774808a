Partial Class FM_SIM04
    Inherits PCBank.FBWCommon.BaseForm

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub

    Public WithEvents m_Meisai As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_Bar2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents m_Print As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_Bar0 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents m_End As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_file As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    Public WithEvents ossc_OK As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_5 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_0 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_1 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_2 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_3 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_4 As System.Windows.Forms.Button
    Public WithEvents olbl_Kyoyo_Kin As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Kyuyo_Ken As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label31 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label30 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_17 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_13 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_12 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label29 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Gou_Kin As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_11 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label25 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Taisyoku_Kin As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_10 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label23 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Taisyoku_Ken As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_7 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label21 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Gou_Ken As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_0 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label7 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Total As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Frame1_1 As System.Windows.Forms.GroupBox
    Public WithEvents olbl_BranchCd As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_BankCd As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Noufu_Nendo As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label17 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Noufu_Kigen As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label13 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label12 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_KaisyaCd As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label10 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_ItakuNm_Kana As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_ItakuNm_Kanji As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_KouzaNo As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Kamoku As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Branch As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Bank As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_16 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_14 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_9 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_8 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_6 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Frame1_0 As System.Windows.Forms.GroupBox
    Public WithEvents ocsc_toolButton_4 As System.Windows.Forms.Button
    Public WithEvents ocsc_toolButton_3 As System.Windows.Forms.Button
    Public WithEvents ocsc_toolButton_2 As System.Windows.Forms.Button
    Public WithEvents ocsc_toolButton_1 As System.Windows.Forms.Button
    Public WithEvents ocsc_toolButton_0 As System.Windows.Forms.Button
    Public WithEvents otxt_WakuJoho As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents otxt_WakuKakunin As PCBank.FBWCommon.Controls.ftrTextBox
End Class
