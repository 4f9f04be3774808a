Partial Class FM_KYM03
    Inherits PCBank.FBWCommon.BaseForm
#Region "Windows フォーム デザイナで生成されたコード "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FM_KYM03))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.oscs_ToolButton_13 = New System.Windows.Forms.Button
        Me.oscs_ToolButton_11 = New System.Windows.Forms.Button
        Me.oscs_ToolButton_10 = New System.Windows.Forms.Button
        Me.oscs_ToolButton_9 = New System.Windows.Forms.Button
        Me.oscs_ToolButton_8 = New System.Windows.Forms.Button
        Me.oscs_ToolButton_7 = New System.Windows.Forms.Button
        Me.oscs_ToolButton_6 = New System.Windows.Forms.Button
        Me.oscs_ToolButton_5 = New System.Windows.Forms.Button
        Me.oscs_ToolButton_4 = New System.Windows.Forms.Button
        Me.oscs_ToolButton_3 = New System.Windows.Forms.Button
        Me.oscs_ToolButton_2 = New System.Windows.Forms.Button
        Me.oscs_ToolButton_1 = New System.Windows.Forms.Button
        Me.oscs_ToolButton_0 = New System.Windows.Forms.Button
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip
        Me.m_File = New System.Windows.Forms.ToolStripMenuItem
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
        Me.otxt_CallStatus = New PCBank.FBWCommon.Controls.ftrTextBox
        Me.otxt_Uketori_kan = New PCBank.FBWCommon.Controls.ftrTextBox
        Me.ocmd_GamenStatus_5 = New System.Windows.Forms.Button
        Me.ocmd_GamenStatus_0 = New System.Windows.Forms.Button
        Me.ocmd_GamenStatus_1 = New System.Windows.Forms.Button
        Me.ocmd_GamenStatus_2 = New System.Windows.Forms.Button
        Me.ocmd_GamenStatus_3 = New System.Windows.Forms.Button
        Me.ocmd_GamenStatus_4 = New System.Windows.Forms.Button
        Me.otxt_BranchCD = New PCBank.FBWCommon.Controls.ftrTextBox
        Me.otxt_BankCD = New PCBank.FBWCommon.Controls.ftrTextBox
        Me.otxt_BranchKN = New PCBank.FBWCommon.Controls.ftrTextBox
        Me.otxt_BankKN = New PCBank.FBWCommon.Controls.ftrTextBox
        Me.otxt_Furikomi = New PCBank.FBWCommon.Controls.ftrTextBox
        Me.otxt_Kouza_No = New PCBank.FBWCommon.Controls.ftrTextBox
        Me.ocbo_Kamoku = New PCBank.FBWCommon.Controls.ftrComboBox
        Me.otxt_Uketori_kana = New PCBank.FBWCommon.Controls.ftrTextBox
        Me.otxt_Shain_No = New PCBank.FBWCommon.Controls.ftrTextBox
        Me.otxt_Shozoku_No = New PCBank.FBWCommon.Controls.ftrTextBox
        Me.otxt_WakuMeisai = New PCBank.FBWCommon.Controls.ftrTextBox
        Me.olbl_BranchKJ = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_BankKJ = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_siteibi = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_furikomi = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_9 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_0 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_meisai_Sum = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_shubetu = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_12 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_3 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Image1_4 = New System.Windows.Forms.PictureBox
        Me.Image1_3 = New System.Windows.Forms.PictureBox
        Me.Image1_2 = New System.Windows.Forms.PictureBox
        Me.Image1_1 = New System.Windows.Forms.PictureBox
        Me.Image1_0 = New System.Windows.Forms.PictureBox
        Me.Label11 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label10 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Kouza_no = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_16 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_14 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_13 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_tesuryo = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_1 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_2 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_7 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_8 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_10 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_11 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label4 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label5_0 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_19 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_20 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.odat_Meisai_KYM21 = New System.Windows.Forms.BindingSource(Me.components)
        Me.MainMenu1.SuspendLayout()
        CType(Me.Image1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.odat_Meisai_KYM21, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'oscs_ToolButton_13
        '
        Me.oscs_ToolButton_13.BackColor = System.Drawing.SystemColors.Control
        Me.oscs_ToolButton_13.Cursor = System.Windows.Forms.Cursors.Default
        Me.oscs_ToolButton_13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.oscs_ToolButton_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.oscs_ToolButton_13.Image = CType(resources.GetObject("oscs_ToolButton_13.Image"), System.Drawing.Image)
        Me.oscs_ToolButton_13.Location = New System.Drawing.Point(558, 296)
        Me.oscs_ToolButton_13.Name = "oscs_ToolButton_13"
        Me.oscs_ToolButton_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.oscs_ToolButton_13.Size = New System.Drawing.Size(35, 35)
        Me.oscs_ToolButton_13.TabIndex = 4
        Me.oscs_ToolButton_13.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.oscs_ToolButton_13, "金融機関検索")
        Me.oscs_ToolButton_13.UseVisualStyleBackColor = False
        '
        'oscs_ToolButton_11
        '
        Me.oscs_ToolButton_11.BackColor = System.Drawing.SystemColors.Control
        Me.oscs_ToolButton_11.Cursor = System.Windows.Forms.Cursors.Default
        Me.oscs_ToolButton_11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.oscs_ToolButton_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.oscs_ToolButton_11.Image = CType(resources.GetObject("oscs_ToolButton_11.Image"), System.Drawing.Image)
        Me.oscs_ToolButton_11.Location = New System.Drawing.Point(597, 24)
        Me.oscs_ToolButton_11.Name = "oscs_ToolButton_11"
        Me.oscs_ToolButton_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.oscs_ToolButton_11.Size = New System.Drawing.Size(33, 33)
        Me.oscs_ToolButton_11.TabIndex = 28
        Me.oscs_ToolButton_11.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.oscs_ToolButton_11, "メニューへ")
        Me.oscs_ToolButton_11.UseVisualStyleBackColor = False
        '
        'oscs_ToolButton_10
        '
        Me.oscs_ToolButton_10.BackColor = System.Drawing.SystemColors.Control
        Me.oscs_ToolButton_10.Cursor = System.Windows.Forms.Cursors.Default
        Me.oscs_ToolButton_10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.oscs_ToolButton_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.oscs_ToolButton_10.Image = CType(resources.GetObject("oscs_ToolButton_10.Image"), System.Drawing.Image)
        Me.oscs_ToolButton_10.Location = New System.Drawing.Point(540, 366)
        Me.oscs_ToolButton_10.Name = "oscs_ToolButton_10"
        Me.oscs_ToolButton_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.oscs_ToolButton_10.Size = New System.Drawing.Size(35, 35)
        Me.oscs_ToolButton_10.TabIndex = 22
        Me.oscs_ToolButton_10.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.oscs_ToolButton_10, "合計情報")
        Me.oscs_ToolButton_10.UseVisualStyleBackColor = False
        '
        'oscs_ToolButton_9
        '
        Me.oscs_ToolButton_9.BackColor = System.Drawing.SystemColors.Control
        Me.oscs_ToolButton_9.Cursor = System.Windows.Forms.Cursors.Default
        Me.oscs_ToolButton_9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.oscs_ToolButton_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.oscs_ToolButton_9.Image = CType(resources.GetObject("oscs_ToolButton_9.Image"), System.Drawing.Image)
        Me.oscs_ToolButton_9.Location = New System.Drawing.Point(307, 62)
        Me.oscs_ToolButton_9.Name = "oscs_ToolButton_9"
        Me.oscs_ToolButton_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.oscs_ToolButton_9.Size = New System.Drawing.Size(35, 35)
        Me.oscs_ToolButton_9.TabIndex = 17
        Me.oscs_ToolButton_9.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.oscs_ToolButton_9, "検索")
        Me.oscs_ToolButton_9.UseVisualStyleBackColor = False
        '
        'oscs_ToolButton_8
        '
        Me.oscs_ToolButton_8.BackColor = System.Drawing.SystemColors.Control
        Me.oscs_ToolButton_8.Cursor = System.Windows.Forms.Cursors.Default
        Me.oscs_ToolButton_8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.oscs_ToolButton_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.oscs_ToolButton_8.Image = CType(resources.GetObject("oscs_ToolButton_8.Image"), System.Drawing.Image)
        Me.oscs_ToolButton_8.Location = New System.Drawing.Point(447, 62)
        Me.oscs_ToolButton_8.Name = "oscs_ToolButton_8"
        Me.oscs_ToolButton_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.oscs_ToolButton_8.Size = New System.Drawing.Size(35, 35)
        Me.oscs_ToolButton_8.TabIndex = 21
        Me.oscs_ToolButton_8.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.oscs_ToolButton_8, "最終明細")
        Me.oscs_ToolButton_8.UseVisualStyleBackColor = False
        '
        'oscs_ToolButton_7
        '
        Me.oscs_ToolButton_7.BackColor = System.Drawing.SystemColors.Control
        Me.oscs_ToolButton_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.oscs_ToolButton_7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.oscs_ToolButton_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.oscs_ToolButton_7.Image = CType(resources.GetObject("oscs_ToolButton_7.Image"), System.Drawing.Image)
        Me.oscs_ToolButton_7.Location = New System.Drawing.Point(412, 62)
        Me.oscs_ToolButton_7.Name = "oscs_ToolButton_7"
        Me.oscs_ToolButton_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.oscs_ToolButton_7.Size = New System.Drawing.Size(35, 35)
        Me.oscs_ToolButton_7.TabIndex = 20
        Me.oscs_ToolButton_7.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.oscs_ToolButton_7, "次明細")
        Me.oscs_ToolButton_7.UseVisualStyleBackColor = False
        '
        'oscs_ToolButton_6
        '
        Me.oscs_ToolButton_6.BackColor = System.Drawing.SystemColors.Control
        Me.oscs_ToolButton_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.oscs_ToolButton_6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.oscs_ToolButton_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.oscs_ToolButton_6.Image = CType(resources.GetObject("oscs_ToolButton_6.Image"), System.Drawing.Image)
        Me.oscs_ToolButton_6.Location = New System.Drawing.Point(377, 62)
        Me.oscs_ToolButton_6.Name = "oscs_ToolButton_6"
        Me.oscs_ToolButton_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.oscs_ToolButton_6.Size = New System.Drawing.Size(35, 35)
        Me.oscs_ToolButton_6.TabIndex = 19
        Me.oscs_ToolButton_6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.oscs_ToolButton_6, "前明細")
        Me.oscs_ToolButton_6.UseVisualStyleBackColor = False
        '
        'oscs_ToolButton_5
        '
        Me.oscs_ToolButton_5.BackColor = System.Drawing.SystemColors.Control
        Me.oscs_ToolButton_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.oscs_ToolButton_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.oscs_ToolButton_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.oscs_ToolButton_5.Image = CType(resources.GetObject("oscs_ToolButton_5.Image"), System.Drawing.Image)
        Me.oscs_ToolButton_5.Location = New System.Drawing.Point(342, 62)
        Me.oscs_ToolButton_5.Name = "oscs_ToolButton_5"
        Me.oscs_ToolButton_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.oscs_ToolButton_5.Size = New System.Drawing.Size(35, 35)
        Me.oscs_ToolButton_5.TabIndex = 18
        Me.oscs_ToolButton_5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.oscs_ToolButton_5, "先頭明細")
        Me.oscs_ToolButton_5.UseVisualStyleBackColor = False
        '
        'oscs_ToolButton_4
        '
        Me.oscs_ToolButton_4.BackColor = System.Drawing.SystemColors.Control
        Me.oscs_ToolButton_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.oscs_ToolButton_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.oscs_ToolButton_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.oscs_ToolButton_4.Image = CType(resources.GetObject("oscs_ToolButton_4.Image"), System.Drawing.Image)
        Me.oscs_ToolButton_4.Location = New System.Drawing.Point(272, 62)
        Me.oscs_ToolButton_4.Name = "oscs_ToolButton_4"
        Me.oscs_ToolButton_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.oscs_ToolButton_4.Size = New System.Drawing.Size(35, 35)
        Me.oscs_ToolButton_4.TabIndex = 16
        Me.oscs_ToolButton_4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.oscs_ToolButton_4, "金額クリア")
        Me.oscs_ToolButton_4.UseVisualStyleBackColor = False
        '
        'oscs_ToolButton_3
        '
        Me.oscs_ToolButton_3.BackColor = System.Drawing.SystemColors.Control
        Me.oscs_ToolButton_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.oscs_ToolButton_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.oscs_ToolButton_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.oscs_ToolButton_3.Image = CType(resources.GetObject("oscs_ToolButton_3.Image"), System.Drawing.Image)
        Me.oscs_ToolButton_3.Location = New System.Drawing.Point(237, 62)
        Me.oscs_ToolButton_3.Name = "oscs_ToolButton_3"
        Me.oscs_ToolButton_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.oscs_ToolButton_3.Size = New System.Drawing.Size(35, 35)
        Me.oscs_ToolButton_3.TabIndex = 15
        Me.oscs_ToolButton_3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.oscs_ToolButton_3, "削除")
        Me.oscs_ToolButton_3.UseVisualStyleBackColor = False
        '
        'oscs_ToolButton_2
        '
        Me.oscs_ToolButton_2.BackColor = System.Drawing.SystemColors.Control
        Me.oscs_ToolButton_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.oscs_ToolButton_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.oscs_ToolButton_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.oscs_ToolButton_2.Image = CType(resources.GetObject("oscs_ToolButton_2.Image"), System.Drawing.Image)
        Me.oscs_ToolButton_2.Location = New System.Drawing.Point(202, 62)
        Me.oscs_ToolButton_2.Name = "oscs_ToolButton_2"
        Me.oscs_ToolButton_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.oscs_ToolButton_2.Size = New System.Drawing.Size(35, 35)
        Me.oscs_ToolButton_2.TabIndex = 14
        Me.oscs_ToolButton_2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.oscs_ToolButton_2, "新規登録")
        Me.oscs_ToolButton_2.UseVisualStyleBackColor = False
        '
        'oscs_ToolButton_1
        '
        Me.oscs_ToolButton_1.BackColor = System.Drawing.SystemColors.Control
        Me.oscs_ToolButton_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.oscs_ToolButton_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.oscs_ToolButton_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.oscs_ToolButton_1.Image = CType(resources.GetObject("oscs_ToolButton_1.Image"), System.Drawing.Image)
        Me.oscs_ToolButton_1.Location = New System.Drawing.Point(167, 62)
        Me.oscs_ToolButton_1.Name = "oscs_ToolButton_1"
        Me.oscs_ToolButton_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.oscs_ToolButton_1.Size = New System.Drawing.Size(35, 35)
        Me.oscs_ToolButton_1.TabIndex = 13
        Me.oscs_ToolButton_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.oscs_ToolButton_1, "一覧へ")
        Me.oscs_ToolButton_1.UseVisualStyleBackColor = False
        '
        'oscs_ToolButton_0
        '
        Me.oscs_ToolButton_0.BackColor = System.Drawing.SystemColors.Control
        Me.oscs_ToolButton_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.oscs_ToolButton_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.oscs_ToolButton_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.oscs_ToolButton_0.Image = CType(resources.GetObject("oscs_ToolButton_0.Image"), System.Drawing.Image)
        Me.oscs_ToolButton_0.Location = New System.Drawing.Point(132, 62)
        Me.oscs_ToolButton_0.Name = "oscs_ToolButton_0"
        Me.oscs_ToolButton_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.oscs_ToolButton_0.Size = New System.Drawing.Size(35, 35)
        Me.oscs_ToolButton_0.TabIndex = 12
        Me.oscs_ToolButton_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.oscs_ToolButton_0, "保存")
        Me.oscs_ToolButton_0.UseVisualStyleBackColor = False
        '
        'MainMenu1
        '
        Me.MainMenu1.BackColor = System.Drawing.SystemColors.Menu
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_File, Me.m_Edit})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(632, 24)
        Me.MainMenu1.TabIndex = 64
        '
        'm_File
        '
        Me.m_File.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_Open, Me.m_Bar0, Me.m_Save, Me.m_Bar1, Me.m_Exit})
        Me.m_File.Name = "m_File"
        Me.m_File.Size = New System.Drawing.Size(60, 20)
        Me.m_File.Text = "ﾌｧｲﾙ(&F)"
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
        Me.m_Exit.Text = "終了(&X)"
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
        Me.m_Head.Text = "明細先頭(&H)"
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
        Me.m_Last.Text = "明細最終(&L)"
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
        'otxt_CallStatus
        '
        Me.otxt_CallStatus.AcceptsReturn = True
        Me.otxt_CallStatus.BackColor = System.Drawing.SystemColors.Window
        Me.otxt_CallStatus.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_CallStatus.DisabledChangeColor = True
        Me.otxt_CallStatus.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_CallStatus.Location = New System.Drawing.Point(536, 64)
        Me.otxt_CallStatus.MaxLength = 0
        Me.otxt_CallStatus.Name = "otxt_CallStatus"
        Me.otxt_CallStatus.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_CallStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_CallStatus.Size = New System.Drawing.Size(25, 19)
        Me.otxt_CallStatus.TabIndex = 56
        Me.otxt_CallStatus.Visible = False
        '
        'otxt_Uketori_kan
        '
        Me.otxt_Uketori_kan.AcceptsReturn = True
        Me.otxt_Uketori_kan.BackColor = System.Drawing.SystemColors.Window
        Me.otxt_Uketori_kan.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_Uketori_kan.DisabledChangeColor = True
        Me.otxt_Uketori_kan.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.otxt_Uketori_kan.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_Uketori_kan.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.otxt_Uketori_kan.Location = New System.Drawing.Point(136, 188)
        Me.otxt_Uketori_kan.MaxLength = 30
        Me.otxt_Uketori_kan.Name = "otxt_Uketori_kan"
        Me.otxt_Uketori_kan.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_Uketori_kan.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_Uketori_kan.Size = New System.Drawing.Size(249, 23)
        Me.otxt_Uketori_kan.TabIndex = 1
        '
        'ocmd_GamenStatus_5
        '
        Me.ocmd_GamenStatus_5.BackColor = System.Drawing.SystemColors.Control
        Me.ocmd_GamenStatus_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocmd_GamenStatus_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocmd_GamenStatus_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocmd_GamenStatus_5.Location = New System.Drawing.Point(464, 29)
        Me.ocmd_GamenStatus_5.Name = "ocmd_GamenStatus_5"
        Me.ocmd_GamenStatus_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocmd_GamenStatus_5.Size = New System.Drawing.Size(71, 22)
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
        Me.ocmd_GamenStatus_0.Location = New System.Drawing.Point(3, 28)
        Me.ocmd_GamenStatus_0.Name = "ocmd_GamenStatus_0"
        Me.ocmd_GamenStatus_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocmd_GamenStatus_0.Size = New System.Drawing.Size(93, 24)
        Me.ocmd_GamenStatus_0.TabIndex = 27
        Me.ocmd_GamenStatus_0.Text = "出金口座情報"
        Me.ocmd_GamenStatus_0.UseVisualStyleBackColor = False
        '
        'ocmd_GamenStatus_1
        '
        Me.ocmd_GamenStatus_1.BackColor = System.Drawing.SystemColors.Control
        Me.ocmd_GamenStatus_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocmd_GamenStatus_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocmd_GamenStatus_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocmd_GamenStatus_1.Location = New System.Drawing.Point(133, 28)
        Me.ocmd_GamenStatus_1.Name = "ocmd_GamenStatus_1"
        Me.ocmd_GamenStatus_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocmd_GamenStatus_1.Size = New System.Drawing.Size(83, 24)
        Me.ocmd_GamenStatus_1.TabIndex = 29
        Me.ocmd_GamenStatus_1.TabStop = False
        Me.ocmd_GamenStatus_1.Text = "振込先明細"
        Me.ocmd_GamenStatus_1.UseVisualStyleBackColor = False
        '
        'ocmd_GamenStatus_2
        '
        Me.ocmd_GamenStatus_2.BackColor = System.Drawing.SystemColors.Control
        Me.ocmd_GamenStatus_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocmd_GamenStatus_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocmd_GamenStatus_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocmd_GamenStatus_2.Location = New System.Drawing.Point(252, 28)
        Me.ocmd_GamenStatus_2.Name = "ocmd_GamenStatus_2"
        Me.ocmd_GamenStatus_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocmd_GamenStatus_2.Size = New System.Drawing.Size(44, 24)
        Me.ocmd_GamenStatus_2.TabIndex = 23
        Me.ocmd_GamenStatus_2.Text = "確認"
        Me.ocmd_GamenStatus_2.UseVisualStyleBackColor = False
        '
        'ocmd_GamenStatus_3
        '
        Me.ocmd_GamenStatus_3.BackColor = System.Drawing.SystemColors.Control
        Me.ocmd_GamenStatus_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocmd_GamenStatus_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocmd_GamenStatus_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocmd_GamenStatus_3.Location = New System.Drawing.Point(328, 28)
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
        Me.ocmd_GamenStatus_4.Location = New System.Drawing.Point(396, 28)
        Me.ocmd_GamenStatus_4.Name = "ocmd_GamenStatus_4"
        Me.ocmd_GamenStatus_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocmd_GamenStatus_4.Size = New System.Drawing.Size(44, 24)
        Me.ocmd_GamenStatus_4.TabIndex = 25
        Me.ocmd_GamenStatus_4.Text = "照会"
        Me.ocmd_GamenStatus_4.UseVisualStyleBackColor = False
        '
        'otxt_BranchCD
        '
        Me.otxt_BranchCD.AcceptsReturn = True
        Me.otxt_BranchCD.BackColor = System.Drawing.SystemColors.Window
        Me.otxt_BranchCD.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_BranchCD.DisabledChangeColor = True
        Me.otxt_BranchCD.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.otxt_BranchCD.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_BranchCD.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.otxt_BranchCD.Location = New System.Drawing.Point(200, 316)
        Me.otxt_BranchCD.MaxLength = 3
        Me.otxt_BranchCD.Name = "otxt_BranchCD"
        Me.otxt_BranchCD.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_BranchCD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_BranchCD.Size = New System.Drawing.Size(41, 23)
        Me.otxt_BranchCD.TabIndex = 7
        '
        'otxt_BankCD
        '
        Me.otxt_BankCD.AcceptsReturn = True
        Me.otxt_BankCD.BackColor = System.Drawing.SystemColors.Window
        Me.otxt_BankCD.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_BankCD.DisabledChangeColor = True
        Me.otxt_BankCD.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.otxt_BankCD.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_BankCD.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.otxt_BankCD.Location = New System.Drawing.Point(200, 288)
        Me.otxt_BankCD.MaxLength = 4
        Me.otxt_BankCD.Name = "otxt_BankCD"
        Me.otxt_BankCD.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_BankCD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_BankCD.Size = New System.Drawing.Size(41, 23)
        Me.otxt_BankCD.TabIndex = 5
        '
        'otxt_BranchKN
        '
        Me.otxt_BranchKN.AcceptsReturn = True
        Me.otxt_BranchKN.BackColor = System.Drawing.SystemColors.Window
        Me.otxt_BranchKN.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_BranchKN.DisabledChangeColor = True
        Me.otxt_BranchKN.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.otxt_BranchKN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_BranchKN.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.otxt_BranchKN.Location = New System.Drawing.Point(246, 316)
        Me.otxt_BranchKN.MaxLength = 15
        Me.otxt_BranchKN.Name = "otxt_BranchKN"
        Me.otxt_BranchKN.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_BranchKN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_BranchKN.Size = New System.Drawing.Size(129, 23)
        Me.otxt_BranchKN.TabIndex = 8
        '
        'otxt_BankKN
        '
        Me.otxt_BankKN.AcceptsReturn = True
        Me.otxt_BankKN.BackColor = System.Drawing.SystemColors.Window
        Me.otxt_BankKN.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_BankKN.DisabledChangeColor = True
        Me.otxt_BankKN.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.otxt_BankKN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_BankKN.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.otxt_BankKN.Location = New System.Drawing.Point(246, 288)
        Me.otxt_BankKN.MaxLength = 15
        Me.otxt_BankKN.Name = "otxt_BankKN"
        Me.otxt_BankKN.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_BankKN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_BankKN.Size = New System.Drawing.Size(129, 23)
        Me.otxt_BankKN.TabIndex = 6
        '
        'otxt_Furikomi
        '
        Me.otxt_Furikomi.AcceptsReturn = True
        Me.otxt_Furikomi.BackColor = System.Drawing.SystemColors.Window
        Me.otxt_Furikomi.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_Furikomi.DisabledChangeColor = True
        Me.otxt_Furikomi.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.otxt_Furikomi.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_Furikomi.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.otxt_Furikomi.Location = New System.Drawing.Point(116, 374)
        Me.otxt_Furikomi.MaxLength = 15
        Me.otxt_Furikomi.Name = "otxt_Furikomi"
        Me.otxt_Furikomi.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_Furikomi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_Furikomi.Size = New System.Drawing.Size(133, 23)
        Me.otxt_Furikomi.TabIndex = 11
        Me.otxt_Furikomi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'otxt_Kouza_No
        '
        Me.otxt_Kouza_No.AcceptsReturn = True
        Me.otxt_Kouza_No.BackColor = System.Drawing.SystemColors.Window
        Me.otxt_Kouza_No.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_Kouza_No.DisabledChangeColor = True
        Me.otxt_Kouza_No.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.otxt_Kouza_No.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_Kouza_No.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.otxt_Kouza_No.Location = New System.Drawing.Point(402, 342)
        Me.otxt_Kouza_No.MaxLength = 7
        Me.otxt_Kouza_No.Name = "otxt_Kouza_No"
        Me.otxt_Kouza_No.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_Kouza_No.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_Kouza_No.Size = New System.Drawing.Size(77, 23)
        Me.otxt_Kouza_No.TabIndex = 10
        Me.otxt_Kouza_No.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ocbo_Kamoku
        '
        Me.ocbo_Kamoku.BackColor = System.Drawing.SystemColors.Window
        Me.ocbo_Kamoku.ComboReadOnly = False
        Me.ocbo_Kamoku.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocbo_Kamoku.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ocbo_Kamoku.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocbo_Kamoku.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ocbo_Kamoku.Location = New System.Drawing.Point(200, 342)
        Me.ocbo_Kamoku.Name = "ocbo_Kamoku"
        Me.ocbo_Kamoku.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocbo_Kamoku.Size = New System.Drawing.Size(108, 24)
        Me.ocbo_Kamoku.TabIndex = 9
        '
        'otxt_Uketori_kana
        '
        Me.otxt_Uketori_kana.AcceptsReturn = True
        Me.otxt_Uketori_kana.BackColor = System.Drawing.SystemColors.Window
        Me.otxt_Uketori_kana.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_Uketori_kana.DisabledChangeColor = True
        Me.otxt_Uketori_kana.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.otxt_Uketori_kana.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_Uketori_kana.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.otxt_Uketori_kana.Location = New System.Drawing.Point(136, 161)
        Me.otxt_Uketori_kana.MaxLength = 30
        Me.otxt_Uketori_kana.Name = "otxt_Uketori_kana"
        Me.otxt_Uketori_kana.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_Uketori_kana.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_Uketori_kana.Size = New System.Drawing.Size(249, 23)
        Me.otxt_Uketori_kana.TabIndex = 0
        '
        'otxt_Shain_No
        '
        Me.otxt_Shain_No.AcceptsReturn = True
        Me.otxt_Shain_No.BackColor = System.Drawing.SystemColors.Window
        Me.otxt_Shain_No.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_Shain_No.DisabledChangeColor = True
        Me.otxt_Shain_No.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.otxt_Shain_No.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_Shain_No.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.otxt_Shain_No.Location = New System.Drawing.Point(136, 220)
        Me.otxt_Shain_No.MaxLength = 10
        Me.otxt_Shain_No.Name = "otxt_Shain_No"
        Me.otxt_Shain_No.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_Shain_No.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_Shain_No.Size = New System.Drawing.Size(88, 23)
        Me.otxt_Shain_No.TabIndex = 2
        Me.otxt_Shain_No.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'otxt_Shozoku_No
        '
        Me.otxt_Shozoku_No.AcceptsReturn = True
        Me.otxt_Shozoku_No.BackColor = System.Drawing.SystemColors.Window
        Me.otxt_Shozoku_No.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_Shozoku_No.DisabledChangeColor = True
        Me.otxt_Shozoku_No.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.otxt_Shozoku_No.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_Shozoku_No.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.otxt_Shozoku_No.Location = New System.Drawing.Point(328, 220)
        Me.otxt_Shozoku_No.MaxLength = 10
        Me.otxt_Shozoku_No.Name = "otxt_Shozoku_No"
        Me.otxt_Shozoku_No.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_Shozoku_No.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_Shozoku_No.Size = New System.Drawing.Size(88, 23)
        Me.otxt_Shozoku_No.TabIndex = 3
        Me.otxt_Shozoku_No.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'otxt_WakuMeisai
        '
        Me.otxt_WakuMeisai.AcceptsReturn = True
        Me.otxt_WakuMeisai.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.otxt_WakuMeisai.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_WakuMeisai.DisabledChangeColor = True
        Me.otxt_WakuMeisai.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_WakuMeisai.Location = New System.Drawing.Point(128, 24)
        Me.otxt_WakuMeisai.MaxLength = 0
        Me.otxt_WakuMeisai.Multiline = True
        Me.otxt_WakuMeisai.Name = "otxt_WakuMeisai"
        Me.otxt_WakuMeisai.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_WakuMeisai.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_WakuMeisai.Size = New System.Drawing.Size(92, 33)
        Me.otxt_WakuMeisai.TabIndex = 45
        Me.otxt_WakuMeisai.TabStop = False
        '
        'olbl_BranchKJ
        '
        Me.olbl_BranchKJ.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_BranchKJ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_BranchKJ.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_BranchKJ.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_BranchKJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_BranchKJ.Location = New System.Drawing.Point(380, 316)
        Me.olbl_BranchKJ.Name = "olbl_BranchKJ"
        Me.olbl_BranchKJ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_BranchKJ.Size = New System.Drawing.Size(175, 24)
        Me.olbl_BranchKJ.TabIndex = 58
        '
        'olbl_BankKJ
        '
        Me.olbl_BankKJ.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_BankKJ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_BankKJ.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_BankKJ.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_BankKJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_BankKJ.Location = New System.Drawing.Point(380, 288)
        Me.olbl_BankKJ.Name = "olbl_BankKJ"
        Me.olbl_BankKJ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_BankKJ.Size = New System.Drawing.Size(175, 24)
        Me.olbl_BankKJ.TabIndex = 57
        '
        'olbl_siteibi
        '
        Me.olbl_siteibi.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_siteibi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_siteibi.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_siteibi.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_siteibi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_siteibi.Location = New System.Drawing.Point(414, 128)
        Me.olbl_siteibi.Name = "olbl_siteibi"
        Me.olbl_siteibi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_siteibi.Size = New System.Drawing.Size(59, 24)
        Me.olbl_siteibi.TabIndex = 55
        Me.olbl_siteibi.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'olbl_furikomi
        '
        Me.olbl_furikomi.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_furikomi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_furikomi.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_furikomi.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_furikomi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_furikomi.Location = New System.Drawing.Point(136, 128)
        Me.olbl_furikomi.Name = "olbl_furikomi"
        Me.olbl_furikomi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_furikomi.Size = New System.Drawing.Size(175, 24)
        Me.olbl_furikomi.TabIndex = 54
        '
        'Label2_9
        '
        Me.Label2_9.BackColor = System.Drawing.Color.Transparent
        Me.Label2_9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_9.Location = New System.Drawing.Point(476, 104)
        Me.Label2_9.Name = "Label2_9"
        Me.Label2_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_9.Size = New System.Drawing.Size(69, 17)
        Me.Label2_9.TabIndex = 53
        Me.Label2_9.Text = "明細件数"
        Me.Label2_9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_0
        '
        Me.Label2_0.BackColor = System.Drawing.Color.Transparent
        Me.Label2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_0.Location = New System.Drawing.Point(613, 108)
        Me.Label2_0.Name = "Label2_0"
        Me.Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_0.Size = New System.Drawing.Size(17, 15)
        Me.Label2_0.TabIndex = 52
        Me.Label2_0.Text = "件"
        Me.Label2_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_meisai_Sum
        '
        Me.olbl_meisai_Sum.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_meisai_Sum.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_meisai_Sum.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_meisai_Sum.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_meisai_Sum.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_meisai_Sum.Location = New System.Drawing.Point(546, 100)
        Me.olbl_meisai_Sum.Name = "olbl_meisai_Sum"
        Me.olbl_meisai_Sum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_meisai_Sum.Size = New System.Drawing.Size(66, 24)
        Me.olbl_meisai_Sum.TabIndex = 51
        Me.olbl_meisai_Sum.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_shubetu
        '
        Me.olbl_shubetu.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_shubetu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_shubetu.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_shubetu.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_shubetu.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_shubetu.Location = New System.Drawing.Point(312, 128)
        Me.olbl_shubetu.Name = "olbl_shubetu"
        Me.olbl_shubetu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_shubetu.Size = New System.Drawing.Size(43, 24)
        Me.olbl_shubetu.TabIndex = 50
        Me.olbl_shubetu.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2_12
        '
        Me.Label2_12.BackColor = System.Drawing.Color.Transparent
        Me.Label2_12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_12.Location = New System.Drawing.Point(244, 222)
        Me.Label2_12.Name = "Label2_12"
        Me.Label2_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_12.Size = New System.Drawing.Size(83, 17)
        Me.Label2_12.TabIndex = 49
        Me.Label2_12.Text = "所属コード"
        Me.Label2_12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2_3
        '
        Me.Label2_3.AutoSize = True
        Me.Label2_3.BackColor = System.Drawing.Color.Transparent
        Me.Label2_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_3.Location = New System.Drawing.Point(5, 192)
        Me.Label2_3.Name = "Label2_3"
        Me.Label2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_3.Size = New System.Drawing.Size(135, 15)
        Me.Label2_3.TabIndex = 48
        Me.Label2_3.Text = "受取人名（漢字）"
        Me.Label2_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Image1_4
        '
        Me.Image1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1_4.Image = CType(resources.GetObject("Image1_4.Image"), System.Drawing.Image)
        Me.Image1_4.Location = New System.Drawing.Point(440, 28)
        Me.Image1_4.Name = "Image1_4"
        Me.Image1_4.Size = New System.Drawing.Size(24, 24)
        Me.Image1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1_4.TabIndex = 59
        Me.Image1_4.TabStop = False
        '
        'Image1_3
        '
        Me.Image1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1_3.Image = CType(resources.GetObject("Image1_3.Image"), System.Drawing.Image)
        Me.Image1_3.Location = New System.Drawing.Point(296, 24)
        Me.Image1_3.Name = "Image1_3"
        Me.Image1_3.Size = New System.Drawing.Size(32, 32)
        Me.Image1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1_3.TabIndex = 60
        Me.Image1_3.TabStop = False
        '
        'Image1_2
        '
        Me.Image1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1_2.Image = CType(resources.GetObject("Image1_2.Image"), System.Drawing.Image)
        Me.Image1_2.Location = New System.Drawing.Point(220, 24)
        Me.Image1_2.Name = "Image1_2"
        Me.Image1_2.Size = New System.Drawing.Size(32, 32)
        Me.Image1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1_2.TabIndex = 61
        Me.Image1_2.TabStop = False
        '
        'Image1_1
        '
        Me.Image1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1_1.Image = CType(resources.GetObject("Image1_1.Image"), System.Drawing.Image)
        Me.Image1_1.Location = New System.Drawing.Point(96, 24)
        Me.Image1_1.Name = "Image1_1"
        Me.Image1_1.Size = New System.Drawing.Size(32, 32)
        Me.Image1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1_1.TabIndex = 62
        Me.Image1_1.TabStop = False
        '
        'Image1_0
        '
        Me.Image1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1_0.Image = CType(resources.GetObject("Image1_0.Image"), System.Drawing.Image)
        Me.Image1_0.Location = New System.Drawing.Point(372, 28)
        Me.Image1_0.Name = "Image1_0"
        Me.Image1_0.Size = New System.Drawing.Size(24, 24)
        Me.Image1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1_0.TabIndex = 63
        Me.Image1_0.TabStop = False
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
        Me.Label11.Size = New System.Drawing.Size(219, 23)
        Me.Label11.TabIndex = 47
        Me.Label11.Text = "振込先明細（個別）"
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
        Me.Label10.TabIndex = 46
        '
        'olbl_Kouza_no
        '
        Me.olbl_Kouza_no.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Kouza_no.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Kouza_no.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Kouza_no.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Kouza_no.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Kouza_no.Location = New System.Drawing.Point(546, 128)
        Me.olbl_Kouza_no.Name = "olbl_Kouza_no"
        Me.olbl_Kouza_no.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Kouza_no.Size = New System.Drawing.Size(66, 24)
        Me.olbl_Kouza_no.TabIndex = 44
        Me.olbl_Kouza_no.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_16
        '
        Me.Label2_16.BackColor = System.Drawing.Color.Transparent
        Me.Label2_16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_16.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_16.Location = New System.Drawing.Point(9, 132)
        Me.Label2_16.Name = "Label2_16"
        Me.Label2_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_16.Size = New System.Drawing.Size(125, 17)
        Me.Label2_16.TabIndex = 43
        Me.Label2_16.Text = "振込内容メモ"
        Me.Label2_16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_14
        '
        Me.Label2_14.BackColor = System.Drawing.Color.Transparent
        Me.Label2_14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_14.Location = New System.Drawing.Point(461, 131)
        Me.Label2_14.Name = "Label2_14"
        Me.Label2_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_14.Size = New System.Drawing.Size(83, 17)
        Me.Label2_14.TabIndex = 42
        Me.Label2_14.Text = "口座番号"
        Me.Label2_14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_13
        '
        Me.Label2_13.BackColor = System.Drawing.Color.Transparent
        Me.Label2_13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_13.Location = New System.Drawing.Point(350, 130)
        Me.Label2_13.Name = "Label2_13"
        Me.Label2_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_13.Size = New System.Drawing.Size(59, 17)
        Me.Label2_13.TabIndex = 41
        Me.Label2_13.Text = "振込日"
        Me.Label2_13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_tesuryo
        '
        Me.olbl_tesuryo.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_tesuryo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_tesuryo.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_tesuryo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_tesuryo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_tesuryo.Location = New System.Drawing.Point(359, 374)
        Me.olbl_tesuryo.Name = "olbl_tesuryo"
        Me.olbl_tesuryo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_tesuryo.Size = New System.Drawing.Size(131, 24)
        Me.olbl_tesuryo.TabIndex = 40
        Me.olbl_tesuryo.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_1
        '
        Me.Label2_1.AutoSize = True
        Me.Label2_1.BackColor = System.Drawing.Color.Transparent
        Me.Label2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_1.Location = New System.Drawing.Point(5, 166)
        Me.Label2_1.Name = "Label2_1"
        Me.Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_1.Size = New System.Drawing.Size(135, 15)
        Me.Label2_1.TabIndex = 39
        Me.Label2_1.Text = "受取人名（カナ）"
        Me.Label2_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_2
        '
        Me.Label2_2.BackColor = System.Drawing.Color.Transparent
        Me.Label2_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_2.Location = New System.Drawing.Point(9, 224)
        Me.Label2_2.Name = "Label2_2"
        Me.Label2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_2.Size = New System.Drawing.Size(125, 17)
        Me.Label2_2.TabIndex = 38
        Me.Label2_2.Text = "社員番号"
        Me.Label2_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_7
        '
        Me.Label2_7.BackColor = System.Drawing.Color.Transparent
        Me.Label2_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_7.Location = New System.Drawing.Point(327, 348)
        Me.Label2_7.Name = "Label2_7"
        Me.Label2_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_7.Size = New System.Drawing.Size(71, 18)
        Me.Label2_7.TabIndex = 37
        Me.Label2_7.Text = "口座番号"
        Me.Label2_7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_8
        '
        Me.Label2_8.AutoSize = True
        Me.Label2_8.BackColor = System.Drawing.Color.Transparent
        Me.Label2_8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_8.Location = New System.Drawing.Point(15, 318)
        Me.Label2_8.Name = "Label2_8"
        Me.Label2_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_8.Size = New System.Drawing.Size(183, 15)
        Me.Label2_8.TabIndex = 36
        Me.Label2_8.Text = "支店コード、カナ、漢字"
        Me.Label2_8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_10
        '
        Me.Label2_10.BackColor = System.Drawing.Color.Transparent
        Me.Label2_10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_10.Location = New System.Drawing.Point(16, 346)
        Me.Label2_10.Name = "Label2_10"
        Me.Label2_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_10.Size = New System.Drawing.Size(175, 17)
        Me.Label2_10.TabIndex = 35
        Me.Label2_10.Text = "科目"
        Me.Label2_10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_11
        '
        Me.Label2_11.AutoSize = True
        Me.Label2_11.BackColor = System.Drawing.Color.Transparent
        Me.Label2_11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_11.Location = New System.Drawing.Point(15, 292)
        Me.Label2_11.Name = "Label2_11"
        Me.Label2_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_11.Size = New System.Drawing.Size(183, 15)
        Me.Label2_11.TabIndex = 34
        Me.Label2_11.Text = "銀行コード、カナ、漢字"
        Me.Label2_11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(26, 377)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(83, 17)
        Me.Label4.TabIndex = 33
        Me.Label4.Text = "振込金額"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5_0
        '
        Me.Label5_0.BackColor = System.Drawing.Color.Transparent
        Me.Label5_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5_0.Location = New System.Drawing.Point(273, 378)
        Me.Label5_0.Name = "Label5_0"
        Me.Label5_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5_0.Size = New System.Drawing.Size(83, 17)
        Me.Label5_0.TabIndex = 32
        Me.Label5_0.Text = "振込手数料"
        Me.Label5_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_19
        '
        Me.Label2_19.AutoSize = True
        Me.Label2_19.BackColor = System.Drawing.Color.Transparent
        Me.Label2_19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_19.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_19.Location = New System.Drawing.Point(250, 379)
        Me.Label2_19.Name = "Label2_19"
        Me.Label2_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_19.Size = New System.Drawing.Size(23, 15)
        Me.Label2_19.TabIndex = 31
        Me.Label2_19.Text = "円"
        '
        'Label2_20
        '
        Me.Label2_20.AutoSize = True
        Me.Label2_20.BackColor = System.Drawing.Color.Transparent
        Me.Label2_20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_20.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_20.Location = New System.Drawing.Point(495, 376)
        Me.Label2_20.Name = "Label2_20"
        Me.Label2_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_20.Size = New System.Drawing.Size(23, 15)
        Me.Label2_20.TabIndex = 30
        Me.Label2_20.Text = "円"
        '
        'FM_KYM03
        '
        Me.AcceptButton = Me.oscs_ToolButton_0
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(632, 439)
        Me.Controls.Add(Me.otxt_Kouza_No)
        Me.Controls.Add(Me.otxt_CallStatus)
        Me.Controls.Add(Me.otxt_Uketori_kan)
        Me.Controls.Add(Me.ocmd_GamenStatus_5)
        Me.Controls.Add(Me.ocmd_GamenStatus_0)
        Me.Controls.Add(Me.ocmd_GamenStatus_1)
        Me.Controls.Add(Me.ocmd_GamenStatus_2)
        Me.Controls.Add(Me.ocmd_GamenStatus_3)
        Me.Controls.Add(Me.ocmd_GamenStatus_4)
        Me.Controls.Add(Me.otxt_BranchCD)
        Me.Controls.Add(Me.otxt_BankCD)
        Me.Controls.Add(Me.otxt_BranchKN)
        Me.Controls.Add(Me.otxt_BankKN)
        Me.Controls.Add(Me.otxt_Furikomi)
        Me.Controls.Add(Me.ocbo_Kamoku)
        Me.Controls.Add(Me.otxt_Uketori_kana)
        Me.Controls.Add(Me.otxt_Shain_No)
        Me.Controls.Add(Me.otxt_Shozoku_No)
        Me.Controls.Add(Me.otxt_WakuMeisai)
        Me.Controls.Add(Me.oscs_ToolButton_13)
        Me.Controls.Add(Me.oscs_ToolButton_11)
        Me.Controls.Add(Me.oscs_ToolButton_10)
        Me.Controls.Add(Me.oscs_ToolButton_9)
        Me.Controls.Add(Me.oscs_ToolButton_8)
        Me.Controls.Add(Me.oscs_ToolButton_7)
        Me.Controls.Add(Me.oscs_ToolButton_6)
        Me.Controls.Add(Me.oscs_ToolButton_5)
        Me.Controls.Add(Me.oscs_ToolButton_4)
        Me.Controls.Add(Me.oscs_ToolButton_3)
        Me.Controls.Add(Me.oscs_ToolButton_2)
        Me.Controls.Add(Me.oscs_ToolButton_1)
        Me.Controls.Add(Me.oscs_ToolButton_0)
        Me.Controls.Add(Me.olbl_BranchKJ)
        Me.Controls.Add(Me.olbl_BankKJ)
        Me.Controls.Add(Me.olbl_siteibi)
        Me.Controls.Add(Me.olbl_furikomi)
        Me.Controls.Add(Me.Label2_9)
        Me.Controls.Add(Me.Label2_0)
        Me.Controls.Add(Me.olbl_meisai_Sum)
        Me.Controls.Add(Me.olbl_shubetu)
        Me.Controls.Add(Me.Label2_12)
        Me.Controls.Add(Me.Label2_3)
        Me.Controls.Add(Me.Image1_4)
        Me.Controls.Add(Me.Image1_3)
        Me.Controls.Add(Me.Image1_2)
        Me.Controls.Add(Me.Image1_1)
        Me.Controls.Add(Me.Image1_0)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.olbl_Kouza_no)
        Me.Controls.Add(Me.Label2_16)
        Me.Controls.Add(Me.Label2_14)
        Me.Controls.Add(Me.Label2_13)
        Me.Controls.Add(Me.olbl_tesuryo)
        Me.Controls.Add(Me.Label2_1)
        Me.Controls.Add(Me.Label2_2)
        Me.Controls.Add(Me.Label2_7)
        Me.Controls.Add(Me.Label2_8)
        Me.Controls.Add(Me.Label2_10)
        Me.Controls.Add(Me.Label2_11)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5_0)
        Me.Controls.Add(Me.Label2_19)
        Me.Controls.Add(Me.Label2_20)
        Me.Controls.Add(Me.MainMenu1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Location = New System.Drawing.Point(118, 148)
        Me.Name = "FM_KYM03"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "給与・賞与振込：振込先明細（個別）"
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        CType(Me.Image1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.odat_Meisai_KYM21, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region
End Class
