<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FM_KYS08
#Region "Windows フォーム デザイナで必要です。"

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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents ocsc_ToolButton_0 As System.Windows.Forms.Button
    Public WithEvents Label16 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Kensu As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label14 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label13 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Kingaku As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label11 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label10 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label8 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Tesuryo As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2 As PCBank.FBWCommon.Controls.ftrLabel

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FM_KYS08))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ocsc_ToolButton_0 = New System.Windows.Forms.Button
        Me.Label16 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Kensu = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label14 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label13 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Kingaku = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label11 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label10 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label8 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Tesuryo = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.SuspendLayout()
        '
        'ocsc_ToolButton_0
        '
        Me.ocsc_ToolButton_0.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_0.Image = CType(resources.GetObject("ocsc_ToolButton_0.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_0.Location = New System.Drawing.Point(584, 0)
        Me.ocsc_ToolButton_0.Name = "ocsc_ToolButton_0"
        Me.ocsc_ToolButton_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_0.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_0.TabIndex = 0
        Me.ocsc_ToolButton_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_0, "閉じる")
        Me.ocsc_ToolButton_0.UseVisualStyleBackColor = False
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(-2, 62)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(69, 19)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = "振込件数"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_Kensu
        '
        Me.olbl_Kensu.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Kensu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Kensu.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Kensu.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Kensu.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Kensu.Location = New System.Drawing.Point(70, 56)
        Me.olbl_Kensu.Name = "olbl_Kensu"
        Me.olbl_Kensu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Kensu.Size = New System.Drawing.Size(68, 24)
        Me.olbl_Kensu.TabIndex = 10
        Me.olbl_Kensu.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(139, 62)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(23, 15)
        Me.Label14.TabIndex = 9
        Me.Label14.Text = "件"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(156, 62)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(71, 15)
        Me.Label13.TabIndex = 8
        Me.Label13.Text = "振込金額"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_Kingaku
        '
        Me.olbl_Kingaku.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Kingaku.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Kingaku.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Kingaku.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Kingaku.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Kingaku.Location = New System.Drawing.Point(224, 56)
        Me.olbl_Kingaku.Name = "olbl_Kingaku"
        Me.olbl_Kingaku.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Kingaku.Size = New System.Drawing.Size(135, 24)
        Me.olbl_Kingaku.TabIndex = 7
        Me.olbl_Kingaku.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(359, 62)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(23, 15)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "円"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(378, 62)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(85, 19)
        Me.Label10.TabIndex = 5
        Me.Label10.Text = "振込手数料"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(600, 62)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(23, 15)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "円"
        '
        'olbl_Tesuryo
        '
        Me.olbl_Tesuryo.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Tesuryo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Tesuryo.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Tesuryo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Tesuryo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Tesuryo.Location = New System.Drawing.Point(464, 56)
        Me.olbl_Tesuryo.Name = "olbl_Tesuryo"
        Me.olbl_Tesuryo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Tesuryo.Size = New System.Drawing.Size(135, 24)
        Me.olbl_Tesuryo.TabIndex = 3
        Me.olbl_Tesuryo.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(16, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(129, 25)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "合計情報"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FM_KYS08
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(619, 108)
        Me.ControlBox = False
        Me.Controls.Add(Me.olbl_Kingaku)
        Me.Controls.Add(Me.ocsc_ToolButton_0)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.olbl_Kensu)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.olbl_Tesuryo)
        Me.Controls.Add(Me.Label2)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(162, 203)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FM_KYS08"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "合計情報"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
