Partial Class FM_SIM03
	Inherits PCBank.FBWCommon.BaseForm
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FM_SIM03))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.ocsc_toolButton_12 = New System.Windows.Forms.Button
		Me.ocsc_toolButton_10 = New System.Windows.Forms.Button
		Me.ocsc_toolButton_9 = New System.Windows.Forms.Button
		Me.ocsc_toolButton_8 = New System.Windows.Forms.Button
		Me.ocsc_toolButton_7 = New System.Windows.Forms.Button
		Me.ocsc_toolButton_6 = New System.Windows.Forms.Button
		Me.ocsc_toolButton_5 = New System.Windows.Forms.Button
		Me.ocsc_toolButton_4 = New System.Windows.Forms.Button
		Me.ocsc_toolButton_3 = New System.Windows.Forms.Button
		Me.ocsc_toolButton_2 = New System.Windows.Forms.Button
		Me.ocsc_toolButton_1 = New System.Windows.Forms.Button
		Me.ocsc_toolButton_0 = New System.Windows.Forms.Button
		Me.MainMenu1 = New System.Windows.Forms.MenuStrip
		Me.m_file = New System.Windows.Forms.ToolStripMenuItem
		Me.m_Open = New System.Windows.Forms.ToolStripMenuItem
		Me.m_Bar0 = New System.Windows.Forms.ToolStripSeparator
		Me.m_Save = New System.Windows.Forms.ToolStripMenuItem
		Me.m_Bar1 = New System.Windows.Forms.ToolStripSeparator
		Me.m_Exit = New System.Windows.Forms.ToolStripMenuItem
		Me.m_Edit = New System.Windows.Forms.ToolStripMenuItem
		Me.m_Del = New System.Windows.Forms.ToolStripMenuItem
		Me.m_Clear = New System.Windows.Forms.ToolStripMenuItem
		Me.m_Bar2 = New System.Windows.Forms.ToolStripSeparator
		Me.m_Head = New System.Windows.Forms.ToolStripMenuItem
		Me.m_Prev = New System.Windows.Forms.ToolStripMenuItem
		Me.m_Next = New System.Windows.Forms.ToolStripMenuItem
		Me.m_Last = New System.Windows.Forms.ToolStripMenuItem
		Me.m_Bar3 = New System.Windows.Forms.ToolStripSeparator
		Me.m_Search = New System.Windows.Forms.ToolStripMenuItem
		Me.m_Bar4 = New System.Windows.Forms.ToolStripSeparator
		Me.m_Sum = New System.Windows.Forms.ToolStripMenuItem
		Me.ocmd_GamenStatus_5 = New System.Windows.Forms.Button
		Me.ocmd_GamenStatus_0 = New System.Windows.Forms.Button
		Me.ocmd_GamenStatus_1 = New System.Windows.Forms.Button
		Me.ocmd_GamenStatus_2 = New System.Windows.Forms.Button
		Me.ocmd_GamenStatus_3 = New System.Windows.Forms.Button
		Me.ocmd_GamenStatus_4 = New System.Windows.Forms.Button
		Me.otxt_Ken_0 = New PCBank.FBWCommon.Controls.ftrTextBox
		Me.otxt_Zei_0 = New PCBank.FBWCommon.Controls.ftrTextBox
		Me.ocbo_Idou = New PCBank.FBWCommon.Controls.ftrComboBox
		Me.Frame3 = New System.Windows.Forms.GroupBox
		Me.otxt_Zei_1 = New PCBank.FBWCommon.Controls.ftrTextBox
		Me.otxt_Zei_3 = New PCBank.FBWCommon.Controls.ftrTextBox
		Me.otxt_Zei_2 = New PCBank.FBWCommon.Controls.ftrTextBox
		Me._otxt_Ken_1 = New PCBank.FBWCommon.Controls.ftrTextBox
		Me.Label24_1 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label30_1 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label31 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label30_0 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label29 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label25 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label24_0 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label8 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.otxt_SityoNm_Kanji = New PCBank.FBWCommon.Controls.ftrTextBox
		Me.otxt_SityoNm_Kana = New PCBank.FBWCommon.Controls.ftrTextBox
		Me.otxt_Sitei = New PCBank.FBWCommon.Controls.ftrTextBox
		Me.otxt_SityoCd = New PCBank.FBWCommon.Controls.ftrTextBox
		Me.otxt_WakuMeisai = New PCBank.FBWCommon.Controls.ftrTextBox
		Me.Image1_4 = New System.Windows.Forms.PictureBox
		Me.Image1_3 = New System.Windows.Forms.PictureBox
		Me.Image1_2 = New System.Windows.Forms.PictureBox
		Me.Image1_1 = New System.Windows.Forms.PictureBox
		Me.Image1_0 = New System.Windows.Forms.PictureBox
		Me.Label6 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.olbl_Kensu = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label5 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label46 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.olbl_Gou_Zei = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label44 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label43 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.olbl_Gou_Ken = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label41 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label40 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.olbl_taisyoku_Zei = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label38 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label18 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label17 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label16 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label13 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label7 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.olbl_Taisyoku_Ken = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label3 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label4 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label15 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label14 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label12 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label1 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label11 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label10 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.olbl_Kouza_no = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label2_16 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label2_14 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label2_13 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.olbl_filenaiyou = New PCBank.FBWCommon.Controls.ftrLabel
		Me.olbl_nofuymd = New PCBank.FBWCommon.Controls.ftrLabel
		Me.otxt_Ken = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(components)
		Me.odat_Meisai = New System.Windows.Forms.BindingSource(components)
		Me.odat_Joho = New System.Windows.Forms.BindingSource(components)
		Me.odat_Csidou = New System.Windows.Forms.BindingSource(components)
		Me.MainMenu1.SuspendLayout()
		Me.Frame3.SuspendLayout()
		CType(Me.Image1_4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Image1_3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Image1_2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Image1_1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Image1_0, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.otxt_Ken, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.odat_Meisai, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.odat_Joho, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.odat_Csidou, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'ocsc_toolButton_12
		'
		Me.ocsc_toolButton_12.BackColor = System.Drawing.SystemColors.Control
		Me.ocsc_toolButton_12.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocsc_toolButton_12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ocsc_toolButton_12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ocsc_toolButton_12.Image = CType(resources.GetObject("ocsc_toolButton_12.Image"), System.Drawing.Image)
		Me.ocsc_toolButton_12.Location = New System.Drawing.Point(530, 382)
		Me.ocsc_toolButton_12.Name = "ocsc_toolButton_12"
		Me.ocsc_toolButton_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocsc_toolButton_12.Size = New System.Drawing.Size(35, 35)
		Me.ocsc_toolButton_12.TabIndex = 21
		Me.ocsc_toolButton_12.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.ToolTip1.SetToolTip(Me.ocsc_toolButton_12, "合計情報")
		Me.ocsc_toolButton_12.UseVisualStyleBackColor = False
		'
		'ocsc_toolButton_10
		'
		Me.ocsc_toolButton_10.BackColor = System.Drawing.SystemColors.Control
		Me.ocsc_toolButton_10.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocsc_toolButton_10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ocsc_toolButton_10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ocsc_toolButton_10.Image = CType(resources.GetObject("ocsc_toolButton_10.Image"), System.Drawing.Image)
		Me.ocsc_toolButton_10.Location = New System.Drawing.Point(587, 24)
		Me.ocsc_toolButton_10.Name = "ocsc_toolButton_10"
		Me.ocsc_toolButton_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocsc_toolButton_10.Size = New System.Drawing.Size(33, 33)
		Me.ocsc_toolButton_10.TabIndex = 22
		Me.ocsc_toolButton_10.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.ToolTip1.SetToolTip(Me.ocsc_toolButton_10, "メニューへ")
		Me.ocsc_toolButton_10.UseVisualStyleBackColor = False
		'
		'ocsc_toolButton_9
		'
		Me.ocsc_toolButton_9.BackColor = System.Drawing.SystemColors.Control
		Me.ocsc_toolButton_9.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocsc_toolButton_9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ocsc_toolButton_9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ocsc_toolButton_9.Image = CType(resources.GetObject("ocsc_toolButton_9.Image"), System.Drawing.Image)
		Me.ocsc_toolButton_9.Location = New System.Drawing.Point(309, 63)
		Me.ocsc_toolButton_9.Name = "ocsc_toolButton_9"
		Me.ocsc_toolButton_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocsc_toolButton_9.Size = New System.Drawing.Size(35, 35)
		Me.ocsc_toolButton_9.TabIndex = 16
		Me.ocsc_toolButton_9.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.ToolTip1.SetToolTip(Me.ocsc_toolButton_9, "検索")
		Me.ocsc_toolButton_9.UseVisualStyleBackColor = False
		'
		'ocsc_toolButton_8
		'
		Me.ocsc_toolButton_8.BackColor = System.Drawing.SystemColors.Control
		Me.ocsc_toolButton_8.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocsc_toolButton_8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ocsc_toolButton_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ocsc_toolButton_8.Image = CType(resources.GetObject("ocsc_toolButton_8.Image"), System.Drawing.Image)
		Me.ocsc_toolButton_8.Location = New System.Drawing.Point(449, 63)
		Me.ocsc_toolButton_8.Name = "ocsc_toolButton_8"
		Me.ocsc_toolButton_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocsc_toolButton_8.Size = New System.Drawing.Size(35, 35)
		Me.ocsc_toolButton_8.TabIndex = 20
		Me.ocsc_toolButton_8.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.ToolTip1.SetToolTip(Me.ocsc_toolButton_8, "最終明細")
		Me.ocsc_toolButton_8.UseVisualStyleBackColor = False
		'
		'ocsc_toolButton_7
		'
		Me.ocsc_toolButton_7.BackColor = System.Drawing.SystemColors.Control
		Me.ocsc_toolButton_7.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocsc_toolButton_7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ocsc_toolButton_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ocsc_toolButton_7.Image = CType(resources.GetObject("ocsc_toolButton_7.Image"), System.Drawing.Image)
		Me.ocsc_toolButton_7.Location = New System.Drawing.Point(414, 63)
		Me.ocsc_toolButton_7.Name = "ocsc_toolButton_7"
		Me.ocsc_toolButton_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocsc_toolButton_7.Size = New System.Drawing.Size(35, 35)
		Me.ocsc_toolButton_7.TabIndex = 19
		Me.ocsc_toolButton_7.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.ToolTip1.SetToolTip(Me.ocsc_toolButton_7, "次明細")
		Me.ocsc_toolButton_7.UseVisualStyleBackColor = False
		'
		'ocsc_toolButton_6
		'
		Me.ocsc_toolButton_6.BackColor = System.Drawing.SystemColors.Control
		Me.ocsc_toolButton_6.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocsc_toolButton_6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ocsc_toolButton_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ocsc_toolButton_6.Image = CType(resources.GetObject("ocsc_toolButton_6.Image"), System.Drawing.Image)
		Me.ocsc_toolButton_6.Location = New System.Drawing.Point(379, 63)
		Me.ocsc_toolButton_6.Name = "ocsc_toolButton_6"
		Me.ocsc_toolButton_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocsc_toolButton_6.Size = New System.Drawing.Size(35, 35)
		Me.ocsc_toolButton_6.TabIndex = 18
		Me.ocsc_toolButton_6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.ToolTip1.SetToolTip(Me.ocsc_toolButton_6, "前明細")
		Me.ocsc_toolButton_6.UseVisualStyleBackColor = False
		'
		'ocsc_toolButton_5
		'
		Me.ocsc_toolButton_5.BackColor = System.Drawing.SystemColors.Control
		Me.ocsc_toolButton_5.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocsc_toolButton_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ocsc_toolButton_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ocsc_toolButton_5.Image = CType(resources.GetObject("ocsc_toolButton_5.Image"), System.Drawing.Image)
		Me.ocsc_toolButton_5.Location = New System.Drawing.Point(344, 63)
		Me.ocsc_toolButton_5.Name = "ocsc_toolButton_5"
		Me.ocsc_toolButton_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocsc_toolButton_5.Size = New System.Drawing.Size(35, 35)
		Me.ocsc_toolButton_5.TabIndex = 17
		Me.ocsc_toolButton_5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.ToolTip1.SetToolTip(Me.ocsc_toolButton_5, "先頭明細")
		Me.ocsc_toolButton_5.UseVisualStyleBackColor = False
		'
		'ocsc_toolButton_4
		'
		Me.ocsc_toolButton_4.BackColor = System.Drawing.SystemColors.Control
		Me.ocsc_toolButton_4.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocsc_toolButton_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ocsc_toolButton_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ocsc_toolButton_4.Image = CType(resources.GetObject("ocsc_toolButton_4.Image"), System.Drawing.Image)
		Me.ocsc_toolButton_4.Location = New System.Drawing.Point(274, 63)
		Me.ocsc_toolButton_4.Name = "ocsc_toolButton_4"
		Me.ocsc_toolButton_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocsc_toolButton_4.Size = New System.Drawing.Size(35, 35)
		Me.ocsc_toolButton_4.TabIndex = 15
		Me.ocsc_toolButton_4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.ToolTip1.SetToolTip(Me.ocsc_toolButton_4, "金額クリア")
		Me.ocsc_toolButton_4.UseVisualStyleBackColor = False
		'
		'ocsc_toolButton_3
		'
		Me.ocsc_toolButton_3.BackColor = System.Drawing.SystemColors.Control
		Me.ocsc_toolButton_3.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocsc_toolButton_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ocsc_toolButton_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ocsc_toolButton_3.Image = CType(resources.GetObject("ocsc_toolButton_3.Image"), System.Drawing.Image)
		Me.ocsc_toolButton_3.Location = New System.Drawing.Point(239, 63)
		Me.ocsc_toolButton_3.Name = "ocsc_toolButton_3"
		Me.ocsc_toolButton_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocsc_toolButton_3.Size = New System.Drawing.Size(35, 35)
		Me.ocsc_toolButton_3.TabIndex = 14
		Me.ocsc_toolButton_3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.ToolTip1.SetToolTip(Me.ocsc_toolButton_3, "削除")
		Me.ocsc_toolButton_3.UseVisualStyleBackColor = False
		'
		'ocsc_toolButton_2
		'
		Me.ocsc_toolButton_2.BackColor = System.Drawing.SystemColors.Control
		Me.ocsc_toolButton_2.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocsc_toolButton_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ocsc_toolButton_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ocsc_toolButton_2.Image = CType(resources.GetObject("ocsc_toolButton_2.Image"), System.Drawing.Image)
		Me.ocsc_toolButton_2.Location = New System.Drawing.Point(204, 63)
		Me.ocsc_toolButton_2.Name = "ocsc_toolButton_2"
		Me.ocsc_toolButton_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocsc_toolButton_2.Size = New System.Drawing.Size(35, 35)
		Me.ocsc_toolButton_2.TabIndex = 13
		Me.ocsc_toolButton_2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.ToolTip1.SetToolTip(Me.ocsc_toolButton_2, "新規登録")
		Me.ocsc_toolButton_2.UseVisualStyleBackColor = False
		'
		'ocsc_toolButton_1
		'
		Me.ocsc_toolButton_1.BackColor = System.Drawing.SystemColors.Control
		Me.ocsc_toolButton_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocsc_toolButton_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ocsc_toolButton_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ocsc_toolButton_1.Image = CType(resources.GetObject("ocsc_toolButton_1.Image"), System.Drawing.Image)
		Me.ocsc_toolButton_1.Location = New System.Drawing.Point(169, 63)
		Me.ocsc_toolButton_1.Name = "ocsc_toolButton_1"
		Me.ocsc_toolButton_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocsc_toolButton_1.Size = New System.Drawing.Size(35, 35)
		Me.ocsc_toolButton_1.TabIndex = 12
		Me.ocsc_toolButton_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.ToolTip1.SetToolTip(Me.ocsc_toolButton_1, "一覧へ")
		Me.ocsc_toolButton_1.UseVisualStyleBackColor = False
		'
		'ocsc_toolButton_0
		'
		Me.ocsc_toolButton_0.BackColor = System.Drawing.SystemColors.Control
		Me.ocsc_toolButton_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocsc_toolButton_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ocsc_toolButton_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ocsc_toolButton_0.Image = CType(resources.GetObject("ocsc_toolButton_0.Image"), System.Drawing.Image)
		Me.ocsc_toolButton_0.Location = New System.Drawing.Point(134, 63)
		Me.ocsc_toolButton_0.Name = "ocsc_toolButton_0"
		Me.ocsc_toolButton_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocsc_toolButton_0.Size = New System.Drawing.Size(35, 35)
		Me.ocsc_toolButton_0.TabIndex = 11
		Me.ocsc_toolButton_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.ToolTip1.SetToolTip(Me.ocsc_toolButton_0, "保存")
		Me.ocsc_toolButton_0.UseVisualStyleBackColor = False
		'
		'MainMenu1
		'
		Me.MainMenu1.BackColor = System.Drawing.SystemColors.Menu
		Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_file, Me.m_Edit})
		Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
		Me.MainMenu1.Name = "MainMenu1"
		Me.MainMenu1.Size = New System.Drawing.Size(633, 24)
		Me.MainMenu1.TabIndex = 76
		'
		'm_file
		'
		Me.m_file.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_Open, Me.m_Bar0, Me.m_Save, Me.m_Bar1, Me.m_Exit})
		Me.m_file.Name = "m_file"
		Me.m_file.Size = New System.Drawing.Size(60, 20)
		Me.m_file.Text = "ﾌｧｲﾙ(&F)"
		'
		'm_Open
		'
		Me.m_Open.Name = "m_Open"
		Me.m_Open.Size = New System.Drawing.Size(134, 22)
		Me.m_Open.Text = "新規作成(&N)"
		'
		'm_Bar0
		'
		Me.m_Bar0.Name = "m_Bar0"
		Me.m_Bar0.Size = New System.Drawing.Size(131, 6)
		'
		'm_Save
		'
		Me.m_Save.Name = "m_Save"
		Me.m_Save.Size = New System.Drawing.Size(134, 22)
		Me.m_Save.Text = "保存(&S)"
		'
		'm_Bar1
		'
		Me.m_Bar1.Name = "m_Bar1"
		Me.m_Bar1.Size = New System.Drawing.Size(131, 6)
		'
		'm_Exit
		'
		Me.m_Exit.Name = "m_Exit"
		Me.m_Exit.Size = New System.Drawing.Size(134, 22)
		Me.m_Exit.Text = "メニューへ(&X)"
		'
		'm_Edit
		'
		Me.m_Edit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_Del, Me.m_Clear, Me.m_Bar2, Me.m_Head, Me.m_Prev, Me.m_Next, Me.m_Last, Me.m_Bar3, Me.m_Search, Me.m_Bar4, Me.m_Sum})
		Me.m_Edit.Name = "m_Edit"
		Me.m_Edit.Size = New System.Drawing.Size(56, 20)
		Me.m_Edit.Text = "編集(&E)"
		'
		'm_Del
		'
		Me.m_Del.Name = "m_Del"
		Me.m_Del.Size = New System.Drawing.Size(134, 22)
		Me.m_Del.Text = "削除(&D)"
		'
		'm_Clear
		'
		Me.m_Clear.Name = "m_Clear"
		Me.m_Clear.Size = New System.Drawing.Size(134, 22)
		Me.m_Clear.Text = "金額クリア(&A)"
		'
		'm_Bar2
		'
		Me.m_Bar2.Name = "m_Bar2"
		Me.m_Bar2.Size = New System.Drawing.Size(131, 6)
		'
		'm_Head
		'
		Me.m_Head.Name = "m_Head"
		Me.m_Head.Size = New System.Drawing.Size(134, 22)
		Me.m_Head.Text = "先頭明細(&H)"
		'
		'm_Prev
		'
		Me.m_Prev.Name = "m_Prev"
		Me.m_Prev.Size = New System.Drawing.Size(134, 22)
		Me.m_Prev.Text = "前明細(&P)"
		'
		'm_Next
		'
		Me.m_Next.Name = "m_Next"
		Me.m_Next.Size = New System.Drawing.Size(134, 22)
		Me.m_Next.Text = "次明細(&N)"
		'
		'm_Last
		'
		Me.m_Last.Name = "m_Last"
		Me.m_Last.Size = New System.Drawing.Size(134, 22)
		Me.m_Last.Text = "最終明細(&L)"
		'
		'm_Bar3
		'
		Me.m_Bar3.Name = "m_Bar3"
		Me.m_Bar3.Size = New System.Drawing.Size(131, 6)
		'
		'm_Search
		'
		Me.m_Search.Name = "m_Search"
		Me.m_Search.Size = New System.Drawing.Size(134, 22)
		Me.m_Search.Text = "検索(&F)"
		'
		'm_Bar4
		'
		Me.m_Bar4.Name = "m_Bar4"
		Me.m_Bar4.Size = New System.Drawing.Size(131, 6)
		'
		'm_Sum
		'
		Me.m_Sum.Name = "m_Sum"
		Me.m_Sum.Size = New System.Drawing.Size(134, 22)
		Me.m_Sum.Text = "合計情報(&T)"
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
		Me.ocmd_GamenStatus_5.TabIndex = 29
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
		Me.ocmd_GamenStatus_0.TabIndex = 24
		Me.ocmd_GamenStatus_0.Text = "出金口座情報"
		Me.ocmd_GamenStatus_0.UseVisualStyleBackColor = False
		'
		'ocmd_GamenStatus_1
		'
		Me.ocmd_GamenStatus_1.BackColor = System.Drawing.SystemColors.Control
		Me.ocmd_GamenStatus_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocmd_GamenStatus_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ocmd_GamenStatus_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ocmd_GamenStatus_1.Location = New System.Drawing.Point(130, 28)
		Me.ocmd_GamenStatus_1.Name = "ocmd_GamenStatus_1"
		Me.ocmd_GamenStatus_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocmd_GamenStatus_1.Size = New System.Drawing.Size(82, 24)
		Me.ocmd_GamenStatus_1.TabIndex = 25
		Me.ocmd_GamenStatus_1.TabStop = False
		Me.ocmd_GamenStatus_1.Text = "納付先明細"
		Me.ocmd_GamenStatus_1.UseVisualStyleBackColor = False
		'
		'ocmd_GamenStatus_2
		'
		Me.ocmd_GamenStatus_2.BackColor = System.Drawing.SystemColors.Control
		Me.ocmd_GamenStatus_2.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocmd_GamenStatus_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ocmd_GamenStatus_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ocmd_GamenStatus_2.Location = New System.Drawing.Point(247, 28)
		Me.ocmd_GamenStatus_2.Name = "ocmd_GamenStatus_2"
		Me.ocmd_GamenStatus_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocmd_GamenStatus_2.Size = New System.Drawing.Size(44, 24)
		Me.ocmd_GamenStatus_2.TabIndex = 26
		Me.ocmd_GamenStatus_2.Text = "確認"
		Me.ocmd_GamenStatus_2.UseVisualStyleBackColor = False
		'
		'ocmd_GamenStatus_3
		'
		Me.ocmd_GamenStatus_3.BackColor = System.Drawing.SystemColors.Control
		Me.ocmd_GamenStatus_3.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocmd_GamenStatus_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ocmd_GamenStatus_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ocmd_GamenStatus_3.Location = New System.Drawing.Point(323, 28)
		Me.ocmd_GamenStatus_3.Name = "ocmd_GamenStatus_3"
		Me.ocmd_GamenStatus_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocmd_GamenStatus_3.Size = New System.Drawing.Size(44, 24)
		Me.ocmd_GamenStatus_3.TabIndex = 27
		Me.ocmd_GamenStatus_3.Text = "送信"
		Me.ocmd_GamenStatus_3.UseVisualStyleBackColor = False
		'
		'ocmd_GamenStatus_4
		'
		Me.ocmd_GamenStatus_4.BackColor = System.Drawing.SystemColors.Control
		Me.ocmd_GamenStatus_4.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocmd_GamenStatus_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ocmd_GamenStatus_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ocmd_GamenStatus_4.Location = New System.Drawing.Point(391, 28)
		Me.ocmd_GamenStatus_4.Name = "ocmd_GamenStatus_4"
		Me.ocmd_GamenStatus_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocmd_GamenStatus_4.Size = New System.Drawing.Size(44, 24)
		Me.ocmd_GamenStatus_4.TabIndex = 28
		Me.ocmd_GamenStatus_4.Text = "照会"
		Me.ocmd_GamenStatus_4.UseVisualStyleBackColor = False
		'
		'otxt_Ken_0
		'
		Me.otxt_Ken_0.AcceptsReturn = True
		Me.otxt_Ken_0.BackColor = System.Drawing.SystemColors.Window
		Me.otxt_Ken_0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.otxt_Ken_0.DisabledChangeColor = True
		Me.otxt_Ken_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.otxt_Ken_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.otxt_Ken_0.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.otxt_Ken.SetIndex(Me.otxt_Ken_0, CType(0, Short))
		Me.otxt_Ken_0.Location = New System.Drawing.Point(156, 240)
		Me.otxt_Ken_0.MaxLength = 6
		Me.otxt_Ken_0.Name = "otxt_Ken_0"
		Me.otxt_Ken_0.Offset = New System.Drawing.Point(0, 0)
		Me.otxt_Ken_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.otxt_Ken_0.Size = New System.Drawing.Size(81, 22)
		Me.otxt_Ken_0.TabIndex = 5
		Me.otxt_Ken_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'otxt_Zei_0
		'
		Me.otxt_Zei_0.AcceptsReturn = True
		Me.otxt_Zei_0.BackColor = System.Drawing.SystemColors.Window
		Me.otxt_Zei_0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.otxt_Zei_0.DisabledChangeColor = True
		Me.otxt_Zei_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.otxt_Zei_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.otxt_Zei_0.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.otxt_Zei_0.Location = New System.Drawing.Point(100, 268)
		Me.otxt_Zei_0.MaxLength = 11
		Me.otxt_Zei_0.Name = "otxt_Zei_0"
		Me.otxt_Zei_0.Offset = New System.Drawing.Point(0, 0)
		Me.otxt_Zei_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.otxt_Zei_0.Size = New System.Drawing.Size(137, 22)
		Me.otxt_Zei_0.TabIndex = 6
		Me.otxt_Zei_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'ocbo_Idou
		'
		Me.ocbo_Idou.BackColor = System.Drawing.SystemColors.Window
		Me.ocbo_Idou.ComboReadOnly = False
		Me.ocbo_Idou.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocbo_Idou.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ocbo_Idou.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ocbo_Idou.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ocbo_Idou.Location = New System.Drawing.Point(392, 156)
		Me.ocbo_Idou.Name = "ocbo_Idou"
		Me.ocbo_Idou.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocbo_Idou.Size = New System.Drawing.Size(99, 23)
		Me.ocbo_Idou.TabIndex = 1
		'
		'Frame3
		'
		Me.Frame3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Frame3.Controls.Add(Me.otxt_Zei_1)
		Me.Frame3.Controls.Add(Me.otxt_Zei_3)
		Me.Frame3.Controls.Add(Me.otxt_Zei_2)
		Me.Frame3.Controls.Add(Me._otxt_Ken_1)
		Me.Frame3.Controls.Add(Me.Label24_1)
		Me.Frame3.Controls.Add(Me.Label30_1)
		Me.Frame3.Controls.Add(Me.Label31)
		Me.Frame3.Controls.Add(Me.Label30_0)
		Me.Frame3.Controls.Add(Me.Label29)
		Me.Frame3.Controls.Add(Me.Label25)
		Me.Frame3.Controls.Add(Me.Label24_0)
		Me.Frame3.Controls.Add(Me.Label8)
		Me.Frame3.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.Frame3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame3.Location = New System.Drawing.Point(270, 240)
		Me.Frame3.Name = "Frame3"
		Me.Frame3.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame3.Size = New System.Drawing.Size(293, 137)
		Me.Frame3.TabIndex = 7
		Me.Frame3.TabStop = False
		Me.Frame3.Text = "退職者明細"
		'
		'otxt_Zei_1
		'
		Me.otxt_Zei_1.AcceptsReturn = True
		Me.otxt_Zei_1.BackColor = System.Drawing.SystemColors.Window
		Me.otxt_Zei_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.otxt_Zei_1.DisabledChangeColor = True
		Me.otxt_Zei_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.otxt_Zei_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.otxt_Zei_1.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.otxt_Zei_1.Location = New System.Drawing.Point(124, 44)
		Me.otxt_Zei_1.MaxLength = 13
		Me.otxt_Zei_1.Name = "otxt_Zei_1"
		Me.otxt_Zei_1.Offset = New System.Drawing.Point(0, 0)
		Me.otxt_Zei_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.otxt_Zei_1.Size = New System.Drawing.Size(137, 22)
		Me.otxt_Zei_1.TabIndex = 8
		Me.otxt_Zei_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'otxt_Zei_3
		'
		Me.otxt_Zei_3.AcceptsReturn = True
		Me.otxt_Zei_3.BackColor = System.Drawing.SystemColors.Window
		Me.otxt_Zei_3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.otxt_Zei_3.DisabledChangeColor = True
		Me.otxt_Zei_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.otxt_Zei_3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.otxt_Zei_3.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.otxt_Zei_3.Location = New System.Drawing.Point(124, 102)
		Me.otxt_Zei_3.MaxLength = 11
		Me.otxt_Zei_3.Name = "otxt_Zei_3"
		Me.otxt_Zei_3.Offset = New System.Drawing.Point(0, 0)
		Me.otxt_Zei_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.otxt_Zei_3.Size = New System.Drawing.Size(137, 22)
		Me.otxt_Zei_3.TabIndex = 10
		Me.otxt_Zei_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'otxt_Zei_2
		'
		Me.otxt_Zei_2.AcceptsReturn = True
		Me.otxt_Zei_2.BackColor = System.Drawing.SystemColors.Window
		Me.otxt_Zei_2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.otxt_Zei_2.DisabledChangeColor = True
		Me.otxt_Zei_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.otxt_Zei_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.otxt_Zei_2.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.otxt_Zei_2.Location = New System.Drawing.Point(124, 72)
		Me.otxt_Zei_2.MaxLength = 11
		Me.otxt_Zei_2.Name = "otxt_Zei_2"
		Me.otxt_Zei_2.Offset = New System.Drawing.Point(0, 0)
		Me.otxt_Zei_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.otxt_Zei_2.Size = New System.Drawing.Size(137, 22)
		Me.otxt_Zei_2.TabIndex = 9
		Me.otxt_Zei_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_otxt_Ken_1
		'
		Me._otxt_Ken_1.AcceptsReturn = True
		Me._otxt_Ken_1.BackColor = System.Drawing.SystemColors.Window
		Me._otxt_Ken_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._otxt_Ken_1.DisabledChangeColor = True
		Me._otxt_Ken_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me._otxt_Ken_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me._otxt_Ken_1.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.otxt_Ken.SetIndex(Me._otxt_Ken_1, CType(1, Short))
		Me._otxt_Ken_1.Location = New System.Drawing.Point(180, 16)
		Me._otxt_Ken_1.MaxLength = 3
		Me._otxt_Ken_1.Name = "_otxt_Ken_1"
		Me._otxt_Ken_1.Offset = New System.Drawing.Point(0, 0)
		Me._otxt_Ken_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._otxt_Ken_1.Size = New System.Drawing.Size(81, 22)
		Me._otxt_Ken_1.TabIndex = 7
		Me._otxt_Ken_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Label24_1
		'
		Me.Label24_1.BackColor = System.Drawing.Color.Transparent
		Me.Label24_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label24_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label24_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label24_1.Location = New System.Drawing.Point(4, 48)
		Me.Label24_1.Name = "Label24_1"
		Me.Label24_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label24_1.Size = New System.Drawing.Size(109, 17)
		Me.Label24_1.TabIndex = 66
		Me.Label24_1.Text = "支払金額"
		Me.Label24_1.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label30_1
		'
		Me.Label30_1.BackColor = System.Drawing.Color.Transparent
		Me.Label30_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label30_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label30_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label30_1.Location = New System.Drawing.Point(262, 50)
		Me.Label30_1.Name = "Label30_1"
		Me.Label30_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label30_1.Size = New System.Drawing.Size(19, 17)
		Me.Label30_1.TabIndex = 65
		Me.Label30_1.Text = "円"
		Me.Label30_1.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label31
		'
		Me.Label31.BackColor = System.Drawing.Color.Transparent
		Me.Label31.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label31.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label31.Location = New System.Drawing.Point(262, 106)
		Me.Label31.Name = "Label31"
		Me.Label31.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label31.Size = New System.Drawing.Size(19, 17)
		Me.Label31.TabIndex = 47
		Me.Label31.Text = "円"
		Me.Label31.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label30_0
		'
		Me.Label30_0.BackColor = System.Drawing.Color.Transparent
		Me.Label30_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label30_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label30_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label30_0.Location = New System.Drawing.Point(262, 76)
		Me.Label30_0.Name = "Label30_0"
		Me.Label30_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label30_0.Size = New System.Drawing.Size(19, 17)
		Me.Label30_0.TabIndex = 46
		Me.Label30_0.Text = "円"
		Me.Label30_0.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label29
		'
		Me.Label29.BackColor = System.Drawing.Color.Transparent
		Me.Label29.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label29.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label29.Location = New System.Drawing.Point(264, 20)
		Me.Label29.Name = "Label29"
		Me.Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label29.Size = New System.Drawing.Size(17, 17)
		Me.Label29.TabIndex = 45
		Me.Label29.Text = "件"
		Me.Label29.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label25
		'
		Me.Label25.BackColor = System.Drawing.Color.Transparent
		Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label25.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label25.Location = New System.Drawing.Point(4, 106)
		Me.Label25.Name = "Label25"
		Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label25.Size = New System.Drawing.Size(109, 17)
		Me.Label25.TabIndex = 44
		Me.Label25.Text = "道府県民税"
		Me.Label25.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label24_0
		'
		Me.Label24_0.BackColor = System.Drawing.Color.Transparent
		Me.Label24_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label24_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label24_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label24_0.Location = New System.Drawing.Point(4, 76)
		Me.Label24_0.Name = "Label24_0"
		Me.Label24_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label24_0.Size = New System.Drawing.Size(109, 17)
		Me.Label24_0.TabIndex = 43
		Me.Label24_0.Text = "市町村民税"
		Me.Label24_0.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label8
		'
		Me.Label8.AutoSize = True
		Me.Label8.BackColor = System.Drawing.Color.Transparent
		Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Location = New System.Drawing.Point(8, 20)
		Me.Label8.Name = "Label8"
		Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label8.Size = New System.Drawing.Size(151, 15)
		Me.Label8.TabIndex = 42
		Me.Label8.Text = "人員（退職者件数）"
		'
		'otxt_SityoNm_Kanji
		'
		Me.otxt_SityoNm_Kanji.AcceptsReturn = True
		Me.otxt_SityoNm_Kanji.BackColor = System.Drawing.SystemColors.Window
		Me.otxt_SityoNm_Kanji.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.otxt_SityoNm_Kanji.DisabledChangeColor = True
		Me.otxt_SityoNm_Kanji.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.otxt_SityoNm_Kanji.ForeColor = System.Drawing.SystemColors.WindowText
		Me.otxt_SityoNm_Kanji.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.otxt_SityoNm_Kanji.Location = New System.Drawing.Point(392, 214)
		Me.otxt_SityoNm_Kanji.MaxLength = 20
		Me.otxt_SityoNm_Kanji.Name = "otxt_SityoNm_Kanji"
		Me.otxt_SityoNm_Kanji.Offset = New System.Drawing.Point(0, 0)
		Me.otxt_SityoNm_Kanji.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.otxt_SityoNm_Kanji.Size = New System.Drawing.Size(171, 22)
		Me.otxt_SityoNm_Kanji.TabIndex = 4
		'
		'otxt_SityoNm_Kana
		'
		Me.otxt_SityoNm_Kana.AcceptsReturn = True
		Me.otxt_SityoNm_Kana.BackColor = System.Drawing.SystemColors.Window
		Me.otxt_SityoNm_Kana.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.otxt_SityoNm_Kana.DisabledChangeColor = True
		Me.otxt_SityoNm_Kana.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.otxt_SityoNm_Kana.ForeColor = System.Drawing.SystemColors.WindowText
		Me.otxt_SityoNm_Kana.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
		Me.otxt_SityoNm_Kana.Location = New System.Drawing.Point(392, 186)
		Me.otxt_SityoNm_Kana.MaxLength = 15
		Me.otxt_SityoNm_Kana.Name = "otxt_SityoNm_Kana"
		Me.otxt_SityoNm_Kana.Offset = New System.Drawing.Point(0, 0)
		Me.otxt_SityoNm_Kana.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.otxt_SityoNm_Kana.Size = New System.Drawing.Size(171, 22)
		Me.otxt_SityoNm_Kana.TabIndex = 3
		'
		'otxt_Sitei
		'
		Me.otxt_Sitei.AcceptsReturn = True
		Me.otxt_Sitei.BackColor = System.Drawing.SystemColors.Window
		Me.otxt_Sitei.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.otxt_Sitei.DisabledChangeColor = True
		Me.otxt_Sitei.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.otxt_Sitei.ForeColor = System.Drawing.SystemColors.WindowText
		Me.otxt_Sitei.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
		Me.otxt_Sitei.Location = New System.Drawing.Point(100, 184)
		Me.otxt_Sitei.MaxLength = 15
		Me.otxt_Sitei.Name = "otxt_Sitei"
		Me.otxt_Sitei.Offset = New System.Drawing.Point(0, 0)
		Me.otxt_Sitei.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.otxt_Sitei.Size = New System.Drawing.Size(153, 22)
		Me.otxt_Sitei.TabIndex = 2
		'
		'otxt_SityoCd
		'
		Me.otxt_SityoCd.AcceptsReturn = True
		Me.otxt_SityoCd.BackColor = System.Drawing.SystemColors.Window
		Me.otxt_SityoCd.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.otxt_SityoCd.DisabledChangeColor = True
		Me.otxt_SityoCd.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.otxt_SityoCd.ForeColor = System.Drawing.SystemColors.WindowText
		Me.otxt_SityoCd.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.otxt_SityoCd.Location = New System.Drawing.Point(100, 156)
		Me.otxt_SityoCd.MaxLength = 6
		Me.otxt_SityoCd.Name = "otxt_SityoCd"
		Me.otxt_SityoCd.Offset = New System.Drawing.Point(0, 0)
		Me.otxt_SityoCd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.otxt_SityoCd.Size = New System.Drawing.Size(77, 22)
		Me.otxt_SityoCd.TabIndex = 0
		'
		'otxt_WakuMeisai
		'
		Me.otxt_WakuMeisai.AcceptsReturn = True
		Me.otxt_WakuMeisai.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.otxt_WakuMeisai.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.otxt_WakuMeisai.DisabledChangeColor = True
		Me.otxt_WakuMeisai.ForeColor = System.Drawing.SystemColors.WindowText
		Me.otxt_WakuMeisai.Location = New System.Drawing.Point(125, 24)
		Me.otxt_WakuMeisai.MaxLength = 0
		Me.otxt_WakuMeisai.Multiline = True
		Me.otxt_WakuMeisai.Name = "otxt_WakuMeisai"
		Me.otxt_WakuMeisai.Offset = New System.Drawing.Point(0, 0)
		Me.otxt_WakuMeisai.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.otxt_WakuMeisai.Size = New System.Drawing.Size(90, 32)
		Me.otxt_WakuMeisai.TabIndex = 70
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
		Me.Image1_4.TabIndex = 71
		Me.Image1_4.TabStop = False
		'
		'Image1_3
		'
		Me.Image1_3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image1_3.Image = CType(resources.GetObject("Image1_3.Image"), System.Drawing.Image)
		Me.Image1_3.Location = New System.Drawing.Point(291, 24)
		Me.Image1_3.Name = "Image1_3"
		Me.Image1_3.Size = New System.Drawing.Size(32, 32)
		Me.Image1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.Image1_3.TabIndex = 72
		Me.Image1_3.TabStop = False
		'
		'Image1_2
		'
		Me.Image1_2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image1_2.Image = CType(resources.GetObject("Image1_2.Image"), System.Drawing.Image)
		Me.Image1_2.Location = New System.Drawing.Point(215, 24)
		Me.Image1_2.Name = "Image1_2"
		Me.Image1_2.Size = New System.Drawing.Size(32, 32)
		Me.Image1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.Image1_2.TabIndex = 73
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
		Me.Image1_1.TabIndex = 74
		Me.Image1_1.TabStop = False
		'
		'Image1_0
		'
		Me.Image1_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image1_0.Image = CType(resources.GetObject("Image1_0.Image"), System.Drawing.Image)
		Me.Image1_0.Location = New System.Drawing.Point(367, 28)
		Me.Image1_0.Name = "Image1_0"
		Me.Image1_0.Size = New System.Drawing.Size(24, 24)
		Me.Image1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.Image1_0.TabIndex = 75
		Me.Image1_0.TabStop = False
		'
		'Label6
		'
		Me.Label6.BackColor = System.Drawing.Color.Transparent
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(606, 104)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(21, 15)
		Me.Label6.TabIndex = 69
		Me.Label6.Text = "件"
		Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'olbl_Kensu
		'
		Me.olbl_Kensu.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_Kensu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_Kensu.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_Kensu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_Kensu.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_Kensu.Location = New System.Drawing.Point(530, 100)
		Me.olbl_Kensu.Name = "olbl_Kensu"
		Me.olbl_Kensu.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_Kensu.Size = New System.Drawing.Size(73, 21)
		Me.olbl_Kensu.TabIndex = 68
		Me.olbl_Kensu.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.Color.Transparent
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(462, 102)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(67, 17)
		Me.Label5.TabIndex = 67
		Me.Label5.Text = "明細件数"
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label46
		'
		Me.Label46.BackColor = System.Drawing.Color.Transparent
		Me.Label46.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label46.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label46.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label46.Location = New System.Drawing.Point(0, 384)
		Me.Label46.Name = "Label46"
		Me.Label46.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label46.Size = New System.Drawing.Size(95, 17)
		Me.Label46.TabIndex = 64
		Me.Label46.Text = "合計税額"
		Me.Label46.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'olbl_Gou_Zei
		'
		Me.olbl_Gou_Zei.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_Gou_Zei.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_Gou_Zei.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_Gou_Zei.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_Gou_Zei.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_Gou_Zei.Location = New System.Drawing.Point(100, 380)
		Me.olbl_Gou_Zei.Name = "olbl_Gou_Zei"
		Me.olbl_Gou_Zei.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_Gou_Zei.Size = New System.Drawing.Size(137, 21)
		Me.olbl_Gou_Zei.TabIndex = 63
		Me.olbl_Gou_Zei.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label44
		'
		Me.Label44.BackColor = System.Drawing.Color.Transparent
		Me.Label44.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label44.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label44.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label44.Location = New System.Drawing.Point(242, 384)
		Me.Label44.Name = "Label44"
		Me.Label44.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label44.Size = New System.Drawing.Size(17, 17)
		Me.Label44.TabIndex = 62
		Me.Label44.Text = "円"
		Me.Label44.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label43
		'
		Me.Label43.BackColor = System.Drawing.Color.Transparent
		Me.Label43.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label43.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label43.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label43.Location = New System.Drawing.Point(0, 356)
		Me.Label43.Name = "Label43"
		Me.Label43.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label43.Size = New System.Drawing.Size(95, 17)
		Me.Label43.TabIndex = 61
		Me.Label43.Text = "合計件数"
		Me.Label43.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'olbl_Gou_Ken
		'
		Me.olbl_Gou_Ken.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_Gou_Ken.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_Gou_Ken.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_Gou_Ken.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_Gou_Ken.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_Gou_Ken.Location = New System.Drawing.Point(156, 352)
		Me.olbl_Gou_Ken.Name = "olbl_Gou_Ken"
		Me.olbl_Gou_Ken.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_Gou_Ken.Size = New System.Drawing.Size(81, 21)
		Me.olbl_Gou_Ken.TabIndex = 60
		Me.olbl_Gou_Ken.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label41
		'
		Me.Label41.BackColor = System.Drawing.Color.Transparent
		Me.Label41.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label41.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label41.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label41.Location = New System.Drawing.Point(242, 356)
		Me.Label41.Name = "Label41"
		Me.Label41.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label41.Size = New System.Drawing.Size(17, 17)
		Me.Label41.TabIndex = 59
		Me.Label41.Text = "件"
		Me.Label41.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label40
		'
		Me.Label40.BackColor = System.Drawing.Color.Transparent
		Me.Label40.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label40.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label40.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label40.Location = New System.Drawing.Point(0, 328)
		Me.Label40.Name = "Label40"
		Me.Label40.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label40.Size = New System.Drawing.Size(95, 17)
		Me.Label40.TabIndex = 58
		Me.Label40.Text = "退職者税額"
		Me.Label40.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'olbl_taisyoku_Zei
		'
		Me.olbl_taisyoku_Zei.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_taisyoku_Zei.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_taisyoku_Zei.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_taisyoku_Zei.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_taisyoku_Zei.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_taisyoku_Zei.Location = New System.Drawing.Point(100, 324)
		Me.olbl_taisyoku_Zei.Name = "olbl_taisyoku_Zei"
		Me.olbl_taisyoku_Zei.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_taisyoku_Zei.Size = New System.Drawing.Size(137, 21)
		Me.olbl_taisyoku_Zei.TabIndex = 57
		Me.olbl_taisyoku_Zei.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label38
		'
		Me.Label38.BackColor = System.Drawing.Color.Transparent
		Me.Label38.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label38.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label38.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label38.Location = New System.Drawing.Point(242, 328)
		Me.Label38.Name = "Label38"
		Me.Label38.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label38.Size = New System.Drawing.Size(17, 19)
		Me.Label38.TabIndex = 56
		Me.Label38.Text = "円"
		Me.Label38.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label18
		'
		Me.Label18.BackColor = System.Drawing.Color.Transparent
		Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label18.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label18.Location = New System.Drawing.Point(0, 244)
		Me.Label18.Name = "Label18"
		Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label18.Size = New System.Drawing.Size(95, 17)
		Me.Label18.TabIndex = 55
		Me.Label18.Text = "給与件数"
		Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label17
		'
		Me.Label17.BackColor = System.Drawing.Color.Transparent
		Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label17.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label17.Location = New System.Drawing.Point(0, 272)
		Me.Label17.Name = "Label17"
		Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label17.Size = New System.Drawing.Size(95, 17)
		Me.Label17.TabIndex = 54
		Me.Label17.Text = "給与税額"
		Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label16
		'
		Me.Label16.BackColor = System.Drawing.Color.Transparent
		Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label16.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label16.Location = New System.Drawing.Point(0, 300)
		Me.Label16.Name = "Label16"
		Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label16.Size = New System.Drawing.Size(95, 17)
		Me.Label16.TabIndex = 53
		Me.Label16.Text = "退職者件数"
		Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label13
		'
		Me.Label13.BackColor = System.Drawing.Color.Transparent
		Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label13.Location = New System.Drawing.Point(242, 246)
		Me.Label13.Name = "Label13"
		Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label13.Size = New System.Drawing.Size(19, 19)
		Me.Label13.TabIndex = 52
		Me.Label13.Text = "件"
		Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label7
		'
		Me.Label7.BackColor = System.Drawing.Color.Transparent
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Location = New System.Drawing.Point(242, 272)
		Me.Label7.Name = "Label7"
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7.Size = New System.Drawing.Size(19, 19)
		Me.Label7.TabIndex = 51
		Me.Label7.Text = "円"
		Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'olbl_Taisyoku_Ken
		'
		Me.olbl_Taisyoku_Ken.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_Taisyoku_Ken.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_Taisyoku_Ken.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_Taisyoku_Ken.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_Taisyoku_Ken.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_Taisyoku_Ken.Location = New System.Drawing.Point(156, 296)
		Me.olbl_Taisyoku_Ken.Name = "olbl_Taisyoku_Ken"
		Me.olbl_Taisyoku_Ken.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_Taisyoku_Ken.Size = New System.Drawing.Size(81, 21)
		Me.olbl_Taisyoku_Ken.TabIndex = 50
		Me.olbl_Taisyoku_Ken.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.Color.Transparent
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(240, 300)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(19, 19)
		Me.Label3.TabIndex = 49
		Me.Label3.Text = "件"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.Color.Transparent
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(323, 160)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(71, 17)
		Me.Label4.TabIndex = 48
		Me.Label4.Text = "異動"
		Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label15
		'
		Me.Label15.BackColor = System.Drawing.Color.Transparent
		Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label15.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label15.Location = New System.Drawing.Point(260, 218)
		Me.Label15.Name = "Label15"
		Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label15.Size = New System.Drawing.Size(126, 17)
		Me.Label15.TabIndex = 40
		Me.Label15.Text = "市町村名(漢字)"
		Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label14
		'
		Me.Label14.BackColor = System.Drawing.Color.Transparent
		Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label14.Location = New System.Drawing.Point(257, 190)
		Me.Label14.Name = "Label14"
		Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label14.Size = New System.Drawing.Size(129, 17)
		Me.Label14.TabIndex = 39
		Me.Label14.Text = "市町村名(カナ)"
		Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label12
		'
		Me.Label12.BackColor = System.Drawing.Color.Transparent
		Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label12.Location = New System.Drawing.Point(-1, 188)
		Me.Label12.Name = "Label12"
		Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label12.Size = New System.Drawing.Size(103, 17)
		Me.Label12.TabIndex = 38
		Me.Label12.Text = "指定番号"
		Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(-1, 160)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(103, 15)
		Me.Label1.TabIndex = 37
		Me.Label1.Text = "市町村コード"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label11
		'
		Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label11.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label11.ForeColor = System.Drawing.Color.Black
		Me.Label11.Location = New System.Drawing.Point(8, 101)
		Me.Label11.Name = "Label11"
		Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label11.Size = New System.Drawing.Size(216, 23)
		Me.Label11.TabIndex = 36
		Me.Label11.Text = "納付先明細（個別）"
		Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label10
		'
		Me.Label10.BackColor = System.Drawing.SystemColors.Control
		Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label10.Location = New System.Drawing.Point(0, 57)
		Me.Label10.Name = "Label10"
		Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label10.Size = New System.Drawing.Size(640, 4)
		Me.Label10.TabIndex = 35
		'
		'olbl_Kouza_no
		'
		Me.olbl_Kouza_no.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_Kouza_no.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_Kouza_no.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_Kouza_no.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_Kouza_no.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_Kouza_no.Location = New System.Drawing.Point(530, 130)
		Me.olbl_Kouza_no.Name = "olbl_Kouza_no"
		Me.olbl_Kouza_no.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_Kouza_no.Size = New System.Drawing.Size(73, 22)
		Me.olbl_Kouza_no.TabIndex = 34
		Me.olbl_Kouza_no.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label2_16
		'
		Me.Label2_16.BackColor = System.Drawing.Color.Transparent
		Me.Label2_16.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_16.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_16.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_16.Location = New System.Drawing.Point(-1, 132)
		Me.Label2_16.Name = "Label2_16"
		Me.Label2_16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_16.Size = New System.Drawing.Size(103, 15)
		Me.Label2_16.TabIndex = 33
		Me.Label2_16.Text = "納付内容メモ"
		Me.Label2_16.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label2_14
		'
		Me.Label2_14.AutoSize = True
		Me.Label2_14.BackColor = System.Drawing.Color.Transparent
		Me.Label2_14.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_14.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_14.Location = New System.Drawing.Point(465, 131)
		Me.Label2_14.Name = "Label2_14"
		Me.Label2_14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_14.Size = New System.Drawing.Size(71, 15)
		Me.Label2_14.TabIndex = 32
		Me.Label2_14.Text = "口座番号"
		Me.Label2_14.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label2_13
		'
		Me.Label2_13.BackColor = System.Drawing.Color.Transparent
		Me.Label2_13.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_13.Location = New System.Drawing.Point(323, 132)
		Me.Label2_13.Name = "Label2_13"
		Me.Label2_13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_13.Size = New System.Drawing.Size(71, 15)
		Me.Label2_13.TabIndex = 31
		Me.Label2_13.Text = "納付期限"
		Me.Label2_13.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'olbl_filenaiyou
		'
		Me.olbl_filenaiyou.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_filenaiyou.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_filenaiyou.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_filenaiyou.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_filenaiyou.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_filenaiyou.Location = New System.Drawing.Point(100, 128)
		Me.olbl_filenaiyou.Name = "olbl_filenaiyou"
		Me.olbl_filenaiyou.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_filenaiyou.Size = New System.Drawing.Size(225, 22)
		Me.olbl_filenaiyou.TabIndex = 30
		'
		'olbl_nofuymd
		'
		Me.olbl_nofuymd.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_nofuymd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_nofuymd.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_nofuymd.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_nofuymd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_nofuymd.Location = New System.Drawing.Point(392, 128)
		Me.olbl_nofuymd.Name = "olbl_nofuymd"
		Me.olbl_nofuymd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_nofuymd.Size = New System.Drawing.Size(71, 22)
		Me.olbl_nofuymd.TabIndex = 29
		Me.olbl_nofuymd.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'FM_SIM03
		'
		Me.AcceptButton = Me.ocsc_toolButton_0
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(633, 439)
		Me.Controls.Add(Me.olbl_filenaiyou)
		Me.Controls.Add(Me.olbl_nofuymd)
		Me.Controls.Add(Me.ocmd_GamenStatus_5)
		Me.Controls.Add(Me.ocmd_GamenStatus_0)
		Me.Controls.Add(Me.ocmd_GamenStatus_1)
		Me.Controls.Add(Me.ocmd_GamenStatus_2)
		Me.Controls.Add(Me.ocmd_GamenStatus_3)
		Me.Controls.Add(Me.ocmd_GamenStatus_4)
		Me.Controls.Add(Me.otxt_Ken_0)
		Me.Controls.Add(Me.otxt_Zei_0)
		Me.Controls.Add(Me.ocbo_Idou)
		Me.Controls.Add(Me.Frame3)
		Me.Controls.Add(Me.otxt_SityoNm_Kanji)
		Me.Controls.Add(Me.otxt_SityoNm_Kana)
		Me.Controls.Add(Me.otxt_Sitei)
		Me.Controls.Add(Me.otxt_SityoCd)
		Me.Controls.Add(Me.ocsc_toolButton_12)
		Me.Controls.Add(Me.ocsc_toolButton_10)
		Me.Controls.Add(Me.ocsc_toolButton_9)
		Me.Controls.Add(Me.ocsc_toolButton_8)
		Me.Controls.Add(Me.ocsc_toolButton_7)
		Me.Controls.Add(Me.ocsc_toolButton_6)
		Me.Controls.Add(Me.ocsc_toolButton_5)
		Me.Controls.Add(Me.ocsc_toolButton_4)
		Me.Controls.Add(Me.ocsc_toolButton_3)
		Me.Controls.Add(Me.ocsc_toolButton_2)
		Me.Controls.Add(Me.ocsc_toolButton_1)
		Me.Controls.Add(Me.ocsc_toolButton_0)
		Me.Controls.Add(Me.otxt_WakuMeisai)
		Me.Controls.Add(Me.Image1_4)
		Me.Controls.Add(Me.Image1_0)
		Me.Controls.Add(Me.Label6)
		Me.Controls.Add(Me.olbl_Kensu)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.Label46)
		Me.Controls.Add(Me.olbl_Gou_Zei)
		Me.Controls.Add(Me.Label44)
		Me.Controls.Add(Me.Label43)
		Me.Controls.Add(Me.olbl_Gou_Ken)
		Me.Controls.Add(Me.Label41)
		Me.Controls.Add(Me.Label40)
		Me.Controls.Add(Me.olbl_taisyoku_Zei)
		Me.Controls.Add(Me.Label38)
		Me.Controls.Add(Me.Label18)
		Me.Controls.Add(Me.Label17)
		Me.Controls.Add(Me.Label16)
		Me.Controls.Add(Me.Label13)
		Me.Controls.Add(Me.Label7)
		Me.Controls.Add(Me.olbl_Taisyoku_Ken)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.Label15)
		Me.Controls.Add(Me.Label14)
		Me.Controls.Add(Me.Label12)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Label11)
		Me.Controls.Add(Me.olbl_Kouza_no)
		Me.Controls.Add(Me.Label2_16)
		Me.Controls.Add(Me.Label2_14)
		Me.Controls.Add(Me.Label2_13)
		Me.Controls.Add(Me.MainMenu1)
		Me.Controls.Add(Me.Image1_1)
		Me.Controls.Add(Me.Image1_2)
		Me.Controls.Add(Me.Image1_3)
		Me.Controls.Add(Me.Label10)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Location = New System.Drawing.Point(89, 127)
		Me.Name = "FM_SIM03"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "個人地方税：納付先明細（個別）"
		Me.MainMenu1.ResumeLayout(False)
		Me.MainMenu1.PerformLayout()
		Me.Frame3.ResumeLayout(False)
		Me.Frame3.PerformLayout()
		CType(Me.Image1_4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Image1_3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Image1_2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Image1_1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Image1_0, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.otxt_Ken, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.odat_Meisai, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.odat_Joho, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.odat_Csidou, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
