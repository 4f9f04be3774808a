<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FM_KYM06
#Region "Windows フォーム デザイナーで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents m_Syokai As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents m_Bar0 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents m_Exit As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents m_File As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
	Public WithEvents ocbo_TouCenter As PCBank.FBWCommon.Controls.ftrComboBox
	Public WithEvents otxt_CallStatus As PCBank.FBWCommon.Controls.ftrTextBox
	Public WithEvents ocbo_Shubetu As PCBank.FBWCommon.Controls.ftrComboBox
	Public WithEvents ocmd_GamenStatus_5 As System.Windows.Forms.Button
	Public WithEvents ocbo_Center As PCBank.FBWCommon.Controls.ftrComboBox
	Public WithEvents ocbo_How As PCBank.FBWCommon.Controls.ftrComboBox
	Public WithEvents ocmd_GamenStatus_0 As System.Windows.Forms.Button
	Public WithEvents ocmd_GamenStatus_1 As System.Windows.Forms.Button
	Public WithEvents ocmd_GamenStatus_2 As System.Windows.Forms.Button
	Public WithEvents ocmd_GamenStatus_3 As System.Windows.Forms.Button
	Public WithEvents ocmd_GamenStatus_4 As System.Windows.Forms.Button
	Public WithEvents otxt_SoushinPass As PCBank.FBWCommon.Controls.ftrTextBox
	Public WithEvents otxt_TsuushinPass As PCBank.FBWCommon.Controls.ftrTextBox
	Public WithEvents otxt_WakuMeisai As PCBank.FBWCommon.Controls.ftrTextBox
	Public WithEvents ocsc_ToolButton_1 As System.Windows.Forms.Button
	Public WithEvents ocsc_ToolButton_0 As System.Windows.Forms.Button
	Public WithEvents Label2_1 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label3 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Image1_4 As System.Windows.Forms.PictureBox
	Public WithEvents olbl_Call As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_7 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_4 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_2 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_0 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Image1_3 As System.Windows.Forms.PictureBox
	Public WithEvents Image1_2 As System.Windows.Forms.PictureBox
	Public WithEvents Image1_1 As System.Windows.Forms.PictureBox
	Public WithEvents Image1_0 As System.Windows.Forms.PictureBox
	Public WithEvents Label4 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_11 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_GinCenter As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_6 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_5 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label1 As PCBank.FBWCommon.Controls.ftrLabel
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FM_KYM06))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.ocsc_ToolButton_1 = New System.Windows.Forms.Button
		Me.ocsc_ToolButton_0 = New System.Windows.Forms.Button
		Me.MainMenu1 = New System.Windows.Forms.MenuStrip
		Me.m_File = New System.Windows.Forms.ToolStripMenuItem
		Me.m_Syokai = New System.Windows.Forms.ToolStripMenuItem
		Me.m_Bar0 = New System.Windows.Forms.ToolStripSeparator
		Me.m_Exit = New System.Windows.Forms.ToolStripMenuItem
		Me.ocbo_TouCenter = New PCBank.FBWCommon.Controls.ftrComboBox
		Me.otxt_CallStatus = New PCBank.FBWCommon.Controls.ftrTextBox
		Me.ocbo_Shubetu = New PCBank.FBWCommon.Controls.ftrComboBox
		Me.ocmd_GamenStatus_5 = New System.Windows.Forms.Button
		Me.ocbo_Center = New PCBank.FBWCommon.Controls.ftrComboBox
		Me.ocbo_How = New PCBank.FBWCommon.Controls.ftrComboBox
		Me.ocmd_GamenStatus_0 = New System.Windows.Forms.Button
		Me.ocmd_GamenStatus_1 = New System.Windows.Forms.Button
		Me.ocmd_GamenStatus_2 = New System.Windows.Forms.Button
		Me.ocmd_GamenStatus_3 = New System.Windows.Forms.Button
		Me.ocmd_GamenStatus_4 = New System.Windows.Forms.Button
		Me.otxt_SoushinPass = New PCBank.FBWCommon.Controls.ftrTextBox
		Me.otxt_TsuushinPass = New PCBank.FBWCommon.Controls.ftrTextBox
		Me.otxt_WakuMeisai = New PCBank.FBWCommon.Controls.ftrTextBox
		Me.Label2_1 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label3 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Image1_4 = New System.Windows.Forms.PictureBox
		Me.olbl_Call = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label2_7 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label2_4 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label2_2 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label2_0 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Image1_3 = New System.Windows.Forms.PictureBox
		Me.Image1_2 = New System.Windows.Forms.PictureBox
		Me.Image1_1 = New System.Windows.Forms.PictureBox
		Me.Image1_0 = New System.Windows.Forms.PictureBox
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
		Me.ocsc_ToolButton_1.BackColor = System.Drawing.SystemColors.Control
		Me.ocsc_ToolButton_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocsc_ToolButton_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ocsc_ToolButton_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ocsc_ToolButton_1.Image = CType(resources.GetObject("ocsc_ToolButton_1.Image"), System.Drawing.Image)
		Me.ocsc_ToolButton_1.Location = New System.Drawing.Point(597, 24)
		Me.ocsc_ToolButton_1.Name = "ocsc_ToolButton_1"
		Me.ocsc_ToolButton_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocsc_ToolButton_1.Size = New System.Drawing.Size(33, 33)
		Me.ocsc_ToolButton_1.TabIndex = 10
		Me.ocsc_ToolButton_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_1, "メニューへ")
		Me.ocsc_ToolButton_1.UseVisualStyleBackColor = False
		Me.ocsc_ToolButton_0.BackColor = System.Drawing.SystemColors.Control
		Me.ocsc_ToolButton_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocsc_ToolButton_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ocsc_ToolButton_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ocsc_ToolButton_0.Image = CType(resources.GetObject("ocsc_ToolButton_0.Image"), System.Drawing.Image)
		Me.ocsc_ToolButton_0.Location = New System.Drawing.Point(384, 62)
		Me.ocsc_ToolButton_0.Name = "ocsc_ToolButton_0"
		Me.ocsc_ToolButton_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocsc_ToolButton_0.Size = New System.Drawing.Size(35, 35)
		Me.ocsc_ToolButton_0.TabIndex = 6
		Me.ocsc_ToolButton_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_0, "通信開始")
		Me.ocsc_ToolButton_0.UseVisualStyleBackColor = False
		Me.MainMenu1.BackColor = System.Drawing.SystemColors.Menu
		Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_File})
		Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
		Me.MainMenu1.Name = "MainMenu1"
		Me.MainMenu1.Size = New System.Drawing.Size(632, 24)
		Me.MainMenu1.TabIndex = 34
		Me.m_File.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_Syokai, Me.m_Bar0, Me.m_Exit})
		Me.m_File.Name = "m_File"
		Me.m_File.Size = New System.Drawing.Size(63, 20)
		Me.m_File.Text = "ﾌｧｲﾙ(&F)"
		Me.m_Syokai.Name = "m_Syokai"
		Me.m_Syokai.Size = New System.Drawing.Size(115, 22)
		Me.m_Syokai.Text = "照会(&S)"
		Me.m_Bar0.Name = "m_Bar0"
		Me.m_Bar0.Size = New System.Drawing.Size(112, 6)
		Me.m_Exit.Name = "m_Exit"
		Me.m_Exit.Size = New System.Drawing.Size(115, 22)
		Me.m_Exit.Text = "終了(&X)"
		Me.ocbo_TouCenter.BackColor = System.Drawing.SystemColors.Window
		Me.ocbo_TouCenter.ComboReadOnly = False
		Me.ocbo_TouCenter.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocbo_TouCenter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ocbo_TouCenter.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ocbo_TouCenter.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ocbo_TouCenter.Location = New System.Drawing.Point(442, 164)
		Me.ocbo_TouCenter.Name = "ocbo_TouCenter"
		Me.ocbo_TouCenter.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocbo_TouCenter.Size = New System.Drawing.Size(139, 24)
		Me.ocbo_TouCenter.TabIndex = 2
		Me.otxt_CallStatus.AcceptsReturn = True
		Me.otxt_CallStatus.BackColor = System.Drawing.SystemColors.Window
		Me.otxt_CallStatus.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.otxt_CallStatus.DisabledChangeColor = True
		Me.otxt_CallStatus.ForeColor = System.Drawing.SystemColors.WindowText
		Me.otxt_CallStatus.Location = New System.Drawing.Point(286, 70)
		Me.otxt_CallStatus.MaxLength = 0
		Me.otxt_CallStatus.Name = "otxt_CallStatus"
		Me.otxt_CallStatus.Offset = New System.Drawing.Point(0, 0)
		Me.otxt_CallStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.otxt_CallStatus.Size = New System.Drawing.Size(27, 19)
		Me.otxt_CallStatus.TabIndex = 27
		Me.otxt_CallStatus.Visible = False
		Me.ocbo_Shubetu.BackColor = System.Drawing.SystemColors.Window
		Me.ocbo_Shubetu.ComboReadOnly = False
		Me.ocbo_Shubetu.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocbo_Shubetu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ocbo_Shubetu.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ocbo_Shubetu.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ocbo_Shubetu.Location = New System.Drawing.Point(130, 122)
		Me.ocbo_Shubetu.Name = "ocbo_Shubetu"
		Me.ocbo_Shubetu.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocbo_Shubetu.Size = New System.Drawing.Size(69, 24)
		Me.ocbo_Shubetu.TabIndex = 0
		Me.ocmd_GamenStatus_5.BackColor = System.Drawing.SystemColors.Control
		Me.ocmd_GamenStatus_5.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocmd_GamenStatus_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ocmd_GamenStatus_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ocmd_GamenStatus_5.Location = New System.Drawing.Point(468, 28)
		Me.ocmd_GamenStatus_5.Name = "ocmd_GamenStatus_5"
		Me.ocmd_GamenStatus_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocmd_GamenStatus_5.Size = New System.Drawing.Size(71, 24)
		Me.ocmd_GamenStatus_5.TabIndex = 7
		Me.ocmd_GamenStatus_5.Text = "合計報告"
		Me.ocmd_GamenStatus_5.UseVisualStyleBackColor = False
		Me.ocbo_Center.BackColor = System.Drawing.SystemColors.Window
		Me.ocbo_Center.ComboReadOnly = False
		Me.ocbo_Center.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocbo_Center.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ocbo_Center.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ocbo_Center.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ocbo_Center.Location = New System.Drawing.Point(130, 164)
		Me.ocbo_Center.Name = "ocbo_Center"
		Me.ocbo_Center.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocbo_Center.Size = New System.Drawing.Size(128, 24)
		Me.ocbo_Center.TabIndex = 1
		Me.ocbo_How.BackColor = System.Drawing.SystemColors.Window
		Me.ocbo_How.ComboReadOnly = False
		Me.ocbo_How.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocbo_How.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ocbo_How.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ocbo_How.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ocbo_How.Location = New System.Drawing.Point(130, 210)
		Me.ocbo_How.Name = "ocbo_How"
		Me.ocbo_How.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocbo_How.Size = New System.Drawing.Size(117, 24)
		Me.ocbo_How.TabIndex = 3
		Me.ocmd_GamenStatus_0.BackColor = System.Drawing.SystemColors.Control
		Me.ocmd_GamenStatus_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocmd_GamenStatus_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ocmd_GamenStatus_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ocmd_GamenStatus_0.Location = New System.Drawing.Point(4, 28)
		Me.ocmd_GamenStatus_0.Name = "ocmd_GamenStatus_0"
		Me.ocmd_GamenStatus_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocmd_GamenStatus_0.Size = New System.Drawing.Size(93, 25)
		Me.ocmd_GamenStatus_0.TabIndex = 8
		Me.ocmd_GamenStatus_0.Text = "出金口座情報"
		Me.ocmd_GamenStatus_0.UseVisualStyleBackColor = False
		Me.ocmd_GamenStatus_1.BackColor = System.Drawing.SystemColors.Control
		Me.ocmd_GamenStatus_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocmd_GamenStatus_1.Enabled = False
		Me.ocmd_GamenStatus_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ocmd_GamenStatus_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ocmd_GamenStatus_1.Location = New System.Drawing.Point(129, 28)
		Me.ocmd_GamenStatus_1.Name = "ocmd_GamenStatus_1"
		Me.ocmd_GamenStatus_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocmd_GamenStatus_1.Size = New System.Drawing.Size(83, 24)
		Me.ocmd_GamenStatus_1.TabIndex = 11
		Me.ocmd_GamenStatus_1.TabStop = False
		Me.ocmd_GamenStatus_1.Text = "振込先明細"
		Me.ocmd_GamenStatus_1.UseVisualStyleBackColor = False
		Me.ocmd_GamenStatus_2.BackColor = System.Drawing.SystemColors.Control
		Me.ocmd_GamenStatus_2.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocmd_GamenStatus_2.Enabled = False
		Me.ocmd_GamenStatus_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ocmd_GamenStatus_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ocmd_GamenStatus_2.Location = New System.Drawing.Point(244, 28)
		Me.ocmd_GamenStatus_2.Name = "ocmd_GamenStatus_2"
		Me.ocmd_GamenStatus_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocmd_GamenStatus_2.Size = New System.Drawing.Size(44, 24)
		Me.ocmd_GamenStatus_2.TabIndex = 12
		Me.ocmd_GamenStatus_2.TabStop = False
		Me.ocmd_GamenStatus_2.Text = "確認"
		Me.ocmd_GamenStatus_2.UseVisualStyleBackColor = False
		Me.ocmd_GamenStatus_3.BackColor = System.Drawing.SystemColors.Control
		Me.ocmd_GamenStatus_3.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocmd_GamenStatus_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ocmd_GamenStatus_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ocmd_GamenStatus_3.Location = New System.Drawing.Point(320, 28)
		Me.ocmd_GamenStatus_3.Name = "ocmd_GamenStatus_3"
		Me.ocmd_GamenStatus_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocmd_GamenStatus_3.Size = New System.Drawing.Size(44, 24)
		Me.ocmd_GamenStatus_3.TabIndex = 9
		Me.ocmd_GamenStatus_3.Text = "送信"
		Me.ocmd_GamenStatus_3.UseVisualStyleBackColor = False
		Me.ocmd_GamenStatus_4.BackColor = System.Drawing.SystemColors.Control
		Me.ocmd_GamenStatus_4.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocmd_GamenStatus_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ocmd_GamenStatus_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ocmd_GamenStatus_4.Location = New System.Drawing.Point(394, 28)
		Me.ocmd_GamenStatus_4.Name = "ocmd_GamenStatus_4"
		Me.ocmd_GamenStatus_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocmd_GamenStatus_4.Size = New System.Drawing.Size(44, 24)
		Me.ocmd_GamenStatus_4.TabIndex = 13
		Me.ocmd_GamenStatus_4.TabStop = False
		Me.ocmd_GamenStatus_4.Text = "照会"
		Me.ocmd_GamenStatus_4.UseVisualStyleBackColor = False
		Me.otxt_SoushinPass.AcceptsReturn = True
		Me.otxt_SoushinPass.BackColor = System.Drawing.SystemColors.Window
		Me.otxt_SoushinPass.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.otxt_SoushinPass.DisabledChangeColor = True
		Me.otxt_SoushinPass.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.otxt_SoushinPass.ForeColor = System.Drawing.SystemColors.WindowText
		Me.otxt_SoushinPass.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.otxt_SoushinPass.Location = New System.Drawing.Point(130, 295)
		Me.otxt_SoushinPass.MaxLength = 6
		Me.otxt_SoushinPass.Name = "otxt_SoushinPass"
		Me.otxt_SoushinPass.Offset = New System.Drawing.Point(-3, 0)
		Me.otxt_SoushinPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
		Me.otxt_SoushinPass.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.otxt_SoushinPass.Size = New System.Drawing.Size(65, 23)
		Me.otxt_SoushinPass.TabIndex = 5
		Me.otxt_TsuushinPass.AcceptsReturn = True
		Me.otxt_TsuushinPass.BackColor = System.Drawing.SystemColors.Window
		Me.otxt_TsuushinPass.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.otxt_TsuushinPass.DisabledChangeColor = True
		Me.otxt_TsuushinPass.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.otxt_TsuushinPass.ForeColor = System.Drawing.SystemColors.WindowText
		Me.otxt_TsuushinPass.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.otxt_TsuushinPass.Location = New System.Drawing.Point(130, 254)
		Me.otxt_TsuushinPass.MaxLength = 6
		Me.otxt_TsuushinPass.Name = "otxt_TsuushinPass"
		Me.otxt_TsuushinPass.Offset = New System.Drawing.Point(-3, 0)
		Me.otxt_TsuushinPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
		Me.otxt_TsuushinPass.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.otxt_TsuushinPass.Size = New System.Drawing.Size(65, 23)
		Me.otxt_TsuushinPass.TabIndex = 4
		Me.otxt_WakuMeisai.AcceptsReturn = True
		Me.otxt_WakuMeisai.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.otxt_WakuMeisai.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.otxt_WakuMeisai.DisabledChangeColor = True
		Me.otxt_WakuMeisai.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.otxt_WakuMeisai.ForeColor = System.Drawing.SystemColors.WindowText
		Me.otxt_WakuMeisai.Location = New System.Drawing.Point(388, 24)
		Me.otxt_WakuMeisai.MaxLength = 0
		Me.otxt_WakuMeisai.Multiline = True
		Me.otxt_WakuMeisai.Name = "otxt_WakuMeisai"
		Me.otxt_WakuMeisai.Offset = New System.Drawing.Point(0, 0)
		Me.otxt_WakuMeisai.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.otxt_WakuMeisai.Size = New System.Drawing.Size(56, 33)
		Me.otxt_WakuMeisai.TabIndex = 19
		Me.otxt_WakuMeisai.TabStop = False
		Me.Label2_1.AutoSize = True
		Me.Label2_1.BackColor = System.Drawing.Color.Transparent
		Me.Label2_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_1.Location = New System.Drawing.Point(334, 189)
		Me.Label2_1.Name = "Label2_1"
		Me.Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_1.Size = New System.Drawing.Size(119, 15)
		Me.Label2_1.TabIndex = 28
		Me.Label2_1.Text = "（企業コード）"
		Me.Label2_1.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.Label3.BackColor = System.Drawing.Color.Transparent
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(18, 126)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(105, 17)
		Me.Label3.TabIndex = 26
		Me.Label3.Text = "種別"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.Image1_4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image1_4.Image = CType(resources.GetObject("Image1_4.Image"), System.Drawing.Image)
		Me.Image1_4.Location = New System.Drawing.Point(444, 28)
		Me.Image1_4.Name = "Image1_4"
		Me.Image1_4.Size = New System.Drawing.Size(24, 24)
		Me.Image1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.Image1_4.TabIndex = 29
		Me.Image1_4.TabStop = False
		Me.olbl_Call.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_Call.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_Call.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_Call.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_Call.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_Call.Location = New System.Drawing.Point(442, 210)
		Me.olbl_Call.Name = "olbl_Call"
		Me.olbl_Call.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_Call.Size = New System.Drawing.Size(169, 26)
		Me.olbl_Call.TabIndex = 25
		Me.Label2_7.AutoSize = True
		Me.Label2_7.BackColor = System.Drawing.Color.Transparent
		Me.Label2_7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_7.Location = New System.Drawing.Point(364, 215)
		Me.Label2_7.Name = "Label2_7"
		Me.Label2_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_7.Size = New System.Drawing.Size(71, 15)
		Me.Label2_7.TabIndex = 24
		Me.Label2_7.Text = "コール先"
		Me.Label2_7.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.Label2_4.AutoSize = True
		Me.Label2_4.BackColor = System.Drawing.Color.Transparent
		Me.Label2_4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_4.Location = New System.Drawing.Point(258, 168)
		Me.Label2_4.Name = "Label2_4"
		Me.Label2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_4.Size = New System.Drawing.Size(183, 15)
		Me.Label2_4.TabIndex = 23
		Me.Label2_4.Text = "当方センター確認コード"
		Me.Label2_4.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.Label2_2.AutoSize = True
		Me.Label2_2.BackColor = System.Drawing.Color.Transparent
		Me.Label2_2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_2.Location = New System.Drawing.Point(7, 170)
		Me.Label2_2.Name = "Label2_2"
		Me.Label2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_2.Size = New System.Drawing.Size(119, 15)
		Me.Label2_2.TabIndex = 22
		Me.Label2_2.Text = "照会先センター"
		Me.Label2_2.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.Label2_0.AutoSize = True
		Me.Label2_0.BackColor = System.Drawing.Color.Transparent
		Me.Label2_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_0.Location = New System.Drawing.Point(55, 215)
		Me.Label2_0.Name = "Label2_0"
		Me.Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_0.Size = New System.Drawing.Size(71, 15)
		Me.Label2_0.TabIndex = 21
		Me.Label2_0.Text = "照会方法"
		Me.Label2_0.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.Image1_3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image1_3.Image = CType(resources.GetObject("Image1_3.Image"), System.Drawing.Image)
		Me.Image1_3.Location = New System.Drawing.Point(288, 24)
		Me.Image1_3.Name = "Image1_3"
		Me.Image1_3.Size = New System.Drawing.Size(32, 32)
		Me.Image1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.Image1_3.TabIndex = 30
		Me.Image1_3.TabStop = False
		Me.Image1_2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image1_2.Image = CType(resources.GetObject("Image1_2.Image"), System.Drawing.Image)
		Me.Image1_2.Location = New System.Drawing.Point(212, 24)
		Me.Image1_2.Name = "Image1_2"
		Me.Image1_2.Size = New System.Drawing.Size(32, 32)
		Me.Image1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.Image1_2.TabIndex = 31
		Me.Image1_2.TabStop = False
		Me.Image1_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image1_1.Image = CType(resources.GetObject("Image1_1.Image"), System.Drawing.Image)
		Me.Image1_1.Location = New System.Drawing.Point(97, 24)
		Me.Image1_1.Name = "Image1_1"
		Me.Image1_1.Size = New System.Drawing.Size(32, 32)
		Me.Image1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.Image1_1.TabIndex = 32
		Me.Image1_1.TabStop = False
		Me.Image1_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image1_0.Image = CType(resources.GetObject("Image1_0.Image"), System.Drawing.Image)
		Me.Image1_0.Location = New System.Drawing.Point(364, 28)
		Me.Image1_0.Name = "Image1_0"
		Me.Image1_0.Size = New System.Drawing.Size(24, 24)
		Me.Image1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.Image1_0.TabIndex = 33
		Me.Image1_0.TabStop = False
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(0, 57)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(640, 4)
		Me.Label4.TabIndex = 20
		Me.Label2_11.AutoSize = True
		Me.Label2_11.BackColor = System.Drawing.Color.Transparent
		Me.Label2_11.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_11.Location = New System.Drawing.Point(258, 124)
		Me.Label2_11.Name = "Label2_11"
		Me.Label2_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_11.Size = New System.Drawing.Size(183, 15)
		Me.Label2_11.TabIndex = 18
		Me.Label2_11.Text = "銀行センター確認コード"
		Me.Label2_11.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.olbl_GinCenter.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_GinCenter.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_GinCenter.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_GinCenter.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_GinCenter.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_GinCenter.Location = New System.Drawing.Point(442, 122)
		Me.olbl_GinCenter.Name = "olbl_GinCenter"
		Me.olbl_GinCenter.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_GinCenter.Size = New System.Drawing.Size(125, 24)
		Me.olbl_GinCenter.TabIndex = 17
		Me.Label2_6.BackColor = System.Drawing.Color.Transparent
		Me.Label2_6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_6.Location = New System.Drawing.Point(18, 299)
		Me.Label2_6.Name = "Label2_6"
		Me.Label2_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_6.Size = New System.Drawing.Size(105, 17)
		Me.Label2_6.TabIndex = 16
		Me.Label2_6.Text = "送信暗証"
		Me.Label2_6.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.Label2_5.BackColor = System.Drawing.Color.Transparent
		Me.Label2_5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_5.Location = New System.Drawing.Point(18, 258)
		Me.Label2_5.Name = "Label2_5"
		Me.Label2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_5.Size = New System.Drawing.Size(105, 17)
		Me.Label2_5.TabIndex = 15
		Me.Label2_5.Text = "通信暗証"
		Me.Label2_5.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label1.ForeColor = System.Drawing.Color.Black
		Me.Label1.Location = New System.Drawing.Point(9, 87)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(212, 25)
		Me.Label1.TabIndex = 14
		Me.Label1.Text = "振込明細内容照会"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.AcceptButton = Me.ocsc_ToolButton_0
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(632, 441)
		Me.Controls.Add(Me.olbl_GinCenter)
		Me.Controls.Add(Me.ocbo_TouCenter)
		Me.Controls.Add(Me.otxt_CallStatus)
		Me.Controls.Add(Me.ocbo_Shubetu)
		Me.Controls.Add(Me.ocmd_GamenStatus_5)
		Me.Controls.Add(Me.ocbo_Center)
		Me.Controls.Add(Me.ocbo_How)
		Me.Controls.Add(Me.ocmd_GamenStatus_0)
		Me.Controls.Add(Me.ocmd_GamenStatus_1)
		Me.Controls.Add(Me.ocmd_GamenStatus_2)
		Me.Controls.Add(Me.ocmd_GamenStatus_3)
		Me.Controls.Add(Me.ocmd_GamenStatus_4)
		Me.Controls.Add(Me.otxt_SoushinPass)
		Me.Controls.Add(Me.otxt_TsuushinPass)
		Me.Controls.Add(Me.otxt_WakuMeisai)
		Me.Controls.Add(Me.ocsc_ToolButton_1)
		Me.Controls.Add(Me.ocsc_ToolButton_0)
		Me.Controls.Add(Me.Label2_1)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Image1_4)
		Me.Controls.Add(Me.olbl_Call)
		Me.Controls.Add(Me.Label2_7)
		Me.Controls.Add(Me.Label2_4)
		Me.Controls.Add(Me.Label2_2)
		Me.Controls.Add(Me.Label2_0)
		Me.Controls.Add(Me.Image1_3)
		Me.Controls.Add(Me.Image1_2)
		Me.Controls.Add(Me.Image1_1)
		Me.Controls.Add(Me.Image1_0)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.Label2_11)
		Me.Controls.Add(Me.Label2_6)
		Me.Controls.Add(Me.Label2_5)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.MainMenu1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Location = New System.Drawing.Point(60, 98)
		Me.Name = "FM_KYM06"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "給与・賞与振込：振込明細内容照会"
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
#End Region 
End Class
