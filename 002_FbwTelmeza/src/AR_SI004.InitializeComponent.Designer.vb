Partial Public Class AR_SI004
    Inherits GrapeCity.ActiveReports.SectionReport

    'メモ: 以下のプロシージャは ActiveReports デザイナで必要です。
    'Windows フォーム デザイナを使用して修正できます。  
    'コード エディタを使用して修正しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AR_SI004))
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.Line15 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line17 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line18 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line20 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line23 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line24 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.otxt_Shitei_No = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.otxt_S_Cord = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.otxt_S_Name_Kana = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.olbl_S_Cord = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.olbl_S_Name = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.olbl_Idou = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.olbl_Shitei_No = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.otxt_Sum_kensuu = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.otxt_Sum_Zeigaku = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.olbl_Sum_kensuu2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.olbl_Sum_Zeigaku2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.otxt_T_Kennsuu = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.otxt_K_Kensuu = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.otxt_K_Zeigaku = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.olbl_K_Kensuu = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.olbl_K_Zeigaku = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.olbl_T_Zeigaku = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.olbl_T_Kennsuu = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.otxt_S_Zei = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.otxt_Jinin = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.otxt_Shiharai = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.olbl_Jinin = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.olbl_Shiharai = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.olbl_S_Zei = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.olbl_D_Zei = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.otxt_Idou = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.otxt_D_Zei = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.otxt_T_Zeigaku = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.olbl_S_Jyouhou = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.olbl_Title = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.olbl_001 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.olbl_PrintDate = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.otxt_CurPage = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.otxt_TotalPage = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.olbl_PageCount = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.olbl_Jyuusyo = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.olbl_N_Itaku_Name = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.olbl_Corp_Cord = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.olbl_N_Tuki = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.otxt_Jyuusyo_Kana = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.otxt_Itaku_Name_Kana = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.otxt_Corp_Cord = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.otxt_N_Tuki = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line3 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line4 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line7 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line12 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line13 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.olbl_Sum_KZ = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.olbl_Uchiwake = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.olbl_T_Meisai = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.olbl_N_Kigen = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.otxt_N_Kigen = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.Line25 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line26 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line27 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line28 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.olbl_Sum_Jyouhou = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.olbl_K_Kensuu2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.otxt_K_Kensuu2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.olbl_T_Kensuu2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.olbl_Sum_Kensuu3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.otxt_T_Kensuu2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.otxt_Sum_Kensuu2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.olbl_K_Zeigaku2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.otxt_K_Zeigaku2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.olbl_T_Zeigaku2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label30 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.otxt_T_Zeigaku2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.otxt_Sum_Zeigaku2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.olbl_Sum_Zeigaku3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.olbl_M_Kensuu = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.otxt_M_Kensuu = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.GroupHeaderDmy = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.GroupFooterDmy = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        Me.olbl_PrintEnd = New GrapeCity.ActiveReports.SectionReportModel.Label()
        CType(Me.otxt_Shitei_No, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_S_Cord, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_S_Name_Kana, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_S_Cord, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_S_Name, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Idou, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Shitei_No, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Sum_kensuu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Sum_Zeigaku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Sum_kensuu2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Sum_Zeigaku2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_T_Kennsuu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_K_Kensuu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_K_Zeigaku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_K_Kensuu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_K_Zeigaku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_T_Zeigaku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_T_Kennsuu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_S_Zei, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Jinin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Shiharai, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Jinin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Shiharai, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_S_Zei, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_D_Zei, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Idou, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_D_Zei, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_T_Zeigaku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_S_Jyouhou, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Title, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_001, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_PrintDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_CurPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_TotalPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_PageCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Jyuusyo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_N_Itaku_Name, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Corp_Cord, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_N_Tuki, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Jyuusyo_Kana, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Itaku_Name_Kana, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Corp_Cord, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_N_Tuki, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Sum_KZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Uchiwake, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_T_Meisai, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_N_Kigen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_N_Kigen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Sum_Jyouhou, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_K_Kensuu2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_K_Kensuu2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_T_Kensuu2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Sum_Kensuu3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_T_Kensuu2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Sum_Kensuu2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_K_Zeigaku2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_K_Zeigaku2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_T_Zeigaku2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_T_Zeigaku2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Sum_Zeigaku2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Sum_Zeigaku3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_M_Kensuu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_M_Kensuu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_PrintEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.CanGrow = False
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Line15, Me.Line17, Me.Line18, Me.Line20, Me.Line23, Me.Line24, Me.otxt_Shitei_No, Me.otxt_S_Cord, Me.otxt_S_Name_Kana, Me.olbl_S_Cord, Me.olbl_S_Name, Me.olbl_Idou, Me.olbl_Shitei_No, Me.otxt_Sum_kensuu, Me.otxt_Sum_Zeigaku, Me.olbl_Sum_kensuu2, Me.olbl_Sum_Zeigaku2, Me.otxt_T_Kennsuu, Me.otxt_K_Kensuu, Me.otxt_K_Zeigaku, Me.olbl_K_Kensuu, Me.olbl_K_Zeigaku, Me.olbl_T_Zeigaku, Me.olbl_T_Kennsuu, Me.otxt_S_Zei, Me.otxt_Jinin, Me.otxt_Shiharai, Me.olbl_Jinin, Me.olbl_Shiharai, Me.olbl_S_Zei, Me.olbl_D_Zei, Me.otxt_Idou, Me.otxt_D_Zei, Me.otxt_T_Zeigaku})
        Me.Detail.Height = 0.672!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'Line15
        '
        Me.Line15.Border.BottomColor = System.Drawing.Color.Black
        Me.Line15.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line15.Border.LeftColor = System.Drawing.Color.Black
        Me.Line15.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line15.Border.RightColor = System.Drawing.Color.Black
        Me.Line15.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line15.Border.TopColor = System.Drawing.Color.Black
        Me.Line15.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line15.Height = 0.6694444!
        Me.Line15.Left = 0.03958333!
        Me.Line15.LineWeight = 1.0!
        Me.Line15.Name = "Line15"
        Me.Line15.Top = 0.0!
        Me.Line15.Width = 0.0!
        Me.Line15.X1 = 0.03958333!
        Me.Line15.X2 = 0.03958333!
        Me.Line15.Y1 = 0.0!
        Me.Line15.Y2 = 0.6694444!
        '
        'Line17
        '
        Me.Line17.Border.BottomColor = System.Drawing.Color.Black
        Me.Line17.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line17.Border.LeftColor = System.Drawing.Color.Black
        Me.Line17.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line17.Border.RightColor = System.Drawing.Color.Black
        Me.Line17.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line17.Border.TopColor = System.Drawing.Color.Black
        Me.Line17.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line17.Height = 0.6694444!
        Me.Line17.Left = 2.559028!
        Me.Line17.LineWeight = 1.0!
        Me.Line17.Name = "Line17"
        Me.Line17.Top = 0.0!
        Me.Line17.Width = 0.0!
        Me.Line17.X1 = 2.559028!
        Me.Line17.X2 = 2.559028!
        Me.Line17.Y1 = 0.0!
        Me.Line17.Y2 = 0.6694444!
        '
        'Line18
        '
        Me.Line18.Border.BottomColor = System.Drawing.Color.Black
        Me.Line18.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line18.Border.LeftColor = System.Drawing.Color.Black
        Me.Line18.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line18.Border.RightColor = System.Drawing.Color.Black
        Me.Line18.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line18.Border.TopColor = System.Drawing.Color.Black
        Me.Line18.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line18.Height = 0.6694444!
        Me.Line18.Left = 5.078472!
        Me.Line18.LineWeight = 1.0!
        Me.Line18.Name = "Line18"
        Me.Line18.Top = 0.0!
        Me.Line18.Width = 0.0!
        Me.Line18.X1 = 5.078472!
        Me.Line18.X2 = 5.078472!
        Me.Line18.Y1 = 0.0!
        Me.Line18.Y2 = 0.6694444!
        '
        'Line20
        '
        Me.Line20.Border.BottomColor = System.Drawing.Color.Black
        Me.Line20.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line20.Border.LeftColor = System.Drawing.Color.Black
        Me.Line20.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line20.Border.RightColor = System.Drawing.Color.Black
        Me.Line20.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line20.Border.TopColor = System.Drawing.Color.Black
        Me.Line20.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line20.Height = 0.6694444!
        Me.Line20.Left = 7.598611!
        Me.Line20.LineWeight = 1.0!
        Me.Line20.Name = "Line20"
        Me.Line20.Top = 0.0!
        Me.Line20.Width = 0.0!
        Me.Line20.X1 = 7.598611!
        Me.Line20.X2 = 7.598611!
        Me.Line20.Y1 = 0.0!
        Me.Line20.Y2 = 0.6694444!
        '
        'Line23
        '
        Me.Line23.Border.BottomColor = System.Drawing.Color.Black
        Me.Line23.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line23.Border.LeftColor = System.Drawing.Color.Black
        Me.Line23.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line23.Border.RightColor = System.Drawing.Color.Black
        Me.Line23.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line23.Border.TopColor = System.Drawing.Color.Black
        Me.Line23.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line23.Height = 0.6694444!
        Me.Line23.Left = 10.11806!
        Me.Line23.LineWeight = 1.0!
        Me.Line23.Name = "Line23"
        Me.Line23.Top = 0.0!
        Me.Line23.Width = 0.0!
        Me.Line23.X1 = 10.11806!
        Me.Line23.X2 = 10.11806!
        Me.Line23.Y1 = 0.0!
        Me.Line23.Y2 = 0.6694444!
        '
        'Line24
        '
        Me.Line24.Border.BottomColor = System.Drawing.Color.Black
        Me.Line24.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line24.Border.LeftColor = System.Drawing.Color.Black
        Me.Line24.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line24.Border.RightColor = System.Drawing.Color.Black
        Me.Line24.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line24.Border.TopColor = System.Drawing.Color.Black
        Me.Line24.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line24.Height = 0.0!
        Me.Line24.Left = 0.03958333!
        Me.Line24.LineWeight = 1.0!
        Me.Line24.Name = "Line24"
        Me.Line24.Top = 0.6694444!
        Me.Line24.Width = 10.07848!
        Me.Line24.X1 = 0.03958333!
        Me.Line24.X2 = 10.11806!
        Me.Line24.Y1 = 0.6694444!
        Me.Line24.Y2 = 0.6694444!
        '
        'otxt_Shitei_No
        '
        Me.otxt_Shitei_No.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_Shitei_No.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Shitei_No.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_Shitei_No.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Shitei_No.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_Shitei_No.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Shitei_No.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_Shitei_No.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Shitei_No.CanGrow = False
        Me.otxt_Shitei_No.Height = 0.1965278!
        Me.otxt_Shitei_No.Left = 1.102083!
        Me.otxt_Shitei_No.MultiLine = False
        Me.otxt_Shitei_No.Name = "otxt_Shitei_No"
        Me.otxt_Shitei_No.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; white-space: nowrap; vertical-align: mi" & _
    "ddle; "
        Me.otxt_Shitei_No.Text = "00000000000000000001"
        Me.otxt_Shitei_No.Top = 0.3152778!
        Me.otxt_Shitei_No.Width = 1.417361!
        '
        'otxt_S_Cord
        '
        Me.otxt_S_Cord.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_S_Cord.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_S_Cord.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_S_Cord.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_S_Cord.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_S_Cord.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_S_Cord.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_S_Cord.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_S_Cord.CanGrow = False
        Me.otxt_S_Cord.Height = 0.1965278!
        Me.otxt_S_Cord.Left = 1.102083!
        Me.otxt_S_Cord.MultiLine = False
        Me.otxt_S_Cord.Name = "otxt_S_Cord"
        Me.otxt_S_Cord.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; white-space: nowrap; vertical-align: mi" & _
    "ddle; "
        Me.otxt_S_Cord.Text = "ﾃｽﾄ"
        Me.otxt_S_Cord.Top = 0.0!
        Me.otxt_S_Cord.Width = 1.417361!
        '
        'otxt_S_Name_Kana
        '
        Me.otxt_S_Name_Kana.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_S_Name_Kana.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_S_Name_Kana.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_S_Name_Kana.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_S_Name_Kana.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_S_Name_Kana.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_S_Name_Kana.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_S_Name_Kana.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_S_Name_Kana.CanGrow = False
        Me.otxt_S_Name_Kana.Height = 0.1965278!
        Me.otxt_S_Name_Kana.Left = 1.102083!
        Me.otxt_S_Name_Kana.MultiLine = False
        Me.otxt_S_Name_Kana.Name = "otxt_S_Name_Kana"
        Me.otxt_S_Name_Kana.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; white-space: nowrap; vertical-align: mi" & _
    "ddle; "
        Me.otxt_S_Name_Kana.Text = "てすと"
        Me.otxt_S_Name_Kana.Top = 0.1576389!
        Me.otxt_S_Name_Kana.Width = 1.417361!
        '
        'olbl_S_Cord
        '
        Me.olbl_S_Cord.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_S_Cord.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_S_Cord.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_S_Cord.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_S_Cord.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_S_Cord.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_S_Cord.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_S_Cord.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_S_Cord.Height = 0.1965278!
        Me.olbl_S_Cord.HyperLink = Nothing
        Me.olbl_S_Cord.Left = 0.07847222!
        Me.olbl_S_Cord.Name = "olbl_S_Cord"
        Me.olbl_S_Cord.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; vertical-align: m" & _
    "iddle; "
        Me.olbl_S_Cord.Text = "市町村コード"
        Me.olbl_S_Cord.Top = 0.0!
        Me.olbl_S_Cord.Width = 0.9055555!
        '
        'olbl_S_Name
        '
        Me.olbl_S_Name.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_S_Name.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_S_Name.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_S_Name.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_S_Name.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_S_Name.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_S_Name.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_S_Name.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_S_Name.Height = 0.1965278!
        Me.olbl_S_Name.HyperLink = Nothing
        Me.olbl_S_Name.Left = 0.07847222!
        Me.olbl_S_Name.Name = "olbl_S_Name"
        Me.olbl_S_Name.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; vertical-align: m" & _
    "iddle; "
        Me.olbl_S_Name.Text = "市町村名"
        Me.olbl_S_Name.Top = 0.1576389!
        Me.olbl_S_Name.Width = 0.9055555!
        '
        'olbl_Idou
        '
        Me.olbl_Idou.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_Idou.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Idou.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_Idou.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Idou.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_Idou.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Idou.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_Idou.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Idou.Height = 0.1972222!
        Me.olbl_Idou.HyperLink = Nothing
        Me.olbl_Idou.Left = 0.07847222!
        Me.olbl_Idou.Name = "olbl_Idou"
        Me.olbl_Idou.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; vertical-align: m" & _
    "iddle; "
        Me.olbl_Idou.Text = "異動"
        Me.olbl_Idou.Top = 0.4722222!
        Me.olbl_Idou.Width = 0.9055555!
        '
        'olbl_Shitei_No
        '
        Me.olbl_Shitei_No.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_Shitei_No.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Shitei_No.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_Shitei_No.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Shitei_No.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_Shitei_No.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Shitei_No.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_Shitei_No.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Shitei_No.Height = 0.1965278!
        Me.olbl_Shitei_No.HyperLink = Nothing
        Me.olbl_Shitei_No.Left = 0.07847222!
        Me.olbl_Shitei_No.Name = "olbl_Shitei_No"
        Me.olbl_Shitei_No.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; vertical-align: m" & _
    "iddle; "
        Me.olbl_Shitei_No.Text = "指定番号"
        Me.olbl_Shitei_No.Top = 0.3152778!
        Me.olbl_Shitei_No.Width = 0.9055555!
        '
        'otxt_Sum_kensuu
        '
        Me.otxt_Sum_kensuu.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_Sum_kensuu.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Sum_kensuu.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_Sum_kensuu.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Sum_kensuu.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_Sum_kensuu.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Sum_kensuu.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_Sum_kensuu.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Sum_kensuu.CanGrow = False
        Me.otxt_Sum_kensuu.Height = 0.1965278!
        Me.otxt_Sum_kensuu.Left = 3.268055!
        Me.otxt_Sum_kensuu.MultiLine = False
        Me.otxt_Sum_kensuu.Name = "otxt_Sum_kensuu"
        Me.otxt_Sum_kensuu.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; white-space: now" & _
    "rap; vertical-align: middle; "
        Me.otxt_Sum_kensuu.Text = "ﾃｽﾄ"
        Me.otxt_Sum_kensuu.Top = 0.0!
        Me.otxt_Sum_kensuu.Width = 1.771528!
        '
        'otxt_Sum_Zeigaku
        '
        Me.otxt_Sum_Zeigaku.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_Sum_Zeigaku.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Sum_Zeigaku.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_Sum_Zeigaku.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Sum_Zeigaku.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_Sum_Zeigaku.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Sum_Zeigaku.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_Sum_Zeigaku.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Sum_Zeigaku.CanGrow = False
        Me.otxt_Sum_Zeigaku.Height = 0.1965278!
        Me.otxt_Sum_Zeigaku.Left = 3.268055!
        Me.otxt_Sum_Zeigaku.MultiLine = False
        Me.otxt_Sum_Zeigaku.Name = "otxt_Sum_Zeigaku"
        Me.otxt_Sum_Zeigaku.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; white-space: now" & _
    "rap; vertical-align: middle; "
        Me.otxt_Sum_Zeigaku.Text = "てすと"
        Me.otxt_Sum_Zeigaku.Top = 0.1576389!
        Me.otxt_Sum_Zeigaku.Width = 1.771528!
        '
        'olbl_Sum_kensuu2
        '
        Me.olbl_Sum_kensuu2.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_Sum_kensuu2.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Sum_kensuu2.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_Sum_kensuu2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Sum_kensuu2.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_Sum_kensuu2.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Sum_kensuu2.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_Sum_kensuu2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Sum_kensuu2.Height = 0.1965278!
        Me.olbl_Sum_kensuu2.HyperLink = Nothing
        Me.olbl_Sum_kensuu2.Left = 2.598611!
        Me.olbl_Sum_kensuu2.Name = "olbl_Sum_kensuu2"
        Me.olbl_Sum_kensuu2.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; vertical-align: middle; "
        Me.olbl_Sum_kensuu2.Text = "合計件数"
        Me.olbl_Sum_kensuu2.Top = 0.0!
        Me.olbl_Sum_kensuu2.Width = 0.6298611!
        '
        'olbl_Sum_Zeigaku2
        '
        Me.olbl_Sum_Zeigaku2.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_Sum_Zeigaku2.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Sum_Zeigaku2.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_Sum_Zeigaku2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Sum_Zeigaku2.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_Sum_Zeigaku2.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Sum_Zeigaku2.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_Sum_Zeigaku2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Sum_Zeigaku2.Height = 0.1965278!
        Me.olbl_Sum_Zeigaku2.HyperLink = Nothing
        Me.olbl_Sum_Zeigaku2.Left = 2.598611!
        Me.olbl_Sum_Zeigaku2.Name = "olbl_Sum_Zeigaku2"
        Me.olbl_Sum_Zeigaku2.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; vertical-align: middle; "
        Me.olbl_Sum_Zeigaku2.Text = "合計税額"
        Me.olbl_Sum_Zeigaku2.Top = 0.1576389!
        Me.olbl_Sum_Zeigaku2.Width = 0.6298611!
        '
        'otxt_T_Kennsuu
        '
        Me.otxt_T_Kennsuu.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_T_Kennsuu.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_T_Kennsuu.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_T_Kennsuu.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_T_Kennsuu.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_T_Kennsuu.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_T_Kennsuu.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_T_Kennsuu.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_T_Kennsuu.CanGrow = False
        Me.otxt_T_Kennsuu.Height = 0.1965278!
        Me.otxt_T_Kennsuu.Left = 5.945139!
        Me.otxt_T_Kennsuu.MultiLine = False
        Me.otxt_T_Kennsuu.Name = "otxt_T_Kennsuu"
        Me.otxt_T_Kennsuu.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; white-space: now" & _
    "rap; vertical-align: middle; "
        Me.otxt_T_Kennsuu.Text = "00000000000000000001"
        Me.otxt_T_Kennsuu.Top = 0.3152778!
        Me.otxt_T_Kennsuu.Width = 1.613889!
        '
        'otxt_K_Kensuu
        '
        Me.otxt_K_Kensuu.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_K_Kensuu.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_K_Kensuu.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_K_Kensuu.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_K_Kensuu.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_K_Kensuu.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_K_Kensuu.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_K_Kensuu.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_K_Kensuu.CanGrow = False
        Me.otxt_K_Kensuu.Height = 0.1965278!
        Me.otxt_K_Kensuu.Left = 5.945139!
        Me.otxt_K_Kensuu.MultiLine = False
        Me.otxt_K_Kensuu.Name = "otxt_K_Kensuu"
        Me.otxt_K_Kensuu.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; white-space: now" & _
    "rap; vertical-align: middle; "
        Me.otxt_K_Kensuu.Text = "ﾃｽﾄ"
        Me.otxt_K_Kensuu.Top = 0.0!
        Me.otxt_K_Kensuu.Width = 1.613889!
        '
        'otxt_K_Zeigaku
        '
        Me.otxt_K_Zeigaku.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_K_Zeigaku.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_K_Zeigaku.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_K_Zeigaku.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_K_Zeigaku.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_K_Zeigaku.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_K_Zeigaku.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_K_Zeigaku.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_K_Zeigaku.CanGrow = False
        Me.otxt_K_Zeigaku.Height = 0.1965278!
        Me.otxt_K_Zeigaku.Left = 5.945139!
        Me.otxt_K_Zeigaku.MultiLine = False
        Me.otxt_K_Zeigaku.Name = "otxt_K_Zeigaku"
        Me.otxt_K_Zeigaku.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; white-space: now" & _
    "rap; vertical-align: middle; "
        Me.otxt_K_Zeigaku.Text = "てすと"
        Me.otxt_K_Zeigaku.Top = 0.1576389!
        Me.otxt_K_Zeigaku.Width = 1.613889!
        '
        'olbl_K_Kensuu
        '
        Me.olbl_K_Kensuu.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_K_Kensuu.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_K_Kensuu.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_K_Kensuu.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_K_Kensuu.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_K_Kensuu.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_K_Kensuu.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_K_Kensuu.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_K_Kensuu.Height = 0.1965278!
        Me.olbl_K_Kensuu.HyperLink = Nothing
        Me.olbl_K_Kensuu.Left = 5.118055!
        Me.olbl_K_Kensuu.Name = "olbl_K_Kensuu"
        Me.olbl_K_Kensuu.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; vertical-align: m" & _
    "iddle; "
        Me.olbl_K_Kensuu.Text = "給与件数"
        Me.olbl_K_Kensuu.Top = 0.0!
        Me.olbl_K_Kensuu.Width = 0.7875!
        '
        'olbl_K_Zeigaku
        '
        Me.olbl_K_Zeigaku.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_K_Zeigaku.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_K_Zeigaku.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_K_Zeigaku.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_K_Zeigaku.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_K_Zeigaku.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_K_Zeigaku.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_K_Zeigaku.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_K_Zeigaku.Height = 0.1965278!
        Me.olbl_K_Zeigaku.HyperLink = Nothing
        Me.olbl_K_Zeigaku.Left = 5.118055!
        Me.olbl_K_Zeigaku.Name = "olbl_K_Zeigaku"
        Me.olbl_K_Zeigaku.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; vertical-align: m" & _
    "iddle; "
        Me.olbl_K_Zeigaku.Text = "給与税額"
        Me.olbl_K_Zeigaku.Top = 0.1576389!
        Me.olbl_K_Zeigaku.Width = 0.7875!
        '
        'olbl_T_Zeigaku
        '
        Me.olbl_T_Zeigaku.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_T_Zeigaku.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_T_Zeigaku.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_T_Zeigaku.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_T_Zeigaku.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_T_Zeigaku.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_T_Zeigaku.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_T_Zeigaku.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_T_Zeigaku.Height = 0.1972222!
        Me.olbl_T_Zeigaku.HyperLink = Nothing
        Me.olbl_T_Zeigaku.Left = 5.118055!
        Me.olbl_T_Zeigaku.Name = "olbl_T_Zeigaku"
        Me.olbl_T_Zeigaku.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; vertical-align: m" & _
    "iddle; "
        Me.olbl_T_Zeigaku.Text = "退職者税額"
        Me.olbl_T_Zeigaku.Top = 0.4722222!
        Me.olbl_T_Zeigaku.Width = 0.7875!
        '
        'olbl_T_Kennsuu
        '
        Me.olbl_T_Kennsuu.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_T_Kennsuu.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_T_Kennsuu.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_T_Kennsuu.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_T_Kennsuu.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_T_Kennsuu.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_T_Kennsuu.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_T_Kennsuu.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_T_Kennsuu.Height = 0.1965278!
        Me.olbl_T_Kennsuu.HyperLink = Nothing
        Me.olbl_T_Kennsuu.Left = 5.118055!
        Me.olbl_T_Kennsuu.Name = "olbl_T_Kennsuu"
        Me.olbl_T_Kennsuu.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; vertical-align: m" & _
    "iddle; "
        Me.olbl_T_Kennsuu.Text = "退職者件数"
        Me.olbl_T_Kennsuu.Top = 0.3152778!
        Me.olbl_T_Kennsuu.Width = 0.7875!
        '
        'otxt_S_Zei
        '
        Me.otxt_S_Zei.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_S_Zei.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_S_Zei.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_S_Zei.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_S_Zei.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_S_Zei.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_S_Zei.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_S_Zei.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_S_Zei.CanGrow = False
        Me.otxt_S_Zei.Height = 0.1965278!
        Me.otxt_S_Zei.Left = 8.464583!
        Me.otxt_S_Zei.MultiLine = False
        Me.otxt_S_Zei.Name = "otxt_S_Zei"
        Me.otxt_S_Zei.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; white-space: now" & _
    "rap; vertical-align: middle; "
        Me.otxt_S_Zei.Text = "00000000000000000001"
        Me.otxt_S_Zei.Top = 0.3152778!
        Me.otxt_S_Zei.Width = 1.613889!
        '
        'otxt_Jinin
        '
        Me.otxt_Jinin.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_Jinin.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Jinin.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_Jinin.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Jinin.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_Jinin.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Jinin.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_Jinin.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Jinin.CanGrow = False
        Me.otxt_Jinin.Height = 0.1965278!
        Me.otxt_Jinin.Left = 8.464583!
        Me.otxt_Jinin.MultiLine = False
        Me.otxt_Jinin.Name = "otxt_Jinin"
        Me.otxt_Jinin.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; white-space: now" & _
    "rap; vertical-align: middle; "
        Me.otxt_Jinin.Text = "ﾃｽﾄ"
        Me.otxt_Jinin.Top = 0.0!
        Me.otxt_Jinin.Width = 1.613889!
        '
        'otxt_Shiharai
        '
        Me.otxt_Shiharai.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_Shiharai.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Shiharai.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_Shiharai.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Shiharai.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_Shiharai.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Shiharai.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_Shiharai.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Shiharai.CanGrow = False
        Me.otxt_Shiharai.Height = 0.1965278!
        Me.otxt_Shiharai.Left = 8.464583!
        Me.otxt_Shiharai.MultiLine = False
        Me.otxt_Shiharai.Name = "otxt_Shiharai"
        Me.otxt_Shiharai.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; white-space: now" & _
    "rap; vertical-align: middle; "
        Me.otxt_Shiharai.Text = "てすと"
        Me.otxt_Shiharai.Top = 0.1576389!
        Me.otxt_Shiharai.Width = 1.613889!
        '
        'olbl_Jinin
        '
        Me.olbl_Jinin.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_Jinin.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Jinin.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_Jinin.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Jinin.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_Jinin.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Jinin.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_Jinin.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Jinin.Height = 0.1965278!
        Me.olbl_Jinin.HyperLink = Nothing
        Me.olbl_Jinin.Left = 7.6375!
        Me.olbl_Jinin.Name = "olbl_Jinin"
        Me.olbl_Jinin.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; vertical-align: m" & _
    "iddle; "
        Me.olbl_Jinin.Text = "人員"
        Me.olbl_Jinin.Top = 0.0!
        Me.olbl_Jinin.Width = 0.7486111!
        '
        'olbl_Shiharai
        '
        Me.olbl_Shiharai.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_Shiharai.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Shiharai.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_Shiharai.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Shiharai.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_Shiharai.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Shiharai.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_Shiharai.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Shiharai.Height = 0.1965278!
        Me.olbl_Shiharai.HyperLink = Nothing
        Me.olbl_Shiharai.Left = 7.6375!
        Me.olbl_Shiharai.Name = "olbl_Shiharai"
        Me.olbl_Shiharai.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; vertical-align: m" & _
    "iddle; "
        Me.olbl_Shiharai.Text = "支払金額"
        Me.olbl_Shiharai.Top = 0.1576389!
        Me.olbl_Shiharai.Width = 0.7486111!
        '
        'olbl_S_Zei
        '
        Me.olbl_S_Zei.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_S_Zei.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_S_Zei.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_S_Zei.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_S_Zei.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_S_Zei.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_S_Zei.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_S_Zei.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_S_Zei.Height = 0.1965278!
        Me.olbl_S_Zei.HyperLink = Nothing
        Me.olbl_S_Zei.Left = 7.6375!
        Me.olbl_S_Zei.Name = "olbl_S_Zei"
        Me.olbl_S_Zei.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; vertical-align: m" & _
    "iddle; "
        Me.olbl_S_Zei.Text = "市町村民税"
        Me.olbl_S_Zei.Top = 0.3152778!
        Me.olbl_S_Zei.Width = 0.7486111!
        '
        'olbl_D_Zei
        '
        Me.olbl_D_Zei.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_D_Zei.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_D_Zei.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_D_Zei.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_D_Zei.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_D_Zei.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_D_Zei.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_D_Zei.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_D_Zei.Height = 0.1972222!
        Me.olbl_D_Zei.HyperLink = Nothing
        Me.olbl_D_Zei.Left = 7.6375!
        Me.olbl_D_Zei.Name = "olbl_D_Zei"
        Me.olbl_D_Zei.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; vertical-align: m" & _
    "iddle; "
        Me.olbl_D_Zei.Text = "道府県民税"
        Me.olbl_D_Zei.Top = 0.4722222!
        Me.olbl_D_Zei.Width = 0.7486111!
        '
        'otxt_Idou
        '
        Me.otxt_Idou.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_Idou.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Idou.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_Idou.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Idou.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_Idou.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Idou.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_Idou.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Idou.CanGrow = False
        Me.otxt_Idou.Height = 0.1972222!
        Me.otxt_Idou.Left = 1.102083!
        Me.otxt_Idou.MultiLine = False
        Me.otxt_Idou.Name = "otxt_Idou"
        Me.otxt_Idou.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; white-space: nowrap; vertical-align: " & _
    "middle; "
        Me.otxt_Idou.Text = "00000000000000000001"
        Me.otxt_Idou.Top = 0.4722222!
        Me.otxt_Idou.Width = 1.417361!
        '
        'otxt_D_Zei
        '
        Me.otxt_D_Zei.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_D_Zei.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_D_Zei.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_D_Zei.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_D_Zei.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_D_Zei.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_D_Zei.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_D_Zei.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_D_Zei.CanGrow = False
        Me.otxt_D_Zei.Height = 0.1972222!
        Me.otxt_D_Zei.Left = 8.464583!
        Me.otxt_D_Zei.MultiLine = False
        Me.otxt_D_Zei.Name = "otxt_D_Zei"
        Me.otxt_D_Zei.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; white-space: now" & _
    "rap; vertical-align: middle; "
        Me.otxt_D_Zei.Text = "00000000000000000001"
        Me.otxt_D_Zei.Top = 0.4722222!
        Me.otxt_D_Zei.Width = 1.613889!
        '
        'otxt_T_Zeigaku
        '
        Me.otxt_T_Zeigaku.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_T_Zeigaku.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_T_Zeigaku.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_T_Zeigaku.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_T_Zeigaku.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_T_Zeigaku.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_T_Zeigaku.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_T_Zeigaku.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_T_Zeigaku.CanGrow = False
        Me.otxt_T_Zeigaku.Height = 0.1972222!
        Me.otxt_T_Zeigaku.Left = 5.945139!
        Me.otxt_T_Zeigaku.MultiLine = False
        Me.otxt_T_Zeigaku.Name = "otxt_T_Zeigaku"
        Me.otxt_T_Zeigaku.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; white-space: now" & _
    "rap; vertical-align: middle; "
        Me.otxt_T_Zeigaku.Text = "00000000000000000001"
        Me.otxt_T_Zeigaku.Top = 0.4722222!
        Me.otxt_T_Zeigaku.Width = 1.613889!
        '
        'PageHeader
        '
        Me.PageHeader.CanGrow = False
        Me.PageHeader.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.olbl_S_Jyouhou, Me.olbl_Title, Me.olbl_001, Me.olbl_PrintDate, Me.otxt_CurPage, Me.otxt_TotalPage, Me.olbl_PageCount, Me.olbl_Jyuusyo, Me.olbl_N_Itaku_Name, Me.olbl_Corp_Cord, Me.olbl_N_Tuki, Me.otxt_Jyuusyo_Kana, Me.otxt_Itaku_Name_Kana, Me.otxt_Corp_Cord, Me.otxt_N_Tuki, Me.Line1, Me.Line2, Me.Line3, Me.Line4, Me.Line7, Me.Line12, Me.Line13, Me.olbl_Sum_KZ, Me.olbl_Uchiwake, Me.olbl_T_Meisai, Me.olbl_N_Kigen, Me.otxt_N_Kigen})
        Me.PageHeader.Height = 1.54!
        Me.PageHeader.Name = "PageHeader"
        '
        'olbl_S_Jyouhou
        '
        Me.olbl_S_Jyouhou.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_S_Jyouhou.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_S_Jyouhou.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_S_Jyouhou.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_S_Jyouhou.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_S_Jyouhou.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_S_Jyouhou.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_S_Jyouhou.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_S_Jyouhou.Height = 0.1972222!
        Me.olbl_S_Jyouhou.HyperLink = Nothing
        Me.olbl_S_Jyouhou.Left = 0.07847222!
        Me.olbl_S_Jyouhou.Name = "olbl_S_Jyouhou"
        Me.olbl_S_Jyouhou.Style = "ddo-char-set: 1; text-align: center; font-family: 'ＭＳ ゴシック'; vertical-align: " & _
    "middle; "
        Me.olbl_S_Jyouhou.Text = "市町村情報"
        Me.olbl_S_Jyouhou.Top = 1.259722!
        Me.olbl_S_Jyouhou.Width = 2.440972!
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
        Me.olbl_Title.Left = 1.18125!
        Me.olbl_Title.MultiLine = False
        Me.olbl_Title.Name = "olbl_Title"
        Me.olbl_Title.Style = "text-align: center; font-weight: bold; font-size: 14pt; font-family: 'ＭＳ ゴシック'" & _
    "; "
        Me.olbl_Title.Text = "送信内容照会 ＜個人地方税＞　（全明細）"
        Me.olbl_Title.Top = 0.0!
        Me.olbl_Title.Width = 8.149305!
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
        Me.olbl_001.Left = 7.204861!
        Me.olbl_001.MultiLine = False
        Me.olbl_001.Name = "olbl_001"
        Me.olbl_001.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; vertical-align: middle; "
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
        Me.olbl_PrintDate.Left = 7.992361!
        Me.olbl_PrintDate.MultiLine = False
        Me.olbl_PrintDate.Name = "olbl_PrintDate"
        Me.olbl_PrintDate.Style = "font-family: 'ＭＳ ゴシック'; vertical-align: middle; "
        Me.olbl_PrintDate.Text = "<作成日時>"
        Me.olbl_PrintDate.Top = 0.2361111!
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
        Me.otxt_CurPage.Left = 8.976389!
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
        Me.otxt_TotalPage.Left = 9.488194!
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
        Me.olbl_PageCount.Left = 9.172916!
        Me.olbl_PageCount.MultiLine = False
        Me.olbl_PageCount.Name = "olbl_PageCount"
        Me.olbl_PageCount.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; vertical-align: middle; "
        Me.olbl_PageCount.Text = "9999/9999頁"
        Me.olbl_PageCount.Top = 0.2361111!
        Me.olbl_PageCount.Width = 0.9055555!
        '
        'olbl_Jyuusyo
        '
        Me.olbl_Jyuusyo.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_Jyuusyo.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Jyuusyo.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_Jyuusyo.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Jyuusyo.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_Jyuusyo.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Jyuusyo.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_Jyuusyo.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Jyuusyo.Height = 0.1972222!
        Me.olbl_Jyuusyo.HyperLink = Nothing
        Me.olbl_Jyuusyo.Left = 0.03958333!
        Me.olbl_Jyuusyo.Name = "olbl_Jyuusyo"
        Me.olbl_Jyuusyo.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; vertical-align: m" & _
    "iddle; "
        Me.olbl_Jyuusyo.Text = "住所："
        Me.olbl_Jyuusyo.Top = 0.5902778!
        Me.olbl_Jyuusyo.Width = 1.102083!
        '
        'olbl_N_Itaku_Name
        '
        Me.olbl_N_Itaku_Name.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_N_Itaku_Name.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_N_Itaku_Name.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_N_Itaku_Name.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_N_Itaku_Name.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_N_Itaku_Name.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_N_Itaku_Name.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_N_Itaku_Name.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_N_Itaku_Name.Height = 0.1965278!
        Me.olbl_N_Itaku_Name.HyperLink = Nothing
        Me.olbl_N_Itaku_Name.Left = 0.03958333!
        Me.olbl_N_Itaku_Name.Name = "olbl_N_Itaku_Name"
        Me.olbl_N_Itaku_Name.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; vertical-align: m" & _
    "iddle; "
        Me.olbl_N_Itaku_Name.Text = "納付委託者名："
        Me.olbl_N_Itaku_Name.Top = 0.7875!
        Me.olbl_N_Itaku_Name.Width = 1.102083!
        '
        'olbl_Corp_Cord
        '
        Me.olbl_Corp_Cord.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_Corp_Cord.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Corp_Cord.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_Corp_Cord.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Corp_Cord.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_Corp_Cord.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Corp_Cord.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_Corp_Cord.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Corp_Cord.Height = 0.1965278!
        Me.olbl_Corp_Cord.HyperLink = Nothing
        Me.olbl_Corp_Cord.Left = 5.236111!
        Me.olbl_Corp_Cord.Name = "olbl_Corp_Cord"
        Me.olbl_Corp_Cord.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; vertical-align: m" & _
    "iddle; "
        Me.olbl_Corp_Cord.Text = "会社コード："
        Me.olbl_Corp_Cord.Top = 0.7875!
        Me.olbl_Corp_Cord.Width = 0.9451389!
        '
        'olbl_N_Tuki
        '
        Me.olbl_N_Tuki.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_N_Tuki.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_N_Tuki.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_N_Tuki.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_N_Tuki.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_N_Tuki.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_N_Tuki.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_N_Tuki.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_N_Tuki.Height = 0.1972222!
        Me.olbl_N_Tuki.HyperLink = Nothing
        Me.olbl_N_Tuki.Left = 7.165278!
        Me.olbl_N_Tuki.Name = "olbl_N_Tuki"
        Me.olbl_N_Tuki.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; vertical-align: m" & _
    "iddle; "
        Me.olbl_N_Tuki.Text = "納付月："
        Me.olbl_N_Tuki.Top = 0.9840278!
        Me.olbl_N_Tuki.Width = 0.9451389!
        '
        'otxt_Jyuusyo_Kana
        '
        Me.otxt_Jyuusyo_Kana.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_Jyuusyo_Kana.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Jyuusyo_Kana.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_Jyuusyo_Kana.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Jyuusyo_Kana.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_Jyuusyo_Kana.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Jyuusyo_Kana.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_Jyuusyo_Kana.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Jyuusyo_Kana.CanGrow = False
        Me.otxt_Jyuusyo_Kana.Height = 0.1972222!
        Me.otxt_Jyuusyo_Kana.Left = 1.141667!
        Me.otxt_Jyuusyo_Kana.MultiLine = False
        Me.otxt_Jyuusyo_Kana.Name = "otxt_Jyuusyo_Kana"
        Me.otxt_Jyuusyo_Kana.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; white-space: nowrap; vertical-align:" & _
    " middle; "
        Me.otxt_Jyuusyo_Kana.Text = "alvoto"
        Me.otxt_Jyuusyo_Kana.Top = 0.5902778!
        Me.otxt_Jyuusyo_Kana.Width = 3.661806!
        '
        'otxt_Itaku_Name_Kana
        '
        Me.otxt_Itaku_Name_Kana.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_Itaku_Name_Kana.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Itaku_Name_Kana.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_Itaku_Name_Kana.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Itaku_Name_Kana.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_Itaku_Name_Kana.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Itaku_Name_Kana.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_Itaku_Name_Kana.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Itaku_Name_Kana.CanGrow = False
        Me.otxt_Itaku_Name_Kana.Height = 0.1965278!
        Me.otxt_Itaku_Name_Kana.Left = 1.141667!
        Me.otxt_Itaku_Name_Kana.MultiLine = False
        Me.otxt_Itaku_Name_Kana.Name = "otxt_Itaku_Name_Kana"
        Me.otxt_Itaku_Name_Kana.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; white-space: nowrap; vertical-align:" & _
    " middle; "
        Me.otxt_Itaku_Name_Kana.Text = "ﾃｽﾄ"
        Me.otxt_Itaku_Name_Kana.Top = 0.7875!
        Me.otxt_Itaku_Name_Kana.Width = 3.661806!
        '
        'otxt_Corp_Cord
        '
        Me.otxt_Corp_Cord.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_Corp_Cord.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Corp_Cord.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_Corp_Cord.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Corp_Cord.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_Corp_Cord.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Corp_Cord.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_Corp_Cord.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Corp_Cord.CanGrow = False
        Me.otxt_Corp_Cord.Height = 0.1965278!
        Me.otxt_Corp_Cord.Left = 6.18125!
        Me.otxt_Corp_Cord.MultiLine = False
        Me.otxt_Corp_Cord.Name = "otxt_Corp_Cord"
        Me.otxt_Corp_Cord.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; white-space: nowrap; vertical-align:" & _
    " middle; "
        Me.otxt_Corp_Cord.Text = "依頼人コード"
        Me.otxt_Corp_Cord.Top = 0.7875!
        Me.otxt_Corp_Cord.Width = 0.8659722!
        '
        'otxt_N_Tuki
        '
        Me.otxt_N_Tuki.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_N_Tuki.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_N_Tuki.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_N_Tuki.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_N_Tuki.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_N_Tuki.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_N_Tuki.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_N_Tuki.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_N_Tuki.CanGrow = False
        Me.otxt_N_Tuki.Height = 0.1972222!
        Me.otxt_N_Tuki.Left = 8.110416!
        Me.otxt_N_Tuki.MultiLine = False
        Me.otxt_N_Tuki.Name = "otxt_N_Tuki"
        Me.otxt_N_Tuki.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; white-space: nowrap; vertical-align:" & _
    " middle; "
        Me.otxt_N_Tuki.Text = "指定日"
        Me.otxt_N_Tuki.Top = 0.9840278!
        Me.otxt_N_Tuki.Width = 0.5506945!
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
        Me.Line1.Left = 0.03958333!
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 1.18125!
        Me.Line1.Width = 10.07848!
        Me.Line1.X1 = 0.03958333!
        Me.Line1.X2 = 10.11806!
        Me.Line1.Y1 = 1.18125!
        Me.Line1.Y2 = 1.18125!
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
        Me.Line2.Height = 0.354167!
        Me.Line2.Left = 0.03958333!
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 1.18125!
        Me.Line2.Width = 0.0!
        Me.Line2.X1 = 0.03958333!
        Me.Line2.X2 = 0.03958333!
        Me.Line2.Y1 = 1.18125!
        Me.Line2.Y2 = 1.535417!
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
        Me.Line3.Height = 0.354167!
        Me.Line3.Left = 2.559028!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 1.18125!
        Me.Line3.Width = 0.0!
        Me.Line3.X1 = 2.559028!
        Me.Line3.X2 = 2.559028!
        Me.Line3.Y1 = 1.18125!
        Me.Line3.Y2 = 1.535417!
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
        Me.Line4.Height = 0.354167!
        Me.Line4.Left = 5.078472!
        Me.Line4.LineWeight = 1.0!
        Me.Line4.Name = "Line4"
        Me.Line4.Top = 1.18125!
        Me.Line4.Width = 0.0!
        Me.Line4.X1 = 5.078472!
        Me.Line4.X2 = 5.078472!
        Me.Line4.Y1 = 1.18125!
        Me.Line4.Y2 = 1.535417!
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
        Me.Line7.Height = 0.354167!
        Me.Line7.Left = 7.598611!
        Me.Line7.LineWeight = 1.0!
        Me.Line7.Name = "Line7"
        Me.Line7.Top = 1.18125!
        Me.Line7.Width = 0.0!
        Me.Line7.X1 = 7.598611!
        Me.Line7.X2 = 7.598611!
        Me.Line7.Y1 = 1.18125!
        Me.Line7.Y2 = 1.535417!
        '
        'Line12
        '
        Me.Line12.Border.BottomColor = System.Drawing.Color.Black
        Me.Line12.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line12.Border.LeftColor = System.Drawing.Color.Black
        Me.Line12.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line12.Border.RightColor = System.Drawing.Color.Black
        Me.Line12.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line12.Border.TopColor = System.Drawing.Color.Black
        Me.Line12.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line12.Height = 0.354167!
        Me.Line12.Left = 10.11806!
        Me.Line12.LineWeight = 1.0!
        Me.Line12.Name = "Line12"
        Me.Line12.Top = 1.18125!
        Me.Line12.Width = 0.0!
        Me.Line12.X1 = 10.11806!
        Me.Line12.X2 = 10.11806!
        Me.Line12.Y1 = 1.18125!
        Me.Line12.Y2 = 1.535417!
        '
        'Line13
        '
        Me.Line13.Border.BottomColor = System.Drawing.Color.Black
        Me.Line13.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line13.Border.LeftColor = System.Drawing.Color.Black
        Me.Line13.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line13.Border.RightColor = System.Drawing.Color.Black
        Me.Line13.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line13.Border.TopColor = System.Drawing.Color.Black
        Me.Line13.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line13.Height = 0.0!
        Me.Line13.Left = 0.03958333!
        Me.Line13.LineWeight = 1.0!
        Me.Line13.Name = "Line13"
        Me.Line13.Top = 1.535417!
        Me.Line13.Width = 10.07848!
        Me.Line13.X1 = 0.03958333!
        Me.Line13.X2 = 10.11806!
        Me.Line13.Y1 = 1.535417!
        Me.Line13.Y2 = 1.535417!
        '
        'olbl_Sum_KZ
        '
        Me.olbl_Sum_KZ.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_Sum_KZ.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Sum_KZ.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_Sum_KZ.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Sum_KZ.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_Sum_KZ.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Sum_KZ.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_Sum_KZ.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Sum_KZ.Height = 0.1972222!
        Me.olbl_Sum_KZ.HyperLink = Nothing
        Me.olbl_Sum_KZ.Left = 2.6375!
        Me.olbl_Sum_KZ.Name = "olbl_Sum_KZ"
        Me.olbl_Sum_KZ.Style = "ddo-char-set: 1; text-align: center; font-family: 'ＭＳ ゴシック'; vertical-align: " & _
    "middle; "
        Me.olbl_Sum_KZ.Text = "合計件数・税額"
        Me.olbl_Sum_KZ.Top = 1.259722!
        Me.olbl_Sum_KZ.Width = 2.402083!
        '
        'olbl_Uchiwake
        '
        Me.olbl_Uchiwake.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_Uchiwake.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Uchiwake.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_Uchiwake.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Uchiwake.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_Uchiwake.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Uchiwake.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_Uchiwake.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Uchiwake.Height = 0.1972222!
        Me.olbl_Uchiwake.HyperLink = Nothing
        Me.olbl_Uchiwake.Left = 5.157639!
        Me.olbl_Uchiwake.Name = "olbl_Uchiwake"
        Me.olbl_Uchiwake.Style = "ddo-char-set: 1; text-align: center; font-family: 'ＭＳ ゴシック'; vertical-align: " & _
    "middle; "
        Me.olbl_Uchiwake.Text = "内　訳"
        Me.olbl_Uchiwake.Top = 1.259722!
        Me.olbl_Uchiwake.Width = 2.401389!
        '
        'olbl_T_Meisai
        '
        Me.olbl_T_Meisai.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_T_Meisai.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_T_Meisai.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_T_Meisai.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_T_Meisai.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_T_Meisai.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_T_Meisai.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_T_Meisai.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_T_Meisai.Height = 0.1972222!
        Me.olbl_T_Meisai.HyperLink = Nothing
        Me.olbl_T_Meisai.Left = 7.6375!
        Me.olbl_T_Meisai.Name = "olbl_T_Meisai"
        Me.olbl_T_Meisai.Style = "ddo-char-set: 1; text-align: center; font-family: 'ＭＳ ゴシック'; vertical-align: " & _
    "middle; "
        Me.olbl_T_Meisai.Text = "退職者明細"
        Me.olbl_T_Meisai.Top = 1.259722!
        Me.olbl_T_Meisai.Width = 2.440972!
        '
        'olbl_N_Kigen
        '
        Me.olbl_N_Kigen.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_N_Kigen.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_N_Kigen.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_N_Kigen.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_N_Kigen.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_N_Kigen.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_N_Kigen.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_N_Kigen.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_N_Kigen.Height = 0.1972222!
        Me.olbl_N_Kigen.HyperLink = Nothing
        Me.olbl_N_Kigen.Left = 5.236111!
        Me.olbl_N_Kigen.Name = "olbl_N_Kigen"
        Me.olbl_N_Kigen.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; vertical-align: m" & _
    "iddle; "
        Me.olbl_N_Kigen.Text = "納付期限　："
        Me.olbl_N_Kigen.Top = 0.9840278!
        Me.olbl_N_Kigen.Width = 0.9451389!
        '
        'otxt_N_Kigen
        '
        Me.otxt_N_Kigen.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_N_Kigen.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_N_Kigen.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_N_Kigen.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_N_Kigen.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_N_Kigen.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_N_Kigen.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_N_Kigen.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_N_Kigen.CanGrow = False
        Me.otxt_N_Kigen.Height = 0.1972222!
        Me.otxt_N_Kigen.Left = 6.18125!
        Me.otxt_N_Kigen.MultiLine = False
        Me.otxt_N_Kigen.Name = "otxt_N_Kigen"
        Me.otxt_N_Kigen.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; white-space: nowrap; vertical-align:" & _
    " middle; "
        Me.otxt_N_Kigen.Text = "依頼人コード"
        Me.otxt_N_Kigen.Top = 0.9840278!
        Me.otxt_N_Kigen.Width = 0.8659722!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Line25, Me.Line26, Me.Line27, Me.Line28, Me.olbl_Sum_Jyouhou, Me.olbl_K_Kensuu2, Me.otxt_K_Kensuu2, Me.olbl_T_Kensuu2, Me.olbl_Sum_Kensuu3, Me.otxt_T_Kensuu2, Me.otxt_Sum_Kensuu2, Me.olbl_K_Zeigaku2, Me.otxt_K_Zeigaku2, Me.olbl_T_Zeigaku2, Me.Label30, Me.otxt_T_Zeigaku2, Me.otxt_Sum_Zeigaku2, Me.olbl_Sum_Zeigaku3, Me.olbl_M_Kensuu, Me.otxt_M_Kensuu})
        Me.PageFooter.Height = 1.0!
        Me.PageFooter.Name = "PageFooter"
        '
        'Line25
        '
        Me.Line25.Border.BottomColor = System.Drawing.Color.Black
        Me.Line25.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line25.Border.LeftColor = System.Drawing.Color.Black
        Me.Line25.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line25.Border.RightColor = System.Drawing.Color.Black
        Me.Line25.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line25.Border.TopColor = System.Drawing.Color.Black
        Me.Line25.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line25.Height = 0.0!
        Me.Line25.Left = 0.0492126!
        Me.Line25.LineWeight = 1.0!
        Me.Line25.Name = "Line25"
        Me.Line25.Top = 0.1476378!
        Me.Line25.Width = 10.08859!
        Me.Line25.X1 = 0.0492126!
        Me.Line25.X2 = 10.1378!
        Me.Line25.Y1 = 0.1476378!
        Me.Line25.Y2 = 0.1476378!
        '
        'Line26
        '
        Me.Line26.Border.BottomColor = System.Drawing.Color.Black
        Me.Line26.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line26.Border.LeftColor = System.Drawing.Color.Black
        Me.Line26.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line26.Border.RightColor = System.Drawing.Color.Black
        Me.Line26.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line26.Border.TopColor = System.Drawing.Color.Black
        Me.Line26.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line26.Height = 0.0!
        Me.Line26.Left = 0.0492126!
        Me.Line26.LineWeight = 1.0!
        Me.Line26.Name = "Line26"
        Me.Line26.Top = 0.9596457!
        Me.Line26.Width = 10.08859!
        Me.Line26.X1 = 0.0492126!
        Me.Line26.X2 = 10.1378!
        Me.Line26.Y1 = 0.9596457!
        Me.Line26.Y2 = 0.9596457!
        '
        'Line27
        '
        Me.Line27.Border.BottomColor = System.Drawing.Color.Black
        Me.Line27.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line27.Border.LeftColor = System.Drawing.Color.Black
        Me.Line27.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line27.Border.RightColor = System.Drawing.Color.Black
        Me.Line27.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line27.Border.TopColor = System.Drawing.Color.Black
        Me.Line27.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line27.Height = 0.8120079!
        Me.Line27.Left = 0.0492126!
        Me.Line27.LineWeight = 1.0!
        Me.Line27.Name = "Line27"
        Me.Line27.Top = 0.1476378!
        Me.Line27.Width = 0.0!
        Me.Line27.X1 = 0.0492126!
        Me.Line27.X2 = 0.0492126!
        Me.Line27.Y1 = 0.1476378!
        Me.Line27.Y2 = 0.9596457!
        '
        'Line28
        '
        Me.Line28.Border.BottomColor = System.Drawing.Color.Black
        Me.Line28.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line28.Border.LeftColor = System.Drawing.Color.Black
        Me.Line28.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line28.Border.RightColor = System.Drawing.Color.Black
        Me.Line28.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line28.Border.TopColor = System.Drawing.Color.Black
        Me.Line28.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line28.Height = 0.8120079!
        Me.Line28.Left = 10.1378!
        Me.Line28.LineWeight = 1.0!
        Me.Line28.Name = "Line28"
        Me.Line28.Top = 0.1476378!
        Me.Line28.Width = 0.0!
        Me.Line28.X1 = 10.1378!
        Me.Line28.X2 = 10.1378!
        Me.Line28.Y1 = 0.1476378!
        Me.Line28.Y2 = 0.9596457!
        '
        'olbl_Sum_Jyouhou
        '
        Me.olbl_Sum_Jyouhou.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_Sum_Jyouhou.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Sum_Jyouhou.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_Sum_Jyouhou.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Sum_Jyouhou.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_Sum_Jyouhou.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Sum_Jyouhou.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_Sum_Jyouhou.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Sum_Jyouhou.Height = 0.1972222!
        Me.olbl_Sum_Jyouhou.HyperLink = Nothing
        Me.olbl_Sum_Jyouhou.Left = 0.1230315!
        Me.olbl_Sum_Jyouhou.Name = "olbl_Sum_Jyouhou"
        Me.olbl_Sum_Jyouhou.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; vertical-align: middle; "
        Me.olbl_Sum_Jyouhou.Text = "[合計情報]"
        Me.olbl_Sum_Jyouhou.Top = 0.2706693!
        Me.olbl_Sum_Jyouhou.Width = 0.9055555!
        '
        'olbl_K_Kensuu2
        '
        Me.olbl_K_Kensuu2.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_K_Kensuu2.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_K_Kensuu2.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_K_Kensuu2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_K_Kensuu2.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_K_Kensuu2.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_K_Kensuu2.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_K_Kensuu2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_K_Kensuu2.Height = 0.1972222!
        Me.olbl_K_Kensuu2.HyperLink = Nothing
        Me.olbl_K_Kensuu2.Left = 1.427165!
        Me.olbl_K_Kensuu2.Name = "olbl_K_Kensuu2"
        Me.olbl_K_Kensuu2.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; vertical-align: m" & _
    "iddle; "
        Me.olbl_K_Kensuu2.Text = "給与件数"
        Me.olbl_K_Kensuu2.Top = 0.2706693!
        Me.olbl_K_Kensuu2.Width = 0.8659722!
        '
        'otxt_K_Kensuu2
        '
        Me.otxt_K_Kensuu2.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_K_Kensuu2.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_K_Kensuu2.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_K_Kensuu2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_K_Kensuu2.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_K_Kensuu2.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_K_Kensuu2.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_K_Kensuu2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_K_Kensuu2.CanGrow = False
        Me.otxt_K_Kensuu2.Height = 0.1972222!
        Me.otxt_K_Kensuu2.Left = 2.411417!
        Me.otxt_K_Kensuu2.MultiLine = False
        Me.otxt_K_Kensuu2.Name = "otxt_K_Kensuu2"
        Me.otxt_K_Kensuu2.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; white-space: now" & _
    "rap; vertical-align: middle; "
        Me.otxt_K_Kensuu2.Text = "1件"
        Me.otxt_K_Kensuu2.Top = 0.2706693!
        Me.otxt_K_Kensuu2.Width = 0.9847222!
        '
        'olbl_T_Kensuu2
        '
        Me.olbl_T_Kensuu2.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_T_Kensuu2.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_T_Kensuu2.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_T_Kensuu2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_T_Kensuu2.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_T_Kensuu2.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_T_Kensuu2.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_T_Kensuu2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_T_Kensuu2.Height = 0.1972222!
        Me.olbl_T_Kensuu2.HyperLink = Nothing
        Me.olbl_T_Kensuu2.Left = 1.427165!
        Me.olbl_T_Kensuu2.Name = "olbl_T_Kensuu2"
        Me.olbl_T_Kensuu2.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; vertical-align: m" & _
    "iddle; "
        Me.olbl_T_Kensuu2.Text = "退職者件数"
        Me.olbl_T_Kensuu2.Top = 0.492126!
        Me.olbl_T_Kensuu2.Width = 0.8659722!
        '
        'olbl_Sum_Kensuu3
        '
        Me.olbl_Sum_Kensuu3.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_Sum_Kensuu3.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Sum_Kensuu3.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_Sum_Kensuu3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Sum_Kensuu3.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_Sum_Kensuu3.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Sum_Kensuu3.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_Sum_Kensuu3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Sum_Kensuu3.Height = 0.1965278!
        Me.olbl_Sum_Kensuu3.HyperLink = Nothing
        Me.olbl_Sum_Kensuu3.Left = 1.427165!
        Me.olbl_Sum_Kensuu3.Name = "olbl_Sum_Kensuu3"
        Me.olbl_Sum_Kensuu3.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; vertical-align: m" & _
    "iddle; "
        Me.olbl_Sum_Kensuu3.Text = "合計件数"
        Me.olbl_Sum_Kensuu3.Top = 0.738189!
        Me.olbl_Sum_Kensuu3.Width = 0.8659722!
        '
        'otxt_T_Kensuu2
        '
        Me.otxt_T_Kensuu2.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_T_Kensuu2.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_T_Kensuu2.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_T_Kensuu2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_T_Kensuu2.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_T_Kensuu2.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_T_Kensuu2.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_T_Kensuu2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_T_Kensuu2.CanGrow = False
        Me.otxt_T_Kensuu2.Height = 0.1972222!
        Me.otxt_T_Kensuu2.Left = 2.411417!
        Me.otxt_T_Kensuu2.MultiLine = False
        Me.otxt_T_Kensuu2.Name = "otxt_T_Kensuu2"
        Me.otxt_T_Kensuu2.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; white-space: now" & _
    "rap; vertical-align: middle; "
        Me.otxt_T_Kensuu2.Text = "1件"
        Me.otxt_T_Kensuu2.Top = 0.492126!
        Me.otxt_T_Kensuu2.Width = 0.9847222!
        '
        'otxt_Sum_Kensuu2
        '
        Me.otxt_Sum_Kensuu2.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_Sum_Kensuu2.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Sum_Kensuu2.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_Sum_Kensuu2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Sum_Kensuu2.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_Sum_Kensuu2.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Sum_Kensuu2.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_Sum_Kensuu2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Sum_Kensuu2.CanGrow = False
        Me.otxt_Sum_Kensuu2.Height = 0.1965278!
        Me.otxt_Sum_Kensuu2.Left = 2.411417!
        Me.otxt_Sum_Kensuu2.MultiLine = False
        Me.otxt_Sum_Kensuu2.Name = "otxt_Sum_Kensuu2"
        Me.otxt_Sum_Kensuu2.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; white-space: now" & _
    "rap; vertical-align: middle; "
        Me.otxt_Sum_Kensuu2.Text = "1件"
        Me.otxt_Sum_Kensuu2.Top = 0.738189!
        Me.otxt_Sum_Kensuu2.Width = 0.9847222!
        '
        'olbl_K_Zeigaku2
        '
        Me.olbl_K_Zeigaku2.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_K_Zeigaku2.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_K_Zeigaku2.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_K_Zeigaku2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_K_Zeigaku2.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_K_Zeigaku2.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_K_Zeigaku2.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_K_Zeigaku2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_K_Zeigaku2.Height = 0.1972222!
        Me.olbl_K_Zeigaku2.HyperLink = Nothing
        Me.olbl_K_Zeigaku2.Left = 3.863189!
        Me.olbl_K_Zeigaku2.Name = "olbl_K_Zeigaku2"
        Me.olbl_K_Zeigaku2.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; vertical-align: m" & _
    "iddle; "
        Me.olbl_K_Zeigaku2.Text = "給与税額"
        Me.olbl_K_Zeigaku2.Top = 0.2706693!
        Me.olbl_K_Zeigaku2.Width = 0.8659722!
        '
        'otxt_K_Zeigaku2
        '
        Me.otxt_K_Zeigaku2.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_K_Zeigaku2.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_K_Zeigaku2.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_K_Zeigaku2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_K_Zeigaku2.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_K_Zeigaku2.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_K_Zeigaku2.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_K_Zeigaku2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_K_Zeigaku2.CanGrow = False
        Me.otxt_K_Zeigaku2.Height = 0.1972222!
        Me.otxt_K_Zeigaku2.Left = 4.822834!
        Me.otxt_K_Zeigaku2.MultiLine = False
        Me.otxt_K_Zeigaku2.Name = "otxt_K_Zeigaku2"
        Me.otxt_K_Zeigaku2.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; white-space: now" & _
    "rap; vertical-align: middle; "
        Me.otxt_K_Zeigaku2.Text = "1件"
        Me.otxt_K_Zeigaku2.Top = 0.2706693!
        Me.otxt_K_Zeigaku2.Width = 1.535417!
        '
        'olbl_T_Zeigaku2
        '
        Me.olbl_T_Zeigaku2.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_T_Zeigaku2.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_T_Zeigaku2.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_T_Zeigaku2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_T_Zeigaku2.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_T_Zeigaku2.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_T_Zeigaku2.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_T_Zeigaku2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_T_Zeigaku2.Height = 0.1972222!
        Me.olbl_T_Zeigaku2.HyperLink = Nothing
        Me.olbl_T_Zeigaku2.Left = 3.863189!
        Me.olbl_T_Zeigaku2.Name = "olbl_T_Zeigaku2"
        Me.olbl_T_Zeigaku2.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; vertical-align: m" & _
    "iddle; "
        Me.olbl_T_Zeigaku2.Text = "退職者税額"
        Me.olbl_T_Zeigaku2.Top = 0.492126!
        Me.olbl_T_Zeigaku2.Width = 0.8659722!
        '
        'Label30
        '
        Me.Label30.Border.BottomColor = System.Drawing.Color.Black
        Me.Label30.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Label30.Border.LeftColor = System.Drawing.Color.Black
        Me.Label30.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Label30.Border.RightColor = System.Drawing.Color.Black
        Me.Label30.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Label30.Border.TopColor = System.Drawing.Color.Black
        Me.Label30.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Label30.Height = 0.1965278!
        Me.Label30.HyperLink = Nothing
        Me.Label30.Left = 3.863189!
        Me.Label30.Name = "Label30"
        Me.Label30.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; vertical-align: m" & _
    "iddle; "
        Me.Label30.Text = "合計税額"
        Me.Label30.Top = 0.738189!
        Me.Label30.Width = 0.8659722!
        '
        'otxt_T_Zeigaku2
        '
        Me.otxt_T_Zeigaku2.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_T_Zeigaku2.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_T_Zeigaku2.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_T_Zeigaku2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_T_Zeigaku2.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_T_Zeigaku2.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_T_Zeigaku2.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_T_Zeigaku2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_T_Zeigaku2.CanGrow = False
        Me.otxt_T_Zeigaku2.Height = 0.1972222!
        Me.otxt_T_Zeigaku2.Left = 4.822834!
        Me.otxt_T_Zeigaku2.MultiLine = False
        Me.otxt_T_Zeigaku2.Name = "otxt_T_Zeigaku2"
        Me.otxt_T_Zeigaku2.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; white-space: now" & _
    "rap; vertical-align: middle; "
        Me.otxt_T_Zeigaku2.Text = "1件"
        Me.otxt_T_Zeigaku2.Top = 0.492126!
        Me.otxt_T_Zeigaku2.Width = 1.535417!
        '
        'otxt_Sum_Zeigaku2
        '
        Me.otxt_Sum_Zeigaku2.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_Sum_Zeigaku2.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Sum_Zeigaku2.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_Sum_Zeigaku2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Sum_Zeigaku2.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_Sum_Zeigaku2.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Sum_Zeigaku2.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_Sum_Zeigaku2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Sum_Zeigaku2.CanGrow = False
        Me.otxt_Sum_Zeigaku2.Height = 0.1965278!
        Me.otxt_Sum_Zeigaku2.Left = 4.822834!
        Me.otxt_Sum_Zeigaku2.MultiLine = False
        Me.otxt_Sum_Zeigaku2.Name = "otxt_Sum_Zeigaku2"
        Me.otxt_Sum_Zeigaku2.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; white-space: now" & _
    "rap; vertical-align: middle; "
        Me.otxt_Sum_Zeigaku2.Text = "123,451,234,567,890件"
        Me.otxt_Sum_Zeigaku2.Top = 0.738189!
        Me.otxt_Sum_Zeigaku2.Width = 1.535417!
        '
        'olbl_Sum_Zeigaku3
        '
        Me.olbl_Sum_Zeigaku3.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_Sum_Zeigaku3.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Sum_Zeigaku3.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_Sum_Zeigaku3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Sum_Zeigaku3.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_Sum_Zeigaku3.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Sum_Zeigaku3.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_Sum_Zeigaku3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Sum_Zeigaku3.Height = 0.1965278!
        Me.olbl_Sum_Zeigaku3.HyperLink = Nothing
        Me.olbl_Sum_Zeigaku3.Left = 3.863189!
        Me.olbl_Sum_Zeigaku3.Name = "olbl_Sum_Zeigaku3"
        Me.olbl_Sum_Zeigaku3.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; vertical-align: m" & _
    "iddle; "
        Me.olbl_Sum_Zeigaku3.Text = "合計税額"
        Me.olbl_Sum_Zeigaku3.Top = 0.738189!
        Me.olbl_Sum_Zeigaku3.Width = 0.8659722!
        '
        'olbl_M_Kensuu
        '
        Me.olbl_M_Kensuu.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_M_Kensuu.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_M_Kensuu.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_M_Kensuu.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_M_Kensuu.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_M_Kensuu.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_M_Kensuu.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_M_Kensuu.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_M_Kensuu.Height = 0.1965278!
        Me.olbl_M_Kensuu.HyperLink = Nothing
        Me.olbl_M_Kensuu.Left = 6.815945!
        Me.olbl_M_Kensuu.Name = "olbl_M_Kensuu"
        Me.olbl_M_Kensuu.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; vertical-align: m" & _
    "iddle; "
        Me.olbl_M_Kensuu.Text = "明細件数"
        Me.olbl_M_Kensuu.Top = 0.738189!
        Me.olbl_M_Kensuu.Width = 0.6298611!
        '
        'otxt_M_Kensuu
        '
        Me.otxt_M_Kensuu.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_M_Kensuu.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_M_Kensuu.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_M_Kensuu.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_M_Kensuu.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_M_Kensuu.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_M_Kensuu.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_M_Kensuu.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_M_Kensuu.CanGrow = False
        Me.otxt_M_Kensuu.Height = 0.1965278!
        Me.otxt_M_Kensuu.Left = 7.603346!
        Me.otxt_M_Kensuu.MultiLine = False
        Me.otxt_M_Kensuu.Name = "otxt_M_Kensuu"
        Me.otxt_M_Kensuu.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; white-space: now" & _
    "rap; vertical-align: middle; "
        Me.otxt_M_Kensuu.Text = "1件"
        Me.otxt_M_Kensuu.Top = 0.738189!
        Me.otxt_M_Kensuu.Width = 1.18125!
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
        Me.olbl_PrintEnd.Height = 0.1972222!
        Me.olbl_PrintEnd.HyperLink = Nothing
        Me.olbl_PrintEnd.Left = 8.193898!
        Me.olbl_PrintEnd.MultiLine = False
        Me.olbl_PrintEnd.Name = "olbl_PrintEnd"
        Me.olbl_PrintEnd.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_PrintEnd.Text = "＊＊＊ プリント終了 ＊＊＊"
        Me.olbl_PrintEnd.Top = 0.0!
        Me.olbl_PrintEnd.Width = 1.889583!
        '
        'AR_SI004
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
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: 'Times New Roman'; font-style: italic; font-variant: inherit; font-weight: bo" & _
                    "ld; font-size: 14pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: 'inherit'; font-style: inherit; font-variant: inherit; font-weight: bold" & _
                    "; font-size: 13pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading3", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("", "Heading4", "Normal"))
        CType(Me.otxt_Shitei_No, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_S_Cord, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_S_Name_Kana, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_S_Cord, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_S_Name, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Idou, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Shitei_No, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Sum_kensuu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Sum_Zeigaku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Sum_kensuu2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Sum_Zeigaku2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_T_Kennsuu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_K_Kensuu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_K_Zeigaku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_K_Kensuu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_K_Zeigaku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_T_Zeigaku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_T_Kennsuu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_S_Zei, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Jinin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Shiharai, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Jinin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Shiharai, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_S_Zei, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_D_Zei, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Idou, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_D_Zei, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_T_Zeigaku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_S_Jyouhou, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Title, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_001, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_PrintDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_CurPage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_TotalPage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_PageCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Jyuusyo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_N_Itaku_Name, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Corp_Cord, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_N_Tuki, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Jyuusyo_Kana, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Itaku_Name_Kana, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Corp_Cord, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_N_Tuki, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Sum_KZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Uchiwake, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_T_Meisai, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_N_Kigen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_N_Kigen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Sum_Jyouhou, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_K_Kensuu2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_K_Kensuu2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_T_Kensuu2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Sum_Kensuu3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_T_Kensuu2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Sum_Kensuu2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_K_Zeigaku2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_K_Zeigaku2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_T_Zeigaku2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_T_Zeigaku2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Sum_Zeigaku2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Sum_Zeigaku3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_M_Kensuu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_M_Kensuu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_PrintEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
End Class
