<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FM_SIM10
    Inherits PCBank.FBWCommon.BaseForm
    
    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    
    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Private ADOBind_odat_TmpDB As Microsoft.VisualBasic.Compatibility.VB6.MBindingCollection
	Public WithEvents m_Exit As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents m_File As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents m_M1 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents m_M2 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents m_M3 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents m_M4 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents m_GamenHyoji As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
	Public WithEvents ocmd_Hokoku As System.Windows.Forms.Button
	Public WithEvents ocmd_Syukin As System.Windows.Forms.Button
	Public WithEvents ocmd_Meisai As System.Windows.Forms.Button
	Public WithEvents ocmd_Kakunin As System.Windows.Forms.Button
	Public WithEvents ocmd_Syokai As System.Windows.Forms.Button
	Public WithEvents ocmd_Sosin As System.Windows.Forms.Button
	Public WithEvents otxt_WakuJoho As PCBank.FBWCommon.Controls.ftrTextBox
	Public WithEvents Label16 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Frame1_2 As System.Windows.Forms.GroupBox
	Public WithEvents otxt_Syonin As PCBank.FBWCommon.Controls.ftrTextBox
	Public WithEvents otxt_Tusin As PCBank.FBWCommon.Controls.ftrTextBox
	Public WithEvents otxt_DataNo As PCBank.FBWCommon.Controls.ftrTextBox
	Public WithEvents Label2_0 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_1 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label15 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Frame1_1 As System.Windows.Forms.GroupBox
	Public WithEvents Label8 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label5 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_Furikomi As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_KozaNo As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label12 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_Yokin As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_Siten As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label9 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_KouGin As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label7 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label6 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_KaisyaCd As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label3 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_IraiNin As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label1 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Frame1_0 As System.Windows.Forms.GroupBox
	Public WithEvents ossc_ToMeisai_0 As System.Windows.Forms.Button
	Public WithEvents ossc_ToSyokai_0 As System.Windows.Forms.Button
	Public WithEvents ocsc_Access_0 As System.Windows.Forms.Button
	Public WithEvents ocsc_End_0 As System.Windows.Forms.Button
	Public WithEvents Image1_4 As System.Windows.Forms.PictureBox
	Public WithEvents Image1_3 As System.Windows.Forms.PictureBox
	Public WithEvents Image1_0 As System.Windows.Forms.PictureBox
	Public WithEvents Image1_1 As System.Windows.Forms.PictureBox
	Public WithEvents Image1_2 As System.Windows.Forms.PictureBox
	Public WithEvents olbl_title As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label4 As PCBank.FBWCommon.Controls.ftrLabel
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FM_SIM10))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ossc_ToMeisai_0 = New System.Windows.Forms.Button()
        Me.ossc_ToSyokai_0 = New System.Windows.Forms.Button()
        Me.ocsc_Access_0 = New System.Windows.Forms.Button()
        Me.ocsc_End_0 = New System.Windows.Forms.Button()
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
        Me.m_File = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_Exit = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_GamenHyoji = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_M1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_M2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_M3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_M4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ocmd_Hokoku = New System.Windows.Forms.Button()
        Me.ocmd_Syukin = New System.Windows.Forms.Button()
        Me.ocmd_Meisai = New System.Windows.Forms.Button()
        Me.ocmd_Kakunin = New System.Windows.Forms.Button()
        Me.ocmd_Syokai = New System.Windows.Forms.Button()
        Me.ocmd_Sosin = New System.Windows.Forms.Button()
        Me.otxt_WakuJoho = New PCBank.FBWCommon.Controls.ftrTextBox()
        Me.Frame1_2 = New System.Windows.Forms.GroupBox()
        Me.odbg_Ichiran = New System.Windows.Forms.DataGridView()
        Me.odat_TmpDB = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label16 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Frame1_1 = New System.Windows.Forms.GroupBox()
        Me.otxt_Syonin = New PCBank.FBWCommon.Controls.ftrTextBox()
        Me.otxt_Tusin = New PCBank.FBWCommon.Controls.ftrTextBox()
        Me.otxt_DataNo = New PCBank.FBWCommon.Controls.ftrTextBox()
        Me.Label2_0 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_1 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label15 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Frame1_0 = New System.Windows.Forms.GroupBox()
        Me.olbl_IraiNin = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_KouGin = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label8 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label5 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_Furikomi = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_KozaNo = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label12 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_Yokin = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_Siten = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label9 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label7 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label6 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_KaisyaCd = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label3 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label1 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Image1_4 = New System.Windows.Forms.PictureBox()
        Me.Image1_3 = New System.Windows.Forms.PictureBox()
        Me.Image1_0 = New System.Windows.Forms.PictureBox()
        Me.Image1_1 = New System.Windows.Forms.PictureBox()
        Me.Image1_2 = New System.Windows.Forms.PictureBox()
        Me.olbl_title = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label4 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.番号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.納付期限 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.合計口数 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.合計金額 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.送信月日 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.承認状況 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.振込指定日 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.送信日 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.振込依頼人名 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.銀行名 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.支店名 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.預金種目 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.口座番号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.振込金額 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.振込口数 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.会社コード = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.印刷時刻 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.照会内容 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.振込指定年 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.送信年 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.銀行コード = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.支店コード = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.口座番号2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.振込指定月日 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MainMenu1.SuspendLayout()
        Me.Frame1_2.SuspendLayout()
        CType(Me.odbg_Ichiran, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.odat_TmpDB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame1_1.SuspendLayout()
        Me.Frame1_0.SuspendLayout()
        CType(Me.Image1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ossc_ToMeisai_0
        '
        Me.ossc_ToMeisai_0.BackColor = System.Drawing.SystemColors.Control
        Me.ossc_ToMeisai_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.ossc_ToMeisai_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ossc_ToMeisai_0.Image = CType(resources.GetObject("ossc_ToMeisai_0.Image"), System.Drawing.Image)
        Me.ossc_ToMeisai_0.Location = New System.Drawing.Point(515, 61)
        Me.ossc_ToMeisai_0.Name = "ossc_ToMeisai_0"
        Me.ossc_ToMeisai_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ossc_ToMeisai_0.Size = New System.Drawing.Size(35, 35)
        Me.ossc_ToMeisai_0.TabIndex = 5
        Me.ossc_ToMeisai_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ossc_ToMeisai_0, "明細へ")
        Me.ossc_ToMeisai_0.UseVisualStyleBackColor = False
        '
        'ossc_ToSyokai_0
        '
        Me.ossc_ToSyokai_0.BackColor = System.Drawing.SystemColors.Control
        Me.ossc_ToSyokai_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.ossc_ToSyokai_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ossc_ToSyokai_0.Image = CType(resources.GetObject("ossc_ToSyokai_0.Image"), System.Drawing.Image)
        Me.ossc_ToSyokai_0.Location = New System.Drawing.Point(550, 61)
        Me.ossc_ToSyokai_0.Name = "ossc_ToSyokai_0"
        Me.ossc_ToSyokai_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ossc_ToSyokai_0.Size = New System.Drawing.Size(35, 35)
        Me.ossc_ToSyokai_0.TabIndex = 6
        Me.ossc_ToSyokai_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ossc_ToSyokai_0, "合計報告照会へ")
        Me.ossc_ToSyokai_0.UseVisualStyleBackColor = False
        '
        'ocsc_Access_0
        '
        Me.ocsc_Access_0.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_Access_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_Access_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_Access_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_Access_0.Image = CType(resources.GetObject("ocsc_Access_0.Image"), System.Drawing.Image)
        Me.ocsc_Access_0.Location = New System.Drawing.Point(480, 61)
        Me.ocsc_Access_0.Name = "ocsc_Access_0"
        Me.ocsc_Access_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_Access_0.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_Access_0.TabIndex = 4
        Me.ocsc_Access_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_Access_0, "通信開始")
        Me.ocsc_Access_0.UseVisualStyleBackColor = False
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
        Me.ocsc_End_0.TabIndex = 7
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
        Me.MainMenu1.TabIndex = 43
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
        Me.m_GamenHyoji.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_M1, Me.m_M2, Me.m_M3, Me.m_M4})
        Me.m_GamenHyoji.Enabled = False
        Me.m_GamenHyoji.Name = "m_GamenHyoji"
        Me.m_GamenHyoji.Size = New System.Drawing.Size(81, 20)
        Me.m_GamenHyoji.Text = "画面表示(&V)"
        Me.m_GamenHyoji.Visible = False
        '
        'm_M1
        '
        Me.m_M1.Name = "m_M1"
        Me.m_M1.Size = New System.Drawing.Size(166, 22)
        Me.m_M1.Text = "明細表示へ移る(&M)"
        '
        'm_M2
        '
        Me.m_M2.Enabled = False
        Me.m_M2.Name = "m_M2"
        Me.m_M2.Size = New System.Drawing.Size(166, 22)
        Me.m_M2.Text = "出金口座情報(&J)"
        Me.m_M2.Visible = False
        '
        'm_M3
        '
        Me.m_M3.Enabled = False
        Me.m_M3.Name = "m_M3"
        Me.m_M3.Size = New System.Drawing.Size(166, 22)
        Me.m_M3.Text = "送信(&S)"
        Me.m_M3.Visible = False
        '
        'm_M4
        '
        Me.m_M4.Enabled = False
        Me.m_M4.Name = "m_M4"
        Me.m_M4.Size = New System.Drawing.Size(166, 22)
        Me.m_M4.Text = "照会(&L)"
        Me.m_M4.Visible = False
        '
        'ocmd_Hokoku
        '
        Me.ocmd_Hokoku.BackColor = System.Drawing.SystemColors.Control
        Me.ocmd_Hokoku.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocmd_Hokoku.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocmd_Hokoku.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocmd_Hokoku.Location = New System.Drawing.Point(478, 28)
        Me.ocmd_Hokoku.Name = "ocmd_Hokoku"
        Me.ocmd_Hokoku.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocmd_Hokoku.Size = New System.Drawing.Size(67, 24)
        Me.ocmd_Hokoku.TabIndex = 14
        Me.ocmd_Hokoku.TabStop = False
        Me.ocmd_Hokoku.Text = "合計報告"
        Me.ocmd_Hokoku.UseVisualStyleBackColor = False
        '
        'ocmd_Syukin
        '
        Me.ocmd_Syukin.BackColor = System.Drawing.SystemColors.Control
        Me.ocmd_Syukin.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocmd_Syukin.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocmd_Syukin.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocmd_Syukin.Location = New System.Drawing.Point(4, 28)
        Me.ocmd_Syukin.Name = "ocmd_Syukin"
        Me.ocmd_Syukin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocmd_Syukin.Size = New System.Drawing.Size(93, 24)
        Me.ocmd_Syukin.TabIndex = 9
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
        Me.ocmd_Meisai.Location = New System.Drawing.Point(133, 28)
        Me.ocmd_Meisai.Name = "ocmd_Meisai"
        Me.ocmd_Meisai.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocmd_Meisai.Size = New System.Drawing.Size(81, 24)
        Me.ocmd_Meisai.TabIndex = 10
        Me.ocmd_Meisai.TabStop = False
        Me.ocmd_Meisai.Text = "納付先明細"
        Me.ocmd_Meisai.UseVisualStyleBackColor = False
        '
        'ocmd_Kakunin
        '
        Me.ocmd_Kakunin.BackColor = System.Drawing.SystemColors.Control
        Me.ocmd_Kakunin.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocmd_Kakunin.Enabled = False
        Me.ocmd_Kakunin.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocmd_Kakunin.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocmd_Kakunin.Location = New System.Drawing.Point(250, 28)
        Me.ocmd_Kakunin.Name = "ocmd_Kakunin"
        Me.ocmd_Kakunin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocmd_Kakunin.Size = New System.Drawing.Size(44, 24)
        Me.ocmd_Kakunin.TabIndex = 11
        Me.ocmd_Kakunin.TabStop = False
        Me.ocmd_Kakunin.Text = "確認"
        Me.ocmd_Kakunin.UseVisualStyleBackColor = False
        '
        'ocmd_Syokai
        '
        Me.ocmd_Syokai.BackColor = System.Drawing.SystemColors.Control
        Me.ocmd_Syokai.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocmd_Syokai.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocmd_Syokai.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocmd_Syokai.Location = New System.Drawing.Point(402, 28)
        Me.ocmd_Syokai.Name = "ocmd_Syokai"
        Me.ocmd_Syokai.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocmd_Syokai.Size = New System.Drawing.Size(44, 24)
        Me.ocmd_Syokai.TabIndex = 13
        Me.ocmd_Syokai.Text = "照会"
        Me.ocmd_Syokai.UseVisualStyleBackColor = False
        '
        'ocmd_Sosin
        '
        Me.ocmd_Sosin.BackColor = System.Drawing.SystemColors.Control
        Me.ocmd_Sosin.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocmd_Sosin.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocmd_Sosin.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocmd_Sosin.Location = New System.Drawing.Point(330, 28)
        Me.ocmd_Sosin.Name = "ocmd_Sosin"
        Me.ocmd_Sosin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocmd_Sosin.Size = New System.Drawing.Size(44, 24)
        Me.ocmd_Sosin.TabIndex = 12
        Me.ocmd_Sosin.Text = "送信"
        Me.ocmd_Sosin.UseVisualStyleBackColor = False
        '
        'otxt_WakuJoho
        '
        Me.otxt_WakuJoho.AcceptsReturn = True
        Me.otxt_WakuJoho.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.otxt_WakuJoho.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_WakuJoho.DisabledChangeColor = True
        Me.otxt_WakuJoho.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_WakuJoho.Location = New System.Drawing.Point(474, 24)
        Me.otxt_WakuJoho.MaxLength = 0
        Me.otxt_WakuJoho.Multiline = True
        Me.otxt_WakuJoho.Name = "otxt_WakuJoho"
        Me.otxt_WakuJoho.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_WakuJoho.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_WakuJoho.Size = New System.Drawing.Size(75, 33)
        Me.otxt_WakuJoho.TabIndex = 36
        Me.otxt_WakuJoho.TabStop = False
        '
        'Frame1_2
        '
        Me.Frame1_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Frame1_2.Controls.Add(Me.odbg_Ichiran)
        Me.Frame1_2.Controls.Add(Me.Label16)
        Me.Frame1_2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Frame1_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Frame1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1_2.Location = New System.Drawing.Point(4, 276)
        Me.Frame1_2.Name = "Frame1_2"
        Me.Frame1_2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1_2.Size = New System.Drawing.Size(625, 157)
        Me.Frame1_2.TabIndex = 0
        Me.Frame1_2.TabStop = False
        '
        'odbg_Ichiran
        '
        Me.odbg_Ichiran.AllowUserToAddRows = False
        Me.odbg_Ichiran.AllowUserToDeleteRows = False
        Me.odbg_Ichiran.AllowUserToResizeRows = False
        Me.odbg_Ichiran.AutoGenerateColumns = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.odbg_Ichiran.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.odbg_Ichiran.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.odbg_Ichiran.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.番号, Me.納付期限, Me.合計口数, Me.合計金額, Me.送信月日, Me.承認状況, Me.振込指定日, Me.送信日, Me.振込依頼人名, Me.銀行名, Me.支店名, Me.預金種目, Me.口座番号, Me.振込金額, Me.振込口数, Me.会社コード, Me.印刷時刻, Me.照会内容, Me.振込指定年, Me.送信年, Me.銀行コード, Me.支店コード, Me.口座番号2, Me.振込指定月日})
        Me.odbg_Ichiran.DataSource = Me.odat_TmpDB
        Me.odbg_Ichiran.Location = New System.Drawing.Point(11, 18)
        Me.odbg_Ichiran.MultiSelect = False
        Me.odbg_Ichiran.Name = "odbg_Ichiran"
        Me.odbg_Ichiran.ReadOnly = True
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.WindowText
        Me.odbg_Ichiran.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.odbg_Ichiran.RowHeadersWidth = 25
        Me.odbg_Ichiran.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.odbg_Ichiran.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.odbg_Ichiran.RowTemplate.Height = 21
        Me.odbg_Ichiran.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.odbg_Ichiran.Size = New System.Drawing.Size(608, 129)
        Me.odbg_Ichiran.StandardTab = True
        Me.odbg_Ichiran.TabIndex = 0
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(8, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(120, 17)
        Me.Label16.TabIndex = 32
        Me.Label16.Text = "［データ一覧］"
        '
        'Frame1_1
        '
        Me.Frame1_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Frame1_1.Controls.Add(Me.otxt_Syonin)
        Me.Frame1_1.Controls.Add(Me.otxt_Tusin)
        Me.Frame1_1.Controls.Add(Me.otxt_DataNo)
        Me.Frame1_1.Controls.Add(Me.Label2_0)
        Me.Frame1_1.Controls.Add(Me.Label2_1)
        Me.Frame1_1.Controls.Add(Me.Label15)
        Me.Frame1_1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Frame1_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Frame1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1_1.Location = New System.Drawing.Point(4, 224)
        Me.Frame1_1.Name = "Frame1_1"
        Me.Frame1_1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1_1.Size = New System.Drawing.Size(621, 49)
        Me.Frame1_1.TabIndex = 1
        Me.Frame1_1.TabStop = False
        '
        'otxt_Syonin
        '
        Me.otxt_Syonin.AcceptsReturn = True
        Me.otxt_Syonin.BackColor = System.Drawing.SystemColors.Window
        Me.otxt_Syonin.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_Syonin.DisabledChangeColor = True
        Me.otxt_Syonin.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.otxt_Syonin.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_Syonin.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.otxt_Syonin.Location = New System.Drawing.Point(476, 16)
        Me.otxt_Syonin.MaxLength = 6
        Me.otxt_Syonin.Name = "otxt_Syonin"
        Me.otxt_Syonin.Offset = New System.Drawing.Point(-3, 0)
        Me.otxt_Syonin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.otxt_Syonin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_Syonin.Size = New System.Drawing.Size(61, 22)
        Me.otxt_Syonin.TabIndex = 3
        '
        'otxt_Tusin
        '
        Me.otxt_Tusin.AcceptsReturn = True
        Me.otxt_Tusin.BackColor = System.Drawing.SystemColors.Window
        Me.otxt_Tusin.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_Tusin.DisabledChangeColor = True
        Me.otxt_Tusin.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.otxt_Tusin.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_Tusin.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.otxt_Tusin.Location = New System.Drawing.Point(304, 16)
        Me.otxt_Tusin.MaxLength = 6
        Me.otxt_Tusin.Name = "otxt_Tusin"
        Me.otxt_Tusin.Offset = New System.Drawing.Point(-3, 0)
        Me.otxt_Tusin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.otxt_Tusin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_Tusin.Size = New System.Drawing.Size(61, 22)
        Me.otxt_Tusin.TabIndex = 2
        '
        'otxt_DataNo
        '
        Me.otxt_DataNo.AcceptsReturn = True
        Me.otxt_DataNo.BackColor = System.Drawing.SystemColors.Window
        Me.otxt_DataNo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_DataNo.DisabledChangeColor = True
        Me.otxt_DataNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.otxt_DataNo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_DataNo.Location = New System.Drawing.Point(176, 16)
        Me.otxt_DataNo.MaxLength = 2
        Me.otxt_DataNo.Name = "otxt_DataNo"
        Me.otxt_DataNo.Offset = New System.Drawing.Point(-3, 0)
        Me.otxt_DataNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_DataNo.Size = New System.Drawing.Size(29, 23)
        Me.otxt_DataNo.TabIndex = 1
        '
        'Label2_0
        '
        Me.Label2_0.AutoSize = True
        Me.Label2_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_0.Location = New System.Drawing.Point(396, 20)
        Me.Label2_0.Name = "Label2_0"
        Me.Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_0.Size = New System.Drawing.Size(71, 15)
        Me.Label2_0.TabIndex = 38
        Me.Label2_0.Text = "承認暗証"
        '
        'Label2_1
        '
        Me.Label2_1.AutoSize = True
        Me.Label2_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_1.Location = New System.Drawing.Point(224, 20)
        Me.Label2_1.Name = "Label2_1"
        Me.Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_1.Size = New System.Drawing.Size(71, 15)
        Me.Label2_1.TabIndex = 37
        Me.Label2_1.Text = "通信暗証"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(8, 4)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(183, 15)
        Me.Label15.TabIndex = 31
        Me.Label15.Text = "［処理対象データ番号］"
        '
        'Frame1_0
        '
        Me.Frame1_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Frame1_0.Controls.Add(Me.olbl_IraiNin)
        Me.Frame1_0.Controls.Add(Me.olbl_KouGin)
        Me.Frame1_0.Controls.Add(Me.Label8)
        Me.Frame1_0.Controls.Add(Me.Label5)
        Me.Frame1_0.Controls.Add(Me.olbl_Furikomi)
        Me.Frame1_0.Controls.Add(Me.olbl_KozaNo)
        Me.Frame1_0.Controls.Add(Me.Label12)
        Me.Frame1_0.Controls.Add(Me.olbl_Yokin)
        Me.Frame1_0.Controls.Add(Me.olbl_Siten)
        Me.Frame1_0.Controls.Add(Me.Label9)
        Me.Frame1_0.Controls.Add(Me.Label7)
        Me.Frame1_0.Controls.Add(Me.Label6)
        Me.Frame1_0.Controls.Add(Me.olbl_KaisyaCd)
        Me.Frame1_0.Controls.Add(Me.Label3)
        Me.Frame1_0.Controls.Add(Me.Label1)
        Me.Frame1_0.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Frame1_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Frame1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1_0.Location = New System.Drawing.Point(4, 104)
        Me.Frame1_0.Name = "Frame1_0"
        Me.Frame1_0.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1_0.Size = New System.Drawing.Size(625, 117)
        Me.Frame1_0.TabIndex = 15
        Me.Frame1_0.TabStop = False
        '
        'olbl_IraiNin
        '
        Me.olbl_IraiNin.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.olbl_IraiNin.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_IraiNin.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_IraiNin.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_IraiNin.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_IraiNin.Location = New System.Drawing.Point(136, 18)
        Me.olbl_IraiNin.Name = "olbl_IraiNin"
        Me.olbl_IraiNin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_IraiNin.Size = New System.Drawing.Size(341, 21)
        Me.olbl_IraiNin.TabIndex = 19
        '
        'olbl_KouGin
        '
        Me.olbl_KouGin.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.olbl_KouGin.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_KouGin.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_KouGin.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_KouGin.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_KouGin.Location = New System.Drawing.Point(136, 66)
        Me.olbl_KouGin.Name = "olbl_KouGin"
        Me.olbl_KouGin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_KouGin.Size = New System.Drawing.Size(97, 21)
        Me.olbl_KouGin.TabIndex = 24
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(84, 94)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(44, 17)
        Me.Label8.TabIndex = 35
        Me.Label8.Text = "科目"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(83, 70)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(55, 15)
        Me.Label5.TabIndex = 34
        Me.Label5.Text = "銀行名"
        '
        'olbl_Furikomi
        '
        Me.olbl_Furikomi.AutoSize = True
        Me.olbl_Furikomi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.olbl_Furikomi.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Furikomi.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Furikomi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Furikomi.Location = New System.Drawing.Point(8, 0)
        Me.olbl_Furikomi.Name = "olbl_Furikomi"
        Me.olbl_Furikomi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Furikomi.Size = New System.Drawing.Size(151, 15)
        Me.olbl_Furikomi.TabIndex = 30
        Me.olbl_Furikomi.Text = "［個人地方税納付］"
        '
        'olbl_KozaNo
        '
        Me.olbl_KozaNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.olbl_KozaNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_KozaNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_KozaNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_KozaNo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_KozaNo.Location = New System.Drawing.Point(352, 90)
        Me.olbl_KozaNo.Name = "olbl_KozaNo"
        Me.olbl_KozaNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_KozaNo.Size = New System.Drawing.Size(97, 21)
        Me.olbl_KozaNo.TabIndex = 29
        Me.olbl_KozaNo.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(268, 93)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(71, 15)
        Me.Label12.TabIndex = 28
        Me.Label12.Text = "口座番号"
        '
        'olbl_Yokin
        '
        Me.olbl_Yokin.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.olbl_Yokin.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Yokin.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Yokin.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Yokin.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Yokin.Location = New System.Drawing.Point(136, 90)
        Me.olbl_Yokin.Name = "olbl_Yokin"
        Me.olbl_Yokin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Yokin.Size = New System.Drawing.Size(97, 21)
        Me.olbl_Yokin.TabIndex = 27
        '
        'olbl_Siten
        '
        Me.olbl_Siten.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.olbl_Siten.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Siten.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Siten.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Siten.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Siten.Location = New System.Drawing.Point(352, 66)
        Me.olbl_Siten.Name = "olbl_Siten"
        Me.olbl_Siten.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Siten.Size = New System.Drawing.Size(97, 21)
        Me.olbl_Siten.TabIndex = 26
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(268, 70)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(71, 17)
        Me.Label9.TabIndex = 25
        Me.Label9.Text = "支店名"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(12, 70)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(77, 17)
        Me.Label7.TabIndex = 23
        Me.Label7.Text = "引落口座"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(264, 45)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(167, 15)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "（振込依頼人コード）"
        '
        'olbl_KaisyaCd
        '
        Me.olbl_KaisyaCd.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.olbl_KaisyaCd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_KaisyaCd.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_KaisyaCd.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_KaisyaCd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_KaisyaCd.Location = New System.Drawing.Point(136, 42)
        Me.olbl_KaisyaCd.Name = "olbl_KaisyaCd"
        Me.olbl_KaisyaCd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_KaisyaCd.Size = New System.Drawing.Size(97, 21)
        Me.olbl_KaisyaCd.TabIndex = 21
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(12, 45)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(87, 15)
        Me.Label3.TabIndex = 20
        Me.Label3.Text = "会社コード"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(12, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(103, 15)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "納付委託者名"
        '
        'Image1_4
        '
        Me.Image1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1_4.Image = CType(resources.GetObject("Image1_4.Image"), System.Drawing.Image)
        Me.Image1_4.Location = New System.Drawing.Point(99, 24)
        Me.Image1_4.Name = "Image1_4"
        Me.Image1_4.Size = New System.Drawing.Size(32, 32)
        Me.Image1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1_4.TabIndex = 38
        Me.Image1_4.TabStop = False
        '
        'Image1_3
        '
        Me.Image1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1_3.Image = CType(resources.GetObject("Image1_3.Image"), System.Drawing.Image)
        Me.Image1_3.Location = New System.Drawing.Point(296, 24)
        Me.Image1_3.Name = "Image1_3"
        Me.Image1_3.Size = New System.Drawing.Size(32, 32)
        Me.Image1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1_3.TabIndex = 39
        Me.Image1_3.TabStop = False
        '
        'Image1_0
        '
        Me.Image1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1_0.Image = CType(resources.GetObject("Image1_0.Image"), System.Drawing.Image)
        Me.Image1_0.Location = New System.Drawing.Point(216, 24)
        Me.Image1_0.Name = "Image1_0"
        Me.Image1_0.Size = New System.Drawing.Size(32, 32)
        Me.Image1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1_0.TabIndex = 40
        Me.Image1_0.TabStop = False
        '
        'Image1_1
        '
        Me.Image1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1_1.Image = CType(resources.GetObject("Image1_1.Image"), System.Drawing.Image)
        Me.Image1_1.Location = New System.Drawing.Point(376, 28)
        Me.Image1_1.Name = "Image1_1"
        Me.Image1_1.Size = New System.Drawing.Size(24, 24)
        Me.Image1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1_1.TabIndex = 41
        Me.Image1_1.TabStop = False
        '
        'Image1_2
        '
        Me.Image1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1_2.Image = CType(resources.GetObject("Image1_2.Image"), System.Drawing.Image)
        Me.Image1_2.Location = New System.Drawing.Point(448, 28)
        Me.Image1_2.Name = "Image1_2"
        Me.Image1_2.Size = New System.Drawing.Size(24, 24)
        Me.Image1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1_2.TabIndex = 42
        Me.Image1_2.TabStop = False
        '
        'olbl_title
        '
        Me.olbl_title.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.olbl_title.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_title.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_title.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_title.Location = New System.Drawing.Point(4, 72)
        Me.olbl_title.Name = "olbl_title"
        Me.olbl_title.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_title.Size = New System.Drawing.Size(144, 21)
        Me.olbl_title.TabIndex = 33
        Me.olbl_title.Text = "合計報告一覧"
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
        Me.Label4.TabIndex = 14
        '
        '番号
        '
        Me.番号.DataPropertyName = "番号"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.番号.DefaultCellStyle = DataGridViewCellStyle4
        Me.番号.HeaderText = "番号"
        Me.番号.Name = "番号"
        Me.番号.ReadOnly = True
        Me.番号.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.番号.Width = 55
        '
        '納付期限
        '
        Me.納付期限.DataPropertyName = "納付期限"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.納付期限.DefaultCellStyle = DataGridViewCellStyle5
        Me.納付期限.HeaderText = "納付期限"
        Me.納付期限.Name = "納付期限"
        Me.納付期限.ReadOnly = True
        Me.納付期限.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        '合計口数
        '
        Me.合計口数.DataPropertyName = "合計口数"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.合計口数.DefaultCellStyle = DataGridViewCellStyle6
        Me.合計口数.HeaderText = "合計件数   "
        Me.合計口数.Name = "合計口数"
        Me.合計口数.ReadOnly = True
        Me.合計口数.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.合計口数.Width = 113
        '
        '合計金額
        '
        Me.合計金額.DataPropertyName = "合計金額"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.合計金額.DefaultCellStyle = DataGridViewCellStyle7
        Me.合計金額.HeaderText = "合計税額   "
        Me.合計金額.Name = "合計金額"
        Me.合計金額.ReadOnly = True
        Me.合計金額.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.合計金額.Width = 163
        '
        '送信月日
        '
        Me.送信月日.DataPropertyName = "送信月日"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.送信月日.DefaultCellStyle = DataGridViewCellStyle8
        Me.送信月日.HeaderText = "送信日"
        Me.送信月日.Name = "送信月日"
        Me.送信月日.ReadOnly = True
        Me.送信月日.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.送信月日.Width = 80
        '
        '承認状況
        '
        Me.承認状況.DataPropertyName = "承認状況"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.承認状況.DefaultCellStyle = DataGridViewCellStyle9
        Me.承認状況.HeaderText = "承認状況"
        Me.承認状況.Name = "承認状況"
        Me.承認状況.ReadOnly = True
        Me.承認状況.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.承認状況.Width = 96
        '
        '振込指定日
        '
        Me.振込指定日.DataPropertyName = "振込指定日"
        Me.振込指定日.HeaderText = "振込指定日"
        Me.振込指定日.Name = "振込指定日"
        Me.振込指定日.ReadOnly = True
        Me.振込指定日.Visible = False
        '
        '送信日
        '
        Me.送信日.DataPropertyName = "送信日"
        Me.送信日.HeaderText = "送信日"
        Me.送信日.Name = "送信日"
        Me.送信日.ReadOnly = True
        Me.送信日.Visible = False
        '
        '振込依頼人名
        '
        Me.振込依頼人名.DataPropertyName = "振込依頼人名"
        Me.振込依頼人名.HeaderText = "振込依頼人名"
        Me.振込依頼人名.Name = "振込依頼人名"
        Me.振込依頼人名.ReadOnly = True
        Me.振込依頼人名.Visible = False
        '
        '銀行名
        '
        Me.銀行名.DataPropertyName = "銀行名"
        Me.銀行名.HeaderText = "銀行名"
        Me.銀行名.Name = "銀行名"
        Me.銀行名.ReadOnly = True
        Me.銀行名.Visible = False
        '
        '支店名
        '
        Me.支店名.DataPropertyName = "支店名"
        Me.支店名.HeaderText = "支店名"
        Me.支店名.Name = "支店名"
        Me.支店名.ReadOnly = True
        Me.支店名.Visible = False
        '
        '預金種目
        '
        Me.預金種目.DataPropertyName = "預金種目"
        Me.預金種目.HeaderText = "預金種目"
        Me.預金種目.Name = "預金種目"
        Me.預金種目.ReadOnly = True
        Me.預金種目.Visible = False
        '
        '口座番号
        '
        Me.口座番号.DataPropertyName = "口座番号"
        Me.口座番号.HeaderText = "口座番号"
        Me.口座番号.Name = "口座番号"
        Me.口座番号.ReadOnly = True
        Me.口座番号.Visible = False
        '
        '振込金額
        '
        Me.振込金額.DataPropertyName = "振込金額"
        Me.振込金額.HeaderText = "振込金額"
        Me.振込金額.Name = "振込金額"
        Me.振込金額.ReadOnly = True
        Me.振込金額.Visible = False
        '
        '振込口数
        '
        Me.振込口数.DataPropertyName = "振込口数"
        Me.振込口数.HeaderText = "振込口数"
        Me.振込口数.Name = "振込口数"
        Me.振込口数.ReadOnly = True
        Me.振込口数.Visible = False
        '
        '会社コード
        '
        Me.会社コード.DataPropertyName = "会社コード"
        Me.会社コード.HeaderText = "会社コード"
        Me.会社コード.Name = "会社コード"
        Me.会社コード.ReadOnly = True
        Me.会社コード.Visible = False
        '
        '印刷時刻
        '
        Me.印刷時刻.DataPropertyName = "印刷時刻"
        Me.印刷時刻.HeaderText = "印刷時刻"
        Me.印刷時刻.Name = "印刷時刻"
        Me.印刷時刻.ReadOnly = True
        Me.印刷時刻.Visible = False
        '
        '照会内容
        '
        Me.照会内容.DataPropertyName = "照会内容"
        Me.照会内容.HeaderText = "照会内容"
        Me.照会内容.Name = "照会内容"
        Me.照会内容.ReadOnly = True
        Me.照会内容.Visible = False
        '
        '振込指定年
        '
        Me.振込指定年.DataPropertyName = "振込指定年"
        Me.振込指定年.HeaderText = "振込指定年"
        Me.振込指定年.Name = "振込指定年"
        Me.振込指定年.ReadOnly = True
        Me.振込指定年.Visible = False
        '
        '送信年
        '
        Me.送信年.DataPropertyName = "送信年"
        Me.送信年.HeaderText = "送信年"
        Me.送信年.Name = "送信年"
        Me.送信年.ReadOnly = True
        Me.送信年.Visible = False
        '
        '銀行コード
        '
        Me.銀行コード.DataPropertyName = "銀行コード"
        Me.銀行コード.HeaderText = "銀行コード"
        Me.銀行コード.Name = "銀行コード"
        Me.銀行コード.ReadOnly = True
        Me.銀行コード.Visible = False
        '
        '支店コード
        '
        Me.支店コード.DataPropertyName = "支店コード"
        Me.支店コード.HeaderText = "支店コード"
        Me.支店コード.Name = "支店コード"
        Me.支店コード.ReadOnly = True
        Me.支店コード.Visible = False
        '
        '口座番号2
        '
        Me.口座番号2.DataPropertyName = "口座番号2"
        Me.口座番号2.HeaderText = "口座番号2"
        Me.口座番号2.Name = "口座番号2"
        Me.口座番号2.ReadOnly = True
        Me.口座番号2.Visible = False
        '
        '振込指定月日
        '
        Me.振込指定月日.DataPropertyName = "振込指定月日"
        Me.振込指定月日.HeaderText = "振込指定月日"
        Me.振込指定月日.Name = "振込指定月日"
        Me.振込指定月日.ReadOnly = True
        Me.振込指定月日.Visible = False
        '
        'FM_SIM10
        '
        Me.AcceptButton = Me.ocsc_Access_0
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(632, 457)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ocmd_Hokoku)
        Me.Controls.Add(Me.ocmd_Syukin)
        Me.Controls.Add(Me.ocmd_Meisai)
        Me.Controls.Add(Me.ocmd_Kakunin)
        Me.Controls.Add(Me.ocmd_Syokai)
        Me.Controls.Add(Me.ocmd_Sosin)
        Me.Controls.Add(Me.otxt_WakuJoho)
        Me.Controls.Add(Me.Frame1_2)
        Me.Controls.Add(Me.Frame1_1)
        Me.Controls.Add(Me.Frame1_0)
        Me.Controls.Add(Me.ossc_ToMeisai_0)
        Me.Controls.Add(Me.ossc_ToSyokai_0)
        Me.Controls.Add(Me.ocsc_Access_0)
        Me.Controls.Add(Me.ocsc_End_0)
        Me.Controls.Add(Me.Image1_4)
        Me.Controls.Add(Me.Image1_3)
        Me.Controls.Add(Me.Image1_0)
        Me.Controls.Add(Me.Image1_1)
        Me.Controls.Add(Me.Image1_2)
        Me.Controls.Add(Me.olbl_title)
        Me.Controls.Add(Me.MainMenu1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Location = New System.Drawing.Point(87, 143)
        Me.Name = "FM_SIM10"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "合計報告：送信内容の照会（一覧表示）"
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.Frame1_2.ResumeLayout(False)
        CType(Me.odbg_Ichiran, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.odat_TmpDB, System.ComponentModel.ISupportInitialize).EndInit()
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
	Friend WithEvents odbg_Ichiran As System.Windows.Forms.DataGridView
    Friend WithEvents odat_TmpDB As System.Windows.Forms.BindingSource
    Friend WithEvents 番号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 納付期限 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 合計口数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 合計金額 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 送信月日 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 承認状況 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 振込指定日 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 送信日 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 振込依頼人名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 銀行名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 支店名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 預金種目 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 口座番号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 振込金額 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 振込口数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 会社コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 印刷時刻 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 照会内容 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 振込指定年 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 送信年 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 銀行コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 支店コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 口座番号2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 振込指定月日 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
