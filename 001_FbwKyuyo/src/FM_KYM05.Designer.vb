<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FM_KYM05
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Windows フォーム デザイナに必要です。
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Private ADOBind_odat_Ichiran_KYM4 As Microsoft.VisualBasic.Compatibility.VB6.MBindingCollection
	Public WithEvents m_Send As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents m_Bar0 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents m_Syosai As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents m_Bar1 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents m_Exit As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents m_File As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
	Public WithEvents otxt_CallStatus As PCBank.FBWCommon.Controls.ftrTextBox
	Public WithEvents ocmd_GamenStatus_5 As System.Windows.Forms.Button
	Public WithEvents ocmd_GamenStatus_0 As System.Windows.Forms.Button
	Public WithEvents ocmd_GamenStatus_1 As System.Windows.Forms.Button
	Public WithEvents ocmd_GamenStatus_2 As System.Windows.Forms.Button
	Public WithEvents ocmd_GamenStatus_3 As System.Windows.Forms.Button
	Public WithEvents ocmd_GamenStatus_4 As System.Windows.Forms.Button
	Public WithEvents otxt_CycleCD As PCBank.FBWCommon.Controls.ftrTextBox
	Public WithEvents otxt_TsuushinPass As PCBank.FBWCommon.Controls.ftrTextBox
	Public WithEvents otxt_SoushinPass As PCBank.FBWCommon.Controls.ftrTextBox
	Public WithEvents otxt_WakuSoushin As PCBank.FBWCommon.Controls.ftrTextBox
	Public WithEvents ocsc_ToolButton_4 As System.Windows.Forms.Button
	Public WithEvents ocsc_ToolButton_3 As System.Windows.Forms.Button
	Public WithEvents ocsc_ToolButton_2 As System.Windows.Forms.Button
	Public WithEvents Picture1 As System.Windows.Forms.PictureBox
	Public WithEvents Label2_7 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_Call As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_6 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_Tou_Center As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_5 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_Gin_Center As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_0 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Image1_4 As System.Windows.Forms.PictureBox
	Public WithEvents Image1_3 As System.Windows.Forms.PictureBox
	Public WithEvents Image1_2 As System.Windows.Forms.PictureBox
	Public WithEvents Image1_1 As System.Windows.Forms.PictureBox
	Public WithEvents Image1_0 As System.Windows.Forms.PictureBox
	Public WithEvents Label2_4 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label4 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_3 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label1 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_1 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_2 As PCBank.FBWCommon.Controls.ftrLabel
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FM_KYM05))
		Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.ocsc_ToolButton_4 = New System.Windows.Forms.Button
		Me.ocsc_ToolButton_3 = New System.Windows.Forms.Button
		Me.ocsc_ToolButton_2 = New System.Windows.Forms.Button
		Me.MainMenu1 = New System.Windows.Forms.MenuStrip
		Me.m_File = New System.Windows.Forms.ToolStripMenuItem
		Me.m_Send = New System.Windows.Forms.ToolStripMenuItem
		Me.m_Bar0 = New System.Windows.Forms.ToolStripSeparator
		Me.m_Syosai = New System.Windows.Forms.ToolStripMenuItem
		Me.m_Bar1 = New System.Windows.Forms.ToolStripSeparator
		Me.m_Exit = New System.Windows.Forms.ToolStripMenuItem
		Me.otxt_CallStatus = New PCBank.FBWCommon.Controls.ftrTextBox
		Me.ocmd_GamenStatus_5 = New System.Windows.Forms.Button
		Me.ocmd_GamenStatus_0 = New System.Windows.Forms.Button
		Me.ocmd_GamenStatus_1 = New System.Windows.Forms.Button
		Me.ocmd_GamenStatus_2 = New System.Windows.Forms.Button
		Me.ocmd_GamenStatus_3 = New System.Windows.Forms.Button
		Me.ocmd_GamenStatus_4 = New System.Windows.Forms.Button
		Me.otxt_CycleCD = New PCBank.FBWCommon.Controls.ftrTextBox
		Me.otxt_TsuushinPass = New PCBank.FBWCommon.Controls.ftrTextBox
		Me.otxt_SoushinPass = New PCBank.FBWCommon.Controls.ftrTextBox
		Me.otxt_WakuSoushin = New PCBank.FBWCommon.Controls.ftrTextBox
		Me.Picture1 = New System.Windows.Forms.PictureBox
		Me.Label2_7 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.olbl_Call = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label2_6 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.olbl_Tou_Center = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label2_5 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.olbl_Gin_Center = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label2_0 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Image1_4 = New System.Windows.Forms.PictureBox
		Me.Image1_3 = New System.Windows.Forms.PictureBox
		Me.Image1_2 = New System.Windows.Forms.PictureBox
		Me.Image1_1 = New System.Windows.Forms.PictureBox
		Me.Image1_0 = New System.Windows.Forms.PictureBox
		Me.Label2_4 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label4 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label2_3 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label1 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label2_1 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label2_2 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.odbg_Ichiran_KYM4 = New System.Windows.Forms.DataGridView
		Me.内容1 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.種別 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.ファイル内容 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.振込日 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.依頼人名 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.依頼人コード = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.仕向銀行コード = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.銀行名 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.仕向支店コード = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.支店名 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.内容2 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.口座番号 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.ファイル識別番号 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.作成者 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.作成日 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.銀行センター確認コード = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.処理状態 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.データ区分１ = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.種別コード = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.預金種目 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.データ送信件数 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.データ合計件数 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.合計金額 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.振込手数料合計 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.ソート順 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.当方センター確認コード = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.odat_Ichiran_KYM4 = New System.Windows.Forms.BindingSource(Me.components)
		Me.MainMenu1.SuspendLayout()
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Image1_4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Image1_3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Image1_2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Image1_1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Image1_0, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.odbg_Ichiran_KYM4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.odat_Ichiran_KYM4, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'ocsc_ToolButton_4
		'
		Me.ocsc_ToolButton_4.BackColor = System.Drawing.SystemColors.Control
		Me.ocsc_ToolButton_4.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocsc_ToolButton_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ocsc_ToolButton_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ocsc_ToolButton_4.Image = CType(resources.GetObject("ocsc_ToolButton_4.Image"), System.Drawing.Image)
		Me.ocsc_ToolButton_4.Location = New System.Drawing.Point(597, 24)
		Me.ocsc_ToolButton_4.Name = "ocsc_ToolButton_4"
		Me.ocsc_ToolButton_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocsc_ToolButton_4.Size = New System.Drawing.Size(33, 33)
		Me.ocsc_ToolButton_4.TabIndex = 11
		Me.ocsc_ToolButton_4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_4, "メニューへ")
		Me.ocsc_ToolButton_4.UseVisualStyleBackColor = False
		'
		'ocsc_ToolButton_3
		'
		Me.ocsc_ToolButton_3.BackColor = System.Drawing.SystemColors.Control
		Me.ocsc_ToolButton_3.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocsc_ToolButton_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ocsc_ToolButton_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ocsc_ToolButton_3.Image = CType(resources.GetObject("ocsc_ToolButton_3.Image"), System.Drawing.Image)
		Me.ocsc_ToolButton_3.Location = New System.Drawing.Point(347, 62)
		Me.ocsc_ToolButton_3.Name = "ocsc_ToolButton_3"
		Me.ocsc_ToolButton_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocsc_ToolButton_3.Size = New System.Drawing.Size(35, 35)
		Me.ocsc_ToolButton_3.TabIndex = 5
		Me.ocsc_ToolButton_3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_3, "詳細")
		Me.ocsc_ToolButton_3.UseVisualStyleBackColor = False
		'
		'ocsc_ToolButton_2
		'
		Me.ocsc_ToolButton_2.BackColor = System.Drawing.SystemColors.Control
		Me.ocsc_ToolButton_2.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocsc_ToolButton_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ocsc_ToolButton_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ocsc_ToolButton_2.Image = CType(resources.GetObject("ocsc_ToolButton_2.Image"), System.Drawing.Image)
		Me.ocsc_ToolButton_2.Location = New System.Drawing.Point(312, 62)
		Me.ocsc_ToolButton_2.Name = "ocsc_ToolButton_2"
		Me.ocsc_ToolButton_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocsc_ToolButton_2.Size = New System.Drawing.Size(35, 35)
		Me.ocsc_ToolButton_2.TabIndex = 4
		Me.ocsc_ToolButton_2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_2, "通信開始")
		Me.ocsc_ToolButton_2.UseVisualStyleBackColor = False
		'
		'MainMenu1
		'
		Me.MainMenu1.BackColor = System.Drawing.SystemColors.Menu
		Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_File})
		Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
		Me.MainMenu1.Name = "MainMenu1"
		Me.MainMenu1.Size = New System.Drawing.Size(633, 24)
		Me.MainMenu1.TabIndex = 34
		'
		'm_File
		'
		Me.m_File.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_Send, Me.m_Bar0, Me.m_Syosai, Me.m_Bar1, Me.m_Exit})
		Me.m_File.Name = "m_File"
		Me.m_File.Size = New System.Drawing.Size(60, 20)
		Me.m_File.Text = "ﾌｧｲﾙ(&F)"
		'
		'm_Send
		'
		Me.m_Send.Name = "m_Send"
		Me.m_Send.Size = New System.Drawing.Size(133, 22)
		Me.m_Send.Text = "通信開始(&S)"
		'
		'm_Bar0
		'
		Me.m_Bar0.Name = "m_Bar0"
		Me.m_Bar0.Size = New System.Drawing.Size(130, 6)
		'
		'm_Syosai
		'
		Me.m_Syosai.Name = "m_Syosai"
		Me.m_Syosai.Size = New System.Drawing.Size(133, 22)
		Me.m_Syosai.Text = "詳細(&V)"
		'
		'm_Bar1
		'
		Me.m_Bar1.Name = "m_Bar1"
		Me.m_Bar1.Size = New System.Drawing.Size(130, 6)
		'
		'm_Exit
		'
		Me.m_Exit.Name = "m_Exit"
		Me.m_Exit.Size = New System.Drawing.Size(133, 22)
		Me.m_Exit.Text = "終了(&X)"
		'
		'otxt_CallStatus
		'
		Me.otxt_CallStatus.AcceptsReturn = True
		Me.otxt_CallStatus.BackColor = System.Drawing.SystemColors.Window
		Me.otxt_CallStatus.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.otxt_CallStatus.DisabledChangeColor = True
		Me.otxt_CallStatus.ForeColor = System.Drawing.SystemColors.WindowText
		Me.otxt_CallStatus.Location = New System.Drawing.Point(406, 70)
		Me.otxt_CallStatus.MaxLength = 0
		Me.otxt_CallStatus.Name = "otxt_CallStatus"
		Me.otxt_CallStatus.Offset = New System.Drawing.Point(0, 0)
		Me.otxt_CallStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.otxt_CallStatus.Size = New System.Drawing.Size(23, 19)
		Me.otxt_CallStatus.TabIndex = 27
		Me.otxt_CallStatus.Visible = False
		'
		'ocmd_GamenStatus_5
		'
		Me.ocmd_GamenStatus_5.BackColor = System.Drawing.SystemColors.Control
		Me.ocmd_GamenStatus_5.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocmd_GamenStatus_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ocmd_GamenStatus_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ocmd_GamenStatus_5.Location = New System.Drawing.Point(465, 28)
		Me.ocmd_GamenStatus_5.Name = "ocmd_GamenStatus_5"
		Me.ocmd_GamenStatus_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocmd_GamenStatus_5.Size = New System.Drawing.Size(71, 24)
		Me.ocmd_GamenStatus_5.TabIndex = 7
		Me.ocmd_GamenStatus_5.Text = "合計報告"
		Me.ocmd_GamenStatus_5.UseVisualStyleBackColor = False
		'
		'ocmd_GamenStatus_0
		'
		Me.ocmd_GamenStatus_0.BackColor = System.Drawing.SystemColors.Control
		Me.ocmd_GamenStatus_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocmd_GamenStatus_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ocmd_GamenStatus_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ocmd_GamenStatus_0.Location = New System.Drawing.Point(4, 28)
		Me.ocmd_GamenStatus_0.Name = "ocmd_GamenStatus_0"
		Me.ocmd_GamenStatus_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocmd_GamenStatus_0.Size = New System.Drawing.Size(93, 24)
		Me.ocmd_GamenStatus_0.TabIndex = 8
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
		Me.ocmd_GamenStatus_1.Location = New System.Drawing.Point(129, 28)
		Me.ocmd_GamenStatus_1.Name = "ocmd_GamenStatus_1"
		Me.ocmd_GamenStatus_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocmd_GamenStatus_1.Size = New System.Drawing.Size(83, 24)
		Me.ocmd_GamenStatus_1.TabIndex = 9
		Me.ocmd_GamenStatus_1.TabStop = False
		Me.ocmd_GamenStatus_1.Text = "振込先明細"
		Me.ocmd_GamenStatus_1.UseVisualStyleBackColor = False
		'
		'ocmd_GamenStatus_2
		'
		Me.ocmd_GamenStatus_2.BackColor = System.Drawing.SystemColors.Control
		Me.ocmd_GamenStatus_2.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocmd_GamenStatus_2.Enabled = False
		Me.ocmd_GamenStatus_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ocmd_GamenStatus_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ocmd_GamenStatus_2.Location = New System.Drawing.Point(244, 28)
		Me.ocmd_GamenStatus_2.Name = "ocmd_GamenStatus_2"
		Me.ocmd_GamenStatus_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocmd_GamenStatus_2.Size = New System.Drawing.Size(44, 24)
		Me.ocmd_GamenStatus_2.TabIndex = 10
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
		Me.ocmd_GamenStatus_3.Location = New System.Drawing.Point(324, 28)
		Me.ocmd_GamenStatus_3.Name = "ocmd_GamenStatus_3"
		Me.ocmd_GamenStatus_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocmd_GamenStatus_3.Size = New System.Drawing.Size(44, 24)
		Me.ocmd_GamenStatus_3.TabIndex = 12
		Me.ocmd_GamenStatus_3.TabStop = False
		Me.ocmd_GamenStatus_3.Text = "送信"
		Me.ocmd_GamenStatus_3.UseVisualStyleBackColor = False
		'
		'ocmd_GamenStatus_4
		'
		Me.ocmd_GamenStatus_4.BackColor = System.Drawing.SystemColors.Control
		Me.ocmd_GamenStatus_4.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocmd_GamenStatus_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ocmd_GamenStatus_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ocmd_GamenStatus_4.Location = New System.Drawing.Point(397, 28)
		Me.ocmd_GamenStatus_4.Name = "ocmd_GamenStatus_4"
		Me.ocmd_GamenStatus_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocmd_GamenStatus_4.Size = New System.Drawing.Size(44, 24)
		Me.ocmd_GamenStatus_4.TabIndex = 6
		Me.ocmd_GamenStatus_4.Text = "照会"
		Me.ocmd_GamenStatus_4.UseVisualStyleBackColor = False
		'
		'otxt_CycleCD
		'
		Me.otxt_CycleCD.AcceptsReturn = True
		Me.otxt_CycleCD.BackColor = System.Drawing.SystemColors.Window
		Me.otxt_CycleCD.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.otxt_CycleCD.DisabledChangeColor = True
		Me.otxt_CycleCD.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.otxt_CycleCD.ForeColor = System.Drawing.SystemColors.WindowText
		Me.otxt_CycleCD.Location = New System.Drawing.Point(130, 191)
		Me.otxt_CycleCD.MaxLength = 2
		Me.otxt_CycleCD.Name = "otxt_CycleCD"
		Me.otxt_CycleCD.Offset = New System.Drawing.Point(0, 0)
		Me.otxt_CycleCD.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.otxt_CycleCD.Size = New System.Drawing.Size(36, 23)
		Me.otxt_CycleCD.TabIndex = 2
		Me.otxt_CycleCD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'otxt_TsuushinPass
		'
		Me.otxt_TsuushinPass.AcceptsReturn = True
		Me.otxt_TsuushinPass.BackColor = System.Drawing.SystemColors.Window
		Me.otxt_TsuushinPass.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.otxt_TsuushinPass.DisabledChangeColor = True
		Me.otxt_TsuushinPass.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.otxt_TsuushinPass.ForeColor = System.Drawing.SystemColors.WindowText
		Me.otxt_TsuushinPass.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.otxt_TsuushinPass.Location = New System.Drawing.Point(130, 138)
		Me.otxt_TsuushinPass.MaxLength = 6
		Me.otxt_TsuushinPass.Name = "otxt_TsuushinPass"
		Me.otxt_TsuushinPass.Offset = New System.Drawing.Point(-3, 0)
		Me.otxt_TsuushinPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
		Me.otxt_TsuushinPass.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.otxt_TsuushinPass.Size = New System.Drawing.Size(62, 23)
		Me.otxt_TsuushinPass.TabIndex = 0
		'
		'otxt_SoushinPass
		'
		Me.otxt_SoushinPass.AcceptsReturn = True
		Me.otxt_SoushinPass.BackColor = System.Drawing.SystemColors.Window
		Me.otxt_SoushinPass.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.otxt_SoushinPass.DisabledChangeColor = True
		Me.otxt_SoushinPass.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.otxt_SoushinPass.ForeColor = System.Drawing.SystemColors.WindowText
		Me.otxt_SoushinPass.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.otxt_SoushinPass.Location = New System.Drawing.Point(130, 164)
		Me.otxt_SoushinPass.MaxLength = 6
		Me.otxt_SoushinPass.Name = "otxt_SoushinPass"
		Me.otxt_SoushinPass.Offset = New System.Drawing.Point(-3, 0)
		Me.otxt_SoushinPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
		Me.otxt_SoushinPass.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.otxt_SoushinPass.Size = New System.Drawing.Size(62, 23)
		Me.otxt_SoushinPass.TabIndex = 1
		'
		'otxt_WakuSoushin
		'
		Me.otxt_WakuSoushin.AcceptsReturn = True
		Me.otxt_WakuSoushin.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.otxt_WakuSoushin.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.otxt_WakuSoushin.DisabledChangeColor = True
		Me.otxt_WakuSoushin.ForeColor = System.Drawing.SystemColors.WindowText
		Me.otxt_WakuSoushin.Location = New System.Drawing.Point(320, 24)
		Me.otxt_WakuSoushin.MaxLength = 0
		Me.otxt_WakuSoushin.Multiline = True
		Me.otxt_WakuSoushin.Name = "otxt_WakuSoushin"
		Me.otxt_WakuSoushin.Offset = New System.Drawing.Point(0, 0)
		Me.otxt_WakuSoushin.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.otxt_WakuSoushin.Size = New System.Drawing.Size(53, 33)
		Me.otxt_WakuSoushin.TabIndex = 17
		Me.otxt_WakuSoushin.TabStop = False
		'
		'Picture1
		'
		Me.Picture1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture1.Enabled = False
		Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture1.Location = New System.Drawing.Point(8, 248)
		Me.Picture1.Name = "Picture1"
		Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture1.Size = New System.Drawing.Size(617, 185)
		Me.Picture1.TabIndex = 28
		Me.Picture1.TabStop = False
		'
		'Label2_7
		'
		Me.Label2_7.AutoSize = True
		Me.Label2_7.BackColor = System.Drawing.Color.Transparent
		Me.Label2_7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_7.Location = New System.Drawing.Point(524, 172)
		Me.Label2_7.Name = "Label2_7"
		Me.Label2_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_7.Size = New System.Drawing.Size(119, 15)
		Me.Label2_7.TabIndex = 20
		Me.Label2_7.Text = "（企業コード）"
		'
		'olbl_Call
		'
		Me.olbl_Call.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_Call.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_Call.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_Call.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_Call.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_Call.Location = New System.Drawing.Point(406, 198)
		Me.olbl_Call.Name = "olbl_Call"
		Me.olbl_Call.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_Call.Size = New System.Drawing.Size(169, 24)
		Me.olbl_Call.TabIndex = 26
		'
		'Label2_6
		'
		Me.Label2_6.BackColor = System.Drawing.Color.Transparent
		Me.Label2_6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_6.Location = New System.Drawing.Point(218, 200)
		Me.Label2_6.Name = "Label2_6"
		Me.Label2_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_6.Size = New System.Drawing.Size(183, 17)
		Me.Label2_6.TabIndex = 25
		Me.Label2_6.Text = "コール先"
		Me.Label2_6.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'olbl_Tou_Center
		'
		Me.olbl_Tou_Center.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_Tou_Center.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_Tou_Center.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_Tou_Center.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_Tou_Center.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_Tou_Center.Location = New System.Drawing.Point(406, 168)
		Me.olbl_Tou_Center.Name = "olbl_Tou_Center"
		Me.olbl_Tou_Center.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_Tou_Center.Size = New System.Drawing.Size(124, 24)
		Me.olbl_Tou_Center.TabIndex = 24
		'
		'Label2_5
		'
		Me.Label2_5.BackColor = System.Drawing.Color.Transparent
		Me.Label2_5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_5.Location = New System.Drawing.Point(218, 172)
		Me.Label2_5.Name = "Label2_5"
		Me.Label2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_5.Size = New System.Drawing.Size(183, 15)
		Me.Label2_5.TabIndex = 23
		Me.Label2_5.Text = "当方センター確認コード"
		Me.Label2_5.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'olbl_Gin_Center
		'
		Me.olbl_Gin_Center.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_Gin_Center.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_Gin_Center.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_Gin_Center.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_Gin_Center.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_Gin_Center.Location = New System.Drawing.Point(406, 138)
		Me.olbl_Gin_Center.Name = "olbl_Gin_Center"
		Me.olbl_Gin_Center.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_Gin_Center.Size = New System.Drawing.Size(124, 24)
		Me.olbl_Gin_Center.TabIndex = 22
		'
		'Label2_0
		'
		Me.Label2_0.BackColor = System.Drawing.Color.Transparent
		Me.Label2_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_0.Location = New System.Drawing.Point(218, 142)
		Me.Label2_0.Name = "Label2_0"
		Me.Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_0.Size = New System.Drawing.Size(183, 15)
		Me.Label2_0.TabIndex = 21
		Me.Label2_0.Text = "銀行センター確認コード"
		Me.Label2_0.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Image1_4
		'
		Me.Image1_4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image1_4.Image = CType(resources.GetObject("Image1_4.Image"), System.Drawing.Image)
		Me.Image1_4.Location = New System.Drawing.Point(441, 28)
		Me.Image1_4.Name = "Image1_4"
		Me.Image1_4.Size = New System.Drawing.Size(24, 24)
		Me.Image1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.Image1_4.TabIndex = 29
		Me.Image1_4.TabStop = False
		'
		'Image1_3
		'
		Me.Image1_3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image1_3.Image = CType(resources.GetObject("Image1_3.Image"), System.Drawing.Image)
		Me.Image1_3.Location = New System.Drawing.Point(288, 24)
		Me.Image1_3.Name = "Image1_3"
		Me.Image1_3.Size = New System.Drawing.Size(32, 32)
		Me.Image1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.Image1_3.TabIndex = 30
		Me.Image1_3.TabStop = False
		'
		'Image1_2
		'
		Me.Image1_2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image1_2.Image = CType(resources.GetObject("Image1_2.Image"), System.Drawing.Image)
		Me.Image1_2.Location = New System.Drawing.Point(212, 24)
		Me.Image1_2.Name = "Image1_2"
		Me.Image1_2.Size = New System.Drawing.Size(32, 32)
		Me.Image1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.Image1_2.TabIndex = 31
		Me.Image1_2.TabStop = False
		'
		'Image1_1
		'
		Me.Image1_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image1_1.Image = CType(resources.GetObject("Image1_1.Image"), System.Drawing.Image)
		Me.Image1_1.Location = New System.Drawing.Point(97, 24)
		Me.Image1_1.Name = "Image1_1"
		Me.Image1_1.Size = New System.Drawing.Size(32, 32)
		Me.Image1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.Image1_1.TabIndex = 32
		Me.Image1_1.TabStop = False
		'
		'Image1_0
		'
		Me.Image1_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image1_0.Image = CType(resources.GetObject("Image1_0.Image"), System.Drawing.Image)
		Me.Image1_0.Location = New System.Drawing.Point(373, 28)
		Me.Image1_0.Name = "Image1_0"
		Me.Image1_0.Size = New System.Drawing.Size(24, 24)
		Me.Image1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.Image1_0.TabIndex = 33
		Me.Image1_0.TabStop = False
		'
		'Label2_4
		'
		Me.Label2_4.BackColor = System.Drawing.Color.Transparent
		Me.Label2_4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_4.Location = New System.Drawing.Point(8, 229)
		Me.Label2_4.Name = "Label2_4"
		Me.Label2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_4.Size = New System.Drawing.Size(116, 17)
		Me.Label2_4.TabIndex = 19
		Me.Label2_4.Text = "振込情報一覧"
		Me.Label2_4.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(0, 57)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(640, 4)
		Me.Label4.TabIndex = 18
		'
		'Label2_3
		'
		Me.Label2_3.AutoSize = True
		Me.Label2_3.BackColor = System.Drawing.Color.Transparent
		Me.Label2_3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_3.Location = New System.Drawing.Point(10, 195)
		Me.Label2_3.Name = "Label2_3"
		Me.Label2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_3.Size = New System.Drawing.Size(119, 15)
		Me.Label2_3.TabIndex = 16
		Me.Label2_3.Text = "サイクルコード"
		Me.Label2_3.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label1.ForeColor = System.Drawing.Color.Black
		Me.Label1.Location = New System.Drawing.Point(10, 101)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(167, 25)
		Me.Label1.TabIndex = 15
		Me.Label1.Text = "振込データ送信"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label2_1
		'
		Me.Label2_1.BackColor = System.Drawing.Color.Transparent
		Me.Label2_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_1.Location = New System.Drawing.Point(21, 143)
		Me.Label2_1.Name = "Label2_1"
		Me.Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_1.Size = New System.Drawing.Size(105, 17)
		Me.Label2_1.TabIndex = 14
		Me.Label2_1.Text = "通信暗証"
		Me.Label2_1.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label2_2
		'
		Me.Label2_2.BackColor = System.Drawing.Color.Transparent
		Me.Label2_2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_2.Location = New System.Drawing.Point(21, 169)
		Me.Label2_2.Name = "Label2_2"
		Me.Label2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_2.Size = New System.Drawing.Size(105, 17)
		Me.Label2_2.TabIndex = 13
		Me.Label2_2.Text = "送信暗証"
		Me.Label2_2.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'odbg_Ichiran_KYM4
		'
		Me.odbg_Ichiran_KYM4.AllowUserToAddRows = False
		Me.odbg_Ichiran_KYM4.AllowUserToDeleteRows = False
		Me.odbg_Ichiran_KYM4.AllowUserToResizeRows = False
		Me.odbg_Ichiran_KYM4.AutoGenerateColumns = False
		DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
		DataGridViewCellStyle8.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.odbg_Ichiran_KYM4.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
		Me.odbg_Ichiran_KYM4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		Me.odbg_Ichiran_KYM4.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.内容1, Me.種別, Me.ファイル内容, Me.振込日, Me.依頼人名, Me.依頼人コード, Me.仕向銀行コード, Me.銀行名, Me.仕向支店コード, Me.支店名, Me.内容2, Me.口座番号, Me.ファイル識別番号, Me.作成者, Me.作成日, Me.銀行センター確認コード, Me.処理状態, Me.データ区分１, Me.種別コード, Me.預金種目, Me.データ送信件数, Me.データ合計件数, Me.合計金額, Me.振込手数料合計, Me.ソート順, Me.当方センター確認コード})
		Me.odbg_Ichiran_KYM4.DataSource = Me.odat_Ichiran_KYM4
		DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
		DataGridViewCellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
		DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.odbg_Ichiran_KYM4.DefaultCellStyle = DataGridViewCellStyle3
		Me.odbg_Ichiran_KYM4.Location = New System.Drawing.Point(13, 255)
		Me.odbg_Ichiran_KYM4.Name = "odbg_Ichiran_KYM4"
		Me.odbg_Ichiran_KYM4.ReadOnly = True
		DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
		DataGridViewCellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Control
		DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.WindowText
		Me.odbg_Ichiran_KYM4.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
		Me.odbg_Ichiran_KYM4.RowHeadersWidth = 25
		Me.odbg_Ichiran_KYM4.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
		DataGridViewCellStyle5.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.odbg_Ichiran_KYM4.RowsDefaultCellStyle = DataGridViewCellStyle5
		Me.odbg_Ichiran_KYM4.RowTemplate.Height = 21
		Me.odbg_Ichiran_KYM4.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
		Me.odbg_Ichiran_KYM4.Size = New System.Drawing.Size(606, 171)
		Me.odbg_Ichiran_KYM4.StandardTab = True
		Me.odbg_Ichiran_KYM4.TabIndex = 3
		'
		'内容1
		'
		Me.内容1.DataPropertyName = "内容1"
		DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
		Me.内容1.DefaultCellStyle = DataGridViewCellStyle6
		Me.内容1.HeaderText = "状態"
		Me.内容1.Name = "内容1"
		Me.内容1.ReadOnly = True
		Me.内容1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.内容1.Width = 70
		'
		'種別
		'
		Me.種別.DataPropertyName = "種別"
		DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
		Me.種別.DefaultCellStyle = DataGridViewCellStyle1
		Me.種別.HeaderText = "種別"
		Me.種別.Name = "種別"
		Me.種別.ReadOnly = True
		Me.種別.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.種別.Width = 70
		'
		'ファイル内容
		'
		Me.ファイル内容.DataPropertyName = "ファイル内容"
		DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
		Me.ファイル内容.DefaultCellStyle = DataGridViewCellStyle7
		Me.ファイル内容.HeaderText = "振込内容メモ"
		Me.ファイル内容.Name = "ファイル内容"
		Me.ファイル内容.ReadOnly = True
		Me.ファイル内容.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.ファイル内容.Width = 187
		'
		'振込日
		'
		Me.振込日.DataPropertyName = "振込日"
		DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
		Me.振込日.DefaultCellStyle = DataGridViewCellStyle2
		Me.振込日.HeaderText = "振込日"
		Me.振込日.Name = "振込日"
		Me.振込日.ReadOnly = True
		Me.振込日.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.振込日.Width = 82
		'
		'依頼人名
		'
		Me.依頼人名.DataPropertyName = "依頼人名"
		DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
		Me.依頼人名.DefaultCellStyle = DataGridViewCellStyle9
		Me.依頼人名.HeaderText = "振込依頼人名"
		Me.依頼人名.Name = "依頼人名"
		Me.依頼人名.ReadOnly = True
		Me.依頼人名.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.依頼人名.Width = 277
		'
		'依頼人コード
		'
		Me.依頼人コード.DataPropertyName = "依頼人コード"
		DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
		Me.依頼人コード.DefaultCellStyle = DataGridViewCellStyle10
		Me.依頼人コード.HeaderText = "会社コード"
		Me.依頼人コード.Name = "依頼人コード"
		Me.依頼人コード.ReadOnly = True
		Me.依頼人コード.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.依頼人コード.Width = 117
		'
		'仕向銀行コード
		'
		Me.仕向銀行コード.DataPropertyName = "仕向銀行コード"
		DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
		Me.仕向銀行コード.DefaultCellStyle = DataGridViewCellStyle11
		Me.仕向銀行コード.HeaderText = "銀行ｺｰﾄﾞ"
		Me.仕向銀行コード.Name = "仕向銀行コード"
		Me.仕向銀行コード.ReadOnly = True
		Me.仕向銀行コード.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.仕向銀行コード.Width = 79
		'
		'銀行名
		'
		Me.銀行名.DataPropertyName = "銀行名"
		DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
		Me.銀行名.DefaultCellStyle = DataGridViewCellStyle12
		Me.銀行名.HeaderText = "銀行名"
		Me.銀行名.Name = "銀行名"
		Me.銀行名.ReadOnly = True
		Me.銀行名.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.銀行名.Width = 106
		'
		'仕向支店コード
		'
		Me.仕向支店コード.DataPropertyName = "仕向支店コード"
		DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
		Me.仕向支店コード.DefaultCellStyle = DataGridViewCellStyle13
		Me.仕向支店コード.HeaderText = "支店ｺｰﾄﾞ"
		Me.仕向支店コード.Name = "仕向支店コード"
		Me.仕向支店コード.ReadOnly = True
		Me.仕向支店コード.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.仕向支店コード.Width = 79
		'
		'支店名
		'
		Me.支店名.DataPropertyName = "支店名"
		DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
		Me.支店名.DefaultCellStyle = DataGridViewCellStyle14
		Me.支店名.HeaderText = "支店名"
		Me.支店名.Name = "支店名"
		Me.支店名.ReadOnly = True
		Me.支店名.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.支店名.Width = 151
		'
		'内容2
		'
		Me.内容2.DataPropertyName = "内容2"
		DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
		Me.内容2.DefaultCellStyle = DataGridViewCellStyle15
		Me.内容2.HeaderText = "科目"
		Me.内容2.Name = "内容2"
		Me.内容2.ReadOnly = True
		Me.内容2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.内容2.Width = 80
		'
		'口座番号
		'
		Me.口座番号.DataPropertyName = "口座番号"
		DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
		DataGridViewCellStyle16.Format = "#0"
		Me.口座番号.DefaultCellStyle = DataGridViewCellStyle16
		Me.口座番号.HeaderText = "口座番号"
		Me.口座番号.Name = "口座番号"
		Me.口座番号.ReadOnly = True
		Me.口座番号.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.口座番号.Width = 109
		'
		'ファイル識別番号
		'
		Me.ファイル識別番号.DataPropertyName = "ファイル識別番号"
		Me.ファイル識別番号.HeaderText = "ファイル識別番号"
		Me.ファイル識別番号.Name = "ファイル識別番号"
		Me.ファイル識別番号.ReadOnly = True
		Me.ファイル識別番号.Visible = False
		'
		'作成者
		'
		Me.作成者.DataPropertyName = "作成者"
		Me.作成者.HeaderText = "作成者"
		Me.作成者.Name = "作成者"
		Me.作成者.ReadOnly = True
		Me.作成者.Visible = False
		'
		'作成日
		'
		Me.作成日.DataPropertyName = "作成日"
		Me.作成日.HeaderText = "作成日"
		Me.作成日.Name = "作成日"
		Me.作成日.ReadOnly = True
		Me.作成日.Visible = False
		'
		'銀行センター確認コード
		'
		Me.銀行センター確認コード.DataPropertyName = "銀行センター確認コード"
		Me.銀行センター確認コード.HeaderText = "銀行センター確認コード"
		Me.銀行センター確認コード.Name = "銀行センター確認コード"
		Me.銀行センター確認コード.ReadOnly = True
		Me.銀行センター確認コード.Visible = False
		'
		'処理状態
		'
		Me.処理状態.DataPropertyName = "処理状態"
		Me.処理状態.HeaderText = "処理状態"
		Me.処理状態.Name = "処理状態"
		Me.処理状態.ReadOnly = True
		Me.処理状態.Visible = False
		'
		'データ区分１
		'
		Me.データ区分１.DataPropertyName = "データ区分１"
		Me.データ区分１.HeaderText = "データ区分１"
		Me.データ区分１.Name = "データ区分１"
		Me.データ区分１.ReadOnly = True
		Me.データ区分１.Visible = False
		'
		'種別コード
		'
		Me.種別コード.DataPropertyName = "種別コード"
		Me.種別コード.HeaderText = "種別コード"
		Me.種別コード.Name = "種別コード"
		Me.種別コード.ReadOnly = True
		Me.種別コード.Visible = False
		'
		'預金種目
		'
		Me.預金種目.DataPropertyName = "預金種目"
		Me.預金種目.HeaderText = "預金種目"
		Me.預金種目.Name = "預金種目"
		Me.預金種目.ReadOnly = True
		Me.預金種目.Visible = False
		'
		'データ送信件数
		'
		Me.データ送信件数.DataPropertyName = "データ送信件数"
		Me.データ送信件数.HeaderText = "データ送信件数"
		Me.データ送信件数.Name = "データ送信件数"
		Me.データ送信件数.ReadOnly = True
		Me.データ送信件数.Visible = False
		'
		'データ合計件数
		'
		Me.データ合計件数.DataPropertyName = "データ合計件数"
		Me.データ合計件数.HeaderText = "データ合計件数"
		Me.データ合計件数.Name = "データ合計件数"
		Me.データ合計件数.ReadOnly = True
		Me.データ合計件数.Visible = False
		'
		'合計金額
		'
		Me.合計金額.DataPropertyName = "合計金額"
		Me.合計金額.HeaderText = "合計金額"
		Me.合計金額.Name = "合計金額"
		Me.合計金額.ReadOnly = True
		Me.合計金額.Visible = False
		'
		'振込手数料合計
		'
		Me.振込手数料合計.DataPropertyName = "振込手数料合計"
		Me.振込手数料合計.HeaderText = "振込手数料合計"
		Me.振込手数料合計.Name = "振込手数料合計"
		Me.振込手数料合計.ReadOnly = True
		Me.振込手数料合計.Visible = False
		'
		'ソート順
		'
		Me.ソート順.DataPropertyName = "ソート順"
		Me.ソート順.HeaderText = "ソート順"
		Me.ソート順.Name = "ソート順"
		Me.ソート順.ReadOnly = True
		Me.ソート順.Visible = False
		'
		'当方センター確認コード
		'
		Me.当方センター確認コード.DataPropertyName = "当方センター確認コード"
		Me.当方センター確認コード.HeaderText = "当方センター確認コード"
		Me.当方センター確認コード.Name = "当方センター確認コード"
		Me.当方センター確認コード.ReadOnly = True
		Me.当方センター確認コード.Visible = False
		'
		'FM_KYM05
		'
		Me.AcceptButton = Me.ocsc_ToolButton_2
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(633, 443)
		Me.Controls.Add(Me.olbl_Tou_Center)
		Me.Controls.Add(Me.odbg_Ichiran_KYM4)
		Me.Controls.Add(Me.otxt_CallStatus)
		Me.Controls.Add(Me.ocmd_GamenStatus_5)
		Me.Controls.Add(Me.ocmd_GamenStatus_0)
		Me.Controls.Add(Me.ocmd_GamenStatus_1)
		Me.Controls.Add(Me.ocmd_GamenStatus_2)
		Me.Controls.Add(Me.ocmd_GamenStatus_3)
		Me.Controls.Add(Me.ocmd_GamenStatus_4)
		Me.Controls.Add(Me.otxt_CycleCD)
		Me.Controls.Add(Me.otxt_TsuushinPass)
		Me.Controls.Add(Me.otxt_SoushinPass)
		Me.Controls.Add(Me.otxt_WakuSoushin)
		Me.Controls.Add(Me.ocsc_ToolButton_4)
		Me.Controls.Add(Me.ocsc_ToolButton_3)
		Me.Controls.Add(Me.ocsc_ToolButton_2)
		Me.Controls.Add(Me.Picture1)
		Me.Controls.Add(Me.Label2_7)
		Me.Controls.Add(Me.olbl_Call)
		Me.Controls.Add(Me.Label2_6)
		Me.Controls.Add(Me.Label2_5)
		Me.Controls.Add(Me.olbl_Gin_Center)
		Me.Controls.Add(Me.Label2_0)
		Me.Controls.Add(Me.Image1_4)
		Me.Controls.Add(Me.Image1_3)
		Me.Controls.Add(Me.Image1_2)
		Me.Controls.Add(Me.Image1_1)
		Me.Controls.Add(Me.Image1_0)
		Me.Controls.Add(Me.Label2_4)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.Label2_3)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Label2_1)
		Me.Controls.Add(Me.Label2_2)
		Me.Controls.Add(Me.MainMenu1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Location = New System.Drawing.Point(83, 189)
		Me.Name = "FM_KYM05"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "給与賞与振込：振込データ送信"
		Me.MainMenu1.ResumeLayout(False)
		Me.MainMenu1.PerformLayout()
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Image1_4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Image1_3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Image1_2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Image1_1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Image1_0, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.odbg_Ichiran_KYM4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.odat_Ichiran_KYM4, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents odbg_Ichiran_KYM4 As System.Windows.Forms.DataGridView
	Friend WithEvents odat_Ichiran_KYM4 As System.Windows.Forms.BindingSource
	Friend WithEvents 内容1 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 種別 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents ファイル内容 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 振込日 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 依頼人名 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 依頼人コード As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 仕向銀行コード As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 銀行名 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 仕向支店コード As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 支店名 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 内容2 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 口座番号 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents ファイル識別番号 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 作成者 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 作成日 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 銀行センター確認コード As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 処理状態 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents データ区分１ As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 種別コード As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 預金種目 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents データ送信件数 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents データ合計件数 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 合計金額 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 振込手数料合計 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents ソート順 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 当方センター確認コード As System.Windows.Forms.DataGridViewTextBoxColumn
#End Region
End Class
