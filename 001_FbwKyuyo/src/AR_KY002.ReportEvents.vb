' Sets up and paginates a B4 landscape transfer report. At report start it binds each text box to
' a data column, fixes the paper settings and resets the paging counters from the data source's
' row count. Each detail row then advances RowNumber and forces a page break after every RecordMax
' rows. RecordMax, RowNumber and RecordCount are shared between ReportStart and Detail_Format, so
' ReportStart must run first. The page header shows the data-type subtitle and a "current/total"
' page label.
Option Explicit On

Partial Public Class AR_KY002
    Inherits GrapeCity.ActiveReports.SectionReport

    Public WithEvents olbl_PrintDate As GrapeCity.ActiveReports.SectionReportModel.Label

    ''' <summary>
    ''' Stores the value in the _tag field with no checks.
    ''' </summary>
    Public Property Tag() As String
        Get
            Return _tag
        End Get
        Set(ByVal value As String)
            _tag = value
        End Set
    End Property

    ''' <summary>
    ''' Binding runs here, before any section formats, so every text box already reads its column
    ''' when the first detail row is laid out.
    ''' </summary>
    Private Sub AR_KY002_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Try
            Me.otxt_FurikomiShubetu.DataField = "種別名"
            Me.otxt_Memo.DataField = "ファイル内容"

            Me.otxt_Sakuseisha.DataField = "作成者"
            Me.otxt_BankNum2.DataField = "仕向銀行コード"
            Me.otxt_BankNameK2.DataField = "仕向銀行名カナ"
            Me.otxt_BankNameJ2.DataField = "仕向銀行名漢字"
            Me.otxt_ShitenCD2.DataField = "仕向支店コード"
            Me.otxt_ShitenNameJ2.DataField = "仕向支店名カナ"
            Me.otxt_ShitenNameK2.DataField = "仕向支店名漢字"
            ' The two account-type columns are qualified by source name, with the "_1" alias for
            ' the receiving account, so the sending and receiving types do not collide.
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

            ' ページの設定
            With PageSettings
                .PaperKind = Drawing.Printing.PaperKind.B4        ' 用紙サイズ設定(B4)
                .Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Landscape ' 印刷の向き(横)
            End With

            ' 改ページの基となる行数を取得
            Me.RecordCount = Me.DataSource.rows.count
            ' The counter starts at zero because Detail_Format increments it before testing, so
            ' the first row counts as 1.
            Me.RowNumber = 0
            ' Fifteen detail rows per page; Detail_Format breaks on multiples of this value.
            Me.RecordMax = 15

        Catch ex As System.Exception
            ' A binding or settings error is logged and handed to pfss_PrintError. Settings
            ' applied before the failure stay in place.
            PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            pfss_PrintError(Me)
        End Try
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub PageFooter_Format1(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub PageHeader_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.BeforePrint
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        '-------- データ区分 --------
        otxt_DataKubun.Text = vgs_KY_SabTitle

        Try
            ' The label joins the current-page and total-page text boxes in this event, as late as
            ' possible before the header is drawn.
            Me.olbl_PageCount.Text = CStr(Me.otxt_CurPage.Text & "/" & Me.otxt_TotalPage.Text & " 頁")
        Catch ex As System.Exception
            PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            pfss_PrintError(Me)
        End Try
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Try
            ' ************************************************************************************************
            ' *  改ページ設定
            ' *
            ' *  改ページを行うデータ条件はここを修正してください。
            ' *
            ' ************************************************************************************************
            Me.RowNumber = Me.RowNumber + 1
            ' With 30 rows, rows 15 and 30 are multiples of 15. Row 15 gets a break after it. Row
            ' 30 equals RecordCount, so the last row does not start an empty page.
            If (Me.RowNumber Mod Me.RecordMax = 0) AndAlso Not (Me.RowNumber = Me.RecordCount) Then
                Me.Detail.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.After
            Else
                ' The break setting must be reset for every row, because the Detail section object
                ' is reused and would otherwise keep a previous row's After setting.
                Me.Detail.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.None
            End If

        Catch ex As System.Exception
            PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            pfss_PrintError(Me)
        End Try
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

End Class
