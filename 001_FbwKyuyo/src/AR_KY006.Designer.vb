Partial Public Class AR_KY006
    Inherits GrapeCity.ActiveReports.SectionReport

    '''<summary>
    '''デザイナ サポートに必要なメソッドです。
    ''' このメソッドの内容を
    '''コード エディタを使用して、変更しないでください。
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AR_KY006))
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.otxt_ShozokuCD = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.otxt_UketoriPeopleK = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.otxt_BankNameK = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.otxt_ShitenNameK = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.otxt_Subject = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.otxt_KouzaNum = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.otxt_FurikomiMoney = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.otxt_ShitenCD = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.otxt_BankCD = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.olin_8 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.olin_9 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.olin_10 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.olin_11 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.olin_12 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.olin_13 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.olin_14 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.otxt_ShainNum = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line3 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line4 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.olbl_001 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.olbl_PrintDate = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.otxt_CurPage = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.otxt_TotalPage = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.olbl_PageCount = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.olbl_Title = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Field1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.olbl_CompayCD = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.olbl_Kouza = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.olbl_IraiName = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.olbl_ShiteiDate = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.olbl_KouzaNum = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.olbl_ShozokuCD = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.olbl_FurikomiMoney = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.olbl_UketoriName = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.olbl_ShainNum = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.olbl_Subject = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.olbl_ShitenName = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.olbl_BankName = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.otxt_BankNum2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.otxt_BankNameK2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.otxt_ShitenCD2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.otxt_ShitenNameJ2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.otxt_subjectSNum = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.otxt_FurikomiNameK = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.otxt_CompanyCD = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.otxt_FurikomiMonth = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.otxt_FurikomiDate = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.otxt_Subject2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.otxt_DataKubun = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.olbl_Fugou = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.olin_1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.olin_2 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.olin_3 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.olin_5 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.olin_6 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.olin_7 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.olin_4 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.olbl_Haifun = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.otxt_Shubetu = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line5 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line6 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line7 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line8 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.oshp_3 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.olbl_TotalInfo = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.olbl_FurikomiMoneyTotal = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.olbl_Meisai = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.otxt_TotalMoney = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.otxt_TotalKensu = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.olbl_Ken = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.olbl_Yen1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.GroupHeaderDmy = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.GroupFooterDmy = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        Me.olbl_PrintEnd = New GrapeCity.ActiveReports.SectionReportModel.Label()
        CType(Me.otxt_ShozokuCD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_UketoriPeopleK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_BankNameK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_ShitenNameK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Subject, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_KouzaNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_FurikomiMoney, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_ShitenCD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_BankCD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_ShainNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_001, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_PrintDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_CurPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_TotalPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_PageCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Title, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_CompayCD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Kouza, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_IraiName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_ShiteiDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_KouzaNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_ShozokuCD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_FurikomiMoney, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_UketoriName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_ShainNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Subject, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_ShitenName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_BankName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_BankNum2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_BankNameK2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_ShitenCD2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_ShitenNameJ2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_subjectSNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_FurikomiNameK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_CompanyCD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_FurikomiMonth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_FurikomiDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Subject2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_DataKubun, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Fugou, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Haifun, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Shubetu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_TotalInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_FurikomiMoneyTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Meisai, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_TotalMoney, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_TotalKensu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Ken, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Yen1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_PrintEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.otxt_ShozokuCD, Me.otxt_UketoriPeopleK, Me.otxt_BankNameK, Me.otxt_ShitenNameK, Me.otxt_Subject, Me.otxt_KouzaNum, Me.otxt_FurikomiMoney, Me.otxt_ShitenCD, Me.otxt_BankCD, Me.olin_8, Me.olin_9, Me.olin_10, Me.olin_11, Me.olin_12, Me.olin_13, Me.olin_14, Me.otxt_ShainNum, Me.Line1, Me.Line2, Me.Line3, Me.Line4})
        Me.Detail.Height = 0.197!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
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
        Me.otxt_ShozokuCD.Height = 0.15625!
        Me.otxt_ShozokuCD.Left = 1.041667!
        Me.otxt_ShozokuCD.MultiLine = False
        Me.otxt_ShozokuCD.Name = "otxt_ShozokuCD"
        Me.otxt_ShozokuCD.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_ShozokuCD.Text = "所属コード"
        Me.otxt_ShozokuCD.Top = 0.01388889!
        Me.otxt_ShozokuCD.Width = 0.7395833!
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
        Me.otxt_UketoriPeopleK.Height = 0.15625!
        Me.otxt_UketoriPeopleK.Left = 1.84375!
        Me.otxt_UketoriPeopleK.MultiLine = False
        Me.otxt_UketoriPeopleK.Name = "otxt_UketoriPeopleK"
        Me.otxt_UketoriPeopleK.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_UketoriPeopleK.Text = "受取人名"
        Me.otxt_UketoriPeopleK.Top = 0.01388889!
        Me.otxt_UketoriPeopleK.Width = 2.177083!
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
        Me.otxt_BankNameK.Height = 0.15625!
        Me.otxt_BankNameK.Left = 4.395833!
        Me.otxt_BankNameK.MultiLine = False
        Me.otxt_BankNameK.Name = "otxt_BankNameK"
        Me.otxt_BankNameK.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_BankNameK.Text = "銀行名"
        Me.otxt_BankNameK.Top = 0.01388889!
        Me.otxt_BankNameK.Width = 1.125!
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
        Me.otxt_ShitenNameK.Height = 0.15625!
        Me.otxt_ShitenNameK.Left = 5.895833!
        Me.otxt_ShitenNameK.MultiLine = False
        Me.otxt_ShitenNameK.Name = "otxt_ShitenNameK"
        Me.otxt_ShitenNameK.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_ShitenNameK.Text = "支店名"
        Me.otxt_ShitenNameK.Top = 0.01388889!
        Me.otxt_ShitenNameK.Width = 1.197917!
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
        Me.otxt_Subject.Height = 0.15625!
        Me.otxt_Subject.Left = 7.166667!
        Me.otxt_Subject.MultiLine = False
        Me.otxt_Subject.Name = "otxt_Subject"
        Me.otxt_Subject.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_Subject.Text = "口座種目"
        Me.otxt_Subject.Top = 0.01388889!
        Me.otxt_Subject.Width = 0.59375!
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
        Me.otxt_KouzaNum.Height = 0.15625!
        Me.otxt_KouzaNum.Left = 7.84375!
        Me.otxt_KouzaNum.MultiLine = False
        Me.otxt_KouzaNum.Name = "otxt_KouzaNum"
        Me.otxt_KouzaNum.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; white-space: no" & _
    "wrap; "
        Me.otxt_KouzaNum.Text = "1234567"
        Me.otxt_KouzaNum.Top = 0.01388889!
        Me.otxt_KouzaNum.Width = 0.59375!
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
        Me.otxt_FurikomiMoney.Height = 0.15625!
        Me.otxt_FurikomiMoney.Left = 8.614583!
        Me.otxt_FurikomiMoney.MultiLine = False
        Me.otxt_FurikomiMoney.Name = "otxt_FurikomiMoney"
        Me.otxt_FurikomiMoney.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; white-space: no" & _
    "wrap; "
        Me.otxt_FurikomiMoney.Text = "12345678901234567"
        Me.otxt_FurikomiMoney.Top = 0.01041667!
        Me.otxt_FurikomiMoney.Width = 1.364583!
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
        Me.otxt_ShitenCD.Height = 0.15625!
        Me.otxt_ShitenCD.Left = 5.572917!
        Me.otxt_ShitenCD.MultiLine = False
        Me.otxt_ShitenCD.Name = "otxt_ShitenCD"
        Me.otxt_ShitenCD.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_ShitenCD.Text = "支店コード"
        Me.otxt_ShitenCD.Top = 0.01388889!
        Me.otxt_ShitenCD.Width = 0.3854167!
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
        Me.otxt_BankCD.Height = 0.15625!
        Me.otxt_BankCD.Left = 4.047917!
        Me.otxt_BankCD.MultiLine = False
        Me.otxt_BankCD.Name = "otxt_BankCD"
        Me.otxt_BankCD.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_BankCD.Text = "銀行コード"
        Me.otxt_BankCD.Top = 0.01388889!
        Me.otxt_BankCD.Width = 0.4333333!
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
        Me.olin_8.Height = 0.197!
        Me.olin_8.Left = 1.006944!
        Me.olin_8.LineWeight = 1.0!
        Me.olin_8.Name = "olin_8"
        Me.olin_8.Top = 0.0!
        Me.olin_8.Width = 0.0!
        Me.olin_8.X1 = 1.006944!
        Me.olin_8.X2 = 1.006944!
        Me.olin_8.Y1 = 0.0!
        Me.olin_8.Y2 = 0.197!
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
        Me.olin_9.Height = 0.197!
        Me.olin_9.Left = 1.840278!
        Me.olin_9.LineWeight = 1.0!
        Me.olin_9.Name = "olin_9"
        Me.olin_9.Top = 0.0!
        Me.olin_9.Width = 0.0!
        Me.olin_9.X1 = 1.840278!
        Me.olin_9.X2 = 1.840278!
        Me.olin_9.Y1 = 0.0!
        Me.olin_9.Y2 = 0.197!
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
        Me.olin_10.Height = 0.197!
        Me.olin_10.Left = 4.041667!
        Me.olin_10.LineWeight = 1.0!
        Me.olin_10.Name = "olin_10"
        Me.olin_10.Top = 0.0!
        Me.olin_10.Width = 0.0!
        Me.olin_10.X1 = 4.041667!
        Me.olin_10.X2 = 4.041667!
        Me.olin_10.Y1 = 0.0!
        Me.olin_10.Y2 = 0.197!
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
        Me.olin_11.Height = 0.197!
        Me.olin_11.Left = 5.569445!
        Me.olin_11.LineWeight = 1.0!
        Me.olin_11.Name = "olin_11"
        Me.olin_11.Top = 0.0!
        Me.olin_11.Width = 0.0!
        Me.olin_11.X1 = 5.569445!
        Me.olin_11.X2 = 5.569445!
        Me.olin_11.Y1 = 0.0!
        Me.olin_11.Y2 = 0.197!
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
        Me.olin_12.Height = 0.197!
        Me.olin_12.Left = 7.131945!
        Me.olin_12.LineWeight = 1.0!
        Me.olin_12.Name = "olin_12"
        Me.olin_12.Top = 0.0!
        Me.olin_12.Width = 0.0!
        Me.olin_12.X1 = 7.131945!
        Me.olin_12.X2 = 7.131945!
        Me.olin_12.Y1 = 0.0!
        Me.olin_12.Y2 = 0.197!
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
        Me.olin_13.Height = 0.197!
        Me.olin_13.Left = 7.784722!
        Me.olin_13.LineWeight = 1.0!
        Me.olin_13.Name = "olin_13"
        Me.olin_13.Top = 0.0!
        Me.olin_13.Width = 0.0!
        Me.olin_13.X1 = 7.784722!
        Me.olin_13.X2 = 7.784722!
        Me.olin_13.Y1 = 0.0!
        Me.olin_13.Y2 = 0.197!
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
        Me.olin_14.Height = 0.197!
        Me.olin_14.Left = 8.541667!
        Me.olin_14.LineWeight = 1.0!
        Me.olin_14.Name = "olin_14"
        Me.olin_14.Top = 0.0!
        Me.olin_14.Width = 0.0!
        Me.olin_14.X1 = 8.541667!
        Me.olin_14.X2 = 8.541667!
        Me.olin_14.Y1 = 0.0!
        Me.olin_14.Y2 = 0.197!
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
        Me.otxt_ShainNum.Height = 0.15625!
        Me.otxt_ShainNum.Left = 0.1979167!
        Me.otxt_ShainNum.MultiLine = False
        Me.otxt_ShainNum.Name = "otxt_ShainNum"
        Me.otxt_ShainNum.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_ShainNum.Text = "社員コード"
        Me.otxt_ShainNum.Top = 0.01388889!
        Me.otxt_ShainNum.Width = 0.75!
        '
        'Line1
        '
        Me.Line1.Border.BottomColor = System.Drawing.Color.Black
        Me.Line1.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line1.Border.LeftColor = System.Drawing.Color.Black
        Me.Line1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line1.Border.RightColor = System.Drawing.Color.Black
        Me.Line1.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line1.Border.TopColor = System.Drawing.Color.Black
        Me.Line1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line1.Height = 0.0!
        Me.Line1.Left = 0.115!
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.0!
        Me.Line1.Width = 9.931!
        Me.Line1.X1 = 0.115!
        Me.Line1.X2 = 10.046!
        Me.Line1.Y1 = 0.0!
        Me.Line1.Y2 = 0.0!
        '
        'Line2
        '
        Me.Line2.Border.BottomColor = System.Drawing.Color.Black
        Me.Line2.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line2.Border.LeftColor = System.Drawing.Color.Black
        Me.Line2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line2.Border.RightColor = System.Drawing.Color.Black
        Me.Line2.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line2.Border.TopColor = System.Drawing.Color.Black
        Me.Line2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line2.Height = 0.0!
        Me.Line2.Left = 0.115!
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 0.197!
        Me.Line2.Width = 9.931!
        Me.Line2.X1 = 0.115!
        Me.Line2.X2 = 10.046!
        Me.Line2.Y1 = 0.197!
        Me.Line2.Y2 = 0.197!
        '
        'Line3
        '
        Me.Line3.Border.BottomColor = System.Drawing.Color.Black
        Me.Line3.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line3.Border.LeftColor = System.Drawing.Color.Black
        Me.Line3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line3.Border.RightColor = System.Drawing.Color.Black
        Me.Line3.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line3.Border.TopColor = System.Drawing.Color.Black
        Me.Line3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line3.Height = 0.198!
        Me.Line3.Left = 0.115!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0.0!
        Me.Line3.Width = 0.0!
        Me.Line3.X1 = 0.115!
        Me.Line3.X2 = 0.115!
        Me.Line3.Y1 = 0.0!
        Me.Line3.Y2 = 0.198!
        '
        'Line4
        '
        Me.Line4.Border.BottomColor = System.Drawing.Color.Black
        Me.Line4.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line4.Border.LeftColor = System.Drawing.Color.Black
        Me.Line4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line4.Border.RightColor = System.Drawing.Color.Black
        Me.Line4.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line4.Border.TopColor = System.Drawing.Color.Black
        Me.Line4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line4.Height = 0.198!
        Me.Line4.Left = 10.046!
        Me.Line4.LineWeight = 1.0!
        Me.Line4.Name = "Line4"
        Me.Line4.Top = 0.0!
        Me.Line4.Width = 0.0!
        Me.Line4.X1 = 10.046!
        Me.Line4.X2 = 10.046!
        Me.Line4.Y1 = 0.0!
        Me.Line4.Y2 = 0.198!
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.olbl_001, Me.olbl_PrintDate, Me.otxt_CurPage, Me.otxt_TotalPage, Me.olbl_PageCount, Me.olbl_Title, Me.Field1, Me.Field2, Me.olbl_CompayCD, Me.olbl_Kouza, Me.olbl_IraiName, Me.olbl_ShiteiDate, Me.olbl_KouzaNum, Me.olbl_ShozokuCD, Me.olbl_FurikomiMoney, Me.olbl_UketoriName, Me.olbl_ShainNum, Me.olbl_Subject, Me.olbl_ShitenName, Me.olbl_BankName, Me.otxt_BankNum2, Me.otxt_BankNameK2, Me.otxt_ShitenCD2, Me.otxt_ShitenNameJ2, Me.otxt_subjectSNum, Me.otxt_FurikomiNameK, Me.otxt_CompanyCD, Me.otxt_FurikomiMonth, Me.otxt_FurikomiDate, Me.otxt_Subject2, Me.otxt_DataKubun, Me.olbl_Fugou, Me.olin_1, Me.olin_2, Me.olin_3, Me.olin_5, Me.olin_6, Me.olin_7, Me.olin_4, Me.olbl_Haifun, Me.otxt_Shubetu, Me.Line5, Me.Line6, Me.Line7, Me.Line8})
        Me.PageHeader.Height = 1.125!
        Me.PageHeader.Name = "PageHeader"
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
        Me.olbl_001.Left = 7.361111!
        Me.olbl_001.MultiLine = False
        Me.olbl_001.Name = "olbl_001"
        Me.olbl_001.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_001.Text = "作成日時"
        Me.olbl_001.Top = 0.2256944!
        Me.olbl_001.Width = 0.625!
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
        Me.olbl_PrintDate.Left = 8.020833!
        Me.olbl_PrintDate.MultiLine = False
        Me.olbl_PrintDate.Name = "olbl_PrintDate"
        Me.olbl_PrintDate.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_PrintDate.Text = "<作成日時>"
        Me.olbl_PrintDate.Top = 0.2256944!
        Me.olbl_PrintDate.Width = 1.18125!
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
        Me.otxt_CurPage.Left = 9.201389!
        Me.otxt_CurPage.Name = "otxt_CurPage"
        Me.otxt_CurPage.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_CurPage.SummaryRunning = GrapeCity.ActiveReports.SectionReportModel.SummaryRunning.All
        Me.otxt_CurPage.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.PageCount
        Me.otxt_CurPage.Text = "PageNo"
        Me.otxt_CurPage.Top = 0.0!
        Me.otxt_CurPage.Visible = False
        Me.otxt_CurPage.Width = 0.4722222!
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
        Me.otxt_TotalPage.Left = 9.681945!
        Me.otxt_TotalPage.Name = "otxt_TotalPage"
        Me.otxt_TotalPage.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_TotalPage.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.PageCount
        Me.otxt_TotalPage.Text = "PageCnt"
        Me.otxt_TotalPage.Top = 0.0!
        Me.otxt_TotalPage.Visible = False
        Me.otxt_TotalPage.Width = 0.5506945!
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
        Me.olbl_PageCount.Left = 9.166667!
        Me.olbl_PageCount.MultiLine = False
        Me.olbl_PageCount.Name = "olbl_PageCount"
        Me.olbl_PageCount.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_PageCount.Text = "9999/9999頁"
        Me.olbl_PageCount.Top = 0.2256944!
        Me.olbl_PageCount.Width = 0.9055555!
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
        Me.olbl_Title.Left = 2.833333!
        Me.olbl_Title.MultiLine = False
        Me.olbl_Title.Name = "olbl_Title"
        Me.olbl_Title.Style = "text-align: center; font-weight: bold; font-size: 14pt; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_Title.Text = "送信内容照会 ＜"
        Me.olbl_Title.Top = 0.0!
        Me.olbl_Title.Width = 1.677083!
        '
        'Field1
        '
        Me.Field1.Border.BottomColor = System.Drawing.Color.Black
        Me.Field1.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Field1.Border.LeftColor = System.Drawing.Color.Black
        Me.Field1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Field1.Border.RightColor = System.Drawing.Color.Black
        Me.Field1.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Field1.Border.TopColor = System.Drawing.Color.Black
        Me.Field1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Field1.CanGrow = False
        Me.Field1.Height = 0.1965278!
        Me.Field1.Left = 7.401389!
        Me.Field1.Name = "Field1"
        Me.Field1.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.Field1.SummaryRunning = GrapeCity.ActiveReports.SectionReportModel.SummaryRunning.All
        Me.Field1.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.PageCount
        Me.Field1.Text = "PageNo"
        Me.Field1.Top = 0.0!
        Me.Field1.Visible = False
        Me.Field1.Width = 0.4729167!
        '
        'Field2
        '
        Me.Field2.Border.BottomColor = System.Drawing.Color.Black
        Me.Field2.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Field2.Border.LeftColor = System.Drawing.Color.Black
        Me.Field2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Field2.Border.RightColor = System.Drawing.Color.Black
        Me.Field2.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Field2.Border.TopColor = System.Drawing.Color.Black
        Me.Field2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Field2.CanGrow = False
        Me.Field2.Height = 0.1965278!
        Me.Field2.Left = 7.913195!
        Me.Field2.Name = "Field2"
        Me.Field2.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.Field2.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.PageCount
        Me.Field2.Text = "PageCnt"
        Me.Field2.Top = 0.0!
        Me.Field2.Visible = False
        Me.Field2.Width = 0.5513889!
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
        Me.olbl_CompayCD.Height = 0.1805556!
        Me.olbl_CompayCD.HyperLink = Nothing
        Me.olbl_CompayCD.Left = 4.375!
        Me.olbl_CompayCD.MultiLine = False
        Me.olbl_CompayCD.Name = "olbl_CompayCD"
        Me.olbl_CompayCD.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_CompayCD.Text = "会社コード :"
        Me.olbl_CompayCD.Top = 0.5555556!
        Me.olbl_CompayCD.Width = 0.90625!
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
        Me.olbl_Kouza.Height = 0.1805556!
        Me.olbl_Kouza.HyperLink = Nothing
        Me.olbl_Kouza.Left = 0.3958333!
        Me.olbl_Kouza.MultiLine = False
        Me.olbl_Kouza.Name = "olbl_Kouza"
        Me.olbl_Kouza.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_Kouza.Text = "出金口座 :"
        Me.olbl_Kouza.Top = 0.3576389!
        Me.olbl_Kouza.Width = 0.7479166!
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
        Me.olbl_IraiName.Height = 0.1805556!
        Me.olbl_IraiName.HyperLink = Nothing
        Me.olbl_IraiName.Left = 0.1145833!
        Me.olbl_IraiName.MultiLine = False
        Me.olbl_IraiName.Name = "olbl_IraiName"
        Me.olbl_IraiName.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_IraiName.Text = "振込依頼人名 :"
        Me.olbl_IraiName.Top = 0.5555556!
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
        Me.olbl_ShiteiDate.Height = 0.1770833!
        Me.olbl_ShiteiDate.HyperLink = Nothing
        Me.olbl_ShiteiDate.Left = 6.340278!
        Me.olbl_ShiteiDate.MultiLine = False
        Me.olbl_ShiteiDate.Name = "olbl_ShiteiDate"
        Me.olbl_ShiteiDate.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_ShiteiDate.Text = "振込指定日 :"
        Me.olbl_ShiteiDate.Top = 0.5555556!
        Me.olbl_ShiteiDate.Width = 0.8854167!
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
        Me.olbl_KouzaNum.Height = 0.15625!
        Me.olbl_KouzaNum.HyperLink = Nothing
        Me.olbl_KouzaNum.Left = 7.84375!
        Me.olbl_KouzaNum.MultiLine = False
        Me.olbl_KouzaNum.Name = "olbl_KouzaNum"
        Me.olbl_KouzaNum.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_KouzaNum.Text = "口座番号"
        Me.olbl_KouzaNum.Top = 0.9027778!
        Me.olbl_KouzaNum.Width = 0.59375!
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
        Me.olbl_ShozokuCD.Height = 0.15625!
        Me.olbl_ShozokuCD.HyperLink = Nothing
        Me.olbl_ShozokuCD.Left = 1.020833!
        Me.olbl_ShozokuCD.MultiLine = False
        Me.olbl_ShozokuCD.Name = "olbl_ShozokuCD"
        Me.olbl_ShozokuCD.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_ShozokuCD.Text = "所属コード"
        Me.olbl_ShozokuCD.Top = 0.9027778!
        Me.olbl_ShozokuCD.Width = 0.75!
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
        Me.olbl_FurikomiMoney.Height = 0.1458333!
        Me.olbl_FurikomiMoney.HyperLink = Nothing
        Me.olbl_FurikomiMoney.Left = 9.020833!
        Me.olbl_FurikomiMoney.MultiLine = False
        Me.olbl_FurikomiMoney.Name = "olbl_FurikomiMoney"
        Me.olbl_FurikomiMoney.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_FurikomiMoney.Text = "振込金額"
        Me.olbl_FurikomiMoney.Top = 0.9027778!
        Me.olbl_FurikomiMoney.Width = 0.59375!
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
        Me.olbl_UketoriName.Height = 0.15625!
        Me.olbl_UketoriName.HyperLink = Nothing
        Me.olbl_UketoriName.Left = 2.635417!
        Me.olbl_UketoriName.MultiLine = False
        Me.olbl_UketoriName.Name = "olbl_UketoriName"
        Me.olbl_UketoriName.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_UketoriName.Text = "受取人名"
        Me.olbl_UketoriName.Top = 0.9027778!
        Me.olbl_UketoriName.Width = 0.65625!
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
        Me.olbl_ShainNum.Height = 0.1569444!
        Me.olbl_ShainNum.HyperLink = Nothing
        Me.olbl_ShainNum.Left = 0.2430556!
        Me.olbl_ShainNum.MultiLine = False
        Me.olbl_ShainNum.Name = "olbl_ShainNum"
        Me.olbl_ShainNum.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_ShainNum.Text = "社員番号"
        Me.olbl_ShainNum.Top = 0.9027778!
        Me.olbl_ShainNum.Width = 0.7090278!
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
        Me.olbl_Subject.Height = 0.15625!
        Me.olbl_Subject.HyperLink = Nothing
        Me.olbl_Subject.Left = 7.229167!
        Me.olbl_Subject.MultiLine = False
        Me.olbl_Subject.Name = "olbl_Subject"
        Me.olbl_Subject.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_Subject.Text = "科目"
        Me.olbl_Subject.Top = 0.9027778!
        Me.olbl_Subject.Width = 0.34375!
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
        Me.olbl_ShitenName.Height = 0.1458333!
        Me.olbl_ShitenName.HyperLink = Nothing
        Me.olbl_ShitenName.Left = 6.104167!
        Me.olbl_ShitenName.MultiLine = False
        Me.olbl_ShitenName.Name = "olbl_ShitenName"
        Me.olbl_ShitenName.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_ShitenName.Text = "支 店"
        Me.olbl_ShitenName.Top = 0.9027778!
        Me.olbl_ShitenName.Width = 0.4479167!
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
        Me.olbl_BankName.Height = 0.15625!
        Me.olbl_BankName.HyperLink = Nothing
        Me.olbl_BankName.Left = 4.46875!
        Me.olbl_BankName.MultiLine = False
        Me.olbl_BankName.Name = "olbl_BankName"
        Me.olbl_BankName.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_BankName.Text = "銀 行"
        Me.olbl_BankName.Top = 0.9027778!
        Me.olbl_BankName.Width = 0.6041667!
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
        Me.otxt_BankNum2.Height = 0.1805556!
        Me.otxt_BankNum2.Left = 1.148611!
        Me.otxt_BankNum2.MultiLine = False
        Me.otxt_BankNum2.Name = "otxt_BankNum2"
        Me.otxt_BankNum2.Style = "ddo-char-set: 1; "
        Me.otxt_BankNum2.Text = "番号"
        Me.otxt_BankNum2.Top = 0.3576389!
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
        Me.otxt_BankNameK2.Height = 0.1805556!
        Me.otxt_BankNameK2.Left = 1.544444!
        Me.otxt_BankNameK2.MultiLine = False
        Me.otxt_BankNameK2.Name = "otxt_BankNameK2"
        Me.otxt_BankNameK2.Style = ""
        Me.otxt_BankNameK2.Text = "123456789012345"
        Me.otxt_BankNameK2.Top = 0.3576389!
        Me.otxt_BankNameK2.Width = 1.338889!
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
        Me.otxt_ShitenCD2.Height = 0.1805556!
        Me.otxt_ShitenCD2.Left = 2.888889!
        Me.otxt_ShitenCD2.MultiLine = False
        Me.otxt_ShitenCD2.Name = "otxt_ShitenCD2"
        Me.otxt_ShitenCD2.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_ShitenCD2.Text = "支店番号"
        Me.otxt_ShitenCD2.Top = 0.3576389!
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
        Me.otxt_ShitenNameJ2.Height = 0.1805556!
        Me.otxt_ShitenNameJ2.Left = 3.243056!
        Me.otxt_ShitenNameJ2.MultiLine = False
        Me.otxt_ShitenNameJ2.Name = "otxt_ShitenNameJ2"
        Me.otxt_ShitenNameJ2.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_ShitenNameJ2.Text = "123456789012345"
        Me.otxt_ShitenNameJ2.Top = 0.3576389!
        Me.otxt_ShitenNameJ2.Width = 1.260417!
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
        Me.otxt_subjectSNum.Height = 0.1805556!
        Me.otxt_subjectSNum.Left = 5.375!
        Me.otxt_subjectSNum.MultiLine = False
        Me.otxt_subjectSNum.Name = "otxt_subjectSNum"
        Me.otxt_subjectSNum.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_subjectSNum.Text = "1234567"
        Me.otxt_subjectSNum.Top = 0.3576389!
        Me.otxt_subjectSNum.Width = 1.0625!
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
        Me.otxt_FurikomiNameK.Height = 0.1805556!
        Me.otxt_FurikomiNameK.Left = 1.127778!
        Me.otxt_FurikomiNameK.MultiLine = False
        Me.otxt_FurikomiNameK.Name = "otxt_FurikomiNameK"
        Me.otxt_FurikomiNameK.Style = ""
        Me.otxt_FurikomiNameK.Text = "123456789012345678901234567890123456789012345"
        Me.otxt_FurikomiNameK.Top = 0.5555556!
        Me.otxt_FurikomiNameK.Width = 3.188889!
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
        Me.otxt_CompanyCD.Height = 0.1770833!
        Me.otxt_CompanyCD.Left = 5.25!
        Me.otxt_CompanyCD.MultiLine = False
        Me.otxt_CompanyCD.Name = "otxt_CompanyCD"
        Me.otxt_CompanyCD.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_CompanyCD.Text = "12345678901234567890"
        Me.otxt_CompanyCD.Top = 0.5555556!
        Me.otxt_CompanyCD.Width = 1.09375!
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
        Me.otxt_FurikomiMonth.Height = 0.1805556!
        Me.otxt_FurikomiMonth.Left = 7.1875!
        Me.otxt_FurikomiMonth.MultiLine = False
        Me.otxt_FurikomiMonth.Name = "otxt_FurikomiMonth"
        Me.otxt_FurikomiMonth.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; white-space: no" & _
    "wrap; "
        Me.otxt_FurikomiMonth.Text = "月"
        Me.otxt_FurikomiMonth.Top = 0.5555556!
        Me.otxt_FurikomiMonth.Width = 0.1979167!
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
        Me.otxt_FurikomiDate.Height = 0.1805556!
        Me.otxt_FurikomiDate.Left = 7.430555!
        Me.otxt_FurikomiDate.MultiLine = False
        Me.otxt_FurikomiDate.Name = "otxt_FurikomiDate"
        Me.otxt_FurikomiDate.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_FurikomiDate.Text = "日"
        Me.otxt_FurikomiDate.Top = 0.5555556!
        Me.otxt_FurikomiDate.Width = 0.2083333!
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
        Me.otxt_Subject2.CanGrow = False
        Me.otxt_Subject2.Height = 0.1805556!
        Me.otxt_Subject2.Left = 4.753472!
        Me.otxt_Subject2.MultiLine = False
        Me.otxt_Subject2.Name = "otxt_Subject2"
        Me.otxt_Subject2.Style = "ddo-char-set: 1; "
        Me.otxt_Subject2.Text = "口座種目"
        Me.otxt_Subject2.Top = 0.3576389!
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
        Me.otxt_DataKubun.Left = 5.688889!
        Me.otxt_DataKubun.Name = "otxt_DataKubun"
        Me.otxt_DataKubun.Style = "ddo-char-set: 1; font-weight: bold; font-size: 14pt; font-family: 'ＭＳ ゴシック'" & _
    "; white-space: nowrap; "
        Me.otxt_DataKubun.Text = "（全明細）"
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
        Me.olbl_Fugou.Left = 5.430555!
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
        Me.olin_1.Height = 0.325!
        Me.olin_1.Left = 1.006944!
        Me.olin_1.LineWeight = 1.0!
        Me.olin_1.Name = "olin_1"
        Me.olin_1.Top = 0.8!
        Me.olin_1.Width = 0.0!
        Me.olin_1.X1 = 1.006944!
        Me.olin_1.X2 = 1.006944!
        Me.olin_1.Y1 = 0.8!
        Me.olin_1.Y2 = 1.125!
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
        Me.olin_2.Height = 0.325!
        Me.olin_2.Left = 1.840278!
        Me.olin_2.LineWeight = 1.0!
        Me.olin_2.Name = "olin_2"
        Me.olin_2.Top = 0.8!
        Me.olin_2.Width = 0.0!
        Me.olin_2.X1 = 1.840278!
        Me.olin_2.X2 = 1.840278!
        Me.olin_2.Y1 = 0.8!
        Me.olin_2.Y2 = 1.125!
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
        Me.olin_3.Height = 0.325!
        Me.olin_3.Left = 4.041667!
        Me.olin_3.LineWeight = 1.0!
        Me.olin_3.Name = "olin_3"
        Me.olin_3.Top = 0.8!
        Me.olin_3.Width = 0.0!
        Me.olin_3.X1 = 4.041667!
        Me.olin_3.X2 = 4.041667!
        Me.olin_3.Y1 = 0.8!
        Me.olin_3.Y2 = 1.125!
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
        Me.olin_5.Height = 0.325!
        Me.olin_5.Left = 7.131945!
        Me.olin_5.LineWeight = 1.0!
        Me.olin_5.Name = "olin_5"
        Me.olin_5.Top = 0.8!
        Me.olin_5.Width = 0.0!
        Me.olin_5.X1 = 7.131945!
        Me.olin_5.X2 = 7.131945!
        Me.olin_5.Y1 = 0.8!
        Me.olin_5.Y2 = 1.125!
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
        Me.olin_6.Height = 0.325!
        Me.olin_6.Left = 7.784722!
        Me.olin_6.LineWeight = 1.0!
        Me.olin_6.Name = "olin_6"
        Me.olin_6.Top = 0.8!
        Me.olin_6.Width = 0.0!
        Me.olin_6.X1 = 7.784722!
        Me.olin_6.X2 = 7.784722!
        Me.olin_6.Y1 = 0.8!
        Me.olin_6.Y2 = 1.125!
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
        Me.olin_7.Height = 0.325!
        Me.olin_7.Left = 8.541667!
        Me.olin_7.LineWeight = 1.0!
        Me.olin_7.Name = "olin_7"
        Me.olin_7.Top = 0.8!
        Me.olin_7.Width = 0.0!
        Me.olin_7.X1 = 8.541667!
        Me.olin_7.X2 = 8.541667!
        Me.olin_7.Y1 = 0.8!
        Me.olin_7.Y2 = 1.125!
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
        Me.olin_4.Height = 0.325!
        Me.olin_4.Left = 5.569445!
        Me.olin_4.LineWeight = 1.0!
        Me.olin_4.Name = "olin_4"
        Me.olin_4.Top = 0.8!
        Me.olin_4.Width = 0.0!
        Me.olin_4.X1 = 5.569445!
        Me.olin_4.X2 = 5.569445!
        Me.olin_4.Y1 = 0.8!
        Me.olin_4.Y2 = 1.125!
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
        Me.olbl_Haifun.Height = 0.1805556!
        Me.olbl_Haifun.HyperLink = Nothing
        Me.olbl_Haifun.Left = 7.361111!
        Me.olbl_Haifun.MultiLine = False
        Me.olbl_Haifun.Name = "olbl_Haifun"
        Me.olbl_Haifun.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_Haifun.Text = "/"
        Me.olbl_Haifun.Top = 0.5555556!
        Me.olbl_Haifun.Width = 0.1180556!
        '
        'otxt_Shubetu
        '
        Me.otxt_Shubetu.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_Shubetu.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Shubetu.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_Shubetu.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Shubetu.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_Shubetu.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Shubetu.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_Shubetu.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Shubetu.CanGrow = False
        Me.otxt_Shubetu.Height = 0.2083333!
        Me.otxt_Shubetu.Left = 4.513889!
        Me.otxt_Shubetu.MultiLine = False
        Me.otxt_Shubetu.Name = "otxt_Shubetu"
        Me.otxt_Shubetu.Style = "ddo-char-set: 1; font-weight: bold; font-size: 14pt; font-family: 'ＭＳ ゴシック'" & _
    "; white-space: nowrap; "
        Me.otxt_Shubetu.Text = "CS種別"
        Me.otxt_Shubetu.Top = 0.0!
        Me.otxt_Shubetu.Width = 0.9027778!
        '
        'Line5
        '
        Me.Line5.Border.BottomColor = System.Drawing.Color.Black
        Me.Line5.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line5.Border.LeftColor = System.Drawing.Color.Black
        Me.Line5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line5.Border.RightColor = System.Drawing.Color.Black
        Me.Line5.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line5.Border.TopColor = System.Drawing.Color.Black
        Me.Line5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line5.Height = 0.0!
        Me.Line5.Left = 0.115!
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 0.801!
        Me.Line5.Width = 9.931!
        Me.Line5.X1 = 0.115!
        Me.Line5.X2 = 10.046!
        Me.Line5.Y1 = 0.801!
        Me.Line5.Y2 = 0.801!
        '
        'Line6
        '
        Me.Line6.Border.BottomColor = System.Drawing.Color.Black
        Me.Line6.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line6.Border.LeftColor = System.Drawing.Color.Black
        Me.Line6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line6.Border.RightColor = System.Drawing.Color.Black
        Me.Line6.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line6.Border.TopColor = System.Drawing.Color.Black
        Me.Line6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line6.Height = 0.0!
        Me.Line6.Left = 0.115!
        Me.Line6.LineWeight = 1.0!
        Me.Line6.Name = "Line6"
        Me.Line6.Top = 1.125!
        Me.Line6.Width = 9.931!
        Me.Line6.X1 = 0.115!
        Me.Line6.X2 = 10.046!
        Me.Line6.Y1 = 1.125!
        Me.Line6.Y2 = 1.125!
        '
        'Line7
        '
        Me.Line7.Border.BottomColor = System.Drawing.Color.Black
        Me.Line7.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line7.Border.LeftColor = System.Drawing.Color.Black
        Me.Line7.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line7.Border.RightColor = System.Drawing.Color.Black
        Me.Line7.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line7.Border.TopColor = System.Drawing.Color.Black
        Me.Line7.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line7.Height = 0.325!
        Me.Line7.Left = 0.115!
        Me.Line7.LineWeight = 1.0!
        Me.Line7.Name = "Line7"
        Me.Line7.Top = 0.8!
        Me.Line7.Width = 0.0!
        Me.Line7.X1 = 0.115!
        Me.Line7.X2 = 0.115!
        Me.Line7.Y1 = 0.8!
        Me.Line7.Y2 = 1.125!
        '
        'Line8
        '
        Me.Line8.Border.BottomColor = System.Drawing.Color.Black
        Me.Line8.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line8.Border.LeftColor = System.Drawing.Color.Black
        Me.Line8.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line8.Border.RightColor = System.Drawing.Color.Black
        Me.Line8.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line8.Border.TopColor = System.Drawing.Color.Black
        Me.Line8.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line8.Height = 0.325!
        Me.Line8.Left = 10.046!
        Me.Line8.LineWeight = 1.0!
        Me.Line8.Name = "Line8"
        Me.Line8.Top = 0.8!
        Me.Line8.Width = 0.0!
        Me.Line8.X1 = 10.046!
        Me.Line8.X2 = 10.046!
        Me.Line8.Y1 = 0.8!
        Me.Line8.Y2 = 1.125!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.oshp_3, Me.olbl_TotalInfo, Me.olbl_FurikomiMoneyTotal, Me.olbl_Meisai, Me.otxt_TotalMoney, Me.otxt_TotalKensu, Me.olbl_Ken, Me.olbl_Yen1})
        Me.PageFooter.Height = 0.3854167!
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
        Me.oshp_3.Height = 0.2916667!
        Me.oshp_3.Left = 0.1230315!
        Me.oshp_3.Name = "oshp_3"
        Me.oshp_3.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.oshp_3.Top = 0.0492126!
        Me.oshp_3.Width = 9.930555!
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
        Me.olbl_TotalInfo.Height = 0.1805556!
        Me.olbl_TotalInfo.HyperLink = Nothing
        Me.olbl_TotalInfo.Left = 0.2214567!
        Me.olbl_TotalInfo.MultiLine = False
        Me.olbl_TotalInfo.Name = "olbl_TotalInfo"
        Me.olbl_TotalInfo.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_TotalInfo.Text = "[合計情報]"
        Me.olbl_TotalInfo.Top = 0.1230315!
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
        Me.olbl_FurikomiMoneyTotal.Height = 0.1805556!
        Me.olbl_FurikomiMoneyTotal.HyperLink = Nothing
        Me.olbl_FurikomiMoneyTotal.Left = 4.25689!
        Me.olbl_FurikomiMoneyTotal.MultiLine = False
        Me.olbl_FurikomiMoneyTotal.Name = "olbl_FurikomiMoneyTotal"
        Me.olbl_FurikomiMoneyTotal.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_FurikomiMoneyTotal.Text = "振込金額"
        Me.olbl_FurikomiMoneyTotal.Top = 0.1230315!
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
        Me.olbl_Meisai.Height = 0.1805556!
        Me.olbl_Meisai.HyperLink = Nothing
        Me.olbl_Meisai.Left = 1.599409!
        Me.olbl_Meisai.MultiLine = False
        Me.olbl_Meisai.Name = "olbl_Meisai"
        Me.olbl_Meisai.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_Meisai.Text = "明細件数"
        Me.olbl_Meisai.Top = 0.1230315!
        Me.olbl_Meisai.Width = 0.6944444!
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
        Me.otxt_TotalMoney.Height = 0.1805556!
        Me.otxt_TotalMoney.Left = 4.945866!
        Me.otxt_TotalMoney.MultiLine = False
        Me.otxt_TotalMoney.Name = "otxt_TotalMoney"
        Me.otxt_TotalMoney.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; white-space: no" & _
    "wrap; "
        Me.otxt_TotalMoney.Text = "12345678901234567"
        Me.otxt_TotalMoney.Top = 0.1230315!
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
        Me.otxt_TotalKensu.Height = 0.1875!
        Me.otxt_TotalKensu.Left = 2.312992!
        Me.otxt_TotalKensu.MultiLine = False
        Me.otxt_TotalKensu.Name = "otxt_TotalKensu"
        Me.otxt_TotalKensu.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; white-space: no" & _
    "wrap; "
        Me.otxt_TotalKensu.Text = "123456789"
        Me.otxt_TotalKensu.Top = 0.1230315!
        Me.otxt_TotalKensu.Width = 1.25!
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
        Me.olbl_Ken.Height = 0.1805556!
        Me.olbl_Ken.HyperLink = Nothing
        Me.olbl_Ken.Left = 3.55!
        Me.olbl_Ken.MultiLine = False
        Me.olbl_Ken.Name = "olbl_Ken"
        Me.olbl_Ken.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_Ken.Text = "件"
        Me.olbl_Ken.Top = 0.123!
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
        Me.olbl_Yen1.Height = 0.1805556!
        Me.olbl_Yen1.HyperLink = Nothing
        Me.olbl_Yen1.Left = 6.18!
        Me.olbl_Yen1.MultiLine = False
        Me.olbl_Yen1.Name = "olbl_Yen1"
        Me.olbl_Yen1.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_Yen1.Text = "円"
        Me.olbl_Yen1.Top = 0.123!
        Me.olbl_Yen1.Width = 0.2083333!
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
        Me.GroupFooterDmy.Height = 0.21!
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
        Me.olbl_PrintEnd.Height = 0.19!
        Me.olbl_PrintEnd.HyperLink = Nothing
        Me.olbl_PrintEnd.Left = 8.166667!
        Me.olbl_PrintEnd.MultiLine = False
        Me.olbl_PrintEnd.Name = "olbl_PrintEnd"
        Me.olbl_PrintEnd.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_PrintEnd.Text = "＊＊＊ プリント終了 ＊＊＊"
        Me.olbl_PrintEnd.Top = 0.03125!
        Me.olbl_PrintEnd.Width = 1.885!
        '
        'AR_KY006
        '
        Me.MasterReport = False
        Me.PageSettings.Margins.Bottom = 0.5202778!
        Me.PageSettings.Margins.Left = 0.5902778!
        Me.PageSettings.Margins.Right = 0.0!
        Me.PageSettings.Margins.Top = 0.7875!
        Me.PageSettings.PaperHeight = 11.69!
        Me.PageSettings.PaperWidth = 8.27!
        Me.PrintWidth = 10.51389!
        Me.ScriptLanguage = "VB.NET"
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.GroupHeaderDmy)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.GroupFooterDmy)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule(resources.GetString("$this.StyleSheet"), "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: 'inherit'; font-style: inherit; font-variant: inherit; font-weight: b" & _
                    "old; font-size: 16pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: 'Times New Roman'; font-style: italic; font-variant: inherit; font-wei" & _
                    "ght: bold; font-size: 14pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: 'inherit'; font-style: inherit; font-variant: inherit; font-weight: b" & _
                    "old; font-size: 13pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading3", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("", "Heading4", "Normal"))
        CType(Me.otxt_ShozokuCD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_UketoriPeopleK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_BankNameK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_ShitenNameK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Subject, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_KouzaNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_FurikomiMoney, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_ShitenCD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_BankCD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_ShainNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_001, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_PrintDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_CurPage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_TotalPage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_PageCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Title, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_CompayCD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Kouza, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_IraiName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_ShiteiDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_KouzaNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_ShozokuCD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_FurikomiMoney, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_UketoriName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_ShainNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Subject, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_ShitenName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_BankName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_BankNum2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_BankNameK2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_ShitenCD2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_ShitenNameJ2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_subjectSNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_FurikomiNameK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_CompanyCD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_FurikomiMonth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_FurikomiDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Subject2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_DataKubun, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Fugou, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Haifun, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Shubetu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_TotalInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_FurikomiMoneyTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Meisai, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_TotalMoney, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_TotalKensu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Ken, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Yen1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_PrintEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
