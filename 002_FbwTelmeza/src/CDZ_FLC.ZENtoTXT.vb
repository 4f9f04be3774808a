' Turns one record into an output text line, driven by a layout table in an Access database opened
' through the ACE OLEDB provider. makeD, makeT and makeE share one shape: they pick the table name
' from vru_Info.Syubetu and read the rows whose [種類] is 2, 3 or 4 in [番号] order. For each row they
' append one piece of output, either a literal or a slice of vrs_Record taken at 開始位置/サイズ and, for
' ordinary items, converted through pnfs_FormatN2, pnfs_FormatC3R or pnfs_FormatC3E. Each of the
' three opens and closes its own connection, so no call order is needed between them. Conv1Record
' splits a comma-separated record into a 1-based item array by calling Get1KoumokuR repeatedly,
' which moves a shared read position past one item and its comma each time. Errors are appended to
' the caller's vrs_ErrMsg rather than replacing it, so messages from several calls accumulate.
Option Strict Off
Option Explicit On

Imports PCBank.FBWCommon

Partial Module CDZ_FLC
#Region "変換サブプログラム"

    ''' <summary>
    ''' makeD_ZENtoTXT : 全銀フォーマットデータ→固定長テキスト変換
    ''' </summary>
    ''' <param name="vru_Info">(INPUT)  情報</param>
    ''' <param name="vrs_Record">(INPUT)  処理対象レコード</param>
    ''' <param name="vrs_OutLine">(OUTPUT) 変換後のレコード</param>
    ''' <param name="vrs_ErrMsg">(I/O)    エラーメッセージ</param>
    ''' <returns>0:正常    : 変換成功
    '''          0以外:異常    : 変換失敗</returns>
    ''' <remarks>makeD_ZENtoTXT : 全銀フォーマットデータ→固定長テキスト変換</remarks>
    Private Function pnfs_makeD_ZENtoTXT(ByRef vru_Info As InfoZENTXT, ByRef vrs_Record As String, ByRef vrs_OutLine As String, ByRef vrs_ErrMsg As String) As Integer
        ' Builds one output line from the layout rows with 種類 = 2 in the table chosen by Syubetu.
        ' Returns 0 on success, 101 when any field fails to convert, or 5999 on a runtime
        ' error.
        On Error GoTo pnfs_makeD_ZENtoTXT_err

        '戻り値初期化
        pnfs_makeD_ZENtoTXT = 0
        Dim vl_SQL As String
        Dim vl_DB As FTRLibrary.PCBank.FBWCommon.DB.Database
        Dim vl_RS As FTRLibrary.PCBank.FBWCommon.DB.Recordset

        Dim vl_tmp As String
        Dim vl_St_tmp As String '項目値（手前側を切る場合用）
        Dim vl_ConvRet As Integer
        Dim ls_connectionString As String

        ' The same Syubetu-to-table mapping is repeated in makeT and makeE, so a new 種別 has to be
        ' added to all three for its lines to read one table; 11 and 12 share a table.
        Select Case vru_Info.Syubetu
            Case 11, 12
                ' 総振か給賞の場合（給賞と同じ）は
                vl_SQL = "FL全銀給賞情報"
            Case 21
                ' 総振の時
                vl_SQL = "FL全銀総振情報"
            Case 76
                vl_SQL = "FL全銀法税都情報"
            Case 77
                vl_SQL = "FL全銀法税市情報"
            Case 86
                vl_SQL = "FL全銀法税都情報新"
            Case 87
                vl_SQL = "FL全銀法税市情報新"
            Case 91
                vl_SQL = "FL全銀口振情報"
            Case 99
                vl_SQL = "FL全銀個税情報"
            Case Else
        End Select

        ' The database path comes from vru_Info.DBName; a fresh connection is built and opened on
        ' every call and closed before the function returns.
        ls_connectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vru_Info.DBName &
                             ";Jet OLEDB:Database Password=<DB_PASSWORD>;"

        vl_DB = New FTRLibrary.PCBank.FBWCommon.DB.Database()
        vl_DB.ConnectionString = ls_connectionString
        vl_DB.Open()


        ' The table name is concatenated into the SQL text. Only rows with [種類] = 2 drive this
        ' line (makeT uses 3, makeE uses 4), and ordering by [番号] fixes the order in which pieces
        ' are appended, so renumbering rows reorders the output line.
        vl_SQL = "SELECT * From " & vl_SQL & " Where [種類] = 2 Order by [番号]"
        vl_RS = vl_DB.Execute(vl_SQL)

        ' vrs_OutLine is ByRef, so it is cleared first; otherwise the caller's previous contents
        ' would be prefixed to the new line.
        vrs_OutLine = ""

        Do Until vl_RS.EOF = True '行の終わりまでループ
            ' 出力項目が生データか日付変換・補正後の日付であるか
            Select Case vl_RS.Fields("特殊").Value
                ' 特殊 0, 7 and 8 get identical handling here. Each slice is Mid(vrs_Record, 開始位置,
                ' サイズ): with 開始位置 5 and サイズ 3, "ABCDEFGHIJ" gives "EFG"; a start past the record
                ' end gives an empty string, while a start of 0 raises an error that lands in the
                ' handler with 5999. A データ型 other than N or C appends nothing.
                Case 0, 7, 8
                    '通常項目
                    If vl_RS.Fields("データ型").Value = "N" Then
                        ' 数値項目
                        ' データの切り出し
                        vl_tmp = Mid(vrs_Record,
                                        vl_RS.Fields("開始位置").Value,
                                        vl_RS.Fields("サイズ").Value)
                        ' 支店コード以外はブランクを切ってしまう
                        vl_tmp = RTrim(vl_tmp)
                        ' 数値型へ変換
                        vl_ConvRet = pnfs_FormatN2(vl_tmp, vl_RS.Fields("サイズ").Value, vl_St_tmp)
                        ' The RTrim above means "12  " reaches pnfs_FormatN2 as "12", with サイズ
                        ' still passed as the field width. The converted value is appended before
                        ' the return code is examined, so the line is still built when an item
                        ' fails; the failure only adds a message built from message 2219 and the
                        ' row's 項目名.
                        vrs_OutLine = vrs_OutLine & vl_St_tmp
                        If vl_ConvRet <> 0 Then
                            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & MessageService.GetMsg(2219,
                                         CStr(vl_RS.Fields("項目名").Value))
                            pnfs_makeD_ZENtoTXT = 101
                        End If
                    ElseIf vl_RS.Fields("データ型").Value = "C" Then
                        'データの切り出し
                        vl_tmp = Mid(vrs_Record,
                                            vl_RS.Fields("開始位置").Value,
                                            vl_RS.Fields("サイズ").Value)
                        ' 文字列型へ変換
                        If vru_Info.TextType = 1 Then
                            ' 全銀データ→ＭＳ漢字変換
                            vl_ConvRet = pnfs_FormatC3R(vl_tmp, vl_RS.Fields("サイズ").Value, 1, vl_St_tmp)
                        Else
                            ' 全銀データ→Ｅｂｃｄｉｃ漢字変換
                            vl_ConvRet = pnfs_FormatC3E(vl_tmp, vl_RS.Fields("サイズ").Value, 1, vl_St_tmp)
                        End If
                        ' TextType 1 selects pnfs_FormatC3R; every other value, including 0, falls
                        ' to pnfs_FormatC3E. Character slices are not trimmed, unlike numeric
                        ' ones, and the third argument here is 1, against 0 for 特殊 10.
                        vrs_OutLine = vrs_OutLine & vl_St_tmp
                        If vl_ConvRet <> 0 Then
                            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & MessageService.GetMsg(2219,
                                         CStr(vl_RS.Fields("項目名").Value))
                            pnfs_makeD_ZENtoTXT = 101
                        End If
                    End If

                ' 特殊 1 emits exactly one blank and does not read the record, so that row's 開始位置
                ' and サイズ are ignored.
                Case 1
                    vrs_OutLine = vrs_OutLine & " "
                ' 特殊 5 copies the slice unconverted and untrimmed, followed by a comma; with the
                ' example above it appends "EFG,".
                Case 5
                    'データの切り出し
                    vl_tmp = Mid(vrs_Record,
                                        vl_RS.Fields("開始位置").Value,
                                        vl_RS.Fields("サイズ").Value)
                    vrs_OutLine = vrs_OutLine & vl_tmp & ","
                ' 特殊 10 ignores データ型 and always goes through the character converters, passing 0
                ' as the third argument instead of the 1 used for ordinary C items.
                Case 10
                    ' 数値項目
                    vl_tmp = Mid(vrs_Record,
                                        vl_RS.Fields("開始位置").Value,
                                        vl_RS.Fields("サイズ").Value)
                    ' 文字列型へ変換
                    If vru_Info.TextType = 1 Then
                        ' 全銀データ→ＭＳ漢字変換
                        vl_ConvRet = pnfs_FormatC3R(vl_tmp, vl_RS.Fields("サイズ").Value, 0, vl_St_tmp)
                    Else
                        ' 全銀データ→Ｅｂｃｄｉｃ漢字変換
                        vl_ConvRet = pnfs_FormatC3E(vl_tmp, vl_RS.Fields("サイズ").Value, 0, vl_St_tmp)
                    End If
                    vrs_OutLine = vrs_OutLine & vl_St_tmp
                    If vl_ConvRet <> 0 Then
                        vrs_ErrMsg = vrs_ErrMsg & vbCrLf & MessageService.GetMsg(2219,
                                     CStr(vl_RS.Fields("項目名").Value))
                        pnfs_makeD_ZENtoTXT = 101
                    End If

                Case 11
                    vl_tmp = Mid(vrs_Record,
                                        vl_RS.Fields("開始位置").Value,
                                        vl_RS.Fields("サイズ").Value)
                    ' The raw slice is wrapped in double quotes and followed by a comma, so "EFG"
                    ' becomes "EFG", with its quotes; nothing in the slice is converted or
                    ' trimmed.
                    vl_St_tmp = """" & vl_tmp & ""","
                    vrs_OutLine = vrs_OutLine & vl_St_tmp
                Case Else
            End Select

            ' Without MoveNext the loop would never reach EOF.
            vl_RS.MoveNext()
        Loop

        vl_RS.Close()
        vl_DB.Close()

        Exit Function
' Any runtime error in this function lands here: 5999 replaces any 101 already set, and the error
' number and description are appended after the item messages gathered so far.
pnfs_makeD_ZENtoTXT_err:
        pnfs_makeD_ZENtoTXT = 5999
        vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "    (エラー番号=" & CStr(Err.Number) & ") " & Err.Description
        vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "    makeD_ZENtoTXT : システムエラー"
        Call TraceLog.ErrorLog(vgs_UserID, Err.Description)
        ' Resume Next keeps a failing Close from raising a second error out of the handler; the
        ' connection is closed only if it was created.
        On Error Resume Next
        If Not vl_DB Is Nothing Then vl_DB.Close()
    End Function


    ''' <summary>
    ''' makeT_ZENtoTXT : 全銀フォーマットデータ→固定長テキスト変換
    ''' </summary>
    ''' <param name="vru_Info">(INPUT)  情報</param>
    ''' <param name="vrs_Record">(INPUT)  処理対象レコード</param>
    ''' <param name="vrs_OutLine">(OUTPUT) 変換後のレコード</param>
    ''' <param name="vrs_ErrMsg">(I/O)    エラーメッセージ</param>
    ''' <returns>0:正常    : 変換成功
    '''          0以外:異常    : 変換失敗</returns>
    ''' <remarks>makeT_ZENtoTXT : 全銀フォーマットデータ→固定長テキスト変換</remarks>
    Private Function pnfs_makeT_ZENtoTXT(ByRef vru_Info As InfoZENTXT, ByRef vrs_Record As String, ByRef vrs_OutLine As String, ByRef vrs_ErrMsg As String) As Integer
        ' Start and end are written to the debug log; both the normal exit and the error exit log
        ' 終了.
        TraceLog.DebugLog(vgs_UserID, "開始")
        On Error GoTo pnfs_makeT_ZENtoTXT_err

        '戻り値初期化
        pnfs_makeT_ZENtoTXT = 0
        Dim vl_SQL As String
        Dim vl_DB As FTRLibrary.PCBank.FBWCommon.DB.Database
        Dim vl_RS As FTRLibrary.PCBank.FBWCommon.DB.Recordset

        Dim vl_tmp As String
        Dim vl_St_tmp As String '項目値（手前側を切る場合用）
        Dim vl_ConvRet As Integer
        Dim ls_connectionString As String

        Select Case vru_Info.Syubetu
            Case 11, 12
                ' 総振か給賞の場合（給賞と同じ）は
                vl_SQL = "FL全銀給賞情報"
            Case 21
                ' 総振の時
                vl_SQL = "FL全銀総振情報"
            Case 76
                vl_SQL = "FL全銀法税都情報"
            Case 77
                vl_SQL = "FL全銀法税市情報"
            Case 86
                vl_SQL = "FL全銀法税都情報新"
            Case 87
                vl_SQL = "FL全銀法税市情報新"
            Case 91
                vl_SQL = "FL全銀口振情報"
            Case 99
                vl_SQL = "FL全銀個税情報"
            Case Else
        End Select

        ls_connectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vru_Info.DBName &
                             ";Jet OLEDB:Database Password=<DB_PASSWORD>;"

        vl_DB = New FTRLibrary.PCBank.FBWCommon.DB.Database()
        vl_DB.ConnectionString = ls_connectionString
        vl_DB.Open()


        ' Rows with [種類] = 3 drive this line; the table choice and the row walk otherwise match
        ' makeD.
        vl_SQL = "SELECT * From " & vl_SQL & " Where [種類] = 3 Order by [番号]"
        vl_RS = vl_DB.Execute(vl_SQL)

        vrs_OutLine = ""

        Do Until vl_RS.EOF = True '行の終わりまでループ
            ' 出力項目が生データか日付変換・補正後の日付であるか
            Select Case vl_RS.Fields("特殊").Value
                ' Here 特殊 0 and 9 are the ordinary items; 5, 7, 8, 10 and 11, which makeD handles,
                ' fall to Case Else and add nothing.
                Case 0, 9
                    '通常項目
                    If vl_RS.Fields("データ型").Value = "N" Then
                        ' 数値項目
                        ' データの切り出し
                        vl_tmp = Mid(vrs_Record,
                                        vl_RS.Fields("開始位置").Value,
                                        vl_RS.Fields("サイズ").Value)
                        ' 支店コード以外はブランクを切ってしまう
                        vl_tmp = RTrim(vl_tmp)
                        ' 数値型へ変換
                        vl_ConvRet = pnfs_FormatN2(vl_tmp, vl_RS.Fields("サイズ").Value, vl_St_tmp)
                        ' As in makeD_ZENtoTXT, a failed conversion sets 101 but the loop goes on
                        ' to the next row.
                        vrs_OutLine = vrs_OutLine & vl_St_tmp
                        If vl_ConvRet <> 0 Then
                            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & MessageService.GetMsg(2219,
                                         CStr(vl_RS.Fields("項目名").Value))
                            pnfs_makeT_ZENtoTXT = 101
                        End If
                    ElseIf vl_RS.Fields("データ型").Value = "C" Then
                        ' 項目値の切り出し
                        vl_tmp = Mid(vrs_Record,
                                            vl_RS.Fields("開始位置").Value,
                                            vl_RS.Fields("サイズ").Value)
                        ' 文字列型へ変換
                        If vru_Info.TextType = 1 Then
                            ' 全銀データ→ＭＳ漢字変換
                            vl_ConvRet = pnfs_FormatC3R(vl_tmp, vl_RS.Fields("サイズ").Value, 1, vl_St_tmp)
                        Else
                            ' 全銀データ→Ｅｂｃｄｉｃ漢字変換
                            vl_ConvRet = pnfs_FormatC3E(vl_tmp, vl_RS.Fields("サイズ").Value, 1, vl_St_tmp)
                        End If
                        vrs_OutLine = vrs_OutLine & vl_St_tmp
                        If vl_ConvRet <> 0 Then
                            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & MessageService.GetMsg(2219,
                                         CStr(vl_RS.Fields("項目名").Value))
                            pnfs_makeT_ZENtoTXT = 101
                        End If
                    End If

                Case 1
                    vrs_OutLine = vrs_OutLine & " "
                ' 特殊 4 appends the literal "0," without reading the record.
                Case 4
                    vrs_OutLine = vrs_OutLine & "0,"
                Case Else
            End Select

            vl_RS.MoveNext()
        Loop

        vl_RS.Close()
        vl_DB.Close()

        TraceLog.DebugLog(vgs_UserID, "終了")
        Exit Function
' This handler closes the recordset as well as the connection, each behind a Nothing check because
' the error may occur before either was assigned.
pnfs_makeT_ZENtoTXT_err:
        pnfs_makeT_ZENtoTXT = 5999
        vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "    (エラー番号=" & CStr(Err.Number) & ") " & Err.Description
        vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "    makeT_ZENtoTXT : システムエラー"
        Call TraceLog.ErrorLog(vgs_UserID, Err.Description)
        On Error Resume Next
        If Not vl_RS Is Nothing Then vl_RS.Close()
        If Not vl_DB Is Nothing Then vl_DB.Close()
        TraceLog.DebugLog(vgs_UserID, "終了")
    End Function


    ''' <summary>
    ''' makeE_ZENtoTXT : 全銀フォーマットデータ→固定長テキスト変換
    ''' </summary>
    ''' <param name="vru_Info">(INPUT)  情報</param>
    ''' <param name="vrs_Record">(INPUT)  処理対象レコード</param>
    ''' <param name="vrs_OutLine">(OUTPUT) 変換後のレコード</param>
    ''' <param name="vrs_ErrMsg">(I/O)    エラーメッセージ</param>
    ''' <returns>0:正常    : 変換成功
    '''          0以外:異常    : 変換失敗</returns>
    ''' <remarks>makeE_ZENtoTXT : 全銀フォーマットデータ→固定長テキスト変換</remarks>
    Private Function pnfs_makeE_ZENtoTXT(ByRef vru_Info As InfoZENTXT, ByRef vrs_Record As String, ByRef vrs_OutLine As String, ByRef vrs_ErrMsg As String) As Integer
        TraceLog.DebugLog(vgs_UserID, "開始")
        On Error GoTo pnfs_makeE_ZENtoTXT_err

        '戻り値初期化
        pnfs_makeE_ZENtoTXT = 0
        Dim vl_SQL As String
        Dim vl_DB As FTRLibrary.PCBank.FBWCommon.DB.Database
        Dim vl_RS As FTRLibrary.PCBank.FBWCommon.DB.Recordset

        Dim vl_tmp As String
        Dim vl_St_tmp As String '項目値（手前側を切る場合用）
        Dim vl_ConvRet As Integer
        Dim ls_connectionString As String

        Select Case vru_Info.Syubetu
            Case 11, 12
                ' 総振か給賞の場合（給賞と同じ）は
                vl_SQL = "FL全銀給賞情報"
            Case 21
                ' 総振の時
                vl_SQL = "FL全銀総振情報"
            Case 76
                vl_SQL = "FL全銀法税都情報"
            Case 77
                vl_SQL = "FL全銀法税市情報"
            Case 86
                vl_SQL = "FL全銀法税都情報新"
            Case 87
                vl_SQL = "FL全銀法税市情報新"
            Case 91
                vl_SQL = "FL全銀口振情報"
            Case 99
                vl_SQL = "FL全銀個税情報"
            Case Else
        End Select

        ls_connectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vru_Info.DBName &
                             ";Jet OLEDB:Database Password=<DB_PASSWORD>;"

        vl_DB = New FTRLibrary.PCBank.FBWCommon.DB.Database()
        vl_DB.ConnectionString = ls_connectionString
        vl_DB.Open()


        ' Rows with [種類] = 4 drive this line.
        vl_SQL = "SELECT * From " & vl_SQL & " Where [種類] = 4 Order by [番号]"
        vl_RS = vl_DB.Execute(vl_SQL)

        vrs_OutLine = ""

        Do Until vl_RS.EOF = True '行の終わりまでループ
            ' 出力項目が生データか日付変換・補正後の日付であるか
            Select Case vl_RS.Fields("特殊").Value
                ' Only 特殊 0 is an ordinary item here; 1 and 3 are the only other values that add
                ' output.
                Case 0
                    '通常項目
                    If vl_RS.Fields("データ型").Value = "N" Then
                        ' 数値項目
                        ' データの切り出し
                        vl_tmp = Mid(vrs_Record,
                                        vl_RS.Fields("開始位置").Value,
                                        vl_RS.Fields("サイズ").Value)
                        ' 支店コード以外はブランクを切ってしまう
                        vl_tmp = RTrim(vl_tmp)
                        ' 数値型へ変換
                        vl_ConvRet = pnfs_FormatN2(vl_tmp, vl_RS.Fields("サイズ").Value, vl_St_tmp)
                        vrs_OutLine = vrs_OutLine & vl_St_tmp
                        If vl_ConvRet <> 0 Then
                            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & MessageService.GetMsg(2219,
                                         CStr(vl_RS.Fields("項目名").Value))
                            pnfs_makeE_ZENtoTXT = 101
                        End If
                    ElseIf vl_RS.Fields("データ型").Value = "C" Then
                        ' 項目値の切り出し
                        vl_tmp = Mid(vrs_Record,
                                            vl_RS.Fields("開始位置").Value,
                                            vl_RS.Fields("サイズ").Value)
                        ' 文字列型へ変換
                        If vru_Info.TextType = 1 Then
                            ' 全銀データ→ＭＳ漢字変換
                            vl_ConvRet = pnfs_FormatC3R(vl_tmp, vl_RS.Fields("サイズ").Value, 1, vl_St_tmp)
                        Else
                            ' 全銀データ→Ｅｂｃｄｉｃ漢字変換
                            vl_ConvRet = pnfs_FormatC3E(vl_tmp, vl_RS.Fields("サイズ").Value, 1, vl_St_tmp)
                        End If
                        vrs_OutLine = vrs_OutLine & vl_St_tmp
                        If vl_ConvRet <> 0 Then
                            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & MessageService.GetMsg(2219,
                                         CStr(vl_RS.Fields("項目名").Value))
                            pnfs_makeE_ZENtoTXT = 101
                        End If
                    End If

                Case 1
                    vrs_OutLine = vrs_OutLine & " "
                ' 特殊 3 appends the literal "9," without reading the record.
                Case 3
                    vrs_OutLine = vrs_OutLine & "9,"
                Case Else
            End Select

            vl_RS.MoveNext()
        Loop

        vl_RS.Close()
        vl_DB.Close()

        TraceLog.DebugLog(vgs_UserID, "終了")
        Exit Function
' Same recovery as makeT: 5999, the error appended to vrs_ErrMsg, both objects closed if created,
' and the end logged.
pnfs_makeE_ZENtoTXT_err:
        pnfs_makeE_ZENtoTXT = 5999
        vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "    (エラー番号=" & CStr(Err.Number) & ") " & Err.Description
        vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "    makeE_ZENtoTXT : システムエラー"
        Call TraceLog.ErrorLog(vgs_UserID, Err.Description)
        On Error Resume Next
        If Not vl_RS Is Nothing Then vl_RS.Close()
        If Not vl_DB Is Nothing Then vl_DB.Close()
        TraceLog.DebugLog(vgs_UserID, "終了")
    End Function

    '--------------------------------------------------------------------
    '機能    : 入力レコードを１項目毎に配列にセットする関数
    '引数    : IN  読込みレコード
    '          OUT １項目単位に格納した読込みレコード
    '          OUT ＯＫなら０、ＮＧならエラーコード
    '戻り値  : 00-正常 : OK
    '          99-異常 : NG
    '備考    : 入力レコードは、固定長フォーマットのレコードに現在対応
    ' 全銀のレコードは"項目","項目","空白","項目"・・と繰り返される
    ' 項目の位置は空白がくるカンマの前まで
    '   ただし、"項目","項目","項目","空白",・・・とされたファイルもある
    '   その場合、連続する空白には未対応
    '   （"空白",,"空白","項目",,"項目" の場合、間の,,を見逃してしまい緩いAccess伝票を作成してしまう
    '--------------------------------------------------------------------
    Public Function pnfs_Conv1Record(ByRef vrs_OneRecord As String, ByRef vrs_Koumoku() As String, ByRef vrs_maxIndex As Integer, ByRef vrs_ErrMsg As String) As Integer
        Dim vl_Work As String, vl_Size As Integer, vl_ret As Integer
        On Error GoTo pnfs_Conv1Record_err

        '戻り値
        pnfs_Conv1Record = 0

        ' 項目数カウンタゼロクリア
        vrs_maxIndex = 0

        ' Flg is the 1-based read position shared with pnfs_Get1KoumokuR, which moves it past each
        ' item and its comma; the loop stops once it passes the record length. "A,B" yields items
        ' "A" and "B", a trailing comma as in "A," yields only "A", and an empty record yields
        ' zero items.
        Dim Flg As Integer
        Flg = 1
        Do Until Flg > Len(vrs_OneRecord)
            '固定長フォーマットのレコードから項目ひとつを取り出す
            vl_ret = pnfs_Get1KoumokuR(vrs_OneRecord, Flg, vl_Work, vl_Size)
            ' Items are stored from index 1, so vrs_Koumoku needs slots up to 20; on success
            ' vrs_maxIndex ends as the item count.
            vrs_maxIndex = vrs_maxIndex + 1
            ' A 21st item stops the parse with 5103 before it is stored; items 1 to 20 are already
            ' filled and vrs_maxIndex is left at 21.
            If vrs_maxIndex > 20 Then
                pnfs_Conv1Record = 5103
                Exit Function
            End If
            vrs_Koumoku(vrs_maxIndex) = vl_Work
        Loop
        Exit Function

' Runtime errors, such as an array too small for the item count, return 5999 with the error number
' and description appended.
pnfs_Conv1Record_err:
        vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "    (エラー番号=" & CStr(Err.Number) & ") " & Err.Description
        vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "    Conv1Record : システムエラー"
        pnfs_Conv1Record = 5999
        Call TraceLog.ErrorLog(vgs_UserID, Err.Description)
    End Function


    '--------------------------------------------------------------------
    '機能    : 入力レコードの中から項目データをいっこづつ取り出す関数（原形のスペースを無視）
    '           他関数内で使用
    '引数    : IN  読込みレコード
    '          I/O 捜し始める場所
    '          OUT 項目データ（カンマが現れるまで）
    '          OUT 項目データのレングス
    '戻り値  : 00-正常 : OK
    '          99-異常 : NG
    '備考    : 入力レコードは、固定長フォーマットのレコードに現在対応
    '                          : 2項目目以降はカンマだけで始まるフォーマットにした
    '--------------------------------------------------------------------
    Private Function pnfs_Get1KoumokuR(ByRef vrs_OneRecord As String, ByRef vrs_LinePos As Integer, ByRef vrs_WorkStr As String, ByRef vrs_Size As Integer) As Integer

        '固定長フォーマットレコードから１項目を取り出す。 ""を考慮する

        Dim Flg2 As Integer, Flg As Integer
        ' vrs_Size counts the characters that will be cut out as the item; it is reset because it
        ' is ByRef.
        vrs_Size = 0
        ' An item starting with a double quote is read as a quoted item: the quotes are dropped
        ' and commas inside them stay part of the value.
        If Mid(vrs_OneRecord, vrs_LinePos, 1) = """" Then
            For Flg = vrs_LinePos + 1 To Len(vrs_OneRecord)
                '　１文字ずつ拾い上げ、”があったらフラグを立てる
                If Mid(vrs_OneRecord, Flg, 1) = """" Then
                    ' A quote marks a possible end of the item and is not counted in vrs_Size.
                    Flg2 = -1
                Else
                    ' 　フラグが立ってかつ，があったらループを抜ける
                    If Mid(vrs_OneRecord, Flg, 1) = "," And Flg2 = -1 Then
                        Exit For
                    Else
                        ' Any other character clears the mark, so a comma acts as a separator only
                        ' when it directly follows a quote.
                        Flg2 = 0
                    End If
                    '""で囲まれたものは，も項目に含まれる
                    vrs_Size = vrs_Size + 1
                End If
            Next
            ' Trace for "AB","C" (9 characters) from position 1: A and B are counted, the quote at
            ' 4 sets the mark, and the comma at 5 ends the loop; the value is Mid(record, 2, 2) =
            ' AB.
            vrs_WorkStr = Mid(vrs_OneRecord, vrs_LinePos + 1, vrs_Size)
            ' Flg is the separating comma, or Len+1 if the loop ran out, so the next read starts
            ' just after it: 6 in the trace above, and 11 after the last item "C", which is past
            ' the record and ends Conv1Record's loop.
            vrs_LinePos = Flg + 1
        Else
            '今の項目が”で囲まれていない場合，次の,まで項目レングスは増える
            For Flg = vrs_LinePos To Len(vrs_OneRecord)
                If Mid(vrs_OneRecord, Flg, 1) = "," Then Exit For
                vrs_Size = vrs_Size + 1
            Next
            '取り出し
            vrs_WorkStr = Mid(vrs_OneRecord, vrs_LinePos, vrs_Size)
            vrs_LinePos = Flg + 1
        End If

        ' No path sets another value, so callers always get 0 whatever the input.
        pnfs_Get1KoumokuR = 0

    End Function

#End Region
End Module
