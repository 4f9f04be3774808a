' Validates a delimited text file record by record and writes a fixed-length output file, with
' pffs_ChangeTXTtoZEN3 as the driver. For each line it splits the items and picks the record kind
' from item 1. It then checks the item count against pffs_GetKoumokuNum and validates the items
' through the matching pnfs_CheckTEXT2 function. Next it builds the output record through the
' matching pnfs_make function and writes it, formatted by pnfs_EditZenOneLine. The header record
' sets the type code Syubetu on both info structures, and later records are checked and built with
' whatever code the header set. pnfs_CheckTXTtoDBT separately checks item strings against per-item
' rules read from an Access table chosen by that type code.
Option Strict Off
Option Explicit On

Imports PCBank.FBWCommon
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Module CDZ_FLC

    '------------------------------------------------------------------------------------
    'ＴＸＴファイルの項目チェックを行う TXT → DBT
    '------------------------------------------------------------------------------------
    Private Function pnfs_CheckTXTtoDBT(ByRef vru_Info As InfoDBTXT, _
                                        ByRef vrs_Koumoku() As String, _
                                        ByRef vrs_maxIndex As Integer, _
                                        ByRef vrs_MojiCheck As Integer, _
                                        ByRef vrs_ErrMsg As String) As Integer
        '   vrs_MojiCheck    : 1:１バイトチェックを行う   0:行わない

        Dim FtrDB As FTRLibrary.PCBank.FBWCommon.DB.Database
        ' Each row this recordset returns describes one item: its check method, start position,
        ' size and name. Rows pair with vrs_Koumoku by position, so the Nth row in 番号 order checks
        ' vrs_Koumoku(N). The function returns 0 when every item passes, 102 at the first format
        ' or length failure with vrs_ErrMsg filled, and 5999 on a runtime error.
        Dim FtrRS As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim strSQL As String
        Dim strTableName As String
        Dim sTmp As String
        Dim i As Integer
        Dim strConnect As String
        Dim intRetCode As Integer

        TraceLog.DebugLog(vgs_UserID, "開始")
        On Error GoTo SYSTEM_ERR

        intRetCode = 0                                  'リターンコード初期化

        ' The type code selects which Access table holds the item rules; codes 11 and 12 share one
        ' table.
        Select Case vru_Info.Syubetu
            Case 11, 12  'FL全銀給賞情報
                strTableName = "FL全銀給賞情報"

            Case 21   'FL全銀総振情報
                strTableName = "FL全銀総振情報"

            Case 24   'FL全銀支払情報
                strTableName = "FL全銀支払情報"

            Case 76   'FL全銀法税都情報
                strTableName = "FL全銀法税都情報"

            Case 77   'FL全銀法税市情報
                strTableName = "FL全銀法税市情報"

            Case 86   'FL全銀法税都情報新
                strTableName = "FL全銀法税都情報新"

            Case 87   'FL全銀法税市情報新
                strTableName = "FL全銀法税市情報新"

            Case 91   'FL全銀口振情報
                strTableName = "FL全銀口振情報"

            Case 99   'FL全銀個税情報
                strTableName = "FL全銀個税情報"

        End Select

        'ACCESSのファイルをオープンする
        strConnect = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
                     "Data Source=" & vru_Info.DBName & ";" & _
                     "Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"

        ' The database path comes from vru_Info.DBName; the connection opened here is closed both
        ' on the normal path and in the error handler.
        FtrDB = New FTRLibrary.PCBank.FBWCommon.DB.Database
        FtrDB.ConnectionString = strConnect
        FtrDB.Open()

        'ＤＢＴファイルの明細レコードを読みだす
        strSQL = "SELECT * From " & strTableName & " Where [種類] = 3 Order by [番号]"
        ' Only rows whose 種類 is 3 are read, in 番号 order, and that order is what lines the rules up
        ' with the item array.
        FtrRS = FtrDB.Execute(strSQL)

        ' index : 1 からチェック（vrs_Koumoku(0)は種別ＩＤのはず！）
        i = 1
        ' Item 0 is skipped, so the first rule row is compared with vrs_Koumoku(1). The loop runs
        ' until the last rule row, so the array needs at least as many items as there are rows, or
        ' the index error lands in SYSTEM_ERR.
        Do While FtrRS.EOF = False
            ' The チェック column picks the method: 1 for digits only, 2 for no full-width characters,
            ' 10 for digits that may also be all blanks; any other value leaves the item
            ' unchecked.
            Select Case FtrRS.Fields("チェック").Value()
                Case 1   'チェック方法が「数字チェック」
                    '数字チェックをする
                    sTmp = vrs_Koumoku(i)
                    ' Mode 0 is passed to pffs_isSeisuu; the length check that follows uses the
                    ' string as given, not trimmed, so padding spaces count toward the size.
                    If pffs_isSeisuu(sTmp, 0) = False Then
                        ' Message 2140 gets the start position and size formatted to three digits,
                        ' for example start 5 and size 12 become "005" and "012", followed by the
                        ' item name.
                        vrs_ErrMsg = MessageService.GetMsg(2140, _
                                                           VB6.Format(FtrRS.Fields("開始位置").Value, "000"), _
                                                           VB6.Format(FtrRS.Fields("サイズ").Value, "000"), _
                                                           FtrRS.Fields("項目名").Value)
                        intRetCode = 102                '書式エラー
                        ' Exit Do stops at the first failing item, so only one error is reported
                        ' per call; the recordset and database are still closed after the loop.
                        Exit Do
                    Else
                        '書式エラーは無しだが、長さをチェックをする
                        If Len(sTmp) > FtrRS.Fields("サイズ").Value Then
                            ' Message 2144 reports an item longer than the row's サイズ; for example
                            ' a 13-character value against size 12 fails here.
                            vrs_ErrMsg = MessageService.GetMsg(2144, _
                                                               VB6.Format(FtrRS.Fields("開始位置").Value, "000"), _
                                                               VB6.Format(FtrRS.Fields("サイズ").Value, "000"), _
                                                               FtrRS.Fields("項目名").Value)
                            intRetCode = 102            '書式エラー
                            Exit Do
                        End If
                    End If

                Case 2   'チェック方法が「白チェック」
                    ' Trailing spaces are removed before every check in this branch, so a value
                    ' "AB" followed by three spaces passes the length check against size 2.
                    sTmp = RTrim(vrs_Koumoku(i))
                    ' Any full-width character reported by pnfs_IsZenkaku rejects the item with
                    ' message 2142.
                    If pnfs_IsZenkaku(sTmp) = True Then
                        vrs_ErrMsg = MessageService.GetMsg(2142, _
                                                           VB6.Format(FtrRS.Fields("開始位置").Value, "000"), _
                                                           VB6.Format(FtrRS.Fields("サイズ").Value, "000"), _
                                                           FtrRS.Fields("項目名").Value)
                        intRetCode = 102                '書式エラー
                        Exit Do
                    Else
                        ' Only when the caller passes 1 is an item that is blank after trimming
                        ' rejected with message 2145; with 0, blank items pass.
                        If vrs_MojiCheck = 1 Then
                            If sTmp = "" Then
                                vrs_ErrMsg = MessageService.GetMsg(2145, _
                                                                   VB6.Format(FtrRS.Fields("開始位置").Value, "000"), _
                                                                   VB6.Format(FtrRS.Fields("サイズ").Value, "000"), _
                                                                   FtrRS.Fields("項目名").Value)
                                intRetCode = 102        '書式エラー
                                Exit Do
                            End If
                        End If
                        '書式エラーは無しだが、長さをチェックする
                        If Len(sTmp) > FtrRS.Fields("サイズ").Value Then
                            vrs_ErrMsg = MessageService.GetMsg(2144, _
                                                               VB6.Format(FtrRS.Fields("開始位置").Value, "000"), _
                                                               VB6.Format(FtrRS.Fields("サイズ").Value, "000"), _
                                                               FtrRS.Fields("項目名").Value)
                            intRetCode = 102            '書式エラー
                            Exit Do
                        End If
                    End If

                Case 10   '数字チェック＋０空白変換チェック
                    '数字チェック
                    '「全てスペースの場合はスルー」
                    sTmp = vrs_Koumoku(i)
                    ' Mode 1 is passed to pffs_isSeisuu here, unlike method 1; the existing
                    ' comment says an all-space item passes through.
                    If pffs_isSeisuu(sTmp, 1) = False Then
                        vrs_ErrMsg = MessageService.GetMsg(2140, _
                                                           VB6.Format(FtrRS.Fields("開始位置").Value, "000"), _
                                                           VB6.Format(FtrRS.Fields("サイズ").Value, "000"), _
                                                           FtrRS.Fields("項目名").Value)
                        intRetCode = 102                '書式エラー
                        Exit Do
                    Else
                        '書式エラーは無しだが、長さをチェックをする
                        If Len(sTmp) > FtrRS.Fields("サイズ").Value Then
                            vrs_ErrMsg = MessageService.GetMsg(2144, _
                                                               VB6.Format(FtrRS.Fields("開始位置").Value, "000"), _
                                                               VB6.Format(FtrRS.Fields("サイズ").Value, "000"), _
                                                               FtrRS.Fields("項目名").Value)
                            intRetCode = 102            '書式エラー
                            Exit Do
                        End If
                    End If

                ' Unrecognised check methods fall through without a check, and the item index
                ' still advances below.
                Case Else
            End Select

            '次のレコードを読みだし
            FtrRS.MoveNext()

            ' i advances with every row whatever its check method, so the pairing of rows and
            ' items stays purely positional.
            i = i + 1
        Loop

        'DBTのクローズ
        FtrRS.Close()
        FtrDB.Close()
        ' After both objects are closed, a full collection is forced and pending finalizers are
        ' awaited before returning.
        System.GC.Collect()
        System.GC.WaitForPendingFinalizers()

        TraceLog.DebugLog(vgs_UserID, "終了")
        Return intRetCode

        '   エラー時の処理
        '------------------------------------------------------------
SYSTEM_ERR:
        ' Any runtime error after the On Error statement lands here with return code 5999.
        intRetCode = 5999
        ' When the recordset exists, the message names the current rule row's start position, size
        ' and item name, pointing at the item being checked when the error occurred.
        If FtrRS Is Nothing Then
            vrs_ErrMsg = "*エラー  " & Err().Description
        Else
            vrs_ErrMsg = "*エラー  " & _
                         "(開始位置=" & VB6.Format(FtrRS.Fields("開始位置").Value, "000") & _
                         ",サイズ=" & VB6.Format(FtrRS.Fields("サイズ").Value, "000") & _
                         ")  " & FtrRS.Fields("項目名").Value & " : " & Err().Description
        End If

        ' Both objects are closed here too, but the forced collection of the normal path is not
        ' repeated.
        If FtrRS IsNot Nothing Then FtrRS.Close()
        If FtrDB IsNot Nothing Then FtrDB.Close()
        TraceLog.ErrorLog(vgs_UserID, Err().Description)
        TraceLog.DebugLog(vgs_UserID, "終了")
        Return intRetCode
    End Function

    '----------------------------------------------------------------------
    '機能 :   ACCESSのDBTにデータを登録する
    '
    '値   : Integer
    '               =0      :   正常終了
    '               <>0     :   エラー
    '
    '備考 :
    '----------------------------------------------------------------------
    Public Function pffs_ChangeTXTtoZEN3(ByRef vru_Info As InfoZENTXT, _
                                         ByRef vru_InfoCheck As InfoDBTXT, _
                                         ByRef vrs_ErrMsg As String, ByRef vrs_Flg As Boolean) As Integer

        ' Reads vru_Info.InFileName line by line and writes converted records and error lines to
        ' vru_Info.OutFileName. The return value is 0 when no step failed; otherwise it is the
        ' code set by the most recent failure. vrs_Flg reports the trailer recalculation result.
        Dim strOneLine As String
        Dim intKoumokuNum As Integer
        Dim intKoumokuIndex As Integer
        Dim strMEIHON As String
        Dim strERRメッセージ As String
        Dim intRetCode As Integer
        Dim intRet As Integer
        Dim lFileNum As Integer, lFileNumLOG As Integer

        TraceLog.DebugLog(vgs_UserID, "開始")
        ' The item buffer has 21 elements, 0 to 20, and is reused for every line; pnfs_Conv1Record
        ' fills it, and item 1 holds the record kind.
        Dim strCHECK_KOUMOKU(20) As String          '項目格納配列
        On Error GoTo SYSTEM_ERR

        intRetCode = 0                              'リターンコード初期化

        ' Each handle is taken from FreeFile right before its FileOpen, because FreeFile keeps
        ' returning the same number until that number is opened.
        lFileNum = FreeFile()
        FileOpen(lFileNum, vru_Info.InFileName, OpenMode.Binary, OpenAccess.Read)

        lFileNumLOG = FreeFile()
        ' Output mode replaces any existing file of that name; error messages and converted
        ' records go into this same file in processing order.
        FileOpen(lFileNumLOG, vru_Info.OutFileName, OpenMode.Output)

        'ファイルのＥＯＦまで繰り返し
        Do Until EOF(lFileNum)
            'ファイルから１レコード読み出し
            strOneLine = LineInput(lFileNum)

            'ファイルを読んで１項目づつに分解する
            intRet = pnfs_Conv1Record(strOneLine, strCHECK_KOUMOKU, intKoumokuIndex, vrs_ErrMsg)

            ' Val turns item 1 into a number, so a blank or non-numeric kind gives 0 and reaches
            ' Case Else.
            Select Case Val(strCHECK_KOUMOKU(1))
                Case 1       'ヘッダーレコード
                    Dim i As Integer
                    ' Each header clears the module-level count and amount arrays, indices 0 to 2
                    ' and 0 to 13, so they start from zero for the records after it.
                    For i = 0 To 2
                        vms_Ttl_Kensu(i) = 0
                    Next
                    For i = 0 To 13
                        vms_Ttl_Kingaku(i) = 0
                    Next

                    ' Item 2 is the type code; for 76 and 77, item 4 (詰替種別区分) must be 1 or 2 and
                    ' selects the final code.
                    Select Case Val(strCHECK_KOUMOKU(2))
                        Case 77 'Add 2016/11/10 K27_36
                            ' Any other value of item 4, including a blank that Val turns into 0,
                            ' is structure error 1001 and stops reading.
                            If Val(strCHECK_KOUMOKU(4)) <> 1 And Val(strCHECK_KOUMOKU(4)) <> 2 Then
                                'エラー  内容　：　「詰替種別区分」の値が不正です。( )
                                strERRメッセージ = "*エラー  「詰替種別区分」の値が不正です。(" & strCHECK_KOUMOKU(4) & ")"
                                vrs_ErrMsg = vrs_ErrMsg & vbCrLf & strERRメッセージ
                                PrintLine(lFileNumLOG, strERRメッセージ)
                                intRetCode = 1001       '構成エラー
                                Exit Do
                            End If
                            ' For header type 77, item 4 = 1 gives 86 and item 4 = 2 gives 87, the
                            ' codes of the two 新 tables in pnfs_CheckTXTtoDBT.
                            If Val(strCHECK_KOUMOKU(4)) = 1 Then
                                vru_Info.Syubetu = 86
                                vru_InfoCheck.Syubetu = 86
                            Else
                                If Val(strCHECK_KOUMOKU(4)) = 2 Then
                                    vru_Info.Syubetu = 87
                                    vru_InfoCheck.Syubetu = 87
                                End If
                            End If
                        Case 76 'Add 2016/11/10 K27_36
                            If Val(strCHECK_KOUMOKU(4)) <> 1 And Val(strCHECK_KOUMOKU(4)) <> 2 Then
                                'エラー  内容　：　「詰替種別区分」の値が不正です。( )
                                strERRメッセージ = "*エラー  「詰替種別区分」の値が不正です。(" & strCHECK_KOUMOKU(4) & ")"
                                vrs_ErrMsg = vrs_ErrMsg & vbCrLf & strERRメッセージ
                                PrintLine(lFileNumLOG, strERRメッセージ)
                                intRetCode = 1001       '構成エラー
                                Exit Do
                            End If
                            ' For header type 76, item 4 = 1 keeps 76 and item 4 = 2 gives 77.
                            If Val(strCHECK_KOUMOKU(4)) = 1 Then
                                vru_Info.Syubetu = 76
                                vru_InfoCheck.Syubetu = 76
                            Else
                                If Val(strCHECK_KOUMOKU(4)) = 2 Then
                                    vru_Info.Syubetu = 77
                                    vru_InfoCheck.Syubetu = 77
                                End If
                            End If
                        Case Else
                            ' Every other type code is used as given; for example CInt(Val("21"))
                            ' gives 21.
                            vru_Info.Syubetu = CInt(Val(strCHECK_KOUMOKU(2)))
                            vru_InfoCheck.Syubetu = CInt(Val(strCHECK_KOUMOKU(2)))
                    End Select

                    'Add Start 2017/04/01
                    If vru_Info.Syubetu = 91 And vgs_SIM_Center = 5 Then
                        ' Only vru_Info switches to 99 when the type is 91 and vgs_SIM_Center is
                        ' 5. vru_InfoCheck keeps 91, so the checks use type 91 while output
                        ' building uses 99.
                        vru_Info.Syubetu = 99
                    End If
                    'Add End 2017/04/01

                    intKoumokuNum = pffs_GetKoumokuNum(vru_Info.Syubetu, 1)
                    ' pffs_GetKoumokuNum gives the expected item count for this type, with 1
                    ' selecting the header layout. Fewer items than that is count error 5006,
                    ' which is logged while reading continues with the next line.
                    If intKoumokuNum > intKoumokuIndex Then                     '項目数チェック
                        intRetCode = 5006                         '項目数エラー
                        strERRメッセージ = MessageService.GetMsg(2216, "")
                        vrs_ErrMsg = vrs_ErrMsg & vbCrLf & MessageService.GetMsg(2216, "")
                        PrintLine(lFileNumLOG, strERRメッセージ)
                    Else
                        ' Surplus items are cut back: with 10 expected, an index of 12 becomes 10,
                        ' while 11 stays as it is because 11 is not more than 10 + 1.
                        If (intKoumokuNum + 1) < intKoumokuIndex Then   'Add 2017/04/01	KOUMOKU50~59対応
                            intKoumokuIndex = intKoumokuNum           'Add 2017/04/01	KOUMOKU50~59対応
                        End If                                      'Add 2017/04/01	KOUMOKU50~59対応

                        intRet = pnfs_CheckTEXT2H(vru_InfoCheck, _
                                                  strCHECK_KOUMOKU, _
                                                  intKoumokuIndex, _
                                                  0, _
                                                  strERRメッセージ)
                        ' A failed check is logged to the output file and the message list, but
                        ' the loop goes on, so one run can report errors in many records.
                        If intRet <> 0 Then
                            intRetCode = intRet
                            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & strERRメッセージ
                            PrintLine(lFileNumLOG, strERRメッセージ)
                        Else
                            ' ＴＸＴファイル(zentextファイル) を作る
                            intRet = pnfs_makeH_TXTtoZEN(vru_Info, _
                                                         strCHECK_KOUMOKU, _
                                                         intKoumokuIndex, _
                                                         strMEIHON, _
                                                         vrs_ErrMsg)

                            ' A failure while building the record stops reading at once, unlike a
                            ' failed check or a count error.
                            If intRet <> 0 Then
                                intRetCode = intRet
                                Exit Do
                            Else
                                ' When flgCRLF is 0, the fixed-length record is written with no
                                ' line break, so records run together; any other value ends each
                                ' record with a line break.
                                If vru_Info.flgCRLF = 0 Then
                                    Print(lFileNumLOG, pnfs_EditZenOneLine(strMEIHON, vru_Info.RecSize))
                                Else
                                    PrintLine(lFileNumLOG, pnfs_EditZenOneLine(strMEIHON, vru_Info.RecSize))
                                End If
                            End If
                        End If
                    End If

                Case 2       'データレコード
                    ' Data records use layout 2 of pffs_GetKoumokuNum and the same count,
                    ' cut-back, check and build sequence as the header.
                    intKoumokuNum = pffs_GetKoumokuNum(vru_Info.Syubetu, 2)  '項目数取得（データ）
                    If intKoumokuNum > intKoumokuIndex Then                     '項目数チェック
                        intRetCode = 5006                         '項目数エラー
                        strERRメッセージ = MessageService.GetMsg(2217, "")
                        vrs_ErrMsg = vrs_ErrMsg & vbCrLf & MessageService.GetMsg(2217, "")
                        PrintLine(lFileNumLOG, strERRメッセージ)
                    Else
                        If (intKoumokuNum + 1) < intKoumokuIndex Then   'Add 2017/04/01	KOUMOKU50~59対応
                            intKoumokuIndex = intKoumokuNum           'Add 2017/04/01	KOUMOKU50~59対応
                        End If                                      'Add 2017/04/01	KOUMOKU50~59対応

                        intRet = pnfs_CheckTEXT2D(vru_InfoCheck, _
                                                  strCHECK_KOUMOKU, _
                                                  intKoumokuIndex, _
                                                  0, _
                                                  strERRメッセージ)
                        If intRet <> 0 Then
                            intRetCode = intRet
                            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & strERRメッセージ
                            PrintLine(lFileNumLOG, strERRメッセージ)
                        Else
                            ' ＴＸＴファイル(zentextファイル) を作る
                            intRet = pnfs_makeD_TXTtoZEN(vru_Info, _
                                                         strCHECK_KOUMOKU, _
                                                         intKoumokuIndex, _
                                                         strMEIHON, _
                                                         vrs_ErrMsg)

                            If intRet <> 0 Then
                                intRetCode = intRet
                                Exit Do
                            Else
                                ' pnfs_DataRecPrintOK can leave a data record out of the output
                                ' with no error and no change to the return code.
                                If pnfs_DataRecPrintOK(vru_Info.Syubetu, strMEIHON) Then
                                    If vru_Info.flgCRLF = 0 Then
                                        Print(lFileNumLOG, pnfs_EditZenOneLine(strMEIHON, vru_Info.RecSize))
                                    Else
                                        PrintLine(lFileNumLOG, pnfs_EditZenOneLine(strMEIHON, vru_Info.RecSize))
                                    End If
                                End If
                            End If
                        End If
                    End If
                Case 8       'トレーラーレコード
                    ' Trailer records use layout 3 for the expected item count.
                    intKoumokuNum = pffs_GetKoumokuNum(vru_Info.Syubetu, 3)  '項目数取得（トレーラー）
                    If intKoumokuNum > intKoumokuIndex Then                     '項目数チェック
                        intRetCode = 5006                         '項目数エラー
                        strERRメッセージ = MessageService.GetMsg(2218, "")
                        vrs_ErrMsg = vrs_ErrMsg & vbCrLf & MessageService.GetMsg(2218, "")
                        PrintLine(lFileNumLOG, strERRメッセージ)
                    Else
                        If (intKoumokuNum + 1) < intKoumokuIndex Then   'Add 2017/04/01	KOUMOKU50~59対応
                            intKoumokuIndex = intKoumokuNum           'Add 2017/04/01	KOUMOKU50~59対応
                        End If                                      'Add 2017/04/01	KOUMOKU50~59対応

                        intRet = pnfs_CheckTEXT2T(vru_InfoCheck, _
                                                  strCHECK_KOUMOKU, _
                                                  intKoumokuIndex, _
                                                  0, _
                                                  strERRメッセージ)
                        If intRet <> 0 Then
                            intRetCode = intRet
                            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & strERRメッセージ
                            PrintLine(lFileNumLOG, strERRメッセージ)
                        Else
                            ' ＴＸＴファイル(zentextファイル) を作る
                            intRet = pnfs_makeT_TXTtoZEN(vru_Info, _
                                                         strCHECK_KOUMOKU, _
                                                         intKoumokuIndex, _
                                                         strMEIHON, _
                                                         vrs_ErrMsg)

                            If intRet <> 0 Then
                                intRetCode = intRet
                                Exit Do
                            Else
                                ' vrs_Flg takes the result of pnfs_TrailRecRecalcAndChk for this
                                ' trailer; with several trailers, the last one decides the value
                                ' the caller sees.
                                vrs_Flg = pnfs_TrailRecRecalcAndChk(vru_Info.Syubetu, strMEIHON)

                                If vru_Info.flgCRLF = 0 Then
                                    Print(lFileNumLOG, pnfs_EditZenOneLine(strMEIHON, vru_Info.RecSize))
                                Else
                                    PrintLine(lFileNumLOG, pnfs_EditZenOneLine(strMEIHON, vru_Info.RecSize))
                                End If
                            End If
                        End If
                    End If
                Case 9       'エンド・レコード
                    ' End records use layout 4; their count-error message is built inline rather
                    ' than taken from MessageService.
                    intKoumokuNum = pffs_GetKoumokuNum(vru_Info.Syubetu, 4)  '項目数取得（エンド）
                    If intKoumokuNum > intKoumokuIndex Then                     '項目数チェック
                        intRetCode = 5006                         '項目数エラー
                        strERRメッセージ = "*エラー                            エンドレコードの項目数が不足です｡"
                        vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "    *エラー                            エンドレコードの項目数が不足です｡"
                        PrintLine(lFileNumLOG, strERRメッセージ)
                    Else
                        If (intKoumokuNum + 1) < intKoumokuIndex Then   'Add 2017/04/01	KOUMOKU50~59対応
                            intKoumokuIndex = intKoumokuNum           'Add 2017/04/01	KOUMOKU50~59対応
                        End If                                      'Add 2017/04/01	KOUMOKU50~59対応

                        intRet = pnfs_CheckTEXT2E(vru_InfoCheck, _
                                                  strCHECK_KOUMOKU, _
                                                  intKoumokuIndex, _
                                                  0, _
                                                  strERRメッセージ)
                        If intRet <> 0 Then
                            intRetCode = intRet
                            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & strERRメッセージ
                            PrintLine(lFileNumLOG, strERRメッセージ)
                        Else
                            ' ＴＸＴファイル(zentextファイル) を作る
                            intRet = pnfs_makeE_TXTtoZEN(vru_Info, _
                                                         strCHECK_KOUMOKU, _
                                                         intKoumokuIndex, _
                                                         strMEIHON, _
                                                         vrs_ErrMsg)
                            If intRet <> 0 Then
                                intRetCode = intRet
                                Exit Do
                            Else
                                If vru_Info.flgCRLF = 0 Then
                                    Print(lFileNumLOG, pnfs_EditZenOneLine(strMEIHON, vru_Info.RecSize))
                                Else
                                    PrintLine(lFileNumLOG, pnfs_EditZenOneLine(strMEIHON, vru_Info.RecSize))
                                End If
                            End If
                        End If
                    End If
                    ' When flgEOF is non-zero, a line holding the single character &H1A follows
                    ' the end record.
                    If vru_Info.flgEOF <> 0 Then
                        PrintLine(lFileNumLOG, Chr(&H1A))
                    End If
                    ' Reading stops at the first end record even if its checks failed, so any
                    ' lines after it are never read.
                    Exit Do
                Case Else
                    ' An unknown record kind stops reading with code 5999 and message 2174.
                    vrs_ErrMsg = vrs_ErrMsg & vbCrLf & MessageService.DispMsg(2174, "")   'ｴﾗｰ書式ｴﾗｰです｡
                    intRetCode = 5999
                    Exit Do

            End Select

        Loop
        'ファイル クローズ
        FileClose(lFileNum)
        'ファイル クローズ
        FileClose(lFileNumLOG)
        TraceLog.DebugLog(vgs_UserID, "終了")
        Return intRetCode
        '------------------------------------------------------------
SYSTEM_ERR:
        ' A runtime error appends its number and description, then a line naming this function,
        ' and returns 5999.
        vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "(エラー番号=" & Err().Number & ") " & Err().Description
        vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "pffs_ChangeTXTtoZEN3 : システムエラー"
        intRetCode = 5999

        'ファイル クローズ
        FileClose(lFileNum)
        ' Both files are closed before returning, so the handles are released even when processing
        ' fails.
        FileClose(lFileNumLOG)
        TraceLog.ErrorLog(vgs_UserID, Err().Description)
        TraceLog.DebugLog(vgs_UserID, "終了")
        Return intRetCode
    End Function

End Module
