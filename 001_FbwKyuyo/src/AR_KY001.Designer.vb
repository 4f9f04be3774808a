Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class AR_KY001
    Inherits GrapeCity.ActiveReports.SectionReport

#Region "ActiveReport デザイナで生成されたコード"
    Friend WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    Friend WithEvents Line10 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents oshp_2 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents otxt_ShainNum As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_ShozokuCD As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_UketoriPeopleK As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_UketoriPeopleJ As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_BankNameK As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_bankNameJ As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_ShitenNameK As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_ShitenNameJ As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_Subject As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_KouzaNum As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_FurikomiMoney As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_FurikomiFee As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_ShitenCD As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_BankCD As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents olin_9 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents olin_10 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents olin_11 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents olin_12 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents olin_13 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents olin_14 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents olin_15 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents olin_16 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Friend WithEvents oshp_1 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents otxt_FurikomiShubetu As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents olbl_Title As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_001 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents otxt_CurPage As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_TotalPage As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents olbl_PageCount As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_CompayCD As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_Sakuseisha As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_Memo As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_Kouza As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_IraiName As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_ShiteiDate As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_FurikomiFee As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_KouzaNum As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_ShozokuCD As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_FurikomiMoney As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_UketoriName As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_ShainNum As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_Subject As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label29 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_ShitenName As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_BankName As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label33 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label34 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents otxt_Memo As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_BankNum2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_BankNameK2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_BankNameJ2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_ShitenCD2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_ShitenNameJ2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_ShitenNameK2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_subjectSNum As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_Sakuseisha As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_FurikomiNameK As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_FurikomiNameJ As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_CompanyCD As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_FurikomiMonth As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_FurikomiDate As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_Subject2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_DataKubun As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents olbl_Fugou As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olin_1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents olin_2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents olin_3 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents olin_5 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents olin_6 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents olin_7 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents olin_8 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents olin_4 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents olbl_Haifun As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    Friend WithEvents oshp_3 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents olbl_TotalInfo As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_FurikomiMoneyTotal As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_Meisai As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_FurikomiFeeTotal As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents otxt_TotalMoney As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_TotalKensu As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_TotalFee As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents olbl_Ken As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_Yen1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_Yen2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents GroupHeaderDmy As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Friend WithEvents GroupFooterDmy As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Friend WithEvents olbl_PrintEnd As GrapeCity.ActiveReports.SectionReportModel.Label
#End Region

    Private _tag As String
    Private RecordCount As Integer
    Private RowNumber As Integer
    Private RecordMax As Integer

End Class
