Imports PCBank.FBWCommon

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FM_SIS04
#Region "Windows フォーム デザイナで必要です。"
	Inherits PCBank.FBWCommon.BaseForm
#End Region
    'フォームは Dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        TraceLog.DebugLog(vgs_UserID, "開始")
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub
    Private components As System.ComponentModel.IContainer
    Public WithEvents olbl_Ken5 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label7 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_0 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Ken3 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label21 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_7 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_Ken2 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label23 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_10 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_Kin2 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label25 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_11 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_Kin3 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label29 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_12 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_13 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_17 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label30 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label31 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_Ken1 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_Kin1 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Frame1_1 As System.Windows.Forms.GroupBox
    Public WithEvents Label2_6 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_8 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_9 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_14 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_16 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_BankNm_Kanji As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_SitenNm_Kanji As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Kamoku As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_KouzaNo As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Itakusya_Kanji As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Itakusya_Kana As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label10 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_KaisyaCd As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label3 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label13 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Noufu_Kigen As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label17 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Noufu_Nendo As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_BankCd As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_SitenCd As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Frame1_0 As System.Windows.Forms.GroupBox
    Public WithEvents ocsc_toolButton_0 As System.Windows.Forms.Button
    Public WithEvents Label9 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_DD As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label6 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_1 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_File_Naiyo As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_4 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_Sakuseisya As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_5 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_MM As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label4 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label5 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Jyusyo_Kana As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Jyusyo_Kanji As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_3 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Syori As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label1 As PCBank.FBWCommon.Controls.ftrLabel
    Public ToolTip1 As System.Windows.Forms.ToolTip
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FM_SIS04))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ocsc_toolButton_0 = New System.Windows.Forms.Button
        Me.Frame1_1 = New System.Windows.Forms.GroupBox
        Me.olbl_Ken5 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label7 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_0 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Ken3 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label21 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_7 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Ken2 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label23 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_10 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Kin2 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label25 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_11 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Kin3 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label29 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_12 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_13 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_17 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label30 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label31 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Ken1 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Kin1 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Frame1_0 = New System.Windows.Forms.GroupBox
        Me.olbl_Itakusya_Kana = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Noufu_Nendo = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Noufu_Kigen = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_KouzaNo = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_6 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_8 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_9 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_14 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_16 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_BankNm_Kanji = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_SitenNm_Kanji = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Kamoku = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Itakusya_Kanji = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label10 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_KaisyaCd = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label3 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label13 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label17 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_BankCd = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_SitenCd = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label9 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_DD = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label6 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_1 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_File_Naiyo = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_4 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Sakuseisya = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_5 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_MM = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label4 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label5 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Jyusyo_Kana = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Jyusyo_Kanji = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_3 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Syori = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label1 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Frame1_1.SuspendLayout()
        Me.Frame1_0.SuspendLayout()
        Me.SuspendLayout()
        '
        'ocsc_toolButton_0
        '
        Me.ocsc_toolButton_0.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_toolButton_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_toolButton_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_toolButton_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_toolButton_0.Image = CType(resources.GetObject("ocsc_toolButton_0.Image"), System.Drawing.Image)
        Me.ocsc_toolButton_0.Location = New System.Drawing.Point(596, 3)
        Me.ocsc_toolButton_0.Name = "ocsc_toolButton_0"
        Me.ocsc_toolButton_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_toolButton_0.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_toolButton_0.TabIndex = 56
        Me.ocsc_toolButton_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_toolButton_0, "閉じる")
        Me.ocsc_toolButton_0.UseVisualStyleBackColor = False
        '
        'Frame1_1
        '
        Me.Frame1_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Frame1_1.Controls.Add(Me.olbl_Ken5)
        Me.Frame1_1.Controls.Add(Me.Label7)
        Me.Frame1_1.Controls.Add(Me.Label2_0)
        Me.Frame1_1.Controls.Add(Me.olbl_Ken3)
        Me.Frame1_1.Controls.Add(Me.Label21)
        Me.Frame1_1.Controls.Add(Me.Label2_7)
        Me.Frame1_1.Controls.Add(Me.olbl_Ken2)
        Me.Frame1_1.Controls.Add(Me.Label23)
        Me.Frame1_1.Controls.Add(Me.Label2_10)
        Me.Frame1_1.Controls.Add(Me.olbl_Kin2)
        Me.Frame1_1.Controls.Add(Me.Label25)
        Me.Frame1_1.Controls.Add(Me.Label2_11)
        Me.Frame1_1.Controls.Add(Me.olbl_Kin3)
        Me.Frame1_1.Controls.Add(Me.Label29)
        Me.Frame1_1.Controls.Add(Me.Label2_12)
        Me.Frame1_1.Controls.Add(Me.Label2_13)
        Me.Frame1_1.Controls.Add(Me.Label2_17)
        Me.Frame1_1.Controls.Add(Me.Label30)
        Me.Frame1_1.Controls.Add(Me.Label31)
        Me.Frame1_1.Controls.Add(Me.olbl_Ken1)
        Me.Frame1_1.Controls.Add(Me.olbl_Kin1)
        Me.Frame1_1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Frame1_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Frame1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1_1.Location = New System.Drawing.Point(20, 299)
        Me.Frame1_1.Name = "Frame1_1"
        Me.Frame1_1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1_1.Size = New System.Drawing.Size(602, 109)
        Me.Frame1_1.TabIndex = 34
        Me.Frame1_1.TabStop = False
        Me.Frame1_1.Text = "合計情報"
        '
        'olbl_Ken5
        '
        Me.olbl_Ken5.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Ken5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Ken5.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Ken5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Ken5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Ken5.Location = New System.Drawing.Point(168, 84)
        Me.olbl_Ken5.Name = "olbl_Ken5"
        Me.olbl_Ken5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Ken5.Size = New System.Drawing.Size(81, 22)
        Me.olbl_Ken5.TabIndex = 55
        Me.olbl_Ken5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(52, 86)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(103, 17)
        Me.Label7.TabIndex = 54
        Me.Label7.Text = "送信明細件数"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_0
        '
        Me.Label2_0.BackColor = System.Drawing.Color.Transparent
        Me.Label2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_0.Location = New System.Drawing.Point(250, 88)
        Me.Label2_0.Name = "Label2_0"
        Me.Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_0.Size = New System.Drawing.Size(19, 15)
        Me.Label2_0.TabIndex = 53
        Me.Label2_0.Text = "件"
        Me.Label2_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_Ken3
        '
        Me.olbl_Ken3.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Ken3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Ken3.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Ken3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Ken3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Ken3.Location = New System.Drawing.Point(168, 60)
        Me.olbl_Ken3.Name = "olbl_Ken3"
        Me.olbl_Ken3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Ken3.Size = New System.Drawing.Size(81, 22)
        Me.olbl_Ken3.TabIndex = 52
        Me.olbl_Ken3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(84, 64)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(71, 17)
        Me.Label21.TabIndex = 51
        Me.Label21.Text = "合計件数"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_7
        '
        Me.Label2_7.BackColor = System.Drawing.Color.Transparent
        Me.Label2_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_7.Location = New System.Drawing.Point(250, 64)
        Me.Label2_7.Name = "Label2_7"
        Me.Label2_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_7.Size = New System.Drawing.Size(19, 15)
        Me.Label2_7.TabIndex = 50
        Me.Label2_7.Text = "件"
        Me.Label2_7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_Ken2
        '
        Me.olbl_Ken2.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Ken2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Ken2.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Ken2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Ken2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Ken2.Location = New System.Drawing.Point(168, 36)
        Me.olbl_Ken2.Name = "olbl_Ken2"
        Me.olbl_Ken2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Ken2.Size = New System.Drawing.Size(81, 22)
        Me.olbl_Ken2.TabIndex = 49
        Me.olbl_Ken2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(70, 40)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(85, 17)
        Me.Label23.TabIndex = 48
        Me.Label23.Text = "退職者件数"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_10
        '
        Me.Label2_10.BackColor = System.Drawing.Color.Transparent
        Me.Label2_10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_10.Location = New System.Drawing.Point(250, 40)
        Me.Label2_10.Name = "Label2_10"
        Me.Label2_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_10.Size = New System.Drawing.Size(19, 15)
        Me.Label2_10.TabIndex = 47
        Me.Label2_10.Text = "件"
        Me.Label2_10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_Kin2
        '
        Me.olbl_Kin2.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Kin2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Kin2.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Kin2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Kin2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Kin2.Location = New System.Drawing.Point(376, 36)
        Me.olbl_Kin2.Name = "olbl_Kin2"
        Me.olbl_Kin2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Kin2.Size = New System.Drawing.Size(131, 22)
        Me.olbl_Kin2.TabIndex = 46
        Me.olbl_Kin2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label25.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(285, 40)
        Me.Label25.Name = "Label25"
        Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label25.Size = New System.Drawing.Size(89, 17)
        Me.Label25.TabIndex = 45
        Me.Label25.Text = "退職者税額"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_11
        '
        Me.Label2_11.BackColor = System.Drawing.Color.Transparent
        Me.Label2_11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_11.Location = New System.Drawing.Point(511, 40)
        Me.Label2_11.Name = "Label2_11"
        Me.Label2_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_11.Size = New System.Drawing.Size(19, 15)
        Me.Label2_11.TabIndex = 44
        Me.Label2_11.Text = "円"
        Me.Label2_11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_Kin3
        '
        Me.olbl_Kin3.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Kin3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Kin3.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Kin3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Kin3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Kin3.Location = New System.Drawing.Point(376, 60)
        Me.olbl_Kin3.Name = "olbl_Kin3"
        Me.olbl_Kin3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Kin3.Size = New System.Drawing.Size(131, 22)
        Me.olbl_Kin3.TabIndex = 43
        Me.olbl_Kin3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label29.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(303, 64)
        Me.Label29.Name = "Label29"
        Me.Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label29.Size = New System.Drawing.Size(71, 15)
        Me.Label29.TabIndex = 42
        Me.Label29.Text = "合計税額"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_12
        '
        Me.Label2_12.BackColor = System.Drawing.Color.Transparent
        Me.Label2_12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_12.Location = New System.Drawing.Point(511, 64)
        Me.Label2_12.Name = "Label2_12"
        Me.Label2_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_12.Size = New System.Drawing.Size(19, 15)
        Me.Label2_12.TabIndex = 41
        Me.Label2_12.Text = "円"
        Me.Label2_12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_13
        '
        Me.Label2_13.BackColor = System.Drawing.Color.Transparent
        Me.Label2_13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_13.Location = New System.Drawing.Point(511, 16)
        Me.Label2_13.Name = "Label2_13"
        Me.Label2_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_13.Size = New System.Drawing.Size(19, 15)
        Me.Label2_13.TabIndex = 40
        Me.Label2_13.Text = "円"
        Me.Label2_13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_17
        '
        Me.Label2_17.BackColor = System.Drawing.Color.Transparent
        Me.Label2_17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_17.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_17.Location = New System.Drawing.Point(250, 16)
        Me.Label2_17.Name = "Label2_17"
        Me.Label2_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_17.Size = New System.Drawing.Size(19, 15)
        Me.Label2_17.TabIndex = 39
        Me.Label2_17.Text = "件"
        Me.Label2_17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label30.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.Location = New System.Drawing.Point(298, 16)
        Me.Label30.Name = "Label30"
        Me.Label30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label30.Size = New System.Drawing.Size(76, 17)
        Me.Label30.TabIndex = 38
        Me.Label30.Text = "給与税額"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label31.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(84, 16)
        Me.Label31.Name = "Label31"
        Me.Label31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label31.Size = New System.Drawing.Size(71, 17)
        Me.Label31.TabIndex = 37
        Me.Label31.Text = "給与件数"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_Ken1
        '
        Me.olbl_Ken1.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Ken1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Ken1.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Ken1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Ken1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Ken1.Location = New System.Drawing.Point(168, 12)
        Me.olbl_Ken1.Name = "olbl_Ken1"
        Me.olbl_Ken1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Ken1.Size = New System.Drawing.Size(81, 22)
        Me.olbl_Ken1.TabIndex = 36
        Me.olbl_Ken1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_Kin1
        '
        Me.olbl_Kin1.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Kin1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Kin1.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Kin1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Kin1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Kin1.Location = New System.Drawing.Point(376, 12)
        Me.olbl_Kin1.Name = "olbl_Kin1"
        Me.olbl_Kin1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Kin1.Size = New System.Drawing.Size(131, 22)
        Me.olbl_Kin1.TabIndex = 35
        Me.olbl_Kin1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Frame1_0
        '
        Me.Frame1_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Frame1_0.Controls.Add(Me.olbl_Itakusya_Kana)
        Me.Frame1_0.Controls.Add(Me.olbl_Noufu_Nendo)
        Me.Frame1_0.Controls.Add(Me.olbl_Noufu_Kigen)
        Me.Frame1_0.Controls.Add(Me.olbl_KouzaNo)
        Me.Frame1_0.Controls.Add(Me.Label2_6)
        Me.Frame1_0.Controls.Add(Me.Label2_8)
        Me.Frame1_0.Controls.Add(Me.Label2_9)
        Me.Frame1_0.Controls.Add(Me.Label2_14)
        Me.Frame1_0.Controls.Add(Me.Label2_16)
        Me.Frame1_0.Controls.Add(Me.olbl_BankNm_Kanji)
        Me.Frame1_0.Controls.Add(Me.olbl_SitenNm_Kanji)
        Me.Frame1_0.Controls.Add(Me.olbl_Kamoku)
        Me.Frame1_0.Controls.Add(Me.olbl_Itakusya_Kanji)
        Me.Frame1_0.Controls.Add(Me.Label10)
        Me.Frame1_0.Controls.Add(Me.olbl_KaisyaCd)
        Me.Frame1_0.Controls.Add(Me.Label3)
        Me.Frame1_0.Controls.Add(Me.Label13)
        Me.Frame1_0.Controls.Add(Me.Label17)
        Me.Frame1_0.Controls.Add(Me.olbl_BankCd)
        Me.Frame1_0.Controls.Add(Me.olbl_SitenCd)
        Me.Frame1_0.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Frame1_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Frame1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1_0.Location = New System.Drawing.Point(20, 151)
        Me.Frame1_0.Name = "Frame1_0"
        Me.Frame1_0.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1_0.Size = New System.Drawing.Size(601, 137)
        Me.Frame1_0.TabIndex = 3
        Me.Frame1_0.TabStop = False
        '
        'olbl_Itakusya_Kana
        '
        Me.olbl_Itakusya_Kana.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Itakusya_Kana.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Itakusya_Kana.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Itakusya_Kana.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Itakusya_Kana.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Itakusya_Kana.Location = New System.Drawing.Point(168, 60)
        Me.olbl_Itakusya_Kana.Name = "olbl_Itakusya_Kana"
        Me.olbl_Itakusya_Kana.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Itakusya_Kana.Size = New System.Drawing.Size(333, 22)
        Me.olbl_Itakusya_Kana.TabIndex = 13
        '
        'olbl_Noufu_Nendo
        '
        Me.olbl_Noufu_Nendo.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Noufu_Nendo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Noufu_Nendo.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Noufu_Nendo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Noufu_Nendo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Noufu_Nendo.Location = New System.Drawing.Point(524, 108)
        Me.olbl_Noufu_Nendo.Name = "olbl_Noufu_Nendo"
        Me.olbl_Noufu_Nendo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Noufu_Nendo.Size = New System.Drawing.Size(73, 22)
        Me.olbl_Noufu_Nendo.TabIndex = 6
        Me.olbl_Noufu_Nendo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'olbl_Noufu_Kigen
        '
        Me.olbl_Noufu_Kigen.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Noufu_Kigen.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Noufu_Kigen.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Noufu_Kigen.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Noufu_Kigen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Noufu_Kigen.Location = New System.Drawing.Point(344, 108)
        Me.olbl_Noufu_Kigen.Name = "olbl_Noufu_Kigen"
        Me.olbl_Noufu_Kigen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Noufu_Kigen.Size = New System.Drawing.Size(101, 21)
        Me.olbl_Noufu_Kigen.TabIndex = 8
        Me.olbl_Noufu_Kigen.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'olbl_KouzaNo
        '
        Me.olbl_KouzaNo.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_KouzaNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_KouzaNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_KouzaNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_KouzaNo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_KouzaNo.Location = New System.Drawing.Point(524, 36)
        Me.olbl_KouzaNo.Name = "olbl_KouzaNo"
        Me.olbl_KouzaNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_KouzaNo.Size = New System.Drawing.Size(69, 22)
        Me.olbl_KouzaNo.TabIndex = 15
        Me.olbl_KouzaNo.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_6
        '
        Me.Label2_6.BackColor = System.Drawing.Color.Transparent
        Me.Label2_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_6.Location = New System.Drawing.Point(480, 16)
        Me.Label2_6.Name = "Label2_6"
        Me.Label2_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_6.Size = New System.Drawing.Size(40, 17)
        Me.Label2_6.TabIndex = 23
        Me.Label2_6.Text = "科目"
        Me.Label2_6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_8
        '
        Me.Label2_8.BackColor = System.Drawing.Color.Transparent
        Me.Label2_8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_8.Location = New System.Drawing.Point(170, 40)
        Me.Label2_8.Name = "Label2_8"
        Me.Label2_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_8.Size = New System.Drawing.Size(56, 17)
        Me.Label2_8.TabIndex = 22
        Me.Label2_8.Text = "支店名"
        Me.Label2_8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_9
        '
        Me.Label2_9.BackColor = System.Drawing.Color.Transparent
        Me.Label2_9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_9.Location = New System.Drawing.Point(454, 40)
        Me.Label2_9.Name = "Label2_9"
        Me.Label2_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_9.Size = New System.Drawing.Size(73, 17)
        Me.Label2_9.TabIndex = 21
        Me.Label2_9.Text = "口座番号"
        Me.Label2_9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_14
        '
        Me.Label2_14.AutoSize = True
        Me.Label2_14.BackColor = System.Drawing.Color.Transparent
        Me.Label2_14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_14.Location = New System.Drawing.Point(24, 64)
        Me.Label2_14.Name = "Label2_14"
        Me.Label2_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_14.Size = New System.Drawing.Size(151, 15)
        Me.Label2_14.TabIndex = 20
        Me.Label2_14.Text = "納付委託者名(カナ)"
        Me.Label2_14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_16
        '
        Me.Label2_16.BackColor = System.Drawing.Color.Transparent
        Me.Label2_16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_16.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_16.Location = New System.Drawing.Point(174, 16)
        Me.Label2_16.Name = "Label2_16"
        Me.Label2_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_16.Size = New System.Drawing.Size(52, 17)
        Me.Label2_16.TabIndex = 19
        Me.Label2_16.Text = "銀行名"
        Me.Label2_16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_BankNm_Kanji
        '
        Me.olbl_BankNm_Kanji.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_BankNm_Kanji.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_BankNm_Kanji.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_BankNm_Kanji.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_BankNm_Kanji.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_BankNm_Kanji.Location = New System.Drawing.Point(234, 12)
        Me.olbl_BankNm_Kanji.Name = "olbl_BankNm_Kanji"
        Me.olbl_BankNm_Kanji.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_BankNm_Kanji.Size = New System.Drawing.Size(168, 22)
        Me.olbl_BankNm_Kanji.TabIndex = 18
        '
        'olbl_SitenNm_Kanji
        '
        Me.olbl_SitenNm_Kanji.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_SitenNm_Kanji.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_SitenNm_Kanji.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_SitenNm_Kanji.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_SitenNm_Kanji.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_SitenNm_Kanji.Location = New System.Drawing.Point(234, 36)
        Me.olbl_SitenNm_Kanji.Name = "olbl_SitenNm_Kanji"
        Me.olbl_SitenNm_Kanji.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_SitenNm_Kanji.Size = New System.Drawing.Size(168, 22)
        Me.olbl_SitenNm_Kanji.TabIndex = 17
        '
        'olbl_Kamoku
        '
        Me.olbl_Kamoku.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Kamoku.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Kamoku.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Kamoku.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Kamoku.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Kamoku.Location = New System.Drawing.Point(524, 12)
        Me.olbl_Kamoku.Name = "olbl_Kamoku"
        Me.olbl_Kamoku.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Kamoku.Size = New System.Drawing.Size(69, 22)
        Me.olbl_Kamoku.TabIndex = 16
        '
        'olbl_Itakusya_Kanji
        '
        Me.olbl_Itakusya_Kanji.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Itakusya_Kanji.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Itakusya_Kanji.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Itakusya_Kanji.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Itakusya_Kanji.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Itakusya_Kanji.Location = New System.Drawing.Point(168, 84)
        Me.olbl_Itakusya_Kanji.Name = "olbl_Itakusya_Kanji"
        Me.olbl_Itakusya_Kanji.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Itakusya_Kanji.Size = New System.Drawing.Size(246, 22)
        Me.olbl_Itakusya_Kanji.TabIndex = 14
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(74, 112)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(89, 17)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "会社コード"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_KaisyaCd
        '
        Me.olbl_KaisyaCd.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_KaisyaCd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_KaisyaCd.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_KaisyaCd.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_KaisyaCd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_KaisyaCd.Location = New System.Drawing.Point(168, 108)
        Me.olbl_KaisyaCd.Name = "olbl_KaisyaCd"
        Me.olbl_KaisyaCd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_KaisyaCd.Size = New System.Drawing.Size(93, 22)
        Me.olbl_KaisyaCd.TabIndex = 11
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(24, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(151, 15)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "納付委託者名(漢字)"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(269, 112)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(75, 17)
        Me.Label13.TabIndex = 9
        Me.Label13.Text = "納付期限"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(449, 112)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(75, 17)
        Me.Label17.TabIndex = 7
        Me.Label17.Text = "納付年月"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_BankCd
        '
        Me.olbl_BankCd.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_BankCd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_BankCd.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_BankCd.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_BankCd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_BankCd.Location = New System.Drawing.Point(404, 12)
        Me.olbl_BankCd.Name = "olbl_BankCd"
        Me.olbl_BankCd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_BankCd.Size = New System.Drawing.Size(41, 22)
        Me.olbl_BankCd.TabIndex = 5
        '
        'olbl_SitenCd
        '
        Me.olbl_SitenCd.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_SitenCd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_SitenCd.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_SitenCd.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_SitenCd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_SitenCd.Location = New System.Drawing.Point(404, 36)
        Me.olbl_SitenCd.Name = "olbl_SitenCd"
        Me.olbl_SitenCd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_SitenCd.Size = New System.Drawing.Size(41, 22)
        Me.olbl_SitenCd.TabIndex = 4
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(612, 107)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(21, 19)
        Me.Label9.TabIndex = 59
        Me.Label9.Text = "日"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'olbl_DD
        '
        Me.olbl_DD.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_DD.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_DD.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_DD.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_DD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_DD.Location = New System.Drawing.Point(588, 103)
        Me.olbl_DD.Name = "olbl_DD"
        Me.olbl_DD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_DD.Size = New System.Drawing.Size(23, 22)
        Me.olbl_DD.TabIndex = 58
        Me.olbl_DD.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(566, 107)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(21, 19)
        Me.Label6.TabIndex = 57
        Me.Label6.Text = "月"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2_1
        '
        Me.Label2_1.AutoSize = True
        Me.Label2_1.BackColor = System.Drawing.Color.Transparent
        Me.Label2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_1.Location = New System.Drawing.Point(7, 131)
        Me.Label2_1.Name = "Label2_1"
        Me.Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_1.Size = New System.Drawing.Size(103, 15)
        Me.Label2_1.TabIndex = 33
        Me.Label2_1.Text = "納付内容メモ"
        Me.Label2_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_File_Naiyo
        '
        Me.olbl_File_Naiyo.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_File_Naiyo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_File_Naiyo.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_File_Naiyo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_File_Naiyo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_File_Naiyo.Location = New System.Drawing.Point(108, 127)
        Me.olbl_File_Naiyo.Name = "olbl_File_Naiyo"
        Me.olbl_File_Naiyo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_File_Naiyo.Size = New System.Drawing.Size(165, 22)
        Me.olbl_File_Naiyo.TabIndex = 32
        '
        'Label2_4
        '
        Me.Label2_4.BackColor = System.Drawing.Color.Transparent
        Me.Label2_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_4.Location = New System.Drawing.Point(280, 131)
        Me.Label2_4.Name = "Label2_4"
        Me.Label2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_4.Size = New System.Drawing.Size(98, 17)
        Me.Label2_4.TabIndex = 31
        Me.Label2_4.Text = "データ作成者"
        Me.Label2_4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_Sakuseisya
        '
        Me.olbl_Sakuseisya.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Sakuseisya.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Sakuseisya.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Sakuseisya.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Sakuseisya.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Sakuseisya.Location = New System.Drawing.Point(379, 127)
        Me.olbl_Sakuseisya.Name = "olbl_Sakuseisya"
        Me.olbl_Sakuseisya.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Sakuseisya.Size = New System.Drawing.Size(246, 22)
        Me.olbl_Sakuseisya.TabIndex = 30
        '
        'Label2_5
        '
        Me.Label2_5.AutoSize = True
        Me.Label2_5.BackColor = System.Drawing.Color.Transparent
        Me.Label2_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_5.Location = New System.Drawing.Point(493, 107)
        Me.Label2_5.Name = "Label2_5"
        Me.Label2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_5.Size = New System.Drawing.Size(55, 15)
        Me.Label2_5.TabIndex = 29
        Me.Label2_5.Text = "作成日"
        Me.Label2_5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_MM
        '
        Me.olbl_MM.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_MM.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_MM.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_MM.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_MM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_MM.Location = New System.Drawing.Point(542, 103)
        Me.olbl_MM.Name = "olbl_MM"
        Me.olbl_MM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_MM.Size = New System.Drawing.Size(23, 22)
        Me.olbl_MM.TabIndex = 28
        Me.olbl_MM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(8, 83)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(87, 15)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "住所(カナ)"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(8, 107)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(87, 15)
        Me.Label5.TabIndex = 26
        Me.Label5.Text = "住所(漢字)"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_Jyusyo_Kana
        '
        Me.olbl_Jyusyo_Kana.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Jyusyo_Kana.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Jyusyo_Kana.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Jyusyo_Kana.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Jyusyo_Kana.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Jyusyo_Kana.Location = New System.Drawing.Point(95, 79)
        Me.olbl_Jyusyo_Kana.Name = "olbl_Jyusyo_Kana"
        Me.olbl_Jyusyo_Kana.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Jyusyo_Kana.Size = New System.Drawing.Size(441, 22)
        Me.olbl_Jyusyo_Kana.TabIndex = 25
        '
        'olbl_Jyusyo_Kanji
        '
        Me.olbl_Jyusyo_Kanji.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Jyusyo_Kanji.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Jyusyo_Kanji.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Jyusyo_Kanji.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Jyusyo_Kanji.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Jyusyo_Kanji.Location = New System.Drawing.Point(95, 103)
        Me.olbl_Jyusyo_Kanji.Name = "olbl_Jyusyo_Kanji"
        Me.olbl_Jyusyo_Kanji.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Jyusyo_Kanji.Size = New System.Drawing.Size(399, 22)
        Me.olbl_Jyusyo_Kanji.TabIndex = 24
        '
        'Label2_3
        '
        Me.Label2_3.BackColor = System.Drawing.Color.Transparent
        Me.Label2_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_3.Location = New System.Drawing.Point(350, 49)
        Me.Label2_3.Name = "Label2_3"
        Me.Label2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_3.Size = New System.Drawing.Size(96, 17)
        Me.Label2_3.TabIndex = 2
        Me.Label2_3.Text = "状態"
        Me.Label2_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_Syori
        '
        Me.olbl_Syori.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Syori.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Syori.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Syori.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Syori.ForeColor = System.Drawing.Color.Red
        Me.olbl_Syori.Location = New System.Drawing.Point(454, 46)
        Me.olbl_Syori.Name = "olbl_Syori"
        Me.olbl_Syori.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Syori.Size = New System.Drawing.Size(148, 24)
        Me.olbl_Syori.TabIndex = 1
        Me.olbl_Syori.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(8, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(193, 25)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "納付データの詳細"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FM_SIS04
        '
        Me.AcceptButton = Me.ocsc_toolButton_0
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(634, 442)
        Me.Controls.Add(Me.olbl_File_Naiyo)
        Me.Controls.Add(Me.olbl_MM)
        Me.Controls.Add(Me.Frame1_1)
        Me.Controls.Add(Me.Frame1_0)
        Me.Controls.Add(Me.ocsc_toolButton_0)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.olbl_DD)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label2_1)
        Me.Controls.Add(Me.Label2_4)
        Me.Controls.Add(Me.olbl_Sakuseisya)
        Me.Controls.Add(Me.Label2_5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.olbl_Jyusyo_Kana)
        Me.Controls.Add(Me.olbl_Jyusyo_Kanji)
        Me.Controls.Add(Me.Label2_3)
        Me.Controls.Add(Me.olbl_Syori)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(80, 99)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FM_SIS04"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "個人地方税：納付データの詳細"
        Me.Frame1_1.ResumeLayout(False)
        Me.Frame1_1.PerformLayout()
        Me.Frame1_0.ResumeLayout(False)
        Me.Frame1_0.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
