Partial Class FM_KYM01
    Inherits PCBank.FBWCommon.BaseForm
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FM_KYM01))
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ocsc_ToolButton_9 = New System.Windows.Forms.Button
        Me.ocsc_ToolButton_8 = New System.Windows.Forms.Button
        Me.ocsc_ToolButton_7 = New System.Windows.Forms.Button
        Me.ocsc_ToolButton_5 = New System.Windows.Forms.Button
        Me.ocsc_ToolButton_4 = New System.Windows.Forms.Button
        Me.ocsc_ToolButton_3 = New System.Windows.Forms.Button
        Me.ocsc_ToolButton_2 = New System.Windows.Forms.Button
        Me.ocsc_ToolButton_1 = New System.Windows.Forms.Button
        Me.ocsc_ToolButton_0 = New System.Windows.Forms.Button
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip
        Me.m_file = New System.Windows.Forms.ToolStripMenuItem
        Me.m_open = New System.Windows.Forms.ToolStripMenuItem
        Me.m_Bar1 = New System.Windows.Forms.ToolStripSeparator
        Me.m_Print = New System.Windows.Forms.ToolStripMenuItem
        Me.m_Bar2 = New System.Windows.Forms.ToolStripSeparator
        Me.m_Tensou = New System.Windows.Forms.ToolStripMenuItem
        Me.m_Torikomi = New System.Windows.Forms.ToolStripMenuItem
        Me.m_Bar4 = New System.Windows.Forms.ToolStripSeparator
        Me.m_Exit = New System.Windows.Forms.ToolStripMenuItem
        Me.m_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.m_Edit_Syosai = New System.Windows.Forms.ToolStripMenuItem
        Me.m_Bar3 = New System.Windows.Forms.ToolStripSeparator
        Me.m_Copy = New System.Windows.Forms.ToolStripMenuItem
        Me.m_Del = New System.Windows.Forms.ToolStripMenuItem
        Me.m_Bar5 = New System.Windows.Forms.ToolStripSeparator
        Me.m_Mrege = New System.Windows.Forms.ToolStripMenuItem
        Me.otim_Sairi = New System.Windows.Forms.Timer(Me.components)
        Me.ocmd_GamenStatus_4 = New System.Windows.Forms.Button
        Me.otxt_CallStatus = New PCBank.FBWCommon.Controls.ftrTextBox
        Me.ocmd_GamenStatus_5 = New System.Windows.Forms.Button
        Me.ocmd_GamenStatus_0 = New System.Windows.Forms.Button
        Me.ocmd_GamenStatus_1 = New System.Windows.Forms.Button
        Me.ocmd_GamenStatus_2 = New System.Windows.Forms.Button
        Me.ocmd_GamenStatus_3 = New System.Windows.Forms.Button
        Me.otxt_WakuJoho = New PCBank.FBWCommon.Controls.ftrTextBox
        Me.Picture1 = New System.Windows.Forms.PictureBox
        Me.Image1_4 = New System.Windows.Forms.PictureBox
        Me.Image1_3 = New System.Windows.Forms.PictureBox
        Me.Image1_2 = New System.Windows.Forms.PictureBox
        Me.Image1_1 = New System.Windows.Forms.PictureBox
        Me.Image1_0 = New System.Windows.Forms.PictureBox
        Me.Label2_0 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label4 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.odbg_ichiran_KYM1 = New System.Windows.Forms.DataGridView
        Me.odat_Ichiran_KYM1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.内容1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.内容3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.種別 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ファイル内容 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.振込日 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.データ送信件数 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.合計金額 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.依頼人名 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.依頼人コード = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.銀行コード = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.銀行名 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.支店コード = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.支店名 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.内容2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.口座番号 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.転送日時表示用 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.宛先 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.作成日 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.処理状態 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.預金種目 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ファイル識別番号 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.仕向銀行コード = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ソート順 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.種別コード = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MainMenu1.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.odbg_ichiran_KYM1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.odat_Ichiran_KYM1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ocsc_ToolButton_9
        '
        Me.ocsc_ToolButton_9.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_9.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_ToolButton_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_9.Image = CType(resources.GetObject("ocsc_ToolButton_9.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_9.Location = New System.Drawing.Point(259, 62)
        Me.ocsc_ToolButton_9.Name = "ocsc_ToolButton_9"
        Me.ocsc_ToolButton_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_9.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_9.TabIndex = 8
        Me.ocsc_ToolButton_9.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_9, "取込")
        Me.ocsc_ToolButton_9.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_8
        '
        Me.ocsc_ToolButton_8.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_8.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_ToolButton_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_8.Image = CType(resources.GetObject("ocsc_ToolButton_8.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_8.Location = New System.Drawing.Point(224, 62)
        Me.ocsc_ToolButton_8.Name = "ocsc_ToolButton_8"
        Me.ocsc_ToolButton_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_8.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_8.TabIndex = 7
        Me.ocsc_ToolButton_8.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_8, "転送")
        Me.ocsc_ToolButton_8.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_7
        '
        Me.ocsc_ToolButton_7.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_ToolButton_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_7.Image = CType(resources.GetObject("ocsc_ToolButton_7.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_7.Location = New System.Drawing.Point(185, 62)
        Me.ocsc_ToolButton_7.Name = "ocsc_ToolButton_7"
        Me.ocsc_ToolButton_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_7.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_7.TabIndex = 6
        Me.ocsc_ToolButton_7.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_7, "結合")
        Me.ocsc_ToolButton_7.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_5
        '
        Me.ocsc_ToolButton_5.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_ToolButton_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_5.Image = CType(resources.GetObject("ocsc_ToolButton_5.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_5.Location = New System.Drawing.Point(597, 24)
        Me.ocsc_ToolButton_5.Name = "ocsc_ToolButton_5"
        Me.ocsc_ToolButton_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_5.Size = New System.Drawing.Size(33, 33)
        Me.ocsc_ToolButton_5.TabIndex = 14
        Me.ocsc_ToolButton_5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_5, "メニューへ")
        Me.ocsc_ToolButton_5.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_4
        '
        Me.ocsc_ToolButton_4.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_ToolButton_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_4.Image = CType(resources.GetObject("ocsc_ToolButton_4.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_4.Location = New System.Drawing.Point(146, 62)
        Me.ocsc_ToolButton_4.Name = "ocsc_ToolButton_4"
        Me.ocsc_ToolButton_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_4.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_4.TabIndex = 5
        Me.ocsc_ToolButton_4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_4, "プリント")
        Me.ocsc_ToolButton_4.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_3
        '
        Me.ocsc_ToolButton_3.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_ToolButton_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_3.Image = CType(resources.GetObject("ocsc_ToolButton_3.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_3.Location = New System.Drawing.Point(111, 62)
        Me.ocsc_ToolButton_3.Name = "ocsc_ToolButton_3"
        Me.ocsc_ToolButton_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_3.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_3.TabIndex = 4
        Me.ocsc_ToolButton_3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_3, "削除")
        Me.ocsc_ToolButton_3.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_2
        '
        Me.ocsc_ToolButton_2.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_ToolButton_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_2.Image = CType(resources.GetObject("ocsc_ToolButton_2.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_2.Location = New System.Drawing.Point(76, 62)
        Me.ocsc_ToolButton_2.Name = "ocsc_ToolButton_2"
        Me.ocsc_ToolButton_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_2.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_2.TabIndex = 3
        Me.ocsc_ToolButton_2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_2, "コピー")
        Me.ocsc_ToolButton_2.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_1
        '
        Me.ocsc_ToolButton_1.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_ToolButton_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_1.Image = CType(resources.GetObject("ocsc_ToolButton_1.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_1.Location = New System.Drawing.Point(41, 62)
        Me.ocsc_ToolButton_1.Name = "ocsc_ToolButton_1"
        Me.ocsc_ToolButton_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_1.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_1.TabIndex = 2
        Me.ocsc_ToolButton_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_1, "修正")
        Me.ocsc_ToolButton_1.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_0
        '
        Me.ocsc_ToolButton_0.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_ToolButton_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_0.Image = CType(resources.GetObject("ocsc_ToolButton_0.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_0.Location = New System.Drawing.Point(6, 62)
        Me.ocsc_ToolButton_0.Name = "ocsc_ToolButton_0"
        Me.ocsc_ToolButton_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_0.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_0.TabIndex = 1
        Me.ocsc_ToolButton_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_0, "新規登録")
        Me.ocsc_ToolButton_0.UseVisualStyleBackColor = False
        '
        'MainMenu1
        '
        Me.MainMenu1.BackColor = System.Drawing.SystemColors.Menu
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_file, Me.m_Edit})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(632, 24)
        Me.MainMenu1.TabIndex = 27
        '
        'm_file
        '
        Me.m_file.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_open, Me.m_Bar1, Me.m_Print, Me.m_Bar2, Me.m_Tensou, Me.m_Torikomi, Me.m_Bar4, Me.m_Exit})
        Me.m_file.Name = "m_file"
        Me.m_file.Size = New System.Drawing.Size(60, 20)
        Me.m_file.Text = "ﾌｧｲﾙ(&F)"
        '
        'm_open
        '
        Me.m_open.Name = "m_open"
        Me.m_open.Size = New System.Drawing.Size(134, 22)
        Me.m_open.Text = "新規作成(&N)"
        '
        'm_Bar1
        '
        Me.m_Bar1.Name = "m_Bar1"
        Me.m_Bar1.Size = New System.Drawing.Size(131, 6)
        '
        'm_Print
        '
        Me.m_Print.Name = "m_Print"
        Me.m_Print.Size = New System.Drawing.Size(134, 22)
        Me.m_Print.Text = "印刷(&P)"
        '
        'm_Bar2
        '
        Me.m_Bar2.Name = "m_Bar2"
        Me.m_Bar2.Size = New System.Drawing.Size(131, 6)
        '
        'm_Tensou
        '
        Me.m_Tensou.Name = "m_Tensou"
        Me.m_Tensou.Size = New System.Drawing.Size(134, 22)
        Me.m_Tensou.Text = "転送(&O)"
        '
        'm_Torikomi
        '
        Me.m_Torikomi.Name = "m_Torikomi"
        Me.m_Torikomi.Size = New System.Drawing.Size(134, 22)
        Me.m_Torikomi.Text = "取込(&I)"
        '
        'm_Bar4
        '
        Me.m_Bar4.Name = "m_Bar4"
        Me.m_Bar4.Size = New System.Drawing.Size(131, 6)
        '
        'm_Exit
        '
        Me.m_Exit.Name = "m_Exit"
        Me.m_Exit.Size = New System.Drawing.Size(134, 22)
        Me.m_Exit.Text = "終了(&X)"
        '
        'm_Edit
        '
        Me.m_Edit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_Edit_Syosai, Me.m_Bar3, Me.m_Copy, Me.m_Del, Me.m_Bar5, Me.m_Mrege})
        Me.m_Edit.Name = "m_Edit"
        Me.m_Edit.Size = New System.Drawing.Size(56, 20)
        Me.m_Edit.Text = "編集(&E)"
        '
        'm_Edit_Syosai
        '
        Me.m_Edit_Syosai.Name = "m_Edit_Syosai"
        Me.m_Edit_Syosai.Size = New System.Drawing.Size(157, 22)
        Me.m_Edit_Syosai.Text = "出金口座編集(&E)"
        '
        'm_Bar3
        '
        Me.m_Bar3.Name = "m_Bar3"
        Me.m_Bar3.Size = New System.Drawing.Size(154, 6)
        '
        'm_Copy
        '
        Me.m_Copy.Name = "m_Copy"
        Me.m_Copy.Size = New System.Drawing.Size(157, 22)
        Me.m_Copy.Text = "コピー(&C)"
        '
        'm_Del
        '
        Me.m_Del.Name = "m_Del"
        Me.m_Del.Size = New System.Drawing.Size(157, 22)
        Me.m_Del.Text = "削除(&D)"
        '
        'm_Bar5
        '
        Me.m_Bar5.Name = "m_Bar5"
        Me.m_Bar5.Size = New System.Drawing.Size(154, 6)
        '
        'm_Mrege
        '
        Me.m_Mrege.Name = "m_Mrege"
        Me.m_Mrege.Size = New System.Drawing.Size(157, 22)
        Me.m_Mrege.Text = "結合(&M)"
        '
        'otim_Sairi
        '
        Me.otim_Sairi.Interval = 500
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
        Me.ocmd_GamenStatus_4.TabIndex = 12
        Me.ocmd_GamenStatus_4.Text = "照会"
        Me.ocmd_GamenStatus_4.UseVisualStyleBackColor = False
        '
        'otxt_CallStatus
        '
        Me.otxt_CallStatus.AcceptsReturn = True
        Me.otxt_CallStatus.BackColor = System.Drawing.SystemColors.Window
        Me.otxt_CallStatus.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_CallStatus.DisabledChangeColor = True
        Me.otxt_CallStatus.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_CallStatus.Location = New System.Drawing.Point(490, 66)
        Me.otxt_CallStatus.MaxLength = 0
        Me.otxt_CallStatus.Name = "otxt_CallStatus"
        Me.otxt_CallStatus.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_CallStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_CallStatus.Size = New System.Drawing.Size(31, 19)
        Me.otxt_CallStatus.TabIndex = 20
        Me.otxt_CallStatus.TabStop = False
        Me.otxt_CallStatus.Visible = False
        '
        'ocmd_GamenStatus_5
        '
        Me.ocmd_GamenStatus_5.BackColor = System.Drawing.SystemColors.Control
        Me.ocmd_GamenStatus_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocmd_GamenStatus_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocmd_GamenStatus_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocmd_GamenStatus_5.Location = New System.Drawing.Point(464, 28)
        Me.ocmd_GamenStatus_5.Name = "ocmd_GamenStatus_5"
        Me.ocmd_GamenStatus_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocmd_GamenStatus_5.Size = New System.Drawing.Size(71, 24)
        Me.ocmd_GamenStatus_5.TabIndex = 13
        Me.ocmd_GamenStatus_5.Text = "合計報告"
        Me.ocmd_GamenStatus_5.UseVisualStyleBackColor = False
        '
        'ocmd_GamenStatus_0
        '
        Me.ocmd_GamenStatus_0.BackColor = System.Drawing.SystemColors.Control
        Me.ocmd_GamenStatus_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocmd_GamenStatus_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocmd_GamenStatus_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocmd_GamenStatus_0.Location = New System.Drawing.Point(8, 28)
        Me.ocmd_GamenStatus_0.Name = "ocmd_GamenStatus_0"
        Me.ocmd_GamenStatus_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocmd_GamenStatus_0.Size = New System.Drawing.Size(93, 24)
        Me.ocmd_GamenStatus_0.TabIndex = 17
        Me.ocmd_GamenStatus_0.TabStop = False
        Me.ocmd_GamenStatus_0.Text = "出金口座情報"
        Me.ocmd_GamenStatus_0.UseVisualStyleBackColor = False
        '
        'ocmd_GamenStatus_1
        '
        Me.ocmd_GamenStatus_1.BackColor = System.Drawing.SystemColors.Control
        Me.ocmd_GamenStatus_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocmd_GamenStatus_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocmd_GamenStatus_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocmd_GamenStatus_1.Location = New System.Drawing.Point(137, 28)
        Me.ocmd_GamenStatus_1.Name = "ocmd_GamenStatus_1"
        Me.ocmd_GamenStatus_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocmd_GamenStatus_1.Size = New System.Drawing.Size(83, 24)
        Me.ocmd_GamenStatus_1.TabIndex = 9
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
        Me.ocmd_GamenStatus_2.TabIndex = 10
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
        Me.ocmd_GamenStatus_3.TabIndex = 11
        Me.ocmd_GamenStatus_3.Text = "送信"
        Me.ocmd_GamenStatus_3.UseVisualStyleBackColor = False
        '
        'otxt_WakuJoho
        '
        Me.otxt_WakuJoho.AcceptsReturn = True
        Me.otxt_WakuJoho.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.otxt_WakuJoho.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_WakuJoho.DisabledChangeColor = True
        Me.otxt_WakuJoho.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_WakuJoho.Location = New System.Drawing.Point(5, 24)
        Me.otxt_WakuJoho.MaxLength = 0
        Me.otxt_WakuJoho.Multiline = True
        Me.otxt_WakuJoho.Name = "otxt_WakuJoho"
        Me.otxt_WakuJoho.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_WakuJoho.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_WakuJoho.Size = New System.Drawing.Size(100, 33)
        Me.otxt_WakuJoho.TabIndex = 16
        Me.otxt_WakuJoho.TabStop = False
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.Enabled = False
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(8, 144)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(617, 281)
        Me.Picture1.TabIndex = 19
        Me.Picture1.TabStop = False
        '
        'Image1_4
        '
        Me.Image1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1_4.Image = CType(resources.GetObject("Image1_4.Image"), System.Drawing.Image)
        Me.Image1_4.Location = New System.Drawing.Point(440, 28)
        Me.Image1_4.Name = "Image1_4"
        Me.Image1_4.Size = New System.Drawing.Size(24, 24)
        Me.Image1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1_4.TabIndex = 22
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
        Me.Image1_3.TabIndex = 23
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
        Me.Image1_2.TabIndex = 24
        Me.Image1_2.TabStop = False
        '
        'Image1_1
        '
        Me.Image1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1_1.Image = CType(resources.GetObject("Image1_1.Image"), System.Drawing.Image)
        Me.Image1_1.Location = New System.Drawing.Point(105, 24)
        Me.Image1_1.Name = "Image1_1"
        Me.Image1_1.Size = New System.Drawing.Size(32, 32)
        Me.Image1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1_1.TabIndex = 25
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
        Me.Image1_0.TabIndex = 26
        Me.Image1_0.TabStop = False
        '
        'Label2_0
        '
        Me.Label2_0.AutoSize = True
        Me.Label2_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_0.ForeColor = System.Drawing.Color.Black
        Me.Label2_0.Location = New System.Drawing.Point(14, 116)
        Me.Label2_0.Name = "Label2_0"
        Me.Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_0.Size = New System.Drawing.Size(240, 21)
        Me.Label2_0.TabIndex = 18
        Me.Label2_0.Text = "出金口座情報（一覧）"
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
        Me.Label4.TabIndex = 15
        '
        'odbg_ichiran_KYM1
        '
        Me.odbg_ichiran_KYM1.AllowUserToAddRows = False
        Me.odbg_ichiran_KYM1.AllowUserToDeleteRows = False
        Me.odbg_ichiran_KYM1.AllowUserToResizeRows = False
        Me.odbg_ichiran_KYM1.AutoGenerateColumns = False
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.odbg_ichiran_KYM1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.odbg_ichiran_KYM1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.odbg_ichiran_KYM1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.内容1, Me.内容3, Me.種別, Me.ファイル内容, Me.振込日, Me.データ送信件数, Me.合計金額, Me.依頼人名, Me.依頼人コード, Me.銀行コード, Me.銀行名, Me.支店コード, Me.支店名, Me.内容2, Me.口座番号, Me.転送日時表示用, Me.宛先, Me.作成日, Me.処理状態, Me.預金種目, Me.ファイル識別番号, Me.仕向銀行コード, Me.ソート順, Me.種別コード})
        Me.odbg_ichiran_KYM1.DataSource = Me.odat_Ichiran_KYM1
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.odbg_ichiran_KYM1.DefaultCellStyle = DataGridViewCellStyle9
        Me.odbg_ichiran_KYM1.Location = New System.Drawing.Point(15, 150)
        Me.odbg_ichiran_KYM1.Name = "odbg_ichiran_KYM1"
        Me.odbg_ichiran_KYM1.ReadOnly = True
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.WindowText
        Me.odbg_ichiran_KYM1.RowHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.odbg_ichiran_KYM1.RowHeadersWidth = 25
        Me.odbg_ichiran_KYM1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.odbg_ichiran_KYM1.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.odbg_ichiran_KYM1.RowTemplate.Height = 21
        Me.odbg_ichiran_KYM1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.odbg_ichiran_KYM1.Size = New System.Drawing.Size(603, 269)
        Me.odbg_ichiran_KYM1.StandardTab = True
        Me.odbg_ichiran_KYM1.TabIndex = 0
        '
        '内容1
        '
        Me.内容1.DataPropertyName = "内容1"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.内容1.DefaultCellStyle = DataGridViewCellStyle3
        Me.内容1.HeaderText = "状態"
        Me.内容1.Name = "内容1"
        Me.内容1.ReadOnly = True
        Me.内容1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.内容1.Width = 70
        '
        '内容3
        '
        Me.内容3.DataPropertyName = "内容3"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.内容3.DefaultCellStyle = DataGridViewCellStyle4
        Me.内容3.HeaderText = "転送"
        Me.内容3.Name = "内容3"
        Me.内容3.ReadOnly = True
        Me.内容3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.内容3.Width = 70
        '
        '種別
        '
        Me.種別.DataPropertyName = "種別"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.種別.DefaultCellStyle = DataGridViewCellStyle5
        Me.種別.HeaderText = "種別"
        Me.種別.Name = "種別"
        Me.種別.ReadOnly = True
        Me.種別.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.種別.Width = 70
        '
        'ファイル内容
        '
        Me.ファイル内容.DataPropertyName = "ファイル内容"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.ファイル内容.DefaultCellStyle = DataGridViewCellStyle6
        Me.ファイル内容.HeaderText = "振込内容メモ"
        Me.ファイル内容.Name = "ファイル内容"
        Me.ファイル内容.ReadOnly = True
        Me.ファイル内容.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ファイル内容.Width = 185
        '
        '振込日
        '
        Me.振込日.DataPropertyName = "振込日"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.振込日.DefaultCellStyle = DataGridViewCellStyle7
        Me.振込日.HeaderText = "振込日"
        Me.振込日.Name = "振込日"
        Me.振込日.ReadOnly = True
        Me.振込日.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.振込日.Width = 78
        '
        'データ送信件数
        '
        Me.データ送信件数.DataPropertyName = "データ送信件数"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle10.Format = "#,##0件"
        Me.データ送信件数.DefaultCellStyle = DataGridViewCellStyle10
        Me.データ送信件数.HeaderText = "振込件数"
        Me.データ送信件数.Name = "データ送信件数"
        Me.データ送信件数.ReadOnly = True
        Me.データ送信件数.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.データ送信件数.Width = 96
        '
        '合計金額
        '
        Me.合計金額.DataPropertyName = "合計金額"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle11.Format = "#,##0円"
        Me.合計金額.DefaultCellStyle = DataGridViewCellStyle11
        Me.合計金額.HeaderText = "振込金額"
        Me.合計金額.Name = "合計金額"
        Me.合計金額.ReadOnly = True
        Me.合計金額.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.合計金額.Width = 160
        '
        '依頼人名
        '
        Me.依頼人名.DataPropertyName = "依頼人名"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.依頼人名.DefaultCellStyle = DataGridViewCellStyle12
        Me.依頼人名.HeaderText = "振込依頼人名"
        Me.依頼人名.Name = "依頼人名"
        Me.依頼人名.ReadOnly = True
        Me.依頼人名.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.依頼人名.Width = 274
        '
        '依頼人コード
        '
        Me.依頼人コード.DataPropertyName = "依頼人コード"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.依頼人コード.DefaultCellStyle = DataGridViewCellStyle13
        Me.依頼人コード.HeaderText = "会社コード"
        Me.依頼人コード.Name = "依頼人コード"
        Me.依頼人コード.ReadOnly = True
        Me.依頼人コード.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.依頼人コード.Width = 119
        '
        '銀行コード
        '
        Me.銀行コード.DataPropertyName = "銀行コード"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.銀行コード.DefaultCellStyle = DataGridViewCellStyle14
        Me.銀行コード.HeaderText = "銀行ｺｰﾄﾞ"
        Me.銀行コード.Name = "銀行コード"
        Me.銀行コード.ReadOnly = True
        Me.銀行コード.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.銀行コード.Width = 79
        '
        '銀行名
        '
        Me.銀行名.DataPropertyName = "銀行名"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.銀行名.DefaultCellStyle = DataGridViewCellStyle15
        Me.銀行名.HeaderText = "銀行名"
        Me.銀行名.Name = "銀行名"
        Me.銀行名.ReadOnly = True
        Me.銀行名.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.銀行名.Width = 113
        '
        '支店コード
        '
        Me.支店コード.DataPropertyName = "支店コード"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.支店コード.DefaultCellStyle = DataGridViewCellStyle16
        Me.支店コード.HeaderText = "支店ｺｰﾄﾞ"
        Me.支店コード.Name = "支店コード"
        Me.支店コード.ReadOnly = True
        Me.支店コード.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.支店コード.Width = 79
        '
        '支店名
        '
        Me.支店名.DataPropertyName = "支店名"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.支店名.DefaultCellStyle = DataGridViewCellStyle17
        Me.支店名.HeaderText = "支店名"
        Me.支店名.Name = "支店名"
        Me.支店名.ReadOnly = True
        Me.支店名.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.支店名.Width = 145
        '
        '内容2
        '
        Me.内容2.DataPropertyName = "内容2"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.内容2.DefaultCellStyle = DataGridViewCellStyle18
        Me.内容2.HeaderText = "科目"
        Me.内容2.Name = "内容2"
        Me.内容2.ReadOnly = True
        Me.内容2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.内容2.Width = 60
        '
        '口座番号
        '
        Me.口座番号.DataPropertyName = "口座番号"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle19.Format = "#0"
        Me.口座番号.DefaultCellStyle = DataGridViewCellStyle19
        Me.口座番号.HeaderText = "口座番号"
        Me.口座番号.Name = "口座番号"
        Me.口座番号.ReadOnly = True
        Me.口座番号.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.口座番号.Width = 83
        '
        '転送日時表示用
        '
        Me.転送日時表示用.DataPropertyName = "転送日時表示用"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.転送日時表示用.DefaultCellStyle = DataGridViewCellStyle20
        Me.転送日時表示用.HeaderText = "転送日時"
        Me.転送日時表示用.Name = "転送日時表示用"
        Me.転送日時表示用.ReadOnly = True
        Me.転送日時表示用.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.転送日時表示用.Width = 155
        '
        '宛先
        '
        Me.宛先.DataPropertyName = "宛先"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.宛先.DefaultCellStyle = DataGridViewCellStyle21
        Me.宛先.HeaderText = "宛先"
        Me.宛先.Name = "宛先"
        Me.宛先.ReadOnly = True
        Me.宛先.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.宛先.Width = 291
        '
        '作成日
        '
        Me.作成日.DataPropertyName = "作成日"
        Me.作成日.HeaderText = "作成日"
        Me.作成日.Name = "作成日"
        Me.作成日.ReadOnly = True
        Me.作成日.Visible = False
        '
        '処理状態
        '
        Me.処理状態.DataPropertyName = "処理状態"
        Me.処理状態.HeaderText = "処理状態"
        Me.処理状態.Name = "処理状態"
        Me.処理状態.ReadOnly = True
        Me.処理状態.Visible = False
        '
        '預金種目
        '
        Me.預金種目.DataPropertyName = "預金種目"
        Me.預金種目.HeaderText = "預金種目"
        Me.預金種目.Name = "預金種目"
        Me.預金種目.ReadOnly = True
        Me.預金種目.Visible = False
        '
        'ファイル識別番号
        '
        Me.ファイル識別番号.DataPropertyName = "ファイル識別番号"
        Me.ファイル識別番号.HeaderText = "ファイル識別番号"
        Me.ファイル識別番号.Name = "ファイル識別番号"
        Me.ファイル識別番号.ReadOnly = True
        Me.ファイル識別番号.Visible = False
        '
        '仕向銀行コード
        '
        Me.仕向銀行コード.DataPropertyName = "仕向銀行コード"
        Me.仕向銀行コード.HeaderText = "仕向銀行コード"
        Me.仕向銀行コード.Name = "仕向銀行コード"
        Me.仕向銀行コード.ReadOnly = True
        Me.仕向銀行コード.Visible = False
        '
        'ソート順
        '
        Me.ソート順.DataPropertyName = "ソート順"
        Me.ソート順.HeaderText = "ソート順"
        Me.ソート順.Name = "ソート順"
        Me.ソート順.ReadOnly = True
        Me.ソート順.Visible = False
        '
        '種別コード
        '
        Me.種別コード.DataPropertyName = "種別コード"
        Me.種別コード.HeaderText = "種別コード"
        Me.種別コード.Name = "種別コード"
        Me.種別コード.ReadOnly = True
        Me.種別コード.Visible = False
        '
        'FM_KYM01
        '
        Me.AcceptButton = Me.ocmd_GamenStatus_1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(632, 438)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.odbg_ichiran_KYM1)
        Me.Controls.Add(Me.ocsc_ToolButton_9)
        Me.Controls.Add(Me.ocsc_ToolButton_8)
        Me.Controls.Add(Me.ocsc_ToolButton_7)
        Me.Controls.Add(Me.ocmd_GamenStatus_4)
        Me.Controls.Add(Me.otxt_CallStatus)
        Me.Controls.Add(Me.ocmd_GamenStatus_5)
        Me.Controls.Add(Me.ocmd_GamenStatus_0)
        Me.Controls.Add(Me.ocmd_GamenStatus_1)
        Me.Controls.Add(Me.ocmd_GamenStatus_2)
        Me.Controls.Add(Me.ocmd_GamenStatus_3)
        Me.Controls.Add(Me.otxt_WakuJoho)
        Me.Controls.Add(Me.ocsc_ToolButton_5)
        Me.Controls.Add(Me.ocsc_ToolButton_4)
        Me.Controls.Add(Me.ocsc_ToolButton_3)
        Me.Controls.Add(Me.ocsc_ToolButton_2)
        Me.Controls.Add(Me.ocsc_ToolButton_1)
        Me.Controls.Add(Me.ocsc_ToolButton_0)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.Image1_4)
        Me.Controls.Add(Me.Image1_3)
        Me.Controls.Add(Me.Image1_2)
        Me.Controls.Add(Me.Image1_1)
        Me.Controls.Add(Me.Image1_0)
        Me.Controls.Add(Me.Label2_0)
        Me.Controls.Add(Me.MainMenu1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.ForeColor = System.Drawing.Color.Black
        Me.Location = New System.Drawing.Point(51, 173)
        Me.Name = "FM_KYM01"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "給与・賞与振込：出金口座情報（一覧）"
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.odbg_ichiran_KYM1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.odat_Ichiran_KYM1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
