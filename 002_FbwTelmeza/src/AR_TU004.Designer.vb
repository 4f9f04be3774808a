Partial Public Class AR_TU004
    Inherits GrapeCity.ActiveReports.SectionReport

    'メモ: 以下のプロシージャは Microsoft Windows Form デザイナで必要です。
    'Windows Form デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AR_TU004))
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail
        Me.oshp_D001 = New GrapeCity.ActiveReports.SectionReportModel.Shape
        Me.olbl_D001 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olin_D001 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.olin_D002 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.olin_D003 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.olin_D004 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.olin_D005 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.olin_D006 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.olin_D007 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.olbl_D002 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_D003 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_D004 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_D005 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_D006 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_D007 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_D008 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olin_D008 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.otxt_Shiten = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_KaisyaCD = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_Syurui = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_Date = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_Kensu = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_Kingaku = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_KozaNo = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_Kamoku = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.olin_D009 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.olbl_D009 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.otxt_SendDate = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_Shikibetsu = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader
        Me.oshp_H001 = New GrapeCity.ActiveReports.SectionReportModel.Shape
        Me.olbl_Title = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_H005 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_PrintDate = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_TitleSub = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_H007 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olin_H003 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.olbl_H003 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_H004 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.oimg_H001 = New GrapeCity.ActiveReports.SectionReportModel.Picture
        Me.olbl_H008 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_H009 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olin_H005 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.olin_H008 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.olin_H004 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.olin_H006 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.olin_H007 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.olin_H009 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.olbl_H010 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_ReportId = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter
        Me.olbl_F006 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olin_F001 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.olbl_F001 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olin_F002 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.olin_F003 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.olin_F005 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.olin_F006 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.olin_F013 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.olbl_F002 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_F004 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_F005 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olin_F014 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.olin_F015 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.olin_F016 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.olin_F017 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.olin_F018 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.olin_F019 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.olin_F020 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.olbl_F010 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_F011 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_F012 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_F003 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olin_F008 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.olin_F010 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.olin_F012 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.olbl_F013 = New GrapeCity.ActiveReports.SectionReportModel.Shape
        Me.olbl_F007 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_F008 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_F014 = New GrapeCity.ActiveReports.SectionReportModel.Shape
        Me.olbl_F015 = New GrapeCity.ActiveReports.SectionReportModel.Shape
        Me.olbl_F016 = New GrapeCity.ActiveReports.SectionReportModel.Shape
        Me.olbl_F009 = New GrapeCity.ActiveReports.SectionReportModel.Label
        CType(Me.olbl_D001, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_D002, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_D003, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_D004, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_D005, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_D006, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_D007, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_D008, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Shiten, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_KaisyaCD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Syurui, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Date, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Kensu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Kingaku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_KozaNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Kamoku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_D009, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_SendDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Shikibetsu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Title, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_H005, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_PrintDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_TitleSub, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_H007, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_H003, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_H004, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.oimg_H001, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_H008, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_H009, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_H010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_ReportId, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_F006, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_F001, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_F002, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_F004, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_F005, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_F011, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_F012, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_F003, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_F007, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_F008, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_F009, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.oshp_D001, Me.olbl_D001, Me.olin_D001, Me.olin_D002, Me.olin_D003, Me.olin_D004, Me.olin_D005, Me.olin_D006, Me.olin_D007, Me.olbl_D002, Me.olbl_D003, Me.olbl_D004, Me.olbl_D005, Me.olbl_D006, Me.olbl_D007, Me.olbl_D008, Me.olin_D008, Me.otxt_Shiten, Me.otxt_KaisyaCD, Me.otxt_Syurui, Me.otxt_Date, Me.otxt_Kensu, Me.otxt_Kingaku, Me.otxt_KozaNo, Me.otxt_Kamoku, Me.olin_D009, Me.olbl_D009, Me.otxt_SendDate, Me.otxt_Shikibetsu})
        Me.Detail.Height = 6.083333!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'oshp_D001
        '
        Me.oshp_D001.Border.BottomColor = System.Drawing.Color.Black
        Me.oshp_D001.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.oshp_D001.Border.LeftColor = System.Drawing.Color.Black
        Me.oshp_D001.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.oshp_D001.Border.RightColor = System.Drawing.Color.Black
        Me.oshp_D001.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.oshp_D001.Border.TopColor = System.Drawing.Color.Black
        Me.oshp_D001.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.oshp_D001.Height = 3.149306!
        Me.oshp_D001.Left = 1.102083!
        Me.oshp_D001.Name = "oshp_D001"
        Me.oshp_D001.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.oshp_D001.Style = GrapeCity.ActiveReports.SectionReportModel.ShapeType.RoundRect
        Me.oshp_D001.Top = 0.4333333!
        Me.oshp_D001.Width = 5.0!
        '
        'olbl_D001
        '
        Me.olbl_D001.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_D001.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_D001.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_D001.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_D001.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_D001.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_D001.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_D001.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_D001.Height = 0.2361111!
        Me.olbl_D001.HyperLink = Nothing
        Me.olbl_D001.Left = 0.9055555!
        Me.olbl_D001.MultiLine = False
        Me.olbl_D001.Name = "olbl_D001"
        Me.olbl_D001.Style = "font-size: 12pt; font-family: 'ＭＳ ゴシック'; vertical-align: middle; "
        Me.olbl_D001.Text = "※伝送済ﾃﾞｰﾀの取消依頼はお取引店にご連絡の上、手続きして下さい。"
        Me.olbl_D001.Top = 0.03958333!
        Me.olbl_D001.Width = 5.945139!
        '
        'olin_D001
        '
        Me.olin_D001.Border.BottomColor = System.Drawing.Color.Black
        Me.olin_D001.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_D001.Border.LeftColor = System.Drawing.Color.Black
        Me.olin_D001.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_D001.Border.RightColor = System.Drawing.Color.Black
        Me.olin_D001.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_D001.Border.TopColor = System.Drawing.Color.Black
        Me.olin_D001.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_D001.Height = 0.0!
        Me.olin_D001.Left = 1.102083!
        Me.olin_D001.LineWeight = 1.0!
        Me.olin_D001.Name = "olin_D001"
        Me.olin_D001.Top = 0.8270833!
        Me.olin_D001.Width = 5.0!
        Me.olin_D001.X1 = 1.102083!
        Me.olin_D001.X2 = 6.102083!
        Me.olin_D001.Y1 = 0.8270833!
        Me.olin_D001.Y2 = 0.8270833!
        '
        'olin_D002
        '
        Me.olin_D002.Border.BottomColor = System.Drawing.Color.Black
        Me.olin_D002.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_D002.Border.LeftColor = System.Drawing.Color.Black
        Me.olin_D002.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_D002.Border.RightColor = System.Drawing.Color.Black
        Me.olin_D002.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_D002.Border.TopColor = System.Drawing.Color.Black
        Me.olin_D002.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_D002.Height = 0.0!
        Me.olin_D002.Left = 1.102083!
        Me.olin_D002.LineWeight = 1.0!
        Me.olin_D002.Name = "olin_D002"
        Me.olin_D002.Top = 1.220139!
        Me.olin_D002.Width = 5.0!
        Me.olin_D002.X1 = 1.102083!
        Me.olin_D002.X2 = 6.102083!
        Me.olin_D002.Y1 = 1.220139!
        Me.olin_D002.Y2 = 1.220139!
        '
        'olin_D003
        '
        Me.olin_D003.Border.BottomColor = System.Drawing.Color.Black
        Me.olin_D003.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_D003.Border.LeftColor = System.Drawing.Color.Black
        Me.olin_D003.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_D003.Border.RightColor = System.Drawing.Color.Black
        Me.olin_D003.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_D003.Border.TopColor = System.Drawing.Color.Black
        Me.olin_D003.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_D003.Height = 0.0!
        Me.olin_D003.Left = 1.102083!
        Me.olin_D003.LineWeight = 1.0!
        Me.olin_D003.Name = "olin_D003"
        Me.olin_D003.Top = 1.613889!
        Me.olin_D003.Width = 5.0!
        Me.olin_D003.X1 = 1.102083!
        Me.olin_D003.X2 = 6.102083!
        Me.olin_D003.Y1 = 1.613889!
        Me.olin_D003.Y2 = 1.613889!
        '
        'olin_D004
        '
        Me.olin_D004.Border.BottomColor = System.Drawing.Color.Black
        Me.olin_D004.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_D004.Border.LeftColor = System.Drawing.Color.Black
        Me.olin_D004.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_D004.Border.RightColor = System.Drawing.Color.Black
        Me.olin_D004.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_D004.Border.TopColor = System.Drawing.Color.Black
        Me.olin_D004.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_D004.Height = 0.0!
        Me.olin_D004.Left = 1.102083!
        Me.olin_D004.LineWeight = 1.0!
        Me.olin_D004.Name = "olin_D004"
        Me.olin_D004.Top = 2.007639!
        Me.olin_D004.Width = 5.0!
        Me.olin_D004.X1 = 1.102083!
        Me.olin_D004.X2 = 6.102083!
        Me.olin_D004.Y1 = 2.007639!
        Me.olin_D004.Y2 = 2.007639!
        '
        'olin_D005
        '
        Me.olin_D005.Border.BottomColor = System.Drawing.Color.Black
        Me.olin_D005.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_D005.Border.LeftColor = System.Drawing.Color.Black
        Me.olin_D005.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_D005.Border.RightColor = System.Drawing.Color.Black
        Me.olin_D005.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_D005.Border.TopColor = System.Drawing.Color.Black
        Me.olin_D005.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_D005.Height = 0.0!
        Me.olin_D005.Left = 1.102083!
        Me.olin_D005.LineWeight = 1.0!
        Me.olin_D005.Name = "olin_D005"
        Me.olin_D005.Top = 2.401389!
        Me.olin_D005.Width = 5.0!
        Me.olin_D005.X1 = 1.102083!
        Me.olin_D005.X2 = 6.102083!
        Me.olin_D005.Y1 = 2.401389!
        Me.olin_D005.Y2 = 2.401389!
        '
        'olin_D006
        '
        Me.olin_D006.Border.BottomColor = System.Drawing.Color.Black
        Me.olin_D006.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_D006.Border.LeftColor = System.Drawing.Color.Black
        Me.olin_D006.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_D006.Border.RightColor = System.Drawing.Color.Black
        Me.olin_D006.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_D006.Border.TopColor = System.Drawing.Color.Black
        Me.olin_D006.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_D006.Height = 0.0!
        Me.olin_D006.Left = 1.102083!
        Me.olin_D006.LineWeight = 1.0!
        Me.olin_D006.Name = "olin_D006"
        Me.olin_D006.Top = 2.795139!
        Me.olin_D006.Width = 5.0!
        Me.olin_D006.X1 = 1.102083!
        Me.olin_D006.X2 = 6.102083!
        Me.olin_D006.Y1 = 2.795139!
        Me.olin_D006.Y2 = 2.795139!
        '
        'olin_D007
        '
        Me.olin_D007.Border.BottomColor = System.Drawing.Color.Black
        Me.olin_D007.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_D007.Border.LeftColor = System.Drawing.Color.Black
        Me.olin_D007.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_D007.Border.RightColor = System.Drawing.Color.Black
        Me.olin_D007.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_D007.Border.TopColor = System.Drawing.Color.Black
        Me.olin_D007.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_D007.Height = 3.149306!
        Me.olin_D007.Left = 2.3625!
        Me.olin_D007.LineWeight = 1.0!
        Me.olin_D007.Name = "olin_D007"
        Me.olin_D007.Top = 0.4333333!
        Me.olin_D007.Width = 0.0!
        Me.olin_D007.X1 = 2.3625!
        Me.olin_D007.X2 = 2.3625!
        Me.olin_D007.Y1 = 0.4333333!
        Me.olin_D007.Y2 = 3.582639!
        '
        'olbl_D002
        '
        Me.olbl_D002.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_D002.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_D002.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_D002.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_D002.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_D002.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_D002.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_D002.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_D002.Height = 0.3152778!
        Me.olbl_D002.HyperLink = Nothing
        Me.olbl_D002.Left = 1.107283!
        Me.olbl_D002.MultiLine = False
        Me.olbl_D002.Name = "olbl_D002"
        Me.olbl_D002.Style = "text-align: center; font-size: 16pt; font-family: 'ＭＳ ゴシック'; vertical-align: m" & _
            "iddle; "
        Me.olbl_D002.Text = "取 引 店"
        Me.olbl_D002.Top = 2.829725!
        Me.olbl_D002.Width = 1.260417!
        '
        'olbl_D003
        '
        Me.olbl_D003.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_D003.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_D003.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_D003.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_D003.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_D003.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_D003.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_D003.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_D003.Height = 0.3152778!
        Me.olbl_D003.HyperLink = Nothing
        Me.olbl_D003.Left = 1.107283!
        Me.olbl_D003.MultiLine = False
        Me.olbl_D003.Name = "olbl_D003"
        Me.olbl_D003.Style = "text-align: center; font-size: 16pt; font-family: 'ＭＳ ゴシック'; vertical-align: m" & _
            "iddle; "
        Me.olbl_D003.Text = "会社コード"
        Me.olbl_D003.Top = 0.8366142!
        Me.olbl_D003.Width = 1.260417!
        '
        'olbl_D004
        '
        Me.olbl_D004.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_D004.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_D004.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_D004.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_D004.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_D004.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_D004.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_D004.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_D004.Height = 0.3152778!
        Me.olbl_D004.HyperLink = Nothing
        Me.olbl_D004.Left = 1.107283!
        Me.olbl_D004.MultiLine = False
        Me.olbl_D004.Name = "olbl_D004"
        Me.olbl_D004.Style = "text-align: center; font-size: 16pt; font-family: 'ＭＳ ゴシック'; vertical-align: m" & _
            "iddle; "
        Me.olbl_D004.Text = "振込種類"
        Me.olbl_D004.Top = 1.254921!
        Me.olbl_D004.Width = 1.260417!
        '
        'olbl_D005
        '
        Me.olbl_D005.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_D005.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_D005.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_D005.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_D005.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_D005.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_D005.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_D005.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_D005.Height = 0.3152778!
        Me.olbl_D005.HyperLink = Nothing
        Me.olbl_D005.Left = 1.107283!
        Me.olbl_D005.MultiLine = False
        Me.olbl_D005.Name = "olbl_D005"
        Me.olbl_D005.Style = "text-align: center; font-size: 16pt; font-family: 'ＭＳ ゴシック'; vertical-align: m" & _
            "iddle; "
        Me.olbl_D005.Text = "振込指定日"
        Me.olbl_D005.Top = 1.648622!
        Me.olbl_D005.Width = 1.260417!
        '
        'olbl_D006
        '
        Me.olbl_D006.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_D006.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_D006.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_D006.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_D006.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_D006.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_D006.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_D006.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_D006.Height = 0.3152778!
        Me.olbl_D006.HyperLink = Nothing
        Me.olbl_D006.Left = 1.107283!
        Me.olbl_D006.MultiLine = False
        Me.olbl_D006.Name = "olbl_D006"
        Me.olbl_D006.Style = "text-align: center; font-size: 16pt; font-family: 'ＭＳ ゴシック'; vertical-align: m" & _
            "iddle; "
        Me.olbl_D006.Text = "合計件数"
        Me.olbl_D006.Top = 2.017717!
        Me.olbl_D006.Width = 1.260417!
        '
        'olbl_D007
        '
        Me.olbl_D007.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_D007.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_D007.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_D007.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_D007.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_D007.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_D007.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_D007.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_D007.Height = 0.3145833!
        Me.olbl_D007.HyperLink = Nothing
        Me.olbl_D007.Left = 1.107283!
        Me.olbl_D007.MultiLine = False
        Me.olbl_D007.Name = "olbl_D007"
        Me.olbl_D007.Style = "text-align: center; font-size: 16pt; font-family: 'ＭＳ ゴシック'; vertical-align: m" & _
            "iddle; "
        Me.olbl_D007.Text = "合計金額"
        Me.olbl_D007.Top = 2.436024!
        Me.olbl_D007.Width = 1.260417!
        '
        'olbl_D008
        '
        Me.olbl_D008.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_D008.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_D008.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_D008.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_D008.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_D008.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_D008.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_D008.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_D008.Height = 0.3145833!
        Me.olbl_D008.HyperLink = Nothing
        Me.olbl_D008.Left = 1.102083!
        Me.olbl_D008.MultiLine = False
        Me.olbl_D008.Name = "olbl_D008"
        Me.olbl_D008.Style = "text-align: center; font-size: 16pt; font-family: 'ＭＳ ゴシック'; vertical-align: m" & _
            "iddle; "
        Me.olbl_D008.Text = "引落口座"
        Me.olbl_D008.Top = 3.228472!
        Me.olbl_D008.Width = 1.260417!
        '
        'olin_D008
        '
        Me.olin_D008.Border.BottomColor = System.Drawing.Color.Black
        Me.olin_D008.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_D008.Border.LeftColor = System.Drawing.Color.Black
        Me.olin_D008.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_D008.Border.RightColor = System.Drawing.Color.Black
        Me.olin_D008.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_D008.Border.TopColor = System.Drawing.Color.Black
        Me.olin_D008.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_D008.Height = 0.39375!
        Me.olin_D008.Left = 3.936805!
        Me.olin_D008.LineWeight = 1.0!
        Me.olin_D008.Name = "olin_D008"
        Me.olin_D008.Top = 3.188889!
        Me.olin_D008.Width = 0.0!
        Me.olin_D008.X1 = 3.936805!
        Me.olin_D008.X2 = 3.936805!
        Me.olin_D008.Y1 = 3.188889!
        Me.olin_D008.Y2 = 3.582639!
        '
        'otxt_Shiten
        '
        Me.otxt_Shiten.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_Shiten.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Shiten.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_Shiten.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Shiten.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_Shiten.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Shiten.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_Shiten.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Shiten.CanGrow = False
        Me.otxt_Shiten.Height = 0.3152778!
        Me.otxt_Shiten.Left = 2.682087!
        Me.otxt_Shiten.MultiLine = False
        Me.otxt_Shiten.Name = "otxt_Shiten"
        Me.otxt_Shiten.Style = "font-size: 16pt; font-family: 'ＭＳ ゴシック'; vertical-align: middle; "
        Me.otxt_Shiten.Text = "211  東京営業部"
        Me.otxt_Shiten.Top = 2.829725!
        Me.otxt_Shiten.Width = 3.110417!
        '
        'otxt_KaisyaCD
        '
        Me.otxt_KaisyaCD.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_KaisyaCD.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_KaisyaCD.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_KaisyaCD.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_KaisyaCD.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_KaisyaCD.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_KaisyaCD.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_KaisyaCD.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_KaisyaCD.CanGrow = False
        Me.otxt_KaisyaCD.Height = 0.3152778!
        Me.otxt_KaisyaCD.Left = 2.682087!
        Me.otxt_KaisyaCD.MultiLine = False
        Me.otxt_KaisyaCD.Name = "otxt_KaisyaCD"
        Me.otxt_KaisyaCD.Style = "font-size: 16pt; font-family: 'ＭＳ ゴシック'; vertical-align: middle; "
        Me.otxt_KaisyaCD.Text = "1234567890"
        Me.otxt_KaisyaCD.Top = 0.8612205!
        Me.otxt_KaisyaCD.Width = 3.110417!
        '
        'otxt_Syurui
        '
        Me.otxt_Syurui.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_Syurui.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Syurui.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_Syurui.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Syurui.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_Syurui.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Syurui.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_Syurui.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Syurui.CanGrow = False
        Me.otxt_Syurui.Height = 0.3152778!
        Me.otxt_Syurui.Left = 2.682087!
        Me.otxt_Syurui.MultiLine = False
        Me.otxt_Syurui.Name = "otxt_Syurui"
        Me.otxt_Syurui.Style = "font-size: 16pt; font-family: 'ＭＳ ゴシック'; vertical-align: middle; "
        Me.otxt_Syurui.Text = "4.個人地方税"
        Me.otxt_Syurui.Top = 1.254921!
        Me.otxt_Syurui.Width = 3.110417!
        '
        'otxt_Date
        '
        Me.otxt_Date.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_Date.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Date.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_Date.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Date.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_Date.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Date.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_Date.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Date.CanGrow = False
        Me.otxt_Date.Height = 0.3152778!
        Me.otxt_Date.Left = 2.682087!
        Me.otxt_Date.MultiLine = False
        Me.otxt_Date.Name = "otxt_Date"
        Me.otxt_Date.Style = "font-size: 16pt; font-family: 'ＭＳ ゴシック'; vertical-align: middle; "
        Me.otxt_Date.Text = "12月10日"
        Me.otxt_Date.Top = 1.648622!
        Me.otxt_Date.Width = 3.110417!
        '
        'otxt_Kensu
        '
        Me.otxt_Kensu.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_Kensu.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Kensu.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_Kensu.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Kensu.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_Kensu.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Kensu.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_Kensu.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Kensu.CanGrow = False
        Me.otxt_Kensu.Height = 0.3152778!
        Me.otxt_Kensu.Left = 2.682087!
        Me.otxt_Kensu.MultiLine = False
        Me.otxt_Kensu.Name = "otxt_Kensu"
        Me.otxt_Kensu.Style = "text-align: right; font-size: 16pt; font-family: 'ＭＳ ゴシック'; vertical-align: mi" & _
            "ddle; "
        Me.otxt_Kensu.Text = "999,999 件"
        Me.otxt_Kensu.Top = 2.042323!
        Me.otxt_Kensu.Width = 3.110417!
        '
        'otxt_Kingaku
        '
        Me.otxt_Kingaku.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_Kingaku.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Kingaku.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_Kingaku.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Kingaku.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_Kingaku.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Kingaku.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_Kingaku.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Kingaku.CanGrow = False
        Me.otxt_Kingaku.Height = 0.3145833!
        Me.otxt_Kingaku.Left = 2.682087!
        Me.otxt_Kingaku.MultiLine = False
        Me.otxt_Kingaku.Name = "otxt_Kingaku"
        Me.otxt_Kingaku.Style = "text-align: right; font-size: 16pt; font-family: 'ＭＳ ゴシック'; vertical-align: mi" & _
            "ddle; "
        Me.otxt_Kingaku.Text = "999,999,999,999 円"
        Me.otxt_Kingaku.Top = 2.436024!
        Me.otxt_Kingaku.Width = 3.110417!
        '
        'otxt_KozaNo
        '
        Me.otxt_KozaNo.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_KozaNo.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_KozaNo.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_KozaNo.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_KozaNo.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_KozaNo.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_KozaNo.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_KozaNo.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_KozaNo.CanGrow = False
        Me.otxt_KozaNo.Height = 0.3145833!
        Me.otxt_KozaNo.Left = 4.252083!
        Me.otxt_KozaNo.MultiLine = False
        Me.otxt_KozaNo.Name = "otxt_KozaNo"
        Me.otxt_KozaNo.Style = "text-align: center; font-size: 16pt; font-family: 'ＭＳ ゴシック'; vertical-align: m" & _
            "iddle; "
        Me.otxt_KozaNo.Text = "1234567"
        Me.otxt_KozaNo.Top = 3.228472!
        Me.otxt_KozaNo.Width = 1.535417!
        '
        'otxt_Kamoku
        '
        Me.otxt_Kamoku.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_Kamoku.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Kamoku.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_Kamoku.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Kamoku.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_Kamoku.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Kamoku.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_Kamoku.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Kamoku.CanGrow = False
        Me.otxt_Kamoku.Height = 0.3145833!
        Me.otxt_Kamoku.Left = 2.559028!
        Me.otxt_Kamoku.MultiLine = False
        Me.otxt_Kamoku.Name = "otxt_Kamoku"
        Me.otxt_Kamoku.Style = "text-align: center; font-size: 16pt; font-family: 'ＭＳ ゴシック'; vertical-align: m" & _
            "iddle; "
        Me.otxt_Kamoku.Text = "納税準備"
        Me.otxt_Kamoku.Top = 3.228472!
        Me.otxt_Kamoku.Width = 1.18125!
        '
        'olin_D009
        '
        Me.olin_D009.Border.BottomColor = System.Drawing.Color.Black
        Me.olin_D009.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_D009.Border.LeftColor = System.Drawing.Color.Black
        Me.olin_D009.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_D009.Border.RightColor = System.Drawing.Color.Black
        Me.olin_D009.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_D009.Border.TopColor = System.Drawing.Color.Black
        Me.olin_D009.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_D009.Height = 0.0!
        Me.olin_D009.Left = 1.102083!
        Me.olin_D009.LineWeight = 1.0!
        Me.olin_D009.Name = "olin_D009"
        Me.olin_D009.Top = 3.188889!
        Me.olin_D009.Width = 5.0!
        Me.olin_D009.X1 = 1.102083!
        Me.olin_D009.X2 = 6.102083!
        Me.olin_D009.Y1 = 3.188889!
        Me.olin_D009.Y2 = 3.188889!
        '
        'olbl_D009
        '
        Me.olbl_D009.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_D009.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_D009.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_D009.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_D009.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_D009.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_D009.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_D009.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_D009.Height = 0.3152778!
        Me.olbl_D009.HyperLink = Nothing
        Me.olbl_D009.Left = 1.102083!
        Me.olbl_D009.MultiLine = False
        Me.olbl_D009.Name = "olbl_D009"
        Me.olbl_D009.Style = "text-align: center; font-size: 16pt; font-family: 'ＭＳ ゴシック'; vertical-align: m" & _
            "iddle; "
        Me.olbl_D009.Text = "伝 送 日"
        Me.olbl_D009.Top = 0.4722222!
        Me.olbl_D009.Width = 1.260417!
        '
        'otxt_SendDate
        '
        Me.otxt_SendDate.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_SendDate.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_SendDate.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_SendDate.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_SendDate.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_SendDate.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_SendDate.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_SendDate.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_SendDate.CanGrow = False
        Me.otxt_SendDate.Height = 0.2361111!
        Me.otxt_SendDate.Left = 2.677083!
        Me.otxt_SendDate.MultiLine = False
        Me.otxt_SendDate.Name = "otxt_SendDate"
        Me.otxt_SendDate.Style = "font-size: 16pt; font-family: 'ＭＳ ゴシック'; vertical-align: middle; "
        Me.otxt_SendDate.Text = "2003 年 12 月 31 日"
        Me.otxt_SendDate.Top = 0.5118055!
        Me.otxt_SendDate.Width = 3.110417!
        '
        'otxt_Shikibetsu
        '
        Me.otxt_Shikibetsu.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_Shikibetsu.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Shikibetsu.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_Shikibetsu.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Shikibetsu.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_Shikibetsu.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Shikibetsu.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_Shikibetsu.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Shikibetsu.CanGrow = False
        Me.otxt_Shikibetsu.DataField = "センター識別"
        Me.otxt_Shikibetsu.Height = 0.3145833!
        Me.otxt_Shikibetsu.Left = 0.07847222!
        Me.otxt_Shikibetsu.MultiLine = False
        Me.otxt_Shikibetsu.Name = "otxt_Shikibetsu"
        Me.otxt_Shikibetsu.Style = "font-size: 16pt; font-family: 'ＭＳ ゴシック'; vertical-align: middle; "
        Me.otxt_Shikibetsu.Text = "識別"
        Me.otxt_Shikibetsu.Top = 0.4333333!
        Me.otxt_Shikibetsu.Visible = False
        Me.otxt_Shikibetsu.Width = 0.7486111!
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.oshp_H001, Me.olbl_Title, Me.olbl_H005, Me.olbl_PrintDate, Me.olbl_TitleSub, Me.olbl_H007, Me.olin_H003, Me.olbl_H003, Me.olbl_H004, Me.oimg_H001, Me.olbl_H008, Me.olbl_H009, Me.olin_H005, Me.olin_H008, Me.olin_H004, Me.olin_H006, Me.olin_H007, Me.olin_H009, Me.olbl_H010, Me.olbl_ReportId})
        Me.PageHeader.Height = 3.583333!
        Me.PageHeader.Name = "PageHeader"
        '
        'oshp_H001
        '
        Me.oshp_H001.Border.BottomColor = System.Drawing.Color.Black
        Me.oshp_H001.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.oshp_H001.Border.LeftColor = System.Drawing.Color.Black
        Me.oshp_H001.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.oshp_H001.Border.RightColor = System.Drawing.Color.Black
        Me.oshp_H001.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.oshp_H001.Border.TopColor = System.Drawing.Color.Black
        Me.oshp_H001.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.oshp_H001.Height = 1.023611!
        Me.oshp_H001.Left = 0.7083333!
        Me.oshp_H001.LineColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.oshp_H001.LineWeight = 2.0!
        Me.oshp_H001.Name = "oshp_H001"
        Me.oshp_H001.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.oshp_H001.Style = GrapeCity.ActiveReports.SectionReportModel.ShapeType.RoundRect
        Me.oshp_H001.Top = 2.125695!
        Me.oshp_H001.Visible = False
        Me.oshp_H001.Width = 1.96875!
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
        Me.olbl_Title.Height = 0.3152778!
        Me.olbl_Title.HyperLink = Nothing
        Me.olbl_Title.Left = 1.181102!
        Me.olbl_Title.MultiLine = False
        Me.olbl_Title.Name = "olbl_Title"
        Me.olbl_Title.Style = "text-align: center; font-size: 20.5pt; "
        Me.olbl_Title.Text = "総合振込（給与振込）依頼書"
        Me.olbl_Title.Top = 1.451772!
        Me.olbl_Title.Width = 5.118055!
        '
        'olbl_H005
        '
        Me.olbl_H005.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_H005.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_H005.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_H005.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_H005.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_H005.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_H005.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_H005.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_H005.Height = 0.2756944!
        Me.olbl_H005.HyperLink = Nothing
        Me.olbl_H005.Left = 5.511806!
        Me.olbl_H005.MultiLine = False
        Me.olbl_H005.Name = "olbl_H005"
        Me.olbl_H005.Style = "font-size: 18pt; "
        Me.olbl_H005.Text = "No．"
        Me.olbl_H005.Top = 0.2756944!
        Me.olbl_H005.Width = 0.5902778!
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
        Me.olbl_PrintDate.Left = 1.230315!
        Me.olbl_PrintDate.MultiLine = False
        Me.olbl_PrintDate.Name = "olbl_PrintDate"
        Me.olbl_PrintDate.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_PrintDate.Text = "<作成日時>"
        Me.olbl_PrintDate.Top = 0.1968504!
        Me.olbl_PrintDate.Visible = False
        Me.olbl_PrintDate.Width = 1.18125!
        '
        'olbl_TitleSub
        '
        Me.olbl_TitleSub.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_TitleSub.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_TitleSub.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_TitleSub.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_TitleSub.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_TitleSub.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_TitleSub.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_TitleSub.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_TitleSub.Height = 0.2756944!
        Me.olbl_TitleSub.HyperLink = Nothing
        Me.olbl_TitleSub.Left = 1.181102!
        Me.olbl_TitleSub.MultiLine = False
        Me.olbl_TitleSub.Name = "olbl_TitleSub"
        Me.olbl_TitleSub.Style = "text-align: center; font-size: 14.5pt; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_TitleSub.Text = "（データ伝送用の合計票）"
        Me.olbl_TitleSub.Top = 1.771654!
        Me.olbl_TitleSub.Width = 5.118055!
        '
        'olbl_H007
        '
        Me.olbl_H007.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_H007.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_H007.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_H007.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_H007.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_H007.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_H007.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_H007.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_H007.Height = 0.2361111!
        Me.olbl_H007.HyperLink = Nothing
        Me.olbl_H007.Left = 4.281496!
        Me.olbl_H007.MultiLine = False
        Me.olbl_H007.Name = "olbl_H007"
        Me.olbl_H007.Style = "font-size: 14.5pt; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_H007.Text = "会社名"
        Me.olbl_H007.Top = 2.091536!
        Me.olbl_H007.Width = 0.7083333!
        '
        'olin_H003
        '
        Me.olin_H003.Border.BottomColor = System.Drawing.Color.Black
        Me.olin_H003.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_H003.Border.LeftColor = System.Drawing.Color.Black
        Me.olin_H003.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_H003.Border.RightColor = System.Drawing.Color.Black
        Me.olin_H003.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_H003.Border.TopColor = System.Drawing.Color.Black
        Me.olin_H003.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_H003.Height = 0.0!
        Me.olin_H003.Left = 4.291667!
        Me.olin_H003.LineWeight = 1.0!
        Me.olin_H003.Name = "olin_H003"
        Me.olin_H003.Top = 3.543056!
        Me.olin_H003.Width = 2.834027!
        Me.olin_H003.X1 = 4.291667!
        Me.olin_H003.X2 = 7.125694!
        Me.olin_H003.Y1 = 3.543056!
        Me.olin_H003.Y2 = 3.543056!
        '
        'olbl_H003
        '
        Me.olbl_H003.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_H003.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_H003.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_H003.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_H003.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_H003.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_H003.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_H003.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_H003.Height = 0.2756944!
        Me.olbl_H003.HyperLink = Nothing
        Me.olbl_H003.Left = 0.0!
        Me.olbl_H003.MultiLine = False
        Me.olbl_H003.Name = "olbl_H003"
        Me.olbl_H003.Style = "font-size: 11.5pt; font-family: 'ＭＳ ゴシック'; vertical-align: middle; "
        Me.olbl_H003.Text = "株式会社"
        Me.olbl_H003.Top = 0.9596457!
        Me.olbl_H003.Width = 0.7083333!
        '
        'olbl_H004
        '
        Me.olbl_H004.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_H004.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_H004.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_H004.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_H004.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_H004.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_H004.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_H004.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_H004.Height = 0.2756944!
        Me.olbl_H004.HyperLink = Nothing
        Me.olbl_H004.Left = 0.6643701!
        Me.olbl_H004.MultiLine = False
        Me.olbl_H004.Name = "olbl_H004"
        Me.olbl_H004.Style = "font-size: 14.5pt; font-family: 'ＭＳ ゴシック'; vertical-align: middle; "
        Me.olbl_H004.Text = "サンプル銀行　御中"
        Me.olbl_H004.Top = 0.9596457!
        Me.olbl_H004.Width = 2.126389!
        '
        'oimg_H001
        '
        Me.oimg_H001.Border.BottomColor = System.Drawing.Color.Black
        Me.oimg_H001.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.oimg_H001.Border.LeftColor = System.Drawing.Color.Black
        Me.oimg_H001.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.oimg_H001.Border.RightColor = System.Drawing.Color.Black
        Me.oimg_H001.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.oimg_H001.Border.TopColor = System.Drawing.Color.Black
        Me.oimg_H001.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.oimg_H001.Height = 0.39375!
        Me.oimg_H001.HyperLink = Nothing
        Me.oimg_H001.Image = CType(resources.GetObject("oimg_H001.Image"), System.Drawing.Image)
        Me.oimg_H001.ImageData = CType(resources.GetObject("oimg_H001.ImageData"), System.IO.Stream)
        Me.oimg_H001.Left = 3.188889!
        Me.oimg_H001.LineColor = System.Drawing.Color.Black
        Me.oimg_H001.LineWeight = 1.0!
        Me.oimg_H001.Name = "oimg_H001"
        Me.oimg_H001.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Stretch
        Me.oimg_H001.Top = 0.03958333!
        Me.oimg_H001.Width = 1.023611!
        '
        'olbl_H008
        '
        Me.olbl_H008.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_H008.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_H008.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_H008.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_H008.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_H008.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_H008.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_H008.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_H008.Height = 0.1979167!
        Me.olbl_H008.HyperLink = Nothing
        Me.olbl_H008.Left = 2.632874!
        Me.olbl_H008.MultiLine = False
        Me.olbl_H008.Name = "olbl_H008"
        Me.olbl_H008.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_H008.Text = "ファクシミリ送信は"
        Me.olbl_H008.Top = 0.9350393!
        Me.olbl_H008.Width = 1.302083!
        '
        'olbl_H009
        '
        Me.olbl_H009.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_H009.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_H009.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_H009.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_H009.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_H009.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_H009.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_H009.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_H009.Height = 0.1875!
        Me.olbl_H009.HyperLink = Nothing
        Me.olbl_H009.Left = 2.632874!
        Me.olbl_H009.MultiLine = False
        Me.olbl_H009.Name = "olbl_H009"
        Me.olbl_H009.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_H009.Text = "矢印の方向から送信してください。"
        Me.olbl_H009.Top = 1.13189!
        Me.olbl_H009.Width = 2.375!
        '
        'olin_H005
        '
        Me.olin_H005.Border.BottomColor = System.Drawing.Color.Black
        Me.olin_H005.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_H005.Border.LeftColor = System.Drawing.Color.Black
        Me.olin_H005.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_H005.Border.RightColor = System.Drawing.Color.Black
        Me.olin_H005.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_H005.Border.TopColor = System.Drawing.Color.Black
        Me.olin_H005.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_H005.Height = 0.2962602!
        Me.olin_H005.Left = 2.608268!
        Me.olin_H005.LineWeight = 1.0!
        Me.olin_H005.Name = "olin_H005"
        Me.olin_H005.Top = 0.9094488!
        Me.olin_H005.Width = 0.0!
        Me.olin_H005.X1 = 2.608268!
        Me.olin_H005.X2 = 2.608268!
        Me.olin_H005.Y1 = 0.9094488!
        Me.olin_H005.Y2 = 1.205709!
        '
        'olin_H008
        '
        Me.olin_H008.Border.BottomColor = System.Drawing.Color.Black
        Me.olin_H008.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_H008.Border.LeftColor = System.Drawing.Color.Black
        Me.olin_H008.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_H008.Border.RightColor = System.Drawing.Color.Black
        Me.olin_H008.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_H008.Border.TopColor = System.Drawing.Color.Black
        Me.olin_H008.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_H008.Height = 0.2962602!
        Me.olin_H008.Left = 4.847441!
        Me.olin_H008.LineWeight = 1.0!
        Me.olin_H008.Name = "olin_H008"
        Me.olin_H008.Top = 0.9094488!
        Me.olin_H008.Width = 0.0!
        Me.olin_H008.X1 = 4.847441!
        Me.olin_H008.X2 = 4.847441!
        Me.olin_H008.Y1 = 0.9094488!
        Me.olin_H008.Y2 = 1.205709!
        '
        'olin_H004
        '
        Me.olin_H004.Border.BottomColor = System.Drawing.Color.Black
        Me.olin_H004.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_H004.Border.LeftColor = System.Drawing.Color.Black
        Me.olin_H004.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_H004.Border.RightColor = System.Drawing.Color.Black
        Me.olin_H004.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_H004.Border.TopColor = System.Drawing.Color.Black
        Me.olin_H004.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_H004.Height = 0.04921263!
        Me.olin_H004.Left = 2.608268!
        Me.olin_H004.LineWeight = 1.0!
        Me.olin_H004.Name = "olin_H004"
        Me.olin_H004.Top = 0.8612205!
        Me.olin_H004.Width = 0.02460599!
        Me.olin_H004.X1 = 2.608268!
        Me.olin_H004.X2 = 2.632874!
        Me.olin_H004.Y1 = 0.9104331!
        Me.olin_H004.Y2 = 0.8612205!
        '
        'olin_H006
        '
        Me.olin_H006.Border.BottomColor = System.Drawing.Color.Black
        Me.olin_H006.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_H006.Border.LeftColor = System.Drawing.Color.Black
        Me.olin_H006.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_H006.Border.RightColor = System.Drawing.Color.Black
        Me.olin_H006.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_H006.Border.TopColor = System.Drawing.Color.Black
        Me.olin_H006.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_H006.Height = 0.04921198!
        Me.olin_H006.Left = 2.608268!
        Me.olin_H006.LineWeight = 1.0!
        Me.olin_H006.Name = "olin_H006"
        Me.olin_H006.Top = 1.205709!
        Me.olin_H006.Width = 0.02460599!
        Me.olin_H006.X1 = 2.608268!
        Me.olin_H006.X2 = 2.632874!
        Me.olin_H006.Y1 = 1.205709!
        Me.olin_H006.Y2 = 1.254921!
        '
        'olin_H007
        '
        Me.olin_H007.Border.BottomColor = System.Drawing.Color.Black
        Me.olin_H007.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_H007.Border.LeftColor = System.Drawing.Color.Black
        Me.olin_H007.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_H007.Border.RightColor = System.Drawing.Color.Black
        Me.olin_H007.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_H007.Border.TopColor = System.Drawing.Color.Black
        Me.olin_H007.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_H007.Height = 0.04921263!
        Me.olin_H007.Left = 4.798229!
        Me.olin_H007.LineWeight = 1.0!
        Me.olin_H007.Name = "olin_H007"
        Me.olin_H007.Top = 0.8612205!
        Me.olin_H007.Width = 0.04921198!
        Me.olin_H007.X1 = 4.847441!
        Me.olin_H007.X2 = 4.798229!
        Me.olin_H007.Y1 = 0.9104331!
        Me.olin_H007.Y2 = 0.8612205!
        '
        'olin_H009
        '
        Me.olin_H009.Border.BottomColor = System.Drawing.Color.Black
        Me.olin_H009.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_H009.Border.LeftColor = System.Drawing.Color.Black
        Me.olin_H009.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_H009.Border.RightColor = System.Drawing.Color.Black
        Me.olin_H009.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_H009.Border.TopColor = System.Drawing.Color.Black
        Me.olin_H009.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_H009.Height = 0.04921198!
        Me.olin_H009.Left = 4.798229!
        Me.olin_H009.LineWeight = 1.0!
        Me.olin_H009.Name = "olin_H009"
        Me.olin_H009.Top = 1.205709!
        Me.olin_H009.Width = 0.04921198!
        Me.olin_H009.X1 = 4.847441!
        Me.olin_H009.X2 = 4.798229!
        Me.olin_H009.Y1 = 1.205709!
        Me.olin_H009.Y2 = 1.254921!
        '
        'olbl_H010
        '
        Me.olbl_H010.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_H010.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_H010.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_H010.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_H010.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_H010.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_H010.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_H010.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_H010.Height = 0.9451389!
        Me.olbl_H010.HyperLink = Nothing
        Me.olbl_H010.Left = 0.7479166!
        Me.olbl_H010.Name = "olbl_H010"
        Me.olbl_H010.Style = "color: rgb(64,64,64); ddo-char-set: 1; text-align: center; font-size: 36pt; font-f" & _
            "amily: 'ＭＳ ゴシック'; vertical-align: middle; "
        Me.olbl_H010.Text = "見 本"
        Me.olbl_H010.Top = 2.165278!
        Me.olbl_H010.Visible = False
        Me.olbl_H010.Width = 1.850694!
        '
        'olbl_ReportId
        '
        Me.olbl_ReportId.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_ReportId.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_ReportId.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_ReportId.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_ReportId.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_ReportId.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_ReportId.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_ReportId.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_ReportId.Height = 0.2906004!
        Me.olbl_ReportId.HyperLink = Nothing
        Me.olbl_ReportId.Left = 0.7164536!
        Me.olbl_ReportId.Name = "olbl_ReportId"
        Me.olbl_ReportId.Style = "ddo-char-set: 128; font-size: 15pt; font-family: ＭＳ ゴシック; "
        Me.olbl_ReportId.Text = "１９９８"
        Me.olbl_ReportId.Top = 0.1227034!
        Me.olbl_ReportId.Width = 1.20981!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.olbl_F006, Me.olin_F001, Me.olbl_F001, Me.olin_F002, Me.olin_F003, Me.olin_F005, Me.olin_F006, Me.olin_F013, Me.olbl_F002, Me.olbl_F004, Me.olbl_F005, Me.olin_F014, Me.olin_F015, Me.olin_F016, Me.olin_F017, Me.olin_F018, Me.olin_F019, Me.olin_F020, Me.olbl_F010, Me.olbl_F011, Me.olbl_F012, Me.olbl_F003, Me.olin_F008, Me.olin_F010, Me.olin_F012, Me.olbl_F013, Me.olbl_F007, Me.olbl_F008, Me.olbl_F014, Me.olbl_F015, Me.olbl_F016, Me.olbl_F009})
        Me.PageFooter.Height = 1.181102!
        Me.PageFooter.Name = "PageFooter"
        '
        'olbl_F006
        '
        Me.olbl_F006.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_F006.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F006.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_F006.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F006.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_F006.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F006.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_F006.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F006.Height = 0.1574803!
        Me.olbl_F006.HyperLink = Nothing
        Me.olbl_F006.Left = 0.492126!
        Me.olbl_F006.MultiLine = False
        Me.olbl_F006.Name = "olbl_F006"
        Me.olbl_F006.Style = "text-align: center; font-size: 8.5pt; font-family: 'ＭＳ ゴシック'; vertical-align: m" & _
            "iddle; "
        Me.olbl_F006.Text = "部店長"
        Me.olbl_F006.Top = 0.5236221!
        Me.olbl_F006.Width = 0.5511811!
        '
        'olin_F001
        '
        Me.olin_F001.Border.BottomColor = System.Drawing.Color.Black
        Me.olin_F001.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F001.Border.LeftColor = System.Drawing.Color.Black
        Me.olin_F001.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F001.Border.RightColor = System.Drawing.Color.Black
        Me.olin_F001.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F001.Border.TopColor = System.Drawing.Color.Black
        Me.olin_F001.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F001.Height = 0.0!
        Me.olin_F001.Left = 0.1968504!
        Me.olin_F001.LineWeight = 1.0!
        Me.olin_F001.Name = "olin_F001"
        Me.olin_F001.Top = 0.1023622!
        Me.olin_F001.Width = 7.165355!
        Me.olin_F001.X1 = 0.1968504!
        Me.olin_F001.X2 = 7.362205!
        Me.olin_F001.Y1 = 0.1023622!
        Me.olin_F001.Y2 = 0.1023622!
        '
        'olbl_F001
        '
        Me.olbl_F001.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_F001.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F001.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_F001.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F001.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_F001.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F001.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_F001.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F001.Height = 0.1811024!
        Me.olbl_F001.HyperLink = Nothing
        Me.olbl_F001.Left = 3.188977!
        Me.olbl_F001.MultiLine = False
        Me.olbl_F001.Name = "olbl_F001"
        Me.olbl_F001.Style = "text-align: center; background-color: White; font-family: 'ＭＳ ゴシック'; vertical" & _
            "-align: middle; "
        Me.olbl_F001.Text = "（以下銀行使用欄）"
        Me.olbl_F001.Top = 0.01181103!
        Me.olbl_F001.Width = 1.299213!
        '
        'olin_F002
        '
        Me.olin_F002.Border.BottomColor = System.Drawing.Color.Black
        Me.olin_F002.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F002.Border.LeftColor = System.Drawing.Color.Black
        Me.olin_F002.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F002.Border.RightColor = System.Drawing.Color.Black
        Me.olin_F002.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F002.Border.TopColor = System.Drawing.Color.Black
        Me.olin_F002.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F002.Height = 0.0!
        Me.olin_F002.Left = 0.1965278!
        Me.olin_F002.LineWeight = 1.0!
        Me.olin_F002.Name = "olin_F002"
        Me.olin_F002.Top = 0.3152778!
        Me.olin_F002.Width = 3.268055!
        Me.olin_F002.X1 = 0.1965278!
        Me.olin_F002.X2 = 3.464583!
        Me.olin_F002.Y1 = 0.3152778!
        Me.olin_F002.Y2 = 0.3152778!
        '
        'olin_F003
        '
        Me.olin_F003.Border.BottomColor = System.Drawing.Color.Black
        Me.olin_F003.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F003.Border.LeftColor = System.Drawing.Color.Black
        Me.olin_F003.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F003.Border.RightColor = System.Drawing.Color.Black
        Me.olin_F003.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F003.Border.TopColor = System.Drawing.Color.Black
        Me.olin_F003.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F003.Height = 0.0!
        Me.olin_F003.Left = 0.1965278!
        Me.olin_F003.LineWeight = 1.0!
        Me.olin_F003.Name = "olin_F003"
        Me.olin_F003.Top = 0.5118055!
        Me.olin_F003.Width = 3.268055!
        Me.olin_F003.X1 = 0.1965278!
        Me.olin_F003.X2 = 3.464583!
        Me.olin_F003.Y1 = 0.5118055!
        Me.olin_F003.Y2 = 0.5118055!
        '
        'olin_F005
        '
        Me.olin_F005.Border.BottomColor = System.Drawing.Color.Black
        Me.olin_F005.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F005.Border.LeftColor = System.Drawing.Color.Black
        Me.olin_F005.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F005.Border.RightColor = System.Drawing.Color.Black
        Me.olin_F005.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F005.Border.TopColor = System.Drawing.Color.Black
        Me.olin_F005.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F005.Height = 0.0!
        Me.olin_F005.Left = 0.1965278!
        Me.olin_F005.LineWeight = 1.0!
        Me.olin_F005.Name = "olin_F005"
        Me.olin_F005.Top = 1.141667!
        Me.olin_F005.Width = 3.268055!
        Me.olin_F005.X1 = 0.1965278!
        Me.olin_F005.X2 = 3.464583!
        Me.olin_F005.Y1 = 1.141667!
        Me.olin_F005.Y2 = 1.141667!
        '
        'olin_F006
        '
        Me.olin_F006.Border.BottomColor = System.Drawing.Color.Black
        Me.olin_F006.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F006.Border.LeftColor = System.Drawing.Color.Black
        Me.olin_F006.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F006.Border.RightColor = System.Drawing.Color.Black
        Me.olin_F006.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F006.Border.TopColor = System.Drawing.Color.Black
        Me.olin_F006.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F006.Height = 0.8263892!
        Me.olin_F006.Left = 0.1965278!
        Me.olin_F006.LineWeight = 1.0!
        Me.olin_F006.Name = "olin_F006"
        Me.olin_F006.Top = 0.3152778!
        Me.olin_F006.Width = 0.0!
        Me.olin_F006.X1 = 0.1965278!
        Me.olin_F006.X2 = 0.1965278!
        Me.olin_F006.Y1 = 0.3152778!
        Me.olin_F006.Y2 = 1.141667!
        '
        'olin_F013
        '
        Me.olin_F013.Border.BottomColor = System.Drawing.Color.Black
        Me.olin_F013.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F013.Border.LeftColor = System.Drawing.Color.Black
        Me.olin_F013.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F013.Border.RightColor = System.Drawing.Color.Black
        Me.olin_F013.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F013.Border.TopColor = System.Drawing.Color.Black
        Me.olin_F013.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F013.Height = 0.8263892!
        Me.olin_F013.Left = 3.464583!
        Me.olin_F013.LineWeight = 1.0!
        Me.olin_F013.Name = "olin_F013"
        Me.olin_F013.Top = 0.3152778!
        Me.olin_F013.Width = 0.0!
        Me.olin_F013.X1 = 3.464583!
        Me.olin_F013.X2 = 3.464583!
        Me.olin_F013.Y1 = 0.3152778!
        Me.olin_F013.Y2 = 1.141667!
        '
        'olbl_F002
        '
        Me.olbl_F002.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_F002.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F002.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_F002.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F002.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_F002.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F002.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_F002.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F002.Height = 0.1968504!
        Me.olbl_F002.HyperLink = Nothing
        Me.olbl_F002.Left = 0.1968504!
        Me.olbl_F002.MultiLine = False
        Me.olbl_F002.Name = "olbl_F002"
        Me.olbl_F002.Style = "text-align: center; font-size: 8.5pt; font-family: 'ＭＳ ゴシック'; vertical-align: m" & _
            "iddle; "
        Me.olbl_F002.Text = "限度額超決定"
        Me.olbl_F002.Top = 0.3198819!
        Me.olbl_F002.Width = 0.7874016!
        '
        'olbl_F004
        '
        Me.olbl_F004.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_F004.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F004.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_F004.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F004.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_F004.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F004.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_F004.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F004.Height = 0.1476378!
        Me.olbl_F004.HyperLink = Nothing
        Me.olbl_F004.Left = 1.870079!
        Me.olbl_F004.MultiLine = False
        Me.olbl_F004.Name = "olbl_F004"
        Me.olbl_F004.Style = "text-align: center; font-size: 8.5pt; font-family: 'ＭＳ ゴシック'; vertical-align: m" & _
            "iddle; "
        Me.olbl_F004.Text = "資金受入完了日"
        Me.olbl_F004.Top = 0.3444882!
        Me.olbl_F004.Width = 0.9842519!
        '
        'olbl_F005
        '
        Me.olbl_F005.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_F005.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F005.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_F005.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F005.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_F005.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F005.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_F005.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F005.Height = 0.1476378!
        Me.olbl_F005.HyperLink = Nothing
        Me.olbl_F005.Left = 2.878937!
        Me.olbl_F005.MultiLine = False
        Me.olbl_F005.Name = "olbl_F005"
        Me.olbl_F005.Style = "text-align: center; font-size: 8.5pt; font-family: 'ＭＳ ゴシック'; vertical-align: m" & _
            "iddle; "
        Me.olbl_F005.Text = "検証"
        Me.olbl_F005.Top = 0.3444882!
        Me.olbl_F005.Width = 0.5905512!
        '
        'olin_F014
        '
        Me.olin_F014.Border.BottomColor = System.Drawing.Color.Black
        Me.olin_F014.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F014.Border.LeftColor = System.Drawing.Color.Black
        Me.olin_F014.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F014.Border.RightColor = System.Drawing.Color.Black
        Me.olin_F014.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F014.Border.TopColor = System.Drawing.Color.Black
        Me.olin_F014.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F014.Height = 0.0!
        Me.olin_F014.Left = 5.590278!
        Me.olin_F014.LineWeight = 1.0!
        Me.olin_F014.Name = "olin_F014"
        Me.olin_F014.Top = 0.3152778!
        Me.olin_F014.Width = 1.772222!
        Me.olin_F014.X1 = 5.590278!
        Me.olin_F014.X2 = 7.3625!
        Me.olin_F014.Y1 = 0.3152778!
        Me.olin_F014.Y2 = 0.3152778!
        '
        'olin_F015
        '
        Me.olin_F015.Border.BottomColor = System.Drawing.Color.Black
        Me.olin_F015.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F015.Border.LeftColor = System.Drawing.Color.Black
        Me.olin_F015.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F015.Border.RightColor = System.Drawing.Color.Black
        Me.olin_F015.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F015.Border.TopColor = System.Drawing.Color.Black
        Me.olin_F015.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F015.Height = 0.0!
        Me.olin_F015.Left = 5.590278!
        Me.olin_F015.LineWeight = 1.0!
        Me.olin_F015.Name = "olin_F015"
        Me.olin_F015.Top = 0.5118055!
        Me.olin_F015.Width = 1.772222!
        Me.olin_F015.X1 = 5.590278!
        Me.olin_F015.X2 = 7.3625!
        Me.olin_F015.Y1 = 0.5118055!
        Me.olin_F015.Y2 = 0.5118055!
        '
        'olin_F016
        '
        Me.olin_F016.Border.BottomColor = System.Drawing.Color.Black
        Me.olin_F016.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F016.Border.LeftColor = System.Drawing.Color.Black
        Me.olin_F016.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F016.Border.RightColor = System.Drawing.Color.Black
        Me.olin_F016.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F016.Border.TopColor = System.Drawing.Color.Black
        Me.olin_F016.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F016.Height = 0.0!
        Me.olin_F016.Left = 5.590278!
        Me.olin_F016.LineWeight = 1.0!
        Me.olin_F016.Name = "olin_F016"
        Me.olin_F016.Top = 1.141667!
        Me.olin_F016.Width = 1.772222!
        Me.olin_F016.X1 = 5.590278!
        Me.olin_F016.X2 = 7.3625!
        Me.olin_F016.Y1 = 1.141667!
        Me.olin_F016.Y2 = 1.141667!
        '
        'olin_F017
        '
        Me.olin_F017.Border.BottomColor = System.Drawing.Color.Black
        Me.olin_F017.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F017.Border.LeftColor = System.Drawing.Color.Black
        Me.olin_F017.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F017.Border.RightColor = System.Drawing.Color.Black
        Me.olin_F017.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F017.Border.TopColor = System.Drawing.Color.Black
        Me.olin_F017.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F017.Height = 0.8263892!
        Me.olin_F017.Left = 5.590278!
        Me.olin_F017.LineWeight = 1.0!
        Me.olin_F017.Name = "olin_F017"
        Me.olin_F017.Top = 0.3152778!
        Me.olin_F017.Width = 0.0!
        Me.olin_F017.X1 = 5.590278!
        Me.olin_F017.X2 = 5.590278!
        Me.olin_F017.Y1 = 0.3152778!
        Me.olin_F017.Y2 = 1.141667!
        '
        'olin_F018
        '
        Me.olin_F018.Border.BottomColor = System.Drawing.Color.Black
        Me.olin_F018.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F018.Border.LeftColor = System.Drawing.Color.Black
        Me.olin_F018.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F018.Border.RightColor = System.Drawing.Color.Black
        Me.olin_F018.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F018.Border.TopColor = System.Drawing.Color.Black
        Me.olin_F018.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F018.Height = 0.8263892!
        Me.olin_F018.Left = 6.18125!
        Me.olin_F018.LineWeight = 1.0!
        Me.olin_F018.Name = "olin_F018"
        Me.olin_F018.Top = 0.3152778!
        Me.olin_F018.Width = 0.0!
        Me.olin_F018.X1 = 6.18125!
        Me.olin_F018.X2 = 6.18125!
        Me.olin_F018.Y1 = 0.3152778!
        Me.olin_F018.Y2 = 1.141667!
        '
        'olin_F019
        '
        Me.olin_F019.Border.BottomColor = System.Drawing.Color.Black
        Me.olin_F019.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F019.Border.LeftColor = System.Drawing.Color.Black
        Me.olin_F019.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F019.Border.RightColor = System.Drawing.Color.Black
        Me.olin_F019.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F019.Border.TopColor = System.Drawing.Color.Black
        Me.olin_F019.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F019.Height = 0.8263892!
        Me.olin_F019.Left = 6.771528!
        Me.olin_F019.LineWeight = 1.0!
        Me.olin_F019.Name = "olin_F019"
        Me.olin_F019.Top = 0.3152778!
        Me.olin_F019.Width = 0.0!
        Me.olin_F019.X1 = 6.771528!
        Me.olin_F019.X2 = 6.771528!
        Me.olin_F019.Y1 = 0.3152778!
        Me.olin_F019.Y2 = 1.141667!
        '
        'olin_F020
        '
        Me.olin_F020.Border.BottomColor = System.Drawing.Color.Black
        Me.olin_F020.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F020.Border.LeftColor = System.Drawing.Color.Black
        Me.olin_F020.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F020.Border.RightColor = System.Drawing.Color.Black
        Me.olin_F020.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F020.Border.TopColor = System.Drawing.Color.Black
        Me.olin_F020.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F020.Height = 0.8263892!
        Me.olin_F020.Left = 7.3625!
        Me.olin_F020.LineWeight = 1.0!
        Me.olin_F020.Name = "olin_F020"
        Me.olin_F020.Top = 0.3152778!
        Me.olin_F020.Width = 0.0!
        Me.olin_F020.X1 = 7.3625!
        Me.olin_F020.X2 = 7.3625!
        Me.olin_F020.Y1 = 0.3152778!
        Me.olin_F020.Y2 = 1.141667!
        '
        'olbl_F010
        '
        Me.olbl_F010.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_F010.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F010.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_F010.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F010.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_F010.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F010.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_F010.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F010.Height = 0.1965278!
        Me.olbl_F010.HyperLink = Nothing
        Me.olbl_F010.Left = 5.590278!
        Me.olbl_F010.MultiLine = False
        Me.olbl_F010.Name = "olbl_F010"
        Me.olbl_F010.Style = "text-align: center; font-size: 8.5pt; font-family: 'ＭＳ ゴシック'; vertical-align: m" & _
            "iddle; "
        Me.olbl_F010.Text = "記帳検証"
        Me.olbl_F010.Top = 0.3152778!
        Me.olbl_F010.Width = 0.5909722!
        '
        'olbl_F011
        '
        Me.olbl_F011.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_F011.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F011.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_F011.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F011.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_F011.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F011.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_F011.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F011.Height = 0.1965278!
        Me.olbl_F011.HyperLink = Nothing
        Me.olbl_F011.Left = 6.18125!
        Me.olbl_F011.MultiLine = False
        Me.olbl_F011.Name = "olbl_F011"
        Me.olbl_F011.Style = "text-align: center; font-size: 8.5pt; font-family: 'ＭＳ ゴシック'; vertical-align: m" & _
            "iddle; "
        Me.olbl_F011.Text = "検　証"
        Me.olbl_F011.Top = 0.3152778!
        Me.olbl_F011.Width = 0.5902778!
        '
        'olbl_F012
        '
        Me.olbl_F012.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_F012.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F012.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_F012.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F012.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_F012.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F012.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_F012.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F012.Height = 0.1965278!
        Me.olbl_F012.HyperLink = Nothing
        Me.olbl_F012.Left = 6.693056!
        Me.olbl_F012.MultiLine = False
        Me.olbl_F012.Name = "olbl_F012"
        Me.olbl_F012.Style = "text-align: center; font-size: 7pt; font-family: 'ＭＳ ゴシック'; vertical-align: m" & _
            "iddle; "
        Me.olbl_F012.Text = "一連番号照合"
        Me.olbl_F012.Top = 0.3152778!
        Me.olbl_F012.Width = 0.7479166!
        '
        'olbl_F003
        '
        Me.olbl_F003.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_F003.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F003.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_F003.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F003.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_F003.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F003.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_F003.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F003.Height = 0.1968504!
        Me.olbl_F003.HyperLink = Nothing
        Me.olbl_F003.Left = 0.984252!
        Me.olbl_F003.MultiLine = False
        Me.olbl_F003.Name = "olbl_F003"
        Me.olbl_F003.Style = "text-align: center; font-size: 8.5pt; font-family: 'ＭＳ ゴシック'; vertical-align: m" & _
            "iddle; "
        Me.olbl_F003.Text = "受付決定"
        Me.olbl_F003.Top = 0.3198819!
        Me.olbl_F003.Width = 0.8385828!
        '
        'olin_F008
        '
        Me.olin_F008.Border.BottomColor = System.Drawing.Color.Black
        Me.olin_F008.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F008.Border.LeftColor = System.Drawing.Color.Black
        Me.olin_F008.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F008.Border.RightColor = System.Drawing.Color.Black
        Me.olin_F008.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F008.Border.TopColor = System.Drawing.Color.Black
        Me.olin_F008.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F008.Height = 0.8267714!
        Me.olin_F008.Left = 0.984252!
        Me.olin_F008.LineWeight = 1.0!
        Me.olin_F008.Name = "olin_F008"
        Me.olin_F008.Top = 0.3149606!
        Me.olin_F008.Width = 0.0!
        Me.olin_F008.X1 = 0.984252!
        Me.olin_F008.X2 = 0.984252!
        Me.olin_F008.Y1 = 0.3149606!
        Me.olin_F008.Y2 = 1.141732!
        '
        'olin_F010
        '
        Me.olin_F010.Border.BottomColor = System.Drawing.Color.Black
        Me.olin_F010.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F010.Border.LeftColor = System.Drawing.Color.Black
        Me.olin_F010.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F010.Border.RightColor = System.Drawing.Color.Black
        Me.olin_F010.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F010.Border.TopColor = System.Drawing.Color.Black
        Me.olin_F010.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F010.Height = 0.8120081!
        Me.olin_F010.Left = 1.820866!
        Me.olin_F010.LineWeight = 1.0!
        Me.olin_F010.Name = "olin_F010"
        Me.olin_F010.Top = 0.3198819!
        Me.olin_F010.Width = 0.0!
        Me.olin_F010.X1 = 1.820866!
        Me.olin_F010.X2 = 1.820866!
        Me.olin_F010.Y1 = 0.3198819!
        Me.olin_F010.Y2 = 1.13189!
        '
        'olin_F012
        '
        Me.olin_F012.Border.BottomColor = System.Drawing.Color.Black
        Me.olin_F012.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F012.Border.LeftColor = System.Drawing.Color.Black
        Me.olin_F012.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F012.Border.RightColor = System.Drawing.Color.Black
        Me.olin_F012.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F012.Border.TopColor = System.Drawing.Color.Black
        Me.olin_F012.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_F012.Height = 0.8267714!
        Me.olin_F012.Left = 2.874016!
        Me.olin_F012.LineWeight = 1.0!
        Me.olin_F012.Name = "olin_F012"
        Me.olin_F012.Top = 0.3149606!
        Me.olin_F012.Width = 0.0!
        Me.olin_F012.X1 = 2.874016!
        Me.olin_F012.X2 = 2.874016!
        Me.olin_F012.Y1 = 0.3149606!
        Me.olin_F012.Y2 = 1.141732!
        '
        'olbl_F013
        '
        Me.olbl_F013.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_F013.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F013.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_F013.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F013.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_F013.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F013.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_F013.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F013.Height = 0.1771654!
        Me.olbl_F013.Left = 0.5314961!
        Me.olbl_F013.Name = "olbl_F013"
        Me.olbl_F013.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.olbl_F013.Style = GrapeCity.ActiveReports.SectionReportModel.ShapeType.Ellipse
        Me.olbl_F013.Top = 0.511811!
        Me.olbl_F013.Width = 0.4527559!
        '
        'olbl_F007
        '
        Me.olbl_F007.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_F007.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F007.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_F007.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F007.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_F007.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F007.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_F007.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F007.Height = 0.1574803!
        Me.olbl_F007.HyperLink = Nothing
        Me.olbl_F007.Left = 1.456693!
        Me.olbl_F007.MultiLine = False
        Me.olbl_F007.Name = "olbl_F007"
        Me.olbl_F007.Style = "text-align: center; font-size: 8.5pt; font-family: 'ＭＳ ゴシック'; vertical-align: m" & _
            "iddle; "
        Me.olbl_F007.Text = "代"
        Me.olbl_F007.Top = 0.5236221!
        Me.olbl_F007.Width = 0.5511811!
        '
        'olbl_F008
        '
        Me.olbl_F008.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_F008.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F008.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_F008.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F008.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_F008.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F008.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_F008.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F008.Height = 0.1574803!
        Me.olbl_F008.HyperLink = Nothing
        Me.olbl_F008.Left = 3.102362!
        Me.olbl_F008.MultiLine = False
        Me.olbl_F008.Name = "olbl_F008"
        Me.olbl_F008.Style = "text-align: center; font-size: 8.5pt; font-family: 'ＭＳ ゴシック'; vertical-align: m" & _
            "iddle; "
        Me.olbl_F008.Text = "代"
        Me.olbl_F008.Top = 0.5236221!
        Me.olbl_F008.Width = 0.5511811!
        '
        'olbl_F014
        '
        Me.olbl_F014.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_F014.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F014.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_F014.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F014.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_F014.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F014.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_F014.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F014.Height = 0.1771654!
        Me.olbl_F014.Left = 1.641732!
        Me.olbl_F014.Name = "olbl_F014"
        Me.olbl_F014.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.olbl_F014.Style = GrapeCity.ActiveReports.SectionReportModel.ShapeType.Ellipse
        Me.olbl_F014.Top = 0.511811!
        Me.olbl_F014.Width = 0.1771654!
        '
        'olbl_F015
        '
        Me.olbl_F015.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_F015.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F015.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_F015.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F015.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_F015.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F015.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_F015.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F015.Height = 0.1771654!
        Me.olbl_F015.Left = 3.287402!
        Me.olbl_F015.Name = "olbl_F015"
        Me.olbl_F015.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.olbl_F015.Style = GrapeCity.ActiveReports.SectionReportModel.ShapeType.Ellipse
        Me.olbl_F015.Top = 0.511811!
        Me.olbl_F015.Width = 0.1771654!
        '
        'olbl_F016
        '
        Me.olbl_F016.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_F016.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F016.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_F016.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F016.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_F016.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F016.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_F016.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F016.Height = 0.1771654!
        Me.olbl_F016.Left = 6.594488!
        Me.olbl_F016.Name = "olbl_F016"
        Me.olbl_F016.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(CType(9.999999!, Single))
        Me.olbl_F016.Style = GrapeCity.ActiveReports.SectionReportModel.ShapeType.Ellipse
        Me.olbl_F016.Top = 0.511811!
        Me.olbl_F016.Width = 0.1771654!
        '
        'olbl_F009
        '
        Me.olbl_F009.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_F009.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F009.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_F009.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F009.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_F009.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F009.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_F009.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_F009.Height = 0.1574803!
        Me.olbl_F009.HyperLink = Nothing
        Me.olbl_F009.Left = 6.409449!
        Me.olbl_F009.MultiLine = False
        Me.olbl_F009.Name = "olbl_F009"
        Me.olbl_F009.Style = "text-align: center; font-size: 8.5pt; font-family: 'ＭＳ ゴシック'; vertical-align: m" & _
            "iddle; "
        Me.olbl_F009.Text = "主"
        Me.olbl_F009.Top = 0.5236221!
        Me.olbl_F009.Width = 0.5511811!
        '
        'AR_TU004
        '
        Me.PageSettings.Margins.Bottom = 0.39375!
        Me.PageSettings.Margins.Left = 0.39375!
        Me.PageSettings.Margins.Right = 0.0!
        Me.PageSettings.Margins.Top = 0.39375!
        Me.PageSettings.PaperHeight = 11.69!
        Me.PageSettings.PaperWidth = 8.27!
        Me.PrintWidth = 7.529528!
        Me.ScriptLanguage = "VB.NET"
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule(resources.GetString("$this.StyleSheet"), "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: 'inherit'; font-style: inherit; font-variant: inherit; font-weight: b" & _
                    "old; font-size: 16pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: 'Times New Roman'; font-style: italic; font-variant: inherit; font-w" & _
                    "eight: bold; font-size: 14pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: 'inherit'; font-style: inherit; font-variant: inherit; font-weight: b" & _
                    "old; font-size: 13pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading3", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("", "Heading4", "Normal"))
        CType(Me.olbl_D001, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_D002, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_D003, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_D004, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_D005, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_D006, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_D007, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_D008, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Shiten, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_KaisyaCD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Syurui, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Date, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Kensu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Kingaku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_KozaNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Kamoku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_D009, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_SendDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Shikibetsu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Title, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_H005, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_PrintDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_TitleSub, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_H007, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_H003, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_H004, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.oimg_H001, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_H008, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_H009, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_H010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_ReportId, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_F006, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_F001, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_F002, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_F004, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_F005, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_F010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_F011, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_F012, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_F003, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_F007, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_F008, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_F009, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
End Class
