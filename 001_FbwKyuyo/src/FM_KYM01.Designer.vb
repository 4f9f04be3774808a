Partial Class FM_KYM01
    Inherits PCBank.FBWCommon.BaseForm

#Region " Windows フォーム デザイナで生成されたコード "

    Public WithEvents m_Del As System.Windows.Forms.ToolStripMenuItem

    Public WithEvents m_Bar5 As System.Windows.Forms.ToolStripSeparator

    Public WithEvents m_Mrege As System.Windows.Forms.ToolStripMenuItem

    Public WithEvents m_Edit As System.Windows.Forms.ToolStripMenuItem

    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip

    Public WithEvents otim_Sairi As System.Windows.Forms.Timer

    Public WithEvents ocsc_ToolButton_9 As System.Windows.Forms.Button

    Public WithEvents ocsc_ToolButton_8 As System.Windows.Forms.Button

    Public WithEvents ocsc_ToolButton_7 As System.Windows.Forms.Button

    Public WithEvents ocmd_GamenStatus_4 As System.Windows.Forms.Button

    Public WithEvents otxt_CallStatus As PCBank.FBWCommon.Controls.ftrTextBox

    Public WithEvents ocmd_GamenStatus_5 As System.Windows.Forms.Button

    Public WithEvents ocmd_GamenStatus_0 As System.Windows.Forms.Button

    Public WithEvents ocmd_GamenStatus_1 As System.Windows.Forms.Button

    Public WithEvents ocmd_GamenStatus_2 As System.Windows.Forms.Button

    Public WithEvents ocmd_GamenStatus_3 As System.Windows.Forms.Button

    Public WithEvents otxt_WakuJoho As PCBank.FBWCommon.Controls.ftrTextBox

    Public WithEvents ocsc_ToolButton_5 As System.Windows.Forms.Button

    Public WithEvents ocsc_ToolButton_4 As System.Windows.Forms.Button

    Public WithEvents ocsc_ToolButton_3 As System.Windows.Forms.Button

    Public WithEvents ocsc_ToolButton_2 As System.Windows.Forms.Button

    Public WithEvents ocsc_ToolButton_1 As System.Windows.Forms.Button

    Public WithEvents ocsc_ToolButton_0 As System.Windows.Forms.Button

    Public WithEvents Picture1 As System.Windows.Forms.PictureBox

    Public WithEvents Image1_4 As System.Windows.Forms.PictureBox

    Public WithEvents Image1_3 As System.Windows.Forms.PictureBox

    Public WithEvents Image1_2 As System.Windows.Forms.PictureBox

    Public WithEvents Image1_1 As System.Windows.Forms.PictureBox

    Public WithEvents Image1_0 As System.Windows.Forms.PictureBox

    Public WithEvents Label2_0 As PCBank.FBWCommon.Controls.ftrLabel

    Public WithEvents Label4 As PCBank.FBWCommon.Controls.ftrLabel

#End Region
End Class
