' Builds one new row in 法税ＨＴTBL from an array of text items, driven by a layout table in the same
' Access database that maps each item position to a target column and a conversion. Each function
' opens the database named in vru_Info.DBName and appends a row, reading its ファイル識別番号 into
' vru_Info.DBfno. It then walks the layout rows where 種類 = 1 in 番号 order, converting one item per
' row, fills fixed columns, runs pnfs_GetKakunin2 on the pending row and saves it. The three
' functions differ in the layout table they read and the fixed columns they set. Each returns 0,
' 5010 when the check fails, or 5999 on a runtime error, appending text to vrs_ErrMsg.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Imports FTRLibrary.PCBank.FBWCommon
Imports PCBank.FBWCommon

Partial Module CDZ_FLC
    '********************************************************************************
    'Module/Function Name : pnfs_makeH_TXTtoDB76
    '
    '       Parameters    : IN
    '                       OUT
    '
    '       Function Value: 正常終了(0)  ｴﾗｰ(0以外)
    '
    '          Outline    : 法税ＨＴTBL〜法税都情報への転送
    '
    '          Notes      : なし
    '********************************************************************************
    Private Function pnfs_makeH_TXTtoDB76(ByRef vru_Info As InfoDBTXT, ByRef vrs_Koumoku() As String, ByRef vrs_maxIndex As Integer, ByRef vrs_ErrMsg As String) As Integer

        ' Every step from opening the connection to closing it is covered, so a failure anywhere
        ' from here on ends in the handler below.
        On Error GoTo ErrorHandler

        ' Stays 0 unless the check sets 5010 or the handler sets 5999.
        pnfs_makeH_TXTtoDB76 = 0

        Dim wrc_DB As DB.Database
        Dim writeDB As DB.Recordset
        Dim writeDBKankeku As DB.Recordset
        Dim writeDBName As String = "法税ＨＴTBL"
        Dim readDBName As String = "FL全銀法税都情報"

        Dim wCd As String
        Dim wDate As Object
        Dim wData As Object
        Dim wtmp2 As Integer
        Dim WorkDataStartIndex As Integer

        Dim dbConnStr As String

        ' The database path comes from vru_Info.DBName; the same path is passed again to
        ' pnfs_GetSyubetumei and pnfs_GetKakunin2, which receive the path rather than this
        ' connection.
        dbConnStr = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vru_Info.DBName & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"

        wrc_DB = New DB.Database
        wrc_DB.ConnectionString = dbConnStr
        wrc_DB.Open()

        '法税ＨＴTBL
        writeDBName = "SELECT * From " & writeDBName
        ' Opened over the whole table so that a row can be appended; no existing row is read.
        writeDB = wrc_DB.Execute(writeDBName)

        '法税都情報
        readDBName = "SELECT * From " & readDBName & " Where [種類] = 1 Order by [番号]"
        ' The 番号 ordering fixes the mapping from layout rows to items: the first row returned
        ' reads vrs_Koumoku(1), the second vrs_Koumoku(2), and so on, so element 0 of the array is
        ' never used.
        writeDBKankeku = wrc_DB.Execute(readDBName)

        '法税ＨＴTBL
        writeDB.AddNew(False)
        'ファイルID
        vru_Info.DBfno = writeDB.Fields("ファイル識別番号").Value

        ' Kept in step with the layout cursor, one item position per layout row.
        WorkDataStartIndex = 1
        Do Until writeDBKankeku.EOF

            ' 特殊DB picks the conversion. Rows with any value other than 0, 2 or 6 write nothing,
            ' yet still use up an item position, because the index is advanced after the Select.
            Select Case writeDBKankeku.Fields("特殊DB").Value
                Case 0
                    ' Only データ型DB values N and C are handled; any other value leaves the column
                    ' unassigned.
                    If writeDBKankeku.Fields("データ型DB").Value = "N" Then
                        '数値
                        If WorkDataStartIndex > vrs_maxIndex Then
                            ' Items past vrs_maxIndex count as 0. Val takes the leading number of
                            ' the text, so "123" gives 123, "12ab" gives 12 and "" gives 0.
                            wData = 0
                        Else
                            wData = vrs_Koumoku(WorkDataStartIndex)
                        End If
                        writeDB.Fields(writeDBKankeku.Fields("DB番号").ToString()).Value = Val(wData)
                    ElseIf writeDBKankeku.Fields("データ型DB").Value = "C" Then
                        '文字列
                        If WorkDataStartIndex > vrs_maxIndex Then
                            ' A missing string item writes Nothing to the column instead of
                            ' calling pnfs_FormatC4.
                            wData = Nothing
                        Else
                            ' pnfs_FormatC4 is given the layout's サイズ and leaves its result in
                            ' wData, which is then written as it stands.
                            wtmp2 = pnfs_FormatC4(vrs_Koumoku(WorkDataStartIndex), writeDBKankeku.Fields("サイズ").Value, wData)
                        End If
                        writeDB.Fields(writeDBKankeku.Fields("DB番号").ToString()).Value = wData
                    Else

                    End If
                Case 2
                    ' Date items carry month and day only; the year is taken from the clock. For
                    ' item "315", Val gives 315, the format gives "0315", and wDate becomes the
                    ' current year followed by "/03/15". A value such as "1345" yields month 13,
                    ' so CDate raises an error and the handler reports this layout row. Unlike
                    ' case 0, this case and case 6 read the item without checking vrs_maxIndex.
                    wCd = VB6.Format(Val(vrs_Koumoku(WorkDataStartIndex)), "0000")
                    wDate = CStr(Year(Now)) & "/" & Left$(wCd, 2) & "/" & Right$(wCd, 2)
                    writeDB.Fields(writeDBKankeku.Fields("DB番号").ToString()).Value = CDate(wDate)
                Case 6
                    ' pnfs_FormatN receives the numeric value of the item and the layout's サイズ and
                    ' leaves text in wCd; the column gets that text, not a number.
                    wtmp2 = pnfs_FormatN(Val(vrs_Koumoku(WorkDataStartIndex)), writeDBKankeku.Fields("サイズ").Value, wCd)
                    writeDB.Fields(writeDBKankeku.Fields("DB番号").ToString()).Value = wCd
                Case Else

            End Select

            ' Moving the cursor and the index together keeps each following layout row paired with
            ' the next item.
            writeDBKankeku.MoveNext()
            WorkDataStartIndex = WorkDataStartIndex + 1

        Loop
        ' Closed and cleared before the check, so the handler may read it only while it is still
        ' set.
        writeDBKankeku.Close()
        writeDBKankeku = Nothing

        ' The columns from here on do not depend on the input items; 新種別コード is written as 77 by
        ' this function whatever the input.
        writeDB.Fields("新種別コード").Value = 77
        '退職年金サイン
        writeDB.Fields("退職年金サイン").Value = " "
        '種別名
        writeDB.Fields("種別名").Value = pnfs_GetSyubetumei(vru_Info.DBName, vru_Info.Syubetu)
        'ファイル内容
        writeDB.Fields("ファイル内容").Value = Nothing
        '作成者
        writeDB.Fields("作成者").Value = Nothing
        '作成日
        writeDB.Fields("作成日").Value = Now()

        ' The check runs on the pending, unsaved row, so it sees the item columns and the fixed
        ' columns above, but not 処理状態 or anything assigned after this call.
        wtmp2 = pnfs_GetKakunin2(vru_Info.DBName, vru_Info.Syubetu, writeDB, vrs_ErrMsg)
        If wtmp2 <> 0 Then
            vrs_ErrMsg = vrs_ErrMsg & vbNewLine & MessageService.GetMsg(2176, "")
            ' A failed check only changes the return value and the message; the row is still
            ' completed and stored below with 処理状態 = 1.
            pnfs_makeH_TXTtoDB76 = 5010
        End If

        '処理状態
        writeDB.Fields("処理状態").Value = 1

        '貴社名漢字 	
        writeDB.Fields("貴社名漢字").Value = Nothing
        '貴社所在地上段漢字
        writeDB.Fields("貴社所在地上段漢字").Value = Nothing
        'データ送信件数
        writeDB.Fields("データ送信件数").Value = Nothing
        '法市法人税割額
        writeDB.Fields("法市法人税割額").Value = 0
        '法市均等割額
        writeDB.Fields("法市均等割額").Value = 0
        '法市延滞金
        writeDB.Fields("法市延滞金").Value = 0
        '法市督促手数料
        writeDB.Fields("法市督促手数料").Value = 0
        '法市合計税額
        writeDB.Fields("法市合計税額").Value = 0
        'ソート順
        writeDB.Fields("ソート順").Value = 0
        ' The appended row is stored by this Update, after every column has been assigned.
        writeDB.Update()
        writeDB.Close()
        ' The handler also calls pnfs_CloseDBObj, so both exits release wrc_DB.
        pnfs_CloseDBObj(wrc_DB)

        Exit Function

ErrorHandler:
        ' Any error returns 5999, also one raised after a failed check. Once the layout recordset
        ' is closed, the position message that would read it is skipped.
        pnfs_makeH_TXTtoDB76 = 5999
        ' writeDBKankeku is Nothing both before the layout query returns and after the loop has
        ' finished, so the position detail appears only for errors raised while the layout
        ' recordset is open.
        If writeDBKankeku Is Nothing Then
            vrs_ErrMsg = vrs_ErrMsg & vbNewLine & "*エラー  " & Err.Description
        Else
            ' For a current layout row with 開始位置 5 and サイズ 12, the message reads
            ' "(開始位置=005,サイズ=012)" followed by the row's 項目名 and the error text.
            vrs_ErrMsg = vrs_ErrMsg & vbNewLine & "*エラー  (開始位置=" & VB6.Format(writeDBKankeku.Fields("開始位置").Value, "000") & _
            ",サイズ=" & VB6.Format(writeDBKankeku.Fields("サイズ").Value, "000") & ")  " & _
                         writeDBKankeku.Fields("項目名").Value & " : " & Err.Description
            writeDBKankeku.Close()
        End If

        ' The target recordset is closed only if its query had returned; an error while opening
        ' the connection leaves it Nothing.
        If writeDB IsNot Nothing Then writeDB.Close()

        ' The error text is also logged under vgs_UserID before the connection is closed.
        Call TraceLog.ErrorLog(vgs_UserID, Err.Description)
        pnfs_CloseDBObj(wrc_DB)
    End Function

    '********************************************************************************
    'Module/Function Name : pnfs_makeH_TXTtoDB86
    '
    '       Parameters    : IN
    '                       OUT
    '
    '       Function Value: 正常終了(0)  ｴﾗｰ(0以外)
    '
    '          Outline    : 法税ＨＴTBL〜法税都情報新への転送
    '
    '          Notes      : なし
    '********************************************************************************
    Private Function pnfs_makeH_TXTtoDB86(ByRef vru_Info As InfoDBTXT, ByRef vrs_Koumoku() As String, ByRef vrs_maxIndex As Integer, ByRef vrs_ErrMsg As String) As Integer

        ' Same flow as pnfs_makeH_TXTtoDB76, with the layout read from FL全銀法税都情報新 and one extra
        ' rule for layout row 15.
        On Error GoTo ErrorHandler

        pnfs_makeH_TXTtoDB86 = 0

        Dim wrc_DB As DB.Database
        Dim writeDB As DB.Recordset
        Dim writeDBKankeku As DB.Recordset
        Dim writeDBName As String = "法税ＨＴTBL"
        Dim readDBName As String = "FL全銀法税都情報新"

        Dim wCd As String
        Dim wDate As Object
        Dim wData As Object
        Dim wtmp2 As Integer
        Dim WorkDataStartIndex As Integer

        Dim dbConnStr As String

        dbConnStr = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vru_Info.DBName & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"

        wrc_DB = New DB.Database
        wrc_DB.ConnectionString = dbConnStr
        wrc_DB.Open()

        '法税ＨＴTBL
        writeDBName = "SELECT * From " & writeDBName
        writeDB = wrc_DB.Execute(writeDBName)

        '法税都情報
        readDBName = "SELECT * From " & readDBName & " Where [種類] = 1 Order by [番号]"
        ' As in pnfs_makeH_TXTtoDB76, position k of the item array feeds the k-th layout row
        ' returned.
        writeDBKankeku = wrc_DB.Execute(readDBName)

        '法税ＨＴTBL
        writeDB.AddNew(False)
        'ファイルID
        vru_Info.DBfno = writeDB.Fields("ファイル識別番号").Value

        WorkDataStartIndex = 1
        Do Until writeDBKankeku.EOF

            Select Case writeDBKankeku.Fields("特殊DB").Value
                Case 0

                    If writeDBKankeku.Fields("データ型DB").Value = "N" Then
                        '数値
                        If WorkDataStartIndex > vrs_maxIndex Then
                            wData = 0
                        Else
                            wData = vrs_Koumoku(WorkDataStartIndex)
                        End If
                        writeDB.Fields(writeDBKankeku.Fields("DB番号").ToString()).Value = Val(wData)
                    ElseIf writeDBKankeku.Fields("データ型DB").Value = "C" Then
                        '文字列
                        If WorkDataStartIndex > vrs_maxIndex Then
                            wData = Nothing
                        Else
                            wtmp2 = pnfs_FormatC4(vrs_Koumoku(WorkDataStartIndex), writeDBKankeku.Fields("サイズ").Value, wData)
                        End If

                        'ここはＳＴＡＲＴフラグが"1"のときのみデータ設定。それ以外はスペース。
                        If writeDBKankeku.Fields("番号").Value = 15 Then
                            If IsDBNull(wData) Or wData <> "1" Then
                                wData = " "
                            End If
                        End If
                        writeDB.Fields(writeDBKankeku.Fields("DB番号").ToString()).Value = wData
                    Else

                    End If
                Case 2
                    wCd = VB6.Format(Val(vrs_Koumoku(WorkDataStartIndex)), "0000")
                    ' Same month-day rule as in pnfs_makeH_TXTtoDB76: "1231" becomes the current
                    ' year followed by "/12/31".
                    wDate = CStr(Year(Now)) & "/" & Left$(wCd, 2) & "/" & Right$(wCd, 2)
                    writeDB.Fields(writeDBKankeku.Fields("DB番号").ToString()).Value = CDate(wDate)
                Case 6
                    wtmp2 = pnfs_FormatN(Val(vrs_Koumoku(WorkDataStartIndex)), writeDBKankeku.Fields("サイズ").Value, wCd)
                    writeDB.Fields(writeDBKankeku.Fields("DB番号").ToString()).Value = wCd
                Case Else

            End Select

            writeDBKankeku.MoveNext()
            WorkDataStartIndex = WorkDataStartIndex + 1

        Loop
        writeDBKankeku.Close()
        writeDBKankeku = Nothing

        '種別コード
        writeDB.Fields("種別コード").Value = 76
        '新種別コード
        writeDB.Fields("新種別コード").Value = 77
        '種別名
        writeDB.Fields("種別名").Value = pnfs_GetSyubetumei(vru_Info.DBName, vru_Info.Syubetu)
        'ファイル内容
        writeDB.Fields("ファイル内容").Value = Nothing
        '作成者
        writeDB.Fields("作成者").Value = Nothing
        '作成日
        writeDB.Fields("作成日").Value = Now()

        wtmp2 = pnfs_GetKakunin2(vru_Info.DBName, vru_Info.Syubetu, writeDB, vrs_ErrMsg)
        ' As in pnfs_makeH_TXTtoDB76, a failed check yields 5010 but the row is still stored.
        If wtmp2 <> 0 Then
            vrs_ErrMsg = vrs_ErrMsg & vbNewLine & MessageService.GetMsg(2176, "")
            pnfs_makeH_TXTtoDB86 = 5010
        End If
        '処理状態
        writeDB.Fields("処理状態").Value = 1

        '貴社名漢字 		
        writeDB.Fields("貴社名漢字").Value = Nothing
        '貴社所在地上段漢字
        writeDB.Fields("貴社所在地上段漢字").Value = Nothing
        'データ送信件数
        writeDB.Fields("データ送信件数").Value = Nothing
        '法市法人税割額
        writeDB.Fields("法市法人税割額").Value = 0
        '法市均等割額
        writeDB.Fields("法市均等割額").Value = 0
        '法市延滞金 		
        writeDB.Fields("法市延滞金").Value = 0
        '法市督促手数料 		
        writeDB.Fields("法市督促手数料").Value = 0
        '法市合計税額 		
        writeDB.Fields("法市合計税額").Value = 0

        'ソート順
        writeDB.Fields("ソート順").Value = 0

        ' Stores the appended row once all columns are assigned.
        writeDB.Update()
        writeDB.Close()
        pnfs_CloseDBObj(wrc_DB)

        Exit Function

ErrorHandler:
        ' As above: any error returns 5999, and a closed layout recordset is not read here.
        pnfs_makeH_TXTtoDB86 = 5999
        ' Same split as in pnfs_makeH_TXTtoDB76: the position detail appears only while the layout
        ' recordset is still open.
        If writeDBKankeku Is Nothing Then
            vrs_ErrMsg = vrs_ErrMsg & vbNewLine & "*エラー  " & Err.Description
        Else
            vrs_ErrMsg = vrs_ErrMsg & vbNewLine & "*エラー  (開始位置=" & VB6.Format(writeDBKankeku.Fields("開始位置").Value, "000") & _
            ",サイズ=" & VB6.Format(writeDBKankeku.Fields("サイズ").Value, "000") & ")  " & _
                         writeDBKankeku.Fields("項目名").Value & " : " & Err.Description
            writeDBKankeku.Close()
        End If

        If writeDB IsNot Nothing Then writeDB.Close()

        Call TraceLog.ErrorLog(vgs_UserID, Err.Description)
        pnfs_CloseDBObj(wrc_DB)
    End Function

    '********************************************************************************
    'Module/Function Name : pnfs_makeH_TXTtoDB77
    '
    '       Parameters    : IN
    '                       OUT
    '
    '       Function Value: 正常終了(0)  ｴﾗｰ(0以外)
    '
    '          Outline    : 法税ＨＴTBL〜法税市情報への転送
    '
    '          Notes      : なし
    '********************************************************************************
    Private Function pnfs_makeH_TXTtoDB77(ByRef vru_Info As InfoDBTXT, ByRef vrs_Koumoku() As String, ByRef vrs_maxIndex As Integer, ByRef vrs_ErrMsg As String) As Integer

        ' Same flow as pnfs_makeH_TXTtoDB76, with the layout read from FL全銀法税市情報 and a different
        ' set of zeroed amount columns.
        On Error GoTo ErrorHandler

        pnfs_makeH_TXTtoDB77 = 0

        Dim wrc_DB As DB.Database
        Dim writeDB As DB.Recordset
        Dim writeDBKankeku As DB.Recordset
        Dim writeDBName As String = "法税ＨＴTBL"
        Dim readDBName As String = "FL全銀法税市情報"

        Dim wCd As String
        Dim wDate As Object
        Dim wData As Object
        Dim wtmp2 As Integer
        Dim WorkDataStartIndex As Integer

        Dim dbConnStr As String

        dbConnStr = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vru_Info.DBName & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"

        wrc_DB = New DB.Database
        wrc_DB.ConnectionString = dbConnStr
        wrc_DB.Open()

        '法税ＨＴTBL
        writeDBName = "SELECT * From " & writeDBName
        writeDB = wrc_DB.Execute(writeDBName)

        '法税市情報
        readDBName = "SELECT * From " & readDBName & " Where [種類] = 1 Order by [番号]"
        ' Item mapping follows 番号 order as in the other two functions.
        writeDBKankeku = wrc_DB.Execute(readDBName)

        '法税ＨＴTBL
        writeDB.AddNew(False)
        'ファイルID
        vru_Info.DBfno = writeDB.Fields("ファイル識別番号").Value

        WorkDataStartIndex = 1
        Do Until writeDBKankeku.EOF

            Select Case writeDBKankeku.Fields("特殊DB").Value
                Case 0
                    If writeDBKankeku.Fields("データ型DB").Value = "N" Then
                        '数値
                        If WorkDataStartIndex > vrs_maxIndex Then
                            wData = 0
                        Else
                            wData = vrs_Koumoku(WorkDataStartIndex)
                        End If
                        writeDB.Fields(writeDBKankeku.Fields("DB番号").ToString()).Value = Val(wData)
                    ElseIf writeDBKankeku.Fields("データ型DB").Value = "C" Then
                        '文字列
                        If WorkDataStartIndex > vrs_maxIndex Then
                            wData = Nothing
                        Else
                            wtmp2 = pnfs_FormatC4(vrs_Koumoku(WorkDataStartIndex), writeDBKankeku.Fields("サイズ").Value, wData)
                        End If
                        writeDB.Fields(writeDBKankeku.Fields("DB番号").ToString()).Value = wData
                    Else

                    End If
                Case 2
                    wCd = VB6.Format(Val(vrs_Koumoku(WorkDataStartIndex)), "0000")
                    wDate = CStr(Year(Now)) & "/" & Left$(wCd, 2) & "/" & Right$(wCd, 2)
                    ' Month and day come from the item and the year from the clock, so "0701"
                    ' gives the current year followed by "/07/01".
                    writeDB.Fields(writeDBKankeku.Fields("DB番号").ToString()).Value = CDate(wDate)
                Case 6
                    wtmp2 = pnfs_FormatN(Val(vrs_Koumoku(WorkDataStartIndex)), writeDBKankeku.Fields("サイズ").Value, wCd)
                    writeDB.Fields(writeDBKankeku.Fields("DB番号").ToString()).Value = wCd
                Case Else

            End Select

            writeDBKankeku.MoveNext()
            WorkDataStartIndex = WorkDataStartIndex + 1

        Loop
        writeDBKankeku.Close()
        writeDBKankeku = Nothing

        ' 新種別コード is written as 77 here too, the same value as in pnfs_makeH_TXTtoDB76.
        writeDB.Fields("新種別コード").Value = 77
        '退職年金サイン
        writeDB.Fields("退職年金サイン").Value = " "
        '種別名
        writeDB.Fields("種別名").Value = pnfs_GetSyubetumei(vru_Info.DBName, vru_Info.Syubetu)
        'ファイル内容
        writeDB.Fields("ファイル内容").Value = Nothing
        '作成者
        writeDB.Fields("作成者").Value = Nothing
        '作成日
        writeDB.Fields("作成日").Value = Now()

        ' As in the other functions, the check sees the row before 処理状態 and the amount columns
        ' below are assigned.
        wtmp2 = pnfs_GetKakunin2(vru_Info.DBName, vru_Info.Syubetu, writeDB, vrs_ErrMsg)
        If wtmp2 <> 0 Then
            vrs_ErrMsg = vrs_ErrMsg & vbNewLine & MessageService.GetMsg(2176, "")
            ' A failed check still lets the row be completed and stored.
            pnfs_makeH_TXTtoDB77 = 5010
        End If

        '処理状態
        writeDB.Fields("処理状態").Value = 1

        '貴社名漢字 	
        writeDB.Fields("貴社名漢字").Value = Nothing
        '貴社所在地上段漢字
        writeDB.Fields("貴社所在地上段漢字").Value = Nothing
        'データ送信件数
        writeDB.Fields("データ送信件数").Value = 0

        '法都法人税割額
        writeDB.Fields("法都法人税割額").Value = 0
        '法都均等割額
        writeDB.Fields("法都均等割額").Value = 0
        '法都延滞金
        writeDB.Fields("法都延滞金").Value = 0
        '法都計
        writeDB.Fields("法都計").Value = 0

        '法事所得割額
        writeDB.Fields("法事所得割額").Value = 0
        '法事付加価値割額
        writeDB.Fields("法事付加価値割額").Value = 0
        '法事資本割額
        writeDB.Fields("法事資本割額").Value = 0
        '法事収入割額
        writeDB.Fields("法事収入割額").Value = 0
        '法事延滞金
        writeDB.Fields("法事延滞金").Value = 0
        '法事過小申告加算金
        writeDB.Fields("法事過小申告加算金").Value = 0
        '法事不申告加算金
        writeDB.Fields("法事不申告加算金").Value = 0
        '法事重加算金
        writeDB.Fields("法事重加算金").Value = 0
        '法事計
        writeDB.Fields("法事計").Value = 0

        '合計金額
        writeDB.Fields("合計金額").Value = 0

        'ソート順
        writeDB.Fields("ソート順").Value = 0
        ' Unlike the other two functions, this one stores 0 rather than Nothing in データ送信件数 and
        ' zeroes the 法都 and 法事 amounts and 合計金額 instead of the 法市 amounts.
        writeDB.Update()
        writeDB.Close()
        pnfs_CloseDBObj(wrc_DB)

        Exit Function

ErrorHandler:
        ' As above: any error returns 5999, and a closed layout recordset is not read here.
        pnfs_makeH_TXTtoDB77 = 5999
        ' Same handler logic as pnfs_makeH_TXTtoDB76, including the position detail only while the
        ' layout recordset is open.
        If writeDBKankeku Is Nothing Then
            vrs_ErrMsg = vrs_ErrMsg & vbNewLine & "*エラー  " & Err.Description
        Else
            vrs_ErrMsg = vrs_ErrMsg & vbNewLine & "*エラー  (開始位置=" & VB6.Format(writeDBKankeku.Fields("開始位置").Value, "000") & _
            ",サイズ=" & VB6.Format(writeDBKankeku.Fields("サイズ").Value, "000") & ")  " & _
                         writeDBKankeku.Fields("項目名").Value & " : " & Err.Description
            writeDBKankeku.Close()
        End If

        If writeDB IsNot Nothing Then writeDB.Close()

        Call TraceLog.ErrorLog(vgs_UserID, Err.Description)
        pnfs_CloseDBObj(wrc_DB)
    End Function
End Module
