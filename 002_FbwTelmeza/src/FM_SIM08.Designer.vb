Imports PCBank.FBWCommon

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FM_SIM08
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'Form は、コンポーネント一覧をクリ−ンアップするために dispose をオ−バ−ライドします。
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        Call TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始") '2015/04/09 Add

		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)

        Call TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了") '2015/04/09 Add
	End Sub
	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Private ADOBind_odat_Ichiran As Microsoft.VisualBasic.Compatibility.VB6.MBindingCollection
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタは使用しないでください。
	Public WithEvents m_Print As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents m_Bar1 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents m_Exit As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents m_File As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
	Public WithEvents ocmd_GamenStatus_5 As System.Windows.Forms.Button
	Public WithEvents ocmd_GamenStatus_0 As System.Windows.Forms.Button
	Public WithEvents ocmd_GamenStatus_1 As System.Windows.Forms.Button
	Public WithEvents ocmd_GamenStatus_2 As System.Windows.Forms.Button
	Public WithEvents ocmd_GamenStatus_3 As System.Windows.Forms.Button
	Public WithEvents ocmd_GamenStatus_4 As System.Windows.Forms.Button
	Public WithEvents ocsc_ToolButton_2 As System.Windows.Forms.Button
	Public WithEvents ocsc_ToolButton_1 As System.Windows.Forms.Button
	Public WithEvents ocsc_ToolButton_0 As System.Windows.Forms.Button
	Public WithEvents Picture1 As System.Windows.Forms.PictureBox
	Public WithEvents otxt_WakuMeisai As PCBank.FBWCommon.Controls.ftrTextBox
	Public WithEvents Image1_4 As System.Windows.Forms.PictureBox
	Public WithEvents Image1_3 As System.Windows.Forms.PictureBox
	Public WithEvents Image1_2 As System.Windows.Forms.PictureBox
	Public WithEvents Image1_1 As System.Windows.Forms.PictureBox
	Public WithEvents Image1_0 As System.Windows.Forms.PictureBox
	Public WithEvents olbl_ken4 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label9 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_1 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_ken3 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label21 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_7 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_ken2 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label23 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_10 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_zei2 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label25 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_11 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_zei3 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label29 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_12 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_13 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_17 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label8 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label7 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_ken1 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_zei1 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label33 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_KaisyaCd As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label31 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_Noufu_Kigen As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label27 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_Noufu_Nendo As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_0 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_Itaku As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label3 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_Jyusyo As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label1 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_3 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label4 As PCBank.FBWCommon.Controls.ftrLabel
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FM_SIM08))
		Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.ocsc_ToolButton_2 = New System.Windows.Forms.Button()
		Me.ocsc_ToolButton_1 = New System.Windows.Forms.Button()
		Me.ocsc_ToolButton_0 = New System.Windows.Forms.Button()
		Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
		Me.m_File = New System.Windows.Forms.ToolStripMenuItem()
		Me.m_Print = New System.Windows.Forms.ToolStripMenuItem()
		Me.m_Bar1 = New System.Windows.Forms.ToolStripSeparator()
		Me.m_Exit = New System.Windows.Forms.ToolStripMenuItem()
		Me.ocmd_GamenStatus_5 = New System.Windows.Forms.Button()
		Me.ocmd_GamenStatus_0 = New System.Windows.Forms.Button()
		Me.ocmd_GamenStatus_1 = New System.Windows.Forms.Button()
		Me.ocmd_GamenStatus_2 = New System.Windows.Forms.Button()
		Me.ocmd_GamenStatus_3 = New System.Windows.Forms.Button()
		Me.ocmd_GamenStatus_4 = New System.Windows.Forms.Button()
		Me.Picture1 = New System.Windows.Forms.PictureBox()
		Me.otxt_WakuMeisai = New PCBank.FBWCommon.Controls.ftrTextBox()
		Me.Image1_4 = New System.Windows.Forms.PictureBox()
		Me.Image1_3 = New System.Windows.Forms.PictureBox()
		Me.Image1_2 = New System.Windows.Forms.PictureBox()
		Me.Image1_1 = New System.Windows.Forms.PictureBox()
		Me.Image1_0 = New System.Windows.Forms.PictureBox()
		Me.olbl_ken4 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label9 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label2_1 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.olbl_ken3 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label21 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label2_7 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.olbl_ken2 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label23 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label2_10 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.olbl_zei2 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label25 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label2_11 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.olbl_zei3 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label29 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label2_12 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label2_13 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label2_17 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label8 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label7 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.olbl_ken1 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.olbl_zei1 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label33 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.olbl_KaisyaCd = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label31 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.olbl_Noufu_Kigen = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label27 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.olbl_Noufu_Nendo = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label2_0 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.olbl_Itaku = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label3 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.olbl_Jyusyo = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label1 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label2_3 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label4 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.odbg_Ichiran = New System.Windows.Forms.DataGridView()
		Me.odat_Ichiran = New System.Windows.Forms.BindingSource(Me.components)
		Me.市町村コード = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.市町村名 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.指定番号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.内容 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.給与件数 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.給与金額 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.退職者件数 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.退職者金額 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.人員 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.支払金額 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.市町村民税 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.都道府県民税 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.合計件数 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.合計金額 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.DID = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.給与所得者異動コード = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.MainMenu1.SuspendLayout()
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Image1_4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Image1_3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Image1_2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Image1_1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Image1_0, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.odbg_Ichiran, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.odat_Ichiran, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'ocsc_ToolButton_2
		'
		Me.ocsc_ToolButton_2.BackColor = System.Drawing.SystemColors.Control
		Me.ocsc_ToolButton_2.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocsc_ToolButton_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ocsc_ToolButton_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ocsc_ToolButton_2.Image = CType(resources.GetObject("ocsc_ToolButton_2.Image"), System.Drawing.Image)
		Me.ocsc_ToolButton_2.Location = New System.Drawing.Point(579, 24)
		Me.ocsc_ToolButton_2.Name = "ocsc_ToolButton_2"
		Me.ocsc_ToolButton_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocsc_ToolButton_2.Size = New System.Drawing.Size(33, 33)
		Me.ocsc_ToolButton_2.TabIndex = 3
		Me.ocsc_ToolButton_2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_2, "メニューへ")
		Me.ocsc_ToolButton_2.UseVisualStyleBackColor = False
		'
		'ocsc_ToolButton_1
		'
		Me.ocsc_ToolButton_1.BackColor = System.Drawing.SystemColors.Control
		Me.ocsc_ToolButton_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocsc_ToolButton_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ocsc_ToolButton_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ocsc_ToolButton_1.Image = CType(resources.GetObject("ocsc_ToolButton_1.Image"), System.Drawing.Image)
		Me.ocsc_ToolButton_1.Location = New System.Drawing.Point(396, 62)
		Me.ocsc_ToolButton_1.Name = "ocsc_ToolButton_1"
		Me.ocsc_ToolButton_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocsc_ToolButton_1.Size = New System.Drawing.Size(35, 35)
		Me.ocsc_ToolButton_1.TabIndex = 1
		Me.ocsc_ToolButton_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_1, "プリント")
		Me.ocsc_ToolButton_1.UseVisualStyleBackColor = False
		'
		'ocsc_ToolButton_0
		'
		Me.ocsc_ToolButton_0.BackColor = System.Drawing.SystemColors.Control
		Me.ocsc_ToolButton_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocsc_ToolButton_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ocsc_ToolButton_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ocsc_ToolButton_0.Image = CType(resources.GetObject("ocsc_ToolButton_0.Image"), System.Drawing.Image)
		Me.ocsc_ToolButton_0.Location = New System.Drawing.Point(431, 62)
		Me.ocsc_ToolButton_0.Name = "ocsc_ToolButton_0"
		Me.ocsc_ToolButton_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocsc_ToolButton_0.Size = New System.Drawing.Size(35, 35)
		Me.ocsc_ToolButton_0.TabIndex = 2
		Me.ocsc_ToolButton_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_0, "前画面へ")
		Me.ocsc_ToolButton_0.UseVisualStyleBackColor = False
		'
		'MainMenu1
		'
		Me.MainMenu1.BackColor = System.Drawing.SystemColors.Menu
		Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_File})
		Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
		Me.MainMenu1.Name = "MainMenu1"
		Me.MainMenu1.Size = New System.Drawing.Size(629, 24)
		Me.MainMenu1.TabIndex = 51
		'
		'm_File
		'
		Me.m_File.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_Print, Me.m_Bar1, Me.m_Exit})
		Me.m_File.Name = "m_File"
		Me.m_File.Size = New System.Drawing.Size(60, 20)
		Me.m_File.Text = "ﾌｧｲﾙ(&F)"
		'
		'm_Print
		'
		Me.m_Print.Name = "m_Print"
		Me.m_Print.Size = New System.Drawing.Size(130, 22)
		Me.m_Print.Text = "プリント(&P)"
		'
		'm_Bar1
		'
		Me.m_Bar1.Name = "m_Bar1"
		Me.m_Bar1.Size = New System.Drawing.Size(127, 6)
		'
		'm_Exit
		'
		Me.m_Exit.Name = "m_Exit"
		Me.m_Exit.Size = New System.Drawing.Size(130, 22)
		Me.m_Exit.Text = "メニューへ(&X)"
		'
		'ocmd_GamenStatus_5
		'
		Me.ocmd_GamenStatus_5.BackColor = System.Drawing.SystemColors.Control
		Me.ocmd_GamenStatus_5.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocmd_GamenStatus_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ocmd_GamenStatus_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ocmd_GamenStatus_5.Location = New System.Drawing.Point(469, 28)
		Me.ocmd_GamenStatus_5.Name = "ocmd_GamenStatus_5"
		Me.ocmd_GamenStatus_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocmd_GamenStatus_5.Size = New System.Drawing.Size(67, 24)
		Me.ocmd_GamenStatus_5.TabIndex = 45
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
		Me.ocmd_GamenStatus_0.TabIndex = 40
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
		Me.ocmd_GamenStatus_1.Location = New System.Drawing.Point(127, 28)
		Me.ocmd_GamenStatus_1.Name = "ocmd_GamenStatus_1"
		Me.ocmd_GamenStatus_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocmd_GamenStatus_1.Size = New System.Drawing.Size(82, 24)
		Me.ocmd_GamenStatus_1.TabIndex = 41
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
		Me.ocmd_GamenStatus_2.Location = New System.Drawing.Point(243, 28)
		Me.ocmd_GamenStatus_2.Name = "ocmd_GamenStatus_2"
		Me.ocmd_GamenStatus_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocmd_GamenStatus_2.Size = New System.Drawing.Size(44, 24)
		Me.ocmd_GamenStatus_2.TabIndex = 42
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
		Me.ocmd_GamenStatus_3.Location = New System.Drawing.Point(321, 28)
		Me.ocmd_GamenStatus_3.Name = "ocmd_GamenStatus_3"
		Me.ocmd_GamenStatus_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocmd_GamenStatus_3.Size = New System.Drawing.Size(44, 24)
		Me.ocmd_GamenStatus_3.TabIndex = 43
		Me.ocmd_GamenStatus_3.Text = "送信"
		Me.ocmd_GamenStatus_3.UseVisualStyleBackColor = False
		'
		'ocmd_GamenStatus_4
		'
		Me.ocmd_GamenStatus_4.BackColor = System.Drawing.SystemColors.Control
		Me.ocmd_GamenStatus_4.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocmd_GamenStatus_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ocmd_GamenStatus_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ocmd_GamenStatus_4.Location = New System.Drawing.Point(395, 28)
		Me.ocmd_GamenStatus_4.Name = "ocmd_GamenStatus_4"
		Me.ocmd_GamenStatus_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocmd_GamenStatus_4.Size = New System.Drawing.Size(44, 24)
		Me.ocmd_GamenStatus_4.TabIndex = 44
		Me.ocmd_GamenStatus_4.TabStop = False
		Me.ocmd_GamenStatus_4.Text = "照会"
		Me.ocmd_GamenStatus_4.UseVisualStyleBackColor = False
		'
		'Picture1
		'
		Me.Picture1.BackColor = System.Drawing.Color.FromArgb(255, 192, 128)
		Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture1.Enabled = False
		Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture1.Location = New System.Drawing.Point(8, 300)
		Me.Picture1.Name = "Picture1"
		Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture1.Size = New System.Drawing.Size(609, 137)
		Me.Picture1.TabIndex = 38
		Me.Picture1.TabStop = False
		'
		'otxt_WakuMeisai
		'
		Me.otxt_WakuMeisai.AcceptsReturn = True
		Me.otxt_WakuMeisai.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
		Me.otxt_WakuMeisai.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.otxt_WakuMeisai.DisabledChangeColor = True
		Me.otxt_WakuMeisai.ForeColor = System.Drawing.SystemColors.WindowText
		Me.otxt_WakuMeisai.Location = New System.Drawing.Point(391, 24)
		Me.otxt_WakuMeisai.MaxLength = 0
		Me.otxt_WakuMeisai.Multiline = True
		Me.otxt_WakuMeisai.Name = "otxt_WakuMeisai"
		Me.otxt_WakuMeisai.Offset = New System.Drawing.Point(0, 0)
		Me.otxt_WakuMeisai.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.otxt_WakuMeisai.Size = New System.Drawing.Size(52, 33)
		Me.otxt_WakuMeisai.TabIndex = 45
		Me.otxt_WakuMeisai.TabStop = False
		'
		'Image1_4
		'
		Me.Image1_4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image1_4.Enabled = False
		Me.Image1_4.Image = CType(resources.GetObject("Image1_4.Image"), System.Drawing.Image)
		Me.Image1_4.Location = New System.Drawing.Point(444, 28)
		Me.Image1_4.Name = "Image1_4"
		Me.Image1_4.Size = New System.Drawing.Size(24, 24)
		Me.Image1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.Image1_4.TabIndex = 46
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
		Me.Image1_3.TabIndex = 47
		Me.Image1_3.TabStop = False
		'
		'Image1_2
		'
		Me.Image1_2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image1_2.Image = CType(resources.GetObject("Image1_2.Image"), System.Drawing.Image)
		Me.Image1_2.Location = New System.Drawing.Point(210, 24)
		Me.Image1_2.Name = "Image1_2"
		Me.Image1_2.Size = New System.Drawing.Size(32, 32)
		Me.Image1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.Image1_2.TabIndex = 48
		Me.Image1_2.TabStop = False
		'
		'Image1_1
		'
		Me.Image1_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image1_1.Image = CType(resources.GetObject("Image1_1.Image"), System.Drawing.Image)
		Me.Image1_1.Location = New System.Drawing.Point(94, 24)
		Me.Image1_1.Name = "Image1_1"
		Me.Image1_1.Size = New System.Drawing.Size(32, 32)
		Me.Image1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.Image1_1.TabIndex = 49
		Me.Image1_1.TabStop = False
		'
		'Image1_0
		'
		Me.Image1_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image1_0.Image = CType(resources.GetObject("Image1_0.Image"), System.Drawing.Image)
		Me.Image1_0.Location = New System.Drawing.Point(366, 28)
		Me.Image1_0.Name = "Image1_0"
		Me.Image1_0.Size = New System.Drawing.Size(24, 24)
		Me.Image1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.Image1_0.TabIndex = 50
		Me.Image1_0.TabStop = False
		'
		'olbl_ken4
		'
		Me.olbl_ken4.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_ken4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_ken4.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_ken4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_ken4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_ken4.Location = New System.Drawing.Point(144, 260)
		Me.olbl_ken4.Name = "olbl_ken4"
		Me.olbl_ken4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_ken4.Size = New System.Drawing.Size(81, 22)
		Me.olbl_ken4.TabIndex = 37
		Me.olbl_ken4.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label9
		'
		Me.Label9.BackColor = System.Drawing.Color.Transparent
		Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label9.Location = New System.Drawing.Point(64, 262)
		Me.Label9.Name = "Label9"
		Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label9.Size = New System.Drawing.Size(71, 17)
		Me.Label9.TabIndex = 36
		Me.Label9.Text = "明細件数"
		Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label2_1
		'
		Me.Label2_1.BackColor = System.Drawing.Color.Transparent
		Me.Label2_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_1.Location = New System.Drawing.Point(226, 264)
		Me.Label2_1.Name = "Label2_1"
		Me.Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_1.Size = New System.Drawing.Size(19, 15)
		Me.Label2_1.TabIndex = 35
		Me.Label2_1.Text = "件"
		Me.Label2_1.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'olbl_ken3
		'
		Me.olbl_ken3.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_ken3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_ken3.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_ken3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_ken3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_ken3.Location = New System.Drawing.Point(144, 236)
		Me.olbl_ken3.Name = "olbl_ken3"
		Me.olbl_ken3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_ken3.Size = New System.Drawing.Size(81, 22)
		Me.olbl_ken3.TabIndex = 34
		Me.olbl_ken3.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label21
		'
		Me.Label21.BackColor = System.Drawing.Color.Transparent
		Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label21.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label21.Location = New System.Drawing.Point(64, 240)
		Me.Label21.Name = "Label21"
		Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label21.Size = New System.Drawing.Size(71, 17)
		Me.Label21.TabIndex = 33
		Me.Label21.Text = "合計件数"
		Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label2_7
		'
		Me.Label2_7.BackColor = System.Drawing.Color.Transparent
		Me.Label2_7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_7.Location = New System.Drawing.Point(226, 240)
		Me.Label2_7.Name = "Label2_7"
		Me.Label2_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_7.Size = New System.Drawing.Size(19, 15)
		Me.Label2_7.TabIndex = 32
		Me.Label2_7.Text = "件"
		Me.Label2_7.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'olbl_ken2
		'
		Me.olbl_ken2.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_ken2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_ken2.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_ken2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_ken2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_ken2.Location = New System.Drawing.Point(144, 212)
		Me.olbl_ken2.Name = "olbl_ken2"
		Me.olbl_ken2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_ken2.Size = New System.Drawing.Size(81, 22)
		Me.olbl_ken2.TabIndex = 31
		Me.olbl_ken2.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label23
		'
		Me.Label23.BackColor = System.Drawing.Color.Transparent
		Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label23.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label23.Location = New System.Drawing.Point(50, 216)
		Me.Label23.Name = "Label23"
		Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label23.Size = New System.Drawing.Size(85, 17)
		Me.Label23.TabIndex = 30
		Me.Label23.Text = "退職者件数"
		Me.Label23.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label2_10
		'
		Me.Label2_10.BackColor = System.Drawing.Color.Transparent
		Me.Label2_10.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_10.Location = New System.Drawing.Point(228, 216)
		Me.Label2_10.Name = "Label2_10"
		Me.Label2_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_10.Size = New System.Drawing.Size(17, 15)
		Me.Label2_10.TabIndex = 29
		Me.Label2_10.Text = "件"
		Me.Label2_10.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'olbl_zei2
		'
		Me.olbl_zei2.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_zei2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_zei2.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_zei2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_zei2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_zei2.Location = New System.Drawing.Point(342, 212)
		Me.olbl_zei2.Name = "olbl_zei2"
		Me.olbl_zei2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_zei2.Size = New System.Drawing.Size(131, 22)
		Me.olbl_zei2.TabIndex = 28
		Me.olbl_zei2.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label25
		'
		Me.Label25.BackColor = System.Drawing.Color.Transparent
		Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label25.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label25.Location = New System.Drawing.Point(252, 216)
		Me.Label25.Name = "Label25"
		Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label25.Size = New System.Drawing.Size(83, 17)
		Me.Label25.TabIndex = 27
		Me.Label25.Text = "退職者税額"
		Me.Label25.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label2_11
		'
		Me.Label2_11.BackColor = System.Drawing.Color.Transparent
		Me.Label2_11.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_11.Location = New System.Drawing.Point(477, 216)
		Me.Label2_11.Name = "Label2_11"
		Me.Label2_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_11.Size = New System.Drawing.Size(19, 15)
		Me.Label2_11.TabIndex = 26
		Me.Label2_11.Text = "円"
		Me.Label2_11.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'olbl_zei3
		'
		Me.olbl_zei3.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_zei3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_zei3.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_zei3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_zei3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_zei3.Location = New System.Drawing.Point(342, 236)
		Me.olbl_zei3.Name = "olbl_zei3"
		Me.olbl_zei3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_zei3.Size = New System.Drawing.Size(131, 22)
		Me.olbl_zei3.TabIndex = 25
		Me.olbl_zei3.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label29
		'
		Me.Label29.BackColor = System.Drawing.Color.Transparent
		Me.Label29.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label29.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label29.Location = New System.Drawing.Point(268, 240)
		Me.Label29.Name = "Label29"
		Me.Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label29.Size = New System.Drawing.Size(67, 17)
		Me.Label29.TabIndex = 24
		Me.Label29.Text = "合計税額"
		Me.Label29.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label2_12
		'
		Me.Label2_12.BackColor = System.Drawing.Color.Transparent
		Me.Label2_12.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_12.Location = New System.Drawing.Point(477, 240)
		Me.Label2_12.Name = "Label2_12"
		Me.Label2_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_12.Size = New System.Drawing.Size(19, 15)
		Me.Label2_12.TabIndex = 23
		Me.Label2_12.Text = "円"
		Me.Label2_12.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label2_13
		'
		Me.Label2_13.BackColor = System.Drawing.Color.Transparent
		Me.Label2_13.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_13.Location = New System.Drawing.Point(477, 192)
		Me.Label2_13.Name = "Label2_13"
		Me.Label2_13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_13.Size = New System.Drawing.Size(19, 15)
		Me.Label2_13.TabIndex = 22
		Me.Label2_13.Text = "円"
		Me.Label2_13.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label2_17
		'
		Me.Label2_17.BackColor = System.Drawing.Color.Transparent
		Me.Label2_17.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_17.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_17.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_17.Location = New System.Drawing.Point(226, 192)
		Me.Label2_17.Name = "Label2_17"
		Me.Label2_17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_17.Size = New System.Drawing.Size(19, 15)
		Me.Label2_17.TabIndex = 21
		Me.Label2_17.Text = "件"
		Me.Label2_17.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label8
		'
		Me.Label8.BackColor = System.Drawing.Color.Transparent
		Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Location = New System.Drawing.Point(268, 192)
		Me.Label8.Name = "Label8"
		Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label8.Size = New System.Drawing.Size(67, 17)
		Me.Label8.TabIndex = 20
		Me.Label8.Text = "給与税額"
		Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label7
		'
		Me.Label7.BackColor = System.Drawing.Color.Transparent
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Location = New System.Drawing.Point(64, 192)
		Me.Label7.Name = "Label7"
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7.Size = New System.Drawing.Size(71, 17)
		Me.Label7.TabIndex = 19
		Me.Label7.Text = "給与件数"
		Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'olbl_ken1
		'
		Me.olbl_ken1.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_ken1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_ken1.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_ken1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_ken1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_ken1.Location = New System.Drawing.Point(144, 188)
		Me.olbl_ken1.Name = "olbl_ken1"
		Me.olbl_ken1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_ken1.Size = New System.Drawing.Size(81, 22)
		Me.olbl_ken1.TabIndex = 18
		Me.olbl_ken1.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'olbl_zei1
		'
		Me.olbl_zei1.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_zei1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_zei1.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_zei1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_zei1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_zei1.Location = New System.Drawing.Point(342, 188)
		Me.olbl_zei1.Name = "olbl_zei1"
		Me.olbl_zei1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_zei1.Size = New System.Drawing.Size(131, 22)
		Me.olbl_zei1.TabIndex = 17
		Me.olbl_zei1.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label33
		'
		Me.Label33.BackColor = System.Drawing.Color.Transparent
		Me.Label33.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label33.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label33.Location = New System.Drawing.Point(48, 168)
		Me.Label33.Name = "Label33"
		Me.Label33.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label33.Size = New System.Drawing.Size(89, 17)
		Me.Label33.TabIndex = 16
		Me.Label33.Text = "会社コード"
		Me.Label33.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'olbl_KaisyaCd
		'
		Me.olbl_KaisyaCd.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_KaisyaCd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_KaisyaCd.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_KaisyaCd.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_KaisyaCd.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_KaisyaCd.Location = New System.Drawing.Point(144, 164)
		Me.olbl_KaisyaCd.Name = "olbl_KaisyaCd"
		Me.olbl_KaisyaCd.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_KaisyaCd.Size = New System.Drawing.Size(93, 22)
		Me.olbl_KaisyaCd.TabIndex = 15
		'
		'Label31
		'
		Me.Label31.AutoSize = True
		Me.Label31.BackColor = System.Drawing.Color.Transparent
		Me.Label31.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label31.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label31.Location = New System.Drawing.Point(268, 168)
		Me.Label31.Name = "Label31"
		Me.Label31.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label31.Size = New System.Drawing.Size(71, 15)
		Me.Label31.TabIndex = 14
		Me.Label31.Text = "納付期限"
		Me.Label31.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'olbl_Noufu_Kigen
		'
		Me.olbl_Noufu_Kigen.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_Noufu_Kigen.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_Noufu_Kigen.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_Noufu_Kigen.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_Noufu_Kigen.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_Noufu_Kigen.Location = New System.Drawing.Point(342, 164)
		Me.olbl_Noufu_Kigen.Name = "olbl_Noufu_Kigen"
		Me.olbl_Noufu_Kigen.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_Noufu_Kigen.Size = New System.Drawing.Size(101, 21)
		Me.olbl_Noufu_Kigen.TabIndex = 13
		Me.olbl_Noufu_Kigen.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label27
		'
		Me.Label27.AutoSize = True
		Me.Label27.BackColor = System.Drawing.Color.Transparent
		Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label27.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label27.Location = New System.Drawing.Point(450, 168)
		Me.Label27.Name = "Label27"
		Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label27.Size = New System.Drawing.Size(71, 15)
		Me.Label27.TabIndex = 12
		Me.Label27.Text = "納付年度"
		Me.Label27.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'olbl_Noufu_Nendo
		'
		Me.olbl_Noufu_Nendo.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_Noufu_Nendo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_Noufu_Nendo.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_Noufu_Nendo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_Noufu_Nendo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_Noufu_Nendo.Location = New System.Drawing.Point(518, 164)
		Me.olbl_Noufu_Nendo.Name = "olbl_Noufu_Nendo"
		Me.olbl_Noufu_Nendo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_Noufu_Nendo.Size = New System.Drawing.Size(73, 22)
		Me.olbl_Noufu_Nendo.TabIndex = 11
		Me.olbl_Noufu_Nendo.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label2_0
		'
		Me.Label2_0.BackColor = System.Drawing.Color.Transparent
		Me.Label2_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_0.Location = New System.Drawing.Point(28, 144)
		Me.Label2_0.Name = "Label2_0"
		Me.Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_0.Size = New System.Drawing.Size(109, 17)
		Me.Label2_0.TabIndex = 10
		Me.Label2_0.Text = "納付委託者名"
		Me.Label2_0.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'olbl_Itaku
		'
		Me.olbl_Itaku.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_Itaku.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_Itaku.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_Itaku.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_Itaku.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_Itaku.Location = New System.Drawing.Point(144, 140)
		Me.olbl_Itaku.Name = "olbl_Itaku"
		Me.olbl_Itaku.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_Itaku.Size = New System.Drawing.Size(333, 22)
		Me.olbl_Itaku.TabIndex = 9
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.Color.Transparent
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(52, 120)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(85, 17)
		Me.Label3.TabIndex = 8
		Me.Label3.Text = "住所"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'olbl_Jyusyo
		'
		Me.olbl_Jyusyo.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_Jyusyo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_Jyusyo.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_Jyusyo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_Jyusyo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_Jyusyo.Location = New System.Drawing.Point(144, 116)
		Me.olbl_Jyusyo.Name = "olbl_Jyusyo"
		Me.olbl_Jyusyo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_Jyusyo.Size = New System.Drawing.Size(417, 22)
		Me.olbl_Jyusyo.TabIndex = 7
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label1.ForeColor = System.Drawing.Color.Black
		Me.Label1.Location = New System.Drawing.Point(8, 85)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(218, 25)
		Me.Label1.TabIndex = 6
		Me.Label1.Text = "照会結果明細一覧"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label2_3
		'
		Me.Label2_3.AutoSize = True
		Me.Label2_3.BackColor = System.Drawing.Color.Transparent
		Me.Label2_3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_3.Location = New System.Drawing.Point(28, 282)
		Me.Label2_3.Name = "Label2_3"
		Me.Label2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_3.Size = New System.Drawing.Size(169, 15)
		Me.Label2_3.TabIndex = 5
		Me.Label2_3.Text = "送信済 納付明細一覧"
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(0, 58)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(640, 4)
		Me.Label4.TabIndex = 4
		'
		'odbg_Ichiran
		'
		Me.odbg_Ichiran.AllowUserToAddRows = False
		Me.odbg_Ichiran.AllowUserToDeleteRows = False
		Me.odbg_Ichiran.AllowUserToResizeRows = False
		Me.odbg_Ichiran.AutoGenerateColumns = False
		DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
		DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.odbg_Ichiran.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
		Me.odbg_Ichiran.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		Me.odbg_Ichiran.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.市町村コード, Me.市町村名, Me.指定番号, Me.内容, Me.給与件数, Me.給与金額, Me.退職者件数, Me.退職者金額, Me.人員, Me.支払金額, Me.市町村民税, Me.都道府県民税, Me.合計件数, Me.合計金額, Me.DID, Me.ID, Me.給与所得者異動コード})
		Me.odbg_Ichiran.DataSource = Me.odat_Ichiran
		DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
		DataGridViewCellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
		DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.odbg_Ichiran.DefaultCellStyle = DataGridViewCellStyle2
		Me.odbg_Ichiran.Location = New System.Drawing.Point(16, 308)
		Me.odbg_Ichiran.Name = "odbg_Ichiran"
		Me.odbg_Ichiran.ReadOnly = True
		DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
		DataGridViewCellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Control
		DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.odbg_Ichiran.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
		Me.odbg_Ichiran.RowHeadersWidth = 25
		Me.odbg_Ichiran.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
		DataGridViewCellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.odbg_Ichiran.RowsDefaultCellStyle = DataGridViewCellStyle4
		Me.odbg_Ichiran.RowTemplate.Height = 21
		Me.odbg_Ichiran.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
		Me.odbg_Ichiran.Size = New System.Drawing.Size(593, 123)
		Me.odbg_Ichiran.StandardTab = True
		Me.odbg_Ichiran.TabIndex = 0
		'
		'市町村コード
		'
		Me.市町村コード.DataPropertyName = "市町村コード"
		DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
		DataGridViewCellStyle5.Format = "000000"
		DataGridViewCellStyle5.NullValue = Nothing
		Me.市町村コード.DefaultCellStyle = DataGridViewCellStyle5
		Me.市町村コード.HeaderText = "市町村コード"
		Me.市町村コード.Name = "市町村コード"
		Me.市町村コード.ReadOnly = True
		Me.市町村コード.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.市町村コード.Width = 115
		'
		'市町村名
		'
		Me.市町村名.DataPropertyName = "市町村名"
		DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
		Me.市町村名.DefaultCellStyle = DataGridViewCellStyle6
		Me.市町村名.HeaderText = "市町村名"
		Me.市町村名.Name = "市町村名"
		Me.市町村名.ReadOnly = True
		Me.市町村名.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.市町村名.Width = 137
		'
		'指定番号
		'
		Me.指定番号.DataPropertyName = "指定番号"
		DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
		Me.指定番号.DefaultCellStyle = DataGridViewCellStyle7
		Me.指定番号.HeaderText = "指定番号"
		Me.指定番号.Name = "指定番号"
		Me.指定番号.ReadOnly = True
		Me.指定番号.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.指定番号.Width = 140
		'
		'内容
		'
		Me.内容.DataPropertyName = "内容"
		DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
		Me.内容.DefaultCellStyle = DataGridViewCellStyle8
		Me.内容.HeaderText = "異動"
		Me.内容.Name = "内容"
		Me.内容.ReadOnly = True
		Me.内容.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.内容.Width = 99
		'
		'給与件数
		'
		Me.給与件数.DataPropertyName = "給与件数"
		DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
		DataGridViewCellStyle9.Format = "#,##0件"
		DataGridViewCellStyle9.NullValue = "0件"
		Me.給与件数.DefaultCellStyle = DataGridViewCellStyle9
		Me.給与件数.HeaderText = "給与件数"
		Me.給与件数.Name = "給与件数"
		Me.給与件数.ReadOnly = True
		Me.給与件数.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.給与件数.Width = 105
		'
		'給与金額
		'
		Me.給与金額.DataPropertyName = "給与金額"
		DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
		DataGridViewCellStyle10.Format = "#,##0円"
		DataGridViewCellStyle10.NullValue = "0円"
		Me.給与金額.DefaultCellStyle = DataGridViewCellStyle10
		Me.給与金額.HeaderText = "給与税額"
		Me.給与金額.Name = "給与金額"
		Me.給与金額.ReadOnly = True
		Me.給与金額.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.給与金額.Width = 166
		'
		'退職者件数
		'
		Me.退職者件数.DataPropertyName = "退職者件数"
		DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
		DataGridViewCellStyle11.Format = "#,##0件"
		DataGridViewCellStyle11.NullValue = "0件"
		Me.退職者件数.DefaultCellStyle = DataGridViewCellStyle11
		Me.退職者件数.HeaderText = "退職者件数"
		Me.退職者件数.Name = "退職者件数"
		Me.退職者件数.ReadOnly = True
		Me.退職者件数.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.退職者件数.Width = 106
		'
		'退職者金額
		'
		Me.退職者金額.DataPropertyName = "退職者金額"
		DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
		DataGridViewCellStyle12.Format = "#,##0円"
		DataGridViewCellStyle12.NullValue = "0円"
		Me.退職者金額.DefaultCellStyle = DataGridViewCellStyle12
		Me.退職者金額.HeaderText = "退職者税額"
		Me.退職者金額.Name = "退職者金額"
		Me.退職者金額.ReadOnly = True
		Me.退職者金額.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.退職者金額.Width = 172
		'
		'人員
		'
		Me.人員.DataPropertyName = "人員"
		DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
		DataGridViewCellStyle13.Format = "#,##0件"
		DataGridViewCellStyle13.NullValue = "0件"
		Me.人員.DefaultCellStyle = DataGridViewCellStyle13
		Me.人員.HeaderText = "人員(退職者件数)"
		Me.人員.Name = "人員"
		Me.人員.ReadOnly = True
		Me.人員.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.人員.Width = 158
		'
		'支払金額
		'
		Me.支払金額.DataPropertyName = "支払金額"
		DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
		DataGridViewCellStyle14.Format = "#,##0円"
		DataGridViewCellStyle14.NullValue = "0円"
		Me.支払金額.DefaultCellStyle = DataGridViewCellStyle14
		Me.支払金額.HeaderText = "支払税額"
		Me.支払金額.Name = "支払金額"
		Me.支払金額.ReadOnly = True
		Me.支払金額.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.支払金額.Width = 176
		'
		'市町村民税
		'
		Me.市町村民税.DataPropertyName = "市町村民税"
		DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
		DataGridViewCellStyle15.Format = "#,##0円"
		DataGridViewCellStyle15.NullValue = "0円"
		Me.市町村民税.DefaultCellStyle = DataGridViewCellStyle15
		Me.市町村民税.HeaderText = "市町村民税"
		Me.市町村民税.Name = "市町村民税"
		Me.市町村民税.ReadOnly = True
		Me.市町村民税.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.市町村民税.Width = 181
		'
		'都道府県民税
		'
		Me.都道府県民税.DataPropertyName = "都道府県民税"
		DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
		DataGridViewCellStyle16.Format = "#,##0円"
		DataGridViewCellStyle16.NullValue = "0円"
		Me.都道府県民税.DefaultCellStyle = DataGridViewCellStyle16
		Me.都道府県民税.HeaderText = "道府県民税"
		Me.都道府県民税.Name = "都道府県民税"
		Me.都道府県民税.ReadOnly = True
		Me.都道府県民税.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.都道府県民税.Width = 182
		'
		'合計件数
		'
		Me.合計件数.DataPropertyName = "合計件数"
		DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
		DataGridViewCellStyle17.Format = "#,##0件"
		DataGridViewCellStyle17.NullValue = "0件"
		Me.合計件数.DefaultCellStyle = DataGridViewCellStyle17
		Me.合計件数.HeaderText = "合計件数"
		Me.合計件数.Name = "合計件数"
		Me.合計件数.ReadOnly = True
		Me.合計件数.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.合計件数.Width = 104
		'
		'合計金額
		'
		Me.合計金額.DataPropertyName = "合計金額"
		DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
		DataGridViewCellStyle18.Format = "#,##0円"
		DataGridViewCellStyle18.NullValue = "0円"
		Me.合計金額.DefaultCellStyle = DataGridViewCellStyle18
		Me.合計金額.HeaderText = "合計税額"
		Me.合計金額.Name = "合計金額"
		Me.合計金額.ReadOnly = True
		Me.合計金額.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.合計金額.Width = 189
		'
		'DID
		'
		Me.DID.DataPropertyName = "DID"
		Me.DID.HeaderText = "DID"
		Me.DID.Name = "DID"
		Me.DID.ReadOnly = True
		Me.DID.Visible = False
		'
		'ID
		'
		Me.ID.DataPropertyName = "ID"
		Me.ID.HeaderText = "ID"
		Me.ID.Name = "ID"
		Me.ID.ReadOnly = True
		Me.ID.Visible = False
		'
		'給与所得者異動コード
		'
		Me.給与所得者異動コード.DataPropertyName = "給与所得者異動コード"
		Me.給与所得者異動コード.HeaderText = "給与所得者異動コード"
		Me.給与所得者異動コード.Name = "給与所得者異動コード"
		Me.給与所得者異動コード.ReadOnly = True
		Me.給与所得者異動コード.Visible = False
		'
		'FM_SIM08
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
		Me.ClientSize = New System.Drawing.Size(629, 440)
		Me.Controls.Add(Me.olbl_Noufu_Kigen)
		Me.Controls.Add(Me.olbl_Noufu_Nendo)
		Me.Controls.Add(Me.odbg_Ichiran)
		Me.Controls.Add(Me.ocmd_GamenStatus_5)
		Me.Controls.Add(Me.ocmd_GamenStatus_0)
		Me.Controls.Add(Me.ocmd_GamenStatus_1)
		Me.Controls.Add(Me.ocmd_GamenStatus_2)
		Me.Controls.Add(Me.ocmd_GamenStatus_3)
		Me.Controls.Add(Me.ocmd_GamenStatus_4)
		Me.Controls.Add(Me.ocsc_ToolButton_2)
		Me.Controls.Add(Me.ocsc_ToolButton_1)
		Me.Controls.Add(Me.ocsc_ToolButton_0)
		Me.Controls.Add(Me.Picture1)
		Me.Controls.Add(Me.otxt_WakuMeisai)
		Me.Controls.Add(Me.Image1_4)
		Me.Controls.Add(Me.Image1_0)
		Me.Controls.Add(Me.olbl_ken4)
		Me.Controls.Add(Me.Label9)
		Me.Controls.Add(Me.Label2_1)
		Me.Controls.Add(Me.olbl_ken3)
		Me.Controls.Add(Me.Label21)
		Me.Controls.Add(Me.Label2_7)
		Me.Controls.Add(Me.olbl_ken2)
		Me.Controls.Add(Me.Label23)
		Me.Controls.Add(Me.Label2_10)
		Me.Controls.Add(Me.olbl_zei2)
		Me.Controls.Add(Me.Label25)
		Me.Controls.Add(Me.Label2_11)
		Me.Controls.Add(Me.olbl_zei3)
		Me.Controls.Add(Me.Label29)
		Me.Controls.Add(Me.Label2_12)
		Me.Controls.Add(Me.Label2_13)
		Me.Controls.Add(Me.Label2_17)
		Me.Controls.Add(Me.Label8)
		Me.Controls.Add(Me.Label7)
		Me.Controls.Add(Me.olbl_ken1)
		Me.Controls.Add(Me.olbl_zei1)
		Me.Controls.Add(Me.Label33)
		Me.Controls.Add(Me.olbl_KaisyaCd)
		Me.Controls.Add(Me.Label31)
		Me.Controls.Add(Me.Label27)
		Me.Controls.Add(Me.Label2_0)
		Me.Controls.Add(Me.olbl_Itaku)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.olbl_Jyusyo)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Label2_3)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.MainMenu1)
		Me.Controls.Add(Me.Image1_3)
		Me.Controls.Add(Me.Image1_1)
		Me.Controls.Add(Me.Image1_2)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Location = New System.Drawing.Point(349, 85)
		Me.Name = "FM_SIM08"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "個人地方税：照会結果明細一覧"
		Me.MainMenu1.ResumeLayout(False)
		Me.MainMenu1.PerformLayout()
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Image1_4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Image1_3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Image1_2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Image1_1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Image1_0, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.odbg_Ichiran, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.odat_Ichiran, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region
    Friend WithEvents odbg_Ichiran As System.Windows.Forms.DataGridView
    Friend WithEvents odat_Ichiran As System.Windows.Forms.BindingSource
    Friend WithEvents 市町村コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 市町村名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 指定番号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 内容 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 給与件数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 給与金額 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 退職者件数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 退職者金額 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 人員 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 支払金額 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 市町村民税 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 都道府県民税 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 合計件数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 合計金額 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 給与所得者異動コード As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
