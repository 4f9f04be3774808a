Partial Class FM_KYM03
    Inherits PCBank.FBWCommon.BaseForm

    Public WithEvents m_Open As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_Bar0 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents m_Save As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_Bar1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents m_Exit As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_File As System.Windows.Forms.ToolStripMenuItem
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
    Public WithEvents otxt_CallStatus As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents otxt_Uketori_kan As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents ocmd_GamenStatus_5 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_0 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_1 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_2 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_3 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_4 As System.Windows.Forms.Button
    Public WithEvents otxt_BranchCD As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents otxt_BankCD As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents otxt_BranchKN As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents otxt_BankKN As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents otxt_Furikomi As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents otxt_Kouza_No As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents ocbo_Kamoku As PCBank.FBWCommon.Controls.ftrComboBox
    Public WithEvents otxt_Uketori_kana As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents otxt_Shain_No As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents otxt_Shozoku_No As PCBank.FBWCommon.Controls.ftrTextBox
End Class
