<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FM_KYS04
#Region "Windows フォーム デザイナで生成されたコード "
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
	Public WithEvents Label2_18 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_17 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_15 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_20 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_19 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_2 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_Kensu As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_FurikomiGaku As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_Tesu As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Frame1_1 As System.Windows.Forms.GroupBox
	Public WithEvents olbl_Branchcode As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_Bankcode As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_21 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_FurikomiBi As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_CompanyCD As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_FurikomiNin As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_KouzaNo As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_Kamoku As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_Branch As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_Bank As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_16 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_14 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_13 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_12 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_9 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_8 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_6 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Frame1_0 As System.Windows.Forms.GroupBox
	Public WithEvents ocsc_ToolButton_0 As System.Windows.Forms.Button
	Public WithEvents Label5 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label4 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_Day As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_Month As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_11 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_Call As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_10 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_MyselfOKCD As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_3 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_Status As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_5 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_Sakuseisya As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_4 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_FileContents As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_shubetu As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label1 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_0 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_1 As PCBank.FBWCommon.Controls.ftrLabel
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FM_KYS04))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.ocsc_ToolButton_0 = New System.Windows.Forms.Button()
		Me.Frame1_1 = New System.Windows.Forms.GroupBox()
		Me.olbl_Kensu = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.olbl_Tesu = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label2_18 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label2_17 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label2_20 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label2_19 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label2_2 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.olbl_FurikomiGaku = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label2_15 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Frame1_0 = New System.Windows.Forms.GroupBox()
		Me.olbl_CompanyCD = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.olbl_Branchcode = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.olbl_Bankcode = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label2_21 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.olbl_FurikomiBi = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.olbl_FurikomiNin = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.olbl_KouzaNo = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.olbl_Kamoku = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.olbl_Branch = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.olbl_Bank = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label2_16 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label2_14 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label2_13 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label2_12 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label2_9 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label2_8 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label2_6 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label5 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label4 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.olbl_Day = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.olbl_Month = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label2_11 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.olbl_Call = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label2_10 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.olbl_MyselfOKCD = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label2_3 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.olbl_Status = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label2_5 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.olbl_Sakuseisya = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label2_4 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.olbl_FileContents = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.olbl_shubetu = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label1 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label2_0 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Label2_1 = New PCBank.FBWCommon.Controls.ftrLabel()
		Me.Frame1_1.SuspendLayout()
		Me.Frame1_0.SuspendLayout()
		Me.SuspendLayout()
		'
		'ocsc_ToolButton_0
		'
		Me.ocsc_ToolButton_0.BackColor = System.Drawing.SystemColors.Control
		Me.ocsc_ToolButton_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocsc_ToolButton_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ocsc_ToolButton_0.Image = CType(resources.GetObject("ocsc_ToolButton_0.Image"), System.Drawing.Image)
		Me.ocsc_ToolButton_0.Location = New System.Drawing.Point(584, -1)
		Me.ocsc_ToolButton_0.Name = "ocsc_ToolButton_0"
		Me.ocsc_ToolButton_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocsc_ToolButton_0.Size = New System.Drawing.Size(35, 35)
		Me.ocsc_ToolButton_0.TabIndex = 0
		Me.ocsc_ToolButton_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_0, "閉じる")
		Me.ocsc_ToolButton_0.UseVisualStyleBackColor = False
		'
		'Frame1_1
		'
		Me.Frame1_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Frame1_1.Controls.Add(Me.olbl_Kensu)
		Me.Frame1_1.Controls.Add(Me.olbl_Tesu)
		Me.Frame1_1.Controls.Add(Me.Label2_18)
		Me.Frame1_1.Controls.Add(Me.Label2_19)
		Me.Frame1_1.Controls.Add(Me.Label2_2)
		Me.Frame1_1.Controls.Add(Me.olbl_FurikomiGaku)
		Me.Frame1_1.Controls.Add(Me.Label2_15)
		Me.Frame1_1.Controls.Add(Me.Label2_17)
		Me.Frame1_1.Controls.Add(Me.Label2_20)
		Me.Frame1_1.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.Frame1_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Frame1_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1_1.Location = New System.Drawing.Point(6, 311)
		Me.Frame1_1.Name = "Frame1_1"
		Me.Frame1_1.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1_1.Size = New System.Drawing.Size(607, 63)
		Me.Frame1_1.TabIndex = 24
		Me.Frame1_1.TabStop = False
		Me.Frame1_1.Text = "合計情報"
		'
		'olbl_Kensu
		'
		Me.olbl_Kensu.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_Kensu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_Kensu.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_Kensu.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_Kensu.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_Kensu.Location = New System.Drawing.Point(68, 22)
		Me.olbl_Kensu.Name = "olbl_Kensu"
		Me.olbl_Kensu.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_Kensu.Size = New System.Drawing.Size(68, 24)
		Me.olbl_Kensu.TabIndex = 27
		Me.olbl_Kensu.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'olbl_Tesu
		'
		Me.olbl_Tesu.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_Tesu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_Tesu.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_Tesu.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_Tesu.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_Tesu.Location = New System.Drawing.Point(449, 22)
		Me.olbl_Tesu.Name = "olbl_Tesu"
		Me.olbl_Tesu.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_Tesu.Size = New System.Drawing.Size(133, 24)
		Me.olbl_Tesu.TabIndex = 25
		Me.olbl_Tesu.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label2_18
		'
		Me.Label2_18.BackColor = System.Drawing.Color.Transparent
		Me.Label2_18.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_18.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_18.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_18.Location = New System.Drawing.Point(582, 26)
		Me.Label2_18.Name = "Label2_18"
		Me.Label2_18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_18.Size = New System.Drawing.Size(23, 17)
		Me.Label2_18.TabIndex = 39
		Me.Label2_18.Text = "円"
		'
		'Label2_17
		'
		Me.Label2_17.AutoSize = True
		Me.Label2_17.BackColor = System.Drawing.Color.Transparent
		Me.Label2_17.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_17.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_17.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_17.Location = New System.Drawing.Point(350, 26)
		Me.Label2_17.Name = "Label2_17"
		Me.Label2_17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_17.Size = New System.Drawing.Size(23, 15)
		Me.Label2_17.TabIndex = 38
		Me.Label2_17.Text = "円"
		'
		'Label2_20
		'
		Me.Label2_20.AutoSize = True
		Me.Label2_20.BackColor = System.Drawing.Color.Transparent
		Me.Label2_20.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_20.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_20.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_20.Location = New System.Drawing.Point(367, 26)
		Me.Label2_20.Name = "Label2_20"
		Me.Label2_20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_20.Size = New System.Drawing.Size(87, 15)
		Me.Label2_20.TabIndex = 30
		Me.Label2_20.Text = "振込手数料"
		Me.Label2_20.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label2_19
		'
		Me.Label2_19.BackColor = System.Drawing.Color.Transparent
		Me.Label2_19.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_19.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_19.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_19.Location = New System.Drawing.Point(150, 26)
		Me.Label2_19.Name = "Label2_19"
		Me.Label2_19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_19.Size = New System.Drawing.Size(67, 17)
		Me.Label2_19.TabIndex = 29
		Me.Label2_19.Text = "振込金額"
		Me.Label2_19.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label2_2
		'
		Me.Label2_2.BackColor = System.Drawing.Color.Transparent
		Me.Label2_2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_2.Location = New System.Drawing.Point(2, 26)
		Me.Label2_2.Name = "Label2_2"
		Me.Label2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_2.Size = New System.Drawing.Size(68, 17)
		Me.Label2_2.TabIndex = 28
		Me.Label2_2.Text = "振込件数"
		Me.Label2_2.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'olbl_FurikomiGaku
		'
		Me.olbl_FurikomiGaku.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_FurikomiGaku.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_FurikomiGaku.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_FurikomiGaku.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_FurikomiGaku.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_FurikomiGaku.Location = New System.Drawing.Point(217, 22)
		Me.olbl_FurikomiGaku.Name = "olbl_FurikomiGaku"
		Me.olbl_FurikomiGaku.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_FurikomiGaku.Size = New System.Drawing.Size(133, 24)
		Me.olbl_FurikomiGaku.TabIndex = 26
		Me.olbl_FurikomiGaku.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label2_15
		'
		Me.Label2_15.BackColor = System.Drawing.Color.Transparent
		Me.Label2_15.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_15.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_15.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_15.Location = New System.Drawing.Point(134, 26)
		Me.Label2_15.Name = "Label2_15"
		Me.Label2_15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_15.Size = New System.Drawing.Size(23, 17)
		Me.Label2_15.TabIndex = 37
		Me.Label2_15.Text = "件"
		'
		'Frame1_0
		'
		Me.Frame1_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Frame1_0.Controls.Add(Me.olbl_CompanyCD)
		Me.Frame1_0.Controls.Add(Me.olbl_Branchcode)
		Me.Frame1_0.Controls.Add(Me.olbl_Bankcode)
		Me.Frame1_0.Controls.Add(Me.Label2_21)
		Me.Frame1_0.Controls.Add(Me.olbl_FurikomiBi)
		Me.Frame1_0.Controls.Add(Me.olbl_FurikomiNin)
		Me.Frame1_0.Controls.Add(Me.olbl_KouzaNo)
		Me.Frame1_0.Controls.Add(Me.olbl_Kamoku)
		Me.Frame1_0.Controls.Add(Me.olbl_Branch)
		Me.Frame1_0.Controls.Add(Me.olbl_Bank)
		Me.Frame1_0.Controls.Add(Me.Label2_16)
		Me.Frame1_0.Controls.Add(Me.Label2_14)
		Me.Frame1_0.Controls.Add(Me.Label2_13)
		Me.Frame1_0.Controls.Add(Me.Label2_12)
		Me.Frame1_0.Controls.Add(Me.Label2_9)
		Me.Frame1_0.Controls.Add(Me.Label2_8)
		Me.Frame1_0.Controls.Add(Me.Label2_6)
		Me.Frame1_0.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.Frame1_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1_0.Location = New System.Drawing.Point(6, 159)
		Me.Frame1_0.Name = "Frame1_0"
		Me.Frame1_0.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1_0.Size = New System.Drawing.Size(607, 133)
		Me.Frame1_0.TabIndex = 9
		Me.Frame1_0.TabStop = False
		'
		'olbl_CompanyCD
		'
		Me.olbl_CompanyCD.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_CompanyCD.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_CompanyCD.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_CompanyCD.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_CompanyCD.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_CompanyCD.Location = New System.Drawing.Point(114, 98)
		Me.olbl_CompanyCD.Name = "olbl_CompanyCD"
		Me.olbl_CompanyCD.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_CompanyCD.Size = New System.Drawing.Size(91, 24)
		Me.olbl_CompanyCD.TabIndex = 22
		'
		'olbl_Branchcode
		'
		Me.olbl_Branchcode.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_Branchcode.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_Branchcode.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_Branchcode.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_Branchcode.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_Branchcode.Location = New System.Drawing.Point(315, 44)
		Me.olbl_Branchcode.Name = "olbl_Branchcode"
		Me.olbl_Branchcode.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_Branchcode.Size = New System.Drawing.Size(52, 24)
		Me.olbl_Branchcode.TabIndex = 40
		'
		'olbl_Bankcode
		'
		Me.olbl_Bankcode.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_Bankcode.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_Bankcode.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_Bankcode.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_Bankcode.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_Bankcode.Location = New System.Drawing.Point(315, 18)
		Me.olbl_Bankcode.Name = "olbl_Bankcode"
		Me.olbl_Bankcode.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_Bankcode.Size = New System.Drawing.Size(52, 24)
		Me.olbl_Bankcode.TabIndex = 46
		'
		'Label2_21
		'
		Me.Label2_21.AutoSize = True
		Me.Label2_21.BackColor = System.Drawing.Color.Transparent
		Me.Label2_21.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_21.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_21.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_21.Location = New System.Drawing.Point(200, 102)
		Me.Label2_21.Name = "Label2_21"
		Me.Label2_21.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_21.Size = New System.Drawing.Size(167, 15)
		Me.Label2_21.TabIndex = 45
		Me.Label2_21.Text = "（振込依頼人コード）"
		'
		'olbl_FurikomiBi
		'
		Me.olbl_FurikomiBi.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_FurikomiBi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_FurikomiBi.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_FurikomiBi.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_FurikomiBi.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_FurikomiBi.Location = New System.Drawing.Point(516, 72)
		Me.olbl_FurikomiBi.Name = "olbl_FurikomiBi"
		Me.olbl_FurikomiBi.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_FurikomiBi.Size = New System.Drawing.Size(70, 24)
		Me.olbl_FurikomiBi.TabIndex = 23
		Me.olbl_FurikomiBi.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'olbl_FurikomiNin
		'
		Me.olbl_FurikomiNin.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_FurikomiNin.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_FurikomiNin.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_FurikomiNin.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_FurikomiNin.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_FurikomiNin.Location = New System.Drawing.Point(114, 72)
		Me.olbl_FurikomiNin.Name = "olbl_FurikomiNin"
		Me.olbl_FurikomiNin.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_FurikomiNin.Size = New System.Drawing.Size(337, 24)
		Me.olbl_FurikomiNin.TabIndex = 21
		'
		'olbl_KouzaNo
		'
		Me.olbl_KouzaNo.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_KouzaNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_KouzaNo.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_KouzaNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_KouzaNo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_KouzaNo.Location = New System.Drawing.Point(516, 46)
		Me.olbl_KouzaNo.Name = "olbl_KouzaNo"
		Me.olbl_KouzaNo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_KouzaNo.Size = New System.Drawing.Size(70, 24)
		Me.olbl_KouzaNo.TabIndex = 20
		Me.olbl_KouzaNo.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'olbl_Kamoku
		'
		Me.olbl_Kamoku.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_Kamoku.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_Kamoku.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_Kamoku.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_Kamoku.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_Kamoku.Location = New System.Drawing.Point(516, 20)
		Me.olbl_Kamoku.Name = "olbl_Kamoku"
		Me.olbl_Kamoku.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_Kamoku.Size = New System.Drawing.Size(70, 24)
		Me.olbl_Kamoku.TabIndex = 19
		'
		'olbl_Branch
		'
		Me.olbl_Branch.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_Branch.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_Branch.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_Branch.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_Branch.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_Branch.Location = New System.Drawing.Point(114, 44)
		Me.olbl_Branch.Name = "olbl_Branch"
		Me.olbl_Branch.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_Branch.Size = New System.Drawing.Size(205, 24)
		Me.olbl_Branch.TabIndex = 18
		'
		'olbl_Bank
		'
		Me.olbl_Bank.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_Bank.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_Bank.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_Bank.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_Bank.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_Bank.Location = New System.Drawing.Point(114, 18)
		Me.olbl_Bank.Name = "olbl_Bank"
		Me.olbl_Bank.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_Bank.Size = New System.Drawing.Size(205, 24)
		Me.olbl_Bank.TabIndex = 17
		'
		'Label2_16
		'
		Me.Label2_16.BackColor = System.Drawing.Color.Transparent
		Me.Label2_16.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_16.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_16.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_16.Location = New System.Drawing.Point(13, 21)
		Me.Label2_16.Name = "Label2_16"
		Me.Label2_16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_16.Size = New System.Drawing.Size(96, 17)
		Me.Label2_16.TabIndex = 16
		Me.Label2_16.Text = "銀行名"
		Me.Label2_16.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label2_14
		'
		Me.Label2_14.BackColor = System.Drawing.Color.Transparent
		Me.Label2_14.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_14.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_14.Location = New System.Drawing.Point(4, 75)
		Me.Label2_14.Name = "Label2_14"
		Me.Label2_14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_14.Size = New System.Drawing.Size(105, 18)
		Me.Label2_14.TabIndex = 15
		Me.Label2_14.Text = "振込依頼人名"
		Me.Label2_14.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label2_13
		'
		Me.Label2_13.BackColor = System.Drawing.Color.Transparent
		Me.Label2_13.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_13.Location = New System.Drawing.Point(13, 101)
		Me.Label2_13.Name = "Label2_13"
		Me.Label2_13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_13.Size = New System.Drawing.Size(96, 17)
		Me.Label2_13.TabIndex = 14
		Me.Label2_13.Text = "会社コード"
		Me.Label2_13.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label2_12
		'
		Me.Label2_12.BackColor = System.Drawing.Color.Transparent
		Me.Label2_12.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_12.Location = New System.Drawing.Point(441, 76)
		Me.Label2_12.Name = "Label2_12"
		Me.Label2_12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_12.Size = New System.Drawing.Size(66, 17)
		Me.Label2_12.TabIndex = 13
		Me.Label2_12.Text = "振込日"
		Me.Label2_12.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label2_9
		'
		Me.Label2_9.BackColor = System.Drawing.Color.Transparent
		Me.Label2_9.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_9.Location = New System.Drawing.Point(432, 48)
		Me.Label2_9.Name = "Label2_9"
		Me.Label2_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_9.Size = New System.Drawing.Size(77, 21)
		Me.Label2_9.TabIndex = 12
		Me.Label2_9.Text = "口座番号"
		Me.Label2_9.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label2_8
		'
		Me.Label2_8.BackColor = System.Drawing.Color.Transparent
		Me.Label2_8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_8.Location = New System.Drawing.Point(13, 46)
		Me.Label2_8.Name = "Label2_8"
		Me.Label2_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_8.Size = New System.Drawing.Size(96, 17)
		Me.Label2_8.TabIndex = 11
		Me.Label2_8.Text = "支店名"
		Me.Label2_8.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label2_6
		'
		Me.Label2_6.BackColor = System.Drawing.Color.Transparent
		Me.Label2_6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_6.Location = New System.Drawing.Point(441, 23)
		Me.Label2_6.Name = "Label2_6"
		Me.Label2_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_6.Size = New System.Drawing.Size(66, 17)
		Me.Label2_6.TabIndex = 10
		Me.Label2_6.Text = "科目"
		Me.Label2_6.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.Color.Transparent
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(520, 89)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(17, 20)
		Me.Label5.TabIndex = 44
		Me.Label5.Text = "日"
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.Color.Transparent
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(470, 89)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(17, 20)
		Me.Label4.TabIndex = 43
		Me.Label4.Text = "月"
		'
		'olbl_Day
		'
		Me.olbl_Day.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_Day.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_Day.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_Day.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_Day.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_Day.Location = New System.Drawing.Point(492, 85)
		Me.olbl_Day.Name = "olbl_Day"
		Me.olbl_Day.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_Day.Size = New System.Drawing.Size(27, 24)
		Me.olbl_Day.TabIndex = 42
		Me.olbl_Day.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'olbl_Month
		'
		Me.olbl_Month.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_Month.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_Month.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_Month.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_Month.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_Month.Location = New System.Drawing.Point(440, 85)
		Me.olbl_Month.Name = "olbl_Month"
		Me.olbl_Month.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_Month.Size = New System.Drawing.Size(27, 24)
		Me.olbl_Month.TabIndex = 41
		Me.olbl_Month.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label2_11
		'
		Me.Label2_11.BackColor = System.Drawing.Color.Transparent
		Me.Label2_11.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_11.Location = New System.Drawing.Point(108, 437)
		Me.Label2_11.Name = "Label2_11"
		Me.Label2_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_11.Size = New System.Drawing.Size(69, 17)
		Me.Label2_11.TabIndex = 36
		Me.Label2_11.Text = "コール先"
		'
		'olbl_Call
		'
		Me.olbl_Call.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_Call.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_Call.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_Call.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_Call.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_Call.Location = New System.Drawing.Point(178, 433)
		Me.olbl_Call.Name = "olbl_Call"
		Me.olbl_Call.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_Call.Size = New System.Drawing.Size(145, 24)
		Me.olbl_Call.TabIndex = 35
		Me.olbl_Call.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label2_10
		'
		Me.Label2_10.BackColor = System.Drawing.Color.Transparent
		Me.Label2_10.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_10.Location = New System.Drawing.Point(20, 403)
		Me.Label2_10.Name = "Label2_10"
		Me.Label2_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_10.Size = New System.Drawing.Size(166, 17)
		Me.Label2_10.TabIndex = 34
		Me.Label2_10.Text = "当方センター確認コード"
		Me.Label2_10.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'olbl_MyselfOKCD
		'
		Me.olbl_MyselfOKCD.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_MyselfOKCD.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_MyselfOKCD.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_MyselfOKCD.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_MyselfOKCD.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_MyselfOKCD.Location = New System.Drawing.Point(191, 399)
		Me.olbl_MyselfOKCD.Name = "olbl_MyselfOKCD"
		Me.olbl_MyselfOKCD.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_MyselfOKCD.Size = New System.Drawing.Size(128, 24)
		Me.olbl_MyselfOKCD.TabIndex = 33
		Me.olbl_MyselfOKCD.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label2_3
		'
		Me.Label2_3.BackColor = System.Drawing.Color.Transparent
		Me.Label2_3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_3.Location = New System.Drawing.Point(358, 55)
		Me.Label2_3.Name = "Label2_3"
		Me.Label2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_3.Size = New System.Drawing.Size(78, 17)
		Me.Label2_3.TabIndex = 32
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
		Me.olbl_Status.Location = New System.Drawing.Point(440, 52)
		Me.olbl_Status.Name = "olbl_Status"
		Me.olbl_Status.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_Status.Size = New System.Drawing.Size(92, 24)
		Me.olbl_Status.TabIndex = 31
		Me.olbl_Status.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label2_5
		'
		Me.Label2_5.BackColor = System.Drawing.Color.Transparent
		Me.Label2_5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_5.Location = New System.Drawing.Point(332, 89)
		Me.Label2_5.Name = "Label2_5"
		Me.Label2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_5.Size = New System.Drawing.Size(102, 17)
		Me.Label2_5.TabIndex = 8
		Me.Label2_5.Text = "データ作成日"
		Me.Label2_5.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'olbl_Sakuseisya
		'
		Me.olbl_Sakuseisya.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_Sakuseisya.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_Sakuseisya.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_Sakuseisya.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_Sakuseisya.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_Sakuseisya.Location = New System.Drawing.Point(108, 114)
		Me.olbl_Sakuseisya.Name = "olbl_Sakuseisya"
		Me.olbl_Sakuseisya.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_Sakuseisya.Size = New System.Drawing.Size(263, 24)
		Me.olbl_Sakuseisya.TabIndex = 7
		'
		'Label2_4
		'
		Me.Label2_4.BackColor = System.Drawing.Color.Transparent
		Me.Label2_4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_4.Location = New System.Drawing.Point(2, 119)
		Me.Label2_4.Name = "Label2_4"
		Me.Label2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_4.Size = New System.Drawing.Size(101, 17)
		Me.Label2_4.TabIndex = 6
		Me.Label2_4.Text = "データ作成者"
		Me.Label2_4.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'olbl_FileContents
		'
		Me.olbl_FileContents.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_FileContents.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_FileContents.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_FileContents.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_FileContents.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_FileContents.Location = New System.Drawing.Point(108, 83)
		Me.olbl_FileContents.Name = "olbl_FileContents"
		Me.olbl_FileContents.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_FileContents.Size = New System.Drawing.Size(181, 24)
		Me.olbl_FileContents.TabIndex = 5
		'
		'olbl_shubetu
		'
		Me.olbl_shubetu.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_shubetu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_shubetu.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_shubetu.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_shubetu.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_shubetu.Location = New System.Drawing.Point(440, 116)
		Me.olbl_shubetu.Name = "olbl_shubetu"
		Me.olbl_shubetu.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_shubetu.Size = New System.Drawing.Size(47, 24)
		Me.olbl_shubetu.TabIndex = 4
		Me.olbl_shubetu.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label1.ForeColor = System.Drawing.Color.White
		Me.Label1.Location = New System.Drawing.Point(8, 21)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(193, 25)
		Me.Label1.TabIndex = 3
		Me.Label1.Text = "振込データの詳細"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label2_0
		'
		Me.Label2_0.BackColor = System.Drawing.Color.Transparent
		Me.Label2_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_0.Location = New System.Drawing.Point(386, 119)
		Me.Label2_0.Name = "Label2_0"
		Me.Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_0.Size = New System.Drawing.Size(46, 17)
		Me.Label2_0.TabIndex = 2
		Me.Label2_0.Text = "種別"
		Me.Label2_0.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label2_1
		'
		Me.Label2_1.BackColor = System.Drawing.Color.Transparent
		Me.Label2_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_1.Location = New System.Drawing.Point(2, 88)
		Me.Label2_1.Name = "Label2_1"
		Me.Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_1.Size = New System.Drawing.Size(101, 17)
		Me.Label2_1.TabIndex = 1
		Me.Label2_1.Text = "振込内容メモ"
		Me.Label2_1.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'FM_KYS04
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(619, 392)
		Me.ControlBox = False
		Me.Controls.Add(Me.Frame1_1)
		Me.Controls.Add(Me.Frame1_0)
		Me.Controls.Add(Me.ocsc_ToolButton_0)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.olbl_Day)
		Me.Controls.Add(Me.olbl_Month)
		Me.Controls.Add(Me.Label2_11)
		Me.Controls.Add(Me.olbl_Call)
		Me.Controls.Add(Me.Label2_10)
		Me.Controls.Add(Me.olbl_MyselfOKCD)
		Me.Controls.Add(Me.Label2_3)
		Me.Controls.Add(Me.olbl_Status)
		Me.Controls.Add(Me.Label2_5)
		Me.Controls.Add(Me.olbl_Sakuseisya)
		Me.Controls.Add(Me.Label2_4)
		Me.Controls.Add(Me.olbl_FileContents)
		Me.Controls.Add(Me.olbl_shubetu)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Label2_0)
		Me.Controls.Add(Me.Label2_1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Location = New System.Drawing.Point(183, 94)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FM_KYS04"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "給与賞与振込：振込データの詳細"
		Me.Frame1_1.ResumeLayout(False)
		Me.Frame1_1.PerformLayout()
		Me.Frame1_0.ResumeLayout(False)
		Me.Frame1_0.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
