Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility

''' <summary>
'''  連絡票（銀行用）
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class AR_TU003
    Inherits GrapeCity.ActiveReports.SectionReport
'
'  @Version 17
'

#Region "ActiveReports Designer で生成されたコード"

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    Friend WithEvents olbl_send_datetime As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_irai As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_syumoku As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_corp_code As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_siteibi As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_sum_kensuu As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_sum_kingaku As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_itak_code As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_irai_name As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_corp_code As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_sum_kensuu As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line3 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line4 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line5 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line6 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line7 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line8 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line9 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents otxt_sum_kingaku As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Line10 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents olbl_ken As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label15 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line11 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents olbl_corp_name As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_cone_tantou As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_cone_no As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_tel As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_fax As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_in As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line12 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line13 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line14 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line15 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line16 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line17 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line18 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line19 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line20 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line21 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents olbl_msg2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_msg3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_msg4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_syumoku_text As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents otxt_send_date As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_send_time As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_sitei_date As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents olbl_msg1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_Title As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_on As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Friend WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    Friend WithEvents Label31 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label32 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label33 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label34 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label35 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line30 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line31 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line32 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line33 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line34 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line35 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line36 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line37 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents GroupHeaderDmy As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Friend WithEvents GroupFooterDmy As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Public WithEvents olbl_PrintDate As GrapeCity.ActiveReports.SectionReportModel.Label
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AR_TU003))
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail
        Me.olbl_send_datetime = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_irai = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_syumoku = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_corp_code = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_siteibi = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_sum_kensuu = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_sum_kingaku = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_itak_code = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_irai_name = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_corp_code = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_sum_kensuu = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line3 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line4 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line5 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line6 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line7 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line8 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line9 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.otxt_sum_kingaku = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Line10 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.olbl_ken = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label15 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Line11 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.olbl_corp_name = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_cone_tantou = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_cone_no = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_tel = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_fax = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_in = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Line12 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line13 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line14 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line15 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line16 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line17 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line18 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line19 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line20 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line21 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.olbl_msg2 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_msg3 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_msg4 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_syumoku_text = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.otxt_send_date = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_send_time = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_sitei_date = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.olbl_msg1 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_Title = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_PrintDate = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_on = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader
        Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter
        Me.Label31 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label32 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label33 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label34 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label35 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Line30 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line31 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line32 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line33 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line34 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line35 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line36 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line37 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.GroupHeaderDmy = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader
        Me.GroupFooterDmy = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter
        CType(Me.olbl_send_datetime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_irai, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_syumoku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_corp_code, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_siteibi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_sum_kensuu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_sum_kingaku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_itak_code, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_irai_name, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_corp_code, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_sum_kensuu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_sum_kingaku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_ken, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_corp_name, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_cone_tantou, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_cone_no, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_tel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_fax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_in, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_msg2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_msg3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_msg4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_syumoku_text, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_send_date, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_send_time, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_sitei_date, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_msg1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Title, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_PrintDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_on, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.olbl_send_datetime, Me.olbl_irai, Me.olbl_syumoku, Me.olbl_corp_code, Me.olbl_siteibi, Me.olbl_sum_kensuu, Me.olbl_sum_kingaku, Me.olbl_itak_code, Me.olbl_irai_name, Me.otxt_corp_code, Me.otxt_sum_kensuu, Me.Line1, Me.Line2, Me.Line3, Me.Line4, Me.Line5, Me.Line6, Me.Line7, Me.Line8, Me.Line9, Me.otxt_sum_kingaku, Me.Line10, Me.olbl_ken, Me.Label15, Me.Line11, Me.olbl_corp_name, Me.olbl_cone_tantou, Me.olbl_cone_no, Me.olbl_tel, Me.olbl_fax, Me.olbl_in, Me.Line12, Me.Line13, Me.Line14, Me.Line15, Me.Line16, Me.Line17, Me.Line18, Me.Line19, Me.Line20, Me.Line21, Me.olbl_msg2, Me.olbl_msg3, Me.olbl_msg4, Me.olbl_syumoku_text, Me.otxt_send_date, Me.otxt_send_time, Me.otxt_sitei_date, Me.olbl_msg1, Me.olbl_Title, Me.olbl_PrintDate, Me.olbl_on})
        Me.Detail.Height = 8.833333!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'olbl_send_datetime
        '
        Me.olbl_send_datetime.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_send_datetime.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_send_datetime.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_send_datetime.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_send_datetime.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_send_datetime.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_send_datetime.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_send_datetime.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_send_datetime.Height = 0.2361111!
        Me.olbl_send_datetime.HyperLink = Nothing
        Me.olbl_send_datetime.Left = 1.18125!
        Me.olbl_send_datetime.Name = "olbl_send_datetime"
        Me.olbl_send_datetime.Style = "ddo-char-set: 1; text-align: center; font-size: 11pt; font-family: 'ＭＳ ゴシック'; "& _
            ""
        Me.olbl_send_datetime.Text = "デ ー タ 送 信 日"
        Me.olbl_send_datetime.Top = 5.699306!
        Me.olbl_send_datetime.Width = 1.731944!
        '
        'olbl_irai
        '
        Me.olbl_irai.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_irai.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_irai.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_irai.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_irai.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_irai.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_irai.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_irai.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_irai.Height = 0.1576389!
        Me.olbl_irai.HyperLink = Nothing
        Me.olbl_irai.Left = 1.18125!
        Me.olbl_irai.Name = "olbl_irai"
        Me.olbl_irai.Style = "ddo-char-set: 1; text-align: center; font-size: 11pt; font-family: 'ＭＳ ゴシック'; "& _
            ""
        Me.olbl_irai.Text = "依  頼  方  法"
        Me.olbl_irai.Top = 6.131945!
        Me.olbl_irai.Width = 1.731944!
        '
        'olbl_syumoku
        '
        Me.olbl_syumoku.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_syumoku.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_syumoku.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_syumoku.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_syumoku.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_syumoku.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_syumoku.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_syumoku.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_syumoku.Height = 0.1576389!
        Me.olbl_syumoku.HyperLink = Nothing
        Me.olbl_syumoku.Left = 1.18125!
        Me.olbl_syumoku.Name = "olbl_syumoku"
        Me.olbl_syumoku.Style = "ddo-char-set: 1; text-align: center; font-size: 11pt; font-family: 'ＭＳ ゴシック'; "& _
            ""
        Me.olbl_syumoku.Text = "種　　　　　　目"
        Me.olbl_syumoku.Top = 6.613889!
        Me.olbl_syumoku.Width = 1.731944!
        '
        'olbl_corp_code
        '
        Me.olbl_corp_code.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_corp_code.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_corp_code.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_corp_code.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_corp_code.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_corp_code.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_corp_code.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_corp_code.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_corp_code.Height = 0.1576389!
        Me.olbl_corp_code.HyperLink = Nothing
        Me.olbl_corp_code.Left = 1.181102!
        Me.olbl_corp_code.Name = "olbl_corp_code"
        Me.olbl_corp_code.Style = "ddo-char-set: 1; text-align: center; font-size: 11pt; font-family: 'ＭＳ ゴシック'; "& _
            ""
        Me.olbl_corp_code.Text = "会　社　コ　 ー　ド"
        Me.olbl_corp_code.Top = 6.98!
        Me.olbl_corp_code.Width = 1.731944!
        '
        'olbl_siteibi
        '
        Me.olbl_siteibi.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_siteibi.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_siteibi.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_siteibi.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_siteibi.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_siteibi.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_siteibi.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_siteibi.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_siteibi.Height = 0.1965278!
        Me.olbl_siteibi.HyperLink = Nothing
        Me.olbl_siteibi.Left = 1.18125!
        Me.olbl_siteibi.Name = "olbl_siteibi"
        Me.olbl_siteibi.Style = "ddo-char-set: 1; text-align: center; font-size: 11pt; font-family: 'ＭＳ ゴシック'; "& _
            ""
        Me.olbl_siteibi.Text = "振　込　指　定　日"
        Me.olbl_siteibi.Top = 7.534722!
        Me.olbl_siteibi.Width = 1.731944!
        '
        'olbl_sum_kensuu
        '
        Me.olbl_sum_kensuu.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_sum_kensuu.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_sum_kensuu.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_sum_kensuu.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_sum_kensuu.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_sum_kensuu.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_sum_kensuu.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_sum_kensuu.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_sum_kensuu.Height = 0.2361111!
        Me.olbl_sum_kensuu.HyperLink = Nothing
        Me.olbl_sum_kensuu.Left = 1.18125!
        Me.olbl_sum_kensuu.Name = "olbl_sum_kensuu"
        Me.olbl_sum_kensuu.Style = "ddo-char-set: 1; text-align: center; font-size: 11pt; font-family: 'ＭＳ ゴシック'; "& _
            ""
        Me.olbl_sum_kensuu.Text = "依 頼 合 計 件 数"
        Me.olbl_sum_kensuu.Top = 7.979167!
        Me.olbl_sum_kensuu.Width = 1.731944!
        '
        'olbl_sum_kingaku
        '
        Me.olbl_sum_kingaku.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_sum_kingaku.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_sum_kingaku.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_sum_kingaku.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_sum_kingaku.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_sum_kingaku.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_sum_kingaku.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_sum_kingaku.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_sum_kingaku.Height = 0.2361111!
        Me.olbl_sum_kingaku.HyperLink = Nothing
        Me.olbl_sum_kingaku.Left = 1.18125!
        Me.olbl_sum_kingaku.Name = "olbl_sum_kingaku"
        Me.olbl_sum_kingaku.Style = "ddo-char-set: 1; text-align: center; font-size: 11pt; font-family: 'ＭＳ ゴシック'; "& _
            ""
        Me.olbl_sum_kingaku.Text = "依 頼 合 計 金 額"
        Me.olbl_sum_kingaku.Top = 8.444445!
        Me.olbl_sum_kingaku.Width = 1.731944!
        '
        'olbl_itak_code
        '
        Me.olbl_itak_code.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_itak_code.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_itak_code.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_itak_code.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_itak_code.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_itak_code.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_itak_code.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_itak_code.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_itak_code.Height = 0.1576389!
        Me.olbl_itak_code.HyperLink = Nothing
        Me.olbl_itak_code.Left = 1.1875!
        Me.olbl_itak_code.Name = "olbl_itak_code"
        Me.olbl_itak_code.Style = "ddo-char-set: 1; text-align: center; font-size: 11pt; font-family: 'ＭＳ ゴシック'; "& _
            ""
        Me.olbl_itak_code.Text = "（委託者コード）"
        Me.olbl_itak_code.Top = 7.16!
        Me.olbl_itak_code.Width = 1.731944!
        '
        'olbl_irai_name
        '
        Me.olbl_irai_name.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_irai_name.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_irai_name.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_irai_name.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_irai_name.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_irai_name.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_irai_name.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_irai_name.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_irai_name.Height = 0.1965278!
        Me.olbl_irai_name.Left = 2.952778!
        Me.olbl_irai_name.Name = "olbl_irai_name"
        Me.olbl_irai_name.Style = "ddo-char-set: 1; text-align: center; font-size: 11pt; font-family: 'ＭＳ ゴシック'; "& _
            ""
        Me.olbl_irai_name.Text = "パソコンバンクサービス"
        Me.olbl_irai_name.Top = 6.131945!
        Me.olbl_irai_name.Width = 2.086806!
        '
        'otxt_corp_code
        '
        Me.otxt_corp_code.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_corp_code.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_corp_code.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_corp_code.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_corp_code.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_corp_code.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_corp_code.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_corp_code.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_corp_code.Height = 0.1965278!
        Me.otxt_corp_code.Left = 2.952778!
        Me.otxt_corp_code.Name = "otxt_corp_code"
        Me.otxt_corp_code.Style = "ddo-char-set: 1; text-align: center; font-size: 11pt; font-family: 'ＭＳ ゴシック'; "& _
            ""
        Me.otxt_corp_code.Text = "会社コード"
        Me.otxt_corp_code.Top = 7.088889!
        Me.otxt_corp_code.Width = 2.086806!
        '
        'otxt_sum_kensuu
        '
        Me.otxt_sum_kensuu.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_sum_kensuu.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_sum_kensuu.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_sum_kensuu.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_sum_kensuu.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_sum_kensuu.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_sum_kensuu.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_sum_kensuu.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_sum_kensuu.Height = 0.2361111!
        Me.otxt_sum_kensuu.Left = 2.992361!
        Me.otxt_sum_kensuu.Name = "otxt_sum_kensuu"
        Me.otxt_sum_kensuu.Style = "ddo-char-set: 1; text-align: right; font-size: 11pt; font-family: 'ＭＳ ゴシック'; "& _
            ""
        Me.otxt_sum_kensuu.Text = "234,567,890,123,456"
        Me.otxt_sum_kensuu.Top = 7.979167!
        Me.otxt_sum_kensuu.Width = 1.653472!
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
        Me.Line1.Height = 3.242361!
        Me.Line1.Left = 1.18125!
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 5.511806!
        Me.Line1.Width = 0.0!
        Me.Line1.X1 = 1.18125!
        Me.Line1.X2 = 1.18125!
        Me.Line1.Y1 = 5.511806!
        Me.Line1.Y2 = 8.754167!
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
        Me.Line2.Height = 3.242361!
        Me.Line2.Left = 2.913194!
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 5.511806!
        Me.Line2.Width = 0.0!
        Me.Line2.X1 = 2.913194!
        Me.Line2.X2 = 2.913194!
        Me.Line2.Y1 = 5.511806!
        Me.Line2.Y2 = 8.754167!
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
        Me.Line3.Height = 0!
        Me.Line3.Left = 1.18125!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 8.754167!
        Me.Line3.Width = 3.897222!
        Me.Line3.X1 = 1.18125!
        Me.Line3.X2 = 5.078472!
        Me.Line3.Y1 = 8.754167!
        Me.Line3.Y2 = 8.754167!
        '
        'Line4
        '
        Me.Line4.Border.BottomColor = System.Drawing.Color.Black
        Me.Line4.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line4.Border.LeftColor = System.Drawing.Color.Black
        Me.Line4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line4.Border.RightColor = System.Drawing.Color.Black
        Me.Line4.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line4.Border.TopColor = System.Drawing.Color.Black
        Me.Line4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line4.Height = 0.0!
        Me.Line4.Left = 1.18125!
        Me.Line4.LineWeight = 1.0!
        Me.Line4.Name = "Line4"
        Me.Line4.Top = 5.975!
        Me.Line4.Width = 3.897222!
        Me.Line4.X1 = 1.18125!
        Me.Line4.X2 = 5.078472!
        Me.Line4.Y1 = 5.975!
        Me.Line4.Y2 = 5.975!
        '
        'Line5
        '
        Me.Line5.Border.BottomColor = System.Drawing.Color.Black
        Me.Line5.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line5.Border.LeftColor = System.Drawing.Color.Black
        Me.Line5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line5.Border.RightColor = System.Drawing.Color.Black
        Me.Line5.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line5.Border.TopColor = System.Drawing.Color.Black
        Me.Line5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line5.Height = 0!
        Me.Line5.Left = 1.18125!
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 6.438194!
        Me.Line5.Width = 3.897222!
        Me.Line5.X1 = 1.18125!
        Me.Line5.X2 = 5.078472!
        Me.Line5.Y1 = 6.438194!
        Me.Line5.Y2 = 6.438194!
        '
        'Line6
        '
        Me.Line6.Border.BottomColor = System.Drawing.Color.Black
        Me.Line6.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line6.Border.LeftColor = System.Drawing.Color.Black
        Me.Line6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line6.Border.RightColor = System.Drawing.Color.Black
        Me.Line6.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line6.Border.TopColor = System.Drawing.Color.Black
        Me.Line6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line6.Height = 0.0!
        Me.Line6.Left = 1.18125!
        Me.Line6.LineWeight = 1.0!
        Me.Line6.Name = "Line6"
        Me.Line6.Top = 6.901389!
        Me.Line6.Width = 3.897222!
        Me.Line6.X1 = 1.18125!
        Me.Line6.X2 = 5.078472!
        Me.Line6.Y1 = 6.901389!
        Me.Line6.Y2 = 6.901389!
        '
        'Line7
        '
        Me.Line7.Border.BottomColor = System.Drawing.Color.Black
        Me.Line7.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line7.Border.LeftColor = System.Drawing.Color.Black
        Me.Line7.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line7.Border.RightColor = System.Drawing.Color.Black
        Me.Line7.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line7.Border.TopColor = System.Drawing.Color.Black
        Me.Line7.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line7.Height = 0.0!
        Me.Line7.Left = 1.18125!
        Me.Line7.LineWeight = 1.0!
        Me.Line7.Name = "Line7"
        Me.Line7.Top = 7.364583!
        Me.Line7.Width = 3.897222!
        Me.Line7.X1 = 1.18125!
        Me.Line7.X2 = 5.078472!
        Me.Line7.Y1 = 7.364583!
        Me.Line7.Y2 = 7.364583!
        '
        'Line8
        '
        Me.Line8.Border.BottomColor = System.Drawing.Color.Black
        Me.Line8.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line8.Border.LeftColor = System.Drawing.Color.Black
        Me.Line8.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line8.Border.RightColor = System.Drawing.Color.Black
        Me.Line8.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line8.Border.TopColor = System.Drawing.Color.Black
        Me.Line8.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line8.Height = 0.0!
        Me.Line8.Left = 1.18125!
        Me.Line8.LineWeight = 1.0!
        Me.Line8.Name = "Line8"
        Me.Line8.Top = 7.827778!
        Me.Line8.Width = 3.897222!
        Me.Line8.X1 = 1.18125!
        Me.Line8.X2 = 5.078472!
        Me.Line8.Y1 = 7.827778!
        Me.Line8.Y2 = 7.827778!
        '
        'Line9
        '
        Me.Line9.Border.BottomColor = System.Drawing.Color.Black
        Me.Line9.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line9.Border.LeftColor = System.Drawing.Color.Black
        Me.Line9.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line9.Border.RightColor = System.Drawing.Color.Black
        Me.Line9.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line9.Border.TopColor = System.Drawing.Color.Black
        Me.Line9.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line9.Height = 0.0!
        Me.Line9.Left = 1.18125!
        Me.Line9.LineWeight = 1.0!
        Me.Line9.Name = "Line9"
        Me.Line9.Top = 8.290972!
        Me.Line9.Width = 3.897222!
        Me.Line9.X1 = 1.18125!
        Me.Line9.X2 = 5.078472!
        Me.Line9.Y1 = 8.290972!
        Me.Line9.Y2 = 8.290972!
        '
        'otxt_sum_kingaku
        '
        Me.otxt_sum_kingaku.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_sum_kingaku.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_sum_kingaku.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_sum_kingaku.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_sum_kingaku.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_sum_kingaku.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_sum_kingaku.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_sum_kingaku.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_sum_kingaku.Height = 0.1965278!
        Me.otxt_sum_kingaku.Left = 2.952778!
        Me.otxt_sum_kingaku.Name = "otxt_sum_kingaku"
        Me.otxt_sum_kingaku.Style = "ddo-char-set: 1; text-align: right; font-size: 11pt; font-family: 'ＭＳ ゴシック'; vertic"& _
            "al-align: middle; "
        Me.otxt_sum_kingaku.Text = "321,234,567,890,123"
        Me.otxt_sum_kingaku.Top = 8.444445!
        Me.otxt_sum_kingaku.Width = 1.693056!
        '
        'Line10
        '
        Me.Line10.Border.BottomColor = System.Drawing.Color.Black
        Me.Line10.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line10.Border.LeftColor = System.Drawing.Color.Black
        Me.Line10.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line10.Border.RightColor = System.Drawing.Color.Black
        Me.Line10.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line10.Border.TopColor = System.Drawing.Color.Black
        Me.Line10.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line10.Height = 3.242361!
        Me.Line10.Left = 5.078472!
        Me.Line10.LineWeight = 1.0!
        Me.Line10.Name = "Line10"
        Me.Line10.Top = 5.511806!
        Me.Line10.Width = 0.0!
        Me.Line10.X1 = 5.078472!
        Me.Line10.X2 = 5.078472!
        Me.Line10.Y1 = 5.511806!
        Me.Line10.Y2 = 8.754167!
        '
        'olbl_ken
        '
        Me.olbl_ken.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_ken.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_ken.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_ken.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_ken.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_ken.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_ken.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_ken.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_ken.Height = 0.2361111!
        Me.olbl_ken.HyperLink = Nothing
        Me.olbl_ken.Left = 4.684722!
        Me.olbl_ken.Name = "olbl_ken"
        Me.olbl_ken.Style = "ddo-char-set: 1; font-size: 11pt; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_ken.Text = "件"
        Me.olbl_ken.Top = 7.979167!
        Me.olbl_ken.Width = 0.2368056!
        '
        'Label15
        '
        Me.Label15.Border.BottomColor = System.Drawing.Color.Black
        Me.Label15.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Label15.Border.LeftColor = System.Drawing.Color.Black
        Me.Label15.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Label15.Border.RightColor = System.Drawing.Color.Black
        Me.Label15.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Label15.Border.TopColor = System.Drawing.Color.Black
        Me.Label15.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Label15.Height = 0.1965278!
        Me.Label15.HyperLink = Nothing
        Me.Label15.Left = 4.684722!
        Me.Label15.Name = "Label15"
        Me.Label15.Style = "ddo-char-set: 1; font-size: 11pt; font-family: 'ＭＳ ゴシック'; vertical-align: midd"& _
            "le; "
        Me.Label15.Text = "円"
        Me.Label15.Top = 8.444445!
        Me.Label15.Width = 0.2756944!
        '
        'Line11
        '
        Me.Line11.Border.BottomColor = System.Drawing.Color.Black
        Me.Line11.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line11.Border.LeftColor = System.Drawing.Color.Black
        Me.Line11.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line11.Border.RightColor = System.Drawing.Color.Black
        Me.Line11.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line11.Border.TopColor = System.Drawing.Color.Black
        Me.Line11.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line11.Height = 0.0!
        Me.Line11.Left = 1.18125!
        Me.Line11.LineWeight = 1.0!
        Me.Line11.Name = "Line11"
        Me.Line11.Top = 5.511806!
        Me.Line11.Width = 3.897222!
        Me.Line11.X1 = 1.18125!
        Me.Line11.X2 = 5.078472!
        Me.Line11.Y1 = 5.511806!
        Me.Line11.Y2 = 5.511806!
        '
        'olbl_corp_name
        '
        Me.olbl_corp_name.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_corp_name.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_corp_name.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_corp_name.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_corp_name.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_corp_name.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_corp_name.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_corp_name.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_corp_name.Height = 0.2361111!
        Me.olbl_corp_name.HyperLink = Nothing
        Me.olbl_corp_name.Left = 0.1965278!
        Me.olbl_corp_name.Name = "olbl_corp_name"
        Me.olbl_corp_name.Style = "ddo-char-set: 1; text-align: center; font-size: 11pt; font-family: 'ＭＳ ゴシック'; "& _
            "vertical-align: middle; "
        Me.olbl_corp_name.Text = "会　社　名"
        Me.olbl_corp_name.Top = 2.013889!
        Me.olbl_corp_name.Width = 0.9055555!
        '
        'olbl_cone_tantou
        '
        Me.olbl_cone_tantou.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_cone_tantou.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_cone_tantou.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_cone_tantou.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_cone_tantou.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_cone_tantou.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_cone_tantou.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_cone_tantou.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_cone_tantou.Height = 0.2361111!
        Me.olbl_cone_tantou.HyperLink = Nothing
        Me.olbl_cone_tantou.Left = 0.1965278!
        Me.olbl_cone_tantou.Name = "olbl_cone_tantou"
        Me.olbl_cone_tantou.Style = "ddo-char-set: 1; text-align: center; font-size: 11pt; font-family: 'ＭＳ ゴシック'; "& _
            "vertical-align: middle; "
        Me.olbl_cone_tantou.Text = "連絡担当者"
        Me.olbl_cone_tantou.Top = 2.871528!
        Me.olbl_cone_tantou.Width = 0.9055555!
        '
        'olbl_cone_no
        '
        Me.olbl_cone_no.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_cone_no.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_cone_no.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_cone_no.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_cone_no.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_cone_no.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_cone_no.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_cone_no.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_cone_no.Height = 0.2361111!
        Me.olbl_cone_no.HyperLink = Nothing
        Me.olbl_cone_no.Left = 0.1965278!
        Me.olbl_cone_no.Name = "olbl_cone_no"
        Me.olbl_cone_no.Style = "ddo-char-set: 1; text-align: center; font-size: 11pt; font-family: 'ＭＳ ゴシック'; "& _
            "vertical-align: middle; "
        Me.olbl_cone_no.Text = "連 絡 番 号"
        Me.olbl_cone_no.Top = 3.422917!
        Me.olbl_cone_no.Width = 0.9055555!
        '
        'olbl_tel
        '
        Me.olbl_tel.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_tel.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_tel.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_tel.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_tel.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_tel.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_tel.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_tel.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_tel.Height = 0.2361111!
        Me.olbl_tel.HyperLink = Nothing
        Me.olbl_tel.Left = 1.338889!
        Me.olbl_tel.Name = "olbl_tel"
        Me.olbl_tel.Style = "ddo-char-set: 1; font-size: 11pt; font-family: 'ＭＳ ゴシック'; vertical-align: midd"& _
            "le; "
        Me.olbl_tel.Text = "電話"
        Me.olbl_tel.Top = 3.422917!
        Me.olbl_tel.Width = 0.4722222!
        '
        'olbl_fax
        '
        Me.olbl_fax.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_fax.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_fax.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_fax.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_fax.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_fax.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_fax.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_fax.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_fax.Height = 0.2361111!
        Me.olbl_fax.HyperLink = Nothing
        Me.olbl_fax.Left = 2.992361!
        Me.olbl_fax.Name = "olbl_fax"
        Me.olbl_fax.Style = "ddo-char-set: 1; font-size: 11pt; font-family: 'ＭＳ ゴシック'; vertical-align: midd"& _
            "le; "
        Me.olbl_fax.Text = "ＦＡＸ"
        Me.olbl_fax.Top = 3.422917!
        Me.olbl_fax.Width = 0.5902778!
        '
        'olbl_in
        '
        Me.olbl_in.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_in.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_in.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_in.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_in.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_in.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_in.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_in.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_in.Height = 0.2361111!
        Me.olbl_in.HyperLink = Nothing
        Me.olbl_in.Left = 5.511806!
        Me.olbl_in.Name = "olbl_in"
        Me.olbl_in.Style = "ddo-char-set: 1; text-align: center; font-size: 11pt; font-family: 'ＭＳ ゴシック'; "& _
            "vertical-align: middle; "
        Me.olbl_in.Text = "お届け印"
        Me.olbl_in.Top = 1.377778!
        Me.olbl_in.Width = 0.7479166!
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
        Me.Line12.Height = 0.0!
        Me.Line12.Left = 0.1180556!
        Me.Line12.LineWeight = 1.0!
        Me.Line12.Name = "Line12"
        Me.Line12.Top = 1.377778!
        Me.Line12.Width = 6.495833!
        Me.Line12.X1 = 0.1180556!
        Me.Line12.X2 = 6.613889!
        Me.Line12.Y1 = 1.377778!
        Me.Line12.Y2 = 1.377778!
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
        Me.Line13.Left = 0.0!
        Me.Line13.LineWeight = 1.0!
        Me.Line13.Name = "Line13"
        Me.Line13.Top = 1.299306!
        Me.Line13.Width = 0.0!
        Me.Line13.X1 = 0.0!
        Me.Line13.X2 = 0.0!
        Me.Line13.Y1 = 1.299306!
        Me.Line13.Y2 = 1.299306!
        '
        'Line14
        '
        Me.Line14.Border.BottomColor = System.Drawing.Color.Black
        Me.Line14.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line14.Border.LeftColor = System.Drawing.Color.Black
        Me.Line14.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line14.Border.RightColor = System.Drawing.Color.Black
        Me.Line14.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line14.Border.TopColor = System.Drawing.Color.Black
        Me.Line14.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line14.Height = 2.399305!
        Me.Line14.Left = 0.1180556!
        Me.Line14.LineWeight = 1.0!
        Me.Line14.Name = "Line14"
        Me.Line14.Top = 1.377778!
        Me.Line14.Width = 0.0!
        Me.Line14.X1 = 0.1180556!
        Me.Line14.X2 = 0.1180556!
        Me.Line14.Y1 = 1.377778!
        Me.Line14.Y2 = 3.777083!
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
        Me.Line15.Height = 0.0!
        Me.Line15.Left = 0.1180556!
        Me.Line15.LineWeight = 1.0!
        Me.Line15.Name = "Line15"
        Me.Line15.Top = 2.753472!
        Me.Line15.Width = 6.495833!
        Me.Line15.X1 = 0.1180556!
        Me.Line15.X2 = 6.613889!
        Me.Line15.Y1 = 2.753472!
        Me.Line15.Y2 = 2.753472!
        '
        'Line16
        '
        Me.Line16.Border.BottomColor = System.Drawing.Color.Black
        Me.Line16.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line16.Border.LeftColor = System.Drawing.Color.Black
        Me.Line16.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line16.Border.RightColor = System.Drawing.Color.Black
        Me.Line16.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line16.Border.TopColor = System.Drawing.Color.Black
        Me.Line16.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line16.Height = 0.0!
        Me.Line16.Left = 0.1180556!
        Me.Line16.LineWeight = 1.0!
        Me.Line16.Name = "Line16"
        Me.Line16.Top = 3.265278!
        Me.Line16.Width = 4.999999!
        Me.Line16.X1 = 0.1180556!
        Me.Line16.X2 = 5.118055!
        Me.Line16.Y1 = 3.265278!
        Me.Line16.Y2 = 3.265278!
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
        Me.Line17.Height = 0.0!
        Me.Line17.Left = 0.1180556!
        Me.Line17.LineWeight = 1.0!
        Me.Line17.Name = "Line17"
        Me.Line17.Top = 3.777083!
        Me.Line17.Width = 4.999999!
        Me.Line17.X1 = 0.1180556!
        Me.Line17.X2 = 5.118055!
        Me.Line17.Y1 = 3.777083!
        Me.Line17.Y2 = 3.777083!
        '
        'Line18
        '
        Me.Line18.Border.BottomColor = System.Drawing.Color.Black
        Me.Line18.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line18.Border.LeftColor = System.Drawing.Color.Black
        Me.Line18.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line18.Border.RightColor = System.Drawing.Color.Black
        Me.Line18.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line18.Border.TopColor = System.Drawing.Color.Black
        Me.Line18.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line18.Height = 2.399305!
        Me.Line18.Left = 1.18125!
        Me.Line18.LineWeight = 1.0!
        Me.Line18.Name = "Line18"
        Me.Line18.Top = 1.377778!
        Me.Line18.Width = 0.0!
        Me.Line18.X1 = 1.18125!
        Me.Line18.X2 = 1.18125!
        Me.Line18.Y1 = 1.377778!
        Me.Line18.Y2 = 3.777083!
        '
        'Line19
        '
        Me.Line19.Border.BottomColor = System.Drawing.Color.Black
        Me.Line19.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line19.Border.LeftColor = System.Drawing.Color.Black
        Me.Line19.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line19.Border.RightColor = System.Drawing.Color.Black
        Me.Line19.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line19.Border.TopColor = System.Drawing.Color.Black
        Me.Line19.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line19.Height = 2.399305!
        Me.Line19.Left = 5.118055!
        Me.Line19.LineWeight = 1.0!
        Me.Line19.Name = "Line19"
        Me.Line19.Top = 1.377778!
        Me.Line19.Width = 0.0!
        Me.Line19.X1 = 5.118055!
        Me.Line19.X2 = 5.118055!
        Me.Line19.Y1 = 3.777083!
        Me.Line19.Y2 = 1.377778!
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
        Me.Line20.Height = 1.375694!
        Me.Line20.Left = 6.613889!
        Me.Line20.LineWeight = 1.0!
        Me.Line20.Name = "Line20"
        Me.Line20.Top = 1.377778!
        Me.Line20.Width = 0.0!
        Me.Line20.X1 = 6.613889!
        Me.Line20.X2 = 6.613889!
        Me.Line20.Y1 = 1.377778!
        Me.Line20.Y2 = 2.753472!
        '
        'Line21
        '
        Me.Line21.Border.BottomColor = System.Drawing.Color.Black
        Me.Line21.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line21.Border.LeftColor = System.Drawing.Color.Black
        Me.Line21.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line21.Border.RightColor = System.Drawing.Color.Black
        Me.Line21.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line21.Border.TopColor = System.Drawing.Color.Black
        Me.Line21.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line21.Height = 0.0!
        Me.Line21.Left = 5.118055!
        Me.Line21.LineWeight = 1.0!
        Me.Line21.Name = "Line21"
        Me.Line21.Top = 1.613889!
        Me.Line21.Width = 1.495834!
        Me.Line21.X1 = 5.118055!
        Me.Line21.X2 = 6.613889!
        Me.Line21.Y1 = 1.613889!
        Me.Line21.Y2 = 1.613889!
        '
        'olbl_msg2
        '
        Me.olbl_msg2.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_msg2.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_msg2.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_msg2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_msg2.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_msg2.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_msg2.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_msg2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_msg2.Height = 0.1576389!
        Me.olbl_msg2.HyperLink = Nothing
        Me.olbl_msg2.Left = 1.18125!
        Me.olbl_msg2.Name = "olbl_msg2"
        Me.olbl_msg2.Style = "ddo-char-set: 1; font-size: 11pt; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_msg2.Text = "次のとおり振込明細内容を連絡します。"
        Me.olbl_msg2.Top = 4.252083!
        Me.olbl_msg2.Width = 4.724306!
        '
        'olbl_msg3
        '
        Me.olbl_msg3.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_msg3.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_msg3.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_msg3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_msg3.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_msg3.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_msg3.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_msg3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_msg3.Height = 0.1576389!
        Me.olbl_msg3.HyperLink = Nothing
        Me.olbl_msg3.Left = 1.18125!
        Me.olbl_msg3.Name = "olbl_msg3"
        Me.olbl_msg3.Style = "ddo-char-set: 1; font-size: 11pt; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_msg3.Text = "お願い ： データ送信後、直ちにこの連絡票をお取引店に"
        Me.olbl_msg3.Top = 4.724306!
        Me.olbl_msg3.Width = 4.724306!
        '
        'olbl_msg4
        '
        Me.olbl_msg4.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_msg4.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_msg4.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_msg4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_msg4.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_msg4.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_msg4.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_msg4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_msg4.Height = 0.1576389!
        Me.olbl_msg4.HyperLink = Nothing
        Me.olbl_msg4.Left = 1.18125!
        Me.olbl_msg4.Name = "olbl_msg4"
        Me.olbl_msg4.Style = "ddo-char-set: 1; font-size: 11pt; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_msg4.Text = "　　　　　ファクシミリ等でご送付ください。"
        Me.olbl_msg4.Top = 4.960417!
        Me.olbl_msg4.Width = 4.724306!
        '
        'olbl_syumoku_text
        '
        Me.olbl_syumoku_text.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_syumoku_text.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_syumoku_text.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_syumoku_text.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_syumoku_text.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_syumoku_text.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_syumoku_text.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_syumoku_text.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_syumoku_text.Height = 0.1965278!
        Me.olbl_syumoku_text.HyperLink = Nothing
        Me.olbl_syumoku_text.Left = 2.952778!
        Me.olbl_syumoku_text.Name = "olbl_syumoku_text"
        Me.olbl_syumoku_text.Style = "ddo-char-set: 1; text-align: center; font-size: 11pt; font-family: 'ＭＳ ゴシック'; "& _
            ""
        Me.olbl_syumoku_text.Text = "総合振込"
        Me.olbl_syumoku_text.Top = 6.625694!
        Me.olbl_syumoku_text.Width = 2.086806!
        '
        'otxt_send_date
        '
        Me.otxt_send_date.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_send_date.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_send_date.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_send_date.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_send_date.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_send_date.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_send_date.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_send_date.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_send_date.Height = 0.2361111!
        Me.otxt_send_date.Left = 2.992361!
        Me.otxt_send_date.Name = "otxt_send_date"
        Me.otxt_send_date.Style = "ddo-char-set: 1; text-align: center; font-size: 11pt; font-family: 'ＭＳ ゴシック'; "& _
            ""
        Me.otxt_send_date.Text = "Field1"
        Me.otxt_send_date.Top = 5.699306!
        Me.otxt_send_date.Width = 1.259722!
        '
        'otxt_send_time
        '
        Me.otxt_send_time.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_send_time.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_send_time.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_send_time.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_send_time.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_send_time.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_send_time.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_send_time.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_send_time.Height = 0.2361111!
        Me.otxt_send_time.Left = 4.252083!
        Me.otxt_send_time.Name = "otxt_send_time"
        Me.otxt_send_time.Style = "ddo-char-set: 1; text-align: center; font-size: 11pt; font-family: 'ＭＳ ゴシック'; "& _
            ""
        Me.otxt_send_time.Text = "Field1"
        Me.otxt_send_time.Top = 5.699306!
        Me.otxt_send_time.Width = 0.8659722!
        '
        'otxt_sitei_date
        '
        Me.otxt_sitei_date.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_sitei_date.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_sitei_date.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_sitei_date.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_sitei_date.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_sitei_date.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_sitei_date.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_sitei_date.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_sitei_date.Height = 0.2361111!
        Me.otxt_sitei_date.Left = 2.952778!
        Me.otxt_sitei_date.Name = "otxt_sitei_date"
        Me.otxt_sitei_date.Style = "ddo-char-set: 1; text-align: center; font-size: 11pt; font-family: 'ＭＳ ゴシック'; "& _
            ""
        Me.otxt_sitei_date.Text = "Field1"
        Me.otxt_sitei_date.Top = 7.534722!
        Me.otxt_sitei_date.Width = 2.086806!
        '
        'olbl_msg1
        '
        Me.olbl_msg1.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_msg1.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_msg1.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_msg1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_msg1.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_msg1.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_msg1.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_msg1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_msg1.Height = 0.1576389!
        Me.olbl_msg1.HyperLink = Nothing
        Me.olbl_msg1.Left = 1.18125!
        Me.olbl_msg1.MultiLine = False
        Me.olbl_msg1.Name = "olbl_msg1"
        Me.olbl_msg1.Style = "ddo-char-set: 1; font-size: 11pt; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_msg1.Text = Nothing
        Me.olbl_msg1.Top = 4.054861!
        Me.olbl_msg1.Width = 4.724306!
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
        Me.olbl_Title.Left = 0.4722222!
        Me.olbl_Title.MultiLine = False
        Me.olbl_Title.Name = "olbl_Title"
        Me.olbl_Title.Style = "text-align: center; font-weight: bold; font-size: 16pt; font-family: 'ＭＳ ゴシック'; "& _
            "vertical-align: middle; "
        Me.olbl_Title.Text = "給与（賞与）振込送信データ　内容承認連絡票"
        Me.olbl_Title.Top = 0.0!
        Me.olbl_Title.Width = 5.747917!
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
        Me.olbl_PrintDate.Height = 0.1972222!
        Me.olbl_PrintDate.HyperLink = Nothing
        Me.olbl_PrintDate.Left = 5.118055!
        Me.olbl_PrintDate.MultiLine = False
        Me.olbl_PrintDate.Name = "olbl_PrintDate"
        Me.olbl_PrintDate.Style = "text-align: right; font-size: 11pt; font-family: 'ＭＳ ゴシック'; vertical-align: mi"& _
            "ddle; "
        Me.olbl_PrintDate.Text = "2003年08月19日"
        Me.olbl_PrintDate.Top = 1.141667!
        Me.olbl_PrintDate.Width = 1.456944!
        '
        'olbl_on
        '
        Me.olbl_on.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_on.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_on.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_on.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_on.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_on.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_on.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_on.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_on.Height = 0.1972222!
        Me.olbl_on.HyperLink = Nothing
        Me.olbl_on.Left = 1.929167!
        Me.olbl_on.Name = "olbl_on"
        Me.olbl_on.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; vertical-align: middle; "
        Me.olbl_on.Text = "御中"
        Me.olbl_on.Top = 0.6298611!
        Me.olbl_on.Width = 0.9055555!
        '
        'PageHeader
        '
        Me.PageHeader.Height = 0.0!
        Me.PageHeader.Name = "PageHeader"
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label31, Me.Label32, Me.Label33, Me.Label34, Me.Label35, Me.Line30, Me.Line31, Me.Line32, Me.Line33, Me.Line34, Me.Line35, Me.Line36, Me.Line37})
        Me.PageFooter.Height = 0.9270833!
        Me.PageFooter.Name = "PageFooter"
        '
        'Label31
        '
        Me.Label31.Border.BottomColor = System.Drawing.Color.Black
        Me.Label31.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Label31.Border.LeftColor = System.Drawing.Color.Black
        Me.Label31.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Label31.Border.RightColor = System.Drawing.Color.Black
        Me.Label31.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Label31.Border.TopColor = System.Drawing.Color.Black
        Me.Label31.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Label31.Height = 0.2361111!
        Me.Label31.HyperLink = Nothing
        Me.Label31.Left = 0.2361111!
        Me.Label31.Name = "Label31"
        Me.Label31.Style = "ddo-char-set: 1; font-size: 11pt; font-family: 'ＭＳ ゴシック'; vertical-align: middl"& _
            "e; "
        Me.Label31.Text = "（銀行使用欄）"
        Me.Label31.Top = 0.03958333!
        Me.Label31.Width = 1.338889!
        '
        'Label32
        '
        Me.Label32.Border.BottomColor = System.Drawing.Color.Black
        Me.Label32.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Label32.Border.LeftColor = System.Drawing.Color.Black
        Me.Label32.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Label32.Border.RightColor = System.Drawing.Color.Black
        Me.Label32.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Label32.Border.TopColor = System.Drawing.Color.Black
        Me.Label32.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Label32.Height = 0.1569444!
        Me.Label32.HyperLink = Nothing
        Me.Label32.Left = 4.291667!
        Me.Label32.Name = "Label32"
        Me.Label32.Style = "ddo-char-set: 1; font-size: 11pt; font-family: 'ＭＳ ゴシック'; "
        Me.Label32.Text = "検　印"
        Me.Label32.Top = 0.03958333!
        Me.Label32.Width = 0.5506945!
        '
        'Label33
        '
        Me.Label33.Border.BottomColor = System.Drawing.Color.Black
        Me.Label33.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Label33.Border.LeftColor = System.Drawing.Color.Black
        Me.Label33.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Label33.Border.RightColor = System.Drawing.Color.Black
        Me.Label33.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Label33.Border.TopColor = System.Drawing.Color.Black
        Me.Label33.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Label33.Height = 0.1569444!
        Me.Label33.HyperLink = Nothing
        Me.Label33.Left = 4.881945!
        Me.Label33.Name = "Label33"
        Me.Label33.Style = "ddo-char-set: 1; font-size: 11pt; font-family: 'ＭＳ ゴシック'; "
        Me.Label33.Text = "送　信"
        Me.Label33.Top = 0.03958333!
        Me.Label33.Width = 0.5513889!
        '
        'Label34
        '
        Me.Label34.Border.BottomColor = System.Drawing.Color.Black
        Me.Label34.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Label34.Border.LeftColor = System.Drawing.Color.Black
        Me.Label34.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Label34.Border.RightColor = System.Drawing.Color.Black
        Me.Label34.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Label34.Border.TopColor = System.Drawing.Color.Black
        Me.Label34.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Label34.Height = 0.1569444!
        Me.Label34.HyperLink = Nothing
        Me.Label34.Left = 5.472222!
        Me.Label34.Name = "Label34"
        Me.Label34.Style = "ddo-char-set: 1; font-size: 11pt; font-family: 'ＭＳ ゴシック'; "
        Me.Label34.Text = "確　認"
        Me.Label34.Top = 0.03958333!
        Me.Label34.Width = 0.5513889!
        '
        'Label35
        '
        Me.Label35.Border.BottomColor = System.Drawing.Color.Black
        Me.Label35.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Label35.Border.LeftColor = System.Drawing.Color.Black
        Me.Label35.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Label35.Border.RightColor = System.Drawing.Color.Black
        Me.Label35.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Label35.Border.TopColor = System.Drawing.Color.Black
        Me.Label35.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Label35.Height = 0.1569444!
        Me.Label35.HyperLink = Nothing
        Me.Label35.Left = 6.063194!
        Me.Label35.Name = "Label35"
        Me.Label35.Style = "ddo-char-set: 1; font-size: 11pt; font-family: 'ＭＳ ゴシック'; "
        Me.Label35.Text = "受　付"
        Me.Label35.Top = 0.03958333!
        Me.Label35.Width = 0.5506945!
        '
        'Line30
        '
        Me.Line30.Border.BottomColor = System.Drawing.Color.Black
        Me.Line30.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line30.Border.LeftColor = System.Drawing.Color.Black
        Me.Line30.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line30.Border.RightColor = System.Drawing.Color.Black
        Me.Line30.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line30.Border.TopColor = System.Drawing.Color.Black
        Me.Line30.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line30.Height = 0.0!
        Me.Line30.Left = 0.0!
        Me.Line30.LineWeight = 1.0!
        Me.Line30.Name = "Line30"
        Me.Line30.Top = 0.0!
        Me.Line30.Width = 6.613889!
        Me.Line30.X1 = 0.0!
        Me.Line30.X2 = 6.613889!
        Me.Line30.Y1 = 0.0!
        Me.Line30.Y2 = 0.0!
        '
        'Line31
        '
        Me.Line31.Border.BottomColor = System.Drawing.Color.Black
        Me.Line31.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line31.Border.LeftColor = System.Drawing.Color.Black
        Me.Line31.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line31.Border.RightColor = System.Drawing.Color.Black
        Me.Line31.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line31.Border.TopColor = System.Drawing.Color.Black
        Me.Line31.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line31.Height = 0.7875!
        Me.Line31.Left = 4.252083!
        Me.Line31.LineWeight = 1.0!
        Me.Line31.Name = "Line31"
        Me.Line31.Top = 0.0!
        Me.Line31.Width = 0.0!
        Me.Line31.X1 = 4.252083!
        Me.Line31.X2 = 4.252083!
        Me.Line31.Y1 = 0.0!
        Me.Line31.Y2 = 0.7875!
        '
        'Line32
        '
        Me.Line32.Border.BottomColor = System.Drawing.Color.Black
        Me.Line32.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line32.Border.LeftColor = System.Drawing.Color.Black
        Me.Line32.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line32.Border.RightColor = System.Drawing.Color.Black
        Me.Line32.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line32.Border.TopColor = System.Drawing.Color.Black
        Me.Line32.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line32.Height = 0.7875!
        Me.Line32.Left = 6.613889!
        Me.Line32.LineWeight = 1.0!
        Me.Line32.Name = "Line32"
        Me.Line32.Top = 0.0!
        Me.Line32.Width = 0.0!
        Me.Line32.X1 = 6.613889!
        Me.Line32.X2 = 6.613889!
        Me.Line32.Y1 = 0.0!
        Me.Line32.Y2 = 0.7875!
        '
        'Line33
        '
        Me.Line33.Border.BottomColor = System.Drawing.Color.Black
        Me.Line33.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line33.Border.LeftColor = System.Drawing.Color.Black
        Me.Line33.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line33.Border.RightColor = System.Drawing.Color.Black
        Me.Line33.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line33.Border.TopColor = System.Drawing.Color.Black
        Me.Line33.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line33.Height = 0.0!
        Me.Line33.Left = 4.252083!
        Me.Line33.LineWeight = 1.0!
        Me.Line33.Name = "Line33"
        Me.Line33.Top = 0.2361111!
        Me.Line33.Width = 2.361806!
        Me.Line33.X1 = 4.252083!
        Me.Line33.X2 = 6.613889!
        Me.Line33.Y1 = 0.2361111!
        Me.Line33.Y2 = 0.2361111!
        '
        'Line34
        '
        Me.Line34.Border.BottomColor = System.Drawing.Color.Black
        Me.Line34.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line34.Border.LeftColor = System.Drawing.Color.Black
        Me.Line34.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line34.Border.RightColor = System.Drawing.Color.Black
        Me.Line34.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line34.Border.TopColor = System.Drawing.Color.Black
        Me.Line34.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line34.Height = 0.7875!
        Me.Line34.Left = 4.842361!
        Me.Line34.LineWeight = 1.0!
        Me.Line34.Name = "Line34"
        Me.Line34.Top = 0.0!
        Me.Line34.Width = 0.0!
        Me.Line34.X1 = 4.842361!
        Me.Line34.X2 = 4.842361!
        Me.Line34.Y1 = 0.0!
        Me.Line34.Y2 = 0.7875!
        '
        'Line35
        '
        Me.Line35.Border.BottomColor = System.Drawing.Color.Black
        Me.Line35.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line35.Border.LeftColor = System.Drawing.Color.Black
        Me.Line35.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line35.Border.RightColor = System.Drawing.Color.Black
        Me.Line35.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line35.Border.TopColor = System.Drawing.Color.Black
        Me.Line35.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line35.Height = 0.7875!
        Me.Line35.Left = 5.433333!
        Me.Line35.LineWeight = 1.0!
        Me.Line35.Name = "Line35"
        Me.Line35.Top = 0.0!
        Me.Line35.Width = 0.0!
        Me.Line35.X1 = 5.433333!
        Me.Line35.X2 = 5.433333!
        Me.Line35.Y1 = 0.0!
        Me.Line35.Y2 = 0.7875!
        '
        'Line36
        '
        Me.Line36.Border.BottomColor = System.Drawing.Color.Black
        Me.Line36.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line36.Border.LeftColor = System.Drawing.Color.Black
        Me.Line36.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line36.Border.RightColor = System.Drawing.Color.Black
        Me.Line36.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line36.Border.TopColor = System.Drawing.Color.Black
        Me.Line36.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line36.Height = 0.7875!
        Me.Line36.Left = 6.023611!
        Me.Line36.LineWeight = 1.0!
        Me.Line36.Name = "Line36"
        Me.Line36.Top = 0.0!
        Me.Line36.Width = 0.0!
        Me.Line36.X1 = 6.023611!
        Me.Line36.X2 = 6.023611!
        Me.Line36.Y1 = 0.0!
        Me.Line36.Y2 = 0.7875!
        '
        'Line37
        '
        Me.Line37.Border.BottomColor = System.Drawing.Color.Black
        Me.Line37.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line37.Border.LeftColor = System.Drawing.Color.Black
        Me.Line37.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line37.Border.RightColor = System.Drawing.Color.Black
        Me.Line37.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line37.Border.TopColor = System.Drawing.Color.Black
        Me.Line37.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line37.Height = 0.0!
        Me.Line37.Left = 4.252083!
        Me.Line37.LineWeight = 1.0!
        Me.Line37.Name = "Line37"
        Me.Line37.Top = 0.7875!
        Me.Line37.Width = 2.361806!
        Me.Line37.X1 = 6.613889!
        Me.Line37.X2 = 4.252083!
        Me.Line37.Y1 = 0.7875!
        Me.Line37.Y2 = 0.7875!
        '
        'GroupHeaderDmy
        '
        Me.GroupHeaderDmy.Height = 0.0!
        Me.GroupHeaderDmy.KeepTogether = True
        Me.GroupHeaderDmy.Name = "GroupHeaderDmy"
        '
        'GroupFooterDmy
        '
        Me.GroupFooterDmy.Height = 0.0!
        Me.GroupFooterDmy.KeepTogether = True
        Me.GroupFooterDmy.Name = "GroupFooterDmy"
        '
        'AR_TU003
        '
        Me.MasterReport = False
        Me.PageSettings.Margins.Bottom = 0.5902778!
        Me.PageSettings.Margins.Left = 0.7875!
        Me.PageSettings.Margins.Right = 0.0!
        Me.PageSettings.Margins.Top = 0.5902778!
        Me.PageSettings.PaperHeight = 11.69!
        Me.PageSettings.PaperWidth = 8.27!
        Me.PrintWidth = 6.890972!
        Me.ScriptLanguage = "VB.NET"
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.GroupHeaderDmy)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.GroupFooterDmy)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule(resources.GetString("$this.StyleSheet"), "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: 'inherit'; font-style: inherit; font-variant: inherit; font-weight: bold; fo"& _
                    "nt-size: 16pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: 'Times New Roman'; font-style: italic; font-variant: inherit; font-weight: b"& _
                    "old; font-size: 14pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: 'inherit'; font-style: inherit; font-variant: inherit; font-weight: bold; fo"& _
                    "nt-size: 13pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading3", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("", "Heading4", "Normal"))
        CType(Me.olbl_send_datetime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_irai, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_syumoku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_corp_code, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_siteibi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_sum_kensuu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_sum_kingaku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_itak_code, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_irai_name, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_corp_code, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_sum_kensuu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_sum_kingaku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_ken, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_corp_name, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_cone_tantou, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_cone_no, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_tel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_fax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_in, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_msg2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_msg3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_msg4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_syumoku_text, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_send_date, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_send_time, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_sitei_date, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_msg1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Title, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_PrintDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_on, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

#End Region
    '*******************************************************************************
    '*　@Version 17
    '********************************************************************************
#Region "共通項目"
    Public Property Tag() As String
        Get
            '呼び出し元から渡されたタグ
            Return _tag
        End Get
        Set(ByVal Value As String)
            _tag = Value
        End Set
    End Property
#End Region
#Region "定数定義 "
#End Region
#Region "Zapprintフィールド"
    ''' <summary>
    ''' 呼び出し元から渡されたタグ
    ''' </summary>
    ''' <remarks></remarks>
    Private _tag As String
#End Region
#Region "変数定義"
    Private vms_EndTime As String
    Private vms_EndDay As String
    Private vms_RS As New FTRLibrary.PCBank.FBWCommon.DB.Recordset
#End Region
#Region "Sectionイベント"
    ''' <summary>
    '''      レポート・スタート = レポートが開始された時に発生します。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub arz_TUS2_ReportStart(ByVal sender As Object, ByVal e As EventArgs) Handles Me.ReportStart
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Try
            '/****************************************************************************************/
            '/*  印字処理                                                                            */
            '/****************************************************************************************/
            '年月日取得と編集
            Dim local_now As Date
            Dim local_YYYYMMDD As String

            local_now = Now
            local_YYYYMMDD = VB6.Format(DateAndTime.Year(local_now), "0") & "年" & VB6.Format(DateAndTime.Month(local_now), "@@") & "月" & VB6.Format(DateAndTime.Day(local_now), "@@") & "日 "
            olbl_PrintDate.Text = local_YYYYMMDD

            ' プロパティ設定
            vms_RS.DataSource = DataSource

            '左上
            otxt_send_date.DataField = "通信日"
            otxt_send_time.DataField = "送信時間"

            otxt_corp_code.DataField = "会社コード"
            otxt_sitei_date.DataField = "指定日"
            otxt_sum_kensuu.DataField = "総合計件数"
            otxt_sum_kingaku.DataField = "総合計金額"

            With PageSettings
                'PaperKindをA4に設定
                .PaperKind = Drawing.Printing.PaperKind.A4
                'Orientationを縦に設定
                .Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Portrait
            End With
            PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
        Catch obcExcept As Exception
            PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, obcExcept)
            'エラー情報のセット
            Call cdz_AcRp.pfss_PrintError(Me)
            GoTo lab_exit_pro
        End Try
        Exit Sub
lab_exit_pro:
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    ''' <summary>
    ''' PageHeader = ページヘッダが印字される直前に発生します。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub PageHeader_BeforePrint(ByVal sender As Object, ByVal e As EventArgs) Handles PageHeader.BeforePrint
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Try
            '/****************************************************************************************/
            '/*  印字処理                                                                            */
            '/****************************************************************************************/
            PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
        Catch obcExcept As Exception
            PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, obcExcept)
            'エラー情報のセット
            Call cdz_AcRp.pfss_PrintError(Me)
            GoTo lab_exit_pro
        End Try
        Exit Sub
lab_exit_pro:
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
#End Region
#Region "Groupイベント"
#End Region
#Region "Detailイベント"
    Private Const cms_ikatu As Integer = 211
    Private Const cms_kyuuyo As Integer = 221
    Private Const cms_syouyo As Integer = 231
    Private Const cms_sityousonn As Integer = 251
    Private Const cms_sityouSKR As Integer = 257
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As EventArgs) Handles Detail.Format
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        '/****************************************************************************************/
        '/*  印字処理                                                                            */
        '/****************************************************************************************/
        Dim local_code As String
        local_code = vms_RS.Fields("サービス名").Value
        '総合振込
        If local_code = CStr(cms_ikatu) Then
            olbl_Title.Text = "総合振込送信データ　内容承認連絡票"
            olbl_siteibi.Text = "振　込　指　定　日"
            olbl_syumoku_text.Text = "総合振込"
            olbl_msg1.Text = "データ伝送により総合振込を依頼しますので、"
            olbl_msg2.Text = "次のとおり振込明細内容を連絡します。"
        ElseIf local_code = CStr(cms_kyuuyo) Then
            olbl_Title.Text = "給与（賞与）振込送信データ　内容承認連絡票"
            olbl_siteibi.Text = "振　込　指　定　日"
            olbl_syumoku_text.Text = "給与（賞与）振込"
            olbl_msg1.Text = "データ伝送により給与（賞与）振込を依頼しますので、"
            olbl_msg2.Text = "次のとおり振込明細内容を連絡します。"
        ElseIf local_code = CStr(cms_syouyo) Then
            olbl_Title.Text = "給与（賞与）振込送信データ　内容承認連絡票"
            olbl_siteibi.Text = "振　込　指　定　日"
            olbl_syumoku_text.Text = "給与（賞与）振込"
            olbl_msg1.Text = "データ伝送により給与（賞与）振込を依頼しますので、"
            olbl_msg2.Text = "次のとおり振込明細内容を連絡します。"
        ElseIf local_code = CStr(cms_sityousonn) OrElse local_code = CStr(cms_sityouSKR) Then
            olbl_Title.Text = "個人地方税納付データ　内容承認連絡票"
            olbl_siteibi.Text = "納　付　指　定　日"
            olbl_syumoku_text.Text = "個人地方税納付"
            olbl_msg1.Text = "データ伝送により個人地方税納付を依頼しますので、"
            olbl_msg2.Text = "次のとおり納付明細内容を連絡します。"
        Else
        End If

        vms_RS.MoveNext()
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub
#End Region
#Region "関数"
#End Region
End Class
