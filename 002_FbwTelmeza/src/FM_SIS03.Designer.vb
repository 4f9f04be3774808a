<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FM_SIS03
    Inherits PCBank.FBWCommon.BaseForm
#Region "Windows フォーム デザイナで生成されたコード "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'この呼び出しは，Windows フォーム デザイナで必要です．
        InitializeComponent()
    End Sub
    'Form はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub
    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Private ADOBind_odat_SIS31 As Microsoft.VisualBasic.Compatibility.VB6.MBindingCollection
    Public WithEvents ocsc_toolButton_0 As System.Windows.Forms.Button
    Public WithEvents Picture1 As System.Windows.Forms.PictureBox
    Public WithEvents Label1 As PCBank.FBWCommon.Controls.ftrLabel
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    Friend WithEvents odbg_SIS31 As System.Windows.Forms.DataGridView
    Friend WithEvents odat_SIS31 As System.Windows.Forms.BindingSource
    Friend WithEvents 市町村コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 市町村名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 指定番号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 内容 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 給与件数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 給与金額 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 退職者件数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 退職者金額 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 人員 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 市町村民税 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 都道府県民税 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 合計件数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 合計金額 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ファイル識別番号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents データ区分２ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 市町村名漢字 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 市町村名カナ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 給与所得者異動コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 支払金額 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 明細作成日 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 通番 As System.Windows.Forms.DataGridViewTextBoxColumn
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FM_SIS03))
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ocsc_toolButton_0 = New System.Windows.Forms.Button()
        Me.Picture1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.odbg_SIS31 = New System.Windows.Forms.DataGridView()
        Me.odat_SIS31 = New System.Windows.Forms.BindingSource(Me.components)
        Me.市町村コード = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.市町村名 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.指定番号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.内容 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.給与件数 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.給与金額 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.退職者件数 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.退職者金額 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.人員 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.市町村民税 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.都道府県民税 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.合計件数 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.合計金額 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ファイル識別番号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.データ区分２ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.市町村名漢字 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.市町村名カナ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.給与所得者異動コード = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.支払金額 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.明細作成日 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.通番 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.odbg_SIS31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.odat_SIS31, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ocsc_toolButton_0
        '
        Me.ocsc_toolButton_0.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_toolButton_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_toolButton_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_toolButton_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_toolButton_0.Image = CType(resources.GetObject("ocsc_toolButton_0.Image"), System.Drawing.Image)
        Me.ocsc_toolButton_0.Location = New System.Drawing.Point(570, 0)
        Me.ocsc_toolButton_0.Name = "ocsc_toolButton_0"
        Me.ocsc_toolButton_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_toolButton_0.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_toolButton_0.TabIndex = 2
        Me.ocsc_toolButton_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_toolButton_0, "戻る")
        Me.ocsc_toolButton_0.UseVisualStyleBackColor = False
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.Enabled = False
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(32, 96)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(545, 257)
        Me.Picture1.TabIndex = 3
        Me.Picture1.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(38, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(216, 25)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "納付先明細（一覧）"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'odbg_SIS31
        '
        Me.odbg_SIS31.AllowUserToAddRows = False
        Me.odbg_SIS31.AllowUserToDeleteRows = False
        Me.odbg_SIS31.AllowUserToResizeRows = False
        Me.odbg_SIS31.AutoGenerateColumns = False
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.odbg_SIS31.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.odbg_SIS31.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.odbg_SIS31.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.市町村コード, Me.市町村名, Me.指定番号, Me.内容, Me.給与件数, Me.給与金額, Me.退職者件数, Me.退職者金額, Me.人員, Me.市町村民税, Me.都道府県民税, Me.合計件数, Me.合計金額, Me.ファイル識別番号, Me.ID, Me.データ区分２, Me.市町村名漢字, Me.市町村名カナ, Me.給与所得者異動コード, Me.支払金額, Me.明細作成日, Me.通番})
        Me.odbg_SIS31.DataSource = Me.odat_SIS31
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle19.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.odbg_SIS31.DefaultCellStyle = DataGridViewCellStyle19
        Me.odbg_SIS31.Location = New System.Drawing.Point(43, 105)
        Me.odbg_SIS31.Name = "odbg_SIS31"
        Me.odbg_SIS31.ReadOnly = True
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle20.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.WindowText
        Me.odbg_SIS31.RowHeadersDefaultCellStyle = DataGridViewCellStyle20
        Me.odbg_SIS31.RowHeadersWidth = 25
        Me.odbg_SIS31.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle22.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.odbg_SIS31.RowsDefaultCellStyle = DataGridViewCellStyle22
        Me.odbg_SIS31.RowTemplate.Height = 21
        Me.odbg_SIS31.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.odbg_SIS31.Size = New System.Drawing.Size(525, 237)
        Me.odbg_SIS31.StandardTab = True
        Me.odbg_SIS31.TabIndex = 1
        '
        '市町村コード
        '
        Me.市町村コード.DataPropertyName = "市町村コード"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle5.Format = "0#####"
        Me.市町村コード.DefaultCellStyle = DataGridViewCellStyle5
        Me.市町村コード.HeaderText = "市町村コード"
        Me.市町村コード.Name = "市町村コード"
        Me.市町村コード.ReadOnly = True
        Me.市町村コード.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.市町村コード.Width = 115
        '
        '市町村名
        '
        Me.市町村名.DataPropertyName = "市町村名"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.市町村名.DefaultCellStyle = DataGridViewCellStyle8
        Me.市町村名.HeaderText = "市町村名"
        Me.市町村名.Name = "市町村名"
        Me.市町村名.ReadOnly = True
        Me.市町村名.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.市町村名.Width = 155
        '
        '指定番号
        '
        Me.指定番号.DataPropertyName = "指定番号"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.指定番号.DefaultCellStyle = DataGridViewCellStyle9
        Me.指定番号.HeaderText = "指定番号"
        Me.指定番号.Name = "指定番号"
        Me.指定番号.ReadOnly = True
        Me.指定番号.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.指定番号.Width = 185
        '
        '内容
        '
        Me.内容.DataPropertyName = "内容"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.内容.DefaultCellStyle = DataGridViewCellStyle10
        Me.内容.HeaderText = "異動"
        Me.内容.Name = "内容"
        Me.内容.ReadOnly = True
        Me.内容.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        '給与件数
        '
        Me.給与件数.DataPropertyName = "給与件数"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle11.Format = "#,##0件"
        DataGridViewCellStyle11.NullValue = "0件"
        Me.給与件数.DefaultCellStyle = DataGridViewCellStyle11
        Me.給与件数.HeaderText = "給与件数"
        Me.給与件数.Name = "給与件数"
        Me.給与件数.ReadOnly = True
        Me.給与件数.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.給与件数.Width = 101
        '
        '給与金額
        '
        Me.給与金額.DataPropertyName = "給与金額"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle12.Format = "#,##0円"
        DataGridViewCellStyle12.NullValue = "0円"
        Me.給与金額.DefaultCellStyle = DataGridViewCellStyle12
        Me.給与金額.HeaderText = "給与税額"
        Me.給与金額.Name = "給与金額"
        Me.給与金額.ReadOnly = True
        Me.給与金額.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.給与金額.Width = 168
        '
        '退職者件数
        '
        Me.退職者件数.DataPropertyName = "退職者件数"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle13.Format = "#,##0件"
        DataGridViewCellStyle13.NullValue = "0件"
        Me.退職者件数.DefaultCellStyle = DataGridViewCellStyle13
        Me.退職者件数.HeaderText = "退職者件数"
        Me.退職者件数.Name = "退職者件数"
        Me.退職者件数.ReadOnly = True
        Me.退職者件数.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.退職者件数.Width = 101
        '
        '退職者金額
        '
        Me.退職者金額.DataPropertyName = "退職者金額"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle14.Format = "#,##0円"
        DataGridViewCellStyle14.NullValue = "0円"
        Me.退職者金額.DefaultCellStyle = DataGridViewCellStyle14
        Me.退職者金額.HeaderText = "退職者税額"
        Me.退職者金額.Name = "退職者金額"
        Me.退職者金額.ReadOnly = True
        Me.退職者金額.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.退職者金額.Width = 185
        '
        '人員
        '
        Me.人員.DataPropertyName = "人員"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle15.Format = "#,##0件"
        DataGridViewCellStyle15.NullValue = "0件"
        Me.人員.DefaultCellStyle = DataGridViewCellStyle15
        Me.人員.HeaderText = "人員(退職者件数)"
        Me.人員.Name = "人員"
        Me.人員.ReadOnly = True
        Me.人員.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.人員.Width = 149
        '
        '市町村民税
        '
        Me.市町村民税.DataPropertyName = "市町村民税"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle16.Format = "#,##0円"
        DataGridViewCellStyle16.NullValue = "0円"
        Me.市町村民税.DefaultCellStyle = DataGridViewCellStyle16
        Me.市町村民税.HeaderText = "市町村民税"
        Me.市町村民税.Name = "市町村民税"
        Me.市町村民税.ReadOnly = True
        Me.市町村民税.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.市町村民税.Width = 174
        '
        '都道府県民税
        '
        Me.都道府県民税.DataPropertyName = "都道府県民税"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle17.Format = "#,##0円"
        DataGridViewCellStyle17.NullValue = "0円"
        Me.都道府県民税.DefaultCellStyle = DataGridViewCellStyle17
        Me.都道府県民税.HeaderText = "道府県民税"
        Me.都道府県民税.Name = "都道府県民税"
        Me.都道府県民税.ReadOnly = True
        Me.都道府県民税.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.都道府県民税.Width = 185
        '
        '合計件数
        '
        Me.合計件数.DataPropertyName = "合計件数"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle6.Format = "#,##0件"
        DataGridViewCellStyle6.NullValue = "0件"
        Me.合計件数.DefaultCellStyle = DataGridViewCellStyle6
        Me.合計件数.HeaderText = "合計件数"
        Me.合計件数.Name = "合計件数"
        Me.合計件数.ReadOnly = True
        Me.合計件数.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.合計件数.Width = 109
        '
        '合計金額
        '
        Me.合計金額.DataPropertyName = "合計金額"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle7.Format = "#,##0円"
        DataGridViewCellStyle7.NullValue = "0円"
        Me.合計金額.DefaultCellStyle = DataGridViewCellStyle7
        Me.合計金額.HeaderText = "合計税額"
        Me.合計金額.Name = "合計金額"
        Me.合計金額.ReadOnly = True
        Me.合計金額.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.合計金額.Width = 169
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
        'データ区分２
        '
        Me.データ区分２.DataPropertyName = "データ区分２"
        Me.データ区分２.HeaderText = "データ区分２"
        Me.データ区分２.Name = "データ区分２"
        Me.データ区分２.ReadOnly = True
        Me.データ区分２.Visible = False
        '
        '市町村名漢字
        '
        Me.市町村名漢字.DataPropertyName = "市町村名漢字"
        Me.市町村名漢字.HeaderText = "市町村名漢字"
        Me.市町村名漢字.Name = "市町村名漢字"
        Me.市町村名漢字.ReadOnly = True
        Me.市町村名漢字.Visible = False
        '
        '市町村名カナ
        '
        Me.市町村名カナ.DataPropertyName = "市町村名カナ"
        Me.市町村名カナ.HeaderText = "市町村名カナ"
        Me.市町村名カナ.Name = "市町村名カナ"
        Me.市町村名カナ.ReadOnly = True
        Me.市町村名カナ.Visible = False
        '
        '給与所得者異動コード
        '
        Me.給与所得者異動コード.DataPropertyName = "給与所得者異動コード"
        Me.給与所得者異動コード.HeaderText = "給与所得者異動コード"
        Me.給与所得者異動コード.Name = "給与所得者異動コード"
        Me.給与所得者異動コード.ReadOnly = True
        Me.給与所得者異動コード.Visible = False
        '
        '支払金額
        '
        Me.支払金額.DataPropertyName = "支払金額"
        Me.支払金額.HeaderText = "支払金額"
        Me.支払金額.Name = "支払金額"
        Me.支払金額.ReadOnly = True
        Me.支払金額.Visible = False
        '
        '明細作成日
        '
        Me.明細作成日.DataPropertyName = "明細作成日"
        Me.明細作成日.HeaderText = "明細作成日"
        Me.明細作成日.Name = "明細作成日"
        Me.明細作成日.ReadOnly = True
        Me.明細作成日.Visible = False
        '
        '通番
        '
        Me.通番.DataPropertyName = "通番"
        Me.通番.HeaderText = "通番"
        Me.通番.Name = "通番"
        Me.通番.ReadOnly = True
        Me.通番.Visible = False
        '
        'FM_SIS03
        '
        Me.AcceptButton = Me.ocsc_toolButton_0
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(607, 369)
        Me.Controls.Add(Me.odbg_SIS31)
        Me.Controls.Add(Me.ocsc_toolButton_0)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(34, 148)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FM_SIS03"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "個人地方税：納付先明細（一覧）"
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.odbg_SIS31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.odat_SIS31, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
