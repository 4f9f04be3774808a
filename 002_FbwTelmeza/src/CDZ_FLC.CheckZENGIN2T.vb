' Checks fixed-width 全銀-format records and prepares field values for output, with each check
' driven by field-definition rows held in an Access database opened through the ACE OLE DB
' provider. pnfs_CheckZENGIN2T picks a definition table by type code, walks its rows in 番号 order
' and cuts the record at each row's 開始位置 and サイズ, handing numeric tests to pffs_isSeisuu.
' pnfs_isYokin adds allowed-value rules on top of that same integer test. The two C3 formatters
' turn one field value into a comma-terminated CSV cell. pnfs_GetKakunin2 looks up a company's
' account for one branch and writes the chosen account's details back into the caller's recordset.
Option Strict Off
Option Explicit On

Imports FTRLibrary.PCBank
Imports System.IO
Imports GrapeCity.ActiveReports
Imports Microsoft.VisualBasic.Compatibility


Partial Module CDZ_FLC

    '全銀チェック処理
    Private Function pnfs_CheckZENGIN2T(ByRef vru_Info As InfoDBZEN, _
                                             ByRef vrs_Record As String, _
                                             ByRef vrs_MojiCheck As Int32, _
                                             ByRef vrs_ErrMsg As String) As Int32

        ' Returns 0 when every check passes, 102 with a 2138 message naming the first failing
        ' field's start, size and item name, or 5999 on any runtime error; vrs_Record is read by
        ' 1-based character position, so 開始位置 1 with サイズ 3 checks the first three characters.
        Dim adoRecordset As FBWCommon.DB.Recordset
        Dim adoConnection As FBWCommon.DB.Database
        Dim strDB As String
        Dim strSQL As String
        Dim strKomokuName As String
        Dim strWork As String
        Dim lngFIeldSPos As Int32
        Dim lngFIeldSize As Int32
        Dim lngWorks As Int32
        Dim lngRet As Int32
        Dim lngWork As Int32

        'ログ
        FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")

        ' The handler is armed only after the start log, so it covers the connection, the query
        ' and every field read below.
        On Error GoTo ERR_

        pnfs_CheckZENGIN2T = 0

        ' Type codes 11 and 12 share one definition table; any code not listed leaves the table
        ' name empty.
        Select Case vru_Info.Syubetu
            Case 11, 12
                strKomokuName = "FL全銀給賞情報"
            Case 21
                strKomokuName = "FL全銀総振情報"
            Case 76
                strKomokuName = "FL全銀法税都情報"
            Case 77
                strKomokuName = "FL全銀法税市情報"
            Case 86
                strKomokuName = "FL全銀法税都情報新"
            Case 87
                strKomokuName = "FL全銀法税市情報新"
            Case 91
                strKomokuName = "FL全銀口振情報"
            Case 99
                strKomokuName = "FL全銀個税情報"
            Case Else
        End Select

        ' The definition database path comes from the caller's info structure; pnfs_GetKakunin2
        ' builds the same connection string shape for its own database.
        strDB = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
               "Data Source=" & vru_Info.DBName & ";" & _
               "Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"

        'データファイルオープン
        adoConnection = New FBWCommon.DB.Database
        adoConnection.ConnectionString = strDB
        adoConnection.Open()

        'SQL文
        strKomokuName = "SELECT * From " & strKomokuName & " Where [種類] = 3 Order by [番号]"

        'レコードセット設定
        adoRecordset = adoConnection.Execute(strKomokuName)

        ' Only definition rows with [種類] = 3 are loaded, in ascending 番号 order, so the field
        ' reported is the lowest-numbered one that fails; チェック values other than 1, 2 and 10 are
        ' skipped.
        Do Until adoRecordset.EOF
            Select Case adoRecordset.Fields("チェック").Value
                Case 1
                    strWork = Mid$(vrs_Record, _
                                    adoRecordset.Fields("開始位置").Value, _
                                    adoRecordset.Fields("サイズ").Value)
                    ' Passing 0 makes pffs_isSeisuu reject negatives, so check 1 accepts "007" but
                    ' rejects "-7", "1.5" and a non-numeric slice such as "AB".
                    lngWork = 0
                    lngRet = pffs_isSeisuu(strWork, lngWork)
                    If lngRet = 0 Then
                        vrs_ErrMsg = FBWCommon.MessageService.GetMsg(2138, _
                                                            VB6.Format(adoRecordset.Fields("開始位置").Value, "000"), _
                                                            VB6.Format(adoRecordset.Fields("サイズ").Value, "000"), _
                                                            adoRecordset.Fields("項目名").Value)
                        'エラーとする。
                        pnfs_CheckZENGIN2T = 102  'リターン・コード設定
                        Exit Do
                    End If
                Case 2
                    ' Check 2 runs only when the caller passes vrs_MojiCheck = 1; with any other
                    ' value the field is not examined at all.
                    If vrs_MojiCheck = 1 Then
                        strWork = Mid$(vrs_Record, _
                                        adoRecordset.Fields("開始位置").Value, _
                                        adoRecordset.Fields("サイズ").Value)

                        '前後の半角スペースをトリムする。
                        strWork = Trim$(strWork)

                        ' A field made only of spaces trims to "" and fails, while " A " passes.
                        If strWork = "" Then
                            vrs_ErrMsg = FBWCommon.MessageService.GetMsg(2138, _
                                                                VB6.Format(adoRecordset.Fields("開始位置").Value, "000"), _
                                                                VB6.Format(adoRecordset.Fields("サイズ").Value, "000"), _
                                                                adoRecordset.Fields("項目名").Value)
                            'エラーとする。
                            pnfs_CheckZENGIN2T = 102  'リターン・コード設定
                            Exit Do
                        End If
                    End If

                Case 10
                    strWork = Mid$(vrs_Record, _
                                adoRecordset.Fields("開始位置").Value, _
                                adoRecordset.Fields("サイズ").Value)
                    ' Passing 1 lets negatives through, so check 10 accepts "-12" but still
                    ' rejects "1.5".
                    lngWork = 1
                    lngRet = pffs_isSeisuu(strWork, lngWork)
                    If lngRet = 0 Then
                        vrs_ErrMsg = FBWCommon.MessageService.GetMsg(2138, _
                                                            VB6.Format(adoRecordset.Fields("開始位置").Value, "000"), _
                                                            VB6.Format(adoRecordset.Fields("サイズ").Value, "000"), _
                                                            adoRecordset.Fields("項目名").Value)
                        'エラーとする。
                        pnfs_CheckZENGIN2T = 102  'リターン・コード設定
                        Exit Do
                    End If
                Case Else
            End Select
            ' The recordset advances only after a row passes; an Exit Do above leaves it on the
            ' failing row.
            adoRecordset.MoveNext()
        Loop

        'レコードセットクローズ
        adoRecordset.Close()
        ' Reached both after a full pass (result 0) and after Exit Do (result 102), so both paths
        ' close the recordset and the connection.
        adoConnection.Close()
        'ログ
        FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
        Exit Function

ERR_:
        ' When a recordset is open, the message is built from the definition row that was current
        ' when the error was raised.
        pnfs_CheckZENGIN2T = 5999  'リターン・コード設定
        ' adoRecordset is still Nothing when the error comes from creating or opening the
        ' connection or from running the query, so only the error description is reported then.
        If Not adoRecordset Is Nothing Then
            vrs_ErrMsg = "*エラー  " & _
                    "(開始位置=" & VB6.Format(adoRecordset.Fields("開始位置").Value, "000") & _
                    ",サイズ=" & VB6.Format(adoRecordset.Fields("サイズ").Value, "000") & ")  " & _
                    adoRecordset.Fields("項目名").Value & " : " & Err.Description
        Else
            vrs_ErrMsg = "*エラー  " & Err.Description
        End If

        'レコードセットクローズ
        If Not adoRecordset Is Nothing Then adoRecordset.Close()
        ' Closing is guarded because either object may not have been created when the error
        ' occurred.
        If Not adoConnection Is Nothing Then adoConnection.Close()

        'ログ
        FBWCommon.TraceLog.ErrorLog(vgs_UserID, Err.Description)
        FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")

    End Function


    '全銀
    Private Function pnfs_CheckZENGIN2E(ByRef vru_Info As InfoDBZEN, _
                                             ByRef vrs_Record As String, _
                                             ByRef vrs_ErrMsg As String) As Int32

        ' Returns 0 without reading any of its arguments.
        pnfs_CheckZENGIN2E = 0
    End Function


    Public Function pffs_isSeisuu(ByRef vrs_InData As String, ByRef vrs_Minus As Int32) As Int32

        ' Returns -1 when vrs_InData converts to a whole number and passes the sign rule, and 0
        ' otherwise. vrs_Minus = 0 rejects values below zero and any other value accepts them. So
        ' "-3" gives 0 with 0 and -1 with 1, while "2.5" gives 0 either way.
        pffs_isSeisuu = 0

        '数値に変換できるか
        If IsNumeric(vrs_InData) = False Then
            pffs_isSeisuu = 0
            FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Function
        Else
            '数値に変換できるなら,整数でない→False
            If (CDbl(vrs_InData) = Int(CDbl(vrs_InData))) = False Then
                pffs_isSeisuu = 0
                FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
                Exit Function
            Else
                'vrs_Minus=0の場合負の値はNG
                If vrs_Minus = 0 Then
                    ' Zero itself passes, since only strictly negative values are rejected.
                    If (CDbl(vrs_InData) < 0) = True Then
                        pffs_isSeisuu = 0
                        FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
                        Exit Function
                    End If
                End If
            End If
        End If

        '整数である
        pffs_isSeisuu = -1

    End Function

    'チェックフォーマット
    Private Function pnfs_isYokin(ByRef vrs_InData As String, ByRef vrs_Syubetu As Int32, ByRef vrs_RecType As Int32) As Int32

        ' Returns -1 when the code is valid. It returns 0 when the code is not a non-negative
        ' whole number or falls outside the set allowed for the record type and type code. Any
        ' combination not listed below is accepted once the integer test passes.
        pnfs_isYokin = -1

        If pffs_isSeisuu(vrs_InData, 0) = 0 Then
            pnfs_isYokin = 0
            Exit Function
        End If

        Dim wwi_Yokin As Int32

        ' Val is applied only after the integer test above has passed, so it always sees a
        ' whole-number string here.
        wwi_Yokin = Val(vrs_InData)

        Select Case vrs_RecType
            Case 1
                Select Case vrs_Syubetu
                    Case 11, 12, 21, 91         '給賞金情報 , 総振込資金仮払情報 , 口振情報
                        ' For record type 1, codes 11, 12, 21 and 91 share the set {1, 2, 9}; for
                        ' example "3" returns 0.
                        If wwi_Yokin <> 1 And wwi_Yokin <> 2 And wwi_Yokin <> 9 Then
                            pnfs_isYokin = 0
                        End If
                    Case Else
                End Select

            Case 2
                Select Case vrs_Syubetu
                    '給賞金情報
                    Case 11, 12
                        If wwi_Yokin <> 1 And wwi_Yokin <> 2 And wwi_Yokin <> 9 Then
                            pnfs_isYokin = 0
                        End If

                        '総振込資金仮払情報
                    Case 21
                        ' Type 21 in record type 2 also allows 4, so "4" returns -1 here but 0 for
                        ' types 11 and 12.
                        If wwi_Yokin <> 1 And wwi_Yokin <> 2 And wwi_Yokin <> 4 And wwi_Yokin <> 9 Then
                            pnfs_isYokin = 0
                        End If

                        '口振情報
                    Case 91
                        ' Type 91 in record type 2 allows {1, 2, 3} and, unlike the other types,
                        ' rejects 9.
                        If wwi_Yokin <> 1 And wwi_Yokin <> 2 And wwi_Yokin <> 3 Then
                            pnfs_isYokin = 0
                        End If
                    Case Else
                End Select
        End Select

    End Function

    'C3用データフォーマット(Recordset->Stream)
    Private Function pnfs_FormatC3R(ByRef vrs_Value As Object, ByRef vrs_DataSize As Int32, ByRef vrs_Space As Int32, ByRef vrs_ReturnString As String) As Int32

        ' Builds one quoted CSV cell. DBNull becomes an empty cell, a non-string value goes
        ' through Str, and a string is used as is. Result 0 means the value fit, and 101 means it
        ' was cut to vrs_DataSize characters.
        Dim strWork As String

        Dim strResult As String
        Dim strFormatWork As String
        Dim strArray() As String
        Dim intColumn As Int32
        Dim index As Int32

        If IsDBNull(vrs_Value) Then
            'ＮＵＬＬ
            strWork = ""
        Else
            ' Str puts a leading space before non-negative numbers, so 123 becomes " 123", four
            ' characters, and RTrim below does not remove it; with vrs_DataSize 3 the output is
            ' the quoted text " 12" plus a comma, and the result is 101.
            If TypeName(vrs_Value) <> "String" Then
                'Numeric
                strWork = Str(vrs_Value)
            Else
                'String
                strWork = vrs_Value
            End If
        End If

        'データ加工
        If vrs_Space = 0 Then
            ' vrs_Space = 0 keeps trailing spaces so they count toward the length check; any other
            ' value trims them first.
            strWork = strWork
        Else
            '空白削除（NULL文字以外）
            strWork = RTrim(strWork)
        End If

        'サイズチェック
        If Len(strWork) > vrs_DataSize Then
            ' Example: "ABCDE" with vrs_DataSize 3 yields ABC wrapped in double quotes with a
            ' trailing comma, and result 101.
            vrs_ReturnString = """" & Left(strWork, vrs_DataSize) & ""","
            pnfs_FormatC3R = 101

        Else

            vrs_ReturnString = """" & strWork & ""","
            pnfs_FormatC3R = 0
        End If

    End Function

    'C3用データフォーマット（Recordset->Stream:Excel)
    Private Function pnfs_FormatC3E(ByRef vrs_Value As Object, ByRef vrs_DataSize As Int32, ByRef vrs_Space As Int32, ByRef vrs_ReturnString As String) As Int32

        ' Uses the same conversion, trimming and size rule as pnfs_FormatC3R, but writes the cell
        ' without surrounding double quotes, so "ABCDE" with size 3 becomes ABC followed by a
        ' comma and returns 101.
        Dim strWork As String

        Dim strResult As String
        Dim strFormatWork As String
        Dim strArray() As String
        Dim intColumn As Int32
        Dim index As Int32

        If IsDBNull(vrs_Value) Then
            'ＮＵＬＬ
            strWork = ""
        Else
            If TypeName(vrs_Value) <> "String" Then
                'Numeric
                strWork = Str(vrs_Value)
            Else
                'String
                strWork = vrs_Value
            End If
        End If

        'データ加工
        If vrs_Space = 0 Then
            strWork = strWork
        Else
            '空白削除（NULL文字以外）
            strWork = RTrim(strWork)
        End If

        'サイズチェック
        If Len(strWork) > vrs_DataSize Then
            vrs_ReturnString = Left(strWork, vrs_DataSize) & ","
            pnfs_FormatC3E = 101
        Else
            vrs_ReturnString = strWork & ","
            pnfs_FormatC3E = 0
        End If

    End Function

    '赤帳票項目　抽出
    Private Function pnfs_GetKakunin2(ByRef vrs_InfoDBName As String, _
                                ByRef vrs_Syubetu As Int32, _
                                ByRef vro_DataRs As FBWCommon.DB.Recordset, _
                                ByRef vrs_ErrMsg As String) As Int32

        ' Returns 0 when an account was copied into the current row of vro_DataRs. It returns 5010
        ' when no account matches, or when several match and none has a listed 科目コード, and 5999 on
        ' any runtime error. Messages are appended to vrs_ErrMsg after a line break rather than
        ' replacing it.
        Dim adoConnection As FBWCommon.DB.Database
        Dim adoRecordset2 As FBWCommon.DB.Recordset

        Dim strDB As String
        Dim strSQL As String
        Dim strWork As String
        Dim strWork1 As String
        Dim strWork2 As String

        ' Index 0 is unused; indexes 1 to 5 give the 科目コード search order 3, 2, 1, 4, 9 used when
        ' several accounts match.
        Dim varWork(5) As Int32
        Dim wwi_cnt As Int32

        varWork(1) = 3
        varWork(2) = 2
        varWork(3) = 1
        varWork(4) = 4
        varWork(5) = 9


        'ログ
        FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")

        On Error GoTo ERR_

        pnfs_GetKakunin2 = 0

        ' The company code comes from 依頼人コード for types 76, 77, 86 and 87 and from 委託者コード for type
        ' 99. The branch code is formatted to three digits, so 5 becomes "005". Other types leave
        ' both keys unset.
        Select Case vrs_Syubetu
            Case 76, 77, 86, 87
                strWork1 = vro_DataRs.Fields("依頼人コード").Value
                strWork2 = VB6.Format(vro_DataRs.Fields("取引支店コード").Value, "000")
            Case 99
                strWork1 = vro_DataRs.Fields("委託者コード").Value
                strWork2 = VB6.Format(vro_DataRs.Fields("取引支店コード").Value, "000")
            Case Else
        End Select

        '接続文字列を設定
        strDB = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
                    "Data Source=" & vrs_InfoDBName & ";" & _
                    "Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"

        'コネクションのインスタンス生成
        adoConnection = New FBWCommon.DB.Database()

        'アクセスデータベースへ接続
        adoConnection.ConnectionString = strDB
        adoConnection.Open()

        '口座名義TBL用のSQL文
        strSQL = "SELECT DISTINCTROW 口座名義TBL.銀行コード, 口座名義TBL.銀行名漢字, 口座名義TBL.銀行名カナ, 口座名義TBL.支店コード, 口座名義TBL.支店名漢字, 口座名義TBL.支店名カナ, 口座名義TBL.科目コード, 口座名義TBL.口座番号, 口座名義TBL.銀行センター確認コード, 口座名義TBL.当方センター確認コード "
        strSQL = strSQL & "FROM 会社コードTBL INNER JOIN 口座名義TBL ON 会社コードTBL.口座登録番号 = 口座名義TBL.口座登録番号 "
        ' The bank code is fixed at "0009", and any double quotes in the keys are doubled so each
        ' value stays inside its quoted literal.
        strSQL = strSQL & "WHERE ((口座名義TBL.銀行コード=""0009"") AND (会社コードTBL.会社コード=""" & Replace(strWork1, """", """""") & """) AND ([支店コード]=""" & Replace(strWork2, """", """""") & """));"

        adoRecordset2 = adoConnection.Execute(strSQL)

        ' With no match the function returns 5010 at once, so it closes both objects itself
        ' because it skips the common cleanup below.
        If adoRecordset2.EOF Then
            pnfs_GetKakunin2 = 5010
            adoRecordset2.Close()
            adoConnection.Close()
            FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Function
        End If
        ' Moving to the last row and back makes RecordCount reflect every matched row before it is
        ' tested.
        adoRecordset2.MoveLast()
        adoRecordset2.MoveFirst()

        If adoRecordset2.RecordCount = 0 Then
            pnfs_GetKakunin2 = 5010
        ElseIf adoRecordset2.RecordCount = 1 Then
            '赤帳票対象口座項目抽出
            vro_DataRs.Fields("銀行センター確認コード").Value = adoRecordset2.Fields("銀行センター確認コード").Value
            vro_DataRs.Fields("当方センター確認コード").Value = adoRecordset2.Fields("当方センター確認コード").Value
            vro_DataRs.Fields("銀行コード").Value = adoRecordset2.Fields("銀行コード").Value
            vro_DataRs.Fields("銀行名漢字").Value = adoRecordset2.Fields("銀行名漢字").Value
            vro_DataRs.Fields("銀行名カナ").Value = adoRecordset2.Fields("銀行名カナ").Value
            vro_DataRs.Fields("支店コード").Value = adoRecordset2.Fields("支店コード").Value
            vro_DataRs.Fields("支店名漢字").Value = adoRecordset2.Fields("支店名漢字").Value
            vro_DataRs.Fields("支店名カナ").Value = adoRecordset2.Fields("支店名カナ").Value
            vro_DataRs.Fields("預金種目").Value = adoRecordset2.Fields("科目コード").Value
            ' Mid from position 4 drops the first three characters of the stored account number,
            ' so "1234567890" is copied as "4567890".
            vro_DataRs.Fields("口座番号").Value = Mid(adoRecordset2.Fields("口座番号").Value, 4)
        Else

            ' Message 2161 is added whenever more than one account matches, even if one is then
            ' chosen.
            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & FBWCommon.MessageService.GetMsg(2161, "")

            For wwi_cnt = 1 To 5

                adoRecordset2.MoveFirst()
                ' Each pass restarts from the first row, so the first row with the current 科目コード
                ' wins. For example, with matches on codes 1 and 2, code 2 is taken because it
                ' comes earlier in the search order.
                adoRecordset2.Find("[科目コード] = " & varWork(wwi_cnt), 0, FTRLibrary.mdlEnum.SearchDirectionEnum.adSearchForward)

                If Not adoRecordset2.EOF Then
                    '赤帳票対象口座項目抽出
                    vro_DataRs.Fields("銀行センター確認コード").Value = adoRecordset2.Fields("銀行センター確認コード").Value
                    vro_DataRs.Fields("当方センター確認コード").Value = adoRecordset2.Fields("当方センター確認コード").Value
                    vro_DataRs.Fields("銀行コード").Value = adoRecordset2.Fields("銀行コード").Value
                    vro_DataRs.Fields("銀行名漢字").Value = adoRecordset2.Fields("銀行名漢字").Value
                    vro_DataRs.Fields("銀行名カナ").Value = adoRecordset2.Fields("銀行名カナ").Value
                    vro_DataRs.Fields("支店コード").Value = adoRecordset2.Fields("支店コード").Value
                    vro_DataRs.Fields("支店名漢字").Value = adoRecordset2.Fields("支店名漢字").Value
                    vro_DataRs.Fields("支店名カナ").Value = adoRecordset2.Fields("支店名カナ").Value
                    vro_DataRs.Fields("預金種目").Value = adoRecordset2.Fields("科目コード").Value
                    vro_DataRs.Fields("口座番号").Value = Mid(adoRecordset2.Fields("口座番号").Value, 4)
                    adoRecordset2.Close()
                    ' Setting it to Nothing here stops the common cleanup below from closing it a
                    ' second time.
                    adoRecordset2 = Nothing
                    Exit For
                End If
            Next

            ' The loop counter ends at 6 only when all five codes were searched without a hit; an
            ' Exit For leaves it between 1 and 5.
            If wwi_cnt > 5 Then
                vrs_ErrMsg = vrs_ErrMsg & vbCrLf & FBWCommon.MessageService.GetMsg(2159, "")
                pnfs_GetKakunin2 = 5010
            End If

        End If

        'レコードセットクローズ
        If Not adoRecordset2 Is Nothing Then adoRecordset2.Close()
        adoConnection.Close()

        'ログ
        FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")

        Exit Function

ERR_:
        ' Either object may be Nothing if the error came before it was created, hence the guarded
        ' closes; this path adds no message to vrs_ErrMsg.
        pnfs_GetKakunin2 = 5999
        If Not adoRecordset2 Is Nothing Then adoRecordset2.Close()
        If Not adoConnection Is Nothing Then adoConnection.Close()
        FBWCommon.TraceLog.ErrorLog(vgs_UserID, Err.Description)
        FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
    End Function

End Module
