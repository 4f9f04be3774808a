<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FM_SIM06
    Inherits PCBank.FBWCommon.BaseForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents m_Syokai As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_Bar0 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents m_Exit As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_file As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    Public WithEvents ocmd_GamenStatus_5 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_0 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_1 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_2 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_3 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_4 As System.Windows.Forms.Button
    Public WithEvents ocbo_TouCenter As PCBank.FBWCommon.Controls.ftrComboBox
    Public WithEvents ocbo_Center As PCBank.FBWCommon.Controls.ftrComboBox
    Public WithEvents ocbo_How As PCBank.FBWCommon.Controls.ftrComboBox
    Public WithEvents otxt_SoushinPass As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents otxt_TsuushinPass As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents ocsc_ToolButton_1 As System.Windows.Forms.Button
    Public WithEvents ocsc_ToolButton_0 As System.Windows.Forms.Button
    Public WithEvents otxt_WakuMeisai As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents Image1_4 As System.Windows.Forms.PictureBox
    Public WithEvents Image1_3 As System.Windows.Forms.PictureBox
    Public WithEvents Image1_2 As System.Windows.Forms.PictureBox
    Public WithEvents Image1_1 As System.Windows.Forms.PictureBox
    Public WithEvents Image1_0 As System.Windows.Forms.PictureBox
    Public WithEvents Label2_1 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_wk_flg As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Call As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_7 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_4 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_2 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_0 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label4 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_11 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_GinCenter As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_6 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_5 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label1 As PCBank.FBWCommon.Controls.ftrLabel
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FM_SIM06))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ocsc_ToolButton_1 = New System.Windows.Forms.Button
        Me.ocsc_ToolButton_0 = New System.Windows.Forms.Button
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip
        Me.m_file = New System.Windows.Forms.ToolStripMenuItem
        Me.m_Syokai = New System.Windows.Forms.ToolStripMenuItem
        Me.m_Bar0 = New System.Windows.Forms.ToolStripSeparator
        Me.m_Exit = New System.Windows.Forms.ToolStripMenuItem
        Me.ocmd_GamenStatus_5 = New System.Windows.Forms.Button
        Me.ocmd_GamenStatus_0 = New System.Windows.Forms.Button
        Me.ocmd_GamenStatus_1 = New System.Windows.Forms.Button
        Me.ocmd_GamenStatus_2 = New System.Windows.Forms.Button
        Me.ocmd_GamenStatus_3 = New System.Windows.Forms.Button
        Me.ocmd_GamenStatus_4 = New System.Windows.Forms.Button
        Me.ocbo_TouCenter = New PCBank.FBWCommon.Controls.ftrComboBox
        Me.ocbo_Center = New PCBank.FBWCommon.Controls.ftrComboBox
        Me.ocbo_How = New PCBank.FBWCommon.Controls.ftrComboBox
        Me.otxt_SoushinPass = New PCBank.FBWCommon.Controls.ftrTextBox
        Me.otxt_TsuushinPass = New PCBank.FBWCommon.Controls.ftrTextBox
        Me.otxt_WakuMeisai = New PCBank.FBWCommon.Controls.ftrTextBox
        Me.Image1_4 = New System.Windows.Forms.PictureBox
        Me.Image1_3 = New System.Windows.Forms.PictureBox
        Me.Image1_2 = New System.Windows.Forms.PictureBox
        Me.Image1_1 = New System.Windows.Forms.PictureBox
        Me.Image1_0 = New System.Windows.Forms.PictureBox
        Me.Label2_1 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_wk_flg = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Call = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_7 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_4 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_2 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_0 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label4 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_11 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_GinCenter = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_6 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_5 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label1 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.MainMenu1.SuspendLayout()
        CType(Me.Image1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ocsc_ToolButton_1
        '
        Me.ocsc_ToolButton_1.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_ToolButton_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_1.Image = CType(resources.GetObject("ocsc_ToolButton_1.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_1.Location = New System.Drawing.Point(587, 24)
        Me.ocsc_ToolButton_1.Name = "ocsc_ToolButton_1"
        Me.ocsc_ToolButton_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_1.Size = New System.Drawing.Size(33, 33)
        Me.ocsc_ToolButton_1.TabIndex = 6
        Me.ocsc_ToolButton_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_1, "メニューへ")
        Me.ocsc_ToolButton_1.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_0
        '
        Me.ocsc_ToolButton_0.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_ToolButton_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_0.Image = CType(resources.GetObject("ocsc_ToolButton_0.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_0.Location = New System.Drawing.Point(390, 60)
        Me.ocsc_ToolButton_0.Name = "ocsc_ToolButton_0"
        Me.ocsc_ToolButton_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_0.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_0.TabIndex = 5
        Me.ocsc_ToolButton_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_0, "通信開始")
        Me.ocsc_ToolButton_0.UseVisualStyleBackColor = False
        '
        'MainMenu1
        '
        Me.MainMenu1.BackColor = System.Drawing.SystemColors.Menu
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_file})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(632, 24)
        Me.MainMenu1.TabIndex = 32
        '
        'm_file
        '
        Me.m_file.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_Syokai, Me.m_Bar0, Me.m_Exit})
        Me.m_file.Name = "m_file"
        Me.m_file.Size = New System.Drawing.Size(60, 20)
        Me.m_file.Text = "ﾌｧｲﾙ(&F)"
        '
        'm_Syokai
        '
        Me.m_Syokai.Name = "m_Syokai"
        Me.m_Syokai.Size = New System.Drawing.Size(133, 22)
        Me.m_Syokai.Text = "通信開始(&S)"
        '
        'm_Bar0
        '
        Me.m_Bar0.Name = "m_Bar0"
        Me.m_Bar0.Size = New System.Drawing.Size(130, 6)
        '
        'm_Exit
        '
        Me.m_Exit.Name = "m_Exit"
        Me.m_Exit.Size = New System.Drawing.Size(133, 22)
        Me.m_Exit.Text = "メニューへ(&X)"
        '
        'ocmd_GamenStatus_5
        '
        Me.ocmd_GamenStatus_5.BackColor = System.Drawing.SystemColors.Control
        Me.ocmd_GamenStatus_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocmd_GamenStatus_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocmd_GamenStatus_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocmd_GamenStatus_5.Location = New System.Drawing.Point(459, 28)
        Me.ocmd_GamenStatus_5.Name = "ocmd_GamenStatus_5"
        Me.ocmd_GamenStatus_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocmd_GamenStatus_5.Size = New System.Drawing.Size(67, 24)
        Me.ocmd_GamenStatus_5.TabIndex = 26
        Me.ocmd_GamenStatus_5.Text = "合計報告"
        Me.ocmd_GamenStatus_5.UseVisualStyleBackColor = False
        '
        'ocmd_GamenStatus_0
        '
        Me.ocmd_GamenStatus_0.BackColor = System.Drawing.SystemColors.Control
        Me.ocmd_GamenStatus_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocmd_GamenStatus_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocmd_GamenStatus_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocmd_GamenStatus_0.Location = New System.Drawing.Point(0, 28)
        Me.ocmd_GamenStatus_0.Name = "ocmd_GamenStatus_0"
        Me.ocmd_GamenStatus_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocmd_GamenStatus_0.Size = New System.Drawing.Size(93, 24)
        Me.ocmd_GamenStatus_0.TabIndex = 21
        Me.ocmd_GamenStatus_0.Text = "出金口座情報"
        Me.ocmd_GamenStatus_0.UseVisualStyleBackColor = False
        '
        'ocmd_GamenStatus_1
        '
        Me.ocmd_GamenStatus_1.BackColor = System.Drawing.SystemColors.Control
        Me.ocmd_GamenStatus_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocmd_GamenStatus_1.Enabled = False
        Me.ocmd_GamenStatus_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocmd_GamenStatus_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocmd_GamenStatus_1.Location = New System.Drawing.Point(125, 28)
        Me.ocmd_GamenStatus_1.Name = "ocmd_GamenStatus_1"
        Me.ocmd_GamenStatus_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocmd_GamenStatus_1.Size = New System.Drawing.Size(82, 24)
        Me.ocmd_GamenStatus_1.TabIndex = 22
        Me.ocmd_GamenStatus_1.TabStop = False
        Me.ocmd_GamenStatus_1.Text = "納付先明細"
        Me.ocmd_GamenStatus_1.UseVisualStyleBackColor = False
        '
        'ocmd_GamenStatus_2
        '
        Me.ocmd_GamenStatus_2.BackColor = System.Drawing.SystemColors.Control
        Me.ocmd_GamenStatus_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocmd_GamenStatus_2.Enabled = False
        Me.ocmd_GamenStatus_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocmd_GamenStatus_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocmd_GamenStatus_2.Location = New System.Drawing.Point(239, 28)
        Me.ocmd_GamenStatus_2.Name = "ocmd_GamenStatus_2"
        Me.ocmd_GamenStatus_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocmd_GamenStatus_2.Size = New System.Drawing.Size(44, 24)
        Me.ocmd_GamenStatus_2.TabIndex = 23
        Me.ocmd_GamenStatus_2.TabStop = False
        Me.ocmd_GamenStatus_2.Text = "確認"
        Me.ocmd_GamenStatus_2.UseVisualStyleBackColor = False
        '
        'ocmd_GamenStatus_3
        '
        Me.ocmd_GamenStatus_3.BackColor = System.Drawing.SystemColors.Control
        Me.ocmd_GamenStatus_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocmd_GamenStatus_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocmd_GamenStatus_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocmd_GamenStatus_3.Location = New System.Drawing.Point(315, 28)
        Me.ocmd_GamenStatus_3.Name = "ocmd_GamenStatus_3"
        Me.ocmd_GamenStatus_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocmd_GamenStatus_3.Size = New System.Drawing.Size(44, 24)
        Me.ocmd_GamenStatus_3.TabIndex = 24
        Me.ocmd_GamenStatus_3.Text = "送信"
        Me.ocmd_GamenStatus_3.UseVisualStyleBackColor = False
        '
        'ocmd_GamenStatus_4
        '
        Me.ocmd_GamenStatus_4.BackColor = System.Drawing.SystemColors.Control
        Me.ocmd_GamenStatus_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocmd_GamenStatus_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocmd_GamenStatus_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocmd_GamenStatus_4.Location = New System.Drawing.Point(387, 28)
        Me.ocmd_GamenStatus_4.Name = "ocmd_GamenStatus_4"
        Me.ocmd_GamenStatus_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocmd_GamenStatus_4.Size = New System.Drawing.Size(44, 24)
        Me.ocmd_GamenStatus_4.TabIndex = 25
        Me.ocmd_GamenStatus_4.TabStop = False
        Me.ocmd_GamenStatus_4.Text = "照会"
        Me.ocmd_GamenStatus_4.UseVisualStyleBackColor = False
        '
        'ocbo_TouCenter
        '
        Me.ocbo_TouCenter.BackColor = System.Drawing.SystemColors.Window
        Me.ocbo_TouCenter.ComboReadOnly = False
        Me.ocbo_TouCenter.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocbo_TouCenter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ocbo_TouCenter.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocbo_TouCenter.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ocbo_TouCenter.Location = New System.Drawing.Point(440, 174)
        Me.ocbo_TouCenter.Name = "ocbo_TouCenter"
        Me.ocbo_TouCenter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocbo_TouCenter.Size = New System.Drawing.Size(139, 23)
        Me.ocbo_TouCenter.TabIndex = 2
        '
        'ocbo_Center
        '
        Me.ocbo_Center.BackColor = System.Drawing.SystemColors.Window
        Me.ocbo_Center.ComboReadOnly = False
        Me.ocbo_Center.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocbo_Center.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ocbo_Center.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocbo_Center.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ocbo_Center.Location = New System.Drawing.Point(136, 132)
        Me.ocbo_Center.Name = "ocbo_Center"
        Me.ocbo_Center.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocbo_Center.Size = New System.Drawing.Size(121, 23)
        Me.ocbo_Center.TabIndex = 0
        '
        'ocbo_How
        '
        Me.ocbo_How.BackColor = System.Drawing.SystemColors.Window
        Me.ocbo_How.ComboReadOnly = False
        Me.ocbo_How.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocbo_How.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ocbo_How.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocbo_How.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ocbo_How.Location = New System.Drawing.Point(136, 174)
        Me.ocbo_How.Name = "ocbo_How"
        Me.ocbo_How.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocbo_How.Size = New System.Drawing.Size(105, 23)
        Me.ocbo_How.TabIndex = 1
        '
        'otxt_SoushinPass
        '
        Me.otxt_SoushinPass.AcceptsReturn = True
        Me.otxt_SoushinPass.BackColor = System.Drawing.SystemColors.Window
        Me.otxt_SoushinPass.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_SoushinPass.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.otxt_SoushinPass.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_SoushinPass.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.otxt_SoushinPass.Location = New System.Drawing.Point(136, 261)
        Me.otxt_SoushinPass.MaxLength = 6
        Me.otxt_SoushinPass.Name = "otxt_SoushinPass"
        Me.otxt_SoushinPass.Offset = New System.Drawing.Point(-3, 1)
        Me.otxt_SoushinPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.otxt_SoushinPass.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_SoushinPass.Size = New System.Drawing.Size(61, 22)
        Me.otxt_SoushinPass.TabIndex = 4
        '
        'otxt_TsuushinPass
        '
        Me.otxt_TsuushinPass.AcceptsReturn = True
        Me.otxt_TsuushinPass.BackColor = System.Drawing.SystemColors.Window
        Me.otxt_TsuushinPass.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_TsuushinPass.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.otxt_TsuushinPass.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_TsuushinPass.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.otxt_TsuushinPass.Location = New System.Drawing.Point(136, 220)
        Me.otxt_TsuushinPass.MaxLength = 6
        Me.otxt_TsuushinPass.Name = "otxt_TsuushinPass"
        Me.otxt_TsuushinPass.Offset = New System.Drawing.Point(-3, 1)
        Me.otxt_TsuushinPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.otxt_TsuushinPass.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_TsuushinPass.Size = New System.Drawing.Size(61, 22)
        Me.otxt_TsuushinPass.TabIndex = 3
        '
        'otxt_WakuMeisai
        '
        Me.otxt_WakuMeisai.AcceptsReturn = True
        Me.otxt_WakuMeisai.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.otxt_WakuMeisai.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_WakuMeisai.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.otxt_WakuMeisai.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_WakuMeisai.Location = New System.Drawing.Point(383, 24)
        Me.otxt_WakuMeisai.MaxLength = 0
        Me.otxt_WakuMeisai.Multiline = True
        Me.otxt_WakuMeisai.Name = "otxt_WakuMeisai"
        Me.otxt_WakuMeisai.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_WakuMeisai.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_WakuMeisai.Size = New System.Drawing.Size(52, 32)
        Me.otxt_WakuMeisai.TabIndex = 26
        Me.otxt_WakuMeisai.TabStop = False
        '
        'Image1_4
        '
        Me.Image1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1_4.Enabled = False
        Me.Image1_4.Image = CType(resources.GetObject("Image1_4.Image"), System.Drawing.Image)
        Me.Image1_4.Location = New System.Drawing.Point(435, 28)
        Me.Image1_4.Name = "Image1_4"
        Me.Image1_4.Size = New System.Drawing.Size(24, 24)
        Me.Image1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1_4.TabIndex = 27
        Me.Image1_4.TabStop = False
        '
        'Image1_3
        '
        Me.Image1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1_3.Image = CType(resources.GetObject("Image1_3.Image"), System.Drawing.Image)
        Me.Image1_3.Location = New System.Drawing.Point(283, 24)
        Me.Image1_3.Name = "Image1_3"
        Me.Image1_3.Size = New System.Drawing.Size(32, 32)
        Me.Image1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1_3.TabIndex = 28
        Me.Image1_3.TabStop = False
        '
        'Image1_2
        '
        Me.Image1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1_2.Image = CType(resources.GetObject("Image1_2.Image"), System.Drawing.Image)
        Me.Image1_2.Location = New System.Drawing.Point(207, 24)
        Me.Image1_2.Name = "Image1_2"
        Me.Image1_2.Size = New System.Drawing.Size(32, 32)
        Me.Image1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1_2.TabIndex = 29
        Me.Image1_2.TabStop = False
        '
        'Image1_1
        '
        Me.Image1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1_1.Image = CType(resources.GetObject("Image1_1.Image"), System.Drawing.Image)
        Me.Image1_1.Location = New System.Drawing.Point(93, 24)
        Me.Image1_1.Name = "Image1_1"
        Me.Image1_1.Size = New System.Drawing.Size(32, 32)
        Me.Image1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1_1.TabIndex = 30
        Me.Image1_1.TabStop = False
        '
        'Image1_0
        '
        Me.Image1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1_0.Image = CType(resources.GetObject("Image1_0.Image"), System.Drawing.Image)
        Me.Image1_0.Location = New System.Drawing.Point(359, 28)
        Me.Image1_0.Name = "Image1_0"
        Me.Image1_0.Size = New System.Drawing.Size(24, 24)
        Me.Image1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1_0.TabIndex = 31
        Me.Image1_0.TabStop = False
        '
        'Label2_1
        '
        Me.Label2_1.AutoSize = True
        Me.Label2_1.BackColor = System.Drawing.Color.Transparent
        Me.Label2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_1.Location = New System.Drawing.Point(341, 199)
        Me.Label2_1.Name = "Label2_1"
        Me.Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_1.Size = New System.Drawing.Size(119, 15)
        Me.Label2_1.TabIndex = 19
        Me.Label2_1.Text = "（企業コード）"
        Me.Label2_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_wk_flg
        '
        Me.olbl_wk_flg.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_wk_flg.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_wk_flg.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_wk_flg.Location = New System.Drawing.Point(68, 412)
        Me.olbl_wk_flg.Name = "olbl_wk_flg"
        Me.olbl_wk_flg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_wk_flg.Size = New System.Drawing.Size(59, 29)
        Me.olbl_wk_flg.TabIndex = 18
        Me.olbl_wk_flg.Text = "Label3"
        Me.olbl_wk_flg.Visible = False
        '
        'olbl_Call
        '
        Me.olbl_Call.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Call.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Call.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Call.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Call.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Call.Location = New System.Drawing.Point(440, 220)
        Me.olbl_Call.Name = "olbl_Call"
        Me.olbl_Call.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Call.Size = New System.Drawing.Size(171, 22)
        Me.olbl_Call.TabIndex = 17
        '
        'Label2_7
        '
        Me.Label2_7.AutoSize = True
        Me.Label2_7.BackColor = System.Drawing.Color.Transparent
        Me.Label2_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_7.Location = New System.Drawing.Point(370, 225)
        Me.Label2_7.Name = "Label2_7"
        Me.Label2_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_7.Size = New System.Drawing.Size(71, 15)
        Me.Label2_7.TabIndex = 16
        Me.Label2_7.Text = "コール先"
        Me.Label2_7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_4
        '
        Me.Label2_4.AutoSize = True
        Me.Label2_4.BackColor = System.Drawing.Color.Transparent
        Me.Label2_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_4.Location = New System.Drawing.Point(267, 178)
        Me.Label2_4.Name = "Label2_4"
        Me.Label2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_4.Size = New System.Drawing.Size(183, 15)
        Me.Label2_4.TabIndex = 15
        Me.Label2_4.Text = "当方センター確認コード"
        Me.Label2_4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_2
        '
        Me.Label2_2.AutoSize = True
        Me.Label2_2.BackColor = System.Drawing.Color.Transparent
        Me.Label2_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_2.Location = New System.Drawing.Point(15, 136)
        Me.Label2_2.Name = "Label2_2"
        Me.Label2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_2.Size = New System.Drawing.Size(119, 15)
        Me.Label2_2.TabIndex = 14
        Me.Label2_2.Text = "照会先センター"
        Me.Label2_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_0
        '
        Me.Label2_0.AutoSize = True
        Me.Label2_0.BackColor = System.Drawing.Color.Transparent
        Me.Label2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_0.Location = New System.Drawing.Point(60, 178)
        Me.Label2_0.Name = "Label2_0"
        Me.Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_0.Size = New System.Drawing.Size(71, 15)
        Me.Label2_0.TabIndex = 13
        Me.Label2_0.Text = "照会方法"
        Me.Label2_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(0, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(640, 4)
        Me.Label4.TabIndex = 12
        '
        'Label2_11
        '
        Me.Label2_11.AutoSize = True
        Me.Label2_11.BackColor = System.Drawing.Color.Transparent
        Me.Label2_11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_11.Location = New System.Drawing.Point(267, 136)
        Me.Label2_11.Name = "Label2_11"
        Me.Label2_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_11.Size = New System.Drawing.Size(183, 15)
        Me.Label2_11.TabIndex = 11
        Me.Label2_11.Text = "銀行センター確認コード"
        Me.Label2_11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_GinCenter
        '
        Me.olbl_GinCenter.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_GinCenter.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_GinCenter.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_GinCenter.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_GinCenter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_GinCenter.Location = New System.Drawing.Point(440, 132)
        Me.olbl_GinCenter.Name = "olbl_GinCenter"
        Me.olbl_GinCenter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_GinCenter.Size = New System.Drawing.Size(121, 23)
        Me.olbl_GinCenter.TabIndex = 10
        '
        'Label2_6
        '
        Me.Label2_6.AutoSize = True
        Me.Label2_6.BackColor = System.Drawing.Color.Transparent
        Me.Label2_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_6.Location = New System.Drawing.Point(60, 266)
        Me.Label2_6.Name = "Label2_6"
        Me.Label2_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_6.Size = New System.Drawing.Size(71, 15)
        Me.Label2_6.TabIndex = 9
        Me.Label2_6.Text = "送信暗証"
        Me.Label2_6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_5
        '
        Me.Label2_5.AutoSize = True
        Me.Label2_5.BackColor = System.Drawing.Color.Transparent
        Me.Label2_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_5.Location = New System.Drawing.Point(60, 225)
        Me.Label2_5.Name = "Label2_5"
        Me.Label2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_5.Size = New System.Drawing.Size(71, 15)
        Me.Label2_5.TabIndex = 8
        Me.Label2_5.Text = "通信暗証"
        Me.Label2_5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(9, 87)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(212, 25)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "納付明細内容照会"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FM_SIM06
        '
        Me.AcceptButton = Me.ocsc_ToolButton_0
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(632, 458)
        Me.Controls.Add(Me.olbl_GinCenter)
        Me.Controls.Add(Me.ocmd_GamenStatus_5)
        Me.Controls.Add(Me.ocmd_GamenStatus_0)
        Me.Controls.Add(Me.ocmd_GamenStatus_1)
        Me.Controls.Add(Me.ocmd_GamenStatus_2)
        Me.Controls.Add(Me.ocmd_GamenStatus_3)
        Me.Controls.Add(Me.ocmd_GamenStatus_4)
        Me.Controls.Add(Me.ocbo_TouCenter)
        Me.Controls.Add(Me.ocbo_Center)
        Me.Controls.Add(Me.ocbo_How)
        Me.Controls.Add(Me.otxt_SoushinPass)
        Me.Controls.Add(Me.otxt_TsuushinPass)
        Me.Controls.Add(Me.ocsc_ToolButton_1)
        Me.Controls.Add(Me.ocsc_ToolButton_0)
        Me.Controls.Add(Me.otxt_WakuMeisai)
        Me.Controls.Add(Me.Image1_4)
        Me.Controls.Add(Me.Image1_3)
        Me.Controls.Add(Me.Image1_2)
        Me.Controls.Add(Me.Image1_1)
        Me.Controls.Add(Me.Image1_0)
        Me.Controls.Add(Me.Label2_1)
        Me.Controls.Add(Me.olbl_wk_flg)
        Me.Controls.Add(Me.olbl_Call)
        Me.Controls.Add(Me.Label2_7)
        Me.Controls.Add(Me.Label2_4)
        Me.Controls.Add(Me.Label2_2)
        Me.Controls.Add(Me.Label2_0)
        Me.Controls.Add(Me.Label2_11)
        Me.Controls.Add(Me.Label2_6)
        Me.Controls.Add(Me.Label2_5)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MainMenu1)
        Me.Controls.Add(Me.Label4)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Location = New System.Drawing.Point(375, 81)
        Me.Name = "FM_SIM06"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "個人地方税：納付明細内容照会"
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        CType(Me.Image1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
