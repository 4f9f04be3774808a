' Checks a fixed-length record file by loading it whole into a byte array and slicing it into
' records whose byte length comes from InfoDBZEN. pffs_CheckZENtoTXT and pffs_CheckZENtoDB share
' the same reading loop. The first record must begin with "1". After that, each record goes by its
' first character to a header, data or trailer checker, until a "9", an unknown type or a nonzero
' result stops it. pnfs_CheckZENtoDBH, the DB variant's header checker, tests each record field
' against layout rows read from an Access table chosen by Syubetu. Results are integer codes, with
' message text accumulated in vrs_ErrMsg.
Option Strict Off
Option Explicit On

Imports PCBank.FBWCommon
Imports FTRLibrary.PCBank.FBWCommon
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Module CDZ_FLC

    ''' <summary>
    ''' Returns 0 unless a checker reports a code, or 5999 when the first record is not type "1" or
    ''' a runtime error occurs; validation text is appended to vrs_ErrMsg through ByRef.
    ''' </summary>
    Public Function pffs_CheckZENtoTXT(ByRef vru_Info As InfoDBZEN, ByRef vrs_MojiCheck As Integer, ByRef vrs_ErrMsg As String) As Integer
        Dim Lngファイル1サイズ As Long
        Dim Intファイル番号 As Integer
        Dim varRc As Integer

        Dim strレコード As String
        Dim strバッファ As String
        Dim Intバッファ位置 As Integer

        Dim Intバッファサイズ As Integer
        Dim strバッファ全銀() As Byte

        'ログ出力
        Call TraceLog.DebugLog(vgs_UserID, "開始")

        On Error GoTo pffs_CheckZENtoTXT_Err
        pffs_CheckZENtoTXT = 0

        ' The template only fixes the byte length of each read: for example, RecSize 120 with
        ' flgCRLF set gives 120 spaces plus CR LF, so each read takes 122 bytes.
        strレコード = Space(vru_Info.RecSize)
        If vru_Info.flgCRLF <> 0 Then
            strレコード = strレコード & vbCrLf
        End If

        ' Opening in Input mode and closing at once raises an error for a missing file, so control
        ' reaches the error handler before the binary read.
        Intファイル番号 = FreeFile()
        FileOpen(Intファイル番号, vru_Info.FileName, OpenMode.Input)
        FileClose(Intファイル番号)

        FileOpen(Intファイル番号, vru_Info.FileName, OpenMode.Binary, OpenAccess.Read)
        ' Lngファイル1サイズ is passed here and afterwards used as the total byte count that ends the
        ' loop.
        strバッファ全銀 = FileUtils.FileGetBytes(Intファイル番号, vru_Info.FileName, Lngファイル1サイズ)
        Intバッファ位置 = 0

        ' The start position is 1-based, hence position + 1, and the returned byte count advances
        ' the position: with 122-byte records the first read covers bytes 1–122 and the next
        ' starts at 123.
        Intバッファサイズ = FileUtils.AnsiInputBytes(Lngファイル1サイズ, strバッファ全銀, Intバッファ位置 + 1, ansiUtils.AnsiLenB(strレコード), strバッファ)
        strレコード = strバッファ
        Intバッファ位置 = Intバッファ位置 + Intバッファサイズ

        '先頭行のレコード種別のチェック
        If Left(strレコード, 1) <> "1" Then
            '先頭行でないエラー
            vrs_ErrMsg = vrs_ErrMsg & vbNewLine & MessageService.GetMsg(2186, "")
            ' Jumping to the exit label still closes the file and appends message 2201 after
            ' message 2186.
            pffs_CheckZENtoTXT = 5999
            GoTo pffs_CheckZENtoTXT_Exit
        End If

        'ＺＥＮ操作
        varRc = pnfs_CheckZENGIN2H(vru_Info, strレコード, vrs_MojiCheck, vrs_ErrMsg)
        ' A nonzero header result is kept as the return value, but reading continues; a later
        ' nonzero result overwrites it.
        If varRc <> 0 Then
            pffs_CheckZENtoTXT = varRc
        End If

        ' The loop runs until every byte is consumed; the read length for the next record is taken
        ' from the record just read, not from the template.
        Do While Lngファイル1サイズ > Intバッファ位置
            'レコード種別ごとチェック
            strバッファ = vbNullString

            Intバッファサイズ = FileUtils.AnsiInputBytes(Lngファイル1サイズ, strバッファ全銀, Intバッファ位置 + 1, ansiUtils.AnsiLenB(strレコード), strバッファ)
            strレコード = strバッファ
            Intバッファ位置 = Intバッファ位置 + Intバッファサイズ

            Select Case Left(strレコード, 1)
                Case "1"
                    varRc = pnfs_CheckZENGIN2H(vru_Info, strレコード, vrs_MojiCheck, vrs_ErrMsg)
                Case "2"
                    varRc = pnfs_CheckZENGIN2D(vru_Info, strレコード, vrs_MojiCheck, vrs_ErrMsg)
                Case "8"
                    varRc = pnfs_CheckZENGIN2T(vru_Info, strレコード, vrs_MojiCheck, vrs_ErrMsg)
                ' Type "9" and any unrecognised first character both end reading without changing
                ' the return value.
                Case "9"
                    Exit Do
                Case Else
                    Exit Do
            End Select

            If varRc <> 0 Then
                pffs_CheckZENtoTXT = varRc
                Exit Do
            End If
        Loop

' Every non-error path, successful or not, passes here, so message 2201 is always appended before
' returning.
pffs_CheckZENtoTXT_Exit:

        FileClose(Intファイル番号)

        'エラーメッセージをログ出力
        vrs_ErrMsg = vrs_ErrMsg & vbNewLine & MessageService.GetMsg(2201, "")

        'ログ出力
        Call TraceLog.DebugLog(vgs_UserID, "終了")

        Exit Function

' Runtime errors add the error number and description plus a system error line, force 5999 and
' close the file; message 2201 is not appended on this path.
pffs_CheckZENtoTXT_Err:
        'エラーメッセージ追加
        vrs_ErrMsg = vrs_ErrMsg & vbNewLine & "    (エラー番号=" & Err.Number & ") " & Err.Description
        vrs_ErrMsg = vrs_ErrMsg & vbNewLine & "    pffs_CheckZENtoTXT : システムエラー"

        '戻り値＝エラー
        pffs_CheckZENtoTXT = 5999
        FileClose(Intファイル番号)

        'ログ出力
        Call TraceLog.ErrorLog(vgs_UserID, Err.Description)
        Call TraceLog.DebugLog(vgs_UserID, "終了")

    End Function

    ''' <summary>
    ''' Same reading and dispatch as pffs_CheckZENtoTXT, but records are checked by the
    ''' pnfs_CheckZENtoDB* family instead of pnfs_CheckZENGIN2*.
    ''' </summary>
    Public Function pffs_CheckZENtoDB(ByRef vru_Info As InfoDBZEN, ByRef vrs_MojiCheck As Integer, ByRef vrs_ErrMsg As String) As Integer

        Dim Lngファイル1サイズ As Long
        Dim Intファイル番号 As Integer
        Dim varRc As Integer

        Dim strレコード As String

        Dim strバッファ As String
        Dim Intバッファ位置 As Integer
        Dim Intバッファサイズ As Integer
        Dim strバッファ全銀() As Byte

        'ログ出力
        Call TraceLog.DebugLog(vgs_UserID, "開始")

        On Error GoTo pffs_CheckZENtoDB_Err
        pffs_CheckZENtoDB = 0

        'バッファ作成
        strレコード = Space(vru_Info.RecSize)
        If vru_Info.flgCRLF <> 0 Then
            strレコード = strレコード & vbCrLf
        End If

        'バッファに読込
        Intファイル番号 = FreeFile()
        FileOpen(Intファイル番号, vru_Info.FileName, OpenMode.Input)
        FileClose(Intファイル番号)
        FileOpen(Intファイル番号, vru_Info.FileName, OpenMode.Binary, OpenAccess.Read)
        strバッファ全銀 = FileUtils.FileGetBytes(Intファイル番号, vru_Info.FileName, Lngファイル1サイズ)
        Intバッファ位置 = 0

        Intバッファサイズ = FileUtils.AnsiInputBytes(Lngファイル1サイズ, strバッファ全銀, Intバッファ位置 + 1, ansiUtils.AnsiLenB(strレコード), strバッファ)
        strレコード = strバッファ
        Intバッファ位置 = Intバッファ位置 + Intバッファサイズ

        '先頭行のレコード種別のチェック
        If Left(strレコード, 1) <> "1" Then
            '先頭行でないエラー
            vrs_ErrMsg = vrs_ErrMsg & vbNewLine & MessageService.GetMsg(2186, "")
            pffs_CheckZENtoDB = 5999
            GoTo pffs_CheckZENtoDB_Exit
        End If

        'ＺＥＮ操作
        varRc = pnfs_CheckZENtoDBH(vru_Info, strレコード, vrs_MojiCheck, vrs_ErrMsg)
        If varRc <> 0 Then
            pffs_CheckZENtoDB = varRc
        End If

        Do While Lngファイル1サイズ > Intバッファ位置
            'バッファ作成
            strバッファ = vbNullString

            'バッファに読込
            Intバッファサイズ = FileUtils.AnsiInputBytes(Lngファイル1サイズ, strバッファ全銀, Intバッファ位置 + 1, ansiUtils.AnsiLenB(strレコード), strバッファ)
            strレコード = strバッファ
            Intバッファ位置 = Intバッファ位置 + Intバッファサイズ

            'レコード種別ごとチェック
            Select Case Left(strレコード, 1)
                Case "1"
                    varRc = pnfs_CheckZENtoDBH(vru_Info, strレコード, vrs_MojiCheck, vrs_ErrMsg)
                Case "2"
                    varRc = pnfs_CheckZENtoDBD(vru_Info, strレコード, vrs_MojiCheck, vrs_ErrMsg)
                Case "8"
                    varRc = pnfs_CheckZENtoDBT(vru_Info, strレコード, vrs_MojiCheck, vrs_ErrMsg)
                Case "9"
                    Exit Do
                Case Else
                    Exit Do
            End Select

            If varRc <> 0 Then
                pffs_CheckZENtoDB = varRc
                Exit Do
            End If
        Loop

pffs_CheckZENtoDB_Exit:

        FileClose(Intファイル番号)

        'エラーメッセージをログ出力
        vrs_ErrMsg = vrs_ErrMsg & vbNewLine & MessageService.GetMsg(2201, "")

        'ログ出力
        Call TraceLog.DebugLog(vgs_UserID, "終了")

        Exit Function

pffs_CheckZENtoDB_Err:

        'エラーメッセージ追加
        vrs_ErrMsg = vrs_ErrMsg & vbNewLine & "    (エラー番号=" & Err.Number & ") " & Err.Description
        vrs_ErrMsg = vrs_ErrMsg & vbNewLine & "    pffs_CheckZENtoDB : システムエラー"

        '戻り値＝エラー
        pffs_CheckZENtoDB = 5999
        FileClose(Intファイル番号)

        'ログ出力
        Call TraceLog.ErrorLog(vgs_UserID, Err.Description)
        Call TraceLog.DebugLog(vgs_UserID, "終了")

    End Function

    ''' <summary>
    ''' Validates one header record field by field, using layout rows from an Access database;
    ''' returns 0, 102 on the first failing field (replacing vrs_ErrMsg rather than appending), or
    ''' 5999 on a runtime error.
    ''' </summary>
    Private Function pnfs_CheckZENtoDBH(ByRef vru_Info As InfoDBZEN, ByRef vrs_Record As String, ByRef vrs_MojiCheck As Integer, ByRef vrs_ErrMsg As String) As Integer

        Dim RecDat As DB.Recordset
        Dim dbCon As DB.Database
        Dim varRc As Object
        Dim sValue As String
        Dim strCon As String
        Dim strSQL As String
        Dim X As Integer
        Dim DB_zenkaku As Boolean

        'ログ出力
        Call TraceLog.DebugLog(vgs_UserID, "開始")

        On Error GoTo pnfs_CheckZENtoDBH_Err
        pnfs_CheckZENtoDBH = 0

        ' Syubetu picks the layout table and the DB_zenkaku flag, which only the type 9 check
        ' uses; for example, 76 and 77 set it True, 86 and 87 False.
        Select Case vru_Info.Syubetu
            Case 11, 12
                strSQL = "FL全銀給賞情報"
                DB_zenkaku = False
            Case 21
                strSQL = "FL全銀総振情報"
                DB_zenkaku = False
            Case 76
                strSQL = "FL全銀法税都情報"
                DB_zenkaku = True
            Case 77
                strSQL = "FL全銀法税市情報"
                DB_zenkaku = True
            Case 86
                strSQL = "FL全銀法税都情報新"
                DB_zenkaku = False
            Case 87
                strSQL = "FL全銀法税市情報新"
                DB_zenkaku = False
            Case 91
                strSQL = "FL全銀口振情報"
                DB_zenkaku = False
            Case 99
                strSQL = "FL全銀個税情報"
                DB_zenkaku = False
            ' An unlisted Syubetu leaves the table name empty, so the query below cannot run and
            ' control passes to the error handler with 5999.
            Case Else
        End Select

        ' Connects through the ACE OLEDB provider to the database file named in vru_Info.DBName.
        strCon = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vru_Info.DBName & ";Jet OLEDB:Database Password=<DB_PASSWORD>;"

        dbCon = New DB.Database
        dbCon.ConnectionString = strCon
        dbCon.Open()

        ' Only rows with 種類 = 1 are read, in 番号 order, so the first failing field in that order is
        ' the one reported.
        strSQL = "SELECT * From " & strSQL & " Where [種類] = 1 Order by [番号]"
        RecDat = dbCon.Execute(strSQL)

        Do While Not RecDat.EOF

            ' Each layout row's チェック code selects the test applied to the substring Mid(record,
            ' 開始位置, サイズ); Mid is 1-based, so 開始位置 1 is the first character.
            varRc = RecDat.Fields("チェック").Value

            Select Case varRc
                Case 1
                    ' A zero result from pffs_isSeisuu with X = 0 counts as failure; message 2138
                    ' receives the start and size formatted to three digits, e.g. 5 and 10 become
                    ' "005" and "010".
                    sValue = Mid(vrs_Record, RecDat.Fields("開始位置").Value, RecDat.Fields("サイズ").Value)
                    X = 0
                    If pffs_isSeisuu(sValue, X) = 0 Then
                        vrs_ErrMsg = MessageService.GetMsg(2138, _
                                                           VB6.Format(RecDat.Fields("開始位置").Value, "000"), _
                                                           VB6.Format(RecDat.Fields("サイズ").Value, "000"), _
                                                           RecDat.Fields("項目名").Value)
                        pnfs_CheckZENtoDBH = 102
                        Exit Do
                    End If

                Case 2
                    sValue = Mid(vrs_Record, RecDat.Fields("開始位置").Value, RecDat.Fields("サイズ").Value)

                    ' The blank test runs only when vrs_MojiCheck is 1; otherwise code 2 accepts
                    ' any content.
                    If vrs_MojiCheck = 1 Then '文字チェックをする場合
                        sValue = Trim(sValue)

                        If sValue = "" Then
                            vrs_ErrMsg = MessageService.GetMsg(2138, _
                                                               VB6.Format(RecDat.Fields("開始位置").Value, "000"), _
                                                               VB6.Format(RecDat.Fields("サイズ").Value, "000"), _
                                                               RecDat.Fields("項目名").Value)
                            pnfs_CheckZENtoDBH = 102
                            Exit Do
                        End If
                    End If

                Case 3
                    sValue = Mid(vrs_Record, RecDat.Fields("開始位置").Value, RecDat.Fields("サイズ").Value)
                    sValue = RTrim(sValue)

                    ' A field that is blank after RTrim is skipped unless vrs_MojiCheck is 1; for
                    ' example, with vrs_MojiCheck 0, ten spaces pass without calling pnfs_isYokin.
                    If vrs_MojiCheck = 1 Or sValue <> "" Then '文字チェックをする場合
                        If pnfs_isYokin(sValue, vru_Info.Syubetu, 1) = 0 Then
                            vrs_ErrMsg = MessageService.GetMsg(2138, _
                                                               VB6.Format(RecDat.Fields("開始位置").Value, "000"), _
                                                               VB6.Format(RecDat.Fields("サイズ").Value, "000"), _
                                                               RecDat.Fields("項目名").Value)
                            pnfs_CheckZENtoDBH = 102
                            Exit Do
                        End If
                    End If

                ' Code 9 requires the pffs_isSeisuu test to pass first, then passes the numeric
                ' value from Val together with DB_zenkaku to pnfs_fncNoufuCheck; either failure
                ' reports message 2138.
                Case 9
                    sValue = Mid(vrs_Record, RecDat.Fields("開始位置").Value, RecDat.Fields("サイズ").Value)


                    X = 0
                    If pffs_isSeisuu(sValue, X) = 0 Then
                        vrs_ErrMsg = MessageService.GetMsg(2138, _
                                                           VB6.Format(RecDat.Fields("開始位置").Value, "000"), _
                                                           VB6.Format(RecDat.Fields("サイズ").Value, "000"), _
                                                           RecDat.Fields("項目名").Value)
                        pnfs_CheckZENtoDBH = 102
                        Exit Do
                    End If

                    '種別コード
                    If pnfs_fncNoufuCheck(Val(sValue), DB_zenkaku) = False Then
                        vrs_ErrMsg = MessageService.GetMsg(2138, _
                                                           VB6.Format(RecDat.Fields("開始位置").Value, "000"), _
                                                           VB6.Format(RecDat.Fields("サイズ").Value, "000"), _
                                                           RecDat.Fields("項目名").Value)
                        pnfs_CheckZENtoDBH = 102
                        Exit Do
                    End If

                Case 10
                    sValue = Mid(vrs_Record, RecDat.Fields("開始位置").Value, RecDat.Fields("サイズ").Value)

                    ' Same as code 1 except that pffs_isSeisuu is called with X = 1.
                    X = 1
                    If pffs_isSeisuu(sValue, X) = 0 Then
                        vrs_ErrMsg = MessageService.GetMsg(2138, _
                                                           VB6.Format(RecDat.Fields("開始位置").Value, "000"), _
                                                           VB6.Format(RecDat.Fields("サイズ").Value, "000"), _
                                                           RecDat.Fields("項目名").Value)
                        pnfs_CheckZENtoDBH = 102
                        Exit Do
                    End If

                Case 12
                    sValue = Mid(vrs_Record, RecDat.Fields("開始位置").Value, RecDat.Fields("サイズ").Value)
                    sValue = RTrim(sValue)

                    ' Like code 3, a blank field is checked only when vrs_MojiCheck is 1, here
                    ' with pffs_isSeisuu and X = 0.
                    If vrs_MojiCheck = 1 Or sValue <> "" Then '文字チェックをする場合
                        X = 0
                        If pffs_isSeisuu(sValue, X) = 0 Then
                            vrs_ErrMsg = MessageService.GetMsg(2138, _
                                                               VB6.Format(RecDat.Fields("開始位置").Value, "000"), _
                                                               VB6.Format(RecDat.Fields("サイズ").Value, "000"), _
                                                               RecDat.Fields("項目名").Value)
                            pnfs_CheckZENtoDBH = 102
                            Exit Do
                        End If
                    End If

                ' Code 13 fails when pnfs_IsZenkaku returns True, and it reports message 2142
                ' instead of 2138.
                Case 13
                    sValue = Mid(vrs_Record, RecDat.Fields("開始位置").Value, RecDat.Fields("サイズ").Value)
                    If pnfs_IsZenkaku(sValue) = True Then
                        vrs_ErrMsg = MessageService.GetMsg(2142, _
                                                           VB6.Format(RecDat.Fields("開始位置").Value, "000"), _
                                                           VB6.Format(RecDat.Fields("サイズ").Value, "000"), _
                                                           RecDat.Fields("項目名").Value)
                        pnfs_CheckZENtoDBH = 102
                        Exit Do
                    End If

                ' Rows with any other チェック code are accepted without a test.
                Case Else
            End Select
            RecDat.MoveNext()
        Loop
        ' Exit Do on a failed field still reaches these closes, so both the recordset and the
        ' connection are closed on the 102 path.
        RecDat.Close()
        dbCon.Close()

pnfs_CheckZENtoDBH_Exit:

        'ログ出力
        Call TraceLog.DebugLog(vgs_UserID, "終了")

        Exit Function

pnfs_CheckZENtoDBH_Err:

        ' When the error happens before the recordset exists (connection or query), only the error
        ' description is reported; otherwise the message names the current layout row's start,
        ' size and item name.
        pnfs_CheckZENtoDBH = 5999

        'エラーメッセージ追加
        If RecDat Is Nothing Then
            vrs_ErrMsg = "*エラー  : " & Err.Description
        Else
            vrs_ErrMsg = "*エラー  (開始位置=" & VB6.Format(RecDat.Fields("開始位置").Value, "000") & ",サイズ=" & VB6.Format(RecDat.Fields("サイズ").Value, "000") & ")  " & RecDat.Fields("項目名").Value & " : " & Err.Description
            RecDat.Close()
        End If
        ' Closing the connection is guarded because the error may occur before dbCon is created.
        If Not dbCon Is Nothing Then
            dbCon.Close()
        End If

        'ログ出力
        Call TraceLog.ErrorLog(vgs_UserID, Err.Description)
        Call TraceLog.DebugLog(vgs_UserID, "終了")

    End Function
End Module
