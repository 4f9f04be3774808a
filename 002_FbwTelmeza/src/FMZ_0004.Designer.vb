Option Strict Off
Option Explicit On
Imports PCBank.FBWCommon

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FMZ_0004
#Region "Windows フォーム デザイナで生成されたコード "
	Inherits PCBank.FBWCommon.BaseForm

	'フォームは Dispose をオーバーライドして、コンポーネント一覧をクリーンアップします。
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
	End Sub

	'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents ochk_all As System.Windows.Forms.CheckBox
    Public WithEvents ocbo_Size As PCBank.FBWCommon.Controls.ftrComboBox
    Public WithEvents ocbo_How As PCBank.FBWCommon.Controls.ftrComboBox
    Public WithEvents ocsc_toolButton_1 As System.Windows.Forms.Button
    Public WithEvents ocsc_toolButton_0 As System.Windows.Forms.Button
    Public WithEvents olbl_Param As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents _Label2_1 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Select As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents _Label2_0 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    '注: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FMZ_0004))
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ochk_all = New System.Windows.Forms.CheckBox()
        Me.ocbo_Size = New PCBank.FBWCommon.Controls.ftrComboBox()
        Me.ocbo_How = New PCBank.FBWCommon.Controls.ftrComboBox()
        Me.ocsc_toolButton_1 = New System.Windows.Forms.Button()
        Me.ocsc_toolButton_0 = New System.Windows.Forms.Button()
        Me.olbl_Param = New PCBank.FBWCommon.Controls.ftrLabel()
        Me._Label2_1 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_Select = New PCBank.FBWCommon.Controls.ftrLabel()
        Me._Label2_0 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.SuspendLayout()
        Me.ToolTip1.Active = True
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Text = "印刷"
        Me.ClientSize = New System.Drawing.Size(284, 158)
        Me.Location = New System.Drawing.Point(236, 98)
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
        Me.Name = "FMZ_0004"
        Me.ochk_all.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ochk_all.BackColor = System.Drawing.SystemColors.Window
        Me.ochk_all.Text = "全てを印刷"
        Me.ochk_all.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ochk_all.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ochk_all.Size = New System.Drawing.Size(105, 21)
        Me.ochk_all.Location = New System.Drawing.Point(112, 122)
        Me.ochk_all.TabIndex = 2
        Me.ochk_all.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ochk_all.CausesValidation = True
        Me.ochk_all.Enabled = True
        Me.ochk_all.Cursor = System.Windows.Forms.Cursors.Default
        Me.ochk_all.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ochk_all.Appearance = System.Windows.Forms.Appearance.Normal
        Me.ochk_all.TabStop = True
        Me.ochk_all.CheckState = System.Windows.Forms.CheckState.Unchecked
        Me.ochk_all.Visible = True
        Me.ochk_all.Name = "ochk_all"
        Me.ocbo_Size.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocbo_Size.Size = New System.Drawing.Size(71, 24)
        Me.ocbo_Size.Location = New System.Drawing.Point(110, 80)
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
        Me.ocbo_How.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocbo_How.Size = New System.Drawing.Size(139, 24)
        Me.ocbo_How.Location = New System.Drawing.Point(110, 46)
        Me.ocbo_How.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ocbo_How.TabIndex = 0
        Me.ocbo_How.BackColor = System.Drawing.SystemColors.Window
        Me.ocbo_How.CausesValidation = True
        Me.ocbo_How.Enabled = True
        Me.ocbo_How.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ocbo_How.IntegralHeight = True
        Me.ocbo_How.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocbo_How.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocbo_How.Sorted = False
        Me.ocbo_How.TabStop = True
        Me.ocbo_How.Visible = True
        Me.ocbo_How.Name = "ocbo_How"
        Me.ocsc_toolButton_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ocsc_toolButton_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_toolButton_1.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_toolButton_1.Location = New System.Drawing.Point(249, 0)
        Me.ocsc_toolButton_1.Image = CType(resources.GetObject("ocsc_toolButton_1.Image"), System.Drawing.Image)
        Me.ocsc_toolButton_1.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.ocsc_toolButton_1, "キャンセル")
        Me.ocsc_toolButton_1.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_toolButton_1.CausesValidation = True
        Me.ocsc_toolButton_1.Enabled = True
        Me.ocsc_toolButton_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_toolButton_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_toolButton_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_toolButton_1.TabStop = True
        Me.ocsc_toolButton_1.Name = "ocsc_toolButton_1"
        Me.ocsc_toolButton_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.AcceptButton = Me.ocsc_toolButton_0
        Me.ocsc_toolButton_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_toolButton_0.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_toolButton_0.Location = New System.Drawing.Point(214, 0)
        Me.ocsc_toolButton_0.Image = CType(resources.GetObject("ocsc_toolButton_0.Image"), System.Drawing.Image)
        Me.ocsc_toolButton_0.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.ocsc_toolButton_0, "開始")
        Me.ocsc_toolButton_0.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_toolButton_0.CausesValidation = True
        Me.ocsc_toolButton_0.Enabled = True
        Me.ocsc_toolButton_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_toolButton_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_toolButton_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_toolButton_0.TabStop = True
        Me.ocsc_toolButton_0.Name = "ocsc_toolButton_0"
        Me.olbl_Param.Size = New System.Drawing.Size(45, 27)
        Me.olbl_Param.Location = New System.Drawing.Point(56, 6)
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
        Me._Label2_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me._Label2_1.BackColor = System.Drawing.Color.Transparent
        Me._Label2_1.Text = "用紙サイズ"
        Me._Label2_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label2_1.Size = New System.Drawing.Size(75, 15)
        Me._Label2_1.Location = New System.Drawing.Point(23, 84)
        Me._Label2_1.TabIndex = 7
        Me._Label2_1.Enabled = True
        Me._Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_1.UseMnemonic = True
        Me._Label2_1.Visible = True
        Me._Label2_1.AutoSize = True
        Me._Label2_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me._Label2_1.Name = "_Label2_1"
        Me.olbl_Select.Size = New System.Drawing.Size(49, 25)
        Me.olbl_Select.Location = New System.Drawing.Point(116, 6)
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
        Me._Label2_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me._Label2_0.BackColor = System.Drawing.Color.Transparent
        Me._Label2_0.Text = "印刷対象"
        Me._Label2_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label2_0.Size = New System.Drawing.Size(60, 15)
        Me._Label2_0.Location = New System.Drawing.Point(38, 52)
        Me._Label2_0.TabIndex = 5
        Me._Label2_0.Enabled = True
        Me._Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_0.UseMnemonic = True
        Me._Label2_0.Visible = True
        Me._Label2_0.AutoSize = True
        Me._Label2_0.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me._Label2_0.Name = "_Label2_0"
        Me.Controls.Add(ochk_all)
        Me.Controls.Add(ocbo_Size)
        Me.Controls.Add(ocbo_How)
        Me.Controls.Add(ocsc_toolButton_1)
        Me.Controls.Add(ocsc_toolButton_0)
        Me.Controls.Add(olbl_Param)
        Me.Controls.Add(_Label2_1)
        Me.Controls.Add(olbl_Select)
        Me.Controls.Add(_Label2_0)
        Me.Label2.SetIndex(_Label2_1, CType(1, Short))
        Me.Label2.SetIndex(_Label2_0, CType(0, Short))
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
#End Region
End Class
