' Defines a section report built on the ActiveReports SectionReport base, with label, line and
' shape controls declared WithEvents so that handlers can attach to their events; the constructor
' runs InitializeComponent, and disposal hands off to the base report.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class AR_TU004
    Inherits GrapeCity.ActiveReports.SectionReport

    Friend WithEvents olbl_F003 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olin_F008 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents olin_F010 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents olin_F012 As GrapeCity.ActiveReports.SectionReportModel.Line
    ''' <summary>
    ''' Despite the olbl prefix, this field and olbl_F014 to olbl_F016 are Shape controls, not
    ''' labels.
    ''' </summary>
    Friend WithEvents olbl_F013 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents olbl_F006 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_F007 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_F008 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_F014 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents olbl_F015 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents olbl_F016 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents olbl_F009 As GrapeCity.ActiveReports.SectionReportModel.Label

    Private _tag As String

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        ' This runs whether disposing is True or False, so the base report's cleanup always takes
        ' place.
        MyBase.Dispose(disposing)
    End Sub

End Class
