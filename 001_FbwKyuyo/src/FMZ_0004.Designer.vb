Option Strict Off
Option Explicit On
Imports PCBank.FBWCommon.Controls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FMZ_0004
#Region "Windows フォーム デザイナで生成されたコード "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは、Windows フォーム デザイナで必要です。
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
	Public WithEvents ochk_All As System.Windows.Forms.CheckBox
	Public WithEvents ocbo_Size As ftrComboBox
	Public WithEvents ocbo_Target As ftrComboBox
	Public WithEvents ocsc_ToolButton_1 As System.Windows.Forms.Button
	Public WithEvents ocsc_ToolButton_0 As System.Windows.Forms.Button
	Public WithEvents olbl_Param As ftrLabel
	Public WithEvents Label2_1 As ftrLabel
	Public WithEvents olbl_Select As ftrLabel
	Public WithEvents Label2_2 As ftrLabel
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FMZ_0004))
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ochk_All = New System.Windows.Forms.CheckBox()
        Me.ocbo_Size = New PCBank.FBWCommon.Controls.ftrComboBox()
        Me.ocbo_Target = New PCBank.FBWCommon.Controls.ftrComboBox()
        Me.ocsc_ToolButton_1 = New System.Windows.Forms.Button()
        Me.ocsc_ToolButton_0 = New System.Windows.Forms.Button()
        Me.olbl_Param = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_1 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_Select = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_2 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.Active = True
        '
        'FMZ_0004
        '
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Text = "印刷"
        Me.ClientSize = New System.Drawing.Size(315, 155)
        Me.Location = New System.Drawing.Point(221, 394)
        Me.ControlBox = False
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Enabled = True
        Me.KeyPreview = False
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HelpButton = False
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Name = "FMZ_0004"
        '
        'ochk_All
        '
        Me.ochk_All.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ochk_All.BackColor = System.Drawing.Color.White
        Me.ochk_All.Text = "全てを印刷"
        Me.ochk_All.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ochk_All.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ochk_All.Size = New System.Drawing.Size(107, 23)
        Me.ochk_All.Location = New System.Drawing.Point(94, 122)
        Me.ochk_All.TabIndex = 2
        Me.ochk_All.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ochk_All.CausesValidation = True
        Me.ochk_All.Enabled = True
        Me.ochk_All.Cursor = System.Windows.Forms.Cursors.Default
        Me.ochk_All.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ochk_All.Appearance = System.Windows.Forms.Appearance.Normal
        Me.ochk_All.TabStop = True
        Me.ochk_All.CheckState = System.Windows.Forms.CheckState.Unchecked
        Me.ochk_All.Visible = True
        Me.ochk_All.Name = "ochk_All"
        '
        'ocbo_Size
        '
        Me.ocbo_Size.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocbo_Size.Size = New System.Drawing.Size(71, 24)
        Me.ocbo_Size.Location = New System.Drawing.Point(98, 80)
        Me.ocbo_Size.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ocbo_Size.TabIndex = 1
        Me.ocbo_Size.BackColor = System.Drawing.SystemColors.Window
        Me.ocbo_Size.CausesValidation = True
        Me.ocbo_Size.Enabled = True
        Me.ocbo_Size.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ocbo_Size.IntegralHeight = True
        Me.ocbo_Size.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocbo_Size.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocbo_Size.Sorted = False
        Me.ocbo_Size.TabStop = True
        Me.ocbo_Size.Visible = True
        Me.ocbo_Size.Name = "ocbo_Size"
        '
        'ocbo_Target
        '
        Me.ocbo_Target.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocbo_Target.Size = New System.Drawing.Size(189, 24)
        Me.ocbo_Target.Location = New System.Drawing.Point(98, 48)
        Me.ocbo_Target.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ocbo_Target.TabIndex = 0
        Me.ocbo_Target.BackColor = System.Drawing.SystemColors.Window
        Me.ocbo_Target.CausesValidation = True
        Me.ocbo_Target.Enabled = True
        Me.ocbo_Target.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ocbo_Target.IntegralHeight = True
        Me.ocbo_Target.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocbo_Target.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocbo_Target.Sorted = False
        Me.ocbo_Target.TabStop = True
        Me.ocbo_Target.Visible = True
        Me.ocbo_Target.Name = "ocbo_Target"
        '
        'ocsc_ToolButton_1
        '
        Me.ocsc_ToolButton_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ocsc_ToolButton_1.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_1.Location = New System.Drawing.Point(279, 0)
        Me.ocsc_ToolButton_1.Image = CType(resources.GetObject("ocsc_ToolButton_1.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_1.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_1, "キャンセル")
        Me.ocsc_ToolButton_1.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_1.CausesValidation = True
        Me.ocsc_ToolButton_1.Enabled = True
        Me.ocsc_ToolButton_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_1.TabStop = True
        Me.ocsc_ToolButton_1.Name = "ocsc_ToolButton_1"
        '
        'ocsc_ToolButton_0
        '
        Me.ocsc_ToolButton_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.AcceptButton = Me.ocsc_ToolButton_0
        Me.ocsc_ToolButton_0.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_0.Location = New System.Drawing.Point(244, 0)
        Me.ocsc_ToolButton_0.Image = CType(resources.GetObject("ocsc_ToolButton_0.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_0.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_0, "開始")
        Me.ocsc_ToolButton_0.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_0.CausesValidation = True
        Me.ocsc_ToolButton_0.Enabled = True
        Me.ocsc_ToolButton_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_0.TabStop = True
        Me.ocsc_ToolButton_0.Name = "ocsc_ToolButton_0"
        '
        'olbl_Param
        '
        Me.olbl_Param.Size = New System.Drawing.Size(45, 27)
        Me.olbl_Param.Location = New System.Drawing.Point(26, 4)
        Me.olbl_Param.TabIndex = 8
        Me.olbl_Param.Visible = False
        Me.olbl_Param.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.olbl_Param.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Param.Enabled = True
        Me.olbl_Param.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Param.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Param.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Param.UseMnemonic = True
        Me.olbl_Param.AutoSize = False
        Me.olbl_Param.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.olbl_Param.Name = "olbl_Param"
        '
        'Label2_1
        '
        Me.Label2_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label2_1.BackColor = System.Drawing.Color.Transparent
        Me.Label2_1.Text = "用紙サイズ"
        Me.Label2_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_1.Size = New System.Drawing.Size(91, 15)
        Me.Label2_1.Location = New System.Drawing.Point(0, 84)
        Me.Label2_1.TabIndex = 7
        Me.Label2_1.Enabled = True
        Me.Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_1.UseMnemonic = True
        Me.Label2_1.Visible = True
        Me.Label2_1.AutoSize = False
        Me.Label2_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label2_1.Name = "Label2_1"
        '
        'olbl_Select
        '
        Me.olbl_Select.Size = New System.Drawing.Size(49, 25)
        Me.olbl_Select.Location = New System.Drawing.Point(80, 6)
        Me.olbl_Select.TabIndex = 6
        Me.olbl_Select.Visible = False
        Me.olbl_Select.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.olbl_Select.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Select.Enabled = True
        Me.olbl_Select.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Select.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Select.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Select.UseMnemonic = True
        Me.olbl_Select.AutoSize = False
        Me.olbl_Select.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.olbl_Select.Name = "olbl_Select"
        '
        'Label2_2
        '
        Me.Label2_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label2_2.BackColor = System.Drawing.Color.Transparent
        Me.Label2_2.Text = "印刷対象"
        Me.Label2_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_2.Size = New System.Drawing.Size(71, 15)
        Me.Label2_2.Location = New System.Drawing.Point(20, 54)
        Me.Label2_2.TabIndex = 5
        Me.Label2_2.Enabled = True
        Me.Label2_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_2.UseMnemonic = True
        Me.Label2_2.Visible = True
        Me.Label2_2.AutoSize = False
        Me.Label2_2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label2_2.Name = "Label2_2"
        '
        'FMZ_0004
        '
        Me.Controls.Add(ochk_All)
        Me.Controls.Add(ocbo_Size)
        Me.Controls.Add(ocbo_Target)
        Me.Controls.Add(ocsc_ToolButton_1)
        Me.Controls.Add(ocsc_ToolButton_0)
        Me.Controls.Add(olbl_Param)
        Me.Controls.Add(Label2_1)
        Me.Controls.Add(olbl_Select)
        Me.Controls.Add(Label2_2)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
