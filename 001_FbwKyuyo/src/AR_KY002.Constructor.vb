Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.SectionReportModel

Partial Public Class AR_KY002
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' Builds the report's controls; ReportStart later binds the fields and sets up the page.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
