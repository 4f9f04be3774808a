<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FM_SIM05
    Inherits PCBank.FBWCommon.BaseForm

    'Form はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Public ToolTip1 As System.Windows.Forms.ToolTip
    Private ADOBind_odat_ichiran As Microsoft.VisualBasic.Compatibility.VB6.MBindingCollection
    Public WithEvents m_Send As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_Bar0 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents m_Syosai As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_Bar1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents m_Exit As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_File As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    Public WithEvents ocmd_GamenStatus_5 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_3 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_0 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_4 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_2 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_1 As System.Windows.Forms.Button
    Public WithEvents otxt_SoushinPass As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents otxt_TsuushinPass As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents otxt_CycleCD As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents ocsc_toolButton_4 As System.Windows.Forms.Button
    Public WithEvents ocsc_toolButton_3 As System.Windows.Forms.Button
    Public WithEvents ocsc_toolButton_2 As System.Windows.Forms.Button
    Public WithEvents ocsc_toolButton_1 As System.Windows.Forms.Button
    Public WithEvents ocsc_toolButton_0 As System.Windows.Forms.Button
    Public WithEvents Picture1 As System.Windows.Forms.PictureBox
    Public WithEvents otxt_WakuSoushin As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents otxt_WakuJoho As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents Image1_4 As System.Windows.Forms.PictureBox
    Public WithEvents Image1_0 As System.Windows.Forms.PictureBox
    Public WithEvents Image1_1 As System.Windows.Forms.PictureBox
    Public WithEvents Image1_2 As System.Windows.Forms.PictureBox
    Public WithEvents Image1_3 As System.Windows.Forms.PictureBox
    Public WithEvents Label6 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_wk_flg As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Call As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_2 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_1 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_3 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label_4 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label3 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label5 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Gin_Center As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Tou_Center As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label9 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label1 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label4 As PCBank.FBWCommon.Controls.ftrLabel
    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FM_SIM05))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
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
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ocsc_toolButton_4 = New System.Windows.Forms.Button
        Me.ocsc_toolButton_3 = New System.Windows.Forms.Button
        Me.ocsc_toolButton_2 = New System.Windows.Forms.Button
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip
        Me.m_File = New System.Windows.Forms.ToolStripMenuItem
        Me.m_Send = New System.Windows.Forms.ToolStripMenuItem
        Me.m_Bar0 = New System.Windows.Forms.ToolStripSeparator
        Me.m_Syosai = New System.Windows.Forms.ToolStripMenuItem
        Me.m_Bar1 = New System.Windows.Forms.ToolStripSeparator
        Me.m_Exit = New System.Windows.Forms.ToolStripMenuItem
        Me.ocmd_GamenStatus_5 = New System.Windows.Forms.Button
        Me.ocmd_GamenStatus_3 = New System.Windows.Forms.Button
        Me.ocmd_GamenStatus_0 = New System.Windows.Forms.Button
        Me.ocmd_GamenStatus_4 = New System.Windows.Forms.Button
        Me.ocmd_GamenStatus_2 = New System.Windows.Forms.Button
        Me.ocmd_GamenStatus_1 = New System.Windows.Forms.Button
        Me.otxt_SoushinPass = New PCBank.FBWCommon.Controls.ftrTextBox
        Me.otxt_TsuushinPass = New PCBank.FBWCommon.Controls.ftrTextBox
        Me.otxt_CycleCD = New PCBank.FBWCommon.Controls.ftrTextBox
        Me.ocsc_toolButton_1 = New System.Windows.Forms.Button
        Me.ocsc_toolButton_0 = New System.Windows.Forms.Button
        Me.Picture1 = New System.Windows.Forms.PictureBox
        Me.otxt_WakuSoushin = New PCBank.FBWCommon.Controls.ftrTextBox
        Me.otxt_WakuJoho = New PCBank.FBWCommon.Controls.ftrTextBox
        Me.Image1_4 = New System.Windows.Forms.PictureBox
        Me.Image1_0 = New System.Windows.Forms.PictureBox
        Me.Image1_1 = New System.Windows.Forms.PictureBox
        Me.Image1_2 = New System.Windows.Forms.PictureBox
        Me.Image1_3 = New System.Windows.Forms.PictureBox
        Me.Label6 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_wk_flg = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Call = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_2 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_1 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_3 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label_4 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label3 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label5 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Gin_Center = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Tou_Center = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label9 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label1 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label4 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.odbg_ichiran = New System.Windows.Forms.DataGridView
        Me.odat_ichiran = New System.Windows.Forms.BindingSource(Me.components)
        Me.CS処理状態内容 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ファイル内容 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.納付月分1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.委託者名 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.委託者コード = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.銀行コード = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.銀行名 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.支店コード = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.支店名 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CS預金種目内容 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.口座番号 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.データ送信件数 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.給与合計件数 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.給与合計金額 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.退職合計件数 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.退職合計金額 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.合計件数 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.合計金額 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ファイル識別番号 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.作成者 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.作成日 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.銀行センター確認コード = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.処理状態 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.種別コード = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.納期限1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.当方センター確認コード = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.預金種目 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MainMenu1.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.odbg_ichiran, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.odat_ichiran, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ocsc_toolButton_4
        '
        Me.ocsc_toolButton_4.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_toolButton_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_toolButton_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_toolButton_4.Image = CType(resources.GetObject("ocsc_toolButton_4.Image"), System.Drawing.Image)
        Me.ocsc_toolButton_4.Location = New System.Drawing.Point(577, 24)
        Me.ocsc_toolButton_4.Name = "ocsc_toolButton_4"
        Me.ocsc_toolButton_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_toolButton_4.Size = New System.Drawing.Size(33, 33)
        Me.ocsc_toolButton_4.TabIndex = 8
        Me.ocsc_toolButton_4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_toolButton_4, "メニューへ")
        Me.ocsc_toolButton_4.UseVisualStyleBackColor = False
        '
        'ocsc_toolButton_3
        '
        Me.ocsc_toolButton_3.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_toolButton_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_toolButton_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_toolButton_3.Image = CType(resources.GetObject("ocsc_toolButton_3.Image"), System.Drawing.Image)
        Me.ocsc_toolButton_3.Location = New System.Drawing.Point(363, 60)
        Me.ocsc_toolButton_3.Name = "ocsc_toolButton_3"
        Me.ocsc_toolButton_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_toolButton_3.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_toolButton_3.TabIndex = 5
        Me.ocsc_toolButton_3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_toolButton_3, "詳細")
        Me.ocsc_toolButton_3.UseVisualStyleBackColor = False
        '
        'ocsc_toolButton_2
        '
        Me.ocsc_toolButton_2.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_toolButton_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_toolButton_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_toolButton_2.Image = CType(resources.GetObject("ocsc_toolButton_2.Image"), System.Drawing.Image)
        Me.ocsc_toolButton_2.Location = New System.Drawing.Point(328, 60)
        Me.ocsc_toolButton_2.Name = "ocsc_toolButton_2"
        Me.ocsc_toolButton_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_toolButton_2.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_toolButton_2.TabIndex = 4
        Me.ocsc_toolButton_2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_toolButton_2, "通信開始")
        Me.ocsc_toolButton_2.UseVisualStyleBackColor = False
        '
        'MainMenu1
        '
        Me.MainMenu1.BackColor = System.Drawing.SystemColors.Menu
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_File})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(631, 24)
        Me.MainMenu1.TabIndex = 37
        '
        'm_File
        '
        Me.m_File.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_Send, Me.m_Bar0, Me.m_Syosai, Me.m_Bar1, Me.m_Exit})
        Me.m_File.Name = "m_File"
        Me.m_File.Size = New System.Drawing.Size(60, 20)
        Me.m_File.Text = "ﾌｧｲﾙ(&F)"
        '
        'm_Send
        '
        Me.m_Send.Name = "m_Send"
        Me.m_Send.Size = New System.Drawing.Size(133, 22)
        Me.m_Send.Text = "通信開始(&S)"
        '
        'm_Bar0
        '
        Me.m_Bar0.Name = "m_Bar0"
        Me.m_Bar0.Size = New System.Drawing.Size(130, 6)
        '
        'm_Syosai
        '
        Me.m_Syosai.Name = "m_Syosai"
        Me.m_Syosai.Size = New System.Drawing.Size(133, 22)
        Me.m_Syosai.Text = "詳細(&V)"
        '
        'm_Bar1
        '
        Me.m_Bar1.Name = "m_Bar1"
        Me.m_Bar1.Size = New System.Drawing.Size(130, 6)
        '
        'm_Exit
        '
        Me.m_Exit.Name = "m_Exit"
        Me.m_Exit.Size = New System.Drawing.Size(133, 22)
        Me.m_Exit.Text = "メニューへ(&X)"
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
        Me.ocmd_GamenStatus_5.TabIndex = 15
        Me.ocmd_GamenStatus_5.Text = "合計報告"
        Me.ocmd_GamenStatus_5.UseVisualStyleBackColor = False
        '
        'ocmd_GamenStatus_3
        '
        Me.ocmd_GamenStatus_3.BackColor = System.Drawing.SystemColors.Control
        Me.ocmd_GamenStatus_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocmd_GamenStatus_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocmd_GamenStatus_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocmd_GamenStatus_3.Location = New System.Drawing.Point(327, 28)
        Me.ocmd_GamenStatus_3.Name = "ocmd_GamenStatus_3"
        Me.ocmd_GamenStatus_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocmd_GamenStatus_3.Size = New System.Drawing.Size(44, 24)
        Me.ocmd_GamenStatus_3.TabIndex = 13
        Me.ocmd_GamenStatus_3.TabStop = False
        Me.ocmd_GamenStatus_3.Text = "送信"
        Me.ocmd_GamenStatus_3.UseVisualStyleBackColor = False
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
        Me.ocmd_GamenStatus_0.TabIndex = 10
        Me.ocmd_GamenStatus_0.Text = "出金口座情報"
        Me.ocmd_GamenStatus_0.UseVisualStyleBackColor = False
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
        Me.ocmd_GamenStatus_4.TabIndex = 14
        Me.ocmd_GamenStatus_4.Text = "照会"
        Me.ocmd_GamenStatus_4.UseVisualStyleBackColor = False
        '
        'ocmd_GamenStatus_2
        '
        Me.ocmd_GamenStatus_2.BackColor = System.Drawing.SystemColors.Control
        Me.ocmd_GamenStatus_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocmd_GamenStatus_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocmd_GamenStatus_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocmd_GamenStatus_2.Location = New System.Drawing.Point(247, 28)
        Me.ocmd_GamenStatus_2.Name = "ocmd_GamenStatus_2"
        Me.ocmd_GamenStatus_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocmd_GamenStatus_2.Size = New System.Drawing.Size(44, 24)
        Me.ocmd_GamenStatus_2.TabIndex = 12
        Me.ocmd_GamenStatus_2.TabStop = False
        Me.ocmd_GamenStatus_2.Text = "確認"
        Me.ocmd_GamenStatus_2.UseVisualStyleBackColor = False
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
        Me.ocmd_GamenStatus_1.TabIndex = 11
        Me.ocmd_GamenStatus_1.TabStop = False
        Me.ocmd_GamenStatus_1.Text = "納付先明細"
        Me.ocmd_GamenStatus_1.UseVisualStyleBackColor = False
        '
        'otxt_SoushinPass
        '
        Me.otxt_SoushinPass.AcceptsReturn = True
        Me.otxt_SoushinPass.BackColor = System.Drawing.SystemColors.Window
        Me.otxt_SoushinPass.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_SoushinPass.DisabledChangeColor = True
        Me.otxt_SoushinPass.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.otxt_SoushinPass.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_SoushinPass.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.otxt_SoushinPass.Location = New System.Drawing.Point(124, 154)
        Me.otxt_SoushinPass.MaxLength = 6
        Me.otxt_SoushinPass.Name = "otxt_SoushinPass"
        Me.otxt_SoushinPass.Offset = New System.Drawing.Point(-3, 1)
        Me.otxt_SoushinPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.otxt_SoushinPass.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_SoushinPass.Size = New System.Drawing.Size(59, 22)
        Me.otxt_SoushinPass.TabIndex = 1
        '
        'otxt_TsuushinPass
        '
        Me.otxt_TsuushinPass.AcceptsReturn = True
        Me.otxt_TsuushinPass.BackColor = System.Drawing.SystemColors.Window
        Me.otxt_TsuushinPass.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_TsuushinPass.DisabledChangeColor = True
        Me.otxt_TsuushinPass.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.otxt_TsuushinPass.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_TsuushinPass.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.otxt_TsuushinPass.Location = New System.Drawing.Point(124, 130)
        Me.otxt_TsuushinPass.MaxLength = 6
        Me.otxt_TsuushinPass.Name = "otxt_TsuushinPass"
        Me.otxt_TsuushinPass.Offset = New System.Drawing.Point(-3, 1)
        Me.otxt_TsuushinPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.otxt_TsuushinPass.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_TsuushinPass.Size = New System.Drawing.Size(59, 22)
        Me.otxt_TsuushinPass.TabIndex = 0
        '
        'otxt_CycleCD
        '
        Me.otxt_CycleCD.AcceptsReturn = True
        Me.otxt_CycleCD.BackColor = System.Drawing.SystemColors.Window
        Me.otxt_CycleCD.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_CycleCD.DisabledChangeColor = True
        Me.otxt_CycleCD.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.otxt_CycleCD.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_CycleCD.Location = New System.Drawing.Point(124, 178)
        Me.otxt_CycleCD.MaxLength = 2
        Me.otxt_CycleCD.Name = "otxt_CycleCD"
        Me.otxt_CycleCD.Offset = New System.Drawing.Point(-1, 1)
        Me.otxt_CycleCD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_CycleCD.Size = New System.Drawing.Size(27, 22)
        Me.otxt_CycleCD.TabIndex = 2
        Me.otxt_CycleCD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ocsc_toolButton_1
        '
        Me.ocsc_toolButton_1.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_toolButton_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_toolButton_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_toolButton_1.Location = New System.Drawing.Point(47, 60)
        Me.ocsc_toolButton_1.Name = "ocsc_toolButton_1"
        Me.ocsc_toolButton_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_toolButton_1.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_toolButton_1.TabIndex = 7
        Me.ocsc_toolButton_1.TabStop = False
        Me.ocsc_toolButton_1.UseVisualStyleBackColor = False
        '
        'ocsc_toolButton_0
        '
        Me.ocsc_toolButton_0.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_toolButton_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_toolButton_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_toolButton_0.Location = New System.Drawing.Point(12, 60)
        Me.ocsc_toolButton_0.Name = "ocsc_toolButton_0"
        Me.ocsc_toolButton_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_toolButton_0.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_toolButton_0.TabIndex = 6
        Me.ocsc_toolButton_0.TabStop = False
        Me.ocsc_toolButton_0.UseVisualStyleBackColor = False
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.Enabled = False
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(24, 232)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(593, 217)
        Me.Picture1.TabIndex = 29
        Me.Picture1.TabStop = False
        '
        'otxt_WakuSoushin
        '
        Me.otxt_WakuSoushin.AcceptsReturn = True
        Me.otxt_WakuSoushin.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.otxt_WakuSoushin.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_WakuSoushin.DisabledChangeColor = True
        Me.otxt_WakuSoushin.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_WakuSoushin.Location = New System.Drawing.Point(323, 24)
        Me.otxt_WakuSoushin.MaxLength = 0
        Me.otxt_WakuSoushin.Multiline = True
        Me.otxt_WakuSoushin.Name = "otxt_WakuSoushin"
        Me.otxt_WakuSoushin.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_WakuSoushin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_WakuSoushin.Size = New System.Drawing.Size(52, 33)
        Me.otxt_WakuSoushin.TabIndex = 30
        Me.otxt_WakuSoushin.TabStop = False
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
        Me.otxt_WakuJoho.Size = New System.Drawing.Size(101, 33)
        Me.otxt_WakuJoho.TabIndex = 31
        Me.otxt_WakuJoho.TabStop = False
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
        Me.Image1_4.TabIndex = 32
        Me.Image1_4.TabStop = False
        '
        'Image1_0
        '
        Me.Image1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1_0.Image = CType(resources.GetObject("Image1_0.Image"), System.Drawing.Image)
        Me.Image1_0.Location = New System.Drawing.Point(375, 28)
        Me.Image1_0.Name = "Image1_0"
        Me.Image1_0.Size = New System.Drawing.Size(24, 24)
        Me.Image1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1_0.TabIndex = 33
        Me.Image1_0.TabStop = False
        '
        'Image1_1
        '
        Me.Image1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1_1.Image = CType(resources.GetObject("Image1_1.Image"), System.Drawing.Image)
        Me.Image1_1.Location = New System.Drawing.Point(101, 24)
        Me.Image1_1.Name = "Image1_1"
        Me.Image1_1.Size = New System.Drawing.Size(32, 32)
        Me.Image1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1_1.TabIndex = 34
        Me.Image1_1.TabStop = False
        '
        'Image1_2
        '
        Me.Image1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1_2.Image = CType(resources.GetObject("Image1_2.Image"), System.Drawing.Image)
        Me.Image1_2.Location = New System.Drawing.Point(215, 24)
        Me.Image1_2.Name = "Image1_2"
        Me.Image1_2.Size = New System.Drawing.Size(32, 32)
        Me.Image1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1_2.TabIndex = 35
        Me.Image1_2.TabStop = False
        '
        'Image1_3
        '
        Me.Image1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1_3.Image = CType(resources.GetObject("Image1_3.Image"), System.Drawing.Image)
        Me.Image1_3.Location = New System.Drawing.Point(291, 24)
        Me.Image1_3.Name = "Image1_3"
        Me.Image1_3.Size = New System.Drawing.Size(32, 32)
        Me.Image1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1_3.TabIndex = 36
        Me.Image1_3.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(526, 158)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(119, 15)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "（企業コード）"
        '
        'olbl_wk_flg
        '
        Me.olbl_wk_flg.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_wk_flg.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_wk_flg.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_wk_flg.Location = New System.Drawing.Point(240, 94)
        Me.olbl_wk_flg.Name = "olbl_wk_flg"
        Me.olbl_wk_flg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_wk_flg.Size = New System.Drawing.Size(59, 25)
        Me.olbl_wk_flg.TabIndex = 28
        Me.olbl_wk_flg.Text = "Label6"
        Me.olbl_wk_flg.Visible = False
        '
        'olbl_Call
        '
        Me.olbl_Call.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Call.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Call.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Call.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Call.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Call.Location = New System.Drawing.Point(408, 178)
        Me.olbl_Call.Name = "olbl_Call"
        Me.olbl_Call.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Call.Size = New System.Drawing.Size(171, 22)
        Me.olbl_Call.TabIndex = 27
        '
        'Label2_2
        '
        Me.Label2_2.AutoSize = True
        Me.Label2_2.BackColor = System.Drawing.Color.Transparent
        Me.Label2_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_2.Location = New System.Drawing.Point(54, 157)
        Me.Label2_2.Name = "Label2_2"
        Me.Label2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_2.Size = New System.Drawing.Size(71, 15)
        Me.Label2_2.TabIndex = 26
        Me.Label2_2.Text = "送信暗証"
        Me.Label2_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_1
        '
        Me.Label2_1.AutoSize = True
        Me.Label2_1.BackColor = System.Drawing.Color.Transparent
        Me.Label2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_1.Location = New System.Drawing.Point(55, 133)
        Me.Label2_1.Name = "Label2_1"
        Me.Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_1.Size = New System.Drawing.Size(71, 15)
        Me.Label2_1.TabIndex = 25
        Me.Label2_1.Text = "通信暗証"
        Me.Label2_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_3
        '
        Me.Label2_3.BackColor = System.Drawing.Color.Transparent
        Me.Label2_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_3.Location = New System.Drawing.Point(2, 182)
        Me.Label2_3.Name = "Label2_3"
        Me.Label2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_3.Size = New System.Drawing.Size(115, 17)
        Me.Label2_3.TabIndex = 24
        Me.Label2_3.Text = "サイクルコード"
        Me.Label2_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label_4
        '
        Me.Label_4.BackColor = System.Drawing.Color.Transparent
        Me.Label_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label_4.Location = New System.Drawing.Point(10, 204)
        Me.Label_4.Name = "Label_4"
        Me.Label_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_4.Size = New System.Drawing.Size(116, 17)
        Me.Label_4.TabIndex = 23
        Me.Label_4.Text = "納付情報一覧"
        Me.Label_4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(220, 134)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(177, 17)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "銀行センター確認コード"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(220, 158)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(177, 17)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "当方センター確認コード"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_Gin_Center
        '
        Me.olbl_Gin_Center.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Gin_Center.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Gin_Center.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Gin_Center.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Gin_Center.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Gin_Center.Location = New System.Drawing.Point(408, 130)
        Me.olbl_Gin_Center.Name = "olbl_Gin_Center"
        Me.olbl_Gin_Center.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Gin_Center.Size = New System.Drawing.Size(121, 22)
        Me.olbl_Gin_Center.TabIndex = 20
        '
        'olbl_Tou_Center
        '
        Me.olbl_Tou_Center.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Tou_Center.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Tou_Center.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Tou_Center.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Tou_Center.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Tou_Center.Location = New System.Drawing.Point(408, 154)
        Me.olbl_Tou_Center.Name = "olbl_Tou_Center"
        Me.olbl_Tou_Center.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Tou_Center.Size = New System.Drawing.Size(121, 22)
        Me.olbl_Tou_Center.TabIndex = 19
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(322, 182)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(73, 17)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "コール先"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(10, 100)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(178, 25)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "納付データ送信"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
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
        Me.Label4.TabIndex = 16
        '
        'odbg_ichiran
        '
        Me.odbg_ichiran.AllowUserToAddRows = False
        Me.odbg_ichiran.AllowUserToDeleteRows = False
        Me.odbg_ichiran.AllowUserToResizeRows = False
        Me.odbg_ichiran.AutoGenerateColumns = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.odbg_ichiran.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.odbg_ichiran.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.odbg_ichiran.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CS処理状態内容, Me.ファイル内容, Me.納付月分1, Me.委託者名, Me.委託者コード, Me.銀行コード, Me.銀行名, Me.支店コード, Me.支店名, Me.CS預金種目内容, Me.口座番号, Me.データ送信件数, Me.給与合計件数, Me.給与合計金額, Me.退職合計件数, Me.退職合計金額, Me.合計件数, Me.合計金額, Me.ファイル識別番号, Me.作成者, Me.作成日, Me.銀行センター確認コード, Me.処理状態, Me.種別コード, Me.納期限1, Me.当方センター確認コード, Me.預金種目})
        Me.odbg_ichiran.DataSource = Me.odat_ichiran
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.odbg_ichiran.DefaultCellStyle = DataGridViewCellStyle2
        Me.odbg_ichiran.Location = New System.Drawing.Point(34, 241)
        Me.odbg_ichiran.Name = "odbg_ichiran"
        Me.odbg_ichiran.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.WindowText
        Me.odbg_ichiran.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.odbg_ichiran.RowHeadersWidth = 25
        Me.odbg_ichiran.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.odbg_ichiran.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.odbg_ichiran.RowTemplate.Height = 21
        Me.odbg_ichiran.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.odbg_ichiran.Size = New System.Drawing.Size(575, 197)
        Me.odbg_ichiran.StandardTab = True
        Me.odbg_ichiran.TabIndex = 3
        '
        'odat_ichiran
        '
        '
        'CS処理状態内容
        '
        Me.CS処理状態内容.DataPropertyName = "CS処理状態.内容"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.CS処理状態内容.DefaultCellStyle = DataGridViewCellStyle5
        Me.CS処理状態内容.HeaderText = "状態"
        Me.CS処理状態内容.Name = "CS処理状態内容"
        Me.CS処理状態内容.ReadOnly = True
        Me.CS処理状態内容.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CS処理状態内容.Width = 70
        '
        'ファイル内容
        '
        Me.ファイル内容.DataPropertyName = "ファイル内容"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.ファイル内容.DefaultCellStyle = DataGridViewCellStyle6
        Me.ファイル内容.HeaderText = "納付内容メモ"
        Me.ファイル内容.Name = "ファイル内容"
        Me.ファイル内容.ReadOnly = True
        Me.ファイル内容.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ファイル内容.Width = 190
        '
        '納付月分1
        '
        Me.納付月分1.DataPropertyName = "納付月分1"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.納付月分1.DefaultCellStyle = DataGridViewCellStyle7
        Me.納付月分1.HeaderText = "納付年月"
        Me.納付月分1.Name = "納付月分1"
        Me.納付月分1.ReadOnly = True
        Me.納付月分1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.納付月分1.Width = 87
        '
        '委託者名
        '
        Me.委託者名.DataPropertyName = "委託者名"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.委託者名.DefaultCellStyle = DataGridViewCellStyle8
        Me.委託者名.HeaderText = "納付委託者名"
        Me.委託者名.Name = "委託者名"
        Me.委託者名.ReadOnly = True
        Me.委託者名.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.委託者名.Width = 203
        '
        '委託者コード
        '
        Me.委託者コード.DataPropertyName = "委託者コード"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.委託者コード.DefaultCellStyle = DataGridViewCellStyle9
        Me.委託者コード.HeaderText = "会社コード"
        Me.委託者コード.Name = "委託者コード"
        Me.委託者コード.ReadOnly = True
        Me.委託者コード.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.委託者コード.Width = 103
        '
        '銀行コード
        '
        Me.銀行コード.DataPropertyName = "銀行コード"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.銀行コード.DefaultCellStyle = DataGridViewCellStyle10
        Me.銀行コード.HeaderText = "銀行ｺｰﾄﾞ"
        Me.銀行コード.Name = "銀行コード"
        Me.銀行コード.ReadOnly = True
        Me.銀行コード.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.銀行コード.Width = 88
        '
        '銀行名
        '
        Me.銀行名.DataPropertyName = "銀行名"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.銀行名.DefaultCellStyle = DataGridViewCellStyle11
        Me.銀行名.HeaderText = "銀行名"
        Me.銀行名.Name = "銀行名"
        Me.銀行名.ReadOnly = True
        Me.銀行名.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.銀行名.Width = 114
        '
        '支店コード
        '
        Me.支店コード.DataPropertyName = "支店コード"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.支店コード.DefaultCellStyle = DataGridViewCellStyle12
        Me.支店コード.HeaderText = "支店ｺｰﾄﾞ"
        Me.支店コード.Name = "支店コード"
        Me.支店コード.ReadOnly = True
        Me.支店コード.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.支店コード.Width = 88
        '
        '支店名
        '
        Me.支店名.DataPropertyName = "支店名"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.支店名.DefaultCellStyle = DataGridViewCellStyle13
        Me.支店名.HeaderText = "支店名"
        Me.支店名.Name = "支店名"
        Me.支店名.ReadOnly = True
        Me.支店名.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.支店名.Width = 146
        '
        'CS預金種目内容
        '
        Me.CS預金種目内容.DataPropertyName = "CS預金種目.内容"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.CS預金種目内容.DefaultCellStyle = DataGridViewCellStyle14
        Me.CS預金種目内容.HeaderText = "科目"
        Me.CS預金種目内容.Name = "CS預金種目内容"
        Me.CS預金種目内容.ReadOnly = True
        Me.CS預金種目内容.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CS預金種目内容.Width = 78
        '
        '口座番号
        '
        Me.口座番号.DataPropertyName = "口座番号"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.口座番号.DefaultCellStyle = DataGridViewCellStyle15
        Me.口座番号.HeaderText = "口座番号"
        Me.口座番号.Name = "口座番号"
        Me.口座番号.ReadOnly = True
        Me.口座番号.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.口座番号.Width = 79
        '
        'データ送信件数
        '
        Me.データ送信件数.DataPropertyName = "データ送信件数"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.データ送信件数.DefaultCellStyle = DataGridViewCellStyle16
        Me.データ送信件数.HeaderText = "総計件数"
        Me.データ送信件数.Name = "データ送信件数"
        Me.データ送信件数.ReadOnly = True
        Me.データ送信件数.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.データ送信件数.Visible = False
        Me.データ送信件数.Width = 95
        '
        '給与合計件数
        '
        Me.給与合計件数.DataPropertyName = "給与合計件数"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle17.Format = "#,##0件"
        DataGridViewCellStyle17.NullValue = "0件"
        Me.給与合計件数.DefaultCellStyle = DataGridViewCellStyle17
        Me.給与合計件数.HeaderText = "給与件数"
        Me.給与合計件数.Name = "給与合計件数"
        Me.給与合計件数.ReadOnly = True
        Me.給与合計件数.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.給与合計件数.Width = 119
        '
        '給与合計金額
        '
        Me.給与合計金額.DataPropertyName = "給与合計金額"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle18.Format = "#,##0円"
        DataGridViewCellStyle18.NullValue = "0円"
        Me.給与合計金額.DefaultCellStyle = DataGridViewCellStyle18
        Me.給与合計金額.HeaderText = "給与税額"
        Me.給与合計金額.Name = "給与合計金額"
        Me.給与合計金額.ReadOnly = True
        Me.給与合計金額.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.給与合計金額.Width = 183
        '
        '退職合計件数
        '
        Me.退職合計件数.DataPropertyName = "退職合計件数"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle19.Format = "#,##0件"
        DataGridViewCellStyle19.NullValue = "0件"
        Me.退職合計件数.DefaultCellStyle = DataGridViewCellStyle19
        Me.退職合計件数.HeaderText = "退職者件数"
        Me.退職合計件数.Name = "退職合計件数"
        Me.退職合計件数.ReadOnly = True
        Me.退職合計件数.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.退職合計件数.Width = 127
        '
        '退職合計金額
        '
        Me.退職合計金額.DataPropertyName = "退職合計金額"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle20.Format = "#,##0円"
        DataGridViewCellStyle20.NullValue = "0円"
        Me.退職合計金額.DefaultCellStyle = DataGridViewCellStyle20
        Me.退職合計金額.HeaderText = "退職者税額"
        Me.退職合計金額.Name = "退職合計金額"
        Me.退職合計金額.ReadOnly = True
        Me.退職合計金額.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.退職合計金額.Width = 191
        '
        '合計件数
        '
        Me.合計件数.DataPropertyName = "合計件数"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle21.Format = "#,##0件"
        DataGridViewCellStyle21.NullValue = "0件"
        Me.合計件数.DefaultCellStyle = DataGridViewCellStyle21
        Me.合計件数.HeaderText = "合計件数"
        Me.合計件数.Name = "合計件数"
        Me.合計件数.ReadOnly = True
        Me.合計件数.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.合計件数.Width = 111
        '
        '合計金額
        '
        Me.合計金額.DataPropertyName = "合計金額"
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle22.Format = "#,##0円"
        DataGridViewCellStyle22.NullValue = "0円"
        Me.合計金額.DefaultCellStyle = DataGridViewCellStyle22
        Me.合計金額.HeaderText = "合計税額"
        Me.合計金額.Name = "合計金額"
        Me.合計金額.ReadOnly = True
        Me.合計金額.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.合計金額.Width = 191
        '
        'ファイル識別番号
        '
        Me.ファイル識別番号.DataPropertyName = "ファイル識別番号"
        Me.ファイル識別番号.HeaderText = "ファイル識別番号"
        Me.ファイル識別番号.Name = "ファイル識別番号"
        Me.ファイル識別番号.ReadOnly = True
        Me.ファイル識別番号.Visible = False
        '
        '作成者
        '
        Me.作成者.DataPropertyName = "作成者"
        Me.作成者.HeaderText = "作成者"
        Me.作成者.Name = "作成者"
        Me.作成者.ReadOnly = True
        Me.作成者.Visible = False
        '
        '作成日
        '
        Me.作成日.DataPropertyName = "作成日"
        Me.作成日.HeaderText = "作成日"
        Me.作成日.Name = "作成日"
        Me.作成日.ReadOnly = True
        Me.作成日.Visible = False
        '
        '銀行センター確認コード
        '
        Me.銀行センター確認コード.DataPropertyName = "銀行センター確認コード"
        Me.銀行センター確認コード.HeaderText = "銀行センター確認コード"
        Me.銀行センター確認コード.Name = "銀行センター確認コード"
        Me.銀行センター確認コード.ReadOnly = True
        Me.銀行センター確認コード.Visible = False
        '
        '処理状態
        '
        Me.処理状態.DataPropertyName = "処理状態"
        Me.処理状態.HeaderText = "処理状態"
        Me.処理状態.Name = "処理状態"
        Me.処理状態.ReadOnly = True
        Me.処理状態.Visible = False
        '
        '種別コード
        '
        Me.種別コード.DataPropertyName = "種別コード"
        Me.種別コード.HeaderText = "種別コード"
        Me.種別コード.Name = "種別コード"
        Me.種別コード.ReadOnly = True
        Me.種別コード.Visible = False
        '
        '納期限1
        '
        Me.納期限1.DataPropertyName = "納期限1"
        Me.納期限1.HeaderText = "納期限1"
        Me.納期限1.Name = "納期限1"
        Me.納期限1.ReadOnly = True
        Me.納期限1.Visible = False
        '
        '当方センター確認コード
        '
        Me.当方センター確認コード.DataPropertyName = "当方センター確認コード"
        Me.当方センター確認コード.HeaderText = "当方センター確認コード"
        Me.当方センター確認コード.Name = "当方センター確認コード"
        Me.当方センター確認コード.ReadOnly = True
        Me.当方センター確認コード.Visible = False
        '
        '預金種目
        '
        Me.預金種目.DataPropertyName = "預金種目"
        Me.預金種目.HeaderText = "預金種目"
        Me.預金種目.Name = "預金種目"
        Me.預金種目.ReadOnly = True
        Me.預金種目.Visible = False
        '
        'FM_SIM05
        '
        Me.AcceptButton = Me.ocsc_toolButton_2
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(631, 458)
        Me.Controls.Add(Me.olbl_Tou_Center)
        Me.Controls.Add(Me.odbg_ichiran)
        Me.Controls.Add(Me.ocmd_GamenStatus_5)
        Me.Controls.Add(Me.ocmd_GamenStatus_3)
        Me.Controls.Add(Me.ocmd_GamenStatus_0)
        Me.Controls.Add(Me.ocmd_GamenStatus_4)
        Me.Controls.Add(Me.ocmd_GamenStatus_2)
        Me.Controls.Add(Me.ocmd_GamenStatus_1)
        Me.Controls.Add(Me.otxt_SoushinPass)
        Me.Controls.Add(Me.otxt_TsuushinPass)
        Me.Controls.Add(Me.otxt_CycleCD)
        Me.Controls.Add(Me.ocsc_toolButton_4)
        Me.Controls.Add(Me.ocsc_toolButton_3)
        Me.Controls.Add(Me.ocsc_toolButton_2)
        Me.Controls.Add(Me.ocsc_toolButton_1)
        Me.Controls.Add(Me.ocsc_toolButton_0)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.otxt_WakuSoushin)
        Me.Controls.Add(Me.otxt_WakuJoho)
        Me.Controls.Add(Me.Image1_4)
        Me.Controls.Add(Me.Image1_0)
        Me.Controls.Add(Me.Image1_1)
        Me.Controls.Add(Me.Image1_2)
        Me.Controls.Add(Me.Image1_3)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.olbl_wk_flg)
        Me.Controls.Add(Me.olbl_Call)
        Me.Controls.Add(Me.Label2_2)
        Me.Controls.Add(Me.Label2_1)
        Me.Controls.Add(Me.Label2_3)
        Me.Controls.Add(Me.Label_4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.olbl_Gin_Center)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MainMenu1)
        Me.Controls.Add(Me.Label4)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Location = New System.Drawing.Point(87, 151)
        Me.Name = "FM_SIM05"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "個人地方税：納付データ送信"
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.odbg_ichiran, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.odat_ichiran, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents odbg_ichiran As System.Windows.Forms.DataGridView
    Friend WithEvents odat_ichiran As System.Windows.Forms.BindingSource
    Friend WithEvents 個税ＨＴTBL口座番号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CS処理状態内容 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ファイル内容 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 納付月分1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 委託者名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 委託者コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 銀行コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 銀行名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 支店コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 支店名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CS預金種目内容 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 口座番号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents データ送信件数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 給与合計件数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 給与合計金額 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 退職合計件数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 退職合計金額 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 合計件数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 合計金額 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ファイル識別番号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 作成者 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 作成日 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 銀行センター確認コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 処理状態 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 種別コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 納期限1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 当方センター確認コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 預金種目 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
