' Converts fixed-length Zengin record strings into new rows of an Access database: a header record
' into 個税ＨＴTBL, and detail records into 口振ＤTBL or 個税ＤTBL. Each function opens its own connection,
' adds one row, and walks a layout table (FL全銀口振情報 or FL全銀個税情報, filtered by 種類 and ordered by 番号)
' whose rows give each field's zero-based start, size, data type and target column. The header
' function returns the new row's ファイル識別番号 through vru_Info.DBfno, and the detail functions copy
' that value into each detail row they add. The detail functions also raise the module-level
' counters vms_GoukeiKensu and vms_SousinKensu. Return codes are 0 on success, 5999 on a record or
' database error, and, from the header function only, 5010 when the confirmation-code lookup
' fails.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility

Partial Module CDZ_FLC

    '----------------------------------------------------------------------------
    ' プロシージャ概要:全銀フォーマットを口振ＤＢの全銀情報にセットする
    ' （給与口座含む）
    '  vru_Info:       (INP) DB情報
    '  vrs_Record:     (INP) 全銀レコードデータ
    '  vrs_ErrMsg:     (OUT) エラーメッセージ
    '----------------------------------------------------------------------------
    Private Function pnfs_makeD_ZENtoDB91(ByRef vru_Info As InfoDBZEN, ByRef vrs_Record As String, ByRef vrs_ErrMsg As String) As Integer
        '------------------------------------------------------------------------
        Dim adsD As FTRLibrary.PCBank.FBWCommon.DB.Recordset    '全銀情報用ＡＤＯレコードセット（新規用）
        Dim adsT As FTRLibrary.PCBank.FBWCommon.DB.Recordset    '全銀情報用ＡＤＯレコードセット（取得用）
        Dim vlo_Db As FTRLibrary.PCBank.FBWCommon.DB.Database       'データベースオブジェクト
        Dim vls_sql As String           '実行SQL
        Dim vls_TBName As String        '全銀情報テーブル
        Dim vls_TBName2 As String       '全銀フォーマットテーブル
        Dim vls_Buf As String           'データ受渡し用バッファ
        Dim vls_SortKana As String       'ソートカナ
        Dim vln_rtn As Integer          'ＳＵＢ戻り値
        Dim vls_BufKana As Object
        Dim vln_Err As Integer
        'メソッドの維持
        Const vls_PrgID As String = "CDZ_FLC.MAKEDZENtoDB91"
        '------------------------------------------------------------------------
        '============================================
        '= ＥＲＲ時処理定義                         =
        '============================================
        On Error GoTo PrErr
        '============================================
        '= 初期処理                                 =
        '============================================
        pnfs_makeD_ZENtoDB91 = 0
        vls_TBName = "口振ＤTBL"
        vls_TBName2 = "FL全銀口振情報"
        '============================================
        '= メイン処理                               =
        '============================================
        '　全銀フォーマットＤ区分を口振ＤＢにセット
        '-------------------------
        '   ＤＢアクセス処理
        '-------------------------
        Dim connectionString As String
        ' Data Source is the Access file path held in vru_Info.DBName; the connection is opened
        ' here and closed on both the normal and error exits.
        connectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vru_Info.DBName & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        vlo_Db = New FTRLibrary.PCBank.FBWCommon.DB.Database()
        vlo_Db.ConnectionString = connectionString
        vlo_Db.Open()
        '口振ＤテーブルのRecordset取得
        vls_sql = "SELECT * From " & vls_TBName
        ' SELECT * only supplies an updatable recordset for AddNew; no existing rows are read.
        adsD = vlo_Db.Execute(vls_sql)
        '全銀フォーマットテーブルのRecordset取得(D区分固定)
        vls_sql = "SELECT * From " & vls_TBName2 & _
                  " Where [種類] = 2 Order by [番号]"
        ' 種類 = 2 picks the detail layout rows, and ordering by 番号 fixes the order in which fields
        ' are copied into the new row.
        adsT = vlo_Db.Execute(vls_sql)
        'レコード登録処理
        adsD.AddNew()
        Do While Not adsT.EOF
            ' 特殊DB 0 and 6 are copied by data type, 11 is zero-padded below, and any other code
            ' leaves the column unset in this function.
            If adsT.Fields("特殊DB").Value = 0 Or adsT.Fields("特殊DB").Value = 6 Then
                If (adsT.Fields("データ型DB").Value = "N") Then
                    ' 開始位置 is zero-based, hence +1 for Mid; e.g. 開始位置 4 and サイズ 10 take characters
                    ' 5 to 14. A record shorter than that yields a shorter or empty string.
                    vls_Buf = Mid(vrs_Record, adsT.Fields("開始位置").Value + 1, _
                                adsT.Fields("サイズ").Value)
                    ' Val skips spaces and reads leading digits, giving 0 for a blank or
                    ' non-numeric field; e.g. "  00120" stores 120.
                    adsD.Fields(adsT.Fields("DB番号").ToString()).Value = Val(vls_Buf)
                ElseIf (adsT.Fields("データ型DB").Value = "C") Then
                    vls_Buf = Mid(vrs_Record, adsT.Fields("開始位置").Value + 1, _
                                 adsT.Fields("サイズ").Value)
                    ' pnfs_FormatC4 writes the converted text into vls_BufKana, which is what gets
                    ' stored; its return code is not checked.
                    vln_rtn = pnfs_FormatC4(vls_Buf, adsT.Fields("サイズ").Value, vls_BufKana)
                    adsD.Fields(adsT.Fields("DB番号").ToString()).Value = vls_BufKana
                End If
            Else
                Select Case adsT.Fields("特殊DB").Value
                    Case 11
                        vls_Buf = Mid(vrs_Record, adsT.Fields("開始位置").Value + 1, _
                                    adsT.Fields("サイズ").Value)
                        vls_Buf = Trim(vls_Buf)
                        If Len(vls_Buf) < adsT.Fields("サイズ").Value Then
                            ' Example: サイズ 7 and field " 12345 " trims to "12345" and is padded to
                            ' "0012345"; a field that already fills its size is stored as trimmed.
                            vls_Buf = New String("0"c, adsT.Fields("サイズ").Value - Len(vls_Buf)) + vls_Buf
                        End If
                        adsD.Fields(adsT.Fields("DB番号").ToString()).Value = vls_Buf
                    Case Else
                End Select
            End If
            adsT.MoveNext()
        Loop
        adsT.Close()
        ' Clearing adsT ends the layout walk, so the error handler describes a field position only
        ' for failures raised inside the loop.
        adsT = Nothing
        '----------------------------------------
        ' ＤＢデータセット（口振情報以外）
        '----------------------------------------
        '　ファイル識別番号
        adsD.Fields("ファイル識別番号").Value = vru_Info.DBfno
        '　引落銀行名漢字
        adsD.Fields("引落銀行名漢字").Value = Nothing
        '　引落支店名漢字
        adsD.Fields("引落支店名漢字").Value = Nothing
        '　預金者名漢字
        adsD.Fields("預金者名漢字").Value = Nothing
        '----------------------------------------------------------------------------
        '   カナソート項目を作成する。
        '----------------------------------------------------------------------------
        vls_BufKana = adsD.Fields("預金者名カナ").Value
        ' The kana name is passed to pnfs_MakeSortKana and then written back to its column, so any
        ' change the helper makes to its argument is saved.
        vls_SortKana = pnfs_MakeSortKana(vls_BufKana)
        adsD.Fields("預金者名カナ").Value = vls_BufKana
        If vls_SortKana = "" Then   'ソートカナを作成できない（項目が1byteの空白のみの場合など）場合⇒項目をそのままコピー
            vls_SortKana = adsD.Fields("預金者名カナ").Value
        End If
        adsD.Fields("預金者名ソートカナ").Value = vls_SortKana
        ' A 新規コード outside 0 to 2 is forced to 1 and warning 2172 is appended; the row is still
        ' saved and the function still returns 0.
        If Not (adsD.Fields("新規コード").Value >= 0 And _
                adsD.Fields("新規コード").Value <= 2) Then
            adsD.Fields("新規コード").Value = 1
            vrs_ErrMsg = vrs_ErrMsg & vbNewLine & PCBank.FBWCommon.MessageService.GetMsg(2172, New String() {""})
        End If
        ' 　明細作成日
        adsD.Fields("明細作成日").Value = Now
        ' These module-level counters persist across calls and are not reset here: each detail row
        ' adds to the total, and only rows with a nonzero 引落金額 add to the send count.
        vms_GoukeiKensu = vms_GoukeiKensu + 1               '合計件数に+1
        If adsD.Fields("引落金額").Value <> 0 Then
            vms_SousinKensu = vms_SousinKensu + 1           '送信件数に+1
        End If
        '全銀情報
        adsD.Update()
        ' Update must run before Close, or the added row is discarded.
        adsD.Close()
        vlo_Db.Close()
        Exit Function

PrErr:
        vln_Err = 5999
        ' Because adsT is Nothing after the loop, this block reports only the layout row being
        ' processed when the error arose; e.g. 開始位置 7 and サイズ 10 appear as 007 and 010.
        If Not adsT Is Nothing Then
            vrs_ErrMsg = vrs_ErrMsg & vbNewLine & "*エラー  (開始位置=" & VB6.Format(adsT.Fields("開始位置").Value, "000") & _
                        ",サイズ=" & VB6.Format(adsT.Fields("サイズ").Value, "000") & ")  " & adsT.Fields("項目名").Value & _
                        " : " & Err.Description
            adsT.Close()
        End If
        If Not adsD Is Nothing Then adsD.Close()
        If Not vlo_Db Is Nothing Then vlo_Db.Close()
        ' The error is logged under vgs_UserID and 5999 returned; when the error comes before
        ' Update, the added row is not saved.
        Call PCBank.FBWCommon.TraceLog.ErrorLog(vgs_UserID, Err.Description)
        pnfs_makeD_ZENtoDB91 = vln_Err
    End Function

    '----------------------------------------------------------------------------
    ' プロシージャ概要:全銀フォーマットを個税ＨＴＢＬにセットする
    '  vru_Info:       (INP) DB情報
    '  vrs_Record:     (INP) 全銀レコードデータ
    '  vrs_ErrMsg:     (OUT) エラーメッセージ
    '----------------------------------------------------------------------------
    Private Function pnfs_makeH_ZENtoDB99(ByRef vru_Info As InfoDBZEN, ByRef vrs_Record As String, _
                                    ByRef vrs_ErrMsg As String, ByRef vrs_MasFlg As Integer) As Integer
        '------------------------------------------------------------------------
        Dim adsH As FTRLibrary.PCBank.FBWCommon.DB.Recordset    '全銀情報用ＡＤＯレコードセット（新規用）
        Dim adsT As FTRLibrary.PCBank.FBWCommon.DB.Recordset    '全銀情報用ＡＤＯレコードセット（取得用）
        Dim vlo_Db As FTRLibrary.PCBank.FBWCommon.DB.Database       'データベースオブジェクト
        Dim vls_sql As String           '実行SQL
        Dim vls_TBName As String        '全銀情報テーブル
        Dim vls_TBName2 As String       '全銀フォーマットテーブル
        Dim vls_Buf As String           'データ受渡し用バッファ
        Dim vlv_Buf                     'データ受渡し編集用バッファ
        Dim vln_rtn As Integer          'ＳＵＢ戻り値
        'メソッドの維持
        Const vls_PrgID As String = "CDZ_FLC.MAKEDZENtoDB99"
        '------------------------------------------------------------------------
        '============================================
        '= ＥＲＲ時処理定義                         =
        '============================================
        On Error GoTo PrErr
        '============================================
        '= 初期処理                                 =
        '============================================
        pnfs_makeH_ZENtoDB99 = 0
        vls_TBName = "個税ＨＴTBL"
        vls_TBName2 = "FL全銀個税情報"
        '============================================
        '= メイン処理                               =
        '============================================
        '　全銀フォーマットＨ区分を個税ＨＴＢＬにセット
        '-------------------------
        '   ＤＢアクセス処理
        '-------------------------
        Dim connectionString As String
        connectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vru_Info.DBName & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        vlo_Db = New FTRLibrary.PCBank.FBWCommon.DB.Database()
        vlo_Db.ConnectionString = connectionString
        vlo_Db.Open()
        '個税ＨＴテーブルのRecordset取得
        vls_sql = "SELECT * From " & vls_TBName
        ' As in the detail functions, this recordset serves only as the target of AddNew.
        adsH = vlo_Db.Execute(vls_sql)
        '全銀フォーマットテーブルのRecordset取得(H区分固定)
        vls_sql = "SELECT * From " & vls_TBName2 & _
                  " Where [種類] = 1 Order by [番号]"
        ' 種類 = 1 selects the header layout rows of the individual-tax table.
        adsT = vlo_Db.Execute(vls_sql)
        'レコード登録処理
        adsH.AddNew()
        ' Read immediately after AddNew, so ファイル識別番号 must already hold a value for the new row;
        ' ByRef vru_Info carries it back to the caller for the detail functions to copy.
        vru_Info.DBfno = CInt(adsH.Fields("ファイル識別番号").Value)
        Do While Not adsT.EOF
            ' Header codes: 0 and 6 are copied by data type, 2 is a month-day date, and any other
            ' code is skipped.
            Select Case adsT.Fields("特殊DB").Value
                Case 0, 6
                    If (adsT.Fields("データ型DB").Value = "N") Then
                        vls_Buf = Mid(vrs_Record, adsT.Fields("開始位置").Value + 1, _
                                    adsT.Fields("サイズ").Value)
                        adsH.Fields(adsT.Fields("DB番号").ToString()).Value = Val(vls_Buf)
                    ElseIf (adsT.Fields("データ型DB").Value = "C") Then
                        vls_Buf = Mid(vrs_Record, adsT.Fields("開始位置").Value + 1, _
                                        adsT.Fields("サイズ").Value)
                        vln_rtn = pnfs_FormatC4(vls_Buf, adsT.Fields("サイズ").Value, vlv_Buf)
                        adsH.Fields(adsT.Fields("DB番号").ToString()).Value = vlv_Buf
                    End If
                Case 2                                      '日付
                    vls_Buf = Mid(vrs_Record, adsT.Fields("開始位置").Value + 1, _
                                adsT.Fields("サイズ").Value)
                    ' Only month and day are in the record, so the current year is prefixed; e.g.
                    ' "0315" becomes current-year/03/15. Left and Right of two characters assume
                    ' サイズ 4, and an invalid date makes CDate raise an error, which returns 5999.
                    vlv_Buf = Year(Now()) & "/" & Left(vls_Buf, 2) & "/" & Right(vls_Buf, 2)
                    adsH.Fields(adsT.Fields("DB番号").ToString()).Value = CDate(vlv_Buf)

                Case Else
            End Select
            adsT.MoveNext()
        Loop
        adsT.Close()
        adsT = Nothing
        '----------------------------------------
        ' ＤＢデータセット（個税情報以外）
        '----------------------------------------
        '　種別名
        adsH.Fields("種別名").Value = pnfs_GetSyubetumei(vru_Info.DBName, vru_Info.Syubetu)
        '　ファイル内容
        adsH.Fields("ファイル内容").Value = Nothing
        '　作成者
        adsH.Fields("作成者").Value = Nothing
        '　作成日
        adsH.Fields("作成日").Value = Now
        ' 　銀行センター確認コード
        ' 　当方センター確認コード -> 当方センターが空ならNull
        If vrs_MasFlg Then
            ' With vrs_MasFlg nonzero, the bank center code comes back through vls_Buf, and the
            ' own-center code is stored as Null when vms_TouhouSenter is empty.
            vln_rtn = pnfs_GetKakunin3(vru_Info.DBName, vru_Info.Syubetu, vls_Buf, vrs_ErrMsg)
            adsH.Fields("銀行センター確認コード").Value = vls_Buf
            adsH.Fields("当方センター確認コード").Value = IIf(vms_TouhouSenter = "", Nothing, vms_TouhouSenter)
            If vln_rtn <> 0 Then
                ' 5010 is set but processing continues, so the header row is still saved and the
                ' function returns 5010 rather than 0.
                pnfs_makeH_ZENtoDB99 = 5010                                                  '確認コードエラー
                vrs_ErrMsg = vrs_ErrMsg & vbNewLine & PCBank.FBWCommon.MessageService.GetMsg(2160, New String() {""})
            End If
        Else
            ' Otherwise pnfs_GetKakunin2 receives the open recordset itself, so it works on the
            ' pending new row directly.
            vln_rtn = pnfs_GetKakunin2(vru_Info.DBName, vru_Info.Syubetu, adsH, vrs_ErrMsg)
            If vln_rtn <> 0 Then
                pnfs_makeH_ZENtoDB99 = 5010                                                  '確認コードエラー
                vrs_ErrMsg = vrs_ErrMsg & vbNewLine & PCBank.FBWCommon.MessageService.GetMsg(2176, New String() {""})

            End If
        End If
        ' The header is saved with zero counts; the detail functions tally rows in vms_GoukeiKensu
        ' and vms_SousinKensu instead.
        adsH.Fields("処理状態").Value = 1
        ' 　委託者名漢字
        adsH.Fields("委託者名漢字").Value = Nothing
        ' 　住所漢字
        adsH.Fields("住所漢字").Value = Nothing
        ' 　合計件数
        adsH.Fields("合計件数").Value = 0
        ' 　データ送信件数
        adsH.Fields("データ送信件数").Value = 0
        ' 　ソート順
        adsH.Fields("ソート順").Value = 0
        '- - - - - - - - - - - - - - - - - - - - - - -
        '  個税情報
        '- - - - - - - - - - - - - - - - - - - - - - -
        adsH.Update()
        adsH.Close()
        vlo_Db.Close()
        Exit Function
PrErr:
        ' A 5010 set before the error is kept and no layout message is added; otherwise the code
        ' becomes 5999 and, if the loop was still running, the current layout row is described.
        If Not (pnfs_makeH_ZENtoDB99 = 5010) Then
            pnfs_makeH_ZENtoDB99 = 5999                                 '全銀レコードフォーマットエラー
            If Not adsT Is Nothing Then
                vrs_ErrMsg = vrs_ErrMsg & vbNewLine & "*エラー  (開始位置=" & VB6.Format(adsT.Fields("開始位置").Value, "000") & _
                        ",サイズ=" & VB6.Format(adsT.Fields("サイズ").Value, "000") & ")  " & adsT.Fields("項目名").Value & _
                        " : " & Err.Description
                adsT.Close()
            End If
        End If
        ' Recordset and connection are closed on this path too, so the database file is released
        ' after a failure.
        adsH.Close()
        vlo_Db.Close()
        Call PCBank.FBWCommon.TraceLog.ErrorLog(vgs_UserID, Err.Description)
    End Function


    '----------------------------------------------------------------------------
    ' プロシージャ概要:全銀フォーマットを個税ＤＴＢＬにセットする
    '  vru_Info:       (INP) DB情報
    '  vrs_Record:     (INP) 全銀レコードデータ
    '  vrs_ErrMsg:     (OUT) エラーメッセージ
    '----------------------------------------------------------------------------
    Private Function pnfs_makeD_ZENtoDB99(ByRef vru_Info As InfoDBZEN, ByRef vrs_Record As String, ByRef vrs_ErrMsg As String) As Integer
        '------------------------------------------------------------------------
        Dim adsD As FTRLibrary.PCBank.FBWCommon.DB.Recordset    '全銀情報用ＡＤＯレコードセット（新規用）
        Dim adsT As FTRLibrary.PCBank.FBWCommon.DB.Recordset    '全銀情報用ＡＤＯレコードセット（取得用）
        Dim vlo_Db As FTRLibrary.PCBank.FBWCommon.DB.Database       'データベースオブジェクト
        Dim vls_sql As String           '実行SQL
        Dim vls_TBName As String        '全銀情報テーブル
        Dim vls_TBName2 As String       '全銀フォーマットテーブル
        Dim vls_Buf As String           'データ受渡し用バッファ
        Dim vln_rtn As Integer          'ＳＵＢ戻り値
        Dim vls_BufKana As Object
        Dim vln_Err As Integer
        'メソッドの維持
        Const vls_PrgID As String = "CDZ_FLC.MAKEDZENtoDB99"
        '------------------------------------------------------------------------
        '============================================
        '= ＥＲＲ時処理定義                         =
        '============================================
        On Error GoTo PrErr
        '============================================
        '= 初期処理                                 =
        '============================================
        pnfs_makeD_ZENtoDB99 = 0
        ' Detail rows of the individual-tax table share the layout table with the header, told
        ' apart by 種類 = 2.
        vls_TBName = "個税ＤTBL"
        vls_TBName2 = "FL全銀個税情報"
        '============================================
        '= メイン処理                               =
        '============================================
        '　全銀フォーマットＤ区分を個税ＤＴＢＬにセット
        '-------------------------
        '   ＤＢアクセス処理
        '-------------------------
        Dim connectionString As String
        connectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vru_Info.DBName & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        vlo_Db = New FTRLibrary.PCBank.FBWCommon.DB.Database()
        vlo_Db.ConnectionString = connectionString
        vlo_Db.Open()
        '個税ＤテーブルのRecordset取得
        vls_sql = "SELECT * From " & vls_TBName
        adsD = vlo_Db.Execute(vls_sql)
        '全銀フォーマットテーブルのRecordset取得(D区分固定)
        vls_sql = "SELECT * From " & vls_TBName2 & _
                  " Where [種類] = 2 Order by [番号]"
        adsT = vlo_Db.Execute(vls_sql)
        'レコード登録処理
        adsD.AddNew()
        ' State of the 9901 field: its numeric value, start and size are kept for the check on the
        ' paired 9902 field and for message 2131.
        Dim vrs_SyonenBg As Integer
        Dim vrs_SyonenEn As Integer
        Dim vrs_SyonenSz As Integer
        vrs_SyonenBg = 0
        vrs_SyonenEn = 0
        Do While Not adsT.EOF
            ' チェック 9901 and 9902 form a pair validated before the column copy below; 9902 is
            ' compared with the last 9901 seen, so 9901 must come first in 番号 order.
            Select Case adsT.Fields("チェック").Value
                Case 9901, 9902
                    vls_Buf = Mid(vrs_Record, adsT.Fields("開始位置").Value + 1, _
                                adsT.Fields("サイズ").Value)
                    ' A blank field counts as "0", so it passes the check below and takes part in
                    ' the pair rule as zero.
                    If IsDBNull(Trim(vls_Buf)) Or Trim(vls_Buf) = "" Then
                        vls_Buf = "0"
                    End If
                    ' A return of 0 from pffs_isSeisuu rejects the field as error 1 and the row is
                    ' not saved.
                    If pffs_isSeisuu(vls_Buf, 0) = 0 Then
                        vln_Err = 1
                        GoTo PrErr
                    End If
                    If adsT.Fields("チェック").Value = 9901 Then
                        ' With Option Strict Off the text is converted to Integer here; e.g.
                        ' "0003" gives 3.
                        vrs_SyonenBg = vls_Buf
                        vrs_SyonenEn = adsT.Fields("開始位置").Value
                        vrs_SyonenSz = adsT.Fields("サイズ").Value
                    Else
                        ' If 9901 was 0, 9902 must also be 0 (error 2); if 9901 was nonzero, 9902
                        ' must be nonzero (error 3). E.g. 9901 "0000" with 9902 "0012" fails as
                        ' error 2.
                        If vrs_SyonenBg = 0 Then
                            If vls_Buf <> 0 Then
                                vln_Err = 2
                                GoTo PrErr
                            End If
                        Else
                            If vls_Buf = 0 Then
                                vln_Err = 3
                                GoTo PrErr
                            End If
                        End If
                    End If
                Case Else
            End Select
            ' Only codes 0 and 6 are copied in this table; there is no zero-padding or date
            ' handling here.
            Select Case adsT.Fields("特殊DB").Value
                Case 0, 6
                    If (adsT.Fields("データ型DB").Value = "N") Then
                        vls_Buf = Mid(vrs_Record, adsT.Fields("開始位置").Value + 1, _
                                    adsT.Fields("サイズ").Value)
                        adsD.Fields(adsT.Fields("DB番号").ToString()).Value = Val(vls_Buf)
                    ElseIf (adsT.Fields("データ型DB").Value = "C") Then
                        vls_Buf = Mid(vrs_Record, adsT.Fields("開始位置").Value + 1, _
                                    adsT.Fields("サイズ").Value)
                        vln_rtn = pnfs_FormatC4(vls_Buf, adsT.Fields("サイズ").Value, vls_BufKana)
                        adsD.Fields(adsT.Fields("DB番号").ToString()).Value = vls_BufKana
                    End If
                Case Else
            End Select
            adsT.MoveNext()
        Loop
        adsT.Close()
        adsT = Nothing
        '----------------------------------------
        ' ＤＢデータセット（個税情報以外）
        '----------------------------------------
        '　ファイル識別番号
        adsD.Fields("ファイル識別番号").Value = vru_Info.DBfno
        '　市町村名漢字
        adsD.Fields("市町村名漢字").Value = Nothing
        ' 　明細作成日
        adsD.Fields("明細作成日").Value = Now
        vms_GoukeiKensu = vms_GoukeiKensu + 1               '合計件数に+1
        ' Unlike the account-transfer details, the send count here depends on 合計金額 being nonzero.
        If adsD.Fields("合計金額").Value <> 0 Then
            vms_SousinKensu = vms_SousinKensu + 1           '送信件数に+1
        End If
        '個税情報
        adsD.Update()
        adsD.Close()
        vlo_Db.Close()
        Exit Function
PrErr:
        ' Every failure path returns 5999; errors 1 to 3 replace vrs_ErrMsg with a catalogue
        ' message instead of appending to it.
        pnfs_makeD_ZENtoDB99 = 5999
        If vln_Err = 1 Then
            vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2140, New String() {VB6.Format(adsT.Fields("開始位置").Value, "000"), _
                                 VB6.Format(adsT.Fields("サイズ").Value, "000"), CStr(adsT.Fields("項目名").Value)})
        Else
            If vln_Err = 2 Then
                ' Error 2 reports the start and size of the 9901 field, while error 3 reports
                ' those of the current 9902 field.
                vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2131, New String() {VB6.Format(vrs_SyonenEn, "000"), _
                                     VB6.Format(vrs_SyonenSz, "000")})
            Else
                If vln_Err = 3 Then
                    vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2132, New String() {VB6.Format(adsT.Fields("開始位置").Value, "000"), _
                             VB6.Format(adsT.Fields("サイズ").Value, "000")})
                ElseIf Not adsT Is Nothing Then
                    ' Any other runtime error inside the loop appends the current layout row's
                    ' position, size, name and the error text, as in the other functions.
                    vrs_ErrMsg = vrs_ErrMsg & vbNewLine & "*エラー  (開始位置=" & VB6.Format(adsT.Fields("開始位置").Value, "000") & _
                            ",サイズ=" & VB6.Format(adsT.Fields("サイズ").Value, "000") & ")  " & adsT.Fields("項目名").Value & _
                            " : " & Err.Description
                End If
            End If
        End If

        ' adsT is closed only if the loop had not finished, since it is set to Nothing right after
        ' the loop.
        If Not adsT Is Nothing Then adsT.Close()
        adsD.Close()
        vlo_Db.Close()
        Call PCBank.FBWCommon.TraceLog.ErrorLog(vgs_UserID, Err.Description)
    End Function
End Module
