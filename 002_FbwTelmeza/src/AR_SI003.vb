Imports PCBank.FBWCommon


''' <summary>
''' Section report with one fixed-height detail block per batch. The dummy group footer prints the
''' print-end marker after the last detail.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class AR_SI003
    Inherits GrapeCity.ActiveReports.SectionReport
    '印字定義体
    Public Sub New()
        InitializeComponent()
    End Sub

    'このドキュメントはデザイン作成用です。メソッド 'dispose' を書き換えないでください。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)

        ' Disposal is bracketed by start and end trace entries, both tagged with the shared user
        ' ID in cdz_Common.vgs_UserID.
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        If disposing Then
        End If
        ' The report holds no resources of its own to release here, so base disposal runs for both
        ' values of disposing.
        MyBase.Dispose(disposing)

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    'メソッドは ActiveReports デザイナーを使用するために必要です。
    'ActiveReports デザイナーを使用して変更します。
    'コードエディターを使用しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AR_SI003))
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail
        Me.Line15 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line17 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line20 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line24 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.otxt_Corp_Code = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_Juusyo = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_N_Itaku_Name = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.olbl_Juusyo = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_N_Itaku_Name = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_N_Month = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_N_Kigen = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.otxt_T_Sum_Kensuu = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_K_Sum_Kensuu = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_K_Sum_Zeigaku = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.olbl_K_Sum_Kensuu = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_K_Sum_Zeigaku = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_T_Sum_Kensuu = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_Sum_Kensuu = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_T_Sum_Zeigaku = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_Corp_Code = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_Sum_Zengaku = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.otxt_T_Sum_Zeigaku = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_Sum_Kensuu = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_Sum_Zengaku = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_N_Kigen = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_N_Month = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader
        Me.olbl_N_Jyouhou = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_001 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_PrintDate = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.otxt_CurPage = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_TotalPage = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.olbl_PageCount = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line3 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line12 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line13 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.olbl_M_Uchiwake = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_Title = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter
        Me.GroupHeaderDmy = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader
        Me.GroupFooterDmy = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter
        Me.olbl_PrintEnd = New GrapeCity.ActiveReports.SectionReportModel.Label
        CType(Me.otxt_Corp_Code, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Juusyo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_N_Itaku_Name, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Juusyo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_N_Itaku_Name, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_N_Month, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_N_Kigen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_T_Sum_Kensuu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_K_Sum_Kensuu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_K_Sum_Zeigaku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_K_Sum_Kensuu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_K_Sum_Zeigaku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_T_Sum_Kensuu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Sum_Kensuu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_T_Sum_Zeigaku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Corp_Code, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Sum_Zengaku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_T_Sum_Zeigaku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Sum_Kensuu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Sum_Zengaku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_N_Kigen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_N_Month, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_N_Jyouhou, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_001, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_PrintDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_CurPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_TotalPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_PageCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_M_Uchiwake, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Title, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_PrintEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.CanGrow = False
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Line15, Me.Line17, Me.Line20, Me.Line24, Me.otxt_Corp_Code, Me.otxt_Juusyo, Me.otxt_N_Itaku_Name, Me.olbl_Juusyo, Me.olbl_N_Itaku_Name, Me.olbl_N_Month, Me.olbl_N_Kigen, Me.otxt_T_Sum_Kensuu, Me.otxt_K_Sum_Kensuu, Me.otxt_K_Sum_Zeigaku, Me.olbl_K_Sum_Kensuu, Me.olbl_K_Sum_Zeigaku, Me.olbl_T_Sum_Kensuu, Me.olbl_Sum_Kensuu, Me.olbl_T_Sum_Zeigaku, Me.olbl_Corp_Code, Me.olbl_Sum_Zengaku, Me.otxt_T_Sum_Zeigaku, Me.otxt_Sum_Kensuu, Me.otxt_Sum_Zengaku, Me.otxt_N_Kigen, Me.otxt_N_Month})
        Me.Detail.Height = 1.185!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'Line15
        '
        Me.Line15.Border.BottomColor = System.Drawing.Color.Black
        Me.Line15.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line15.Border.LeftColor = System.Drawing.Color.Black
        Me.Line15.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line15.Border.RightColor = System.Drawing.Color.Black
        Me.Line15.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line15.Border.TopColor = System.Drawing.Color.Black
        Me.Line15.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line15.Height = 1.18125!
        Me.Line15.Left = 0.7875!
        Me.Line15.LineWeight = 1.0!
        Me.Line15.Name = "Line15"
        Me.Line15.Top = 0.0!
        Me.Line15.Width = 0.0!
        Me.Line15.X1 = 0.7875!
        Me.Line15.X2 = 0.7875!
        Me.Line15.Y1 = 0.0!
        Me.Line15.Y2 = 1.18125!
        '
        'Line17
        '
        Me.Line17.Border.BottomColor = System.Drawing.Color.Black
        Me.Line17.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line17.Border.LeftColor = System.Drawing.Color.Black
        Me.Line17.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line17.Border.RightColor = System.Drawing.Color.Black
        Me.Line17.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line17.Border.TopColor = System.Drawing.Color.Black
        Me.Line17.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line17.Height = 1.18125!
        Me.Line17.Left = 6.338889!
        Me.Line17.LineWeight = 1.0!
        Me.Line17.Name = "Line17"
        Me.Line17.Top = 0.0!
        Me.Line17.Width = 0.0!
        Me.Line17.X1 = 6.338889!
        Me.Line17.X2 = 6.338889!
        Me.Line17.Y1 = 0.0!
        Me.Line17.Y2 = 1.18125!
        '
        'Line20
        '
        Me.Line20.Border.BottomColor = System.Drawing.Color.Black
        Me.Line20.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line20.Border.LeftColor = System.Drawing.Color.Black
        Me.Line20.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line20.Border.RightColor = System.Drawing.Color.Black
        Me.Line20.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line20.Border.TopColor = System.Drawing.Color.Black
        Me.Line20.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line20.Height = 1.18125!
        Me.Line20.Left = 8.936806!
        Me.Line20.LineWeight = 1.0!
        Me.Line20.Name = "Line20"
        Me.Line20.Top = 0.0!
        Me.Line20.Width = 0.0!
        Me.Line20.X1 = 8.936806!
        Me.Line20.X2 = 8.936806!
        Me.Line20.Y1 = 0.0!
        Me.Line20.Y2 = 1.18125!
        '
        'Line24
        '
        Me.Line24.Border.BottomColor = System.Drawing.Color.Black
        Me.Line24.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line24.Border.LeftColor = System.Drawing.Color.Black
        Me.Line24.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line24.Border.RightColor = System.Drawing.Color.Black
        Me.Line24.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line24.Border.TopColor = System.Drawing.Color.Black
        Me.Line24.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line24.Height = 0.0!
        Me.Line24.Left = 0.7875!
        Me.Line24.LineWeight = 1.0!
        Me.Line24.Name = "Line24"
        Me.Line24.Top = 1.18125!
        Me.Line24.Width = 8.149305!
        Me.Line24.X1 = 0.7875!
        Me.Line24.X2 = 8.936806!
        Me.Line24.Y1 = 1.18125!
        Me.Line24.Y2 = 1.18125!
        '
        'otxt_Corp_Code
        '
        Me.otxt_Corp_Code.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_Corp_Code.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Corp_Code.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_Corp_Code.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Corp_Code.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_Corp_Code.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Corp_Code.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_Corp_Code.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Corp_Code.CanGrow = False
        Me.otxt_Corp_Code.Height = 0.1965278!
        Me.otxt_Corp_Code.Left = 1.96875!
        Me.otxt_Corp_Code.MultiLine = False
        Me.otxt_Corp_Code.Name = "otxt_Corp_Code"
        Me.otxt_Corp_Code.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; white-space: nowrap; vertical-align: " & _
            "middle; "
        Me.otxt_Corp_Code.Text = "00000000000000000001"
        Me.otxt_Corp_Code.Top = 0.39375!
        Me.otxt_Corp_Code.Width = 4.330555!
        '
        'otxt_Juusyo
        '
        Me.otxt_Juusyo.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_Juusyo.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Juusyo.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_Juusyo.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Juusyo.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_Juusyo.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Juusyo.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_Juusyo.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Juusyo.CanGrow = False
        Me.otxt_Juusyo.Height = 0.1965278!
        Me.otxt_Juusyo.Left = 1.96875!
        Me.otxt_Juusyo.MultiLine = False
        Me.otxt_Juusyo.Name = "otxt_Juusyo"
        Me.otxt_Juusyo.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; white-space: nowrap; vertical-align: " & _
            "middle; "
        Me.otxt_Juusyo.Text = "ﾃｽﾄ"
        Me.otxt_Juusyo.Top = 0.0!
        Me.otxt_Juusyo.Width = 4.330555!
        '
        'otxt_N_Itaku_Name
        '
        Me.otxt_N_Itaku_Name.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_N_Itaku_Name.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_N_Itaku_Name.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_N_Itaku_Name.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_N_Itaku_Name.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_N_Itaku_Name.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_N_Itaku_Name.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_N_Itaku_Name.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_N_Itaku_Name.CanGrow = False
        Me.otxt_N_Itaku_Name.Height = 0.1972222!
        Me.otxt_N_Itaku_Name.Left = 1.96875!
        Me.otxt_N_Itaku_Name.MultiLine = False
        Me.otxt_N_Itaku_Name.Name = "otxt_N_Itaku_Name"
        Me.otxt_N_Itaku_Name.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; white-space: nowrap; vertical-align: " & _
            "middle; "
        Me.otxt_N_Itaku_Name.Text = "てすと"
        Me.otxt_N_Itaku_Name.Top = 0.1965278!
        Me.otxt_N_Itaku_Name.Width = 4.330555!
        '
        'olbl_Juusyo
        '
        Me.olbl_Juusyo.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_Juusyo.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Juusyo.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_Juusyo.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Juusyo.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_Juusyo.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Juusyo.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_Juusyo.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Juusyo.Height = 0.1965278!
        Me.olbl_Juusyo.HyperLink = Nothing
        Me.olbl_Juusyo.Left = 0.8270833!
        Me.olbl_Juusyo.Name = "olbl_Juusyo"
        Me.olbl_Juusyo.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; vertical-align: mi" & _
            "ddle; "
        Me.olbl_Juusyo.Text = "住所"
        Me.olbl_Juusyo.Top = 0.0!
        Me.olbl_Juusyo.Width = 1.0625!
        '
        'olbl_N_Itaku_Name
        '
        Me.olbl_N_Itaku_Name.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_N_Itaku_Name.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_N_Itaku_Name.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_N_Itaku_Name.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_N_Itaku_Name.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_N_Itaku_Name.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_N_Itaku_Name.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_N_Itaku_Name.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_N_Itaku_Name.Height = 0.1972222!
        Me.olbl_N_Itaku_Name.HyperLink = Nothing
        Me.olbl_N_Itaku_Name.Left = 0.8270833!
        Me.olbl_N_Itaku_Name.Name = "olbl_N_Itaku_Name"
        Me.olbl_N_Itaku_Name.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; vertical-align: mi" & _
            "ddle; "
        Me.olbl_N_Itaku_Name.Text = "納付委託者名"
        Me.olbl_N_Itaku_Name.Top = 0.1965278!
        Me.olbl_N_Itaku_Name.Width = 1.0625!
        '
        'olbl_N_Month
        '
        Me.olbl_N_Month.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_N_Month.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_N_Month.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_N_Month.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_N_Month.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_N_Month.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_N_Month.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_N_Month.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_N_Month.Height = 0.1965278!
        Me.olbl_N_Month.HyperLink = Nothing
        Me.olbl_N_Month.Left = 0.8270833!
        Me.olbl_N_Month.Name = "olbl_N_Month"
        Me.olbl_N_Month.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; vertical-align: mi" & _
            "ddle; "
        Me.olbl_N_Month.Text = "納付月"
        Me.olbl_N_Month.Top = 0.7875!
        Me.olbl_N_Month.Width = 1.0625!
        '
        'olbl_N_Kigen
        '
        Me.olbl_N_Kigen.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_N_Kigen.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_N_Kigen.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_N_Kigen.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_N_Kigen.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_N_Kigen.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_N_Kigen.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_N_Kigen.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_N_Kigen.Height = 0.1972222!
        Me.olbl_N_Kigen.HyperLink = Nothing
        Me.olbl_N_Kigen.Left = 0.8270833!
        Me.olbl_N_Kigen.Name = "olbl_N_Kigen"
        Me.olbl_N_Kigen.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; vertical-align: mi" & _
            "ddle; "
        Me.olbl_N_Kigen.Text = "納付期限"
        Me.olbl_N_Kigen.Top = 0.5902778!
        Me.olbl_N_Kigen.Width = 1.0625!
        '
        'otxt_T_Sum_Kensuu
        '
        Me.otxt_T_Sum_Kensuu.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_T_Sum_Kensuu.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_T_Sum_Kensuu.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_T_Sum_Kensuu.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_T_Sum_Kensuu.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_T_Sum_Kensuu.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_T_Sum_Kensuu.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_T_Sum_Kensuu.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_T_Sum_Kensuu.CanGrow = False
        Me.otxt_T_Sum_Kensuu.Height = 0.1965278!
        Me.otxt_T_Sum_Kensuu.Left = 7.519444!
        Me.otxt_T_Sum_Kensuu.MultiLine = False
        Me.otxt_T_Sum_Kensuu.Name = "otxt_T_Sum_Kensuu"
        Me.otxt_T_Sum_Kensuu.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; white-space: nowr" & _
            "ap; vertical-align: middle; "
        Me.otxt_T_Sum_Kensuu.Text = "00000000000000000001"
        Me.otxt_T_Sum_Kensuu.Top = 0.39375!
        Me.otxt_T_Sum_Kensuu.Width = 1.378472!
        '
        'otxt_K_Sum_Kensuu
        '
        Me.otxt_K_Sum_Kensuu.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_K_Sum_Kensuu.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_K_Sum_Kensuu.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_K_Sum_Kensuu.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_K_Sum_Kensuu.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_K_Sum_Kensuu.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_K_Sum_Kensuu.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_K_Sum_Kensuu.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_K_Sum_Kensuu.CanGrow = False
        Me.otxt_K_Sum_Kensuu.Height = 0.1965278!
        Me.otxt_K_Sum_Kensuu.Left = 7.519444!
        Me.otxt_K_Sum_Kensuu.MultiLine = False
        Me.otxt_K_Sum_Kensuu.Name = "otxt_K_Sum_Kensuu"
        Me.otxt_K_Sum_Kensuu.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; white-space: nowr" & _
            "ap; vertical-align: middle; "
        Me.otxt_K_Sum_Kensuu.Text = "ﾃｽﾄ"
        Me.otxt_K_Sum_Kensuu.Top = 0.0!
        Me.otxt_K_Sum_Kensuu.Width = 1.378472!
        '
        'otxt_K_Sum_Zeigaku
        '
        Me.otxt_K_Sum_Zeigaku.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_K_Sum_Zeigaku.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_K_Sum_Zeigaku.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_K_Sum_Zeigaku.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_K_Sum_Zeigaku.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_K_Sum_Zeigaku.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_K_Sum_Zeigaku.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_K_Sum_Zeigaku.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_K_Sum_Zeigaku.CanGrow = False
        Me.otxt_K_Sum_Zeigaku.Height = 0.1972222!
        Me.otxt_K_Sum_Zeigaku.Left = 7.519444!
        Me.otxt_K_Sum_Zeigaku.MultiLine = False
        Me.otxt_K_Sum_Zeigaku.Name = "otxt_K_Sum_Zeigaku"
        Me.otxt_K_Sum_Zeigaku.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; white-space: nowr" & _
            "ap; vertical-align: middle; "
        Me.otxt_K_Sum_Zeigaku.Text = "てすと"
        Me.otxt_K_Sum_Zeigaku.Top = 0.1965278!
        Me.otxt_K_Sum_Zeigaku.Width = 1.378472!
        '
        'olbl_K_Sum_Kensuu
        '
        Me.olbl_K_Sum_Kensuu.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_K_Sum_Kensuu.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_K_Sum_Kensuu.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_K_Sum_Kensuu.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_K_Sum_Kensuu.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_K_Sum_Kensuu.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_K_Sum_Kensuu.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_K_Sum_Kensuu.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_K_Sum_Kensuu.Height = 0.1965278!
        Me.olbl_K_Sum_Kensuu.HyperLink = Nothing
        Me.olbl_K_Sum_Kensuu.Left = 6.377778!
        Me.olbl_K_Sum_Kensuu.Name = "olbl_K_Sum_Kensuu"
        Me.olbl_K_Sum_Kensuu.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; vertical-align: mi" & _
            "ddle; "
        Me.olbl_K_Sum_Kensuu.Text = "給与件数合計"
        Me.olbl_K_Sum_Kensuu.Top = 0.0!
        Me.olbl_K_Sum_Kensuu.Width = 1.102778!
        '
        'olbl_K_Sum_Zeigaku
        '
        Me.olbl_K_Sum_Zeigaku.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_K_Sum_Zeigaku.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_K_Sum_Zeigaku.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_K_Sum_Zeigaku.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_K_Sum_Zeigaku.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_K_Sum_Zeigaku.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_K_Sum_Zeigaku.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_K_Sum_Zeigaku.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_K_Sum_Zeigaku.Height = 0.1972222!
        Me.olbl_K_Sum_Zeigaku.HyperLink = Nothing
        Me.olbl_K_Sum_Zeigaku.Left = 6.377778!
        Me.olbl_K_Sum_Zeigaku.Name = "olbl_K_Sum_Zeigaku"
        Me.olbl_K_Sum_Zeigaku.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; vertical-align: mi" & _
            "ddle; "
        Me.olbl_K_Sum_Zeigaku.Text = "給与税額合計"
        Me.olbl_K_Sum_Zeigaku.Top = 0.1965278!
        Me.olbl_K_Sum_Zeigaku.Width = 1.102778!
        '
        'olbl_T_Sum_Kensuu
        '
        Me.olbl_T_Sum_Kensuu.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_T_Sum_Kensuu.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_T_Sum_Kensuu.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_T_Sum_Kensuu.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_T_Sum_Kensuu.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_T_Sum_Kensuu.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_T_Sum_Kensuu.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_T_Sum_Kensuu.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_T_Sum_Kensuu.Height = 0.1965278!
        Me.olbl_T_Sum_Kensuu.HyperLink = Nothing
        Me.olbl_T_Sum_Kensuu.Left = 6.377778!
        Me.olbl_T_Sum_Kensuu.Name = "olbl_T_Sum_Kensuu"
        Me.olbl_T_Sum_Kensuu.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; vertical-align: mi" & _
            "ddle; "
        Me.olbl_T_Sum_Kensuu.Text = "退職者件数合計"
        Me.olbl_T_Sum_Kensuu.Top = 0.39375!
        Me.olbl_T_Sum_Kensuu.Width = 1.102778!
        '
        'olbl_Sum_Kensuu
        '
        Me.olbl_Sum_Kensuu.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_Sum_Kensuu.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Sum_Kensuu.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_Sum_Kensuu.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Sum_Kensuu.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_Sum_Kensuu.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Sum_Kensuu.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_Sum_Kensuu.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Sum_Kensuu.Height = 0.1965278!
        Me.olbl_Sum_Kensuu.HyperLink = Nothing
        Me.olbl_Sum_Kensuu.Left = 6.377778!
        Me.olbl_Sum_Kensuu.Name = "olbl_Sum_Kensuu"
        Me.olbl_Sum_Kensuu.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; vertical-align: mi" & _
            "ddle; "
        Me.olbl_Sum_Kensuu.Text = "合計件数"
        Me.olbl_Sum_Kensuu.Top = 0.7875!
        Me.olbl_Sum_Kensuu.Width = 1.102778!
        '
        'olbl_T_Sum_Zeigaku
        '
        Me.olbl_T_Sum_Zeigaku.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_T_Sum_Zeigaku.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_T_Sum_Zeigaku.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_T_Sum_Zeigaku.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_T_Sum_Zeigaku.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_T_Sum_Zeigaku.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_T_Sum_Zeigaku.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_T_Sum_Zeigaku.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_T_Sum_Zeigaku.Height = 0.1972222!
        Me.olbl_T_Sum_Zeigaku.HyperLink = Nothing
        Me.olbl_T_Sum_Zeigaku.Left = 6.377778!
        Me.olbl_T_Sum_Zeigaku.Name = "olbl_T_Sum_Zeigaku"
        Me.olbl_T_Sum_Zeigaku.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; vertical-align: mi" & _
            "ddle; "
        Me.olbl_T_Sum_Zeigaku.Text = "退職者税額合計"
        Me.olbl_T_Sum_Zeigaku.Top = 0.5902778!
        Me.olbl_T_Sum_Zeigaku.Width = 1.102778!
        '
        'olbl_Corp_Code
        '
        Me.olbl_Corp_Code.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_Corp_Code.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Corp_Code.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_Corp_Code.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Corp_Code.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_Corp_Code.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Corp_Code.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_Corp_Code.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Corp_Code.Height = 0.1965278!
        Me.olbl_Corp_Code.HyperLink = Nothing
        Me.olbl_Corp_Code.Left = 0.8270833!
        Me.olbl_Corp_Code.Name = "olbl_Corp_Code"
        Me.olbl_Corp_Code.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; vertical-align: mi" & _
            "ddle; "
        Me.olbl_Corp_Code.Text = "会社コード"
        Me.olbl_Corp_Code.Top = 0.39375!
        Me.olbl_Corp_Code.Width = 1.0625!
        '
        'olbl_Sum_Zengaku
        '
        Me.olbl_Sum_Zengaku.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_Sum_Zengaku.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Sum_Zengaku.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_Sum_Zengaku.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Sum_Zengaku.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_Sum_Zengaku.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Sum_Zengaku.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_Sum_Zengaku.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Sum_Zengaku.Height = 0.1972222!
        Me.olbl_Sum_Zengaku.HyperLink = Nothing
        Me.olbl_Sum_Zengaku.Left = 6.377778!
        Me.olbl_Sum_Zengaku.Name = "olbl_Sum_Zengaku"
        Me.olbl_Sum_Zengaku.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; vertical-align: mi" & _
            "ddle; "
        Me.olbl_Sum_Zengaku.Text = "合計税額"
        Me.olbl_Sum_Zengaku.Top = 0.9840278!
        Me.olbl_Sum_Zengaku.Width = 1.102778!
        '
        'otxt_T_Sum_Zeigaku
        '
        Me.otxt_T_Sum_Zeigaku.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_T_Sum_Zeigaku.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_T_Sum_Zeigaku.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_T_Sum_Zeigaku.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_T_Sum_Zeigaku.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_T_Sum_Zeigaku.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_T_Sum_Zeigaku.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_T_Sum_Zeigaku.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_T_Sum_Zeigaku.CanGrow = False
        Me.otxt_T_Sum_Zeigaku.Height = 0.1972222!
        Me.otxt_T_Sum_Zeigaku.Left = 7.519444!
        Me.otxt_T_Sum_Zeigaku.MultiLine = False
        Me.otxt_T_Sum_Zeigaku.Name = "otxt_T_Sum_Zeigaku"
        Me.otxt_T_Sum_Zeigaku.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; white-space: nowr" & _
            "ap; vertical-align: middle; "
        Me.otxt_T_Sum_Zeigaku.Text = "00000000000000000001"
        Me.otxt_T_Sum_Zeigaku.Top = 0.5902778!
        Me.otxt_T_Sum_Zeigaku.Width = 1.378472!
        '
        'otxt_Sum_Kensuu
        '
        Me.otxt_Sum_Kensuu.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_Sum_Kensuu.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Sum_Kensuu.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_Sum_Kensuu.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Sum_Kensuu.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_Sum_Kensuu.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Sum_Kensuu.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_Sum_Kensuu.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Sum_Kensuu.CanGrow = False
        Me.otxt_Sum_Kensuu.Height = 0.1965278!
        Me.otxt_Sum_Kensuu.Left = 7.519444!
        Me.otxt_Sum_Kensuu.MultiLine = False
        Me.otxt_Sum_Kensuu.Name = "otxt_Sum_Kensuu"
        Me.otxt_Sum_Kensuu.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; white-space: nowr" & _
            "ap; vertical-align: middle; "
        Me.otxt_Sum_Kensuu.Text = "00000000000000000001"
        Me.otxt_Sum_Kensuu.Top = 0.7875!
        Me.otxt_Sum_Kensuu.Width = 1.378472!
        '
        'otxt_Sum_Zengaku
        '
        Me.otxt_Sum_Zengaku.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_Sum_Zengaku.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Sum_Zengaku.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_Sum_Zengaku.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Sum_Zengaku.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_Sum_Zengaku.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Sum_Zengaku.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_Sum_Zengaku.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Sum_Zengaku.CanGrow = False
        Me.otxt_Sum_Zengaku.Height = 0.1972222!
        Me.otxt_Sum_Zengaku.Left = 7.519444!
        Me.otxt_Sum_Zengaku.MultiLine = False
        Me.otxt_Sum_Zengaku.Name = "otxt_Sum_Zengaku"
        Me.otxt_Sum_Zengaku.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; white-space: nowr" & _
            "ap; vertical-align: middle; "
        Me.otxt_Sum_Zengaku.Text = "00000000000000000001"
        Me.otxt_Sum_Zengaku.Top = 0.9840278!
        Me.otxt_Sum_Zengaku.Width = 1.378472!
        '
        'otxt_N_Kigen
        '
        Me.otxt_N_Kigen.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_N_Kigen.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_N_Kigen.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_N_Kigen.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_N_Kigen.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_N_Kigen.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_N_Kigen.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_N_Kigen.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_N_Kigen.CanGrow = False
        Me.otxt_N_Kigen.Height = 0.1972222!
        Me.otxt_N_Kigen.Left = 1.96875!
        Me.otxt_N_Kigen.MultiLine = False
        Me.otxt_N_Kigen.Name = "otxt_N_Kigen"
        Me.otxt_N_Kigen.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; white-space: nowrap; vertical-align: " & _
            "middle; "
        Me.otxt_N_Kigen.Text = "00000000000000000001"
        Me.otxt_N_Kigen.Top = 0.5902778!
        Me.otxt_N_Kigen.Width = 4.330555!
        '
        'otxt_N_Month
        '
        Me.otxt_N_Month.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_N_Month.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_N_Month.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_N_Month.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_N_Month.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_N_Month.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_N_Month.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_N_Month.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_N_Month.CanGrow = False
        Me.otxt_N_Month.Height = 0.1965278!
        Me.otxt_N_Month.Left = 1.96875!
        Me.otxt_N_Month.MultiLine = False
        Me.otxt_N_Month.Name = "otxt_N_Month"
        Me.otxt_N_Month.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; white-space: nowrap; vertical-align: " & _
            "middle; "
        Me.otxt_N_Month.Text = "00000000000000000001"
        Me.otxt_N_Month.Top = 0.7875!
        Me.otxt_N_Month.Width = 4.330555!
        '
        'PageHeader
        '
        Me.PageHeader.CanGrow = False
        Me.PageHeader.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.olbl_N_Jyouhou, Me.olbl_001, Me.olbl_PrintDate, Me.otxt_CurPage, Me.otxt_TotalPage, Me.olbl_PageCount, Me.Line1, Me.Line2, Me.Line3, Me.Line12, Me.Line13, Me.olbl_M_Uchiwake, Me.olbl_Title})
        Me.PageHeader.Height = 0.985!
        Me.PageHeader.Name = "PageHeader"
        '
        'olbl_N_Jyouhou
        '
        Me.olbl_N_Jyouhou.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_N_Jyouhou.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_N_Jyouhou.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_N_Jyouhou.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_N_Jyouhou.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_N_Jyouhou.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_N_Jyouhou.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_N_Jyouhou.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_N_Jyouhou.Height = 0.1972222!
        Me.olbl_N_Jyouhou.HyperLink = Nothing
        Me.olbl_N_Jyouhou.Left = 0.8270833!
        Me.olbl_N_Jyouhou.Name = "olbl_N_Jyouhou"
        Me.olbl_N_Jyouhou.Style = "ddo-char-set: 1; text-align: center; font-family: 'ＭＳ ゴシック'; vertical-align: m" & _
            "iddle; "
        Me.olbl_N_Jyouhou.Text = "納付者情報"
        Me.olbl_N_Jyouhou.Top = 0.7083333!
        Me.olbl_N_Jyouhou.Width = 5.472222!
        '
        'olbl_001
        '
        Me.olbl_001.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_001.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_001.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_001.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_001.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_001.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_001.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_001.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_001.Height = 0.1965278!
        Me.olbl_001.HyperLink = Nothing
        Me.olbl_001.Left = 6.063194!
        Me.olbl_001.MultiLine = False
        Me.olbl_001.Name = "olbl_001"
        Me.olbl_001.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; vertical-align: middle; "
        Me.olbl_001.Text = "作成日時"
        Me.olbl_001.Top = 0.2756944!
        Me.olbl_001.Width = 0.7083333!
        '
        'olbl_PrintDate
        '
        Me.olbl_PrintDate.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_PrintDate.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_PrintDate.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_PrintDate.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_PrintDate.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_PrintDate.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_PrintDate.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_PrintDate.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_PrintDate.Height = 0.1965278!
        Me.olbl_PrintDate.HyperLink = Nothing
        Me.olbl_PrintDate.Left = 6.850695!
        Me.olbl_PrintDate.MultiLine = False
        Me.olbl_PrintDate.Name = "olbl_PrintDate"
        Me.olbl_PrintDate.Style = "font-family: 'ＭＳ ゴシック'; vertical-align: middle; "
        Me.olbl_PrintDate.Text = "<作成日時>"
        Me.olbl_PrintDate.Top = 0.2756944!
        Me.olbl_PrintDate.Width = 1.180556!
        '
        'otxt_CurPage
        '
        Me.otxt_CurPage.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_CurPage.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_CurPage.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_CurPage.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_CurPage.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_CurPage.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_CurPage.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_CurPage.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_CurPage.CanGrow = False
        Me.otxt_CurPage.Height = 0.1965278!
        Me.otxt_CurPage.Left = 7.834722!
        Me.otxt_CurPage.Name = "otxt_CurPage"
        Me.otxt_CurPage.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_CurPage.SummaryRunning = GrapeCity.ActiveReports.SectionReportModel.SummaryRunning.All
        Me.otxt_CurPage.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.PageCount
        Me.otxt_CurPage.Text = "PageNo"
        Me.otxt_CurPage.Top = 0.03958333!
        Me.otxt_CurPage.Visible = False
        Me.otxt_CurPage.Width = 0.4722222!
        '
        'otxt_TotalPage
        '
        Me.otxt_TotalPage.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_TotalPage.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_TotalPage.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_TotalPage.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_TotalPage.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_TotalPage.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_TotalPage.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_TotalPage.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_TotalPage.CanGrow = False
        Me.otxt_TotalPage.Height = 0.1965278!
        Me.otxt_TotalPage.Left = 8.346528!
        Me.otxt_TotalPage.Name = "otxt_TotalPage"
        Me.otxt_TotalPage.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_TotalPage.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.PageCount
        Me.otxt_TotalPage.Text = "PageCnt"
        Me.otxt_TotalPage.Top = 0.03958333!
        Me.otxt_TotalPage.Visible = False
        Me.otxt_TotalPage.Width = 0.5513889!
        '
        'olbl_PageCount
        '
        Me.olbl_PageCount.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_PageCount.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_PageCount.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_PageCount.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_PageCount.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_PageCount.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_PageCount.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_PageCount.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_PageCount.Height = 0.1965278!
        Me.olbl_PageCount.HyperLink = Nothing
        Me.olbl_PageCount.Left = 8.03125!
        Me.olbl_PageCount.MultiLine = False
        Me.olbl_PageCount.Name = "olbl_PageCount"
        Me.olbl_PageCount.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; vertical-align: middle; "
        Me.olbl_PageCount.Text = "9999/9999頁"
        Me.olbl_PageCount.Top = 0.2756944!
        Me.olbl_PageCount.Width = 0.9055555!
        '
        'Line1
        '
        Me.Line1.Border.BottomColor = System.Drawing.Color.Black
        Me.Line1.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line1.Border.LeftColor = System.Drawing.Color.Black
        Me.Line1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line1.Border.RightColor = System.Drawing.Color.Black
        Me.Line1.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line1.Border.TopColor = System.Drawing.Color.Black
        Me.Line1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line1.Height = 0.0!
        Me.Line1.Left = 0.7875!
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.6298611!
        Me.Line1.Width = 8.149305!
        Me.Line1.X1 = 0.7875!
        Me.Line1.X2 = 8.936806!
        Me.Line1.Y1 = 0.6298611!
        Me.Line1.Y2 = 0.6298611!
        '
        'Line2
        '
        Me.Line2.Border.BottomColor = System.Drawing.Color.Black
        Me.Line2.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line2.Border.LeftColor = System.Drawing.Color.Black
        Me.Line2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line2.Border.RightColor = System.Drawing.Color.Black
        Me.Line2.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line2.Border.TopColor = System.Drawing.Color.Black
        Me.Line2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line2.Height = 0.3541667!
        Me.Line2.Left = 0.7875!
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 0.6298611!
        Me.Line2.Width = 0.0!
        Me.Line2.X1 = 0.7875!
        Me.Line2.X2 = 0.7875!
        Me.Line2.Y1 = 0.6298611!
        Me.Line2.Y2 = 0.9840278!
        '
        'Line3
        '
        Me.Line3.Border.BottomColor = System.Drawing.Color.Black
        Me.Line3.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line3.Border.LeftColor = System.Drawing.Color.Black
        Me.Line3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line3.Border.RightColor = System.Drawing.Color.Black
        Me.Line3.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line3.Border.TopColor = System.Drawing.Color.Black
        Me.Line3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line3.Height = 0.3541667!
        Me.Line3.Left = 6.338889!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0.6298611!
        Me.Line3.Width = 0.0!
        Me.Line3.X1 = 6.338889!
        Me.Line3.X2 = 6.338889!
        Me.Line3.Y1 = 0.6298611!
        Me.Line3.Y2 = 0.9840278!
        '
        'Line12
        '
        Me.Line12.Border.BottomColor = System.Drawing.Color.Black
        Me.Line12.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line12.Border.LeftColor = System.Drawing.Color.Black
        Me.Line12.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line12.Border.RightColor = System.Drawing.Color.Black
        Me.Line12.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line12.Border.TopColor = System.Drawing.Color.Black
        Me.Line12.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line12.Height = 0.3541667!
        Me.Line12.Left = 8.936806!
        Me.Line12.LineWeight = 1.0!
        Me.Line12.Name = "Line12"
        Me.Line12.Top = 0.6298611!
        Me.Line12.Width = 0.0!
        Me.Line12.X1 = 8.936806!
        Me.Line12.X2 = 8.936806!
        Me.Line12.Y1 = 0.6298611!
        Me.Line12.Y2 = 0.9840278!
        '
        'Line13
        '
        Me.Line13.Border.BottomColor = System.Drawing.Color.Black
        Me.Line13.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line13.Border.LeftColor = System.Drawing.Color.Black
        Me.Line13.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line13.Border.RightColor = System.Drawing.Color.Black
        Me.Line13.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line13.Border.TopColor = System.Drawing.Color.Black
        Me.Line13.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line13.Height = 0.0!
        Me.Line13.Left = 0.7875!
        Me.Line13.LineWeight = 1.0!
        Me.Line13.Name = "Line13"
        Me.Line13.Top = 0.9840278!
        Me.Line13.Width = 8.149305!
        Me.Line13.X1 = 0.7875!
        Me.Line13.X2 = 8.936806!
        Me.Line13.Y1 = 0.9840278!
        Me.Line13.Y2 = 0.9840278!
        '
        'olbl_M_Uchiwake
        '
        Me.olbl_M_Uchiwake.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_M_Uchiwake.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_M_Uchiwake.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_M_Uchiwake.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_M_Uchiwake.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_M_Uchiwake.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_M_Uchiwake.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_M_Uchiwake.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_M_Uchiwake.Height = 0.1972222!
        Me.olbl_M_Uchiwake.HyperLink = Nothing
        Me.olbl_M_Uchiwake.Left = 6.377778!
        Me.olbl_M_Uchiwake.Name = "olbl_M_Uchiwake"
        Me.olbl_M_Uchiwake.Style = "ddo-char-set: 1; text-align: center; font-family: 'ＭＳ ゴシック'; vertical-align: m" & _
            "iddle; "
        Me.olbl_M_Uchiwake.Text = "明細内容"
        Me.olbl_M_Uchiwake.Top = 0.7083333!
        Me.olbl_M_Uchiwake.Width = 2.520139!
        '
        'olbl_Title
        '
        Me.olbl_Title.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_Title.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Title.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_Title.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Title.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_Title.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Title.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_Title.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Title.Height = 0.2361111!
        Me.olbl_Title.HyperLink = Nothing
        Me.olbl_Title.Left = 0.7875!
        Me.olbl_Title.MultiLine = False
        Me.olbl_Title.Name = "olbl_Title"
        Me.olbl_Title.Style = "text-align: center; font-weight: bold; font-size: 14pt; font-family: 'ＭＳ ゴシック'" & _
            "; "
        Me.olbl_Title.Text = "送信内容照会 ＜個人地方税＞　（合計のみ）"
        Me.olbl_Title.Top = 0.0!
        Me.olbl_Title.Width = 7.283333!
        '
        'PageFooter
        '
        Me.PageFooter.Height = 0.0!
        Me.PageFooter.Name = "PageFooter"
        '
        'GroupHeaderDmy
        '
        Me.GroupHeaderDmy.Height = 0.0!
        Me.GroupHeaderDmy.KeepTogether = True
        Me.GroupHeaderDmy.Name = "GroupHeaderDmy"
        '
        'GroupFooterDmy
        '
        Me.GroupFooterDmy.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.olbl_PrintEnd})
        Me.GroupFooterDmy.Height = 0.28125!
        Me.GroupFooterDmy.KeepTogether = True
        Me.GroupFooterDmy.Name = "GroupFooterDmy"
        '
        'olbl_PrintEnd
        '
        Me.olbl_PrintEnd.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_PrintEnd.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_PrintEnd.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_PrintEnd.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_PrintEnd.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_PrintEnd.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_PrintEnd.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_PrintEnd.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_PrintEnd.Height = 0.1972222!
        Me.olbl_PrintEnd.HyperLink = Nothing
        Me.olbl_PrintEnd.Left = 6.96875!
        Me.olbl_PrintEnd.MultiLine = False
        Me.olbl_PrintEnd.Name = "olbl_PrintEnd"
        Me.olbl_PrintEnd.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_PrintEnd.Text = "＊＊＊ プリント終了 ＊＊＊"
        Me.olbl_PrintEnd.Top = 0.07847222!
        Me.olbl_PrintEnd.Width = 1.889583!
        '
        'AR_SI003
        '
        Me.MasterReport = False
        Me.PageSettings.Margins.Bottom = 0.5902778!
        Me.PageSettings.Margins.Left = 0.5902778!
        Me.PageSettings.Margins.Right = 0.0!
        Me.PageSettings.Margins.Top = 0.7875!
        Me.PageSettings.PaperHeight = 11.69!
        Me.PageSettings.PaperWidth = 8.27!
        Me.PrintWidth = 9.395833!
        Me.ScriptLanguage = "VB.NET"
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.GroupHeaderDmy)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.GroupFooterDmy)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule(resources.GetString("$this.StyleSheet"), "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: 'inherit'; font-style: inherit; font-variant: inherit; font-weight: bold; font" & _
                    "-size: 16pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: 'Times New Roman'; font-style: italic; font-variant: inherit; font-weight: bol" & _
                    "d; font-size: 14pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: 'inherit'; font-style: inherit; font-variant: inherit; font-weight: bold; font" & _
                    "-size: 13pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading3", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("", "Heading4", "Normal"))
        CType(Me.otxt_Corp_Code, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Juusyo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_N_Itaku_Name, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Juusyo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_N_Itaku_Name, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_N_Month, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_N_Kigen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_T_Sum_Kensuu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_K_Sum_Kensuu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_K_Sum_Zeigaku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_K_Sum_Kensuu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_K_Sum_Zeigaku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_T_Sum_Kensuu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Sum_Kensuu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_T_Sum_Zeigaku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Corp_Code, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Sum_Zengaku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_T_Sum_Zeigaku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Sum_Kensuu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Sum_Zengaku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_N_Kigen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_N_Month, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_N_Jyouhou, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_001, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_PrintDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_CurPage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_TotalPage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_PageCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_M_Uchiwake, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Title, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_PrintEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    ''' <summary>
    ''' The detail controls are Friend WithEvents, so code in the same assembly can reach them and
    ''' the Handles clauses below can bind their events. Payer fields sit left of the rule at 6.339
    ''' inches and totals sit right of it. Each row is 0.197 inches tall, giving six rows that end
    ''' at 1.181 inches, inside the fixed 1.185-inch detail height.
    ''' </summary>
    Friend WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    Friend WithEvents Line15 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line17 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line20 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line24 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents otxt_Corp_Code As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_Juusyo As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_N_Itaku_Name As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents olbl_Juusyo As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_N_Itaku_Name As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_N_Month As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_N_Kigen As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents otxt_T_Sum_Kensuu As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_K_Sum_Kensuu As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_K_Sum_Zeigaku As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents olbl_K_Sum_Kensuu As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_K_Sum_Zeigaku As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_T_Sum_Kensuu As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_Sum_Kensuu As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_T_Sum_Zeigaku As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_Corp_Code As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_Sum_Zengaku As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents otxt_T_Sum_Zeigaku As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_Sum_Kensuu As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_Sum_Zengaku As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_N_Kigen As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_N_Month As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' The header rules at 0.7875, 6.3389 and 8.9368 inches match the x positions of the detail
    ''' rules Line15, Line17 and Line20. Because of this, the column headings and the detail blocks
    ''' join into one continuous ruled table.
    ''' </summary>
    Friend WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Friend WithEvents olbl_N_Jyouhou As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_001 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents otxt_CurPage As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_TotalPage As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents olbl_PageCount As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line3 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line12 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line13 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents olbl_M_Uchiwake As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_Title As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    ''' <summary>
    ''' The dummy group header has zero height, so it adds no vertical space above the first detail.
    ''' </summary>
    Friend WithEvents GroupHeaderDmy As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Friend WithEvents GroupFooterDmy As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Friend WithEvents olbl_PrintEnd As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' Unlike the Friend controls, this is Public so code outside the assembly can set the print
    ''' date text.
    ''' </summary>
    Public WithEvents olbl_PrintDate As GrapeCity.ActiveReports.SectionReportModel.Label

    '//タグ(プレビュー時の設定を保持）
    Public Property Tag() As String
        Get
            ' Tag only stores and returns the string, with no checks, so Nothing round-trips
            ' unchanged.
            Return Me._tag
        End Get
        Set(ByVal value As String)
            Me._tag = value
        End Set
    End Property
    Private _tag As String '//タグ(プレビュー時の設定を保持）

    ''' <summary>
    ''' ReportStart runs before any section is formatted. The DataField bindings made here supply
    ''' the Text values that Detail_Format later parses, so any renamed column must be changed in
    ''' both places.
    ''' </summary>
    Private Sub AR_SI003_ReportStart(sender As Object, e As System.EventArgs) Handles MyBase.ReportStart

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")


        Try

            '**** 明細内容の設定をする 

            otxt_Juusyo.DataField() = "住所"
            ' The kana name column is shown beside the label 納付委託者名.
            otxt_N_Itaku_Name.DataField() = "委託者名カナ"
            ' The 委託者コード column appears under the label 会社コード.
            otxt_Corp_Code.DataField() = "委託者コード"


            ' Data field names must match the data source's column names exactly, including the
            ' trailing 2.
            otxt_N_Kigen.DataField() = "納期限2"
            otxt_N_Month.DataField() = "納付月2"


            ' These four columns are bound to boxes that Detail_Format converts. Counts go through
            ' CInt, so a count above 2,147,483,647 throws OverflowException, and fractional text
            ' such as "2.5" rounds to the even 2. Amounts go through CDec instead.
            otxt_K_Sum_Kensuu.DataField() = "給与合計件数"
            otxt_K_Sum_Zeigaku.DataField() = "給与合計金額"
            otxt_T_Sum_Kensuu.DataField() = "退職合計件数"
            otxt_T_Sum_Zeigaku.DataField() = "退職合計金額"
            ' The overall count is later formatted with width 12, one more than the salary and
            ' retiree counts.
            otxt_Sum_Kensuu.DataField() = "合計件数"
            ' The amount columns, including this one, are later edited with width 16.
            otxt_Sum_Zengaku.DataField() = "合計金額"


            ' Page settings assigned at run time replace the designer's paper and orientation for
            ' this run.
            With Me.PageSettings

                ' The designer paper is 8.27 by 11.69 inches, which is portrait. The 9.396-inch
                ' print width plus the 0.59-inch left margin needs about 9.99 inches, so it only
                ' fits once the page is turned to landscape.
                .PaperKind = System.Drawing.Printing.PaperKind.A4                          '//用紙の種類

                .Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Landscape '//印刷の向き

            End With

            TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
            ' Returning here means the closing log line below runs only after a caught exception.
            Return

        Catch ex As Exception

            ' Any exception during binding is logged and handed to pfss_PrintError together with
            ' this report. Fields already assigned before the failure stay bound.
            TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            pfss_PrintError(Me)

        End Try


        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")


    End Sub

    ''' <summary>
    ''' This handler runs before the header prints on each page. By then the two hidden PageCount
    ''' summaries hold their values for the page.
    ''' </summary>
    Private Sub PageHeader_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.BeforePrint


        ' The start and end trace entries repeat once per printed page.
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Try
            ' Both hidden boxes count pages. The running one gives the current page and the other
            ' gives the total, for example "3/12 頁".
            olbl_PageCount.Text = otxt_CurPage.Text + "/" + otxt_TotalPage.Text + " 頁"
            ' On success the log ends here, so the log line after the Try block is reached only on
            ' error.
            TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
            Return

        Catch ex As Exception

            ' The error path matches the one in ReportStart: the failure is logged, then
            ' pfss_PrintError is called with this report.
            TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            pfss_PrintError(Me)

        End Try

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    ''' <summary>
    ''' Reformats the bound numeric text in place before the block is laid out.
    ''' </summary>
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format

        ' Each Text must hold a number here. CInt or CDec of an empty or non-numeric string
        ' throws, and this handler has no Try.
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        '**** 明細内容の編集 

        '給与合計件数
        otxt_K_Sum_Kensuu.Text = pfss_Set_件数編集2(CInt(otxt_K_Sum_Kensuu.Text), 11, 0)

        '給与合計金額
        otxt_K_Sum_Zeigaku.Text = pfss_Set_金額編集2(CDec(otxt_K_Sum_Zeigaku.Text), 16, 0)

        '退職合計件数
        otxt_T_Sum_Kensuu.Text = pfss_Set_件数編集2(CInt(otxt_T_Sum_Kensuu.Text), 11, 0)

        '退職合計金額
        otxt_T_Sum_Zeigaku.Text = pfss_Set_金額編集2(CDec(otxt_T_Sum_Zeigaku.Text), 16, 0)

        '合計件数
        otxt_Sum_Kensuu.Text = pfss_Set_件数編集2(CInt(otxt_Sum_Kensuu.Text), 12, 0)

        '合計金額
        otxt_Sum_Zengaku.Text = pfss_Set_金額編集2(CDec(otxt_Sum_Zengaku.Text), 16, 0)

        ' This line is reached only when all six conversions succeed. If one throws, the exception
        ' leaves the handler with the earlier boxes already rewritten and the later ones still
        ' holding raw bound text. For example, a bad 退職合計件数 value leaves both salary boxes
        ' formatted and the remaining three untouched.
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")


    End Sub

End Class
