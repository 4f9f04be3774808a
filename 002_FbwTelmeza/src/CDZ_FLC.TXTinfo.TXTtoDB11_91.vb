' Reads a transfer text file's first record to classify its type code, and writes header records
' from parsed fields into an Access database. pffs_GetTEXTinfo delegates to pnfs_CheckTXTinfo,
' which stores the resolved type in vru_Info.Syubetu. The two header builders later use that type
' to look up its name, and they take vru_Info.DBName as the database file. Each builder walks a
' layout table in 番号 order, pairing its nth row with the nth parsed field, adds one row to 振込ＨＴTBL
' and hands back ファイル識別番号 through vru_Info.DBfno. Results are 0 or an error number, with message
' text appended to vrs_ErrMsg.
Imports FTRLibrary.PCBank.FBWCommon
Imports Microsoft.VisualBasic.Compatibility

Partial Module CDZ_FLC

    ''' <summary>
    ''' Reads only the first line of the file, takes the type code from parsed field 2 and writes
    ''' the resolved type into vru_Info.Syubetu. Returns 0, 5005 for a code or subtype it does not
    ''' accept, or 5004 when a runtime error occurs, such as a file that cannot be opened.
    ''' </summary>
    Private Function pnfs_CheckTXTinfo( _
        ByRef vru_Info As InfoDBTXT, _
        ByRef vrs_ErrMsg As String) As Integer
        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")
        Dim lrs_Koumoku(20) As String
        Dim lri_next As Integer
        Dim lrl_Syubetu As Integer
        Dim lri_ret As Integer
        Dim lri_flno As Integer
        Dim lrs_buffer As String

        On Error GoTo pnfs_CheckTXTinfo_Err
        pnfs_CheckTXTinfo = 0

        ' FreeFile gives an unused file number, and every exit path, the error handler included,
        ' closes it again.
        lri_flno = FreeFile()
        FileOpen(lri_flno, vru_Info.FileName, OpenMode.Binary, OpenAccess.Read)

        ' Only field 2 of this first record and, for codes 76 and 77, field 4 decide the outcome.
        lrs_buffer = LineInput(lri_flno)
        lri_ret = pnfs_Conv1Record(lrs_buffer, lrs_Koumoku, lri_next, vrs_ErrMsg)
        lrl_Syubetu = Val(lrs_Koumoku(2))
        ' Codes outside this list give 5005 with message 2171. An empty or non-numeric field 2
        ' makes Val return 0, which also lands in Case Else.
        Select Case lrl_Syubetu
            Case 11, 12, 21, 76, 77, 91, 99
            Case Else
                pnfs_CheckTXTinfo = 5005
                vrs_ErrMsg = vrs_ErrMsg & vbCrLf & PCBank.FBWCommon.MessageService.GetMsg(2171, "")
                FileClose(lri_flno)
                PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
                Exit Function
        End Select
        ' Codes 76 and 77 are refined by field 4: 76 with 1 stays 76, 76 with 2 becomes 77, 77
        ' with 1 becomes 86 and 77 with 2 becomes 87. Any other field 4 gives 5005 with message
        ' 1086.
        If lrl_Syubetu = 76 Then
            If Val(lrs_Koumoku(4)) = 1 Then
                vru_Info.Syubetu = 76
            ElseIf Val(lrs_Koumoku(4)) = 2 Then
                vru_Info.Syubetu = 77
            Else
                pnfs_CheckTXTinfo = 5005
                vrs_ErrMsg = vrs_ErrMsg & vbCrLf & PCBank.FBWCommon.MessageService.GetMsg(1086, "")
                FileClose(lri_flno)
                PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
                Exit Function
            End If
        ElseIf lrl_Syubetu = "77" Then
            If Val(lrs_Koumoku(4)) = "1" Then
                vru_Info.Syubetu = 86
            ElseIf Val(lrs_Koumoku(4)) = "2" Then
                vru_Info.Syubetu = 87
            Else
                pnfs_CheckTXTinfo = 5005
                vrs_ErrMsg = vrs_ErrMsg & vbCrLf & PCBank.FBWCommon.MessageService.GetMsg(1086, "")
                FileClose(lri_flno)
                PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
                Exit Function
            End If
        Else
            ' Codes 11, 12, 21, 91 and 99 are stored unchanged.
            vru_Info.Syubetu = lrl_Syubetu
        End If
        FileClose(lri_flno)
        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
        Exit Function

' Reached on any runtime error. It closes the file number, returns 5004, appends message 2197 and
' logs the error description.
pnfs_CheckTXTinfo_Err:
        pnfs_CheckTXTinfo = 5004
        vrs_ErrMsg = vrs_ErrMsg + vbCrLf & PCBank.FBWCommon.MessageService.GetMsg(2197, "")
        FileClose(lri_flno)
        PCBank.FBWCommon.TraceLog.ErrorLog(vgs_UserID, Err.Description)
        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
        Exit Function

    End Function

    ''' <summary>
    ''' Looks up a count for type code vrs_Syubetu in column vrs_Type (1 to 4) of a fixed ten-row
    ''' table. Returns 0 when the column is out of range or the code is not in the table. For
    ''' example, code 91 is row 6, so column 3 gives 7. Index 0 of both arrays is unused.
    ''' </summary>
    Private Function pffs_GetKoumokuNum( _
     ByRef vrs_Syubetu As Integer, _
     ByRef vrs_Type As Integer) As Integer
        Dim lri_SyubetuNum(10) As Integer
        Dim lri_KoumokuNum(10, 4) As Integer
        Dim lri_Index As Integer

        lri_SyubetuNum(1) = 11
        lri_SyubetuNum(2) = 12
        lri_SyubetuNum(3) = 21
        lri_SyubetuNum(4) = 76
        lri_SyubetuNum(5) = 77
        lri_SyubetuNum(6) = 91
        lri_SyubetuNum(7) = 99
        lri_SyubetuNum(8) = 24
        ' 86 and 87 are the codes pnfs_CheckTXTinfo derives from a 77 file, so they get their own
        ' rows here.
        lri_SyubetuNum(9) = 86
        lri_SyubetuNum(10) = 87
        lri_KoumokuNum(1, 1) = 12
        lri_KoumokuNum(1, 2) = 13
        lri_KoumokuNum(1, 3) = 3
        lri_KoumokuNum(1, 4) = 1
        lri_KoumokuNum(2, 1) = 12
        lri_KoumokuNum(2, 2) = 13
        lri_KoumokuNum(2, 3) = 3
        lri_KoumokuNum(2, 4) = 1
        lri_KoumokuNum(3, 1) = 12
        lri_KoumokuNum(3, 2) = 15
        lri_KoumokuNum(3, 3) = 3
        lri_KoumokuNum(3, 4) = 1
        lri_KoumokuNum(4, 1) = 14
        lri_KoumokuNum(4, 2) = 16
        lri_KoumokuNum(4, 3) = 13
        lri_KoumokuNum(4, 4) = 1
        lri_KoumokuNum(5, 1) = 14
        lri_KoumokuNum(5, 2) = 8
        lri_KoumokuNum(5, 3) = 7
        lri_KoumokuNum(5, 4) = 1
        lri_KoumokuNum(6, 1) = 12
        lri_KoumokuNum(6, 2) = 13
        lri_KoumokuNum(6, 3) = 7
        lri_KoumokuNum(6, 4) = 1
        lri_KoumokuNum(7, 1) = 9
        lri_KoumokuNum(7, 2) = 15
        lri_KoumokuNum(7, 3) = 7
        lri_KoumokuNum(7, 4) = 1
        lri_KoumokuNum(8, 1) = 14    '24番 全振繰戻通知データ
        lri_KoumokuNum(8, 2) = 12
        lri_KoumokuNum(8, 3) = 3
        lri_KoumokuNum(8, 4) = 1
        lri_KoumokuNum(9, 1) = 15
        lri_KoumokuNum(9, 2) = 18
        lri_KoumokuNum(9, 3) = 16
        lri_KoumokuNum(9, 4) = 1
        lri_KoumokuNum(10, 1) = 15
        lri_KoumokuNum(10, 2) = 8
        lri_KoumokuNum(10, 3) = 7
        lri_KoumokuNum(10, 4) = 1

        pffs_GetKoumokuNum = 0

        If vrs_Type < 1 Or vrs_Type > 4 Then
            Exit Function
        End If

        ' Scans rows 1 to 10 in order; the codes are all distinct, so at most one row matches.
        For lri_Index = 1 To 10
            If vrs_Syubetu = lri_SyubetuNum(lri_Index) Then
                pffs_GetKoumokuNum = lri_KoumokuNum(lri_Index, vrs_Type)
                Exit Function
            End If
        Next  '添字 lri_Index
    End Function
    ''' <summary>
    ''' Returns pnfs_CheckTXTinfo's nonzero code unchanged, otherwise 0; vru_Info.Syubetu is filled
    ''' as a side effect.
    ''' </summary>
    Function pffs_GetTEXTinfo( _
        ByRef vru_Info As InfoDBTXT, _
        ByRef vrs_ErrMsg As String) As Integer
        Dim lrl_ret As Integer

        pffs_GetTEXTinfo = 0

        lrl_ret = pnfs_CheckTXTinfo(vru_Info, vrs_ErrMsg)
        If lrl_ret Then
            pffs_GetTEXTinfo = lrl_ret
        End If
    End Function

    ''' <summary>
    ''' Builds one header row in 振込ＨＴTBL from the parsed fields vrs_Koumoku(1..vrs_maxIndex), driven
    ''' by the FL全銀給賞情報 layout rows with 種類 = 1. Returns 0, returns 5010 when the confirmation-code
    ''' lookup fails (the row is still saved), or returns 5999 on a runtime error.
    ''' </summary>
    Private Function pnfs_makeH_TXTtoDB11( _
        ByRef vru_Info As InfoDBTXT, _
        ByRef vrs_Koumoku() As String, _
        ByRef vrs_maxIndex As Integer, _
        ByRef vrs_ErrMsg As String) As Integer

        Dim lrs_sql As String
        Dim lrs_tableName1 As String
        Dim lrs_tableName2 As String
        Dim lro_fsdb As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim lro_db As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim lro_database As FTRLibrary.PCBank.FBWCommon.DB.Database
        Dim lrs_connect As String
        Dim lrl_Value As Object
        Dim lri_index As Integer
        Dim lrv_val As Object
        Dim lri_ret As Integer
        Dim lrs_Ymd As String

        On Error GoTo pnfs_makeH_TXTtoDB_11_Err
        pnfs_makeH_TXTtoDB11 = 0

        '開始
        '接続文字列
        lrs_connect = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vru_Info.DBName & ";Jet OLEDB:Database Password=<DB_PASSWORD>;"
        '接続処理
        lro_database = New FTRLibrary.PCBank.FBWCommon.DB.Database
        ' The database file named by vru_Info.DBName is opened through the ACE OLE DB provider.
        lro_database.ConnectionString = lrs_connect
        lro_database.Open()

        lrs_tableName1 = "振込ＨＴTBL"
        lrs_tableName2 = "FL全銀給賞情報"

        lrs_sql = "SELECT * From " & lrs_tableName1
        lro_db = lro_database.Execute(lrs_sql)

        ' Ordering by 番号 ties each layout row to a field position: the nth row read maps to
        ' vrs_Koumoku(n).
        lrs_sql = "SELECT * From " & lrs_tableName2 & " Where [種類] = 1 Order by [番号]"
        lro_fsdb = lro_database.Execute(lrs_sql)
        lro_db.AddNew()

        ' The identifier is read from the freshly added row before Update and is handed back
        ' through vru_Info.DBfno.
        vru_Info.DBfno = lro_db.Fields("ファイル識別番号").Value
        ' Starts at 1 because field positions are 1-based. It advances for every layout row,
        ' including rows whose 特殊DB matches no case, so skipped rows still consume a field.
        lri_index = 1
        Do While Not lro_fsdb.EOF
            ' 特殊DB selects how the field is converted, and the target column is named by the
            ' layout row's DB番号.
            Select Case lro_fsdb.Fields("特殊DB").Value
                Case 0
                    If lro_fsdb.Fields("データ型DB").Value = "N" Then
                        ' Layout rows beyond the parsed field count get 0 for numeric columns and
                        ' Nothing for character columns instead of reading past vrs_maxIndex.
                        If lri_index > vrs_maxIndex Then
                            lrv_val = 0
                        Else
                            lrv_val = vrs_Koumoku(lri_index)
                        End If
                        lro_db.Fields(lro_fsdb.Fields("DB番号").ToString).Value = Val(lrv_val)
                    ElseIf lro_fsdb.Fields("データ型DB").Value = "C" Then
                        If lri_index > vrs_maxIndex Then
                            lrv_val = Nothing
                        Else
                            ' pnfs_FormatC4 receives the layout サイズ and returns the formatted
                            ' value in lrv_val.
                            lri_ret = pnfs_FormatC4(vrs_Koumoku(lri_index), lro_fsdb.Fields("サイズ").Value, lrv_val)
                        End If
                        lro_db.Fields(lro_fsdb.Fields("DB番号").ToString).Value = lrv_val
                    End If

                Case 2
                    ' A month-day field becomes a date in the current year. For example, field 315
                    ' is padded to 0315, which gives year/03/15.
                    lrs_Ymd = VB6.Format(Val(vrs_Koumoku(lri_index)), "0000")
                    lrl_Value = Year(Now) & "/" & Left(lrs_Ymd, 2) & "/" & Right(lrs_Ymd, 2)
                    lro_db.Fields(lro_fsdb.Fields("DB番号").ToString).Value = CDate(lrl_Value)
                Case 6
                    ' lrs_Ymd is reused here as the output of pnfs_FormatN, sized by the layout
                    ' サイズ.
                    lri_ret = pnfs_FormatN(Val(vrs_Koumoku(lri_index)), lro_fsdb.Fields("サイズ").Value, lrs_Ymd)
                    lro_db.Fields(lro_fsdb.Fields("DB番号").ToString).Value = lrs_Ymd
                Case Else
            End Select
            lro_fsdb.MoveNext()
            lri_index = lri_index + 1
        Loop
        lro_fsdb.Close()
        ' With the recordset set to Nothing, a later error takes the handler's plain-message
        ' branch, because no layout row remains to report a position from.
        lro_fsdb = Nothing

        ' The type name comes from the type that pnfs_CheckTXTinfo resolved earlier.
        lro_db.Fields("種別名").Value = pnfs_GetSyubetumei(vru_Info.DBName, vru_Info.Syubetu)
        lro_db.Fields("ファイル内容").Value = Nothing
        lro_db.Fields("作成者").Value = Nothing
        lro_db.Fields("作成日").Value = Now

        ' The lookup uses the bank, branch, account type and account number just written from the
        ' file, so it must follow the layout loop. On success lrs_Ymd holds the bank-center
        ' confirmation code.
        lri_ret = pnfs_GetKakunin(vru_Info.DBName, lro_db.Fields("仕向銀行コード").Value, _
        lro_db.Fields("仕向支店コード").Value, _
        lro_db.Fields("預金種目").Value, _
        lro_db.Fields("口座番号").Value, lrs_Ymd)
        If lri_ret = 0 Then
            lro_db.Fields("銀行センター確認コード").Value = lrs_Ymd
            ' An empty vms_TouhouSenter stores Nothing rather than an empty string.
            lro_db.Fields("当方センター確認コード").Value = IIf(vms_TouhouSenter = "", Nothing, vms_TouhouSenter)
        Else
            ' A failed lookup records 5010 and message 2160 but does not stop; the remaining
            ' fields are still set and the row is still saved.
            vrs_ErrMsg = vrs_ErrMsg + vbCrLf & PCBank.FBWCommon.MessageService.GetMsg(2160, "")
            pnfs_makeH_TXTtoDB11 = 5010
        End If

        ' Status 1 with zeroed totals, counts and flags is the initial header state.
        lro_db.Fields("処理状態").Value = 1
        lro_db.Fields("依頼人名漢字").Value = Nothing
        lro_db.Fields("仕向銀行名漢字").Value = Nothing
        lro_db.Fields("仕向支店名漢字").Value = Nothing
        lro_db.Fields("データ送信件数").Value = 0
        lro_db.Fields("支払合計金額").Value = 0
        lro_db.Fields("振込手数料合計").Value = 0
        lro_db.Fields("先方負担手数料計").Value = 0
        lro_db.Fields("当方負担手数料計").Value = 0
        lro_db.Fields("識別表示").Value = 0
        lro_db.Fields("依頼人明細識別").Value = 0
        lro_db.Fields("ソート順").Value = 0
        lro_db.Fields("伝票開区分").Value = 0

        ' These module-level values are set from the new header's sending bank and branch codes,
        ' and vms_TohoTesuryo is reset to 0. pnfs_makeH_TXTtoDB91 leaves all three untouched.
        vms_sBankCD = lro_db.Fields("仕向銀行コード").Value
        vms_sSitenCD = lro_db.Fields("仕向支店コード").Value
        vms_TohoTesuryo = 0

        ' Update commits the row, and the recordset and connection are closed only after that.
        lro_db.Update()
        lro_db.Close()
        lro_database.Close()
        Exit Function

pnfs_makeH_TXTtoDB_11_Err:
        ' An error raised after 5010 was set keeps 5010 and adds no message. Otherwise the result
        ' is 5999, and while the layout recordset is still open the message names the current
        ' row's 開始位置 and サイズ (three digits each) and its 項目名.
        If pnfs_makeH_TXTtoDB11 <> 5010 Then
            pnfs_makeH_TXTtoDB11 = 5999
            If lro_fsdb IsNot Nothing Then
                vrs_ErrMsg = vrs_ErrMsg & vbCrLf _
                & "*エラー  (開始位置=" & VB6.Format(lro_fsdb.Fields("開始位置").Value, "000") _
                & ",サイズ=" & VB6.Format(lro_fsdb.Fields("サイズ").Value, "000") & ")  " _
                & lro_fsdb.Fields("項目名").Value & " : " & Err.Description

                lro_fsdb.Close()
            Else
                vrs_ErrMsg = vrs_ErrMsg & vbCrLf & Err.Description
            End If
        End If
        ' Closes whatever was opened before the failure.
        If lro_db IsNot Nothing Then
            lro_db.Close()
        End If
        If lro_database IsNot Nothing Then
            lro_database.Close()
        End If
        PCBank.FBWCommon.TraceLog.ErrorLog(vgs_UserID, Err.Description)
        Exit Function
    End Function
    ''' <summary>
    ''' Follows the same steps as pnfs_makeH_TXTtoDB11, but the layout comes from FL全銀口振情報 and the
    ''' module-level bank, branch and fee values are not changed. Return codes and error handling
    ''' match.
    ''' </summary>
    Private Function pnfs_makeH_TXTtoDB91( _
            ByRef vru_Info As InfoDBTXT, _
            ByRef vrs_Koumoku() As String, _
            ByRef vrs_maxIndex As Integer, _
            ByRef vrs_ErrMsg As String) As Integer

        Dim lrs_sql As String
        Dim lrs_tableName1 As String
        Dim lrs_tableName2 As String
        Dim lro_fsdb As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim lro_db As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim lro_database As FTRLibrary.PCBank.FBWCommon.DB.Database
        Dim lrs_connect As String
        Dim lrl_Value As Object
        Dim lri_index As Integer
        Dim lrv_val As Object
        Dim lri_ret As Integer
        Dim lrs_Ymd As String

        On Error GoTo pnfs_makeH_TXTtoDB_91_Err
        pnfs_makeH_TXTtoDB91 = 0

        '開始
        '接続文字列
        lrs_connect = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vru_Info.DBName & ";Jet OLEDB:Database Password=<DB_PASSWORD>;"
        '接続処理
        lro_database = New FTRLibrary.PCBank.FBWCommon.DB.Database
        lro_database.ConnectionString = lrs_connect
        lro_database.Open()

        lrs_tableName1 = "振込ＨＴTBL"
        lrs_tableName2 = "FL全銀口振情報"

        lrs_sql = "SELECT * From " & lrs_tableName1
        lro_db = lro_database.Execute(lrs_sql)

        lrs_sql = "SELECT * From " & lrs_tableName2 & " Where [種類] = 1 Order by [番号]"
        ' Layout rows with 種類 = 1, ordered by 番号, map in turn to vrs_Koumoku(1), vrs_Koumoku(2)
        ' and so on.
        lro_fsdb = lro_database.Execute(lrs_sql)
        lro_db.AddNew()

        vru_Info.DBfno = lro_db.Fields("ファイル識別番号").Value
        lri_index = 1
        Do While Not lro_fsdb.EOF
            Select Case lro_fsdb.Fields("特殊DB").Value
                Case 0
                    If lro_fsdb.Fields("データ型DB").Value = "N" Then
                        If lri_index > vrs_maxIndex Then
                            lrv_val = 0
                        Else
                            lrv_val = vrs_Koumoku(lri_index)
                        End If
                        lro_db.Fields(lro_fsdb.Fields("DB番号").ToString).Value = Val(lrv_val)
                    ElseIf lro_fsdb.Fields("データ型DB").Value = "C" Then
                        If lri_index > vrs_maxIndex Then
                            lrv_val = Nothing
                        Else
                            lri_ret = pnfs_FormatC4(vrs_Koumoku(lri_index), lro_fsdb.Fields("サイズ").Value, lrv_val)
                        End If
                        lro_db.Fields(lro_fsdb.Fields("DB番号").ToString).Value = lrv_val
                    End If

                Case 2
                    ' A four-digit month-day such as 1201 becomes December 1 of the current year.
                    lrs_Ymd = VB6.Format(Val(vrs_Koumoku(lri_index)), "0000")
                    lrl_Value = Year(Now) & "/" & Left(lrs_Ymd, 2) & "/" & Right(lrs_Ymd, 2)
                    lro_db.Fields(lro_fsdb.Fields("DB番号").ToString).Value = CDate(lrl_Value)
                Case 6
                    lri_ret = pnfs_FormatN(Val(vrs_Koumoku(lri_index)), lro_fsdb.Fields("サイズ").Value, lrs_Ymd)
                    lro_db.Fields(lro_fsdb.Fields("DB番号").ToString).Value = lrs_Ymd
                Case Else
            End Select
            lro_fsdb.MoveNext()
            lri_index = lri_index + 1
        Loop
        lro_fsdb.Close()
        lro_fsdb = Nothing

        lro_db.Fields("種別名").Value = pnfs_GetSyubetumei(vru_Info.DBName, vru_Info.Syubetu)
        lro_db.Fields("ファイル内容").Value = Nothing
        lro_db.Fields("作成者").Value = Nothing
        lro_db.Fields("作成日").Value = Now

        ' Needs the account fields already written by the loop, and lrs_Ymd is overwritten with
        ' the confirmation code.
        lri_ret = pnfs_GetKakunin(vru_Info.DBName, lro_db.Fields("仕向銀行コード").Value, _
        lro_db.Fields("仕向支店コード").Value, _
        lro_db.Fields("預金種目").Value, _
        lro_db.Fields("口座番号").Value, lrs_Ymd)
        If lri_ret = 0 Then
            lro_db.Fields("銀行センター確認コード").Value = lrs_Ymd
            lro_db.Fields("当方センター確認コード").Value = IIf(vms_TouhouSenter = "", Nothing, vms_TouhouSenter)
        Else
            vrs_ErrMsg = vrs_ErrMsg + vbCrLf & PCBank.FBWCommon.MessageService.GetMsg(2160, "")
            ' 5010 is returned, but the header row is still completed and saved.
            pnfs_makeH_TXTtoDB91 = 5010
        End If

        lro_db.Fields("処理状態").Value = 1
        lro_db.Fields("依頼人名漢字").Value = Nothing
        lro_db.Fields("仕向銀行名漢字").Value = Nothing
        lro_db.Fields("仕向支店名漢字").Value = Nothing
        lro_db.Fields("データ送信件数").Value = 0
        lro_db.Fields("支払合計金額").Value = 0
        lro_db.Fields("振込手数料合計").Value = 0
        lro_db.Fields("先方負担手数料計").Value = 0
        lro_db.Fields("当方負担手数料計").Value = 0
        lro_db.Fields("識別表示").Value = 0
        lro_db.Fields("依頼人明細識別").Value = 0
        lro_db.Fields("ソート順").Value = 0
        lro_db.Fields("伝票開区分").Value = 0

        lro_db.Update()
        lro_db.Close()
        lro_database.Close()
        Exit Function

pnfs_makeH_TXTtoDB_91_Err:
        ' As in the 11 builder, an earlier 5010 is kept; otherwise the result is 5999, and the
        ' message includes layout position details while that recordset is open.
        If pnfs_makeH_TXTtoDB91 <> 5010 Then
            pnfs_makeH_TXTtoDB91 = 5999
            If lro_fsdb IsNot Nothing Then
                vrs_ErrMsg = vrs_ErrMsg & vbCrLf _
                & "*エラー  (開始位置=" & VB6.Format(lro_fsdb.Fields("開始位置").Value, "000") _
                & ",サイズ=" & VB6.Format(lro_fsdb.Fields("サイズ").Value, "000") & ")  " _
                & lro_fsdb.Fields("項目名").Value & " : " & Err.Description

                lro_fsdb.Close()
            Else
                vrs_ErrMsg = vrs_ErrMsg & vbCrLf & Err.Description
            End If
        End If
        If lro_db IsNot Nothing Then
            lro_db.Close()
        End If
        If lro_database IsNot Nothing Then
            lro_database.Close()
        End If
        PCBank.FBWCommon.TraceLog.ErrorLog(vgs_UserID, Err.Description)
        Exit Function
    End Function
End Module
