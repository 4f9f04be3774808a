<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FMZ_0003
	Inherits PCBank.FBWCommon.BaseForm

	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub

	Private components As System.ComponentModel.IContainer

	'注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FMZ_0003))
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
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ocsc_ToolButton_0 = New System.Windows.Forms.Button
        Me.ocsc_ToolButton_1 = New System.Windows.Forms.Button
        Me.Picture1 = New System.Windows.Forms.PictureBox
        Me.Label1 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label3 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.odat_koza = New System.Windows.Forms.BindingSource(Me.components)
        Me.odbg_koza = New System.Windows.Forms.DataGridView
        Me.口座登録番号 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.銀行コード = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.銀行名 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.銀行名カナ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.支店コード = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.支店名 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.支店名カナ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.科目コード = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.内容 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.口座番号 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.口座名 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.口座名カナ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.銀行センター確認コード = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.当方確認コード = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.銀行名漢字 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.支店名漢字 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.口座名漢字 = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.odat_koza, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.odbg_koza, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ocsc_ToolButton_0
        '
        Me.ocsc_ToolButton_0.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_ToolButton_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_0.Image = CType(resources.GetObject("ocsc_ToolButton_0.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_0.Location = New System.Drawing.Point(547, 0)
        Me.ocsc_ToolButton_0.Name = "ocsc_ToolButton_0"
        Me.ocsc_ToolButton_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_0.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_0.TabIndex = 1
        Me.ocsc_ToolButton_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_0, "確定")
        Me.ocsc_ToolButton_0.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_1
        '
        Me.ocsc_ToolButton_1.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_ToolButton_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_1.Image = CType(resources.GetObject("ocsc_ToolButton_1.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_1.Location = New System.Drawing.Point(582, 0)
        Me.ocsc_ToolButton_1.Name = "ocsc_ToolButton_1"
        Me.ocsc_ToolButton_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_1.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_1.TabIndex = 2
        Me.ocsc_ToolButton_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_1, "キャンセル")
        Me.ocsc_ToolButton_1.UseVisualStyleBackColor = False
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.Enabled = False
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(8, 64)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(609, 217)
        Me.Picture1.TabIndex = 5
        Me.Picture1.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(16, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(250, 17)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "出金口座を選択してください"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(16, 44)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(85, 17)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "口座一覧表"
        '
        'odbg_koza
        '
        Me.odbg_koza.AllowUserToAddRows = False
        Me.odbg_koza.AllowUserToDeleteRows = False
        Me.odbg_koza.AllowUserToResizeRows = False
        Me.odbg_koza.AutoGenerateColumns = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.odbg_koza.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.odbg_koza.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.odbg_koza.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.口座登録番号, Me.銀行コード, Me.銀行名, Me.銀行名カナ, Me.支店コード, Me.支店名, Me.支店名カナ, Me.科目コード, Me.内容, Me.口座番号, Me.口座名, Me.口座名カナ, Me.銀行センター確認コード, Me.当方確認コード, Me.銀行名漢字, Me.支店名漢字, Me.口座名漢字})
        Me.odbg_koza.DataSource = Me.odat_koza
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.odbg_koza.DefaultCellStyle = DataGridViewCellStyle2
        Me.odbg_koza.Location = New System.Drawing.Point(8, 64)
        Me.odbg_koza.MultiSelect = False
        Me.odbg_koza.Name = "odbg_koza"
        Me.odbg_koza.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.WindowText
        Me.odbg_koza.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.odbg_koza.RowHeadersWidth = 25
        Me.odbg_koza.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.odbg_koza.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.odbg_koza.RowTemplate.Height = 21
        Me.odbg_koza.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.odbg_koza.Size = New System.Drawing.Size(609, 217)
        Me.odbg_koza.StandardTab = True
        Me.odbg_koza.TabIndex = 6
        '
        '口座登録番号
        '
        Me.口座登録番号.DataPropertyName = "口座登録番号"
        Me.口座登録番号.HeaderText = "口座登録番号"
        Me.口座登録番号.Name = "口座登録番号"
        Me.口座登録番号.ReadOnly = True
        Me.口座登録番号.Visible = False
        '
        '銀行コード
        '
        Me.銀行コード.DataPropertyName = "銀行コード"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.銀行コード.DefaultCellStyle = DataGridViewCellStyle5
        Me.銀行コード.HeaderText = "ｺｰﾄﾞ"
        Me.銀行コード.Name = "銀行コード"
        Me.銀行コード.ReadOnly = True
        Me.銀行コード.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.銀行コード.Width = 48
        '
        '銀行名
        '
        Me.銀行名.DataPropertyName = "銀行名"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.銀行名.DefaultCellStyle = DataGridViewCellStyle6
        Me.銀行名.HeaderText = "銀行名"
        Me.銀行名.Name = "銀行名"
        Me.銀行名.ReadOnly = True
        Me.銀行名.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.銀行名.Width = 102
        '
        '銀行名カナ
        '
        Me.銀行名カナ.DataPropertyName = "銀行名カナ"
        Me.銀行名カナ.HeaderText = "銀行名カナ"
        Me.銀行名カナ.Name = "銀行名カナ"
        Me.銀行名カナ.ReadOnly = True
        Me.銀行名カナ.Visible = False
        '
        '支店コード
        '
        Me.支店コード.DataPropertyName = "支店コード"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.支店コード.DefaultCellStyle = DataGridViewCellStyle7
        Me.支店コード.HeaderText = "ｺｰﾄﾞ"
        Me.支店コード.Name = "支店コード"
        Me.支店コード.ReadOnly = True
        Me.支店コード.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.支店コード.Width = 48
        '
        '支店名
        '
        Me.支店名.DataPropertyName = "支店名"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.支店名.DefaultCellStyle = DataGridViewCellStyle8
        Me.支店名.HeaderText = "支店名"
        Me.支店名.Name = "支店名"
        Me.支店名.ReadOnly = True
        Me.支店名.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.支店名.Width = 136
        '
        '支店名カナ
        '
        Me.支店名カナ.DataPropertyName = "支店名カナ"
        Me.支店名カナ.HeaderText = "支店名カナ"
        Me.支店名カナ.Name = "支店名カナ"
        Me.支店名カナ.ReadOnly = True
        Me.支店名カナ.Visible = False
        '
        '科目コード
        '
        Me.科目コード.DataPropertyName = "科目コード"
        Me.科目コード.HeaderText = "科目コード"
        Me.科目コード.Name = "科目コード"
        Me.科目コード.ReadOnly = True
        Me.科目コード.Visible = False
        '
        '内容
        '
        Me.内容.DataPropertyName = "内容"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.内容.DefaultCellStyle = DataGridViewCellStyle9
        Me.内容.HeaderText = "科目"
        Me.内容.Name = "内容"
        Me.内容.ReadOnly = True
        Me.内容.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.内容.Width = 74
        '
        '口座番号
        '
        Me.口座番号.DataPropertyName = "口座番号"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle10.Format = "##0"
        Me.口座番号.DefaultCellStyle = DataGridViewCellStyle10
        Me.口座番号.HeaderText = "口座番号"
        Me.口座番号.Name = "口座番号"
        Me.口座番号.ReadOnly = True
        Me.口座番号.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.口座番号.Width = 86
        '
        '口座名
        '
        Me.口座名.DataPropertyName = "口座名"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.口座名.DefaultCellStyle = DataGridViewCellStyle11
        Me.口座名.HeaderText = "依頼人名"
        Me.口座名.Name = "口座名"
        Me.口座名.ReadOnly = True
        Me.口座名.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.口座名.Width = 250
        '
        '口座名カナ
        '
        Me.口座名カナ.DataPropertyName = "口座名カナ"
        Me.口座名カナ.HeaderText = "口座名カナ"
        Me.口座名カナ.Name = "口座名カナ"
        Me.口座名カナ.ReadOnly = True
        Me.口座名カナ.Visible = False
        '
        '銀行センター確認コード
        '
        Me.銀行センター確認コード.DataPropertyName = "銀行センター確認コード"
        Me.銀行センター確認コード.HeaderText = "銀行センター確認コード"
        Me.銀行センター確認コード.Name = "銀行センター確認コード"
        Me.銀行センター確認コード.ReadOnly = True
        Me.銀行センター確認コード.Visible = False
        '
        '当方確認コード
        '
        Me.当方確認コード.DataPropertyName = "当方確認コード"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.当方確認コード.DefaultCellStyle = DataGridViewCellStyle16
        Me.当方確認コード.HeaderText = "当方センター確認コード"
        Me.当方確認コード.Name = "当方確認コード"
        Me.当方確認コード.ReadOnly = True
        Me.当方確認コード.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.当方確認コード.Width = 195
        '
        '銀行名漢字
        '
        Me.銀行名漢字.DataPropertyName = "銀行名漢字"
        Me.銀行名漢字.HeaderText = "銀行名漢字"
        Me.銀行名漢字.Name = "銀行名漢字"
        Me.銀行名漢字.ReadOnly = True
        Me.銀行名漢字.Visible = False
        '
        '支店名漢字
        '
        Me.支店名漢字.DataPropertyName = "支店名漢字"
        Me.支店名漢字.HeaderText = "支店名漢字"
        Me.支店名漢字.Name = "支店名漢字"
        Me.支店名漢字.ReadOnly = True
        Me.支店名漢字.Visible = False
        '
        '口座名漢字
        '
        Me.口座名漢字.DataPropertyName = "口座名漢字"
        Me.口座名漢字.HeaderText = "口座名漢字"
        Me.口座名漢字.Name = "口座名漢字"
        Me.口座名漢字.ReadOnly = True
        Me.口座名漢字.Visible = False
        '
        'FMZ_0003
        '
        Me.AcceptButton = Me.ocsc_ToolButton_0
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(618, 290)
        Me.ControlBox = False
        Me.Controls.Add(Me.odbg_koza)
        Me.Controls.Add(Me.ocsc_ToolButton_0)
        Me.Controls.Add(Me.ocsc_ToolButton_1)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label3)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(96, 161)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FMZ_0003"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "口座選択"
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.odat_koza, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.odbg_koza, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

End Sub
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Private ADOBind_odat_koza As Microsoft.VisualBasic.Compatibility.VB6.MBindingCollection
    Public WithEvents ocsc_ToolButton_0 As System.Windows.Forms.Button
    Public WithEvents ocsc_ToolButton_1 As System.Windows.Forms.Button
    Public WithEvents Picture1 As System.Windows.Forms.PictureBox
    Public WithEvents Label1 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label3 As PCBank.FBWCommon.Controls.ftrLabel
    Friend WithEvents odat_koza As System.Windows.Forms.BindingSource
    Friend WithEvents odbg_koza As System.Windows.Forms.DataGridView
    Friend WithEvents 口座登録番号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 銀行コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 銀行名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 銀行名カナ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 支店コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 支店名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 支店名カナ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 科目コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 内容 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 口座番号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 口座名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 口座名カナ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 銀行センター確認コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 当方確認コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 銀行名漢字 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 支店名漢字 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 口座名漢字 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
