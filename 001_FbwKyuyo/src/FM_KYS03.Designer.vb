<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FM_KYS03
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New()
		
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
	Private ADOBind_odat_Meisai_KYS31 As Microsoft.VisualBasic.Compatibility.VB6.MBindingCollection
	Public WithEvents ocsc_ToolButton_0 As System.Windows.Forms.Button
	Public WithEvents Picture1 As System.Windows.Forms.PictureBox
	Public WithEvents Label10 As PCBank.FBWCommon.Controls.ftrLabel
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FM_KYS03))
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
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
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ocsc_ToolButton_0 = New System.Windows.Forms.Button
        Me.Picture1 = New System.Windows.Forms.PictureBox
        Me.Label10 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.odbg_Meisai_KYS31 = New System.Windows.Forms.DataGridView
        Me.odat_Meisai_KYS31 = New System.Windows.Forms.BindingSource(Me.components)
        Me.受取人名 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.社員コード = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.振込金額 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.所属コード = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.被仕向銀行コード = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.銀行名 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.被仕向支店コード = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.支店名 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.内容 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.口座番号 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.振込手数料 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ファイル識別番号 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.預金種目 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.預金者名ソートカナ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.明細作成日 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.預金者名漢字 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.預金者名カナ = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.odbg_Meisai_KYS31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.odat_Meisai_KYS31, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ocsc_ToolButton_0
        '
        Me.ocsc_ToolButton_0.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_0.Image = CType(resources.GetObject("ocsc_ToolButton_0.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_0.Location = New System.Drawing.Point(570, 0)
        Me.ocsc_ToolButton_0.Name = "ocsc_ToolButton_0"
        Me.ocsc_ToolButton_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_0.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_0.TabIndex = 0
        Me.ocsc_ToolButton_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_0, "戻る")
        Me.ocsc_ToolButton_0.UseVisualStyleBackColor = False
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.Enabled = False
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(24, 104)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(569, 195)
        Me.Picture1.TabIndex = 3
        Me.Picture1.TabStop = False
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(6, 46)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(213, 25)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "振込先明細（一覧）"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'odbg_Meisai_KYS31
        '
        Me.odbg_Meisai_KYS31.AllowUserToAddRows = False
        Me.odbg_Meisai_KYS31.AllowUserToDeleteRows = False
        Me.odbg_Meisai_KYS31.AllowUserToResizeRows = False
        Me.odbg_Meisai_KYS31.AutoGenerateColumns = False
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.odbg_Meisai_KYS31.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.odbg_Meisai_KYS31.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.odbg_Meisai_KYS31.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.受取人名, Me.社員コード, Me.振込金額, Me.所属コード, Me.被仕向銀行コード, Me.銀行名, Me.被仕向支店コード, Me.支店名, Me.内容, Me.口座番号, Me.振込手数料, Me.ファイル識別番号, Me.ID, Me.預金種目, Me.預金者名ソートカナ, Me.明細作成日, Me.預金者名漢字, Me.預金者名カナ})
        Me.odbg_Meisai_KYS31.DataSource = Me.odat_Meisai_KYS31
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.odbg_Meisai_KYS31.DefaultCellStyle = DataGridViewCellStyle1
        Me.odbg_Meisai_KYS31.Location = New System.Drawing.Point(32, 110)
        Me.odbg_Meisai_KYS31.Name = "odbg_Meisai_KYS31"
        Me.odbg_Meisai_KYS31.ReadOnly = True
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.WindowText
        Me.odbg_Meisai_KYS31.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.odbg_Meisai_KYS31.RowHeadersWidth = 25
        DataGridViewCellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.odbg_Meisai_KYS31.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.odbg_Meisai_KYS31.RowTemplate.Height = 21
        Me.odbg_Meisai_KYS31.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.odbg_Meisai_KYS31.Size = New System.Drawing.Size(552, 181)
        Me.odbg_Meisai_KYS31.StandardTab = True
        Me.odbg_Meisai_KYS31.TabIndex = 1
        '
        '受取人名
        '
        Me.受取人名.DataPropertyName = "受取人名"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.受取人名.DefaultCellStyle = DataGridViewCellStyle5
        Me.受取人名.HeaderText = "受取人名"
        Me.受取人名.Name = "受取人名"
        Me.受取人名.ReadOnly = True
        Me.受取人名.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.受取人名.Width = 280
        '
        '社員コード
        '
        Me.社員コード.DataPropertyName = "社員コード"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle6.Format = "#0"
        Me.社員コード.DefaultCellStyle = DataGridViewCellStyle6
        Me.社員コード.HeaderText = "社員番号"
        Me.社員コード.Name = "社員コード"
        Me.社員コード.ReadOnly = True
        Me.社員コード.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.社員コード.Width = 113
        '
        '振込金額
        '
        Me.振込金額.DataPropertyName = "振込金額"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle7.Format = "###,##0円"
        Me.振込金額.DefaultCellStyle = DataGridViewCellStyle7
        Me.振込金額.HeaderText = "振込金額"
        Me.振込金額.Name = "振込金額"
        Me.振込金額.ReadOnly = True
        Me.振込金額.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.振込金額.Width = 143
        '
        '所属コード
        '
        Me.所属コード.DataPropertyName = "所属コード"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle8.Format = "#0"
        Me.所属コード.DefaultCellStyle = DataGridViewCellStyle8
        Me.所属コード.HeaderText = "所属ｺｰﾄﾞ"
        Me.所属コード.Name = "所属コード"
        Me.所属コード.ReadOnly = True
        Me.所属コード.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.所属コード.Width = 120
        '
        '被仕向銀行コード
        '
        Me.被仕向銀行コード.DataPropertyName = "被仕向銀行コード"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.被仕向銀行コード.DefaultCellStyle = DataGridViewCellStyle9
        Me.被仕向銀行コード.HeaderText = "銀行ｺｰﾄﾞ"
        Me.被仕向銀行コード.Name = "被仕向銀行コード"
        Me.被仕向銀行コード.ReadOnly = True
        Me.被仕向銀行コード.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.被仕向銀行コード.Width = 81
        '
        '銀行名
        '
        Me.銀行名.DataPropertyName = "銀行名"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.銀行名.DefaultCellStyle = DataGridViewCellStyle10
        Me.銀行名.HeaderText = "銀行名"
        Me.銀行名.Name = "銀行名"
        Me.銀行名.ReadOnly = True
        Me.銀行名.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.銀行名.Width = 108
        '
        '被仕向支店コード
        '
        Me.被仕向支店コード.DataPropertyName = "被仕向支店コード"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.被仕向支店コード.DefaultCellStyle = DataGridViewCellStyle11
        Me.被仕向支店コード.HeaderText = "支店ｺｰﾄﾞ"
        Me.被仕向支店コード.Name = "被仕向支店コード"
        Me.被仕向支店コード.ReadOnly = True
        Me.被仕向支店コード.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.被仕向支店コード.Width = 81
        '
        '支店名
        '
        Me.支店名.DataPropertyName = "支店名"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.支店名.DefaultCellStyle = DataGridViewCellStyle12
        Me.支店名.HeaderText = "支店名"
        Me.支店名.Name = "支店名"
        Me.支店名.ReadOnly = True
        Me.支店名.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.支店名.Width = 143
        '
        '内容
        '
        Me.内容.DataPropertyName = "内容"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.内容.DefaultCellStyle = DataGridViewCellStyle13
        Me.内容.HeaderText = "科目"
        Me.内容.Name = "内容"
        Me.内容.ReadOnly = True
        Me.内容.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.内容.Width = 60
        '
        '口座番号
        '
        Me.口座番号.DataPropertyName = "口座番号"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle14.Format = "#0"
        Me.口座番号.DefaultCellStyle = DataGridViewCellStyle14
        Me.口座番号.HeaderText = "口座番号"
        Me.口座番号.Name = "口座番号"
        Me.口座番号.ReadOnly = True
        Me.口座番号.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.口座番号.Width = 79
        '
        '振込手数料
        '
        Me.振込手数料.DataPropertyName = "振込手数料"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle15.Format = "###,##0円"
        Me.振込手数料.DefaultCellStyle = DataGridViewCellStyle15
        Me.振込手数料.HeaderText = "振込手数料"
        Me.振込手数料.Name = "振込手数料"
        Me.振込手数料.ReadOnly = True
        Me.振込手数料.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.振込手数料.Width = 122
        '
        'ファイル識別番号
        '
        Me.ファイル識別番号.DataPropertyName = "ファイル識別番号"
        Me.ファイル識別番号.HeaderText = "ファイル識別番号"
        Me.ファイル識別番号.Name = "ファイル識別番号"
        Me.ファイル識別番号.ReadOnly = True
        Me.ファイル識別番号.Visible = False
        '
        'ID
        '
        Me.ID.DataPropertyName = "ID"
        Me.ID.HeaderText = "ID"
        Me.ID.Name = "ID"
        Me.ID.ReadOnly = True
        Me.ID.Visible = False
        '
        '預金種目
        '
        Me.預金種目.DataPropertyName = "預金種目"
        Me.預金種目.HeaderText = "預金種目"
        Me.預金種目.Name = "預金種目"
        Me.預金種目.ReadOnly = True
        Me.預金種目.Visible = False
        '
        '預金者名ソートカナ
        '
        Me.預金者名ソートカナ.DataPropertyName = "預金者名ソートカナ"
        Me.預金者名ソートカナ.HeaderText = "預金者名ソートカナ"
        Me.預金者名ソートカナ.Name = "預金者名ソートカナ"
        Me.預金者名ソートカナ.ReadOnly = True
        Me.預金者名ソートカナ.Visible = False
        '
        '明細作成日
        '
        Me.明細作成日.DataPropertyName = "明細作成日"
        Me.明細作成日.HeaderText = "明細作成日"
        Me.明細作成日.Name = "明細作成日"
        Me.明細作成日.ReadOnly = True
        Me.明細作成日.Visible = False
        '
        '預金者名漢字
        '
        Me.預金者名漢字.DataPropertyName = "預金者名漢字"
        Me.預金者名漢字.HeaderText = "預金者名漢字"
        Me.預金者名漢字.Name = "預金者名漢字"
        Me.預金者名漢字.ReadOnly = True
        Me.預金者名漢字.Visible = False
        '
        '預金者名カナ
        '
        Me.預金者名カナ.DataPropertyName = "預金者名カナ"
        Me.預金者名カナ.HeaderText = "預金者名カナ"
        Me.預金者名カナ.Name = "預金者名カナ"
        Me.預金者名カナ.ReadOnly = True
        Me.預金者名カナ.Visible = False
        '
        'FM_KYS03
        '
        Me.AcceptButton = Me.ocsc_ToolButton_0
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(605, 327)
        Me.ControlBox = False
        Me.Controls.Add(Me.odbg_Meisai_KYS31)
        Me.Controls.Add(Me.ocsc_ToolButton_0)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.Label10)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(168, 191)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FM_KYS03"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "給与・賞与振込：振込先明細（一覧）"
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.odbg_Meisai_KYS31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.odat_Meisai_KYS31, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

	End Sub
    Friend WithEvents odbg_Meisai_KYS31 As System.Windows.Forms.DataGridView
    Friend WithEvents odat_Meisai_KYS31 As System.Windows.Forms.BindingSource
    Friend WithEvents 受取人名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 社員コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 振込金額 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 所属コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 被仕向銀行コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 銀行名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 被仕向支店コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 支店名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 内容 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 口座番号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 振込手数料 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ファイル識別番号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 預金種目 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 預金者名ソートカナ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 明細作成日 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 預金者名漢字 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 預金者名カナ As System.Windows.Forms.DataGridViewTextBoxColumn
#End Region 
End Class
