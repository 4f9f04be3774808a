' Lays out an A4 landscape ActiveReports section report, binding its header text boxes to data
' columns and controlling page breaks among the detail rows. ReportStart runs first and sets the
' shared counters RecordCount, RowNumber and RecordMax, which Detail_Format then reads and
' advances once per detail row. The page label is rebuilt each time the page header prints. Every
' handler writes start and end trace entries, and on an exception it logs the error and passes the
' report to ACRP.pfss_PrintError.
Imports GrapeCity.ActiveReports

Imports PCBank.FBWCommon
Imports PCBank.FBWCommon.TraceLog
Imports cdz = Fbw_Kyuyo.cdz_Common
Imports ACRP = Fbw_Kyuyo.cdz_AcRp

Partial Public Class AR_KY005

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Backing field for the Tag property, which only stores and returns the string.
    ''' </summary>
    Dim _tag As String
    '-----------------------------------------
    '　変数
    '-----------------------------------------
    Dim RecordCount As Integer      'レコードカウント
    Dim RowNumber As Integer        'レコード数をカウント
    Dim RecordMax As Integer        'ページの最大件数

    Property Tag() As String
        Get
            Return _tag
        End Get
        Set(ByVal Value As String)
            _tag = Value
        End Set
    End Property

    '-----------------------------------------
    '　レポートスタート
    '-----------------------------------------
    Private Sub AR_KY005_ReportStart(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        TraceLog.InfoLog(cdz.vgs_UserID, "開始")
        Try
            '-----------------------------------------
            '　データフィールド項目
            '-----------------------------------------
            otxt_Shubetu.DataField = "CS種別.内容"                  'CS種別
            otxt_IraipPeopleK.DataField = "依頼人名カナ"            '依頼人名
            otxt_IraiPeopleCD.DataField = "依頼人コード"            '依頼人コード
            otxt_FurikomiMonth.DataField = "指定月"                 '振込月
            otxt_FurikomiDate.DataField = "指定日"                  '振込日
            otxt_TotalCount.DataField = "データ合計件数"            '合計件数
            otxxt_MoneyTotal.DataField = "合計金額"                 '合計金額
            With Me.PageSettings()
                .PaperKind = System.Drawing.Printing.PaperKind.A4               'A4
                .Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Landscape
            End With

            ' The row count is read through late binding, so DataSource must expose rows.count; if
            ' it does not, the exception goes to the catch block.
            RecordCount = CType(Me.DataSource().rows.count(), Integer)          'レコード数
            RowNumber = 0                                                       'レコードカウントの初期化
            ' Detail_Format tests the last row's number against this value of 23.
            RecordMax = 23                                                      'ページの最大件数

        Catch ex As Exception
            ErrorLog(cdz.vgs_UserID, ex)
            ACRP.pfss_PrintError(Me)                                                    'エラー処理
        End Try
        TraceLog.InfoLog(cdz.vgs_UserID, "終了")
    End Sub

    '-----------------------------------------
    '　ページヘッダーの設定
    '-----------------------------------------
    '   データがない場合、なにも表示されない
    '-----------------------------------------
    Private Sub PageHeader_BeforePrint(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageHeader.BeforePrint
        TraceLog.InfoLog(cdz.vgs_UserID, "開始")
        Try

            ' Joins the two page text boxes into a label such as "2/5 頁".
            olbl_PageCount.Text = otxt_CurPage.Text & "/" & otxt_TotalPage.Text & " 頁"

        Catch ex As Exception
            ErrorLog(cdz.vgs_UserID, ex)
            ACRP.pfss_PrintError(Me)
        End Try
        TraceLog.InfoLog(cdz.vgs_UserID, "終了")
    End Sub
    '-----------------------------------------
    '　明細の設定
    '-----------------------------------------
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        TraceLog.DebugLog(cdz.vgs_UserID, "開始")
        Try
            ' RowNumber becomes the 1-based position of the row now being formatted.
            RowNumber = RowNumber + 1                                   '    レコードカウント

            ' Only the final record can trigger a page break; every other row gets None.
            If RowNumber = RecordCount Then
                ' For example, with 46 records the last row has 46 Mod 23 = 0 and gets
                ' NewPage.Before, while with 47 records 47 Mod 23 = 1 gives None.
                If RowNumber Mod RecordMax = 0 Then
                    Detail.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.Before          '改頁する
                Else
                    Detail.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.None            '改頁しない
                End If

            Else
                ' NewPage is set explicitly on every row because the same Detail section is
                ' formatted again for each record.
                Detail.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.None                '改頁しない

            End If

        Catch ex As Exception
            ErrorLog(cdz.vgs_UserID, ex)
            ACRP.pfss_PrintError(Me)
        End Try
        TraceLog.DebugLog(cdz.vgs_UserID, "終了")
    End Sub

End Class
