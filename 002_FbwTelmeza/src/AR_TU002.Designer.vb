<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class AR_TU002
    Inherits GrapeCity.ActiveReports.SectionReport

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AR_TU002))
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail
        Me.olbl_send_datetime = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_irai = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_syumoku = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_corp_code = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_siteibi = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_sum_kensuu = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_sum_kingaku = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_itaku_code = New GrapeCity.ActiveReports.SectionReportModel.Label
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
        Me.olbl_en = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Line11 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.olbl_irai_name = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_syumoku_text = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.otxt_sitei_date = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_send_date = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_send_time = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.olbl_Title = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_001 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_PrintDate = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.otxt_CurPage = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_TotalPage = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.olbl_send_saki = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_bank_code = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_bank_name = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_bank_kakunin = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_touhou_kakunin = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.otxt_touhou_kakunin = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_bank_kakunin = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.olbl_BankCD = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_BankNM = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.ReportHeader = New GrapeCity.ActiveReports.SectionReportModel.ReportHeader
        Me.ReportFooter = New GrapeCity.ActiveReports.SectionReportModel.ReportFooter
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader
        Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter
        CType(Me.olbl_send_datetime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_irai, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_syumoku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_corp_code, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_siteibi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_sum_kensuu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_sum_kingaku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_itaku_code, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_corp_code, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_sum_kensuu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_sum_kingaku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_ken, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_en, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_irai_name, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_syumoku_text, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_sitei_date, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_send_date, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_send_time, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Title, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_001, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_PrintDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_CurPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_TotalPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_send_saki, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_bank_code, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_bank_name, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_bank_kakunin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_touhou_kakunin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_touhou_kakunin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_bank_kakunin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_BankCD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_BankNM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.olbl_send_datetime, Me.olbl_irai, Me.olbl_syumoku, Me.olbl_corp_code, Me.olbl_siteibi, Me.olbl_sum_kensuu, Me.olbl_sum_kingaku, Me.olbl_itaku_code, Me.otxt_corp_code, Me.otxt_sum_kensuu, Me.Line1, Me.Line2, Me.Line3, Me.Line4, Me.Line5, Me.Line6, Me.Line7, Me.Line8, Me.Line9, Me.otxt_sum_kingaku, Me.Line10, Me.olbl_ken, Me.olbl_en, Me.Line11, Me.olbl_irai_name, Me.olbl_syumoku_text, Me.otxt_sitei_date, Me.otxt_send_date, Me.otxt_send_time, Me.olbl_Title, Me.olbl_001, Me.olbl_PrintDate, Me.otxt_CurPage, Me.otxt_TotalPage, Me.olbl_send_saki, Me.olbl_bank_code, Me.olbl_bank_name, Me.olbl_bank_kakunin, Me.olbl_touhou_kakunin, Me.otxt_touhou_kakunin, Me.otxt_bank_kakunin, Me.olbl_BankCD, Me.olbl_BankNM})
        Me.Detail.Height = 4.208333!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        Me.Detail.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.Before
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
        Me.olbl_send_datetime.Height = 0.1965278!
        Me.olbl_send_datetime.HyperLink = Nothing
        Me.olbl_send_datetime.Left = 0.8270833!
        Me.olbl_send_datetime.Name = "olbl_send_datetime"
        Me.olbl_send_datetime.Style = "ddo-char-set: 1; font-size: 11pt; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_send_datetime.Text = "デ　ー　タ　送　信　日"
        Me.olbl_send_datetime.Top = 1.535417!
        Me.olbl_send_datetime.Width = 1.929167!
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
        Me.olbl_irai.Left = 0.8659722!
        Me.olbl_irai.Name = "olbl_irai"
        Me.olbl_irai.Style = "ddo-char-set: 1; font-size: 11pt; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_irai.Text = "依　　頼　　方　　法"
        Me.olbl_irai.Top = 1.929167!
        Me.olbl_irai.Width = 1.929167!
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
        Me.olbl_syumoku.Left = 1.023611!
        Me.olbl_syumoku.Name = "olbl_syumoku"
        Me.olbl_syumoku.Style = "ddo-char-set: 1; font-size: 11pt; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_syumoku.Text = "種　　　　　　　目"
        Me.olbl_syumoku.Top = 2.322917!
        Me.olbl_syumoku.Width = 1.693056!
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
        Me.olbl_corp_code.Left = 0.7875!
        Me.olbl_corp_code.Name = "olbl_corp_code"
        Me.olbl_corp_code.Style = "ddo-char-set: 1; font-size: 11pt; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_corp_code.Text = "会　 社　 コ 　 ー　 ド"
        Me.olbl_corp_code.Top = 2.677083!
        Me.olbl_corp_code.Width = 1.889583!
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
        Me.olbl_siteibi.Left = 0.9451389!
        Me.olbl_siteibi.Name = "olbl_siteibi"
        Me.olbl_siteibi.Style = "ddo-char-set: 1; font-size: 11pt; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_siteibi.Text = "振　込　指　定　日"
        Me.olbl_siteibi.Top = 3.110417!
        Me.olbl_siteibi.Width = 1.889583!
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
        Me.olbl_sum_kensuu.Height = 0.1965278!
        Me.olbl_sum_kensuu.HyperLink = Nothing
        Me.olbl_sum_kensuu.Left = 0.9055555!
        Me.olbl_sum_kensuu.Name = "olbl_sum_kensuu"
        Me.olbl_sum_kensuu.Style = "ddo-char-set: 1; font-size: 11pt; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_sum_kensuu.Text = "合　　計　　件　　数"
        Me.olbl_sum_kensuu.Top = 3.504167!
        Me.olbl_sum_kensuu.Width = 1.889583!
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
        Me.olbl_sum_kingaku.Left = 0.9055555!
        Me.olbl_sum_kingaku.Name = "olbl_sum_kingaku"
        Me.olbl_sum_kingaku.Style = "ddo-char-set: 1; font-size: 11pt; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_sum_kingaku.Text = "合　　計　　金　　額"
        Me.olbl_sum_kingaku.Top = 3.897917!
        Me.olbl_sum_kingaku.Width = 1.889583!
        '
        'olbl_itaku_code
        '
        Me.olbl_itaku_code.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_itaku_code.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_itaku_code.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_itaku_code.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_itaku_code.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_itaku_code.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_itaku_code.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_itaku_code.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_itaku_code.Height = 0.1576389!
        Me.olbl_itaku_code.HyperLink = Nothing
        Me.olbl_itaku_code.Left = 1.495833!
        Me.olbl_itaku_code.Name = "olbl_itaku_code"
        Me.olbl_itaku_code.Style = "ddo-char-set: 1; font-size: 9pt; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_itaku_code.Text = "（委託者コード）"
        Me.olbl_itaku_code.Top = 2.834722!
        Me.olbl_itaku_code.Width = 1.299306!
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
        Me.otxt_corp_code.Left = 3.543056!
        Me.otxt_corp_code.Name = "otxt_corp_code"
        Me.otxt_corp_code.Style = "ddo-char-set: 1; text-align: center; font-size: 11pt; font-family: 'ＭＳ ゴシック'; " & _
            "vertical-align: middle; "
        Me.otxt_corp_code.Text = "会社コード"
        Me.otxt_corp_code.Top = 2.716667!
        Me.otxt_corp_code.Width = 2.520139!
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
        Me.otxt_sum_kensuu.Height = 0.1965278!
        Me.otxt_sum_kensuu.Left = 3.149306!
        Me.otxt_sum_kensuu.Name = "otxt_sum_kensuu"
        Me.otxt_sum_kensuu.Style = "ddo-char-set: 1; text-align: right; font-size: 11pt; font-family: 'ＭＳ ゴシック'; "
        Me.otxt_sum_kensuu.Text = "依頼合計件数"
        Me.otxt_sum_kensuu.Top = 3.504167!
        Me.otxt_sum_kensuu.Width = 2.402083!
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
        Me.Line1.Height = 2.755556!
        Me.Line1.Left = 0.39375!
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 1.417361!
        Me.Line1.Width = 0.0!
        Me.Line1.X1 = 0.39375!
        Me.Line1.X2 = 0.39375!
        Me.Line1.Y1 = 1.417361!
        Me.Line1.Y2 = 4.172917!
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
        Me.Line2.Height = 2.755556!
        Me.Line2.Left = 3.070833!
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 1.417361!
        Me.Line2.Width = 0.0!
        Me.Line2.X1 = 3.070833!
        Me.Line2.X2 = 3.070833!
        Me.Line2.Y1 = 1.417361!
        Me.Line2.Y2 = 4.172917!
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
        Me.Line3.Left = 0.39375!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 4.172917!
        Me.Line3.Width = 6.18125!
        Me.Line3.X1 = 0.39375!
        Me.Line3.X2 = 6.575!
        Me.Line3.Y1 = 4.172917!
        Me.Line3.Y2 = 4.172917!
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
        Me.Line4.Height = 0!
        Me.Line4.Left = 0.39375!
        Me.Line4.LineWeight = 1.0!
        Me.Line4.Name = "Line4"
        Me.Line4.Top = 1.811111!
        Me.Line4.Width = 6.18125!
        Me.Line4.X1 = 0.39375!
        Me.Line4.X2 = 6.575!
        Me.Line4.Y1 = 1.811111!
        Me.Line4.Y2 = 1.811111!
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
        Me.Line5.Left = 0.39375!
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 2.204861!
        Me.Line5.Width = 6.18125!
        Me.Line5.X1 = 0.39375!
        Me.Line5.X2 = 6.575!
        Me.Line5.Y1 = 2.204861!
        Me.Line5.Y2 = 2.204861!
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
        Me.Line6.Height = 0!
        Me.Line6.Left = 0.39375!
        Me.Line6.LineWeight = 1.0!
        Me.Line6.Name = "Line6"
        Me.Line6.Top = 2.598611!
        Me.Line6.Width = 6.18125!
        Me.Line6.X1 = 0.39375!
        Me.Line6.X2 = 6.575!
        Me.Line6.Y1 = 2.598611!
        Me.Line6.Y2 = 2.598611!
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
        Me.Line7.Height = 0!
        Me.Line7.Left = 0.39375!
        Me.Line7.LineWeight = 1.0!
        Me.Line7.Name = "Line7"
        Me.Line7.Top = 2.992361!
        Me.Line7.Width = 6.18125!
        Me.Line7.X1 = 0.39375!
        Me.Line7.X2 = 6.575!
        Me.Line7.Y1 = 2.992361!
        Me.Line7.Y2 = 2.992361!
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
        Me.Line8.Height = 0!
        Me.Line8.Left = 0.39375!
        Me.Line8.LineWeight = 1.0!
        Me.Line8.Name = "Line8"
        Me.Line8.Top = 3.386111!
        Me.Line8.Width = 6.18125!
        Me.Line8.X1 = 0.39375!
        Me.Line8.X2 = 6.575!
        Me.Line8.Y1 = 3.386111!
        Me.Line8.Y2 = 3.386111!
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
        Me.Line9.Height = 0!
        Me.Line9.Left = 0.39375!
        Me.Line9.LineWeight = 1.0!
        Me.Line9.Name = "Line9"
        Me.Line9.Top = 3.779861!
        Me.Line9.Width = 6.18125!
        Me.Line9.X1 = 0.39375!
        Me.Line9.X2 = 6.575!
        Me.Line9.Y1 = 3.779861!
        Me.Line9.Y2 = 3.779861!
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
        Me.otxt_sum_kingaku.Left = 3.149306!
        Me.otxt_sum_kingaku.Name = "otxt_sum_kingaku"
        Me.otxt_sum_kingaku.Style = "ddo-char-set: 1; text-align: right; font-size: 11pt; font-family: 'ＭＳ ゴシック'; "
        Me.otxt_sum_kingaku.Text = "総合計金額"
        Me.otxt_sum_kingaku.Top = 3.897917!
        Me.otxt_sum_kingaku.Width = 2.402083!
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
        Me.Line10.Height = 2.755556!
        Me.Line10.Left = 6.575!
        Me.Line10.LineWeight = 1.0!
        Me.Line10.Name = "Line10"
        Me.Line10.Top = 1.417361!
        Me.Line10.Width = 0.0!
        Me.Line10.X1 = 6.575!
        Me.Line10.X2 = 6.575!
        Me.Line10.Y1 = 1.417361!
        Me.Line10.Y2 = 4.172917!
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
        Me.olbl_ken.Height = 0.1965278!
        Me.olbl_ken.HyperLink = Nothing
        Me.olbl_ken.Left = 5.551389!
        Me.olbl_ken.Name = "olbl_ken"
        Me.olbl_ken.Style = "ddo-char-set: 1; font-size: 11pt; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_ken.Text = "件"
        Me.olbl_ken.Top = 3.504167!
        Me.olbl_ken.Width = 0.2361111!
        '
        'olbl_en
        '
        Me.olbl_en.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_en.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_en.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_en.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_en.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_en.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_en.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_en.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_en.Height = 0.1965278!
        Me.olbl_en.HyperLink = Nothing
        Me.olbl_en.Left = 5.551389!
        Me.olbl_en.Name = "olbl_en"
        Me.olbl_en.Style = "ddo-char-set: 1; font-size: 11pt; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_en.Text = "円"
        Me.olbl_en.Top = 3.897917!
        Me.olbl_en.Width = 0.2756944!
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
        Me.Line11.Height = 0!
        Me.Line11.Left = 0.39375!
        Me.Line11.LineWeight = 1.0!
        Me.Line11.Name = "Line11"
        Me.Line11.Top = 1.417361!
        Me.Line11.Width = 6.18125!
        Me.Line11.X1 = 0.39375!
        Me.Line11.X2 = 6.575!
        Me.Line11.Y1 = 1.417361!
        Me.Line11.Y2 = 1.417361!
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
        Me.olbl_irai_name.Height = 0.1569444!
        Me.olbl_irai_name.HyperLink = Nothing
        Me.olbl_irai_name.Left = 3.543056!
        Me.olbl_irai_name.Name = "olbl_irai_name"
        Me.olbl_irai_name.Style = "ddo-char-set: 1; text-align: center; font-size: 11pt; font-family: 'ＭＳ ゴシック'; " & _
            "vertical-align: middle; "
        Me.olbl_irai_name.Text = "パソコンバンクサービス"
        Me.olbl_irai_name.Top = 1.96875!
        Me.olbl_irai_name.Width = 2.520139!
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
        Me.olbl_syumoku_text.Height = 0.1569444!
        Me.olbl_syumoku_text.HyperLink = Nothing
        Me.olbl_syumoku_text.Left = 3.543056!
        Me.olbl_syumoku_text.Name = "olbl_syumoku_text"
        Me.olbl_syumoku_text.Style = "ddo-char-set: 1; text-align: center; font-size: 11pt; font-family: 'ＭＳ ゴシック'; " & _
            "vertical-align: middle; "
        Me.olbl_syumoku_text.Text = "種　　　　　　　目"
        Me.olbl_syumoku_text.Top = 2.3625!
        Me.olbl_syumoku_text.Width = 2.520139!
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
        Me.otxt_sitei_date.Height = 0.1965278!
        Me.otxt_sitei_date.Left = 3.543056!
        Me.otxt_sitei_date.Name = "otxt_sitei_date"
        Me.otxt_sitei_date.Style = "ddo-char-set: 1; text-align: center; font-size: 11pt; font-family: 'ＭＳ ゴシック'; "
        Me.otxt_sitei_date.Text = "Field1"
        Me.otxt_sitei_date.Top = 3.110417!
        Me.otxt_sitei_date.Width = 2.520139!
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
        Me.otxt_send_date.Height = 0.1965278!
        Me.otxt_send_date.Left = 3.81875!
        Me.otxt_send_date.Name = "otxt_send_date"
        Me.otxt_send_date.Style = "ddo-char-set: 1; text-align: center; font-size: 11pt; font-family: 'ＭＳ ゴシック'; "
        Me.otxt_send_date.Text = "Field1"
        Me.otxt_send_date.Top = 1.535417!
        Me.otxt_send_date.Width = 1.220833!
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
        Me.otxt_send_time.Height = 0.1965278!
        Me.otxt_send_time.Left = 5.039583!
        Me.otxt_send_time.Name = "otxt_send_time"
        Me.otxt_send_time.Style = "ddo-char-set: 1; font-size: 11pt; font-family: 'ＭＳ ゴシック'; "
        Me.otxt_send_time.Text = "Field1"
        Me.otxt_send_time.Top = 1.535417!
        Me.otxt_send_time.Width = 0.9840278!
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
        Me.olbl_Title.Left = 1.102083!
        Me.olbl_Title.MultiLine = False
        Me.olbl_Title.Name = "olbl_Title"
        Me.olbl_Title.Style = "text-align: center; font-weight: bold; font-size: 16pt; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_Title.Text = "給与（賞与）振込送信データ　送信記録票"
        Me.olbl_Title.Top = 0!
        Me.olbl_Title.Width = 4.843056!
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
        Me.olbl_001.Left = 4.370139!
        Me.olbl_001.MultiLine = False
        Me.olbl_001.Name = "olbl_001"
        Me.olbl_001.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_001.Text = "作成日時"
        Me.olbl_001.Top = 0.39375!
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
        Me.olbl_PrintDate.Left = 5.157639!
        Me.olbl_PrintDate.MultiLine = False
        Me.olbl_PrintDate.Name = "olbl_PrintDate"
        Me.olbl_PrintDate.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_PrintDate.Text = "<作成日時>"
        Me.olbl_PrintDate.Top = 0.39375!
        Me.olbl_PrintDate.Width = 1.535417!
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
        Me.otxt_CurPage.Left = 5.551389!
        Me.otxt_CurPage.Name = "otxt_CurPage"
        Me.otxt_CurPage.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.otxt_CurPage.SummaryRunning = GrapeCity.ActiveReports.SectionReportModel.SummaryRunning.All
        Me.otxt_CurPage.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.PageCount
        Me.otxt_CurPage.Text = "PageNo"
        Me.otxt_CurPage.Top = 0!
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
        Me.otxt_TotalPage.Left = 6.063194!
        Me.otxt_TotalPage.Name = "otxt_TotalPage"
        Me.otxt_TotalPage.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.otxt_TotalPage.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.PageCount
        Me.otxt_TotalPage.Text = "PageCnt"
        Me.otxt_TotalPage.Top = 0!
        Me.otxt_TotalPage.Visible = False
        Me.otxt_TotalPage.Width = 0.5506945!
        '
        'olbl_send_saki
        '
        Me.olbl_send_saki.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_send_saki.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_send_saki.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_send_saki.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_send_saki.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_send_saki.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_send_saki.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_send_saki.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_send_saki.Height = 0.1965278!
        Me.olbl_send_saki.HyperLink = Nothing
        Me.olbl_send_saki.Left = 0.1965278!
        Me.olbl_send_saki.Name = "olbl_send_saki"
        Me.olbl_send_saki.Style = "ddo-char-set: 1; font-size: 11pt; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_send_saki.Text = "＜送　信　先＞"
        Me.olbl_send_saki.Top = 0.6694444!
        Me.olbl_send_saki.Width = 1.299306!
        '
        'olbl_bank_code
        '
        Me.olbl_bank_code.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_bank_code.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_bank_code.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_bank_code.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_bank_code.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_bank_code.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_bank_code.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_bank_code.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_bank_code.Height = 0.1965278!
        Me.olbl_bank_code.HyperLink = Nothing
        Me.olbl_bank_code.Left = 0.3541667!
        Me.olbl_bank_code.Name = "olbl_bank_code"
        Me.olbl_bank_code.Style = "ddo-char-set: 1; font-size: 11pt; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_bank_code.Text = "銀行コード"
        Me.olbl_bank_code.Top = 0.9451389!
        Me.olbl_bank_code.Width = 0.9451389!
        '
        'olbl_bank_name
        '
        Me.olbl_bank_name.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_bank_name.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_bank_name.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_bank_name.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_bank_name.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_bank_name.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_bank_name.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_bank_name.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_bank_name.Height = 0.1972222!
        Me.olbl_bank_name.HyperLink = Nothing
        Me.olbl_bank_name.Left = 0.3541667!
        Me.olbl_bank_name.Name = "olbl_bank_name"
        Me.olbl_bank_name.Style = "ddo-char-set: 1; font-size: 11pt; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_bank_name.Text = "銀行名"
        Me.olbl_bank_name.Top = 1.220139!
        Me.olbl_bank_name.Width = 0.7875!
        '
        'olbl_bank_kakunin
        '
        Me.olbl_bank_kakunin.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_bank_kakunin.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_bank_kakunin.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_bank_kakunin.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_bank_kakunin.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_bank_kakunin.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_bank_kakunin.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_bank_kakunin.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_bank_kakunin.Height = 0.1965278!
        Me.olbl_bank_kakunin.HyperLink = Nothing
        Me.olbl_bank_kakunin.Left = 3.346528!
        Me.olbl_bank_kakunin.Name = "olbl_bank_kakunin"
        Me.olbl_bank_kakunin.Style = "ddo-char-set: 1; font-size: 11pt; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_bank_kakunin.Text = "銀行センター確認コード"
        Me.olbl_bank_kakunin.Top = 0.9451389!
        Me.olbl_bank_kakunin.Width = 2.007639!
        '
        'olbl_touhou_kakunin
        '
        Me.olbl_touhou_kakunin.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_touhou_kakunin.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_touhou_kakunin.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_touhou_kakunin.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_touhou_kakunin.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_touhou_kakunin.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_touhou_kakunin.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_touhou_kakunin.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_touhou_kakunin.Height = 0.1972222!
        Me.olbl_touhou_kakunin.HyperLink = Nothing
        Me.olbl_touhou_kakunin.Left = 3.346528!
        Me.olbl_touhou_kakunin.Name = "olbl_touhou_kakunin"
        Me.olbl_touhou_kakunin.Style = "ddo-char-set: 1; font-size: 11pt; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_touhou_kakunin.Text = "当方センター確認コード"
        Me.olbl_touhou_kakunin.Top = 1.220139!
        Me.olbl_touhou_kakunin.Width = 2.007639!
        '
        'otxt_touhou_kakunin
        '
        Me.otxt_touhou_kakunin.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_touhou_kakunin.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_touhou_kakunin.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_touhou_kakunin.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_touhou_kakunin.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_touhou_kakunin.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_touhou_kakunin.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_touhou_kakunin.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_touhou_kakunin.Height = 0.1576389!
        Me.otxt_touhou_kakunin.Left = 5.039583!
        Me.otxt_touhou_kakunin.Name = "otxt_touhou_kakunin"
        Me.otxt_touhou_kakunin.Style = "ddo-char-set: 1; text-align: right; font-size: 11pt; font-family: 'ＭＳ ゴシック'; "
        Me.otxt_touhou_kakunin.Text = "当方センター確認コード"
        Me.otxt_touhou_kakunin.Top = 1.220139!
        Me.otxt_touhou_kakunin.Width = 1.574306!
        '
        'otxt_bank_kakunin
        '
        Me.otxt_bank_kakunin.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_bank_kakunin.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_bank_kakunin.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_bank_kakunin.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_bank_kakunin.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_bank_kakunin.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_bank_kakunin.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_bank_kakunin.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_bank_kakunin.Height = 0.1965278!
        Me.otxt_bank_kakunin.Left = 5.039583!
        Me.otxt_bank_kakunin.Name = "otxt_bank_kakunin"
        Me.otxt_bank_kakunin.Style = "ddo-char-set: 1; text-align: right; font-size: 11pt; font-family: 'ＭＳ ゴシック'; "
        Me.otxt_bank_kakunin.Text = "銀行センター確認コード"
        Me.otxt_bank_kakunin.Top = 0.9451389!
        Me.otxt_bank_kakunin.Width = 1.574306!
        '
        'olbl_BankCD
        '
        Me.olbl_BankCD.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_BankCD.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_BankCD.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_BankCD.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_BankCD.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_BankCD.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_BankCD.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_BankCD.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_BankCD.Height = 0.1965278!
        Me.olbl_BankCD.HyperLink = Nothing
        Me.olbl_BankCD.Left = 1.338889!
        Me.olbl_BankCD.Name = "olbl_BankCD"
        Me.olbl_BankCD.Style = "ddo-char-set: 1; font-size: 11pt; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_BankCD.Text = "0009"
        Me.olbl_BankCD.Top = 0.9451389!
        Me.olbl_BankCD.Width = 0.9444444!
        '
        'olbl_BankNM
        '
        Me.olbl_BankNM.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_BankNM.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_BankNM.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_BankNM.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_BankNM.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_BankNM.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_BankNM.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_BankNM.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_BankNM.Height = 0.1972222!
        Me.olbl_BankNM.HyperLink = Nothing
        Me.olbl_BankNM.Left = 1.338889!
        Me.olbl_BankNM.Name = "olbl_BankNM"
        Me.olbl_BankNM.Style = "ddo-char-set: 1; font-size: 11pt; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_BankNM.Text = "銀行名４５６７８９０"
        Me.olbl_BankNM.Top = 1.220139!
        Me.olbl_BankNM.Width = 1.889583!
        '
        'ReportHeader
        '
        Me.ReportHeader.Height = 0.0!
        Me.ReportHeader.Name = "ReportHeader"
        Me.ReportHeader.Visible = False
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label1})
        Me.ReportFooter.Height = 0.25!
        Me.ReportFooter.KeepTogether = True
        Me.ReportFooter.Name = "ReportFooter"
        '
        'Label1
        '
        Me.Label1.Border.BottomColor = System.Drawing.Color.Black
        Me.Label1.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Label1.Border.LeftColor = System.Drawing.Color.Black
        Me.Label1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Label1.Border.RightColor = System.Drawing.Color.Black
        Me.Label1.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Label1.Border.TopColor = System.Drawing.Color.Black
        Me.Label1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Label1.Height = 0.1965278!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 4.645833!
        Me.Label1.MultiLine = False
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; "
        Me.Label1.Text = "＊＊＊ プリント終了 ＊＊＊"
        Me.Label1.Top = 0!
        Me.Label1.Width = 1.889583!
        '
        'PageHeader
        '
        Me.PageHeader.Height = 0.0!
        Me.PageHeader.Name = "PageHeader"
        Me.PageHeader.Visible = False
        '
        'PageFooter
        '
        Me.PageFooter.Height = 0.0!
        Me.PageFooter.Name = "PageFooter"
        Me.PageFooter.Visible = False
        '
        'AR_TU002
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
        Me.Sections.Add(Me.ReportHeader)
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
        Me.Sections.Add(Me.ReportFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule(resources.GetString("$this.StyleSheet"), "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: 'inherit'; font-style: inherit; font-variant: inherit; font-we" & _
                    "ight: bold; font-size: 16pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: 'Times New Roman'; font-style: italic; font-variant: inherit; fo" & _
                    "nt-weight: bold; font-size: 14pt; font-size-adjust: inherit; font-stretch: inher" & _
                    "it; ", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: 'inherit'; font-style: inherit; font-variant: inherit; font-we" & _
                    "ight: bold; font-size: 13pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading3", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("", "Heading4", "Normal"))
        CType(Me.olbl_send_datetime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_irai, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_syumoku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_corp_code, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_siteibi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_sum_kensuu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_sum_kingaku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_itaku_code, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_corp_code, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_sum_kensuu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_sum_kingaku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_ken, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_en, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_irai_name, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_syumoku_text, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_sitei_date, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_send_date, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_send_time, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Title, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_001, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_PrintDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_CurPage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_TotalPage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_send_saki, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_bank_code, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_bank_name, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_bank_kakunin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_touhou_kakunin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_touhou_kakunin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_bank_kakunin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_BankCD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_BankNM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    Friend WithEvents olbl_send_datetime As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_irai As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_syumoku As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_corp_code As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_siteibi As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_sum_kensuu As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_sum_kingaku As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_itaku_code As GrapeCity.ActiveReports.SectionReportModel.Label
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
    Friend WithEvents olbl_en As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line11 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents olbl_irai_name As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_syumoku_text As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents otxt_sitei_date As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_send_date As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_send_time As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents olbl_Title As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_001 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents otxt_CurPage As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_TotalPage As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents olbl_send_saki As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_bank_code As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_bank_name As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_bank_kakunin As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_touhou_kakunin As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents otxt_touhou_kakunin As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_bank_kakunin As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents olbl_BankCD As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_BankNM As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents ReportHeader As GrapeCity.ActiveReports.SectionReportModel.ReportHeader
    Friend WithEvents ReportFooter As GrapeCity.ActiveReports.SectionReportModel.ReportFooter
    Friend WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Friend WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    Public WithEvents olbl_PrintDate As GrapeCity.ActiveReports.SectionReportModel.Label
End Class
