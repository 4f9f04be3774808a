Imports PCBank.FBWCommon

Partial Class FM_SIM03
    Inherits PCBank.FBWCommon.BaseForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームは Dispose をオーバーライドして、コンポーネント一覧をクリーンアップします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Overloads Sub Dispose(ByVal Disposing As Boolean)
        TraceLog.DebugLog(vgs_UserID, "開始")
        If Disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub
    Public WithEvents m_Open As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_Bar0 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents m_Save As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_Bar1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents m_Exit As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_file As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_Del As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_Clear As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_Bar2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents m_Head As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_Prev As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_Next As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_Last As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_Bar3 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents m_Search As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_Bar4 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents m_Sum As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_Edit As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    Public WithEvents ocmd_GamenStatus_5 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_0 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_1 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_2 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_3 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_4 As System.Windows.Forms.Button
    Public WithEvents otxt_Ken_0 As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents otxt_Zei_0 As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents ocbo_Idou As PCBank.FBWCommon.Controls.ftrComboBox
    Public WithEvents otxt_Zei_1 As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents otxt_Zei_3 As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents otxt_Zei_2 As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents _otxt_Ken_1 As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents Label24_1 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label30_1 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label31 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label30_0 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label29 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label25 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label24_0 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label8 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
    Public WithEvents otxt_SityoNm_Kanji As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents otxt_SityoNm_Kana As PCBank.FBWCommon.Controls.ftrTextBox

    '画面共通レイアウトオブジェクト
    Public Shared start_form As New PCBank.FBWCommon.FMZ_0001
End Class
