' Builds comma-separated text lines from an Access database and checks the type code at the head
' of an input file. pnfs_makeD_DBtoTXT writes one line per data row matching vru_Info.DBfno, while
' pnfs_makeH_DBtoTXT and pnfs_makeE_DBtoTXT each write one line from the header table. All three
' pick a data table and a layout table from vru_Info.Syubetu, then read the layout rows of one 種類
' (2 for data, 1 for header, 4 for end) in 番号 order, and each row's 特殊 code decides what text is
' appended. The caller must already have opened file number vrs_FileNo for these writers to print
' to. pffs_GetZENGINinfo passes to pnfs_CheckZENinfo, which reads the file's first five characters
' and fills Syubetu, RecSize and the two flags of vru_Info. Every routine appends its messages to
' vrs_ErrMsg instead of replacing it, and returns 0 on success.
Option Strict Off
Option Explicit On

Imports FTRLibrary.PCBank.FBWCommon.DB
Imports PCBank.FBWCommon
Imports PCBank.FBWCommon.AnsiUtils

Partial Module CDZ_FLC


    '　機能　　：給賞/総振/法税ＤTXT情報をＤBからTEXTFILEに作成する
    '
    '　備考　　：non
    '
    '　パラメタ：vrs_FileNo: IN: string: text file no
    '　　　　　　vrs_ErrMsg: OUT: string: Error Message
    '
    '　戻り値　：   0: 正　常
    '　　　　　　5999: ＤＢエラー
    Private Function pnfs_makeD_DBtoTXT(ByRef vru_Info As InfoDBTXT, _
                                        ByRef vrs_FileNo As Integer, _
                                        ByRef vrs_ErrMsg As String) As Integer

        Dim ls_HTable As String             'POnly Table
        Dim ls_STable As String             'POnly Table Structure
        Dim ln_Record As Database           'PDB Connector
        Dim lo_Header As Recordset          'PRecordset
        Dim lo_Structure As Recordset       'PRecordset
        Dim ls_Work1 As String              'PWork String Area
        Dim ls_Work2 As String              'PWork String Area
        Dim ln_Status As Integer            'PPCBank Status
        Dim ln_RtCode As Integer            'PReturn Code
        Dim wks_value As String             'PClient Name
        Dim wks_value1 As String              'PClient Name
        Dim ls_BunsyoTable As String        'PBunsyo Table
        Dim wko_Bunsyo As Recordset         'PRecordset
        ' Holds the raw column value as Object, since a column may hold DBNull or values of any
        ' type before it is formatted.
        Dim wkv_DB As Object

        ' ln_fldLen carries the layout size into each formatter and is assigned back to the layout
        ' row's サイズ after the call; ln_pos is 1 for ordinary character fields and 0 for full-width
        ' ones.
        Dim ln_fldLen As Integer, ln_pos As Integer
        Dim wkF As FTRLibrary.PCBank.FBWCommon.DB.Field

        Dim wkConnect As String


        ' Any runtime error from here on, including a failed open or query, jumps to DB_Error_Rtn,
        ' which returns 5999.
        On Error GoTo DB_Error_Rtn

        ' Set default
        pnfs_makeD_DBtoTXT = 0

        '  *** Set Header Table ***
        Select Case vru_Info.Syubetu
            ' Syubetu selects the data table and its layout table together. A value not listed
            ' here leaves both names unset, so the queries built below name no table.
            Case 11, 12  'ボ、タ
                ls_HTable = "給賞ＤTBL"
                ls_BunsyoTable = "FL全銀給賞情報"
            Case 21  'そ
                ls_HTable = "総振ＤTBL"
                ls_BunsyoTable = "FL全銀総振情報"
            Case 86  '法税都
                ls_HTable = "法税都ＤTBL"
                ls_BunsyoTable = "FL全銀法税都情報新"
            Case 87  '法税市
                ls_HTable = "法税市ＤTBL"
                ls_BunsyoTable = "FL全銀法税市情報新"
            Case 91  '口振
                ls_HTable = "口振ＤTBL"
                ls_BunsyoTable = "FL全銀口振情報"
            Case 99  '個税
                ls_HTable = "個税ＤTBL"
                ls_BunsyoTable = "FL全銀個税情報"
        End Select

        'ACCESS接続文字列
        wkConnect = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vru_Info.DBName & _
                    ";Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"

        ' Set Connection
        ln_Record = New Database
        ' One connection to the database file in vru_Info.DBName serves both queries and is closed
        ' at the end or in the error routine.
        ln_Record.ConnectionString = wkConnect
        ln_Record.Open()

        '  *** Access Header Table ***
        ls_Work1 = "SELECT * From " & ls_HTable & _
                       " Where [ファイル識別番号] = " & vru_Info.DBfno

        '編集順のSQL文に連結
        Dim ln_Sort As String
        ' The string from pnfs_SortSQL is concatenated directly after the WHERE clause, so it must
        ' supply its own leading space and valid SQL to continue the statement.
        ln_Sort = pnfs_SortSQL(vru_Info.DBName, vru_Info.DBfno, vru_Info.Syubetu)

        ls_Work1 = ls_Work1 & ln_Sort

        ' Each row of this recordset becomes exactly one output line, in the order the query
        ' returns them.
        lo_Header = ln_Record.Execute(ls_Work1)

        '  *** Access Structure Table ***
        ls_Work2 = "SELECT * From " & ls_BunsyoTable & _
                       " Where [種類] = 2" & _
                       " Order by [番号]"

        ' Ordering by 番号 puts the layout rows in output column order, so fields are appended left
        ' to right as they appear in the record.
        lo_Structure = ln_Record.Execute(ls_Work2)

        ' *** 編集・ＴＸＴファイルに書き込む ***
        Do While Not lo_Header.EOF

            ' Each data row starts a fresh line. MoveFirst rewinds the layout so that every data
            ' row walks all layout entries again.
            ls_Work1 = ""
            lo_Structure.MoveFirst()

            Do While Not lo_Structure.EOF

                ' 特殊 decides how each field is produced. Codes with no Case here fall to Case Else
                ' and add nothing to the line.
                Select Case lo_Structure.Fields("特殊").Value
                    Case 0
                        If lo_Structure.Fields("データ型").Value = "N" Then

                            'データ型Numeric
                            wkv_DB = lo_Header.Fields(lo_Structure.Fields("DB番号").ToString).Value
                            ln_fldLen = lo_Structure.Fields("サイズ").Value
                            ' Numeric fields go through pnfs_FormatN2 with the layout size, and
                            ' its output in ls_Work2 is appended without a status check in this
                            ' branch.
                            ln_Status = pnfs_FormatN2(wkv_DB, ln_fldLen, ls_Work2)
                            ' Whatever ln_fldLen holds after the call is assigned back to the
                            ' layout row's サイズ. That same row is read again for the next data row
                            ' after MoveFirst.
                            lo_Structure.Fields("サイズ").Value = ln_fldLen
                            ln_RtCode = ln_Status
                            ls_Work1 = ls_Work1 & ls_Work2

                        ElseIf lo_Structure.Fields("データ型").Value = "C" Then

                            'データ型Characters
                            If vru_Info.TextType = 1 Then
                                '--- TEXTTYPE = RETAIN
                                wkv_DB = lo_Header.Fields(lo_Structure.Fields("DB番号").ToString).Value
                                ln_fldLen = lo_Structure.Fields("サイズ").Value
                                ' A position of 1 marks an ordinary character field. Case 10 below
                                ' passes 0 to the same formatters for full-width text.
                                ln_pos = 1
                                ' TextType 1 selects pnfs_FormatC2R; any other TextType selects
                                ' pnfs_FormatC2E with the same arguments.
                                ln_Status = pnfs_FormatC2R(wkv_DB, ln_fldLen, ln_pos, ls_Work2)
                                lo_Structure.Fields("サイズ").Value = ln_fldLen
                                ln_RtCode = ln_Status
                            Else
                                '--- TEXTTYPE = EBCDIC
                                wkv_DB = lo_Header.Fields(lo_Structure.Fields("DB番号").ToString).Value
                                ln_fldLen = lo_Structure.Fields("サイズ").Value
                                ln_pos = 1
                                ln_Status = pnfs_FormatC2E(wkv_DB, ln_fldLen, ln_pos, ls_Work2)
                                lo_Structure.Fields("サイズ").Value = ln_fldLen
                                ln_RtCode = ln_Status
                            End If

                            'キャラクタ型のデータを連結する
                            ls_Work1 = ls_Work1 & ls_Work2

                            ' A failing field does not stop the loop. Message 2219 with the
                            ' field's 項目名 is added, and the line is still written, so two bad
                            ' fields in one row add two message lines and the result is 101.
                            If ln_RtCode <> 0 Then
                                'データエラー
                                vrs_ErrMsg = vrs_ErrMsg & vbNewLine & MessageService.GetMsg(2219, CStr(lo_Structure.Fields("項目名").Value))
                                ' 101 remains the result unless a later runtime error sets 5999;
                                ' an error on a later row does not reset it to 0.
                                pnfs_makeD_DBtoTXT = 101

                            End If
                        End If

                    ' Appends one space with no comma after it, unlike the other field kinds.
                    Case 1
                        ' ***  Set '' volume ***
                        ls_Work1 = ls_Work1 & " "

                    ' Writes サイズ spaces followed by a comma. For example, サイズ 3 gives "   ,".
                    Case 5
                        ' ***  Set Filler ***
                        ls_Work1 = ls_Work1 & New String(" "c, CInt(lo_Structure.Fields("サイズ").Value)) & ","

                    Case 7
                        '顧客番号にコードを付与
                        pnfs_makeKokyaku(lo_Header, vru_Info.TextType, wks_value, wks_value1)
                        ls_Work1 = ls_Work1 & wks_value

                    Case 8
                        '顧客名にコードを付与
                        ls_Work1 = ls_Work1 & wks_value1

                    ' Full-width text uses the same formatter choice as character fields, but with
                    ' position 0. Errors are handled the same way, giving 101 and message 2219.
                    Case 10  '全角文字
                        If vru_Info.TextType = 1 Then
                            '--- TEXTTYPE = RETAIN
                            wkv_DB = lo_Header.Fields(lo_Structure.Fields("DB番号").ToString).Value
                            ln_fldLen = lo_Structure.Fields("サイズ").Value
                            ln_pos = 0
                            ln_Status = pnfs_FormatC2R(wkv_DB, ln_fldLen, ln_pos, ls_Work2)
                            lo_Structure.Fields("サイズ").Value = ln_fldLen
                            ln_RtCode = ln_Status
                        Else
                            '--- TEXTTYPE = EBCDIC
                            wkv_DB = lo_Header.Fields(lo_Structure.Fields("DB番号").ToString).Value
                            ln_fldLen = lo_Structure.Fields("サイズ").Value
                            ln_pos = 0
                            ln_Status = pnfs_FormatC2E(wkv_DB, ln_fldLen, ln_pos, ls_Work2)
                            lo_Structure.Fields("サイズ").Value = ln_fldLen
                            ln_RtCode = ln_Status
                        End If

                        'キャラクタ型のデータを連結する
                        ls_Work1 = ls_Work1 & ls_Work2

                        If ln_RtCode <> 0 Then
                            'データエラー
                            vrs_ErrMsg = vrs_ErrMsg & vbNewLine & MessageService.GetMsg(2219, CStr(lo_Structure.Fields("項目名").Value))
                            pnfs_makeD_DBtoTXT = 101

                        End If

                    Case 11  '電話番号
                        ' A DBNull column becomes an empty string, and the value is then trimmed
                        ' of surrounding spaces.
                        ls_Work2 = Trim(IIf(IsDBNull(lo_Header.Fields(lo_Structure.Fields("DB番号").ToString).Value), "", lo_Header.Fields(lo_Structure.Fields("DB番号").ToString).Value))
                        ' Shorter values are left-padded with zeros to サイズ, and longer ones are
                        ' cut to the first サイズ characters; a comma follows either way. With サイズ 6,
                        ' "0312" gives "000312," and "0312345678" gives "031234,".
                        If Len(ls_Work2) < lo_Structure.Fields("サイズ").Value Then
                            ls_Work2 = New String("0"c, lo_Structure.Fields("サイズ").Value - Len(ls_Work2)) & ls_Work2 & ","
                        Else
                            ls_Work2 = Left(ls_Work2, lo_Structure.Fields("サイズ").Value) & ","
                        End If
                        ls_Work1 = ls_Work1 & ls_Work2

                    Case Else

                End Select

                lo_Structure.MoveNext()
            Loop

            '  *** Write TextFile ***
            PrintLine(vrs_FileNo, ls_Work1)

            lo_Header.MoveNext()
        Loop

        ' Both recordsets and the connection are closed only after every data row has been
        ' written.
        lo_Header.Close()
        lo_Structure.Close()
        ln_Record.Close()

        ' Leaves before the error routine so a normal run keeps its 0 or 101 result.
        Exit Function

DB_Error_Rtn:
        ' 5999 replaces any 101 already set by a field error earlier in the run.
        pnfs_makeD_DBtoTXT = 5999

        ' Err.Number and Err.Description are added to the accumulated messages before the
        ' routine's own line.
        vrs_ErrMsg = vrs_ErrMsg & vbNewLine & "    " & _
                        "(エラー番号=" & Err.Number & ") " & Err.Description
        vrs_ErrMsg = vrs_ErrMsg & vbNewLine & _
                        "    makeD_DBtoTXT : システムエラー"
        TraceLog.ErrorLog(vgs_UserID, Err.Description)
        ' The connection is closed only if it was created before the error happened.
        If Not ln_Record Is Nothing Then ln_Record.Close()

    End Function


    '　機能　　：給賞/総振/法税ＨＴXT情報をＤBからTEXTFILEに作成する
    '
    '　備考　　：non
    '
    '　パラメタ：vrs_FileNo: IN: string: text file no
    '　　　　　　vrs_ErrMsg: OUT: string: Error Message
    '
    '　戻り値　：   0: 正　常
    '　　　　　　5999: ＤＢエラー
    Private Function pnfs_makeH_DBtoTXT(ByRef vru_Info As InfoDBTXT, _
                                        ByRef vrs_FileNo As Integer, _
                                        ByRef vrs_ErrMsg As String) As Integer

        Dim ls_HTable As String         'POnly Table
        Dim ls_STable As String         'POnly Table Structure
        Dim ln_Record As Database       'PDB Connector
        Dim lo_Header As Recordset      'PRecordset
        Dim lo_Structure As Recordset   'PRecordset
        Dim ls_Work1 As String          'PWork String Area
        Dim ls_Work2 As String          'PWork String Area
        Dim ln_Status As Integer        'PPCBank Status
        Dim ln_RtCode As Integer        'PReturn Code
        Dim wks_value As String         'PClient Name
        Dim wks_value1 As String         'PClient Name
        Dim ls_BunsyoTable As String        'PBunsyo Table
        Dim wko_Bunsyo As Recordset         'PRecordset
        Dim wkv_DB As Object

        Dim ln_fldLen As Integer, ln_pos As Integer
        Dim wkF As FTRLibrary.PCBank.FBWCommon.DB.Field

        Dim wkConnect As String


        ' Start and end trace entries surround the whole routine, including the error path.
        TraceLog.DebugLog(vgs_UserID, "開始")

        On Error GoTo DB_Error_Rtn

        ' Set default
        pnfs_makeH_DBtoTXT = 0

        '  *** Set Header Table ***
        Select Case vru_Info.Syubetu
            ' Types 11, 12, 21 and 91 all read 振込ＨＴTBL and differ only in the layout table.
            Case 11, 12
                ls_HTable = "振込ＨＴTBL"
                ls_BunsyoTable = "FL全銀給賞情報"
            Case 21  'そ
                ls_HTable = "振込ＨＴTBL"
                ls_BunsyoTable = "FL全銀総振情報"
            Case 86  '法税都
                ls_HTable = "法税ＨＴTBL"
                ls_BunsyoTable = "FL全銀法税都情報新"
            Case 87  '法税市
                ls_HTable = "法税ＨＴTBL"
                ls_BunsyoTable = "FL全銀法税市情報新"
            Case 91  '口振
                ls_HTable = "振込ＨＴTBL"
                ls_BunsyoTable = "FL全銀口振情報"
            Case 99  '個税
                ls_HTable = "個税ＨＴTBL"
                ls_BunsyoTable = "FL全銀個税情報"
        End Select

        'ACCESS接続文字列
        wkConnect = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vru_Info.DBName & _
                    ";Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"

        ' Set Connection
        ln_Record = New Database
        ln_Record.ConnectionString = wkConnect
        ln_Record.Open()

        '  *** Access Header Table ***
        ls_Work1 = "SELECT * From " & ls_HTable & _
                       " Where [ファイル識別番号] = " & vru_Info.DBfno

        ' No sort clause is added and the recordset is never advanced, so every field on the
        ' header line comes from the first row returned.
        lo_Header = ln_Record.Execute(ls_Work1)

        '  *** Access Structure Table ***
        ls_Work2 = "SELECT * From " & ls_BunsyoTable & _
                       " Where [種類] = 1" & _
                       " Order by [番号]"

        ' Layout rows of 種類 1 describe the header line.
        lo_Structure = ln_Record.Execute(ls_Work2)

        ' *** 編集・ＴＸＴファイルに書き込む ***

        ls_Work1 = ""
        ' A single pass over the layout produces exactly one line for the whole file.
        Do While Not lo_Structure.EOF

            Select Case lo_Structure.Fields("特殊").Value
                ' In the header layout, 特殊 6 is formatted exactly like 特殊 0.
                Case 0, 6
                    If lo_Structure.Fields("データ型").Value = "N" Then

                        'データ型Numeric
                        wkv_DB = lo_Header.Fields(lo_Structure.Fields("DB番号").ToString).Value
                        ln_fldLen = lo_Structure.Fields("サイズ").Value
                        ln_Status = pnfs_FormatN2(wkv_DB, ln_fldLen, ls_Work2)
                        lo_Structure.Fields("サイズ").Value = ln_fldLen
                        ln_RtCode = ln_Status
                        ls_Work1 = ls_Work1 & ls_Work2

                    ElseIf lo_Structure.Fields("データ型").Value = "C" Then

                        'データ型Characters
                        If vru_Info.TextType = 1 Then
                            '--- TEXTTYPE = RETAIN
                            wkv_DB = lo_Header.Fields(lo_Structure.Fields("DB番号").ToString).Value
                            ln_fldLen = lo_Structure.Fields("サイズ").Value
                            ln_pos = 1
                            ln_Status = pnfs_FormatC2R(wkv_DB, ln_fldLen, ln_pos, ls_Work2)
                            lo_Structure.Fields("サイズ").Value = ln_fldLen
                            ln_RtCode = ln_Status
                        Else
                            '--- TEXTTYPE = EBCDIC
                            wkv_DB = lo_Header.Fields(lo_Structure.Fields("DB番号").ToString).Value
                            ln_fldLen = lo_Structure.Fields("サイズ").Value
                            ln_pos = 1
                            ln_Status = pnfs_FormatC2E(wkv_DB, ln_fldLen, ln_pos, ls_Work2)
                            lo_Structure.Fields("サイズ").Value = ln_fldLen
                            ln_RtCode = ln_Status
                        End If

                        'キャラクタ型のデータを連結する
                        ls_Work1 = ls_Work1 & ls_Work2

                        ' A field error sets 101 and message 2219 but lets the rest of the header
                        ' line be built and written.
                        If ln_RtCode <> 0 Then
                            'データエラー
                            vrs_ErrMsg = vrs_ErrMsg & vbNewLine & MessageService.GetMsg(2219, CStr(lo_Structure.Fields("項目名").Value))
                            pnfs_makeH_DBtoTXT = 101

                        End If
                    End If

                Case 1
                    ' ***  Set '' volume ***
                    ls_Work1 = ls_Work1 & " "

                ' VB6 Format with "mmdd" reduces the date column to month and day, two digits
                ' each. For example, month 3 day 5 becomes "0305,".
                Case 2  '期日にコードを付与(yymmdd -> mmdd)
                    ls_Work1 = ls_Work1 & Microsoft.VisualBasic.Compatibility.VB6.Format(lo_Header.Fields(lo_Structure.Fields("DB番号").ToString).Value, "mmdd") & ","

                Case Else

            End Select

            lo_Structure.MoveNext()
        Loop

        ' The recordsets can be closed before printing because the line is already complete in
        ' ls_Work1.
        lo_Header.Close()
        lo_Structure.Close()

        '  *** Write TextFile ***
        PrintLine(vrs_FileNo, ls_Work1)

        ' The connection is closed only after the line has been written.
        ln_Record.Close()
        TraceLog.DebugLog(vgs_UserID, "終了")

        Exit Function

DB_Error_Rtn:
        ' The error routine closes whichever of the two recordsets and the connection were
        ' created, then returns 5999.
        pnfs_makeH_DBtoTXT = 5999

        vrs_ErrMsg = vrs_ErrMsg & vbNewLine & "    " & _
                        "(エラー番号=" & Err.Number & ") " & Err.Description
        vrs_ErrMsg = vrs_ErrMsg & vbNewLine & _
                        "    makeH_DBtoTXT : システムエラー"
        TraceLog.ErrorLog(vgs_UserID, Err.Description)
        If Not lo_Header Is Nothing Then lo_Header.Close()
        If Not lo_Structure Is Nothing Then lo_Structure.Close()
        If Not ln_Record Is Nothing Then ln_Record.Close()
        TraceLog.DebugLog(vgs_UserID, "終了")

    End Function


    '　機能　　：給賞/総振/法税ＥＴXT情報をＤBからTEXTFILEに作成する
    '
    '　備考　　：non
    '
    '　パラメタ：vrs_FileNo: IN: string: text file no
    '　　　　　　vrs_ErrMsg: OUT: string: Error Message
    '
    '　戻り値　：   0: 正　常
    '　　　　　　5999: ＤＢエラー
    Private Function pnfs_makeE_DBtoTXT(ByRef vru_Info As InfoDBTXT, _
                                        ByRef vrs_FileNo As Integer, _
                                        ByRef vrs_ErrMsg As String) As Integer

        Dim ls_HTable As String         'POnly Table
        Dim ls_STable As String         'POnly Table Structure
        Dim ln_Record As Database       'PDB Connector
        Dim lo_Header As Recordset      'PRecordset
        Dim lo_Structure As Recordset   'PRecordset
        Dim ls_Work1 As String          'PWork String Area
        Dim ls_Work2 As String          'PWork String Area
        Dim ln_Status As Integer        'PPCBank Status
        Dim ln_RtCode As Integer        'PReturn Code
        Dim wks_value As String         'PClient Name
        Dim wks_value1 As String         'PClient Name
        Dim ls_BunsyoTable As String        'PBunsyo Table
        Dim wko_Bunsyo As Recordset         'PRecordset
        Dim wkv_DB As Object

        Dim ln_fldLen As Integer, ln_pos As Integer
        Dim wkF As FTRLibrary.PCBank.FBWCommon.DB.Field

        Dim wkConnect As String


        ' Builds the end-record line in the same way as the header line, reading from the same
        ' header tables.
        TraceLog.DebugLog(vgs_UserID, "開始")

        On Error GoTo DB_Error_Rtn

        ' Set default
        pnfs_makeE_DBtoTXT = 0

        '  *** Set Header Table ***
        Select Case vru_Info.Syubetu
            ' Table selection is the same as in pnfs_makeH_DBtoTXT; only the 種類 of the layout rows
            ' differs.
            Case 11, 12
                ls_HTable = "振込ＨＴTBL"
                ls_BunsyoTable = "FL全銀給賞情報"
            Case 21  'そ
                ls_HTable = "振込ＨＴTBL"
                ls_BunsyoTable = "FL全銀総振情報"
            Case 86  '法税都
                ls_HTable = "法税ＨＴTBL"
                ls_BunsyoTable = "FL全銀法税都情報新"
            Case 87  '法税市
                ls_HTable = "法税ＨＴTBL"
                ls_BunsyoTable = "FL全銀法税市情報新"
            Case 91  '口振
                ls_HTable = "振込ＨＴTBL"
                ls_BunsyoTable = "FL全銀口振情報"
            Case 99  '個税
                ls_HTable = "個税ＨＴTBL"
                ls_BunsyoTable = "FL全銀個税情報"
        End Select

        'ACCESS接続文字列
        wkConnect = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vru_Info.DBName & _
                    ";Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"

        ' Set Connection
        ln_Record = New Database
        ln_Record.ConnectionString = wkConnect
        ln_Record.Open()

        '  *** Access Header Table ***
        ls_Work1 = "SELECT * From " & ls_HTable & _
                       " Where [ファイル識別番号] = " & vru_Info.DBfno

        ' Only the first row returned is used, because the recordset is never advanced.
        lo_Header = ln_Record.Execute(ls_Work1)

        '  *** Access Structure Table ***
        ls_Work2 = "SELECT * From " & ls_BunsyoTable & _
                       " Where [種類] = 4" & _
                       " Order by [番号]"

        ' Layout rows of 種類 4 describe the end line.
        lo_Structure = ln_Record.Execute(ls_Work2)

        ' *** 編集・ＴＸＴファイルに書き込む ***

        ls_Work1 = ""
        ' A single pass over the layout produces exactly one end line.
        Do While Not lo_Structure.EOF

            Select Case lo_Structure.Fields("特殊").Value
                Case 0
                    If lo_Structure.Fields("データ型").Value = "N" Then

                        'データ型Numeric
                        wkv_DB = lo_Header.Fields(lo_Structure.Fields("DB番号").ToString).Value
                        ln_fldLen = lo_Structure.Fields("サイズ").Value
                        ln_Status = pnfs_FormatN2(wkv_DB, ln_fldLen, ls_Work2)
                        lo_Structure.Fields("サイズ").Value = ln_fldLen
                        ln_RtCode = ln_Status
                        ls_Work1 = ls_Work1 & ls_Work2

                    ElseIf lo_Structure.Fields("データ型").Value = "C" Then

                        'データ型Characters
                        If vru_Info.TextType = 1 Then
                            '--- TEXTTYPE = RETAIN
                            wkv_DB = lo_Header.Fields(lo_Structure.Fields("DB番号").ToString).Value
                            ln_fldLen = lo_Structure.Fields("サイズ").Value
                            ln_pos = 1
                            ln_Status = pnfs_FormatC2R(wkv_DB, ln_fldLen, ln_pos, ls_Work2)
                            lo_Structure.Fields("サイズ").Value = ln_fldLen
                            ln_RtCode = ln_Status
                        Else
                            '--- TEXTTYPE = EBCDIC
                            wkv_DB = lo_Header.Fields(lo_Structure.Fields("DB番号").ToString).Value
                            ln_fldLen = lo_Structure.Fields("サイズ").Value
                            ln_pos = 1
                            ln_Status = pnfs_FormatC2E(wkv_DB, ln_fldLen, ln_pos, ls_Work2)
                            lo_Structure.Fields("サイズ").Value = ln_fldLen
                            ln_RtCode = ln_Status
                        End If

                        'キャラクタ型のデータを連結する
                        ls_Work1 = ls_Work1 & ls_Work2

                        ' A bad character field adds message 2219 and sets 101, and the line is
                        ' still completed.
                        If ln_RtCode <> 0 Then
                            'データエラー
                            vrs_ErrMsg = vrs_ErrMsg & vbNewLine & MessageService.GetMsg(2219, CStr(lo_Structure.Fields("項目名").Value))
                            pnfs_makeE_DBtoTXT = 101

                        End If
                    End If

                Case 1
                    ' ***  Set '' volume ***
                    ls_Work1 = ls_Work1 & " "

                ' 特殊 3 appends the fixed text "9," without reading the database.
                Case 3
                    ' ***　合計行
                    ls_Work1 = ls_Work1 & "9,"

                Case Else

            End Select

            lo_Structure.MoveNext()
        Loop

        ' Closing the recordsets first is fine because the text is already assembled.
        lo_Header.Close()
        lo_Structure.Close()

        '  *** Write TextFile ***
        PrintLine(vrs_FileNo, ls_Work1)

        ln_Record.Close()
        TraceLog.DebugLog(vgs_UserID, "終了")

        Exit Function

DB_Error_Rtn:
        ' Any runtime error gives 5999 after whatever was opened is closed.
        pnfs_makeE_DBtoTXT = 5999

        vrs_ErrMsg = vrs_ErrMsg & vbNewLine & "    " & _
                        "(エラー番号=" & Err.Number & ") " & Err.Description
        vrs_ErrMsg = vrs_ErrMsg & vbNewLine & _
                        "    makeE_DBtoTXT : システムエラー"
        TraceLog.ErrorLog(vgs_UserID, Err.Description)
        If Not lo_Header Is Nothing Then lo_Header.Close()
        If Not lo_Structure Is Nothing Then lo_Structure.Close()
        If Not ln_Record Is Nothing Then ln_Record.Close()
        TraceLog.DebugLog(vgs_UserID, "終了")

    End Function


    '　機能　　：総振/法税　全銀協種別情報が登録されているかチェックする。
    '
    '　備考　　：non
    '
    '　パラメタ：RU_Info: OUT: FlzDBZENtyp: 全銀協種別情報構造体
    '　　　　　　vrs_ErrMsg: OUT: string: Error Message
    '
    '　戻り値　：   0: 正　常
    '　　　　　　5004: データエラー(ファイルが有りません)
    '　　　　　　5005: 処理区分エラー
    '　　　　　　5999: ＤＢエラー
    Public Function pffs_GetZENGINinfo(ByRef vru_Info As InfoDBZEN, _
                                       ByRef vrs_ErrMsg As String) _
                                       As Integer

        ' Only passes on a nonzero result from pnfs_CheckZENinfo; the fields of vru_Info are
        ' filled by that call.
        TraceLog.DebugLog(vgs_UserID, "開始")

        ' Set default
        pffs_GetZENGINinfo = 0

        '  *** Check ZENGIN Type Info ***
        Dim ln_RtCode As Integer
        ' The messages written by the check stay appended to vrs_ErrMsg for the caller.
        ln_RtCode = pnfs_CheckZENinfo(vru_Info, vrs_ErrMsg)

        ' 0 stays as the result; any nonzero code (5004, 5005, 5999) is returned unchanged.
        If ln_RtCode <> 0 Then
            'データが不整合
            pffs_GetZENGINinfo = ln_RtCode
        End If

        TraceLog.DebugLog(vgs_UserID, "終了")

    End Function


    '****************************************************************
    '　機能　　：総振/法税　全銀協種別ファイルが存在するか、内容が
    '　　　　　　整合するかチェックする。
    '
    '　備考　　：non
    '
    '　パラメタ：vru_ZENNO_Info_Rec: OUT: FlzDBZENtyp: 全銀協種別情報構造体
    '　　　　　　vrs_ErrMsg: OUT: string: Error Message
    '
    '　戻り値　：   0: 正　常
    '　　　　　　5004: データエラー(ファイルが有りません)
    '　　　　　　5005: 処理区分エラー
    '　　　　　　5999: ＤＢエラー
    '****************************************************************
    Private Function pnfs_CheckZENinfo(ByRef vru_Info As InfoDBZEN, _
                                       ByRef vrs_ErrMsg As String) _
                                       As Integer

        ' Reads only the first five characters of vru_Info.FileName. It returns 5004 for a short
        ' file or a bad first character, 5005 for an unknown type code, and 5999 for runtime
        ' errors.
        TraceLog.DebugLog(vgs_UserID, "開始")

        Dim ln_Tfn, i As Integer
        Dim ls_Zentype As String
        ' The fixed length of 5 makes FileGet read exactly five characters from the start of the
        ' file.
        Dim ls_VALUE As New Microsoft.VisualBasic.Compatibility.VB6.FixedLengthString(5)

        On Error GoTo ERR_RTN

        ' *** Set Default Value ***
        pnfs_CheckZENinfo = 0

        ' *** TextFile Open ***
        ln_Tfn = FreeFile()
        ' The file is opened read-only in binary mode, so LOF gives its byte length.
        FileOpen(ln_Tfn, vru_Info.FileName, OpenMode.Binary, _
                                             OpenAccess.Read)
        ' *** ７．検証 ***
        If LOF(ln_Tfn) < 333 Then '全銀協レコードサイズ=166*2　+
            '改行コード(ﾊﾟｿｺﾝのみ)=2
            vrs_ErrMsg = vrs_ErrMsg & vbNewLine & MessageService.GetMsg(1085, "")
            ' Files under 333 bytes are rejected before anything is read, with message 1085, and
            ' the file is closed before returning.
            pnfs_CheckZENinfo = 5004
            FileClose(ln_Tfn)

            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Function
        End If

        ' *** TextFile Read ***
        FileGet(ln_Tfn, ls_VALUE.Value, -1, False)

        ' * TextType * 1 text
        ls_Zentype = Microsoft.VisualBasic.Left(ls_VALUE.Value, 1)
        ' A first character other than "1" sets 5004 and message 2197 but does not stop the check.
        ' The type code is still examined and vru_Info may still be filled.
        If ls_Zentype <> "1" Then
            vrs_ErrMsg = vrs_ErrMsg & vbNewLine & MessageService.GetMsg(2197, "")
            pnfs_CheckZENinfo = 5004
        End If

        ' * DataType * 2-3 byte code
        ls_Zentype = AnsiMidB(ls_VALUE.Value, 2, 2)
        ' AnsiMidB takes bytes 2 and 3 of the ANSI form. Only 11, 12, 21, 76, 77, 91 and 99 are
        ' accepted, and the check does not touch vru_Info otherwise.
        If ls_Zentype <> "11" And _
           ls_Zentype <> "12" And _
           ls_Zentype <> "21" And _
           ls_Zentype <> "76" And _
           ls_Zentype <> "77" And _
           ls_Zentype <> "91" And _
           ls_Zentype <> "99" Then
            'エラー
            pnfs_CheckZENinfo = 5005
            ' 5005 here replaces a 5004 set by the first-character check.
            vrs_ErrMsg = vrs_ErrMsg & vbNewLine & MessageService.GetMsg(2171, "")
        Else
            '法税の総振区分
            If ls_Zentype = "76" Then
                ' 76
                If Microsoft.VisualBasic.Right(ls_VALUE.Value, 1) = "1" Then
                    ' For code 76, the fifth character selects the type: "1" gives 76 and "2"
                    ' gives 77.
                    vru_Info.Syubetu = 76  '法税都
                ElseIf Microsoft.VisualBasic.Right(ls_VALUE.Value, 1) = "2" Then
                    vru_Info.Syubetu = 77  '法税市
                Else
                    'エラー
                    pnfs_CheckZENinfo = 5005
                    ' Any other fifth character returns 5005 with message 1086, leaving RecSize
                    ' and the flags unset.
                    vrs_ErrMsg = vrs_ErrMsg & vbNewLine & MessageService.GetMsg(1086, "")
                    FileClose(ln_Tfn)

                    TraceLog.DebugLog(vgs_UserID, "終了")
                    Exit Function
                End If
            ElseIf ls_Zentype = "77" Then
                If Microsoft.VisualBasic.Right(ls_VALUE.Value, 1) = "1" Then
                    ' For code 77, the fifth character maps to 86 or 87, the values the text
                    ' writers handle. For example, "17701" gives Syubetu 86.
                    vru_Info.Syubetu = 86  '法税都
                ElseIf Microsoft.VisualBasic.Right(ls_VALUE.Value, 1) = "2" Then
                    vru_Info.Syubetu = 87  '法税市
                Else
                    'エラー
                    pnfs_CheckZENinfo = 5005
                    vrs_ErrMsg = vrs_ErrMsg & vbNewLine & MessageService.GetMsg(1086, "")
                    FileClose(ln_Tfn)

                    TraceLog.DebugLog(vgs_UserID, "終了")
                    Exit Function
                End If
            Else
                ' The remaining codes are used as numbers directly, so "91" becomes 91.
                vru_Info.Syubetu = Val(ls_Zentype)
            End If
            ' The record length comes from pffs_GetRecLen for the chosen type with 1 as its second
            ' argument, and both flags are set to 1 for every accepted type.
            vru_Info.RecSize = pffs_GetRecLen(vru_Info.Syubetu, 1)
            vru_Info.flgCRLF = 1
            vru_Info.flgEOF = 1
        End If
        ' The file is closed on every normal exit path before returning.
        FileClose(ln_Tfn)

        TraceLog.DebugLog(vgs_UserID, "終了")
        Exit Function

ERR_RTN:
        ' A runtime error returns 5999, adds Err details to vrs_ErrMsg, and closes the file
        ' number.
        pnfs_CheckZENinfo = 5999
        vrs_ErrMsg = vrs_ErrMsg & vbNewLine & "    " & _
                        "(エラー番号=" & Err.Number & ") " & Err.Description
        vrs_ErrMsg = vrs_ErrMsg & vbNewLine & _
                        "    pnfs_CheckZENinfo : システムエラー"
        FileClose(ln_Tfn)
        TraceLog.ErrorLog(vgs_UserID, Err.Description)
        TraceLog.DebugLog(vgs_UserID, "終了")

    End Function

End Module
