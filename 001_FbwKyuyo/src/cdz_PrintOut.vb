' Prints the untransferred transfer data held in the work tables. Each routine builds a Jet SQL
' query over the header table and its code lookups, appends the caller's filter, opens the query
' through vgo_DB, and hands the recordset with a new report to pfss_PrintReport. pfss_KY2_print2
' prints header-level records on AR_KY005. pfss_KY3_print2 also joins the detail table, so each
' detail row prints on AR_KY006, whose bound field names match that query's aliases. Both routines
' disable the calling form while printing and restore its earlier Enabled state on success or
' failure.
Option Strict Off
Option Explicit On

Imports FBWCOMMN
Imports FTRLibrary.PCBank.FBWCommon.DB
Imports GrapeCity.ActiveReports
Imports FTRLibrary.PCBank.FBWCommon

Module cdz_PrintOut

    '帳票単位サブタイトル
    Public vgs_KY_SabTitle As String


    '------------------------------------------------------------------------------------
    '　関数名   ：pfss_KY2_Print2(関数)
    '　機能     ：給賞管理  未転送データのデータファイルを印刷する(新規項目込み)
    ' 　注意　：　給賞管理(機能編)　で宣言者、初期設定をしているため
    '               変数の宣言を行わない DIM
    '------------------------------------------------------------------------------------
    Public Sub pfss_KY2_print2(ByRef Wk_Form As System.Windows.Forms.Form, _
                               ByRef sql_Where As String)


        '******************************
        'トレースログ出力(デバッグ)
        '******************************
        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")

        '******************************
        '変数宣言
        '******************************
        Dim SQL As String           'SQL
        Dim sql_Order As String     'ORDER BY 指定
        Dim x_rs As New Recordset   'レコードセットオブジェクト
        ' The Enabled state is captured before the Try, so both the normal path and the Catch put
        ' back the caller's original value instead of forcing it to True.
        Dim oldFEnabled As Boolean = Wk_Form.Enabled

        Try
            'SQL作成
            sql_Order = " ORDER BY Ｗ振込ＨＴTBL.ID"

            SQL = "SELECT DISTINCTROW Format(Time(),""hh:nn"") AS 帳票時刻, "
            SQL = SQL & "Ｗ振込ＨＴTBL.ID, "
            ' 取組日 is split into month then day. For "0315", Left gives "03" and Mid(3,2) gives
            ' "15", and the "0" format drops the leading zero, so 指定月 becomes "3" and 指定日 "15".
            SQL = SQL & "Format(Left([取組日],2),""0"") AS 指定月, "
            SQL = SQL & "Format(Mid([取組日],3,2),""0"") AS 指定日, "
            SQL = SQL & "Ｗ振込ＨＴTBL.データ区分１, Ｗ振込ＨＴTBL.種別コード, "
            SQL = SQL & "Ｗ振込ＨＴTBL.ＣＤ区分, Ｗ振込ＨＴTBL.依頼人コード, "
            SQL = SQL & "Ｗ振込ＨＴTBL.依頼人名カナ, Ｗ振込ＨＴTBL.仕向銀行コード, "
            SQL = SQL & "Ｗ振込ＨＴTBL.仕向銀行名カナ, Ｗ振込ＨＴTBL.仕向支店コード, "
            SQL = SQL & "Ｗ振込ＨＴTBL.仕向支店名カナ, Ｗ振込ＨＴTBL.預金種目, "
            SQL = SQL & "Ｗ振込ＨＴTBL.口座番号, Ｗ振込ＨＴTBL.データ区分８, "
            '2015/3/3 txtDataKensu廃止に伴い、合計金額、データ合計件数取得方法を変更
            SQL = SQL & "FORMAT$(Ｗ振込ＨＴTBL.合計金額,'#,##0') AS 合計金額,"
            ' The totals are formatted in SQL with thousands separators, so 1234567 reaches the
            ' report as the text "1,234,567" rather than a number.
            SQL = SQL & "FORMAT$(Ｗ振込ＨＴTBL.データ合計件数,'#,##0') AS データ合計件数,"
            SQL = SQL & "Ｗ振込ＨＴTBL.振替済件数, Ｗ振込ＨＴTBL.振替済金額, "
            SQL = SQL & "Ｗ振込ＨＴTBL.振替不能件数, Ｗ振込ＨＴTBL.振替不能金額, "
            SQL = SQL & "CS預金種目.内容, CS種別.内容 "
            ' The deposit-type lookup is a LEFT JOIN, so a header with an unmatched 預金種目 still
            ' prints with an empty description. The INNER JOIN on CS種別 drops any header whose
            ' 種別コード has no match.
            SQL = SQL & "FROM (Ｗ振込ＨＴTBL LEFT JOIN CS預金種目 "
            SQL = SQL & "ON Ｗ振込ＨＴTBL.預金種目 = CS預金種目.コード) "
            SQL = SQL & "INNER JOIN CS種別 "
            SQL = SQL & "ON Ｗ振込ＨＴTBL.種別コード = CS種別.コード "
            ' sql_Where is inserted verbatim between the FROM clause and ORDER BY, so it must be
            ' empty or a complete clause that begins with its keyword. The fragment before it ends
            ' with a space, and sql_Order begins with one.
            SQL = SQL & sql_Where
            SQL = SQL & sql_Order

            Wk_Form.Enabled = False                             '入力制限

            '印刷実行開始
            Wk_Form.Cursor = Cursors.WaitCursor                 'カーソルを変更
            'ヘッダー部の無い帳票のため
            'ここでカーソルを止めるとエラー時、後処理出来ないため

            'レコードセットを開く
            x_rs = vgo_DB.Execute(SQL)

            '印刷処理呼び出し

            Dim report As AR_KY005
            report = New AR_KY005
            pfss_PrintReport(report, x_rs, "", 0)

            Wk_Form.Enabled = oldFEnabled           '入力制限

        Catch ex As Exception

            PCBank.FBWCommon.TraceLog.ErrorLog(vgs_UserID, ex)

            ' On failure the form is re-enabled and the wait cursor set above is reset here.
            Wk_Form.Enabled = oldFEnabled           '入力制限
            Wk_Form.Cursor = Cursors.Default        'カーソルを元に戻す

        End Try


        '******************************
        'トレースログ出力(デバッグ)
        '******************************
        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub

    '------------------------------------------------------------------------------------
    '　関数名   ：pfss_KY3_Print2(関数)
    '　機能     ：給賞管理  未転送データの全ファイルを印刷する(新規項目込み)
    ' 　注意　：　給賞管理(機能編)　で宣言者、初期設定をしているため
    '               変数の宣言を行わない DIM
    '------------------------------------------------------------------------------------
    Public Sub pfss_KY3_print2(ByRef Wk_Form As System.Windows.Forms.Form, ByRef sql_Where As String)

        '******************************
        'トレースログ出力(デバッグ)
        '******************************
        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")

        Dim SQL As String                   'SQL
        Dim sql_Order As String             'ORDER BY 指定
        Dim x_rs As New Recordset           'レコードセットオブジェクト
        Dim oldFEnabled As Boolean = Wk_Form.Enabled

        Try
            'SQL作成
            sql_Order = " ORDER BY Ｗ給賞ＤTBL.ID"

            ' Uses the same header columns plus the detail columns. The aliases 仕向口座番号, 被仕向口座番号
            ' and 振込金額, along with CS預金種目_1.内容, are the names AR_KY006 binds to. 振込金額 gets
            ' separators and a literal 円 suffix, so 250000 prints as "250,000円".
            SQL = "SELECT DISTINCTROW Format(Time(),""hh:nn"") AS 帳票時刻, "
            SQL = SQL & "Ｗ振込ＨＴTBL.ID, Ｗ振込ＨＴTBL.データ区分１, "
            SQL = SQL & "Ｗ振込ＨＴTBL.種別コード, Ｗ振込ＨＴTBL.ＣＤ区分, "
            SQL = SQL & "Ｗ振込ＨＴTBL.依頼人コード, Ｗ振込ＨＴTBL.依頼人名カナ, "
            SQL = SQL & "Format(Left([取組日],2),""0"") AS 指定月, "
            SQL = SQL & "Format(Mid([取組日],3,2),""0"") AS 指定日, "
            SQL = SQL & "Ｗ振込ＨＴTBL.仕向銀行コード, Ｗ振込ＨＴTBL.仕向銀行名カナ, "
            SQL = SQL & "Ｗ振込ＨＴTBL.仕向支店コード, Ｗ振込ＨＴTBL.仕向支店名カナ, "
            SQL = SQL & "Ｗ振込ＨＴTBL.預金種目, "
            SQL = SQL & "Format([Ｗ振込ＨＴTBL].[口座番号],""0"") AS 仕向口座番号, "
            SQL = SQL & "Ｗ振込ＨＴTBL.データ区分８,"
            '2015/3/3 txtDataKensu廃止に伴い、合計金額、データ合計件数取得方法を変更
            SQL = SQL & "FORMAT$(Ｗ振込ＨＴTBL.データ合計件数,'#,##0') AS データ合計件数,"
            SQL = SQL & "Ｗ振込ＨＴTBL.振替済件数, "
            SQL = SQL & "FORMAT$(Ｗ振込ＨＴTBL.合計金額,'#,##0') AS 合計金額,"
            SQL = SQL & "Ｗ振込ＨＴTBL.振替済金額, Ｗ振込ＨＴTBL.振替不能件数, "
            SQL = SQL & "Ｗ振込ＨＴTBL.振替不能金額, CS預金種目.内容, "
            SQL = SQL & "Ｗ給賞ＤTBL.DID, Ｗ給賞ＤTBL.ID, Ｗ給賞ＤTBL.データ区分２, "
            SQL = SQL & "Ｗ給賞ＤTBL.被仕向銀行コード, Ｗ給賞ＤTBL.被仕向銀行名カナ, "
            SQL = SQL & "Ｗ給賞ＤTBL.被仕向支店コード, Ｗ給賞ＤTBL.被仕向支店名カナ, "
            SQL = SQL & "Ｗ給賞ＤTBL.手形交換所番号, Ｗ給賞ＤTBL.預金種目, "
            SQL = SQL & "Format([Ｗ給賞ＤTBL].[口座番号],""0"") AS 被仕向口座番号, "
            SQL = SQL & "Ｗ給賞ＤTBL.預金者名カナ , "
            '2015/3/3 txtDataKensu廃止に伴い、合計金額、データ合計件数取得方法を変更
            SQL = SQL & "FORMAT$(Ｗ給賞ＤTBL.振込金額,'#,##0円') AS 振込金額,"
            SQL = SQL & "Ｗ給賞ＤTBL.新規コード, Ｗ給賞ＤTBL.社員コード, "
            SQL = SQL & "Ｗ給賞ＤTBL.所属コード, CS預金種目_1.内容, CS種別.内容 "
            SQL = SQL & "FROM ((Ｗ振込ＨＴTBL LEFT JOIN CS預金種目 "
            SQL = SQL & "ON Ｗ振込ＨＴTBL.預金種目 = CS預金種目.コード) "
            SQL = SQL & "INNER JOIN CS種別 "
            SQL = SQL & "ON Ｗ振込ＨＴTBL.種別コード = CS種別.コード) "
            ' The detail table is LEFT JOINed on DID = header ID and carries its own copy of the
            ' deposit-type lookup, aliased CS預金種目_1. This yields one row per detail record, and a
            ' header with no details still yields one row with empty detail fields. Rows are
            ' ordered by the detail table's ID.
            SQL = SQL & "LEFT JOIN (Ｗ給賞ＤTBL "
            SQL = SQL & "LEFT JOIN CS預金種目 AS CS預金種目_1 "
            SQL = SQL & "ON Ｗ給賞ＤTBL.預金種目 = CS預金種目_1.コード) "
            SQL = SQL & "ON Ｗ振込ＨＴTBL.ID = Ｗ給賞ＤTBL.DID "
            SQL = SQL & sql_Where
            SQL = SQL & sql_Order


            Wk_Form.Enabled = False     '入力制限

            '印刷実行開始
            Wk_Form.Cursor = Cursors.WaitCursor    'カーソルを変更
            'ヘッダー部の無い帳票のため
            'ここでカーソルを止めるとエラー時、後処理出来ないため

            'レコードセットを開く
            x_rs = vgo_DB.Execute(SQL)

            '印刷処理呼び出し

            Dim report As AR_KY006
            report = New AR_KY006
            ' AR_KY006 paginates this recordset at 26 detail rows per page, using the recordset's
            ' row count to avoid a break after the last row.
            pfss_PrintReport(report, x_rs, "", 0)

            Wk_Form.Enabled = oldFEnabled                         '入力制限
            Wk_Form.Cursor = Cursors.Default        'カーソルを元に戻す

        Catch ex As Exception

            PCBank.FBWCommon.TraceLog.ErrorLog(vgs_UserID, ex)

            Wk_Form.Enabled = oldFEnabled           '入力制限
            Wk_Form.Cursor = Cursors.Default        'カーソルを元に戻す
        End Try

        '******************************
        'トレースログ出力(デバッグ)
        '******************************
        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub

End Module
