' AR_IK008 : 合計報告一覧（Ｗ合計報告表示TBL の行を番号順に印刷する。cdz_GSM.pfss_GSM_Update／cdz_GOM が使う）
Public Class AR_IK008
    Inherits GrapeCity.ActiveReports.SectionReport

    Friend WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Friend WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    Friend WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    Friend WithEvents olbl_Title As GrapeCity.ActiveReports.SectionReportModel.Label
    Public WithEvents olbl_PrintDate As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_Page As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_Bangou As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_Naiyou As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_Kaisya As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_Irainin As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_Ginko As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_Siten As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_Yokin As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_Kouza As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_Sitei As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_Kuchi As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_Kingaku As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_Syounin As GrapeCity.ActiveReports.SectionReportModel.TextBox

    ''' <summary>pfss_PrintReport が渡す報告の種別（"11" 給与、"12" 賞与、"21" 総合振込、"99" 個人地方税）</summary>
    Public Shadows Property Tag As String

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail
        Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter
        Me.olbl_Title = New GrapeCity.ActiveReports.SectionReportModel.Label With {.Name = "olbl_Title", .Left = 0.0!, .Top = 0.0!, .Width = 6.0!, .Height = 0.3!, .Text = "合計報告一覧"}
        Me.olbl_PrintDate = New GrapeCity.ActiveReports.SectionReportModel.TextBox With {.Name = "olbl_PrintDate", .Left = 10.2!, .Top = 0.0!, .Width = 2.0!, .Height = 0.2!}
        Me.otxt_Page = New GrapeCity.ActiveReports.SectionReportModel.TextBox With {.Name = "otxt_Page", .Left = 5.6!, .Top = 0.0!, .Width = 1.0!, .Height = 0.2!, .SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.PageCount, .SummaryRunning = GrapeCity.ActiveReports.SectionReportModel.SummaryRunning.All}
        Me.otxt_Bangou = New GrapeCity.ActiveReports.SectionReportModel.TextBox With {.Name = "otxt_Bangou", .DataField = "番号", .Left = 0.0!, .Top = 0.0!, .Width = 0.4!, .Height = 0.2!}
        Me.otxt_Naiyou = New GrapeCity.ActiveReports.SectionReportModel.TextBox With {.Name = "otxt_Naiyou", .DataField = "照会内容", .Left = 0.4!, .Top = 0.0!, .Width = 0.9!, .Height = 0.2!}
        Me.otxt_Kaisya = New GrapeCity.ActiveReports.SectionReportModel.TextBox With {.Name = "otxt_Kaisya", .DataField = "会社コード", .Left = 1.3!, .Top = 0.0!, .Width = 1.0!, .Height = 0.2!}
        Me.otxt_Irainin = New GrapeCity.ActiveReports.SectionReportModel.TextBox With {.Name = "otxt_Irainin", .DataField = "振込依頼人名", .Left = 2.3!, .Top = 0.0!, .Width = 2.2!, .Height = 0.2!}
        Me.otxt_Ginko = New GrapeCity.ActiveReports.SectionReportModel.TextBox With {.Name = "otxt_Ginko", .DataField = "銀行名", .Left = 4.5!, .Top = 0.0!, .Width = 1.4!, .Height = 0.2!}
        Me.otxt_Siten = New GrapeCity.ActiveReports.SectionReportModel.TextBox With {.Name = "otxt_Siten", .DataField = "支店名", .Left = 5.9!, .Top = 0.0!, .Width = 1.4!, .Height = 0.2!}
        Me.otxt_Yokin = New GrapeCity.ActiveReports.SectionReportModel.TextBox With {.Name = "otxt_Yokin", .DataField = "預金種目", .Left = 7.3!, .Top = 0.0!, .Width = 0.6!, .Height = 0.2!}
        Me.otxt_Kouza = New GrapeCity.ActiveReports.SectionReportModel.TextBox With {.Name = "otxt_Kouza", .DataField = "口座番号", .Left = 7.9!, .Top = 0.0!, .Width = 0.9!, .Height = 0.2!}
        Me.otxt_Sitei = New GrapeCity.ActiveReports.SectionReportModel.TextBox With {.Name = "otxt_Sitei", .DataField = "振込指定日", .Left = 8.8!, .Top = 0.0!, .Width = 0.8!, .Height = 0.2!}
        Me.otxt_Kuchi = New GrapeCity.ActiveReports.SectionReportModel.TextBox With {.Name = "otxt_Kuchi", .DataField = "振込口数", .Left = 9.6!, .Top = 0.0!, .Width = 0.7!, .Height = 0.2!}
        Me.otxt_Kingaku = New GrapeCity.ActiveReports.SectionReportModel.TextBox With {.Name = "otxt_Kingaku", .DataField = "振込金額", .Left = 10.3!, .Top = 0.0!, .Width = 1.3!, .Height = 0.2!}
        Me.otxt_Syounin = New GrapeCity.ActiveReports.SectionReportModel.TextBox With {.Name = "otxt_Syounin", .DataField = "承認状況", .Left = 11.6!, .Top = 0.0!, .Width = 0.6!, .Height = 0.2!}
        Me.otxt_Kingaku.OutputFormat = "#,##0"
        Me.otxt_Kuchi.OutputFormat = "#,##0"
        Me.PageHeader.Height = 0.4!
        Me.PageHeader.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.olbl_Title, Me.olbl_PrintDate})
        Me.Detail.Height = 0.25!
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.otxt_Bangou, Me.otxt_Naiyou, Me.otxt_Kaisya, Me.otxt_Irainin, Me.otxt_Ginko, Me.otxt_Siten, Me.otxt_Yokin, Me.otxt_Kouza, Me.otxt_Sitei, Me.otxt_Kuchi, Me.otxt_Kingaku, Me.otxt_Syounin})
        Me.PageFooter.Height = 0.25!
        Me.PageFooter.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.otxt_Page})
        Me.PrintWidth = 12.2!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
    End Sub

    Private Sub AR_IK008_ReportStart(ByVal sender As Object, ByVal e As EventArgs) Handles Me.ReportStart
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        PageSettings.PaperKind = Printing.PaperKind.A4
        PageSettings.Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Landscape
        Select Case Tag
            Case "11" : olbl_Title.Text = "合計報告一覧（給与振込）"
            Case "12" : olbl_Title.Text = "合計報告一覧（賞与振込）"
            Case "21" : olbl_Title.Text = "合計報告一覧（総合振込）"
            Case "99" : olbl_Title.Text = "合計報告一覧（個人地方税）"
        End Select
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

End Class
