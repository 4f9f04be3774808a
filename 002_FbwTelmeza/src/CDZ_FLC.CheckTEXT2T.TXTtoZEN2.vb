' Converts a delimited text file into fixed-length output records one input line at a time,
' checking each record against per-item rules held in an Access database before it is formatted.
' pffs_ChangeTXTtoZEN2 drives the flow. It splits each line into an item array and uses item 1 to
' choose header, data, trailer or end handling. It then compares the item count with
' pffs_GetKoumokuNum and runs the matching check function and then the matching make function.
' Finally it writes either the formatted record or the error message to the output file. The
' header record sets the type code in both info structures, and later records use that code to
' pick rule tables and item counts, so the header must be read first. pnss_SetGoukei and
' pnss_SetGoukei2 move count totals between a recordset and the module-level counters, and
' pnfs_FormatC4 trims and size-checks a single value.
Option Strict Off
Option Explicit On
Imports FTRLibrary.PCBank.FBWCommon.DB
Imports PCBank.FBWCommon
Imports PCBank.FBWCommon.AnsiUtils
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Module CDZ_FLC
    ''' <summary>
    ''' Checks one split trailer record (record type 8 in pffs_ChangeTXTtoZEN2) against the master
    ''' rows whose 種類 is 3, pairing the k-th row in 番号 order with vrs_Koumoku(k). Returns 0 when
    ''' every row passes, or 102 with a message in vrs_ErrMsg at the first failing item. Returns
    ''' 5999 if a runtime error reaches the handler. Rows whose チェック value is not 1, 2 or 10 apply
    ''' no check to their item.
    ''' </summary>
    Private Function pnfs_CheckTEXT2T( _
               ByRef vru_Info As InfoDBTXT, _
               ByRef vrs_Koumoku() As String, _
               ByRef vrs_maxIndex As Integer, _
               ByRef vrs_MojiCheck As Integer, _
               ByRef vrs_ErrMsg As String) As Integer
        '+ ３－４－８．データチェック文字配列１レコード作成処理                    ***
        '//**************************************************************************
        '       機能：ＤＢのマスタ情報をもとに、データ（配列）をチェックする
        '       return     0    : 正常終了
        '                  0以外: エラー

        Dim strSQL As String
        ' Rule table name, chosen from vru_Info.Syubetu and spliced directly into the query text.
        Dim vossrs_TblName As String
        Dim vols_db As Database
        Dim vorsrs_Koumoku As Recordset
        Dim vls_Data As String
        Dim vli_indexD As Integer
        Dim vls_ConnectionB As String

        TraceLog.DebugLog(vgs_UserID, "開始")

        '+++++++++++++++++++++++++++*
        ' エラー時の処理を記述   　  *
        '+++++++++++++++++++++++++++*
        On Error GoTo pnfs_CheckTEXT2T_ERR_

        pnfs_CheckTEXT2T = 0


        ' Codes 11 and 12 share one table, while 76/77 and 86/87 each have their own. These are
        ' the same codes the header branch of pffs_ChangeTXTtoZEN2 assigns to
        ' vru_InfoCheck.Syubetu.
        Select Case vru_Info.Syubetu
            Case 11, 12
                vossrs_TblName = "FL全銀給賞情報"

            Case 21
                vossrs_TblName = "FL全銀総振情報"

            Case 24
                vossrs_TblName = "FL全銀支払情報"

            Case 76
                vossrs_TblName = "FL全銀法税都情報"

            Case 77
                vossrs_TblName = "FL全銀法税市情報"

            Case 86
                vossrs_TblName = "FL全銀法税都情報新"

            Case 87
                vossrs_TblName = "FL全銀法税市情報新"

            Case 91
                vossrs_TblName = "FL全銀口振情報"

            Case 99
                vossrs_TblName = "FL全銀個税情報"

            Case Else
                vossrs_TblName = ""

        End Select


        ' The connection opens the Access file named in vru_Info.DBName through the ACE OLEDB
        ' provider. A fresh connection is opened and closed on every call, that is, once per
        ' trailer record.
        vls_ConnectionB = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & _
                            vru_Info.DBName & ";" & "Jet OLEDB:Database Password=<DB_PASSWORD>;"

        ' ConnectionString must be assigned before Open is called on the wrapper.
        vols_db = New Database
        vols_db.ConnectionString = vls_ConnectionB
        '+      RDBクラスオープン
        vols_db.Open()

        '+      ヘッダーレコード取得
        strSQL = "SELECT * From " & vossrs_TblName & " Where [種類] = 3 Order by [番号]"

        '+      ヘッダーレコード取得
        vorsrs_Koumoku = vols_db.Execute(strSQL)

        ' The query returns the rules with 種類 = 3 sorted by 番号. The item index starts at 1, so the
        ' first rule row checks vrs_Koumoku(1) and element 0 is never checked here.
        vli_indexD = 1
        ' The loop count is set by the number of rule rows, not by the item count. An index past
        ' the array's upper bound (20 for the caller's array) raises an error that the handler
        ' turns into 5999.
        Do Until vorsrs_Koumoku.EOF
            '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            ' 項目チェック部                                                  *
            '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            Select Case vorsrs_Koumoku.Fields("チェック").Value
                ' Check code 1: a 0 result from pffs_isSeisuu with option 0 counts as failure
                ' (message 2140). The untrimmed length must then not exceed サイズ (message 2144), so
                ' trailing spaces count toward the size.
                Case 1      '+ 必須項目
                    vls_Data = vrs_Koumoku(vli_indexD)
                    If pffs_isSeisuu(vls_Data, 0) = 0 Then
                        ' Each message receives the start position and size zero-padded to three
                        ' digits, plus the item name. For example, start 5 and size 12 become
                        ' "005" and "012".
                        vrs_ErrMsg = MessageService.GetMsg(2140, _
                                                           VB6.Format(vorsrs_Koumoku.Fields("開始位置").Value, "000"), _
                                                           VB6.Format(vorsrs_Koumoku.Fields("サイズ").Value, "000"), _
                                                           CType(vorsrs_Koumoku.Fields("項目名").Value, String))
                        ' The first failing item sets 102 and leaves the loop, so a record yields
                        ' at most one message. The close calls after the loop still run.
                        pnfs_CheckTEXT2T = 102      '-警告（102）とする
                        Exit Do
                    End If
                    If Len(vls_Data) > vorsrs_Koumoku.Fields("サイズ").Value Then
                        vrs_ErrMsg = MessageService.GetMsg(2144, _
                                                           VB6.Format(vorsrs_Koumoku.Fields("開始位置").Value, "000"), _
                                                           VB6.Format(vorsrs_Koumoku.Fields("サイズ").Value, "000"), _
                                                           CType(vorsrs_Koumoku.Fields("項目名").Value, String))
                        pnfs_CheckTEXT2T = 102      '-警告（102）とする
                        Exit Do
                    End If
                Case 2
                    ' Check code 2 trims trailing spaces first, so padding is ignored by the
                    ' length and blank tests. For example, "AB   " against size 2 passes.
                    vls_Data = RTrim(vrs_Koumoku(vli_indexD))
                    ' A True result from pnfs_IsZenkaku rejects the item with message 2142 before
                    ' any length test.
                    If pnfs_IsZenkaku(vls_Data) = True Then
                        vrs_ErrMsg = MessageService.GetMsg(2142, _
                                                           VB6.Format(vorsrs_Koumoku.Fields("開始位置").Value, "000"), _
                                                           VB6.Format(vorsrs_Koumoku.Fields("サイズ").Value, "000"), _
                                                           CType(vorsrs_Koumoku.Fields("項目名").Value, String))
                        pnfs_CheckTEXT2T = 102      '-警告（102）とする
                        Exit Do
                    End If
                    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                    ' 文字列チェックオプションが指定された時に空白チェック           *
                    '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                    If vrs_MojiCheck = 1 Then      '-文字列チェック
                        ' A blank value (empty after RTrim) fails with 2145 only when
                        ' vrs_MojiCheck is 1. pffs_ChangeTXTtoZEN2 passes 0, so this test is not
                        ' reached from there.
                        If vls_Data = "" Then           '-文字列が（ＣＨＲ（００））と（スペース）
                            vrs_ErrMsg = MessageService.GetMsg(2145, _
                                                           VB6.Format(vorsrs_Koumoku.Fields("開始位置").Value, "000"), _
                                                           VB6.Format(vorsrs_Koumoku.Fields("サイズ").Value, "000"), _
                                                           CType(vorsrs_Koumoku.Fields("項目名").Value, String))
                            pnfs_CheckTEXT2T = 102      '-警告（102）とする
                            Exit Do
                        End If
                    End If

                    If Len(vls_Data) > vorsrs_Koumoku.Fields("サイズ").Value Then
                        vrs_ErrMsg = MessageService.GetMsg(2144, _
                                                           VB6.Format(vorsrs_Koumoku.Fields("開始位置").Value, "000"), _
                                                           VB6.Format(vorsrs_Koumoku.Fields("サイズ").Value, "000"), _
                                                           CType(vorsrs_Koumoku.Fields("項目名").Value, String))
                        pnfs_CheckTEXT2T = 102      '-警告（102）とする
                        Exit Do
                    End If
                ' Check code 10 follows the same order as code 1 with the same messages, but
                ' passes option 1 to pffs_isSeisuu.
                Case 10
                    vls_Data = vrs_Koumoku(vli_indexD)
                    If pffs_isSeisuu(vls_Data, 1) = 0 Then
                        vrs_ErrMsg = MessageService.GetMsg(2140, _
                                                           VB6.Format(vorsrs_Koumoku.Fields("開始位置").Value, "000"), _
                                                           VB6.Format(vorsrs_Koumoku.Fields("サイズ").Value, "000"), _
                                                           CType(vorsrs_Koumoku.Fields("項目名").Value, String))
                        pnfs_CheckTEXT2T = 102      '-警告（102）とする
                        Exit Do
                    End If
                    If Len(vls_Data) > vorsrs_Koumoku.Fields("サイズ").Value Then
                        vrs_ErrMsg = MessageService.GetMsg(2144, _
                                                           VB6.Format(vorsrs_Koumoku.Fields("開始位置").Value, "000"), _
                                                           VB6.Format(vorsrs_Koumoku.Fields("サイズ").Value, "000"), _
                                                           CType(vorsrs_Koumoku.Fields("項目名").Value, String))
                        pnfs_CheckTEXT2T = 102      '-警告（102）とする
                        Exit Do
                    End If


                ' Unlisted check codes accept the item, but the index below still advances so
                ' later items stay paired with their rows.
                Case Else

            End Select
            ' MoveNext and the index increment must stay together. Dropping either one would shift
            ' every later check onto the wrong item.
            vorsrs_Koumoku.MoveNext()
            vli_indexD = vli_indexD + 1

        Loop
        ' Reached both after a full pass and after Exit Do, so the recordset and connection are
        ' released on warnings as well.
        vorsrs_Koumoku.Close()
        vols_db.Close()

        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        ' ルーチン正常終了                                                *
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        TraceLog.DebugLog(vgs_UserID, "終了")

        Exit Function



        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        ' エラー時の処理。
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++


pnfs_CheckTEXT2T_ERR_:
        ' Every runtime error, whatever step raised it, is reported as 5999.
        pnfs_CheckTEXT2T = 5999

        ' The recordset is still Nothing when the failure happened before Execute returned, for
        ' example while opening the database, so only the error text is available. Otherwise the
        ' message names the rule row that was current when the error occurred.
        If vorsrs_Koumoku Is Nothing Then
            vrs_ErrMsg = "*エラー  : " & Err.Description
        Else
            vrs_ErrMsg = "*エラー  " & _
                         "(開始位置=" & VB6.Format(vorsrs_Koumoku.Fields("開始位置").Value, "000") & _
                         ",サイズ=" & VB6.Format(vorsrs_Koumoku.Fields("サイズ").Value, "000") & ")  " & _
                         vorsrs_Koumoku.Fields("項目名").Value & _
                         " : " & Err.Description
            ' The handler closes the recordset and connection itself because it does not pass
            ' through the normal close calls.
            vorsrs_Koumoku.Close()
        End If
        If Not vols_db Is Nothing Then
            vols_db.Close()
        End If

        'エラーログ出力
        TraceLog.ErrorLog(vgs_UserID, Err.Description)

        TraceLog.DebugLog(vgs_UserID, "終了")
    End Function
    ''' <summary>
    ''' End-record counterpart of pnfs_CheckTEXT2T. It returns 0 without reading its arguments, so
    ''' every end record with enough items goes on to pnfs_makeE_TXTtoZEN.
    ''' </summary>
    Private Function pnfs_CheckTEXT2E(ByRef vru_Info As InfoDBTXT, ByRef vrs_Koumoku() As String, ByRef vrs_maxIndex As Integer, ByRef vrs_MojiCheck As Integer, ByRef vrs_ErrMsg As String) As Integer
        '+//*************************************************************************
        '  　　機能：ＤＢのマスタ情報をもとに、データ（配列）をチェックする(Ｅレコード用)
        '    return   0     : 正常終了
        '   　　      0以外 : エラー

        '+//*************************************************************************
        Return 0
    End Function
    ''' <summary>
    ''' Reads one count from the current row of vro_DataRs into vrs_WorkVal. When vrs_flgSend equals
    ''' vbFalse (0) it takes データ合計件数, and any other value takes データ送信件数. Types 11, 12, 21, 91, 86,
    ''' 87, 96 and 99 read the field; every other type, 76 and 77 included, yields 0.
    ''' </summary>
    Private Sub pnss_SetGoukei(ByRef vro_DataRs As Recordset, ByRef vrs_Syubetu As Integer, ByRef vrs_flgSend As Integer, ByRef vrs_WorkVal As Decimal)
        '+//**************************************************************************
        '    機能：ゴウケイ件数を作成する
        '    returnなし
        '+//**************************************************************************
        TraceLog.DebugLog(vgs_UserID, "開始")

        Select Case vrs_Syubetu
            Case 11, 12, 21, 91
                If vrs_flgSend = vbFalse Then
                    vrs_WorkVal = vro_DataRs.Fields("データ合計件数").Value
                Else
                    vrs_WorkVal = vro_DataRs.Fields("データ送信件数").Value
                End If

            Case 86, 87, 96


                If vrs_flgSend = vbFalse Then
                    vrs_WorkVal = vro_DataRs.Fields("データ合計件数").Value
                Else
                    vrs_WorkVal = vro_DataRs.Fields("データ送信件数").Value
                End If
            Case 99
                If vrs_flgSend = vbFalse Then
                    vrs_WorkVal = vro_DataRs.Fields("データ合計件数").Value
                Else
                    vrs_WorkVal = vro_DataRs.Fields("データ送信件数").Value
                End If

            ' Types without count fields get 0 rather than keeping the caller's previous value.
            Case Else
                vrs_WorkVal = 0

        End Select

        TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub
    ''' <summary>
    ''' Moves counts the opposite way to pnss_SetGoukei. It writes the module counters
    ''' vms_SousinKensu and vms_GoukeiKensu into the current row for types 11, 12, 21, 76, 77, 86,
    ''' 87, 91 and 99. Other types leave the row untouched, and the counters must already hold their
    ''' totals when this is called.
    ''' </summary>
    Private Sub pnss_SetGoukei2(ByRef vro_DataRs As Recordset, ByRef vrs_Syubetu As Integer)
        '+//**************************************************************************
        '    機能：ゴウケイ件数を作成する
        '    returnなし
        '+//**************************************************************************
        TraceLog.DebugLog(vgs_UserID, "開始")
        Select Case vrs_Syubetu
            Case 11, 12, 21, 91
                vro_DataRs.Fields("データ送信件数").Value = vms_SousinKensu
                vro_DataRs.Fields("データ合計件数").Value = vms_GoukeiKensu

            Case 76, 77, 86, _
                 87
                vro_DataRs.Fields("データ送信件数").Value = vms_SousinKensu
                vro_DataRs.Fields("データ合計件数").Value = vms_GoukeiKensu

            Case 99
                vro_DataRs.Fields("データ送信件数").Value = vms_SousinKensu
                vro_DataRs.Fields("データ合計件数").Value = vms_GoukeiKensu

            Case Else
        End Select

        TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub
    ''' <summary>
    ''' Returns 0 when every line passes. Otherwise it returns the code of the last failing step,
    ''' because later failures overwrite it and successes never reset it. Each message is appended
    ''' to vrs_ErrMsg after a line break. Reading stops at the end record, an unknown record type, a
    ''' failing make function, or the end of the file.
    ''' </summary>
    Public Function pffs_ChangeTXTtoZEN2(ByRef vru_Info As InfoZENTXT, _
                                         ByRef vru_InfoCheck As InfoDBTXT, _
                                         ByRef vrs_ErrMsg As String) As Integer

        TraceLog.DebugLog(vgs_UserID, "開始")
        '-------------------------------------------------------------------------
        '   変数定義
        '-------------------------------------------------------------------------
        Dim vli_infile As Integer
        Dim vli_outfile As Integer

        Dim vli_Result As Integer
        ' Item count reported by pnfs_Conv1Record for the current line; trimmed below before the
        ' check and make calls.
        Dim vli_Kensu As Integer

        Dim vls_Get As String
        Dim vls_Put As String
        Dim vls_ErrMsg2 As String
        Dim vls_CYNOFEN As String
        ' Items are read from index 1 upward, and index 1 holds the record type.
        Dim vlia_Koumoku(20) As String


        '+++++++++++++++++++++++++++*
        ' エラー時の処理を記述   　  *
        '+++++++++++++++++++++++++++*
        On Error GoTo pffs_ChangeTXTtoZEN2_ERR_

        pffs_ChangeTXTtoZEN2 = 0

        '+++++++++++++++++++++++++++++++++++++++++++++++++++++
        ' ファイルオープン                                   *
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++

        vli_infile = FreeFile()
        ' The input is opened read-only in binary mode, and LineInput still splits it at line
        ' breaks.
        FileOpen(vli_infile, vru_Info.InFileName, OpenMode.Binary, OpenAccess.Read)


        vli_outfile = FreeFile()
        ' Output mode creates the file or empties an existing one, so each run replaces earlier
        ' output.
        FileOpen(vli_outfile, vru_Info.OutFileName, OpenMode.Output)
        vms_RSZengen_Flag = False

        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        ' <テキスト データの読み込み>                                     *
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        Do While EOF(vli_infile) = False
            '-------------------------------------------------------------------------
            '   １行読込み
            '-------------------------------------------------------------------------
            vls_Get = LineInput(vli_infile)

            '-------------------------------------------------------------------------
            '   配列に格納
            '-------------------------------------------------------------------------
            vli_Result = pnfs_Conv1Record(vls_Get, vlia_Koumoku, vli_Kensu, vrs_ErrMsg)

            '-------------------------------------------------------------------------
            '   レコード種別
            '-------------------------------------------------------------------------
            Select Case Val(vlia_Koumoku(1))
                ' For a header, item 2 is the type code, refined by item 4 when it is 76 or 77: 76
                ' with item 4 = 1 gives 76, with 2 gives 77; 77 with 1 gives 86, with 2 gives 87.
                ' Any other item 4 leaves both types unchanged.
                Case 1          'データレコード（ヘッダー）
                    If Val(vlia_Koumoku(2)) = 76 Then
                        '-1.データ種別を・・・（Ｌ４６−１０７−１２１）
                        If Val(vlia_Koumoku(4)) = 1 Then         '府税
                            vru_Info.Syubetu = 76
                            vru_InfoCheck.Syubetu = 76

                        ElseIf Val(vlia_Koumoku(4)) = 2 Then           '都税
                            vru_Info.Syubetu = 77
                            vru_InfoCheck.Syubetu = 77
                        End If
                    ElseIf Val(vlia_Koumoku(2)) = 77 Then

                        '-1.データ種別を・・・（Ｌ４６−１０７−１２１）
                        If Val(vlia_Koumoku(4)) = "1" Then         '府税新
                            vru_Info.Syubetu = 86
                            vru_InfoCheck.Syubetu = 86

                        ElseIf Val(vlia_Koumoku(4)) = "2" Then           '都税新

                            vru_Info.Syubetu = 87
                            vru_InfoCheck.Syubetu = 87
                        End If
                    Else

                        ' For other codes only vru_Info.Syubetu is set, so vru_InfoCheck keeps the
                        ' caller's value. Val turns a non-numeric item into 0.
                        vru_Info.Syubetu = Val(vlia_Koumoku(2))

                    End If

                    ' Too few items gives 5006, and the message goes both to vrs_ErrMsg and to the
                    ' output file. The loop then moves to the next line without calling the check
                    ' or make step.
                    If pffs_GetKoumokuNum(vru_Info.Syubetu, 1) > vli_Kensu Then
                        pffs_ChangeTXTtoZEN2 = 5006
                        vls_ErrMsg2 = MessageService.GetMsg(2216, "")
                        vrs_ErrMsg = vrs_ErrMsg & vbCrLf & MessageService.GetMsg(2216, "")
                        '-ファイルにエラーメセージを書き込む
                        PrintLine(vli_outfile, vls_ErrMsg2)
                    Else
                        ' One surplus item is tolerated and more are cut off. For example, with 10
                        ' expected, a count of 11 stays 11 but a count of 12 becomes 10.
                        If pffs_GetKoumokuNum(vru_Info.Syubetu, 1) + 1 < vli_Kensu Then
                            vli_Kensu = pffs_GetKoumokuNum(vru_Info.Syubetu, 1)
                        End If

                        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                        ' ３－４．データチェック文字配列１レコード作成処理               *
                        ' 　　機能：ＤＢのマスタ情報をもとにデータ（配列）をチェックする*
                        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                        vli_Result = pnfs_CheckTEXT2H(vru_InfoCheck, vlia_Koumoku, vli_Kensu, 0, vls_ErrMsg2)

                        ' A failed check writes its message instead of the record, but the loop
                        ' continues. Later records are still checked and converted.
                        If vli_Result <> 0 Then
                            pffs_ChangeTXTtoZEN2 = vli_Result
                            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & vls_ErrMsg2
                            '-ファイルにエラーメセージを書き込む
                            PrintLine(vli_outfile, vls_ErrMsg2)
                        Else

                            '-------------------------------------------------------------------------
                            '   ４．データ作成処理
                            '-------------------------------------------------------------------------
                            vli_Result = pnfs_makeH_TXTtoZEN(vru_Info, vlia_Koumoku, vli_Kensu, vls_CYNOFEN, vrs_ErrMsg)
                            ' A failing make function stops the whole conversion at once; that
                            ' function writes its own text into vrs_ErrMsg.
                            If vli_Result <> 0 Then
                                pffs_ChangeTXTtoZEN2 = vli_Result
                                Exit Do
                            End If

                            '-ファイル書込み
                            If vru_Info.flgCRLF = 0 Then
                                ' When flgCRLF is 0, Print adds no line break, so the fixed-length
                                ' records follow one another directly. Otherwise each record ends
                                ' with a line break. pnfs_EditZenOneLine shapes the record to
                                ' RecSize.
                                Print(vli_outfile, pnfs_EditZenOneLine(vls_CYNOFEN, vru_Info.RecSize))
                            Else
                                PrintLine(vli_outfile, pnfs_EditZenOneLine(vls_CYNOFEN, vru_Info.RecSize))
                            End If
                        End If
                    End If

                ' Data records use item-count index 2 and the D check and make functions, and are
                ' otherwise handled like the header.
                Case 2          'データレコード
                    If pffs_GetKoumokuNum(vru_Info.Syubetu, 2) > vli_Kensu Then
                        pffs_ChangeTXTtoZEN2 = 5006
                        vls_ErrMsg2 = MessageService.GetMsg(2217, "")
                        vrs_ErrMsg = vrs_ErrMsg & vbCrLf & MessageService.GetMsg(2217, "")
                        '-ファイルにエラーメセージを書き込む
                        PrintLine(vli_outfile, vls_ErrMsg2)
                    Else
                        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                        ' ２．データチェック項目配列作成処理                              *
                        ' 　  機能：DBとTXTを比較しながらデータを格納していく            *
                        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

                        If pffs_GetKoumokuNum(vru_Info.Syubetu, 2) + 1 < vli_Kensu Then
                            vli_Kensu = pffs_GetKoumokuNum(vru_Info.Syubetu, 2)
                        End If

                        vli_Result = pnfs_CheckTEXT2D(vru_InfoCheck, vlia_Koumoku, vli_Kensu, 0, vls_ErrMsg2)
                        ' The failure message is padded with SPC to 120 bytes as counted by
                        ' AnsiLenB. For example, a 50-byte message gets 70 trailing spaces.
                        If vli_Result <> 0 Then
                            pffs_ChangeTXTtoZEN2 = vli_Result
                            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & vls_ErrMsg2
                            '-ファイルにエラーメセージを書き込む(全角120以上だとエラーになる)
                            PrintLine(vli_outfile, AnsiMidB(vls_ErrMsg2, 1, AnsiLenB(vls_ErrMsg2)), SPC(120 - AnsiLenB(vls_ErrMsg2)))
                        Else


                            '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                            ' ４-４．データ作成処理                                          *
                            '　  機能： 項目配列を編集し１レコード作成する。                  *
                            '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                            vli_Result = pnfs_makeD_TXTtoZEN(vru_Info, vlia_Koumoku, vli_Kensu, vls_CYNOFEN, vrs_ErrMsg)
                            If vli_Result <> 0 Then
                                pffs_ChangeTXTtoZEN2 = vli_Result
                                Exit Do
                            End If

                            '-ファイル書込み
                            If vru_Info.flgCRLF = 0 Then
                                Print(vli_outfile, pnfs_EditZenOneLine(vls_CYNOFEN, vru_Info.RecSize))
                            Else
                                PrintLine(vli_outfile, pnfs_EditZenOneLine(vls_CYNOFEN, vru_Info.RecSize))
                            End If

                        End If
                    End If

                ' Trailer records use item-count index 3 and pnfs_CheckTEXT2T, whose rules are the
                ' master rows with 種類 = 3.
                Case 8          'データレコード数字
                    If pffs_GetKoumokuNum(vru_Info.Syubetu, 3) > vli_Kensu Then
                        pffs_ChangeTXTtoZEN2 = 5006
                        vls_ErrMsg2 = MessageService.GetMsg(2218, "")
                        vrs_ErrMsg = vrs_ErrMsg & vbCrLf & MessageService.GetMsg(2218, "")
                        '-ファイルにエラーメセージを書き込む
                        PrintLine(vli_outfile, vls_ErrMsg2)
                    Else
                        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                        ' ２．データチェック項目配列作成処理                              *
                        ' 　  機能：DBとTXTを比較しながらデータを格納していく            *
                        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

                        If pffs_GetKoumokuNum(vru_Info.Syubetu, 3) + 1 < vli_Kensu Then
                            vli_Kensu = pffs_GetKoumokuNum(vru_Info.Syubetu, 3)
                        End If

                        ' Passing 0 as the string-check option means the blank test in
                        ' pnfs_CheckTEXT2T never fires for these records.
                        vli_Result = pnfs_CheckTEXT2T(vru_InfoCheck, vlia_Koumoku, vli_Kensu, 0, vls_ErrMsg2)
                        If vli_Result <> 0 Then
                            pffs_ChangeTXTtoZEN2 = vli_Result
                            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & vls_ErrMsg2
                            '-ファイルにエラーメセージを書き込む
                            PrintLine(vli_outfile, vls_ErrMsg2)
                        Else


                            '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                            ' ４-４．データ作成処理                                          *
                            '　  機能： 項目配列を編集し１レコード作成する。                  *
                            '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                            vli_Result = pnfs_makeT_TXTtoZEN(vru_Info, vlia_Koumoku, vli_Kensu, vls_CYNOFEN, vrs_ErrMsg)
                            If vli_Result <> 0 Then
                                pffs_ChangeTXTtoZEN2 = vli_Result
                                Exit Do
                            End If

                            '-ファイル書込み
                            If vru_Info.flgCRLF = 0 Then
                                Print(vli_outfile, pnfs_EditZenOneLine(vls_CYNOFEN, vru_Info.RecSize))
                            Else
                                PrintLine(vli_outfile, pnfs_EditZenOneLine(vls_CYNOFEN, vru_Info.RecSize))
                            End If

                        End If
                    End If

                ' End records use item-count index 4, and their shortage message is built from
                ' fixed text rather than a message number.
                Case 9          'エンドレコード
                    If pffs_GetKoumokuNum(vru_Info.Syubetu, 4) > vli_Kensu Then
                        pffs_ChangeTXTtoZEN2 = 5006
                        vls_ErrMsg2 = "*エラー  " & "                          エンドレコードの項目数が不足です｡"
                        vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "    *エラー  " & "                          エンドレコードの項目数が不足です｡"
                        '-ファイルにエラーメセージを書き込む
                        PrintLine(vli_outfile, vls_ErrMsg2)
                    Else
                        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                        ' ２．データチェック項目配列作成処理                              *
                        ' 　  機能：DBとTXTを比較しながらデータを格納していく            *
                        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

                        If pffs_GetKoumokuNum(vru_Info.Syubetu, 4) + 1 < vli_Kensu Then
                            vli_Kensu = pffs_GetKoumokuNum(vru_Info.Syubetu, 4)
                        End If

                        vli_Result = pnfs_CheckTEXT2E(vru_InfoCheck, vlia_Koumoku, vli_Kensu, 0, vls_ErrMsg2)
                        If vli_Result <> 0 Then
                            pffs_ChangeTXTtoZEN2 = vli_Result
                            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & vls_ErrMsg2
                            '-ファイルにエラーメセージを書き込む
                            PrintLine(vli_outfile, vls_ErrMsg2)
                        Else


                            '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                            ' ４-４．データ作成処理                                          *
                            '　  機能： 項目配列を編集し１レコード作成する。                  *
                            '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                            vli_Result = pnfs_makeE_TXTtoZEN(vru_Info, vlia_Koumoku, vli_Kensu, vls_CYNOFEN, vrs_ErrMsg)
                            If vli_Result <> 0 Then
                                pffs_ChangeTXTtoZEN2 = vli_Result
                                Exit Do
                            End If

                            '-ファイル書込み
                            If vru_Info.flgCRLF = 0 Then
                                Print(vli_outfile, pnfs_EditZenOneLine(vls_CYNOFEN, vru_Info.RecSize))
                            Else
                                PrintLine(vli_outfile, pnfs_EditZenOneLine(vls_CYNOFEN, vru_Info.RecSize))
                            End If

                        End If
                    End If
                    ' When flgEOF is nonzero, a Chr(26) line closes the output whether or not the
                    ' end record passed its checks.
                    If vru_Info.flgEOF <> 0 Then
                        PrintLine(vli_outfile, Chr(26))       '-書き出す最後にＥＯＦ（ＣＨＲ（２６））
                    End If

                    ' The end record always stops reading, so any lines after it are ignored.
                    Exit Do         'データ作成終了

                ' Any other record type ends the conversion with 5999. That includes 0, which Val
                ' returns for an empty or non-numeric item 1. This branch uses DispMsg rather than
                ' GetMsg.
                Case Else       'その他

                    vrs_ErrMsg = vrs_ErrMsg & vbCrLf & MessageService.DispMsg(2174, "")
                    pffs_ChangeTXTtoZEN2 = 5999

                    Exit Do

            End Select

        Loop
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        ' ファイルクローズ                                                *
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        FileClose(vli_infile)
        FileClose(vli_outfile)
        ' vao_RSZengin is closed only on this normal path; the error path closes the two files
        ' alone.
        vao_RSZengin.Close()
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        ' ルーチン正常終了                                                *
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        TraceLog.DebugLog(vgs_UserID, "終了")

        Exit Function


        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        ' エラー時の処理。
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
pffs_ChangeTXTtoZEN2_ERR_:

        ' The error number and description are appended, followed by a line naming this function,
        ' so the caller sees both causes.
        vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "(エラー番号=" & Err.Number & ") " & Err.Description

        vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "pffs_ChangeTXTtoZEN2 : システムエラー"
        pffs_ChangeTXTtoZEN2 = 5999

        ' Closes both file numbers so a failed run does not leave them open.
        FileClose(vli_infile)
        FileClose(vli_outfile)

        'エラーログ出力
        TraceLog.ErrorLog(vgs_UserID, Err.Description)

        TraceLog.DebugLog(vgs_UserID, "終了")
    End Function
    ''' <summary>
    ''' Trims trailing spaces, then checks the size, without any right alignment or zero fill. A
    ''' blank value sets vrs_Return to Nothing rather than "" and returns 0. A value longer than
    ''' vrs_DataSize is cut and returns 101 along with the cut value; for example, "ABCDE  " with
    ''' size 3 gives "ABC" and 101. Otherwise the trimmed text is returned with 0, and leading
    ''' spaces are kept.
    ''' </summary>
    Private Function pnfs_FormatC4( _
               ByRef vrs_Value As String, _
               ByRef vrs_DataSize As Integer, _
               ByRef vrs_Return As Object) As Integer

        '+//**************************************************************************
        '    機能：項目の右詰め、ゼロ編集
        '          編集はせず取得値の最後のスペースを削除して
        '          データサイズチェック
        '    return     0    : 正常終了
        '               001-999: エラー
        '+//**************************************************************************
        Dim vos_Work As String

        vos_Work = RTrim(vrs_Value)

        If vos_Work = "" Then
            vrs_Return = Nothing
            pnfs_FormatC4 = 0

            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Function
        End If

        '- データサイズチェック
        If Len(vos_Work) > vrs_DataSize Then
            ' The truncated value is still handed back, so a caller can use it even though 101 is
            ' returned.
            vrs_Return = Left(vos_Work, vrs_DataSize)              '- データサイズでカット
            pnfs_FormatC4 = 101     '-エラー番号（101）
            Exit Function
        End If

        vrs_Return = vos_Work
        pnfs_FormatC4 = 0
    End Function
End Module
