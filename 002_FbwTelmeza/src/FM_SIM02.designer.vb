<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FM_SIM02
    Inherits PCBank.FBWCommon.BaseForm

'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
<System.Diagnostics.DebuggerNonUserCode()> _
Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
End Sub

'Microsoft Windows フォーム デザイナーで必要です。
Private components As System.ComponentModel.IContainer

'メモ: 以下のプロシージャは Microsoft Windows フォーム デザイナーで必要です。
'Microsoft Windows フォーム デザイナーを使用して変更できます。  
'コード エディターを使って変更しないでください。
<System.Diagnostics.DebuggerStepThrough()> _
Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FM_SIM02))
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
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ocsc_toolButton_11 = New System.Windows.Forms.Button()
        Me.ocsc_toolButton_9 = New System.Windows.Forms.Button()
        Me.ocsc_toolButton_8 = New System.Windows.Forms.Button()
        Me.ocsc_toolButton_7 = New System.Windows.Forms.Button()
        Me.ocsc_toolButton_6 = New System.Windows.Forms.Button()
        Me.ocsc_toolButton_5 = New System.Windows.Forms.Button()
        Me.ocsc_toolButton_4 = New System.Windows.Forms.Button()
        Me.ocsc_toolButton_3 = New System.Windows.Forms.Button()
        Me.ocsc_toolButton_2 = New System.Windows.Forms.Button()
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
        Me.ocmd_GamenStatus_5 = New System.Windows.Forms.Button()
        Me.ocmd_GamenStatus_4 = New System.Windows.Forms.Button()
        Me.ocmd_GamenStatus_3 = New System.Windows.Forms.Button()
        Me.ocmd_GamenStatus_2 = New System.Windows.Forms.Button()
        Me.ocmd_GamenStatus_1 = New System.Windows.Forms.Button()
        Me.ocmd_GamenStatus_0 = New System.Windows.Forms.Button()
        Me.ocsc_toolButton_1 = New System.Windows.Forms.Button()
        Me.ocsc_toolButton_0 = New System.Windows.Forms.Button()
        Me.Picture1 = New System.Windows.Forms.PictureBox()
        Me.otxt_WakuMeisai = New PCBank.FBWCommon.Controls.ftrTextBox()
        Me.otxt_WakuJoho = New PCBank.FBWCommon.Controls.ftrTextBox()
        Me.Image1_4 = New System.Windows.Forms.PictureBox()
        Me.Image1_3 = New System.Windows.Forms.PictureBox()
        Me.Image1_2 = New System.Windows.Forms.PictureBox()
        Me.Image1_1 = New System.Windows.Forms.PictureBox()
        Me.Image1_0 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_Kensu = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label5 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_wk_flg = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label10 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_nofuymd = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_filenaiyou = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_13 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_7 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_1 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_Kouza_no = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label4 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.odbg_Meisai = New System.Windows.Forms.DataGridView()
        Me.odat_Meisai1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.市町村コード = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.市町村名 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.指定番号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.内容 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.給与件数 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.給与金額 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.退職者件数 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.退職者金額 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.人員 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.市町村民税 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.都道府県民税 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.合計件数 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.合計金額 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ファイル識別番号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.データ区分２ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.市町村名漢字 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.市町村名カナ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.給与所得者異動コード = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.支払金額 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.通番 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MainMenu1.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.odbg_Meisai, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.odat_Meisai1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ocsc_toolButton_11
        '
        Me.ocsc_toolButton_11.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_toolButton_11.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_toolButton_11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_toolButton_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_toolButton_11.Image = CType(resources.GetObject("ocsc_toolButton_11.Image"), System.Drawing.Image)
        Me.ocsc_toolButton_11.Location = New System.Drawing.Point(590, 392)
        Me.ocsc_toolButton_11.Name = "ocsc_toolButton_11"
        Me.ocsc_toolButton_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_toolButton_11.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_toolButton_11.TabIndex = 1
        Me.ocsc_toolButton_11.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_toolButton_11, "合計情報")
        Me.ocsc_toolButton_11.UseVisualStyleBackColor = False
        '
        'ocsc_toolButton_9
        '
        Me.ocsc_toolButton_9.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_toolButton_9.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_toolButton_9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_toolButton_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_toolButton_9.Image = CType(resources.GetObject("ocsc_toolButton_9.Image"), System.Drawing.Image)
        Me.ocsc_toolButton_9.Location = New System.Drawing.Point(589, 24)
        Me.ocsc_toolButton_9.Name = "ocsc_toolButton_9"
        Me.ocsc_toolButton_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_toolButton_9.Size = New System.Drawing.Size(33, 33)
        Me.ocsc_toolButton_9.TabIndex = 11
        Me.ocsc_toolButton_9.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_toolButton_9, "メニューへ")
        Me.ocsc_toolButton_9.UseVisualStyleBackColor = False
        '
        'ocsc_toolButton_8
        '
        Me.ocsc_toolButton_8.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_toolButton_8.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_toolButton_8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_toolButton_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_toolButton_8.Image = CType(resources.GetObject("ocsc_toolButton_8.Image"), System.Drawing.Image)
        Me.ocsc_toolButton_8.Location = New System.Drawing.Point(350, 63)
        Me.ocsc_toolButton_8.Name = "ocsc_toolButton_8"
        Me.ocsc_toolButton_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_toolButton_8.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_toolButton_8.TabIndex = 8
        Me.ocsc_toolButton_8.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_toolButton_8, "ソート")
        Me.ocsc_toolButton_8.UseVisualStyleBackColor = False
        '
        'ocsc_toolButton_7
        '
        Me.ocsc_toolButton_7.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_toolButton_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_toolButton_7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_toolButton_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_toolButton_7.Image = CType(resources.GetObject("ocsc_toolButton_7.Image"), System.Drawing.Image)
        Me.ocsc_toolButton_7.Location = New System.Drawing.Point(315, 63)
        Me.ocsc_toolButton_7.Name = "ocsc_toolButton_7"
        Me.ocsc_toolButton_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_toolButton_7.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_toolButton_7.TabIndex = 7
        Me.ocsc_toolButton_7.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_toolButton_7, "検索")
        Me.ocsc_toolButton_7.UseVisualStyleBackColor = False
        '
        'ocsc_toolButton_6
        '
        Me.ocsc_toolButton_6.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_toolButton_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_toolButton_6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_toolButton_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_toolButton_6.Image = CType(resources.GetObject("ocsc_toolButton_6.Image"), System.Drawing.Image)
        Me.ocsc_toolButton_6.Location = New System.Drawing.Point(280, 63)
        Me.ocsc_toolButton_6.Name = "ocsc_toolButton_6"
        Me.ocsc_toolButton_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_toolButton_6.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_toolButton_6.TabIndex = 6
        Me.ocsc_toolButton_6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_toolButton_6, "金額クリア")
        Me.ocsc_toolButton_6.UseVisualStyleBackColor = False
        '
        'ocsc_toolButton_5
        '
        Me.ocsc_toolButton_5.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_toolButton_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_toolButton_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_toolButton_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_toolButton_5.Image = CType(resources.GetObject("ocsc_toolButton_5.Image"), System.Drawing.Image)
        Me.ocsc_toolButton_5.Location = New System.Drawing.Point(245, 63)
        Me.ocsc_toolButton_5.Name = "ocsc_toolButton_5"
        Me.ocsc_toolButton_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_toolButton_5.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_toolButton_5.TabIndex = 5
        Me.ocsc_toolButton_5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_toolButton_5, "削除")
        Me.ocsc_toolButton_5.UseVisualStyleBackColor = False
        '
        'ocsc_toolButton_4
        '
        Me.ocsc_toolButton_4.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_toolButton_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_toolButton_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_toolButton_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_toolButton_4.Image = CType(resources.GetObject("ocsc_toolButton_4.Image"), System.Drawing.Image)
        Me.ocsc_toolButton_4.Location = New System.Drawing.Point(210, 63)
        Me.ocsc_toolButton_4.Name = "ocsc_toolButton_4"
        Me.ocsc_toolButton_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_toolButton_4.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_toolButton_4.TabIndex = 4
        Me.ocsc_toolButton_4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_toolButton_4, "コピー")
        Me.ocsc_toolButton_4.UseVisualStyleBackColor = False
        '
        'ocsc_toolButton_3
        '
        Me.ocsc_toolButton_3.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_toolButton_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_toolButton_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_toolButton_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_toolButton_3.Image = CType(resources.GetObject("ocsc_toolButton_3.Image"), System.Drawing.Image)
        Me.ocsc_toolButton_3.Location = New System.Drawing.Point(175, 63)
        Me.ocsc_toolButton_3.Name = "ocsc_toolButton_3"
        Me.ocsc_toolButton_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_toolButton_3.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_toolButton_3.TabIndex = 3
        Me.ocsc_toolButton_3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_toolButton_3, "修正")
        Me.ocsc_toolButton_3.UseVisualStyleBackColor = False
        '
        'ocsc_toolButton_2
        '
        Me.ocsc_toolButton_2.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_toolButton_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_toolButton_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_toolButton_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_toolButton_2.Image = CType(resources.GetObject("ocsc_toolButton_2.Image"), System.Drawing.Image)
        Me.ocsc_toolButton_2.Location = New System.Drawing.Point(140, 63)
        Me.ocsc_toolButton_2.Name = "ocsc_toolButton_2"
        Me.ocsc_toolButton_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_toolButton_2.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_toolButton_2.TabIndex = 2
        Me.ocsc_toolButton_2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_toolButton_2, "新規登録")
        Me.ocsc_toolButton_2.UseVisualStyleBackColor = False
        '
        'MainMenu1
        '
        Me.MainMenu1.BackColor = System.Drawing.SystemColors.Menu
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_file, Me.m_Edit})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(632, 24)
        Me.MainMenu1.TabIndex = 38
        '
        'm_file
        '
        Me.m_file.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_open, Me.m_Bar0, Me.m_Exit})
        Me.m_file.Name = "m_file"
        Me.m_file.Size = New System.Drawing.Size(60, 20)
        Me.m_file.Text = "ﾌｧｲﾙ(&F)"
        '
        'm_open
        '
        Me.m_open.Name = "m_open"
        Me.m_open.Size = New System.Drawing.Size(134, 22)
        Me.m_open.Text = "新規登録(&N)"
        '
        'm_Bar0
        '
        Me.m_Bar0.Name = "m_Bar0"
        Me.m_Bar0.Size = New System.Drawing.Size(131, 6)
        '
        'm_Exit
        '
        Me.m_Exit.Name = "m_Exit"
        Me.m_Exit.Size = New System.Drawing.Size(134, 22)
        Me.m_Exit.Text = "メニューへ(&X)"
        '
        'm_Edit
        '
        Me.m_Edit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_EditMeisai, Me.m_Bar2, Me.m_Copy, Me.m_Del, Me.m_Clear, Me.m_Bar4, Me.m_Search, Me.m_Sort, Me.m_Bar5, Me.m_Sum})
        Me.m_Edit.Name = "m_Edit"
        Me.m_Edit.Size = New System.Drawing.Size(56, 20)
        Me.m_Edit.Text = "編集(&E)"
        '
        'm_EditMeisai
        '
        Me.m_EditMeisai.Name = "m_EditMeisai"
        Me.m_EditMeisai.Size = New System.Drawing.Size(134, 22)
        Me.m_EditMeisai.Text = "修正(&E)"
        '
        'm_Bar2
        '
        Me.m_Bar2.Name = "m_Bar2"
        Me.m_Bar2.Size = New System.Drawing.Size(131, 6)
        '
        'm_Copy
        '
        Me.m_Copy.Name = "m_Copy"
        Me.m_Copy.Size = New System.Drawing.Size(134, 22)
        Me.m_Copy.Text = "コピー(&C)"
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
        'm_Bar4
        '
        Me.m_Bar4.Name = "m_Bar4"
        Me.m_Bar4.Size = New System.Drawing.Size(131, 6)
        '
        'm_Search
        '
        Me.m_Search.Name = "m_Search"
        Me.m_Search.Size = New System.Drawing.Size(134, 22)
        Me.m_Search.Text = "検索(&F)"
        '
        'm_Sort
        '
        Me.m_Sort.Name = "m_Sort"
        Me.m_Sort.Size = New System.Drawing.Size(134, 22)
        Me.m_Sort.Text = "ソート(&S)"
        '
        'm_Bar5
        '
        Me.m_Bar5.Name = "m_Bar5"
        Me.m_Bar5.Size = New System.Drawing.Size(131, 6)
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
        Me.ocmd_GamenStatus_5.Location = New System.Drawing.Point(467, 28)
        Me.ocmd_GamenStatus_5.Name = "ocmd_GamenStatus_5"
        Me.ocmd_GamenStatus_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocmd_GamenStatus_5.Size = New System.Drawing.Size(67, 24)
        Me.ocmd_GamenStatus_5.TabIndex = 18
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
        Me.ocmd_GamenStatus_4.TabIndex = 17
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
        Me.ocmd_GamenStatus_3.TabIndex = 16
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
        Me.ocmd_GamenStatus_2.TabIndex = 15
        Me.ocmd_GamenStatus_2.Text = "確認"
        Me.ocmd_GamenStatus_2.UseVisualStyleBackColor = False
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
        Me.ocmd_GamenStatus_1.Size = New System.Drawing.Size(82, 24)
        Me.ocmd_GamenStatus_1.TabIndex = 14
        Me.ocmd_GamenStatus_1.TabStop = False
        Me.ocmd_GamenStatus_1.Text = "納付先明細"
        Me.ocmd_GamenStatus_1.UseVisualStyleBackColor = False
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
        Me.ocmd_GamenStatus_0.TabIndex = 13
        Me.ocmd_GamenStatus_0.Text = "出金口座情報"
        Me.ocmd_GamenStatus_0.UseVisualStyleBackColor = False
        '
        'ocsc_toolButton_1
        '
        Me.ocsc_toolButton_1.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_toolButton_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_toolButton_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_toolButton_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_toolButton_1.Location = New System.Drawing.Point(41, 63)
        Me.ocsc_toolButton_1.Name = "ocsc_toolButton_1"
        Me.ocsc_toolButton_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_toolButton_1.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_toolButton_1.TabIndex = 10
        Me.ocsc_toolButton_1.UseVisualStyleBackColor = False
        Me.ocsc_toolButton_1.Visible = False
        '
        'ocsc_toolButton_0
        '
        Me.ocsc_toolButton_0.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_toolButton_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_toolButton_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_toolButton_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_toolButton_0.Location = New System.Drawing.Point(6, 63)
        Me.ocsc_toolButton_0.Name = "ocsc_toolButton_0"
        Me.ocsc_toolButton_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_toolButton_0.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_toolButton_0.TabIndex = 9
        Me.ocsc_toolButton_0.UseVisualStyleBackColor = False
        Me.ocsc_toolButton_0.Visible = False
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.Color.FromArgb(255, 192, 128)
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.Enabled = False
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(16, 184)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(569, 249)
        Me.Picture1.TabIndex = 30
        Me.Picture1.TabStop = False
        '
        'otxt_WakuMeisai
        '
        Me.otxt_WakuMeisai.AcceptsReturn = True
        Me.otxt_WakuMeisai.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.otxt_WakuMeisai.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_WakuMeisai.DisabledChangeColor = True
        Me.otxt_WakuMeisai.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_WakuMeisai.Location = New System.Drawing.Point(133, 24)
        Me.otxt_WakuMeisai.MaxLength = 0
        Me.otxt_WakuMeisai.Multiline = True
        Me.otxt_WakuMeisai.Name = "otxt_WakuMeisai"
        Me.otxt_WakuMeisai.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_WakuMeisai.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_WakuMeisai.Size = New System.Drawing.Size(90, 33)
        Me.otxt_WakuMeisai.TabIndex = 31
        Me.otxt_WakuMeisai.TabStop = False
        '
        'otxt_WakuJoho
        '
        Me.otxt_WakuJoho.AcceptsReturn = True
        Me.otxt_WakuJoho.BackColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.otxt_WakuJoho.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_WakuJoho.DisabledChangeColor = True
        Me.otxt_WakuJoho.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_WakuJoho.Location = New System.Drawing.Point(0, 24)
        Me.otxt_WakuJoho.MaxLength = 0
        Me.otxt_WakuJoho.Multiline = True
        Me.otxt_WakuJoho.Name = "otxt_WakuJoho"
        Me.otxt_WakuJoho.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_WakuJoho.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_WakuJoho.Size = New System.Drawing.Size(101, 33)
        Me.otxt_WakuJoho.TabIndex = 32
        Me.otxt_WakuJoho.TabStop = False
        Me.otxt_WakuJoho.Visible = False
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
        Me.Image1_4.TabIndex = 33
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
        Me.Image1_3.TabIndex = 34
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
        Me.Image1_2.TabIndex = 35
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
        Me.Image1_1.TabIndex = 36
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
        Me.Image1_0.TabIndex = 37
        Me.Image1_0.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(468, 100)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(71, 15)
        Me.Label1.TabIndex = 29
        Me.Label1.Text = "明細件数"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_Kensu
        '
        Me.olbl_Kensu.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Kensu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Kensu.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Kensu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Kensu.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Kensu.Location = New System.Drawing.Point(536, 96)
        Me.olbl_Kensu.Name = "olbl_Kensu"
        Me.olbl_Kensu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Kensu.Size = New System.Drawing.Size(69, 21)
        Me.olbl_Kensu.TabIndex = 28
        Me.olbl_Kensu.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(604, 100)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(19, 15)
        Me.Label5.TabIndex = 27
        Me.Label5.Text = "件"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_wk_flg
        '
        Me.olbl_wk_flg.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_wk_flg.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_wk_flg.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_wk_flg.Location = New System.Drawing.Point(224, 100)
        Me.olbl_wk_flg.Name = "olbl_wk_flg"
        Me.olbl_wk_flg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_wk_flg.Size = New System.Drawing.Size(53, 29)
        Me.olbl_wk_flg.TabIndex = 26
        Me.olbl_wk_flg.Visible = False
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
        Me.Label10.Size = New System.Drawing.Size(216, 25)
        Me.Label10.TabIndex = 25
        Me.Label10.Text = "納付先明細（一覧）"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'olbl_nofuymd
        '
        Me.olbl_nofuymd.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_nofuymd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_nofuymd.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_nofuymd.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_nofuymd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_nofuymd.Location = New System.Drawing.Point(394, 152)
        Me.olbl_nofuymd.Name = "olbl_nofuymd"
        Me.olbl_nofuymd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_nofuymd.Size = New System.Drawing.Size(73, 22)
        Me.olbl_nofuymd.TabIndex = 24
        Me.olbl_nofuymd.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'olbl_filenaiyou
        '
        Me.olbl_filenaiyou.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_filenaiyou.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_filenaiyou.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_filenaiyou.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_filenaiyou.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_filenaiyou.Location = New System.Drawing.Point(102, 152)
        Me.olbl_filenaiyou.Name = "olbl_filenaiyou"
        Me.olbl_filenaiyou.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_filenaiyou.Size = New System.Drawing.Size(225, 22)
        Me.olbl_filenaiyou.TabIndex = 23
        '
        'Label2_13
        '
        Me.Label2_13.AutoSize = True
        Me.Label2_13.BackColor = System.Drawing.Color.Transparent
        Me.Label2_13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_13.Location = New System.Drawing.Point(327, 156)
        Me.Label2_13.Name = "Label2_13"
        Me.Label2_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_13.Size = New System.Drawing.Size(71, 15)
        Me.Label2_13.TabIndex = 22
        Me.Label2_13.Text = "納付期限"
        Me.Label2_13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_7
        '
        Me.Label2_7.AutoSize = True
        Me.Label2_7.BackColor = System.Drawing.Color.Transparent
        Me.Label2_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_7.Location = New System.Drawing.Point(468, 154)
        Me.Label2_7.Name = "Label2_7"
        Me.Label2_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_7.Size = New System.Drawing.Size(71, 15)
        Me.Label2_7.TabIndex = 21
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
        Me.Label2_1.Location = New System.Drawing.Point(6, 156)
        Me.Label2_1.Name = "Label2_1"
        Me.Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_1.Size = New System.Drawing.Size(103, 15)
        Me.Label2_1.TabIndex = 20
        Me.Label2_1.Text = "納付内容メモ"
        Me.Label2_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_Kouza_no
        '
        Me.olbl_Kouza_no.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Kouza_no.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Kouza_no.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Kouza_no.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Kouza_no.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Kouza_no.Location = New System.Drawing.Point(536, 152)
        Me.olbl_Kouza_no.Name = "olbl_Kouza_no"
        Me.olbl_Kouza_no.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Kouza_no.Size = New System.Drawing.Size(67, 22)
        Me.olbl_Kouza_no.TabIndex = 19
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
        Me.Label4.TabIndex = 18
        '
        'odbg_Meisai
        '
        Me.odbg_Meisai.AllowUserToAddRows = False
        Me.odbg_Meisai.AllowUserToDeleteRows = False
        Me.odbg_Meisai.AllowUserToResizeRows = False
        Me.odbg_Meisai.AutoGenerateColumns = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.odbg_Meisai.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.odbg_Meisai.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.odbg_Meisai.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.市町村コード, Me.市町村名, Me.指定番号, Me.内容, Me.給与件数, Me.給与金額, Me.退職者件数, Me.退職者金額, Me.人員, Me.市町村民税, Me.都道府県民税, Me.合計件数, Me.合計金額, Me.ファイル識別番号, Me.ID, Me.データ区分２, Me.市町村名漢字, Me.市町村名カナ, Me.給与所得者異動コード, Me.支払金額, Me.通番})
        Me.odbg_Meisai.DataSource = Me.odat_Meisai1
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.odbg_Meisai.DefaultCellStyle = DataGridViewCellStyle2
        Me.odbg_Meisai.Location = New System.Drawing.Point(24, 191)
        Me.odbg_Meisai.Name = "odbg_Meisai"
        Me.odbg_Meisai.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.WindowText
        Me.odbg_Meisai.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.odbg_Meisai.RowHeadersWidth = 25
        Me.odbg_Meisai.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.odbg_Meisai.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.odbg_Meisai.RowTemplate.Height = 21
        Me.odbg_Meisai.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.odbg_Meisai.Size = New System.Drawing.Size(553, 234)
        Me.odbg_Meisai.StandardTab = True
        Me.odbg_Meisai.TabIndex = 0
        '
        '市町村コード
        '
        Me.市町村コード.DataPropertyName = "市町村コード"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle5.Format = "0#####"
        Me.市町村コード.DefaultCellStyle = DataGridViewCellStyle5
        Me.市町村コード.HeaderText = "市町村コード"
        Me.市町村コード.Name = "市町村コード"
        Me.市町村コード.ReadOnly = True
        Me.市町村コード.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.市町村コード.Width = 112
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
        Me.市町村名.Width = 185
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
        Me.指定番号.Width = 145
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
        Me.内容.Width = 80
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
        Me.給与件数.Width = 109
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
        Me.給与金額.Width = 194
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
        Me.退職者件数.Width = 112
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
        Me.退職者金額.Width = 194
        '
        '人員
        '
        Me.人員.DataPropertyName = "人員"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle13.Format = "#,##0件"
        DataGridViewCellStyle13.NullValue = "0件"
        Me.人員.DefaultCellStyle = DataGridViewCellStyle13
        Me.人員.HeaderText = "人員（退職者件数）"
        Me.人員.Name = "人員"
        Me.人員.ReadOnly = True
        Me.人員.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.人員.Width = 168
        '
        '市町村民税
        '
        Me.市町村民税.DataPropertyName = "市町村民税"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle14.Format = "#,##0円"
        DataGridViewCellStyle14.NullValue = "0円"
        Me.市町村民税.DefaultCellStyle = DataGridViewCellStyle14
        Me.市町村民税.HeaderText = "市町村民税"
        Me.市町村民税.Name = "市町村民税"
        Me.市町村民税.ReadOnly = True
        Me.市町村民税.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.市町村民税.Width = 194
        '
        '都道府県民税
        '
        Me.都道府県民税.DataPropertyName = "都道府県民税"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle15.Format = "#,##0円"
        DataGridViewCellStyle15.NullValue = "0円"
        Me.都道府県民税.DefaultCellStyle = DataGridViewCellStyle15
        Me.都道府県民税.HeaderText = "道府県民税"
        Me.都道府県民税.Name = "都道府県民税"
        Me.都道府県民税.ReadOnly = True
        Me.都道府県民税.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.都道府県民税.Width = 202
        '
        '合計件数
        '
        Me.合計件数.DataPropertyName = "合計件数"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle16.Format = "#,##0件"
        DataGridViewCellStyle16.NullValue = "0件"
        Me.合計件数.DefaultCellStyle = DataGridViewCellStyle16
        Me.合計件数.HeaderText = "合計件数"
        Me.合計件数.Name = "合計件数"
        Me.合計件数.ReadOnly = True
        Me.合計件数.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.合計件数.Width = 112
        '
        '合計金額
        '
        Me.合計金額.DataPropertyName = "合計金額"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle17.Format = "#,##0円"
        DataGridViewCellStyle17.NullValue = "0円"
        Me.合計金額.DefaultCellStyle = DataGridViewCellStyle17
        Me.合計金額.HeaderText = "合計税額"
        Me.合計金額.Name = "合計金額"
        Me.合計金額.ReadOnly = True
        Me.合計金額.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.合計金額.Width = 199
        '
        'ファイル識別番号
        '
        Me.ファイル識別番号.DataPropertyName = "ファイル識別番号"
        Me.ファイル識別番号.HeaderText = "ファイル識別番号"
        Me.ファイル識別番号.Name = "ファイル識別番号"
        Me.ファイル識別番号.ReadOnly = True
        Me.ファイル識別番号.Visible = False
        '
        'ID
        '
        Me.ID.DataPropertyName = "ID"
        Me.ID.HeaderText = "ID"
        Me.ID.Name = "ID"
        Me.ID.ReadOnly = True
        Me.ID.Visible = False
        '
        'データ区分２
        '
        Me.データ区分２.DataPropertyName = "データ区分２"
        Me.データ区分２.HeaderText = "データ区分２"
        Me.データ区分２.Name = "データ区分２"
        Me.データ区分２.ReadOnly = True
        Me.データ区分２.Visible = False
        '
        '市町村名漢字
        '
        Me.市町村名漢字.DataPropertyName = "市町村名漢字"
        Me.市町村名漢字.HeaderText = "市町村名漢字"
        Me.市町村名漢字.Name = "市町村名漢字"
        Me.市町村名漢字.ReadOnly = True
        Me.市町村名漢字.Visible = False
        '
        '市町村名カナ
        '
        Me.市町村名カナ.DataPropertyName = "市町村名カナ"
        Me.市町村名カナ.HeaderText = "市町村名カナ"
        Me.市町村名カナ.Name = "市町村名カナ"
        Me.市町村名カナ.ReadOnly = True
        Me.市町村名カナ.Visible = False
        '
        '給与所得者異動コード
        '
        Me.給与所得者異動コード.DataPropertyName = "給与所得者異動コード"
        Me.給与所得者異動コード.HeaderText = "給与所得者異動コード"
        Me.給与所得者異動コード.Name = "給与所得者異動コード"
        Me.給与所得者異動コード.ReadOnly = True
        Me.給与所得者異動コード.Visible = False
        '
        '支払金額
        '
        Me.支払金額.DataPropertyName = "支払金額"
        Me.支払金額.HeaderText = "支払金額"
        Me.支払金額.Name = "支払金額"
        Me.支払金額.ReadOnly = True
        Me.支払金額.Visible = False
        '
        '通番
        '
        Me.通番.DataPropertyName = "通番"
        Me.通番.HeaderText = "通番"
        Me.通番.Name = "通番"
        Me.通番.ReadOnly = True
        Me.通番.Visible = False
        '
        'FM_SIM02
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.ClientSize = New System.Drawing.Size(632, 439)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.olbl_Kouza_no)
        Me.Controls.Add(Me.olbl_Kensu)
        Me.Controls.Add(Me.odbg_Meisai)
        Me.Controls.Add(Me.ocmd_GamenStatus_5)
        Me.Controls.Add(Me.ocmd_GamenStatus_4)
        Me.Controls.Add(Me.ocmd_GamenStatus_3)
        Me.Controls.Add(Me.ocmd_GamenStatus_2)
        Me.Controls.Add(Me.ocmd_GamenStatus_1)
        Me.Controls.Add(Me.ocmd_GamenStatus_0)
        Me.Controls.Add(Me.ocsc_toolButton_11)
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
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.otxt_WakuMeisai)
        Me.Controls.Add(Me.otxt_WakuJoho)
        Me.Controls.Add(Me.Image1_4)
        Me.Controls.Add(Me.Image1_3)
        Me.Controls.Add(Me.Image1_2)
        Me.Controls.Add(Me.Image1_1)
        Me.Controls.Add(Me.Image1_0)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.olbl_wk_flg)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.olbl_nofuymd)
        Me.Controls.Add(Me.olbl_filenaiyou)
        Me.Controls.Add(Me.Label2_13)
        Me.Controls.Add(Me.Label2_7)
        Me.Controls.Add(Me.Label2_1)
        Me.Controls.Add(Me.MainMenu1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Location = New System.Drawing.Point(373, 84)
        Me.Name = "FM_SIM02"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "個人地方税：納付先明細（一覧）"
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.odbg_Meisai, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.odat_Meisai1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

End Sub
Public ToolTip1 As System.Windows.Forms.ToolTip
    Private ADOBind_odat_Meisai1 As Microsoft.VisualBasic.Compatibility.VB6.MBindingCollection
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
    Public WithEvents ocmd_GamenStatus_5 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_4 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_3 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_2 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_1 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_0 As System.Windows.Forms.Button
    Public WithEvents ocsc_toolButton_11 As System.Windows.Forms.Button
    Public WithEvents ocsc_toolButton_9 As System.Windows.Forms.Button
    Public WithEvents ocsc_toolButton_8 As System.Windows.Forms.Button
    Public WithEvents ocsc_toolButton_7 As System.Windows.Forms.Button
    Public WithEvents ocsc_toolButton_6 As System.Windows.Forms.Button
    Public WithEvents ocsc_toolButton_5 As System.Windows.Forms.Button
    Public WithEvents ocsc_toolButton_4 As System.Windows.Forms.Button
    Public WithEvents ocsc_toolButton_3 As System.Windows.Forms.Button
    Public WithEvents ocsc_toolButton_2 As System.Windows.Forms.Button
    Public WithEvents ocsc_toolButton_1 As System.Windows.Forms.Button
    Public WithEvents ocsc_toolButton_0 As System.Windows.Forms.Button
    Public WithEvents Picture1 As System.Windows.Forms.PictureBox
    Public WithEvents otxt_WakuMeisai As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents otxt_WakuJoho As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents Image1_4 As System.Windows.Forms.PictureBox
    Public WithEvents Image1_3 As System.Windows.Forms.PictureBox
    Public WithEvents Image1_2 As System.Windows.Forms.PictureBox
    Public WithEvents Image1_1 As System.Windows.Forms.PictureBox
    Public WithEvents Image1_0 As System.Windows.Forms.PictureBox
    Public WithEvents Label1 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Kensu As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label5 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_wk_flg As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label10 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_nofuymd As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_filenaiyou As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_13 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_7 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_1 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Kouza_no As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label4 As PCBank.FBWCommon.Controls.ftrLabel
    Friend WithEvents odbg_Meisai As System.Windows.Forms.DataGridView
    Friend WithEvents odat_Meisai1 As System.Windows.Forms.BindingSource
    Friend WithEvents 明細作成日 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 市町村コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 市町村名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 指定番号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 内容 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 給与件数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 給与金額 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 退職者件数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 退職者金額 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 人員 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 市町村民税 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 都道府県民税 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 合計件数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 合計金額 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ファイル識別番号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents データ区分２ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 市町村名漢字 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 市町村名カナ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 給与所得者異動コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 支払金額 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 通番 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
