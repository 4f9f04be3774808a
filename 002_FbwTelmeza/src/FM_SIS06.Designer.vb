<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FM_SIS06
#Region "Windows フォーム デザイナで生成されたコード "
		<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
			MyBase.New()
			'この呼び出しは Windows フォーム デザイナで必要です。
			InitializeComponent()
		End Sub
		'Form は dispose をオーバーライドしてコンポーネント一覧をクリーンアップします。
		<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
            PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")
            If Disposing Then
                If Not components Is Nothing Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(Disposing)
            PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
		End Sub
		'Windows フォーム デザイナで必要です。
		Private components As System.ComponentModel.IContainer
		Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents ocsc_toolButton As System.Windows.Forms.Button
    Public WithEvents olbl_Kingak_2 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Kingak_1 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Kingak_0 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Kensu_3 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Kensu_2 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Kensu_1 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Kensu_0 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label1 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label5_2 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label3_2 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label5_1 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label3_1 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label5_0 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label3_0 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label4_4 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_4 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label4_2 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_2 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label4_1 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_1 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label4_0 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_0 As PCBank.FBWCommon.Controls.ftrLabel
    'メモ:  以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FM_SIS06))
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.ocsc_toolButton = New System.Windows.Forms.Button()
        Me.olbl_Kingak_2 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_Kingak_1 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_Kingak_0 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_Kensu_3 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_Kensu_2 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_Kensu_1 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_Kensu_0 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label1 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label5_2 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label3_2 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label5_1 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label3_1 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label5_0 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label3_0 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label4_4 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_4 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label4_2 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_2 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label4_1 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_1 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label4_0 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_0 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.Active = True
        '
        'FM_SIS06
        '
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Text = "個人地方税：合計情報"
        Me.ClientSize = New System.Drawing.Size(524, 215)
        Me.Location = New System.Drawing.Point(162, 137)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ControlBox = True
        Me.Enabled = True
        Me.KeyPreview = False
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HelpButton = False
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Name = "FM_SIS06"
        '
        'ocsc_toolButton
        '
        Me.ocsc_toolButton.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.AcceptButton = Me.ocsc_toolButton
        Me.ocsc_toolButton.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_toolButton.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_toolButton.Location = New System.Drawing.Point(486, 0)
        Me.ocsc_toolButton.Image = CType(resources.GetObject("ocsc_toolButton.Image"), System.Drawing.Image)
        Me.ocsc_toolButton.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.ocsc_toolButton, "閉じる")
        Me.ocsc_toolButton.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_toolButton.CausesValidation = True
        Me.ocsc_toolButton.Enabled = True
        Me.ocsc_toolButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_toolButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_toolButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_toolButton.TabStop = True
        Me.ocsc_toolButton.Name = "ocsc_toolButton"
        '
        'olbl_Kingak_2
        '
        Me.olbl_Kingak_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.olbl_Kingak_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Kingak_2.Size = New System.Drawing.Size(139, 19)
        Me.olbl_Kingak_2.Location = New System.Drawing.Point(350, 116)
        Me.olbl_Kingak_2.TabIndex = 22
        Me.olbl_Kingak_2.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Kingak_2.Enabled = True
        Me.olbl_Kingak_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Kingak_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Kingak_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Kingak_2.UseMnemonic = True
        Me.olbl_Kingak_2.Visible = True
        Me.olbl_Kingak_2.AutoSize = False
        Me.olbl_Kingak_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Kingak_2.Name = "olbl_Kingak_2"
        '
        'olbl_Kingak_1
        '
        Me.olbl_Kingak_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.olbl_Kingak_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Kingak_1.Size = New System.Drawing.Size(139, 19)
        Me.olbl_Kingak_1.Location = New System.Drawing.Point(350, 88)
        Me.olbl_Kingak_1.TabIndex = 21
        Me.olbl_Kingak_1.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Kingak_1.Enabled = True
        Me.olbl_Kingak_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Kingak_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Kingak_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Kingak_1.UseMnemonic = True
        Me.olbl_Kingak_1.Visible = True
        Me.olbl_Kingak_1.AutoSize = False
        Me.olbl_Kingak_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Kingak_1.Name = "olbl_Kingak_1"
        '
        'olbl_Kingak_0
        '
        Me.olbl_Kingak_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.olbl_Kingak_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Kingak_0.Size = New System.Drawing.Size(139, 19)
        Me.olbl_Kingak_0.Location = New System.Drawing.Point(350, 58)
        Me.olbl_Kingak_0.TabIndex = 20
        Me.olbl_Kingak_0.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Kingak_0.Enabled = True
        Me.olbl_Kingak_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Kingak_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Kingak_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Kingak_0.UseMnemonic = True
        Me.olbl_Kingak_0.Visible = True
        Me.olbl_Kingak_0.AutoSize = False
        Me.olbl_Kingak_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Kingak_0.Name = "olbl_Kingak_0"
        '
        'olbl_Kensu_3
        '
        Me.olbl_Kensu_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.olbl_Kensu_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Kensu_3.Size = New System.Drawing.Size(79, 21)
        Me.olbl_Kensu_3.Location = New System.Drawing.Point(154, 174)
        Me.olbl_Kensu_3.TabIndex = 19
        Me.olbl_Kensu_3.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Kensu_3.Enabled = True
        Me.olbl_Kensu_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Kensu_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Kensu_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Kensu_3.UseMnemonic = True
        Me.olbl_Kensu_3.Visible = True
        Me.olbl_Kensu_3.AutoSize = False
        Me.olbl_Kensu_3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Kensu_3.Name = "olbl_Kensu_3"
        '
        'olbl_Kensu_2
        '
        Me.olbl_Kensu_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.olbl_Kensu_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Kensu_2.Size = New System.Drawing.Size(79, 21)
        Me.olbl_Kensu_2.Location = New System.Drawing.Point(154, 114)
        Me.olbl_Kensu_2.TabIndex = 18
        Me.olbl_Kensu_2.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Kensu_2.Enabled = True
        Me.olbl_Kensu_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Kensu_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Kensu_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Kensu_2.UseMnemonic = True
        Me.olbl_Kensu_2.Visible = True
        Me.olbl_Kensu_2.AutoSize = False
        Me.olbl_Kensu_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Kensu_2.Name = "olbl_Kensu_2"
        '
        'olbl_Kensu_1
        '
        Me.olbl_Kensu_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.olbl_Kensu_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Kensu_1.Size = New System.Drawing.Size(79, 21)
        Me.olbl_Kensu_1.Location = New System.Drawing.Point(154, 86)
        Me.olbl_Kensu_1.TabIndex = 17
        Me.olbl_Kensu_1.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Kensu_1.Enabled = True
        Me.olbl_Kensu_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Kensu_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Kensu_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Kensu_1.UseMnemonic = True
        Me.olbl_Kensu_1.Visible = True
        Me.olbl_Kensu_1.AutoSize = False
        Me.olbl_Kensu_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Kensu_1.Name = "olbl_Kensu_1"
        '
        'olbl_Kensu_0
        '
        Me.olbl_Kensu_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.olbl_Kensu_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Kensu_0.Size = New System.Drawing.Size(79, 21)
        Me.olbl_Kensu_0.Location = New System.Drawing.Point(154, 58)
        Me.olbl_Kensu_0.TabIndex = 16
        Me.olbl_Kensu_0.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Kensu_0.Enabled = True
        Me.olbl_Kensu_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Kensu_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Kensu_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Kensu_0.UseMnemonic = True
        Me.olbl_Kensu_0.Visible = True
        Me.olbl_Kensu_0.AutoSize = False
        Me.olbl_Kensu_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Kensu_0.Name = "olbl_Kensu_0"
        '
        'Label1
        '
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Text = "合計情報"
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Size = New System.Drawing.Size(113, 25)
        Me.Label1.Location = New System.Drawing.Point(26, 14)
        Me.Label1.TabIndex = 15
        Me.Label1.Enabled = True
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.UseMnemonic = True
        Me.Label1.Visible = True
        Me.Label1.AutoSize = False
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label1.Name = "Label1"
        '
        'Label5_2
        '
        Me.Label5_2.Text = "円"
        Me.Label5_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5_2.Size = New System.Drawing.Size(15, 15)
        Me.Label5_2.Location = New System.Drawing.Point(492, 118)
        Me.Label5_2.TabIndex = 14
        Me.Label5_2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label5_2.BackColor = System.Drawing.Color.Transparent
        Me.Label5_2.Enabled = True
        Me.Label5_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5_2.UseMnemonic = True
        Me.Label5_2.Visible = True
        Me.Label5_2.AutoSize = True
        Me.Label5_2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label5_2.Name = "Label5_2"
        '
        'Label3_2
        '
        Me.Label3_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label3_2.Text = "合計税額"
        Me.Label3_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3_2.Size = New System.Drawing.Size(60, 15)
        Me.Label3_2.Location = New System.Drawing.Point(281, 116)
        Me.Label3_2.TabIndex = 13
        Me.Label3_2.BackColor = System.Drawing.Color.Transparent
        Me.Label3_2.Enabled = True
        Me.Label3_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3_2.UseMnemonic = True
        Me.Label3_2.Visible = True
        Me.Label3_2.AutoSize = True
        Me.Label3_2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label3_2.Name = "Label3_2"
        '
        'Label5_1
        '
        Me.Label5_1.Text = "円"
        Me.Label5_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5_1.Size = New System.Drawing.Size(15, 15)
        Me.Label5_1.Location = New System.Drawing.Point(492, 90)
        Me.Label5_1.TabIndex = 12
        Me.Label5_1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label5_1.BackColor = System.Drawing.Color.Transparent
        Me.Label5_1.Enabled = True
        Me.Label5_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5_1.UseMnemonic = True
        Me.Label5_1.Visible = True
        Me.Label5_1.AutoSize = True
        Me.Label5_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label5_1.Name = "Label5_1"
        '
        'Label3_1
        '
        Me.Label3_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label3_1.Text = "退職者税額"
        Me.Label3_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3_1.Size = New System.Drawing.Size(75, 15)
        Me.Label3_1.Location = New System.Drawing.Point(266, 88)
        Me.Label3_1.TabIndex = 11
        Me.Label3_1.BackColor = System.Drawing.Color.Transparent
        Me.Label3_1.Enabled = True
        Me.Label3_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3_1.UseMnemonic = True
        Me.Label3_1.Visible = True
        Me.Label3_1.AutoSize = True
        Me.Label3_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label3_1.Name = "Label3_1"
        '
        'Label5_0
        '
        Me.Label5_0.Text = "円"
        Me.Label5_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5_0.Size = New System.Drawing.Size(15, 15)
        Me.Label5_0.Location = New System.Drawing.Point(492, 60)
        Me.Label5_0.TabIndex = 10
        Me.Label5_0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label5_0.BackColor = System.Drawing.Color.Transparent
        Me.Label5_0.Enabled = True
        Me.Label5_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5_0.UseMnemonic = True
        Me.Label5_0.Visible = True
        Me.Label5_0.AutoSize = True
        Me.Label5_0.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label5_0.Name = "Label5_0"
        '
        'Label3_0
        '
        Me.Label3_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label3_0.Text = "給与税額"
        Me.Label3_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3_0.Size = New System.Drawing.Size(60, 15)
        Me.Label3_0.Location = New System.Drawing.Point(281, 60)
        Me.Label3_0.TabIndex = 9
        Me.Label3_0.BackColor = System.Drawing.Color.Transparent
        Me.Label3_0.Enabled = True
        Me.Label3_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3_0.UseMnemonic = True
        Me.Label3_0.Visible = True
        Me.Label3_0.AutoSize = True
        Me.Label3_0.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label3_0.Name = "Label3_0"
        '
        'Label4_4
        '
        Me.Label4_4.Text = "件"
        Me.Label4_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4_4.Size = New System.Drawing.Size(15, 15)
        Me.Label4_4.Location = New System.Drawing.Point(234, 178)
        Me.Label4_4.TabIndex = 8
        Me.Label4_4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label4_4.BackColor = System.Drawing.Color.Transparent
        Me.Label4_4.Enabled = True
        Me.Label4_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4_4.UseMnemonic = True
        Me.Label4_4.Visible = True
        Me.Label4_4.AutoSize = True
        Me.Label4_4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label4_4.Name = "Label4_4"
        '
        'Label2_4
        '
        Me.Label2_4.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label2_4.Text = "送信件数"
        Me.Label2_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_4.Size = New System.Drawing.Size(60, 15)
        Me.Label2_4.Location = New System.Drawing.Point(83, 176)
        Me.Label2_4.TabIndex = 7
        Me.Label2_4.BackColor = System.Drawing.Color.Transparent
        Me.Label2_4.Enabled = True
        Me.Label2_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_4.UseMnemonic = True
        Me.Label2_4.Visible = True
        Me.Label2_4.AutoSize = True
        Me.Label2_4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label2_4.Name = "Label2_4"
        '
        'Label4_2
        '
        Me.Label4_2.Text = "件"
        Me.Label4_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4_2.Size = New System.Drawing.Size(15, 15)
        Me.Label4_2.Location = New System.Drawing.Point(234, 118)
        Me.Label4_2.TabIndex = 6
        Me.Label4_2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label4_2.BackColor = System.Drawing.Color.Transparent
        Me.Label4_2.Enabled = True
        Me.Label4_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4_2.UseMnemonic = True
        Me.Label4_2.Visible = True
        Me.Label4_2.AutoSize = True
        Me.Label4_2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label4_2.Name = "Label4_2"
        '
        'Label2_2
        '
        Me.Label2_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label2_2.Text = "合計件数"
        Me.Label2_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_2.Size = New System.Drawing.Size(60, 15)
        Me.Label2_2.Location = New System.Drawing.Point(83, 114)
        Me.Label2_2.TabIndex = 5
        Me.Label2_2.BackColor = System.Drawing.Color.Transparent
        Me.Label2_2.Enabled = True
        Me.Label2_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_2.UseMnemonic = True
        Me.Label2_2.Visible = True
        Me.Label2_2.AutoSize = True
        Me.Label2_2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label2_2.Name = "Label2_2"
        '
        'Label4_1
        '
        Me.Label4_1.Text = "件"
        Me.Label4_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4_1.Size = New System.Drawing.Size(15, 15)
        Me.Label4_1.Location = New System.Drawing.Point(234, 90)
        Me.Label4_1.TabIndex = 4
        Me.Label4_1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label4_1.BackColor = System.Drawing.Color.Transparent
        Me.Label4_1.Enabled = True
        Me.Label4_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4_1.UseMnemonic = True
        Me.Label4_1.Visible = True
        Me.Label4_1.AutoSize = True
        Me.Label4_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label4_1.Name = "Label4_1"
        '
        'Label2_1
        '
        Me.Label2_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label2_1.Text = "退職者件数"
        Me.Label2_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_1.Size = New System.Drawing.Size(75, 15)
        Me.Label2_1.Location = New System.Drawing.Point(68, 86)
        Me.Label2_1.TabIndex = 3
        Me.Label2_1.BackColor = System.Drawing.Color.Transparent
        Me.Label2_1.Enabled = True
        Me.Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_1.UseMnemonic = True
        Me.Label2_1.Visible = True
        Me.Label2_1.AutoSize = True
        Me.Label2_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label2_1.Name = "Label2_1"
        '
        'Label4_0
        '
        Me.Label4_0.Text = "件"
        Me.Label4_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4_0.Size = New System.Drawing.Size(15, 15)
        Me.Label4_0.Location = New System.Drawing.Point(234, 60)
        Me.Label4_0.TabIndex = 2
        Me.Label4_0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label4_0.BackColor = System.Drawing.Color.Transparent
        Me.Label4_0.Enabled = True
        Me.Label4_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4_0.UseMnemonic = True
        Me.Label4_0.Visible = True
        Me.Label4_0.AutoSize = True
        Me.Label4_0.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label4_0.Name = "Label4_0"
        '
        'Label2_0
        '
        Me.Label2_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label2_0.Text = "給与件数"
        Me.Label2_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_0.Size = New System.Drawing.Size(60, 15)
        Me.Label2_0.Location = New System.Drawing.Point(83, 58)
        Me.Label2_0.TabIndex = 1
        Me.Label2_0.BackColor = System.Drawing.Color.Transparent
        Me.Label2_0.Enabled = True
        Me.Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_0.UseMnemonic = True
        Me.Label2_0.Visible = True
        Me.Label2_0.AutoSize = True
        Me.Label2_0.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label2_0.Name = "Label2_0"
        '
        'FM_SIS06
        '
        Me.Controls.Add(Me.ocsc_toolButton)
        Me.Controls.Add(Me.olbl_Kingak_2)
        Me.Controls.Add(Me.olbl_Kingak_1)
        Me.Controls.Add(Me.olbl_Kingak_0)
        Me.Controls.Add(Me.olbl_Kensu_3)
        Me.Controls.Add(Me.olbl_Kensu_2)
        Me.Controls.Add(Me.olbl_Kensu_1)
        Me.Controls.Add(Me.olbl_Kensu_0)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label5_2)
        Me.Controls.Add(Me.Label3_2)
        Me.Controls.Add(Me.Label5_1)
        Me.Controls.Add(Me.Label3_1)
        Me.Controls.Add(Me.Label5_0)
        Me.Controls.Add(Me.Label3_0)
        Me.Controls.Add(Me.Label4_4)
        Me.Controls.Add(Me.Label2_4)
        Me.Controls.Add(Me.Label4_2)
        Me.Controls.Add(Me.Label2_2)
        Me.Controls.Add(Me.Label4_1)
        Me.Controls.Add(Me.Label2_1)
        Me.Controls.Add(Me.Label4_0)
        Me.Controls.Add(Me.Label2_0)
        Me.ResumeLayout(False)
        Me.PerformLayout()
        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

#End Region 

End Class
