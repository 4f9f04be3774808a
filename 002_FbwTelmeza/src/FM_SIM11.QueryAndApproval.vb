' Loads 合計報告TBL rows for the report-total form, copies them into the work table Ｗ合計報告表示TBL that
' backs the detail grid, sets 報告状況 from 0 to 1, and builds the approval request files. pfss_Start3
' drives the display: pnfs_MakeQuery opens the detail recordset vmo_rsGouMei and the per-status
' totals vmo_rsHokoku, pnfs_AddMeisai rewrites the work table from the detail rows, and Start3
' closes both and reopens the work table as rec_TmpDB. pnss_IchiUpdate reads rec_TmpDB, so Start3
' must run first, and pnss_End3 closes it. pnss_SyoninIrai3 clears old files, writes the report
' file and only then the communication file.
Imports Microsoft.VisualBasic.Compatibility
Imports PCBank.FBWCommon
Imports PCBank.FBWCommon.AnsiUtils

Partial Class FM_SIM11
    Inherits PCBank.FBWCommon.BaseForm

    ''' <summary>
    ''' Fills the form: builds both recordsets, rewrites the work table, shows per-status totals,
    ''' binds the grid and sets the date labels and return controls from the current grid row.
    ''' </summary>
    Public Sub pfss_Start3()
        Call TraceLog.DebugLog(vgs_UserID, "開始")
        '合計報告表示FormのStart3プロシージャ
        otxt_Syonin.Text = ""
        otxt_Tusin.Text = ""
        olbl_Furikomi.Text = "［" & vgs_FuriSyu & "］"
        '各種データをForm上に表示する。
        Call pnfs_MakeQuery()
        Try
            Call pnfs_AddMeisai()
        Catch
            ' On failure both recordsets are closed here, because the closes further down are
            ' skipped when the exception propagates.
            vmo_rsGouMei.Close()
            vmo_rsHokoku.Close()
            Throw
        End Try

        With vmo_rsHokoku
            ' Reset to "0" first, so a status with no row in vmo_rsHokoku still shows zero.
            olbl_MisumiKen.Text = "0"
            olbl_MisumiYen.Text = "0"
            olbl_SumiKen.Text = "0"
            olbl_SumiYen.Text = "0"
            While Not .EOF
                ' The totals query groups by 報告状況, so each status has at most one row; statuses
                ' other than 0 and 1 are ignored. "#,##0" turns 1234567 into "1,234,567".
                Select Case .Fields("報告状況").Value
                    Case 0      '未報告
                        olbl_MisumiKen.Text = VB6.Format(Val(.Fields("合計報告件数の合計").Value), "#,##0")
                        olbl_MisumiYen.Text = VB6.Format(Val(.Fields("合計報告金額の合計").Value), "#,##0")
                    Case 1      '報告済
                        olbl_SumiKen.Text = VB6.Format(Val(.Fields("合計報告件数の合計").Value), "#,##0")
                        olbl_SumiYen.Text = VB6.Format(Val(.Fields("合計報告金額の合計").Value), "#,##0")
                End Select
                .MoveNext()
            End While
        End With

        ' Both recordsets are released here; nothing after this point reads them.
        With vmo_rsGouMei
            .Close()
        End With
        With vmo_rsHokoku
            .Close()
        End With

        ' Reopens the work table that pnfs_AddMeisai just filled; the grid shows it through
        ' odat_TmpDB.
        rec_TmpDB = vgo_DB.Execute("Ｗ合計報告表示TBL")
        odat_TmpDB.DataSource = rec_TmpDB.DataSource

        ' An empty work table leaves no current row, so the date labels and return controls keep
        ' their previous state.
        If odbg_Meisai.CurrentRow Is Nothing Then
            Call TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If

        With odbg_Meisai
            ' 送信年 plus "年" plus 送信日 (written as "m月d日" by pnfs_AddMeisai) is parsed as a date; for
            ' 送信日 "3月5日", "m" gives "3" and "d" gives "5".
            olbl_SosinTuki.Text = VB6.Format(.CurrentRow.Cells("送信年").Value & "年" & .CurrentRow.Cells("送信日").Value, "m")
            olbl_SosinBi.Text = VB6.Format(.CurrentRow.Cells("送信年").Value & "年" & .CurrentRow.Cells("送信日").Value, "d")
            olbl_KigenNen.Text = VB6.Format(.CurrentRow.Cells("振込指定年").Value)
            ' 振込指定日 is split by bytes: for "3456" the month label gets "34" and the day label gets
            ' "56".
            olbl_KigenTuki.Text = VB6.Format(AnsiMidB(CType(.CurrentRow.Cells("振込指定日").Value, String), 1, 2))
            olbl_KigenBi.Text = VB6.Format(AnsiMidB(CType(.CurrentRow.Cells("振込指定日").Value, String), 3))

            ' Any other caller leaves the return button and menu states unchanged.
            Select Case vgu_GouMei.CallForm
                Case "FM_SIM09" '振込内訳書受信一覧から開けている場合・・・「一覧へ戻る」ボタン使用不可,メニュー「一覧に戻る」使用不可・・・
                    ossc_ToIchiran(0).Enabled = False
                    m_M1.Enabled = False
                Case "FM_SIM10" '口座振替依頼一覧から開けている場合
                    ossc_ToIchiran(0).Enabled = True
                    m_M1.Enabled = True
                Case Else
            End Select
        End With

        Call TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub
    ''' <summary>
    ''' Opens vmo_rsGouMei (detail rows) and vmo_rsHokoku (count and amount summed per 報告状況),
    ''' choosing the SQL by matching vgu_GouMei.QueryName against two exact query texts. The
    ''' function always returns True.
    ''' </summary>
    Private Function pnfs_MakeQuery() As Boolean

        '--------------------------------------------------------------
        '機能      : クエリーを作成する
        '        : 一意にする前のＤＢ、各報告状況の件数のＤＢを作成する

        '戻り値    : True=正常
        '備考      : [合計報告TBL]ＤＢから該当レコードを取得する
        '       : 一意にする前のＤＢ、各報告状況の件数のＤＢを作成する
        '       : VC++からの移植、条件分岐の部分はＳｅｔＱｕｅｒｙを使用．
        '--------------------------------------------------------------
        Call TraceLog.DebugLog(vgs_UserID, "開始")

        Dim vml_Command As New FTRLibrary.PCBank.FBWCommon.DB.Command
        Dim vml_Command2 As New FTRLibrary.PCBank.FBWCommon.DB.Command
        Dim wrk_strSql As String
        Dim wrk_strDate As String
        '画面移行元によって、クエリパラメータ設定又は、該当データ取得 SQL文生成を行い、レコードセット設定
        Select Case vgu_GouMei.QueryName         'クエリーID
            ' The first query text selects every row of the table, unfiltered, and is executed
            ' exactly as written.
            Case "SELECT DISTINCTROW 合計報告TBL.依頼人名, 合計報告TBL.仕向銀行コード, 合計報告TBL.仕向銀行名, 合計報告TBL.仕向支店コード, 合計報告TBL.仕向支店名, 合計報告TBL.預金種目, 合計報告TBL.口座番号, 合計報告TBL.合計報告件数, 合計報告TBL.合計報告金額, 合計報告TBL.報告状況, 合計報告TBL.納付期限, 合計報告TBL.データ伝送日, 合計報告TBL.委託者コード From 合計報告TBL ORDER BY 合計報告TBL.ID,合計報告TBL.仕向銀行コード, 合計報告TBL.仕向支店コード, 合計報告TBL.口座番号, 合計報告TBL.納付期限, 合計報告TBL.データ伝送日, 合計報告TBL.委託者コード;"
                vmo_rsGouMei = vgo_DB.Execute("SELECT DISTINCTROW 合計報告TBL.依頼人名, 合計報告TBL.仕向銀行コード, 合計報告TBL.仕向銀行名, 合計報告TBL.仕向支店コード, 合計報告TBL.仕向支店名, 合計報告TBL.預金種目, 合計報告TBL.口座番号, 合計報告TBL.合計報告件数, 合計報告TBL.合計報告金額, 合計報告TBL.報告状況, 合計報告TBL.納付期限, 合計報告TBL.データ伝送日, 合計報告TBL.委託者コード From 合計報告TBL ORDER BY 合計報告TBL.ID,合計報告TBL.仕向銀行コード, 合計報告TBL.仕向支店コード, 合計報告TBL.口座番号, 合計報告TBL.納付期限, 合計報告TBL.データ伝送日, 合計報告TBL.委託者コード;")
                ' The totals cover the whole table, the same scope as the detail rows above.
                vmo_rsHokoku = vgo_DB.Execute("SELECT DISTINCTROW 報告状況, Sum(合計報告件数) AS 合計報告件数の合計, Sum(合計報告金額) AS 合計報告金額の合計 From 合計報告TBL GROUP BY 報告状況 ORDER BY 報告状況;")
            ' The PARAMETERS text serves only as a key; the SQL actually run is built below with
            ' the values inlined.
            Case "PARAMETERS 委託者コード Text, 納付期限 Text, データ伝送日 DateTime; SELECT DISTINCTROW 合計報告TBL.依頼人名, 合計報告TBL.仕向銀行コード, 合計報告TBL.仕向銀行名, 合計報告TBL.仕向支店コード, 合計報告TBL.仕向支店名, 合計報告TBL.預金種目, 合計報告TBL.口座番号, 合計報告TBL.報告状況, 合計報告TBL.合計報告件数, 合計報告TBL.合計報告金額, 合計報告TBL.委託者コード, 合計報告TBL.データ伝送日, 合計報告TBL.納付期限 From 合計報告TBL Where (((合計報告TBL.委託者コード) = [委託者コード]) And ((合計報告TBL.データ伝送日) = [データ伝送日]) And ((合計報告TBL.納付期限) = [納付期限])) ORDER BY 合計報告TBL.ID"

                'データ伝送日文字列
                wrk_strDate = VB6.Format(vgu_GouMei.SosinBi, "m/d")

                '一意にする前のレコードセット
                wrk_strSql = "SELECT DISTINCTROW "
                wrk_strSql = wrk_strSql & "合計報告TBL.依頼人名, "
                wrk_strSql = wrk_strSql & "合計報告TBL.仕向銀行コード, "
                wrk_strSql = wrk_strSql & "合計報告TBL.仕向銀行名, "
                wrk_strSql = wrk_strSql & "合計報告TBL.仕向支店コード,  "
                wrk_strSql = wrk_strSql & "合計報告TBL.仕向支店名, "
                wrk_strSql = wrk_strSql & "合計報告TBL.預金種目, "
                wrk_strSql = wrk_strSql & "合計報告TBL.口座番号, "
                wrk_strSql = wrk_strSql & "合計報告TBL.報告状況, "
                wrk_strSql = wrk_strSql & "合計報告TBL.合計報告件数, "
                wrk_strSql = wrk_strSql & "合計報告TBL.合計報告金額, "
                wrk_strSql = wrk_strSql & "合計報告TBL.委託者コード, "
                wrk_strSql = wrk_strSql & "合計報告TBL.データ伝送日, "
                wrk_strSql = wrk_strSql & "合計報告TBL.納付期限 "
                wrk_strSql = wrk_strSql & "FROM 合計報告TBL "
                wrk_strSql = wrk_strSql & "WHERE (((合計報告TBL.委託者コード)= '"
                ' Doubling single quotes keeps a quote in the value inside the SQL string literal.
                wrk_strSql = wrk_strSql & Replace(vgu_GouMei.KaisyaCd, "'", "''")
                wrk_strSql = wrk_strSql & "') AND ((合計報告TBL.納付期限)= '"
                wrk_strSql = wrk_strSql & Replace(vgu_GouMei.NofuKigen, "'", "''")
                wrk_strSql = wrk_strSql & "') AND ((合計報告TBL.データ伝送日)= "
                ' Date values are written as #…# literals, unlike the quoted text columns.
                wrk_strSql = wrk_strSql & "#" & vgu_GouMei.SosinNen & "/" & wrk_strDate & "#"
                wrk_strSql = wrk_strSql & ")) ORDER BY 合計報告TBL.ID ; "
                vmo_rsGouMei = vgo_DB.Execute(wrk_strSql)

                '各報告状況の件数のレコードセット
                wrk_strSql = " SELECT DISTINCTROW  "
                wrk_strSql = wrk_strSql & "合計報告TBL.報告状況, "
                wrk_strSql = wrk_strSql & "Sum(合計報告TBL.合計報告件数"
                wrk_strSql = wrk_strSql & ") AS 合計報告件数の合計, "
                wrk_strSql = wrk_strSql & "Sum(合計報告TBL.合計報告金額"
                wrk_strSql = wrk_strSql & ") AS 合計報告金額の合計 "
                wrk_strSql = wrk_strSql & "FROM 合計報告TBL "
                wrk_strSql = wrk_strSql & "WHERE (((合計報告TBL.委託者コード)= '"
                wrk_strSql = wrk_strSql & Replace(vgu_GouMei.KaisyaCd, "'", "''")
                wrk_strSql = wrk_strSql & "') AND ((合計報告TBL.納付期限)= '"
                wrk_strSql = wrk_strSql & Replace(vgu_GouMei.NofuKigen, "'", "''")
                wrk_strSql = wrk_strSql & "') AND ((合計報告TBL.データ伝送日)= "
                wrk_strSql = wrk_strSql & "#" & vgu_GouMei.SosinNen & "/" & wrk_strDate & "#"
                wrk_strSql = wrk_strSql & ")) GROUP BY 合計報告TBL.報告状況 "
                wrk_strSql = wrk_strSql & " ORDER BY 合計報告TBL.報告状況 ;"
                vmo_rsHokoku = vgo_DB.Execute(wrk_strSql)

            ' Any other QueryName leaves both recordsets as they were.
            Case Else
        End Select

        Call TraceLog.DebugLog(vgs_UserID, "終了")
        Return True
    End Function
    ''' <summary>
    ''' Rebuilds Ｗ合計報告表示TBL from vmo_rsGouMei, one row per detail record. It also accumulates the
    ''' processed and unprocessed counts and amounts into the vms_ totals.
    ''' </summary>
    Private Sub pnfs_AddMeisai()

        '--------------------------------------------------------------
        '機能      : ’Ｗ合計報告表示'テーブル（一時DB）のデータ作成

        '備考      : 該当レコードを取得
        '       : 一時ＤＢの表MEISAIを作成する
        '       : VC++からの移植
        '--------------------------------------------------------------
        Call TraceLog.DebugLog(vgs_UserID, "開始")

        Dim wrk_strSql As String

        '初期化
        Try
            ' The delete is committed in its own transaction, so if the inserts below fail and
            ' roll back, the work table stays empty.
            vgo_DB.BeginTrans()
            wrk_strSql = "DELETE FROM Ｗ合計報告表示TBL"
            Call vgo_DB.ExecuteNonQuery(wrk_strSql, True)
            vgo_DB.CommitTrans()
        Catch ex As Exception
            Call TraceLog.ErrorLog(vgs_UserID, ex)
            vgo_DB.RollbackTrans()
            Throw ex
        End Try

        ' Opens the work table by name so rows can be appended with AddNew.
        vmo_Meisai = vgo_DB.Execute("Ｗ合計報告表示TBL")
        cnt = 1
        'レコードセットループ
        vms_SumiKen = 0 '処理済件数の初期化
        vms_MisumiKen = 0 '未処理件数の初期化
        vms_SumiKin = 0 'SetQueryで処理済金額の初期化
        vms_MisumiKin = 0 'SetQueryで未処理金額の初期化
        Dim vml_rs As FTRLibrary.PCBank.FBWCommon.DB.Recordset

        Try
            vgo_DB.BeginTrans()
            ' All inserts share one transaction; any error in a row rolls back every row added in
            ' this call.
            Do Until vmo_rsGouMei.EOF

                '行追加
                vml_rs = vmo_Meisai
                ' vml_rs is the same recordset as vmo_Meisai on every pass.
                vml_rs.AddNew(False)

                With vml_rs
                    ' Two-digit sequence: cnt 1 gives "01", cnt 12 gives "12", cnt 100 gives "00".
                    .Fields("番号").Value = Strings.Right("00" & cnt, 2)
                    .Fields("会社コード").Value = vmo_rsGouMei.Fields("委託者コード").Value
                    ' Count and amount are stored as comma-formatted text, not numbers.
                    .Fields("合計口数").Value = VB6.Format(vmo_rsGouMei.Fields("合計報告件数").Value, "#,##0")
                    .Fields("合計金額").Value = VB6.Format(vmo_rsGouMei.Fields("合計報告金額").Value, "#,##0")
                    ' Bytes from position 3 of 納付期限 become 振込指定日, and the first two bytes become
                    ' 振込指定年. pnss_IchiUpdate joins them back to rebuild 納付期限.
                    .Fields("振込指定日").Value = AnsiMidB(vmo_rsGouMei.Fields("納付期限").ToString, 3)
                    .Fields("送信日").Value = VB6.Format(vmo_rsGouMei.Fields("データ伝送日").Value, "m月d日")
                    .Fields("振込指定年").Value = AnsiLeftB(vmo_rsGouMei.Fields("納付期限").ToString, 2)
                    .Fields("送信年").Value = AnsiLeftB(VB6.Format(vmo_rsGouMei.Fields("データ伝送日").Value, "yyyy"), 4)
                    .Fields("振込依頼人名").Value = vmo_rsGouMei.Fields("依頼人名").Value
                    .Fields("銀行名").Value = vmo_rsGouMei.Fields("仕向銀行名").Value
                    .Fields("支店名").Value = vmo_rsGouMei.Fields("仕向支店名").Value
                    .Fields("銀行コード").Value = vmo_rsGouMei.Fields("仕向銀行コード").Value
                    .Fields("支店コード").Value = vmo_rsGouMei.Fields("仕向支店コード").Value
                    .Fields("口座番号").Value = vmo_rsGouMei.Fields("口座番号").Value

                    ' Converting through CInt drops leading zeros, so "0012345" becomes "12345"; a
                    ' non-numeric value throws and rolls back the whole loop.
                    .Fields("口座番号2").Value = CStr(CInt(vmo_rsGouMei.Fields("口座番号").Value))
                    .Fields("預金種目").Value = pffs_GetYokinNaiyo(vmo_rsGouMei.Fields("預金種目").Value)
                    ' Only statuses 0 and 1 set 承認状況 and add to the totals; any other status
                    ' leaves 承認状況 unset and the totals unchanged.
                    Select Case vmo_rsGouMei.Fields("報告状況").Value
                        Case 0 '未済
                            .Fields("承認状況").Value = "未済"
                            vms_MisumiKen = vms_MisumiKen + vmo_rsGouMei.Fields("合計報告件数").Value  'SetQueryで未処理件数
                            vms_MisumiKin = vms_MisumiKin + vmo_rsGouMei.Fields("合計報告金額").Value  'SetQueryで未処理金額
                        Case 1 '処理済
                            vms_SumiKen = vms_SumiKen + vmo_rsGouMei.Fields("合計報告件数").Value      'SetQueryで処理済件数
                            vms_SumiKin = vms_SumiKin + vmo_rsGouMei.Fields("合計報告金額").Value      'SetQueryで処理済金額
                            .Fields("承認状況").Value = "済"
                        Case Else

                    End Select
                    ' cnt advances only after the row has been written.
                    .Update()
                    cnt = cnt + 1
                End With
                vmo_rsGouMei.MoveNext()
            Loop
            vgo_DB.CommitTrans()
        Catch ex As Exception
            Call TraceLog.ErrorLog(vgs_UserID, ex)
            vgo_DB.RollbackTrans()
            Throw ex
        End Try

        Call TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub
    ''' <summary>
    ''' Closes rec_TmpDB, which pfss_Start3 opens; it depends on Start3 having run first.
    ''' </summary>
    Private Sub pnss_End3()
        '
        '機能 ：終了処理()
        '引数 ：なし
        '
        '備考　合計報告F用　一時TBLを閉じる処理
        '
        Call TraceLog.DebugLog(vgs_UserID, "開始")
        With rec_TmpDB
            .Close()
        End With
        Call TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub
    ''' <summary>
    ''' Sets 報告状況 from 0 to 1 in 合計報告TBL, in one transaction.
    ''' </summary>
    Private Sub pnss_IchiUpdate()
        '
        '機能　：一意となる数値を持つレコードの報告状況更新
        '引数　：なし
        '戻値　：なし
        '
        '備考　：一意になる状態が事前にわからないＣＡＳＥ部用
        '
        Call TraceLog.DebugLog(vgs_UserID, "開始")
        Dim vml_Kigen As Object     '振込指定年、日
        Dim vml_Sosin As Object     '送信年、月日
        Dim vml_Sql As String       'Queryの文字列作成用


        '一時DBレコードセットオープン
        With rec_TmpDB
            ' Requires at least one row in the work table; the first row supplies the company code
            ' and both dates used as the key.
            .MoveFirst()
            ' Joins the year bytes and the day bytes back into the original 納付期限 text, e.g. "12" &
            ' "3456" gives "123456".
            vml_Kigen = (.Fields("振込指定年").Value & .Fields("振込指定日").Value)
            ' Builds a #year/mm/dd# literal from the stored 送信年 and 送信日.
            vml_Sosin = ("#" & .Fields("送信年").Value & "/" & VB6.Format(.Fields("送信日").Value, "mm/dd") & "#")
            Try
                vgo_DB.BeginTrans()

                If vgu_GouMei.CallForm = "FM_SIM09" Then 'Ｃ処理呼び出し
                    ' When the caller is FM_SIM09, every status-0 row in the table is updated,
                    ' without any key filter.
                    vgo_DB.ExecuteNonQuery("UPDATE 合計報告TBL SET 報告状況 = 1 WHERE (報告状況=0);", True)
                Else
                    vml_Sql = "UPDATE "
                    vml_Sql = vml_Sql & "合計報告TBL "
                    vml_Sql = vml_Sql & "SET "
                    vml_Sql = vml_Sql & "合計報告TBL.報告状況 = 1"
                    vml_Sql = vml_Sql & " WHERE (((合計報告TBL.報告状況)=0"
                    vml_Sql = vml_Sql & ") AND ((合計報告TBL.委託者コード)= '"
                    ' Otherwise only rows matching the first work row's company code, 納付期限 and
                    ' transmission date are updated.
                    vml_Sql = vml_Sql & Replace(rec_TmpDB.Fields("会社コード").Value & "", "'", "''")
                    vml_Sql = vml_Sql & "') AND ((合計報告TBL.納付期限)= '"
                    vml_Sql = vml_Sql & Replace(vml_Kigen & "", "'", "''")
                    vml_Sql = vml_Sql & "') AND ((合計報告TBL.データ伝送日)="
                    vml_Sql = vml_Sql & vml_Sosin
                    vml_Sql = vml_Sql & "));"
                    vgo_DB.ExecuteNonQuery(vml_Sql, True)

                End If

                vgo_DB.CommitTrans()
            Catch ex As Exception
                Call TraceLog.ErrorLog(vgs_UserID, ex)
                vgo_DB.RollbackTrans()
                Throw ex
            End Try
        End With
        Call TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub
    ''' <summary>
    ''' Builds the approval request. It returns False, with focus on the approval text box, if
    ''' either file step fails.
    ''' </summary>
    Private Function pnss_SyoninIrai3(ByRef RetCode As Integer) As Boolean

        '処理内容：承認依頼情報を作成する
        '備考：
        'IN：なし
        'OUT：なし
        '
        Call TraceLog.DebugLog(vgs_UserID, "開始")
        Dim rtn As Boolean
        Dim rslt As Boolean

        ' ファイル前処理（不要ファイルの削除）
        ' 合計報告
        '  IraiFile        :合計報告仮受信data
        '  TusinFile       :合計報告照合結果
        '  StatusFile      :合計報告状況
        ' 振込(EB)
        '  IraiFile        :振込依頼仮受信data
        '  TusinFile       :振込依頼通信用dataファイル
        '  StatusFile      :振込依頼status
        ' 口振(EB)
        '  IraiFile        :口振依頼仮受信data
        '  TusinFile       :口振受信status
        '  StatusFile      :口振依頼status
        rslt = pffs_DeleteIraiFile()
        ' The delete results are overwritten and never checked.
        rslt = pffs_DeleteTusinFile()
        rslt = pffs_DeleteStatusFile()

        ' 合計報告ファイル作成
        rslt = pnfs_SetHokoku3()

        ' 通信連絡ファイル作成
        If rslt Then
            ' The communication file is attempted only if the report file succeeded; otherwise
            ' RetCode keeps its incoming value.
            rslt = pnfs_SetTusin3(RetCode)
        End If

        '**** デバッグ用
        If rslt = False Then
            Call otxt_Syonin.Focus()
        End If

        rtn = rslt

        Call TraceLog.DebugLog(vgs_UserID, "終了")
        Return rtn
    End Function

    ''' <summary>
    ''' Fills vgu_Tusin from vgu_GouIch and the two text boxes, sends it through pffs_FileSend and
    ''' returns the result judged by pffs_TusinRetCdChk.
    ''' </summary>
    Private Function pnfs_SetTusin3(ByRef RetCode As Integer) As Boolean

        'SetTusin関数の内容をコピー

        Call TraceLog.DebugLog(vgs_UserID, "開始")

        ' 「復帰値」　  ：True = 成功終了
        '       　      　 False = 異常終了
        Dim rtn As Boolean
        Dim KeyBuf As String

        KeyBuf = otxt_Syonin.Text

        ' 通信用電文作成
        With vgu_Tusin
            .ServiceNum = pffs_SyoninService()   '(処理概要)
            ' date3 is eight characters, yyyy followed by mmdd of vgu_GouIch.NofuKigen; it reads
            ' vgu_GouIch, not vgu_GouMei.
            .date3 = (VB6.Format(vgu_GouIch.NofuKigen, "yyyy") & VB6.Format(vgu_GouIch.NofuKigen, "mmdd")).ToCharArray()
            .date2 = VB6.Format(vgu_GouIch.SosinBi, "mmdd").ToCharArray()
            .PassWord1 = otxt_Tusin.Text
            ' Only the first six bytes of the approval text, as counted by AnsiLeftB, are sent.
            .PassWord2 = AnsiLeftB(KeyBuf, 6)
            .ItakuCode = "".ToCharArray
        End With

        ' 通信連絡用ファイルの出力
        RetCode = pffs_FileSend(Me, vgu_Tusin)
        ' Brings this form back to the front after the send step.
        Me.Activate()

        ' 通信処理結果
        rtn = pffs_TusinRetCdChk(RetCode)

        Call TraceLog.DebugLog(vgs_UserID, "終了")

        Return rtn

    End Function
End Class
