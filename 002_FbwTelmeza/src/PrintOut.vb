' Prints tax header and detail listings by building Access-style SQL over the 個税ＨＴ/個税Ｄ tables, or
' their Ｗ-prefixed counterparts, narrowing the result with a recordset Filter, and handing it to
' pfss_PrintReport with one of the AR_SI001, AR_SI003 or AR_SI004 layouts. The pnss_print_*
' handlers read shared state (vgs_olbl_Select, vgs_ocbo_How, vgs_ochk_all, vgs_FileNO,
' vgs_Fileno_S) and a form's recordset or grid, then choose a sort order or filter and call one of
' the three Tbl_SI* builders. Each builder records the calling form's Enabled state, disables the
' form while printing, and restores that state on both the normal and the error path.
Option Strict Off
Option Explicit On
Imports System.Windows.Forms
Module PrintOut
    ''' <summary>
    ''' Prints one file's header-and-detail list with AR_SI001. vas_meisai = 1 keeps every row of
    ''' file vas_FileNo, while any other value keeps only rows whose detail 合計金額 is nonzero and
    ''' first checks that such rows exist. vas_Sort is placed unchanged after ORDER BY, so it must
    ''' be a valid column list.
    ''' </summary>
    Public Sub Tbl_SI1(ByRef vas_Form As Form, ByRef vas_FileNo As Integer, ByRef vas_meisai As Integer, ByRef vas_Sort As String)
        Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")

        Dim Rs_SQL As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim rs_Sort As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim rs_filter As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim vas_strFilter As String
        Dim vas_Sql_Str As String
        Dim vas_Sql_Str2 As String
        Dim AR_SI As New AR_SI001
        Dim Isenabled As Boolean

        ' The original Enabled value is saved so that the end of the method restores it rather
        ' than forcing True, which leaves a form that was already disabled still disabled.
        Isenabled = vas_Form.Enabled
        ' Any runtime error skips to Lb_notFound, where its description is shown and the form
        ' state is restored.
        On Error GoTo Lb_notFound

        ' This query has no WHERE on the file number, so it reads every header with its details;
        ' the file is selected afterwards through Rs_SQL.Filter.
        vas_Sql_Str = "SELECT DISTINCTROW 個税ＨＴTBL.ファイル識別番号, 個税ＨＴTBL.種別名, "
        vas_Sql_Str = vas_Sql_Str & "個税ＨＴTBL.住所カナ, 個税ＨＴTBL.住所漢字, 個税ＨＴTBL.ファイル内容, "
        vas_Sql_Str = vas_Sql_Str & "個税ＨＴTBL.作成者, 個税ＨＴTBL.委託者名カナ, 個税ＨＴTBL.委託者名漢字,"
        vas_Sql_Str = vas_Sql_Str & "個税ＨＴTBL.委託者コード, 個税ＨＴTBL.納期限, "
        ' 納期限 is split by position into its first two, middle two and last two characters, and Val
        ' turns each part into a number; "070315" gives 7, 3 and 15.
        vas_Sql_Str = vas_Sql_Str & "Val(Left([納期限],2)) AS 納期限年, Val(Mid([納期限],3,2)) AS 納期限月, "
        vas_Sql_Str = vas_Sql_Str & "Val(Right([納期限],2)) AS 納期限日, 個税ＨＴTBL.納付月分, "
        vas_Sql_Str = vas_Sql_Str & "Val(Left([納付月分],2)) AS 納付年, Val(Right([納付月分],2)) AS 納付月, "
        vas_Sql_Str = vas_Sql_Str & "個税ＨＴTBL.給与合計件数, 個税ＨＴTBL.給与合計金額, "
        vas_Sql_Str = vas_Sql_Str & "個税ＨＴTBL.退職合計件数, 個税ＨＴTBL.退職合計金額,"
        vas_Sql_Str = vas_Sql_Str & "個税ＨＴTBL.合計件数 AS 総計件数, 個税ＨＴTBL.データ送信件数, "
        vas_Sql_Str = vas_Sql_Str & "個税ＨＴTBL.データ合計件数, 個税ＨＴTBL.合計金額 AS 総計金額, "
        ' Str puts a leading space before a positive number and Trim removes it, then '000000'
        ' pads to six digits, so code 13101 becomes "013101".
        vas_Sql_Str = vas_Sql_Str & "Format(Trim(Str([市町村コード])),'000000') AS 市町村CD, "
        vas_Sql_Str = vas_Sql_Str & "個税ＤTBL.市町村名カナ, 個税ＤTBL.市町村名漢字, 個税ＤTBL.指定番号, "
        vas_Sql_Str = vas_Sql_Str & "個税ＤTBL.ID, 個税ＤTBL.市町村コード,個税ＤTBL.給与所得者異動コード,"
        vas_Sql_Str = vas_Sql_Str & "CS異動.内容 AS 異動, 個税ＤTBL.合計件数, 個税ＤTBL.合計金額, "
        vas_Sql_Str = vas_Sql_Str & "個税ＤTBL.給与件数, 個税ＤTBL.給与金額, 個税ＤTBL.退職者件数, "
        vas_Sql_Str = vas_Sql_Str & "個税ＤTBL.退職者金額, 個税ＤTBL.人員, 個税ＤTBL.支払金額, "
        vas_Sql_Str = vas_Sql_Str & "個税ＤTBL.市町村民税, 個税ＤTBL.都道府県民税, 個税ＤTBL.明細作成日, "
        vas_Sql_Str = vas_Sql_Str & "個税ＤTBL.ID AS IDchk, "
        ' Shows the print time as hours and minutes, so 14:05:33 becomes "14:05"; Now() is read
        ' when the query runs.
        vas_Sql_Str = vas_Sql_Str & "Left(Format$(Now(),'hh:nn:ss'),5) AS 時間, "
        ' '@@' right-aligns each value in two characters padded with a space, so 7, 3 and 15 print
        ' as " 7/ 3/15".
        vas_Sql_Str = vas_Sql_Str & "Format(納期限年, '@@') & '/' & Format(納期限月, '@@') & '/' & Format(納期限日, '@@') AS 納期限2, "
        vas_Sql_Str = vas_Sql_Str & "Format(納付年, '@@') & '/' & Format(納付月, '@@') AS 納付月2, "
        ' Detail amounts that are Null stay Null, which keeps the cell blank for a header that has
        ' no detail row under the LEFT JOIN; 1234 becomes "1,234件".
        vas_Sql_Str = vas_Sql_Str & "iif(ISNULL([個税ＤTBL].[合計件数]),NULL,(Format([個税ＤTBL].[合計件数] ,'#,##0') & '件' )) AS 合計件数2, "
        vas_Sql_Str = vas_Sql_Str & "iif(ISNULL([個税ＤTBL].[合計金額]),NULL,(Format([個税ＤTBL].[合計金額] ,'#,##0') & '円' )) AS 合計金額2, "
        vas_Sql_Str = vas_Sql_Str & "iif(ISNULL([個税ＤTBL].[給与件数]),NULL,(Format([個税ＤTBL].[給与件数] ,'#,##0') & '件' )) AS 給与件数2, "
        vas_Sql_Str = vas_Sql_Str & "iif(ISNULL([個税ＤTBL].[給与金額]),NULL,(Format([個税ＤTBL].[給与金額] ,'#,##0') & '円' )) AS 給与金額2, "
        vas_Sql_Str = vas_Sql_Str & "iif(ISNULL([個税ＤTBL].[退職者件数]),NULL,(Format([個税ＤTBL].[退職者件数] ,'#,##0') & '件' )) AS 退職者件数2, "
        vas_Sql_Str = vas_Sql_Str & "iif(ISNULL([個税ＤTBL].[退職者金額]),NULL,(Format([個税ＤTBL].[退職者金額] ,'#,##0') & '円' )) AS 退職者金額2, "
        vas_Sql_Str = vas_Sql_Str & "iif(ISNULL([個税ＤTBL].[人員]),NULL,(Format([個税ＤTBL].[人員] ,'#,##0') & '件' )) AS 人員2, "
        vas_Sql_Str = vas_Sql_Str & "iif(ISNULL([個税ＤTBL].[支払金額]),NULL,(Format([個税ＤTBL].[支払金額] ,'#,##0') & '円' )) AS 支払金額2, "
        vas_Sql_Str = vas_Sql_Str & "iif(ISNULL([個税ＤTBL].[市町村民税]),NULL,(Format([個税ＤTBL].[市町村民税] ,'#,##0') & '円' )) AS 市町村民税2, "
        vas_Sql_Str = vas_Sql_Str & "iif(ISNULL([個税ＤTBL].[都道府県民税]),NULL,(Format([個税ＤTBL].[都道府県民税] ,'#,##0') & '円' )) AS 都道府県民税2, "
        ' Unlike the detail columns, header totals that are Null print as '0件' or '0円' rather than
        ' blank.
        vas_Sql_Str = vas_Sql_Str & "iif(ISNULL([個税ＨＴTBL].[給与合計件数]),'0件',(Format([個税ＨＴTBL].[給与合計件数] ,'#,##0') & '件' )) AS 給与合計件数2, "
        vas_Sql_Str = vas_Sql_Str & "iif(ISNULL([個税ＨＴTBL].[給与合計金額]),'0円',(Format([個税ＨＴTBL].[給与合計金額] ,'#,##0') & '円' )) AS 給与合計金額2, "
        vas_Sql_Str = vas_Sql_Str & "iif(ISNULL([個税ＨＴTBL].[退職合計件数]),'0件',(Format([個税ＨＴTBL].[退職合計件数] ,'#,##0') & '件' )) AS 退職合計件数2, "
        vas_Sql_Str = vas_Sql_Str & "iif(ISNULL([個税ＨＴTBL].[退職合計金額]),'0円',(Format([個税ＨＴTBL].[退職合計金額] ,'#,##0') & '円' )) AS 退職合計金額2, "
        vas_Sql_Str = vas_Sql_Str & "iif(ISNULL([個税ＨＴTBL].[合計件数]),'0件',(Format([個税ＨＴTBL].[合計件数] ,'#,##0') & '件' )) AS 総計件数2, "
        vas_Sql_Str = vas_Sql_Str & "iif(ISNULL([個税ＨＴTBL].[合計金額]),'0円',(Format([個税ＨＴTBL].[合計金額] ,'#,##0') & '円' )) AS 総計金額2, "
        vas_Sql_Str = vas_Sql_Str & "iif(ISNULL([個税ＨＴTBL].[データ合計件数]),'0件',(Format([個税ＨＴTBL].[データ合計件数] ,'#,##0') & '件' )) AS データ合計件数2, "
        vas_Sql_Str = vas_Sql_Str & "iif(ISNULL([個税ＨＴTBL].[データ送信件数]),'0件',(Format([個税ＨＴTBL].[データ送信件数] ,'#,##0') & '件' )) AS データ送信件数2 "
        ' LEFT JOIN keeps a header that has no detail rows, and a detail whose 給与所得者異動コード has no
        ' match in CS異動 still appears with 異動 set to Null.
        vas_Sql_Str = vas_Sql_Str & "FROM (個税ＨＴTBL LEFT JOIN 個税ＤTBL "
        vas_Sql_Str = vas_Sql_Str & "ON 個税ＨＴTBL.ファイル識別番号 = 個税ＤTBL.ファイル識別番号) "
        vas_Sql_Str = vas_Sql_Str & "LEFT JOIN CS異動 ON 個税ＤTBL.給与所得者異動コード = CS異動.コード "
        vas_Sql_Str = vas_Sql_Str & "ORDER BY " & vas_Sort
        rs_Sort = vgo_DB.Execute(vas_Sql_Str)
        Rs_SQL = rs_Sort

        ' This count query applies the same file and nonzero-amount conditions as the later
        ' filter, so it tells in advance whether the nonzero-amount mode would print anything.
        vas_Sql_Str2 = "SELECT DISTINCTROW Count(*) AS 件数, "
        vas_Sql_Str2 = vas_Sql_Str2 & "Sum([給与件数]) AS 給与件数1, Sum([退職者件数]) AS 退職者件数1, "
        vas_Sql_Str2 = vas_Sql_Str2 & "Sum([合計件数]) AS 合計件数1, Sum([人員]) AS 人員1 "
        vas_Sql_Str2 = vas_Sql_Str2 & "FROM 個税ＤTBL "
        vas_Sql_Str2 = vas_Sql_Str2 & "WHERE (((個税ＤTBL.ファイル識別番号)= " & CStr(vas_FileNo) & ")"
        vas_Sql_Str2 = vas_Sql_Str2 & " AND ((個税ＤTBL.合計金額)<>0))"

        ' In mode 1 the filter is only the file number, so zero-amount rows and a detail-less
        ' header row are kept as well.
        If vas_meisai = 1 Then
            vas_strFilter = "ファイル識別番号 = " & CStr(vas_FileNo)
        Else
            rs_filter = vgo_DB.Execute(vas_Sql_Str2)
            ' When no detail row has a nonzero amount, both open recordsets are closed and message
            ' 6060 is shown instead of printing an empty report.
            If IsDBNull(rs_filter.Fields("件数").Value) Or rs_filter.Fields("件数").Value = 0 Then
                rs_filter.Close()
                rs_Sort.Close()
                Call PCBank.FBWCommon.MessageService.DispMsg(6060, New String() {""})
                Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
                Exit Sub
            Else
                vas_strFilter = "ファイル識別番号 = " & CStr(vas_FileNo)
                vas_strFilter = vas_strFilter & " and 合計金額 <> 0 "
                rs_filter.Close()
            End If
        End If
        ' The filter is applied to the recordset already fetched, not added to the SQL, so the
        ' ORDER BY from vas_Sort still sets the row order.
        Rs_SQL.Filter = vas_strFilter
        rs_Sort = Rs_SQL

        ' An empty result after filtering ends the method without any message, unlike the 6060
        ' case above.
        If rs_Sort.RecordCount = 0 Then
            rs_Sort.Close()
            Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If
        ' The form stays disabled while pfss_PrintReport runs, so the user cannot start another
        ' action during printing; vas_meisai is passed on as a string.
        vas_Form.Enabled = False
        vas_Form.Cursor = Cursors.Default
        Call pfss_PrintReport(AR_SI, rs_Sort, CStr(vas_meisai), 0)
        vas_Form.Enabled = Isenabled
        vas_Form.Cursor = Cursors.Default
' Successful runs fall through this label as well; Err.Number is 0 then, so no message appears and
' only the form state is restored.
Lb_notFound:
        If Err.Number <> 0 Then MessageBox.Show(Err.Description)
        vas_Form.Enabled = Isenabled
        vas_Form.Cursor = Cursors.Default

        Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Prints a header-only list from Ｗ個税ＨＴTBL with AR_SI003, ordered by ID. vas_filter is a
    ''' recordset filter expression supplied by the caller, such as "ID = 5".
    ''' </summary>
    Public Sub Tbl_SI2(ByRef vas_Form As Form, ByRef vas_filter As String)
        Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")

        Dim Rs_Data As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim Rs_SQL As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim vas_Sql_Str As String
        Dim AR_SI As New AR_SI003
        Dim Isenabled As Boolean

        Isenabled = vas_Form.Enabled
        On Error GoTo Lb_notFound

        vas_Sql_Str = "SELECT DISTINCTROW Ｗ個税ＨＴTBL.ID, Ｗ個税ＨＴTBL.住所, "
        vas_Sql_Str = vas_Sql_Str & "Ｗ個税ＨＴTBL.委託者名カナ, Ｗ個税ＨＴTBL.委託者コード, "
        vas_Sql_Str = vas_Sql_Str & "Ｗ個税ＨＴTBL.納期限, Val(Left([納期限],2)) AS 納期限年, "
        vas_Sql_Str = vas_Sql_Str & "Val(Mid([納期限],3,2)) AS 納期限月, Val(Right([納期限],2)) AS 納期限日, "
        vas_Sql_Str = vas_Sql_Str & "Ｗ個税ＨＴTBL.納付月分, Val(Left([納付月分],2)) AS 納付年, "
        vas_Sql_Str = vas_Sql_Str & "Val(Right([納付月分],2)) AS 納付月, Ｗ個税ＨＴTBL.給与合計件数, "
        vas_Sql_Str = vas_Sql_Str & "Ｗ個税ＨＴTBL.給与合計金額, Ｗ個税ＨＴTBL.退職合計件数, "
        ' The combined count is computed from its two parts in SQL; if either part is Null, the
        ' sum is Null as well.
        vas_Sql_Str = vas_Sql_Str & "Ｗ個税ＨＴTBL.退職合計金額, [給与合計件数]+[退職合計件数] AS 合計件数, "
        vas_Sql_Str = vas_Sql_Str & "Ｗ個税ＨＴTBL.合計金額, Left(Format$(Now(),'hh:nn:ss'),5) AS 時間, "
        vas_Sql_Str = vas_Sql_Str & "Format(納期限年, '@@') & '/' & Format(納期限月, '@@') & '/' & Format(納期限日, '@@') AS 納期限2, "
        vas_Sql_Str = vas_Sql_Str & "Format(納付年, '@@') & '/' & Format(納付月, '@@') AS 納付月2 "
        vas_Sql_Str = vas_Sql_Str & "FROM Ｗ個税ＨＴTBL "
        vas_Sql_Str = vas_Sql_Str & "ORDER BY Ｗ個税ＨＴTBL.ID "
        Rs_SQL = vgo_DB.Execute(vas_Sql_Str)

        Rs_Data = Rs_SQL
        ' The caller's filter is applied after the full table has been read, so every header row
        ' is fetched before the filter narrows it.
        Rs_Data.Filter = vas_filter
        Rs_SQL = Rs_Data

        ' An empty filtered result ends the method silently, with no report and no message.
        If Rs_SQL.RecordCount = 0 Then
            Rs_SQL.Close()
            Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If
        vas_Form.Enabled = False
        vas_Form.Cursor = Cursors.Default
        Call pfss_PrintReport(AR_SI, Rs_SQL, "", 0)
        vas_Form.Enabled = Isenabled
        vas_Form.Cursor = Cursors.Default
Lb_notFound:
        If Err.Number <> 0 Then MessageBox.Show(Err.Description)
        vas_Form.Enabled = Isenabled
        vas_Form.Cursor = Cursors.Default

        Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Prints Ｗ-table headers with their details using AR_SI004, narrowed by the caller's filter
    ''' expression. pnss_print_SIM51 calls it once per header row when printing all headers.
    ''' </summary>
    Public Sub Tbl_SI3(ByRef vas_Form As Form, ByRef vas_filter As String)
        Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")

        Dim Rs_Data As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim Rs_SQL As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim vas_Sql_Str As String
        Dim AR_SI As New AR_SI004
        Dim Isenabled As Boolean

        Isenabled = vas_Form.Enabled
        On Error GoTo Lb_notFound

        vas_Sql_Str = "SELECT DISTINCTROW Ｗ個税ＨＴTBL.ID, Ｗ個税ＨＴTBL.住所, "
        vas_Sql_Str = vas_Sql_Str & "Ｗ個税ＨＴTBL.委託者名カナ, Ｗ個税ＨＴTBL.委託者コード, "
        vas_Sql_Str = vas_Sql_Str & "Ｗ個税ＨＴTBL.納期限, Val(Left([納期限],2)) AS 納期限年, "
        vas_Sql_Str = vas_Sql_Str & "Val(Mid([納期限],3,2)) AS 納期限月, "
        vas_Sql_Str = vas_Sql_Str & "Val(Right([納期限],2)) AS 納期限日,"
        vas_Sql_Str = vas_Sql_Str & "Ｗ個税ＨＴTBL.納付月分, Val(Left([納付月分],2)) AS 納付年, "
        vas_Sql_Str = vas_Sql_Str & "Val(Right([納付月分],2)) AS 納付月, Ｗ個税ＨＴTBL.給与合計件数, "
        vas_Sql_Str = vas_Sql_Str & "Ｗ個税ＨＴTBL.給与合計金額, Ｗ個税ＨＴTBL.退職合計件数, "
        ' Here 総計件数 comes from データ合計件数, while Tbl_SI1 uses the header's 合計件数 under the same alias.
        vas_Sql_Str = vas_Sql_Str & "Ｗ個税ＨＴTBL.退職合計金額, Ｗ個税ＨＴTBL.データ合計件数 AS 総計件数,"
        vas_Sql_Str = vas_Sql_Str & "Ｗ個税ＨＴTBL.合計金額 AS 総計金額, "
        vas_Sql_Str = vas_Sql_Str & "Format(Trim(Str([市町村コード])),'000000') AS 市町村CD, "
        vas_Sql_Str = vas_Sql_Str & "Ｗ個税ＤTBL.市町村名, Ｗ個税ＤTBL.指定番号, CS異動.内容 AS 異動, "
        vas_Sql_Str = vas_Sql_Str & "Ｗ個税ＤTBL.給与件数, Ｗ個税ＤTBL.給与金額, Ｗ個税ＤTBL.退職者件数, "
        vas_Sql_Str = vas_Sql_Str & "Ｗ個税ＤTBL.退職者金額, Ｗ個税ＤTBL.合計件数, Ｗ個税ＤTBL.合計金額, "
        vas_Sql_Str = vas_Sql_Str & "Ｗ個税ＤTBL.人員, Ｗ個税ＤTBL.支払金額, Ｗ個税ＤTBL.市町村民税, "
        vas_Sql_Str = vas_Sql_Str & "Ｗ個税ＤTBL.都道府県民税, Left(Format$(Now(),'hh:nn:ss'),5) AS 時間, "
        vas_Sql_Str = vas_Sql_Str & "Ｗ個税ＤTBL.ID as IDchk, "
        vas_Sql_Str = vas_Sql_Str & "Ｗ個税ＨＴTBL.明細件数, "

        ' These columns format with the unit inside the format string, '#,##0件', rather than the
        ' IIf/ISNULL form used for the header totals below, so 1234 becomes "1,234件".
        vas_Sql_Str = vas_Sql_Str & "Format([Ｗ個税ＤTBL].[合計件数],'#,##0件')   AS 合計件数2, "
        vas_Sql_Str = vas_Sql_Str & "Format([Ｗ個税ＤTBL].[合計金額],'#,##0円')   AS 合計金額2, "
        vas_Sql_Str = vas_Sql_Str & "Format([Ｗ個税ＤTBL].[給与件数],'#,##0件')   AS 給与件数2, "
        vas_Sql_Str = vas_Sql_Str & "Format([Ｗ個税ＤTBL].[給与金額],'#,##0円')   AS 給与金額2, "
        vas_Sql_Str = vas_Sql_Str & "Format([Ｗ個税ＤTBL].[退職者件数],'#,##0件') AS 退職者件数2, "
        vas_Sql_Str = vas_Sql_Str & "Format([Ｗ個税ＤTBL].[退職者金額],'#,##0円') AS 退職者金額2, "
        vas_Sql_Str = vas_Sql_Str & "Format([Ｗ個税ＤTBL].[人員],'#,##0件')  AS 人員2, "
        vas_Sql_Str = vas_Sql_Str & "Format([Ｗ個税ＤTBL].[支払金額],'#,##0円')  AS 支払金額2, "
        vas_Sql_Str = vas_Sql_Str & "Format([Ｗ個税ＤTBL].[市町村民税],'#,##0円')  AS 市町村民税2, "
        vas_Sql_Str = vas_Sql_Str & "Format([Ｗ個税ＤTBL].[都道府県民税],'#,##0円') AS 都道府県民税2, "
        vas_Sql_Str = vas_Sql_Str & "Format(納期限年, '@@') & '/' & Format(納期限月, '@@') & '/' & Format(納期限日, '@@') AS 納期限2, "
        vas_Sql_Str = vas_Sql_Str & "Format(納付年, '@@') & '/' & Format(納付月, '@@') As 納付月2, "
        vas_Sql_Str = vas_Sql_Str & "iif(ISNULL([Ｗ個税ＨＴTBL].[給与合計件数]),'0件',(Format([Ｗ個税ＨＴTBL].[給与合計件数] ,'#,##0') & '件' )) AS 給与合計件数2, "
        vas_Sql_Str = vas_Sql_Str & "iif(ISNULL([Ｗ個税ＨＴTBL].[給与合計金額]),'0円',(Format([Ｗ個税ＨＴTBL].[給与合計金額] ,'#,##0') & '円' )) AS 給与合計金額2, "
        vas_Sql_Str = vas_Sql_Str & "iif(ISNULL([Ｗ個税ＨＴTBL].[退職合計件数]),'0件',(Format([Ｗ個税ＨＴTBL].[退職合計件数] ,'#,##0') & '件' )) AS 退職合計件数2, "
        vas_Sql_Str = vas_Sql_Str & "iif(ISNULL([Ｗ個税ＨＴTBL].[退職合計金額]),'0円',(Format([Ｗ個税ＨＴTBL].[退職合計金額] ,'#,##0') & '円' )) AS 退職合計金額2, "
        vas_Sql_Str = vas_Sql_Str & "iif(ISNULL([Ｗ個税ＨＴTBL].[データ合計件数]),'0件',(Format([Ｗ個税ＨＴTBL].[データ合計件数] ,'#,##0') & '件' )) AS 総計件数2, "
        vas_Sql_Str = vas_Sql_Str & "iif(ISNULL([Ｗ個税ＨＴTBL].[合計金額]),'0円',(Format([Ｗ個税ＨＴTBL].[合計金額] ,'#,##0') & '円' )) AS 総計金額2, "
        vas_Sql_Str = vas_Sql_Str & "iif(ISNULL([Ｗ個税ＨＴTBL].[明細件数]),'0件',(Format([Ｗ個税ＨＴTBL].[明細件数] ,'#,##0') & '件' )) AS 明細件数2 "
        ' 2014/10/24 明細件数追加 --------------------------------------------------------------------------
        vas_Sql_Str = vas_Sql_Str & "FROM (Ｗ個税ＨＴTBL LEFT JOIN Ｗ個税ＤTBL "
        ' In the Ｗ tables a detail row points to its header through DID, which matches the
        ' header's ID.
        vas_Sql_Str = vas_Sql_Str & "ON Ｗ個税ＨＴTBL.ID = Ｗ個税ＤTBL.DID) "
        vas_Sql_Str = vas_Sql_Str & "LEFT JOIN CS異動 ON Ｗ個税ＤTBL.給与所得者異動コード = CS異動.コード "
        ' Rows are grouped by header (DID) and then by detail ID, so each header's details print
        ' together in input order.
        vas_Sql_Str = vas_Sql_Str & "ORDER BY Ｗ個税ＤTBL.DID, Ｗ個税ＤTBL.ID "

        Rs_SQL = vgo_DB.Execute(vas_Sql_Str)
        Rs_Data = Rs_SQL
        ' Rs_Data and Rs_SQL are both used for this filtered recordset below, and both are closed
        ' when it is empty.
        Rs_Data.Filter = vas_filter

        Rs_SQL = Rs_Data

        If Rs_SQL.RecordCount = 0 Then
            Rs_Data.Close()
            Rs_SQL.Close()
            Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If
        vas_Form.Enabled = False
        vas_Form.Cursor = Cursors.Default
        Call pfss_PrintReport(AR_SI, Rs_SQL, "", 0)
        vas_Form.Enabled = Isenabled
        vas_Form.Cursor = Cursors.Default
Lb_notFound:
        If Err.Number <> 0 Then MessageBox.Show(Err.Description)
        vas_Form.Enabled = Isenabled
        vas_Form.Cursor = Cursors.Default

        Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub
    '--------------------------------------------------------
    'メニュー　　印刷イベント（ヘッダ明細一覧 CsSIM)
    '--------------------------------------------------------
    Public Sub pnss_print_SIM1()

        ' Menu print for the header/detail list on FM_SIM01. It turns the current grid row's ソート順
        ' and the vgs_ocbo_How combo value into Tbl_SI1 arguments for file vgs_FileNO.
        Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")

        Dim SortStr As String
        Dim vas_How As Integer

        ' Printing needs a selection (vgs_olbl_Select = 1) and a grid recordset that is not at
        ' EOF.
        If vgs_olbl_Select <> 1 Or FM_SIM01.rec_ichiran.EOF Then
            Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If

        ' ソート順 0 sorts details by ID, 1 by municipality code then designation number, and 2 by
        ' movement code then municipality code; ID is always the last key.
        Select Case FM_SIM01.odbg_Ichiran.CurrentRow.Cells("ソート順").Value

            Case 0
                SortStr = " 個税ＤTBL.ID "
            Case 1
                SortStr = "個税ＤTBL.市町村コード, 個税ＤTBL.指定番号, 個税ＤTBL.ID"
            Case 2
                SortStr = "個税ＤTBL.給与所得者異動コード, 個税ＤTBL.市町村コード, 個税ＤTBL.ID"
            Case Else
                SortStr = ""
        End Select

        ' The combo value is inverted: vgs_ocbo_How = 0 becomes vas_meisai = 1, which prints every
        ' row of the file, and any other value becomes 0, which keeps only nonzero-amount rows.
        If vgs_ocbo_How = 0 Then
            vas_How = 1
        Else
            vas_How = 0
        End If

        ' FM_SIM01 is passed as the form to disable during printing.
        Call Tbl_SI1(FM_SIM01, vgs_FileNO, vas_How, SortStr)

        Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub

    '-------------------------------------------------------------------
    '　メニュー印刷イベントヘッダ入力の時のヘッダリストを印刷する　CsSIM
    '-------------------------------------------------------------------
    Public Sub pnss_print_SIM3(ByRef vas_RS_Head As FTRLibrary.PCBank.FBWCommon.DB.Recordset)

        ' Prints the list for the header currently in vas_RS_Head, using its ソート順 field. It always
        ' uses the nonzero-amount mode and disables FM_SIM04 during printing.
        Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")
        Dim SortStr As String
        Dim vas_How As Integer

        ' The shared selection flag is set to 1 before the check, so the check below passes and
        ' only the EOF test can stop the print.
        vgs_olbl_Select = 1

        If vgs_olbl_Select <> 1 Then
            Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If
        With vas_RS_Head
            If .EOF = True Then
                Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
                Exit Sub
            End If
        End With
        ' Same mapping from sort code to ORDER BY list as in pnss_print_SIM1.
        Select Case vas_RS_Head.Fields("ソート順").Value
            Case 0
                SortStr = "個税ＤTBL.ID"
            Case 1
                SortStr = "個税ＤTBL.市町村コード, 個税ＤTBL.指定番号, 個税ＤTBL.ID"
            Case 2
                SortStr = "個税ＤTBL.給与所得者異動コード, 個税ＤTBL.市町村コード, 個税ＤTBL.ID"
            Case Else
                SortStr = ""
        End Select

        ' 0 selects Tbl_SI1's nonzero-amount mode, which shows message 6060 when the file has no
        ' such details.
        vas_How = 0
        '    ヘッダー、明細モードを設定

        Call Tbl_SI1(FM_SIM04, vgs_FileNO, vas_How, SortStr)
        Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub
    '--------------------------------------------------------
    'メニュー　　印刷１イベント（ファイルチェック一覧 CsSIM7)
    '--------------------------------------------------------
    Public Sub pnss_print_SIM51()
        ' Menu print for the file check list on FM_SIM07. vgs_ochk_all chooses between the single
        ' file vgs_Fileno_S and all listed rows, and vgs_ocbo_How chooses between header-only
        ' (Tbl_SI2) and header-with-details (Tbl_SI3).
        Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")
        Dim SortStr As String
        Dim vas_Row As Integer

        If vgs_olbl_Select <> 1 Then Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了") : Exit Sub

        With FM_SIM07.rec_ichiran
            If .EOF = True Then
                Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
                Exit Sub
            End If
        End With

        ' With vgs_ochk_all = 0 only file vgs_Fileno_S is printed, using an "ID = n" filter.
        If vgs_ochk_all = 0 Then
            If vgs_ocbo_How = 0 Then
                'ヘッダーリストのみ
                SortStr = "ID = " & vgs_Fileno_S
                Call Tbl_SI2(FM_SIM07, SortStr)
            Else
                'ヘッダー、明細モード
                SortStr = "ID = " & vgs_Fileno_S
                Call Tbl_SI3(FM_SIM07, SortStr)
            End If
        Else
            If vgs_ocbo_How = 0 Then
                '    ヘッダーリストのみ
                SortStr = ""
                Call Tbl_SI2(FM_SIM07, SortStr)
            Else
                '    ヘッダー、明細モード
                FM_SIM07.rec_ichiran.MoveFirst()

                ' Header-with-detail printing for all rows runs Tbl_SI3 once per listed header, so
                ' each header gives a separate print call, and each call re-queries the Ｗ tables.
                Do While Not FM_SIM07.rec_ichiran.EOF

                    ' vas_Row first holds the header ID; CInt raises an overflow for IDs outside
                    ' the Integer range, and with no handler here the error goes to the caller.
                    vas_Row = CInt(FM_SIM07.rec_ichiran.Fields("ID").Value)
                    SortStr = "ID = " & CStr(vas_Row)
                    Call Tbl_SI3(FM_SIM07, SortStr)
                    ' vas_Row is then reused for the recordset position, so the grid row just
                    ' printed is marked as selected.
                    vas_Row = FM_SIM07.rec_ichiran.RecordPostion()

                    FM_SIM07.odbg_Ichiran.Rows(vas_Row).Selected = True

                    FM_SIM07.rec_ichiran.MoveNext()
                Loop

                ' The recordset is moved back to the first row, so the list cursor starts at the
                ' top after the loop.
                FM_SIM07.rec_ichiran.MoveFirst()
            End If
        End If

        Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub
    '--------------------------------------------------------
    'メニュー　　印刷１イベント（ファイルチェック一覧 CsSIM7)
    '--------------------------------------------------------
    Public Sub pnss_print_SIM52()
        ' Prints the header-with-detail list for file vgs_Fileno_S through Tbl_SI3, disabling
        ' FM_SIM08 during printing, provided the form's vmo_RS_Data is not at EOF.
        Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")
        Dim SortStr As String

        ' The selection flag is forced to 1, so the next check always passes and only EOF on
        ' vmo_RS_Data can stop the print.
        vgs_olbl_Select = 1

        If vgs_olbl_Select <> 1 Then Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了") : Exit Sub

        With FM_SIM08.vmo_RS_Data

            If .EOF = True Then
                Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
                Exit Sub
            End If
        End With

        ' The filter selects the Ｗ header whose ID equals vgs_Fileno_S, along with its detail
        ' rows.
        SortStr = "ID = " & vgs_Fileno_S
        Call Tbl_SI3(FM_SIM08, SortStr)

        Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub
End Module
