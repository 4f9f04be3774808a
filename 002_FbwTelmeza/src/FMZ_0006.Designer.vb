<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FMZ_0006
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
        Call DebugLog(vgs_UserID, "開始")
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
        Call DebugLog(vgs_UserID, "終了")
    End Sub
    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents otxt_Pattern As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents ocbo_jyoken As PCBank.FBWCommon.Controls.ftrComboBox
    Public WithEvents ocsc_ToolButton_3 As System.Windows.Forms.Button
    Public WithEvents ocsc_ToolButton_2 As System.Windows.Forms.Button
    Public WithEvents ocsc_ToolButton_1 As System.Windows.Forms.Button
    Public WithEvents ocsc_ToolButton_0 As System.Windows.Forms.Button
    Public WithEvents Label2_2 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_0 As PCBank.FBWCommon.Controls.ftrLabel
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FMZ_0006))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ocsc_ToolButton_3 = New System.Windows.Forms.Button
        Me.ocsc_ToolButton_2 = New System.Windows.Forms.Button
        Me.ocsc_ToolButton_1 = New System.Windows.Forms.Button
        Me.ocsc_ToolButton_0 = New System.Windows.Forms.Button
        Me.otxt_Pattern = New PCBank.FBWCommon.Controls.ftrTextBox
        Me.ocbo_jyoken = New PCBank.FBWCommon.Controls.ftrComboBox
        Me.Label2_2 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_0 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.SuspendLayout()
        '
        'ocsc_ToolButton_3
        '
        Me.ocsc_ToolButton_3.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_ToolButton_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_3.Image = CType(resources.GetObject("ocsc_ToolButton_3.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_3.Location = New System.Drawing.Point(294, 0)
        Me.ocsc_ToolButton_3.Name = "ocsc_ToolButton_3"
        Me.ocsc_ToolButton_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_3.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_3.TabIndex = 5
        Me.ocsc_ToolButton_3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_3, "閉じる")
        Me.ocsc_ToolButton_3.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_2
        '
        Me.ocsc_ToolButton_2.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_ToolButton_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_2.Image = CType(resources.GetObject("ocsc_ToolButton_2.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_2.Location = New System.Drawing.Point(35, 0)
        Me.ocsc_ToolButton_2.Name = "ocsc_ToolButton_2"
        Me.ocsc_ToolButton_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_2.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_2.TabIndex = 3
        Me.ocsc_ToolButton_2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_2, "次明細")
        Me.ocsc_ToolButton_2.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_1
        '
        Me.ocsc_ToolButton_1.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_ToolButton_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_1.Image = CType(resources.GetObject("ocsc_ToolButton_1.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_1.Location = New System.Drawing.Point(70, 0)
        Me.ocsc_ToolButton_1.Name = "ocsc_ToolButton_1"
        Me.ocsc_ToolButton_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_1.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_1.TabIndex = 4
        Me.ocsc_ToolButton_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_1, "前明細")
        Me.ocsc_ToolButton_1.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_0
        '
        Me.ocsc_ToolButton_0.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_ToolButton_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_0.Image = CType(resources.GetObject("ocsc_ToolButton_0.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_0.Location = New System.Drawing.Point(0, 0)
        Me.ocsc_ToolButton_0.Name = "ocsc_ToolButton_0"
        Me.ocsc_ToolButton_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_0.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_0.TabIndex = 2
        Me.ocsc_ToolButton_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_0, "先頭明細")
        Me.ocsc_ToolButton_0.UseVisualStyleBackColor = False
        '
        'otxt_Pattern
        '
        Me.otxt_Pattern.AcceptsReturn = True
        Me.otxt_Pattern.BackColor = System.Drawing.SystemColors.Window
        Me.otxt_Pattern.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_Pattern.DisabledChangeColor = True
        Me.otxt_Pattern.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.otxt_Pattern.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_Pattern.Location = New System.Drawing.Point(112, 82)
        Me.otxt_Pattern.MaxLength = 20
        Me.otxt_Pattern.Name = "otxt_Pattern"
        Me.otxt_Pattern.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_Pattern.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_Pattern.Size = New System.Drawing.Size(205, 27)
        Me.otxt_Pattern.TabIndex = 1
        '
        'ocbo_jyoken
        '
        Me.ocbo_jyoken.BackColor = System.Drawing.SystemColors.Window
        Me.ocbo_jyoken.ComboReadOnly = False
        Me.ocbo_jyoken.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocbo_jyoken.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ocbo_jyoken.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocbo_jyoken.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ocbo_jyoken.Location = New System.Drawing.Point(112, 48)
        Me.ocbo_jyoken.Name = "ocbo_jyoken"
        Me.ocbo_jyoken.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocbo_jyoken.Size = New System.Drawing.Size(203, 24)
        Me.ocbo_jyoken.TabIndex = 0
        '
        'Label2_2
        '
        Me.Label2_2.AutoSize = True
        Me.Label2_2.BackColor = System.Drawing.Color.Transparent
        Me.Label2_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_2.Location = New System.Drawing.Point(14, 84)
        Me.Label2_2.Name = "Label2_2"
        Me.Label2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_2.Size = New System.Drawing.Size(103, 15)
        Me.Label2_2.TabIndex = 7
        Me.Label2_2.Text = "検索パターン"
        Me.Label2_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_0
        '
        Me.Label2_0.AutoSize = True
        Me.Label2_0.BackColor = System.Drawing.Color.Transparent
        Me.Label2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_0.Location = New System.Drawing.Point(44, 52)
        Me.Label2_0.Name = "Label2_0"
        Me.Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_0.Size = New System.Drawing.Size(71, 15)
        Me.Label2_0.TabIndex = 6
        Me.Label2_0.Text = "検索条件"
        Me.Label2_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'FMZ_0006
        '
        Me.AcceptButton = Me.ocsc_ToolButton_0
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(329, 124)
        Me.Controls.Add(Me.otxt_Pattern)
        Me.Controls.Add(Me.ocbo_jyoken)
        Me.Controls.Add(Me.ocsc_ToolButton_3)
        Me.Controls.Add(Me.ocsc_ToolButton_2)
        Me.Controls.Add(Me.ocsc_ToolButton_1)
        Me.Controls.Add(Me.ocsc_ToolButton_0)
        Me.Controls.Add(Me.Label2_2)
        Me.Controls.Add(Me.Label2_0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = False
        Me.Location = New System.Drawing.Point(132, 193)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FMZ_0006"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "検索"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
