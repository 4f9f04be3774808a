' Builds the trailer and end records of a fixed-length transfer file, and the trailer of a
' comma-separated text export, from an Access database named in vru_Info. Each record builder
' opens that database and reads the header row for the file identifier. It then reads the format
' rows for one record kind and walks them in 番号 order, appending one formatted piece per row to a
' line buffer that it writes to a file number its caller has already opened. pffs_ChangeDBtoTXT
' opens the text file and calls the header, data, trailer and end builders in that order, sharing
' one file number and one growing message string. A return code over 1000 stops the sequence,
' while smaller nonzero codes are kept and reported at the end.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Imports FBWCOMMN.DBSupport
Imports FTRLibrary.PCBank.FBWCommon
Imports PCBank.FBWCommon
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Module CDZ_FLC
#Region "全銀フロッピー(ZEN)　txtからのDBデータ作成"
    ''' <summary>
    ''' Writes one trailer record, built from the format rows whose 種類 is 3, to vrs_FileNo. It
    ''' returns 0 on success, 101 when a character field was too long (the record is still written),
    ''' or 5999 when any runtime error jumps to errHandle.
    ''' </summary>
    Private Function pnfs_makeT_DBtoZEN(ByRef vru_Info As InfoDBZEN, ByRef vrs_FileNo As Integer, ByRef vrs_flgSend As Integer, ByRef vrs_ErrMsg As String) As Integer
        '   ファンクション名 : pnfs_makeT_DBtoZEN
        '
        '   機能 :   総合振込データファイル出力
        '

        Dim IsHTbl As String
        Dim ISFldTbl As String
        Dim rs_HTbl As DB.Recordset
        Dim Rs_FldTbl As DB.Recordset

        Dim dbregulation As DB.Database

        Dim WkSQL As String
        Dim Wk_Gyo As String

        Dim Field_ReturnString As String

        Dim Field_ReturnCode As Integer

        Dim Goukei_Kingaku As Decimal
        Dim connect As String

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        On Error GoTo errHandle

        pnfs_makeT_DBtoZEN = 0    ' 戻り値初期化


        '書式情報の取得
        Select Case (vru_Info.Syubetu)
            ' Syubetu picks the pair of tables to use: the header table holding the data and the
            ' format table describing the record layout. Any code not listed leaves both names
            ' unset.
            Case 11, 12
                IsHTbl = "振込ＨＴTBL"
                ISFldTbl = "FL全銀給賞情報"
            Case 99
                IsHTbl = "個税ＨＴTBL"

                ' For Syubetu 99 the format table also depends on the global vgs_SIM_Center, so
                ' the same data can produce a different layout.
                If vgs_SIM_Center = 5 Then
                    ISFldTbl = "FL全銀個税情報（旧さくら銀行用）"
                Else
                    ISFldTbl = "FL全銀個税情報"
                End If

            Case 21
                IsHTbl = "振込ＨＴTBL"
                ISFldTbl = "FL全銀総振情報"
            Case 91
                IsHTbl = "振込ＨＴTBL"
                ISFldTbl = "FL全銀口振情報"
            Case 96
                IsHTbl = "法税ＨＴTBL"
                ISFldTbl = "FL全銀法税都情報新２"
            Case 87
                IsHTbl = "法税ＨＴTBL"
                ISFldTbl = "FL全銀法税市情報新"
            Case Else
        End Select

        '要求元DBをオープンする
        dbregulation = New DB.Database
        ' The database file comes from vru_Info.DBName and is opened through the ACE OLE DB
        ' provider, so every call of this method opens and closes its own connection.
        connect = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
           "Data Source=" & vru_Info.DBName & ";" & _
           "Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"
        dbregulation.ConnectionString = connect
        dbregulation.Open()

        ' Only the current row of this recordset is read below and it is never advanced, so the
        ' trailer uses the first row that matches DBfno.
        WkSQL = "SELECT * From " & IsHTbl & " Where " & _
                "[ファイル識別番号] = " & vru_Info.DBfno
        rs_HTbl = dbregulation.Execute(WkSQL)

        ' Format rows are sorted by 番号 because the loop appends each field in turn, so row order
        ' is the field order in the record.
        WkSQL = "SELECT * From " & ISFldTbl & " Where " & _
                "[種類] = 3 Order by [番号]"

        Rs_FldTbl = dbregulation.Execute(WkSQL)
        Wk_Gyo = ""


        ' 特殊 selects how each format row contributes: 0 copies a header-table column, 1 adds fixed
        ' blanks, 4 adds a zero-filled number and 9 adds a computed total. Any other value adds
        ' nothing.
        Do While Rs_FldTbl.EOF = False
            Select Case Rs_FldTbl.Fields("特殊").Value
                Case 0              '通常のDBデータ
                    If Rs_FldTbl.Fields("データ型").Value = "N" Then
                        ' DB番号 is converted with CInt, so it picks the header-table column by
                        ' position; サイズ is the output width passed to the formatter.
                        Field_ReturnCode = pnfs_FormatN((rs_HTbl.Fields(CInt(Rs_FldTbl.Fields("DB番号").ToString)).Value), Rs_FldTbl.Fields("サイズ").Value, Field_ReturnString)
                        Wk_Gyo = Wk_Gyo & Field_ReturnString
                    ElseIf Rs_FldTbl.Fields("データ型").Value = "C" Then
                        ' Only character fields are checked for a failed format. A nonzero code
                        ' adds message 2219 naming the item in 項目名 and sets the result to 101, but
                        ' the loop goes on, so one call can add several messages.
                        Field_ReturnCode = pnfs_FormatC((rs_HTbl.Fields(CInt(Rs_FldTbl.Fields("DB番号").ToString)).Value), Rs_FldTbl.Fields("サイズ").Value, Field_ReturnString)
                        Wk_Gyo = Wk_Gyo & Field_ReturnString
                        If Field_ReturnCode <> 0 Then
                            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & MessageService.GetMsg(2219, CStr(Rs_FldTbl.Fields("項目名").Value))
                            pnfs_makeT_DBtoZEN = 101
                        End If
                    End If
                Case 1                 '空白スペース（固定）
                    ' Space adds exactly サイズ blanks, e.g. a size of 17 adds 17 spaces.
                    Wk_Gyo = Wk_Gyo & Space(Rs_FldTbl.Fields("サイズ").Value)
                Case 4              '０の設定
                    Field_ReturnCode = pnfs_FormatN(0, Rs_FldTbl.Fields("サイズ").Value, Field_ReturnString)
                    Wk_Gyo = Wk_Gyo & Field_ReturnString
                Case 9              '合計

                    ' pnss_SetGoukei fills Goukei_Kingaku from the header row, using the record
                    ' type and vrs_flgSend, and the total is then formatted to サイズ digits like any
                    ' numeric field.
                    Call pnss_SetGoukei(rs_HTbl, vru_Info.Syubetu, vrs_flgSend, Goukei_Kingaku)

                    Field_ReturnCode = pnfs_FormatN(Goukei_Kingaku, Rs_FldTbl.Fields("サイズ").Value, Field_ReturnString)
                    Wk_Gyo = Wk_Gyo & Field_ReturnString
                Case Else              '異常
            End Select
            Rs_FldTbl.MoveNext()
        Loop
        rs_HTbl.Close()
        Rs_FldTbl.Close()
        dbregulation.Close()

        ' The finished line is forced to exactly RecSize characters. For example, a RecSize of 120
        ' and a built line of 100 adds 20 spaces, and a line of 130 is cut to its first 120.
        ' PrintLine then adds a line break, while Print writes none.
        If vru_Info.flgCRLF = 1 Then                   'ＣＲＬＦ付き
            If vru_Info.RecSize > Len(Wk_Gyo) Then
                Wk_Gyo = Wk_Gyo & Space(vru_Info.RecSize - Len(Wk_Gyo))
                PrintLine(vrs_FileNo, Wk_Gyo)
            Else
                Wk_Gyo = Left(Wk_Gyo, vru_Info.RecSize)
                PrintLine(vrs_FileNo, Wk_Gyo)
            End If
        Else                                                  'ＣＲＬＦ無し
            If vru_Info.RecSize > Len(Wk_Gyo) Then
                Wk_Gyo = Wk_Gyo & Space(vru_Info.RecSize - Len(Wk_Gyo))
                Print(vrs_FileNo, Wk_Gyo)
            Else
                Wk_Gyo = Left(Wk_Gyo, vru_Info.RecSize)
                Print(vrs_FileNo, Wk_Gyo)
            End If
        End If
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

        Exit Function

errHandle:

        ' On any runtime error the result becomes 5999, which the callers treat as fatal. The
        ' error number and description go into vrs_ErrMsg and the log, and the recordsets and
        ' connection are released through pnfs_CloseDBObj.
        pnfs_makeT_DBtoZEN = 5999

        vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "    (エラー番号=" & Err.Number & ") " & Err.Description
        vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "    makeT_DBtoZEN : システムエラー"

        Call TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)
        Call pnfs_CloseDBObj(rs_HTbl)
        Call pnfs_CloseDBObj(Rs_FldTbl)
        Call pnfs_CloseDBObj(dbregulation)
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

        Exit Function

    End Function

    ''' <summary>
    ''' Writes the end record, built from the format rows whose 種類 is 4, with the same table choice,
    ''' padding and error codes as the trailer builder. It can also add an end-of-file character
    ''' after the record.
    ''' </summary>
    Private Function pnfs_makeE_DBtoZEN(ByRef vru_Info As InfoDBZEN, ByRef vrs_FileNo As Integer, ByRef vrs_ErrMsg As String) As Integer
        '   ファンクション名 : pnfs_makeE_DBtoZEN
        '
        '   機能 :   総合振込データファイル出力
        '

        Dim IsHTbl As String
        Dim ISFldTbl As String
        Dim rs_HTbl As DB.Recordset
        Dim Rs_FldTbl As DB.Recordset

        Dim dbregulation As DB.Database

        Dim WkSQL As String
        Dim Wk_Gyo As String

        Dim Field_ReturnString As String

        Dim Field_ReturnCode As Integer
        Dim connect As String

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        On Error GoTo errHandle

        pnfs_makeE_DBtoZEN = 0    ' 戻り値初期化


        '書式情報の取得
        Select Case (vru_Info.Syubetu)
            Case 11, 12
                IsHTbl = "振込ＨＴTBL"
                ISFldTbl = "FL全銀給賞情報"
            Case 99
                IsHTbl = "個税ＨＴTBL"

                If vgs_SIM_Center = 5 Then
                    ISFldTbl = "FL全銀個税情報（旧さくら銀行用）"
                Else
                    ISFldTbl = "FL全銀個税情報"
                End If


            Case 21
                IsHTbl = "振込ＨＴTBL"
                ISFldTbl = "FL全銀総振情報"
            Case 91
                IsHTbl = "振込ＨＴTBL"
                ISFldTbl = "FL全銀口振情報"
            Case 96
                IsHTbl = "法税ＨＴTBL"
                ISFldTbl = "FL全銀法税都情報新２"
            Case 87
                IsHTbl = "法税ＨＴTBL"
                ISFldTbl = "FL全銀法税市情報新"
            Case Else
        End Select

        '要求元DBをオープンする
        dbregulation = New DB.Database
        connect = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
           "Data Source=" & vru_Info.DBName & ";" & _
           "Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"
        dbregulation.ConnectionString = connect
        dbregulation.Open()

        WkSQL = "SELECT * From " & IsHTbl & " Where " & _
                "[ファイル識別番号] = " & vru_Info.DBfno
        rs_HTbl = dbregulation.Execute(WkSQL)

        WkSQL = "SELECT * From " & ISFldTbl & " Where " & _
                "[種類] = 4 Order by [番号]"

        Rs_FldTbl = dbregulation.Execute(WkSQL)
        Wk_Gyo = ""


        Do While Rs_FldTbl.EOF = False
            Select Case Rs_FldTbl.Fields("特殊").Value
                Case 0              '通常のDBデータ
                    If Rs_FldTbl.Fields("データ型").Value = "N" Then
                        Field_ReturnCode = pnfs_FormatN((rs_HTbl.Fields(CInt(Rs_FldTbl.Fields("DB番号").ToString)).Value), Rs_FldTbl.Fields("サイズ").Value, Field_ReturnString)
                        Wk_Gyo = Wk_Gyo & Field_ReturnString
                    ElseIf Rs_FldTbl.Fields("データ型").Value = "C" Then
                        Field_ReturnCode = pnfs_FormatC((rs_HTbl.Fields(CInt(Rs_FldTbl.Fields("DB番号").ToString)).Value), Rs_FldTbl.Fields("サイズ").Value, Field_ReturnString)
                        Wk_Gyo = Wk_Gyo & Field_ReturnString
                        If Field_ReturnCode <> 0 Then
                            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & MessageService.GetMsg(2219, CStr(Rs_FldTbl.Fields("項目名").Value))
                            pnfs_makeE_DBtoZEN = 101
                        End If
                    End If
                Case 1                 '空白スペース（固定）
                    Wk_Gyo = Wk_Gyo & Space(Rs_FldTbl.Fields("サイズ").Value)

                ' 特殊 3 adds the single fixed character 9 that marks the end of the data; blank
                ' fields come from 特殊 1, as in the trailer.
                Case 3                 'データ終了（固定）
                    Wk_Gyo = Wk_Gyo & "9"
                Case Else              '異常
            End Select
            Rs_FldTbl.MoveNext()
        Loop
        rs_HTbl.Close()
        Rs_FldTbl.Close()
        dbregulation.Close()

        If vru_Info.flgCRLF = 1 Then                   'ＣＲＬＦ付き
            If vru_Info.RecSize > Len(Wk_Gyo) Then
                Wk_Gyo = Wk_Gyo & Space(vru_Info.RecSize - Len(Wk_Gyo))
                PrintLine(vrs_FileNo, Wk_Gyo)
            Else
                Wk_Gyo = Left(Wk_Gyo, vru_Info.RecSize)
                PrintLine(vrs_FileNo, Wk_Gyo)
            End If
            ' With line breaks on, Chr(26) is printed after the line and its break, so it follows
            ' the final record on its own.
            If vru_Info.flgEOF = 1 Then
                Print(vrs_FileNo, Chr(26))                       ' ＥＯＦ
            End If
        Else                                                  'ＣＲＬＦ無し
            If vru_Info.RecSize > Len(Wk_Gyo) Then
                Wk_Gyo = Wk_Gyo & Space(vru_Info.RecSize - Len(Wk_Gyo))
            Else
                Wk_Gyo = Left(Wk_Gyo, vru_Info.RecSize)
            End If
            ' Without line breaks, Chr(26) is appended after padding or truncation, so the written
            ' record is RecSize plus one character, e.g. 121 for a RecSize of 120.
            If vru_Info.flgEOF = 1 Then
                Wk_Gyo = Wk_Gyo & Chr(26)                       ' ＥＯＦ
            End If
            Print(vrs_FileNo, Wk_Gyo)
        End If
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

        Exit Function

errHandle:

        pnfs_makeE_DBtoZEN = 5999

        vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "    (エラー番号=" & Err.Number & ") " & Err.Description
        vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "    makeE_DBtoZEN : システムエラー"

        Call TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)
        Call pnfs_CloseDBObj(rs_HTbl)
        Call pnfs_CloseDBObj(Rs_FldTbl)
        Call pnfs_CloseDBObj(dbregulation)
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

        Exit Function

    End Function
#End Region

#Region "共通テキスト用出力関数"
    ''' <summary>
    ''' Creates the text file named in vru_Info.FileName by calling the header, data, trailer and
    ''' end builders in order on one file number. It returns the last nonzero builder code, or stops
    ''' with the first code over 1000.
    ''' </summary>
    Public Function pffs_ChangeDBtoTXT(ByRef vru_Info As InfoDBTXT, ByRef vrs_ErrMsg As String) As Integer
        '   ファンクション名 : pffs_ChangeDBtoTXT
        '

        ' 戻り値

        Dim rtn As Integer


        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim Result As Integer
        Dim FileNo As Integer
        ' FreeFile gives an unused file number, and OpenMode.Output creates the file or overwrites
        ' an existing one. These two calls sit outside any error handler, so a failure here
        ' reaches the caller.
        FileNo = FreeFile()
        FileOpen(FileNo, vru_Info.FileName, OpenMode.Output)

        '処理内容 ファイル識別番号表示
        vrs_ErrMsg = vrs_ErrMsg & vbCrLf & MessageService.GetMsg(6065, vru_Info.DBfno)

        Result = pnfs_makeH_DBtoTXT(vru_Info, FileNo, vrs_ErrMsg)
        ' Codes over 1000, such as 5999, close the file at once and skip the remaining builders. A
        ' code from 1 to 1000, such as 101, is kept in rtn and the next builder still runs. For
        ' example, 101 from the header then 0 from the data still returns 101.
        If Result > 1000 Then
            rtn = Result
            FileClose(FileNo)
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Return rtn
        ElseIf Result <> 0 Then
            rtn = Result
        End If

        Result = pnfs_makeD_DBtoTXT(vru_Info, FileNo, vrs_ErrMsg)
        If Result > 1000 Then
            rtn = Result
            FileClose(FileNo)
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Return rtn
        ElseIf Result <> 0 Then
            rtn = Result
        End If

        Result = pnfs_makeT_DBtoTXT(vru_Info, FileNo, vrs_ErrMsg)
        If Result > 1000 Then
            rtn = Result
            FileClose(FileNo)
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Return rtn
        ElseIf Result <> 0 Then
            rtn = Result
        End If

        Result = pnfs_makeE_DBtoTXT(vru_Info, FileNo, vrs_ErrMsg)
        If Result > 1000 Then
            rtn = Result
            FileClose(FileNo)
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Return rtn
        ElseIf Result <> 0 Then
            rtn = Result
        End If
        FileClose(FileNo)

        ' The closing message is 2127 if any builder returned a nonzero code, otherwise 6012.
        If rtn <> 0 Then
            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & MessageService.GetMsg(2127, "")
        Else
            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & MessageService.GetMsg(6012, "")
        End If

        pffs_ChangeDBtoTXT = rtn

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Function

    ''' <summary>
    ''' Text version of the trailer: every piece ends with a comma, character values are quoted, and
    ''' the line is written unpadded. The Syubetu mapping differs from the fixed-length builders: 86
    ''' instead of 96, and no dependence on the center setting for 99.
    ''' </summary>
    Private Function pnfs_makeT_DBtoTXT(ByRef vru_Info As InfoDBTXT, ByRef vrs_FileNo As Integer, ByRef vrs_ErrMsg As String) As Integer
        '   ファンクション名 : pnfs_makeT_DBtoTXT
        '
        '   機能 :   総合振込データファイル出力
        '

        Dim IsHTbl As String
        Dim ISFldTbl As String
        Dim rs_HTbl As DB.Recordset
        Dim Rs_FldTbl As DB.Recordset

        Dim dbregulation As DB.Database

        Dim WkSQL As String
        Dim Wk_Gyo As String

        Dim Field_ReturnString As String

        Dim Field_ReturnCode As Integer
        Dim connect As String

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        On Error GoTo errHandle

        pnfs_makeT_DBtoTXT = 0    ' 戻り値初期化


        '書式情報の取得
        Select Case (vru_Info.Syubetu)
            Case 11, 12
                IsHTbl = "振込ＨＴTBL"
                ISFldTbl = "FL全銀給賞情報"
            Case 99
                IsHTbl = "個税ＨＴTBL"
                ISFldTbl = "FL全銀個税情報"
            Case 21
                IsHTbl = "振込ＨＴTBL"
                ISFldTbl = "FL全銀総振情報"
            Case 91
                IsHTbl = "振込ＨＴTBL"
                ISFldTbl = "FL全銀口振情報"
            Case 86
                IsHTbl = "法税ＨＴTBL"
                ISFldTbl = "FL全銀法税都情報新"
            Case 87
                IsHTbl = "法税ＨＴTBL"
                ISFldTbl = "FL全銀法税市情報新"
            Case Else
        End Select

        '要求元DBをオープンする
        connect = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
           "Data Source=" & vru_Info.DBName & ";" & _
           "Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"

        dbregulation = New DB.Database
        dbregulation.ConnectionString = connect
        dbregulation.Open()

        WkSQL = "SELECT * From " & IsHTbl & " Where " & _
                "[ファイル識別番号] = " & vru_Info.DBfno
        rs_HTbl = dbregulation.Execute(WkSQL)

        WkSQL = "SELECT * From " & ISFldTbl & " Where " & _
                "[種類] = 3 Order by [番号]"

        Rs_FldTbl = dbregulation.Execute(WkSQL)
        Wk_Gyo = ""


        Dim Goukei_Kingaku As Decimal

        Do While Rs_FldTbl.EOF = False
            Select Case Rs_FldTbl.Fields("特殊").Value
                Case 0              '通常のDBデータ
                    If Rs_FldTbl.Fields("データ型").Value = "N" Then
                        ' Here the text of DB番号 is passed as a string instead of being converted
                        ' with CInt, and the numbers go through pnfs_FormatN2, which writes no
                        ' fixed width.
                        Field_ReturnCode = pnfs_FormatN2((rs_HTbl.Fields(Rs_FldTbl.Fields("DB番号").ToString).Value), Rs_FldTbl.Fields("サイズ").Value, Field_ReturnString)
                        Wk_Gyo = Wk_Gyo & Field_ReturnString
                    ElseIf Rs_FldTbl.Fields("データ型").Value = "C" Then
                        ' TextType 1 selects pnfs_FormatC2R; any other value selects
                        ' pnfs_FormatC2E. Both are passed 1 as the third argument.
                        If vru_Info.TextType = 1 Then                 'テキストの詰め方にて指定の文字列を置換
                            Field_ReturnCode = pnfs_FormatC2R((rs_HTbl.Fields(Rs_FldTbl.Fields("DB番号").ToString).Value), Rs_FldTbl.Fields("サイズ").Value, 1, Field_ReturnString)
                        Else
                            Field_ReturnCode = pnfs_FormatC2E((rs_HTbl.Fields(Rs_FldTbl.Fields("DB番号").ToString).Value), Rs_FldTbl.Fields("サイズ").Value, 1, Field_ReturnString)
                        End If

                        Wk_Gyo = Wk_Gyo & Field_ReturnString
                        If Field_ReturnCode <> 0 Then
                            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & MessageService.GetMsg(2219, CStr(Rs_FldTbl.Fields("項目名").Value))
                            pnfs_makeT_DBtoTXT = 101
                        End If
                    End If
                Case 1                 '空白スペース（固定）
                    ' In this text layout a blank row adds exactly one space, whatever its サイズ.
                    Wk_Gyo = Wk_Gyo & " "
                Case 4              '０の設定
                    Field_ReturnCode = pnfs_FormatN2(0, Rs_FldTbl.Fields("サイズ").Value, Field_ReturnString)
                    Wk_Gyo = Wk_Gyo & Field_ReturnString
                Case 9              '合計

                    ' The send flag is always passed as 0 here, so the total does not depend on
                    ' the caller's send setting as it does in the fixed-length trailer.
                    Call pnss_SetGoukei(rs_HTbl, vru_Info.Syubetu, 0, Goukei_Kingaku)

                    Field_ReturnCode = pnfs_FormatN2(Goukei_Kingaku, Rs_FldTbl.Fields("サイズ").Value, Field_ReturnString)
                    Wk_Gyo = Wk_Gyo & Field_ReturnString
                Case Else              '異常
            End Select
            Rs_FldTbl.MoveNext()
        Loop
        ' After closing the recordsets and connection, the line is written with PrintLine as it
        ' was built, without padding to a record size or an end-of-file character.
        rs_HTbl.Close()
        Rs_FldTbl.Close()
        dbregulation.Close()


        '処理内容 テキストファイルに１レコード出力
        PrintLine(vrs_FileNo, Wk_Gyo)

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

        Exit Function

errHandle:

        pnfs_makeT_DBtoTXT = 5999

        vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "    (エラー番号=" & Err.Number & ") " & Err.Description
        vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "    makeT_DBtoTXT : システムエラー"

        Call TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)
        Call pnfs_CloseDBObj(rs_HTbl)
        Call pnfs_CloseDBObj(Rs_FldTbl)
        Call pnfs_CloseDBObj(dbregulation)
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

        Exit Function

    End Function

    ''' <summary>
    ''' Turns a value into an unpadded decimal integer followed by a comma for the text export. It
    ''' returns 0, or 102 when pffs_isSeisuu rejects the value.
    ''' </summary>
    Private Function pnfs_FormatN2(ByRef vrs_Value As Object, ByRef vrs_DataSize As Integer, ByRef vrs_ReturnString As String) As Integer

        '   機能 : 数値にてデータセットを行う。
        '
        '   返 り 値 : Function正常終了  : 0
        '              Function異常終了  : 102 = 数値変換エラー
        '

        If IsDBNull(vrs_Value) Then
            ' A database null is written as the number 0, giving "0,", while an empty string below
            ' gives just "," with no digit.
            vrs_ReturnString = VB6.Format(0, "0") & ","
            pnfs_FormatN2 = 0
            Exit Function
        End If

        ' From here on, a runtime error skips to the next statement instead of stopping, so a
        ' failed conversion cannot raise an error to the caller.
        On Error Resume Next

        If CStr(vrs_Value) = "" Then
            vrs_ReturnString = ","
            pnfs_FormatN2 = 0
            Exit Function
        End If

        ' A value that pffs_isSeisuu returns 0 for gets a fixed error text with a trailing comma,
        ' so the column count of the line is kept.
        If pffs_isSeisuu(vrs_Value, 1) = 0 Then
            vrs_ReturnString = "ﾍﾝｶﾝｴﾗｰ,"
            pnfs_FormatN2 = 102
            Exit Function
        End If

        ' Val reads the leading number from the value and format "0" writes it with no padding or
        ' grouping. For example, "00123" becomes "123,".
        vrs_ReturnString = VB6.Format(Val(vrs_Value), "0") & ","
        pnfs_FormatN2 = 0

    End Function

    ''' <summary>
    ''' Turns a value into a double-quoted text field followed by a comma, limited to vrs_DataSize
    ''' characters. It returns 101 when it had to cut the text.
    ''' </summary>
    Private Function pnfs_FormatC2R(ByRef vrs_Value As Object, ByRef vrs_DataSize As Integer, ByRef vrs_Space As Integer, ByRef vrs_ReturnString As String) As Integer

        '   機能 : 文字列にてデータセットを行う。
        '
        '   返 り 値 : Function正常終了  : 0
        '              Function異常終了  : 101 = 桁数オーバー
        '

        Dim Out_Str As String


        If IsDBNull(vrs_Value) Then
            Out_Str = ""
        ElseIf TypeName(vrs_Value) <> "String" Then
            ' A value that is not a string goes through Str, which puts a leading space before a
            ' non-negative number. For example, 42 becomes " 42", and that space counts toward the
            ' size limit.
            Out_Str = Str(vrs_Value)
        Else
            If vrs_Space = 0 Then
                Out_Str = vrs_Value
            Else
                ' When vrs_Space is nonzero, trailing blanks are removed before the length check,
                ' so padded database text does not count as too long.
                Out_Str = RTrim(vrs_Value)
            End If
        End If

        ' The length is compared before the quotes are added. For example, "ABCDE" with size 4 is
        ' written as "ABCD" in quotes with a comma, and the function returns 101.
        If Len(Out_Str) > vrs_DataSize Then
            vrs_ReturnString = """" & Left(Out_Str, vrs_DataSize) & ""","
            pnfs_FormatC2R = 101
        Else
            vrs_ReturnString = """" & Out_Str & ""","
            pnfs_FormatC2R = 0
        End If


    End Function

#End Region

End Module
