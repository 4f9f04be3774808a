Partial Class FM_SIS01
    Inherits PCBank.FBWCommon.BaseForm

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使用して変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FM_SIS01))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ocsc_ToolButtonM_1 = New System.Windows.Forms.Button()
        Me.ocsc_ToolButtonM_0 = New System.Windows.Forms.Button()
        Me.ocsc_ToolButton_3 = New System.Windows.Forms.Button()
        Me.ocsc_ToolButton_1 = New System.Windows.Forms.Button()
        Me.ocsc_ToolButton_0 = New System.Windows.Forms.Button()
        Me.ocsc_ToolButton_2 = New System.Windows.Forms.Button()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.Line1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.Line2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.ocsc_ToolButtonM_2 = New System.Windows.Forms.Button()
        Me.otxt_sum = New PCBank.FBWCommon.Controls.ftrTextBox()
        Me.otim_MergeMsg = New System.Windows.Forms.Timer(Me.components)
        Me.opic_MergeMsg = New System.Windows.Forms.Panel()
        Me.olbl_MergeMsg = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.ocbo_KaisyaCode = New PCBank.FBWCommon.Controls.ftrComboBox()
        Me.otxt_noufuym_1 = New PCBank.FBWCommon.Controls.ftrTextBox()
        Me.otxt_noufuym_0 = New PCBank.FBWCommon.Controls.ftrTextBox()
        Me.otxt_Kigen_0 = New PCBank.FBWCommon.Controls.ftrTextBox()
        Me.otxt_jyusyo_kanji = New PCBank.FBWCommon.Controls.ftrTextBox()
        Me.otxt_jyusyo_kana = New PCBank.FBWCommon.Controls.ftrTextBox()
        Me.ocmd_Kouza = New System.Windows.Forms.Button()
        Me.otxt_FileJoho = New PCBank.FBWCommon.Controls.ftrTextBox()
        Me.otxt_Sakuseisya = New PCBank.FBWCommon.Controls.ftrTextBox()
        Me.otxt_Kigen_1 = New PCBank.FBWCommon.Controls.ftrTextBox()
        Me.otxt_Kigen_2 = New PCBank.FBWCommon.Controls.ftrTextBox()
        Me.olbl_MargeTitle_1 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_MargeTitle_0 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_Memo = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label11 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_DD = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label4 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_0 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label9 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label14 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label8 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label7 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label5 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label3 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label6 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label1 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_Itakusya = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_Kouza_no = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_Kamoku = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_Bank = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_Branch = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_MM = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_1 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_2 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_3 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_7 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_8 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_9 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_10 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_11 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_12 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_16 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_17 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.odat_KaisyaTbl = New System.Windows.Forms.BindingSource(Me.components)
        Me.opic_MergeMsg.SuspendLayout()
        CType(Me.odat_KaisyaTbl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ocsc_ToolButtonM_1
        '
        Me.ocsc_ToolButtonM_1.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButtonM_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButtonM_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_ToolButtonM_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButtonM_1.Image = CType(resources.GetObject("ocsc_ToolButtonM_1.Image"), System.Drawing.Image)
        Me.ocsc_ToolButtonM_1.Location = New System.Drawing.Point(448, 24)
        Me.ocsc_ToolButtonM_1.Name = "ocsc_ToolButtonM_1"
        Me.ocsc_ToolButtonM_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButtonM_1.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButtonM_1.TabIndex = 47
        Me.ocsc_ToolButtonM_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButtonM_1, "キャンセル")
        Me.ocsc_ToolButtonM_1.UseVisualStyleBackColor = False
        Me.ocsc_ToolButtonM_1.Visible = False
        '
        'ocsc_ToolButtonM_0
        '
        Me.ocsc_ToolButtonM_0.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButtonM_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButtonM_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ocsc_ToolButtonM_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButtonM_0.Image = CType(resources.GetObject("ocsc_ToolButtonM_0.Image"), System.Drawing.Image)
        Me.ocsc_ToolButtonM_0.Location = New System.Drawing.Point(408, 24)
        Me.ocsc_ToolButtonM_0.Name = "ocsc_ToolButtonM_0"
        Me.ocsc_ToolButtonM_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButtonM_0.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButtonM_0.TabIndex = 46
        Me.ocsc_ToolButtonM_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButtonM_0, "実行")
        Me.ocsc_ToolButtonM_0.UseVisualStyleBackColor = False
        Me.ocsc_ToolButtonM_0.Visible = False
        '
        'ocsc_ToolButton_3
        '
        Me.ocsc_ToolButton_3.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_ToolButton_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_3.Image = CType(resources.GetObject("ocsc_ToolButton_3.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_3.Location = New System.Drawing.Point(540, 203)
        Me.ocsc_ToolButton_3.Name = "ocsc_ToolButton_3"
        Me.ocsc_ToolButton_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_3.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_3.TabIndex = 14
        Me.ocsc_ToolButton_3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_3, "カレンダー")
        Me.ocsc_ToolButton_3.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_1
        '
        Me.ocsc_ToolButton_1.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_ToolButton_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_1.Image = CType(resources.GetObject("ocsc_ToolButton_1.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_1.Location = New System.Drawing.Point(564, -2)
        Me.ocsc_ToolButton_1.Name = "ocsc_ToolButton_1"
        Me.ocsc_ToolButton_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_1.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_1.TabIndex = 13
        Me.ocsc_ToolButton_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_1, "キャンセル")
        Me.ocsc_ToolButton_1.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_0
        '
        Me.ocsc_ToolButton_0.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_ToolButton_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_0.Image = CType(resources.GetObject("ocsc_ToolButton_0.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_0.Location = New System.Drawing.Point(529, -2)
        Me.ocsc_ToolButton_0.Name = "ocsc_ToolButton_0"
        Me.ocsc_ToolButton_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_0.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_0.TabIndex = 12
        Me.ocsc_ToolButton_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_0, "保存")
        Me.ocsc_ToolButton_0.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_2
        '
        Me.ocsc_ToolButton_2.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_ToolButton_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_2.Image = CType(resources.GetObject("ocsc_ToolButton_2.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_2.Location = New System.Drawing.Point(494, -2)
        Me.ocsc_ToolButton_2.Name = "ocsc_ToolButton_2"
        Me.ocsc_ToolButton_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_2.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_2.TabIndex = 11
        Me.ocsc_ToolButton_2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_2, "保存")
        Me.ocsc_ToolButton_2.UseVisualStyleBackColor = False
        Me.ocsc_ToolButton_2.Visible = False
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Line1, Me.Line2})
        Me.ShapeContainer1.Size = New System.Drawing.Size(600, 385)
        Me.ShapeContainer1.TabIndex = 53
        Me.ShapeContainer1.TabStop = False
        '
        'Line1
        '
        Me.Line1.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line1.Name = "Line1"
        Me.Line1.Visible = False
        Me.Line1.X1 = 64
        Me.Line1.X2 = 600
        Me.Line1.Y1 = 408
        Me.Line1.Y2 = 408
        '
        'Line2
        '
        Me.Line2.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line2.Name = "Line2"
        Me.Line2.Visible = False
        Me.Line2.X1 = 600
        Me.Line2.X2 = 600
        Me.Line2.Y1 = 0
        Me.Line2.Y2 = 408
        '
        'ocsc_ToolButtonM_2
        '
        Me.ocsc_ToolButtonM_2.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButtonM_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButtonM_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ocsc_ToolButtonM_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButtonM_2.Image = CType(resources.GetObject("ocsc_ToolButtonM_2.Image"), System.Drawing.Image)
        Me.ocsc_ToolButtonM_2.Location = New System.Drawing.Point(368, 24)
        Me.ocsc_ToolButtonM_2.Name = "ocsc_ToolButtonM_2"
        Me.ocsc_ToolButtonM_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButtonM_2.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButtonM_2.TabIndex = 51
        Me.ocsc_ToolButtonM_2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ocsc_ToolButtonM_2.UseVisualStyleBackColor = False
        Me.ocsc_ToolButtonM_2.Visible = False
        '
        'otxt_sum
        '
        Me.otxt_sum.AcceptsReturn = True
        Me.otxt_sum.BackColor = System.Drawing.Color.White
        Me.otxt_sum.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_sum.DisabledChangeColor = True
        Me.otxt_sum.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.otxt_sum.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_sum.Location = New System.Drawing.Point(376, 367)
        Me.otxt_sum.MaxLength = 0
        Me.otxt_sum.Multiline = True
        Me.otxt_sum.Name = "otxt_sum"
        Me.otxt_sum.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_sum.ReadOnly = True
        Me.otxt_sum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_sum.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.otxt_sum.Size = New System.Drawing.Size(374, 200)
        Me.otxt_sum.TabIndex = 50
        Me.otxt_sum.Visible = False
        '
        'otim_MergeMsg
        '
        Me.otim_MergeMsg.Enabled = True
        Me.otim_MergeMsg.Interval = 500
        '
        'opic_MergeMsg
        '
        Me.opic_MergeMsg.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.opic_MergeMsg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.opic_MergeMsg.Controls.Add(Me.olbl_MergeMsg)
        Me.opic_MergeMsg.Cursor = System.Windows.Forms.Cursors.Default
        Me.opic_MergeMsg.ForeColor = System.Drawing.SystemColors.WindowText
        Me.opic_MergeMsg.Location = New System.Drawing.Point(512, 287)
        Me.opic_MergeMsg.Name = "opic_MergeMsg"
        Me.opic_MergeMsg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.opic_MergeMsg.Size = New System.Drawing.Size(300, 200)
        Me.opic_MergeMsg.TabIndex = 44
        Me.opic_MergeMsg.TabStop = True
        Me.opic_MergeMsg.Visible = False
        '
        'olbl_MergeMsg
        '
        Me.olbl_MergeMsg.BackColor = System.Drawing.Color.Transparent
        Me.olbl_MergeMsg.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_MergeMsg.Font = New System.Drawing.Font("ＭＳ ゴシック", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_MergeMsg.ForeColor = System.Drawing.Color.Red
        Me.olbl_MergeMsg.Location = New System.Drawing.Point(24, 84)
        Me.olbl_MergeMsg.Name = "olbl_MergeMsg"
        Me.olbl_MergeMsg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_MergeMsg.Size = New System.Drawing.Size(265, 33)
        Me.olbl_MergeMsg.TabIndex = 45
        Me.olbl_MergeMsg.Text = "ファイル結合中です。"
        Me.olbl_MergeMsg.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ocbo_KaisyaCode
        '
        Me.ocbo_KaisyaCode.BackColor = System.Drawing.SystemColors.Window
        Me.ocbo_KaisyaCode.ComboReadOnly = False
        Me.ocbo_KaisyaCode.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocbo_KaisyaCode.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocbo_KaisyaCode.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ocbo_KaisyaCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ocbo_KaisyaCode.Location = New System.Drawing.Point(120, 337)
        Me.ocbo_KaisyaCode.Name = "ocbo_KaisyaCode"
        Me.ocbo_KaisyaCode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocbo_KaisyaCode.Size = New System.Drawing.Size(131, 23)
        Me.ocbo_KaisyaCode.TabIndex = 5
        '
        'otxt_noufuym_1
        '
        Me.otxt_noufuym_1.AcceptsReturn = True
        Me.otxt_noufuym_1.BackColor = System.Drawing.SystemColors.Window
        Me.otxt_noufuym_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_noufuym_1.DisabledChangeColor = True
        Me.otxt_noufuym_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.otxt_noufuym_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_noufuym_1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.otxt_noufuym_1.Location = New System.Drawing.Point(432, 236)
        Me.otxt_noufuym_1.MaxLength = 2
        Me.otxt_noufuym_1.Name = "otxt_noufuym_1"
        Me.otxt_noufuym_1.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_noufuym_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_noufuym_1.Size = New System.Drawing.Size(25, 22)
        Me.otxt_noufuym_1.TabIndex = 10
        Me.otxt_noufuym_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'otxt_noufuym_0
        '
        Me.otxt_noufuym_0.AcceptsReturn = True
        Me.otxt_noufuym_0.BackColor = System.Drawing.SystemColors.Window
        Me.otxt_noufuym_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_noufuym_0.DisabledChangeColor = True
        Me.otxt_noufuym_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.otxt_noufuym_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_noufuym_0.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.otxt_noufuym_0.Location = New System.Drawing.Point(380, 236)
        Me.otxt_noufuym_0.MaxLength = 2
        Me.otxt_noufuym_0.Name = "otxt_noufuym_0"
        Me.otxt_noufuym_0.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_noufuym_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_noufuym_0.Size = New System.Drawing.Size(25, 22)
        Me.otxt_noufuym_0.TabIndex = 9
        Me.otxt_noufuym_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'otxt_Kigen_0
        '
        Me.otxt_Kigen_0.AcceptsReturn = True
        Me.otxt_Kigen_0.BackColor = System.Drawing.SystemColors.Window
        Me.otxt_Kigen_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_Kigen_0.DisabledChangeColor = True
        Me.otxt_Kigen_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.otxt_Kigen_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_Kigen_0.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.otxt_Kigen_0.Location = New System.Drawing.Point(380, 209)
        Me.otxt_Kigen_0.MaxLength = 2
        Me.otxt_Kigen_0.Name = "otxt_Kigen_0"
        Me.otxt_Kigen_0.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_Kigen_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_Kigen_0.Size = New System.Drawing.Size(25, 22)
        Me.otxt_Kigen_0.TabIndex = 6
        Me.otxt_Kigen_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'otxt_jyusyo_kanji
        '
        Me.otxt_jyusyo_kanji.AcceptsReturn = True
        Me.otxt_jyusyo_kanji.BackColor = System.Drawing.SystemColors.Window
        Me.otxt_jyusyo_kanji.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_jyusyo_kanji.DisabledChangeColor = True
        Me.otxt_jyusyo_kanji.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.otxt_jyusyo_kanji.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_jyusyo_kanji.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.otxt_jyusyo_kanji.Location = New System.Drawing.Point(120, 100)
        Me.otxt_jyusyo_kanji.MaxLength = 50
        Me.otxt_jyusyo_kanji.Name = "otxt_jyusyo_kanji"
        Me.otxt_jyusyo_kanji.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_jyusyo_kanji.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_jyusyo_kanji.Size = New System.Drawing.Size(453, 22)
        Me.otxt_jyusyo_kanji.TabIndex = 1
        '
        'otxt_jyusyo_kana
        '
        Me.otxt_jyusyo_kana.AcceptsReturn = True
        Me.otxt_jyusyo_kana.BackColor = System.Drawing.SystemColors.Window
        Me.otxt_jyusyo_kana.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_jyusyo_kana.DisabledChangeColor = True
        Me.otxt_jyusyo_kana.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.otxt_jyusyo_kana.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_jyusyo_kana.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.otxt_jyusyo_kana.Location = New System.Drawing.Point(120, 75)
        Me.otxt_jyusyo_kana.MaxLength = 50
        Me.otxt_jyusyo_kana.Name = "otxt_jyusyo_kana"
        Me.otxt_jyusyo_kana.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_jyusyo_kana.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_jyusyo_kana.Size = New System.Drawing.Size(453, 22)
        Me.otxt_jyusyo_kana.TabIndex = 0
        '
        'ocmd_Kouza
        '
        Me.ocmd_Kouza.BackColor = System.Drawing.SystemColors.Control
        Me.ocmd_Kouza.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocmd_Kouza.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocmd_Kouza.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocmd_Kouza.Location = New System.Drawing.Point(120, 180)
        Me.ocmd_Kouza.Name = "ocmd_Kouza"
        Me.ocmd_Kouza.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocmd_Kouza.Size = New System.Drawing.Size(100, 23)
        Me.ocmd_Kouza.TabIndex = 4
        Me.ocmd_Kouza.Text = "口座一覧(&K)"
        Me.ocmd_Kouza.UseVisualStyleBackColor = False
        '
        'otxt_FileJoho
        '
        Me.otxt_FileJoho.AcceptsReturn = True
        Me.otxt_FileJoho.BackColor = System.Drawing.SystemColors.Window
        Me.otxt_FileJoho.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_FileJoho.DisabledChangeColor = True
        Me.otxt_FileJoho.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.otxt_FileJoho.ForeColor = System.Drawing.Color.Black
        Me.otxt_FileJoho.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.otxt_FileJoho.Location = New System.Drawing.Point(120, 126)
        Me.otxt_FileJoho.MaxLength = 20
        Me.otxt_FileJoho.Name = "otxt_FileJoho"
        Me.otxt_FileJoho.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_FileJoho.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_FileJoho.Size = New System.Drawing.Size(205, 22)
        Me.otxt_FileJoho.TabIndex = 2
        '
        'otxt_Sakuseisya
        '
        Me.otxt_Sakuseisya.AcceptsReturn = True
        Me.otxt_Sakuseisya.BackColor = System.Drawing.SystemColors.Window
        Me.otxt_Sakuseisya.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_Sakuseisya.DisabledChangeColor = True
        Me.otxt_Sakuseisya.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.otxt_Sakuseisya.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_Sakuseisya.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.otxt_Sakuseisya.Location = New System.Drawing.Point(120, 152)
        Me.otxt_Sakuseisya.MaxLength = 30
        Me.otxt_Sakuseisya.Name = "otxt_Sakuseisya"
        Me.otxt_Sakuseisya.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_Sakuseisya.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_Sakuseisya.Size = New System.Drawing.Size(277, 22)
        Me.otxt_Sakuseisya.TabIndex = 3
        '
        'otxt_Kigen_1
        '
        Me.otxt_Kigen_1.AcceptsReturn = True
        Me.otxt_Kigen_1.BackColor = System.Drawing.SystemColors.Window
        Me.otxt_Kigen_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_Kigen_1.DisabledChangeColor = True
        Me.otxt_Kigen_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.otxt_Kigen_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_Kigen_1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.otxt_Kigen_1.Location = New System.Drawing.Point(432, 209)
        Me.otxt_Kigen_1.MaxLength = 2
        Me.otxt_Kigen_1.Name = "otxt_Kigen_1"
        Me.otxt_Kigen_1.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_Kigen_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_Kigen_1.Size = New System.Drawing.Size(25, 22)
        Me.otxt_Kigen_1.TabIndex = 7
        Me.otxt_Kigen_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'otxt_Kigen_2
        '
        Me.otxt_Kigen_2.AcceptsReturn = True
        Me.otxt_Kigen_2.BackColor = System.Drawing.SystemColors.Window
        Me.otxt_Kigen_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_Kigen_2.DisabledChangeColor = True
        Me.otxt_Kigen_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.otxt_Kigen_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_Kigen_2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.otxt_Kigen_2.Location = New System.Drawing.Point(484, 209)
        Me.otxt_Kigen_2.MaxLength = 2
        Me.otxt_Kigen_2.Name = "otxt_Kigen_2"
        Me.otxt_Kigen_2.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_Kigen_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_Kigen_2.Size = New System.Drawing.Size(25, 22)
        Me.otxt_Kigen_2.TabIndex = 8
        Me.otxt_Kigen_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'olbl_MargeTitle_1
        '
        Me.olbl_MargeTitle_1.AutoSize = True
        Me.olbl_MargeTitle_1.BackColor = System.Drawing.Color.Transparent
        Me.olbl_MargeTitle_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_MargeTitle_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_MargeTitle_1.ForeColor = System.Drawing.Color.Red
        Me.olbl_MargeTitle_1.Location = New System.Drawing.Point(16, 56)
        Me.olbl_MargeTitle_1.Name = "olbl_MargeTitle_1"
        Me.olbl_MargeTitle_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_MargeTitle_1.Size = New System.Drawing.Size(277, 13)
        Me.olbl_MargeTitle_1.TabIndex = 49
        Me.olbl_MargeTitle_1.Text = "内容をご確認の上、実行してください。"
        Me.olbl_MargeTitle_1.Visible = False
        '
        'olbl_MargeTitle_0
        '
        Me.olbl_MargeTitle_0.AutoSize = True
        Me.olbl_MargeTitle_0.BackColor = System.Drawing.Color.Transparent
        Me.olbl_MargeTitle_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_MargeTitle_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_MargeTitle_0.ForeColor = System.Drawing.Color.Red
        Me.olbl_MargeTitle_0.Location = New System.Drawing.Point(16, 40)
        Me.olbl_MargeTitle_0.Name = "olbl_MargeTitle_0"
        Me.olbl_MargeTitle_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_MargeTitle_0.Size = New System.Drawing.Size(412, 13)
        Me.olbl_MargeTitle_0.TabIndex = 48
        Me.olbl_MargeTitle_0.Text = "最初に選択したファイルの出金口座情報を表示しています。"
        Me.olbl_MargeTitle_0.Visible = False
        '
        'olbl_Memo
        '
        Me.olbl_Memo.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Memo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Memo.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Memo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Memo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Memo.Location = New System.Drawing.Point(255, 337)
        Me.olbl_Memo.Name = "olbl_Memo"
        Me.olbl_Memo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Memo.Size = New System.Drawing.Size(254, 22)
        Me.olbl_Memo.TabIndex = 40
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(550, 129)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(23, 15)
        Me.Label11.TabIndex = 43
        Me.Label11.Text = "日"
        '
        'olbl_DD
        '
        Me.olbl_DD.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_DD.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_DD.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_DD.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_DD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_DD.Location = New System.Drawing.Point(526, 127)
        Me.olbl_DD.Name = "olbl_DD"
        Me.olbl_DD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_DD.Size = New System.Drawing.Size(23, 22)
        Me.olbl_DD.TabIndex = 42
        Me.olbl_DD.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(500, 129)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(23, 15)
        Me.Label4.TabIndex = 41
        Me.Label4.Text = "月"
        '
        'Label2_0
        '
        Me.Label2_0.AutoSize = True
        Me.Label2_0.BackColor = System.Drawing.Color.Transparent
        Me.Label2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_0.Location = New System.Drawing.Point(464, 240)
        Me.Label2_0.Name = "Label2_0"
        Me.Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_0.Size = New System.Drawing.Size(23, 15)
        Me.Label2_0.TabIndex = 39
        Me.Label2_0.Text = "月"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(408, 240)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(23, 15)
        Me.Label9.TabIndex = 38
        Me.Label9.Text = "年"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(366, 267)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(231, 15)
        Me.Label14.TabIndex = 37
        Me.Label14.Text = "(年：和暦で入力してください)"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(313, 240)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(71, 15)
        Me.Label8.TabIndex = 36
        Me.Label8.Text = "納付年月"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(408, 213)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(23, 15)
        Me.Label7.TabIndex = 35
        Me.Label7.Text = "年"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(313, 213)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(71, 15)
        Me.Label5.TabIndex = 34
        Me.Label5.Text = "納付期限"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(23, 104)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(103, 15)
        Me.Label3.TabIndex = 33
        Me.Label3.Text = "住所（漢字）"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(23, 79)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(103, 15)
        Me.Label6.TabIndex = 32
        Me.Label6.Text = "住所（カナ）"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(6, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(247, 25)
        Me.Label1.TabIndex = 31
        Me.Label1.Text = "出金口座情報（詳細）"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'olbl_Itakusya
        '
        Me.olbl_Itakusya.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Itakusya.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Itakusya.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Itakusya.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Itakusya.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Itakusya.Location = New System.Drawing.Point(120, 313)
        Me.olbl_Itakusya.Name = "olbl_Itakusya"
        Me.olbl_Itakusya.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Itakusya.Size = New System.Drawing.Size(345, 22)
        Me.olbl_Itakusya.TabIndex = 30
        '
        'olbl_Kouza_no
        '
        Me.olbl_Kouza_no.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Kouza_no.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Kouza_no.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Kouza_no.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Kouza_no.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Kouza_no.Location = New System.Drawing.Point(120, 286)
        Me.olbl_Kouza_no.Name = "olbl_Kouza_no"
        Me.olbl_Kouza_no.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Kouza_no.Size = New System.Drawing.Size(81, 22)
        Me.olbl_Kouza_no.TabIndex = 29
        Me.olbl_Kouza_no.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_Kamoku
        '
        Me.olbl_Kamoku.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Kamoku.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Kamoku.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Kamoku.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Kamoku.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Kamoku.Location = New System.Drawing.Point(120, 260)
        Me.olbl_Kamoku.Name = "olbl_Kamoku"
        Me.olbl_Kamoku.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Kamoku.Size = New System.Drawing.Size(81, 22)
        Me.olbl_Kamoku.TabIndex = 28
        '
        'olbl_Bank
        '
        Me.olbl_Bank.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Bank.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Bank.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Bank.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Bank.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Bank.Location = New System.Drawing.Point(120, 208)
        Me.olbl_Bank.Name = "olbl_Bank"
        Me.olbl_Bank.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Bank.Size = New System.Drawing.Size(171, 22)
        Me.olbl_Bank.TabIndex = 27
        '
        'olbl_Branch
        '
        Me.olbl_Branch.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Branch.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Branch.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Branch.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Branch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Branch.Location = New System.Drawing.Point(120, 234)
        Me.olbl_Branch.Name = "olbl_Branch"
        Me.olbl_Branch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Branch.Size = New System.Drawing.Size(171, 22)
        Me.olbl_Branch.TabIndex = 26
        '
        'olbl_MM
        '
        Me.olbl_MM.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_MM.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_MM.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_MM.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_MM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_MM.Location = New System.Drawing.Point(476, 127)
        Me.olbl_MM.Name = "olbl_MM"
        Me.olbl_MM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_MM.Size = New System.Drawing.Size(23, 22)
        Me.olbl_MM.TabIndex = 25
        Me.olbl_MM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2_1
        '
        Me.Label2_1.AutoSize = True
        Me.Label2_1.BackColor = System.Drawing.Color.Transparent
        Me.Label2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_1.Location = New System.Drawing.Point(15, 130)
        Me.Label2_1.Name = "Label2_1"
        Me.Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_1.Size = New System.Drawing.Size(103, 15)
        Me.Label2_1.TabIndex = 24
        Me.Label2_1.Text = "納付内容メモ"
        Me.Label2_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_2
        '
        Me.Label2_2.AutoSize = True
        Me.Label2_2.BackColor = System.Drawing.Color.Transparent
        Me.Label2_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_2.Location = New System.Drawing.Point(60, 156)
        Me.Label2_2.Name = "Label2_2"
        Me.Label2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_2.Size = New System.Drawing.Size(55, 15)
        Me.Label2_2.TabIndex = 23
        Me.Label2_2.Text = "作成者"
        Me.Label2_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_3
        '
        Me.Label2_3.AutoSize = True
        Me.Label2_3.BackColor = System.Drawing.Color.Transparent
        Me.Label2_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_3.Location = New System.Drawing.Point(428, 129)
        Me.Label2_3.Name = "Label2_3"
        Me.Label2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_3.Size = New System.Drawing.Size(55, 15)
        Me.Label2_3.TabIndex = 22
        Me.Label2_3.Text = "作成日"
        Me.Label2_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_7
        '
        Me.Label2_7.AutoSize = True
        Me.Label2_7.BackColor = System.Drawing.Color.Transparent
        Me.Label2_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_7.Location = New System.Drawing.Point(45, 292)
        Me.Label2_7.Name = "Label2_7"
        Me.Label2_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_7.Size = New System.Drawing.Size(71, 15)
        Me.Label2_7.TabIndex = 21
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
        Me.Label2_8.Location = New System.Drawing.Point(60, 239)
        Me.Label2_8.Name = "Label2_8"
        Me.Label2_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_8.Size = New System.Drawing.Size(55, 15)
        Me.Label2_8.TabIndex = 20
        Me.Label2_8.Text = "支店名"
        Me.Label2_8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_9
        '
        Me.Label2_9.AutoSize = True
        Me.Label2_9.BackColor = System.Drawing.Color.Transparent
        Me.Label2_9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_9.Location = New System.Drawing.Point(15, 318)
        Me.Label2_9.Name = "Label2_9"
        Me.Label2_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_9.Size = New System.Drawing.Size(103, 15)
        Me.Label2_9.TabIndex = 19
        Me.Label2_9.Text = "納付委託者名"
        Me.Label2_9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_10
        '
        Me.Label2_10.AutoSize = True
        Me.Label2_10.BackColor = System.Drawing.Color.Transparent
        Me.Label2_10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_10.Location = New System.Drawing.Point(75, 266)
        Me.Label2_10.Name = "Label2_10"
        Me.Label2_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_10.Size = New System.Drawing.Size(39, 15)
        Me.Label2_10.TabIndex = 18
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
        Me.Label2_11.Location = New System.Drawing.Point(60, 213)
        Me.Label2_11.Name = "Label2_11"
        Me.Label2_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_11.Size = New System.Drawing.Size(55, 15)
        Me.Label2_11.TabIndex = 17
        Me.Label2_11.Text = "銀行名"
        Me.Label2_11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_12
        '
        Me.Label2_12.AutoSize = True
        Me.Label2_12.BackColor = System.Drawing.Color.Transparent
        Me.Label2_12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_12.Location = New System.Drawing.Point(30, 342)
        Me.Label2_12.Name = "Label2_12"
        Me.Label2_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_12.Size = New System.Drawing.Size(87, 15)
        Me.Label2_12.TabIndex = 16
        Me.Label2_12.Text = "会社コード"
        Me.Label2_12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_16
        '
        Me.Label2_16.AutoSize = True
        Me.Label2_16.BackColor = System.Drawing.Color.Transparent
        Me.Label2_16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_16.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_16.Location = New System.Drawing.Point(464, 213)
        Me.Label2_16.Name = "Label2_16"
        Me.Label2_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_16.Size = New System.Drawing.Size(23, 15)
        Me.Label2_16.TabIndex = 15
        Me.Label2_16.Text = "月"
        '
        'Label2_17
        '
        Me.Label2_17.AutoSize = True
        Me.Label2_17.BackColor = System.Drawing.Color.Transparent
        Me.Label2_17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_17.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_17.Location = New System.Drawing.Point(512, 213)
        Me.Label2_17.Name = "Label2_17"
        Me.Label2_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_17.Size = New System.Drawing.Size(23, 15)
        Me.Label2_17.TabIndex = 14
        Me.Label2_17.Text = "日"
        '
        'FM_SIS01
        '
        Me.AcceptButton = Me.ocsc_ToolButton_0
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(600, 385)
        Me.ControlBox = False
        Me.Controls.Add(Me.ocsc_ToolButton_2)
        Me.Controls.Add(Me.ocsc_ToolButtonM_2)
        Me.Controls.Add(Me.otxt_sum)
        Me.Controls.Add(Me.ocsc_ToolButtonM_1)
        Me.Controls.Add(Me.ocsc_ToolButtonM_0)
        Me.Controls.Add(Me.opic_MergeMsg)
        Me.Controls.Add(Me.ocbo_KaisyaCode)
        Me.Controls.Add(Me.otxt_noufuym_1)
        Me.Controls.Add(Me.otxt_noufuym_0)
        Me.Controls.Add(Me.otxt_Kigen_0)
        Me.Controls.Add(Me.otxt_jyusyo_kanji)
        Me.Controls.Add(Me.otxt_jyusyo_kana)
        Me.Controls.Add(Me.ocmd_Kouza)
        Me.Controls.Add(Me.otxt_FileJoho)
        Me.Controls.Add(Me.otxt_Sakuseisya)
        Me.Controls.Add(Me.otxt_Kigen_1)
        Me.Controls.Add(Me.otxt_Kigen_2)
        Me.Controls.Add(Me.ocsc_ToolButton_3)
        Me.Controls.Add(Me.ocsc_ToolButton_1)
        Me.Controls.Add(Me.ocsc_ToolButton_0)
        Me.Controls.Add(Me.olbl_MargeTitle_1)
        Me.Controls.Add(Me.olbl_MargeTitle_0)
        Me.Controls.Add(Me.olbl_Memo)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.olbl_DD)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2_0)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.olbl_Itakusya)
        Me.Controls.Add(Me.olbl_Kouza_no)
        Me.Controls.Add(Me.olbl_Kamoku)
        Me.Controls.Add(Me.olbl_Bank)
        Me.Controls.Add(Me.olbl_Branch)
        Me.Controls.Add(Me.olbl_MM)
        Me.Controls.Add(Me.Label2_1)
        Me.Controls.Add(Me.Label2_2)
        Me.Controls.Add(Me.Label2_3)
        Me.Controls.Add(Me.Label2_7)
        Me.Controls.Add(Me.Label2_8)
        Me.Controls.Add(Me.Label2_9)
        Me.Controls.Add(Me.Label2_10)
        Me.Controls.Add(Me.Label2_11)
        Me.Controls.Add(Me.Label2_12)
        Me.Controls.Add(Me.Label2_16)
        Me.Controls.Add(Me.Label2_17)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(26, 96)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FM_SIS01"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "個人地方税：出金口座情報（詳細）"
        Me.opic_MergeMsg.ResumeLayout(False)
        CType(Me.odat_KaisyaTbl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
