' Declares the controls of a section report built on GrapeCity ActiveReports' SectionReport: rule
' lines, labels, text boxes, a group header and footer pair, and the label olbl_PrintEnd. Each
' control is held as a Friend WithEvents field. So any Handles clause in this class can bind to
' its events, and other code in the same assembly can reach it.
#Region "参照"
Imports System.Drawing.Printing
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document
Imports GrapeCity.ActiveReports.SectionReportModel
#End Region

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class AR_SI001
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' Line26 to Line28 are plain drawn lines with no data of their own.
    ''' </summary>
    Friend WithEvents Line26 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line27 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line28 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents olbl_Sum_Jyouhou As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_K_Kensuu2 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' The otxt_ fields are TextBox controls and the olbl_ fields are Label controls, both from
    ''' SectionReportModel.
    ''' </summary>
    Friend WithEvents otxt_K_Kensuu2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents olbl_T_Kensuu2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_Sum_Kensuu3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents otxt_T_Kensuu2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_Sum_Kensuu2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents olbl_K_Zeigaku2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents otxt_K_Zeigaku2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents olbl_T_Zeigaku2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label30 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents otxt_T_Zeigaku2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_Sum_Zeigaku2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents olbl_Sum_Zeigaku3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_M_Kensuu As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents otxt_M_Kensuu As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' A GroupHeader and a GroupFooter form one group in a SectionReport, so these two are used as
    ''' a pair around the detail section.
    ''' </summary>
    Friend WithEvents GroupHeaderDmy As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Friend WithEvents GroupFooterDmy As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    ''' <summary>
    ''' olbl_PrintEnd is an ordinary Label like the others.
    ''' </summary>
    Friend WithEvents olbl_PrintEnd As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line5 As GrapeCity.ActiveReports.SectionReportModel.Line

#Region "フィールド"
    ''' <summary>
    ''' タグ
    ''' </summary>
    Private _tag As String
#End Region

End Class
