<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FM_KYS01
#Region "Windows フォーム デザイナで生成されたコード "
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub
    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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
    Public WithEvents ocsc_ToolButton_6 As System.Windows.Forms.Button
    Public WithEvents otxt_sum As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents olbl_MergeMsg As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents opic_MergeMsg As System.Windows.Forms.Panel
    Public WithEvents ocsc_ToolButton_4 As System.Windows.Forms.Button
    Public WithEvents ocsc_ToolButton_5 As System.Windows.Forms.Button
    Public WithEvents otxt_CallStatus As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents otxt_Year As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents ocbo_KaishaCode As PCBank.FBWCommon.Controls.ftrComboBox
    Public WithEvents ocbo_shubetu As PCBank.FBWCommon.Controls.ftrComboBox
    Public WithEvents ocmd_Kouza As System.Windows.Forms.Button
    Public WithEvents otxt_FileJoho As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents otxt_Sakuseisya As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents otxt_Month As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents otxt_Day As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents ocsc_ToolButton_3 As System.Windows.Forms.Button
    Public WithEvents ocsc_ToolButton_1 As System.Windows.Forms.Button
    Public WithEvents ocsc_ToolButton_0 As System.Windows.Forms.Button
    Public WithEvents olbl_MergeTitle_0 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_MergeTitle_1 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Memo As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_4 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_0 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Branchcode As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Bankcode As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Bank As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label1 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_irainin As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Kouza_no As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Kamoku As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Branch As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Day As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Month As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_1 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_2 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_3 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_5 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_6 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_7 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_8 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_9 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_10 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_11 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_12 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_13 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_16 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_17 As PCBank.FBWCommon.Controls.ftrLabel
    'メモ : 以下のプロシージャは、Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。
    'コード エディタを使って、変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FM_KYS01))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.ocsc_ToolButton_5 = New System.Windows.Forms.Button()
        Me.ocsc_ToolButton_3 = New System.Windows.Forms.Button()
        Me.ocsc_ToolButton_1 = New System.Windows.Forms.Button()
        Me.ocsc_ToolButton_0 = New System.Windows.Forms.Button()
        Me.ocsc_ToolButton_2 = New System.Windows.Forms.Button()
        Me.ocsc_ToolButton_6 = New System.Windows.Forms.Button()
        Me.otxt_sum = New PCBank.FBWCommon.Controls.ftrTextBox()
        Me.opic_MergeMsg = New System.Windows.Forms.Panel()
        Me.olbl_MergeMsg = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.ocsc_ToolButton_4 = New System.Windows.Forms.Button()
        Me.otxt_CallStatus = New PCBank.FBWCommon.Controls.ftrTextBox()
        Me.otxt_Year = New PCBank.FBWCommon.Controls.ftrTextBox()
        Me.ocbo_KaishaCode = New PCBank.FBWCommon.Controls.ftrComboBox()
        Me.ocbo_shubetu = New PCBank.FBWCommon.Controls.ftrComboBox()
        Me.ocmd_Kouza = New System.Windows.Forms.Button()
        Me.otxt_FileJoho = New PCBank.FBWCommon.Controls.ftrTextBox()
        Me.otxt_Sakuseisya = New PCBank.FBWCommon.Controls.ftrTextBox()
        Me.otxt_Month = New PCBank.FBWCommon.Controls.ftrTextBox()
        Me.otxt_Day = New PCBank.FBWCommon.Controls.ftrTextBox()
        Me.olbl_MergeTitle_0 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_MergeTitle_1 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_Memo = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_4 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_0 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_Branchcode = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_Bankcode = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_Bank = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label1 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_irainin = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_Kouza_no = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_Kamoku = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_Branch = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_Day = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_Month = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_1 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_2 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_3 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_5 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_6 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_7 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_8 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_9 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_10 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_11 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_12 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_13 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_16 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_17 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.opic_MergeMsg.SuspendLayout()
        Me.SuspendLayout()
        '
        'ocsc_ToolButton_5
        '
        Me.ocsc_ToolButton_5.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_ToolButton_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_5.Image = CType(resources.GetObject("ocsc_ToolButton_5.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_5.Location = New System.Drawing.Point(502, 50)
        Me.ocsc_ToolButton_5.Name = "ocsc_ToolButton_5"
        Me.ocsc_ToolButton_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_5.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_5.TabIndex = 13
        Me.ocsc_ToolButton_5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_5, "キャンセル")
        Me.ocsc_ToolButton_5.UseVisualStyleBackColor = False
        Me.ocsc_ToolButton_5.Visible = False
        '
        'ocsc_ToolButton_3
        '
        Me.ocsc_ToolButton_3.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_ToolButton_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_3.Image = CType(resources.GetObject("ocsc_ToolButton_3.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_3.Location = New System.Drawing.Point(238, 360)
        Me.ocsc_ToolButton_3.Name = "ocsc_ToolButton_3"
        Me.ocsc_ToolButton_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_3.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_3.TabIndex = 5
        Me.ocsc_ToolButton_3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_3, "カレンダー")
        Me.ocsc_ToolButton_3.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_1
        '
        Me.ocsc_ToolButton_1.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_ToolButton_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_1.Image = CType(resources.GetObject("ocsc_ToolButton_1.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_1.Location = New System.Drawing.Point(572, 0)
        Me.ocsc_ToolButton_1.Name = "ocsc_ToolButton_1"
        Me.ocsc_ToolButton_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_1.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_1.TabIndex = 10
        Me.ocsc_ToolButton_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_1, "キャンセル")
        Me.ocsc_ToolButton_1.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_0
        '
        Me.ocsc_ToolButton_0.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_ToolButton_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_0.Image = CType(resources.GetObject("ocsc_ToolButton_0.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_0.Location = New System.Drawing.Point(537, 0)
        Me.ocsc_ToolButton_0.Name = "ocsc_ToolButton_0"
        Me.ocsc_ToolButton_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_0.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_0.TabIndex = 9
        Me.ocsc_ToolButton_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_0, "保存")
        Me.ocsc_ToolButton_0.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_2
        '
        Me.ocsc_ToolButton_2.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_ToolButton_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_2.Image = CType(resources.GetObject("ocsc_ToolButton_2.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_2.Location = New System.Drawing.Point(501, 0)
        Me.ocsc_ToolButton_2.Name = "ocsc_ToolButton_2"
        Me.ocsc_ToolButton_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_2.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_2.TabIndex = 8
        Me.ocsc_ToolButton_2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_2, "保存")
        Me.ocsc_ToolButton_2.UseVisualStyleBackColor = False
        Me.ocsc_ToolButton_2.Visible = False
        '
        'ocsc_ToolButton_6
        '
        Me.ocsc_ToolButton_6.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ocsc_ToolButton_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_6.Image = CType(resources.GetObject("ocsc_ToolButton_6.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_6.Location = New System.Drawing.Point(434, 50)
        Me.ocsc_ToolButton_6.Name = "ocsc_ToolButton_6"
        Me.ocsc_ToolButton_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_6.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_6.TabIndex = 11
        Me.ocsc_ToolButton_6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ocsc_ToolButton_6.UseVisualStyleBackColor = False
        Me.ocsc_ToolButton_6.Visible = False
        '
        'otxt_sum
        '
        Me.otxt_sum.AcceptsReturn = True
        Me.otxt_sum.BackColor = System.Drawing.Color.White
        Me.otxt_sum.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_sum.DisabledChangeColor = True
        Me.otxt_sum.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.otxt_sum.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_sum.Location = New System.Drawing.Point(512, 142)
        Me.otxt_sum.MaxLength = 0
        Me.otxt_sum.Multiline = True
        Me.otxt_sum.Name = "otxt_sum"
        Me.otxt_sum.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_sum.ReadOnly = True
        Me.otxt_sum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_sum.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.otxt_sum.Size = New System.Drawing.Size(374, 201)
        Me.otxt_sum.TabIndex = 45
        Me.otxt_sum.Visible = False
        '
        'opic_MergeMsg
        '
        Me.opic_MergeMsg.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.opic_MergeMsg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.opic_MergeMsg.Controls.Add(Me.olbl_MergeMsg)
        Me.opic_MergeMsg.Cursor = System.Windows.Forms.Cursors.Default
        Me.opic_MergeMsg.ForeColor = System.Drawing.SystemColors.WindowText
        Me.opic_MergeMsg.Location = New System.Drawing.Point(428, 122)
        Me.opic_MergeMsg.Name = "opic_MergeMsg"
        Me.opic_MergeMsg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.opic_MergeMsg.Size = New System.Drawing.Size(300, 200)
        Me.opic_MergeMsg.TabIndex = 41
        Me.opic_MergeMsg.TabStop = True
        Me.opic_MergeMsg.Visible = False
        '
        'olbl_MergeMsg
        '
        Me.olbl_MergeMsg.BackColor = System.Drawing.Color.Transparent
        Me.olbl_MergeMsg.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_MergeMsg.Font = New System.Drawing.Font("ＭＳ ゴシック", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_MergeMsg.ForeColor = System.Drawing.Color.Red
        Me.olbl_MergeMsg.Location = New System.Drawing.Point(24, 60)
        Me.olbl_MergeMsg.Name = "olbl_MergeMsg"
        Me.olbl_MergeMsg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_MergeMsg.Size = New System.Drawing.Size(265, 33)
        Me.olbl_MergeMsg.TabIndex = 42
        Me.olbl_MergeMsg.Text = "ファイル結合中です。"
        Me.olbl_MergeMsg.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ocsc_ToolButton_4
        '
        Me.ocsc_ToolButton_4.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ocsc_ToolButton_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_4.Image = CType(resources.GetObject("ocsc_ToolButton_4.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_4.Location = New System.Drawing.Point(468, 50)
        Me.ocsc_ToolButton_4.Name = "ocsc_ToolButton_4"
        Me.ocsc_ToolButton_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_4.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_4.TabIndex = 12
        Me.ocsc_ToolButton_4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ocsc_ToolButton_4.UseVisualStyleBackColor = False
        Me.ocsc_ToolButton_4.Visible = False
        '
        'otxt_CallStatus
        '
        Me.otxt_CallStatus.AcceptsReturn = True
        Me.otxt_CallStatus.BackColor = System.Drawing.SystemColors.Window
        Me.otxt_CallStatus.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_CallStatus.DisabledChangeColor = True
        Me.otxt_CallStatus.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_CallStatus.Location = New System.Drawing.Point(548, 68)
        Me.otxt_CallStatus.MaxLength = 0
        Me.otxt_CallStatus.Name = "otxt_CallStatus"
        Me.otxt_CallStatus.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_CallStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_CallStatus.Size = New System.Drawing.Size(33, 19)
        Me.otxt_CallStatus.TabIndex = 35
        Me.otxt_CallStatus.Visible = False
        '
        'otxt_Year
        '
        Me.otxt_Year.AcceptsReturn = True
        Me.otxt_Year.BackColor = System.Drawing.SystemColors.Window
        Me.otxt_Year.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_Year.DisabledChangeColor = True
        Me.otxt_Year.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_Year.Location = New System.Drawing.Point(286, 362)
        Me.otxt_Year.MaxLength = 0
        Me.otxt_Year.Name = "otxt_Year"
        Me.otxt_Year.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_Year.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_Year.Size = New System.Drawing.Size(61, 19)
        Me.otxt_Year.TabIndex = 34
        Me.otxt_Year.TabStop = False
        Me.otxt_Year.Visible = False
        '
        'ocbo_KaishaCode
        '
        Me.ocbo_KaishaCode.BackColor = System.Drawing.SystemColors.Window
        Me.ocbo_KaishaCode.ComboReadOnly = False
        Me.ocbo_KaishaCode.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocbo_KaishaCode.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocbo_KaishaCode.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ocbo_KaishaCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ocbo_KaishaCode.Location = New System.Drawing.Point(124, 334)
        Me.ocbo_KaishaCode.Name = "ocbo_KaishaCode"
        Me.ocbo_KaishaCode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocbo_KaishaCode.Size = New System.Drawing.Size(123, 24)
        Me.ocbo_KaishaCode.TabIndex = 4
        Me.ocbo_KaishaCode.Text = "ocbo_KaishaCode"
        '
        'ocbo_shubetu
        '
        Me.ocbo_shubetu.BackColor = System.Drawing.SystemColors.Window
        Me.ocbo_shubetu.ComboReadOnly = False
        Me.ocbo_shubetu.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocbo_shubetu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ocbo_shubetu.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocbo_shubetu.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ocbo_shubetu.Location = New System.Drawing.Point(300, 78)
        Me.ocbo_shubetu.Name = "ocbo_shubetu"
        Me.ocbo_shubetu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocbo_shubetu.Size = New System.Drawing.Size(61, 24)
        Me.ocbo_shubetu.TabIndex = 1
        '
        'ocmd_Kouza
        '
        Me.ocmd_Kouza.BackColor = System.Drawing.SystemColors.Control
        Me.ocmd_Kouza.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocmd_Kouza.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocmd_Kouza.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocmd_Kouza.Location = New System.Drawing.Point(124, 162)
        Me.ocmd_Kouza.Name = "ocmd_Kouza"
        Me.ocmd_Kouza.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocmd_Kouza.Size = New System.Drawing.Size(81, 21)
        Me.ocmd_Kouza.TabIndex = 3
        Me.ocmd_Kouza.Text = "口座一覧(&K)"
        Me.ocmd_Kouza.UseVisualStyleBackColor = False
        '
        'otxt_FileJoho
        '
        Me.otxt_FileJoho.AcceptsReturn = True
        Me.otxt_FileJoho.BackColor = System.Drawing.SystemColors.Window
        Me.otxt_FileJoho.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_FileJoho.DisabledChangeColor = True
        Me.otxt_FileJoho.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.otxt_FileJoho.ForeColor = System.Drawing.Color.Black
        Me.otxt_FileJoho.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.otxt_FileJoho.Location = New System.Drawing.Point(126, 78)
        Me.otxt_FileJoho.MaxLength = 20
        Me.otxt_FileJoho.Name = "otxt_FileJoho"
        Me.otxt_FileJoho.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_FileJoho.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_FileJoho.Size = New System.Drawing.Size(170, 23)
        Me.otxt_FileJoho.TabIndex = 0
        '
        'otxt_Sakuseisya
        '
        Me.otxt_Sakuseisya.AcceptsReturn = True
        Me.otxt_Sakuseisya.BackColor = System.Drawing.SystemColors.Window
        Me.otxt_Sakuseisya.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_Sakuseisya.DisabledChangeColor = True
        Me.otxt_Sakuseisya.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.otxt_Sakuseisya.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_Sakuseisya.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.otxt_Sakuseisya.Location = New System.Drawing.Point(126, 104)
        Me.otxt_Sakuseisya.MaxLength = 30
        Me.otxt_Sakuseisya.Name = "otxt_Sakuseisya"
        Me.otxt_Sakuseisya.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_Sakuseisya.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_Sakuseisya.Size = New System.Drawing.Size(249, 23)
        Me.otxt_Sakuseisya.TabIndex = 2
        '
        'otxt_Month
        '
        Me.otxt_Month.AcceptsReturn = True
        Me.otxt_Month.BackColor = System.Drawing.SystemColors.Window
        Me.otxt_Month.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_Month.DisabledChangeColor = True
        Me.otxt_Month.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.otxt_Month.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_Month.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.otxt_Month.Location = New System.Drawing.Point(124, 366)
        Me.otxt_Month.MaxLength = 2
        Me.otxt_Month.Name = "otxt_Month"
        Me.otxt_Month.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_Month.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_Month.Size = New System.Drawing.Size(25, 23)
        Me.otxt_Month.TabIndex = 6
        Me.otxt_Month.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'otxt_Day
        '
        Me.otxt_Day.AcceptsReturn = True
        Me.otxt_Day.BackColor = System.Drawing.SystemColors.Window
        Me.otxt_Day.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_Day.DisabledChangeColor = True
        Me.otxt_Day.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.otxt_Day.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_Day.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.otxt_Day.Location = New System.Drawing.Point(176, 366)
        Me.otxt_Day.MaxLength = 2
        Me.otxt_Day.Name = "otxt_Day"
        Me.otxt_Day.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_Day.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_Day.Size = New System.Drawing.Size(25, 23)
        Me.otxt_Day.TabIndex = 7
        Me.otxt_Day.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'olbl_MergeTitle_0
        '
        Me.olbl_MergeTitle_0.BackColor = System.Drawing.Color.Transparent
        Me.olbl_MergeTitle_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_MergeTitle_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_MergeTitle_0.ForeColor = System.Drawing.Color.Red
        Me.olbl_MergeTitle_0.Location = New System.Drawing.Point(20, 42)
        Me.olbl_MergeTitle_0.Name = "olbl_MergeTitle_0"
        Me.olbl_MergeTitle_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_MergeTitle_0.Size = New System.Drawing.Size(449, 17)
        Me.olbl_MergeTitle_0.TabIndex = 44
        Me.olbl_MergeTitle_0.Text = "最初に選択したファイルの出金口座情報を表示しています。"
        Me.olbl_MergeTitle_0.Visible = False
        '
        'olbl_MergeTitle_1
        '
        Me.olbl_MergeTitle_1.BackColor = System.Drawing.Color.Transparent
        Me.olbl_MergeTitle_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_MergeTitle_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_MergeTitle_1.ForeColor = System.Drawing.Color.Red
        Me.olbl_MergeTitle_1.Location = New System.Drawing.Point(20, 59)
        Me.olbl_MergeTitle_1.Name = "olbl_MergeTitle_1"
        Me.olbl_MergeTitle_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_MergeTitle_1.Size = New System.Drawing.Size(449, 17)
        Me.olbl_MergeTitle_1.TabIndex = 43
        Me.olbl_MergeTitle_1.Text = "内容をご確認の上、実行してください。"
        Me.olbl_MergeTitle_1.Visible = False
        '
        'olbl_Memo
        '
        Me.olbl_Memo.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Memo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Memo.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Memo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Memo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Memo.Location = New System.Drawing.Point(250, 334)
        Me.olbl_Memo.Name = "olbl_Memo"
        Me.olbl_Memo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Memo.Size = New System.Drawing.Size(257, 22)
        Me.olbl_Memo.TabIndex = 36
        '
        'Label2_4
        '
        Me.Label2_4.AutoSize = True
        Me.Label2_4.BackColor = System.Drawing.Color.Transparent
        Me.Label2_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_4.Location = New System.Drawing.Point(314, 222)
        Me.Label2_4.Name = "Label2_4"
        Me.Label2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_4.Size = New System.Drawing.Size(87, 15)
        Me.Label2_4.TabIndex = 38
        Me.Label2_4.Text = "支店コード"
        Me.Label2_4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_0
        '
        Me.Label2_0.AutoSize = True
        Me.Label2_0.BackColor = System.Drawing.Color.Transparent
        Me.Label2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_0.Location = New System.Drawing.Point(314, 192)
        Me.Label2_0.Name = "Label2_0"
        Me.Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_0.Size = New System.Drawing.Size(87, 15)
        Me.Label2_0.TabIndex = 37
        Me.Label2_0.Text = "銀行コード"
        Me.Label2_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_Branchcode
        '
        Me.olbl_Branchcode.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Branchcode.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Branchcode.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Branchcode.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Branchcode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Branchcode.Location = New System.Drawing.Point(402, 218)
        Me.olbl_Branchcode.Name = "olbl_Branchcode"
        Me.olbl_Branchcode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Branchcode.Size = New System.Drawing.Size(51, 24)
        Me.olbl_Branchcode.TabIndex = 33
        '
        'olbl_Bankcode
        '
        Me.olbl_Bankcode.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Bankcode.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Bankcode.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Bankcode.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Bankcode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Bankcode.Location = New System.Drawing.Point(402, 188)
        Me.olbl_Bankcode.Name = "olbl_Bankcode"
        Me.olbl_Bankcode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Bankcode.Size = New System.Drawing.Size(51, 24)
        Me.olbl_Bankcode.TabIndex = 32
        '
        'olbl_Bank
        '
        Me.olbl_Bank.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Bank.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Bank.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Bank.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Bank.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Bank.Location = New System.Drawing.Point(124, 188)
        Me.olbl_Bank.Name = "olbl_Bank"
        Me.olbl_Bank.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Bank.Size = New System.Drawing.Size(178, 24)
        Me.olbl_Bank.TabIndex = 31
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(6, 41)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(247, 25)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "出金口座情報（詳細）"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'olbl_irainin
        '
        Me.olbl_irainin.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_irainin.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_irainin.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_irainin.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_irainin.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_irainin.Location = New System.Drawing.Point(124, 306)
        Me.olbl_irainin.Name = "olbl_irainin"
        Me.olbl_irainin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_irainin.Size = New System.Drawing.Size(339, 24)
        Me.olbl_irainin.TabIndex = 29
        '
        'olbl_Kouza_no
        '
        Me.olbl_Kouza_no.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Kouza_no.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Kouza_no.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Kouza_no.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Kouza_no.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Kouza_no.Location = New System.Drawing.Point(124, 276)
        Me.olbl_Kouza_no.Name = "olbl_Kouza_no"
        Me.olbl_Kouza_no.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Kouza_no.Size = New System.Drawing.Size(81, 24)
        Me.olbl_Kouza_no.TabIndex = 28
        Me.olbl_Kouza_no.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_Kamoku
        '
        Me.olbl_Kamoku.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Kamoku.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Kamoku.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Kamoku.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Kamoku.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Kamoku.Location = New System.Drawing.Point(124, 248)
        Me.olbl_Kamoku.Name = "olbl_Kamoku"
        Me.olbl_Kamoku.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Kamoku.Size = New System.Drawing.Size(81, 24)
        Me.olbl_Kamoku.TabIndex = 27
        '
        'olbl_Branch
        '
        Me.olbl_Branch.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Branch.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Branch.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Branch.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Branch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Branch.Location = New System.Drawing.Point(124, 218)
        Me.olbl_Branch.Name = "olbl_Branch"
        Me.olbl_Branch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Branch.Size = New System.Drawing.Size(178, 24)
        Me.olbl_Branch.TabIndex = 26
        '
        'olbl_Day
        '
        Me.olbl_Day.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Day.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Day.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Day.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Day.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Day.Location = New System.Drawing.Point(174, 131)
        Me.olbl_Day.Name = "olbl_Day"
        Me.olbl_Day.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Day.Size = New System.Drawing.Size(27, 24)
        Me.olbl_Day.TabIndex = 25
        Me.olbl_Day.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'olbl_Month
        '
        Me.olbl_Month.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Month.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Month.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Month.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Month.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Month.Location = New System.Drawing.Point(126, 131)
        Me.olbl_Month.Name = "olbl_Month"
        Me.olbl_Month.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Month.Size = New System.Drawing.Size(27, 24)
        Me.olbl_Month.TabIndex = 24
        Me.olbl_Month.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2_1
        '
        Me.Label2_1.AutoSize = True
        Me.Label2_1.BackColor = System.Drawing.Color.Transparent
        Me.Label2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_1.Location = New System.Drawing.Point(21, 82)
        Me.Label2_1.Name = "Label2_1"
        Me.Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_1.Size = New System.Drawing.Size(103, 15)
        Me.Label2_1.TabIndex = 23
        Me.Label2_1.Text = "振込内容メモ"
        Me.Label2_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_2
        '
        Me.Label2_2.AutoSize = True
        Me.Label2_2.BackColor = System.Drawing.Color.Transparent
        Me.Label2_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_2.Location = New System.Drawing.Point(67, 108)
        Me.Label2_2.Name = "Label2_2"
        Me.Label2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_2.Size = New System.Drawing.Size(55, 15)
        Me.Label2_2.TabIndex = 22
        Me.Label2_2.Text = "作成者"
        Me.Label2_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_3
        '
        Me.Label2_3.AutoSize = True
        Me.Label2_3.BackColor = System.Drawing.Color.Transparent
        Me.Label2_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_3.Location = New System.Drawing.Point(66, 134)
        Me.Label2_3.Name = "Label2_3"
        Me.Label2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_3.Size = New System.Drawing.Size(55, 15)
        Me.Label2_3.TabIndex = 21
        Me.Label2_3.Text = "作成日"
        Me.Label2_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_5
        '
        Me.Label2_5.AutoSize = True
        Me.Label2_5.BackColor = System.Drawing.Color.Transparent
        Me.Label2_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_5.Location = New System.Drawing.Point(154, 134)
        Me.Label2_5.Name = "Label2_5"
        Me.Label2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_5.Size = New System.Drawing.Size(23, 15)
        Me.Label2_5.TabIndex = 20
        Me.Label2_5.Text = "月"
        '
        'Label2_6
        '
        Me.Label2_6.AutoSize = True
        Me.Label2_6.BackColor = System.Drawing.Color.Transparent
        Me.Label2_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_6.Location = New System.Drawing.Point(203, 134)
        Me.Label2_6.Name = "Label2_6"
        Me.Label2_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_6.Size = New System.Drawing.Size(23, 15)
        Me.Label2_6.TabIndex = 19
        Me.Label2_6.Text = "日"
        '
        'Label2_7
        '
        Me.Label2_7.AutoSize = True
        Me.Label2_7.BackColor = System.Drawing.Color.Transparent
        Me.Label2_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_7.Location = New System.Drawing.Point(51, 282)
        Me.Label2_7.Name = "Label2_7"
        Me.Label2_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_7.Size = New System.Drawing.Size(71, 15)
        Me.Label2_7.TabIndex = 18
        Me.Label2_7.Text = "口座番号"
        Me.Label2_7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_8
        '
        Me.Label2_8.AutoSize = True
        Me.Label2_8.BackColor = System.Drawing.Color.Transparent
        Me.Label2_8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_8.Location = New System.Drawing.Point(66, 222)
        Me.Label2_8.Name = "Label2_8"
        Me.Label2_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_8.Size = New System.Drawing.Size(55, 15)
        Me.Label2_8.TabIndex = 17
        Me.Label2_8.Text = "支店名"
        Me.Label2_8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_9
        '
        Me.Label2_9.AutoSize = True
        Me.Label2_9.BackColor = System.Drawing.Color.Transparent
        Me.Label2_9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_9.Location = New System.Drawing.Point(21, 310)
        Me.Label2_9.Name = "Label2_9"
        Me.Label2_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_9.Size = New System.Drawing.Size(103, 15)
        Me.Label2_9.TabIndex = 16
        Me.Label2_9.Text = "振込依頼人名"
        Me.Label2_9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_10
        '
        Me.Label2_10.AutoSize = True
        Me.Label2_10.BackColor = System.Drawing.Color.Transparent
        Me.Label2_10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_10.Location = New System.Drawing.Point(81, 253)
        Me.Label2_10.Name = "Label2_10"
        Me.Label2_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_10.Size = New System.Drawing.Size(39, 15)
        Me.Label2_10.TabIndex = 15
        Me.Label2_10.Text = "科目"
        Me.Label2_10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_11
        '
        Me.Label2_11.AutoSize = True
        Me.Label2_11.BackColor = System.Drawing.Color.Transparent
        Me.Label2_11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_11.Location = New System.Drawing.Point(66, 192)
        Me.Label2_11.Name = "Label2_11"
        Me.Label2_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_11.Size = New System.Drawing.Size(55, 15)
        Me.Label2_11.TabIndex = 14
        Me.Label2_11.Text = "銀行名"
        Me.Label2_11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_12
        '
        Me.Label2_12.AutoSize = True
        Me.Label2_12.BackColor = System.Drawing.Color.Transparent
        Me.Label2_12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_12.Location = New System.Drawing.Point(36, 339)
        Me.Label2_12.Name = "Label2_12"
        Me.Label2_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_12.Size = New System.Drawing.Size(87, 15)
        Me.Label2_12.TabIndex = 13
        Me.Label2_12.Text = "会社コード"
        Me.Label2_12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_13
        '
        Me.Label2_13.AutoSize = True
        Me.Label2_13.BackColor = System.Drawing.Color.Transparent
        Me.Label2_13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_13.Location = New System.Drawing.Point(66, 369)
        Me.Label2_13.Name = "Label2_13"
        Me.Label2_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_13.Size = New System.Drawing.Size(55, 15)
        Me.Label2_13.TabIndex = 12
        Me.Label2_13.Text = "振込日"
        Me.Label2_13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_16
        '
        Me.Label2_16.AutoSize = True
        Me.Label2_16.BackColor = System.Drawing.Color.Transparent
        Me.Label2_16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_16.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_16.Location = New System.Drawing.Point(153, 369)
        Me.Label2_16.Name = "Label2_16"
        Me.Label2_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_16.Size = New System.Drawing.Size(23, 15)
        Me.Label2_16.TabIndex = 11
        Me.Label2_16.Text = "月"
        '
        'Label2_17
        '
        Me.Label2_17.AutoSize = True
        Me.Label2_17.BackColor = System.Drawing.Color.Transparent
        Me.Label2_17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_17.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_17.Location = New System.Drawing.Point(207, 369)
        Me.Label2_17.Name = "Label2_17"
        Me.Label2_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_17.Size = New System.Drawing.Size(23, 15)
        Me.Label2_17.TabIndex = 10
        Me.Label2_17.Text = "日"
        '
        'FM_KYS01
        '
        Me.AcceptButton = Me.ocsc_ToolButton_0
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(607, 407)
        Me.ControlBox = False
        Me.Controls.Add(Me.ocsc_ToolButton_2)
        Me.Controls.Add(Me.ocsc_ToolButton_6)
        Me.Controls.Add(Me.otxt_sum)
        Me.Controls.Add(Me.opic_MergeMsg)
        Me.Controls.Add(Me.ocsc_ToolButton_4)
        Me.Controls.Add(Me.ocsc_ToolButton_5)
        Me.Controls.Add(Me.otxt_CallStatus)
        Me.Controls.Add(Me.otxt_Year)
        Me.Controls.Add(Me.ocbo_KaishaCode)
        Me.Controls.Add(Me.ocbo_shubetu)
        Me.Controls.Add(Me.ocmd_Kouza)
        Me.Controls.Add(Me.otxt_FileJoho)
        Me.Controls.Add(Me.otxt_Sakuseisya)
        Me.Controls.Add(Me.otxt_Month)
        Me.Controls.Add(Me.otxt_Day)
        Me.Controls.Add(Me.ocsc_ToolButton_3)
        Me.Controls.Add(Me.ocsc_ToolButton_1)
        Me.Controls.Add(Me.ocsc_ToolButton_0)
        Me.Controls.Add(Me.olbl_MergeTitle_0)
        Me.Controls.Add(Me.olbl_MergeTitle_1)
        Me.Controls.Add(Me.olbl_Memo)
        Me.Controls.Add(Me.olbl_Branchcode)
        Me.Controls.Add(Me.olbl_Bankcode)
        Me.Controls.Add(Me.olbl_Bank)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.olbl_irainin)
        Me.Controls.Add(Me.olbl_Kouza_no)
        Me.Controls.Add(Me.olbl_Kamoku)
        Me.Controls.Add(Me.olbl_Branch)
        Me.Controls.Add(Me.olbl_Day)
        Me.Controls.Add(Me.olbl_Month)
        Me.Controls.Add(Me.Label2_1)
        Me.Controls.Add(Me.Label2_2)
        Me.Controls.Add(Me.Label2_3)
        Me.Controls.Add(Me.Label2_5)
        Me.Controls.Add(Me.Label2_6)
        Me.Controls.Add(Me.Label2_7)
        Me.Controls.Add(Me.Label2_8)
        Me.Controls.Add(Me.Label2_9)
        Me.Controls.Add(Me.Label2_10)
        Me.Controls.Add(Me.Label2_11)
        Me.Controls.Add(Me.Label2_12)
        Me.Controls.Add(Me.Label2_13)
        Me.Controls.Add(Me.Label2_16)
        Me.Controls.Add(Me.Label2_17)
        Me.Controls.Add(Me.Label2_0)
        Me.Controls.Add(Me.Label2_4)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(121, 128)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FM_KYS01"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "給与・賞与振込：出金口座情報（詳細）"
        Me.opic_MergeMsg.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents ocsc_ToolButton_2 As System.Windows.Forms.Button
#End Region 
End Class
