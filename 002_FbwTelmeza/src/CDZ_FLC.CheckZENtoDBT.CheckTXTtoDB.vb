' Checks a fixed-length text file, record by record, against field layouts before it is loaded
' into a database. pffs_CheckTXTtoDB reads the file one line at a time and splits each line with
' pnfs_Conv1Record. It routes the record by the type in element 1 of the split array to the
' header, data or trailer checker, stopping at the first nonzero result and returning it.
' pnfs_CheckZENtoDBT checks one record against layout rows read from an Access database, where
' each row gives a start position, size, item name and check kind. Both functions return 0 on
' success; pffs_CheckTXTtoDB appends to vrs_ErrMsg, while pnfs_CheckZENtoDBT replaces it.
Imports Microsoft.VisualBasic.Compatibility
Imports PCBank.FBWCommon

Partial Module CDZ_FLC
    '========================================================================================
    '   機能      : データの種類別のレイアウトによる各項目のチェックを行う
    '   返り値    : 0=正常  0<>異常
    '   機能説明  : 
    '   備考      :
    '========================================================================================
    Private Function pnfs_CheckZENtoDBT(ByRef vru_Info As InfoDBZEN, ByRef vrs_Record As String, ByRef vrs_MojiCheck As Integer, ByRef vrs_ErrMsg As String) As Integer
        Dim Sql As String
        Dim Lrs As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim Lds As FTRLibrary.PCBank.FBWCommon.DB.Database
        Dim temp As String
        Dim ConnectionString As String
        Dim VLJ_Hantei As String

        ' ログ出力
        Call TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        'ADOエラートラップ設定
        On Error GoTo SystemError

        '戻り値の初期化
        pnfs_CheckZENtoDBT = 0

        '区分別ファイル種類コードの退避
        Select Case vru_Info.Syubetu
            ' The record kind in vru_Info.Syubetu picks the layout table name; codes 11 and 12
            ' share one table, and any unlisted code leaves VLJ_Hantei unassigned.
            Case 11, 12
                VLJ_Hantei = "FL全銀給賞情報"
            Case 21
                VLJ_Hantei = "FL全銀総振情報"
            Case 76
                VLJ_Hantei = "FL全銀法税都情報"
            Case 99
                VLJ_Hantei = "FL全銀個税情報"
            Case 86 'Add 2011/12/09 電子申請No.11-1208-02
                VLJ_Hantei = "FL全銀法税都情報新"
            Case 77 'Add 2023/07/21 市消対応
                VLJ_Hantei = "FL全銀法税市情報"
            Case 87 'Add 2023/07/21 市消対応
                VLJ_Hantei = "FL全銀法税市情報新"
            Case 91 'Add 2023/07/21 口振対応
                VLJ_Hantei = "FL全銀口振情報"
            Case Else

        End Select

        'SQL作成
        '   接続文字列  
        ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vru_Info.DBName & ";" & _
                            "Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        '
        lds = New FTRLibrary.PCBank.FBWCommon.DB.Database
        '  ファイルのオープン
        lds.ConnectionString = ConnectionString
        lds.Open()

        ' Only layout rows with 種類 = 3 are read, ordered by 番号, so fields are checked in that
        ' order and the first failing field decides the message.
        Sql = "SELECT * From " & VLJ_Hantei & " Where [種類] = 3 Order by [番号]"
        Lrs = lds.Execute(Sql)

        Do Until Lrs.EOF
            ' チェック selects the test: 1 and 10 both pass the field text to pffs_isSeisuu with a
            ' different second argument and treat a 0 result as failure. 2 rejects a field that is
            ' blank after trimming, but only when vrs_MojiCheck is 1. Other values are not
            ' checked.
            Select Case Lrs.Fields("チェック").Value
                Case 1
                    ' 開始位置 is 1-based as Mid requires; for example, start 10 and size 3 take
                    ' characters 10 to 12 of the record.
                    temp = Mid(vrs_Record, CInt(Lrs.Fields("開始位置").Value), Lrs.Fields("サイズ").Value)
                    If pffs_isSeisuu(temp, 0) = 0 Then
                        vrs_ErrMsg = MessageService.GetMsg(MESSAGE_2138_DATE_ERROR, _
                                                        VB6.Format(Lrs.Fields("開始位置").Value, "000"), _
                                                        VB6.Format(Lrs.Fields("サイズ").Value, "000"), _
                                                        Lrs.Fields("項目名").Value)
                        ' 102 marks a field failure; Exit Do skips the remaining layout rows, but
                        ' the recordset and connection are still closed below.
                        pnfs_CheckZENtoDBT = 102
                        Exit Do
                    End If
                Case 2
                    If vrs_MojiCheck = 1 Then
                        temp = Mid(vrs_Record, CInt(Lrs.Fields("開始位置").Value), Lrs.Fields("サイズ").Value)
                        temp = Trim(temp)
                        If temp = "" Then
                            vrs_ErrMsg = MessageService.GetMsg(MESSAGE_2138_DATE_ERROR, VB6.Format(Lrs.Fields("開始位置").Value, "000"), VB6.Format(Lrs.Fields("サイズ").Value, "000"), Lrs.Fields("項目名").Value)
                            pnfs_CheckZENtoDBT = 102
                            Exit Do
                        End If
                    End If
                Case 10
                    temp = Mid(vrs_Record, CInt(Lrs.Fields("開始位置").Value), Lrs.Fields("サイズ").Value)
                    If pffs_isSeisuu(temp, 1) = 0 Then
                        vrs_ErrMsg = MessageService.GetMsg(MESSAGE_2138_DATE_ERROR, VB6.Format(Lrs.Fields("開始位置").Value, "000"), VB6.Format(Lrs.Fields("サイズ").Value, "000"), Lrs.Fields("項目名").Value)
                        pnfs_CheckZENtoDBT = 102
                        Exit Do
                    End If
                Case Else
                    'その他（必要時に）
            End Select
            Lrs.MoveNext()
        Loop

        'クローズ
        Lrs.Close()
        lds.Close()

        ' ログ出力
        Call TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

Exit Function
SystemError:

    ' 5999 marks an unexpected runtime error, such as a failed open or query, as opposed to the
    ' 102 field failure.
    pnfs_CheckZENtoDBT = 5999
    ' When the recordset exists, the message names the layout row current at the time of the
    ' error, with position and size zero-padded to three digits, so 開始位置 5 shows as 005.
    If Lrs Is Nothing Then
        vrs_ErrMsg = "*エラー : " & Err.Description
    Else
        vrs_ErrMsg = "*エラー  (開始位置=" & VB6.Format(Lrs.Fields("開始位置").Value, "000") & "," & _
                                     "サイズ=" & VB6.Format(Lrs.Fields("サイズ").Value, "000") & ")  " & _
                                     Lrs.Fields("項目名").Value & " : " & Err.Description
        Lrs.Close()
    End If
    Call TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)
    ' The connection is closed only if it was created, since the error may occur before the New
    ' assignment.
    If Not lds Is Nothing Then
        lds.Close()
    End If

    ' ログ出力
    Call TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

End Function
    '========================================================================================
    '   機能      : テキストファイルの各レコードをチェックする
    '   返り値    : 0=正常  0<>異常
    '   機能説明  : 
    '   備考      :
    '========================================================================================
    Public Function pffs_CheckTXTtoDB(ByRef vru_Info As InfoDBTXT, ByRef vrs_MojiCheck As Integer, _
                                ByRef vrs_ErrMsg As String) As Integer
        ' ログ出力
        Call TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim WKF_No As Integer
        Dim Result As Integer
        Dim Record As String
        ' cgs_Srekode receives the split fields of one record, indexes 0 to 20; element 1 holds
        ' the record type used for routing.
        Dim cgs_Srekode(20) As String
        Dim IsDkbn As Integer

        On Error GoTo SystemError

        'エラーコードの初期化
        pffs_CheckTXTtoDB = 0

        ' FreeFile gives an unused file number, which both the normal path and the error handler
        ' release with FileClose.
        WKF_No = FreeFile()

        FileOpen(WKF_No, vru_Info.FileName, OpenMode.Binary, OpenAccess.Read)
        Do Until EOF(WKF_No)
            Record = LineInput(WKF_No)
            '１レコード分分解
            Result = pnfs_Conv1Record(Record, cgs_Srekode, IsDkbn, vrs_ErrMsg)
            ' Val turns the type text into a number for routing; the checker functions receive the
            ' split fields and IsDkbn rather than the raw line.
            Select Case Val(cgs_Srekode(1))
                Case 1  '1:収賞ヘッダレコード
                    Result = pnfs_CheckTXTtoDBH(vru_Info, cgs_Srekode, IsDkbn, vrs_MojiCheck, vrs_ErrMsg)
                    If Result <> 0 Then
                        pffs_CheckTXTtoDB = Result
                        Exit Do
                    End If
                Case 2
                    Result = pnfs_CheckTXTtoDBD(vru_Info, cgs_Srekode, IsDkbn, vrs_MojiCheck, vrs_ErrMsg)
                    If Result <> 0 Then
                        pffs_CheckTXTtoDB = Result
                        Exit Do
                    End If
                Case 8
                    Result = pnfs_CheckTXTtoDBT(vru_Info, cgs_Srekode, IsDkbn, vrs_MojiCheck, vrs_ErrMsg)
                    If Result <> 0 Then
                        pffs_CheckTXTtoDB = Result
                        Exit Do
                    End If
                ' Type 9 ends the check without reading further lines, keeping the result so far,
                ' which is 0 unless set earlier.
                Case 9
                    Exit Do
                Case Else
                    ' An empty line or a lone Chr(26), the DOS end-of-file character, ends the
                    ' loop without error; any other unknown type appends a format error quoting
                    ' the line and returns 9999.
                    If Record <> "" And Record <> Chr(26) Then
                        vrs_ErrMsg = vrs_ErrMsg & vbCrLf & MessageService.DispMsg(MESSAGE_2174_FORMAT_ERROR, Record)
                        pffs_CheckTXTtoDB = 9999
                    End If
                    '何もチェックしない
                    Exit Do
            End Select
        Loop

        'FILEのクローズ
        FileClose(WKF_No)

        ' ログ出力
        Call TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

Exit Function
SystemError:
    ' This is the same code as the format error above; the appended lines carry the runtime error
    ' number, description and function name.
    pffs_CheckTXTtoDB = 9999
    vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "(エラー番号=" & Err.Number & ") " & Err.Description
    vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "pffs_CheckTXTtoDB : システムエラー"
    'FILEのクローズ
    FileClose(WKF_No)
    Call TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)

    ' ログ出力
    Call TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

End Function
End Module
