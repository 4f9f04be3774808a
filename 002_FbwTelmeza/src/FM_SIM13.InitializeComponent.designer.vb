Partial Class FM_SIM13
	Inherits PCBank.FBWCommon.BaseForm
#Region "Windows フォーム デザイナで生成されたコード "
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FM_SIM13))
		Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.ossc_TotalReport_0 = New System.Windows.Forms.Button()
		Me.ossc_ToSyokai_0 = New System.Windows.Forms.Button()
		Me.ossc_ToIchiran_0 = New System.Windows.Forms.Button()
		Me.ocsc_End_0 = New System.Windows.Forms.Button()
		Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
		Me.m_File = New System.Windows.Forms.ToolStripMenuItem()
		Me.m_Print = New System.Windows.Forms.ToolStripMenuItem()
		Me.m_Sep1 = New System.Windows.Forms.ToolStripSeparator()
		Me.m_Exit = New System.Windows.Forms.ToolStripMenuItem()
		Me.m_GamenHyoji = New System.Windows.Forms.ToolStripMenuItem()
		Me.m_Ichiran = New System.Windows.Forms.ToolStripMenuItem()
		Me.m_M2 = New System.Windows.Forms.ToolStripMenuItem()
		Me.m_M3 = New System.Windows.Forms.ToolStripMenuItem()
		Me.m_M4 = New System.Windows.Forms.ToolStripMenuItem()
		Me.ocmd_Hokoku = New System.Windows.Forms.Button()
		Me.ocmd_Sosin = New System.Windows.Forms.Button()
		Me.ocmd_Syokai = New System.Windows.Forms.Button()
		Me.otxt_WakuJoho = New PCBank.FBWCommon.Controls.ftrTextBox()
		Me.ocmd_Kakunin = New System.Windows.Forms.Button()
		Me.ocmd_Meisai = New System.Windows.Forms.Button()
		Me.ocmd_Syukin = New System.Windows.Forms.Button()
		Me.Frame1_2 = New System.Windows.Forms.GroupBox()
		Me.odbg_Meisai = New System.Windows.Forms.DataGridView()
		Me.odat_TmpDB = New System.Windows.Forms.BindingSource(Me.components)
		Me.Label16 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Frame1_1 = New System.Windows.Forms.GroupBox()
		Me.olbl_KigenNen = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label5 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label30 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.olbl_MisumiYen = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label28 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.olbl_MisumiKen = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label26 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label25 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.olbl_SumiYen = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label23 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.olbl_SumiKen = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label21 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label20 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.olbl_KigenBi = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label18 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.olbl_KigenTuki = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label13 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label11 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.olbl_SosinBi = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label8 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.olbl_SosinTuki = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label2 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label15 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Frame1_0 = New System.Windows.Forms.GroupBox()
		Me.olbl_IraiNin = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.olbl_KouGin = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label14 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label10 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.olbl_Furikomi = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.olbl_KozaNo = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label12 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.olbl_Yokin = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.olbl_Siten = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label9 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label7 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label6 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.olbl_KaisyaCd = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label3 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label1 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.olbl_Kekka = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Image1_2 = New System.Windows.Forms.PictureBox()
		Me.Image1_1 = New System.Windows.Forms.PictureBox()
		Me.Image1_0 = New System.Windows.Forms.PictureBox()
		Me.Image1_3 = New System.Windows.Forms.PictureBox()
		Me.Image1_4 = New System.Windows.Forms.PictureBox()
		Me.olbl_title = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label4 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.番号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.合計口数 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.合計金額 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.承認状況 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.振込指定日 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.送信日 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.振込依頼人名 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.銀行名 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.支店名 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.預金種目 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.口座番号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.振込金額 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.振込口数 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.会社コード = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.印刷時刻 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.照会内容 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.振込指定年 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.送信年 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.銀行コード = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.支店コード = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.口座番号2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.振込指定月日 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.送信月日 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.納付期限 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.MainMenu1.SuspendLayout()
		Me.Frame1_2.SuspendLayout()
		CType(Me.odbg_Meisai, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.odat_TmpDB, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Frame1_1.SuspendLayout()
		Me.Frame1_0.SuspendLayout()
		CType(Me.Image1_2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Image1_1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Image1_0, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Image1_3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Image1_4, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'ossc_TotalReport_0
		'
		Me.ossc_TotalReport_0.BackColor = System.Drawing.SystemColors.Control
		Me.ossc_TotalReport_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.ossc_TotalReport_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ossc_TotalReport_0.Image = CType(resources.GetObject("ossc_TotalReport_0.Image"), System.Drawing.Image)
		Me.ossc_TotalReport_0.Location = New System.Drawing.Point(482, 61)
		Me.ossc_TotalReport_0.Name = "ossc_TotalReport_0"
		Me.ossc_TotalReport_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ossc_TotalReport_0.Size = New System.Drawing.Size(35, 35)
		Me.ossc_TotalReport_0.TabIndex = 1
		Me.ossc_TotalReport_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.ToolTip1.SetToolTip(Me.ossc_TotalReport_0, "プリント")
		Me.ossc_TotalReport_0.UseVisualStyleBackColor = False
		'
		'ossc_ToSyokai_0
		'
		Me.ossc_ToSyokai_0.BackColor = System.Drawing.SystemColors.Control
		Me.ossc_ToSyokai_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.ossc_ToSyokai_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ossc_ToSyokai_0.Image = CType(resources.GetObject("ossc_ToSyokai_0.Image"), System.Drawing.Image)
		Me.ossc_ToSyokai_0.Location = New System.Drawing.Point(552, 61)
		Me.ossc_ToSyokai_0.Name = "ossc_ToSyokai_0"
		Me.ossc_ToSyokai_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ossc_ToSyokai_0.Size = New System.Drawing.Size(35, 35)
		Me.ossc_ToSyokai_0.TabIndex = 3
		Me.ossc_ToSyokai_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.ToolTip1.SetToolTip(Me.ossc_ToSyokai_0, "合計報告照会へ")
		Me.ossc_ToSyokai_0.UseVisualStyleBackColor = False
		'
		'ossc_ToIchiran_0
		'
		Me.ossc_ToIchiran_0.BackColor = System.Drawing.SystemColors.Control
		Me.ossc_ToIchiran_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.ossc_ToIchiran_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ossc_ToIchiran_0.Image = CType(resources.GetObject("ossc_ToIchiran_0.Image"), System.Drawing.Image)
		Me.ossc_ToIchiran_0.Location = New System.Drawing.Point(517, 61)
		Me.ossc_ToIchiran_0.Name = "ossc_ToIchiran_0"
		Me.ossc_ToIchiran_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ossc_ToIchiran_0.Size = New System.Drawing.Size(35, 35)
		Me.ossc_ToIchiran_0.TabIndex = 2
		Me.ossc_ToIchiran_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.ToolTip1.SetToolTip(Me.ossc_ToIchiran_0, "一覧へ")
		Me.ossc_ToIchiran_0.UseVisualStyleBackColor = False
		'
		'ocsc_End_0
		'
		Me.ocsc_End_0.BackColor = System.Drawing.SystemColors.Control
		Me.ocsc_End_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocsc_End_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ocsc_End_0.Image = CType(resources.GetObject("ocsc_End_0.Image"), System.Drawing.Image)
		Me.ocsc_End_0.Location = New System.Drawing.Point(593, 24)
		Me.ocsc_End_0.Name = "ocsc_End_0"
		Me.ocsc_End_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocsc_End_0.Size = New System.Drawing.Size(33, 33)
		Me.ocsc_End_0.TabIndex = 4
		Me.ocsc_End_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.ToolTip1.SetToolTip(Me.ocsc_End_0, "メニューへ")
		Me.ocsc_End_0.UseVisualStyleBackColor = False
		'
		'MainMenu1
		'
		Me.MainMenu1.BackColor = System.Drawing.SystemColors.Menu
		Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_File, Me.m_GamenHyoji})
		Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
		Me.MainMenu1.Name = "MainMenu1"
		Me.MainMenu1.Size = New System.Drawing.Size(632, 24)
		Me.MainMenu1.TabIndex = 60
		'
		'm_File
		'
		Me.m_File.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_Print, Me.m_Sep1, Me.m_Exit})
		Me.m_File.Name = "m_File"
		Me.m_File.Size = New System.Drawing.Size(60, 20)
		Me.m_File.Text = "ﾌｧｲﾙ(&F)"
		'
		'm_Print
		'
		Me.m_Print.Name = "m_Print"
		Me.m_Print.Size = New System.Drawing.Size(109, 22)
		Me.m_Print.Text = "印刷(&P)"
		'
		'm_Sep1
		'
		Me.m_Sep1.Name = "m_Sep1"
		Me.m_Sep1.Size = New System.Drawing.Size(106, 6)
		'
		'm_Exit
		'
		Me.m_Exit.Name = "m_Exit"
		Me.m_Exit.Size = New System.Drawing.Size(109, 22)
		Me.m_Exit.Text = "終了(&X)"
		'
		'm_GamenHyoji
		'
		Me.m_GamenHyoji.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_Ichiran, Me.m_M2, Me.m_M3, Me.m_M4})
		Me.m_GamenHyoji.Name = "m_GamenHyoji"
		Me.m_GamenHyoji.Size = New System.Drawing.Size(81, 20)
		Me.m_GamenHyoji.Text = "画面表示(&V)"
		Me.m_GamenHyoji.Visible = False
		'
		'm_Ichiran
		'
		Me.m_Ichiran.Name = "m_Ichiran"
		Me.m_Ichiran.Size = New System.Drawing.Size(157, 22)
		Me.m_Ichiran.Text = "一覧へ戻る(&M)"
		'
		'm_M2
		'
		Me.m_M2.Name = "m_M2"
		Me.m_M2.Size = New System.Drawing.Size(157, 22)
		Me.m_M2.Text = "出金口座情報(&J)"
		'
		'm_M3
		'
		Me.m_M3.Name = "m_M3"
		Me.m_M3.Size = New System.Drawing.Size(157, 22)
		Me.m_M3.Text = "送信(&S)"
		'
		'm_M4
		'
		Me.m_M4.Name = "m_M4"
		Me.m_M4.Size = New System.Drawing.Size(157, 22)
		Me.m_M4.Text = "照会(&L)"
		'
		'ocmd_Hokoku
		'
		Me.ocmd_Hokoku.BackColor = System.Drawing.SystemColors.Control
		Me.ocmd_Hokoku.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocmd_Hokoku.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ocmd_Hokoku.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ocmd_Hokoku.Location = New System.Drawing.Point(478, 28)
		Me.ocmd_Hokoku.Name = "ocmd_Hokoku"
		Me.ocmd_Hokoku.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocmd_Hokoku.Size = New System.Drawing.Size(67, 24)
		Me.ocmd_Hokoku.TabIndex = 11
		Me.ocmd_Hokoku.TabStop = False
		Me.ocmd_Hokoku.Text = "合計報告"
		Me.ocmd_Hokoku.UseVisualStyleBackColor = False
		'
		'ocmd_Sosin
		'
		Me.ocmd_Sosin.BackColor = System.Drawing.SystemColors.Control
		Me.ocmd_Sosin.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocmd_Sosin.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ocmd_Sosin.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ocmd_Sosin.Location = New System.Drawing.Point(330, 28)
		Me.ocmd_Sosin.Name = "ocmd_Sosin"
		Me.ocmd_Sosin.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocmd_Sosin.Size = New System.Drawing.Size(44, 24)
		Me.ocmd_Sosin.TabIndex = 9
		Me.ocmd_Sosin.Text = "送信"
		Me.ocmd_Sosin.UseVisualStyleBackColor = False
		'
		'ocmd_Syokai
		'
		Me.ocmd_Syokai.BackColor = System.Drawing.SystemColors.Control
		Me.ocmd_Syokai.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocmd_Syokai.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ocmd_Syokai.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ocmd_Syokai.Location = New System.Drawing.Point(402, 28)
		Me.ocmd_Syokai.Name = "ocmd_Syokai"
		Me.ocmd_Syokai.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocmd_Syokai.Size = New System.Drawing.Size(44, 24)
		Me.ocmd_Syokai.TabIndex = 10
		Me.ocmd_Syokai.Text = "照会"
		Me.ocmd_Syokai.UseVisualStyleBackColor = False
		'
		'otxt_WakuJoho
		'
		Me.otxt_WakuJoho.AcceptsReturn = True
		Me.otxt_WakuJoho.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.otxt_WakuJoho.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.otxt_WakuJoho.DisabledChangeColor = True
		Me.otxt_WakuJoho.ForeColor = System.Drawing.SystemColors.WindowText
		Me.otxt_WakuJoho.Location = New System.Drawing.Point(474, 24)
		Me.otxt_WakuJoho.MaxLength = 0
		Me.otxt_WakuJoho.Multiline = True
		Me.otxt_WakuJoho.Name = "otxt_WakuJoho"
		Me.otxt_WakuJoho.Offset = New System.Drawing.Point(0, 0)
		Me.otxt_WakuJoho.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.otxt_WakuJoho.Size = New System.Drawing.Size(75, 33)
		Me.otxt_WakuJoho.TabIndex = 53
		Me.otxt_WakuJoho.TabStop = False
		'
		'ocmd_Kakunin
		'
		Me.ocmd_Kakunin.BackColor = System.Drawing.SystemColors.Control
		Me.ocmd_Kakunin.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocmd_Kakunin.Enabled = False
		Me.ocmd_Kakunin.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ocmd_Kakunin.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ocmd_Kakunin.Location = New System.Drawing.Point(250, 28)
		Me.ocmd_Kakunin.Name = "ocmd_Kakunin"
		Me.ocmd_Kakunin.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocmd_Kakunin.Size = New System.Drawing.Size(44, 24)
		Me.ocmd_Kakunin.TabIndex = 8
		Me.ocmd_Kakunin.TabStop = False
		Me.ocmd_Kakunin.Text = "確認"
		Me.ocmd_Kakunin.UseVisualStyleBackColor = False
		'
		'ocmd_Meisai
		'
		Me.ocmd_Meisai.BackColor = System.Drawing.SystemColors.Control
		Me.ocmd_Meisai.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocmd_Meisai.Enabled = False
		Me.ocmd_Meisai.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ocmd_Meisai.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ocmd_Meisai.Location = New System.Drawing.Point(133, 28)
		Me.ocmd_Meisai.Name = "ocmd_Meisai"
		Me.ocmd_Meisai.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocmd_Meisai.Size = New System.Drawing.Size(81, 24)
		Me.ocmd_Meisai.TabIndex = 7
		Me.ocmd_Meisai.TabStop = False
		Me.ocmd_Meisai.Text = "納付先明細"
		Me.ocmd_Meisai.UseVisualStyleBackColor = False
		'
		'ocmd_Syukin
		'
		Me.ocmd_Syukin.BackColor = System.Drawing.SystemColors.Control
		Me.ocmd_Syukin.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocmd_Syukin.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ocmd_Syukin.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ocmd_Syukin.Location = New System.Drawing.Point(4, 28)
		Me.ocmd_Syukin.Name = "ocmd_Syukin"
		Me.ocmd_Syukin.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocmd_Syukin.Size = New System.Drawing.Size(93, 24)
		Me.ocmd_Syukin.TabIndex = 6
		Me.ocmd_Syukin.Text = "出金口座情報"
		Me.ocmd_Syukin.UseVisualStyleBackColor = False
		'
		'Frame1_2
		'
		Me.Frame1_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Frame1_2.Controls.Add(Me.odbg_Meisai)
		Me.Frame1_2.Controls.Add(Me.Label16)
		Me.Frame1_2.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.Frame1_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Frame1_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1_2.Location = New System.Drawing.Point(4, 305)
		Me.Frame1_2.Name = "Frame1_2"
		Me.Frame1_2.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1_2.Size = New System.Drawing.Size(617, 117)
		Me.Frame1_2.TabIndex = 0
		Me.Frame1_2.TabStop = False
		'
		'odbg_Meisai
		'
		Me.odbg_Meisai.AllowUserToAddRows = False
		Me.odbg_Meisai.AllowUserToDeleteRows = False
		Me.odbg_Meisai.AllowUserToResizeRows = False
		Me.odbg_Meisai.AutoGenerateColumns = False
		DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
		DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.odbg_Meisai.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
		Me.odbg_Meisai.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		Me.odbg_Meisai.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.番号, Me.合計口数, Me.合計金額, Me.承認状況, Me.振込指定日, Me.送信日, Me.振込依頼人名, Me.銀行名, Me.支店名, Me.預金種目, Me.口座番号, Me.振込金額, Me.振込口数, Me.会社コード, Me.印刷時刻, Me.照会内容, Me.振込指定年, Me.送信年, Me.銀行コード, Me.支店コード, Me.口座番号2, Me.振込指定月日, Me.送信月日, Me.納付期限})
		Me.odbg_Meisai.DataSource = Me.odat_TmpDB
		Me.odbg_Meisai.Location = New System.Drawing.Point(11, 18)
		Me.odbg_Meisai.MultiSelect = False
		Me.odbg_Meisai.Name = "odbg_Meisai"
		Me.odbg_Meisai.ReadOnly = True
		DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
		DataGridViewCellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Control
		DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.WindowText
		Me.odbg_Meisai.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
		Me.odbg_Meisai.RowHeadersWidth = 25
		Me.odbg_Meisai.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
		DataGridViewCellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.odbg_Meisai.RowsDefaultCellStyle = DataGridViewCellStyle3
		Me.odbg_Meisai.RowTemplate.Height = 21
		Me.odbg_Meisai.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
		Me.odbg_Meisai.Size = New System.Drawing.Size(525, 89)
		Me.odbg_Meisai.StandardTab = True
		Me.odbg_Meisai.TabIndex = 0
		'
		'Label16
		'
		Me.Label16.AutoSize = True
		Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label16.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label16.Location = New System.Drawing.Point(8, 0)
		Me.Label16.Name = "Label16"
		Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label16.Size = New System.Drawing.Size(103, 15)
		Me.Label16.TabIndex = 29
		Me.Label16.Text = "［明細一覧］"
		'
		'Frame1_1
		'
		Me.Frame1_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Frame1_1.Controls.Add(Me.olbl_KigenNen)
		Me.Frame1_1.Controls.Add(Me.Label5)
		Me.Frame1_1.Controls.Add(Me.Label30)
		Me.Frame1_1.Controls.Add(Me.olbl_MisumiYen)
		Me.Frame1_1.Controls.Add(Me.Label28)
		Me.Frame1_1.Controls.Add(Me.olbl_MisumiKen)
		Me.Frame1_1.Controls.Add(Me.Label26)
		Me.Frame1_1.Controls.Add(Me.Label25)
		Me.Frame1_1.Controls.Add(Me.olbl_SumiYen)
		Me.Frame1_1.Controls.Add(Me.Label23)
		Me.Frame1_1.Controls.Add(Me.olbl_SumiKen)
		Me.Frame1_1.Controls.Add(Me.Label21)
		Me.Frame1_1.Controls.Add(Me.Label20)
		Me.Frame1_1.Controls.Add(Me.olbl_KigenBi)
		Me.Frame1_1.Controls.Add(Me.Label18)
		Me.Frame1_1.Controls.Add(Me.olbl_KigenTuki)
		Me.Frame1_1.Controls.Add(Me.Label13)
		Me.Frame1_1.Controls.Add(Me.Label11)
		Me.Frame1_1.Controls.Add(Me.olbl_SosinBi)
		Me.Frame1_1.Controls.Add(Me.Label8)
		Me.Frame1_1.Controls.Add(Me.olbl_SosinTuki)
		Me.Frame1_1.Controls.Add(Me.Label2)
		Me.Frame1_1.Controls.Add(Me.Label15)
		Me.Frame1_1.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.Frame1_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Frame1_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1_1.Location = New System.Drawing.Point(4, 211)
		Me.Frame1_1.Name = "Frame1_1"
		Me.Frame1_1.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1_1.Size = New System.Drawing.Size(617, 93)
		Me.Frame1_1.TabIndex = 13
		Me.Frame1_1.TabStop = False
		'
		'olbl_KigenNen
		'
		Me.olbl_KigenNen.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_KigenNen.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_KigenNen.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_KigenNen.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_KigenNen.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_KigenNen.Location = New System.Drawing.Point(372, 16)
		Me.olbl_KigenNen.Name = "olbl_KigenNen"
		Me.olbl_KigenNen.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_KigenNen.Size = New System.Drawing.Size(25, 21)
		Me.olbl_KigenNen.TabIndex = 56
		Me.olbl_KigenNen.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(398, 19)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(17, 17)
		Me.Label5.TabIndex = 55
		Me.Label5.Text = "年"
		'
		'Label30
		'
		Me.Label30.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label30.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label30.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label30.Location = New System.Drawing.Point(448, 68)
		Me.Label30.Name = "Label30"
		Me.Label30.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label30.Size = New System.Drawing.Size(17, 17)
		Me.Label30.TabIndex = 49
		Me.Label30.Text = "円"
		'
		'olbl_MisumiYen
		'
		Me.olbl_MisumiYen.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_MisumiYen.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_MisumiYen.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_MisumiYen.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_MisumiYen.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_MisumiYen.Location = New System.Drawing.Point(272, 64)
		Me.olbl_MisumiYen.Name = "olbl_MisumiYen"
		Me.olbl_MisumiYen.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_MisumiYen.Size = New System.Drawing.Size(173, 21)
		Me.olbl_MisumiYen.TabIndex = 48
		Me.olbl_MisumiYen.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label28
		'
		Me.Label28.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label28.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label28.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label28.Location = New System.Drawing.Point(248, 68)
		Me.Label28.Name = "Label28"
		Me.Label28.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label28.Size = New System.Drawing.Size(17, 17)
		Me.Label28.TabIndex = 47
		Me.Label28.Text = "件"
		'
		'olbl_MisumiKen
		'
		Me.olbl_MisumiKen.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_MisumiKen.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_MisumiKen.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_MisumiKen.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_MisumiKen.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_MisumiKen.Location = New System.Drawing.Point(132, 65)
		Me.olbl_MisumiKen.Name = "olbl_MisumiKen"
		Me.olbl_MisumiKen.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_MisumiKen.Size = New System.Drawing.Size(113, 21)
		Me.olbl_MisumiKen.TabIndex = 46
		Me.olbl_MisumiKen.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label26
		'
		Me.Label26.AutoSize = True
		Me.Label26.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label26.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label26.Location = New System.Drawing.Point(12, 68)
		Me.Label26.Name = "Label26"
		Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label26.Size = New System.Drawing.Size(103, 15)
		Me.Label26.TabIndex = 45
		Me.Label26.Text = "承認未済合計"
		'
		'Label25
		'
		Me.Label25.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label25.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label25.Location = New System.Drawing.Point(448, 44)
		Me.Label25.Name = "Label25"
		Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label25.Size = New System.Drawing.Size(17, 17)
		Me.Label25.TabIndex = 44
		Me.Label25.Text = "円"
		'
		'olbl_SumiYen
		'
		Me.olbl_SumiYen.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_SumiYen.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_SumiYen.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_SumiYen.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_SumiYen.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_SumiYen.Location = New System.Drawing.Point(272, 40)
		Me.olbl_SumiYen.Name = "olbl_SumiYen"
		Me.olbl_SumiYen.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_SumiYen.Size = New System.Drawing.Size(173, 21)
		Me.olbl_SumiYen.TabIndex = 43
		Me.olbl_SumiYen.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label23
		'
		Me.Label23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label23.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label23.Location = New System.Drawing.Point(248, 44)
		Me.Label23.Name = "Label23"
		Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label23.Size = New System.Drawing.Size(17, 17)
		Me.Label23.TabIndex = 42
		Me.Label23.Text = "件"
		'
		'olbl_SumiKen
		'
		Me.olbl_SumiKen.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_SumiKen.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_SumiKen.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_SumiKen.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_SumiKen.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_SumiKen.Location = New System.Drawing.Point(132, 40)
		Me.olbl_SumiKen.Name = "olbl_SumiKen"
		Me.olbl_SumiKen.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_SumiKen.Size = New System.Drawing.Size(113, 21)
		Me.olbl_SumiKen.TabIndex = 41
		Me.olbl_SumiKen.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label21
		'
		Me.Label21.AutoSize = True
		Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label21.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label21.Location = New System.Drawing.Point(12, 44)
		Me.Label21.Name = "Label21"
		Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label21.Size = New System.Drawing.Size(87, 15)
		Me.Label21.TabIndex = 40
		Me.Label21.Text = "承認済合計"
		'
		'Label20
		'
		Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label20.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label20.Location = New System.Drawing.Point(500, 20)
		Me.Label20.Name = "Label20"
		Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label20.Size = New System.Drawing.Size(17, 17)
		Me.Label20.TabIndex = 39
		Me.Label20.Text = "日"
		'
		'olbl_KigenBi
		'
		Me.olbl_KigenBi.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_KigenBi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_KigenBi.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_KigenBi.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_KigenBi.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_KigenBi.Location = New System.Drawing.Point(472, 17)
		Me.olbl_KigenBi.Name = "olbl_KigenBi"
		Me.olbl_KigenBi.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_KigenBi.Size = New System.Drawing.Size(25, 21)
		Me.olbl_KigenBi.TabIndex = 38
		Me.olbl_KigenBi.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label18
		'
		Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label18.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label18.Location = New System.Drawing.Point(448, 20)
		Me.Label18.Name = "Label18"
		Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label18.Size = New System.Drawing.Size(17, 17)
		Me.Label18.TabIndex = 37
		Me.Label18.Text = "月"
		'
		'olbl_KigenTuki
		'
		Me.olbl_KigenTuki.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_KigenTuki.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_KigenTuki.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_KigenTuki.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_KigenTuki.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_KigenTuki.Location = New System.Drawing.Point(422, 17)
		Me.olbl_KigenTuki.Name = "olbl_KigenTuki"
		Me.olbl_KigenTuki.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_KigenTuki.Size = New System.Drawing.Size(25, 21)
		Me.olbl_KigenTuki.TabIndex = 36
		Me.olbl_KigenTuki.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label13
		'
		Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label13.Location = New System.Drawing.Point(268, 20)
		Me.Label13.Name = "Label13"
		Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label13.Size = New System.Drawing.Size(78, 17)
		Me.Label13.TabIndex = 35
		Me.Label13.Text = "納付期限"
		'
		'Label11
		'
		Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label11.Location = New System.Drawing.Point(208, 20)
		Me.Label11.Name = "Label11"
		Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label11.Size = New System.Drawing.Size(17, 17)
		Me.Label11.TabIndex = 34
		Me.Label11.Text = "日"
		'
		'olbl_SosinBi
		'
		Me.olbl_SosinBi.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_SosinBi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_SosinBi.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_SosinBi.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_SosinBi.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_SosinBi.Location = New System.Drawing.Point(180, 17)
		Me.olbl_SosinBi.Name = "olbl_SosinBi"
		Me.olbl_SosinBi.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_SosinBi.Size = New System.Drawing.Size(25, 21)
		Me.olbl_SosinBi.TabIndex = 33
		Me.olbl_SosinBi.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label8
		'
		Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Location = New System.Drawing.Point(160, 20)
		Me.Label8.Name = "Label8"
		Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label8.Size = New System.Drawing.Size(17, 17)
		Me.Label8.TabIndex = 32
		Me.Label8.Text = "月"
		'
		'olbl_SosinTuki
		'
		Me.olbl_SosinTuki.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_SosinTuki.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_SosinTuki.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_SosinTuki.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_SosinTuki.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_SosinTuki.Location = New System.Drawing.Point(132, 17)
		Me.olbl_SosinTuki.Name = "olbl_SosinTuki"
		Me.olbl_SosinTuki.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_SosinTuki.Size = New System.Drawing.Size(25, 21)
		Me.olbl_SosinTuki.TabIndex = 31
		Me.olbl_SosinTuki.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(12, 20)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(103, 15)
		Me.Label2.TabIndex = 30
		Me.Label2.Text = "データ送信日"
		'
		'Label15
		'
		Me.Label15.AutoSize = True
		Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label15.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label15.Location = New System.Drawing.Point(8, 4)
		Me.Label15.Name = "Label15"
		Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label15.Size = New System.Drawing.Size(103, 15)
		Me.Label15.TabIndex = 28
		Me.Label15.Text = "［承認情報］"
		'
		'Frame1_0
		'
		Me.Frame1_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Frame1_0.Controls.Add(Me.olbl_IraiNin)
		Me.Frame1_0.Controls.Add(Me.olbl_KouGin)
		Me.Frame1_0.Controls.Add(Me.Label14)
		Me.Frame1_0.Controls.Add(Me.Label10)
		Me.Frame1_0.Controls.Add(Me.olbl_Furikomi)
		Me.Frame1_0.Controls.Add(Me.olbl_KozaNo)
		Me.Frame1_0.Controls.Add(Me.Label12)
		Me.Frame1_0.Controls.Add(Me.olbl_Yokin)
		Me.Frame1_0.Controls.Add(Me.olbl_Siten)
		Me.Frame1_0.Controls.Add(Me.Label9)
		Me.Frame1_0.Controls.Add(Me.Label7)
		Me.Frame1_0.Controls.Add(Me.Label6)
		Me.Frame1_0.Controls.Add(Me.olbl_KaisyaCd)
		Me.Frame1_0.Controls.Add(Me.Label3)
		Me.Frame1_0.Controls.Add(Me.Label1)
		Me.Frame1_0.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.Frame1_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Frame1_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1_0.Location = New System.Drawing.Point(4, 94)
		Me.Frame1_0.Name = "Frame1_0"
		Me.Frame1_0.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1_0.Size = New System.Drawing.Size(513, 117)
		Me.Frame1_0.TabIndex = 12
		Me.Frame1_0.TabStop = False
		'
		'olbl_IraiNin
		'
		Me.olbl_IraiNin.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.olbl_IraiNin.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_IraiNin.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_IraiNin.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_IraiNin.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_IraiNin.Location = New System.Drawing.Point(132, 18)
		Me.olbl_IraiNin.Name = "olbl_IraiNin"
		Me.olbl_IraiNin.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_IraiNin.Size = New System.Drawing.Size(341, 21)
		Me.olbl_IraiNin.TabIndex = 16
		'
		'olbl_KouGin
		'
		Me.olbl_KouGin.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.olbl_KouGin.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_KouGin.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_KouGin.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_KouGin.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_KouGin.Location = New System.Drawing.Point(132, 66)
		Me.olbl_KouGin.Name = "olbl_KouGin"
		Me.olbl_KouGin.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_KouGin.Size = New System.Drawing.Size(97, 21)
		Me.olbl_KouGin.TabIndex = 21
		'
		'Label14
		'
		Me.Label14.AutoSize = True
		Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label14.Location = New System.Drawing.Point(80, 69)
		Me.Label14.Name = "Label14"
		Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label14.Size = New System.Drawing.Size(55, 15)
		Me.Label14.TabIndex = 52
		Me.Label14.Text = "銀行名"
		'
		'Label10
		'
		Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label10.Location = New System.Drawing.Point(80, 94)
		Me.Label10.Name = "Label10"
		Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label10.Size = New System.Drawing.Size(46, 17)
		Me.Label10.TabIndex = 51
		Me.Label10.Text = "科目"
		'
		'olbl_Furikomi
		'
		Me.olbl_Furikomi.AutoSize = True
		Me.olbl_Furikomi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.olbl_Furikomi.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_Furikomi.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_Furikomi.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_Furikomi.Location = New System.Drawing.Point(8, 0)
		Me.olbl_Furikomi.Name = "olbl_Furikomi"
		Me.olbl_Furikomi.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_Furikomi.Size = New System.Drawing.Size(151, 15)
		Me.olbl_Furikomi.TabIndex = 27
		Me.olbl_Furikomi.Text = "［個人地方税納付］"
		'
		'olbl_KozaNo
		'
		Me.olbl_KozaNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.olbl_KozaNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_KozaNo.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_KozaNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_KozaNo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_KozaNo.Location = New System.Drawing.Point(348, 90)
		Me.olbl_KozaNo.Name = "olbl_KozaNo"
		Me.olbl_KozaNo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_KozaNo.Size = New System.Drawing.Size(97, 21)
		Me.olbl_KozaNo.TabIndex = 26
		Me.olbl_KozaNo.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label12
		'
		Me.Label12.AutoSize = True
		Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label12.Location = New System.Drawing.Point(260, 93)
		Me.Label12.Name = "Label12"
		Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label12.Size = New System.Drawing.Size(71, 15)
		Me.Label12.TabIndex = 25
		Me.Label12.Text = "口座番号"
		'
		'olbl_Yokin
		'
		Me.olbl_Yokin.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.olbl_Yokin.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_Yokin.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_Yokin.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_Yokin.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_Yokin.Location = New System.Drawing.Point(132, 90)
		Me.olbl_Yokin.Name = "olbl_Yokin"
		Me.olbl_Yokin.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_Yokin.Size = New System.Drawing.Size(97, 21)
		Me.olbl_Yokin.TabIndex = 24
		'
		'olbl_Siten
		'
		Me.olbl_Siten.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.olbl_Siten.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_Siten.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_Siten.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_Siten.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_Siten.Location = New System.Drawing.Point(348, 66)
		Me.olbl_Siten.Name = "olbl_Siten"
		Me.olbl_Siten.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_Siten.Size = New System.Drawing.Size(97, 21)
		Me.olbl_Siten.TabIndex = 23
		'
		'Label9
		'
		Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label9.Location = New System.Drawing.Point(260, 70)
		Me.Label9.Name = "Label9"
		Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label9.Size = New System.Drawing.Size(64, 17)
		Me.Label9.TabIndex = 22
		Me.Label9.Text = "支店名"
		'
		'Label7
		'
		Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Location = New System.Drawing.Point(12, 70)
		Me.Label7.Name = "Label7"
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7.Size = New System.Drawing.Size(77, 17)
		Me.Label7.TabIndex = 20
		Me.Label7.Text = "引落口座"
		'
		'Label6
		'
		Me.Label6.AutoSize = True
		Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(260, 45)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(167, 15)
		Me.Label6.TabIndex = 19
		Me.Label6.Text = "（振込依頼人コード）"
		'
		'olbl_KaisyaCd
		'
		Me.olbl_KaisyaCd.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.olbl_KaisyaCd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_KaisyaCd.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_KaisyaCd.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_KaisyaCd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_KaisyaCd.Location = New System.Drawing.Point(132, 42)
		Me.olbl_KaisyaCd.Name = "olbl_KaisyaCd"
		Me.olbl_KaisyaCd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_KaisyaCd.Size = New System.Drawing.Size(97, 21)
		Me.olbl_KaisyaCd.TabIndex = 18
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(12, 45)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(87, 15)
		Me.Label3.TabIndex = 17
		Me.Label3.Text = "会社コード"
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(12, 21)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(103, 15)
		Me.Label1.TabIndex = 15
		Me.Label1.Text = "納付委託者名"
		'
		'olbl_Kekka
		'
		Me.olbl_Kekka.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_Kekka.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_Kekka.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_Kekka.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_Kekka.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_Kekka.Location = New System.Drawing.Point(4, 425)
		Me.olbl_Kekka.Name = "olbl_Kekka"
		Me.olbl_Kekka.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_Kekka.Size = New System.Drawing.Size(613, 21)
		Me.olbl_Kekka.TabIndex = 54
		Me.olbl_Kekka.Text = "上記内容の承認を受付ました。"
		'
		'Image1_2
		'
		Me.Image1_2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image1_2.Image = CType(resources.GetObject("Image1_2.Image"), System.Drawing.Image)
		Me.Image1_2.Location = New System.Drawing.Point(448, 28)
		Me.Image1_2.Name = "Image1_2"
		Me.Image1_2.Size = New System.Drawing.Size(24, 24)
		Me.Image1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.Image1_2.TabIndex = 55
		Me.Image1_2.TabStop = False
		'
		'Image1_1
		'
		Me.Image1_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image1_1.Image = CType(resources.GetObject("Image1_1.Image"), System.Drawing.Image)
		Me.Image1_1.Location = New System.Drawing.Point(376, 28)
		Me.Image1_1.Name = "Image1_1"
		Me.Image1_1.Size = New System.Drawing.Size(24, 24)
		Me.Image1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.Image1_1.TabIndex = 56
		Me.Image1_1.TabStop = False
		'
		'Image1_0
		'
		Me.Image1_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image1_0.Image = CType(resources.GetObject("Image1_0.Image"), System.Drawing.Image)
		Me.Image1_0.Location = New System.Drawing.Point(216, 24)
		Me.Image1_0.Name = "Image1_0"
		Me.Image1_0.Size = New System.Drawing.Size(32, 32)
		Me.Image1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.Image1_0.TabIndex = 57
		Me.Image1_0.TabStop = False
		'
		'Image1_3
		'
		Me.Image1_3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image1_3.Image = CType(resources.GetObject("Image1_3.Image"), System.Drawing.Image)
		Me.Image1_3.Location = New System.Drawing.Point(296, 24)
		Me.Image1_3.Name = "Image1_3"
		Me.Image1_3.Size = New System.Drawing.Size(32, 32)
		Me.Image1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.Image1_3.TabIndex = 58
		Me.Image1_3.TabStop = False
		'
		'Image1_4
		'
		Me.Image1_4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image1_4.Image = CType(resources.GetObject("Image1_4.Image"), System.Drawing.Image)
		Me.Image1_4.Location = New System.Drawing.Point(99, 24)
		Me.Image1_4.Name = "Image1_4"
		Me.Image1_4.Size = New System.Drawing.Size(32, 32)
		Me.Image1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.Image1_4.TabIndex = 59
		Me.Image1_4.TabStop = False
		'
		'olbl_title
		'
		Me.olbl_title.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.olbl_title.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_title.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_title.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_title.Location = New System.Drawing.Point(4, 68)
		Me.olbl_title.Name = "olbl_title"
		Me.olbl_title.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_title.Size = New System.Drawing.Size(441, 21)
		Me.olbl_title.TabIndex = 50
		Me.olbl_title.Text = "送信内容の承認(明細表示からの受付結果)"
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
		Me.Label4.TabIndex = 11
		'
		'番号
		'
		Me.番号.DataPropertyName = "番号"
		DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
		Me.番号.DefaultCellStyle = DataGridViewCellStyle4
		Me.番号.HeaderText = "番号"
		Me.番号.Name = "番号"
		Me.番号.ReadOnly = True
		Me.番号.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.番号.Width = 55
		'
		'合計口数
		'
		Me.合計口数.DataPropertyName = "合計口数"
		DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
		Me.合計口数.DefaultCellStyle = DataGridViewCellStyle5
		Me.合計口数.HeaderText = "納付件数       "
		Me.合計口数.Name = "合計口数"
		Me.合計口数.ReadOnly = True
		Me.合計口数.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.合計口数.Width = 170
		'
		'合計金額
		'
		Me.合計金額.DataPropertyName = "合計金額"
		DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
		Me.合計金額.DefaultCellStyle = DataGridViewCellStyle6
		Me.合計金額.HeaderText = "納付税額         "
		Me.合計金額.Name = "合計金額"
		Me.合計金額.ReadOnly = True
		Me.合計金額.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.合計金額.Width = 195
		'
		'承認状況
		'
		Me.承認状況.DataPropertyName = "承認状況"
		DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
		Me.承認状況.DefaultCellStyle = DataGridViewCellStyle7
		Me.承認状況.HeaderText = "承認状況"
		Me.承認状況.Name = "承認状況"
		Me.承認状況.ReadOnly = True
		Me.承認状況.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.承認状況.Width = 96
		'
		'振込指定日
		'
		Me.振込指定日.DataPropertyName = "振込指定日"
		Me.振込指定日.HeaderText = "振込指定日"
		Me.振込指定日.Name = "振込指定日"
		Me.振込指定日.ReadOnly = True
		Me.振込指定日.Visible = False
		'
		'送信日
		'
		Me.送信日.DataPropertyName = "送信日"
		Me.送信日.HeaderText = "送信日"
		Me.送信日.Name = "送信日"
		Me.送信日.ReadOnly = True
		Me.送信日.Visible = False
		'
		'振込依頼人名
		'
		Me.振込依頼人名.DataPropertyName = "振込依頼人名"
		Me.振込依頼人名.HeaderText = "振込依頼人名"
		Me.振込依頼人名.Name = "振込依頼人名"
		Me.振込依頼人名.ReadOnly = True
		Me.振込依頼人名.Visible = False
		'
		'銀行名
		'
		Me.銀行名.DataPropertyName = "銀行名"
		Me.銀行名.HeaderText = "銀行名"
		Me.銀行名.Name = "銀行名"
		Me.銀行名.ReadOnly = True
		Me.銀行名.Visible = False
		'
		'支店名
		'
		Me.支店名.DataPropertyName = "支店名"
		Me.支店名.HeaderText = "支店名"
		Me.支店名.Name = "支店名"
		Me.支店名.ReadOnly = True
		Me.支店名.Visible = False
		'
		'預金種目
		'
		Me.預金種目.DataPropertyName = "預金種目"
		Me.預金種目.HeaderText = "預金種目"
		Me.預金種目.Name = "預金種目"
		Me.預金種目.ReadOnly = True
		Me.預金種目.Visible = False
		'
		'口座番号
		'
		Me.口座番号.DataPropertyName = "口座番号"
		Me.口座番号.HeaderText = "口座番号"
		Me.口座番号.Name = "口座番号"
		Me.口座番号.ReadOnly = True
		Me.口座番号.Visible = False
		'
		'振込金額
		'
		Me.振込金額.DataPropertyName = "振込金額"
		Me.振込金額.HeaderText = "振込金額"
		Me.振込金額.Name = "振込金額"
		Me.振込金額.ReadOnly = True
		Me.振込金額.Visible = False
		'
		'振込口数
		'
		Me.振込口数.DataPropertyName = "振込口数"
		Me.振込口数.HeaderText = "振込口数"
		Me.振込口数.Name = "振込口数"
		Me.振込口数.ReadOnly = True
		Me.振込口数.Visible = False
		'
		'会社コード
		'
		Me.会社コード.DataPropertyName = "会社コード"
		Me.会社コード.HeaderText = "会社コード"
		Me.会社コード.Name = "会社コード"
		Me.会社コード.ReadOnly = True
		Me.会社コード.Visible = False
		'
		'印刷時刻
		'
		Me.印刷時刻.DataPropertyName = "印刷時刻"
		Me.印刷時刻.HeaderText = "印刷時刻"
		Me.印刷時刻.Name = "印刷時刻"
		Me.印刷時刻.ReadOnly = True
		Me.印刷時刻.Visible = False
		'
		'照会内容
		'
		Me.照会内容.DataPropertyName = "照会内容"
		Me.照会内容.HeaderText = "照会内容"
		Me.照会内容.Name = "照会内容"
		Me.照会内容.ReadOnly = True
		Me.照会内容.Visible = False
		'
		'振込指定年
		'
		Me.振込指定年.DataPropertyName = "振込指定年"
		Me.振込指定年.HeaderText = "振込指定年"
		Me.振込指定年.Name = "振込指定年"
		Me.振込指定年.ReadOnly = True
		Me.振込指定年.Visible = False
		'
		'送信年
		'
		Me.送信年.DataPropertyName = "送信年"
		Me.送信年.HeaderText = "送信年"
		Me.送信年.Name = "送信年"
		Me.送信年.ReadOnly = True
		Me.送信年.Visible = False
		'
		'銀行コード
		'
		Me.銀行コード.DataPropertyName = "銀行コード"
		Me.銀行コード.HeaderText = "銀行コード"
		Me.銀行コード.Name = "銀行コード"
		Me.銀行コード.ReadOnly = True
		Me.銀行コード.Visible = False
		'
		'支店コード
		'
		Me.支店コード.DataPropertyName = "支店コード"
		Me.支店コード.HeaderText = "支店コード"
		Me.支店コード.Name = "支店コード"
		Me.支店コード.ReadOnly = True
		Me.支店コード.Visible = False
		'
		'口座番号2
		'
		Me.口座番号2.DataPropertyName = "口座番号2"
		Me.口座番号2.HeaderText = "口座番号2"
		Me.口座番号2.Name = "口座番号2"
		Me.口座番号2.ReadOnly = True
		Me.口座番号2.Visible = False
		'
		'振込指定月日
		'
		Me.振込指定月日.DataPropertyName = "振込指定月日"
		Me.振込指定月日.HeaderText = "振込指定月日"
		Me.振込指定月日.Name = "振込指定月日"
		Me.振込指定月日.ReadOnly = True
		Me.振込指定月日.Visible = False
		'
		'送信月日
		'
		Me.送信月日.DataPropertyName = "送信月日"
		Me.送信月日.HeaderText = "送信月日"
		Me.送信月日.Name = "送信月日"
		Me.送信月日.ReadOnly = True
		Me.送信月日.Visible = False
		'
		'納付期限
		'
		Me.納付期限.DataPropertyName = "納付期限"
		Me.納付期限.HeaderText = "納付期限"
		Me.納付期限.Name = "納付期限"
		Me.納付期限.ReadOnly = True
		Me.納付期限.Visible = False
		'
		'FM_SIM13
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(632, 455)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.ossc_TotalReport_0)
		Me.Controls.Add(Me.ocmd_Hokoku)
		Me.Controls.Add(Me.ocmd_Sosin)
		Me.Controls.Add(Me.ocmd_Syokai)
		Me.Controls.Add(Me.otxt_WakuJoho)
		Me.Controls.Add(Me.ocmd_Kakunin)
		Me.Controls.Add(Me.ocmd_Meisai)
		Me.Controls.Add(Me.ocmd_Syukin)
		Me.Controls.Add(Me.Frame1_2)
		Me.Controls.Add(Me.Frame1_1)
		Me.Controls.Add(Me.Frame1_0)
		Me.Controls.Add(Me.ossc_ToSyokai_0)
		Me.Controls.Add(Me.ossc_ToIchiran_0)
		Me.Controls.Add(Me.ocsc_End_0)
		Me.Controls.Add(Me.olbl_Kekka)
		Me.Controls.Add(Me.Image1_2)
		Me.Controls.Add(Me.Image1_1)
		Me.Controls.Add(Me.Image1_0)
		Me.Controls.Add(Me.Image1_3)
		Me.Controls.Add(Me.Image1_4)
		Me.Controls.Add(Me.olbl_title)
		Me.Controls.Add(Me.MainMenu1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Location = New System.Drawing.Point(160, 260)
		Me.Name = "FM_SIM13"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "合計報告：送信内容の承認（明細表示からの受付結果）"
		Me.MainMenu1.ResumeLayout(False)
		Me.MainMenu1.PerformLayout()
		Me.Frame1_2.ResumeLayout(False)
		Me.Frame1_2.PerformLayout()
		CType(Me.odbg_Meisai, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.odat_TmpDB, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Frame1_1.ResumeLayout(False)
		Me.Frame1_1.PerformLayout()
		Me.Frame1_0.ResumeLayout(False)
		Me.Frame1_0.PerformLayout()
		CType(Me.Image1_2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Image1_1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Image1_0, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Image1_3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Image1_4, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
