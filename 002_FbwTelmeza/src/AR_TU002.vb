' Prints a transmission record sheet, one detail row per record in the report's data source.
' ReportStart stamps the print time, points vms_RS at the report's DataSource, maps the text boxes
' to field names, and sets A4 portrait. Each Detail.Format reads the current vms_RS record to
' choose the title and labels from its service code, and looks up the bank code and name in
' 口座名義TBL. It then advances vms_RS, so ReportStart must run before the first detail row. Every
' handler logs start and end, and sends exceptions to the error log and to
' cdz_AcRp.pfss_PrintError.
Imports FTRLibrary.PCBank.FBWCommon.DB
Imports Microsoft.VisualBasic.Compatibility
Public Class AR_TU002
    Public Sub New()
        InitializeComponent()
    End Sub
    Public Property Tag() As String

    Private vms_EndTime As String       '終了時刻編集項目
    Private vms_EndDay As String        '終了時刻編集項目
    ''' <summary>
    ''' Shared cursor over the printed rows: bound in ReportStart and moved one record per detail
    ''' row in Detail_Format, so its current record is the row being formatted.
    ''' </summary>
    Private vms_RS As New Recordset     '通常レコードセットオブジェクト

    'サービス名称
    Private Const cms_ikatu As Integer = 211        '依頼内容(給与[賞与]還付)
    Private Const cms_kyuuyo As Integer = 221       '依頼内容(給与用FBデータ伝送)
    Private Const cms_syouyo As Integer = 231       '依頼内容(賞与用FBデータ)
    Private Const cms_sityousonn As Integer = 251   '依頼内容(自治体税務連入金)
    Private Const cms_sityouSKR As Integer = 257    '依頼内容(自治体社会保険料納付)

#Region "AR_TU002 Beginイベント"
    '****************************************************************
    '　機能：帳票開始時処理
    '　引数：Arg1 - 
    '　戻値：
    '　機能：帳票開始時に動作する処理。(PrintProcessing)
    '****************************************************************
    Private Sub AR_TU002_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart

        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Try
            '帳票作成日の編集
            Dim Now_Renamed As Date = Now
            ' Year is written in full, while "@@" right-aligns month, day and hour in two
            ' characters padded with a space. Minute is zero-padded, so month 3 and minute 5 print
            ' as " 3月" and ":05".
            Dim printdate As String = VB6.Format(Year(Now_Renamed), "0") & "年" & VB6.Format(Month(Now_Renamed), "@@") & "月" _
                                        & VB6.Format(DateAndTime.Day(Now_Renamed), "@@") & "日 " _
                                        & VB6.Format(Hour(Now_Renamed), "@@") & ":" _
                                        & VB6.Format(Minute(Now_Renamed), "00")
            olbl_PrintDate.Text = printdate

            '印刷用データセットとレコードセットのBind
            vms_RS.DataSource = DataSource

            '銀行確認
            otxt_bank_kakunin.DataField = "銀行確認"
            '当方確認
            otxt_touhou_kakunin.DataField = "当方確認"
            '通信日
            otxt_send_date.DataField = "通信日"
            '送信時間
            otxt_send_time.DataField = "送信時間"
            '会社コード
            otxt_corp_code.DataField = "会社コード"
            '指定日
            otxt_sitei_date.DataField = "指定日"
            '総合計件数
            otxt_sum_kensuu.DataField = "総合計件数"
            '総合計金額
            otxt_sum_kingaku.DataField = "総合計金額"

            With PageSettings
                .PaperKind = Drawing.Printing.PaperKind.A4                      'A4
                .Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Portrait        '縦向き
            End With

            Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
            ' Leaving here on success skips the trailing end log, so "終了" is logged once on either
            ' path.
            Exit Sub

        Catch ex As Exception
            Call PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            Call cdz_AcRp.pfss_PrintError(Me)

        End Try
        ' Reached only after an exception has been logged and reported.
        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub


#End Region
#Region "PageHeader BeforePrintイベント"
    '****************************************************************
    '　機能：ページヘッダー印刷前処理
    '　引数：Arg1 - 
    '　戻値：
    '　機能：ページヘッダー印刷前に動作する処理。(EndProcessing)
    '****************************************************************
    Private Sub PageHeader_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.BeforePrint

        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Try

            ' The header has no formatting work; the handler only logs its entry and exit.
            Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub

        Catch ex As Exception
            Call PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            Call cdz_AcRp.pfss_PrintError(Me)

        End Try
        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub


#End Region
#Region "Detail Formatイベント"
    '****************************************************************
    '　機能：明細行設定時処理
    '　引数：Arg1 - 
    '　戻値：
    '　機能：明細行設定時に動作する処理。(SkipDataProc)
    '****************************************************************
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format

        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Dim vls_SQL As String
        Dim ReCS As New Recordset

        Try
            ' The field text is compared with the Integer constants, so "221" selects the salary
            ' title. Codes 221 and 231 give identical labels. Any other code leaves the labels as
            ' they already are.
            Select Case CStr(vms_RS.Fields("サービス名").Value)
                Case cms_ikatu                          ''依頼内容(給与[賞与]還付)
                    olbl_Title.Text = "総合振込送信データ　送信記録票"
                    olbl_siteibi.Text = "振　込　指　定　日"
                    olbl_syumoku_text.Text = "総合振込"
                Case cms_kyuuyo                         ''依頼内容(給与用FBデータ伝送)
                    olbl_Title.Text = "給与（賞与）振込送信データ　送信記録票"
                    olbl_siteibi.Text = "振　込　指　定　日"
                    olbl_syumoku_text.Text = "給与（賞与）振込"
                Case cms_syouyo                         ''依頼内容(賞与用FBデータ)
                    olbl_Title.Text = "給与（賞与）振込送信データ　送信記録票"
                    olbl_siteibi.Text = "振　込　指　定　日"
                    olbl_syumoku_text.Text = "給与（賞与）振込"
                Case cms_sityousonn, cms_sityouSKR      ''依頼内容(自治体)
                    olbl_Title.Text = "個人地方税納付データ　送信記録票"
                    olbl_siteibi.Text = "納　付　指　定　日"
                    olbl_syumoku_text.Text = "個人地方税納付"
                Case Else
            End Select

            Dim ms_BankCD As String     '銀行コード
            Dim ms_BankNM As String     '銀行名漢字
            '口座名義TBL
            vls_SQL = ""
            vls_SQL = "SELECT 口座登録番号, 銀行コード, 銀行名漢字, 銀行名カナ "
            vls_SQL = vls_SQL & "FROM 口座名義TBL "
            ' Doubling single quotes keeps the value inside the SQL string literal. Appending ""
            ' turns an empty field value into an empty string before the replace.
            vls_SQL = vls_SQL & "WHERE 銀行センター確認コード = '" & Replace(vms_RS.Fields("銀行確認").Value & "", "'", "''") & "'"
            vls_SQL = vls_SQL & "AND   当方センター確認コード = '" & Replace(vms_RS.Fields("当方確認").Value & "", "'", "''") & "'"
            vls_SQL = vls_SQL & "ORDER BY 口座登録番号 "
            ' A new recordset is opened for every detail row, and it is closed again before the
            ' row ends.
            ReCS = vgo_DB.OpenRecordset(vls_SQL)
            ' When no account matches the two confirmation codes, both bank labels print blank.
            If ReCS.RecordCount = 0 Then
                ms_BankCD = ""                          '銀行コード
                ms_BankNM = ""                          '銀行名漢字
            Else
                ' Because of the ORDER BY, the first record is the one with the lowest 口座登録番号 when
                ' several accounts match.
                ReCS.MoveFirst()                        'レコードカーソルを最初のレコードへ移動
                ms_BankCD = ReCS.Fields("銀行コード").Value & ""
                ms_BankNM = ReCS.Fields("銀行名漢字").Value & ""
                '銀行名は登録が無い場合もあるため銀行名カナのセット
                If ms_BankNM = "" Then ms_BankNM = ReCS.Fields("銀行名カナ").Value & ""
            End If
            olbl_BankCD.Text = ms_BankCD
            olbl_BankNM.Text = ms_BankNM

            ReCS.Close()                                'レコードセットクローズ

            ' Moves to the next record only after this row's values have been read. An exception
            ' earlier in the Try block skips this move, so the cursor stays on the same record.
            vms_RS.MoveNext()                           'レコードセットを次のレコードへ移動
            Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub

        Catch ex As Exception
            Call PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            Call cdz_AcRp.pfss_PrintError(Me)

        End Try
        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub


#End Region

End Class
