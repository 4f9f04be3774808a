' Prints transfer records as an A4 landscape section report with ten detail rows per page.
' ReportStart binds each text box to a data column, sets the paper, and resets the row counters.
' Detail_Format must run after ReportStart, because it uses those counters to decide where pages
' break. PageHeader_BeforePrint fills in the subtitle and the "current/total" page label. Each
' handler logs its start and end, and an exception inside a Try is logged and passed with the
' report to cdz_AcRp.pfss_PrintError.
Imports PCBank.FBWCommon

Partial Public Class AR_KY001
    Inherits GrapeCity.ActiveReports.SectionReport

    Public WithEvents olbl_PrintDate As GrapeCity.ActiveReports.SectionReportModel.Label

    ' プロパティ
    Public Property Tag() As String
        Get
            Return _tag
        End Get
        Set(ByVal value As String)
            _tag = value
        End Set
    End Property

    '------------------------------------------------------------------------------------------
    ' 機能：レポートスタート時イベント
    '
    ' 引数：sender:イベント生成オブジェクト
    '      ：e:イベントオブジェクト
    '
    ' 備考：
    '------------------------------------------------------------------------------------------
    Private Sub AR_KY001_ReportStart(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Try
            ' データの紐付け
            Me.otxt_FurikomiShubetu.DataField = "種別名"
            Me.otxt_Memo.DataField = "ファイル内容"
            Me.otxt_Sakuseisha.DataField = "作成者"
            Me.otxt_BankNum2.DataField = "仕向銀行コード"
            Me.otxt_BankNameK2.DataField = "仕向銀行名カナ"
            Me.otxt_BankNameJ2.DataField = "仕向銀行名漢字"
            Me.otxt_ShitenCD2.DataField = "仕向支店コード"
            Me.otxt_ShitenNameJ2.DataField = "仕向支店名カナ"
            Me.otxt_ShitenNameK2.DataField = "仕向支店名漢字"
            Me.otxt_Subject2.DataField = "CS預金種目.内容"
            Me.otxt_subjectSNum.DataField = "仕向口座番号"
            Me.otxt_FurikomiNameK.DataField = "依頼人名カナ"
            Me.otxt_FurikomiNameJ.DataField = "依頼人名漢字"
            Me.otxt_CompanyCD.DataField = "依頼人コード"
            Me.otxt_FurikomiMonth.DataField = "振込月"
            Me.otxt_FurikomiDate.DataField = "振込日"
            Me.otxt_ShainNum.DataField = "社員コード"
            Me.otxt_ShozokuCD.DataField = "所属コード"
            Me.otxt_UketoriPeopleK.DataField = "預金者名カナ"
            Me.otxt_UketoriPeopleJ.DataField = "預金者名漢字"
            Me.otxt_BankCD.DataField = "被仕向銀行コード"
            Me.otxt_BankNameK.DataField = "被仕向銀行名カナ"
            Me.otxt_bankNameJ.DataField = "被仕向銀行名漢字"
            Me.otxt_ShitenCD.DataField = "被仕向支店コード"
            Me.otxt_ShitenNameK.DataField = "被仕向支店名カナ"
            Me.otxt_ShitenNameJ.DataField = "被仕向支店名漢字"
            Me.otxt_Subject.DataField = "CS預金種目_1.内容"
            Me.otxt_KouzaNum.DataField = "被仕向口座番号"
            Me.otxt_FurikomiMoney.DataField = "振込金額"
            Me.otxt_FurikomiFee.DataField = "振込手数料"
            Me.otxt_TotalKensu.DataField = "明細件数"
            Me.otxt_TotalMoney.DataField = "合計金額"
            Me.otxt_TotalFee.DataField = "振込手数料合計"
            With Me.PageSettings
                .PaperKind = Printing.PaperKind.A4          ' 用紙設定：A4
                .Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Landscape        ' 印刷の向き：横
            End With

            ' 総件数取得
            Me.RecordCount = Me.DataSource.rows.count
            ' Resetting the counter to zero means the first detail row counts as 1.
            Me.RowNumber = 0                                ' 行番号初期化
            ' This is the divisor Detail_Format uses with Mod to break pages every ten rows.
            Me.RecordMax = 10                               ' 1ページの最大印字レコード件数

            TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
            ' Leaving here on success means the closing log after End Try runs only after an
            ' error, so each path logs "終了" once.
            Exit Sub
        Catch ex As Exception
            TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            ' エラー発生時処理：印刷失敗
            cdz_AcRp.pfss_PrintError(Me)
        End Try
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '------------------------------------------------------------------------------------------
    ' 機能：ページフッター：フォーマット時イベント
    '
    ' 引数：sender:イベント生成オブジェクト
    '      ：e:イベントオブジェクト
    '
    ' 備考：
    '------------------------------------------------------------------------------------------
    Private Sub PageFooter_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageFooter.Format

        ' The footer handler does no formatting and only writes debug logs.
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    '------------------------------------------------------------------------------------------
    ' 機能：ページヘッター：印刷前イベント
    '
    ' 引数：sender:イベント生成オブジェクト
    '      ：e:イベントオブジェクト
    '
    ' 備考：
    '------------------------------------------------------------------------------------------
    Private Sub PageHeader_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.BeforePrint
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        ' タイトル
        otxt_DataKubun.Text = cdz_PrintOut.vgs_KY_SabTitle

        Try
            ' 「現在ページ / 総ページ数」
            olbl_PageCount.Text = otxt_CurPage.Text & "/" & otxt_TotalPage.Text & " 頁"

            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        Catch ex As Exception
            TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            ' エラー発生時処理：印刷失敗
            cdz_AcRp.pfss_PrintError(Me)
        End Try
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '------------------------------------------------------------------------------------------
    ' 機能：明細：フォーマット時イベント
    '
    ' 引数：sender:イベント生成オブジェクト
    '      ：e:イベントオブジェクト
    '
    ' 備考：
    '------------------------------------------------------------------------------------------
    Private Sub Detail_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Detail.Format
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Try
            ' The counter is incremented before the test, so the Mod check sees 1 for the first
            ' row.
            Me.RowNumber += 1
            '１０件目の場合は改ページ（最終レコードの場合は除く）
            If ((Me.RowNumber Mod RecordMax) = 0) AndAlso Not (Me.RowNumber = Me.RecordCount) Then
                Detail.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.After
            Else
                Detail.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.None
            End If
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            ' Same early exit as in ReportStart, so the closing debug log runs once on either
            ' path.
            Exit Sub
        Catch ex As Exception
            TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            ' エラー発生時処理：印刷失敗
            cdz_AcRp.pfss_PrintError(Me)
        End Try
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

End Class
