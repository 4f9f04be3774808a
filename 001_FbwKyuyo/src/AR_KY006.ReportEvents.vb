' Binds the given recordset's columns to a landscape A4 section report and paginates its detail
' lines. ReportStart maps each text box to a column or alias of the query, sets the paper, and
' primes the counters RecordCount, RowNumber and RecordMax. Each page header builds a
' "current/total 頁" label, and each Detail_Format uses those counters to decide whether a page
' break follows. ReportStart must therefore run before any detail is formatted. Every handler logs
' start and end; on an exception it logs it and passes the report to pfss_PrintError.
Imports System.Drawing.Printing
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section

Partial Public Class AR_KY006
    Inherits GrapeCity.ActiveReports.SectionReport

#Region "メンバ変数"
#End Region

    Public WithEvents olbl_PrintDate As GrapeCity.ActiveReports.SectionReportModel.Label

    Public Property Tag() As String
        Get
            Return _tag
        End Get
        Set(ByVal value As String)
            _tag = value
        End Set
    End Property
    ''' <summary>
    ''' Each DataField string must equal a column name or alias produced by pfss_KY3_print2's query,
    ''' including the qualified names CS種別.内容, CS預金種目.内容 and CS預金種目_1.内容 that tell the two
    ''' deposit-type lookups apart.
    ''' </summary>
    Private Sub AR_KY006_ReportStart(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        Try

            '印刷イメージ関連
            Me.otxt_Shubetu.DataField = "CS種別.内容" '種別
            '仕向側
            Me.otxt_BankNum2.DataField = "仕向銀行コード" '仕向銀行コード
            Me.otxt_BankNameK2.DataField = "仕向銀行名カナ" '仕向銀行名カナ
            Me.otxt_ShitenCD2.DataField = "仕向支店コード" '仕向支店コード
            Me.otxt_ShitenNameJ2.DataField = "仕向支店名カナ" '仕向支店カナ
            Me.otxt_Subject2.DataField = "CS預金種目.内容" '預金種目
            Me.otxt_subjectSNum.DataField = "仕向口座番号" '仕向口座番号
            '６行目
            Me.otxt_FurikomiNameK.DataField = "依頼人名カナ" '依頼人名カナ
            Me.otxt_CompanyCD.DataField = "依頼人コード" '依頼人コード
            '２行目
            Me.otxt_FurikomiMonth.DataField = "指定月" '振込指定月
            Me.otxt_FurikomiDate.DataField = "指定日" '振込指定日
            Me.otxt_ShainNum.DataField = "社員コード" '社員コード
            Me.otxt_ShozokuCD.DataField = "所属コード" '所属コード
            Me.otxt_UketoriPeopleK.DataField = "預金者名カナ" '預金者名カナ
            '被仕向側
            Me.otxt_BankCD.DataField = "被仕向銀行コード" '被仕向銀行コード
            Me.otxt_BankNameK.DataField = "被仕向銀行名カナ" '被仕向銀行名カナ
            Me.otxt_ShitenCD.DataField = "被仕向支店コード" '被仕向支店コード
            Me.otxt_ShitenNameK.DataField = "被仕向支店名カナ" '被仕向支店カナ
            Me.otxt_Subject.DataField = "CS預金種目_1.内容" '預金種目
            Me.otxt_KouzaNum.DataField = "被仕向口座番号" '被仕向口座番号
            Me.otxt_FurikomiMoney.DataField = "振込金額" '振込金額
            Me.otxt_TotalKensu.DataField = "データ合計件数" 'データ合計件数
            Me.otxt_TotalMoney.DataField = "合計金額" '合計金額

            ' 用紙の向きを設定
            With Me.PageSettings
                ' 用紙サイズ
                .PaperKind = PaperKind.A4
                ' 用紙の向き
                .Orientation = PageOrientation.Landscape
            End With

            ' RecordCount comes from the data source's row count so that Detail_Format can
            ' recognise the final row. RowNumber is advanced once per detail row.
            RecordCount = Me.DataSource.rows.count() '行数
            RowNumber = 0                            '行番号
            RecordMax = 26                           'ヘッダーのセクションを除き、一枚に印刷する明細数

        Catch ex As Exception
            PCBank.FBWCommon.TraceLog.ErrorLog(vgs_UserID, ex)
            pfss_PrintError(Me)
        End Try

        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub
    Private Sub PageHeader_BeforePrint(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageHeader.BeforePrint
        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        Try
            ' The current and total page numbers are read from two text boxes and joined, so 2 and
            ' 5 give "2/5 頁".
            Me.olbl_PageCount.Text = Me.otxt_CurPage.Text & "/" & Me.otxt_TotalPage.Text & " 頁"

        Catch ex As Exception
            PCBank.FBWCommon.TraceLog.ErrorLog(vgs_UserID, ex)
            pfss_PrintError(Me)
        End Try

        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")

        Try
            '指定した行数ごとにページ改行をいれる
            RowNumber = RowNumber + 1
            ' A break is placed after every 26th row except the last row. With 52 rows, rows 26
            ' and 52 are both multiples, but row 52 equals RecordCount, so no break follows it and
            ' no blank page is added. With 27 rows, row 27 prints alone on page 2. The Else branch
            ' resets NewPage because the property stays on the section from one row to the next.
            If (RowNumber Mod RecordMax) = 0 AndAlso RowNumber <> RecordCount Then
                Me.Detail.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.After
            Else
                Me.Detail.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.None
            End If

        Catch ex As Exception
            PCBank.FBWCommon.TraceLog.ErrorLog(vgs_UserID, ex)
            pfss_PrintError(Me)
        End Try

        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub
End Class
