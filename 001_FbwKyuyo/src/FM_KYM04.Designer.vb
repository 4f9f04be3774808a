<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FM_KYM04
    Inherits PCBank.FBWCommon.BaseForm

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents m_Meisai As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_Bar2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents m_Print As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_Bar0 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents m_End As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_File As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    Public WithEvents ossc_OK As System.Windows.Forms.Button
    Public WithEvents otxt_CallStatus As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents ocmd_GamenStatus_5 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_0 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_1 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_2 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_3 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_4 As System.Windows.Forms.Button
    Public WithEvents Label2_17 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_11 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_10 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_20 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_19 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_2 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Kensu As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_FurikomiGaku As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Tesu As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Frame1_1 As System.Windows.Forms.GroupBox
    Public WithEvents olbl_Branchcode As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Bankcode As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_7 As PCBank.FBWCommon.Controls.ftrLabel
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
    Public WithEvents otxt_WakuKakunin As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents ocsc_ToolButton_4 As System.Windows.Forms.Button
    Public WithEvents ocsc_ToolButton_3 As System.Windows.Forms.Button
    Public WithEvents ocsc_ToolButton_2 As System.Windows.Forms.Button
    Public WithEvents Label5 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label3 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Day As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Month As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_0 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_shubetu As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Image1_4 As System.Windows.Forms.PictureBox
    Public WithEvents Image1_3 As System.Windows.Forms.PictureBox
    Public WithEvents Image1_2 As System.Windows.Forms.PictureBox
    Public WithEvents Image1_1 As System.Windows.Forms.PictureBox
    Public WithEvents Image1_0 As System.Windows.Forms.PictureBox
    Public WithEvents Label4 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_3 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Status As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_5 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Sakuseisya As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_4 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_naiyo As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label1 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_1 As PCBank.FBWCommon.Controls.ftrLabel
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FM_KYM04))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ocsc_ToolButton_4 = New System.Windows.Forms.Button
        Me.ocsc_ToolButton_3 = New System.Windows.Forms.Button
        Me.ocsc_ToolButton_2 = New System.Windows.Forms.Button
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip
        Me.m_File = New System.Windows.Forms.ToolStripMenuItem
        Me.m_Meisai = New System.Windows.Forms.ToolStripMenuItem
        Me.m_Bar2 = New System.Windows.Forms.ToolStripSeparator
        Me.m_Print = New System.Windows.Forms.ToolStripMenuItem
        Me.m_Bar0 = New System.Windows.Forms.ToolStripSeparator
        Me.m_End = New System.Windows.Forms.ToolStripMenuItem
        Me.ossc_OK = New System.Windows.Forms.Button
        Me.otxt_CallStatus = New PCBank.FBWCommon.Controls.ftrTextBox
        Me.ocmd_GamenStatus_5 = New System.Windows.Forms.Button
        Me.ocmd_GamenStatus_0 = New System.Windows.Forms.Button
        Me.ocmd_GamenStatus_1 = New System.Windows.Forms.Button
        Me.ocmd_GamenStatus_2 = New System.Windows.Forms.Button
        Me.ocmd_GamenStatus_3 = New System.Windows.Forms.Button
        Me.ocmd_GamenStatus_4 = New System.Windows.Forms.Button
        Me.Frame1_1 = New System.Windows.Forms.GroupBox
        Me.olbl_Tesu = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_FurikomiGaku = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Kensu = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_11 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_10 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_20 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_19 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_2 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_17 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Frame1_0 = New System.Windows.Forms.GroupBox
        Me.olbl_KouzaNo = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_CompanyCD = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Branchcode = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Bankcode = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_7 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_FurikomiBi = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_FurikomiNin = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Kamoku = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Branch = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Bank = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_16 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_14 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_13 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_12 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_9 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_8 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_6 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.otxt_WakuKakunin = New PCBank.FBWCommon.Controls.ftrTextBox
        Me.Label5 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label3 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Day = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Month = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_0 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_shubetu = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Image1_4 = New System.Windows.Forms.PictureBox
        Me.Image1_3 = New System.Windows.Forms.PictureBox
        Me.Image1_2 = New System.Windows.Forms.PictureBox
        Me.Image1_1 = New System.Windows.Forms.PictureBox
        Me.Image1_0 = New System.Windows.Forms.PictureBox
        Me.Label4 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_3 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Status = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_5 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Sakuseisya = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_4 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_naiyo = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label1 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_1 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.MainMenu1.SuspendLayout()
        Me.Frame1_1.SuspendLayout()
        Me.Frame1_0.SuspendLayout()
        CType(Me.Image1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ocsc_ToolButton_4
        '
        Me.ocsc_ToolButton_4.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_4.Image = CType(resources.GetObject("ocsc_ToolButton_4.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_4.Location = New System.Drawing.Point(597, 24)
        Me.ocsc_ToolButton_4.Name = "ocsc_ToolButton_4"
        Me.ocsc_ToolButton_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_4.Size = New System.Drawing.Size(33, 33)
        Me.ocsc_ToolButton_4.TabIndex = 8
        Me.ocsc_ToolButton_4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_4, "メニューへ")
        Me.ocsc_ToolButton_4.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_3
        '
        Me.ocsc_ToolButton_3.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_3.Image = CType(resources.GetObject("ocsc_ToolButton_3.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_3.Location = New System.Drawing.Point(277, 62)
        Me.ocsc_ToolButton_3.Name = "ocsc_ToolButton_3"
        Me.ocsc_ToolButton_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_3.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_3.TabIndex = 2
        Me.ocsc_ToolButton_3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_3, "プリント")
        Me.ocsc_ToolButton_3.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_2
        '
        Me.ocsc_ToolButton_2.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_2.Image = CType(resources.GetObject("ocsc_ToolButton_2.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_2.Location = New System.Drawing.Point(242, 62)
        Me.ocsc_ToolButton_2.Name = "ocsc_ToolButton_2"
        Me.ocsc_ToolButton_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_2.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_2.TabIndex = 1
        Me.ocsc_ToolButton_2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_2, "明細確認")
        Me.ocsc_ToolButton_2.UseVisualStyleBackColor = False
        '
        'MainMenu1
        '
        Me.MainMenu1.BackColor = System.Drawing.SystemColors.Menu
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_File})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(631, 24)
        Me.MainMenu1.TabIndex = 58
        '
        'm_File
        '
        Me.m_File.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_Meisai, Me.m_Bar2, Me.m_Print, Me.m_Bar0, Me.m_End})
        Me.m_File.ForeColor = System.Drawing.SystemColors.ControlText
        Me.m_File.Name = "m_File"
        Me.m_File.Size = New System.Drawing.Size(63, 20)
        Me.m_File.Text = "ﾌｧｲﾙ(&F)"
        '
        'm_Meisai
        '
        Me.m_Meisai.Name = "m_Meisai"
        Me.m_Meisai.Size = New System.Drawing.Size(141, 22)
        Me.m_Meisai.Text = "明細一覧(&M)"
        '
        'm_Bar2
        '
        Me.m_Bar2.Name = "m_Bar2"
        Me.m_Bar2.Size = New System.Drawing.Size(138, 6)
        '
        'm_Print
        '
        Me.m_Print.Name = "m_Print"
        Me.m_Print.Size = New System.Drawing.Size(141, 22)
        Me.m_Print.Text = "印刷(&P)"
        '
        'm_Bar0
        '
        Me.m_Bar0.Name = "m_Bar0"
        Me.m_Bar0.Size = New System.Drawing.Size(138, 6)
        '
        'm_End
        '
        Me.m_End.Name = "m_End"
        Me.m_End.Size = New System.Drawing.Size(141, 22)
        Me.m_End.Text = "終了(&X)"
        '
        'ossc_OK
        '
        Me.ossc_OK.BackColor = System.Drawing.SystemColors.Control
        Me.ossc_OK.Cursor = System.Windows.Forms.Cursors.Default
        Me.ossc_OK.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ossc_OK.ForeColor = System.Drawing.Color.Red
        Me.ossc_OK.Location = New System.Drawing.Point(532, 100)
        Me.ossc_OK.Name = "ossc_OK"
        Me.ossc_OK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ossc_OK.Size = New System.Drawing.Size(76, 25)
        Me.ossc_OK.TabIndex = 0
        Me.ossc_OK.Text = "確 認(&O)"
        Me.ossc_OK.UseVisualStyleBackColor = False
        '
        'otxt_CallStatus
        '
        Me.otxt_CallStatus.AcceptsReturn = True
        Me.otxt_CallStatus.BackColor = System.Drawing.SystemColors.Window
        Me.otxt_CallStatus.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_CallStatus.DisabledChangeColor = True
        Me.otxt_CallStatus.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_CallStatus.Location = New System.Drawing.Point(348, 64)
        Me.otxt_CallStatus.MaxLength = 0
        Me.otxt_CallStatus.Name = "otxt_CallStatus"
        Me.otxt_CallStatus.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_CallStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_CallStatus.Size = New System.Drawing.Size(27, 19)
        Me.otxt_CallStatus.TabIndex = 47
        Me.otxt_CallStatus.Visible = False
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
        Me.ocmd_GamenStatus_5.Size = New System.Drawing.Size(71, 24)
        Me.ocmd_GamenStatus_5.TabIndex = 5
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
        Me.ocmd_GamenStatus_0.TabIndex = 6
        Me.ocmd_GamenStatus_0.Text = "出金口座情報"
        Me.ocmd_GamenStatus_0.UseVisualStyleBackColor = False
        '
        'ocmd_GamenStatus_1
        '
        Me.ocmd_GamenStatus_1.BackColor = System.Drawing.SystemColors.Control
        Me.ocmd_GamenStatus_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocmd_GamenStatus_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocmd_GamenStatus_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocmd_GamenStatus_1.Location = New System.Drawing.Point(129, 28)
        Me.ocmd_GamenStatus_1.Name = "ocmd_GamenStatus_1"
        Me.ocmd_GamenStatus_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocmd_GamenStatus_1.Size = New System.Drawing.Size(83, 24)
        Me.ocmd_GamenStatus_1.TabIndex = 7
        Me.ocmd_GamenStatus_1.Text = "振込先明細"
        Me.ocmd_GamenStatus_1.UseVisualStyleBackColor = False
        '
        'ocmd_GamenStatus_2
        '
        Me.ocmd_GamenStatus_2.BackColor = System.Drawing.SystemColors.Control
        Me.ocmd_GamenStatus_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocmd_GamenStatus_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocmd_GamenStatus_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocmd_GamenStatus_2.Location = New System.Drawing.Point(250, 28)
        Me.ocmd_GamenStatus_2.Name = "ocmd_GamenStatus_2"
        Me.ocmd_GamenStatus_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocmd_GamenStatus_2.Size = New System.Drawing.Size(44, 24)
        Me.ocmd_GamenStatus_2.TabIndex = 9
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
        Me.ocmd_GamenStatus_3.Location = New System.Drawing.Point(333, 28)
        Me.ocmd_GamenStatus_3.Name = "ocmd_GamenStatus_3"
        Me.ocmd_GamenStatus_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocmd_GamenStatus_3.Size = New System.Drawing.Size(44, 24)
        Me.ocmd_GamenStatus_3.TabIndex = 3
        Me.ocmd_GamenStatus_3.Text = "送信"
        Me.ocmd_GamenStatus_3.UseVisualStyleBackColor = False
        '
        'ocmd_GamenStatus_4
        '
        Me.ocmd_GamenStatus_4.BackColor = System.Drawing.SystemColors.Control
        Me.ocmd_GamenStatus_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocmd_GamenStatus_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocmd_GamenStatus_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocmd_GamenStatus_4.Location = New System.Drawing.Point(401, 28)
        Me.ocmd_GamenStatus_4.Name = "ocmd_GamenStatus_4"
        Me.ocmd_GamenStatus_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocmd_GamenStatus_4.Size = New System.Drawing.Size(44, 24)
        Me.ocmd_GamenStatus_4.TabIndex = 4
        Me.ocmd_GamenStatus_4.Text = "照会"
        Me.ocmd_GamenStatus_4.UseVisualStyleBackColor = False
        '
        'Frame1_1
        '
        Me.Frame1_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Frame1_1.Controls.Add(Me.olbl_Tesu)
        Me.Frame1_1.Controls.Add(Me.olbl_FurikomiGaku)
        Me.Frame1_1.Controls.Add(Me.olbl_Kensu)
        Me.Frame1_1.Controls.Add(Me.Label2_11)
        Me.Frame1_1.Controls.Add(Me.Label2_10)
        Me.Frame1_1.Controls.Add(Me.Label2_20)
        Me.Frame1_1.Controls.Add(Me.Label2_19)
        Me.Frame1_1.Controls.Add(Me.Label2_2)
        Me.Frame1_1.Controls.Add(Me.Label2_17)
        Me.Frame1_1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Frame1_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Frame1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1_1.Location = New System.Drawing.Point(8, 346)
        Me.Frame1_1.Name = "Frame1_1"
        Me.Frame1_1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1_1.Size = New System.Drawing.Size(611, 63)
        Me.Frame1_1.TabIndex = 31
        Me.Frame1_1.TabStop = False
        Me.Frame1_1.Text = "合計情報"
        '
        'olbl_Tesu
        '
        Me.olbl_Tesu.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Tesu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Tesu.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Tesu.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Tesu.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Tesu.Location = New System.Drawing.Point(455, 22)
        Me.olbl_Tesu.Name = "olbl_Tesu"
        Me.olbl_Tesu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Tesu.Size = New System.Drawing.Size(133, 24)
        Me.olbl_Tesu.TabIndex = 32
        Me.olbl_Tesu.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_FurikomiGaku
        '
        Me.olbl_FurikomiGaku.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_FurikomiGaku.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_FurikomiGaku.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_FurikomiGaku.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_FurikomiGaku.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_FurikomiGaku.Location = New System.Drawing.Point(223, 22)
        Me.olbl_FurikomiGaku.Name = "olbl_FurikomiGaku"
        Me.olbl_FurikomiGaku.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_FurikomiGaku.Size = New System.Drawing.Size(133, 24)
        Me.olbl_FurikomiGaku.TabIndex = 33
        Me.olbl_FurikomiGaku.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_Kensu
        '
        Me.olbl_Kensu.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Kensu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Kensu.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Kensu.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Kensu.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Kensu.Location = New System.Drawing.Point(69, 22)
        Me.olbl_Kensu.Name = "olbl_Kensu"
        Me.olbl_Kensu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Kensu.Size = New System.Drawing.Size(70, 24)
        Me.olbl_Kensu.TabIndex = 34
        Me.olbl_Kensu.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_11
        '
        Me.Label2_11.AutoSize = True
        Me.Label2_11.BackColor = System.Drawing.Color.Transparent
        Me.Label2_11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_11.Location = New System.Drawing.Point(353, 26)
        Me.Label2_11.Name = "Label2_11"
        Me.Label2_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_11.Size = New System.Drawing.Size(23, 15)
        Me.Label2_11.TabIndex = 41
        Me.Label2_11.Text = "円"
        Me.Label2_11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_10
        '
        Me.Label2_10.BackColor = System.Drawing.Color.Transparent
        Me.Label2_10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_10.Location = New System.Drawing.Point(136, 26)
        Me.Label2_10.Name = "Label2_10"
        Me.Label2_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_10.Size = New System.Drawing.Size(21, 17)
        Me.Label2_10.TabIndex = 40
        Me.Label2_10.Text = "件"
        Me.Label2_10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_20
        '
        Me.Label2_20.AutoSize = True
        Me.Label2_20.BackColor = System.Drawing.Color.Transparent
        Me.Label2_20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_20.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_20.Location = New System.Drawing.Point(371, 26)
        Me.Label2_20.Name = "Label2_20"
        Me.Label2_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_20.Size = New System.Drawing.Size(87, 15)
        Me.Label2_20.TabIndex = 37
        Me.Label2_20.Text = "振込手数料"
        Me.Label2_20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_19
        '
        Me.Label2_19.AutoSize = True
        Me.Label2_19.BackColor = System.Drawing.Color.Transparent
        Me.Label2_19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_19.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_19.Location = New System.Drawing.Point(154, 25)
        Me.Label2_19.Name = "Label2_19"
        Me.Label2_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_19.Size = New System.Drawing.Size(71, 15)
        Me.Label2_19.TabIndex = 36
        Me.Label2_19.Text = "振込金額"
        Me.Label2_19.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_2
        '
        Me.Label2_2.AutoSize = True
        Me.Label2_2.BackColor = System.Drawing.Color.Transparent
        Me.Label2_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_2.Location = New System.Drawing.Point(1, 26)
        Me.Label2_2.Name = "Label2_2"
        Me.Label2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_2.Size = New System.Drawing.Size(71, 15)
        Me.Label2_2.TabIndex = 35
        Me.Label2_2.Text = "振込件数"
        Me.Label2_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_17
        '
        Me.Label2_17.AutoSize = True
        Me.Label2_17.BackColor = System.Drawing.Color.Transparent
        Me.Label2_17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_17.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_17.Location = New System.Drawing.Point(588, 26)
        Me.Label2_17.Name = "Label2_17"
        Me.Label2_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_17.Size = New System.Drawing.Size(23, 15)
        Me.Label2_17.TabIndex = 42
        Me.Label2_17.Text = "円"
        '
        'Frame1_0
        '
        Me.Frame1_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Frame1_0.Controls.Add(Me.olbl_KouzaNo)
        Me.Frame1_0.Controls.Add(Me.olbl_CompanyCD)
        Me.Frame1_0.Controls.Add(Me.olbl_Branchcode)
        Me.Frame1_0.Controls.Add(Me.olbl_Bankcode)
        Me.Frame1_0.Controls.Add(Me.Label2_7)
        Me.Frame1_0.Controls.Add(Me.olbl_FurikomiBi)
        Me.Frame1_0.Controls.Add(Me.olbl_FurikomiNin)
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
        Me.Frame1_0.Location = New System.Drawing.Point(10, 198)
        Me.Frame1_0.Name = "Frame1_0"
        Me.Frame1_0.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1_0.Size = New System.Drawing.Size(611, 143)
        Me.Frame1_0.TabIndex = 16
        Me.Frame1_0.TabStop = False
        '
        'olbl_KouzaNo
        '
        Me.olbl_KouzaNo.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_KouzaNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_KouzaNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_KouzaNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_KouzaNo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_KouzaNo.Location = New System.Drawing.Point(514, 52)
        Me.olbl_KouzaNo.Name = "olbl_KouzaNo"
        Me.olbl_KouzaNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_KouzaNo.Size = New System.Drawing.Size(68, 24)
        Me.olbl_KouzaNo.TabIndex = 27
        Me.olbl_KouzaNo.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_CompanyCD
        '
        Me.olbl_CompanyCD.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_CompanyCD.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_CompanyCD.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_CompanyCD.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_CompanyCD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_CompanyCD.Location = New System.Drawing.Point(104, 106)
        Me.olbl_CompanyCD.Name = "olbl_CompanyCD"
        Me.olbl_CompanyCD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_CompanyCD.Size = New System.Drawing.Size(94, 24)
        Me.olbl_CompanyCD.TabIndex = 29
        '
        'olbl_Branchcode
        '
        Me.olbl_Branchcode.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Branchcode.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Branchcode.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Branchcode.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Branchcode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Branchcode.Location = New System.Drawing.Point(283, 48)
        Me.olbl_Branchcode.Name = "olbl_Branchcode"
        Me.olbl_Branchcode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Branchcode.Size = New System.Drawing.Size(51, 24)
        Me.olbl_Branchcode.TabIndex = 48
        '
        'olbl_Bankcode
        '
        Me.olbl_Bankcode.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Bankcode.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Bankcode.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Bankcode.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Bankcode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Bankcode.Location = New System.Drawing.Point(283, 18)
        Me.olbl_Bankcode.Name = "olbl_Bankcode"
        Me.olbl_Bankcode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Bankcode.Size = New System.Drawing.Size(51, 24)
        Me.olbl_Bankcode.TabIndex = 54
        '
        'Label2_7
        '
        Me.Label2_7.AutoSize = True
        Me.Label2_7.BackColor = System.Drawing.Color.Transparent
        Me.Label2_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_7.Location = New System.Drawing.Point(191, 114)
        Me.Label2_7.Name = "Label2_7"
        Me.Label2_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_7.Size = New System.Drawing.Size(167, 15)
        Me.Label2_7.TabIndex = 53
        Me.Label2_7.Text = "（振込依頼人コード）"
        '
        'olbl_FurikomiBi
        '
        Me.olbl_FurikomiBi.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_FurikomiBi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_FurikomiBi.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_FurikomiBi.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_FurikomiBi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_FurikomiBi.Location = New System.Drawing.Point(514, 82)
        Me.olbl_FurikomiBi.Name = "olbl_FurikomiBi"
        Me.olbl_FurikomiBi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_FurikomiBi.Size = New System.Drawing.Size(68, 24)
        Me.olbl_FurikomiBi.TabIndex = 30
        Me.olbl_FurikomiBi.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'olbl_FurikomiNin
        '
        Me.olbl_FurikomiNin.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_FurikomiNin.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_FurikomiNin.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_FurikomiNin.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_FurikomiNin.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_FurikomiNin.Location = New System.Drawing.Point(104, 78)
        Me.olbl_FurikomiNin.Name = "olbl_FurikomiNin"
        Me.olbl_FurikomiNin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_FurikomiNin.Size = New System.Drawing.Size(338, 24)
        Me.olbl_FurikomiNin.TabIndex = 28
        '
        'olbl_Kamoku
        '
        Me.olbl_Kamoku.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Kamoku.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Kamoku.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Kamoku.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Kamoku.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Kamoku.Location = New System.Drawing.Point(514, 22)
        Me.olbl_Kamoku.Name = "olbl_Kamoku"
        Me.olbl_Kamoku.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Kamoku.Size = New System.Drawing.Size(68, 24)
        Me.olbl_Kamoku.TabIndex = 26
        '
        'olbl_Branch
        '
        Me.olbl_Branch.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Branch.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Branch.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Branch.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Branch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Branch.Location = New System.Drawing.Point(104, 48)
        Me.olbl_Branch.Name = "olbl_Branch"
        Me.olbl_Branch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Branch.Size = New System.Drawing.Size(175, 24)
        Me.olbl_Branch.TabIndex = 25
        '
        'olbl_Bank
        '
        Me.olbl_Bank.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Bank.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Bank.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Bank.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Bank.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Bank.Location = New System.Drawing.Point(104, 18)
        Me.olbl_Bank.Name = "olbl_Bank"
        Me.olbl_Bank.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Bank.Size = New System.Drawing.Size(175, 24)
        Me.olbl_Bank.TabIndex = 24
        '
        'Label2_16
        '
        Me.Label2_16.AutoSize = True
        Me.Label2_16.BackColor = System.Drawing.Color.Transparent
        Me.Label2_16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_16.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_16.Location = New System.Drawing.Point(49, 21)
        Me.Label2_16.Name = "Label2_16"
        Me.Label2_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_16.Size = New System.Drawing.Size(55, 15)
        Me.Label2_16.TabIndex = 23
        Me.Label2_16.Text = "銀行名"
        Me.Label2_16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_14
        '
        Me.Label2_14.AutoSize = True
        Me.Label2_14.BackColor = System.Drawing.Color.Transparent
        Me.Label2_14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_14.Location = New System.Drawing.Point(1, 81)
        Me.Label2_14.Name = "Label2_14"
        Me.Label2_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_14.Size = New System.Drawing.Size(103, 15)
        Me.Label2_14.TabIndex = 22
        Me.Label2_14.Text = "振込依頼人名"
        Me.Label2_14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_13
        '
        Me.Label2_13.AutoSize = True
        Me.Label2_13.BackColor = System.Drawing.Color.Transparent
        Me.Label2_13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_13.Location = New System.Drawing.Point(17, 110)
        Me.Label2_13.Name = "Label2_13"
        Me.Label2_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_13.Size = New System.Drawing.Size(87, 15)
        Me.Label2_13.TabIndex = 21
        Me.Label2_13.Text = "会社コード"
        Me.Label2_13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_12
        '
        Me.Label2_12.BackColor = System.Drawing.Color.Transparent
        Me.Label2_12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_12.Location = New System.Drawing.Point(442, 84)
        Me.Label2_12.Name = "Label2_12"
        Me.Label2_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_12.Size = New System.Drawing.Size(66, 17)
        Me.Label2_12.TabIndex = 20
        Me.Label2_12.Text = "振込日"
        Me.Label2_12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_9
        '
        Me.Label2_9.BackColor = System.Drawing.Color.Transparent
        Me.Label2_9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_9.Location = New System.Drawing.Point(436, 56)
        Me.Label2_9.Name = "Label2_9"
        Me.Label2_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_9.Size = New System.Drawing.Size(72, 17)
        Me.Label2_9.TabIndex = 19
        Me.Label2_9.Text = "口座番号"
        Me.Label2_9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_8
        '
        Me.Label2_8.AutoSize = True
        Me.Label2_8.BackColor = System.Drawing.Color.Transparent
        Me.Label2_8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_8.Location = New System.Drawing.Point(49, 50)
        Me.Label2_8.Name = "Label2_8"
        Me.Label2_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_8.Size = New System.Drawing.Size(55, 15)
        Me.Label2_8.TabIndex = 18
        Me.Label2_8.Text = "支店名"
        Me.Label2_8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_6
        '
        Me.Label2_6.BackColor = System.Drawing.Color.Transparent
        Me.Label2_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_6.Location = New System.Drawing.Point(442, 26)
        Me.Label2_6.Name = "Label2_6"
        Me.Label2_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_6.Size = New System.Drawing.Size(66, 17)
        Me.Label2_6.TabIndex = 17
        Me.Label2_6.Text = "科目"
        Me.Label2_6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'otxt_WakuKakunin
        '
        Me.otxt_WakuKakunin.AcceptsReturn = True
        Me.otxt_WakuKakunin.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.otxt_WakuKakunin.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_WakuKakunin.DisabledChangeColor = True
        Me.otxt_WakuKakunin.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_WakuKakunin.Location = New System.Drawing.Point(244, 24)
        Me.otxt_WakuKakunin.MaxLength = 0
        Me.otxt_WakuKakunin.Multiline = True
        Me.otxt_WakuKakunin.Name = "otxt_WakuKakunin"
        Me.otxt_WakuKakunin.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_WakuKakunin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_WakuKakunin.Size = New System.Drawing.Size(57, 33)
        Me.otxt_WakuKakunin.TabIndex = 43
        Me.otxt_WakuKakunin.TabStop = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(554, 134)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(17, 20)
        Me.Label5.TabIndex = 52
        Me.Label5.Text = "日"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(502, 134)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(17, 20)
        Me.Label3.TabIndex = 51
        Me.Label3.Text = "月"
        '
        'olbl_Day
        '
        Me.olbl_Day.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Day.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Day.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Day.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Day.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Day.Location = New System.Drawing.Point(524, 130)
        Me.olbl_Day.Name = "olbl_Day"
        Me.olbl_Day.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Day.Size = New System.Drawing.Size(27, 24)
        Me.olbl_Day.TabIndex = 50
        Me.olbl_Day.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'olbl_Month
        '
        Me.olbl_Month.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Month.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Month.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Month.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Month.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Month.Location = New System.Drawing.Point(472, 130)
        Me.olbl_Month.Name = "olbl_Month"
        Me.olbl_Month.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Month.Size = New System.Drawing.Size(27, 24)
        Me.olbl_Month.TabIndex = 49
        Me.olbl_Month.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2_0
        '
        Me.Label2_0.BackColor = System.Drawing.Color.Transparent
        Me.Label2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_0.Location = New System.Drawing.Point(370, 166)
        Me.Label2_0.Name = "Label2_0"
        Me.Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_0.Size = New System.Drawing.Size(96, 17)
        Me.Label2_0.TabIndex = 46
        Me.Label2_0.Text = "種別"
        Me.Label2_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_shubetu
        '
        Me.olbl_shubetu.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_shubetu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_shubetu.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_shubetu.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_shubetu.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_shubetu.Location = New System.Drawing.Point(472, 162)
        Me.olbl_shubetu.Name = "olbl_shubetu"
        Me.olbl_shubetu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_shubetu.Size = New System.Drawing.Size(47, 24)
        Me.olbl_shubetu.TabIndex = 45
        Me.olbl_shubetu.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Image1_4
        '
        Me.Image1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1_4.Image = CType(resources.GetObject("Image1_4.Image"), System.Drawing.Image)
        Me.Image1_4.Location = New System.Drawing.Point(445, 28)
        Me.Image1_4.Name = "Image1_4"
        Me.Image1_4.Size = New System.Drawing.Size(24, 24)
        Me.Image1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1_4.TabIndex = 53
        Me.Image1_4.TabStop = False
        '
        'Image1_3
        '
        Me.Image1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1_3.Image = CType(resources.GetObject("Image1_3.Image"), System.Drawing.Image)
        Me.Image1_3.Location = New System.Drawing.Point(301, 24)
        Me.Image1_3.Name = "Image1_3"
        Me.Image1_3.Size = New System.Drawing.Size(32, 32)
        Me.Image1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1_3.TabIndex = 54
        Me.Image1_3.TabStop = False
        '
        'Image1_2
        '
        Me.Image1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1_2.Image = CType(resources.GetObject("Image1_2.Image"), System.Drawing.Image)
        Me.Image1_2.Location = New System.Drawing.Point(212, 24)
        Me.Image1_2.Name = "Image1_2"
        Me.Image1_2.Size = New System.Drawing.Size(32, 32)
        Me.Image1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1_2.TabIndex = 55
        Me.Image1_2.TabStop = False
        '
        'Image1_1
        '
        Me.Image1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1_1.Image = CType(resources.GetObject("Image1_1.Image"), System.Drawing.Image)
        Me.Image1_1.Location = New System.Drawing.Point(97, 24)
        Me.Image1_1.Name = "Image1_1"
        Me.Image1_1.Size = New System.Drawing.Size(32, 32)
        Me.Image1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1_1.TabIndex = 56
        Me.Image1_1.TabStop = False
        '
        'Image1_0
        '
        Me.Image1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1_0.Image = CType(resources.GetObject("Image1_0.Image"), System.Drawing.Image)
        Me.Image1_0.Location = New System.Drawing.Point(377, 28)
        Me.Image1_0.Name = "Image1_0"
        Me.Image1_0.Size = New System.Drawing.Size(24, 24)
        Me.Image1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1_0.TabIndex = 57
        Me.Image1_0.TabStop = False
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
        Me.Label4.TabIndex = 44
        '
        'Label2_3
        '
        Me.Label2_3.BackColor = System.Drawing.Color.Transparent
        Me.Label2_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_3.Location = New System.Drawing.Point(332, 104)
        Me.Label2_3.Name = "Label2_3"
        Me.Label2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_3.Size = New System.Drawing.Size(96, 17)
        Me.Label2_3.TabIndex = 39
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
        Me.olbl_Status.Location = New System.Drawing.Point(434, 101)
        Me.olbl_Status.Name = "olbl_Status"
        Me.olbl_Status.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Status.Size = New System.Drawing.Size(92, 24)
        Me.olbl_Status.TabIndex = 38
        Me.olbl_Status.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2_5
        '
        Me.Label2_5.BackColor = System.Drawing.Color.Transparent
        Me.Label2_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_5.Location = New System.Drawing.Point(362, 134)
        Me.Label2_5.Name = "Label2_5"
        Me.Label2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_5.Size = New System.Drawing.Size(104, 17)
        Me.Label2_5.TabIndex = 15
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
        Me.olbl_Sakuseisya.Location = New System.Drawing.Point(110, 162)
        Me.olbl_Sakuseisya.Name = "olbl_Sakuseisya"
        Me.olbl_Sakuseisya.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Sakuseisya.Size = New System.Drawing.Size(256, 24)
        Me.olbl_Sakuseisya.TabIndex = 14
        '
        'Label2_4
        '
        Me.Label2_4.BackColor = System.Drawing.Color.Transparent
        Me.Label2_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_4.Location = New System.Drawing.Point(-1, 166)
        Me.Label2_4.Name = "Label2_4"
        Me.Label2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_4.Size = New System.Drawing.Size(107, 17)
        Me.Label2_4.TabIndex = 13
        Me.Label2_4.Text = "データ作成者"
        Me.Label2_4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_naiyo
        '
        Me.olbl_naiyo.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_naiyo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_naiyo.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_naiyo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_naiyo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_naiyo.Location = New System.Drawing.Point(110, 130)
        Me.olbl_naiyo.Name = "olbl_naiyo"
        Me.olbl_naiyo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_naiyo.Size = New System.Drawing.Size(175, 24)
        Me.olbl_naiyo.TabIndex = 12
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(12, 101)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(189, 25)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "振込明細内容確認"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2_1
        '
        Me.Label2_1.BackColor = System.Drawing.Color.Transparent
        Me.Label2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_1.Location = New System.Drawing.Point(-12, 135)
        Me.Label2_1.Name = "Label2_1"
        Me.Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_1.Size = New System.Drawing.Size(117, 16)
        Me.Label2_1.TabIndex = 10
        Me.Label2_1.Text = "振込内容メモ"
        Me.Label2_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'FM_KYM04
        '
        Me.AcceptButton = Me.ossc_OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(631, 436)
        Me.Controls.Add(Me.ossc_OK)
        Me.Controls.Add(Me.otxt_CallStatus)
        Me.Controls.Add(Me.ocmd_GamenStatus_5)
        Me.Controls.Add(Me.ocmd_GamenStatus_0)
        Me.Controls.Add(Me.ocmd_GamenStatus_1)
        Me.Controls.Add(Me.ocmd_GamenStatus_2)
        Me.Controls.Add(Me.ocmd_GamenStatus_3)
        Me.Controls.Add(Me.ocmd_GamenStatus_4)
        Me.Controls.Add(Me.Frame1_1)
        Me.Controls.Add(Me.Frame1_0)
        Me.Controls.Add(Me.otxt_WakuKakunin)
        Me.Controls.Add(Me.ocsc_ToolButton_4)
        Me.Controls.Add(Me.ocsc_ToolButton_3)
        Me.Controls.Add(Me.ocsc_ToolButton_2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.olbl_Day)
        Me.Controls.Add(Me.olbl_Month)
        Me.Controls.Add(Me.Label2_0)
        Me.Controls.Add(Me.olbl_shubetu)
        Me.Controls.Add(Me.Image1_4)
        Me.Controls.Add(Me.Image1_3)
        Me.Controls.Add(Me.Image1_2)
        Me.Controls.Add(Me.Image1_1)
        Me.Controls.Add(Me.Image1_0)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2_3)
        Me.Controls.Add(Me.olbl_Status)
        Me.Controls.Add(Me.Label2_5)
        Me.Controls.Add(Me.olbl_Sakuseisya)
        Me.Controls.Add(Me.Label2_4)
        Me.Controls.Add(Me.olbl_naiyo)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2_1)
        Me.Controls.Add(Me.MainMenu1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Location = New System.Drawing.Point(79, 152)
        Me.Name = "FM_KYM04"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "給与・賞与振込：振込明細内容確認"
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.Frame1_1.ResumeLayout(False)
        Me.Frame1_1.PerformLayout()
        Me.Frame1_0.ResumeLayout(False)
        Me.Frame1_0.PerformLayout()
        CType(Me.Image1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
