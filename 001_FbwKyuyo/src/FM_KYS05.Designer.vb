<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FM_KYS05
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'Form は、コンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
	Private ADOBind_odat_ichiran_KYS42 As Microsoft.VisualBasic.Compatibility.VB6.MBindingCollection
    Public WithEvents CSCmdBtn1_0 As System.Windows.Forms.Button
	Public WithEvents Picture1 As System.Windows.Forms.PictureBox
    Public WithEvents Label2_4 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label1 As PCBank.FBWCommon.Controls.ftrLabel
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して修正できます。  
    'コード エディタを使って修正しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FM_KYS05))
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
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CSCmdBtn1_0 = New System.Windows.Forms.Button
        Me.Picture1 = New System.Windows.Forms.PictureBox
        Me.Label2_4 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label1 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.odbg_ichiran_KYS42 = New System.Windows.Forms.DataGridView
        Me.odat_ichiran_KYS42 = New System.Windows.Forms.BindingSource(Me.components)
        Me.種別 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ファイル内容 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.振込日 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.依頼人名 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.依頼人コード = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.仕向銀行コード = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.銀行名 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.仕向支店コード = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.支店名 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.内容 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.口座番号 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.データ送信件数 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.合計金額 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.処理状態 = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.odbg_ichiran_KYS42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.odat_ichiran_KYS42, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CSCmdBtn1_0
        '
        Me.CSCmdBtn1_0.BackColor = System.Drawing.SystemColors.Control
        Me.CSCmdBtn1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.CSCmdBtn1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CSCmdBtn1_0.Image = CType(resources.GetObject("CSCmdBtn1_0.Image"), System.Drawing.Image)
        Me.CSCmdBtn1_0.Location = New System.Drawing.Point(556, 0)
        Me.CSCmdBtn1_0.Name = "CSCmdBtn1_0"
        Me.CSCmdBtn1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CSCmdBtn1_0.Size = New System.Drawing.Size(35, 35)
        Me.CSCmdBtn1_0.TabIndex = 1
        Me.CSCmdBtn1_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.CSCmdBtn1_0, "閉じる")
        Me.CSCmdBtn1_0.UseVisualStyleBackColor = False
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.Enabled = False
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(8, 88)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(569, 225)
        Me.Picture1.TabIndex = 4
        Me.Picture1.TabStop = False
        '
        'Label2_4
        '
        Me.Label2_4.AutoSize = True
        Me.Label2_4.BackColor = System.Drawing.Color.Transparent
        Me.Label2_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_4.Location = New System.Drawing.Point(18, 56)
        Me.Label2_4.Name = "Label2_4"
        Me.Label2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_4.Size = New System.Drawing.Size(110, 16)
        Me.Label2_4.TabIndex = 1
        Me.Label2_4.Text = "振込情報一覧"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(10, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(233, 25)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "振込データ 送信結果"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'odbg_ichiran_KYS42
        '
        Me.odbg_ichiran_KYS42.AllowUserToAddRows = False
        Me.odbg_ichiran_KYS42.AllowUserToDeleteRows = False
        Me.odbg_ichiran_KYS42.AllowUserToResizeRows = False
        Me.odbg_ichiran_KYS42.AutoGenerateColumns = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.odbg_ichiran_KYS42.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.odbg_ichiran_KYS42.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.odbg_ichiran_KYS42.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.種別, Me.ファイル内容, Me.振込日, Me.依頼人名, Me.依頼人コード, Me.仕向銀行コード, Me.銀行名, Me.仕向支店コード, Me.支店名, Me.内容, Me.口座番号, Me.データ送信件数, Me.合計金額, Me.処理状態})
        Me.odbg_ichiran_KYS42.DataSource = Me.odat_ichiran_KYS42
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.odbg_ichiran_KYS42.DefaultCellStyle = DataGridViewCellStyle2
        Me.odbg_ichiran_KYS42.Location = New System.Drawing.Point(15, 95)
        Me.odbg_ichiran_KYS42.MultiSelect = False
        Me.odbg_ichiran_KYS42.Name = "odbg_ichiran_KYS42"
        Me.odbg_ichiran_KYS42.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.WindowText
        Me.odbg_ichiran_KYS42.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.odbg_ichiran_KYS42.RowHeadersWidth = 25
        Me.odbg_ichiran_KYS42.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.odbg_ichiran_KYS42.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.odbg_ichiran_KYS42.RowTemplate.Height = 21
        Me.odbg_ichiran_KYS42.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.odbg_ichiran_KYS42.Size = New System.Drawing.Size(554, 211)
        Me.odbg_ichiran_KYS42.StandardTab = True
        Me.odbg_ichiran_KYS42.TabIndex = 0
        '
        '種別
        '
        Me.種別.DataPropertyName = "種別"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.種別.DefaultCellStyle = DataGridViewCellStyle5
        Me.種別.HeaderText = "種別"
        Me.種別.Name = "種別"
        Me.種別.ReadOnly = True
        Me.種別.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.種別.Width = 65
        '
        'ファイル内容
        '
        Me.ファイル内容.DataPropertyName = "ファイル内容"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.ファイル内容.DefaultCellStyle = DataGridViewCellStyle6
        Me.ファイル内容.HeaderText = "振込内容メモ"
        Me.ファイル内容.Name = "ファイル内容"
        Me.ファイル内容.ReadOnly = True
        Me.ファイル内容.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ファイル内容.Width = 185
        '
        '振込日
        '
        Me.振込日.DataPropertyName = "振込日"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.振込日.DefaultCellStyle = DataGridViewCellStyle7
        Me.振込日.HeaderText = "振込日"
        Me.振込日.Name = "振込日"
        Me.振込日.ReadOnly = True
        Me.振込日.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.振込日.Width = 84
        '
        '依頼人名
        '
        Me.依頼人名.DataPropertyName = "依頼人名"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.依頼人名.DefaultCellStyle = DataGridViewCellStyle8
        Me.依頼人名.HeaderText = "振込依頼人名"
        Me.依頼人名.Name = "依頼人名"
        Me.依頼人名.ReadOnly = True
        Me.依頼人名.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.依頼人名.Width = 275
        '
        '依頼人コード
        '
        Me.依頼人コード.DataPropertyName = "依頼人コード"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.依頼人コード.DefaultCellStyle = DataGridViewCellStyle9
        Me.依頼人コード.HeaderText = "会社コード"
        Me.依頼人コード.Name = "依頼人コード"
        Me.依頼人コード.ReadOnly = True
        Me.依頼人コード.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.依頼人コード.Width = 116
        '
        '仕向銀行コード
        '
        Me.仕向銀行コード.DataPropertyName = "仕向銀行コード"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.仕向銀行コード.DefaultCellStyle = DataGridViewCellStyle10
        Me.仕向銀行コード.HeaderText = "銀行ｺｰﾄﾞ"
        Me.仕向銀行コード.Name = "仕向銀行コード"
        Me.仕向銀行コード.ReadOnly = True
        Me.仕向銀行コード.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.仕向銀行コード.Width = 79
        '
        '銀行名
        '
        Me.銀行名.DataPropertyName = "銀行名"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.銀行名.DefaultCellStyle = DataGridViewCellStyle11
        Me.銀行名.HeaderText = "銀行名"
        Me.銀行名.Name = "銀行名"
        Me.銀行名.ReadOnly = True
        Me.銀行名.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.銀行名.Width = 106
        '
        '仕向支店コード
        '
        Me.仕向支店コード.DataPropertyName = "仕向支店コード"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.仕向支店コード.DefaultCellStyle = DataGridViewCellStyle12
        Me.仕向支店コード.HeaderText = "支店ｺｰﾄﾞ"
        Me.仕向支店コード.Name = "仕向支店コード"
        Me.仕向支店コード.ReadOnly = True
        Me.仕向支店コード.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.仕向支店コード.Width = 79
        '
        '支店名
        '
        Me.支店名.DataPropertyName = "支店名"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.支店名.DefaultCellStyle = DataGridViewCellStyle13
        Me.支店名.HeaderText = "支店名"
        Me.支店名.Name = "支店名"
        Me.支店名.ReadOnly = True
        Me.支店名.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.支店名.Width = 150
        '
        '内容
        '
        Me.内容.DataPropertyName = "内容"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.内容.DefaultCellStyle = DataGridViewCellStyle14
        Me.内容.HeaderText = "科目"
        Me.内容.Name = "内容"
        Me.内容.ReadOnly = True
        Me.内容.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.内容.Width = 79
        '
        '口座番号
        '
        Me.口座番号.DataPropertyName = "口座番号"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle15.Format = "#0"
        Me.口座番号.DefaultCellStyle = DataGridViewCellStyle15
        Me.口座番号.HeaderText = "口座番号"
        Me.口座番号.Name = "口座番号"
        Me.口座番号.ReadOnly = True
        Me.口座番号.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.口座番号.Width = 94
        '
        'データ送信件数
        '
        Me.データ送信件数.DataPropertyName = "データ送信件数"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle16.Format = "#,##0件"
        Me.データ送信件数.DefaultCellStyle = DataGridViewCellStyle16
        Me.データ送信件数.HeaderText = "振込件数"
        Me.データ送信件数.Name = "データ送信件数"
        Me.データ送信件数.ReadOnly = True
        Me.データ送信件数.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.データ送信件数.Width = 115
        '
        '合計金額
        '
        Me.合計金額.DataPropertyName = "合計金額"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle17.Format = "#,##0円"
        Me.合計金額.DefaultCellStyle = DataGridViewCellStyle17
        Me.合計金額.HeaderText = "振込金額"
        Me.合計金額.Name = "合計金額"
        Me.合計金額.ReadOnly = True
        Me.合計金額.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.合計金額.Width = 164
        '
        '処理状態
        '
        Me.処理状態.DataPropertyName = "処理状態"
        Me.処理状態.HeaderText = "処理状態"
        Me.処理状態.Name = "処理状態"
        Me.処理状態.ReadOnly = True
        Me.処理状態.Visible = False
        '
        'FM_KYS05
        '
        Me.AcceptButton = Me.CSCmdBtn1_0
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(592, 323)
        Me.ControlBox = False
        Me.Controls.Add(Me.odbg_ichiran_KYS42)
        Me.Controls.Add(Me.CSCmdBtn1_0)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.Label2_4)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(98, 333)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FM_KYS05"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "給与・賞与振込：振込データ送信結果"
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.odbg_ichiran_KYS42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.odat_ichiran_KYS42, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
    Friend WithEvents odbg_ichiran_KYS42 As System.Windows.Forms.DataGridView
    Friend WithEvents odat_ichiran_KYS42 As System.Windows.Forms.BindingSource
    Friend WithEvents 種別 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ファイル内容 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 振込日 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 依頼人名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 依頼人コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 仕向銀行コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 銀行名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 仕向支店コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 支店名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 内容 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 口座番号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents データ送信件数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 合計金額 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 処理状態 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
