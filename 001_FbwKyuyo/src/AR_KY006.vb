' Declares a partial GrapeCity ActiveReports section report class that holds eight line shapes and
' private counter fields, runs InitializeComponent when it is built, and hands its cleanup to the
' base report.
Imports GrapeCity.ActiveReports.SectionReportModel
Imports FBWCOMMN

'************************************************************************************************
'*　処理名　　：ＡＲ即時払給与帳票設定
'*
'*  処理概要　：即時払給与の帳票設定を行う。
'*
'*　作成日時　：2016/06/13
'*
'************************************************************************************************
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class AR_KY006
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' WithEvents lets other code in this partial class handle the events of these line shapes with
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line3 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line4 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line5 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line6 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line7 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line8 As GrapeCity.ActiveReports.SectionReportModel.Line

    Private _tag As String
    Private RecordCount As Integer
    Private RowNumber As Integer
    Private RecordMax As Integer

    ''' <summary>
    ''' Every new instance runs InitializeComponent at construction.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        ' The base SectionReport Dispose runs whether disposing is True or False, so the base
        ' report's own cleanup always happens.
        MyBase.Dispose(disposing)
    End Sub
End Class
