Imports System.Windows.Forms
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.SectionReportModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class AR_SI004
    Inherits GrapeCity.ActiveReports.SectionReport

    Private RecordCount As Integer       '全レコード数格納用
    Private RowNumber As Integer         'レコード出力済み数
    Private RecordMax As Integer         '１シートに出力する最大行数

    Private _tag As String

    Friend WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    Friend WithEvents Line15 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line17 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line18 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line20 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line23 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line24 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents otxt_Shitei_No As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_S_Cord As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_S_Name_Kana As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents olbl_S_Cord As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_S_Name As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_Idou As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_Shitei_No As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents otxt_Sum_kensuu As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_Sum_Zeigaku As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents olbl_Sum_kensuu2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_Sum_Zeigaku2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents otxt_T_Kennsuu As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_K_Kensuu As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_K_Zeigaku As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents olbl_K_Kensuu As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_K_Zeigaku As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_T_Zeigaku As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_T_Kennsuu As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents otxt_S_Zei As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_Jinin As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_Shiharai As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents olbl_Jinin As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_Shiharai As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_S_Zei As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_D_Zei As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents otxt_Idou As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_D_Zei As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_T_Zeigaku As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Friend WithEvents olbl_S_Jyouhou As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_Title As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_001 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents otxt_CurPage As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_TotalPage As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents olbl_PageCount As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_Jyuusyo As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_N_Itaku_Name As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_Corp_Cord As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_N_Tuki As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents otxt_Jyuusyo_Kana As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_Itaku_Name_Kana As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_Corp_Cord As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_N_Tuki As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line3 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line4 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line7 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line12 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line13 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents olbl_Sum_KZ As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_Uchiwake As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_T_Meisai As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_N_Kigen As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents otxt_N_Kigen As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    Friend WithEvents Line25 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line26 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line27 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line28 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents olbl_Sum_Jyouhou As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_K_Kensuu2 As GrapeCity.ActiveReports.SectionReportModel.Label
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
    Friend WithEvents GroupHeaderDmy As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Friend WithEvents GroupFooterDmy As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Friend WithEvents olbl_PrintEnd As GrapeCity.ActiveReports.SectionReportModel.Label

End Class
