' Turns one already-split text record into one new row of an Access database, with the field
' handling driven by a layout table held in that same database. The first variant fills 口振ＤTBL
' from the layout FL全銀口振情報; the other two fill 法税都ＤTBL from FL全銀法税都情報 or FL全銀法税都情報新. Each call
' opens its own connection to vru_Info.DBName and walks the layout rows of 種類 2 in 番号 order while
' stepping a 1-based index through vrs_Koumoku. It then sets fixed columns, bumps the shared
' counters vms_GoukeiKensu and vms_SousinKensu, and calls Update. On errors each returns 5999 and
' appends a line to vrs_ErrMsg, and pnfs_CloseDBObj releases the connection and recordsets on both
' paths.
Option Strict Off
Option Explicit On

Imports FTRLibrary.PCBank.FBWCommon.DB
Imports FTRLibrary.PCBank.FBWCommon
Imports FTRLibrary.PCBank.FBWCommon.String
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Module CDZ_FLC

    '************************************************************************************************
    '　機能　TXTファイル情報をDBに書込む(TXT1レコード単位：97byteファイル)
    '　返値　0  ：明細設定　　　　　　　　            5999：エラー　　　
    '　引数　vru_Info      INP:DBファイル情報，口座参照情報
    '　備考　
    '************************************************************************************************
    Private Function pnfs_makeD_TXTtoDB91(ByRef vru_Info As InfoDBTXT, ByRef vrs_Koumoku() As String, ByRef vrs_maxIndex As Integer, ByRef vrs_ErrMsg As String) As Integer
        ' Any runtime error from here on jumps to ERR_PROC, which returns 5999 and appends to
        ' vrs_ErrMsg instead of raising, so callers must check the return value.
        On Error GoTo ERR_PROC
        pnfs_makeD_TXTtoDB91 = 0

        '********** 領域宣言 **********
        'ＤＢエンジン
        Dim Db_DATA As DB.Database
        'ＤＢレコードセット
        Dim Rs_Info As DB.Recordset 'レイアウト情報レコードセット
        Dim Rs_Data As DB.Recordset 'データ格納レコードセット
        '文字列
        'ＤＢの定数(テーブル・クエリー・フィールド名)
        Dim s_DATATbl As String 'ＳＱＬ実行エリア(データテーブル)
        Dim s_InfoFLSql As String 'ﾚｲｱｳﾄTBL
        'ＤＢの値
        'ファイル情報(レイアウトＴＢ、読込情報ＴＢ)
        Dim w_Rtn As Integer
        Dim ws_Data As String
        Dim wv_Work As Object
        Dim wv_Buf As Object

        Dim s_Constr As String 'コネクション

        ' The layout table and the target table sit in the same database file, so this one
        ' connection, opened anew for every record, serves both queries.
        s_Constr = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vru_Info.DBName & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"

        '********** 初期処理 **********
        Db_DATA = New DB.Database
        Db_DATA.ConnectionString = s_Constr
        Call Db_DATA.Open()

        'ﾚｲｱｳﾄ格納用ＴＢＬからデータを読込む
        s_DATATbl = "口振ＤTBL"
        s_DATATbl = "SELECT * From " & s_DATATbl
        ' Rs_Data is used only to append one new row; its existing rows are not read.
        Rs_Data = Db_DATA.Execute(s_DATATbl)

        s_InfoFLSql = "FL全銀口振情報"
        ' The 番号 ordering is what maps layout rows onto vrs_Koumoku: the n-th layout row reads
        ' vrs_Koumoku(n).
        s_InfoFLSql = "SELECT * From " & s_InfoFLSql & " Where [種類] = 2 Order by [番号]"
        Rs_Info = Db_DATA.Execute(s_InfoFLSql)

        '********** メイン処理 **********

        '----- データ格納用レコードの追加 -----
        Rs_Data.AddNew(False)
        '***** レイアウト情報からデータを取り出す *****
        Dim idxK As Integer = 1
        ' idxK advances once per layout row, whatever its 特殊DB code, so a row with an unhandled
        ' code still consumes one text field; vrs_Koumoku(0) is never read.
        Do Until Rs_Info.EOF = True
            ' 特殊DB picks the conversion: 0 defers to データ型DB (N or C), 6 and 11 have their own
            ' branches, and any other code writes nothing for that row.
            wv_Buf = Rs_Info.Fields("特殊DB").Value
            If wv_Buf = 0 Then
                '***** 数値項目の場合 *****
                If Rs_Info.Fields("データ型DB").Value = "N" Then
                    ' Layout rows beyond the parsed fields (idxK above vrs_maxIndex) are not an
                    ' error; numeric columns get 0 and text columns an empty string.
                    If idxK > vrs_maxIndex Then
                        wv_Work = 0  'データ無し
                    Else
                        wv_Work = vrs_Koumoku(idxK)
                    End If
                    ' Val takes only the leading numeric part, so "00123" stores 123, "12a" stores
                    ' 12 and a blank field stores 0.
                    Rs_Data.Fields(Rs_Info.Fields("DB番号").ToString).Value = Val(wv_Work)

                    '***** 文字項目の場合 *****
                ElseIf Rs_Info.Fields("データ型DB").Value = "C" Then
                    If idxK > vrs_maxIndex Then
                        wv_Work = vbNullString  'データ無し
                    Else
                        ' The return code of pnfs_FormatC4 is kept in w_Rtn but never checked;
                        ' whatever it left in wv_Work is written.
                        w_Rtn = pnfs_FormatC4(vrs_Koumoku(idxK), Rs_Info.Fields("サイズ").Value, wv_Work)
                    End If
                    Rs_Data.Fields(Rs_Info.Fields("DB番号").ToString).Value = wv_Work
                End If
            ElseIf wv_Buf = 6 Then
                ' Code 6 columns receive the string pnfs_FormatN builds from Val of the field, so
                ' a missing or empty field goes in as Val of an empty string, which is 0.
                If idxK > vrs_maxIndex Then
                    wv_Work = vbNullString  'データ無し
                Else
                    If vrs_Koumoku(idxK) = "" Then
                        wv_Work = vbNullString  'データ無し
                    Else
                        wv_Work = vrs_Koumoku(idxK)
                    End If
                End If
                w_Rtn = pnfs_FormatN(Val(wv_Work), Rs_Info.Fields("サイズ").Value, ws_Data)
                Rs_Data.Fields(Rs_Info.Fields("DB番号").ToString).Value = ws_Data
                '***** 特殊DB=11の時(前ゼロ埋め) *****
            ElseIf wv_Buf = 11 Then
                ' Code 11 keeps the digits as text: with サイズ 5, " 42 " becomes "00042" and
                ' "1234567" is cut to "12345", while a missing field stays empty and is not
                ' padded.
                If idxK > vrs_maxIndex Then
                    wv_Work = vbNullString  'データ無し
                Else
                    wv_Work = Trim(vrs_Koumoku(idxK))
                    If Len(wv_Work) < Rs_Info.Fields("サイズ").Value Then
                        wv_Work = New String("0", Rs_Info.Fields("サイズ").Value - Len(wv_Work)) & wv_Work
                    Else
                        wv_Work = Left(wv_Work, Rs_Info.Fields("サイズ").Value)
                    End If
                End If
                Rs_Data.Fields(Rs_Info.Fields("DB番号").ToString).Value = wv_Work

            End If
            Rs_Info.MoveNext()
            idxK = idxK + 1
        Loop
        ' Besides closing, this sets Rs_Info to Nothing through the ByRef parameter, so an error
        ' raised after this point takes the short message form with no layout position.
        Call pnfs_CloseDBObj(Rs_Info)

        ' ファイル識別番号
        Rs_Data.Fields("ファイル識別番号").Value = vru_Info.DBfno

        '***** 必要な項目に初期値を代入する *****
        Rs_Data.Fields("引落銀行名漢字").Value = vbNullString
        Rs_Data.Fields("引落支店名漢字").Value = vbNullString
        Rs_Data.Fields("預金者名漢字").Value = vbNullString

        '***** カナソート *****
        wv_Work = pnfs_MakeSortKana(Rs_Data.Fields("預金者名カナ").Value)
        ' When the kana sort helper returns an empty result, the raw 預金者名カナ is stored instead of
        ' an empty key.
        ws_Data = CStr(wv_Work)
        If ws_Data = vbNullString Then
            ws_Data = Rs_Data.Fields("預金者名カナ").Value
        End If
        Rs_Data.Fields("預金者名ソートカナ").Value = ws_Data

        '***** 項目チェック *****
        '***** 新規コード *****
        If Not ((Rs_Data.Fields("新規コード").Value >= 0) And (Rs_Data.Fields("新規コード").Value <= 2)) Then
            ' An out-of-range 新規コード does not reject the record: for example a parsed 5 becomes 1,
            ' message 2172 is appended, and the row is still saved with a return value of 0.
            Rs_Data.Fields("新規コード").Value = 1
            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & PCBank.FBWCommon.MessageService.GetMsg(2172, "")
        End If

        Rs_Data.Fields("明細作成日").Value = Now  '明細作成日

        ' These counters live outside this function and accumulate across calls: every saved row
        ' adds to the total, but only a non-zero 引落金額 adds to the send count.
        vms_GoukeiKensu = vms_GoukeiKensu + 1
        If Rs_Data.Fields("引落金額").Value <> 0 Then
            vms_SousinKensu = vms_SousinKensu + 1
        End If

        ' Update is what writes the new row; the error path closes Rs_Data without calling it.
        Call Rs_Data.Update()   '更新
        Call Rs_Data.Close() 'データセットを閉じる
        Rs_Data = Nothing
        Call pnfs_CloseDBObj(Db_DATA)

        Exit Function

        '********** エラー処理 **********
ERR_PROC:
        ' The message reads 開始位置, サイズ and 項目名 from the layout row being processed when the error
        ' occurred, if the layout recordset is still open.
        pnfs_makeD_TXTtoDB91 = 5999
        'ファイルを閉じる
        If Not Rs_Info Is Nothing Then
            ' The start position and size are padded to three digits, so 開始位置 7 and サイズ 12 show as
            ' "(開始位置=007,サイズ=012)", followed by the item name and the error text.
            vrs_ErrMsg = vrs_ErrMsg &
                     vbCrLf & "*エラー  (開始位置=" & VB6.Format(Rs_Info.Fields("開始位置").Value, "000") & ",サイズ=" & VB6.Format(Rs_Info.Fields("サイズ").Value, "000") & ")  " & Rs_Info.Fields("項目名").Value & " : " & Err.Description
        Else
            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "*エラー  : " & Err.Description
        End If

        'TRACE出力
        Call PCBank.FBWCommon.TraceLog.ErrorLog(vgs_UserID, Err.Description)

        ' Each close tolerates Nothing, so this cleanup works however far set-up got before the
        ' error.
        Call pnfs_CloseDBObj(Rs_Info)
        Call pnfs_CloseDBObj(Rs_Data)
        Call pnfs_CloseDBObj(Db_DATA)
    End Function

    '************************************************************************************************
    '　機能　TXTファイル情報をDBに書込む(法人都民税：97byteファイル)
    '　返値　0  ：明細設定　　　　　　　　            5999：エラー　　　
    '　引数　vru_Info      INP:DBファイル情報，口座参照情報
    '　備考　
    '************************************************************************************************
    Private Function pnfs_makeD_TXTtoDB76(ByRef vru_Info As InfoDBTXT, ByRef vrs_Koumoku() As String, ByRef vrs_maxIndex As Integer, ByRef vrs_ErrMsg As String) As Integer
        ' Follows the same layout-driven fill as pnfs_makeD_TXTtoDB91 but has no 特殊DB 11 branch,
        ' no kana key and no 新規コード check, and adds a prefecture code lookup.
        On Error GoTo ERR_PROC
        pnfs_makeD_TXTtoDB76 = 0

        '********** 領域宣言 **********
        'ＤＢエンジン
        Dim Db_DATA As Database
        'ＤＢレコードセット
        Dim Rs_Info As Recordset 'レイアウト情報レコードセット
        Dim Rs_Data As Recordset 'データ格納レコードセット
        '文字列
        'ＤＢの定数(テーブル・クエリー・フィールド名)
        Dim s_DATATbl As String 'ＳＱＬ実行エリア(データテーブル)
        Dim s_InfoFLSql As String 'ﾚｲｱｳﾄTBL
        'ＤＢの値
        'ファイル情報(レイアウトＴＢ、読込情報ＴＢ)
        Dim w_Rtn As Integer
        Dim ws_Data As String
        Dim wv_Work As Object
        Dim wv_Buf As Object
        '都道府県コードチェックのため追加
        Dim wv_Sort As Object
        Dim wv_SQL As Object
        Dim rsGet As Object

        Dim s_Constr As String 'コネクション

        s_Constr = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vru_Info.DBName & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"

        '********** 初期処理 **********
        Db_DATA = New Database
        Db_DATA.ConnectionString = s_Constr
        Call Db_DATA.Open()

        'ﾚｲｱｳﾄ格納用ＴＢＬからデータを読込む
        s_DATATbl = "法税都ＤTBL"
        s_DATATbl = "SELECT * From " & s_DATATbl
        Rs_Data = Db_DATA.Execute(s_DATATbl)

        s_InfoFLSql = "FL全銀法税都情報"
        s_InfoFLSql = "SELECT * From " & s_InfoFLSql & " Where [種類] = 2 Order by [番号]"
        Rs_Info = Db_DATA.Execute(s_InfoFLSql)

        '********** メイン処理 **********

        '----- データ格納用レコードの追加 -----
        Rs_Data.AddNew(False)
        '***** レイアウト情報からデータを取り出す *****
        Dim idxK As Integer = 1
        Do Until Rs_Info.EOF = True
            wv_Buf = Rs_Info.Fields("特殊DB").Value
            If wv_Buf = 0 Then
                '***** 数値項目の場合 *****
                If Rs_Info.Fields("データ型DB").Value = "N" Then
                    If idxK > vrs_maxIndex Then
                        wv_Work = 0  'データ無し
                    Else
                        wv_Work = vrs_Koumoku(idxK)
                    End If
                    '都道府県コードチェック
                    If Rs_Info.Fields("番号").Value = 2 Then
                        ' The code is spliced into the SQL as Val of the field, so it enters as a
                        ' number and a blank field queries code 0.
                        wv_Sort = "Select Count(コード) as 都道府県件数 From CS都道府県 Where [コード] = " & Val(wv_Work)
                        wv_SQL = Db_DATA.Execute(CType(wv_Sort, String))
                        rsGet = wv_SQL("都道府県件数")
                        If rsGet = 0 Then
                            GoTo ERR_PROC
                        End If
                        ' This close runs only when the code was found; on the failure branch
                        ' ERR_PROC closes wv_SQL instead.
                        Call pnfs_CloseDBObj(wv_SQL)
                    End If
                    Rs_Data.Fields(Rs_Info.Fields("DB番号").ToString).Value = Val(wv_Work)

                    '***** 文字項目の場合 *****
                ElseIf Rs_Info.Fields("データ型DB").Value = "C" Then
                    If idxK > vrs_maxIndex Then
                        wv_Work = vbNullString  'データ無し
                    Else
                        w_Rtn = pnfs_FormatC4(vrs_Koumoku(idxK), Rs_Info.Fields("サイズ").Value, wv_Work)
                    End If
                    Rs_Data.Fields(Rs_Info.Fields("DB番号").ToString).Value = wv_Work
                End If
            ElseIf wv_Buf = 6 Then
                If idxK > vrs_maxIndex Then
                    wv_Work = vbNullString  'データ無し
                Else
                    If vrs_Koumoku(idxK) = "" Then
                        wv_Work = vbNullString  'データ無し
                    Else
                        wv_Work = vrs_Koumoku(idxK)
                    End If
                End If
                w_Rtn = pnfs_FormatN(Val(wv_Work), Rs_Info.Fields("サイズ").Value, ws_Data)
                Rs_Data.Fields(Rs_Info.Fields("DB番号").ToString).Value = ws_Data
            End If
            Rs_Info.MoveNext()
            idxK = idxK + 1
        Loop
        Call pnfs_CloseDBObj(Rs_Info)

        ' 法事所得割額 is copied from whatever column sits at ordinal 9 of 法税都ＤTBL, so that table's
        ' column order matters here, and the other three 法事 amount columns are forced to 0.
        Rs_Data.Fields("法事所得割額").Value = Rs_Data.Fields(9).Value
        Rs_Data.Fields("法事付加価値割額").Value = 0
        Rs_Data.Fields("法事収入割額").Value = 0
        Rs_Data.Fields("法事資本割額").Value = 0

        ' ファイル識別番号
        Rs_Data.Fields("ファイル識別番号").Value = vru_Info.DBfno

        '***** 必要な項目に初期値を代入する *****
        Rs_Data.Fields("課税事務所名漢字").Value = vbNullString
        Rs_Data.Fields("明細作成日").Value = Now  '明細作成日

        vms_GoukeiKensu = vms_GoukeiKensu + 1
        ' Any non-zero amount counts the row as one to send; since three 法事 amounts were just
        ' zeroed, 法事所得割額 is the only one of those four that can trigger it here.
        If Rs_Data.Fields("法都法人税割額").Value <> 0 _
            Or Rs_Data.Fields("法都均等割額").Value <> 0 _
            Or Rs_Data.Fields("法都延滞金").Value <> 0 _
            Or Rs_Data.Fields("法事所得割額").Value <> 0 _
            Or Rs_Data.Fields("法事付加価値割額").Value <> 0 _
            Or Rs_Data.Fields("法事資本割額").Value <> 0 _
            Or Rs_Data.Fields("法事収入割額").Value <> 0 _
            Or Rs_Data.Fields("法事延滞金").Value <> 0 _
            Or Rs_Data.Fields("法事過小申告加算金").Value <> 0 _
            Or Rs_Data.Fields("法事不申告加算金").Value <> 0 _
            Or Rs_Data.Fields("法事重加算金").Value <> 0 _
            Then
            vms_SousinKensu = vms_SousinKensu + 1
        End If

        Call Rs_Data.Update()   '更新
        Call Rs_Data.Close() 'データセットを閉じる
        Rs_Data = Nothing
        Call pnfs_CloseDBObj(Db_DATA)

        Exit Function

        '********** エラー処理 **********
ERR_PROC:
        ' The same 5999 is returned whether a runtime error occurred or the prefecture lookup
        ' found no match.
        pnfs_makeD_TXTtoDB76 = 5999
        'ファイルを閉じる
        If Not Rs_Info Is Nothing Then
            vrs_ErrMsg = vrs_ErrMsg &
                     vbCrLf & "*エラー  (開始位置=" & VB6.Format(Rs_Info.Fields("開始位置").Value, "000") & ",サイズ=" & VB6.Format(Rs_Info.Fields("サイズ").Value, "000") & ")  " & Rs_Info.Fields("項目名").Value & " : " & Err.Description
        Else
            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "*エラー  : " & Err.Description
        End If

        'TRACE出力
        Call PCBank.FBWCommon.TraceLog.ErrorLog(vgs_UserID, Err.Description)

        Call pnfs_CloseDBObj(wv_SQL)
        Call pnfs_CloseDBObj(Rs_Info)
        Call pnfs_CloseDBObj(Rs_Data)
        Call pnfs_CloseDBObj(Db_DATA)
    End Function

    '************************************************************************************************
    '　機能　TXTファイル情報をDBに書込む(法人都民税：97byteファイル)
    '　返値　0  ：明細設定　　　　　　　　            5999：エラー　　　
    '　引数　vru_Info      INP:DBファイル情報，口座参照情報
    '　備考　
    '************************************************************************************************
    Private Function pnfs_makeD_TXTtoDB86(ByRef vru_Info As InfoDBTXT, ByRef vrs_Koumoku() As String, ByRef vrs_maxIndex As Integer, ByRef vrs_ErrMsg As String) As Integer
        ' Follows the same flow as pnfs_makeD_TXTtoDB76, but reads layout rows from FL全銀法税都情報新 and
        ' keeps whatever the layout wrote to the 法事 amount columns.
        On Error GoTo ERR_PROC
        pnfs_makeD_TXTtoDB86 = 0

        '********** 領域宣言 **********
        'ＤＢエンジン
        Dim Db_DATA As Database
        'ＤＢレコードセット
        Dim Rs_Info As Recordset 'レイアウト情報レコードセット
        Dim Rs_Data As Recordset 'データ格納レコードセット
        '文字列
        'ＤＢの定数(テーブル・クエリー・フィールド名)
        Dim s_DATATbl As String 'ＳＱＬ実行エリア(データテーブル)
        Dim s_InfoFLSql As String 'ﾚｲｱｳﾄTBL
        'ＤＢの値
        'ファイル情報(レイアウトＴＢ、読込情報ＴＢ)
        Dim w_Rtn As Integer
        Dim ws_Data As String
        Dim wv_Work As Object
        Dim wv_Buf As Object
        '都道府県コードチェックのため追加
        Dim wv_Sort As Object
        Dim wv_SQL As Object
        Dim rsget As Object

        Dim s_Constr As String 'コネクション

        s_Constr = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vru_Info.DBName & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"

        '********** 初期処理 **********
        Db_DATA = New Database
        Db_DATA.ConnectionString = s_Constr
        Call Db_DATA.Open()

        'ﾚｲｱｳﾄ格納用ＴＢＬからデータを読込む
        s_DATATbl = "法税都ＤTBL"
        s_DATATbl = "SELECT * From " & s_DATATbl
        Rs_Data = Db_DATA.Execute(s_DATATbl)

        s_InfoFLSql = "FL全銀法税都情報新"
        s_InfoFLSql = "SELECT * From " & s_InfoFLSql & " Where [種類] = 2 Order by [番号]"
        Rs_Info = Db_DATA.Execute(s_InfoFLSql)

        '********** メイン処理 **********

        '----- データ格納用レコードの追加 -----
        Rs_Data.AddNew(False)
        '***** レイアウト情報からデータを取り出す *****
        Dim idxK As Integer = 1
        Do Until Rs_Info.EOF = True
            wv_Buf = Rs_Info.Fields("特殊DB").Value
            If wv_Buf = 0 Then
                '***** 数値項目の場合 *****
                If Rs_Info.Fields("データ型DB").Value = "N" Then
                    If idxK > vrs_maxIndex Then
                        wv_Work = 0  'データ無し
                    Else
                        wv_Work = vrs_Koumoku(idxK)
                    End If
                    '都道府県コードチェック
                    If Rs_Info.Fields("番号").Value = 2 Then
                        wv_Sort = "Select Count(コード) as 都道府県件数 From CS都道府県 Where [コード] = " & Val(wv_Work)
                        wv_SQL = Db_DATA.Execute(CType(wv_Sort, String))
                        rsget = wv_SQL("都道府県件数")
                        If rsget = 0 Then
                            GoTo ERR_PROC
                        End If
                    End If
                    Rs_Data.Fields(Rs_Info.Fields("DB番号").ToString).Value = Val(wv_Work)

                    '***** 文字項目の場合 *****
                ElseIf Rs_Info.Fields("データ型DB").Value = "C" Then
                    If idxK > vrs_maxIndex Then
                        wv_Work = vbNullString  'データ無し
                    Else
                        w_Rtn = pnfs_FormatC4(vrs_Koumoku(idxK), Rs_Info.Fields("サイズ").Value, wv_Work)
                    End If
                    Rs_Data.Fields(Rs_Info.Fields("DB番号").ToString).Value = wv_Work
                End If
            ElseIf wv_Buf = 6 Then
                If idxK > vrs_maxIndex Then
                    wv_Work = vbNullString  'データ無し
                Else
                    If vrs_Koumoku(idxK) = "" Then
                        wv_Work = vbNullString  'データ無し
                    Else
                        wv_Work = vrs_Koumoku(idxK)
                    End If
                End If
                w_Rtn = pnfs_FormatN(Val(wv_Work), Rs_Info.Fields("サイズ").Value, ws_Data)
                Rs_Data.Fields(Rs_Info.Fields("DB番号").ToString).Value = ws_Data
            End If
            Rs_Info.MoveNext()
            idxK = idxK + 1
        Loop
        Call pnfs_CloseDBObj(Rs_Info)

        ' ファイル識別番号
        Rs_Data.Fields("ファイル識別番号").Value = vru_Info.DBfno

        '***** 必要な項目に初期値を代入する *****
        Rs_Data.Fields("課税事務所名漢字").Value = vbNullString
        Rs_Data.Fields("明細作成日").Value = Now  '明細作成日

        vms_GoukeiKensu = vms_GoukeiKensu + 1
        ' Every 法事 amount here comes from the layout, so any one of them being non-zero can count
        ' the row as one to send.
        If Rs_Data.Fields("法都法人税割額").Value <> 0 _
            Or Rs_Data.Fields("法都均等割額").Value <> 0 _
            Or Rs_Data.Fields("法都延滞金").Value <> 0 _
            Or Rs_Data.Fields("法事所得割額").Value <> 0 _
            Or Rs_Data.Fields("法事付加価値割額").Value <> 0 _
            Or Rs_Data.Fields("法事資本割額").Value <> 0 _
            Or Rs_Data.Fields("法事収入割額").Value <> 0 _
            Or Rs_Data.Fields("法事延滞金").Value <> 0 _
            Or Rs_Data.Fields("法事過小申告加算金").Value <> 0 _
            Or Rs_Data.Fields("法事不申告加算金").Value <> 0 _
            Or Rs_Data.Fields("法事重加算金").Value <> 0 _
            Then
            vms_SousinKensu = vms_SousinKensu + 1
        End If

        Call Rs_Data.Update()   '更新
        Call Rs_Data.Close() 'データセットを閉じる
        Rs_Data = Nothing
        Call pnfs_CloseDBObj(Db_DATA)

        Exit Function

        '********** エラー処理 **********
ERR_PROC:
        pnfs_makeD_TXTtoDB86 = 5999
        'ファイルを閉じる
        If Not Rs_Info Is Nothing Then
            vrs_ErrMsg = vrs_ErrMsg &
                     vbCrLf & "*エラー  (開始位置=" & VB6.Format(Rs_Info.Fields("開始位置").Value, "000") & ",サイズ=" & VB6.Format(Rs_Info.Fields("サイズ").Value, "000") & ")  " & Rs_Info.Fields("項目名").Value & " : " & Err.Description
        Else
            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "*エラー  : " & Err.Description
        End If

        'TRACE出力
        Call PCBank.FBWCommon.TraceLog.ErrorLog(vgs_UserID, Err.Description)

        Call pnfs_CloseDBObj(Rs_Info)
        Call pnfs_CloseDBObj(Rs_Data)
        Call pnfs_CloseDBObj(Db_DATA)
    End Function

    '************************************************************************************************
    '　機能　DBオブジェクト(接続・レコードセット)を閉じる
    '************************************************************************************************
    Private Sub pnfs_CloseDBObj(ByRef vr_Obj As Object)
        ' Nothing is a no-op, so callers may pass objects that were never created or were already
        ' released.
        If vr_Obj Is Nothing Then Exit Sub
        Try
            ' Close errors are swallowed, so the error paths can release every object even if one
            ' is half-open or already closed.
            vr_Obj.Close()
        Catch
        End Try
        ' Because the parameter is ByRef, the caller's own variable is cleared too, and a second
        ' call on it stops at the Nothing check.
        vr_Obj = Nothing
    End Sub

End Module
