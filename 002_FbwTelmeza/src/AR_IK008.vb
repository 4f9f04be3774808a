' AR_IK008 : 合計報告一覧（Ｗ合計報告表示TBL の行を番号順に、欄の見出しと総合計を付けて印刷する。cdz_GSM.pfss_GSM_Update／cdz_GOM が使う）
Public Class AR_IK008
    Inherits GrapeCity.ActiveReports.SectionReport

    Friend WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Friend WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    Friend WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    Friend WithEvents ReportFooter As GrapeCity.ActiveReports.SectionReportModel.ReportFooter
    Friend WithEvents olbl_Title As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' Unlike the other controls, this one is Public, so code outside the class can set it; nothing
    ''' in this class assigns its text.
    ''' </summary>
    Public WithEvents olbl_PrintDate As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' A PageCount summary with a running total over the whole report gives the current page number
    ''' in each page footer.
    ''' </summary>
    Friend WithEvents otxt_Page As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' Each detail box's DataField must match a column name in the bound rows, or that box prints
    ''' empty.
    ''' </summary>
    Friend WithEvents otxt_Bangou As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_Naiyou As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_Kaisya As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_Irainin As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_Ginko As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_Siten As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_Yokin As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_Kouza As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' When Tag is "99", ReportStart rebinds this box to 振込指定日2.
    ''' </summary>
    Friend WithEvents otxt_Sitei As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_Kuchi As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' With #,##0, a value of 1234567 prints as 1,234,567, and 振込口数 is formatted the same way.
    ''' </summary>
    Friend WithEvents otxt_Kingaku As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_Syounin As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' Each heading has the same Left and Width as its detail box, so heading and value line up in
    ''' one column.
    ''' </summary>
    Friend WithEvents olbl_Bangou, olbl_Naiyou, olbl_Kaisya, olbl_Irainin, olbl_Ginko, olbl_Siten, olbl_Yokin, olbl_Kouza, olbl_Sitei, olbl_Kuchi, olbl_Kingaku, olbl_Syounin As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_Goukei As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' Neither total box has a DataField; ReportStart sets its text once, and it prints in the
    ''' report footer after the last row.
    ''' </summary>
    Friend WithEvents otxt_GoukeiKuchi As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_GoukeiKin As GrapeCity.ActiveReports.SectionReportModel.TextBox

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
        Me.ReportFooter = New GrapeCity.ActiveReports.SectionReportModel.ReportFooter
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
        Me.otxt_Sitei = New GrapeCity.ActiveReports.SectionReportModel.TextBox With {.Name = "otxt_Sitei", .DataField = "振込指定月日", .Left = 8.8!, .Top = 0.0!, .Width = 0.8!, .Height = 0.2!}
        Me.otxt_Kuchi = New GrapeCity.ActiveReports.SectionReportModel.TextBox With {.Name = "otxt_Kuchi", .DataField = "振込口数", .Left = 9.6!, .Top = 0.0!, .Width = 0.7!, .Height = 0.2!}
        Me.otxt_Kingaku = New GrapeCity.ActiveReports.SectionReportModel.TextBox With {.Name = "otxt_Kingaku", .DataField = "振込金額", .Left = 10.3!, .Top = 0.0!, .Width = 1.3!, .Height = 0.2!}
        Me.otxt_Syounin = New GrapeCity.ActiveReports.SectionReportModel.TextBox With {.Name = "otxt_Syounin", .DataField = "承認状況", .Left = 11.6!, .Top = 0.0!, .Width = 0.6!, .Height = 0.2!}
        Me.olbl_Bangou = New GrapeCity.ActiveReports.SectionReportModel.Label With {.Name = "olbl_Bangou", .Left = 0.0!, .Top = 0.4!, .Width = 0.4!, .Height = 0.2!, .Text = "番号"}
        Me.olbl_Naiyou = New GrapeCity.ActiveReports.SectionReportModel.Label With {.Name = "olbl_Naiyou", .Left = 0.4!, .Top = 0.4!, .Width = 0.9!, .Height = 0.2!, .Text = "照会内容"}
        Me.olbl_Kaisya = New GrapeCity.ActiveReports.SectionReportModel.Label With {.Name = "olbl_Kaisya", .Left = 1.3!, .Top = 0.4!, .Width = 1.0!, .Height = 0.2!, .Text = "会社コード"}
        Me.olbl_Irainin = New GrapeCity.ActiveReports.SectionReportModel.Label With {.Name = "olbl_Irainin", .Left = 2.3!, .Top = 0.4!, .Width = 2.2!, .Height = 0.2!, .Text = "振込依頼人名"}
        Me.olbl_Ginko = New GrapeCity.ActiveReports.SectionReportModel.Label With {.Name = "olbl_Ginko", .Left = 4.5!, .Top = 0.4!, .Width = 1.4!, .Height = 0.2!, .Text = "銀行名"}
        Me.olbl_Siten = New GrapeCity.ActiveReports.SectionReportModel.Label With {.Name = "olbl_Siten", .Left = 5.9!, .Top = 0.4!, .Width = 1.4!, .Height = 0.2!, .Text = "支店名"}
        Me.olbl_Yokin = New GrapeCity.ActiveReports.SectionReportModel.Label With {.Name = "olbl_Yokin", .Left = 7.3!, .Top = 0.4!, .Width = 0.6!, .Height = 0.2!, .Text = "預金種目"}
        Me.olbl_Kouza = New GrapeCity.ActiveReports.SectionReportModel.Label With {.Name = "olbl_Kouza", .Left = 7.9!, .Top = 0.4!, .Width = 0.9!, .Height = 0.2!, .Text = "口座番号"}
        Me.olbl_Sitei = New GrapeCity.ActiveReports.SectionReportModel.Label With {.Name = "olbl_Sitei", .Left = 8.8!, .Top = 0.4!, .Width = 0.8!, .Height = 0.2!, .Text = "振込指定日"}
        Me.olbl_Kuchi = New GrapeCity.ActiveReports.SectionReportModel.Label With {.Name = "olbl_Kuchi", .Left = 9.6!, .Top = 0.4!, .Width = 0.7!, .Height = 0.2!, .Text = "振込口数"}
        Me.olbl_Kingaku = New GrapeCity.ActiveReports.SectionReportModel.Label With {.Name = "olbl_Kingaku", .Left = 10.3!, .Top = 0.4!, .Width = 1.3!, .Height = 0.2!, .Text = "振込金額"}
        Me.olbl_Syounin = New GrapeCity.ActiveReports.SectionReportModel.Label With {.Name = "olbl_Syounin", .Left = 11.6!, .Top = 0.4!, .Width = 0.6!, .Height = 0.2!, .Text = "承認状況"}
        Me.olbl_Goukei = New GrapeCity.ActiveReports.SectionReportModel.Label With {.Name = "olbl_Goukei", .Left = 8.8!, .Top = 0.05!, .Width = 0.8!, .Height = 0.2!, .Text = "合計"}
        Me.otxt_GoukeiKuchi = New GrapeCity.ActiveReports.SectionReportModel.TextBox With {.Name = "otxt_GoukeiKuchi", .Left = 9.6!, .Top = 0.05!, .Width = 0.7!, .Height = 0.2!}
        Me.otxt_GoukeiKin = New GrapeCity.ActiveReports.SectionReportModel.TextBox With {.Name = "otxt_GoukeiKin", .Left = 10.3!, .Top = 0.05!, .Width = 1.3!, .Height = 0.2!}
        Me.otxt_Kingaku.OutputFormat = "#,##0"
        Me.otxt_Kuchi.OutputFormat = "#,##0"
        Me.PageHeader.Height = 0.65!
        Me.PageHeader.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.olbl_Title, Me.olbl_PrintDate, Me.olbl_Bangou, Me.olbl_Naiyou, Me.olbl_Kaisya, Me.olbl_Irainin, Me.olbl_Ginko, Me.olbl_Siten, Me.olbl_Yokin, Me.olbl_Kouza, Me.olbl_Sitei, Me.olbl_Kuchi, Me.olbl_Kingaku, Me.olbl_Syounin})
        Me.Detail.Height = 0.25!
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.otxt_Bangou, Me.otxt_Naiyou, Me.otxt_Kaisya, Me.otxt_Irainin, Me.otxt_Ginko, Me.otxt_Siten, Me.otxt_Yokin, Me.otxt_Kouza, Me.otxt_Sitei, Me.otxt_Kuchi, Me.otxt_Kingaku, Me.otxt_Syounin})
        Me.PageFooter.Height = 0.25!
        Me.PageFooter.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.otxt_Page})
        Me.ReportFooter.Height = 0.3!
        Me.ReportFooter.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.olbl_Goukei, Me.otxt_GoukeiKuchi, Me.otxt_GoukeiKin})
        Me.PrintWidth = 12.2!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
        Me.Sections.Add(Me.ReportFooter)
    End Sub

    ''' <summary>
    ''' ReportStart runs before any section is formatted, so the title and DataField changes here
    ''' apply to every page.
    ''' </summary>
    Private Sub AR_IK008_ReportStart(ByVal sender As Object, ByVal e As EventArgs) Handles Me.ReportStart
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        PageSettings.PaperKind = Printing.PaperKind.A4
        PageSettings.Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Landscape
        ' Any other Tag, including Nothing, keeps the plain title and the 振込指定日 column.
        Select Case Tag
            Case "11" : olbl_Title.Text = "合計報告一覧（給与振込）"
            Case "12" : olbl_Title.Text = "合計報告一覧（賞与振込）"
            Case "21" : olbl_Title.Text = "合計報告一覧（総合振込）"
            Case "99" : olbl_Title.Text = "合計報告一覧（個人地方税）" : olbl_Sitei.Text = "納付期限" : otxt_Sitei.DataField = "振込指定日2"
        End Select
        '総合計（印刷の前に pfss_GSM_Update が求めた口数・金額）
        otxt_GoukeiKuchi.Text = cdz_GSM.vgs_GoukeiKuchi
        ' The totals are assigned as text and get no #,##0 formatting.
        otxt_GoukeiKin.Text = cdz_GSM.vgs_GoukeiKin
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

End Class
