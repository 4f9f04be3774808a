<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FM_IKM08
#Region "Windows フォーム デザイナによって生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'Form は、コンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
    Public WithEvents m_Exit As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents m_File As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_M1 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents m_M4 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents m_M5 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents m_M6 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents m_GamenHyoji As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
	Public WithEvents ocmd_Syukin As System.Windows.Forms.Button
	Public WithEvents ocmd_Meisai As System.Windows.Forms.Button
	Public WithEvents ocmd_Kakunin As System.Windows.Forms.Button
	Public WithEvents ocmd_Henkou As System.Windows.Forms.Button
	Public WithEvents ocbo_Toho As PCBank.FBWCommon.Controls.ftrComboBox
    Public WithEvents ocob_Sikibetu As PCBank.FBWCommon.Controls.ftrComboBox
    Public WithEvents Label6_0 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Aite As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Ginko As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label7_1 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label5_1 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label3_1 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label1_1 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label6_1 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Call As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label18 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Frame1_2 As System.Windows.Forms.GroupBox
	Public WithEvents ocsc_Access_0 As System.Windows.Forms.Button
	Public WithEvents Label17 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Frame1_1 As System.Windows.Forms.GroupBox
    Public WithEvents ocob_Kaisya As PCBank.FBWCommon.Controls.ftrComboBox
    Public WithEvents ocob_Syokai As PCBank.FBWCommon.Controls.ftrComboBox
    Public WithEvents otxt_SiteiBi As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents otxt_SiteiTuki As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents otxt_SosinBi As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents otxt_SosinTuki As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents ocsc_Calendar_1 As System.Windows.Forms.Button
    Public WithEvents ocsc_Calendar_0 As System.Windows.Forms.Button
    Public WithEvents olbl_Memo As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label16 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label15 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label14 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label13 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label12 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label11 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label10 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label9 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label8 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Frame1_0 As System.Windows.Forms.GroupBox
	Public WithEvents ocmd_Hokoku As System.Windows.Forms.Button
    Public WithEvents otxt_WakuJoho As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents ocmd_Syokai As System.Windows.Forms.Button
    Public WithEvents ocmd_Sosin As System.Windows.Forms.Button
    Public WithEvents ocsc_End_0 As System.Windows.Forms.Button
    Public WithEvents Image1_4 As System.Windows.Forms.PictureBox
    Public WithEvents Image1_3 As System.Windows.Forms.PictureBox
    Public WithEvents Image1_0 As System.Windows.Forms.PictureBox
    Public WithEvents olbl_title As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label4 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Image1_1 As System.Windows.Forms.PictureBox
    Public WithEvents Image1_2 As System.Windows.Forms.PictureBox
    '注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
    '変更するには、Windows フォーム デザイナを使用してください。
    'コード エディタは使用しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FM_IKM08))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ocsc_Access_0 = New System.Windows.Forms.Button
        Me.ocsc_Calendar_1 = New System.Windows.Forms.Button
        Me.ocsc_Calendar_0 = New System.Windows.Forms.Button
        Me.ocsc_End_0 = New System.Windows.Forms.Button
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip
        Me.m_File = New System.Windows.Forms.ToolStripMenuItem
        Me.m_Exit = New System.Windows.Forms.ToolStripMenuItem
        Me.m_GamenHyoji = New System.Windows.Forms.ToolStripMenuItem
        Me.m_M1 = New System.Windows.Forms.ToolStripMenuItem
        Me.m_M4 = New System.Windows.Forms.ToolStripMenuItem
        Me.m_M5 = New System.Windows.Forms.ToolStripMenuItem
        Me.m_M6 = New System.Windows.Forms.ToolStripMenuItem
        Me.ocmd_Syukin = New System.Windows.Forms.Button
        Me.ocmd_Meisai = New System.Windows.Forms.Button
        Me.ocmd_Kakunin = New System.Windows.Forms.Button
        Me.ocmd_Henkou = New System.Windows.Forms.Button
        Me.Frame1_2 = New System.Windows.Forms.GroupBox
        Me.ocbo_Toho = New PCBank.FBWCommon.Controls.ftrComboBox
        Me.ocob_Sikibetu = New PCBank.FBWCommon.Controls.ftrComboBox
        Me.Label6_0 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Aite = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Ginko = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label7_1 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label5_1 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label3_1 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label1_1 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label6_1 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Call = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label18 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Frame1_1 = New System.Windows.Forms.GroupBox
        Me.otxt_Ansyo = New PCBank.FBWCommon.Controls.ftrTextBox
        Me.Label17 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Frame1_0 = New System.Windows.Forms.GroupBox
        Me.ocob_Kaisya = New PCBank.FBWCommon.Controls.ftrComboBox
        Me.ocob_Syokai = New PCBank.FBWCommon.Controls.ftrComboBox
        Me.otxt_SiteiBi = New PCBank.FBWCommon.Controls.ftrTextBox
        Me.otxt_SiteiTuki = New PCBank.FBWCommon.Controls.ftrTextBox
        Me.otxt_SosinBi = New PCBank.FBWCommon.Controls.ftrTextBox
        Me.otxt_SosinTuki = New PCBank.FBWCommon.Controls.ftrTextBox
        Me.olbl_Memo = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label16 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label15 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label14 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label13 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label12 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label11 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label10 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label9 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label8 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.ocmd_Hokoku = New System.Windows.Forms.Button
        Me.otxt_WakuJoho = New PCBank.FBWCommon.Controls.ftrTextBox
        Me.ocmd_Syokai = New System.Windows.Forms.Button
        Me.ocmd_Sosin = New System.Windows.Forms.Button
        Me.Image1_4 = New System.Windows.Forms.PictureBox
        Me.Image1_3 = New System.Windows.Forms.PictureBox
        Me.Image1_0 = New System.Windows.Forms.PictureBox
        Me.olbl_title = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label4 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Image1_1 = New System.Windows.Forms.PictureBox
        Me.Image1_2 = New System.Windows.Forms.PictureBox
        Me.MainMenu1.SuspendLayout()
        Me.Frame1_2.SuspendLayout()
        Me.Frame1_1.SuspendLayout()
        Me.Frame1_0.SuspendLayout()
        CType(Me.Image1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ocsc_Access_0
        '
        Me.ocsc_Access_0.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_Access_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_Access_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_Access_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_Access_0.Image = CType(resources.GetObject("ocsc_Access_0.Image"), System.Drawing.Image)
        Me.ocsc_Access_0.Location = New System.Drawing.Point(212, 12)
        Me.ocsc_Access_0.Name = "ocsc_Access_0"
        Me.ocsc_Access_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_Access_0.Size = New System.Drawing.Size(33, 33)
        Me.ocsc_Access_0.TabIndex = 11
        Me.ocsc_Access_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_Access_0, "通信開始")
        Me.ocsc_Access_0.UseVisualStyleBackColor = False
        '
        'ocsc_Calendar_1
        '
        Me.ocsc_Calendar_1.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_Calendar_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_Calendar_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_Calendar_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_Calendar_1.Image = CType(resources.GetObject("ocsc_Calendar_1.Image"), System.Drawing.Image)
        Me.ocsc_Calendar_1.Location = New System.Drawing.Point(454, 84)
        Me.ocsc_Calendar_1.Name = "ocsc_Calendar_1"
        Me.ocsc_Calendar_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_Calendar_1.Size = New System.Drawing.Size(33, 33)
        Me.ocsc_Calendar_1.TabIndex = 9
        Me.ocsc_Calendar_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_Calendar_1, "カレンダー")
        Me.ocsc_Calendar_1.UseVisualStyleBackColor = False
        '
        'ocsc_Calendar_0
        '
        Me.ocsc_Calendar_0.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_Calendar_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_Calendar_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_Calendar_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_Calendar_0.Image = CType(resources.GetObject("ocsc_Calendar_0.Image"), System.Drawing.Image)
        Me.ocsc_Calendar_0.Location = New System.Drawing.Point(212, 84)
        Me.ocsc_Calendar_0.Name = "ocsc_Calendar_0"
        Me.ocsc_Calendar_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_Calendar_0.Size = New System.Drawing.Size(33, 33)
        Me.ocsc_Calendar_0.TabIndex = 6
        Me.ocsc_Calendar_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_Calendar_0, "カレンダー")
        Me.ocsc_Calendar_0.UseVisualStyleBackColor = False
        '
        'ocsc_End_0
        '
        Me.ocsc_End_0.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_End_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_End_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_End_0.Image = CType(resources.GetObject("ocsc_End_0.Image"), System.Drawing.Image)
        Me.ocsc_End_0.Location = New System.Drawing.Point(597, 24)
        Me.ocsc_End_0.Name = "ocsc_End_0"
        Me.ocsc_End_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_End_0.Size = New System.Drawing.Size(33, 33)
        Me.ocsc_End_0.TabIndex = 16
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
        Me.MainMenu1.TabIndex = 39
        '
        'm_File
        '
        Me.m_File.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_Exit})
        Me.m_File.Name = "m_File"
        Me.m_File.Size = New System.Drawing.Size(60, 20)
        Me.m_File.Text = "ﾌｧｲﾙ(&F)"
        '
        'm_Exit
        '
        Me.m_Exit.Name = "m_Exit"
        Me.m_Exit.Size = New System.Drawing.Size(109, 22)
        Me.m_Exit.Text = "終了(&X)"
        '
        'm_GamenHyoji
        '
        Me.m_GamenHyoji.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_M1, Me.m_M4, Me.m_M5, Me.m_M6})
        Me.m_GamenHyoji.Name = "m_GamenHyoji"
        Me.m_GamenHyoji.Size = New System.Drawing.Size(81, 20)
        Me.m_GamenHyoji.Text = "画面表示(&V)"
        Me.m_GamenHyoji.Visible = False
        '
        'm_M1
        '
        Me.m_M1.Name = "m_M1"
        Me.m_M1.Size = New System.Drawing.Size(157, 22)
        Me.m_M1.Text = "承認変更(&H)"
        '
        'm_M4
        '
        Me.m_M4.Name = "m_M4"
        Me.m_M4.Size = New System.Drawing.Size(157, 22)
        Me.m_M4.Text = "出金口座情報(&F)"
        '
        'm_M5
        '
        Me.m_M5.Name = "m_M5"
        Me.m_M5.Size = New System.Drawing.Size(157, 22)
        Me.m_M5.Text = "送信(&S)"
        '
        'm_M6
        '
        Me.m_M6.Name = "m_M6"
        Me.m_M6.Size = New System.Drawing.Size(157, 22)
        Me.m_M6.Text = "照会(&L)"
        '
        'ocmd_Syukin
        '
        Me.ocmd_Syukin.BackColor = System.Drawing.SystemColors.Control
        Me.ocmd_Syukin.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocmd_Syukin.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocmd_Syukin.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocmd_Syukin.Location = New System.Drawing.Point(8, 29)
        Me.ocmd_Syukin.Name = "ocmd_Syukin"
        Me.ocmd_Syukin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocmd_Syukin.Size = New System.Drawing.Size(93, 24)
        Me.ocmd_Syukin.TabIndex = 13
        Me.ocmd_Syukin.Text = "出金口座情報"
        Me.ocmd_Syukin.UseVisualStyleBackColor = False
        '
        'ocmd_Meisai
        '
        Me.ocmd_Meisai.BackColor = System.Drawing.SystemColors.Control
        Me.ocmd_Meisai.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocmd_Meisai.Enabled = False
        Me.ocmd_Meisai.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocmd_Meisai.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocmd_Meisai.Location = New System.Drawing.Point(137, 29)
        Me.ocmd_Meisai.Name = "ocmd_Meisai"
        Me.ocmd_Meisai.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocmd_Meisai.Size = New System.Drawing.Size(81, 24)
        Me.ocmd_Meisai.TabIndex = 17
        Me.ocmd_Meisai.Text = "振込先明細"
        Me.ocmd_Meisai.UseVisualStyleBackColor = False

        '
        'ocmd_Kakunin
        '
        Me.ocmd_Kakunin.BackColor = System.Drawing.SystemColors.Control
        Me.ocmd_Kakunin.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocmd_Kakunin.Enabled = False
        Me.ocmd_Kakunin.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocmd_Kakunin.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocmd_Kakunin.Location = New System.Drawing.Point(254, 29)
        Me.ocmd_Kakunin.Name = "ocmd_Kakunin"
        Me.ocmd_Kakunin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocmd_Kakunin.Size = New System.Drawing.Size(45, 24)
        Me.ocmd_Kakunin.TabIndex = 18
        Me.ocmd_Kakunin.Text = "確認"
        Me.ocmd_Kakunin.UseVisualStyleBackColor = False
        '
        'ocmd_Henkou
        '
        Me.ocmd_Henkou.BackColor = System.Drawing.SystemColors.Control
        Me.ocmd_Henkou.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocmd_Henkou.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocmd_Henkou.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocmd_Henkou.Location = New System.Drawing.Point(496, 64)
        Me.ocmd_Henkou.Name = "ocmd_Henkou"
        Me.ocmd_Henkou.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocmd_Henkou.Size = New System.Drawing.Size(97, 24)
        Me.ocmd_Henkou.TabIndex = 12
        Me.ocmd_Henkou.Text = "承認暗証変更"
        Me.ocmd_Henkou.UseVisualStyleBackColor = False
        Me.ocmd_Henkou.Visible = False
        '
        'Frame1_2
        '
        Me.Frame1_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Frame1_2.Controls.Add(Me.ocbo_Toho)
        Me.Frame1_2.Controls.Add(Me.ocob_Sikibetu)
        Me.Frame1_2.Controls.Add(Me.Label6_0)
        Me.Frame1_2.Controls.Add(Me.olbl_Aite)
        Me.Frame1_2.Controls.Add(Me.olbl_Ginko)
        Me.Frame1_2.Controls.Add(Me.Label7_1)
        Me.Frame1_2.Controls.Add(Me.Label5_1)
        Me.Frame1_2.Controls.Add(Me.Label3_1)
        Me.Frame1_2.Controls.Add(Me.Label1_1)
        Me.Frame1_2.Controls.Add(Me.Label6_1)
        Me.Frame1_2.Controls.Add(Me.olbl_Call)
        Me.Frame1_2.Controls.Add(Me.Label18)
        Me.Frame1_2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Frame1_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Frame1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1_2.Location = New System.Drawing.Point(8, 92)
        Me.Frame1_2.Name = "Frame1_2"
        Me.Frame1_2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1_2.Size = New System.Drawing.Size(613, 161)
        Me.Frame1_2.TabIndex = 0
        Me.Frame1_2.TabStop = False
        '
        'ocbo_Toho
        '
        Me.ocbo_Toho.BackColor = System.Drawing.SystemColors.Window
        Me.ocbo_Toho.ComboReadOnly = False
        Me.ocbo_Toho.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocbo_Toho.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ocbo_Toho.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocbo_Toho.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ocbo_Toho.Location = New System.Drawing.Point(224, 132)
        Me.ocbo_Toho.Name = "ocbo_Toho"
        Me.ocbo_Toho.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocbo_Toho.Size = New System.Drawing.Size(139, 24)
        Me.ocbo_Toho.TabIndex = 1
        '
        'ocob_Sikibetu
        '
        Me.ocob_Sikibetu.BackColor = System.Drawing.SystemColors.Window
        Me.ocob_Sikibetu.ComboReadOnly = False
        Me.ocob_Sikibetu.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocob_Sikibetu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ocob_Sikibetu.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocob_Sikibetu.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ocob_Sikibetu.Items.AddRange(New Object() {"旧住友（東京）", "旧住友（大阪）"})
        Me.ocob_Sikibetu.Location = New System.Drawing.Point(224, 20)
        Me.ocob_Sikibetu.Name = "ocob_Sikibetu"
        Me.ocob_Sikibetu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocob_Sikibetu.Size = New System.Drawing.Size(128, 24)
        Me.ocob_Sikibetu.TabIndex = 0
        '
        'Label6_0
        '
        Me.Label6_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6_0.Location = New System.Drawing.Point(364, 136)
        Me.Label6_0.Name = "Label6_0"
        Me.Label6_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6_0.Size = New System.Drawing.Size(115, 17)
        Me.Label6_0.TabIndex = 46
        Me.Label6_0.Text = "（企業コード）"
        '
        'olbl_Aite
        '
        Me.olbl_Aite.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.olbl_Aite.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Aite.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Aite.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Aite.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Aite.Location = New System.Drawing.Point(224, 48)
        Me.olbl_Aite.Name = "olbl_Aite"
        Me.olbl_Aite.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Aite.Size = New System.Drawing.Size(342, 21)
        Me.olbl_Aite.TabIndex = 44
        '
        'olbl_Ginko
        '
        Me.olbl_Ginko.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.olbl_Ginko.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Ginko.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Ginko.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Ginko.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Ginko.Location = New System.Drawing.Point(224, 104)
        Me.olbl_Ginko.Name = "olbl_Ginko"
        Me.olbl_Ginko.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Ginko.Size = New System.Drawing.Size(126, 21)
        Me.olbl_Ginko.TabIndex = 43
        '
        'Label7_1
        '
        Me.Label7_1.AutoSize = True
        Me.Label7_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7_1.Location = New System.Drawing.Point(24, 108)
        Me.Label7_1.Name = "Label7_1"
        Me.Label7_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7_1.Size = New System.Drawing.Size(183, 15)
        Me.Label7_1.TabIndex = 42
        Me.Label7_1.Text = "銀行センター確認コード"
        '
        'Label5_1
        '
        Me.Label5_1.AutoSize = True
        Me.Label5_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5_1.Location = New System.Drawing.Point(24, 136)
        Me.Label5_1.Name = "Label5_1"
        Me.Label5_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5_1.Size = New System.Drawing.Size(183, 15)
        Me.Label5_1.TabIndex = 41
        Me.Label5_1.Text = "当方センター確認コード"
        '
        'Label3_1
        '
        Me.Label3_1.AutoSize = True
        Me.Label3_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3_1.Location = New System.Drawing.Point(24, 52)
        Me.Label3_1.Name = "Label3_1"
        Me.Label3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3_1.Size = New System.Drawing.Size(119, 15)
        Me.Label3_1.TabIndex = 40
        Me.Label3_1.Text = "相手センター名"
        '
        'Label1_1
        '
        Me.Label1_1.AutoSize = True
        Me.Label1_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1_1.Location = New System.Drawing.Point(24, 24)
        Me.Label1_1.Name = "Label1_1"
        Me.Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1_1.Size = New System.Drawing.Size(119, 15)
        Me.Label1_1.TabIndex = 39
        Me.Label1_1.Text = "照会先センター"
        '
        'Label6_1
        '
        Me.Label6_1.AutoSize = True
        Me.Label6_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6_1.Location = New System.Drawing.Point(24, 80)
        Me.Label6_1.Name = "Label6_1"
        Me.Label6_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6_1.Size = New System.Drawing.Size(71, 15)
        Me.Label6_1.TabIndex = 38
        Me.Label6_1.Text = "コール先"
        '
        'olbl_Call
        '
        Me.olbl_Call.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.olbl_Call.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Call.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Call.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Call.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Call.Location = New System.Drawing.Point(224, 76)
        Me.olbl_Call.Name = "olbl_Call"
        Me.olbl_Call.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Call.Size = New System.Drawing.Size(175, 21)
        Me.olbl_Call.TabIndex = 37
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(12, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(103, 15)
        Me.Label18.TabIndex = 35
        Me.Label18.Text = "［通信情報］"
        '
        'Frame1_1
        '
        Me.Frame1_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Frame1_1.Controls.Add(Me.otxt_Ansyo)
        Me.Frame1_1.Controls.Add(Me.ocsc_Access_0)
        Me.Frame1_1.Controls.Add(Me.Label17)
        Me.Frame1_1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Frame1_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Frame1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1_1.Location = New System.Drawing.Point(8, 384)
        Me.Frame1_1.Name = "Frame1_1"
        Me.Frame1_1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1_1.Size = New System.Drawing.Size(533, 49)
        Me.Frame1_1.TabIndex = 10
        Me.Frame1_1.TabStop = False
        '
        'otxt_Ansyo
        '
        Me.otxt_Ansyo.AcceptsReturn = True
        Me.otxt_Ansyo.BackColor = System.Drawing.Color.White
        Me.otxt_Ansyo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_Ansyo.DisabledChangeColor = True
        Me.otxt_Ansyo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.otxt_Ansyo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_Ansyo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.otxt_Ansyo.Location = New System.Drawing.Point(112, 16)
        Me.otxt_Ansyo.MaxLength = 6
        Me.otxt_Ansyo.Name = "otxt_Ansyo"
        Me.otxt_Ansyo.Offset = New System.Drawing.Point(-3, 0)
        Me.otxt_Ansyo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.otxt_Ansyo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_Ansyo.Size = New System.Drawing.Size(65, 23)
        Me.otxt_Ansyo.TabIndex = 10
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(8, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(103, 15)
        Me.Label17.TabIndex = 34
        Me.Label17.Text = "［通信暗証］"
        '
        'Frame1_0
        '
        Me.Frame1_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Frame1_0.Controls.Add(Me.ocob_Kaisya)
        Me.Frame1_0.Controls.Add(Me.ocob_Syokai)
        Me.Frame1_0.Controls.Add(Me.otxt_SiteiBi)
        Me.Frame1_0.Controls.Add(Me.otxt_SiteiTuki)
        Me.Frame1_0.Controls.Add(Me.otxt_SosinBi)
        Me.Frame1_0.Controls.Add(Me.otxt_SosinTuki)
        Me.Frame1_0.Controls.Add(Me.ocsc_Calendar_1)
        Me.Frame1_0.Controls.Add(Me.ocsc_Calendar_0)
        Me.Frame1_0.Controls.Add(Me.olbl_Memo)
        Me.Frame1_0.Controls.Add(Me.Label16)
        Me.Frame1_0.Controls.Add(Me.Label15)
        Me.Frame1_0.Controls.Add(Me.Label14)
        Me.Frame1_0.Controls.Add(Me.Label13)
        Me.Frame1_0.Controls.Add(Me.Label12)
        Me.Frame1_0.Controls.Add(Me.Label11)
        Me.Frame1_0.Controls.Add(Me.Label10)
        Me.Frame1_0.Controls.Add(Me.Label9)
        Me.Frame1_0.Controls.Add(Me.Label8)
        Me.Frame1_0.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Frame1_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Frame1_0.ForeColor = System.Drawing.Color.Black
        Me.Frame1_0.Location = New System.Drawing.Point(8, 256)
        Me.Frame1_0.Name = "Frame1_0"
        Me.Frame1_0.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1_0.Size = New System.Drawing.Size(533, 125)
        Me.Frame1_0.TabIndex = 2
        Me.Frame1_0.TabStop = False
        '
        'ocob_Kaisya
        '
        Me.ocob_Kaisya.BackColor = System.Drawing.SystemColors.Window
        Me.ocob_Kaisya.ComboReadOnly = False
        Me.ocob_Kaisya.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocob_Kaisya.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocob_Kaisya.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ocob_Kaisya.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ocob_Kaisya.Location = New System.Drawing.Point(112, 20)
        Me.ocob_Kaisya.Name = "ocob_Kaisya"
        Me.ocob_Kaisya.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocob_Kaisya.Size = New System.Drawing.Size(117, 23)
        Me.ocob_Kaisya.TabIndex = 2
        '
        'ocob_Syokai
        '
        Me.ocob_Syokai.BackColor = System.Drawing.SystemColors.Window
        Me.ocob_Syokai.ComboReadOnly = False
        Me.ocob_Syokai.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocob_Syokai.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ocob_Syokai.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocob_Syokai.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ocob_Syokai.Location = New System.Drawing.Point(111, 54)
        Me.ocob_Syokai.Name = "ocob_Syokai"
        Me.ocob_Syokai.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocob_Syokai.Size = New System.Drawing.Size(117, 23)
        Me.ocob_Syokai.TabIndex = 3
        '
        'otxt_SiteiBi
        '
        Me.otxt_SiteiBi.AcceptsReturn = True
        Me.otxt_SiteiBi.BackColor = System.Drawing.Color.White
        Me.otxt_SiteiBi.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_SiteiBi.DisabledChangeColor = True
        Me.otxt_SiteiBi.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.otxt_SiteiBi.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_SiteiBi.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.otxt_SiteiBi.Location = New System.Drawing.Point(402, 88)
        Me.otxt_SiteiBi.MaxLength = 2
        Me.otxt_SiteiBi.Name = "otxt_SiteiBi"
        Me.otxt_SiteiBi.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_SiteiBi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_SiteiBi.Size = New System.Drawing.Size(30, 23)
        Me.otxt_SiteiBi.TabIndex = 8
        Me.otxt_SiteiBi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'otxt_SiteiTuki
        '
        Me.otxt_SiteiTuki.AcceptsReturn = True
        Me.otxt_SiteiTuki.BackColor = System.Drawing.Color.White
        Me.otxt_SiteiTuki.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_SiteiTuki.DisabledChangeColor = True
        Me.otxt_SiteiTuki.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.otxt_SiteiTuki.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_SiteiTuki.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.otxt_SiteiTuki.Location = New System.Drawing.Point(354, 88)
        Me.otxt_SiteiTuki.MaxLength = 2
        Me.otxt_SiteiTuki.Name = "otxt_SiteiTuki"
        Me.otxt_SiteiTuki.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_SiteiTuki.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_SiteiTuki.Size = New System.Drawing.Size(30, 23)
        Me.otxt_SiteiTuki.TabIndex = 7
        Me.otxt_SiteiTuki.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'otxt_SosinBi
        '
        Me.otxt_SosinBi.AcceptsReturn = True
        Me.otxt_SosinBi.BackColor = System.Drawing.Color.White
        Me.otxt_SosinBi.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_SosinBi.DisabledChangeColor = True
        Me.otxt_SosinBi.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.otxt_SosinBi.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_SosinBi.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.otxt_SosinBi.Location = New System.Drawing.Point(160, 88)
        Me.otxt_SosinBi.MaxLength = 2
        Me.otxt_SosinBi.Name = "otxt_SosinBi"
        Me.otxt_SosinBi.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_SosinBi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_SosinBi.Size = New System.Drawing.Size(30, 23)
        Me.otxt_SosinBi.TabIndex = 5
        Me.otxt_SosinBi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'otxt_SosinTuki
        '
        Me.otxt_SosinTuki.AcceptsReturn = True
        Me.otxt_SosinTuki.BackColor = System.Drawing.Color.White
        Me.otxt_SosinTuki.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_SosinTuki.DisabledChangeColor = True
        Me.otxt_SosinTuki.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.otxt_SosinTuki.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_SosinTuki.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.otxt_SosinTuki.Location = New System.Drawing.Point(112, 88)
        Me.otxt_SosinTuki.MaxLength = 2
        Me.otxt_SosinTuki.Name = "otxt_SosinTuki"
        Me.otxt_SosinTuki.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_SosinTuki.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_SosinTuki.Size = New System.Drawing.Size(30, 23)
        Me.otxt_SosinTuki.TabIndex = 4
        Me.otxt_SosinTuki.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'olbl_Memo
        '
        Me.olbl_Memo.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Memo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Memo.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Memo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Memo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Memo.Location = New System.Drawing.Point(234, 20)
        Me.olbl_Memo.Name = "olbl_Memo"
        Me.olbl_Memo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Memo.Size = New System.Drawing.Size(256, 21)
        Me.olbl_Memo.TabIndex = 45
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(12, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(103, 15)
        Me.Label16.TabIndex = 33
        Me.Label16.Text = "［照会条件］"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(430, 92)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(17, 17)
        Me.Label15.TabIndex = 32
        Me.Label15.Text = "日"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(140, 92)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(17, 17)
        Me.Label14.TabIndex = 31
        Me.Label14.Text = "月"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(266, 92)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(87, 15)
        Me.Label13.TabIndex = 30
        Me.Label13.Text = "振込指定日"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(382, 92)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(17, 17)
        Me.Label12.TabIndex = 29
        Me.Label12.Text = "月"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(188, 92)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(17, 17)
        Me.Label11.TabIndex = 28
        Me.Label11.Text = "日"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(24, 92)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(55, 15)
        Me.Label10.TabIndex = 27
        Me.Label10.Text = "送信日"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(24, 58)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(71, 15)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "照会内容"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(24, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(87, 15)
        Me.Label8.TabIndex = 25
        Me.Label8.Text = "会社コード"
        '
        'ocmd_Hokoku
        '
        Me.ocmd_Hokoku.BackColor = System.Drawing.SystemColors.Control
        Me.ocmd_Hokoku.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocmd_Hokoku.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocmd_Hokoku.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocmd_Hokoku.Location = New System.Drawing.Point(485, 29)
        Me.ocmd_Hokoku.Name = "ocmd_Hokoku"
        Me.ocmd_Hokoku.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocmd_Hokoku.Size = New System.Drawing.Size(67, 24)
        Me.ocmd_Hokoku.TabIndex = 19
        Me.ocmd_Hokoku.TabStop = False
        Me.ocmd_Hokoku.Text = "合計報告"
        Me.ocmd_Hokoku.UseVisualStyleBackColor = False
        '
        'otxt_WakuJoho
        '
        Me.otxt_WakuJoho.AcceptsReturn = True
        Me.otxt_WakuJoho.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.otxt_WakuJoho.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_WakuJoho.DisabledChangeColor = True
        Me.otxt_WakuJoho.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_WakuJoho.Location = New System.Drawing.Point(481, 25)
        Me.otxt_WakuJoho.MaxLength = 0
        Me.otxt_WakuJoho.Multiline = True
        Me.otxt_WakuJoho.Name = "otxt_WakuJoho"
        Me.otxt_WakuJoho.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_WakuJoho.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_WakuJoho.Size = New System.Drawing.Size(75, 33)
        Me.otxt_WakuJoho.TabIndex = 20
        Me.otxt_WakuJoho.TabStop = False
        '
        'ocmd_Syokai
        '
        Me.ocmd_Syokai.BackColor = System.Drawing.SystemColors.Control
        Me.ocmd_Syokai.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocmd_Syokai.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocmd_Syokai.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocmd_Syokai.Location = New System.Drawing.Point(408, 29)
        Me.ocmd_Syokai.Name = "ocmd_Syokai"
        Me.ocmd_Syokai.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocmd_Syokai.Size = New System.Drawing.Size(45, 24)
        Me.ocmd_Syokai.TabIndex = 15
        Me.ocmd_Syokai.Text = "照会"
        Me.ocmd_Syokai.UseVisualStyleBackColor = False
        '
        'ocmd_Sosin
        '
        Me.ocmd_Sosin.BackColor = System.Drawing.SystemColors.Control
        Me.ocmd_Sosin.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocmd_Sosin.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocmd_Sosin.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocmd_Sosin.Location = New System.Drawing.Point(335, 29)
        Me.ocmd_Sosin.Name = "ocmd_Sosin"
        Me.ocmd_Sosin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocmd_Sosin.Size = New System.Drawing.Size(45, 24)
        Me.ocmd_Sosin.TabIndex = 14
        Me.ocmd_Sosin.Text = "送信"
        Me.ocmd_Sosin.UseVisualStyleBackColor = False
        '
        'Image1_4
        '
        Me.Image1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1_4.Image = CType(resources.GetObject("Image1_4.Image"), System.Drawing.Image)
        Me.Image1_4.Location = New System.Drawing.Point(103, 25)
        Me.Image1_4.Name = "Image1_4"
        Me.Image1_4.Size = New System.Drawing.Size(32, 32)
        Me.Image1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1_4.TabIndex = 25
        Me.Image1_4.TabStop = False
        '
        'Image1_3
        '
        Me.Image1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1_3.Image = CType(resources.GetObject("Image1_3.Image"), System.Drawing.Image)
        Me.Image1_3.Location = New System.Drawing.Point(301, 25)
        Me.Image1_3.Name = "Image1_3"
        Me.Image1_3.Size = New System.Drawing.Size(32, 32)
        Me.Image1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1_3.TabIndex = 26
        Me.Image1_3.TabStop = False
        '
        'Image1_0
        '
        Me.Image1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1_0.Image = CType(resources.GetObject("Image1_0.Image"), System.Drawing.Image)
        Me.Image1_0.Location = New System.Drawing.Point(220, 25)
        Me.Image1_0.Name = "Image1_0"
        Me.Image1_0.Size = New System.Drawing.Size(32, 32)
        Me.Image1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1_0.TabIndex = 27
        Me.Image1_0.TabStop = False
        '
        'olbl_title
        '
        Me.olbl_title.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.olbl_title.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_title.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_title.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_title.Location = New System.Drawing.Point(8, 68)
        Me.olbl_title.Name = "olbl_title"
        Me.olbl_title.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_title.Size = New System.Drawing.Size(264, 21)
        Me.olbl_title.TabIndex = 36
        Me.olbl_title.Text = "合計報告対象取引の照会"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(0, 60)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(640, 4)
        Me.Label4.TabIndex = 21
        '
        'Image1_1
        '
        Me.Image1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1_1.Image = CType(resources.GetObject("Image1_1.Image"), System.Drawing.Image)
        Me.Image1_1.Location = New System.Drawing.Point(382, 29)
        Me.Image1_1.Name = "Image1_1"
        Me.Image1_1.Size = New System.Drawing.Size(24, 24)
        Me.Image1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1_1.TabIndex = 37
        Me.Image1_1.TabStop = False
        '
        'Image1_2
        '
        Me.Image1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1_2.Image = CType(resources.GetObject("Image1_2.Image"), System.Drawing.Image)
        Me.Image1_2.Location = New System.Drawing.Point(455, 29)
        Me.Image1_2.Name = "Image1_2"
        Me.Image1_2.Size = New System.Drawing.Size(24, 24)
        Me.Image1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1_2.TabIndex = 38
        Me.Image1_2.TabStop = False
        '
        'FM_IKM08
        '
        Me.AcceptButton = Me.ocsc_Access_0
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(632, 460)
        Me.Controls.Add(Me.ocmd_Syukin)
        Me.Controls.Add(Me.ocmd_Meisai)
        Me.Controls.Add(Me.ocmd_Kakunin)
        Me.Controls.Add(Me.ocmd_Henkou)
        Me.Controls.Add(Me.Frame1_2)
        Me.Controls.Add(Me.Frame1_1)
        Me.Controls.Add(Me.Frame1_0)
        Me.Controls.Add(Me.ocmd_Hokoku)
        Me.Controls.Add(Me.otxt_WakuJoho)
        Me.Controls.Add(Me.ocmd_Syokai)
        Me.Controls.Add(Me.ocmd_Sosin)
        Me.Controls.Add(Me.ocsc_End_0)
        Me.Controls.Add(Me.Image1_4)
        Me.Controls.Add(Me.Image1_3)
        Me.Controls.Add(Me.Image1_0)
        Me.Controls.Add(Me.olbl_title)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Image1_1)
        Me.Controls.Add(Me.Image1_2)
        Me.Controls.Add(Me.MainMenu1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Location = New System.Drawing.Point(227, 109)
        Me.Name = "FM_IKM08"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "合計報告：合計報告対象取引の照会"
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.Frame1_2.ResumeLayout(False)
        Me.Frame1_2.PerformLayout()
        Me.Frame1_1.ResumeLayout(False)
        Me.Frame1_1.PerformLayout()
        Me.Frame1_0.ResumeLayout(False)
        Me.Frame1_0.PerformLayout()
        CType(Me.Image1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents otxt_Ansyo As PCBank.FBWCommon.Controls.ftrTextBox
#End Region

End Class
