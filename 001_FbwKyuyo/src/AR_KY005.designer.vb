<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class AR_KY005
    Inherits GrapeCity.ActiveReports.SectionReport

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    'メモ: 以下のプロシージャは GrapeCity.ActiveReports.v9 で必要です。
    'コード エディタを使ってこれらを変更しないで下さい。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AR_KY005))
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail
        Me.otxt_IraiPeopleCD = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.olin_5 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.olin_6 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.olin_8 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.otxt_IraipPeopleK = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_FurikomiMonth = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxxt_MoneyTotal = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.olin_7 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.otxt_TotalCount = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_FurikomiDate = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.olbl_Yen = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_Ken = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.otxt_Furkomi = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Line5 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line6 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line7 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line8 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader
        Me.olbl_CompanyCD = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_Title = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_001 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_PrintDate = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.otxt_CurPage = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_TotalPage = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.olbl_PageCount = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olin_1 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.oin_2 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.olin_4 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.olbl_IraiPeople = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_FurikomiDate = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_MoneyTotal = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olin_3 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.olbl_TotalCount = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_SubTitle = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.otxt_Shubetu = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.olbl_Kigou = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line3 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line4 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter
        Me.GroupHeaderDmy = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader
        Me.GroupFooterDmy = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter
        Me.olbl_PrintEnd = New GrapeCity.ActiveReports.SectionReportModel.Label
        CType(Me.otxt_IraiPeopleCD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_IraipPeopleK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_FurikomiMonth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxxt_MoneyTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_TotalCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_FurikomiDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Yen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Ken, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Furkomi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_CompanyCD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Title, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_001, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_PrintDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_CurPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_TotalPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_PageCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_IraiPeople, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_FurikomiDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_MoneyTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_TotalCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_SubTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Shubetu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Kigou, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_PrintEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.otxt_IraiPeopleCD, Me.olin_5, Me.olin_6, Me.olin_8, Me.otxt_IraipPeopleK, Me.otxt_FurikomiMonth, Me.otxxt_MoneyTotal, Me.olin_7, Me.otxt_TotalCount, Me.otxt_FurikomiDate, Me.olbl_Yen, Me.olbl_Ken, Me.otxt_Furkomi, Me.Line5, Me.Line6, Me.Line7, Me.Line8})
        Me.Detail.Height = 0.237!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'otxt_IraiPeopleCD
        '
        Me.otxt_IraiPeopleCD.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_IraiPeopleCD.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_IraiPeopleCD.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_IraiPeopleCD.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_IraiPeopleCD.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_IraiPeopleCD.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_IraiPeopleCD.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_IraiPeopleCD.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_IraiPeopleCD.CanGrow = False
        Me.otxt_IraiPeopleCD.Height = 0.1388889!
        Me.otxt_IraiPeopleCD.Left = 3.125!
        Me.otxt_IraiPeopleCD.MultiLine = False
        Me.otxt_IraiPeopleCD.Name = "otxt_IraiPeopleCD"
        Me.otxt_IraiPeopleCD.Style = "ddo-char-set: 1; text-align: center; font-family: 'ＭＳ ゴシック'; white-space: now" & _
            "rap; "
        Me.otxt_IraiPeopleCD.Text = "123456789012345"
        Me.otxt_IraiPeopleCD.Top = 0.04861111!
        Me.otxt_IraiPeopleCD.Width = 1.145833!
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
        Me.olin_5.Height = 0.2361111!
        Me.olin_5.Left = 3.090278!
        Me.olin_5.LineWeight = 1.0!
        Me.olin_5.Name = "olin_5"
        Me.olin_5.Top = 0.0!
        Me.olin_5.Width = 0.0!
        Me.olin_5.X1 = 3.090278!
        Me.olin_5.X2 = 3.090278!
        Me.olin_5.Y1 = 0.0!
        Me.olin_5.Y2 = 0.2361111!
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
        Me.olin_6.Height = 0.2361111!
        Me.olin_6.Left = 4.330555!
        Me.olin_6.LineWeight = 1.0!
        Me.olin_6.Name = "olin_6"
        Me.olin_6.Top = 0.0!
        Me.olin_6.Width = 0.0!
        Me.olin_6.X1 = 4.330555!
        Me.olin_6.X2 = 4.330555!
        Me.olin_6.Y1 = 0.0!
        Me.olin_6.Y2 = 0.2361111!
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
        Me.olin_8.Height = 0.2361111!
        Me.olin_8.Left = 6.631945!
        Me.olin_8.LineWeight = 1.0!
        Me.olin_8.Name = "olin_8"
        Me.olin_8.Top = 0.0!
        Me.olin_8.Width = 0.0!
        Me.olin_8.X1 = 6.631945!
        Me.olin_8.X2 = 6.631945!
        Me.olin_8.Y1 = 0.0!
        Me.olin_8.Y2 = 0.2361111!
        '
        'otxt_IraipPeopleK
        '
        Me.otxt_IraipPeopleK.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_IraipPeopleK.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_IraipPeopleK.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_IraipPeopleK.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_IraipPeopleK.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_IraipPeopleK.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_IraipPeopleK.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_IraipPeopleK.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_IraipPeopleK.CanGrow = False
        Me.otxt_IraipPeopleK.Height = 0.1388889!
        Me.otxt_IraipPeopleK.Left = 0.1576389!
        Me.otxt_IraipPeopleK.MultiLine = False
        Me.otxt_IraipPeopleK.Name = "otxt_IraipPeopleK"
        Me.otxt_IraipPeopleK.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_IraipPeopleK.Text = "1234567890123456789012345678901234567890"
        Me.otxt_IraipPeopleK.Top = 0.04861111!
        Me.otxt_IraipPeopleK.Width = 2.913194!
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
        Me.otxt_FurikomiMonth.Height = 0.1388889!
        Me.otxt_FurikomiMonth.Left = 4.566667!
        Me.otxt_FurikomiMonth.MultiLine = False
        Me.otxt_FurikomiMonth.Name = "otxt_FurikomiMonth"
        Me.otxt_FurikomiMonth.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; white-space: now" & _
            "rap; "
        Me.otxt_FurikomiMonth.Text = "12"
        Me.otxt_FurikomiMonth.Top = 0.04861111!
        Me.otxt_FurikomiMonth.Width = 0.1805556!
        '
        'otxxt_MoneyTotal
        '
        Me.otxxt_MoneyTotal.Border.BottomColor = System.Drawing.Color.Black
        Me.otxxt_MoneyTotal.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxxt_MoneyTotal.Border.LeftColor = System.Drawing.Color.Black
        Me.otxxt_MoneyTotal.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxxt_MoneyTotal.Border.RightColor = System.Drawing.Color.Black
        Me.otxxt_MoneyTotal.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxxt_MoneyTotal.Border.TopColor = System.Drawing.Color.Black
        Me.otxxt_MoneyTotal.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxxt_MoneyTotal.CanGrow = False
        Me.otxxt_MoneyTotal.Height = 0.1388889!
        Me.otxxt_MoneyTotal.Left = 6.653472!
        Me.otxxt_MoneyTotal.MultiLine = False
        Me.otxxt_MoneyTotal.Name = "otxxt_MoneyTotal"
        Me.otxxt_MoneyTotal.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; "
        Me.otxxt_MoneyTotal.Text = "12345678901234567"
        Me.otxxt_MoneyTotal.Top = 0.04861111!
        Me.otxxt_MoneyTotal.Width = 1.220833!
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
        Me.olin_7.Height = 0.2361111!
        Me.olin_7.Left = 5.3125!
        Me.olin_7.LineWeight = 1.0!
        Me.olin_7.Name = "olin_7"
        Me.olin_7.Top = 0.0!
        Me.olin_7.Width = 0.0!
        Me.olin_7.X1 = 5.3125!
        Me.olin_7.X2 = 5.3125!
        Me.olin_7.Y1 = 0.0!
        Me.olin_7.Y2 = 0.2361111!
        '
        'otxt_TotalCount
        '
        Me.otxt_TotalCount.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_TotalCount.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_TotalCount.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_TotalCount.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_TotalCount.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_TotalCount.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_TotalCount.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_TotalCount.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_TotalCount.CanGrow = False
        Me.otxt_TotalCount.Height = 0.1388889!
        Me.otxt_TotalCount.Left = 5.472222!
        Me.otxt_TotalCount.MultiLine = False
        Me.otxt_TotalCount.Name = "otxt_TotalCount"
        Me.otxt_TotalCount.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; white-space: now" & _
            "rap; "
        Me.otxt_TotalCount.Text = "123456789"
        Me.otxt_TotalCount.Top = 0.04861111!
        Me.otxt_TotalCount.Width = 0.9055555!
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
        Me.otxt_FurikomiDate.Height = 0.1388889!
        Me.otxt_FurikomiDate.Left = 4.847222!
        Me.otxt_FurikomiDate.MultiLine = False
        Me.otxt_FurikomiDate.Name = "otxt_FurikomiDate"
        Me.otxt_FurikomiDate.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_FurikomiDate.Text = "12"
        Me.otxt_FurikomiDate.Top = 0.04861111!
        Me.otxt_FurikomiDate.Width = 0.1805556!
        '
        'olbl_Yen
        '
        Me.olbl_Yen.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_Yen.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Yen.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_Yen.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Yen.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_Yen.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Yen.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_Yen.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Yen.Height = 0.1388889!
        Me.olbl_Yen.HyperLink = Nothing
        Me.olbl_Yen.Left = 7.888889!
        Me.olbl_Yen.MultiLine = False
        Me.olbl_Yen.Name = "olbl_Yen"
        Me.olbl_Yen.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_Yen.Text = "円"
        Me.olbl_Yen.Top = 0.04861111!
        Me.olbl_Yen.Width = 0.1965278!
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
        Me.olbl_Ken.Height = 0.1388889!
        Me.olbl_Ken.HyperLink = Nothing
        Me.olbl_Ken.Left = 6.338889!
        Me.olbl_Ken.MultiLine = False
        Me.olbl_Ken.Name = "olbl_Ken"
        Me.olbl_Ken.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_Ken.Text = "件"
        Me.olbl_Ken.Top = 0.04861111!
        Me.olbl_Ken.Width = 0.1805556!
        '
        'otxt_Furkomi
        '
        Me.otxt_Furkomi.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_Furkomi.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Furkomi.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_Furkomi.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Furkomi.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_Furkomi.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Furkomi.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_Furkomi.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Furkomi.CanGrow = False
        Me.otxt_Furkomi.Height = 0.1388889!
        Me.otxt_Furkomi.Left = 4.722222!
        Me.otxt_Furkomi.MultiLine = False
        Me.otxt_Furkomi.Name = "otxt_Furkomi"
        Me.otxt_Furkomi.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_Furkomi.Text = "/"
        Me.otxt_Furkomi.Top = 0.04861111!
        Me.otxt_Furkomi.Width = 0.11875!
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
        Me.Line5.Top = 0.0!
        Me.Line5.Width = 7.996!
        Me.Line5.X1 = 0.115!
        Me.Line5.X2 = 8.111!
        Me.Line5.Y1 = 0.0!
        Me.Line5.Y2 = 0.0!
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
        Me.Line6.Top = 0.236111!
        Me.Line6.Width = 7.996!
        Me.Line6.X1 = 0.115!
        Me.Line6.X2 = 8.111!
        Me.Line6.Y1 = 0.236111!
        Me.Line6.Y2 = 0.236111!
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
        Me.Line7.Height = 0.2361111!
        Me.Line7.Left = 0.115!
        Me.Line7.LineWeight = 1.0!
        Me.Line7.Name = "Line7"
        Me.Line7.Top = 0.0!
        Me.Line7.Width = 0.0!
        Me.Line7.X1 = 0.115!
        Me.Line7.X2 = 0.115!
        Me.Line7.Y1 = 0.0!
        Me.Line7.Y2 = 0.2361111!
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
        Me.Line8.Height = 0.236111!
        Me.Line8.Left = 8.111!
        Me.Line8.LineWeight = 1.0!
        Me.Line8.Name = "Line8"
        Me.Line8.Top = 0.0!
        Me.Line8.Width = 0.0!
        Me.Line8.X1 = 8.111!
        Me.Line8.X2 = 8.111!
        Me.Line8.Y1 = 0.0!
        Me.Line8.Y2 = 0.236111!
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.olbl_CompanyCD, Me.olbl_Title, Me.olbl_001, Me.olbl_PrintDate, Me.otxt_CurPage, Me.otxt_TotalPage, Me.olbl_PageCount, Me.olin_1, Me.oin_2, Me.olin_4, Me.olbl_IraiPeople, Me.olbl_FurikomiDate, Me.olbl_MoneyTotal, Me.olin_3, Me.olbl_TotalCount, Me.olbl_SubTitle, Me.otxt_Shubetu, Me.olbl_Kigou, Me.Line1, Me.Line2, Me.Line3, Me.Line4})
        Me.PageHeader.Height = 0.858!
        Me.PageHeader.Name = "PageHeader"
        '
        'olbl_CompanyCD
        '
        Me.olbl_CompanyCD.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_CompanyCD.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_CompanyCD.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_CompanyCD.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_CompanyCD.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_CompanyCD.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_CompanyCD.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_CompanyCD.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_CompanyCD.Height = 0.1576389!
        Me.olbl_CompanyCD.HyperLink = Nothing
        Me.olbl_CompanyCD.Left = 3.090278!
        Me.olbl_CompanyCD.MultiLine = False
        Me.olbl_CompanyCD.Name = "olbl_CompanyCD"
        Me.olbl_CompanyCD.Style = "ddo-char-set: 1; text-align: center; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_CompanyCD.Text = "会社コード"
        Me.olbl_CompanyCD.Top = 0.5902778!
        Me.olbl_CompanyCD.Width = 1.240278!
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
        Me.olbl_Title.Height = 0.2361111!
        Me.olbl_Title.HyperLink = Nothing
        Me.olbl_Title.Left = 0.0!
        Me.olbl_Title.MultiLine = False
        Me.olbl_Title.Name = "olbl_Title"
        Me.olbl_Title.Style = "text-align: center; font-weight: bold; font-size: 14.5pt; font-family: 'ＭＳ ゴシッ" & _
            "ク'; "
        Me.olbl_Title.Text = "送信内容照会　＜"
        Me.olbl_Title.Top = 0.0!
        Me.olbl_Title.Width = 7.3625!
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
        Me.olbl_001.Left = 5.039583!
        Me.olbl_001.MultiLine = False
        Me.olbl_001.Name = "olbl_001"
        Me.olbl_001.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_001.Text = "作成日時"
        Me.olbl_001.Top = 0.2361111!
        Me.olbl_001.Width = 0.7083333!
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
        Me.olbl_PrintDate.Left = 5.7875!
        Me.olbl_PrintDate.MultiLine = False
        Me.olbl_PrintDate.Name = "olbl_PrintDate"
        Me.olbl_PrintDate.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_PrintDate.Text = "<作成日時>"
        Me.olbl_PrintDate.Top = 0.2361111!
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
        Me.otxt_CurPage.Left = 9.409722!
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
        Me.otxt_TotalPage.Left = 9.921528!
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
        Me.olbl_PageCount.Left = 7.125694!
        Me.olbl_PageCount.MultiLine = False
        Me.olbl_PageCount.Name = "olbl_PageCount"
        Me.olbl_PageCount.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_PageCount.Text = "9999/9999頁"
        Me.olbl_PageCount.Top = 0.2361111!
        Me.olbl_PageCount.Width = 0.9055555!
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
        Me.olin_1.Height = 0.3541667!
        Me.olin_1.Left = 3.090278!
        Me.olin_1.LineWeight = 1.0!
        Me.olin_1.Name = "olin_1"
        Me.olin_1.Top = 0.5069444!
        Me.olin_1.Width = 0.0!
        Me.olin_1.X1 = 3.090278!
        Me.olin_1.X2 = 3.090278!
        Me.olin_1.Y1 = 0.5069444!
        Me.olin_1.Y2 = 0.8611111!
        '
        'oin_2
        '
        Me.oin_2.Border.BottomColor = System.Drawing.Color.Black
        Me.oin_2.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.oin_2.Border.LeftColor = System.Drawing.Color.Black
        Me.oin_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.oin_2.Border.RightColor = System.Drawing.Color.Black
        Me.oin_2.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.oin_2.Border.TopColor = System.Drawing.Color.Black
        Me.oin_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.oin_2.Height = 0.3541667!
        Me.oin_2.Left = 4.330555!
        Me.oin_2.LineWeight = 1.0!
        Me.oin_2.Name = "oin_2"
        Me.oin_2.Top = 0.5069444!
        Me.oin_2.Width = 0.0!
        Me.oin_2.X1 = 4.330555!
        Me.oin_2.X2 = 4.330555!
        Me.oin_2.Y1 = 0.5069444!
        Me.oin_2.Y2 = 0.8611111!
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
        Me.olin_4.Height = 0.3541667!
        Me.olin_4.Left = 6.631945!
        Me.olin_4.LineWeight = 1.0!
        Me.olin_4.Name = "olin_4"
        Me.olin_4.Top = 0.5069444!
        Me.olin_4.Width = 0.0!
        Me.olin_4.X1 = 6.631945!
        Me.olin_4.X2 = 6.631945!
        Me.olin_4.Y1 = 0.5069444!
        Me.olin_4.Y2 = 0.8611111!
        '
        'olbl_IraiPeople
        '
        Me.olbl_IraiPeople.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_IraiPeople.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_IraiPeople.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_IraiPeople.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_IraiPeople.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_IraiPeople.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_IraiPeople.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_IraiPeople.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_IraiPeople.Height = 0.1576389!
        Me.olbl_IraiPeople.HyperLink = Nothing
        Me.olbl_IraiPeople.Left = 0.1145833!
        Me.olbl_IraiPeople.MultiLine = False
        Me.olbl_IraiPeople.Name = "olbl_IraiPeople"
        Me.olbl_IraiPeople.Style = "ddo-char-set: 1; text-align: center; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_IraiPeople.Text = "振込依頼人名"
        Me.olbl_IraiPeople.Top = 0.5902778!
        Me.olbl_IraiPeople.Width = 2.975694!
        '
        'olbl_FurikomiDate
        '
        Me.olbl_FurikomiDate.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_FurikomiDate.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_FurikomiDate.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_FurikomiDate.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_FurikomiDate.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_FurikomiDate.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_FurikomiDate.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_FurikomiDate.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_FurikomiDate.Height = 0.1576389!
        Me.olbl_FurikomiDate.HyperLink = Nothing
        Me.olbl_FurikomiDate.Left = 4.448611!
        Me.olbl_FurikomiDate.MultiLine = False
        Me.olbl_FurikomiDate.Name = "olbl_FurikomiDate"
        Me.olbl_FurikomiDate.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_FurikomiDate.Text = "振込指定日"
        Me.olbl_FurikomiDate.Top = 0.5902778!
        Me.olbl_FurikomiDate.Width = 0.7479166!
        '
        'olbl_MoneyTotal
        '
        Me.olbl_MoneyTotal.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_MoneyTotal.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_MoneyTotal.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_MoneyTotal.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_MoneyTotal.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_MoneyTotal.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_MoneyTotal.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_MoneyTotal.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_MoneyTotal.Height = 0.1576389!
        Me.olbl_MoneyTotal.HyperLink = Nothing
        Me.olbl_MoneyTotal.Left = 6.631945!
        Me.olbl_MoneyTotal.MultiLine = False
        Me.olbl_MoneyTotal.Name = "olbl_MoneyTotal"
        Me.olbl_MoneyTotal.Style = "ddo-char-set: 1; text-align: center; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_MoneyTotal.Text = "合計振込金額"
        Me.olbl_MoneyTotal.Top = 0.5902778!
        Me.olbl_MoneyTotal.Width = 1.46875!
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
        Me.olin_3.Height = 0.3541667!
        Me.olin_3.Left = 5.3125!
        Me.olin_3.LineWeight = 1.0!
        Me.olin_3.Name = "olin_3"
        Me.olin_3.Top = 0.5069444!
        Me.olin_3.Width = 0.0!
        Me.olin_3.X1 = 5.3125!
        Me.olin_3.X2 = 5.3125!
        Me.olin_3.Y1 = 0.5069444!
        Me.olin_3.Y2 = 0.8611111!
        '
        'olbl_TotalCount
        '
        Me.olbl_TotalCount.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_TotalCount.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_TotalCount.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_TotalCount.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_TotalCount.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_TotalCount.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_TotalCount.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_TotalCount.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_TotalCount.Height = 0.1576389!
        Me.olbl_TotalCount.HyperLink = Nothing
        Me.olbl_TotalCount.Left = 5.3125!
        Me.olbl_TotalCount.MultiLine = False
        Me.olbl_TotalCount.Name = "olbl_TotalCount"
        Me.olbl_TotalCount.Style = "ddo-char-set: 1; text-align: center; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_TotalCount.Text = "合計件数"
        Me.olbl_TotalCount.Top = 0.5902778!
        Me.olbl_TotalCount.Width = 1.319444!
        '
        'olbl_SubTitle
        '
        Me.olbl_SubTitle.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_SubTitle.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_SubTitle.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_SubTitle.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_SubTitle.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_SubTitle.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_SubTitle.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_SubTitle.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_SubTitle.Height = 0.1965278!
        Me.olbl_SubTitle.HyperLink = Nothing
        Me.olbl_SubTitle.Left = 5.555555!
        Me.olbl_SubTitle.MultiLine = False
        Me.olbl_SubTitle.Name = "olbl_SubTitle"
        Me.olbl_SubTitle.Style = "ddo-char-set: 1; font-weight: bold; font-size: 14pt; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_SubTitle.Text = "（合計のみ）"
        Me.olbl_SubTitle.Top = 0.0!
        Me.olbl_SubTitle.Width = 1.259722!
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
        Me.otxt_Shubetu.Height = 0.2395833!
        Me.otxt_Shubetu.Left = 4.489583!
        Me.otxt_Shubetu.MultiLine = False
        Me.otxt_Shubetu.Name = "otxt_Shubetu"
        Me.otxt_Shubetu.Style = "ddo-char-set: 1; font-weight: bold; font-size: 14pt; font-family: 'ＭＳ ゴシック'; w" & _
            "hite-space: nowrap; "
        Me.otxt_Shubetu.Text = "CS種別"
        Me.otxt_Shubetu.Top = 0.0!
        Me.otxt_Shubetu.Width = 0.9027778!
        '
        'olbl_Kigou
        '
        Me.olbl_Kigou.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_Kigou.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Kigou.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_Kigou.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Kigou.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_Kigou.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Kigou.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_Kigou.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Kigou.Height = 0.2361111!
        Me.olbl_Kigou.HyperLink = Nothing
        Me.olbl_Kigou.Left = 5.333333!
        Me.olbl_Kigou.MultiLine = False
        Me.olbl_Kigou.Name = "olbl_Kigou"
        Me.olbl_Kigou.Style = "ddo-char-set: 1; font-weight: bold; font-size: 14pt; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_Kigou.Text = "＞"
        Me.olbl_Kigou.Top = 0.0!
        Me.olbl_Kigou.Width = 0.2361111!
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
        Me.Line1.Height = 0.3541656!
        Me.Line1.Left = 0.115!
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.5069444!
        Me.Line1.Width = 0.0!
        Me.Line1.X1 = 0.115!
        Me.Line1.X2 = 0.115!
        Me.Line1.Y1 = 0.5069444!
        Me.Line1.Y2 = 0.86111!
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
        Me.Line2.Height = 0.3541656!
        Me.Line2.Left = 8.111!
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 0.5069444!
        Me.Line2.Width = 0.0!
        Me.Line2.X1 = 8.111!
        Me.Line2.X2 = 8.111!
        Me.Line2.Y1 = 0.5069444!
        Me.Line2.Y2 = 0.86111!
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
        Me.Line3.Height = 0.0!
        Me.Line3.Left = 0.115!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0.5069444!
        Me.Line3.Width = 7.996!
        Me.Line3.X1 = 0.115!
        Me.Line3.X2 = 8.111!
        Me.Line3.Y1 = 0.5069444!
        Me.Line3.Y2 = 0.5069444!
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
        Me.Line4.Height = 0.0!
        Me.Line4.Left = 0.115!
        Me.Line4.LineWeight = 1.0!
        Me.Line4.Name = "Line4"
        Me.Line4.Top = 0.86111!
        Me.Line4.Width = 7.996!
        Me.Line4.X1 = 0.115!
        Me.Line4.X2 = 8.111!
        Me.Line4.Y1 = 0.86111!
        Me.Line4.Y2 = 0.86111!
        '
        'PageFooter
        '
        Me.PageFooter.Height = 0.3958333!
        Me.PageFooter.Name = "PageFooter"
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
        Me.GroupFooterDmy.Height = 0.2291667!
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
        Me.olbl_PrintEnd.Height = 0.1965278!
        Me.olbl_PrintEnd.HyperLink = Nothing
        Me.olbl_PrintEnd.Left = 6.220139!
        Me.olbl_PrintEnd.MultiLine = False
        Me.olbl_PrintEnd.Name = "olbl_PrintEnd"
        Me.olbl_PrintEnd.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_PrintEnd.Text = "＊＊＊ プリント終了 ＊＊＊"
        Me.olbl_PrintEnd.Top = 0.02083333!
        Me.olbl_PrintEnd.Width = 1.890278!
        '
        'AR_KY005
        '
        Me.MasterReport = False
        Me.PageSettings.Margins.Bottom = 0.5902778!
        Me.PageSettings.Margins.Left = 0.5902778!
        Me.PageSettings.Margins.Right = 0.0!
        Me.PageSettings.Margins.Top = 0.7875!
        Me.PageSettings.PaperHeight = 11.69!
        Me.PageSettings.PaperWidth = 8.27!
        Me.PrintWidth = 10.54167!
        Me.ScriptLanguage = "VB.NET"
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.GroupHeaderDmy)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.GroupFooterDmy)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule(resources.GetString("$this.StyleSheet"), "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: 'inherit'; font-style: inherit; font-variant: inherit; font-weight: bold" & _
                    "; font-size: 16pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: 'Times New Roman'; font-style: italic; font-variant: inherit; font-weight:" & _
                    " bold; font-size: 14pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: 'inherit'; font-style: inherit; font-variant: inherit; font-weight: bold" & _
                    "; font-size: 13pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading3", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("", "Heading4", "Normal"))
        CType(Me.otxt_IraiPeopleCD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_IraipPeopleK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_FurikomiMonth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxxt_MoneyTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_TotalCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_FurikomiDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Yen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Ken, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Furkomi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_CompanyCD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Title, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_001, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_PrintDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_CurPage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_TotalPage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_PageCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_IraiPeople, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_FurikomiDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_MoneyTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_TotalCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_SubTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Shubetu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Kigou, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_PrintEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    Friend WithEvents otxt_IraiPeopleCD As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents olin_5 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents olin_6 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents olin_8 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents otxt_IraipPeopleK As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_FurikomiMonth As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxxt_MoneyTotal As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents olin_7 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents otxt_TotalCount As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_FurikomiDate As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents olbl_Yen As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_Ken As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents otxt_Furkomi As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Friend WithEvents olbl_CompanyCD As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_Title As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_001 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents otxt_CurPage As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_TotalPage As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents olbl_PageCount As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olin_1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents oin_2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents olin_4 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents olbl_IraiPeople As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_FurikomiDate As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_MoneyTotal As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olin_3 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents olbl_TotalCount As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_SubTitle As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents otxt_Shubetu As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents olbl_Kigou As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter

    Friend WithEvents GroupHeaderDmy As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Friend WithEvents GroupFooterDmy As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Friend WithEvents olbl_PrintEnd As GrapeCity.ActiveReports.SectionReportModel.Label
    Public WithEvents olbl_PrintDate As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line5 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line6 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line3 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line4 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line8 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line7 As GrapeCity.ActiveReports.SectionReportModel.Line

End Class
