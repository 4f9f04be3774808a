<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FM_KYM02
#Region "Windows フォーム デザイナによって生成"
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub
    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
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
#End Region
    Private ADOBind_odat_Meisai_KYM2 As Microsoft.VisualBasic.Compatibility.VB6.MBindingCollection
    Public WithEvents m_open As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_Bar0 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents m_Exit As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_file As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_EditMeisai As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_Bar2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents m_Copy As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_Del As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_Clear As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_Bar4 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents m_Search As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_Sort As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_Bar5 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents m_Sum As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_Edit As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    Public WithEvents otxt_CallStatus As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents ocmd_GamenStatus_5 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_4 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_3 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_2 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_1 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_0 As System.Windows.Forms.Button
    Public WithEvents otxt_WakuMeisai As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents ocsc_ToolButton_10 As System.Windows.Forms.Button
    Public WithEvents ocsc_ToolButton_9 As System.Windows.Forms.Button
    Public WithEvents ocsc_ToolButton_8 As System.Windows.Forms.Button
    Public WithEvents ocsc_ToolButton_7 As System.Windows.Forms.Button
    Public WithEvents ocsc_ToolButton_6 As System.Windows.Forms.Button
    Public WithEvents ocsc_ToolButton_5 As System.Windows.Forms.Button
    Public WithEvents ocsc_ToolButton_4 As System.Windows.Forms.Button
    Public WithEvents ocsc_ToolButton_3 As System.Windows.Forms.Button
    Public WithEvents ocsc_ToolButton_2 As System.Windows.Forms.Button
    Public WithEvents Picture1 As System.Windows.Forms.PictureBox
    Public WithEvents olbl_meisai_Sum As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_5 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_4 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Shubetu As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Image1_4 As System.Windows.Forms.PictureBox
    Public WithEvents Image1_3 As System.Windows.Forms.PictureBox
    Public WithEvents Image1_2 As System.Windows.Forms.PictureBox
    Public WithEvents Image1_1 As System.Windows.Forms.PictureBox
    Public WithEvents Image1_0 As System.Windows.Forms.PictureBox
    Public WithEvents Label10 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Siteibi As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Furikomi As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_13 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_7 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_1 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Kouza_no As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label4 As PCBank.FBWCommon.Controls.ftrLabel

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FM_KYM02))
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
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ocsc_ToolButton_10 = New System.Windows.Forms.Button()
        Me.ocsc_ToolButton_9 = New System.Windows.Forms.Button()
        Me.ocsc_ToolButton_8 = New System.Windows.Forms.Button()
        Me.ocsc_ToolButton_7 = New System.Windows.Forms.Button()
        Me.ocsc_ToolButton_6 = New System.Windows.Forms.Button()
        Me.ocsc_ToolButton_5 = New System.Windows.Forms.Button()
        Me.ocsc_ToolButton_4 = New System.Windows.Forms.Button()
        Me.ocsc_ToolButton_3 = New System.Windows.Forms.Button()
        Me.ocsc_ToolButton_2 = New System.Windows.Forms.Button()
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
        Me.m_file = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_open = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_Bar0 = New System.Windows.Forms.ToolStripSeparator()
        Me.m_Exit = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_Edit = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_EditMeisai = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_Bar2 = New System.Windows.Forms.ToolStripSeparator()
        Me.m_Copy = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_Del = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_Clear = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_Bar4 = New System.Windows.Forms.ToolStripSeparator()
        Me.m_Search = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_Sort = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_Bar5 = New System.Windows.Forms.ToolStripSeparator()
        Me.m_Sum = New System.Windows.Forms.ToolStripMenuItem()
        Me.otxt_CallStatus = New PCBank.FBWCommon.Controls.ftrTextBox()
        Me.ocmd_GamenStatus_5 = New System.Windows.Forms.Button()
        Me.ocmd_GamenStatus_4 = New System.Windows.Forms.Button()
        Me.ocmd_GamenStatus_3 = New System.Windows.Forms.Button()
        Me.ocmd_GamenStatus_2 = New System.Windows.Forms.Button()
        Me.ocmd_GamenStatus_1 = New System.Windows.Forms.Button()
        Me.ocmd_GamenStatus_0 = New System.Windows.Forms.Button()
        Me.otxt_WakuMeisai = New PCBank.FBWCommon.Controls.ftrTextBox()
        Me.Picture1 = New System.Windows.Forms.PictureBox()
        Me.olbl_meisai_Sum = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_5 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_4 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_Shubetu = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Image1_4 = New System.Windows.Forms.PictureBox()
        Me.Image1_3 = New System.Windows.Forms.PictureBox()
        Me.Image1_2 = New System.Windows.Forms.PictureBox()
        Me.Image1_1 = New System.Windows.Forms.PictureBox()
        Me.Image1_0 = New System.Windows.Forms.PictureBox()
        Me.Label10 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_Siteibi = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_Furikomi = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_13 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_7 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_1 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_Kouza_no = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label4 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.odbg_Meisai_KYM2 = New System.Windows.Forms.DataGridView()
        Me.odat_Meisai_KYM2 = New System.Windows.Forms.BindingSource(Me.components)
        Me.受取人名 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.社員コード = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.振込金額 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.所属コード = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.被仕向銀行コード = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.銀行名 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.被仕向支店コード = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.支店名 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.内容 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.口座番号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.振込手数料 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ファイル識別番号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.預金種目 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.預金者名ソートカナ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.明細作成日 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.預金者名漢字 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.預金者名カナ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MainMenu1.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.odbg_Meisai_KYM2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.odat_Meisai_KYM2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ocsc_ToolButton_10
        '
        Me.ocsc_ToolButton_10.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_10.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_10.Image = CType(resources.GetObject("ocsc_ToolButton_10.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_10.Location = New System.Drawing.Point(597, 24)
        Me.ocsc_ToolButton_10.Name = "ocsc_ToolButton_10"
        Me.ocsc_ToolButton_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_10.Size = New System.Drawing.Size(33, 33)
        Me.ocsc_ToolButton_10.TabIndex = 14
        Me.ocsc_ToolButton_10.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_10, "メニューへ")
        Me.ocsc_ToolButton_10.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_9
        '
        Me.ocsc_ToolButton_9.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_9.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_9.Image = CType(resources.GetObject("ocsc_ToolButton_9.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_9.Location = New System.Drawing.Point(596, 386)
        Me.ocsc_ToolButton_9.Name = "ocsc_ToolButton_9"
        Me.ocsc_ToolButton_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_9.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_9.TabIndex = 1
        Me.ocsc_ToolButton_9.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_9, "合計情報")
        Me.ocsc_ToolButton_9.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_8
        '
        Me.ocsc_ToolButton_8.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_8.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_8.Image = CType(resources.GetObject("ocsc_ToolButton_8.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_8.Location = New System.Drawing.Point(350, 62)
        Me.ocsc_ToolButton_8.Name = "ocsc_ToolButton_8"
        Me.ocsc_ToolButton_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_8.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_8.TabIndex = 8
        Me.ocsc_ToolButton_8.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_8, "ソート")
        Me.ocsc_ToolButton_8.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_7
        '
        Me.ocsc_ToolButton_7.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_7.Image = CType(resources.GetObject("ocsc_ToolButton_7.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_7.Location = New System.Drawing.Point(315, 62)
        Me.ocsc_ToolButton_7.Name = "ocsc_ToolButton_7"
        Me.ocsc_ToolButton_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_7.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_7.TabIndex = 7
        Me.ocsc_ToolButton_7.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_7, "検索")
        Me.ocsc_ToolButton_7.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_6
        '
        Me.ocsc_ToolButton_6.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_6.Image = CType(resources.GetObject("ocsc_ToolButton_6.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_6.Location = New System.Drawing.Point(280, 62)
        Me.ocsc_ToolButton_6.Name = "ocsc_ToolButton_6"
        Me.ocsc_ToolButton_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_6.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_6.TabIndex = 6
        Me.ocsc_ToolButton_6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_6, "金額クリア")
        Me.ocsc_ToolButton_6.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_5
        '
        Me.ocsc_ToolButton_5.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_5.Image = CType(resources.GetObject("ocsc_ToolButton_5.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_5.Location = New System.Drawing.Point(245, 62)
        Me.ocsc_ToolButton_5.Name = "ocsc_ToolButton_5"
        Me.ocsc_ToolButton_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_5.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_5.TabIndex = 5
        Me.ocsc_ToolButton_5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_5, "削除")
        Me.ocsc_ToolButton_5.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_4
        '
        Me.ocsc_ToolButton_4.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_4.Image = CType(resources.GetObject("ocsc_ToolButton_4.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_4.Location = New System.Drawing.Point(210, 62)
        Me.ocsc_ToolButton_4.Name = "ocsc_ToolButton_4"
        Me.ocsc_ToolButton_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_4.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_4.TabIndex = 4
        Me.ocsc_ToolButton_4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_4, "コピー")
        Me.ocsc_ToolButton_4.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_3
        '
        Me.ocsc_ToolButton_3.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_3.Image = CType(resources.GetObject("ocsc_ToolButton_3.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_3.Location = New System.Drawing.Point(175, 62)
        Me.ocsc_ToolButton_3.Name = "ocsc_ToolButton_3"
        Me.ocsc_ToolButton_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_3.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_3.TabIndex = 3
        Me.ocsc_ToolButton_3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_3, "修正")
        Me.ocsc_ToolButton_3.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_2
        '
        Me.ocsc_ToolButton_2.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_2.Image = CType(resources.GetObject("ocsc_ToolButton_2.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_2.Location = New System.Drawing.Point(140, 62)
        Me.ocsc_ToolButton_2.Name = "ocsc_ToolButton_2"
        Me.ocsc_ToolButton_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_2.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_2.TabIndex = 2
        Me.ocsc_ToolButton_2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_2, "新規登録")
        Me.ocsc_ToolButton_2.UseVisualStyleBackColor = False
        '
        'MainMenu1
        '
        Me.MainMenu1.BackColor = System.Drawing.SystemColors.Menu
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_file, Me.m_Edit})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(632, 26)
        Me.MainMenu1.TabIndex = 37
        '
        'm_file
        '
        Me.m_file.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_open, Me.m_Bar0, Me.m_Exit})
        Me.m_file.Name = "m_file"
        Me.m_file.Size = New System.Drawing.Size(61, 22)
        Me.m_file.Text = "ﾌｧｲﾙ(&F)"
        '
        'm_open
        '
        Me.m_open.Name = "m_open"
        Me.m_open.Size = New System.Drawing.Size(143, 22)
        Me.m_open.Text = "新規作成(&N)"
        '
        'm_Bar0
        '
        Me.m_Bar0.Name = "m_Bar0"
        Me.m_Bar0.Size = New System.Drawing.Size(140, 6)
        '
        'm_Exit
        '
        Me.m_Exit.Name = "m_Exit"
        Me.m_Exit.Size = New System.Drawing.Size(143, 22)
        Me.m_Exit.Text = "終了(&X)"
        '
        'm_Edit
        '
        Me.m_Edit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_EditMeisai, Me.m_Bar2, Me.m_Copy, Me.m_Del, Me.m_Clear, Me.m_Bar4, Me.m_Search, Me.m_Sort, Me.m_Bar5, Me.m_Sum})
        Me.m_Edit.Name = "m_Edit"
        Me.m_Edit.Size = New System.Drawing.Size(61, 22)
        Me.m_Edit.Text = "編集(&E)"
        '
        'm_EditMeisai
        '
        Me.m_EditMeisai.Name = "m_EditMeisai"
        Me.m_EditMeisai.Size = New System.Drawing.Size(154, 22)
        Me.m_EditMeisai.Text = "明細編集(&E)"
        '
        'm_Bar2
        '
        Me.m_Bar2.Name = "m_Bar2"
        Me.m_Bar2.Size = New System.Drawing.Size(151, 6)
        '
        'm_Copy
        '
        Me.m_Copy.Name = "m_Copy"
        Me.m_Copy.Size = New System.Drawing.Size(154, 22)
        Me.m_Copy.Text = "コピー(&C)"
        '
        'm_Del
        '
        Me.m_Del.Name = "m_Del"
        Me.m_Del.Size = New System.Drawing.Size(154, 22)
        Me.m_Del.Text = "明細削除(&D)"
        '
        'm_Clear
        '
        Me.m_Clear.Name = "m_Clear"
        Me.m_Clear.Size = New System.Drawing.Size(154, 22)
        Me.m_Clear.Text = "金額クリア(&A)"
        '
        'm_Bar4
        '
        Me.m_Bar4.Name = "m_Bar4"
        Me.m_Bar4.Size = New System.Drawing.Size(151, 6)
        '
        'm_Search
        '
        Me.m_Search.Name = "m_Search"
        Me.m_Search.Size = New System.Drawing.Size(154, 22)
        Me.m_Search.Text = "検索(&F)"
        '
        'm_Sort
        '
        Me.m_Sort.Name = "m_Sort"
        Me.m_Sort.Size = New System.Drawing.Size(154, 22)
        Me.m_Sort.Text = "並び替え(&S)"
        '
        'm_Bar5
        '
        Me.m_Bar5.Name = "m_Bar5"
        Me.m_Bar5.Size = New System.Drawing.Size(151, 6)
        '
        'm_Sum
        '
        Me.m_Sum.Name = "m_Sum"
        Me.m_Sum.Size = New System.Drawing.Size(154, 22)
        Me.m_Sum.Text = "合計情報(&T)"
        '
        'otxt_CallStatus
        '
        Me.otxt_CallStatus.AcceptsReturn = True
        Me.otxt_CallStatus.BackColor = System.Drawing.SystemColors.Window
        Me.otxt_CallStatus.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_CallStatus.DisabledChangeColor = True
        Me.otxt_CallStatus.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_CallStatus.Location = New System.Drawing.Point(424, 100)
        Me.otxt_CallStatus.MaxLength = 0
        Me.otxt_CallStatus.Name = "otxt_CallStatus"
        Me.otxt_CallStatus.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_CallStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_CallStatus.Size = New System.Drawing.Size(31, 19)
        Me.otxt_CallStatus.TabIndex = 30
        Me.otxt_CallStatus.Visible = False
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
        Me.ocmd_GamenStatus_5.Size = New System.Drawing.Size(71, 24)
        Me.ocmd_GamenStatus_5.TabIndex = 12
        Me.ocmd_GamenStatus_5.Text = "合計報告"
        Me.ocmd_GamenStatus_5.UseVisualStyleBackColor = False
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
        Me.ocmd_GamenStatus_4.TabIndex = 11
        Me.ocmd_GamenStatus_4.Text = "照会"
        Me.ocmd_GamenStatus_4.UseVisualStyleBackColor = False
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
        Me.ocmd_GamenStatus_3.TabIndex = 10
        Me.ocmd_GamenStatus_3.Text = "送信"
        Me.ocmd_GamenStatus_3.UseVisualStyleBackColor = False
        '
        'ocmd_GamenStatus_2
        '
        Me.ocmd_GamenStatus_2.BackColor = System.Drawing.SystemColors.Control
        Me.ocmd_GamenStatus_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocmd_GamenStatus_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocmd_GamenStatus_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocmd_GamenStatus_2.Location = New System.Drawing.Point(255, 28)
        Me.ocmd_GamenStatus_2.Name = "ocmd_GamenStatus_2"
        Me.ocmd_GamenStatus_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocmd_GamenStatus_2.Size = New System.Drawing.Size(44, 24)
        Me.ocmd_GamenStatus_2.TabIndex = 9
        Me.ocmd_GamenStatus_2.Text = "確認"
        Me.ocmd_GamenStatus_2.UseVisualStyleBackColor = False
        '
        'ocmd_GamenStatus_1
        '
        Me.ocmd_GamenStatus_1.BackColor = System.Drawing.SystemColors.Control
        Me.ocmd_GamenStatus_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocmd_GamenStatus_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocmd_GamenStatus_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocmd_GamenStatus_1.Location = New System.Drawing.Point(136, 28)
        Me.ocmd_GamenStatus_1.Name = "ocmd_GamenStatus_1"
        Me.ocmd_GamenStatus_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocmd_GamenStatus_1.Size = New System.Drawing.Size(83, 24)
        Me.ocmd_GamenStatus_1.TabIndex = 15
        Me.ocmd_GamenStatus_1.TabStop = False
        Me.ocmd_GamenStatus_1.Text = "振込先明細"
        Me.ocmd_GamenStatus_1.UseVisualStyleBackColor = False
        '
        'ocmd_GamenStatus_0
        '
        Me.ocmd_GamenStatus_0.BackColor = System.Drawing.SystemColors.Control
        Me.ocmd_GamenStatus_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocmd_GamenStatus_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocmd_GamenStatus_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocmd_GamenStatus_0.Location = New System.Drawing.Point(6, 28)
        Me.ocmd_GamenStatus_0.Name = "ocmd_GamenStatus_0"
        Me.ocmd_GamenStatus_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocmd_GamenStatus_0.Size = New System.Drawing.Size(93, 24)
        Me.ocmd_GamenStatus_0.TabIndex = 13
        Me.ocmd_GamenStatus_0.Text = "出金口座情報"
        Me.ocmd_GamenStatus_0.UseVisualStyleBackColor = False
        '
        'otxt_WakuMeisai
        '
        Me.otxt_WakuMeisai.AcceptsReturn = True
        Me.otxt_WakuMeisai.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.otxt_WakuMeisai.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_WakuMeisai.DisabledChangeColor = True
        Me.otxt_WakuMeisai.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_WakuMeisai.Location = New System.Drawing.Point(131, 24)
        Me.otxt_WakuMeisai.MaxLength = 0
        Me.otxt_WakuMeisai.Multiline = True
        Me.otxt_WakuMeisai.Name = "otxt_WakuMeisai"
        Me.otxt_WakuMeisai.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_WakuMeisai.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_WakuMeisai.Size = New System.Drawing.Size(92, 33)
        Me.otxt_WakuMeisai.TabIndex = 17
        Me.otxt_WakuMeisai.TabStop = False
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.Color.FromArgb(255, 192, 128)
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.Enabled = False
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(24, 200)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(569, 225)
        Me.Picture1.TabIndex = 25
        Me.Picture1.TabStop = False
        '
        'olbl_meisai_Sum
        '
        Me.olbl_meisai_Sum.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_meisai_Sum.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_meisai_Sum.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_meisai_Sum.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_meisai_Sum.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_meisai_Sum.Location = New System.Drawing.Point(542, 98)
        Me.olbl_meisai_Sum.Name = "olbl_meisai_Sum"
        Me.olbl_meisai_Sum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_meisai_Sum.Size = New System.Drawing.Size(67, 24)
        Me.olbl_meisai_Sum.TabIndex = 29
        Me.olbl_meisai_Sum.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_5
        '
        Me.Label2_5.BackColor = System.Drawing.Color.Transparent
        Me.Label2_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_5.Location = New System.Drawing.Point(612, 103)
        Me.Label2_5.Name = "Label2_5"
        Me.Label2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_5.Size = New System.Drawing.Size(17, 15)
        Me.Label2_5.TabIndex = 28
        Me.Label2_5.Text = "件"
        Me.Label2_5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_4
        '
        Me.Label2_4.BackColor = System.Drawing.Color.Transparent
        Me.Label2_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_4.Location = New System.Drawing.Point(468, 100)
        Me.Label2_4.Name = "Label2_4"
        Me.Label2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_4.Size = New System.Drawing.Size(72, 18)
        Me.Label2_4.TabIndex = 27
        Me.Label2_4.Text = "明細件数"
        Me.Label2_4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_Shubetu
        '
        Me.olbl_Shubetu.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Shubetu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Shubetu.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Shubetu.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Shubetu.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Shubetu.Location = New System.Drawing.Point(306, 166)
        Me.olbl_Shubetu.Name = "olbl_Shubetu"
        Me.olbl_Shubetu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Shubetu.Size = New System.Drawing.Size(45, 24)
        Me.olbl_Shubetu.TabIndex = 26
        Me.olbl_Shubetu.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Image1_4
        '
        Me.Image1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1_4.Image = CType(resources.GetObject("Image1_4.Image"), System.Drawing.Image)
        Me.Image1_4.Location = New System.Drawing.Point(443, 28)
        Me.Image1_4.Name = "Image1_4"
        Me.Image1_4.Size = New System.Drawing.Size(24, 24)
        Me.Image1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1_4.TabIndex = 32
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
        Me.Image1_3.TabIndex = 33
        Me.Image1_3.TabStop = False
        '
        'Image1_2
        '
        Me.Image1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1_2.Image = CType(resources.GetObject("Image1_2.Image"), System.Drawing.Image)
        Me.Image1_2.Location = New System.Drawing.Point(223, 24)
        Me.Image1_2.Name = "Image1_2"
        Me.Image1_2.Size = New System.Drawing.Size(32, 32)
        Me.Image1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1_2.TabIndex = 34
        Me.Image1_2.TabStop = False
        '
        'Image1_1
        '
        Me.Image1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1_1.Image = CType(resources.GetObject("Image1_1.Image"), System.Drawing.Image)
        Me.Image1_1.Location = New System.Drawing.Point(99, 24)
        Me.Image1_1.Name = "Image1_1"
        Me.Image1_1.Size = New System.Drawing.Size(32, 32)
        Me.Image1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1_1.TabIndex = 35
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
        Me.Image1_0.TabIndex = 36
        Me.Image1_0.TabStop = False
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(6, 119)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(213, 25)
        Me.Label10.TabIndex = 24
        Me.Label10.Text = "振込先明細（一覧）"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'olbl_Siteibi
        '
        Me.olbl_Siteibi.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Siteibi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Siteibi.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Siteibi.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Siteibi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Siteibi.Location = New System.Drawing.Point(406, 166)
        Me.olbl_Siteibi.Name = "olbl_Siteibi"
        Me.olbl_Siteibi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Siteibi.Size = New System.Drawing.Size(61, 24)
        Me.olbl_Siteibi.TabIndex = 23
        Me.olbl_Siteibi.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'olbl_Furikomi
        '
        Me.olbl_Furikomi.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Furikomi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Furikomi.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Furikomi.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Furikomi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Furikomi.Location = New System.Drawing.Point(129, 166)
        Me.olbl_Furikomi.Name = "olbl_Furikomi"
        Me.olbl_Furikomi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Furikomi.Size = New System.Drawing.Size(175, 24)
        Me.olbl_Furikomi.TabIndex = 22
        '
        'Label2_13
        '
        Me.Label2_13.AutoSize = True
        Me.Label2_13.BackColor = System.Drawing.Color.Transparent
        Me.Label2_13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_13.Location = New System.Drawing.Point(353, 169)
        Me.Label2_13.Name = "Label2_13"
        Me.Label2_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_13.Size = New System.Drawing.Size(55, 15)
        Me.Label2_13.TabIndex = 21
        Me.Label2_13.Text = "振込日"
        Me.Label2_13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_7
        '
        Me.Label2_7.AutoSize = True
        Me.Label2_7.BackColor = System.Drawing.Color.Transparent
        Me.Label2_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_7.Location = New System.Drawing.Point(472, 170)
        Me.Label2_7.Name = "Label2_7"
        Me.Label2_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_7.Size = New System.Drawing.Size(71, 15)
        Me.Label2_7.TabIndex = 20
        Me.Label2_7.Text = "口座番号"
        Me.Label2_7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_1
        '
        Me.Label2_1.AutoSize = True
        Me.Label2_1.BackColor = System.Drawing.Color.Transparent
        Me.Label2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_1.Location = New System.Drawing.Point(23, 170)
        Me.Label2_1.Name = "Label2_1"
        Me.Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_1.Size = New System.Drawing.Size(103, 15)
        Me.Label2_1.TabIndex = 19
        Me.Label2_1.Text = "振込内容メモ"
        Me.Label2_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_Kouza_no
        '
        Me.olbl_Kouza_no.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Kouza_no.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Kouza_no.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Kouza_no.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Kouza_no.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Kouza_no.Location = New System.Drawing.Point(542, 166)
        Me.olbl_Kouza_no.Name = "olbl_Kouza_no"
        Me.olbl_Kouza_no.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Kouza_no.Size = New System.Drawing.Size(71, 24)
        Me.olbl_Kouza_no.TabIndex = 18
        Me.olbl_Kouza_no.TextAlign = System.Drawing.ContentAlignment.TopRight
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
        Me.Label4.TabIndex = 16
        '
        'odbg_Meisai_KYM2
        '
        Me.odbg_Meisai_KYM2.AllowUserToAddRows = False
        Me.odbg_Meisai_KYM2.AllowUserToDeleteRows = False
        Me.odbg_Meisai_KYM2.AllowUserToResizeRows = False
        Me.odbg_Meisai_KYM2.AutoGenerateColumns = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.odbg_Meisai_KYM2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.odbg_Meisai_KYM2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.odbg_Meisai_KYM2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.受取人名, Me.社員コード, Me.振込金額, Me.所属コード, Me.被仕向銀行コード, Me.銀行名, Me.被仕向支店コード, Me.支店名, Me.内容, Me.口座番号, Me.振込手数料, Me.ファイル識別番号, Me.ID, Me.預金種目, Me.預金者名ソートカナ, Me.明細作成日, Me.預金者名漢字, Me.預金者名カナ})
        Me.odbg_Meisai_KYM2.DataSource = Me.odat_Meisai_KYM2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.odbg_Meisai_KYM2.DefaultCellStyle = DataGridViewCellStyle2
        Me.odbg_Meisai_KYM2.Location = New System.Drawing.Point(30, 206)
        Me.odbg_Meisai_KYM2.Name = "odbg_Meisai_KYM2"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.WindowText
        Me.odbg_Meisai_KYM2.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.odbg_Meisai_KYM2.RowHeadersWidth = 25
        Me.odbg_Meisai_KYM2.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.odbg_Meisai_KYM2.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.odbg_Meisai_KYM2.RowTemplate.Height = 21
        Me.odbg_Meisai_KYM2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.odbg_Meisai_KYM2.Size = New System.Drawing.Size(556, 213)
        Me.odbg_Meisai_KYM2.StandardTab = True
        Me.odbg_Meisai_KYM2.TabIndex = 0
        '
        '受取人名
        '
        Me.受取人名.DataPropertyName = "受取人名"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.受取人名.DefaultCellStyle = DataGridViewCellStyle5
        Me.受取人名.HeaderText = "受取人名"
        Me.受取人名.Name = "受取人名"
        Me.受取人名.ReadOnly = True
        Me.受取人名.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.受取人名.Width = 265
        '
        '社員コード
        '
        Me.社員コード.DataPropertyName = "社員コード"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle6.Format = "#0"
        Me.社員コード.DefaultCellStyle = DataGridViewCellStyle6
        Me.社員コード.HeaderText = "社員番号"
        Me.社員コード.Name = "社員コード"
        Me.社員コード.ReadOnly = True
        Me.社員コード.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.社員コード.Width = 105
        '
        '振込金額
        '
        Me.振込金額.DataPropertyName = "振込金額"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle7.Format = "###,##0円"
        Me.振込金額.DefaultCellStyle = DataGridViewCellStyle7
        Me.振込金額.HeaderText = "振込金額"
        Me.振込金額.Name = "振込金額"
        Me.振込金額.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.振込金額.Width = 155
        '
        '所属コード
        '
        Me.所属コード.DataPropertyName = "所属コード"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle8.Format = "#0"
        Me.所属コード.DefaultCellStyle = DataGridViewCellStyle8
        Me.所属コード.HeaderText = "所属コード"
        Me.所属コード.Name = "所属コード"
        Me.所属コード.ReadOnly = True
        Me.所属コード.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.所属コード.Width = 105
        '
        '被仕向銀行コード
        '
        Me.被仕向銀行コード.DataPropertyName = "被仕向銀行コード"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.被仕向銀行コード.DefaultCellStyle = DataGridViewCellStyle9
        Me.被仕向銀行コード.HeaderText = "銀行ｺｰﾄﾞ"
        Me.被仕向銀行コード.Name = "被仕向銀行コード"
        Me.被仕向銀行コード.ReadOnly = True
        Me.被仕向銀行コード.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.被仕向銀行コード.Width = 80
        '
        '銀行名
        '
        Me.銀行名.DataPropertyName = "銀行名"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.銀行名.DefaultCellStyle = DataGridViewCellStyle10
        Me.銀行名.HeaderText = "銀行名"
        Me.銀行名.Name = "銀行名"
        Me.銀行名.ReadOnly = True
        Me.銀行名.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.銀行名.Width = 112
        '
        '被仕向支店コード
        '
        Me.被仕向支店コード.DataPropertyName = "被仕向支店コード"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.被仕向支店コード.DefaultCellStyle = DataGridViewCellStyle11
        Me.被仕向支店コード.HeaderText = "支店ｺｰﾄﾞ"
        Me.被仕向支店コード.Name = "被仕向支店コード"
        Me.被仕向支店コード.ReadOnly = True
        Me.被仕向支店コード.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.被仕向支店コード.Width = 80
        '
        '支店名
        '
        Me.支店名.DataPropertyName = "支店名"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.支店名.DefaultCellStyle = DataGridViewCellStyle12
        Me.支店名.HeaderText = "支店名"
        Me.支店名.Name = "支店名"
        Me.支店名.ReadOnly = True
        Me.支店名.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.支店名.Width = 144
        '
        '内容
        '
        Me.内容.DataPropertyName = "内容"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.内容.DefaultCellStyle = DataGridViewCellStyle13
        Me.内容.HeaderText = "科目"
        Me.内容.Name = "内容"
        Me.内容.ReadOnly = True
        Me.内容.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.内容.Width = 62
        '
        '口座番号
        '
        Me.口座番号.DataPropertyName = "口座番号"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle14.Format = "#0"
        Me.口座番号.DefaultCellStyle = DataGridViewCellStyle14
        Me.口座番号.HeaderText = "口座番号"
        Me.口座番号.Name = "口座番号"
        Me.口座番号.ReadOnly = True
        Me.口座番号.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.口座番号.Width = 83
        '
        '振込手数料
        '
        Me.振込手数料.DataPropertyName = "振込手数料"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle15.Format = "###,##0円"
        Me.振込手数料.DefaultCellStyle = DataGridViewCellStyle15
        Me.振込手数料.HeaderText = "振込手数料"
        Me.振込手数料.Name = "振込手数料"
        Me.振込手数料.ReadOnly = True
        Me.振込手数料.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.振込手数料.Width = 96
        '
        'ファイル識別番号
        '
        Me.ファイル識別番号.DataPropertyName = "ファイル識別番号"
        Me.ファイル識別番号.HeaderText = "ファイル識別番号"
        Me.ファイル識別番号.Name = "ファイル識別番号"
        Me.ファイル識別番号.Visible = False
        '
        'ID
        '
        Me.ID.DataPropertyName = "ID"
        Me.ID.HeaderText = "ID"
        Me.ID.Name = "ID"
        Me.ID.Visible = False
        '
        '預金種目
        '
        Me.預金種目.DataPropertyName = "預金種目"
        Me.預金種目.HeaderText = "預金種目"
        Me.預金種目.Name = "預金種目"
        Me.預金種目.Visible = False
        '
        '預金者名ソートカナ
        '
        Me.預金者名ソートカナ.DataPropertyName = "預金者名ソートカナ"
        Me.預金者名ソートカナ.HeaderText = "預金者名ソートカナ"
        Me.預金者名ソートカナ.Name = "預金者名ソートカナ"
        Me.預金者名ソートカナ.Visible = False
        '
        '明細作成日
        '
        Me.明細作成日.DataPropertyName = "明細作成日"
        Me.明細作成日.HeaderText = "明細作成日"
        Me.明細作成日.Name = "明細作成日"
        Me.明細作成日.Visible = False
        '
        '預金者名漢字
        '
        Me.預金者名漢字.DataPropertyName = "預金者名漢字"
        Me.預金者名漢字.HeaderText = "預金者名漢字"
        Me.預金者名漢字.Name = "預金者名漢字"
        Me.預金者名漢字.Visible = False
        '
        '預金者名カナ
        '
        Me.預金者名カナ.DataPropertyName = "預金者名カナ"
        Me.預金者名カナ.HeaderText = "預金者名カナ"
        Me.預金者名カナ.Name = "預金者名カナ"
        Me.預金者名カナ.Visible = False
        '
        'FM_KYM02
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.ClientSize = New System.Drawing.Size(632, 438)
        Me.Controls.Add(Me.olbl_Kouza_no)
        Me.Controls.Add(Me.odbg_Meisai_KYM2)
        Me.Controls.Add(Me.otxt_CallStatus)
        Me.Controls.Add(Me.ocmd_GamenStatus_5)
        Me.Controls.Add(Me.ocmd_GamenStatus_4)
        Me.Controls.Add(Me.ocmd_GamenStatus_3)
        Me.Controls.Add(Me.ocmd_GamenStatus_2)
        Me.Controls.Add(Me.ocmd_GamenStatus_1)
        Me.Controls.Add(Me.ocmd_GamenStatus_0)
        Me.Controls.Add(Me.otxt_WakuMeisai)
        Me.Controls.Add(Me.ocsc_ToolButton_10)
        Me.Controls.Add(Me.ocsc_ToolButton_9)
        Me.Controls.Add(Me.ocsc_ToolButton_8)
        Me.Controls.Add(Me.ocsc_ToolButton_7)
        Me.Controls.Add(Me.ocsc_ToolButton_6)
        Me.Controls.Add(Me.ocsc_ToolButton_5)
        Me.Controls.Add(Me.ocsc_ToolButton_4)
        Me.Controls.Add(Me.ocsc_ToolButton_3)
        Me.Controls.Add(Me.ocsc_ToolButton_2)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.olbl_meisai_Sum)
        Me.Controls.Add(Me.Label2_5)
        Me.Controls.Add(Me.Label2_4)
        Me.Controls.Add(Me.olbl_Shubetu)
        Me.Controls.Add(Me.Image1_4)
        Me.Controls.Add(Me.Image1_3)
        Me.Controls.Add(Me.Image1_2)
        Me.Controls.Add(Me.Image1_1)
        Me.Controls.Add(Me.Image1_0)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.olbl_Siteibi)
        Me.Controls.Add(Me.olbl_Furikomi)
        Me.Controls.Add(Me.Label2_13)
        Me.Controls.Add(Me.Label2_7)
        Me.Controls.Add(Me.Label2_1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.MainMenu1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Location = New System.Drawing.Point(214, 108)
        Me.Name = "FM_KYM02"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "給与・賞与振込：振込先明細（一覧）"
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.odbg_Meisai_KYM2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.odat_Meisai_KYM2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents odbg_Meisai_KYM2 As System.Windows.Forms.DataGridView
    Friend WithEvents odat_Meisai_KYM2 As System.Windows.Forms.BindingSource
    Friend WithEvents 受取人名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 社員コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 振込金額 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 所属コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 被仕向銀行コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 銀行名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 被仕向支店コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 支店名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 内容 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 口座番号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 振込手数料 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ファイル識別番号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 預金種目 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 預金者名ソートカナ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 明細作成日 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 預金者名漢字 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 預金者名カナ As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
