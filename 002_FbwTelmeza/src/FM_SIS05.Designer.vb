<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FM_SIS05
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは、Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
        Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Private ADOBind_odat_sousin As Microsoft.VisualBasic.Compatibility.VB6.MBindingCollection
    Public WithEvents ocsc_toolButton As System.Windows.Forms.Button
    Public WithEvents Picture1 As System.Windows.Forms.PictureBox
    Public WithEvents Label2_0 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label1 As PCBank.FBWCommon.Controls.ftrLabel
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更可能です。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FM_SIS05))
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
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ocsc_toolButton = New System.Windows.Forms.Button
        Me.Picture1 = New System.Windows.Forms.PictureBox
        Me.Label2_0 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label1 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.odbg_sousin = New System.Windows.Forms.DataGridView
        Me.odat_sousin = New System.Windows.Forms.BindingSource(Me.components)
        Me.ファイル内容 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.納付月分1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.委託者名 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.委託者コード = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.銀行コード = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.銀行名 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.支店コード = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.支店名 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.内容 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.口座番号 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.給与合計件数 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.給与合計金額 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.退職合計件数 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.退職合計金額 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.合計件数 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.合計金額 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ファイル識別番号 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.作成者 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.銀行センター確認コード = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.処理状態 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.種別コード = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.odbg_sousin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.odat_sousin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ocsc_toolButton
        '
        Me.ocsc_toolButton.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_toolButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_toolButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_toolButton.Image = CType(resources.GetObject("ocsc_toolButton.Image"), System.Drawing.Image)
        Me.ocsc_toolButton.Location = New System.Drawing.Point(596, 0)
        Me.ocsc_toolButton.Name = "ocsc_toolButton"
        Me.ocsc_toolButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_toolButton.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_toolButton.TabIndex = 1
        Me.ocsc_toolButton.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_toolButton, "閉じる")
        Me.ocsc_toolButton.UseVisualStyleBackColor = False
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.Enabled = False
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(24, 96)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(593, 289)
        Me.Picture1.TabIndex = 4
        Me.Picture1.TabStop = False
        '
        'Label2_0
        '
        Me.Label2_0.AutoSize = True
        Me.Label2_0.BackColor = System.Drawing.Color.Transparent
        Me.Label2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_0.Location = New System.Drawing.Point(28, 66)
        Me.Label2_0.Name = "Label2_0"
        Me.Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_0.Size = New System.Drawing.Size(110, 16)
        Me.Label2_0.TabIndex = 2
        Me.Label2_0.Text = "納付情報一覧"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(18, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(225, 25)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "納付データ送信結果"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'odbg_sousin
        '
        Me.odbg_sousin.AllowUserToAddRows = False
        Me.odbg_sousin.AllowUserToDeleteRows = False
        Me.odbg_sousin.AllowUserToResizeRows = False
        Me.odbg_sousin.AutoGenerateColumns = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.odbg_sousin.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.odbg_sousin.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.odbg_sousin.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ファイル内容, Me.納付月分1, Me.委託者名, Me.委託者コード, Me.銀行コード, Me.銀行名, Me.支店コード, Me.支店名, Me.内容, Me.口座番号, Me.給与合計件数, Me.給与合計金額, Me.退職合計件数, Me.退職合計金額, Me.合計件数, Me.合計金額, Me.ファイル識別番号, Me.作成者, Me.銀行センター確認コード, Me.処理状態, Me.種別コード})
        Me.odbg_sousin.DataSource = Me.odat_sousin
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.odbg_sousin.DefaultCellStyle = DataGridViewCellStyle2
        Me.odbg_sousin.Location = New System.Drawing.Point(34, 106)
        Me.odbg_sousin.MultiSelect = False
        Me.odbg_sousin.Name = "odbg_sousin"
        Me.odbg_sousin.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.WindowText
        Me.odbg_sousin.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.odbg_sousin.RowHeadersWidth = 25
        Me.odbg_sousin.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.odbg_sousin.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.odbg_sousin.RowTemplate.Height = 21
        Me.odbg_sousin.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.odbg_sousin.Size = New System.Drawing.Size(573, 269)
        Me.odbg_sousin.StandardTab = True
        Me.odbg_sousin.TabIndex = 3
        '
        'odat_sousin
        '
        '
        'ファイル内容
        '
        Me.ファイル内容.DataPropertyName = "ファイル内容"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.ファイル内容.DefaultCellStyle = DataGridViewCellStyle5
        Me.ファイル内容.HeaderText = "納付内容メモ"
        Me.ファイル内容.Name = "ファイル内容"
        Me.ファイル内容.ReadOnly = True
        Me.ファイル内容.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ファイル内容.Width = 180
        '
        '納付月分1
        '
        Me.納付月分1.DataPropertyName = "納付月分1"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.納付月分1.DefaultCellStyle = DataGridViewCellStyle6
        Me.納付月分1.HeaderText = "納付年月"
        Me.納付月分1.Name = "納付月分1"
        Me.納付月分1.ReadOnly = True
        Me.納付月分1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.納付月分1.Width = 78
        '
        '委託者名
        '
        Me.委託者名.DataPropertyName = "委託者名"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.委託者名.DefaultCellStyle = DataGridViewCellStyle7
        Me.委託者名.HeaderText = "納付委託者名"
        Me.委託者名.Name = "委託者名"
        Me.委託者名.ReadOnly = True
        Me.委託者名.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.委託者名.Width = 181
        '
        '委託者コード
        '
        Me.委託者コード.DataPropertyName = "委託者コード"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.委託者コード.DefaultCellStyle = DataGridViewCellStyle8
        Me.委託者コード.HeaderText = "会社コード"
        Me.委託者コード.Name = "委託者コード"
        Me.委託者コード.ReadOnly = True
        Me.委託者コード.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        '銀行コード
        '
        Me.銀行コード.DataPropertyName = "銀行コード"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.銀行コード.DefaultCellStyle = DataGridViewCellStyle9
        Me.銀行コード.HeaderText = "銀行ｺｰﾄﾞ"
        Me.銀行コード.Name = "銀行コード"
        Me.銀行コード.ReadOnly = True
        Me.銀行コード.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.銀行コード.Width = 86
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
        Me.銀行名.Width = 110
        '
        '支店コード
        '
        Me.支店コード.DataPropertyName = "支店コード"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.支店コード.DefaultCellStyle = DataGridViewCellStyle11
        Me.支店コード.HeaderText = "支店ｺｰﾄﾞ"
        Me.支店コード.Name = "支店コード"
        Me.支店コード.ReadOnly = True
        Me.支店コード.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.支店コード.Width = 86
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
        Me.支店名.Width = 144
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
        Me.内容.Width = 76
        '
        '口座番号
        '
        Me.口座番号.DataPropertyName = "口座番号"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.口座番号.DefaultCellStyle = DataGridViewCellStyle14
        Me.口座番号.HeaderText = "口座番号"
        Me.口座番号.Name = "口座番号"
        Me.口座番号.ReadOnly = True
        Me.口座番号.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.口座番号.Width = 78
        '
        '給与合計件数
        '
        Me.給与合計件数.DataPropertyName = "給与合計件数"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle15.Format = "#,##0件"
        DataGridViewCellStyle15.NullValue = "0件"
        Me.給与合計件数.DefaultCellStyle = DataGridViewCellStyle15
        Me.給与合計件数.HeaderText = "給与件数"
        Me.給与合計件数.Name = "給与合計件数"
        Me.給与合計件数.ReadOnly = True
        Me.給与合計件数.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.給与合計件数.Width = 117
        '
        '給与合計金額
        '
        Me.給与合計金額.DataPropertyName = "給与合計金額"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle16.Format = "#,##0円"
        DataGridViewCellStyle16.NullValue = "0円"
        Me.給与合計金額.DefaultCellStyle = DataGridViewCellStyle16
        Me.給与合計金額.HeaderText = "給与税額"
        Me.給与合計金額.Name = "給与合計金額"
        Me.給与合計金額.ReadOnly = True
        Me.給与合計金額.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.給与合計金額.Width = 157
        '
        '退職合計件数
        '
        Me.退職合計件数.DataPropertyName = "退職合計件数"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle17.Format = "#,##0件"
        DataGridViewCellStyle17.NullValue = "0件"
        Me.退職合計件数.DefaultCellStyle = DataGridViewCellStyle17
        Me.退職合計件数.HeaderText = "退職者件数"
        Me.退職合計件数.Name = "退職合計件数"
        Me.退職合計件数.ReadOnly = True
        Me.退職合計件数.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.退職合計件数.Width = 125
        '
        '退職合計金額
        '
        Me.退職合計金額.DataPropertyName = "退職合計金額"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle18.Format = "#,##0円"
        DataGridViewCellStyle18.NullValue = "0円"
        Me.退職合計金額.DefaultCellStyle = DataGridViewCellStyle18
        Me.退職合計金額.HeaderText = "退職者税額"
        Me.退職合計金額.Name = "退職合計金額"
        Me.退職合計金額.ReadOnly = True
        Me.退職合計金額.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.退職合計金額.Width = 157
        '
        '合計件数
        '
        Me.合計件数.DataPropertyName = "合計件数"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle19.Format = "#,##0件"
        DataGridViewCellStyle19.NullValue = "0件"
        Me.合計件数.DefaultCellStyle = DataGridViewCellStyle19
        Me.合計件数.HeaderText = "合計件数"
        Me.合計件数.Name = "合計件数"
        Me.合計件数.ReadOnly = True
        Me.合計件数.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.合計件数.Width = 117
        '
        '合計金額
        '
        Me.合計金額.DataPropertyName = "合計金額"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle20.Format = "#,##0円"
        DataGridViewCellStyle20.NullValue = "0円"
        Me.合計金額.DefaultCellStyle = DataGridViewCellStyle20
        Me.合計金額.HeaderText = "合計税額"
        Me.合計金額.Name = "合計金額"
        Me.合計金額.ReadOnly = True
        Me.合計金額.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.合計金額.Width = 185
        '
        'ファイル識別番号
        '
        Me.ファイル識別番号.DataPropertyName = "ファイル識別番号"
        Me.ファイル識別番号.HeaderText = "ファイル識別番号"
        Me.ファイル識別番号.Name = "ファイル識別番号"
        Me.ファイル識別番号.ReadOnly = True
        Me.ファイル識別番号.Visible = False
        '
        '作成者
        '
        Me.作成者.DataPropertyName = "作成者"
        Me.作成者.HeaderText = "作成者"
        Me.作成者.Name = "作成者"
        Me.作成者.ReadOnly = True
        Me.作成者.Visible = False
        '
        '銀行センター確認コード
        '
        Me.銀行センター確認コード.DataPropertyName = "銀行センター確認コード"
        Me.銀行センター確認コード.HeaderText = "銀行センター確認コード"
        Me.銀行センター確認コード.Name = "銀行センター確認コード"
        Me.銀行センター確認コード.ReadOnly = True
        Me.銀行センター確認コード.Visible = False
        '
        '処理状態
        '
        Me.処理状態.DataPropertyName = "処理状態"
        Me.処理状態.HeaderText = "処理状態"
        Me.処理状態.Name = "処理状態"
        Me.処理状態.ReadOnly = True
        Me.処理状態.Visible = False
        '
        '種別コード
        '
        Me.種別コード.DataPropertyName = "種別コード"
        Me.種別コード.HeaderText = "種別コード"
        Me.種別コード.Name = "種別コード"
        Me.種別コード.ReadOnly = True
        Me.種別コード.Visible = False
        '
        'FM_SIS05
        '
        Me.AcceptButton = Me.ocsc_toolButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(632, 416)
        Me.Controls.Add(Me.odbg_sousin)
        Me.Controls.Add(Me.ocsc_toolButton)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.Label2_0)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(10, 120)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FM_SIS05"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "個人地方税：納付データ送信結果"
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.odbg_sousin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.odat_sousin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents odbg_sousin As System.Windows.Forms.DataGridView
    Friend WithEvents odat_sousin As System.Windows.Forms.BindingSource
    Friend WithEvents ファイル内容 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 納付月分1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 委託者名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 委託者コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 銀行コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 銀行名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 支店コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 支店名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 内容 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 口座番号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 給与合計件数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 給与合計金額 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 退職合計件数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 退職合計金額 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 合計件数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 合計金額 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ファイル識別番号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 作成者 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 銀行センター確認コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 処理状態 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 種別コード As System.Windows.Forms.DataGridViewTextBoxColumn
#End Region
End Class
