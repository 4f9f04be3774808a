<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FM_KYS06
#Region "Windows フォーム デザイナによって生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'フォームは、コンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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
	Public WithEvents ocbo_memo_0 As PCBank.FBWCommon.Controls.ftrComboBox
    Public WithEvents odrv_Drive As Microsoft.VisualBasic.Compatibility.VB6.DriveListBox
    Public WithEvents olbl_2 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_1 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents ofra_Drive As System.Windows.Forms.GroupBox
    Public WithEvents olbl_8 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Kingaku As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_7 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Count As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_TheDay As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_KingakuTitle As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_CountTitle As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_TheDayTitle As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_SakuseiSya As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_6 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_5 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Memo As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_MemoTitle As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Status As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents ofra_Detail As System.Windows.Forms.GroupBox
    Public WithEvents ocbo_memo_1 As PCBank.FBWCommon.Controls.ftrComboBox
    Public WithEvents ocbo_memo_2 As PCBank.FBWCommon.Controls.ftrComboBox
    Public WithEvents olbl_3 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_4 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents ofra_Memo As System.Windows.Forms.GroupBox
    Public WithEvents ocmd_ToolButton_0 As System.Windows.Forms.Button
    Public WithEvents ocmd_ToolButton_1 As System.Windows.Forms.Button
    Public WithEvents olbl_Title As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_0 As PCBank.FBWCommon.Controls.ftrLabel
#End Region

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FM_KYS06))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ocmd_ToolButton_0 = New System.Windows.Forms.Button
        Me.ocmd_ToolButton_1 = New System.Windows.Forms.Button
        Me.ofra_Drive = New System.Windows.Forms.GroupBox
        Me.ocbo_memo_0 = New PCBank.FBWCommon.Controls.ftrComboBox
        Me.odrv_Drive = New Microsoft.VisualBasic.Compatibility.VB6.DriveListBox
        Me.olbl_2 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_1 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.ofra_Detail = New System.Windows.Forms.GroupBox
        Me.olbl_8 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Kingaku = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_7 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Count = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_TheDay = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_KingakuTitle = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_CountTitle = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_TheDayTitle = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_SakuseiSya = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_6 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_5 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Memo = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Status = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_MemoTitle = New PCBank.FBWCommon.Controls.ftrLabel
        Me.ofra_Memo = New System.Windows.Forms.GroupBox
        Me.ocbo_memo_1 = New PCBank.FBWCommon.Controls.ftrComboBox
        Me.ocbo_memo_2 = New PCBank.FBWCommon.Controls.ftrComboBox
        Me.olbl_3 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_4 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Title = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_0 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.ofra_Drive.SuspendLayout()
        Me.ofra_Detail.SuspendLayout()
        Me.ofra_Memo.SuspendLayout()
        Me.SuspendLayout()
        '
        'ocmd_ToolButton_0
        '
        Me.ocmd_ToolButton_0.BackColor = System.Drawing.SystemColors.Control
        Me.ocmd_ToolButton_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocmd_ToolButton_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ocmd_ToolButton_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocmd_ToolButton_0.Image = CType(resources.GetObject("ocmd_ToolButton_0.Image"), System.Drawing.Image)
        Me.ocmd_ToolButton_0.Location = New System.Drawing.Point(455, 0)
        Me.ocmd_ToolButton_0.Name = "ocmd_ToolButton_0"
        Me.ocmd_ToolButton_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocmd_ToolButton_0.Size = New System.Drawing.Size(35, 35)
        Me.ocmd_ToolButton_0.TabIndex = 4
        Me.ocmd_ToolButton_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocmd_ToolButton_0, "ＯＫ")
        Me.ocmd_ToolButton_0.UseVisualStyleBackColor = False
        '
        'ocmd_ToolButton_1
        '
        Me.ocmd_ToolButton_1.BackColor = System.Drawing.SystemColors.Control
        Me.ocmd_ToolButton_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocmd_ToolButton_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ocmd_ToolButton_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocmd_ToolButton_1.Image = CType(resources.GetObject("ocmd_ToolButton_1.Image"), System.Drawing.Image)
        Me.ocmd_ToolButton_1.Location = New System.Drawing.Point(490, 0)
        Me.ocmd_ToolButton_1.Name = "ocmd_ToolButton_1"
        Me.ocmd_ToolButton_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocmd_ToolButton_1.Size = New System.Drawing.Size(35, 35)
        Me.ocmd_ToolButton_1.TabIndex = 5
        Me.ocmd_ToolButton_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocmd_ToolButton_1, "キャンセル")
        Me.ocmd_ToolButton_1.UseVisualStyleBackColor = False
        '
        'ofra_Drive
        '
        Me.ofra_Drive.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ofra_Drive.Controls.Add(Me.ocbo_memo_0)
        Me.ofra_Drive.Controls.Add(Me.odrv_Drive)
        Me.ofra_Drive.Controls.Add(Me.olbl_2)
        Me.ofra_Drive.Controls.Add(Me.olbl_1)
        Me.ofra_Drive.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ofra_Drive.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ofra_Drive.ForeColor = System.Drawing.Color.Black
        Me.ofra_Drive.Location = New System.Drawing.Point(36, 60)
        Me.ofra_Drive.Name = "ofra_Drive"
        Me.ofra_Drive.Padding = New System.Windows.Forms.Padding(0)
        Me.ofra_Drive.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ofra_Drive.Size = New System.Drawing.Size(457, 81)
        Me.ofra_Drive.TabIndex = 0
        Me.ofra_Drive.TabStop = False
        Me.ofra_Drive.Text = " 転送先のパソコン "
        '
        'ocbo_memo_0
        '
        Me.ocbo_memo_0.BackColor = System.Drawing.SystemColors.Window
        Me.ocbo_memo_0.ComboReadOnly = False
        Me.ocbo_memo_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocbo_memo_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocbo_memo_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ocbo_memo_0.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.ocbo_memo_0.Location = New System.Drawing.Point(112, 20)
        Me.ocbo_memo_0.Name = "ocbo_memo_0"
        Me.ocbo_memo_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocbo_memo_0.Size = New System.Drawing.Size(277, 24)
        Me.ocbo_memo_0.TabIndex = 0
        '
        'odrv_Drive
        '
        Me.odrv_Drive.BackColor = System.Drawing.SystemColors.Window
        Me.odrv_Drive.Cursor = System.Windows.Forms.Cursors.Default
        Me.odrv_Drive.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.odrv_Drive.ForeColor = System.Drawing.SystemColors.WindowText
        Me.odrv_Drive.FormattingEnabled = True
        Me.odrv_Drive.Location = New System.Drawing.Point(112, 50)
        Me.odrv_Drive.Name = "odrv_Drive"
        Me.odrv_Drive.Size = New System.Drawing.Size(333, 24)
        Me.odrv_Drive.TabIndex = 1
        '
        'olbl_2
        '
        Me.olbl_2.BackColor = System.Drawing.Color.Transparent
        Me.olbl_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_2.Location = New System.Drawing.Point(32, 24)
        Me.olbl_2.Name = "olbl_2"
        Me.olbl_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_2.Size = New System.Drawing.Size(68, 15)
        Me.olbl_2.TabIndex = 28
        Me.olbl_2.Text = "宛先"
        Me.olbl_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_1
        '
        Me.olbl_1.BackColor = System.Drawing.Color.Transparent
        Me.olbl_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_1.Location = New System.Drawing.Point(19, 54)
        Me.olbl_1.Name = "olbl_1"
        Me.olbl_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_1.Size = New System.Drawing.Size(80, 15)
        Me.olbl_1.TabIndex = 26
        Me.olbl_1.Text = "ドライブ"
        Me.olbl_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ofra_Detail
        '
        Me.ofra_Detail.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ofra_Detail.Controls.Add(Me.olbl_8)
        Me.ofra_Detail.Controls.Add(Me.olbl_Kingaku)
        Me.ofra_Detail.Controls.Add(Me.olbl_7)
        Me.ofra_Detail.Controls.Add(Me.olbl_Count)
        Me.ofra_Detail.Controls.Add(Me.olbl_TheDay)
        Me.ofra_Detail.Controls.Add(Me.olbl_KingakuTitle)
        Me.ofra_Detail.Controls.Add(Me.olbl_CountTitle)
        Me.ofra_Detail.Controls.Add(Me.olbl_TheDayTitle)
        Me.ofra_Detail.Controls.Add(Me.olbl_SakuseiSya)
        Me.ofra_Detail.Controls.Add(Me.olbl_6)
        Me.ofra_Detail.Controls.Add(Me.olbl_5)
        Me.ofra_Detail.Controls.Add(Me.olbl_Memo)
        Me.ofra_Detail.Controls.Add(Me.olbl_Status)
        Me.ofra_Detail.Controls.Add(Me.olbl_MemoTitle)
        Me.ofra_Detail.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ofra_Detail.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ofra_Detail.ForeColor = System.Drawing.Color.Black
        Me.ofra_Detail.Location = New System.Drawing.Point(36, 228)
        Me.ofra_Detail.Name = "ofra_Detail"
        Me.ofra_Detail.Padding = New System.Windows.Forms.Padding(0)
        Me.ofra_Detail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ofra_Detail.Size = New System.Drawing.Size(457, 141)
        Me.ofra_Detail.TabIndex = 10
        Me.ofra_Detail.TabStop = False
        Me.ofra_Detail.Text = " 振込データの詳細 "
        '
        'olbl_8
        '
        Me.olbl_8.BackColor = System.Drawing.Color.Transparent
        Me.olbl_8.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_8.Location = New System.Drawing.Point(420, 116)
        Me.olbl_8.Name = "olbl_8"
        Me.olbl_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_8.Size = New System.Drawing.Size(28, 15)
        Me.olbl_8.TabIndex = 24
        Me.olbl_8.Text = "円"
        '
        'olbl_Kingaku
        '
        Me.olbl_Kingaku.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.olbl_Kingaku.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Kingaku.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Kingaku.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Kingaku.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Kingaku.Location = New System.Drawing.Point(284, 114)
        Me.olbl_Kingaku.Name = "olbl_Kingaku"
        Me.olbl_Kingaku.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Kingaku.Size = New System.Drawing.Size(132, 21)
        Me.olbl_Kingaku.TabIndex = 23
        Me.olbl_Kingaku.Text = "999,999,999,999"
        Me.olbl_Kingaku.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_7
        '
        Me.olbl_7.BackColor = System.Drawing.Color.Transparent
        Me.olbl_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_7.Location = New System.Drawing.Point(184, 116)
        Me.olbl_7.Name = "olbl_7"
        Me.olbl_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_7.Size = New System.Drawing.Size(24, 15)
        Me.olbl_7.TabIndex = 22
        Me.olbl_7.Text = "件"
        '
        'olbl_Count
        '
        Me.olbl_Count.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.olbl_Count.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Count.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Count.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Count.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Count.Location = New System.Drawing.Point(112, 114)
        Me.olbl_Count.Name = "olbl_Count"
        Me.olbl_Count.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Count.Size = New System.Drawing.Size(68, 21)
        Me.olbl_Count.TabIndex = 21
        Me.olbl_Count.Text = "999,999"
        Me.olbl_Count.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_TheDay
        '
        Me.olbl_TheDay.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.olbl_TheDay.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_TheDay.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_TheDay.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_TheDay.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_TheDay.Location = New System.Drawing.Point(112, 90)
        Me.olbl_TheDay.Name = "olbl_TheDay"
        Me.olbl_TheDay.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_TheDay.Size = New System.Drawing.Size(84, 21)
        Me.olbl_TheDay.TabIndex = 20
        Me.olbl_TheDay.Text = " 8/31"
        Me.olbl_TheDay.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'olbl_KingakuTitle
        '
        Me.olbl_KingakuTitle.BackColor = System.Drawing.Color.Transparent
        Me.olbl_KingakuTitle.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_KingakuTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_KingakuTitle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_KingakuTitle.Location = New System.Drawing.Point(208, 116)
        Me.olbl_KingakuTitle.Name = "olbl_KingakuTitle"
        Me.olbl_KingakuTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_KingakuTitle.Size = New System.Drawing.Size(68, 15)
        Me.olbl_KingakuTitle.TabIndex = 19
        Me.olbl_KingakuTitle.Text = "振込金額"
        Me.olbl_KingakuTitle.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_CountTitle
        '
        Me.olbl_CountTitle.BackColor = System.Drawing.Color.Transparent
        Me.olbl_CountTitle.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_CountTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_CountTitle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_CountTitle.Location = New System.Drawing.Point(41, 116)
        Me.olbl_CountTitle.Name = "olbl_CountTitle"
        Me.olbl_CountTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_CountTitle.Size = New System.Drawing.Size(68, 15)
        Me.olbl_CountTitle.TabIndex = 18
        Me.olbl_CountTitle.Text = "振込件数"
        Me.olbl_CountTitle.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_TheDayTitle
        '
        Me.olbl_TheDayTitle.BackColor = System.Drawing.Color.Transparent
        Me.olbl_TheDayTitle.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_TheDayTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_TheDayTitle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_TheDayTitle.Location = New System.Drawing.Point(41, 92)
        Me.olbl_TheDayTitle.Name = "olbl_TheDayTitle"
        Me.olbl_TheDayTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_TheDayTitle.Size = New System.Drawing.Size(68, 15)
        Me.olbl_TheDayTitle.TabIndex = 17
        Me.olbl_TheDayTitle.Text = "振込日"
        Me.olbl_TheDayTitle.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_SakuseiSya
        '
        Me.olbl_SakuseiSya.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.olbl_SakuseiSya.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_SakuseiSya.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_SakuseiSya.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_SakuseiSya.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_SakuseiSya.Location = New System.Drawing.Point(112, 66)
        Me.olbl_SakuseiSya.Name = "olbl_SakuseiSya"
        Me.olbl_SakuseiSya.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_SakuseiSya.Size = New System.Drawing.Size(255, 21)
        Me.olbl_SakuseiSya.TabIndex = 16
        Me.olbl_SakuseiSya.Text = "総務課　○○　次郎"
        '
        'olbl_6
        '
        Me.olbl_6.BackColor = System.Drawing.Color.Transparent
        Me.olbl_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_6.Location = New System.Drawing.Point(41, 68)
        Me.olbl_6.Name = "olbl_6"
        Me.olbl_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_6.Size = New System.Drawing.Size(68, 15)
        Me.olbl_6.TabIndex = 15
        Me.olbl_6.Text = "作成者"
        Me.olbl_6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_5
        '
        Me.olbl_5.BackColor = System.Drawing.Color.Transparent
        Me.olbl_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_5.Location = New System.Drawing.Point(41, 20)
        Me.olbl_5.Name = "olbl_5"
        Me.olbl_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_5.Size = New System.Drawing.Size(68, 15)
        Me.olbl_5.TabIndex = 14
        Me.olbl_5.Text = "状態"
        Me.olbl_5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_Memo
        '
        Me.olbl_Memo.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.olbl_Memo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Memo.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Memo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Memo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Memo.Location = New System.Drawing.Point(112, 42)
        Me.olbl_Memo.Name = "olbl_Memo"
        Me.olbl_Memo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Memo.Size = New System.Drawing.Size(175, 21)
        Me.olbl_Memo.TabIndex = 13
        Me.olbl_Memo.Text = "交通費精算用"
        '
        'olbl_Status
        '
        Me.olbl_Status.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.olbl_Status.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Status.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Status.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Status.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Status.Location = New System.Drawing.Point(112, 18)
        Me.olbl_Status.Name = "olbl_Status"
        Me.olbl_Status.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Status.Size = New System.Drawing.Size(68, 21)
        Me.olbl_Status.TabIndex = 11
        Me.olbl_Status.Text = "作成中"
        Me.olbl_Status.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'olbl_MemoTitle
        '
        Me.olbl_MemoTitle.BackColor = System.Drawing.Color.Transparent
        Me.olbl_MemoTitle.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_MemoTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_MemoTitle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_MemoTitle.Location = New System.Drawing.Point(3, 44)
        Me.olbl_MemoTitle.Name = "olbl_MemoTitle"
        Me.olbl_MemoTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_MemoTitle.Size = New System.Drawing.Size(106, 19)
        Me.olbl_MemoTitle.TabIndex = 12
        Me.olbl_MemoTitle.Text = "振込内容メモ"
        Me.olbl_MemoTitle.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ofra_Memo
        '
        Me.ofra_Memo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ofra_Memo.Controls.Add(Me.ocbo_memo_1)
        Me.ofra_Memo.Controls.Add(Me.ocbo_memo_2)
        Me.ofra_Memo.Controls.Add(Me.olbl_3)
        Me.ofra_Memo.Controls.Add(Me.olbl_4)
        Me.ofra_Memo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ofra_Memo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ofra_Memo.ForeColor = System.Drawing.Color.Black
        Me.ofra_Memo.Location = New System.Drawing.Point(36, 146)
        Me.ofra_Memo.Name = "ofra_Memo"
        Me.ofra_Memo.Padding = New System.Windows.Forms.Padding(0)
        Me.ofra_Memo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ofra_Memo.Size = New System.Drawing.Size(457, 77)
        Me.ofra_Memo.TabIndex = 2
        Me.ofra_Memo.TabStop = False
        Me.ofra_Memo.Text = " メモ "
        '
        'ocbo_memo_1
        '
        Me.ocbo_memo_1.BackColor = System.Drawing.SystemColors.Window
        Me.ocbo_memo_1.ComboReadOnly = False
        Me.ocbo_memo_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocbo_memo_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocbo_memo_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ocbo_memo_1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.ocbo_memo_1.Location = New System.Drawing.Point(112, 16)
        Me.ocbo_memo_1.Name = "ocbo_memo_1"
        Me.ocbo_memo_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocbo_memo_1.Size = New System.Drawing.Size(277, 24)
        Me.ocbo_memo_1.TabIndex = 2
        '
        'ocbo_memo_2
        '
        Me.ocbo_memo_2.BackColor = System.Drawing.SystemColors.Window
        Me.ocbo_memo_2.ComboReadOnly = False
        Me.ocbo_memo_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocbo_memo_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocbo_memo_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ocbo_memo_2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.ocbo_memo_2.Location = New System.Drawing.Point(112, 44)
        Me.ocbo_memo_2.Name = "ocbo_memo_2"
        Me.ocbo_memo_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocbo_memo_2.Size = New System.Drawing.Size(277, 24)
        Me.ocbo_memo_2.TabIndex = 3
        '
        'olbl_3
        '
        Me.olbl_3.BackColor = System.Drawing.Color.Transparent
        Me.olbl_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_3.Location = New System.Drawing.Point(32, 20)
        Me.olbl_3.Name = "olbl_3"
        Me.olbl_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_3.Size = New System.Drawing.Size(68, 15)
        Me.olbl_3.TabIndex = 27
        Me.olbl_3.Text = "転送者"
        Me.olbl_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_4
        '
        Me.olbl_4.BackColor = System.Drawing.Color.Transparent
        Me.olbl_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_4.Location = New System.Drawing.Point(32, 46)
        Me.olbl_4.Name = "olbl_4"
        Me.olbl_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_4.Size = New System.Drawing.Size(68, 15)
        Me.olbl_4.TabIndex = 9
        Me.olbl_4.Text = "コメント"
        Me.olbl_4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_Title
        '
        Me.olbl_Title.AutoSize = True
        Me.olbl_Title.BackColor = System.Drawing.Color.Transparent
        Me.olbl_Title.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Title.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Title.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.olbl_Title.Location = New System.Drawing.Point(20, 36)
        Me.olbl_Title.Name = "olbl_Title"
        Me.olbl_Title.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Title.Size = New System.Drawing.Size(475, 15)
        Me.olbl_Title.TabIndex = 7
        Me.olbl_Title.Text = "他のパソコンのファイルポストに、振込データを転送します｡"
        '
        'olbl_0
        '
        Me.olbl_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.olbl_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_0.ForeColor = System.Drawing.Color.White
        Me.olbl_0.Location = New System.Drawing.Point(8, 4)
        Me.olbl_0.Name = "olbl_0"
        Me.olbl_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_0.Size = New System.Drawing.Size(85, 25)
        Me.olbl_0.TabIndex = 6
        Me.olbl_0.Text = "転送"
        Me.olbl_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FM_KYS06
        '
        Me.AcceptButton = Me.ocmd_ToolButton_0
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(525, 373)
        Me.ControlBox = False
        Me.Controls.Add(Me.ofra_Drive)
        Me.Controls.Add(Me.ofra_Detail)
        Me.Controls.Add(Me.ofra_Memo)
        Me.Controls.Add(Me.ocmd_ToolButton_0)
        Me.Controls.Add(Me.ocmd_ToolButton_1)
        Me.Controls.Add(Me.olbl_Title)
        Me.Controls.Add(Me.olbl_0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(72, 173)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FM_KYS06"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "給与・賞与振込：転送"
        Me.ofra_Drive.ResumeLayout(False)
        Me.ofra_Detail.ResumeLayout(False)
        Me.ofra_Memo.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

End Sub
End Class
