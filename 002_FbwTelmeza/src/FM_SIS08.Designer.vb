Imports PCBank.FBWCommon

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FM_SIS08
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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
	Private ADOBind_odat_HTTbl As Microsoft.VisualBasic.Compatibility.VB6.MBindingCollection
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
    Public WithEvents olbl_TensoSya As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_6 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label1 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Atesaki As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_1 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_HokanDate As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Status As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_MemoTitle As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Memo As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_4 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_SakuseiSya As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_TheDayTitle As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_CountTitle As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_TheDay As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Count As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_7 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Kingaku As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_8 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_2 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_3 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Comment As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_5 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_KingakuTitle As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents ofra As System.Windows.Forms.GroupBox
    Public WithEvents opic_Ichiran As System.Windows.Forms.Panel
    Public WithEvents ocmd_ToolButton_1 As System.Windows.Forms.Button
    Public WithEvents ocmd_ToolButton_0 As System.Windows.Forms.Button
    Public WithEvents olbl_Title_1 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_0 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Title_0 As PCBank.FBWCommon.Controls.ftrLabel
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FM_SIS08))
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
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.ocmd_ToolButton_1 = New System.Windows.Forms.Button
		Me.ocmd_ToolButton_0 = New System.Windows.Forms.Button
		Me.ofra = New System.Windows.Forms.GroupBox
		Me.olbl_TheDay = New PCBank.FBWCommon.Controls.ftrLabel
		Me.olbl_TensoSya = New PCBank.FBWCommon.Controls.ftrLabel
		Me.olbl_6 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label1 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.olbl_Atesaki = New PCBank.FBWCommon.Controls.ftrLabel
		Me.olbl_HokanDate = New PCBank.FBWCommon.Controls.ftrLabel
		Me.olbl_Status = New PCBank.FBWCommon.Controls.ftrLabel
		Me.olbl_MemoTitle = New PCBank.FBWCommon.Controls.ftrLabel
		Me.olbl_Memo = New PCBank.FBWCommon.Controls.ftrLabel
		Me.olbl_SakuseiSya = New PCBank.FBWCommon.Controls.ftrLabel
		Me.olbl_Count = New PCBank.FBWCommon.Controls.ftrLabel
		Me.olbl_7 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.olbl_Kingaku = New PCBank.FBWCommon.Controls.ftrLabel
		Me.olbl_8 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.olbl_2 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.olbl_3 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.olbl_Comment = New PCBank.FBWCommon.Controls.ftrLabel
		Me.olbl_5 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.olbl_KingakuTitle = New PCBank.FBWCommon.Controls.ftrLabel
		Me.olbl_1 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.olbl_CountTitle = New PCBank.FBWCommon.Controls.ftrLabel
		Me.olbl_4 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.olbl_TheDayTitle = New PCBank.FBWCommon.Controls.ftrLabel
		Me.opic_Ichiran = New System.Windows.Forms.Panel
		Me.odbg_Ichiran = New System.Windows.Forms.DataGridView
		Me.内容 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.取組日表示用 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.ファイル内容 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.件数 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.金額 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.作成者 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.転送日時表示用 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.転送メモ宛先 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.転送メモ転送者 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.転送メモコメント = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.CS処理状態内容 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.ファイル識別番号 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.転送日 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.転送時刻 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.odat_HTTbl = New System.Windows.Forms.BindingSource(Me.components)
		Me.olbl_Title_1 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.olbl_0 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.olbl_Title_0 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.ofra.SuspendLayout()
		Me.opic_Ichiran.SuspendLayout()
		CType(Me.odbg_Ichiran, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.odat_HTTbl, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'ocmd_ToolButton_1
		'
		Me.ocmd_ToolButton_1.BackColor = System.Drawing.SystemColors.Control
		Me.ocmd_ToolButton_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocmd_ToolButton_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ocmd_ToolButton_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ocmd_ToolButton_1.Image = CType(resources.GetObject("ocmd_ToolButton_1.Image"), System.Drawing.Image)
		Me.ocmd_ToolButton_1.Location = New System.Drawing.Point(490, 0)
		Me.ocmd_ToolButton_1.Name = "ocmd_ToolButton_1"
		Me.ocmd_ToolButton_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocmd_ToolButton_1.Size = New System.Drawing.Size(35, 35)
		Me.ocmd_ToolButton_1.TabIndex = 2
		Me.ocmd_ToolButton_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.ToolTip1.SetToolTip(Me.ocmd_ToolButton_1, "キャンセル")
		Me.ocmd_ToolButton_1.UseVisualStyleBackColor = False
		'
		'ocmd_ToolButton_0
		'
		Me.ocmd_ToolButton_0.BackColor = System.Drawing.SystemColors.Control
		Me.ocmd_ToolButton_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocmd_ToolButton_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ocmd_ToolButton_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ocmd_ToolButton_0.Image = CType(resources.GetObject("ocmd_ToolButton_0.Image"), System.Drawing.Image)
		Me.ocmd_ToolButton_0.Location = New System.Drawing.Point(455, 0)
		Me.ocmd_ToolButton_0.Name = "ocmd_ToolButton_0"
		Me.ocmd_ToolButton_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocmd_ToolButton_0.Size = New System.Drawing.Size(35, 35)
		Me.ocmd_ToolButton_0.TabIndex = 1
		Me.ocmd_ToolButton_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.ToolTip1.SetToolTip(Me.ocmd_ToolButton_0, "ＯＫ")
		Me.ocmd_ToolButton_0.UseVisualStyleBackColor = False
		'
		'ofra
		'
		Me.ofra.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.ofra.Controls.Add(Me.olbl_TheDay)
		Me.ofra.Controls.Add(Me.olbl_TensoSya)
		Me.ofra.Controls.Add(Me.olbl_6)
		Me.ofra.Controls.Add(Me.Label1)
		Me.ofra.Controls.Add(Me.olbl_Atesaki)
		Me.ofra.Controls.Add(Me.olbl_HokanDate)
		Me.ofra.Controls.Add(Me.olbl_Status)
		Me.ofra.Controls.Add(Me.olbl_MemoTitle)
		Me.ofra.Controls.Add(Me.olbl_Memo)
		Me.ofra.Controls.Add(Me.olbl_SakuseiSya)
		Me.ofra.Controls.Add(Me.olbl_Count)
		Me.ofra.Controls.Add(Me.olbl_7)
		Me.ofra.Controls.Add(Me.olbl_Kingaku)
		Me.ofra.Controls.Add(Me.olbl_8)
		Me.ofra.Controls.Add(Me.olbl_2)
		Me.ofra.Controls.Add(Me.olbl_3)
		Me.ofra.Controls.Add(Me.olbl_Comment)
		Me.ofra.Controls.Add(Me.olbl_5)
		Me.ofra.Controls.Add(Me.olbl_KingakuTitle)
		Me.ofra.Controls.Add(Me.olbl_1)
		Me.ofra.Controls.Add(Me.olbl_CountTitle)
		Me.ofra.Controls.Add(Me.olbl_4)
		Me.ofra.Controls.Add(Me.olbl_TheDayTitle)
		Me.ofra.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.ofra.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ofra.ForeColor = System.Drawing.Color.Black
		Me.ofra.Location = New System.Drawing.Point(4, 204)
		Me.ofra.Name = "ofra"
		Me.ofra.Padding = New System.Windows.Forms.Padding(0)
		Me.ofra.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ofra.Size = New System.Drawing.Size(517, 165)
		Me.ofra.TabIndex = 6
		Me.ofra.TabStop = False
		Me.ofra.Text = " 詳細 "
		'
		'olbl_TheDay
		'
		Me.olbl_TheDay.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.olbl_TheDay.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_TheDay.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_TheDay.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_TheDay.ForeColor = System.Drawing.Color.Black
		Me.olbl_TheDay.Location = New System.Drawing.Point(74, 42)
		Me.olbl_TheDay.Name = "olbl_TheDay"
		Me.olbl_TheDay.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_TheDay.Size = New System.Drawing.Size(75, 21)
		Me.olbl_TheDay.TabIndex = 13
		Me.olbl_TheDay.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'olbl_TensoSya
		'
		Me.olbl_TensoSya.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.olbl_TensoSya.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_TensoSya.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_TensoSya.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_TensoSya.ForeColor = System.Drawing.Color.Black
		Me.olbl_TensoSya.Location = New System.Drawing.Point(252, 114)
		Me.olbl_TensoSya.Name = "olbl_TensoSya"
		Me.olbl_TensoSya.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_TensoSya.Size = New System.Drawing.Size(259, 21)
		Me.olbl_TensoSya.TabIndex = 30
		'
		'olbl_6
		'
		Me.olbl_6.BackColor = System.Drawing.Color.Transparent
		Me.olbl_6.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_6.ForeColor = System.Drawing.Color.Black
		Me.olbl_6.Location = New System.Drawing.Point(178, 116)
		Me.olbl_6.Name = "olbl_6"
		Me.olbl_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_6.Size = New System.Drawing.Size(68, 15)
		Me.olbl_6.TabIndex = 29
		Me.olbl_6.Text = "転送者"
		Me.olbl_6.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label1.ForeColor = System.Drawing.Color.Black
		Me.Label1.Location = New System.Drawing.Point(74, 114)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(60, 21)
		Me.Label1.TabIndex = 28
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'olbl_Atesaki
		'
		Me.olbl_Atesaki.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.olbl_Atesaki.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_Atesaki.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_Atesaki.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_Atesaki.ForeColor = System.Drawing.Color.Black
		Me.olbl_Atesaki.Location = New System.Drawing.Point(252, 90)
		Me.olbl_Atesaki.Name = "olbl_Atesaki"
		Me.olbl_Atesaki.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_Atesaki.Size = New System.Drawing.Size(259, 21)
		Me.olbl_Atesaki.TabIndex = 25
		'
		'olbl_HokanDate
		'
		Me.olbl_HokanDate.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.olbl_HokanDate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_HokanDate.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_HokanDate.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_HokanDate.ForeColor = System.Drawing.Color.Black
		Me.olbl_HokanDate.Location = New System.Drawing.Point(74, 90)
		Me.olbl_HokanDate.Name = "olbl_HokanDate"
		Me.olbl_HokanDate.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_HokanDate.Size = New System.Drawing.Size(100, 21)
		Me.olbl_HokanDate.TabIndex = 23
		Me.olbl_HokanDate.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'olbl_Status
		'
		Me.olbl_Status.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.olbl_Status.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_Status.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_Status.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_Status.ForeColor = System.Drawing.Color.Black
		Me.olbl_Status.Location = New System.Drawing.Point(74, 18)
		Me.olbl_Status.Name = "olbl_Status"
		Me.olbl_Status.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_Status.Size = New System.Drawing.Size(68, 21)
		Me.olbl_Status.TabIndex = 22
		Me.olbl_Status.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'olbl_MemoTitle
		'
		Me.olbl_MemoTitle.BackColor = System.Drawing.Color.Transparent
		Me.olbl_MemoTitle.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_MemoTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_MemoTitle.ForeColor = System.Drawing.Color.Black
		Me.olbl_MemoTitle.Location = New System.Drawing.Point(138, 44)
		Me.olbl_MemoTitle.Name = "olbl_MemoTitle"
		Me.olbl_MemoTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_MemoTitle.Size = New System.Drawing.Size(109, 17)
		Me.olbl_MemoTitle.TabIndex = 21
		Me.olbl_MemoTitle.Text = "メモ"
		Me.olbl_MemoTitle.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'olbl_Memo
		'
		Me.olbl_Memo.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.olbl_Memo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_Memo.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_Memo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_Memo.ForeColor = System.Drawing.Color.Black
		Me.olbl_Memo.Location = New System.Drawing.Point(252, 42)
		Me.olbl_Memo.Name = "olbl_Memo"
		Me.olbl_Memo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_Memo.Size = New System.Drawing.Size(180, 21)
		Me.olbl_Memo.TabIndex = 20
		'
		'olbl_SakuseiSya
		'
		Me.olbl_SakuseiSya.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.olbl_SakuseiSya.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_SakuseiSya.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_SakuseiSya.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_SakuseiSya.ForeColor = System.Drawing.Color.Black
		Me.olbl_SakuseiSya.Location = New System.Drawing.Point(252, 18)
		Me.olbl_SakuseiSya.Name = "olbl_SakuseiSya"
		Me.olbl_SakuseiSya.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_SakuseiSya.Size = New System.Drawing.Size(259, 21)
		Me.olbl_SakuseiSya.TabIndex = 17
		'
		'olbl_Count
		'
		Me.olbl_Count.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.olbl_Count.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_Count.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_Count.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_Count.ForeColor = System.Drawing.Color.Black
		Me.olbl_Count.Location = New System.Drawing.Point(74, 66)
		Me.olbl_Count.Name = "olbl_Count"
		Me.olbl_Count.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_Count.Size = New System.Drawing.Size(77, 21)
		Me.olbl_Count.TabIndex = 12
		Me.olbl_Count.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'olbl_7
		'
		Me.olbl_7.BackColor = System.Drawing.Color.Transparent
		Me.olbl_7.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_7.ForeColor = System.Drawing.Color.Black
		Me.olbl_7.Location = New System.Drawing.Point(154, 68)
		Me.olbl_7.Name = "olbl_7"
		Me.olbl_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_7.Size = New System.Drawing.Size(24, 15)
		Me.olbl_7.TabIndex = 11
		Me.olbl_7.Text = "件"
		'
		'olbl_Kingaku
		'
		Me.olbl_Kingaku.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.olbl_Kingaku.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_Kingaku.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_Kingaku.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_Kingaku.ForeColor = System.Drawing.Color.Black
		Me.olbl_Kingaku.Location = New System.Drawing.Point(252, 66)
		Me.olbl_Kingaku.Name = "olbl_Kingaku"
		Me.olbl_Kingaku.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_Kingaku.Size = New System.Drawing.Size(146, 21)
		Me.olbl_Kingaku.TabIndex = 10
		Me.olbl_Kingaku.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'olbl_8
		'
		Me.olbl_8.BackColor = System.Drawing.Color.Transparent
		Me.olbl_8.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_8.ForeColor = System.Drawing.Color.Black
		Me.olbl_8.Location = New System.Drawing.Point(400, 68)
		Me.olbl_8.Name = "olbl_8"
		Me.olbl_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_8.Size = New System.Drawing.Size(28, 15)
		Me.olbl_8.TabIndex = 9
		Me.olbl_8.Text = "円"
		'
		'olbl_2
		'
		Me.olbl_2.BackColor = System.Drawing.Color.Transparent
		Me.olbl_2.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_2.ForeColor = System.Drawing.Color.Black
		Me.olbl_2.Location = New System.Drawing.Point(178, 92)
		Me.olbl_2.Name = "olbl_2"
		Me.olbl_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_2.Size = New System.Drawing.Size(68, 15)
		Me.olbl_2.TabIndex = 8
		Me.olbl_2.Text = "宛先"
		Me.olbl_2.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'olbl_3
		'
		Me.olbl_3.BackColor = System.Drawing.Color.Transparent
		Me.olbl_3.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_3.ForeColor = System.Drawing.Color.Black
		Me.olbl_3.Location = New System.Drawing.Point(178, 140)
		Me.olbl_3.Name = "olbl_3"
		Me.olbl_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_3.Size = New System.Drawing.Size(68, 15)
		Me.olbl_3.TabIndex = 7
		Me.olbl_3.Text = "コメント"
		Me.olbl_3.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'olbl_Comment
		'
		Me.olbl_Comment.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.olbl_Comment.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_Comment.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_Comment.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_Comment.ForeColor = System.Drawing.Color.Black
		Me.olbl_Comment.Location = New System.Drawing.Point(252, 138)
		Me.olbl_Comment.Name = "olbl_Comment"
		Me.olbl_Comment.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_Comment.Size = New System.Drawing.Size(259, 21)
		Me.olbl_Comment.TabIndex = 26
		'
		'olbl_5
		'
		Me.olbl_5.BackColor = System.Drawing.Color.Transparent
		Me.olbl_5.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_5.ForeColor = System.Drawing.Color.Black
		Me.olbl_5.Location = New System.Drawing.Point(178, 20)
		Me.olbl_5.Name = "olbl_5"
		Me.olbl_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_5.Size = New System.Drawing.Size(68, 15)
		Me.olbl_5.TabIndex = 18
		Me.olbl_5.Text = "作成者"
		Me.olbl_5.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'olbl_KingakuTitle
		'
		Me.olbl_KingakuTitle.BackColor = System.Drawing.Color.Transparent
		Me.olbl_KingakuTitle.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_KingakuTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_KingakuTitle.ForeColor = System.Drawing.Color.Black
		Me.olbl_KingakuTitle.Location = New System.Drawing.Point(178, 68)
		Me.olbl_KingakuTitle.Name = "olbl_KingakuTitle"
		Me.olbl_KingakuTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_KingakuTitle.Size = New System.Drawing.Size(68, 15)
		Me.olbl_KingakuTitle.TabIndex = 14
		Me.olbl_KingakuTitle.Text = "金額"
		Me.olbl_KingakuTitle.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'olbl_1
		'
		Me.olbl_1.AutoSize = True
		Me.olbl_1.BackColor = System.Drawing.Color.Transparent
		Me.olbl_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_1.ForeColor = System.Drawing.Color.Black
		Me.olbl_1.Location = New System.Drawing.Point(3, 92)
		Me.olbl_1.Name = "olbl_1"
		Me.olbl_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_1.Size = New System.Drawing.Size(71, 15)
		Me.olbl_1.TabIndex = 24
		Me.olbl_1.Text = "転送日時"
		Me.olbl_1.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'olbl_CountTitle
		'
		Me.olbl_CountTitle.AutoSize = True
		Me.olbl_CountTitle.BackColor = System.Drawing.Color.Transparent
		Me.olbl_CountTitle.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_CountTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_CountTitle.ForeColor = System.Drawing.Color.Black
		Me.olbl_CountTitle.Location = New System.Drawing.Point(3, 68)
		Me.olbl_CountTitle.Name = "olbl_CountTitle"
		Me.olbl_CountTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_CountTitle.Size = New System.Drawing.Size(71, 15)
		Me.olbl_CountTitle.TabIndex = 15
		Me.olbl_CountTitle.Text = "送信件数"
		Me.olbl_CountTitle.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'olbl_4
		'
		Me.olbl_4.BackColor = System.Drawing.Color.Transparent
		Me.olbl_4.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_4.ForeColor = System.Drawing.Color.Black
		Me.olbl_4.Location = New System.Drawing.Point(8, 20)
		Me.olbl_4.Name = "olbl_4"
		Me.olbl_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_4.Size = New System.Drawing.Size(60, 15)
		Me.olbl_4.TabIndex = 19
		Me.olbl_4.Text = "状態"
		Me.olbl_4.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'olbl_TheDayTitle
		'
		Me.olbl_TheDayTitle.AutoSize = True
		Me.olbl_TheDayTitle.BackColor = System.Drawing.Color.Transparent
		Me.olbl_TheDayTitle.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_TheDayTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_TheDayTitle.ForeColor = System.Drawing.Color.Black
		Me.olbl_TheDayTitle.Location = New System.Drawing.Point(3, 44)
		Me.olbl_TheDayTitle.Name = "olbl_TheDayTitle"
		Me.olbl_TheDayTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_TheDayTitle.Size = New System.Drawing.Size(71, 15)
		Me.olbl_TheDayTitle.TabIndex = 16
		Me.olbl_TheDayTitle.Text = "納付期限"
		Me.olbl_TheDayTitle.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'opic_Ichiran
		'
		Me.opic_Ichiran.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.opic_Ichiran.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.opic_Ichiran.Controls.Add(Me.odbg_Ichiran)
		Me.opic_Ichiran.Cursor = System.Windows.Forms.Cursors.Default
		Me.opic_Ichiran.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opic_Ichiran.Location = New System.Drawing.Point(4, 72)
		Me.opic_Ichiran.Name = "opic_Ichiran"
		Me.opic_Ichiran.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.opic_Ichiran.Size = New System.Drawing.Size(517, 129)
		Me.opic_Ichiran.TabIndex = 0
		'
		'odbg_Ichiran
		'
		Me.odbg_Ichiran.AllowUserToAddRows = False
		Me.odbg_Ichiran.AllowUserToDeleteRows = False
		Me.odbg_Ichiran.AllowUserToResizeRows = False
		Me.odbg_Ichiran.AutoGenerateColumns = False
		DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
		DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.odbg_Ichiran.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
		Me.odbg_Ichiran.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		Me.odbg_Ichiran.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.内容, Me.取組日表示用, Me.ファイル内容, Me.件数, Me.金額, Me.作成者, Me.転送日時表示用, Me.転送メモ宛先, Me.転送メモ転送者, Me.転送メモコメント, Me.CS処理状態内容, Me.ファイル識別番号, Me.転送日, Me.転送時刻})
		Me.odbg_Ichiran.DataSource = Me.odat_HTTbl
		DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
		DataGridViewCellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
		DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.odbg_Ichiran.DefaultCellStyle = DataGridViewCellStyle2
		Me.odbg_Ichiran.Location = New System.Drawing.Point(1, 3)
		Me.odbg_Ichiran.Name = "odbg_Ichiran"
		Me.odbg_Ichiran.ReadOnly = True
		DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
		DataGridViewCellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Control
		DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.odbg_Ichiran.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
		Me.odbg_Ichiran.RowHeadersWidth = 25
		Me.odbg_Ichiran.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
		DataGridViewCellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.odbg_Ichiran.RowsDefaultCellStyle = DataGridViewCellStyle4
		Me.odbg_Ichiran.RowTemplate.Height = 21
		Me.odbg_Ichiran.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
		Me.odbg_Ichiran.Size = New System.Drawing.Size(507, 119)
		Me.odbg_Ichiran.StandardTab = True
		Me.odbg_Ichiran.TabIndex = 0
		'
		'内容
		'
		Me.内容.DataPropertyName = "内容"
		DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
		Me.内容.DefaultCellStyle = DataGridViewCellStyle5
		Me.内容.HeaderText = "状態"
		Me.内容.Name = "内容"
		Me.内容.ReadOnly = True
		Me.内容.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.内容.Width = 70
		'
		'取組日表示用
		'
		Me.取組日表示用.DataPropertyName = "取組日・表示用"
		DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
		Me.取組日表示用.DefaultCellStyle = DataGridViewCellStyle6
		Me.取組日表示用.HeaderText = "納付期限"
		Me.取組日表示用.Name = "取組日表示用"
		Me.取組日表示用.ReadOnly = True
		Me.取組日表示用.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.取組日表示用.Width = 78
		'
		'ファイル内容
		'
		Me.ファイル内容.DataPropertyName = "ファイル内容"
		DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
		Me.ファイル内容.DefaultCellStyle = DataGridViewCellStyle7
		Me.ファイル内容.HeaderText = "納付内容メモ"
		Me.ファイル内容.Name = "ファイル内容"
		Me.ファイル内容.ReadOnly = True
		Me.ファイル内容.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.ファイル内容.Width = 115
		'
		'件数
		'
		Me.件数.DataPropertyName = "件数"
		DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
		DataGridViewCellStyle8.Format = "#,##0件"
		DataGridViewCellStyle8.NullValue = "0件"
		Me.件数.DefaultCellStyle = DataGridViewCellStyle8
		Me.件数.HeaderText = "送信件数"
		Me.件数.Name = "件数"
		Me.件数.ReadOnly = True
		Me.件数.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.件数.Width = 95
		'
		'金額
		'
		Me.金額.DataPropertyName = "金額"
		DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
		DataGridViewCellStyle9.Format = "#,##0円"
		DataGridViewCellStyle9.NullValue = "0円"
		Me.金額.DefaultCellStyle = DataGridViewCellStyle9
		Me.金額.HeaderText = "合計金額"
		Me.金額.Name = "金額"
		Me.金額.ReadOnly = True
		Me.金額.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.金額.Width = 140
		'
		'作成者
		'
		Me.作成者.DataPropertyName = "作成者"
		DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
		Me.作成者.DefaultCellStyle = DataGridViewCellStyle10
		Me.作成者.HeaderText = "作成者"
		Me.作成者.Name = "作成者"
		Me.作成者.ReadOnly = True
		Me.作成者.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.作成者.Width = 289
		'
		'転送日時表示用
		'
		Me.転送日時表示用.DataPropertyName = "転送日時・表示用"
		DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
		Me.転送日時表示用.DefaultCellStyle = DataGridViewCellStyle11
		Me.転送日時表示用.HeaderText = "転送日時"
		Me.転送日時表示用.Name = "転送日時表示用"
		Me.転送日時表示用.ReadOnly = True
		Me.転送日時表示用.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.転送日時表示用.Width = 105
		'
		'転送メモ宛先
		'
		Me.転送メモ宛先.DataPropertyName = "転送メモ・宛先"
		DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
		Me.転送メモ宛先.DefaultCellStyle = DataGridViewCellStyle12
		Me.転送メモ宛先.HeaderText = "宛先"
		Me.転送メモ宛先.Name = "転送メモ宛先"
		Me.転送メモ宛先.ReadOnly = True
		Me.転送メモ宛先.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.転送メモ宛先.Width = 289
		'
		'転送メモ転送者
		'
		Me.転送メモ転送者.DataPropertyName = "転送メモ・転送者"
		DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
		Me.転送メモ転送者.DefaultCellStyle = DataGridViewCellStyle13
		Me.転送メモ転送者.HeaderText = "転送者"
		Me.転送メモ転送者.Name = "転送メモ転送者"
		Me.転送メモ転送者.ReadOnly = True
		Me.転送メモ転送者.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.転送メモ転送者.Width = 289
		'
		'転送メモコメント
		'
		Me.転送メモコメント.DataPropertyName = "転送メモ・コメント"
		DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
		Me.転送メモコメント.DefaultCellStyle = DataGridViewCellStyle14
		Me.転送メモコメント.HeaderText = "コメント"
		Me.転送メモコメント.Name = "転送メモコメント"
		Me.転送メモコメント.ReadOnly = True
		Me.転送メモコメント.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.転送メモコメント.Width = 289
		'
		'CS処理状態内容
		'
		Me.CS処理状態内容.DataPropertyName = "CS処理状態.内容"
		Me.CS処理状態内容.HeaderText = "CS処理状態内容"
		Me.CS処理状態内容.Name = "CS処理状態内容"
		Me.CS処理状態内容.ReadOnly = True
		Me.CS処理状態内容.Visible = False
		'
		'ファイル識別番号
		'
		Me.ファイル識別番号.DataPropertyName = "ファイル識別番号"
		Me.ファイル識別番号.HeaderText = "ファイル識別番号"
		Me.ファイル識別番号.Name = "ファイル識別番号"
		Me.ファイル識別番号.ReadOnly = True
		Me.ファイル識別番号.Visible = False
		'
		'転送日
		'
		Me.転送日.DataPropertyName = "転送日"
		Me.転送日.HeaderText = "転送日"
		Me.転送日.Name = "転送日"
		Me.転送日.ReadOnly = True
		Me.転送日.Visible = False
		'
		'転送時刻
		'
		Me.転送時刻.DataPropertyName = "転送時刻"
		Me.転送時刻.HeaderText = "転送時刻"
		Me.転送時刻.Name = "転送時刻"
		Me.転送時刻.ReadOnly = True
		Me.転送時刻.Visible = False
		'
		'olbl_Title_1
		'
		Me.olbl_Title_1.AutoSize = True
		Me.olbl_Title_1.BackColor = System.Drawing.Color.Transparent
		Me.olbl_Title_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_Title_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_Title_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.olbl_Title_1.Location = New System.Drawing.Point(16, 52)
		Me.olbl_Title_1.Name = "olbl_Title_1"
		Me.olbl_Title_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_Title_1.Size = New System.Drawing.Size(194, 15)
		Me.olbl_Title_1.TabIndex = 27
		Me.olbl_Title_1.Text = "データを取り出します。"
		'
		'olbl_0
		'
		Me.olbl_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.olbl_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_0.ForeColor = System.Drawing.Color.White
		Me.olbl_0.Location = New System.Drawing.Point(8, 4)
		Me.olbl_0.Name = "olbl_0"
		Me.olbl_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_0.Size = New System.Drawing.Size(85, 25)
		Me.olbl_0.TabIndex = 4
		Me.olbl_0.Text = "取込"
		Me.olbl_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'olbl_Title_0
		'
		Me.olbl_Title_0.AutoSize = True
		Me.olbl_Title_0.BackColor = System.Drawing.Color.Transparent
		Me.olbl_Title_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_Title_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_Title_0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.olbl_Title_0.Location = New System.Drawing.Point(16, 36)
		Me.olbl_Title_0.Name = "olbl_Title_0"
		Me.olbl_Title_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_Title_0.Size = New System.Drawing.Size(415, 15)
		Me.olbl_Title_0.TabIndex = 3
		Me.olbl_Title_0.Text = "他のパソコンから転送されてきた、ファイルポストの"
		'
		'FM_SIS08
		'
		Me.AcceptButton = Me.ocmd_ToolButton_0
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(525, 373)
		Me.ControlBox = False
		Me.Controls.Add(Me.ofra)
		Me.Controls.Add(Me.opic_Ichiran)
		Me.Controls.Add(Me.ocmd_ToolButton_1)
		Me.Controls.Add(Me.ocmd_ToolButton_0)
		Me.Controls.Add(Me.olbl_Title_1)
		Me.Controls.Add(Me.olbl_0)
		Me.Controls.Add(Me.olbl_Title_0)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Location = New System.Drawing.Point(112, 187)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FM_SIS08"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "個人地方税：取込"
		Me.ofra.ResumeLayout(False)
		Me.ofra.PerformLayout()
		Me.opic_Ichiran.ResumeLayout(False)
		CType(Me.odbg_Ichiran, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.odat_HTTbl, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents odbg_Ichiran As System.Windows.Forms.DataGridView
	Friend WithEvents odat_HTTbl As System.Windows.Forms.BindingSource
	Friend WithEvents 内容 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 取組日表示用 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents ファイル内容 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 件数 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 金額 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 作成者 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 転送日時表示用 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 転送メモ宛先 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 転送メモ転送者 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 転送メモコメント As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents CS処理状態内容 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents ファイル識別番号 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 転送日 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 転送時刻 As System.Windows.Forms.DataGridViewTextBoxColumn
#End Region 
End Class
