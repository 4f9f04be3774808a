Partial Public Class AR_KY001
    Inherits GrapeCity.ActiveReports.SectionReport

    'メモ: 以下のプロシージャは Active Reports デザイナで必要です。
    'Visual Basic デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AR_KY001))
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail
        Me.Line10 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.oshp_2 = New GrapeCity.ActiveReports.SectionReportModel.Shape
        Me.otxt_ShainNum = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_ShozokuCD = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_UketoriPeopleK = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_UketoriPeopleJ = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_BankNameK = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_bankNameJ = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_ShitenNameK = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_ShitenNameJ = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_Subject = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_KouzaNum = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_FurikomiMoney = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_FurikomiFee = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_ShitenCD = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_BankCD = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.olin_9 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.olin_10 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.olin_11 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.olin_12 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.olin_13 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.olin_14 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.olin_15 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.olin_16 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader
        Me.oshp_1 = New GrapeCity.ActiveReports.SectionReportModel.Shape
        Me.otxt_FurikomiShubetu = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.olbl_Title = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_001 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_PrintDate = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.otxt_CurPage = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_TotalPage = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.olbl_PageCount = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_CompayCD = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_Sakuseisha = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_Memo = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_Kouza = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_IraiName = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_ShiteiDate = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_FurikomiFee = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_KouzaNum = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_ShozokuCD = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_FurikomiMoney = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_UketoriName = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_ShainNum = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_Subject = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label29 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_ShitenName = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_BankName = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label33 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label34 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.otxt_Memo = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_BankNum2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_BankNameK2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_BankNameJ2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_ShitenCD2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_ShitenNameJ2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_ShitenNameK2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_subjectSNum = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_Sakuseisha = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_FurikomiNameK = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_FurikomiNameJ = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_CompanyCD = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_FurikomiMonth = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_FurikomiDate = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_Subject2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_DataKubun = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.olbl_Fugou = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olin_1 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.olin_2 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.olin_3 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.olin_5 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.olin_6 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.olin_7 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.olin_8 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.olin_4 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.olbl_Haifun = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter
        Me.oshp_3 = New GrapeCity.ActiveReports.SectionReportModel.Shape
        Me.olbl_TotalInfo = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_FurikomiMoneyTotal = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_Meisai = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_FurikomiFeeTotal = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.otxt_TotalMoney = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_TotalKensu = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_TotalFee = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.olbl_Ken = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_Yen1 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_Yen2 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.GroupHeaderDmy = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader
        Me.GroupFooterDmy = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter
        Me.olbl_PrintEnd = New GrapeCity.ActiveReports.SectionReportModel.Label
        CType(Me.otxt_ShainNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_ShozokuCD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_UketoriPeopleK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_UketoriPeopleJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_BankNameK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_bankNameJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_ShitenNameK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_ShitenNameJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Subject, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_KouzaNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_FurikomiMoney, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_FurikomiFee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_ShitenCD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_BankCD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_FurikomiShubetu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Title, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_001, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_PrintDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_CurPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_TotalPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_PageCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_CompayCD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Sakuseisha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Memo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Kouza, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_IraiName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_ShiteiDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_FurikomiFee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_KouzaNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_ShozokuCD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_FurikomiMoney, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_UketoriName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_ShainNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Subject, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_ShitenName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_BankName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Memo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_BankNum2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_BankNameK2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_BankNameJ2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_ShitenCD2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_ShitenNameJ2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_ShitenNameK2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_subjectSNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Sakuseisha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_FurikomiNameK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_FurikomiNameJ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_CompanyCD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_FurikomiMonth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_FurikomiDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Subject2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_DataKubun, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Fugou, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Haifun, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_TotalInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_FurikomiMoneyTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Meisai, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_FurikomiFeeTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_TotalMoney, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_TotalKensu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_TotalFee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Ken, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Yen1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Yen2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_PrintEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Line10, Me.oshp_2, Me.otxt_ShainNum, Me.otxt_ShozokuCD, Me.otxt_UketoriPeopleK, Me.otxt_UketoriPeopleJ, Me.otxt_BankNameK, Me.otxt_bankNameJ, Me.otxt_ShitenNameK, Me.otxt_ShitenNameJ, Me.otxt_Subject, Me.otxt_KouzaNum, Me.otxt_FurikomiMoney, Me.otxt_FurikomiFee, Me.otxt_ShitenCD, Me.otxt_BankCD, Me.olin_9, Me.olin_10, Me.olin_11, Me.olin_12, Me.olin_13, Me.olin_14, Me.olin_15, Me.olin_16})
        Me.Detail.Height = 0.4375!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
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
        Me.Line10.Height = 0.0!
        Me.Line10.Left = 9.370139!
        Me.Line10.LineWeight = 1.0!
        Me.Line10.Name = "Line10"
        Me.Line10.Top = 0.4722222!
        Me.Line10.Width = 0.0!
        Me.Line10.X1 = 9.370139!
        Me.Line10.X2 = 9.370139!
        Me.Line10.Y1 = 0.4722222!
        Me.Line10.Y2 = 0.4722222!
        '
        'oshp_2
        '
        Me.oshp_2.Border.BottomColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.oshp_2.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.oshp_2.Border.LeftColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.oshp_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.oshp_2.Border.RightColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.oshp_2.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.oshp_2.Border.TopColor = System.Drawing.Color.Black
        Me.oshp_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.oshp_2.Height = 0.4375!
        Me.oshp_2.Left = 0.07291666!
        Me.oshp_2.LineStyle = GrapeCity.ActiveReports.SectionReportModel.LineStyle.Transparent
        Me.oshp_2.Name = "oshp_2"
        Me.oshp_2.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(New System.Nullable(Of Single)(9.999999!))
        Me.oshp_2.Top = 0.0!
        Me.oshp_2.Width = 10.0!
        '
        'otxt_ShainNum
        '
        Me.otxt_ShainNum.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_ShainNum.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShainNum.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_ShainNum.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShainNum.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_ShainNum.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShainNum.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_ShainNum.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShainNum.CanGrow = False
        Me.otxt_ShainNum.Height = 0.21875!
        Me.otxt_ShainNum.Left = 0.07847222!
        Me.otxt_ShainNum.MultiLine = False
        Me.otxt_ShainNum.Name = "otxt_ShainNum"
        Me.otxt_ShainNum.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; white-space: nowrap; vertical-ali" & _
            "gn: middle; "
        Me.otxt_ShainNum.Text = "社員コード"
        Me.otxt_ShainNum.Top = 0.0!
        Me.otxt_ShainNum.Width = 0.7486111!
        '
        'otxt_ShozokuCD
        '
        Me.otxt_ShozokuCD.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_ShozokuCD.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShozokuCD.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_ShozokuCD.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShozokuCD.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_ShozokuCD.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShozokuCD.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_ShozokuCD.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShozokuCD.CanGrow = False
        Me.otxt_ShozokuCD.Height = 0.21875!
        Me.otxt_ShozokuCD.Left = 0.8659722!
        Me.otxt_ShozokuCD.MultiLine = False
        Me.otxt_ShozokuCD.Name = "otxt_ShozokuCD"
        Me.otxt_ShozokuCD.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; white-space: nowrap; vertical-ali" & _
            "gn: middle; "
        Me.otxt_ShozokuCD.Text = "所属コード"
        Me.otxt_ShozokuCD.Top = 0.0!
        Me.otxt_ShozokuCD.Width = 0.7479166!
        '
        'otxt_UketoriPeopleK
        '
        Me.otxt_UketoriPeopleK.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_UketoriPeopleK.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_UketoriPeopleK.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_UketoriPeopleK.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_UketoriPeopleK.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_UketoriPeopleK.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_UketoriPeopleK.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_UketoriPeopleK.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_UketoriPeopleK.CanGrow = False
        Me.otxt_UketoriPeopleK.Height = 0.21875!
        Me.otxt_UketoriPeopleK.Left = 1.653472!
        Me.otxt_UketoriPeopleK.MultiLine = False
        Me.otxt_UketoriPeopleK.Name = "otxt_UketoriPeopleK"
        Me.otxt_UketoriPeopleK.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; white-space: nowrap; vertical-ali" & _
            "gn: middle; "
        Me.otxt_UketoriPeopleK.Text = "受取人名（カナ）"
        Me.otxt_UketoriPeopleK.Top = 0.0!
        Me.otxt_UketoriPeopleK.Width = 2.126389!
        '
        'otxt_UketoriPeopleJ
        '
        Me.otxt_UketoriPeopleJ.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_UketoriPeopleJ.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_UketoriPeopleJ.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_UketoriPeopleJ.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_UketoriPeopleJ.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_UketoriPeopleJ.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_UketoriPeopleJ.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_UketoriPeopleJ.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_UketoriPeopleJ.CanGrow = False
        Me.otxt_UketoriPeopleJ.Height = 0.21875!
        Me.otxt_UketoriPeopleJ.Left = 1.653472!
        Me.otxt_UketoriPeopleJ.MultiLine = False
        Me.otxt_UketoriPeopleJ.Name = "otxt_UketoriPeopleJ"
        Me.otxt_UketoriPeopleJ.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; white-space: nowrap; vertical-ali" & _
            "gn: middle; "
        Me.otxt_UketoriPeopleJ.Text = "受取人名(漢字）"
        Me.otxt_UketoriPeopleJ.Top = 0.21875!
        Me.otxt_UketoriPeopleJ.Width = 2.126389!
        '
        'otxt_BankNameK
        '
        Me.otxt_BankNameK.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_BankNameK.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_BankNameK.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_BankNameK.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_BankNameK.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_BankNameK.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_BankNameK.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_BankNameK.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_BankNameK.CanGrow = False
        Me.otxt_BankNameK.Height = 0.21875!
        Me.otxt_BankNameK.Left = 4.172917!
        Me.otxt_BankNameK.MultiLine = False
        Me.otxt_BankNameK.Name = "otxt_BankNameK"
        Me.otxt_BankNameK.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; white-space: nowrap; vertical-ali" & _
            "gn: middle; "
        Me.otxt_BankNameK.Text = "銀行名（カナ）"
        Me.otxt_BankNameK.Top = 0.0!
        Me.otxt_BankNameK.Width = 1.142361!
        '
        'otxt_bankNameJ
        '
        Me.otxt_bankNameJ.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_bankNameJ.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_bankNameJ.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_bankNameJ.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_bankNameJ.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_bankNameJ.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_bankNameJ.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_bankNameJ.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_bankNameJ.CanGrow = False
        Me.otxt_bankNameJ.Height = 0.21875!
        Me.otxt_bankNameJ.Left = 3.81875!
        Me.otxt_bankNameJ.MultiLine = False
        Me.otxt_bankNameJ.Name = "otxt_bankNameJ"
        Me.otxt_bankNameJ.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; white-space: nowrap; vertical-ali" & _
            "gn: middle; "
        Me.otxt_bankNameJ.Text = "銀行名(漢字）"
        Me.otxt_bankNameJ.Top = 0.21875!
        Me.otxt_bankNameJ.Width = 1.456944!
        '
        'otxt_ShitenNameK
        '
        Me.otxt_ShitenNameK.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_ShitenNameK.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShitenNameK.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_ShitenNameK.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShitenNameK.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_ShitenNameK.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShitenNameK.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_ShitenNameK.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShitenNameK.CanGrow = False
        Me.otxt_ShitenNameK.Height = 0.21875!
        Me.otxt_ShitenNameK.Left = 5.629861!
        Me.otxt_ShitenNameK.MultiLine = False
        Me.otxt_ShitenNameK.Name = "otxt_ShitenNameK"
        Me.otxt_ShitenNameK.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; white-space: nowrap; vertical-ali" & _
            "gn: middle; "
        Me.otxt_ShitenNameK.Text = "支店名（カナ）"
        Me.otxt_ShitenNameK.Top = 0.0!
        Me.otxt_ShitenNameK.Width = 1.141667!
        '
        'otxt_ShitenNameJ
        '
        Me.otxt_ShitenNameJ.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_ShitenNameJ.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShitenNameJ.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_ShitenNameJ.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShitenNameJ.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_ShitenNameJ.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShitenNameJ.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_ShitenNameJ.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShitenNameJ.CanGrow = False
        Me.otxt_ShitenNameJ.Height = 0.21875!
        Me.otxt_ShitenNameJ.Left = 5.315278!
        Me.otxt_ShitenNameJ.MultiLine = False
        Me.otxt_ShitenNameJ.Name = "otxt_ShitenNameJ"
        Me.otxt_ShitenNameJ.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; white-space: nowrap; vertical-ali" & _
            "gn: middle; "
        Me.otxt_ShitenNameJ.Text = "支店名（漢字）"
        Me.otxt_ShitenNameJ.Top = 0.21875!
        Me.otxt_ShitenNameJ.Width = 1.45625!
        '
        'otxt_Subject
        '
        Me.otxt_Subject.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_Subject.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Subject.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_Subject.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Subject.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_Subject.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Subject.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_Subject.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Subject.CanGrow = False
        Me.otxt_Subject.Height = 0.21875!
        Me.otxt_Subject.Left = 6.771528!
        Me.otxt_Subject.MultiLine = False
        Me.otxt_Subject.Name = "otxt_Subject"
        Me.otxt_Subject.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; white-space: nowrap; vertical-ali" & _
            "gn: middle; "
        Me.otxt_Subject.Text = "口座種目"
        Me.otxt_Subject.Top = 0.0!
        Me.otxt_Subject.Width = 0.5694444!
        '
        'otxt_KouzaNum
        '
        Me.otxt_KouzaNum.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_KouzaNum.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_KouzaNum.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_KouzaNum.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_KouzaNum.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_KouzaNum.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_KouzaNum.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_KouzaNum.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_KouzaNum.CanGrow = False
        Me.otxt_KouzaNum.Height = 0.219!
        Me.otxt_KouzaNum.Left = 7.33!
        Me.otxt_KouzaNum.MultiLine = False
        Me.otxt_KouzaNum.Name = "otxt_KouzaNum"
        Me.otxt_KouzaNum.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; white-space: no" & _
            "wrap; vertical-align: middle; "
        Me.otxt_KouzaNum.Text = "口座番号"
        Me.otxt_KouzaNum.Top = 0.0!
        Me.otxt_KouzaNum.Width = 0.57!
        '
        'otxt_FurikomiMoney
        '
        Me.otxt_FurikomiMoney.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_FurikomiMoney.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiMoney.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_FurikomiMoney.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiMoney.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_FurikomiMoney.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiMoney.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_FurikomiMoney.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiMoney.CanGrow = False
        Me.otxt_FurikomiMoney.Height = 0.21875!
        Me.otxt_FurikomiMoney.Left = 7.913195!
        Me.otxt_FurikomiMoney.MultiLine = False
        Me.otxt_FurikomiMoney.Name = "otxt_FurikomiMoney"
        Me.otxt_FurikomiMoney.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; white-space: no" & _
            "wrap; vertical-align: middle; "
        Me.otxt_FurikomiMoney.Text = "振込金額"
        Me.otxt_FurikomiMoney.Top = 0.0!
        Me.otxt_FurikomiMoney.Width = 1.338889!
        '
        'otxt_FurikomiFee
        '
        Me.otxt_FurikomiFee.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_FurikomiFee.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiFee.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_FurikomiFee.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiFee.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_FurikomiFee.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiFee.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_FurikomiFee.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiFee.CanGrow = False
        Me.otxt_FurikomiFee.Height = 0.21875!
        Me.otxt_FurikomiFee.Left = 9.291667!
        Me.otxt_FurikomiFee.MultiLine = False
        Me.otxt_FurikomiFee.Name = "otxt_FurikomiFee"
        Me.otxt_FurikomiFee.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; white-space: no" & _
            "wrap; vertical-align: middle; "
        Me.otxt_FurikomiFee.Text = "振込手数料"
        Me.otxt_FurikomiFee.Top = 0.0!
        Me.otxt_FurikomiFee.Width = 0.7479166!
        '
        'otxt_ShitenCD
        '
        Me.otxt_ShitenCD.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_ShitenCD.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShitenCD.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_ShitenCD.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShitenCD.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_ShitenCD.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShitenCD.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_ShitenCD.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShitenCD.CanGrow = False
        Me.otxt_ShitenCD.Height = 0.21875!
        Me.otxt_ShitenCD.Left = 5.315278!
        Me.otxt_ShitenCD.MultiLine = False
        Me.otxt_ShitenCD.Name = "otxt_ShitenCD"
        Me.otxt_ShitenCD.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; white-space: nowrap; vertical-ali" & _
            "gn: middle; "
        Me.otxt_ShitenCD.Text = "支店コード"
        Me.otxt_ShitenCD.Top = 0.0!
        Me.otxt_ShitenCD.Width = 0.3930556!
        '
        'otxt_BankCD
        '
        Me.otxt_BankCD.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_BankCD.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_BankCD.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_BankCD.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_BankCD.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_BankCD.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_BankCD.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_BankCD.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_BankCD.CanGrow = False
        Me.otxt_BankCD.Height = 0.21875!
        Me.otxt_BankCD.Left = 3.81875!
        Me.otxt_BankCD.MultiLine = False
        Me.otxt_BankCD.Name = "otxt_BankCD"
        Me.otxt_BankCD.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; white-space: nowrap; vertical-ali" & _
            "gn: middle; "
        Me.otxt_BankCD.Text = "銀行コード"
        Me.otxt_BankCD.Top = 0.0!
        Me.otxt_BankCD.Width = 0.4333333!
        '
        'olin_9
        '
        Me.olin_9.Border.BottomColor = System.Drawing.Color.Black
        Me.olin_9.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_9.Border.LeftColor = System.Drawing.Color.Black
        Me.olin_9.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_9.Border.RightColor = System.Drawing.Color.Black
        Me.olin_9.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_9.Border.TopColor = System.Drawing.Color.Black
        Me.olin_9.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_9.Height = 0.4375!
        Me.olin_9.Left = 0.8541667!
        Me.olin_9.LineWeight = 1.0!
        Me.olin_9.Name = "olin_9"
        Me.olin_9.Top = 0.0!
        Me.olin_9.Width = 0.0!
        Me.olin_9.X1 = 0.8541667!
        Me.olin_9.X2 = 0.8541667!
        Me.olin_9.Y1 = 0.0!
        Me.olin_9.Y2 = 0.4375!
        '
        'olin_10
        '
        Me.olin_10.Border.BottomColor = System.Drawing.Color.Black
        Me.olin_10.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_10.Border.LeftColor = System.Drawing.Color.Black
        Me.olin_10.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_10.Border.RightColor = System.Drawing.Color.Black
        Me.olin_10.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_10.Border.TopColor = System.Drawing.Color.Black
        Me.olin_10.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_10.Height = 0.4375!
        Me.olin_10.Left = 1.645833!
        Me.olin_10.LineWeight = 1.0!
        Me.olin_10.Name = "olin_10"
        Me.olin_10.Top = 0.0!
        Me.olin_10.Width = 0.0!
        Me.olin_10.X1 = 1.645833!
        Me.olin_10.X2 = 1.645833!
        Me.olin_10.Y1 = 0.0!
        Me.olin_10.Y2 = 0.4375!
        '
        'olin_11
        '
        Me.olin_11.Border.BottomColor = System.Drawing.Color.Black
        Me.olin_11.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_11.Border.LeftColor = System.Drawing.Color.Black
        Me.olin_11.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_11.Border.RightColor = System.Drawing.Color.Black
        Me.olin_11.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_11.Border.TopColor = System.Drawing.Color.Black
        Me.olin_11.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_11.Height = 0.4375!
        Me.olin_11.Left = 3.8125!
        Me.olin_11.LineWeight = 1.0!
        Me.olin_11.Name = "olin_11"
        Me.olin_11.Top = 0.0!
        Me.olin_11.Width = 0.0!
        Me.olin_11.X1 = 3.8125!
        Me.olin_11.X2 = 3.8125!
        Me.olin_11.Y1 = 0.0!
        Me.olin_11.Y2 = 0.4375!
        '
        'olin_12
        '
        Me.olin_12.Border.BottomColor = System.Drawing.Color.Black
        Me.olin_12.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_12.Border.LeftColor = System.Drawing.Color.Black
        Me.olin_12.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_12.Border.RightColor = System.Drawing.Color.Black
        Me.olin_12.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_12.Border.TopColor = System.Drawing.Color.Black
        Me.olin_12.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_12.Height = 0.4375!
        Me.olin_12.Left = 5.302083!
        Me.olin_12.LineWeight = 1.0!
        Me.olin_12.Name = "olin_12"
        Me.olin_12.Top = 0.0!
        Me.olin_12.Width = 0.0!
        Me.olin_12.X1 = 5.302083!
        Me.olin_12.X2 = 5.302083!
        Me.olin_12.Y1 = 0.0!
        Me.olin_12.Y2 = 0.4375!
        '
        'olin_13
        '
        Me.olin_13.Border.BottomColor = System.Drawing.Color.Black
        Me.olin_13.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_13.Border.LeftColor = System.Drawing.Color.Black
        Me.olin_13.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_13.Border.RightColor = System.Drawing.Color.Black
        Me.olin_13.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_13.Border.TopColor = System.Drawing.Color.Black
        Me.olin_13.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_13.Height = 0.4375!
        Me.olin_13.Left = 6.760417!
        Me.olin_13.LineWeight = 1.0!
        Me.olin_13.Name = "olin_13"
        Me.olin_13.Top = 0.0!
        Me.olin_13.Width = 0.0!
        Me.olin_13.X1 = 6.760417!
        Me.olin_13.X2 = 6.760417!
        Me.olin_13.Y1 = 0.0!
        Me.olin_13.Y2 = 0.4375!
        '
        'olin_14
        '
        Me.olin_14.Border.BottomColor = System.Drawing.Color.Black
        Me.olin_14.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_14.Border.LeftColor = System.Drawing.Color.Black
        Me.olin_14.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_14.Border.RightColor = System.Drawing.Color.Black
        Me.olin_14.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_14.Border.TopColor = System.Drawing.Color.Black
        Me.olin_14.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_14.Height = 0.4375!
        Me.olin_14.Left = 7.326389!
        Me.olin_14.LineWeight = 1.0!
        Me.olin_14.Name = "olin_14"
        Me.olin_14.Top = 0.0!
        Me.olin_14.Width = 0.0!
        Me.olin_14.X1 = 7.326389!
        Me.olin_14.X2 = 7.326389!
        Me.olin_14.Y1 = 0.0!
        Me.olin_14.Y2 = 0.4375!
        '
        'olin_15
        '
        Me.olin_15.Border.BottomColor = System.Drawing.Color.Black
        Me.olin_15.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_15.Border.LeftColor = System.Drawing.Color.Black
        Me.olin_15.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_15.Border.RightColor = System.Drawing.Color.Black
        Me.olin_15.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_15.Border.TopColor = System.Drawing.Color.Black
        Me.olin_15.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_15.Height = 0.4375!
        Me.olin_15.Left = 7.916667!
        Me.olin_15.LineWeight = 1.0!
        Me.olin_15.Name = "olin_15"
        Me.olin_15.Top = 0.0!
        Me.olin_15.Width = 0.0!
        Me.olin_15.X1 = 7.916667!
        Me.olin_15.X2 = 7.916667!
        Me.olin_15.Y1 = 0.0!
        Me.olin_15.Y2 = 0.4375!
        '
        'olin_16
        '
        Me.olin_16.Border.BottomColor = System.Drawing.Color.Black
        Me.olin_16.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_16.Border.LeftColor = System.Drawing.Color.Black
        Me.olin_16.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_16.Border.RightColor = System.Drawing.Color.Black
        Me.olin_16.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_16.Border.TopColor = System.Drawing.Color.Black
        Me.olin_16.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_16.Height = 0.4375!
        Me.olin_16.Left = 9.305555!
        Me.olin_16.LineWeight = 1.0!
        Me.olin_16.Name = "olin_16"
        Me.olin_16.Top = 0.0!
        Me.olin_16.Width = 0.0!
        Me.olin_16.X1 = 9.305555!
        Me.olin_16.X2 = 9.305555!
        Me.olin_16.Y1 = 0.0!
        Me.olin_16.Y2 = 0.4375!
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.oshp_1, Me.otxt_FurikomiShubetu, Me.olbl_Title, Me.olbl_001, Me.olbl_PrintDate, Me.otxt_CurPage, Me.otxt_TotalPage, Me.olbl_PageCount, Me.olbl_CompayCD, Me.olbl_Sakuseisha, Me.olbl_Memo, Me.olbl_Kouza, Me.olbl_IraiName, Me.olbl_ShiteiDate, Me.olbl_FurikomiFee, Me.olbl_KouzaNum, Me.olbl_ShozokuCD, Me.olbl_FurikomiMoney, Me.olbl_UketoriName, Me.olbl_ShainNum, Me.olbl_Subject, Me.Label29, Me.olbl_ShitenName, Me.olbl_BankName, Me.Label33, Me.Label34, Me.otxt_Memo, Me.otxt_BankNum2, Me.otxt_BankNameK2, Me.otxt_BankNameJ2, Me.otxt_ShitenCD2, Me.otxt_ShitenNameJ2, Me.otxt_ShitenNameK2, Me.otxt_subjectSNum, Me.otxt_Sakuseisha, Me.otxt_FurikomiNameK, Me.otxt_FurikomiNameJ, Me.otxt_CompanyCD, Me.otxt_FurikomiMonth, Me.otxt_FurikomiDate, Me.otxt_Subject2, Me.otxt_DataKubun, Me.olbl_Fugou, Me.olin_1, Me.olin_2, Me.olin_3, Me.olin_5, Me.olin_6, Me.olin_7, Me.olin_8, Me.olin_4, Me.olbl_Haifun})
        Me.PageHeader.Height = 1.833333!
        Me.PageHeader.Name = "PageHeader"
        '
        'oshp_1
        '
        Me.oshp_1.Border.BottomColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.oshp_1.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.oshp_1.Border.LeftColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.oshp_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.oshp_1.Border.RightColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.oshp_1.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.oshp_1.Border.TopColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.oshp_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.oshp_1.Height = 0.5104167!
        Me.oshp_1.Left = 0.07291666!
        Me.oshp_1.LineStyle = GrapeCity.ActiveReports.SectionReportModel.LineStyle.Transparent
        Me.oshp_1.Name = "oshp_1"
        Me.oshp_1.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(New System.Nullable(Of Single)(9.999999!))
        Me.oshp_1.Top = 1.333333!
        Me.oshp_1.Width = 10.0!
        '
        'otxt_FurikomiShubetu
        '
        Me.otxt_FurikomiShubetu.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_FurikomiShubetu.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiShubetu.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_FurikomiShubetu.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiShubetu.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_FurikomiShubetu.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiShubetu.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_FurikomiShubetu.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiShubetu.CanGrow = False
        Me.otxt_FurikomiShubetu.Height = 0.1965278!
        Me.otxt_FurikomiShubetu.Left = 4.724306!
        Me.otxt_FurikomiShubetu.Name = "otxt_FurikomiShubetu"
        Me.otxt_FurikomiShubetu.Style = "ddo-char-set: 1; font-weight: bold; font-size: 14pt; font-family: 'ＭＳ ゴシック'" & _
            "; white-space: nowrap; "
        Me.otxt_FurikomiShubetu.Text = "種別名"
        Me.otxt_FurikomiShubetu.Top = 0.0!
        Me.otxt_FurikomiShubetu.Width = 0.9451389!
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
        Me.olbl_Title.Height = 0.2395833!
        Me.olbl_Title.HyperLink = Nothing
        Me.olbl_Title.Left = 2.916667!
        Me.olbl_Title.MultiLine = False
        Me.olbl_Title.Name = "olbl_Title"
        Me.olbl_Title.Style = "text-align: center; font-weight: bold; font-size: 14pt; font-family: 'ＭＳ ゴシッ" & _
            "ク'; "
        Me.olbl_Title.Text = "振込明細データ ＜"
        Me.olbl_Title.Top = 0.0!
        Me.olbl_Title.Width = 1.770833!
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
        Me.olbl_001.Height = 0.1972222!
        Me.olbl_001.HyperLink = Nothing
        Me.olbl_001.Left = 7.086805!
        Me.olbl_001.MultiLine = False
        Me.olbl_001.Name = "olbl_001"
        Me.olbl_001.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_001.Text = "作成日時"
        Me.olbl_001.Top = 0.3541667!
        Me.olbl_001.Width = 0.6298611!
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
        Me.olbl_PrintDate.Height = 0.1972222!
        Me.olbl_PrintDate.HyperLink = Nothing
        Me.olbl_PrintDate.Left = 7.75625!
        Me.olbl_PrintDate.MultiLine = False
        Me.olbl_PrintDate.Name = "olbl_PrintDate"
        Me.olbl_PrintDate.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_PrintDate.Text = "<作成日時>"
        Me.olbl_PrintDate.Top = 0.3541667!
        Me.olbl_PrintDate.Width = 1.180556!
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
        Me.otxt_CurPage.Left = 7.401389!
        Me.otxt_CurPage.Name = "otxt_CurPage"
        Me.otxt_CurPage.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_CurPage.SummaryRunning = GrapeCity.ActiveReports.SectionReportModel.SummaryRunning.All
        Me.otxt_CurPage.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.PageCount
        Me.otxt_CurPage.Text = "PageNo"
        Me.otxt_CurPage.Top = 0.0!
        Me.otxt_CurPage.Visible = False
        Me.otxt_CurPage.Width = 0.4729167!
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
        Me.otxt_TotalPage.Left = 7.913195!
        Me.otxt_TotalPage.Name = "otxt_TotalPage"
        Me.otxt_TotalPage.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_TotalPage.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.PageCount
        Me.otxt_TotalPage.Text = "PageCnt"
        Me.otxt_TotalPage.Top = 0.0!
        Me.otxt_TotalPage.Visible = False
        Me.otxt_TotalPage.Width = 0.5513889!
        '
        'olbl_PageCount
        '
        Me.olbl_PageCount.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_PageCount.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_PageCount.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_PageCount.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_PageCount.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_PageCount.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_PageCount.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_PageCount.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_PageCount.Height = 0.1972222!
        Me.olbl_PageCount.HyperLink = Nothing
        Me.olbl_PageCount.Left = 9.054861!
        Me.olbl_PageCount.MultiLine = False
        Me.olbl_PageCount.Name = "olbl_PageCount"
        Me.olbl_PageCount.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_PageCount.Text = "9999/9999頁"
        Me.olbl_PageCount.Top = 0.3541667!
        Me.olbl_PageCount.Width = 0.9055555!
        '
        'olbl_CompayCD
        '
        Me.olbl_CompayCD.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_CompayCD.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_CompayCD.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_CompayCD.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_CompayCD.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_CompayCD.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_CompayCD.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_CompayCD.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_CompayCD.Height = 0.1569444!
        Me.olbl_CompayCD.HyperLink = Nothing
        Me.olbl_CompayCD.Left = 4.488194!
        Me.olbl_CompayCD.MultiLine = False
        Me.olbl_CompayCD.Name = "olbl_CompayCD"
        Me.olbl_CompayCD.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_CompayCD.Text = "会社コード："
        Me.olbl_CompayCD.Top = 0.9451389!
        Me.olbl_CompayCD.Width = 0.8680556!
        '
        'olbl_Sakuseisha
        '
        Me.olbl_Sakuseisha.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_Sakuseisha.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Sakuseisha.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_Sakuseisha.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Sakuseisha.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_Sakuseisha.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Sakuseisha.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_Sakuseisha.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Sakuseisha.Height = 0.1965278!
        Me.olbl_Sakuseisha.HyperLink = Nothing
        Me.olbl_Sakuseisha.Left = 2.834722!
        Me.olbl_Sakuseisha.MultiLine = False
        Me.olbl_Sakuseisha.Name = "olbl_Sakuseisha"
        Me.olbl_Sakuseisha.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_Sakuseisha.Text = "作 成 者："
        Me.olbl_Sakuseisha.Top = 0.39375!
        Me.olbl_Sakuseisha.Width = 0.7638889!
        '
        'olbl_Memo
        '
        Me.olbl_Memo.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_Memo.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Memo.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_Memo.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Memo.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_Memo.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Memo.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_Memo.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Memo.Height = 0.1965278!
        Me.olbl_Memo.HyperLink = Nothing
        Me.olbl_Memo.Left = 0.07847222!
        Me.olbl_Memo.MultiLine = False
        Me.olbl_Memo.Name = "olbl_Memo"
        Me.olbl_Memo.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_Memo.Text = "振込内容メモ："
        Me.olbl_Memo.Top = 0.39375!
        Me.olbl_Memo.Width = 1.023611!
        '
        'olbl_Kouza
        '
        Me.olbl_Kouza.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_Kouza.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Kouza.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_Kouza.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Kouza.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_Kouza.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Kouza.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_Kouza.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Kouza.Height = 0.1972222!
        Me.olbl_Kouza.HyperLink = Nothing
        Me.olbl_Kouza.Left = 0.07847222!
        Me.olbl_Kouza.MultiLine = False
        Me.olbl_Kouza.Name = "olbl_Kouza"
        Me.olbl_Kouza.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_Kouza.Text = "出金口座："
        Me.olbl_Kouza.Top = 0.5902778!
        Me.olbl_Kouza.Width = 1.023611!
        '
        'olbl_IraiName
        '
        Me.olbl_IraiName.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_IraiName.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_IraiName.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_IraiName.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_IraiName.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_IraiName.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_IraiName.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_IraiName.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_IraiName.Height = 0.1965278!
        Me.olbl_IraiName.HyperLink = Nothing
        Me.olbl_IraiName.Left = 0.07847222!
        Me.olbl_IraiName.MultiLine = False
        Me.olbl_IraiName.Name = "olbl_IraiName"
        Me.olbl_IraiName.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_IraiName.Text = "振込依頼人名："
        Me.olbl_IraiName.Top = 0.9451389!
        Me.olbl_IraiName.Width = 1.023611!
        '
        'olbl_ShiteiDate
        '
        Me.olbl_ShiteiDate.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_ShiteiDate.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_ShiteiDate.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_ShiteiDate.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_ShiteiDate.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_ShiteiDate.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_ShiteiDate.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_ShiteiDate.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_ShiteiDate.Height = 0.1569444!
        Me.olbl_ShiteiDate.HyperLink = Nothing
        Me.olbl_ShiteiDate.Left = 6.379861!
        Me.olbl_ShiteiDate.MultiLine = False
        Me.olbl_ShiteiDate.Name = "olbl_ShiteiDate"
        Me.olbl_ShiteiDate.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_ShiteiDate.Text = "振込指定日："
        Me.olbl_ShiteiDate.Top = 0.9451389!
        Me.olbl_ShiteiDate.Width = 0.8680556!
        '
        'olbl_FurikomiFee
        '
        Me.olbl_FurikomiFee.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_FurikomiFee.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_FurikomiFee.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_FurikomiFee.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_FurikomiFee.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_FurikomiFee.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_FurikomiFee.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_FurikomiFee.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_FurikomiFee.Height = 0.2548611!
        Me.olbl_FurikomiFee.HyperLink = Nothing
        Me.olbl_FurikomiFee.Left = 9.305555!
        Me.olbl_FurikomiFee.MultiLine = False
        Me.olbl_FurikomiFee.Name = "olbl_FurikomiFee"
        Me.olbl_FurikomiFee.Style = "text-align: center; font-family: 'ＭＳ ゴシック'; vertical-align: middle; "
        Me.olbl_FurikomiFee.Text = "振込手数料"
        Me.olbl_FurikomiFee.Top = 1.333333!
        Me.olbl_FurikomiFee.Width = 0.7673611!
        '
        'olbl_KouzaNum
        '
        Me.olbl_KouzaNum.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_KouzaNum.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_KouzaNum.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_KouzaNum.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_KouzaNum.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_KouzaNum.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_KouzaNum.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_KouzaNum.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_KouzaNum.Height = 0.2548611!
        Me.olbl_KouzaNum.HyperLink = Nothing
        Me.olbl_KouzaNum.Left = 7.333333!
        Me.olbl_KouzaNum.MultiLine = False
        Me.olbl_KouzaNum.Name = "olbl_KouzaNum"
        Me.olbl_KouzaNum.Style = "text-align: center; font-family: 'ＭＳ ゴシック'; vertical-align: middle; "
        Me.olbl_KouzaNum.Text = "口座番号"
        Me.olbl_KouzaNum.Top = 1.333333!
        Me.olbl_KouzaNum.Width = 0.5902778!
        '
        'olbl_ShozokuCD
        '
        Me.olbl_ShozokuCD.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_ShozokuCD.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_ShozokuCD.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_ShozokuCD.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_ShozokuCD.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_ShozokuCD.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_ShozokuCD.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_ShozokuCD.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_ShozokuCD.Height = 0.2548611!
        Me.olbl_ShozokuCD.HyperLink = Nothing
        Me.olbl_ShozokuCD.Left = 0.8659722!
        Me.olbl_ShozokuCD.MultiLine = False
        Me.olbl_ShozokuCD.Name = "olbl_ShozokuCD"
        Me.olbl_ShozokuCD.Style = "font-family: 'ＭＳ ゴシック'; vertical-align: middle; "
        Me.olbl_ShozokuCD.Text = "所属コード"
        Me.olbl_ShozokuCD.Top = 1.333333!
        Me.olbl_ShozokuCD.Width = 0.7479166!
        '
        'olbl_FurikomiMoney
        '
        Me.olbl_FurikomiMoney.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_FurikomiMoney.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_FurikomiMoney.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_FurikomiMoney.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_FurikomiMoney.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_FurikomiMoney.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_FurikomiMoney.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_FurikomiMoney.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_FurikomiMoney.Height = 0.2548611!
        Me.olbl_FurikomiMoney.HyperLink = Nothing
        Me.olbl_FurikomiMoney.Left = 7.916667!
        Me.olbl_FurikomiMoney.MultiLine = False
        Me.olbl_FurikomiMoney.Name = "olbl_FurikomiMoney"
        Me.olbl_FurikomiMoney.Style = "text-align: center; font-family: 'ＭＳ ゴシック'; vertical-align: middle; "
        Me.olbl_FurikomiMoney.Text = "振込金額"
        Me.olbl_FurikomiMoney.Top = 1.333333!
        Me.olbl_FurikomiMoney.Width = 1.388889!
        '
        'olbl_UketoriName
        '
        Me.olbl_UketoriName.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_UketoriName.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_UketoriName.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_UketoriName.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_UketoriName.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_UketoriName.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_UketoriName.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_UketoriName.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_UketoriName.Height = 0.2548611!
        Me.olbl_UketoriName.HyperLink = Nothing
        Me.olbl_UketoriName.Left = 1.645833!
        Me.olbl_UketoriName.MultiLine = False
        Me.olbl_UketoriName.Name = "olbl_UketoriName"
        Me.olbl_UketoriName.Style = "text-align: center; font-family: 'ＭＳ ゴシック'; vertical-align: middle; "
        Me.olbl_UketoriName.Text = "受取人名（カナ）"
        Me.olbl_UketoriName.Top = 1.333333!
        Me.olbl_UketoriName.Width = 2.166667!
        '
        'olbl_ShainNum
        '
        Me.olbl_ShainNum.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_ShainNum.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_ShainNum.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_ShainNum.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_ShainNum.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_ShainNum.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_ShainNum.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_ShainNum.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_ShainNum.Height = 0.2548611!
        Me.olbl_ShainNum.HyperLink = Nothing
        Me.olbl_ShainNum.Left = 0.07291666!
        Me.olbl_ShainNum.MultiLine = False
        Me.olbl_ShainNum.Name = "olbl_ShainNum"
        Me.olbl_ShainNum.Style = "text-align: center; font-family: 'ＭＳ ゴシック'; vertical-align: middle; "
        Me.olbl_ShainNum.Text = "社員番号"
        Me.olbl_ShainNum.Top = 1.333333!
        Me.olbl_ShainNum.Width = 0.78125!
        '
        'olbl_Subject
        '
        Me.olbl_Subject.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_Subject.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Subject.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_Subject.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Subject.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_Subject.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Subject.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_Subject.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Subject.Height = 0.2548611!
        Me.olbl_Subject.HyperLink = Nothing
        Me.olbl_Subject.Left = 6.760417!
        Me.olbl_Subject.MultiLine = False
        Me.olbl_Subject.Name = "olbl_Subject"
        Me.olbl_Subject.Style = "text-align: center; font-family: 'ＭＳ ゴシック'; vertical-align: middle; "
        Me.olbl_Subject.Text = "科目"
        Me.olbl_Subject.Top = 1.333333!
        Me.olbl_Subject.Width = 0.5902778!
        '
        'Label29
        '
        Me.Label29.Border.BottomColor = System.Drawing.Color.Black
        Me.Label29.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Label29.Border.LeftColor = System.Drawing.Color.Black
        Me.Label29.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Label29.Border.RightColor = System.Drawing.Color.Black
        Me.Label29.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Label29.Border.TopColor = System.Drawing.Color.Black
        Me.Label29.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Label29.Height = 0.2548611!
        Me.Label29.HyperLink = Nothing
        Me.Label29.Left = 1.645833!
        Me.Label29.MultiLine = False
        Me.Label29.Name = "Label29"
        Me.Label29.Style = "text-align: center; font-family: 'ＭＳ ゴシック'; vertical-align: middle; "
        Me.Label29.Text = "　　　　（漢字）"
        Me.Label29.Top = 1.588194!
        Me.Label29.Width = 2.166667!
        '
        'olbl_ShitenName
        '
        Me.olbl_ShitenName.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_ShitenName.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_ShitenName.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_ShitenName.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_ShitenName.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_ShitenName.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_ShitenName.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_ShitenName.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_ShitenName.Height = 0.2548611!
        Me.olbl_ShitenName.HyperLink = Nothing
        Me.olbl_ShitenName.Left = 5.551389!
        Me.olbl_ShitenName.MultiLine = False
        Me.olbl_ShitenName.Name = "olbl_ShitenName"
        Me.olbl_ShitenName.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; vertical-align: middle; "
        Me.olbl_ShitenName.Text = "支 店（カナ）"
        Me.olbl_ShitenName.Top = 1.333333!
        Me.olbl_ShitenName.Width = 0.9840278!
        '
        'olbl_BankName
        '
        Me.olbl_BankName.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_BankName.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_BankName.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_BankName.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_BankName.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_BankName.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_BankName.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_BankName.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_BankName.Height = 0.2548611!
        Me.olbl_BankName.HyperLink = Nothing
        Me.olbl_BankName.Left = 3.8125!
        Me.olbl_BankName.MultiLine = False
        Me.olbl_BankName.Name = "olbl_BankName"
        Me.olbl_BankName.Style = "text-align: center; font-family: 'ＭＳ ゴシック'; vertical-align: middle; "
        Me.olbl_BankName.Text = "銀 行（カナ）"
        Me.olbl_BankName.Top = 1.333333!
        Me.olbl_BankName.Width = 1.489583!
        '
        'Label33
        '
        Me.Label33.Border.BottomColor = System.Drawing.Color.Black
        Me.Label33.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Label33.Border.LeftColor = System.Drawing.Color.Black
        Me.Label33.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Label33.Border.RightColor = System.Drawing.Color.Black
        Me.Label33.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Label33.Border.TopColor = System.Drawing.Color.Black
        Me.Label33.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Label33.Height = 0.2548611!
        Me.Label33.HyperLink = Nothing
        Me.Label33.Left = 3.8125!
        Me.Label33.MultiLine = False
        Me.Label33.Name = "Label33"
        Me.Label33.Style = "text-align: center; font-family: 'ＭＳ ゴシック'; vertical-align: middle; "
        Me.Label33.Text = "　 　（漢字）"
        Me.Label33.Top = 1.588194!
        Me.Label33.Width = 1.489583!
        '
        'Label34
        '
        Me.Label34.Border.BottomColor = System.Drawing.Color.Black
        Me.Label34.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Label34.Border.LeftColor = System.Drawing.Color.Black
        Me.Label34.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Label34.Border.RightColor = System.Drawing.Color.Black
        Me.Label34.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Label34.Border.TopColor = System.Drawing.Color.Black
        Me.Label34.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Label34.Height = 0.2548611!
        Me.Label34.HyperLink = Nothing
        Me.Label34.Left = 5.551389!
        Me.Label34.MultiLine = False
        Me.Label34.Name = "Label34"
        Me.Label34.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; vertical-align: middle; "
        Me.Label34.Text = "（漢字）"
        Me.Label34.Top = 1.588194!
        Me.Label34.Width = 0.9840278!
        '
        'otxt_Memo
        '
        Me.otxt_Memo.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_Memo.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Memo.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_Memo.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Memo.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_Memo.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Memo.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_Memo.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Memo.CanGrow = False
        Me.otxt_Memo.Height = 0.1576389!
        Me.otxt_Memo.Left = 1.063194!
        Me.otxt_Memo.MultiLine = False
        Me.otxt_Memo.Name = "otxt_Memo"
        Me.otxt_Memo.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_Memo.Text = "メモ"
        Me.otxt_Memo.Top = 0.39375!
        Me.otxt_Memo.Width = 1.693056!
        '
        'otxt_BankNum2
        '
        Me.otxt_BankNum2.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_BankNum2.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_BankNum2.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_BankNum2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_BankNum2.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_BankNum2.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_BankNum2.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_BankNum2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_BankNum2.CanGrow = False
        Me.otxt_BankNum2.Height = 0.1972222!
        Me.otxt_BankNum2.Left = 1.063194!
        Me.otxt_BankNum2.MultiLine = False
        Me.otxt_BankNum2.Name = "otxt_BankNum2"
        Me.otxt_BankNum2.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_BankNum2.Text = "番号"
        Me.otxt_BankNum2.Top = 0.5902778!
        Me.otxt_BankNum2.Width = 0.39375!
        '
        'otxt_BankNameK2
        '
        Me.otxt_BankNameK2.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_BankNameK2.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_BankNameK2.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_BankNameK2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_BankNameK2.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_BankNameK2.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_BankNameK2.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_BankNameK2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_BankNameK2.CanGrow = False
        Me.otxt_BankNameK2.Height = 0.1972222!
        Me.otxt_BankNameK2.Left = 1.440278!
        Me.otxt_BankNameK2.MultiLine = False
        Me.otxt_BankNameK2.Name = "otxt_BankNameK2"
        Me.otxt_BankNameK2.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_BankNameK2.Text = "カナ"
        Me.otxt_BankNameK2.Top = 0.5902778!
        Me.otxt_BankNameK2.Width = 1.338889!
        '
        'otxt_BankNameJ2
        '
        Me.otxt_BankNameJ2.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_BankNameJ2.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_BankNameJ2.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_BankNameJ2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_BankNameJ2.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_BankNameJ2.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_BankNameJ2.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_BankNameJ2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_BankNameJ2.CanGrow = False
        Me.otxt_BankNameJ2.Height = 0.1576389!
        Me.otxt_BankNameJ2.Left = 1.063194!
        Me.otxt_BankNameJ2.MultiLine = False
        Me.otxt_BankNameJ2.Name = "otxt_BankNameJ2"
        Me.otxt_BankNameJ2.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_BankNameJ2.Text = "漢字"
        Me.otxt_BankNameJ2.Top = 0.7479166!
        Me.otxt_BankNameJ2.Width = 1.693056!
        '
        'otxt_ShitenCD2
        '
        Me.otxt_ShitenCD2.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_ShitenCD2.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShitenCD2.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_ShitenCD2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShitenCD2.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_ShitenCD2.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShitenCD2.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_ShitenCD2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShitenCD2.CanGrow = False
        Me.otxt_ShitenCD2.Height = 0.1576389!
        Me.otxt_ShitenCD2.Left = 2.834722!
        Me.otxt_ShitenCD2.MultiLine = False
        Me.otxt_ShitenCD2.Name = "otxt_ShitenCD2"
        Me.otxt_ShitenCD2.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_ShitenCD2.Text = "支店番号"
        Me.otxt_ShitenCD2.Top = 0.5902778!
        Me.otxt_ShitenCD2.Width = 0.3541667!
        '
        'otxt_ShitenNameJ2
        '
        Me.otxt_ShitenNameJ2.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_ShitenNameJ2.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShitenNameJ2.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_ShitenNameJ2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShitenNameJ2.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_ShitenNameJ2.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShitenNameJ2.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_ShitenNameJ2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShitenNameJ2.CanGrow = False
        Me.otxt_ShitenNameJ2.Height = 0.1576389!
        Me.otxt_ShitenNameJ2.Left = 3.149306!
        Me.otxt_ShitenNameJ2.MultiLine = False
        Me.otxt_ShitenNameJ2.Name = "otxt_ShitenNameJ2"
        Me.otxt_ShitenNameJ2.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_ShitenNameJ2.Text = "支店名カナ"
        Me.otxt_ShitenNameJ2.Top = 0.5902778!
        Me.otxt_ShitenNameJ2.Width = 1.260417!
        '
        'otxt_ShitenNameK2
        '
        Me.otxt_ShitenNameK2.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_ShitenNameK2.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShitenNameK2.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_ShitenNameK2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShitenNameK2.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_ShitenNameK2.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShitenNameK2.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_ShitenNameK2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShitenNameK2.CanGrow = False
        Me.otxt_ShitenNameK2.Height = 0.1576389!
        Me.otxt_ShitenNameK2.Left = 2.834722!
        Me.otxt_ShitenNameK2.MultiLine = False
        Me.otxt_ShitenNameK2.Name = "otxt_ShitenNameK2"
        Me.otxt_ShitenNameK2.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_ShitenNameK2.Text = "支店名漢字"
        Me.otxt_ShitenNameK2.Top = 0.7479166!
        Me.otxt_ShitenNameK2.Width = 1.495833!
        '
        'otxt_subjectSNum
        '
        Me.otxt_subjectSNum.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_subjectSNum.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_subjectSNum.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_subjectSNum.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_subjectSNum.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_subjectSNum.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_subjectSNum.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_subjectSNum.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_subjectSNum.CanGrow = False
        Me.otxt_subjectSNum.Height = 0.1972222!
        Me.otxt_subjectSNum.Left = 5.472222!
        Me.otxt_subjectSNum.MultiLine = False
        Me.otxt_subjectSNum.Name = "otxt_subjectSNum"
        Me.otxt_subjectSNum.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_subjectSNum.Text = "口座番号"
        Me.otxt_subjectSNum.Top = 0.5902778!
        Me.otxt_subjectSNum.Width = 1.063194!
        '
        'otxt_Sakuseisha
        '
        Me.otxt_Sakuseisha.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_Sakuseisha.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Sakuseisha.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_Sakuseisha.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Sakuseisha.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_Sakuseisha.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Sakuseisha.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_Sakuseisha.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Sakuseisha.CanGrow = False
        Me.otxt_Sakuseisha.Height = 0.1576389!
        Me.otxt_Sakuseisha.Left = 3.598611!
        Me.otxt_Sakuseisha.MultiLine = False
        Me.otxt_Sakuseisha.Name = "otxt_Sakuseisha"
        Me.otxt_Sakuseisha.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_Sakuseisha.Text = "作成者"
        Me.otxt_Sakuseisha.Top = 0.39375!
        Me.otxt_Sakuseisha.Width = 3.188889!
        '
        'otxt_FurikomiNameK
        '
        Me.otxt_FurikomiNameK.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_FurikomiNameK.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiNameK.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_FurikomiNameK.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiNameK.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_FurikomiNameK.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiNameK.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_FurikomiNameK.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiNameK.CanGrow = False
        Me.otxt_FurikomiNameK.Height = 0.1569444!
        Me.otxt_FurikomiNameK.Left = 1.063194!
        Me.otxt_FurikomiNameK.MultiLine = False
        Me.otxt_FurikomiNameK.Name = "otxt_FurikomiNameK"
        Me.otxt_FurikomiNameK.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_FurikomiNameK.Text = "カナ"
        Me.otxt_FurikomiNameK.Top = 0.9451389!
        Me.otxt_FurikomiNameK.Width = 3.188889!
        '
        'otxt_FurikomiNameJ
        '
        Me.otxt_FurikomiNameJ.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_FurikomiNameJ.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiNameJ.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_FurikomiNameJ.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiNameJ.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_FurikomiNameJ.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiNameJ.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_FurikomiNameJ.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiNameJ.CanGrow = False
        Me.otxt_FurikomiNameJ.Height = 0.1576389!
        Me.otxt_FurikomiNameJ.Left = 1.063194!
        Me.otxt_FurikomiNameJ.MultiLine = False
        Me.otxt_FurikomiNameJ.Name = "otxt_FurikomiNameJ"
        Me.otxt_FurikomiNameJ.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_FurikomiNameJ.Text = "漢字"
        Me.otxt_FurikomiNameJ.Top = 1.141667!
        Me.otxt_FurikomiNameJ.Width = 3.188889!
        '
        'otxt_CompanyCD
        '
        Me.otxt_CompanyCD.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_CompanyCD.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_CompanyCD.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_CompanyCD.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_CompanyCD.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_CompanyCD.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_CompanyCD.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_CompanyCD.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_CompanyCD.CanGrow = False
        Me.otxt_CompanyCD.Height = 0.1569444!
        Me.otxt_CompanyCD.Left = 5.35625!
        Me.otxt_CompanyCD.MultiLine = False
        Me.otxt_CompanyCD.Name = "otxt_CompanyCD"
        Me.otxt_CompanyCD.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_CompanyCD.Text = "会社コード"
        Me.otxt_CompanyCD.Top = 0.9451389!
        Me.otxt_CompanyCD.Width = 1.023611!
        '
        'otxt_FurikomiMonth
        '
        Me.otxt_FurikomiMonth.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_FurikomiMonth.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiMonth.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_FurikomiMonth.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiMonth.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_FurikomiMonth.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiMonth.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_FurikomiMonth.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiMonth.CanGrow = False
        Me.otxt_FurikomiMonth.Height = 0.1569444!
        Me.otxt_FurikomiMonth.Left = 7.247917!
        Me.otxt_FurikomiMonth.MultiLine = False
        Me.otxt_FurikomiMonth.Name = "otxt_FurikomiMonth"
        Me.otxt_FurikomiMonth.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; white-space: n" & _
            "owrap; "
        Me.otxt_FurikomiMonth.Text = "月"
        Me.otxt_FurikomiMonth.Top = 0.9451389!
        Me.otxt_FurikomiMonth.Width = 0.1965278!
        '
        'otxt_FurikomiDate
        '
        Me.otxt_FurikomiDate.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_FurikomiDate.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiDate.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_FurikomiDate.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiDate.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_FurikomiDate.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiDate.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_FurikomiDate.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiDate.CanGrow = False
        Me.otxt_FurikomiDate.Height = 0.1569444!
        Me.otxt_FurikomiDate.Left = 7.563194!
        Me.otxt_FurikomiDate.MultiLine = False
        Me.otxt_FurikomiDate.Name = "otxt_FurikomiDate"
        Me.otxt_FurikomiDate.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_FurikomiDate.Text = "日"
        Me.otxt_FurikomiDate.Top = 0.9451389!
        Me.otxt_FurikomiDate.Width = 0.1965278!
        '
        'otxt_Subject2
        '
        Me.otxt_Subject2.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_Subject2.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Subject2.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_Subject2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Subject2.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_Subject2.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Subject2.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_Subject2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Subject2.Height = 0.1972222!
        Me.otxt_Subject2.Left = 4.763889!
        Me.otxt_Subject2.MultiLine = False
        Me.otxt_Subject2.Name = "otxt_Subject2"
        Me.otxt_Subject2.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_Subject2.Text = "口座種目"
        Me.otxt_Subject2.Top = 0.5902778!
        Me.otxt_Subject2.Width = 0.5902778!
        '
        'otxt_DataKubun
        '
        Me.otxt_DataKubun.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_DataKubun.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_DataKubun.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_DataKubun.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_DataKubun.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_DataKubun.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_DataKubun.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_DataKubun.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_DataKubun.Height = 0.1965278!
        Me.otxt_DataKubun.Left = 5.865972!
        Me.otxt_DataKubun.Name = "otxt_DataKubun"
        Me.otxt_DataKubun.Style = "ddo-char-set: 1; font-weight: bold; font-size: 14pt; font-family: 'ＭＳ ゴシック'" & _
            "; white-space: nowrap; "
        Me.otxt_DataKubun.Text = "金額入力"
        Me.otxt_DataKubun.Top = 0.0!
        Me.otxt_DataKubun.Width = 1.693056!
        '
        'olbl_Fugou
        '
        Me.olbl_Fugou.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_Fugou.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Fugou.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_Fugou.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Fugou.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_Fugou.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Fugou.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_Fugou.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Fugou.Height = 0.1965278!
        Me.olbl_Fugou.HyperLink = Nothing
        Me.olbl_Fugou.Left = 5.629861!
        Me.olbl_Fugou.Name = "olbl_Fugou"
        Me.olbl_Fugou.Style = "ddo-char-set: 1; font-weight: bold; font-size: 14pt; font-family: 'ＭＳ ゴシック';" & _
            " "
        Me.olbl_Fugou.Text = "＞"
        Me.olbl_Fugou.Top = 0.0!
        Me.olbl_Fugou.Width = 0.2361111!
        '
        'olin_1
        '
        Me.olin_1.Border.BottomColor = System.Drawing.Color.Black
        Me.olin_1.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_1.Border.LeftColor = System.Drawing.Color.Black
        Me.olin_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_1.Border.RightColor = System.Drawing.Color.Black
        Me.olin_1.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_1.Border.TopColor = System.Drawing.Color.Black
        Me.olin_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_1.Height = 0.510417!
        Me.olin_1.Left = 0.8541667!
        Me.olin_1.LineWeight = 1.0!
        Me.olin_1.Name = "olin_1"
        Me.olin_1.Top = 1.333333!
        Me.olin_1.Width = 0.0!
        Me.olin_1.X1 = 0.8541667!
        Me.olin_1.X2 = 0.8541667!
        Me.olin_1.Y1 = 1.333333!
        Me.olin_1.Y2 = 1.84375!
        '
        'olin_2
        '
        Me.olin_2.Border.BottomColor = System.Drawing.Color.Black
        Me.olin_2.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_2.Border.LeftColor = System.Drawing.Color.Black
        Me.olin_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_2.Border.RightColor = System.Drawing.Color.Black
        Me.olin_2.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_2.Border.TopColor = System.Drawing.Color.Black
        Me.olin_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_2.Height = 0.510417!
        Me.olin_2.Left = 1.645833!
        Me.olin_2.LineWeight = 1.0!
        Me.olin_2.Name = "olin_2"
        Me.olin_2.Top = 1.333333!
        Me.olin_2.Width = 0.0!
        Me.olin_2.X1 = 1.645833!
        Me.olin_2.X2 = 1.645833!
        Me.olin_2.Y1 = 1.333333!
        Me.olin_2.Y2 = 1.84375!
        '
        'olin_3
        '
        Me.olin_3.Border.BottomColor = System.Drawing.Color.Black
        Me.olin_3.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_3.Border.LeftColor = System.Drawing.Color.Black
        Me.olin_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_3.Border.RightColor = System.Drawing.Color.Black
        Me.olin_3.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_3.Border.TopColor = System.Drawing.Color.Black
        Me.olin_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_3.Height = 0.510417!
        Me.olin_3.Left = 3.8125!
        Me.olin_3.LineWeight = 1.0!
        Me.olin_3.Name = "olin_3"
        Me.olin_3.Top = 1.333333!
        Me.olin_3.Width = 0.0!
        Me.olin_3.X1 = 3.8125!
        Me.olin_3.X2 = 3.8125!
        Me.olin_3.Y1 = 1.333333!
        Me.olin_3.Y2 = 1.84375!
        '
        'olin_5
        '
        Me.olin_5.Border.BottomColor = System.Drawing.Color.Black
        Me.olin_5.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_5.Border.LeftColor = System.Drawing.Color.Black
        Me.olin_5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_5.Border.RightColor = System.Drawing.Color.Black
        Me.olin_5.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_5.Border.TopColor = System.Drawing.Color.Black
        Me.olin_5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_5.Height = 0.510417!
        Me.olin_5.Left = 6.760417!
        Me.olin_5.LineWeight = 1.0!
        Me.olin_5.Name = "olin_5"
        Me.olin_5.Top = 1.333333!
        Me.olin_5.Width = 0.0!
        Me.olin_5.X1 = 6.760417!
        Me.olin_5.X2 = 6.760417!
        Me.olin_5.Y1 = 1.333333!
        Me.olin_5.Y2 = 1.84375!
        '
        'olin_6
        '
        Me.olin_6.Border.BottomColor = System.Drawing.Color.Black
        Me.olin_6.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_6.Border.LeftColor = System.Drawing.Color.Black
        Me.olin_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_6.Border.RightColor = System.Drawing.Color.Black
        Me.olin_6.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_6.Border.TopColor = System.Drawing.Color.Black
        Me.olin_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_6.Height = 0.510417!
        Me.olin_6.Left = 7.326389!
        Me.olin_6.LineWeight = 1.0!
        Me.olin_6.Name = "olin_6"
        Me.olin_6.Top = 1.333333!
        Me.olin_6.Width = 0.0!
        Me.olin_6.X1 = 7.326389!
        Me.olin_6.X2 = 7.326389!
        Me.olin_6.Y1 = 1.333333!
        Me.olin_6.Y2 = 1.84375!
        '
        'olin_7
        '
        Me.olin_7.Border.BottomColor = System.Drawing.Color.Black
        Me.olin_7.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_7.Border.LeftColor = System.Drawing.Color.Black
        Me.olin_7.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_7.Border.RightColor = System.Drawing.Color.Black
        Me.olin_7.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_7.Border.TopColor = System.Drawing.Color.Black
        Me.olin_7.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_7.Height = 0.510417!
        Me.olin_7.Left = 7.916667!
        Me.olin_7.LineWeight = 1.0!
        Me.olin_7.Name = "olin_7"
        Me.olin_7.Top = 1.333333!
        Me.olin_7.Width = 0.0!
        Me.olin_7.X1 = 7.916667!
        Me.olin_7.X2 = 7.916667!
        Me.olin_7.Y1 = 1.333333!
        Me.olin_7.Y2 = 1.84375!
        '
        'olin_8
        '
        Me.olin_8.Border.BottomColor = System.Drawing.Color.Black
        Me.olin_8.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_8.Border.LeftColor = System.Drawing.Color.Black
        Me.olin_8.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_8.Border.RightColor = System.Drawing.Color.Black
        Me.olin_8.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_8.Border.TopColor = System.Drawing.Color.Black
        Me.olin_8.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_8.Height = 0.510417!
        Me.olin_8.Left = 9.305555!
        Me.olin_8.LineWeight = 1.0!
        Me.olin_8.Name = "olin_8"
        Me.olin_8.Top = 1.333333!
        Me.olin_8.Width = 0.0!
        Me.olin_8.X1 = 9.305555!
        Me.olin_8.X2 = 9.305555!
        Me.olin_8.Y1 = 1.333333!
        Me.olin_8.Y2 = 1.84375!
        '
        'olin_4
        '
        Me.olin_4.Border.BottomColor = System.Drawing.Color.Black
        Me.olin_4.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_4.Border.LeftColor = System.Drawing.Color.Black
        Me.olin_4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_4.Border.RightColor = System.Drawing.Color.Black
        Me.olin_4.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_4.Border.TopColor = System.Drawing.Color.Black
        Me.olin_4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_4.Height = 0.510417!
        Me.olin_4.Left = 5.302083!
        Me.olin_4.LineWeight = 1.0!
        Me.olin_4.Name = "olin_4"
        Me.olin_4.Top = 1.333333!
        Me.olin_4.Width = 0.0!
        Me.olin_4.X1 = 5.302083!
        Me.olin_4.X2 = 5.302083!
        Me.olin_4.Y1 = 1.84375!
        Me.olin_4.Y2 = 1.333333!
        '
        'olbl_Haifun
        '
        Me.olbl_Haifun.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_Haifun.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Haifun.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_Haifun.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Haifun.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_Haifun.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Haifun.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_Haifun.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Haifun.Height = 0.1576389!
        Me.olbl_Haifun.HyperLink = Nothing
        Me.olbl_Haifun.Left = 7.444445!
        Me.olbl_Haifun.MultiLine = False
        Me.olbl_Haifun.Name = "olbl_Haifun"
        Me.olbl_Haifun.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_Haifun.Text = "/"
        Me.olbl_Haifun.Top = 0.9451389!
        Me.olbl_Haifun.Width = 0.11875!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.oshp_3, Me.olbl_TotalInfo, Me.olbl_FurikomiMoneyTotal, Me.olbl_Meisai, Me.olbl_FurikomiFeeTotal, Me.otxt_TotalMoney, Me.otxt_TotalKensu, Me.otxt_TotalFee, Me.olbl_Ken, Me.olbl_Yen1, Me.olbl_Yen2})
        Me.PageFooter.Height = 0.4479167!
        Me.PageFooter.Name = "PageFooter"
        '
        'oshp_3
        '
        Me.oshp_3.Border.BottomColor = System.Drawing.Color.Black
        Me.oshp_3.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.oshp_3.Border.LeftColor = System.Drawing.Color.Black
        Me.oshp_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.oshp_3.Border.RightColor = System.Drawing.Color.Black
        Me.oshp_3.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.oshp_3.Border.TopColor = System.Drawing.Color.Black
        Me.oshp_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.oshp_3.Height = 0.3541667!
        Me.oshp_3.Left = 0.0738189!
        Me.oshp_3.Name = "oshp_3"
        Me.oshp_3.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(New System.Nullable(Of Single)(9.999999!))
        Me.oshp_3.Top = 0.0492126!
        Me.oshp_3.Width = 10.0!
        '
        'olbl_TotalInfo
        '
        Me.olbl_TotalInfo.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_TotalInfo.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_TotalInfo.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_TotalInfo.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_TotalInfo.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_TotalInfo.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_TotalInfo.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_TotalInfo.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_TotalInfo.Height = 0.1576389!
        Me.olbl_TotalInfo.HyperLink = Nothing
        Me.olbl_TotalInfo.Left = 0.1968504!
        Me.olbl_TotalInfo.MultiLine = False
        Me.olbl_TotalInfo.Name = "olbl_TotalInfo"
        Me.olbl_TotalInfo.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_TotalInfo.Text = "[合計情報]"
        Me.olbl_TotalInfo.Top = 0.1722441!
        Me.olbl_TotalInfo.Width = 0.7638889!
        '
        'olbl_FurikomiMoneyTotal
        '
        Me.olbl_FurikomiMoneyTotal.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_FurikomiMoneyTotal.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_FurikomiMoneyTotal.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_FurikomiMoneyTotal.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_FurikomiMoneyTotal.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_FurikomiMoneyTotal.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_FurikomiMoneyTotal.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_FurikomiMoneyTotal.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_FurikomiMoneyTotal.Height = 0.1576389!
        Me.olbl_FurikomiMoneyTotal.HyperLink = Nothing
        Me.olbl_FurikomiMoneyTotal.Left = 4.158465!
        Me.olbl_FurikomiMoneyTotal.MultiLine = False
        Me.olbl_FurikomiMoneyTotal.Name = "olbl_FurikomiMoneyTotal"
        Me.olbl_FurikomiMoneyTotal.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_FurikomiMoneyTotal.Text = "振込金額"
        Me.olbl_FurikomiMoneyTotal.Top = 0.1722441!
        Me.olbl_FurikomiMoneyTotal.Width = 0.6944444!
        '
        'olbl_Meisai
        '
        Me.olbl_Meisai.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_Meisai.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Meisai.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_Meisai.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Meisai.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_Meisai.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Meisai.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_Meisai.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Meisai.Height = 0.1576389!
        Me.olbl_Meisai.HyperLink = Nothing
        Me.olbl_Meisai.Left = 1.525591!
        Me.olbl_Meisai.MultiLine = False
        Me.olbl_Meisai.Name = "olbl_Meisai"
        Me.olbl_Meisai.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_Meisai.Text = "明細件数"
        Me.olbl_Meisai.Top = 0.1722441!
        Me.olbl_Meisai.Width = 0.6944444!
        '
        'olbl_FurikomiFeeTotal
        '
        Me.olbl_FurikomiFeeTotal.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_FurikomiFeeTotal.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_FurikomiFeeTotal.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_FurikomiFeeTotal.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_FurikomiFeeTotal.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_FurikomiFeeTotal.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_FurikomiFeeTotal.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_FurikomiFeeTotal.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_FurikomiFeeTotal.Height = 0.15625!
        Me.olbl_FurikomiFeeTotal.HyperLink = Nothing
        Me.olbl_FurikomiFeeTotal.Left = 6.791338!
        Me.olbl_FurikomiFeeTotal.MultiLine = False
        Me.olbl_FurikomiFeeTotal.Name = "olbl_FurikomiFeeTotal"
        Me.olbl_FurikomiFeeTotal.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_FurikomiFeeTotal.Text = "振込手数料"
        Me.olbl_FurikomiFeeTotal.Top = 0.1722441!
        Me.olbl_FurikomiFeeTotal.Width = 0.7604167!
        '
        'otxt_TotalMoney
        '
        Me.otxt_TotalMoney.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_TotalMoney.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_TotalMoney.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_TotalMoney.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_TotalMoney.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_TotalMoney.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_TotalMoney.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_TotalMoney.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_TotalMoney.CanGrow = False
        Me.otxt_TotalMoney.Height = 0.1576389!
        Me.otxt_TotalMoney.Left = 4.847441!
        Me.otxt_TotalMoney.MultiLine = False
        Me.otxt_TotalMoney.Name = "otxt_TotalMoney"
        Me.otxt_TotalMoney.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; white-space: no" & _
            "wrap; "
        Me.otxt_TotalMoney.Text = "12345678901234567"
        Me.otxt_TotalMoney.Top = 0.1722441!
        Me.otxt_TotalMoney.Width = 1.25!
        '
        'otxt_TotalKensu
        '
        Me.otxt_TotalKensu.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_TotalKensu.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_TotalKensu.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_TotalKensu.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_TotalKensu.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_TotalKensu.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_TotalKensu.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_TotalKensu.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_TotalKensu.CanGrow = False
        Me.otxt_TotalKensu.Height = 0.1576389!
        Me.otxt_TotalKensu.Left = 2.214567!
        Me.otxt_TotalKensu.MultiLine = False
        Me.otxt_TotalKensu.Name = "otxt_TotalKensu"
        Me.otxt_TotalKensu.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; white-space: no" & _
            "wrap; "
        Me.otxt_TotalKensu.Text = "1234567890"
        Me.otxt_TotalKensu.Top = 0.1722441!
        Me.otxt_TotalKensu.Width = 1.25!
        '
        'otxt_TotalFee
        '
        Me.otxt_TotalFee.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_TotalFee.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_TotalFee.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_TotalFee.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_TotalFee.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_TotalFee.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_TotalFee.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_TotalFee.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_TotalFee.CanGrow = False
        Me.otxt_TotalFee.Height = 0.1576389!
        Me.otxt_TotalFee.Left = 7.554134!
        Me.otxt_TotalFee.MultiLine = False
        Me.otxt_TotalFee.Name = "otxt_TotalFee"
        Me.otxt_TotalFee.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; white-space: no" & _
            "wrap; "
        Me.otxt_TotalFee.Text = "12345678901234567"
        Me.otxt_TotalFee.Top = 0.1722441!
        Me.otxt_TotalFee.Width = 1.25!
        '
        'olbl_Ken
        '
        Me.olbl_Ken.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_Ken.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Ken.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_Ken.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Ken.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_Ken.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Ken.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_Ken.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Ken.Height = 0.1576389!
        Me.olbl_Ken.HyperLink = Nothing
        Me.olbl_Ken.Left = 3.469488!
        Me.olbl_Ken.MultiLine = False
        Me.olbl_Ken.Name = "olbl_Ken"
        Me.olbl_Ken.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_Ken.Text = "件"
        Me.olbl_Ken.Top = 0.1722441!
        Me.olbl_Ken.Width = 0.2083333!
        '
        'olbl_Yen1
        '
        Me.olbl_Yen1.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_Yen1.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Yen1.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_Yen1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Yen1.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_Yen1.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Yen1.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_Yen1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Yen1.Height = 0.1576389!
        Me.olbl_Yen1.HyperLink = Nothing
        Me.olbl_Yen1.Left = 6.102362!
        Me.olbl_Yen1.MultiLine = False
        Me.olbl_Yen1.Name = "olbl_Yen1"
        Me.olbl_Yen1.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_Yen1.Text = "円"
        Me.olbl_Yen1.Top = 0.1722441!
        Me.olbl_Yen1.Width = 0.2083333!
        '
        'olbl_Yen2
        '
        Me.olbl_Yen2.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_Yen2.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Yen2.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_Yen2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Yen2.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_Yen2.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Yen2.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_Yen2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Yen2.Height = 0.1576389!
        Me.olbl_Yen2.HyperLink = Nothing
        Me.olbl_Yen2.Left = 8.809055!
        Me.olbl_Yen2.MultiLine = False
        Me.olbl_Yen2.Name = "olbl_Yen2"
        Me.olbl_Yen2.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_Yen2.Text = "円"
        Me.olbl_Yen2.Top = 0.1722441!
        Me.olbl_Yen2.Width = 0.2083333!
        '
        'GroupHeaderDmy
        '
        Me.GroupHeaderDmy.Height = 0.0!
        Me.GroupHeaderDmy.KeepTogether = True
        Me.GroupHeaderDmy.Name = "GroupHeaderDmy"
        '
        'GroupFooterDmy
        '
        Me.GroupFooterDmy.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.olbl_PrintEnd})
        Me.GroupFooterDmy.Height = 0.2395833!
        Me.GroupFooterDmy.KeepTogether = True
        Me.GroupFooterDmy.Name = "GroupFooterDmy"
        '
        'olbl_PrintEnd
        '
        Me.olbl_PrintEnd.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_PrintEnd.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_PrintEnd.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_PrintEnd.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_PrintEnd.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_PrintEnd.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_PrintEnd.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_PrintEnd.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_PrintEnd.Height = 0.1576389!
        Me.olbl_PrintEnd.HyperLink = Nothing
        Me.olbl_PrintEnd.Left = 8.194445!
        Me.olbl_PrintEnd.MultiLine = False
        Me.olbl_PrintEnd.Name = "olbl_PrintEnd"
        Me.olbl_PrintEnd.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_PrintEnd.Text = "＊＊＊ プリント終了 ＊＊＊"
        Me.olbl_PrintEnd.Top = 0.05555556!
        Me.olbl_PrintEnd.Width = 1.889583!
        '
        'AR_KY001
        '
        Me.MasterReport = False
        Me.PageSettings.Margins.Bottom = 0.5312228!
        Me.PageSettings.Margins.Left = 0.590278!
        Me.PageSettings.Margins.Right = 0.0!
        Me.PageSettings.Margins.Top = 0.7875!
        Me.PageSettings.PaperHeight = 11.69!
        Me.PageSettings.PaperWidth = 8.27!
        Me.PrintWidth = 10.08403!
        Me.ScriptLanguage = "VB.NET"
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.GroupHeaderDmy)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.GroupFooterDmy)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule(resources.GetString("$this.StyleSheet"), "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: 'inherit'; font-style: inherit; font-variant: inherit; font-weight: bold" & _
                    "; font-size: 16pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: 'Times New Roman'; font-style: italic; font-variant: inherit; font-w" & _
                    "eight: bold; font-size: 14pt; font-size-adjust: inherit; font-stretch: inherit;" & _
                    " ", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: 'inherit'; font-style: inherit; font-variant: inherit; font-weight: bold" & _
                    "; font-size: 13pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading3", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("", "Heading4", "Normal"))
        CType(Me.otxt_ShainNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_ShozokuCD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_UketoriPeopleK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_UketoriPeopleJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_BankNameK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_bankNameJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_ShitenNameK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_ShitenNameJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Subject, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_KouzaNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_FurikomiMoney, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_FurikomiFee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_ShitenCD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_BankCD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_FurikomiShubetu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Title, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_001, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_PrintDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_CurPage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_TotalPage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_PageCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_CompayCD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Sakuseisha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Memo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Kouza, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_IraiName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_ShiteiDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_FurikomiFee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_KouzaNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_ShozokuCD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_FurikomiMoney, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_UketoriName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_ShainNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Subject, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_ShitenName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_BankName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Memo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_BankNum2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_BankNameK2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_BankNameJ2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_ShitenCD2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_ShitenNameJ2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_ShitenNameK2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_subjectSNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Sakuseisha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_FurikomiNameK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_FurikomiNameJ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_CompanyCD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_FurikomiMonth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_FurikomiDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Subject2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_DataKubun, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Fugou, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Haifun, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_TotalInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_FurikomiMoneyTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Meisai, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_FurikomiFeeTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_TotalMoney, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_TotalKensu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_TotalFee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Ken, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Yen1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Yen2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_PrintEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub


End Class
