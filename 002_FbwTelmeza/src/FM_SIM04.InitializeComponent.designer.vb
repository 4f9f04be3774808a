Partial Class FM_SIM04
    Inherits PCBank.FBWCommon.BaseForm

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FM_SIM04))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ocsc_toolButton_4 = New System.Windows.Forms.Button
        Me.ocsc_toolButton_3 = New System.Windows.Forms.Button
        Me.ocsc_toolButton_2 = New System.Windows.Forms.Button
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip
        Me.m_file = New System.Windows.Forms.ToolStripMenuItem
        Me.m_Meisai = New System.Windows.Forms.ToolStripMenuItem
        Me.m_Bar2 = New System.Windows.Forms.ToolStripSeparator
        Me.m_Print = New System.Windows.Forms.ToolStripMenuItem
        Me.m_Bar0 = New System.Windows.Forms.ToolStripSeparator
        Me.m_End = New System.Windows.Forms.ToolStripMenuItem
        Me.ossc_OK = New System.Windows.Forms.Button
        Me.ocmd_GamenStatus_5 = New System.Windows.Forms.Button
        Me.ocmd_GamenStatus_0 = New System.Windows.Forms.Button
        Me.ocmd_GamenStatus_1 = New System.Windows.Forms.Button
        Me.ocmd_GamenStatus_2 = New System.Windows.Forms.Button
        Me.ocmd_GamenStatus_3 = New System.Windows.Forms.Button
        Me.ocmd_GamenStatus_4 = New System.Windows.Forms.Button
        Me.Frame1_1 = New System.Windows.Forms.GroupBox
        Me.olbl_Gou_Kin = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Kyoyo_Kin = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Taisyoku_Kin = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Kyuyo_Ken = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Taisyoku_Ken = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Gou_Ken = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Total = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label31 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label30 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_17 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_13 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_12 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label29 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_11 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label25 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_10 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label23 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_7 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label21 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_0 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label7 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Frame1_0 = New System.Windows.Forms.GroupBox
        Me.olbl_ItakuNm_Kanji = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_BranchCd = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_BankCd = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Noufu_Nendo = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label17 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Noufu_Kigen = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label13 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label12 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_KaisyaCd = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label10 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_ItakuNm_Kana = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_KouzaNo = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Kamoku = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Branch = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Bank = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_16 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_14 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_9 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_8 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_6 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.ocsc_toolButton_1 = New System.Windows.Forms.Button
        Me.ocsc_toolButton_0 = New System.Windows.Forms.Button
        Me.otxt_WakuJoho = New PCBank.FBWCommon.Controls.ftrTextBox
        Me.otxt_WakuKakunin = New PCBank.FBWCommon.Controls.ftrTextBox
        Me.Image1_4 = New System.Windows.Forms.PictureBox
        Me.Image1_3 = New System.Windows.Forms.PictureBox
        Me.Image1_2 = New System.Windows.Forms.PictureBox
        Me.Image1_1 = New System.Windows.Forms.PictureBox
        Me.Image1_0 = New System.Windows.Forms.PictureBox
        Me.Label9 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_DD = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label6 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_wk_flg = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_jyusyo_kanji = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_jyusyo_kana = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label5 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label3 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label4 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_3 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Status = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_MM = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_5 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Sakuseisya = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_4 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Filenaiyo = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label1 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_1 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.odat_Kakunin = New System.Windows.Forms.BindingSource(Me.components)
        Me.MainMenu1.SuspendLayout()
        Me.Frame1_1.SuspendLayout()
        Me.Frame1_0.SuspendLayout()
        CType(Me.Image1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.odat_Kakunin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ocsc_toolButton_4
        '
        Me.ocsc_toolButton_4.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_toolButton_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_toolButton_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_toolButton_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_toolButton_4.Image = CType(resources.GetObject("ocsc_toolButton_4.Image"), System.Drawing.Image)
        Me.ocsc_toolButton_4.Location = New System.Drawing.Point(589, 24)
        Me.ocsc_toolButton_4.Name = "ocsc_toolButton_4"
        Me.ocsc_toolButton_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_toolButton_4.Size = New System.Drawing.Size(33, 33)
        Me.ocsc_toolButton_4.TabIndex = 3
        Me.ocsc_toolButton_4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_toolButton_4, "メニューへ")
        Me.ocsc_toolButton_4.UseVisualStyleBackColor = False
        '
        'ocsc_toolButton_3
        '
        Me.ocsc_toolButton_3.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_toolButton_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_toolButton_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_toolButton_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_toolButton_3.Image = CType(resources.GetObject("ocsc_toolButton_3.Image"), System.Drawing.Image)
        Me.ocsc_toolButton_3.Location = New System.Drawing.Point(285, 60)
        Me.ocsc_toolButton_3.Name = "ocsc_toolButton_3"
        Me.ocsc_toolButton_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_toolButton_3.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_toolButton_3.TabIndex = 2
        Me.ocsc_toolButton_3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_toolButton_3, "プリント")
        Me.ocsc_toolButton_3.UseVisualStyleBackColor = False
        '
        'ocsc_toolButton_2
        '
        Me.ocsc_toolButton_2.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_toolButton_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_toolButton_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_toolButton_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_toolButton_2.Image = CType(resources.GetObject("ocsc_toolButton_2.Image"), System.Drawing.Image)
        Me.ocsc_toolButton_2.Location = New System.Drawing.Point(250, 60)
        Me.ocsc_toolButton_2.Name = "ocsc_toolButton_2"
        Me.ocsc_toolButton_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_toolButton_2.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_toolButton_2.TabIndex = 1
        Me.ocsc_toolButton_2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_toolButton_2, "明細確認")
        Me.ocsc_toolButton_2.UseVisualStyleBackColor = False
        '
        'MainMenu1
        '
        Me.MainMenu1.BackColor = System.Drawing.SystemColors.Menu
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_file})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(632, 24)
        Me.MainMenu1.TabIndex = 80
        '
        'm_file
        '
        Me.m_file.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_Meisai, Me.m_Bar2, Me.m_Print, Me.m_Bar0, Me.m_End})
        Me.m_file.ForeColor = System.Drawing.SystemColors.ControlText
        Me.m_file.Name = "m_file"
        Me.m_file.Size = New System.Drawing.Size(63, 20)
        Me.m_file.Text = "ﾌｧｲﾙ(&F)"
        '
        'm_Meisai
        '
        Me.m_Meisai.Name = "m_Meisai"
        Me.m_Meisai.Size = New System.Drawing.Size(136, 22)
        Me.m_Meisai.Text = "一覧へ(&M)"
        '
        'm_Bar2
        '
        Me.m_Bar2.Name = "m_Bar2"
        Me.m_Bar2.Size = New System.Drawing.Size(133, 6)
        '
        'm_Print
        '
        Me.m_Print.Name = "m_Print"
        Me.m_Print.Size = New System.Drawing.Size(136, 22)
        Me.m_Print.Text = "プリント(&P)"
        '
        'm_Bar0
        '
        Me.m_Bar0.Name = "m_Bar0"
        Me.m_Bar0.Size = New System.Drawing.Size(133, 6)
        '
        'm_End
        '
        Me.m_End.Name = "m_End"
        Me.m_End.Size = New System.Drawing.Size(136, 22)
        Me.m_End.Text = "メニューへ(&X)"
        '
        'ossc_OK
        '
        Me.ossc_OK.BackColor = System.Drawing.SystemColors.Control
        Me.ossc_OK.Cursor = System.Windows.Forms.Cursors.Default
        Me.ossc_OK.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ossc_OK.ForeColor = System.Drawing.Color.Red
        Me.ossc_OK.Location = New System.Drawing.Point(550, 94)
        Me.ossc_OK.Name = "ossc_OK"
        Me.ossc_OK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ossc_OK.Size = New System.Drawing.Size(76, 25)
        Me.ossc_OK.TabIndex = 0
        Me.ossc_OK.Text = "確 認(&O)"
        Me.ossc_OK.UseVisualStyleBackColor = False
        '
        'ocmd_GamenStatus_5
        '
        Me.ocmd_GamenStatus_5.BackColor = System.Drawing.SystemColors.Control
        Me.ocmd_GamenStatus_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocmd_GamenStatus_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocmd_GamenStatus_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocmd_GamenStatus_5.Location = New System.Drawing.Point(467, 28)
        Me.ocmd_GamenStatus_5.Name = "ocmd_GamenStatus_5"
        Me.ocmd_GamenStatus_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocmd_GamenStatus_5.Size = New System.Drawing.Size(67, 24)
        Me.ocmd_GamenStatus_5.TabIndex = 8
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
        Me.ocmd_GamenStatus_0.TabIndex = 4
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
        Me.ocmd_GamenStatus_1.Size = New System.Drawing.Size(82, 24)
        Me.ocmd_GamenStatus_1.TabIndex = 5
        Me.ocmd_GamenStatus_1.Text = "納付先明細"
        Me.ocmd_GamenStatus_1.UseVisualStyleBackColor = False
        '
        'ocmd_GamenStatus_2
        '
        Me.ocmd_GamenStatus_2.BackColor = System.Drawing.SystemColors.Control
        Me.ocmd_GamenStatus_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocmd_GamenStatus_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocmd_GamenStatus_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocmd_GamenStatus_2.Location = New System.Drawing.Point(251, 28)
        Me.ocmd_GamenStatus_2.Name = "ocmd_GamenStatus_2"
        Me.ocmd_GamenStatus_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocmd_GamenStatus_2.Size = New System.Drawing.Size(44, 24)
        Me.ocmd_GamenStatus_2.TabIndex = 9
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
        Me.ocmd_GamenStatus_3.Location = New System.Drawing.Point(331, 28)
        Me.ocmd_GamenStatus_3.Name = "ocmd_GamenStatus_3"
        Me.ocmd_GamenStatus_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocmd_GamenStatus_3.Size = New System.Drawing.Size(44, 24)
        Me.ocmd_GamenStatus_3.TabIndex = 6
        Me.ocmd_GamenStatus_3.Text = "送信"
        Me.ocmd_GamenStatus_3.UseVisualStyleBackColor = False
        '
        'ocmd_GamenStatus_4
        '
        Me.ocmd_GamenStatus_4.BackColor = System.Drawing.SystemColors.Control
        Me.ocmd_GamenStatus_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocmd_GamenStatus_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocmd_GamenStatus_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocmd_GamenStatus_4.Location = New System.Drawing.Point(399, 28)
        Me.ocmd_GamenStatus_4.Name = "ocmd_GamenStatus_4"
        Me.ocmd_GamenStatus_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocmd_GamenStatus_4.Size = New System.Drawing.Size(44, 24)
        Me.ocmd_GamenStatus_4.TabIndex = 7
        Me.ocmd_GamenStatus_4.Text = "照会"
        Me.ocmd_GamenStatus_4.UseVisualStyleBackColor = False
        '
        'Frame1_1
        '
        Me.Frame1_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Frame1_1.Controls.Add(Me.olbl_Gou_Kin)
        Me.Frame1_1.Controls.Add(Me.olbl_Kyoyo_Kin)
        Me.Frame1_1.Controls.Add(Me.olbl_Taisyoku_Kin)
        Me.Frame1_1.Controls.Add(Me.olbl_Kyuyo_Ken)
        Me.Frame1_1.Controls.Add(Me.olbl_Taisyoku_Ken)
        Me.Frame1_1.Controls.Add(Me.olbl_Gou_Ken)
        Me.Frame1_1.Controls.Add(Me.olbl_Total)
        Me.Frame1_1.Controls.Add(Me.Label31)
        Me.Frame1_1.Controls.Add(Me.Label30)
        Me.Frame1_1.Controls.Add(Me.Label2_17)
        Me.Frame1_1.Controls.Add(Me.Label2_13)
        Me.Frame1_1.Controls.Add(Me.Label2_12)
        Me.Frame1_1.Controls.Add(Me.Label29)
        Me.Frame1_1.Controls.Add(Me.Label2_11)
        Me.Frame1_1.Controls.Add(Me.Label25)
        Me.Frame1_1.Controls.Add(Me.Label2_10)
        Me.Frame1_1.Controls.Add(Me.Label23)
        Me.Frame1_1.Controls.Add(Me.Label2_7)
        Me.Frame1_1.Controls.Add(Me.Label21)
        Me.Frame1_1.Controls.Add(Me.Label2_0)
        Me.Frame1_1.Controls.Add(Me.Label7)
        Me.Frame1_1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Frame1_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Frame1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1_1.Location = New System.Drawing.Point(12, 328)
        Me.Frame1_1.Name = "Frame1_1"
        Me.Frame1_1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1_1.Size = New System.Drawing.Size(602, 109)
        Me.Frame1_1.TabIndex = 47
        Me.Frame1_1.TabStop = False
        Me.Frame1_1.Text = "合計情報"
        '
        'olbl_Gou_Kin
        '
        Me.olbl_Gou_Kin.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Gou_Kin.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Gou_Kin.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Gou_Kin.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Gou_Kin.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Gou_Kin.Location = New System.Drawing.Point(376, 60)
        Me.olbl_Gou_Kin.Name = "olbl_Gou_Kin"
        Me.olbl_Gou_Kin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Gou_Kin.Size = New System.Drawing.Size(130, 22)
        Me.olbl_Gou_Kin.TabIndex = 60
        Me.olbl_Gou_Kin.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_Kyoyo_Kin
        '
        Me.olbl_Kyoyo_Kin.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Kyoyo_Kin.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Kyoyo_Kin.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Kyoyo_Kin.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Kyoyo_Kin.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Kyoyo_Kin.Location = New System.Drawing.Point(376, 12)
        Me.olbl_Kyoyo_Kin.Name = "olbl_Kyoyo_Kin"
        Me.olbl_Kyoyo_Kin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Kyoyo_Kin.Size = New System.Drawing.Size(130, 22)
        Me.olbl_Kyoyo_Kin.TabIndex = 68
        Me.olbl_Kyoyo_Kin.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_Taisyoku_Kin
        '
        Me.olbl_Taisyoku_Kin.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Taisyoku_Kin.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Taisyoku_Kin.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Taisyoku_Kin.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Taisyoku_Kin.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Taisyoku_Kin.Location = New System.Drawing.Point(376, 36)
        Me.olbl_Taisyoku_Kin.Name = "olbl_Taisyoku_Kin"
        Me.olbl_Taisyoku_Kin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Taisyoku_Kin.Size = New System.Drawing.Size(130, 22)
        Me.olbl_Taisyoku_Kin.TabIndex = 57
        Me.olbl_Taisyoku_Kin.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_Kyuyo_Ken
        '
        Me.olbl_Kyuyo_Ken.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Kyuyo_Ken.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Kyuyo_Ken.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Kyuyo_Ken.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Kyuyo_Ken.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Kyuyo_Ken.Location = New System.Drawing.Point(168, 12)
        Me.olbl_Kyuyo_Ken.Name = "olbl_Kyuyo_Ken"
        Me.olbl_Kyuyo_Ken.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Kyuyo_Ken.Size = New System.Drawing.Size(81, 22)
        Me.olbl_Kyuyo_Ken.TabIndex = 67
        Me.olbl_Kyuyo_Ken.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_Taisyoku_Ken
        '
        Me.olbl_Taisyoku_Ken.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Taisyoku_Ken.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Taisyoku_Ken.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Taisyoku_Ken.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Taisyoku_Ken.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Taisyoku_Ken.Location = New System.Drawing.Point(168, 36)
        Me.olbl_Taisyoku_Ken.Name = "olbl_Taisyoku_Ken"
        Me.olbl_Taisyoku_Ken.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Taisyoku_Ken.Size = New System.Drawing.Size(81, 22)
        Me.olbl_Taisyoku_Ken.TabIndex = 54
        Me.olbl_Taisyoku_Ken.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_Gou_Ken
        '
        Me.olbl_Gou_Ken.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Gou_Ken.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Gou_Ken.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Gou_Ken.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Gou_Ken.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Gou_Ken.Location = New System.Drawing.Point(168, 60)
        Me.olbl_Gou_Ken.Name = "olbl_Gou_Ken"
        Me.olbl_Gou_Ken.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Gou_Ken.Size = New System.Drawing.Size(81, 22)
        Me.olbl_Gou_Ken.TabIndex = 51
        Me.olbl_Gou_Ken.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_Total
        '
        Me.olbl_Total.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Total.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Total.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Total.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Total.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Total.Location = New System.Drawing.Point(168, 84)
        Me.olbl_Total.Name = "olbl_Total"
        Me.olbl_Total.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Total.Size = New System.Drawing.Size(81, 22)
        Me.olbl_Total.TabIndex = 48
        Me.olbl_Total.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label31.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(97, 16)
        Me.Label31.Name = "Label31"
        Me.Label31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label31.Size = New System.Drawing.Size(71, 15)
        Me.Label31.TabIndex = 66
        Me.Label31.Text = "給与件数"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label30.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.Location = New System.Drawing.Point(305, 16)
        Me.Label30.Name = "Label30"
        Me.Label30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label30.Size = New System.Drawing.Size(71, 15)
        Me.Label30.TabIndex = 65
        Me.Label30.Text = "給与税額"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_17
        '
        Me.Label2_17.BackColor = System.Drawing.Color.Transparent
        Me.Label2_17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_17.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_17.Location = New System.Drawing.Point(250, 16)
        Me.Label2_17.Name = "Label2_17"
        Me.Label2_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_17.Size = New System.Drawing.Size(19, 15)
        Me.Label2_17.TabIndex = 64
        Me.Label2_17.Text = "件"
        Me.Label2_17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_13
        '
        Me.Label2_13.BackColor = System.Drawing.Color.Transparent
        Me.Label2_13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_13.Location = New System.Drawing.Point(510, 16)
        Me.Label2_13.Name = "Label2_13"
        Me.Label2_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_13.Size = New System.Drawing.Size(19, 15)
        Me.Label2_13.TabIndex = 63
        Me.Label2_13.Text = "円"
        Me.Label2_13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_12
        '
        Me.Label2_12.BackColor = System.Drawing.Color.Transparent
        Me.Label2_12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_12.Location = New System.Drawing.Point(510, 64)
        Me.Label2_12.Name = "Label2_12"
        Me.Label2_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_12.Size = New System.Drawing.Size(19, 15)
        Me.Label2_12.TabIndex = 62
        Me.Label2_12.Text = "円"
        Me.Label2_12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label29.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(306, 64)
        Me.Label29.Name = "Label29"
        Me.Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label29.Size = New System.Drawing.Size(71, 15)
        Me.Label29.TabIndex = 61
        Me.Label29.Text = "合計税額"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_11
        '
        Me.Label2_11.BackColor = System.Drawing.Color.Transparent
        Me.Label2_11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_11.Location = New System.Drawing.Point(510, 40)
        Me.Label2_11.Name = "Label2_11"
        Me.Label2_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_11.Size = New System.Drawing.Size(19, 15)
        Me.Label2_11.TabIndex = 59
        Me.Label2_11.Text = "円"
        Me.Label2_11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label25.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(290, 40)
        Me.Label25.Name = "Label25"
        Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label25.Size = New System.Drawing.Size(87, 15)
        Me.Label25.TabIndex = 58
        Me.Label25.Text = "退職者税額"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_10
        '
        Me.Label2_10.BackColor = System.Drawing.Color.Transparent
        Me.Label2_10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_10.Location = New System.Drawing.Point(250, 42)
        Me.Label2_10.Name = "Label2_10"
        Me.Label2_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_10.Size = New System.Drawing.Size(19, 15)
        Me.Label2_10.TabIndex = 56
        Me.Label2_10.Text = "件"
        Me.Label2_10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(80, 40)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(87, 15)
        Me.Label23.TabIndex = 55
        Me.Label23.Text = "退職者件数"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_7
        '
        Me.Label2_7.BackColor = System.Drawing.Color.Transparent
        Me.Label2_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_7.Location = New System.Drawing.Point(250, 64)
        Me.Label2_7.Name = "Label2_7"
        Me.Label2_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_7.Size = New System.Drawing.Size(19, 15)
        Me.Label2_7.TabIndex = 53
        Me.Label2_7.Text = "件"
        Me.Label2_7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(96, 64)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(71, 15)
        Me.Label21.TabIndex = 52
        Me.Label21.Text = "合計件数"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_0
        '
        Me.Label2_0.BackColor = System.Drawing.Color.Transparent
        Me.Label2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_0.Location = New System.Drawing.Point(250, 88)
        Me.Label2_0.Name = "Label2_0"
        Me.Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_0.Size = New System.Drawing.Size(19, 15)
        Me.Label2_0.TabIndex = 50
        Me.Label2_0.Text = "件"
        Me.Label2_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(64, 86)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(103, 15)
        Me.Label7.TabIndex = 49
        Me.Label7.Text = "送信明細件数"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Frame1_0
        '
        Me.Frame1_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Frame1_0.Controls.Add(Me.olbl_ItakuNm_Kanji)
        Me.Frame1_0.Controls.Add(Me.olbl_BranchCd)
        Me.Frame1_0.Controls.Add(Me.olbl_BankCd)
        Me.Frame1_0.Controls.Add(Me.olbl_Noufu_Nendo)
        Me.Frame1_0.Controls.Add(Me.Label17)
        Me.Frame1_0.Controls.Add(Me.olbl_Noufu_Kigen)
        Me.Frame1_0.Controls.Add(Me.Label13)
        Me.Frame1_0.Controls.Add(Me.Label12)
        Me.Frame1_0.Controls.Add(Me.olbl_KaisyaCd)
        Me.Frame1_0.Controls.Add(Me.Label10)
        Me.Frame1_0.Controls.Add(Me.olbl_ItakuNm_Kana)
        Me.Frame1_0.Controls.Add(Me.olbl_KouzaNo)
        Me.Frame1_0.Controls.Add(Me.olbl_Kamoku)
        Me.Frame1_0.Controls.Add(Me.olbl_Branch)
        Me.Frame1_0.Controls.Add(Me.olbl_Bank)
        Me.Frame1_0.Controls.Add(Me.Label2_16)
        Me.Frame1_0.Controls.Add(Me.Label2_14)
        Me.Frame1_0.Controls.Add(Me.Label2_9)
        Me.Frame1_0.Controls.Add(Me.Label2_8)
        Me.Frame1_0.Controls.Add(Me.Label2_6)
        Me.Frame1_0.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Frame1_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Frame1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1_0.Location = New System.Drawing.Point(12, 194)
        Me.Frame1_0.Name = "Frame1_0"
        Me.Frame1_0.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1_0.Size = New System.Drawing.Size(601, 133)
        Me.Frame1_0.TabIndex = 19
        Me.Frame1_0.TabStop = False
        '
        'olbl_ItakuNm_Kanji
        '
        Me.olbl_ItakuNm_Kanji.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_ItakuNm_Kanji.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_ItakuNm_Kanji.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_ItakuNm_Kanji.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_ItakuNm_Kanji.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_ItakuNm_Kanji.Location = New System.Drawing.Point(160, 84)
        Me.olbl_ItakuNm_Kanji.Name = "olbl_ItakuNm_Kanji"
        Me.olbl_ItakuNm_Kanji.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_ItakuNm_Kanji.Size = New System.Drawing.Size(246, 22)
        Me.olbl_ItakuNm_Kanji.TabIndex = 29
        '
        'olbl_BranchCd
        '
        Me.olbl_BranchCd.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_BranchCd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_BranchCd.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_BranchCd.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_BranchCd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_BranchCd.Location = New System.Drawing.Point(408, 36)
        Me.olbl_BranchCd.Name = "olbl_BranchCd"
        Me.olbl_BranchCd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_BranchCd.Size = New System.Drawing.Size(41, 22)
        Me.olbl_BranchCd.TabIndex = 46
        '
        'olbl_BankCd
        '
        Me.olbl_BankCd.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_BankCd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_BankCd.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_BankCd.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_BankCd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_BankCd.Location = New System.Drawing.Point(408, 12)
        Me.olbl_BankCd.Name = "olbl_BankCd"
        Me.olbl_BankCd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_BankCd.Size = New System.Drawing.Size(41, 22)
        Me.olbl_BankCd.TabIndex = 45
        '
        'olbl_Noufu_Nendo
        '
        Me.olbl_Noufu_Nendo.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Noufu_Nendo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Noufu_Nendo.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Noufu_Nendo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Noufu_Nendo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Noufu_Nendo.Location = New System.Drawing.Point(524, 108)
        Me.olbl_Noufu_Nendo.Name = "olbl_Noufu_Nendo"
        Me.olbl_Noufu_Nendo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Noufu_Nendo.Size = New System.Drawing.Size(73, 22)
        Me.olbl_Noufu_Nendo.TabIndex = 44
        Me.olbl_Noufu_Nendo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(442, 112)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(81, 17)
        Me.Label17.TabIndex = 43
        Me.Label17.Text = "納付年月"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_Noufu_Kigen
        '
        Me.olbl_Noufu_Kigen.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Noufu_Kigen.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Noufu_Kigen.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Noufu_Kigen.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Noufu_Kigen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Noufu_Kigen.Location = New System.Drawing.Point(344, 108)
        Me.olbl_Noufu_Kigen.Name = "olbl_Noufu_Kigen"
        Me.olbl_Noufu_Kigen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Noufu_Kigen.Size = New System.Drawing.Size(101, 21)
        Me.olbl_Noufu_Kigen.TabIndex = 42
        Me.olbl_Noufu_Kigen.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(261, 112)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(79, 17)
        Me.Label13.TabIndex = 41
        Me.Label13.Text = "納付期限"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(10, 88)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(151, 15)
        Me.Label12.TabIndex = 40
        Me.Label12.Text = "納付委託者名(漢字)"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_KaisyaCd
        '
        Me.olbl_KaisyaCd.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_KaisyaCd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_KaisyaCd.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_KaisyaCd.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_KaisyaCd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_KaisyaCd.Location = New System.Drawing.Point(160, 108)
        Me.olbl_KaisyaCd.Name = "olbl_KaisyaCd"
        Me.olbl_KaisyaCd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_KaisyaCd.Size = New System.Drawing.Size(93, 22)
        Me.olbl_KaisyaCd.TabIndex = 39
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(10, 112)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(151, 17)
        Me.Label10.TabIndex = 38
        Me.Label10.Text = "会社コード"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_ItakuNm_Kana
        '
        Me.olbl_ItakuNm_Kana.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_ItakuNm_Kana.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_ItakuNm_Kana.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_ItakuNm_Kana.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_ItakuNm_Kana.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_ItakuNm_Kana.Location = New System.Drawing.Point(160, 60)
        Me.olbl_ItakuNm_Kana.Name = "olbl_ItakuNm_Kana"
        Me.olbl_ItakuNm_Kana.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_ItakuNm_Kana.Size = New System.Drawing.Size(333, 22)
        Me.olbl_ItakuNm_Kana.TabIndex = 37
        '
        'olbl_KouzaNo
        '
        Me.olbl_KouzaNo.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_KouzaNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_KouzaNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_KouzaNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_KouzaNo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_KouzaNo.Location = New System.Drawing.Point(524, 36)
        Me.olbl_KouzaNo.Name = "olbl_KouzaNo"
        Me.olbl_KouzaNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_KouzaNo.Size = New System.Drawing.Size(69, 22)
        Me.olbl_KouzaNo.TabIndex = 28
        Me.olbl_KouzaNo.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_Kamoku
        '
        Me.olbl_Kamoku.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Kamoku.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Kamoku.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Kamoku.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Kamoku.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Kamoku.Location = New System.Drawing.Point(524, 12)
        Me.olbl_Kamoku.Name = "olbl_Kamoku"
        Me.olbl_Kamoku.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Kamoku.Size = New System.Drawing.Size(69, 22)
        Me.olbl_Kamoku.TabIndex = 27
        '
        'olbl_Branch
        '
        Me.olbl_Branch.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Branch.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Branch.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Branch.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Branch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Branch.Location = New System.Drawing.Point(236, 36)
        Me.olbl_Branch.Name = "olbl_Branch"
        Me.olbl_Branch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Branch.Size = New System.Drawing.Size(168, 22)
        Me.olbl_Branch.TabIndex = 26
        '
        'olbl_Bank
        '
        Me.olbl_Bank.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Bank.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Bank.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Bank.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Bank.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Bank.Location = New System.Drawing.Point(236, 12)
        Me.olbl_Bank.Name = "olbl_Bank"
        Me.olbl_Bank.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Bank.Size = New System.Drawing.Size(168, 22)
        Me.olbl_Bank.TabIndex = 25
        '
        'Label2_16
        '
        Me.Label2_16.BackColor = System.Drawing.Color.Transparent
        Me.Label2_16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_16.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_16.Location = New System.Drawing.Point(174, 16)
        Me.Label2_16.Name = "Label2_16"
        Me.Label2_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_16.Size = New System.Drawing.Size(60, 17)
        Me.Label2_16.TabIndex = 24
        Me.Label2_16.Text = "銀行名"
        Me.Label2_16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_14
        '
        Me.Label2_14.BackColor = System.Drawing.Color.Transparent
        Me.Label2_14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_14.Location = New System.Drawing.Point(10, 64)
        Me.Label2_14.Name = "Label2_14"
        Me.Label2_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_14.Size = New System.Drawing.Size(151, 15)
        Me.Label2_14.TabIndex = 23
        Me.Label2_14.Text = "納付委託者名(カナ)"
        Me.Label2_14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_9
        '
        Me.Label2_9.BackColor = System.Drawing.Color.Transparent
        Me.Label2_9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_9.Location = New System.Drawing.Point(442, 40)
        Me.Label2_9.Name = "Label2_9"
        Me.Label2_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_9.Size = New System.Drawing.Size(81, 17)
        Me.Label2_9.TabIndex = 22
        Me.Label2_9.Text = "口座番号"
        Me.Label2_9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_8
        '
        Me.Label2_8.BackColor = System.Drawing.Color.Transparent
        Me.Label2_8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_8.Location = New System.Drawing.Point(175, 40)
        Me.Label2_8.Name = "Label2_8"
        Me.Label2_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_8.Size = New System.Drawing.Size(59, 17)
        Me.Label2_8.TabIndex = 21
        Me.Label2_8.Text = "支店名"
        Me.Label2_8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_6
        '
        Me.Label2_6.BackColor = System.Drawing.Color.Transparent
        Me.Label2_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_6.Location = New System.Drawing.Point(442, 16)
        Me.Label2_6.Name = "Label2_6"
        Me.Label2_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_6.Size = New System.Drawing.Size(81, 17)
        Me.Label2_6.TabIndex = 20
        Me.Label2_6.Text = "科目"
        Me.Label2_6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ocsc_toolButton_1
        '
        Me.ocsc_toolButton_1.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_toolButton_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_toolButton_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_toolButton_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_toolButton_1.Location = New System.Drawing.Point(39, 60)
        Me.ocsc_toolButton_1.Name = "ocsc_toolButton_1"
        Me.ocsc_toolButton_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_toolButton_1.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_toolButton_1.TabIndex = 4
        Me.ocsc_toolButton_1.UseVisualStyleBackColor = False
        Me.ocsc_toolButton_1.Visible = False
        '
        'ocsc_toolButton_0
        '
        Me.ocsc_toolButton_0.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_toolButton_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_toolButton_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_toolButton_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_toolButton_0.Location = New System.Drawing.Point(4, 60)
        Me.ocsc_toolButton_0.Name = "ocsc_toolButton_0"
        Me.ocsc_toolButton_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_toolButton_0.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_toolButton_0.TabIndex = 3
        Me.ocsc_toolButton_0.UseVisualStyleBackColor = False
        Me.ocsc_toolButton_0.Visible = False
        '
        'otxt_WakuJoho
        '
        Me.otxt_WakuJoho.AcceptsReturn = True
        Me.otxt_WakuJoho.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.otxt_WakuJoho.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_WakuJoho.DisabledChangeColor = True
        Me.otxt_WakuJoho.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_WakuJoho.Location = New System.Drawing.Point(0, 24)
        Me.otxt_WakuJoho.MaxLength = 0
        Me.otxt_WakuJoho.Multiline = True
        Me.otxt_WakuJoho.Name = "otxt_WakuJoho"
        Me.otxt_WakuJoho.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_WakuJoho.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_WakuJoho.Size = New System.Drawing.Size(101, 32)
        Me.otxt_WakuJoho.TabIndex = 73
        Me.otxt_WakuJoho.TabStop = False
        Me.otxt_WakuJoho.Visible = False
        '
        'otxt_WakuKakunin
        '
        Me.otxt_WakuKakunin.AcceptsReturn = True
        Me.otxt_WakuKakunin.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.otxt_WakuKakunin.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_WakuKakunin.DisabledChangeColor = True
        Me.otxt_WakuKakunin.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_WakuKakunin.Location = New System.Drawing.Point(247, 24)
        Me.otxt_WakuKakunin.MaxLength = 0
        Me.otxt_WakuKakunin.Multiline = True
        Me.otxt_WakuKakunin.Name = "otxt_WakuKakunin"
        Me.otxt_WakuKakunin.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_WakuKakunin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_WakuKakunin.Size = New System.Drawing.Size(52, 32)
        Me.otxt_WakuKakunin.TabIndex = 74
        Me.otxt_WakuKakunin.TabStop = False
        '
        'Image1_4
        '
        Me.Image1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1_4.Enabled = False
        Me.Image1_4.Image = CType(resources.GetObject("Image1_4.Image"), System.Drawing.Image)
        Me.Image1_4.Location = New System.Drawing.Point(443, 28)
        Me.Image1_4.Name = "Image1_4"
        Me.Image1_4.Size = New System.Drawing.Size(24, 24)
        Me.Image1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1_4.TabIndex = 75
        Me.Image1_4.TabStop = False
        '
        'Image1_3
        '
        Me.Image1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1_3.Image = CType(resources.GetObject("Image1_3.Image"), System.Drawing.Image)
        Me.Image1_3.Location = New System.Drawing.Point(299, 24)
        Me.Image1_3.Name = "Image1_3"
        Me.Image1_3.Size = New System.Drawing.Size(32, 32)
        Me.Image1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1_3.TabIndex = 76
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
        Me.Image1_2.TabIndex = 77
        Me.Image1_2.TabStop = False
        '
        'Image1_1
        '
        Me.Image1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1_1.Image = CType(resources.GetObject("Image1_1.Image"), System.Drawing.Image)
        Me.Image1_1.Location = New System.Drawing.Point(101, 24)
        Me.Image1_1.Name = "Image1_1"
        Me.Image1_1.Size = New System.Drawing.Size(32, 32)
        Me.Image1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1_1.TabIndex = 78
        Me.Image1_1.TabStop = False
        '
        'Image1_0
        '
        Me.Image1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1_0.Image = CType(resources.GetObject("Image1_0.Image"), System.Drawing.Image)
        Me.Image1_0.Location = New System.Drawing.Point(375, 28)
        Me.Image1_0.Name = "Image1_0"
        Me.Image1_0.Size = New System.Drawing.Size(24, 24)
        Me.Image1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1_0.TabIndex = 79
        Me.Image1_0.TabStop = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(606, 152)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(19, 21)
        Me.Label9.TabIndex = 72
        Me.Label9.Text = "日"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'olbl_DD
        '
        Me.olbl_DD.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_DD.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_DD.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_DD.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_DD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_DD.Location = New System.Drawing.Point(582, 148)
        Me.olbl_DD.Name = "olbl_DD"
        Me.olbl_DD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_DD.Size = New System.Drawing.Size(23, 22)
        Me.olbl_DD.TabIndex = 71
        Me.olbl_DD.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(560, 152)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(19, 21)
        Me.Label6.TabIndex = 70
        Me.Label6.Text = "月"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'olbl_wk_flg
        '
        Me.olbl_wk_flg.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_wk_flg.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_wk_flg.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_wk_flg.Location = New System.Drawing.Point(154, 66)
        Me.olbl_wk_flg.Name = "olbl_wk_flg"
        Me.olbl_wk_flg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_wk_flg.Size = New System.Drawing.Size(53, 29)
        Me.olbl_wk_flg.TabIndex = 69
        Me.olbl_wk_flg.Visible = False
        '
        'olbl_jyusyo_kanji
        '
        Me.olbl_jyusyo_kanji.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_jyusyo_kanji.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_jyusyo_kanji.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_jyusyo_kanji.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_jyusyo_kanji.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_jyusyo_kanji.Location = New System.Drawing.Point(90, 148)
        Me.olbl_jyusyo_kanji.Name = "olbl_jyusyo_kanji"
        Me.olbl_jyusyo_kanji.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_jyusyo_kanji.Size = New System.Drawing.Size(395, 22)
        Me.olbl_jyusyo_kanji.TabIndex = 36
        '
        'olbl_jyusyo_kana
        '
        Me.olbl_jyusyo_kana.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_jyusyo_kana.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_jyusyo_kana.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_jyusyo_kana.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_jyusyo_kana.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_jyusyo_kana.Location = New System.Drawing.Point(90, 124)
        Me.olbl_jyusyo_kana.Name = "olbl_jyusyo_kana"
        Me.olbl_jyusyo_kana.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_jyusyo_kana.Size = New System.Drawing.Size(441, 22)
        Me.olbl_jyusyo_kana.TabIndex = 35
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(10, 152)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(87, 15)
        Me.Label5.TabIndex = 34
        Me.Label5.Text = "住所(漢字)"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(10, 128)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(87, 15)
        Me.Label3.TabIndex = 33
        Me.Label3.Text = "住所(カナ)"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(0, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(640, 4)
        Me.Label4.TabIndex = 32
        '
        'Label2_3
        '
        Me.Label2_3.BackColor = System.Drawing.Color.Transparent
        Me.Label2_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_3.Location = New System.Drawing.Point(346, 100)
        Me.Label2_3.Name = "Label2_3"
        Me.Label2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_3.Size = New System.Drawing.Size(46, 17)
        Me.Label2_3.TabIndex = 31
        Me.Label2_3.Text = "状態"
        Me.Label2_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_Status
        '
        Me.olbl_Status.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Status.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Status.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Status.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Status.ForeColor = System.Drawing.Color.Red
        Me.olbl_Status.Location = New System.Drawing.Point(399, 96)
        Me.olbl_Status.Name = "olbl_Status"
        Me.olbl_Status.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Status.Size = New System.Drawing.Size(148, 24)
        Me.olbl_Status.TabIndex = 30
        Me.olbl_Status.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'olbl_MM
        '
        Me.olbl_MM.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_MM.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_MM.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_MM.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_MM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_MM.Location = New System.Drawing.Point(536, 148)
        Me.olbl_MM.Name = "olbl_MM"
        Me.olbl_MM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_MM.Size = New System.Drawing.Size(23, 22)
        Me.olbl_MM.TabIndex = 18
        Me.olbl_MM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2_5
        '
        Me.Label2_5.AutoSize = True
        Me.Label2_5.BackColor = System.Drawing.Color.Transparent
        Me.Label2_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_5.Location = New System.Drawing.Point(485, 152)
        Me.Label2_5.Name = "Label2_5"
        Me.Label2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_5.Size = New System.Drawing.Size(55, 15)
        Me.Label2_5.TabIndex = 17
        Me.Label2_5.Text = "作成日"
        Me.Label2_5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_Sakuseisya
        '
        Me.olbl_Sakuseisya.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Sakuseisya.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Sakuseisya.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Sakuseisya.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Sakuseisya.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Sakuseisya.Location = New System.Drawing.Point(371, 172)
        Me.olbl_Sakuseisya.Name = "olbl_Sakuseisya"
        Me.olbl_Sakuseisya.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Sakuseisya.Size = New System.Drawing.Size(246, 22)
        Me.olbl_Sakuseisya.TabIndex = 16
        '
        'Label2_4
        '
        Me.Label2_4.AutoSize = True
        Me.Label2_4.BackColor = System.Drawing.Color.Transparent
        Me.Label2_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_4.Location = New System.Drawing.Point(271, 176)
        Me.Label2_4.Name = "Label2_4"
        Me.Label2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_4.Size = New System.Drawing.Size(103, 15)
        Me.Label2_4.TabIndex = 15
        Me.Label2_4.Text = "データ作成者"
        Me.Label2_4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_Filenaiyo
        '
        Me.olbl_Filenaiyo.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Filenaiyo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Filenaiyo.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Filenaiyo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Filenaiyo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Filenaiyo.Location = New System.Drawing.Point(104, 172)
        Me.olbl_Filenaiyo.Name = "olbl_Filenaiyo"
        Me.olbl_Filenaiyo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Filenaiyo.Size = New System.Drawing.Size(165, 22)
        Me.olbl_Filenaiyo.TabIndex = 14
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(12, 96)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(192, 25)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "納付明細内容確認"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2_1
        '
        Me.Label2_1.AutoSize = True
        Me.Label2_1.BackColor = System.Drawing.Color.Transparent
        Me.Label2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_1.Location = New System.Drawing.Point(9, 176)
        Me.Label2_1.Name = "Label2_1"
        Me.Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_1.Size = New System.Drawing.Size(103, 15)
        Me.Label2_1.TabIndex = 12
        Me.Label2_1.Text = "納付内容メモ"
        Me.Label2_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'FM_SIM04
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(632, 438)
        Me.Controls.Add(Me.olbl_Sakuseisya)
        Me.Controls.Add(Me.ossc_OK)
        Me.Controls.Add(Me.ocmd_GamenStatus_5)
        Me.Controls.Add(Me.ocmd_GamenStatus_0)
        Me.Controls.Add(Me.ocmd_GamenStatus_1)
        Me.Controls.Add(Me.ocmd_GamenStatus_2)
        Me.Controls.Add(Me.ocmd_GamenStatus_3)
        Me.Controls.Add(Me.ocmd_GamenStatus_4)
        Me.Controls.Add(Me.Frame1_1)
        Me.Controls.Add(Me.Frame1_0)
        Me.Controls.Add(Me.ocsc_toolButton_4)
        Me.Controls.Add(Me.ocsc_toolButton_3)
        Me.Controls.Add(Me.ocsc_toolButton_2)
        Me.Controls.Add(Me.ocsc_toolButton_1)
        Me.Controls.Add(Me.ocsc_toolButton_0)
        Me.Controls.Add(Me.otxt_WakuJoho)
        Me.Controls.Add(Me.otxt_WakuKakunin)
        Me.Controls.Add(Me.Image1_4)
        Me.Controls.Add(Me.Image1_3)
        Me.Controls.Add(Me.Image1_2)
        Me.Controls.Add(Me.Image1_1)
        Me.Controls.Add(Me.Image1_0)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.olbl_DD)
        Me.Controls.Add(Me.olbl_wk_flg)
        Me.Controls.Add(Me.olbl_jyusyo_kanji)
        Me.Controls.Add(Me.olbl_jyusyo_kana)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2_3)
        Me.Controls.Add(Me.olbl_Status)
        Me.Controls.Add(Me.olbl_MM)
        Me.Controls.Add(Me.Label2_5)
        Me.Controls.Add(Me.Label2_4)
        Me.Controls.Add(Me.olbl_Filenaiyo)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2_1)
        Me.Controls.Add(Me.MainMenu1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Location = New System.Drawing.Point(99, 151)
        Me.Name = "FM_SIM04"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "個人地方税：納付明細内容確認"
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.Frame1_1.ResumeLayout(False)
        Me.Frame1_1.PerformLayout()
        Me.Frame1_0.ResumeLayout(False)
        CType(Me.Image1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.odat_Kakunin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
