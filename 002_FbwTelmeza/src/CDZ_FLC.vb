' Converts rows stored in an Access database (ACE OLEDB provider) for one file identification
' number into a fixed-length text file, one record per line or run together. pffs_ChangeDBtoZEN
' opens the output, then calls pnfs_makeH_DBtoZEN, pnfs_makeD_DBtoZEN, pnfs_makeT_DBtoZEN and, in
' some modes, pnfs_makeE_DBtoZEN on the same file number. It stops at the first status above 1000.
' The header and data builders are driven by a layout table whose rows, in [番号] order, give the
' source column, size and type of each field: N is zero-filled by pnfs_FormatN and C is
' blank-padded by pnfs_FormatC. Each finished record is padded with blanks or cut to RecSize
' before it is written.
Option Strict Off
Option Explicit On

Imports FTRLibrary.PCBank.FBWCommon
Imports Microsoft.VisualBasic.Compatibility
Imports FTRLibrary

Partial Module CDZ_FLC

    Private vms_sBankCD As String
    Private vms_sSitenCD As String
    Private vms_sYokinSyu As Integer
    Private vms_sKouzaCD As String
    Private vms_TohoTesuryo As Decimal

    Private vms_KariTesuryo As Decimal

    ''' <summary>
    ''' Upper bounds of 3 and 14 give four and fifteen elements, indexed from zero.
    ''' </summary>
    Private vms_Ttl_Kensu(3) As Integer
    Private vms_Ttl_Kingaku(14) As Decimal
    Private vms_GoukeiKensu As Integer
    Private vms_SousinKensu As Integer
    Private vms_TouhouSenter As String
    Private vao_RSZengin As DB.Recordset ' 全銀参照用
    Private vms_RSZengen_Flag As Boolean '参照用
    ':P001 2006/10/20 追加
    '******************************************************************************
    '*  機能        ： 全角チェック
    '*  関数名      ： pnfs_IsZenkaku
    '*  返り値      ： True -- 全角文字あり
    '******************************************************************************
    Public Function pnfs_IsZenkaku(ByVal String_Set As String) As Object
        ' Returns True as soon as one character's Asc code is below zero (the octal literal &O0 is
        ' zero), and False otherwise, including for an empty string. The result is typed Object,
        ' so callers receive a boxed Boolean.
        Dim String_Len As Integer
        Dim Strng_For_Char As Integer
        Dim String_Code As Integer
        String_Len = Len(String_Set)
        pnfs_IsZenkaku = False
        For Strng_For_Char = 1 To String_Len
            String_Code = Asc(Mid(String_Set, Strng_For_Char, 1))
            If (String_Code < &O0) Then
                pnfs_IsZenkaku = True
                Exit For
            End If
        Next
    End Function

    '******************************************************************************
    '*  機能        ： ＤＢデータから全銀ファイルへ変換を行う
    '*  関数名      ： pffs_ChangeDBtoZEN
    '******************************************************************************
    '*   2006.08.28 追加 Header部を複数にする為vrs_MultiHeaderを登録
    Public Function pffs_ChangeDBtoZEN(ByRef vru_Info As InfoDBZEN, ByRef vrs_MultiHeader As Integer, ByRef vrs_flgSend As Integer, ByRef vrs_ErrMsg As String) As Integer
        '・・・・・/

        'PC-BANK Version   6.0          1999.03.16
        '*       ＤＢデータから全銀ファイルへ変換を行う
        Dim ls_Err As String
        ' Status handling: a builder result above 1000 is fatal and is returned at once after the
        ' file is closed. A smaller nonzero result, such as 101 for a cut character field, is only
        ' remembered in retcode, so the later builders still run and the last such code is
        ' returned. Zero means every builder succeeded.
        Dim ln_FileNo As Integer
        Dim ret As Integer
        Dim retcode As Integer

        TraceLog.DebugLog(vgs_UserID, "開始")

        ' False converts to 0 under Option Strict Off, so the default result is success.
        pffs_ChangeDBtoZEN = False

        ' FreeFile supplies an unused file number. The same number is passed ByRef to every
        ' builder, which writes to it with Print or PrintLine.
        ln_FileNo = FreeFile

        'ファイルオープン
        Select Case vrs_MultiHeader
            ' Mode 0 creates or truncates the file, while modes 1 and 2 append to what earlier
            ' calls wrote, so several blocks can share one file. Only modes 0 and 2 also call
            ' pnfs_makeE_DBtoZEN below.
            Case 0
                FileOpen(ln_FileNo, vru_Info.FileName, OpenMode.Output)
            Case 1, 2
                FileOpen(ln_FileNo, vru_Info.FileName, OpenMode.Append)
        End Select

        'エラーメッセージ作成
        vrs_ErrMsg = vrs_ErrMsg & vbCrLf & MessageService.GetMsg(1084, CStr(vru_Info.DBfno))

        '１レコード作成
        '１データレコードまで処理
        ret = pnfs_makeH_DBtoZEN(vru_Info, ln_FileNo, vrs_ErrMsg)
        ' Example: a database failure inside the header builder returns 5999, which is above 1000.
        ' The data, pnfs_makeT_DBtoZEN and pnfs_makeE_DBtoZEN steps are then never run, and 5999
        ' goes back to the caller.
        If ret > 1000 Then
            pffs_ChangeDBtoZEN = ret
            FileClose(ln_FileNo)
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Function
        ElseIf ret <> 0 Then
            retcode = ret
        End If

        ':P019 2006/12/21
        ret = pnfs_makeD_DBtoZEN(vru_Info, ln_FileNo, vrs_flgSend, vrs_ErrMsg)
        If ret > 1000 Then
            pffs_ChangeDBtoZEN = ret
            FileClose(ln_FileNo)
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Function
        ElseIf ret <> 0 Then
            retcode = ret
        End If

        ret = pnfs_makeT_DBtoZEN(vru_Info, ln_FileNo, vrs_flgSend, vrs_ErrMsg)
        If ret > 1000 Then
            pffs_ChangeDBtoZEN = ret
            FileClose(ln_FileNo)
            TraceLog.DebugLog(vgs_UserID, "終了")

            Exit Function
        ElseIf ret <> 0 Then
            retcode = ret
        End If

        ' A mode-1 call skips this step; modes 0 and 2 run it after the other builders.
        If vrs_MultiHeader = 0 Or vrs_MultiHeader = 2 Then
            ret = pnfs_makeE_DBtoZEN(vru_Info, ln_FileNo, vrs_ErrMsg)
            If ret > 1000 Then
                pffs_ChangeDBtoZEN = ret
                FileClose(ln_FileNo)
                TraceLog.DebugLog(vgs_UserID, "終了")
                Exit Function
            ElseIf ret <> 0 Then
                retcode = ret
            End If
        End If

        ' The file is closed here only on the non-fatal path; each fatal branch above closes it
        ' before exiting.
        FileClose(ln_FileNo)

        ' Full success adds message 6064, and partial success adds 2127 and returns whichever
        ' non-fatal code was set last.
        If retcode = 0 Then
            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & MessageService.GetMsg(6064, "")
        Else
            pffs_ChangeDBtoZEN = retcode
            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & MessageService.GetMsg(2127, "")
        End If

        TraceLog.DebugLog(vgs_UserID, "終了")
    End Function

    '******************************************************************************
    '*  機能        ： ヘッダー（１）レコードの生成
    '*  関数名      ： makeH_DBtoZEN
    '******************************************************************************
    Private Function pnfs_makeH_DBtoZEN(ByRef vru_Info As InfoDBZEN, ByRef vrs_FileNo As Integer, ByRef vrs_ErrMsg As String) As Integer
        ' Builds the single header record. Syubetu picks both the header data table and the layout
        ' table. The query reads rows whose [ファイル識別番号] matches DBfno, but only the recordset's
        ' current row is read. Layout rows with [種類] = 1 are walked in [番号] order, each appending
        ' one field to tmpRecordLine. Returns 0, 101 if a character field was cut, or 5999 on any
        ' exception.
        Dim wstr_Print As String
        Dim DBselect As String
        Dim ZenginSelect As String
        Dim ZenginRS As DB.Recordset, DBRS As DB.Recordset
        Dim Database As DB.Database
        Dim tmpRecordLine As String
        'UPGRADE_NOTE: vrs_Value は vrs_Value_Renamed にアップグレードされました。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"' をクリックしてください。
        Dim vrs_Value_Renamed As Object
        Dim vrs_ReturnString As String
        Dim iRet As Integer
        Const gDBPassword As String = "<DB_PASSWORD>"

        TraceLog.DebugLog(vgs_UserID, "開始")

        Try
            pnfs_makeH_DBtoZEN = 0

            ' Any Syubetu not listed leaves both table names empty, so the queries built below
            ' name no table.
            Select Case vru_Info.Syubetu
                Case 11, 12
                    'テーブルオープン
                    DBselect = "振込ＨＴTBL"
                    ZenginSelect = "FL全銀給賞情報"
                Case 21 '04.03.17
                    'テーブルオープン
                    DBselect = "振込ＨＴTBL"
                    ZenginSelect = "FL全銀総振情報"
                Case 96
                    'テーブルオープン
                    DBselect = "法税ＨＴTBL"
                    ZenginSelect = "FL全銀法税都情報新２"
                Case 87
                    'テーブルオープン
                    DBselect = "法税ＨＴTBL"
                    ZenginSelect = "FL全銀法税市情報新"
                Case 91                    '03.03.20
                    'テーブルオープン
                    DBselect = "振込ＨＴTBL"
                    ZenginSelect = "FL全銀口振情報"
                Case 99        '08.12.20
                    'テーブルオープン
                    DBselect = "個税ＨＴTBL"
                    ' When vgs_SIM_Center is 5, a different layout table is used for Syubetu 99;
                    ' the data table stays the same.
                    If vgs_SIM_Center = 5 Then
                        ZenginSelect = "FL全銀個税情報（旧さくら銀行用）"
                    Else
                        ZenginSelect = "FL全銀個税情報"
                    End If
                Case Else
                    '処理なし
            End Select

            Database = New DB.Database
            Database.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vru_Info.DBName & ";" & _
                                        "Jet OLEDB:Database Password=" & gDBPassword & ";"
            Database.Open()
            ' DBfno is concatenated into the SQL text unquoted, so it is compared as a number.
            DBselect = "SELECT * From " & DBselect & " Where [ファイル識別番号] = " & vru_Info.DBfno
            DBRS = Database.Execute(DBselect)
            ZenginSelect = "SELECT * From " & ZenginSelect & " Where [種類] = 1 Order by [番号]"
            ZenginRS = Database.Execute(ZenginSelect)
            tmpRecordLine = ""

            While Not ZenginRS.EOF
                ' 特殊 selects how a layout row fills its field. 0 or 6 formats a database value, 1
                ' writes blanks of the row's サイズ, and 2 writes the database value as month and
                ' day. Any other value appends nothing, which leaves the record shorter until the
                ' final padding.
                Select Case ZenginRS.Fields("特殊").Value
                    Case 0, 6       '0なら、Setフィールドを作成
                        ':P001 2006/10/20変更
                        If ZenginRS.Fields("データ型").Value = "N" Then
                            ':P004 2007/02/05 追加
                            If vgs_SIM_Center = 5 And ZenginRS.Fields("項目名").Value = "種別コード" Then
                                ' Always exactly these two characters, whatever the row's サイズ.
                                tmpRecordLine = tmpRecordLine & "91"
                            Else
                                ' DB番号 gives the position of the source column in the header
                                ' recordset. The status from pnfs_FormatN is not checked here, so
                                ' a value it rejects becomes blanks without a message.
                                vrs_Value_Renamed = DBRS.Fields(Integer.Parse(ZenginRS.Fields("DB番号").ToString)).Value
                                iRet = pnfs_FormatN(vrs_Value_Renamed, (ZenginRS.Fields("サイズ")).Value, vrs_ReturnString)
                                tmpRecordLine = tmpRecordLine & vrs_ReturnString
                                '・・・・・・/
                            End If
                        ElseIf ZenginRS.Fields("データ型").Value = "C" Then
                            vrs_Value_Renamed = DBRS.Fields(CInt(ZenginRS.Fields("DB番号").ToString)).Value
                            ' On overflow pnfs_FormatC still returns the text cut to size, so the
                            ' field keeps its width. Only the 101 status and message 2219, naming
                            ' the item, record the loss.
                            iRet = pnfs_FormatC(vrs_Value_Renamed, (ZenginRS.Fields("サイズ")).Value, vrs_ReturnString)
                            '・・・・・・/
                            '・・・・・・/
                            tmpRecordLine = tmpRecordLine & vrs_ReturnString
                            If iRet <> 0 Then
                                vrs_ErrMsg = vrs_ErrMsg & vbCrLf & MessageService.GetMsg(2219, CStr(ZenginRS.Fields("項目名").Value))
                                pnfs_makeH_DBtoZEN = 101
                            End If
                        End If

                    Case 1                  'スペースセット
                        tmpRecordLine = tmpRecordLine & StrDup(ZenginRS.Fields("サイズ").Value, " ")
                    Case 2                  '月日セット
                        ' The "mmdd" pattern gives two-digit month then day, so March 5 becomes
                        ' "0305".
                        tmpRecordLine = tmpRecordLine & VB6.Format(DBRS.Fields(CInt(ZenginRS.Fields("DB番号").ToString)).Value, "mmdd")
                    Case Else
                End Select
                ZenginRS.MoveNext()
            End While
            '・・・・・・・・・・・/
            DBRS.Close()
            ZenginRS.Close()
            Database.Close()

            'レコード長にあわせて固定長にするパターン
            If vru_Info.flgCRLF = 1 Then
                If vru_Info.RecSize > Len(tmpRecordLine) Then
                    tmpRecordLine = tmpRecordLine & StrDup(vru_Info.RecSize - Len(tmpRecordLine), " ")
                    PrintLine(vrs_FileNo, tmpRecordLine)
                Else
                    tmpRecordLine = Left(tmpRecordLine, vru_Info.RecSize)
                    PrintLine(vrs_FileNo, tmpRecordLine)
                End If
            Else
                If vru_Info.RecSize > Len(tmpRecordLine) Then
                    tmpRecordLine = tmpRecordLine & StrDup(vru_Info.RecSize - Len(tmpRecordLine), " ")
                    Print(vrs_FileNo, tmpRecordLine)
                Else
                    tmpRecordLine = Left(tmpRecordLine, vru_Info.RecSize)
                    Print(vrs_FileNo, tmpRecordLine)
                End If
            End If

            TraceLog.DebugLog(vgs_UserID, "終了")

        Catch ex As Exception
            TraceLog.ErrorLog(vgs_UserID, ex)

            ' 5999 is above the 1000 threshold, so pffs_ChangeDBtoZEN stops after this header
            ' failure. Visual Basic fills the Err object for a caught exception, which supplies
            ' the number and description below.
            pnfs_makeH_DBtoZEN = 5999
            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "    (エラー番号=" & Err.Number & ") " & Err.Description
            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "    makeH_DBtoZEN : システムエラー"
            pnfs_CloseDBObj(DBRS)
            pnfs_CloseDBObj(ZenginRS)
            pnfs_CloseDBObj(Database)
            TraceLog.DebugLog(vgs_UserID, "終了")
        End Try

    End Function

    '******************************************************************************
    '*  機能        ： Format関数の独自作成（Ｎ型用）
    '*  関数名      ： pnfs_FormatN
    '*  返り値      ： pnfs_FormatN : 0    -- 変換成功
    '*                      　　102  -- 変換失敗
    '*  備考        ： (1)正の数の場合前部ゼロ埋めデータを返す
    '*              ： (2)負の数の場合前部ゼロ埋めかつ先頭にマイナスを
    '*              ：     つけたデータを返す（マイナスの分１バイト分大きい)
    '******************************************************************************
    Private Function pnfs_FormatN(ByRef vrs_Value As Object, ByRef vrs_DataSize As Integer, ByRef vrs_ReturnString As String) As Integer
        ' Produces a zero-filled numeric field of vrs_DataSize characters. DBNull becomes all
        ' zeros, so size 4 gives "0000". An empty value becomes blanks with status 0, and a value
        ' pffs_isSeisuu rejects becomes blanks with status 102. A value with more digits than the
        ' size is not cut here, so the field comes back longer.
        Dim wstr_setFormat As String

        If IsDBNull(vrs_Value) Then
            wstr_setFormat = StrDup(vrs_DataSize, "0")
            vrs_ReturnString = VB6.Format(0, wstr_setFormat)
            pnfs_FormatN = 0
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Function
        End If

        ' From here on, a runtime error skips to the next statement instead of raising. A failed
        ' Format therefore leaves vrs_ReturnString holding whatever the caller passed in.
        On Error Resume Next

        If vrs_Value.ToString.Equals("") Then
            vrs_ReturnString = StrDup(vrs_DataSize, " ")
            pnfs_FormatN = 0
            Exit Function
        End If

        '数値チェック
        'UPGRADE_WARNING: オブジェクト pffs_isSeisuu の既定のプロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50F6B9-EB95-476D-8131-7AB2275DA424"' をクリックしてください。
        If pffs_isSeisuu(vrs_Value, 1) = 0 Then
            '数値でない場合
            '数値化対象項目が入力されていない場合があるためブランク設定                                      '04.06.20
            vrs_ReturnString = StrDup(vrs_DataSize, " ")
            pnfs_FormatN = 102
            Exit Function
        End If

        ' A negative value gets one zero fewer so that the minus sign fits. With size 5, -42 is
        ' formatted with "0000" and yields "-0042", five characters, while 42 yields "00042".
        If Val(vrs_Value) < 0 Then
            wstr_setFormat = StrDup(vrs_DataSize - 1, "0")
            vrs_ReturnString = VB6.Format(Val(vrs_Value), wstr_setFormat)
        Else
            wstr_setFormat = StrDup(vrs_DataSize, "0")
            vrs_ReturnString = VB6.Format(Val(vrs_Value), wstr_setFormat)
        End If
        pnfs_FormatN = 0
    End Function

    Private Function pnfs_FormatN3(ByRef vrs_Value As Object, ByRef vrs_DataSize As Integer, ByRef vrs_ReturnString As String) As Integer
        ' Works like pnfs_FormatN except that DBNull yields a zero-length string instead of zeros,
        ' so a null field takes no width in a record. The empty-value test compares the Object
        ' with "" through late binding.
        Dim wstr_setFormat As String

        If IsDBNull(vrs_Value) Then
            vrs_ReturnString = vbNullString
            pnfs_FormatN3 = 0
            Exit Function
        End If

        On Error Resume Next

        If vrs_Value = "" Then
            vrs_ReturnString = StrDup(vrs_DataSize, " ")
            pnfs_FormatN3 = 0
            Exit Function
        End If

        '数値チェック
        'UPGRADE_WARNING: オブジェクト pffs_isSeisuu の既定のプロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50F6B9-EB95-476D-8131-7AB2275DA424"' をクリックしてください。
        If pffs_isSeisuu(vrs_Value, 1) = 0 Then
            '数値でない場合
            '数値化対象項目が入力されていない場合があるためブランク設定                                      '04.06.20
            vrs_ReturnString = StrDup(vrs_DataSize, " ")
            pnfs_FormatN3 = 102
            Exit Function
        End If

        If Val(vrs_Value) < 0 Then
            wstr_setFormat = StrDup(vrs_DataSize - 1, "0")
            vrs_ReturnString = VB6.Format(Val(vrs_Value), wstr_setFormat)
        Else
            wstr_setFormat = StrDup(vrs_DataSize, "0")
            vrs_ReturnString = VB6.Format(Val(vrs_Value), wstr_setFormat)
        End If
        pnfs_FormatN3 = 0

    End Function

    '******************************************************************************
    '*  機能        ： Format関数の独自作成（Ｃ型用）
    '*  関数名      ： pnfs_FormatC
    '*  返り値      ： pnfs_FormatC : 0    -- 変換成功
    '*                      　　101  -- 指定長超過
    '*  備考        ： (1)固定長になるように後部にブランクを設定する
    '*              ： (2)指定長を超過する場合切り捨てる
    '******************************************************************************
    Private Function pnfs_FormatC(ByRef vrs_Value As Object, ByRef vrs_DataSize As Integer, ByRef vrs_ReturnString As String) As Integer
        '・・・・・・・・・・・・・・・・・・・・・
        '固定長になるように後部にブランクを設定する
        Dim wstr_setStr As String
        ' Builds a blank-padded character field of exactly vrs_DataSize characters. DBNull becomes
        ' all blanks. A non-String value goes through Str, which puts a blank before a
        ' non-negative number, so 42 at size 5 becomes " 42  ". A string first loses its trailing
        ' blanks, so "ABC   " at size 5 becomes "ABC  ". Text longer than the size is cut from the
        ' right, and status 101 is returned.
        Dim wstr_temp As String

        ':P001 2006/10/24 変更
        If IsDBNull(vrs_Value) Then
            wstr_setStr = ""
        Else
            'TYPENAMEの場合データ型を知ることが出来る
            If TypeName(vrs_Value) <> "String" Then
                wstr_setStr = Str(vrs_Value)
            Else
                'Strに24byte以上の文字列を渡すとエラーになる為分解しておく
                wstr_temp = CType(vrs_Value, String)
                wstr_setStr = RTrim(wstr_temp)
            End If
        End If

        '・・・・・・・・・・・・・・・・・・・・・

        If (Len(wstr_setStr) > vrs_DataSize) Then
            '指定長を超えている場合
            vrs_ReturnString = Left(wstr_setStr, vrs_DataSize)
            pnfs_FormatC = 101
        Else
            '指定長以下の長さの場合
            vrs_ReturnString = wstr_setStr & StrDup(vrs_DataSize - Len(wstr_setStr), " ")
            pnfs_FormatC = 0
        End If
    End Function

    '******************************************************************************
    '*  機能        ： データレコードの生成
    '*  関数名      ： makeD_DBtoZEN
    '******************************************************************************
    Private Function pnfs_makeD_DBtoZEN(ByRef vru_Info As InfoDBZEN, _
                                            ByRef vrs_FileNo As Integer, _
                                            ByRef vrs_flgSend As Object, _
                                            ByRef vrs_ErrMsg As String) As Integer
        '・・・・・・・・・・・・・/
        Dim wstr_Color As String
        ' Writes one data record per row of the chosen detail table. Syubetu picks the detail and
        ' layout tables as in the header builder. A nonzero vrs_flgSend adds a filter that drops
        ' rows whose listed amount columns are all zero. Layout rows with [種類] = 2 are replayed
        ' for every data row. Returns 0, 101 when any character or sequence field was cut, or 5999
        ' on a runtime error.
        Dim DBselect As String
        Dim ZenginSelect As String
        Dim ZenginRS As DB.Recordset, DBRS As DB.Recordset
        Dim Database As DB.Database
        Dim tmpRecordLine As String

        'UPGRADE_NOTE: vrs_Value は vrs_Value_Renamed にアップグレードされました。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"' をクリックしてください。
        Dim vrs_Value_Renamed As Object
        Dim vrs_ReturnString As String
        Dim vrs_KokyakuData As String
        Dim vrs_sFuriNameKana As String
        Dim iRet As Integer
        Dim SortSQL As String   '08.12.16
        ' 07.03.27 削除ﾊﾟｽワード追加
        Const gDBPassword As String = "<DB_PASSWORD>"

        ' Errors jump to the handler at the end, which releases the objects; records already
        ' printed stay in the file.
        On Error GoTo Err_Renamed

        pnfs_makeD_DBtoZEN = 0

        Select Case vru_Info.Syubetu
            Case 11, 12
                'テーブルオープン
                DBselect = "SELECT * From 給賞ＤTBL Where [ファイル識別番号] = " & vru_Info.DBfno
                ':P019 2006/12/21 パラメータに追加
                If vrs_flgSend <> 0 Then
                    DBselect = DBselect & " And ([振込金額] <> 0)"
                End If
                ZenginSelect = "FL全銀給賞情報"
            Case 96
                'テーブルオープン
                DBselect = "SELECT * From 法税都ＤTBL Where [ファイル識別番号] = " & vru_Info.DBfno
                ':P019 2006/12/21 パラメータに追加
                If vrs_flgSend <> 0 Then
                    'それぞれ一項目でも該当する場合は該当とする                                  '11.02.17
                    DBselect = DBselect & " And ([法都法人税割額] <> 0 Or [法都均等割額] <> 0 Or [法都延滞金] <> 0 Or [法事所得割額] <> 0 Or [法事付加価値割額] <> 0 Or [法事資本割額] <> 0 Or [法事収入割額] <> 0"
                    DBselect = DBselect & " Or [法事延滞金] <> 0 Or [法事過小申告加算金] <> 0 Or [法事不申告加算金] <> 0 Or [法事重加算金] <> 0 Or [法事特別税額] <> 0)"
                    '・・・・・・・/
                End If
                ZenginSelect = "FL全銀法税都情報新２"
            Case 87
                'テーブルオープン
                DBselect = "SELECT * From 法税市ＤTBL Where [ファイル識別番号] = " & vru_Info.DBfno
                ':P019 2006/12/21 パラメータに追加
                If vrs_flgSend <> 0 Then
                    DBselect = DBselect & " And ([法市法人税割額] <> 0 Or [法市均等割額] <> 0 Or [法市延滞金] <> 0 Or [法市督促手数料] <> 0)"
                    '・・・・・・・/

                End If
                ZenginSelect = "FL全銀法税市情報新"
            Case 91
                'テーブルオープン
                DBselect = "SELECT * From 口振ＤTBL Where [ファイル識別番号] = " & vru_Info.DBfno
                ':P019 2006/12/21 パラメータに追加
                If vrs_flgSend <> 0 Then
                    DBselect = DBselect & " And ([引落金額] <> 0)"
                End If
                ZenginSelect = "FL全銀口振情報"
            Case 99        '08.12.20
                'テーブルオープン
                DBselect = "SELECT * From 個税ＤTBL Where [ファイル識別番号] = " & vru_Info.DBfno
                '税額が取消の場合もＯＫ                                                          '11.02.18
                If vrs_flgSend <> 0 Then
                    DBselect = DBselect & " And ([合計金額] <> 0)"
                End If
                If vgs_SIM_Center = 5 Then
                    ZenginSelect = "FL全銀個税情報（旧さくら銀行用）"
                Else
                    ZenginSelect = "FL全銀個税情報"
                End If
            Case 21     '04.03.17
                'テーブルオープン
                DBselect = "SELECT * From 総振ＤTBL Where [ファイル識別番号] = " & vru_Info.DBfno
                ':P019 2006/12/21 パラメータに追加
                If vrs_flgSend <> 0 Then
                    DBselect = DBselect & " And ([振込金額] <> 0)"
                End If
                ZenginSelect = "FL全銀総振情報"
            Case Else
                '処理なし
        End Select

        '08.12.16 SQL文のORDERBY文字列を作成
        SortSQL = pnfs_SortSQL(vru_Info.DBName, vru_Info.DBfno, vru_Info.Syubetu)
        ' The text from pnfs_SortSQL is joined directly after the Where clause and any amount
        ' filter, with no separator added, so it has to supply its own leading blank.
        DBselect = DBselect & SortSQL
        '08.12.16 END

        Database = New DB.Database
        Database.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vru_Info.DBName & ";" & _
                                    "Jet OLEDB:Database Password=" & gDBPassword & ";"
        Database.Open()
        DBRS = Database.Execute(DBselect)
        ZenginSelect = "SELECT * From " & ZenginSelect & " Where [種類] = 2 Order by [番号]"
        ZenginRS = Database.Execute(ZenginSelect)


        ' An empty detail query writes no data records and still returns 0.
        While Not (DBRS.EOF)
            '１レコード作成
            tmpRecordLine = ""
            ' The layout recordset is rewound for every data row, so each record is built from the
            ' same field list in the same order.
            ZenginRS.MoveFirst()

            While Not (ZenginRS.EOF)
                ' 特殊 0 or 10 formats a database value, and 1 and 5 both write blanks of the row's
                ' サイズ. 7 and 8 write name text, 11 writes a zero-filled sequence number, and any
                ' other value adds nothing.
                Select Case ZenginRS.Fields("特殊").Value
                    Case 0, 10      '0なら、Setフィールドを作成
                        ':P001 2006/10/18変更
                        If ZenginRS.Fields("データ型").Value = "N" Then
                            ' As in the header, the numeric status is not checked, so a rejected
                            ' value becomes blanks without a message.
                            vrs_Value_Renamed = DBRS.Fields(CInt(ZenginRS.Fields("DB番号").ToString)).Value
                            iRet = pnfs_FormatN(vrs_Value_Renamed, (ZenginRS.Fields("サイズ")).Value, vrs_ReturnString)
                            tmpRecordLine = tmpRecordLine & vrs_ReturnString
                            '・・・・・・/
                        ElseIf ZenginRS.Fields("データ型").Value = "C" Then
                            vrs_Value_Renamed = DBRS.Fields(CInt(ZenginRS.Fields("DB番号").ToString)).Value
                            iRet = pnfs_FormatC(vrs_Value_Renamed, (ZenginRS.Fields("サイズ")).Value, vrs_ReturnString)
                            '・・・・・・/
                            tmpRecordLine = tmpRecordLine & vrs_ReturnString
                            If iRet <> 0 Then
                                vrs_ErrMsg = vrs_ErrMsg & vbCrLf & MessageService.GetMsg(2219, CStr(ZenginRS.Fields("項目名").Value))
                                pnfs_makeD_DBtoZEN = 101
                            End If
                        End If

                    Case 1                  'スペースセット
                        tmpRecordLine = tmpRecordLine & StrDup(ZenginRS.Fields("サイズ").Value, " ")
                    Case 5                  '何もしない（スキップする）
                        tmpRecordLine = tmpRecordLine & StrDup(ZenginRS.Fields("サイズ").Value, " ")
                    Case 7 ' 2004.10.25      カナ氏名
                        ' pnfs_makeKokyaku fills both vrs_KokyakuData and vrs_sFuriNameKana from
                        ' the current row; only vrs_KokyakuData is written here.
                        pnfs_makeKokyaku(DBRS, 0, vrs_KokyakuData, vrs_sFuriNameKana)
                        tmpRecordLine = tmpRecordLine & vrs_KokyakuData
                    Case 8                  ':P001 2006/10/25 追加 通常の名称を設定
                        ' vrs_sFuriNameKana keeps the value from the most recent 7 row and is not
                        ' cleared between records. A 7 row must therefore come before this row in
                        ' [番号] order for the current record's name to be used. Otherwise the
                        ' previous record's name is written, or nothing for the first record. Its
                        ' width is not fitted to サイズ here.
                        tmpRecordLine = tmpRecordLine & vrs_sFuriNameKana
                    Case 11 '13.10.24       連番
                        vrs_Value_Renamed = DBRS.Fields(CInt(ZenginRS.Fields("DB番号").ToString)).Value
                        ' The number is turned into text with the sign blank from Str removed, so
                        ' 42 becomes "42" rather than " 42" before fitting.
                        If Not IsDBNull(vrs_Value_Renamed) AndAlso TypeName(vrs_Value_Renamed) <> "String" Then vrs_Value_Renamed = LTrim(Str(vrs_Value_Renamed))
                        iRet = pnfs_FormatC(vrs_Value_Renamed, (ZenginRS.Fields("サイズ")).Value, vrs_ReturnString)
                        '・・・・・・/
                        If iRet <> 0 Then
                            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & MessageService.GetMsg(2219, CStr(ZenginRS.Fields("項目名").Value))
                            pnfs_makeD_DBtoZEN = 101
                        End If
                        vrs_ReturnString = Trim(vrs_ReturnString)
                        If (Len(vrs_ReturnString) < ZenginRS.Fields("サイズ").Value) Then
                            ' Sequence fields are right-aligned with zeros, so size 6 and value 42
                            ' give "000042". Trim first removes the trailing blanks added by
                            ' pnfs_FormatC and any leading blanks of the value. A value
                            ' longer than サイズ was already cut to size and flagged with 101.
                            vrs_ReturnString = StrDup(CInt(ZenginRS.Fields("サイズ").Value - Len(vrs_ReturnString)), "0") & vrs_ReturnString
                        End If
                        tmpRecordLine = tmpRecordLine & vrs_ReturnString
                    Case Else
                End Select
                ZenginRS.MoveNext()
            End While
            '・・・・・・・・・・・・・・・/
            'レコード長にあわせて固定長にするパターン
            If vru_Info.flgCRLF = 1 Then
                ' Same fitting as the header: exactly RecSize characters, with a line break only
                ' when flgCRLF is 1.
                If vru_Info.RecSize > Len(tmpRecordLine) Then
                    tmpRecordLine = tmpRecordLine & StrDup(vru_Info.RecSize - Len(tmpRecordLine), " ")
                    PrintLine(vrs_FileNo, tmpRecordLine)
                Else
                    tmpRecordLine = Left(tmpRecordLine, vru_Info.RecSize)
                    PrintLine(vrs_FileNo, tmpRecordLine)
                End If
            Else
                If vru_Info.RecSize > Len(tmpRecordLine) Then
                    tmpRecordLine = tmpRecordLine & StrDup(vru_Info.RecSize - Len(tmpRecordLine), " ")
                    Print(vrs_FileNo, tmpRecordLine)
                Else
                    tmpRecordLine = Left(tmpRecordLine, vru_Info.RecSize)
                    Print(vrs_FileNo, tmpRecordLine)
                End If
            End If
            '終了
            DBRS.MoveNext()
        End While

        '・・・・・・・・・・・・・・・/
        'RecordSet解消  ADOに変更                                                2001.07.21
        DBRS.Close()
        ZenginRS.Close()
        Database.Close()

        Exit Function

Err_Renamed:
        ' 5999 exceeds 1000, so pffs_ChangeDBtoZEN skips pnfs_makeT_DBtoZEN and
        ' pnfs_makeE_DBtoZEN. The three database objects are released through pnfs_CloseDBObj.
        pnfs_makeD_DBtoZEN = 5999
        vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "    (エラー番号=" & Err.Number & ") " & Err.Description
        vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "    makeD_DBtoZEN : システムエラー"
        TraceLog.ErrorLog(vgs_UserID, Err.Description)
        pnfs_CloseDBObj(DBRS)
        pnfs_CloseDBObj(ZenginRS)
        pnfs_CloseDBObj(Database)

    End Function

End Module
