Partial Public Class AR_TU004
    Inherits GrapeCity.ActiveReports.SectionReport

    '注意: 以下のプロシージャは Active Report デザイナーで必要です。
    'Active Report デザイナーでは、変更できます。 
    'コード エディターを使って修正しないでください。
    
    '''<summary>
    '''Detail セクション。
    '''</summary>
    Friend WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    '''<summary>
    '''shape コントロール: oshp_D001 。
    '''</summary>
    Friend WithEvents oshp_D001 As GrapeCity.ActiveReports.SectionReportModel.Shape
    '''<summary>
    '''label コントロール: olbl_D001 。
    '''</summary>
    Friend WithEvents olbl_D001 As GrapeCity.ActiveReports.SectionReportModel.Label
    '''<summary>
    '''line コントロール: olin_D001 。
    '''</summary>
    Friend WithEvents olin_D001 As GrapeCity.ActiveReports.SectionReportModel.Line
    '''<summary>
    '''line コントロール: olin_D002 。
    '''</summary>
    Friend WithEvents olin_D002 As GrapeCity.ActiveReports.SectionReportModel.Line
    '''<summary>
    '''line コントロール: olin_D003 。
    '''</summary>
    Friend WithEvents olin_D003 As GrapeCity.ActiveReports.SectionReportModel.Line
    '''<summary>
    '''line コントロール: olin_D004 。
    '''</summary>
    Friend WithEvents olin_D004 As GrapeCity.ActiveReports.SectionReportModel.Line
    '''<summary>
    '''line コントロール: olin_D005 。
    '''</summary>
    Friend WithEvents olin_D005 As GrapeCity.ActiveReports.SectionReportModel.Line
    '''<summary>
    '''line コントロール: olin_D006 。
    '''</summary>
    Friend WithEvents olin_D006 As GrapeCity.ActiveReports.SectionReportModel.Line
    '''<summary>
    '''line コントロール: olin_D007 。
    '''</summary>
    Friend WithEvents olin_D007 As GrapeCity.ActiveReports.SectionReportModel.Line
    '''<summary>
    '''label コントロール: olbl_D002 。
    '''</summary>
    Friend WithEvents olbl_D002 As GrapeCity.ActiveReports.SectionReportModel.Label
    '''<summary>
    '''label コントロール: olbl_D003 。
    '''</summary>
    Friend WithEvents olbl_D003 As GrapeCity.ActiveReports.SectionReportModel.Label
    '''<summary>
    '''label コントロール: olbl_D004 。
    '''</summary>
    Friend WithEvents olbl_D004 As GrapeCity.ActiveReports.SectionReportModel.Label
    '''<summary>
    '''label コントロール: olbl_D005 。
    '''</summary>
    Friend WithEvents olbl_D005 As GrapeCity.ActiveReports.SectionReportModel.Label
    '''<summary>
    '''label コントロール: olbl_D006 。
    '''</summary>
    Friend WithEvents olbl_D006 As GrapeCity.ActiveReports.SectionReportModel.Label
    '''<summary>
    '''label コントロール: olbl_D007 。
    '''</summary>
    Friend WithEvents olbl_D007 As GrapeCity.ActiveReports.SectionReportModel.Label
    '''<summary>
    '''label コントロール: olbl_D008 。
    '''</summary>
    Friend WithEvents olbl_D008 As GrapeCity.ActiveReports.SectionReportModel.Label
    '''<summary>
    '''line コントロール: olin_D008 。
    '''</summary>
    Friend WithEvents olin_D008 As GrapeCity.ActiveReports.SectionReportModel.Line
    '''<summary>
    '''textBox コントロール: otxt_Shiten 。
    '''</summary>
    Friend WithEvents otxt_Shiten As GrapeCity.ActiveReports.SectionReportModel.TextBox
    '''<summary>
    '''textBox コントロール: otxt_KaisyaCD 。
    '''</summary>
    Friend WithEvents otxt_KaisyaCD As GrapeCity.ActiveReports.SectionReportModel.TextBox
    '''<summary>
    '''textBox コントロール: otxt_Syurui 。
    '''</summary>
    Friend WithEvents otxt_Syurui As GrapeCity.ActiveReports.SectionReportModel.TextBox
    '''<summary>
    '''textBox コントロール: otxt_Date 。
    '''</summary>
    Friend WithEvents otxt_Date As GrapeCity.ActiveReports.SectionReportModel.TextBox
    '''<summary>
    '''textBox コントロール: otxt_Kensu 。
    '''</summary>
    Friend WithEvents otxt_Kensu As GrapeCity.ActiveReports.SectionReportModel.TextBox
    '''<summary>
    '''textBox コントロール: otxt_Kingaku 。
    '''</summary>
    Friend WithEvents otxt_Kingaku As GrapeCity.ActiveReports.SectionReportModel.TextBox
    '''<summary>
    '''textBox コントロール: otxt_KozaNo 。
    '''</summary>
    Friend WithEvents otxt_KozaNo As GrapeCity.ActiveReports.SectionReportModel.TextBox
    '''<summary>
    '''textBox コントロール: otxt_Kamoku 。
    '''</summary>
    Friend WithEvents otxt_Kamoku As GrapeCity.ActiveReports.SectionReportModel.TextBox
    '''<summary>
    '''line コントロール: olin_D009 。
    '''</summary>
    Friend WithEvents olin_D009 As GrapeCity.ActiveReports.SectionReportModel.Line
    '''<summary>
    '''label コントロール: olbl_D009 。
    '''</summary>
    Friend WithEvents olbl_D009 As GrapeCity.ActiveReports.SectionReportModel.Label
    '''<summary>
    '''textBox コントロール: otxt_SendDate 。
    '''</summary>
    Friend WithEvents otxt_SendDate As GrapeCity.ActiveReports.SectionReportModel.TextBox
    '''<summary>
    '''textBox コントロール: otxt_Shikibetsu 。
    '''</summary>
    Friend WithEvents otxt_Shikibetsu As GrapeCity.ActiveReports.SectionReportModel.TextBox
    '''<summary>
    '''PageHeader セクション。
    '''</summary>
    Friend WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    '''<summary>
    '''shape コントロール: oshp_H001 。
    '''</summary>
    Friend WithEvents oshp_H001 As GrapeCity.ActiveReports.SectionReportModel.Shape
    '''<summary>
    '''label コントロール: olbl_Title 。
    '''</summary>
    Friend WithEvents olbl_Title As GrapeCity.ActiveReports.SectionReportModel.Label
    '''<summary>
    '''label コントロール: olbl_H005 。
    '''</summary>
    Friend WithEvents olbl_H005 As GrapeCity.ActiveReports.SectionReportModel.Label
    '''<summary>
    '''label コントロール: olbl_TitleSub 。
    '''</summary>
    Friend WithEvents olbl_TitleSub As GrapeCity.ActiveReports.SectionReportModel.Label
    '''<summary>
    '''label コントロール: olbl_H007 。
    '''</summary>
    Friend WithEvents olbl_H007 As GrapeCity.ActiveReports.SectionReportModel.Label
    '''<summary>
    '''line コントロール: olin_H003 。
    '''</summary>
    Friend WithEvents olin_H003 As GrapeCity.ActiveReports.SectionReportModel.Line
    '''<summary>
    '''label コントロール: olbl_H003 。
    '''</summary>
    Friend WithEvents olbl_H003 As GrapeCity.ActiveReports.SectionReportModel.Label
    '''<summary>
    '''label コントロール: olbl_H004 。
    '''</summary>
    Friend WithEvents olbl_H004 As GrapeCity.ActiveReports.SectionReportModel.Label
    '''<summary>
    '''picture コントロール: oimg_H001 。
    '''</summary>
    Friend WithEvents oimg_H001 As GrapeCity.ActiveReports.SectionReportModel.Picture
    '''<summary>
    '''label コントロール: olbl_H008 。
    '''</summary>
    Friend WithEvents olbl_H008 As GrapeCity.ActiveReports.SectionReportModel.Label
    '''<summary>
    '''label コントロール: olbl_H009 。
    '''</summary>
    Friend WithEvents olbl_H009 As GrapeCity.ActiveReports.SectionReportModel.Label
    '''<summary>
    '''line コントロール: olin_H005 。
    '''</summary>
    Friend WithEvents olin_H005 As GrapeCity.ActiveReports.SectionReportModel.Line
    '''<summary>
    '''line コントロール: olin_H008 。
    '''</summary>
    Friend WithEvents olin_H008 As GrapeCity.ActiveReports.SectionReportModel.Line
    '''<summary>
    '''line コントロール: olin_H004 。
    '''</summary>
    Friend WithEvents olin_H004 As GrapeCity.ActiveReports.SectionReportModel.Line
    '''<summary>
    '''line コントロール: olin_H006 。
    '''</summary>
    Friend WithEvents olin_H006 As GrapeCity.ActiveReports.SectionReportModel.Line
    '''<summary>
    '''line コントロール: olin_H007 。
    '''</summary>
    Friend WithEvents olin_H007 As GrapeCity.ActiveReports.SectionReportModel.Line
    '''<summary>
    '''line コントロール: olin_H009 。
    '''</summary>
    Friend WithEvents olin_H009 As GrapeCity.ActiveReports.SectionReportModel.Line
    '''<summary>
    '''label コントロール: olbl_H010 。
    '''</summary>
    Friend WithEvents olbl_H010 As GrapeCity.ActiveReports.SectionReportModel.Label
    '''<summary>
    '''PageFooter セクション。
    '''</summary>
    Friend WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    '''<summary>
    '''line コントロール: olin_F001 。
    '''</summary>
    Friend WithEvents olin_F001 As GrapeCity.ActiveReports.SectionReportModel.Line
    '''<summary>
    '''label コントロール: olbl_F001 。
    '''</summary>
    Friend WithEvents olbl_F001 As GrapeCity.ActiveReports.SectionReportModel.Label
    '''<summary>
    '''line コントロール: olin_F002 。
    '''</summary>
    Friend WithEvents olin_F002 As GrapeCity.ActiveReports.SectionReportModel.Line
    '''<summary>
    '''line コントロール: olin_F003 。
    '''</summary>
    Friend WithEvents olin_F003 As GrapeCity.ActiveReports.SectionReportModel.Line
    '''<summary>
    '''line コントロール: olin_F005 。
    '''</summary>
    Friend WithEvents olin_F005 As GrapeCity.ActiveReports.SectionReportModel.Line
    '''<summary>
    '''line コントロール: olin_F006 。
    '''</summary>
    Friend WithEvents olin_F006 As GrapeCity.ActiveReports.SectionReportModel.Line
    '''<summary>
    '''line コントロール: olin_F013 。
    '''</summary>
    Friend WithEvents olin_F013 As GrapeCity.ActiveReports.SectionReportModel.Line
    '''<summary>
    '''label コントロール: olbl_F002 。
    '''</summary>
    Friend WithEvents olbl_F002 As GrapeCity.ActiveReports.SectionReportModel.Label
    '''<summary>
    '''label コントロール: olbl_F004 。
    '''</summary>
    Friend WithEvents olbl_F004 As GrapeCity.ActiveReports.SectionReportModel.Label
    '''<summary>
    '''label コントロール: olbl_F005 。
    '''</summary>
    Friend WithEvents olbl_F005 As GrapeCity.ActiveReports.SectionReportModel.Label
    '''<summary>
    '''line コントロール: olin_F014 。
    '''</summary>
    Friend WithEvents olin_F014 As GrapeCity.ActiveReports.SectionReportModel.Line
    '''<summary>
    '''line コントロール: olin_F015 。
    '''</summary>
    Friend WithEvents olin_F015 As GrapeCity.ActiveReports.SectionReportModel.Line
    '''<summary>
    '''line コントロール: olin_F016 。
    '''</summary>
    Friend WithEvents olin_F016 As GrapeCity.ActiveReports.SectionReportModel.Line
    '''<summary>
    '''line コントロール: olin_F017 。
    '''</summary>
    Friend WithEvents olin_F017 As GrapeCity.ActiveReports.SectionReportModel.Line
    '''<summary>
    '''line コントロール: olin_F018 。
    '''</summary>
    Friend WithEvents olin_F018 As GrapeCity.ActiveReports.SectionReportModel.Line
    '''<summary>
    '''line コントロール: olin_F019 。
    '''</summary>
    Friend WithEvents olin_F019 As GrapeCity.ActiveReports.SectionReportModel.Line
    '''<summary>
    '''line コントロール: olin_F020 。
    '''</summary>
    Friend WithEvents olin_F020 As GrapeCity.ActiveReports.SectionReportModel.Line
    '''<summary>
    '''label コントロール: olbl_F010 。
    '''</summary>
    Friend WithEvents olbl_F010 As GrapeCity.ActiveReports.SectionReportModel.Label
    '''<summary>
    '''label コントロール: olbl_F011 。
    '''</summary>
    Friend WithEvents olbl_F011 As GrapeCity.ActiveReports.SectionReportModel.Label
    '''<summary>
    '''label コントロール: olbl_F012 。
    '''</summary>
    Friend WithEvents olbl_F012 As GrapeCity.ActiveReports.SectionReportModel.Label
    '''<summary>
    '''label コントロール: olbl_PrintDate 。
    '''</summary>
    Public WithEvents olbl_PrintDate As GrapeCity.ActiveReports.SectionReportModel.Label
    '''<summary>
    '''label コントロール: olbl_ReportId 。
    '''</summary>
    Friend WithEvents olbl_ReportId As GrapeCity.ActiveReports.SectionReportModel.Label
End Class
