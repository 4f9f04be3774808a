' Fills a landscape A4 section report whose detail text boxes are bound to named data source
' columns, shows a current/total page label in each page header, and breaks the page after every
' sixth detail row. ReportStart binds the fields and sets RecordCount, RowNumber and RecordMax,
' which Detail_Format then reads for every row. Each handler logs start and end, and on an
' exception logs it and passes the report to cdz_AcRp.pfss_PrintError.
Imports PCBank.FBWCommon

Partial Public Class AR_SI004
    Inherits GrapeCity.ActiveReports.SectionReport

    Public WithEvents olbl_PrintDate As GrapeCity.ActiveReports.SectionReportModel.Label

    Public Property Tag() As String
        Get
            Return _tag
        End Get
        Set(ByVal value As String)
            _tag = value
        End Set
    End Property

    '行数カウント用

    Private Sub AR_SI004_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart

        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Try
            ' Each DataField string has to match a column name in the data source for that box to
            ' be filled.
            otxt_Jyuusyo_Kana.DataField = "住所"
            otxt_Itaku_Name_Kana.DataField = "委託者名カナ"
            otxt_Corp_Cord.DataField = "委託者コード"
            otxt_N_Kigen.DataField = "納期限2"
            otxt_N_Tuki.DataField = "納付月2"
            otxt_S_Cord.DataField = "市町村CD"
            otxt_S_Name_Kana.DataField = "市町村名"
            otxt_Shitei_No.DataField = "指定番号"
            otxt_Idou.DataField = "異動"
            otxt_Sum_kensuu.DataField = "合計件数2"
            otxt_Sum_Zeigaku.DataField = "合計金額2"
            otxt_K_Kensuu.DataField = "給与件数2"
            otxt_K_Zeigaku.DataField = "給与金額2"
            otxt_T_Kennsuu.DataField = "退職者件数2"
            otxt_T_Zeigaku.DataField = "退職者金額2"
            otxt_Jinin.DataField = "人員2"
            otxt_Shiharai.DataField = "支払金額2"
            otxt_S_Zei.DataField = "市町村民税2"
            otxt_D_Zei.DataField = "都道府県民税2"
            otxt_K_Kensuu2.DataField = "給与合計件数2"
            otxt_T_Kensuu2.DataField = "退職合計件数2"
            otxt_Sum_Kensuu2.DataField = "総計件数2"
            otxt_K_Zeigaku2.DataField = "給与合計金額2"
            otxt_T_Zeigaku2.DataField = "退職合計金額2"
            otxt_Sum_Zeigaku2.DataField = "総計金額2"
            otxt_M_Kensuu.DataField = "明細件数2"

            With Me.PageSettings
                .PaperKind = Printing.PaperKind.A4
                .Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Landscape
            End With

            ' RecordCount lets Detail_Format recognise the last row, RowNumber counts rows from
            ' zero, and RecordMax sets six rows per page.
            RecordCount = Me.DataSource.rows.count '全レコード数カウント
            RowNumber = 0
            RecordMax = 6
            Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
            ' Exit Sub skips the trailing end log, so it is written once on success; after an
            ' exception, execution reaches it instead.
            Exit Sub

        Catch ex As Exception
            Call PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            Call cdz_AcRp.pfss_PrintError(Me)
        End Try

        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub PageHeader_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.BeforePrint

        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Try
            'ページ数
            olbl_PageCount.Text = otxt_CurPage.Text & "/" & otxt_TotalPage.Text & " 頁"

            Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        Catch ex As Exception
            Call PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            Call cdz_AcRp.pfss_PrintError(Me)
        End Try

        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format

        Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Try
            '行数加算
            RowNumber += 1

            ' Breaks after every sixth row except the last, so a row count that is a multiple of
            ' six adds no blank page. For example, with 12 rows row 6 breaks and row 12 does not.
            ' The else branch resets NewPage because the section keeps its setting from row to
            ' row.
            If RowNumber Mod RecordMax = 0 AndAlso RowNumber <> RecordCount Then
                Me.Detail.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.After
            Else
                Me.Detail.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.None
            End If
            Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        Catch ex As Exception
            Call PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            Call cdz_AcRp.pfss_PrintError(Me)
        End Try
        Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
End Class
