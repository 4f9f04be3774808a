' Checks one header record, already split into fields, against a field-definition table in an
' Access database, choosing the table by the record's Syubetu. Each definition row with 種類 = 1 is
' read in 番号 order and paired by position with vrs_Koumoku, starting at index 1. The row's チェック
' code picks which validation runs on that field. The first failing field writes a formatted
' message to vrs_ErrMsg and returns 102, while a runtime error returns 5999 with the message built
' in the ERR_TABLE handler.
Option Strict Off
Option Explicit On

Imports FTRLibrary.PCBank.FBWCommon
Imports PCBank.FBWCommon
Imports Microsoft.VisualBasic.Compatibility

Partial Module CDZ_FLC

    '==============================================================================
    '   機能      : DBヘッダーレコードのチェック
    '   返り値    : 0 正常、102 項目チェックエラー、5999 例外エラー
    '==============================================================================
    Private Function pnfs_CheckTXTtoDBH(ByRef vru_Info As InfoDBTXT, ByRef vrs_Koumoku() As String, ByRef vrs_maxIndex As Object, ByRef vrs_MojiCheck As Integer, ByRef vrs_ErrMsg As String) As Integer

        Dim vbTableName As String
        Dim vbZENKAKUtaisyou As Boolean
        '月末データ読込SQL文用
        Dim dbSelect As String

        pnfs_CheckTXTtoDBH = 0

        ' 共通例外処理
        TraceLog.DebugLog(vgs_UserID, "開始")

        ' Set after the start log, so any runtime error from here on jumps to ERR_TABLE. That
        ' covers opening the database, running the query and indexing past the end of vrs_Koumoku.
        On Error GoTo ERR_TABLE

        Dim nChk As Integer
        Dim sTruncData As String

        ' Syubetu picks the definition table, and 11 and 12 share one table. Other values leave
        ' vbTableName unassigned. vbZENKAKUtaisyou is True only for 76 and 77 and is False for
        ' every other case.
        Select Case vru_Info.Syubetu
            Case 11, 12
                vbTableName = "FL全銀給賞情報"

            Case 21
                vbTableName = "FL全銀総振情報"

            Case 24
                vbTableName = "FL全銀支払情報"

            Case 76
                vbTableName = "FL全銀法税都情報"
                vbZENKAKUtaisyou = True

            Case 77
                vbTableName = "FL全銀法税市情報"
                vbZENKAKUtaisyou = True

            Case 86
                vbTableName = "FL全銀法税都情報新"
                vbZENKAKUtaisyou = False

            Case 87
                vbTableName = "FL全銀法税市情報新"
                vbZENKAKUtaisyou = False

            Case 91
                vbTableName = "FL全銀口振情報"

            Case 99
                vbTableName = "FL全銀個税情報"

            Case Else
                'DO NOTHING

        End Select

        Dim strConnectionString As String, db As DB.Database, rs As DB.Recordset
        ' The ACE OLEDB provider opens the file named by vru_Info.DBName.
        strConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" _
                            & vru_Info.DBName & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"

        db = New DB.Database
        db.ConnectionString = strConnectionString
        db.Open()

        '月末データ読込SQL文
        dbSelect = "SELECT * From " & vbTableName & " Where [種類] = 1 Order by [番号]"
        ' The ORDER BY on 番号 is what aligns each definition row with an array position. Changing
        ' the filter or the ordering would send every field to a different check.
        rs = db.Execute(dbSelect)

        ' nChk advances once per definition row, including rows whose code falls to Case Else, so
        ' a row with no check still uses up one array slot.
        nChk = 1

        Do While Not rs.EOF
            Select Case rs.Fields("チェック").Value
                Case 1
                    '数字及び桁数チェック
                    sTruncData = Trim(vrs_Koumoku(nChk))

                    If pffs_isSeisuu(sTruncData, 0) = 0 Then
                        ' Every message gets the same three values: start position and size
                        ' formatted to three digits (5 becomes "005"), then the field name.
                        vrs_ErrMsg = MessageService.GetMsg(2140, New String() {VB6.Format(rs.Fields("開始位置").Value, "000"),
                                                                               VB6.Format(rs.Fields("サイズ").Value, "000"),
                                                                               rs.Fields("項目名").Value})
                        pnfs_CheckTXTtoDBH = 102
                        ' Exit Do rather than Exit Function, so the recordset and connection are
                        ' still closed and the end log still written after the loop.
                        Exit Do
                    End If

                    If Len(sTruncData) > rs.Fields("サイズ").Value Then
                        vrs_ErrMsg = MessageService.GetMsg(2144, New String() {VB6.Format(rs.Fields("開始位置").Value, "000"),
                                                                               VB6.Format(rs.Fields("サイズ").Value, "000"),
                                                                               rs.Fields("項目名").Value})
                        pnfs_CheckTXTtoDBH = 102
                        Exit Do
                    End If

                Case 2
                    ' Only trailing spaces are removed, so leading spaces stay in the value and
                    ' count toward the length check below.
                    sTruncData = RTrim(vrs_Koumoku(nChk))

                    '全角文字チェック---該当がある場合はエラー
                    If pnfs_IsZenkaku(sTruncData) = True Then
                        vrs_ErrMsg = MessageService.GetMsg(2142, New String() {VB6.Format(rs.Fields("開始位置").Value, "000"),
                                                                               VB6.Format(rs.Fields("サイズ").Value, "000"),
                                                                               rs.Fields("項目名").Value})
                        pnfs_CheckTXTtoDBH = 102
                        Exit Do
                    End If

                    ' When vrs_MojiCheck is 1, a blank field is rejected for this code.
                    If vrs_MojiCheck = 1 Then
                        If sTruncData = "" Then
                            vrs_ErrMsg = MessageService.GetMsg(2145, New String() {VB6.Format(rs.Fields("開始位置").Value, "000"),
                                                           VB6.Format(rs.Fields("サイズ").Value, "000"),
                                                           rs.Fields("項目名").Value})
                            pnfs_CheckTXTtoDBH = 102
                            Exit Do
                        End If
                    End If

                    If Len(sTruncData) > rs.Fields("サイズ").Value Then
                        vrs_ErrMsg = MessageService.GetMsg(2144, New String() {VB6.Format(rs.Fields("開始位置").Value, "000"),
                                                                               VB6.Format(rs.Fields("サイズ").Value, "000"),
                                                                               rs.Fields("項目名").Value})
                        pnfs_CheckTXTtoDBH = 102
                        Exit Do
                    End If

                Case 3
                    sTruncData = vrs_Koumoku(nChk)
                    sTruncData = RTrim(sTruncData)

                    ' A blank field skips the pnfs_isYokin check unless vrs_MojiCheck is 1, which
                    ' makes the field required. The check also receives the record's Syubetu.
                    If vrs_MojiCheck = 1 Or sTruncData <> "" Then
                        If pnfs_isYokin(sTruncData, vru_Info.Syubetu, 1) = 0 Then
                            vrs_ErrMsg = MessageService.GetMsg(2141, New String() {VB6.Format(rs.Fields("開始位置").Value, "000"),
                                                                               VB6.Format(rs.Fields("サイズ").Value, "000"),
                                                                               rs.Fields("項目名").Value})
                            pnfs_CheckTXTtoDBH = 102
                            Exit Do
                        End If
                    End If

                Case 9
                    ' No trimming here, so the raw value with any padding goes to pffs_isSeisuu,
                    ' and this code has no length check.
                    sTruncData = vrs_Koumoku(nChk)

                    '数字---必須
                    If pffs_isSeisuu(sTruncData, 0) = 0 Then

                        vrs_ErrMsg = MessageService.GetMsg(2140, New String() {VB6.Format(rs.Fields("開始位置").Value, "000"),
                                                                           VB6.Format(rs.Fields("サイズ").Value, "000"),
                                                                           rs.Fields("項目名").Value})
                        pnfs_CheckTXTtoDBH = 102
                        Exit Do
                    End If

                    ' Val turns the digit text into a number before it is passed on. The flag set
                    ' by the Syubetu selection above is passed along with it.
                    If pnfs_fncNoufuCheck(Val(sTruncData), vbZENKAKUtaisyou) = False Then
                        vrs_ErrMsg = MessageService.GetMsg(2141, New String() {VB6.Format(rs.Fields("開始位置").Value, "000"),
                                                                           VB6.Format(rs.Fields("サイズ").Value, "000"),
                                                                           rs.Fields("項目名").Value})
                        pnfs_CheckTXTtoDBH = 102
                        Exit Do
                    End If

                Case 10
                    sTruncData = Trim(vrs_Koumoku(nChk))

                    '数字---必須
                    If pffs_isSeisuu(sTruncData, 1) = 0 Then
                        vrs_ErrMsg = MessageService.GetMsg(2140, New String() _
                                                                 {VB6.Format(rs.Fields("開始位置").Value, "000"),
                                                                  VB6.Format(rs.Fields("サイズ").Value, "000"),
                                                                  rs.Fields("項目名").Value})
                        pnfs_CheckTXTtoDBH = 102
                        Exit Do
                    End If

                    If Len(sTruncData) > rs.Fields("サイズ").Value Then
                        vrs_ErrMsg = MessageService.GetMsg(2144, New String() _
                                                                 {VB6.Format(rs.Fields("開始位置").Value, "000"),
                                                                  VB6.Format(rs.Fields("サイズ").Value, "000"),
                                                                  rs.Fields("項目名").Value})
                        pnfs_CheckTXTtoDBH = 102
                        Exit Do
                    End If

                Case 12
                    '英数字
                    sTruncData = RTrim(vrs_Koumoku(nChk))

                    ' This is code 1 made optional: after RTrim, a blank field passes unless
                    ' vrs_MojiCheck is 1. A non-blank value must pass both the digit test and the
                    ' length test.
                    If vrs_MojiCheck = 1 Or sTruncData <> "" Then
                        If pffs_isSeisuu(sTruncData, 0) = 0 Then
                            vrs_ErrMsg = MessageService.GetMsg(2140, New String() {VB6.Format(rs.Fields("開始位置").Value, "000"),
                                                                               VB6.Format(rs.Fields("サイズ").Value, "000"),
                                                                               rs.Fields("項目名").Value})
                            pnfs_CheckTXTtoDBH = 102
                            Exit Do
                        End If

                        If Len(sTruncData) > rs.Fields("サイズ").Value Then
                            vrs_ErrMsg = MessageService.GetMsg(2144, New String() {VB6.Format(rs.Fields("開始位置").Value, "000"),
                                                                                   VB6.Format(rs.Fields("サイズ").Value, "000"),
                                                                                   rs.Fields("項目名").Value})
                            pnfs_CheckTXTtoDBH = 102
                            Exit Do
                        End If
                    End If

                Case 13
                    '半角カナ

                    '全角文字チェック---該当がある場合はエラー
                    sTruncData = RTrim(vrs_Koumoku(nChk))
                    ' Code 13 runs the same tests as code 2 but without the required-field test,
                    ' so a blank value always passes.
                    If pnfs_IsZenkaku(sTruncData) = True Then
                        vrs_ErrMsg = MessageService.GetMsg(2142, New String() {VB6.Format(rs.Fields("開始位置").Value, "000"),
                                                                               VB6.Format(rs.Fields("サイズ").Value, "000"),
                                                                               rs.Fields("項目名").Value})
                        pnfs_CheckTXTtoDBH = 102
                        Exit Do
                    End If

                    If Len(sTruncData) > rs.Fields("サイズ").Value Then
                        vrs_ErrMsg = MessageService.GetMsg(2144, New String() {VB6.Format(rs.Fields("開始位置").Value, "000"),
                                                                               VB6.Format(rs.Fields("サイズ").Value, "000"),
                                                                               rs.Fields("項目名").Value})
                        pnfs_CheckTXTtoDBH = 102
                        Exit Do
                    End If

                ' Unrecognised check codes validate nothing, but nChk still advances below, so the
                ' following rows keep their alignment.
                Case Else
                    'DO NOTHING

            End Select
            rs.MoveNext()
            nChk = nChk + 1
        Loop
        ' Reached both when every row passes, leaving the result 0, and after an Exit Do that has
        ' set 102.
        rs.Close()
        db.Close()

        TraceLog.DebugLog(vgs_UserID, "終了")
        Exit Function

ERR_TABLE:
        ' Overrides any 102 already set, so a runtime error always returns 5999.
        pnfs_CheckTXTtoDBH = 5999
        ' When a row is being checked, the message takes the form "*エラー  (開始位置=005,サイズ=010)  項目名 : description", using the row
        ' being checked when the error occurred.
        If rs Is Nothing OrElse rs.EOF Then
            vrs_ErrMsg = "*エラー  : " & Err.Description
        Else
            vrs_ErrMsg = "*エラー  (開始位置=" _
                         & VB6.Format(rs.Fields("開始位置").Value, "000") & ",サイズ=" _
                         & VB6.Format(rs.Fields("サイズ").Value, "000") & ")  " _
                         & rs.Fields("項目名").Value & " : " & Err.Description
        End If
        ' Either object may still be Nothing when the error came early. For example, a failed Open
        ' leaves rs unassigned.
        If rs IsNot Nothing Then rs.Close()
        If db IsNot Nothing Then db.Close()
        ' The raw error text goes to the error log separately from the formatted message handed
        ' back in vrs_ErrMsg.
        TraceLog.ErrorLog(vgs_UserID, Err.Description)
        TraceLog.DebugLog(vgs_UserID, "終了")
        Exit Function
    End Function

End Module
