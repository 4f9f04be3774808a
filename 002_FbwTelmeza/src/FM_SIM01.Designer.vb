<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FM_SIM01
#Region "Windows フォーム デザイナで生成されたコード "
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        'InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub
    'Form は Dispose をオーバーライドして、コンポーネント一覧をクリーンアップします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
        Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    '注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    Private ADOBind_odat_Ichiran As Microsoft.VisualBasic.Compatibility.VB6.MBindingCollection
    Public WithEvents m_open As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_Bar1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents m_Print As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_Bar2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents m_Tensou As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_Torikomi As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_Bar3 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents m_Exit As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_file As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_Edit_Syosai As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_Bar4 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents m_Copy As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_Del As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_Bar5 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents m_Marge As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_Edit As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    Public WithEvents ocsc_ToolButton_9 As System.Windows.Forms.Button
    Public WithEvents ocsc_ToolButton_8 As System.Windows.Forms.Button
    Public WithEvents ocsc_ToolButton_7 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_5 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_0 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_1 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_2 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_3 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_4 As System.Windows.Forms.Button
    Public WithEvents ocsc_ToolButton_5 As System.Windows.Forms.Button
    Public WithEvents ocsc_ToolButton_4 As System.Windows.Forms.Button
    Public WithEvents ocsc_ToolButton_3 As System.Windows.Forms.Button
    Public WithEvents ocsc_ToolButton_2 As System.Windows.Forms.Button
    Public WithEvents ocsc_ToolButton_1 As System.Windows.Forms.Button
    Public WithEvents ocsc_ToolButton_0 As System.Windows.Forms.Button
    Public WithEvents Picture1 As System.Windows.Forms.PictureBox
    Public WithEvents otxt_WakuJoho As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents Image1_4 As System.Windows.Forms.PictureBox
    Public WithEvents Image1_3 As System.Windows.Forms.PictureBox
    Public WithEvents Image1_2 As System.Windows.Forms.PictureBox
    Public WithEvents Image1_1 As System.Windows.Forms.PictureBox
    Public WithEvents Image1_0 As System.Windows.Forms.PictureBox
    Public WithEvents olbl_wk_flg As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label4 As PCBank.FBWCommon.Controls.ftrLabel
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FM_SIM01))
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
        Me.m_Bar3 = New System.Windows.Forms.ToolStripSeparator
        Me.m_Exit = New System.Windows.Forms.ToolStripMenuItem
        Me.m_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.m_Edit_Syosai = New System.Windows.Forms.ToolStripMenuItem
        Me.m_Bar4 = New System.Windows.Forms.ToolStripSeparator
        Me.m_Copy = New System.Windows.Forms.ToolStripMenuItem
        Me.m_Del = New System.Windows.Forms.ToolStripMenuItem
        Me.m_Bar5 = New System.Windows.Forms.ToolStripSeparator
        Me.m_Marge = New System.Windows.Forms.ToolStripMenuItem
        Me.ocmd_GamenStatus_5 = New System.Windows.Forms.Button
        Me.ocmd_GamenStatus_0 = New System.Windows.Forms.Button
        Me.ocmd_GamenStatus_1 = New System.Windows.Forms.Button
        Me.ocmd_GamenStatus_2 = New System.Windows.Forms.Button
        Me.ocmd_GamenStatus_3 = New System.Windows.Forms.Button
        Me.ocmd_GamenStatus_4 = New System.Windows.Forms.Button
        Me.Picture1 = New System.Windows.Forms.PictureBox
        Me.otxt_WakuJoho = New PCBank.FBWCommon.Controls.ftrTextBox
        Me.Image1_4 = New System.Windows.Forms.PictureBox
        Me.Image1_3 = New System.Windows.Forms.PictureBox
        Me.Image1_2 = New System.Windows.Forms.PictureBox
        Me.Image1_1 = New System.Windows.Forms.PictureBox
        Me.Image1_0 = New System.Windows.Forms.PictureBox
        Me.olbl_wk_flg = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label4 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.odbg_Ichiran = New System.Windows.Forms.DataGridView
        Me.odat_Ichiran = New System.Windows.Forms.BindingSource(Me.components)
        Me.CS処理状態内容 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CS転送状態内容 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ファイル内容 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.納付月分1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.データ送信件数 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.合計金額 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.委託者名 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.作成日 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.委託者コード = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.銀行コード = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.銀行名 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.支店コード = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.支店名 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CS預金種目内容 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.口座番号 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.転送日時表示用 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.宛先 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ファイル識別番号 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.種別名 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.作成者 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.処理状態 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.種別コード = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.納期限1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.預金種目 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.転送状態 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ソート順 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CS種別内容 = New System.Windows.Forms.DataGridViewTextBoxColumn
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
        'ocsc_ToolButton_9
        '
        Me.ocsc_ToolButton_9.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_9.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_ToolButton_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_9.Image = CType(resources.GetObject("ocsc_ToolButton_9.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_9.Location = New System.Drawing.Point(261, 63)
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
        Me.ocsc_ToolButton_8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_ToolButton_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_8.Image = CType(resources.GetObject("ocsc_ToolButton_8.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_8.Location = New System.Drawing.Point(226, 63)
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
        Me.ocsc_ToolButton_7.Location = New System.Drawing.Point(187, 63)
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
        Me.ocsc_ToolButton_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_ToolButton_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_5.Image = CType(resources.GetObject("ocsc_ToolButton_5.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_5.Location = New System.Drawing.Point(591, 24)
        Me.ocsc_ToolButton_5.Name = "ocsc_ToolButton_5"
        Me.ocsc_ToolButton_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_5.Size = New System.Drawing.Size(33, 33)
        Me.ocsc_ToolButton_5.TabIndex = 9
        Me.ocsc_ToolButton_5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_5, "メニューへ")
        Me.ocsc_ToolButton_5.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_4
        '
        Me.ocsc_ToolButton_4.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_ToolButton_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_4.Image = CType(resources.GetObject("ocsc_ToolButton_4.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_4.Location = New System.Drawing.Point(148, 63)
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
        Me.ocsc_ToolButton_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_ToolButton_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_3.Image = CType(resources.GetObject("ocsc_ToolButton_3.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_3.Location = New System.Drawing.Point(113, 63)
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
        Me.ocsc_ToolButton_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_ToolButton_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_2.Image = CType(resources.GetObject("ocsc_ToolButton_2.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_2.Location = New System.Drawing.Point(78, 63)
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
        Me.ocsc_ToolButton_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_ToolButton_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_1.Image = CType(resources.GetObject("ocsc_ToolButton_1.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_1.Location = New System.Drawing.Point(43, 63)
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
        Me.ocsc_ToolButton_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_ToolButton_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_0.Image = CType(resources.GetObject("ocsc_ToolButton_0.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_0.Location = New System.Drawing.Point(8, 63)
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
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_file, Me.m_Edit})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(632, 24)
        Me.MainMenu1.TabIndex = 26
        '
        'm_file
        '
        Me.m_file.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_open, Me.m_Bar1, Me.m_Print, Me.m_Bar2, Me.m_Tensou, Me.m_Torikomi, Me.m_Bar3, Me.m_Exit})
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
        'm_Bar1
        '
        Me.m_Bar1.Name = "m_Bar1"
        Me.m_Bar1.Size = New System.Drawing.Size(131, 6)
        '
        'm_Print
        '
        Me.m_Print.Name = "m_Print"
        Me.m_Print.Size = New System.Drawing.Size(134, 22)
        Me.m_Print.Text = "プリント(&P)"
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
        'm_Bar3
        '
        Me.m_Bar3.Name = "m_Bar3"
        Me.m_Bar3.Size = New System.Drawing.Size(131, 6)
        '
        'm_Exit
        '
        Me.m_Exit.Name = "m_Exit"
        Me.m_Exit.Size = New System.Drawing.Size(134, 22)
        Me.m_Exit.Text = "メニューへ(&X)"
        '
        'm_Edit
        '
        Me.m_Edit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_Edit_Syosai, Me.m_Bar4, Me.m_Copy, Me.m_Del, Me.m_Bar5, Me.m_Marge})
        Me.m_Edit.Name = "m_Edit"
        Me.m_Edit.Size = New System.Drawing.Size(56, 20)
        Me.m_Edit.Text = "編集(&E)"
        '
        'm_Edit_Syosai
        '
        Me.m_Edit_Syosai.Name = "m_Edit_Syosai"
        Me.m_Edit_Syosai.Size = New System.Drawing.Size(113, 22)
        Me.m_Edit_Syosai.Text = "修正(&E)"
        '
        'm_Bar4
        '
        Me.m_Bar4.Name = "m_Bar4"
        Me.m_Bar4.Size = New System.Drawing.Size(110, 6)
        '
        'm_Copy
        '
        Me.m_Copy.Name = "m_Copy"
        Me.m_Copy.Size = New System.Drawing.Size(113, 22)
        Me.m_Copy.Text = "コピー(&C)"
        '
        'm_Del
        '
        Me.m_Del.Name = "m_Del"
        Me.m_Del.Size = New System.Drawing.Size(113, 22)
        Me.m_Del.Text = "削除(&D)"
        '
        'm_Bar5
        '
        Me.m_Bar5.Name = "m_Bar5"
        Me.m_Bar5.Size = New System.Drawing.Size(110, 6)
        '
        'm_Marge
        '
        Me.m_Marge.Name = "m_Marge"
        Me.m_Marge.Size = New System.Drawing.Size(113, 22)
        Me.m_Marge.Text = "結合(&M)"
        '
        'ocmd_GamenStatus_5
        '
        Me.ocmd_GamenStatus_5.BackColor = System.Drawing.SystemColors.Control
        Me.ocmd_GamenStatus_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocmd_GamenStatus_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocmd_GamenStatus_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocmd_GamenStatus_5.Location = New System.Drawing.Point(459, 28)
        Me.ocmd_GamenStatus_5.Name = "ocmd_GamenStatus_5"
        Me.ocmd_GamenStatus_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocmd_GamenStatus_5.Size = New System.Drawing.Size(67, 24)
        Me.ocmd_GamenStatus_5.TabIndex = 16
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
        Me.ocmd_GamenStatus_0.TabIndex = 11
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
        Me.ocmd_GamenStatus_1.Location = New System.Drawing.Point(133, 28)
        Me.ocmd_GamenStatus_1.Name = "ocmd_GamenStatus_1"
        Me.ocmd_GamenStatus_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocmd_GamenStatus_1.Size = New System.Drawing.Size(82, 24)
        Me.ocmd_GamenStatus_1.TabIndex = 12
        Me.ocmd_GamenStatus_1.Text = "納付先明細"
        Me.ocmd_GamenStatus_1.UseVisualStyleBackColor = False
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
        Me.ocmd_GamenStatus_2.TabIndex = 13
        Me.ocmd_GamenStatus_2.Text = "確認"
        Me.ocmd_GamenStatus_2.UseVisualStyleBackColor = False
        '
        'ocmd_GamenStatus_3
        '
        Me.ocmd_GamenStatus_3.BackColor = System.Drawing.SystemColors.Control
        Me.ocmd_GamenStatus_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocmd_GamenStatus_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocmd_GamenStatus_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocmd_GamenStatus_3.Location = New System.Drawing.Point(323, 28)
        Me.ocmd_GamenStatus_3.Name = "ocmd_GamenStatus_3"
        Me.ocmd_GamenStatus_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocmd_GamenStatus_3.Size = New System.Drawing.Size(44, 24)
        Me.ocmd_GamenStatus_3.TabIndex = 14
        Me.ocmd_GamenStatus_3.Text = "送信"
        Me.ocmd_GamenStatus_3.UseVisualStyleBackColor = False
        '
        'ocmd_GamenStatus_4
        '
        Me.ocmd_GamenStatus_4.BackColor = System.Drawing.SystemColors.Control
        Me.ocmd_GamenStatus_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocmd_GamenStatus_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocmd_GamenStatus_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocmd_GamenStatus_4.Location = New System.Drawing.Point(391, 28)
        Me.ocmd_GamenStatus_4.Name = "ocmd_GamenStatus_4"
        Me.ocmd_GamenStatus_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocmd_GamenStatus_4.Size = New System.Drawing.Size(44, 24)
        Me.ocmd_GamenStatus_4.TabIndex = 15
        Me.ocmd_GamenStatus_4.Text = "照会"
        Me.ocmd_GamenStatus_4.UseVisualStyleBackColor = False
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.Enabled = False
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(8, 152)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(617, 281)
        Me.Picture1.TabIndex = 19
        Me.Picture1.TabStop = False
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
        Me.otxt_WakuJoho.TabIndex = 20
        Me.otxt_WakuJoho.TabStop = False
        '
        'Image1_4
        '
        Me.Image1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1_4.Enabled = False
        Me.Image1_4.Image = CType(resources.GetObject("Image1_4.Image"), System.Drawing.Image)
        Me.Image1_4.Location = New System.Drawing.Point(435, 28)
        Me.Image1_4.Name = "Image1_4"
        Me.Image1_4.Size = New System.Drawing.Size(24, 24)
        Me.Image1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1_4.TabIndex = 21
        Me.Image1_4.TabStop = False
        '
        'Image1_3
        '
        Me.Image1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1_3.Image = CType(resources.GetObject("Image1_3.Image"), System.Drawing.Image)
        Me.Image1_3.Location = New System.Drawing.Point(291, 24)
        Me.Image1_3.Name = "Image1_3"
        Me.Image1_3.Size = New System.Drawing.Size(32, 32)
        Me.Image1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1_3.TabIndex = 22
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
        Me.Image1_2.TabIndex = 23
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
        Me.Image1_1.TabIndex = 24
        Me.Image1_1.TabStop = False
        '
        'Image1_0
        '
        Me.Image1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1_0.Image = CType(resources.GetObject("Image1_0.Image"), System.Drawing.Image)
        Me.Image1_0.Location = New System.Drawing.Point(367, 28)
        Me.Image1_0.Name = "Image1_0"
        Me.Image1_0.Size = New System.Drawing.Size(24, 24)
        Me.Image1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1_0.TabIndex = 25
        Me.Image1_0.TabStop = False
        '
        'olbl_wk_flg
        '
        Me.olbl_wk_flg.BackColor = System.Drawing.Color.Transparent
        Me.olbl_wk_flg.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_wk_flg.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_wk_flg.Location = New System.Drawing.Point(236, 82)
        Me.olbl_wk_flg.Name = "olbl_wk_flg"
        Me.olbl_wk_flg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_wk_flg.Size = New System.Drawing.Size(63, 33)
        Me.olbl_wk_flg.TabIndex = 18
        Me.olbl_wk_flg.Visible = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(8, 116)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(240, 23)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "出金口座情報（一覧）"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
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
        Me.odbg_Ichiran.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CS処理状態内容, Me.CS転送状態内容, Me.ファイル内容, Me.納付月分1, Me.データ送信件数, Me.合計金額, Me.委託者名, Me.作成日, Me.委託者コード, Me.銀行コード, Me.銀行名, Me.支店コード, Me.支店名, Me.CS預金種目内容, Me.口座番号, Me.転送日時表示用, Me.宛先, Me.ファイル識別番号, Me.種別名, Me.作成者, Me.処理状態, Me.種別コード, Me.納期限1, Me.預金種目, Me.転送状態, Me.ソート順, Me.CS種別内容})
        Me.odbg_Ichiran.DataSource = Me.odat_Ichiran
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.odbg_Ichiran.DefaultCellStyle = DataGridViewCellStyle2
        Me.odbg_Ichiran.Location = New System.Drawing.Point(17, 160)
        Me.odbg_Ichiran.Name = "odbg_Ichiran"
        Me.odbg_Ichiran.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.WindowText
        Me.odbg_Ichiran.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.odbg_Ichiran.RowHeadersWidth = 25
        Me.odbg_Ichiran.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.odbg_Ichiran.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.odbg_Ichiran.RowTemplate.Height = 21
        Me.odbg_Ichiran.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.odbg_Ichiran.Size = New System.Drawing.Size(600, 265)
        Me.odbg_Ichiran.StandardTab = True
        Me.odbg_Ichiran.TabIndex = 0
        '
        'odat_Ichiran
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
        Me.CS処理状態内容.Width = 66
        '
        'CS転送状態内容
        '
        Me.CS転送状態内容.DataPropertyName = "CS転送状態.内容"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.CS転送状態内容.DefaultCellStyle = DataGridViewCellStyle6
        Me.CS転送状態内容.HeaderText = "転送"
        Me.CS転送状態内容.Name = "CS転送状態内容"
        Me.CS転送状態内容.ReadOnly = True
        Me.CS転送状態内容.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CS転送状態内容.Width = 66
        '
        'ファイル内容
        '
        Me.ファイル内容.DataPropertyName = "ファイル内容"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.ファイル内容.DefaultCellStyle = DataGridViewCellStyle7
        Me.ファイル内容.HeaderText = "納付内容メモ"
        Me.ファイル内容.Name = "ファイル内容"
        Me.ファイル内容.ReadOnly = True
        Me.ファイル内容.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ファイル内容.Width = 185
        '
        '納付月分1
        '
        Me.納付月分1.DataPropertyName = "納付月分1"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.納付月分1.DefaultCellStyle = DataGridViewCellStyle8
        Me.納付月分1.HeaderText = "納付年月"
        Me.納付月分1.Name = "納付月分1"
        Me.納付月分1.ReadOnly = True
        Me.納付月分1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.納付月分1.Width = 81
        '
        'データ送信件数
        '
        Me.データ送信件数.DataPropertyName = "データ送信件数"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle9.Format = "#,##0件"
        DataGridViewCellStyle9.NullValue = "0件"
        Me.データ送信件数.DefaultCellStyle = DataGridViewCellStyle9
        Me.データ送信件数.HeaderText = "送信件数"
        Me.データ送信件数.Name = "データ送信件数"
        Me.データ送信件数.ReadOnly = True
        Me.データ送信件数.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.データ送信件数.Width = 135
        '
        '合計金額
        '
        Me.合計金額.DataPropertyName = "合計金額"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle10.Format = "#,##0円"
        DataGridViewCellStyle10.NullValue = "0円"
        Me.合計金額.DefaultCellStyle = DataGridViewCellStyle10
        Me.合計金額.HeaderText = "合計税額"
        Me.合計金額.Name = "合計金額"
        Me.合計金額.ReadOnly = True
        Me.合計金額.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.合計金額.Width = 178
        '
        '委託者名
        '
        Me.委託者名.DataPropertyName = "委託者名"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.委託者名.DefaultCellStyle = DataGridViewCellStyle11
        Me.委託者名.HeaderText = "納付委託者名"
        Me.委託者名.Name = "委託者名"
        Me.委託者名.ReadOnly = True
        Me.委託者名.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.委託者名.Width = 191
        '
        '作成日
        '
        Me.作成日.DataPropertyName = "作成日"
        Me.作成日.HeaderText = "作成日"
        Me.作成日.Name = "作成日"
        Me.作成日.ReadOnly = True
        Me.作成日.Visible = False
        '
        '委託者コード
        '
        Me.委託者コード.DataPropertyName = "委託者コード"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.委託者コード.DefaultCellStyle = DataGridViewCellStyle12
        Me.委託者コード.HeaderText = "会社コード"
        Me.委託者コード.Name = "委託者コード"
        Me.委託者コード.ReadOnly = True
        Me.委託者コード.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.委託者コード.Width = 106
        '
        '銀行コード
        '
        Me.銀行コード.DataPropertyName = "銀行コード"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.銀行コード.DefaultCellStyle = DataGridViewCellStyle13
        Me.銀行コード.HeaderText = "銀行ｺｰﾄﾞ"
        Me.銀行コード.Name = "銀行コード"
        Me.銀行コード.ReadOnly = True
        Me.銀行コード.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.銀行コード.Width = 88
        '
        '銀行名
        '
        Me.銀行名.DataPropertyName = "銀行名"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.銀行名.DefaultCellStyle = DataGridViewCellStyle14
        Me.銀行名.HeaderText = "銀行名"
        Me.銀行名.Name = "銀行名"
        Me.銀行名.ReadOnly = True
        Me.銀行名.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.銀行名.Width = 112
        '
        '支店コード
        '
        Me.支店コード.DataPropertyName = "支店コード"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.支店コード.DefaultCellStyle = DataGridViewCellStyle15
        Me.支店コード.HeaderText = "支店ｺｰﾄﾞ"
        Me.支店コード.Name = "支店コード"
        Me.支店コード.ReadOnly = True
        Me.支店コード.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.支店コード.Width = 88
        '
        '支店名
        '
        Me.支店名.DataPropertyName = "支店名"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.支店名.DefaultCellStyle = DataGridViewCellStyle16
        Me.支店名.HeaderText = "支店名"
        Me.支店名.Name = "支店名"
        Me.支店名.ReadOnly = True
        Me.支店名.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.支店名.Width = 146
        '
        'CS預金種目内容
        '
        Me.CS預金種目内容.DataPropertyName = "CS預金種目.内容"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.CS預金種目内容.DefaultCellStyle = DataGridViewCellStyle17
        Me.CS預金種目内容.HeaderText = "科目"
        Me.CS預金種目内容.Name = "CS預金種目内容"
        Me.CS預金種目内容.ReadOnly = True
        Me.CS預金種目内容.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CS預金種目内容.Width = 83
        '
        '口座番号
        '
        Me.口座番号.DataPropertyName = "口座番号"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.口座番号.DefaultCellStyle = DataGridViewCellStyle18
        Me.口座番号.HeaderText = "口座番号"
        Me.口座番号.Name = "口座番号"
        Me.口座番号.ReadOnly = True
        Me.口座番号.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.口座番号.Width = 88
        '
        '転送日時表示用
        '
        Me.転送日時表示用.DataPropertyName = "転送日時表示用"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.転送日時表示用.DefaultCellStyle = DataGridViewCellStyle19
        Me.転送日時表示用.HeaderText = "転送日時"
        Me.転送日時表示用.Name = "転送日時表示用"
        Me.転送日時表示用.ReadOnly = True
        Me.転送日時表示用.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.転送日時表示用.Width = 187
        '
        '宛先
        '
        Me.宛先.DataPropertyName = "宛先"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.宛先.DefaultCellStyle = DataGridViewCellStyle20
        Me.宛先.HeaderText = "宛先"
        Me.宛先.Name = "宛先"
        Me.宛先.ReadOnly = True
        Me.宛先.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.宛先.Width = 385
        '
        'ファイル識別番号
        '
        Me.ファイル識別番号.DataPropertyName = "ファイル識別番号"
        Me.ファイル識別番号.HeaderText = "ファイル識別番号"
        Me.ファイル識別番号.Name = "ファイル識別番号"
        Me.ファイル識別番号.ReadOnly = True
        Me.ファイル識別番号.Visible = False
        '
        '種別名
        '
        Me.種別名.DataPropertyName = "種別名"
        Me.種別名.HeaderText = "種別名"
        Me.種別名.Name = "種別名"
        Me.種別名.ReadOnly = True
        Me.種別名.Visible = False
        '
        '作成者
        '
        Me.作成者.DataPropertyName = "作成者"
        Me.作成者.HeaderText = "作成者"
        Me.作成者.Name = "作成者"
        Me.作成者.ReadOnly = True
        Me.作成者.Visible = False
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
        '預金種目
        '
        Me.預金種目.DataPropertyName = "預金種目"
        Me.預金種目.HeaderText = "預金種目"
        Me.預金種目.Name = "預金種目"
        Me.預金種目.ReadOnly = True
        Me.預金種目.Visible = False
        '
        '転送状態
        '
        Me.転送状態.DataPropertyName = "転送状態"
        Me.転送状態.HeaderText = "転送状態"
        Me.転送状態.Name = "転送状態"
        Me.転送状態.ReadOnly = True
        Me.転送状態.Visible = False
        '
        'ソート順
        '
        Me.ソート順.DataPropertyName = "ソート順"
        Me.ソート順.HeaderText = "ソート順"
        Me.ソート順.Name = "ソート順"
        Me.ソート順.ReadOnly = True
        Me.ソート順.Visible = False
        '
        'CS種別内容
        '
        Me.CS種別内容.DataPropertyName = "CS種別.内容"
        Me.CS種別内容.HeaderText = "CS種別.内容"
        Me.CS種別内容.Name = "CS種別内容"
        Me.CS種別内容.ReadOnly = True
        Me.CS種別内容.Visible = False
        '
        'FM_SIM01
        '
        Me.AcceptButton = Me.ocmd_GamenStatus_1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(632, 439)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.odbg_Ichiran)
        Me.Controls.Add(Me.ocsc_ToolButton_9)
        Me.Controls.Add(Me.ocsc_ToolButton_8)
        Me.Controls.Add(Me.ocsc_ToolButton_7)
        Me.Controls.Add(Me.ocmd_GamenStatus_5)
        Me.Controls.Add(Me.ocmd_GamenStatus_0)
        Me.Controls.Add(Me.ocmd_GamenStatus_1)
        Me.Controls.Add(Me.ocmd_GamenStatus_2)
        Me.Controls.Add(Me.ocmd_GamenStatus_3)
        Me.Controls.Add(Me.ocmd_GamenStatus_4)
        Me.Controls.Add(Me.ocsc_ToolButton_5)
        Me.Controls.Add(Me.ocsc_ToolButton_4)
        Me.Controls.Add(Me.ocsc_ToolButton_3)
        Me.Controls.Add(Me.ocsc_ToolButton_2)
        Me.Controls.Add(Me.ocsc_ToolButton_1)
        Me.Controls.Add(Me.ocsc_ToolButton_0)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.otxt_WakuJoho)
        Me.Controls.Add(Me.Image1_4)
        Me.Controls.Add(Me.Image1_3)
        Me.Controls.Add(Me.Image1_2)
        Me.Controls.Add(Me.Image1_1)
        Me.Controls.Add(Me.Image1_0)
        Me.Controls.Add(Me.olbl_wk_flg)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.MainMenu1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.ForeColor = System.Drawing.Color.Black
        Me.Location = New System.Drawing.Point(20, 119)
        Me.Name = "FM_SIM01"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "個人地方税：出金口座情報（一覧）"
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
    Friend WithEvents CS処理状態内容 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CS転送状態内容 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ファイル内容 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 納付月分1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents データ送信件数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 合計金額 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 委託者名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 作成日 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 委託者コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 銀行コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 銀行名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 支店コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 支店名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CS預金種目内容 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 口座番号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 転送日時表示用 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 宛先 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ファイル識別番号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 種別名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 作成者 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 処理状態 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 種別コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 納期限1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 預金種目 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 転送状態 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ソート順 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CS種別内容 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
