' Checks one fixed-width text record against its field definitions and writes CSV items into a
' header row of an Access database named by vru_Info.DBName. Both database functions use the type
' code in vru_Info.Syubetu to pick a definition table and read its rows in order of 番号.
' pnfs_CheckZENGIN2H uses the kind-1 rows to cut and check fields from the record, and stops at
' the first failure. pnfs_makeT_TXTtoDB uses the kind-3 rows to copy vrs_Koumoku items into the
' row selected by vru_Info.DBfno, fills derived totals, and compares the record count with
' vms_GoukeiKensu. pnfs_FormatC2E turns one value into comma-terminated text of limited length.
Option Strict Off
Option Explicit On

Imports FTRLibrary.PCBank.FBWCommon
Imports PCBank.FBWCommon
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Module CDZ_FLC

    '　ＣＳＶ変換　2021/8/13 明細CSV対応（追加）
    '###構　造###############################################################
    '　機能：テキストデータをＤＢに書き込む
    '　包含：
    '　関数：
    '   変数：vru_Info：情報構造体
    '         vrs_Koumoku(*)：項目
    '         vrs_maxIndex：項目の最大数
    '         vrs_ErrMsg：エラーメッセージ
    '   戻値：0=正常終了、0以外=異常終了
    '   備考：
    '＃＃＃########################################################FUNCTION
    Private Function pnfs_makeT_TXTtoDB(ByRef vru_Info As InfoDBTXT, _
                                        ByRef vrs_Koumoku() As String, _
                                        ByRef vrs_maxIndex As Integer, _
                                        ByRef vrs_ErrMsg As String) As Integer

        ' rs1 walks the definition rows and rs holds the single header row being edited; the error
        ' handler tests each for Nothing to decide what it reports and closes.
        Dim rs1 As DB.Recordset
        Dim rs As DB.Recordset
        Dim tbl_name As String
        Dim tbl_info As String
        Dim Msg_Work As Object
        Dim Date_Work As String
        Dim Int_Work As Object

        Dim wk_dec2 As Object
        Dim cntRec As Integer
        Dim retCnvMhani As Integer
        Dim retTekiyouBiko As Integer

        ' Only the error handler changes this, so a count mismatch found after the update still
        ' returns 0.
        pnfs_makeT_TXTtoDB = 0

        Call TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        On Error GoTo ERR_Renamed

        ''// *************************************************************
        ''//  対象テーブルを決める
        ''// *************************************************************
        Select Case vru_Info.Syubetu
            ' The type code picks both the header table and the definition table, and several
            ' types share one header table. Any other code leaves both names empty, so the queries
            ' below carry no table name.
            Case 11, 12
                tbl_name = "振込ＨＴTBL"
                tbl_info = "FL全銀給賞情報"

            Case 21
                tbl_name = "振込ＨＴTBL"
                tbl_info = "FL全銀総振情報"

            Case 76
                tbl_name = "法税ＨＴTBL"
                tbl_info = "FL全銀法税都情報"

            Case 77
                tbl_name = "法税ＨＴTBL"
                tbl_info = "FL全銀法税市情報"

            Case 86
                tbl_name = "法税ＨＴTBL"
                tbl_info = "FL全銀法税都情報新"

            Case 87
                tbl_name = "法税ＨＴTBL"
                tbl_info = "FL全銀法税市情報新"

            Case 91
                tbl_name = "振込ＨＴTBL"
                tbl_info = "FL全銀口振情報"

            Case 99
                tbl_name = "個税ＨＴTBL"
                tbl_info = "FL全銀個税情報"

            Case Else

        End Select
        ''// *************************************************************

        Dim connectStr As String
        connectStr = "Provider=Microsoft.ACE.OLEDB.12.0;" & "Data Source=" & vru_Info.DBName & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        Dim objDB As New DB.Database()
        objDB.ConnectionString = connectStr
        ' From here on, the connection is closed on the normal exit and again in ERR_Renamed.
        objDB.Open()

        ' tbl_name now holds the SQL text, and DBfno is concatenated without quotes.
        tbl_name = "SELECT * From " & tbl_name & " Where [ファイル識別番号] = " & vru_Info.DBfno
        rs = objDB.Execute(tbl_name)

        ' The order of 番号 decides which CSV item lands in which column, because items are consumed
        ' one per definition row.
        tbl_info = "SELECT * From " & tbl_info & " Where [種類] = 3 Order by [番号]"
        rs1 = objDB.Execute(tbl_info)

        ' Copies the stored file number back into the caller's structure.
        vru_Info.DBfno = rs.Fields("ファイル識別番号").Value

        '2021/8/6 明細CSV対応（追加）
        Dim lngCnt As Integer

        ' Starts at 1, so vrs_Koumoku(0) is never read. It rises once for every definition row,
        ' including rows with no handling, so the nth definition always pairs with the nth item.
        lngCnt = 1

        While rs1.EOF <> True
            ' 特殊DB selects how the item is stored; codes other than 0, 2, 6 and 9 write nothing
            ' but still use up an item.
            Select Case rs1.Fields("特殊DB").Value
                '// *************************************************************
                '//Case 0:'//なし
                '//Case 1:'//海山フラグ
                '//Case 2:'//日付
                '//Case 3:'//合計金額
                '//Case 4:'//振込手数料
                '//Case 5:'//相手銀行ネーム
                '//Case 6:'//数字
                '//Case 7:'//コード
                '//Case 8:'//振込額
                '//Case 9:
                '// *************************************************************

                Case 0
                    ' Val keeps the leading numeric part, so "00123" stores 123 and "12AB" stores
                    ' 12. A definition beyond vrs_maxIndex stores 0.
                    If rs1.Fields("データ型DB").Value = "N" Then
                        If lngCnt > vrs_maxIndex Then
                            Msg_Work = 0
                        Else
                            Msg_Work = vrs_Koumoku(lngCnt)
                        End If
                        rs.Fields(rs1.Fields("DB番号").ToString).Value = Val(Msg_Work)
                    ElseIf rs1.Fields("データ型DB").Value = "C" Then

                        ' Past the last item the text column gets Nothing; otherwise pnfs_FormatC4
                        ' shapes the item to the definition's サイズ into Msg_Work.
                        If lngCnt > vrs_maxIndex Then
                            Msg_Work = Nothing
                        Else

                            retCnvMhani = pnfs_FormatC4(vrs_Koumoku(lngCnt), rs1.Fields("サイズ").Value, Msg_Work)
                        End If
                        rs.Fields(rs1.Fields("DB番号").ToString).Value = Msg_Work
                    End If
                Case 2
                    ' Unlike case 0, this reads the item without comparing lngCnt to vrs_maxIndex.
                    ' A value CDate cannot parse sends control to ERR_Renamed.
                    Date_Work = vrs_Koumoku(lngCnt)

                    ' Uses the current year with the first two characters as month and the last
                    ' two as day; for a six-character item "abcdef", only "ab" and "ef" are used.
                    Int_Work = CDate(Year(Now) & "/" & Left(Date_Work, 2) & "/" & Right(Date_Work, 2))
                    rs.Fields(rs1.Fields("DB番号").ToString).Value = Int_Work
                Case 6

                    ' Date_Work is reused as the output of pnfs_FormatN, so the numeric item is
                    ' stored as text sized to サイズ.
                    wk_dec2 = Val(vrs_Koumoku(lngCnt))
                    retTekiyouBiko = pnfs_FormatN(wk_dec2, rs1.Fields("サイズ").Value, Date_Work)

                    rs.Fields(rs1.Fields("DB番号").ToString).Value = Date_Work
                Case 9

                    ' The count from the CSV is kept for the comparison after the loop and stays 0
                    ' if no code-9 definition exists; pnss_SetGoukei2 receives the open header
                    ' row.
                    cntRec = Val(vrs_Koumoku(lngCnt))
                    Call pnss_SetGoukei2(rs, vru_Info.Syubetu)
                Case Else
            End Select
            rs1.MoveNext()
            lngCnt = lngCnt + 1
        End While
        rs1.Close()
        ' Setting rs1 to Nothing keeps the error handler from reading fields of a closed
        ' recordset.
        rs1 = Nothing

        ' Runs after the loop so it can use values already written there, such as 合計金額 for type
        ' 21.
        Select Case vru_Info.Syubetu
            Case 11, 12
                rs.Fields("振込手数料合計").Value = vms_TohoTesuryo
            Case 21
                rs.Fields("振込手数料合計").Value = vms_KariTesuryo
                rs.Fields("当方負担手数料計").Value = vms_TohoTesuryo
                rs.Fields("支払合計金額").Value = rs.Fields("合計金額").Value
            Case 76
                ' Type 76 copies the column at position 29 of the header row into 法事所得割額 and
                ' zeroes the other three amounts.
                rs.Fields("法事所得割額").Value = rs.Fields(29).Value
                rs.Fields("法事付加価値割額").Value = 0
                rs.Fields("法事収入割額").Value = 0
                rs.Fields("法事資本割額").Value = 0
            Case 99
                Dim iSum As Integer
                ' For example, 3 salary items plus 2 retirement items store 5.
                iSum = rs.Fields("給与合計件数").Value + rs.Fields("退職合計件数").Value
                rs.Fields("合計件数").Value = iSum
            Case Else
                ''なにもしない
        End Select

        ' Writes the edits to the existing row; no new row is added.
        rs.Update()
        rs.Close()
        ' From here on, an error leaves rs as Nothing, so the handler skips closing it.
        rs = Nothing

        ''2021/8/13 明細CSV対応（追加）
        Select Case vru_Info.Syubetu
            Case 99

            Case Else

                ' Type 99 skips the check. For the others, a CSV count of 10 against
                ' vms_GoukeiKensu 9 appends message 2162. The return code stays 0, so callers must
                ' inspect vrs_ErrMsg.
                If cntRec <> vms_GoukeiKensu Then
                    vrs_ErrMsg = vrs_ErrMsg & vbCrLf & MessageService.GetMsg(2162, "")
                End If

        End Select

        objDB.Close()
        Call TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        Exit Function

' The message names the definition row being handled when the error happened, if any. Unlike
' pnfs_CheckZENGIN2H, this function appends to vrs_ErrMsg and keeps earlier text.
ERR_Renamed:
        ' 5999 marks a runtime error, distinct from the 102 that validation failures return
        ' elsewhere.
        pnfs_makeT_TXTtoDB = 5999
        If rs1 IsNot Nothing Then
            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & _
                         "*エラー" & "  (開始位置=" & VB6.Format(rs1.Fields("開始位置").Value, "000") & _
                         ",サイズ=" & VB6.Format(rs1.Fields("サイズ").Value, "000") & ")  " & rs1.Fields("項目名").Value & " : " & Err.Description

            rs1.Close()
        Else
            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "*エラー" & "  " & Err.Description
        End If
        ' Closes only the objects that were created and not already released above.
        If rs IsNot Nothing Then rs.Close()
        If objDB IsNot Nothing Then objDB.Close()

        Call TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)
        Call TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Function

    '###構　造###############################################################
    '　機能：値を文字列に変換し、カンマを付けて返す。
    '　　　　数値の場合、Str で文字列にする。
    '　　　　文字の場合、vrs_Space が 0 ならそのまま、0 以外なら RTrim する。
    '　包含：
    '　関数：
    '   変数： vrs_Value:変換対象
    '    　　  vrs_DataSize：サイズ
    '    　　  vrs_Space：0=空白をそのまま、0以外=RTrim する
    '　　　　　vrs_ReturnString：返却文字列
    '   戻値：0=正常終了、101=サイズ超過
    '   備考：
    '＃＃＃########################################################FUNCTION
    Private Function pnfs_FormatC2E(ByRef vrs_Value As Object, ByRef vrs_DataSize As Integer, ByRef vrs_Space As Integer, ByRef vrs_ReturnString As String) As Integer

        Dim Work As String

        ' A database null becomes empty text, so the result is just ",".
        If IsDBNull(vrs_Value) Then
            Work = ""
        ElseIf TypeName(vrs_Value) <> "String" Then
            '数値の場合
            Work = Str(vrs_Value)
        Else
            '文字の場合
            If vrs_Space = 0 Then
                ' With vrs_Space 0, trailing blanks count toward the size limit.
                Work = vrs_Value
            Else
                Work = RTrim(vrs_Value)
            End If
        End If

        '規定されたサイズを超える場合、規定されたサイズまでの文字列を返す
        If Len(Work) > vrs_DataSize Then
            '戻値を設定する
            vrs_ReturnString = Left(Work, vrs_DataSize) & ","
            ' For example, " 123" with size 3 returns " 12," and code 101; the comma is not
            ' counted in the size.
            pnfs_FormatC2E = 101
        Else
            '戻値を設定する
            vrs_ReturnString = Work & ","
            pnfs_FormatC2E = 0
        End If

    End Function

    '###構　造###############################################################
    '　機能：文字が全銀化けしていないかのチェック
    '　包含：
    '　関数：
    '   変数：vrs_MojiCheck：0=数値以
    '   　　： vru_info--------インフォ
    '　　　　　vrs_Rec－－－－－テキストの一行
    '　　　　　vrs_ErrMsg－－－－エラーメッセージ
    '   戻値：
    '   備考：
    '＃＃＃########################################################FUNCTION
    Private Function pnfs_CheckZENGIN2H(ByRef vru_Info As InfoDBZEN, _
                                        ByRef vrs_Record As String, _
                                        ByRef vrs_MojiCheck As Integer, _
                                        ByRef vrs_ErrMsg As String) As Integer

        Dim tbl_info As String      '←テーブル情報を示す
        Dim Work As String          '←定義体の取得データを一時的に見る為の変数
        ' Types 91, 99 and unknown codes leave this False; it is read only by check 9.
        Dim Flg_sikutyoson As Boolean   '初期化で偽を入力する 2010/10/15
        Dim rs As DB.Recordset      '←レコードセット
        Dim arg As Integer          '←関数をコールする時にセットする為の変数。エラー時にも表示されるが、この関数では必要が無いのでArgとしか表示されない
        Dim connectStr As String    '接続文字列

        Call TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        On Error GoTo ERR_Renamed

        ' Stays 0 unless a check fails (102) or a runtime error occurs (5999).
        pnfs_CheckZENGIN2H = 0

        'テーブル情報を指定する

        Select Case vru_Info.Syubetu
            Case 11, 12
                tbl_info = "FL全銀給賞情報"
                Flg_sikutyoson = False                  '//MOD 2006/10/03　0=>False
            Case 21
                tbl_info = "FL全銀総振情報"
                Flg_sikutyoson = False                  '//MOD 2006/10/03　0=>False
            Case 76
                tbl_info = "FL全銀法税都情報"
                Flg_sikutyoson = True                   '//MOD 2006/10/03　1=>True
            Case 77
                tbl_info = "FL全銀法税市情報"
                Flg_sikutyoson = True                   '//MOD 2006/10/03　1=>True
            Case 86
                tbl_info = "FL全銀法税都情報新"
                Flg_sikutyoson = False                  '//MOD 2006/10/03　0=>False
            Case 87
                tbl_info = "FL全銀法税市情報新"
                Flg_sikutyoson = False                  '//MOD 2006/10/03　0=>False
            Case 91
                tbl_info = "FL全銀口振情報"
            Case 99
                tbl_info = "FL全銀個税情報"
            Case Else

        End Select

        connectStr = "Provider=Microsoft.ACE.OLEDB.12.0;" & "Data Source=" & vru_Info.DBName & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"

        Dim objDB As New DB.Database()
        objDB.ConnectionString = connectStr
        objDB.Open()

        ' Checks run in order of 番号, so the first failing field decides the message.
        tbl_info = "SELECT * From " & tbl_info & " Where [種類] = 1 Order by [番号]"

        rs = objDB.Execute(tbl_info)

        While rs.EOF <> True
            Work = ""

            ' The チェック code selects the test; codes not listed, including 0, skip the field.
            Select Case rs.Fields("チェック").Value
                'Case 0     'なし
                Case 1 '数字   　    必ず「なし」でない
                    ' Mid counts from 1, and a record shorter than the field yields an empty or
                    ' partial value: start 5, size 3 on "ABCDEFG" gives "EFG", and on "ABC" gives
                    ' "".
                    Work = Mid(vrs_Record, rs.Fields("開始位置").Value, rs.Fields("サイズ").Value)
                    arg = 0
                    If pffs_isSeisuu(Work, arg) = 0 Then
                        vrs_ErrMsg = MessageService.GetMsg(2138, _
                                           VB6.Format(rs.Fields("開始位置").Value, "000"), _
                                           VB6.Format(rs.Fields("サイズ").Value, "000"), rs.Fields("項目名").Value)

                        pnfs_CheckZENGIN2H = 102
                        ' Leaving the loop still closes the recordset and connection below. Each
                        ' failure replaces vrs_ErrMsg instead of appending to it.
                        Exit While
                    End If

                Case 2 '数字以外。必ず「なし」でない

                    Work = Mid(vrs_Record, rs.Fields("開始位置").Value, rs.Fields("サイズ").Value)

                    ' A blank field is rejected only when vrs_MojiCheck is 1; with any other
                    ' value, check 2 accepts every field.
                    If vrs_MojiCheck = 1 Then
                        Work = Trim(Work)

                        If Work = "" Then
                            vrs_ErrMsg = MessageService.GetMsg(2138, _
                                         VB6.Format(rs.Fields("開始位置").Value, "000"), _
                                         VB6.Format(rs.Fields("サイズ").Value, "000"), rs.Fields("項目名").Value)
                            pnfs_CheckZENGIN2H = 102
                            Exit While
                        End If
                    End If

                Case 3 '銀行名
                    Work = Mid(vrs_Record, rs.Fields("開始位置").Value, rs.Fields("サイズ").Value)
                    Work = RTrim(Work)
                    ' A blank bank name is accepted unless vrs_MojiCheck is 1, which forces the
                    ' check.
                    If vrs_MojiCheck = 1 Or Work <> "" Then '//MOD 2006/10/26↓
                        '//　チェックする際の "1"固定を　vru_Info.Syubetu（=種別）に変更
                        '//  ex)給与振込は定期預金があるので　種別="4"
                        '//     総合振込にも定期預金があるので　種別="30"
                        arg = 1
                        If pnfs_isYokin(Work, vru_Info.Syubetu, arg) = 0 Then
                            vrs_ErrMsg = MessageService.GetMsg(2138, _
                                           VB6.Format(rs.Fields("開始位置").Value, "000"), _
                                           VB6.Format(rs.Fields("サイズ").Value, "000"), rs.Fields("項目名").Value)
                            pnfs_CheckZENGIN2H = 102
                            Exit While
                        End If
                    End If                                                  '//MOD 2006/10/26↑

                ' The field must pass the digit test first; its numeric value then goes with
                ' Flg_sikutyoson to pnfs_fncNoufuCheck, and both failures give message 2138.
                Case 9 '数字	          '//MOD 2006/10/09 行追加　数字の前に法税等のチェック
                    Work = Mid(vrs_Record, rs.Fields("開始位置").Value, rs.Fields("サイズ").Value)

                    arg = 0
                    If pffs_isSeisuu(Work, arg) = 0 Then
                        vrs_ErrMsg = MessageService.GetMsg(2138, _
                                           VB6.Format(rs.Fields("開始位置").Value, "000"), _
                                           VB6.Format(rs.Fields("サイズ").Value, "000"), rs.Fields("項目名").Value)

                        pnfs_CheckZENGIN2H = 102
                        Exit While
                    End If
                    If pnfs_fncNoufuCheck(Val(Work), Flg_sikutyoson) = False Then   '//MOD 2006/10/03 法税等のチェック
                        vrs_ErrMsg = MessageService.GetMsg(2138, _
                                           VB6.Format(rs.Fields("開始位置").Value, "000"), _
                                           VB6.Format(rs.Fields("サイズ").Value, "000"), rs.Fields("項目名").Value)
                        pnfs_CheckZENGIN2H = 102
                        Exit While
                    End If
                    '//END MOD 2006/10/09

                Case 10 '総振データ数
                    Work = Mid(vrs_Record, rs.Fields("開始位置").Value, rs.Fields("サイズ").Value)
                    ' Differs from the other digit checks only by passing 1 as the second
                    ' argument.
                    arg = 1
                    If pffs_isSeisuu(Work, arg) = 0 Then
                        vrs_ErrMsg = MessageService.GetMsg(2138, _
                                           VB6.Format(rs.Fields("開始位置").Value, "000"), _
                                           VB6.Format(rs.Fields("サイズ").Value, "000"), rs.Fields("項目名").Value)

                        pnfs_CheckZENGIN2H = 102
                        Exit While
                    End If

                Case 12 '数字　必ず「なし」でない　2006/09/28
                    Work = Mid(vrs_Record, rs.Fields("開始位置").Value, rs.Fields("サイズ").Value)
                    ' Trailing spaces are removed before the digit test, and a blank field follows
                    ' the same rule as check 3.
                    Work = RTrim(Work)
                    If vrs_MojiCheck = 1 Or Work <> "" Then
                        arg = 0
                        If pffs_isSeisuu(Work, arg) = 0 Then
                            vrs_ErrMsg = MessageService.GetMsg(2138, _
                                           VB6.Format(rs.Fields("開始位置").Value, "000"), _
                                           VB6.Format(rs.Fields("サイズ").Value, "000"), rs.Fields("項目名").Value)

                            pnfs_CheckZENGIN2H = 102
                            Exit While
                        End If
                    End If

                    '//2010/11/04
                Case 13
                    Work = Mid(vrs_Record, rs.Fields("開始位置").Value, rs.Fields("サイズ").Value)

                    ' The only check using message 2142; it fails when pnfs_IsZenkaku reports
                    ' True.
                    If pnfs_IsZenkaku(Work) = True Then
                        vrs_ErrMsg = MessageService.GetMsg(2142, _
                                         VB6.Format(rs.Fields("開始位置").Value, "000"), _
                                         VB6.Format(rs.Fields("サイズ").Value, "000"), rs.Fields("項目名").Value)
                        pnfs_CheckZENGIN2H = 102
                        Exit While
                    End If

                Case Else
            End Select
            rs.MoveNext()
        End While

        rs.Close()
        objDB.Close()


        Call TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        Exit Function

ERR_Renamed:
        ' If the definition recordset was opened, the message names the row being checked when the
        ' error happened.
        pnfs_CheckZENGIN2H = 5999
        If rs IsNot Nothing Then
            vrs_ErrMsg = "*エラー" & "  (開始位置=" & VB6.Format(rs.Fields("開始位置").Value, "000") & _
                         ",サイズ=" & VB6.Format(rs.Fields("サイズ").Value, "000") & ")  " & rs.Fields("項目名").Value & " : " & Err.Description

            rs.Close()
        Else
            vrs_ErrMsg = "*エラー" & "  " & Err.Description
        End If
        If objDB IsNot Nothing Then objDB.Close()
        Call TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)
        Call TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Function

End Module
