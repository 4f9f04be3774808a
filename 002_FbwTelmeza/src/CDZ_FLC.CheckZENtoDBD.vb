' Validates one fixed-width record against a layout table stored in an Access database and returns
' 0, 102 or 5999. The table is chosen from vru_Info.Syubetu; its rows with [種類] = 2 are read in
' [番号] order, and for each row the field at 開始位置/サイズ is cut out of vrs_Record with Mid and tested
' by the rule that the row's チェック column selects. The first failing rule writes a MessageService
' text into vrs_ErrMsg, returns 102 and stops all later checks. For Syubetu 99 the values of rule
' codes 9901–9910 are collected into Sum, and a second pass over the same table compares those
' totals. Any runtime error goes to the handler, which returns 5999, logs through TraceLog and
' closes the open recordset and database.
Option Strict Off
Option Explicit On

Imports GrapeCity.ActiveReports
Imports FTRLibrary.PCBank.FBWCommon
Imports FTRLibrary.PCBank.FBWCommon.DB
Imports PCBank.FBWCommon
Imports Microsoft.VisualBasic.Compatibility
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.Extensibility.Document


Partial Module CDZ_FLC

    ''' <summary>
    ''' The result is set by assigning to the function name. It starts at 0 and changes only when a
    ''' rule fails or an error is caught. Only vrs_ErrMsg is written, even though every parameter is
    ''' ByRef.
    ''' </summary>
    Private Function pnfs_CheckZENtoDBD(ByRef vru_Info As InfoDBZEN, ByRef vrs_Record As String, ByRef vrs_MojiCheck As Integer, ByRef vrs_ErrMsg As String) As Integer

        ' *** VALUE
        ' vru_Info       - (I)  Input Infomation
        ' vrs_Record     - (I)  Check Record Value
        ' vrs_MojiCheck  - (I)  Moji Check OK/NO [1]Check,[0]NoCheck
        ' vrs_ErrMsg     - (I/O)  Set Error Message
        ' *** RETURN
        '         0      - ﾁｪｯｸOK
        '         102    - ﾁｪｯｸNG
        '         5999   - ｼｽﾃﾑｴﾗｰ

        Dim w_Sql As String
        ' Holds the チェック value as an Object, so Select Case compares it with the integer Case
        ' labels; Option Strict Off allows this.
        Dim wObj As Object
        Dim wRecordset As Recordset
        Dim w_Value As String

        ' Case 4 and Case 5 rows only store their field, name, start and size here. The check runs
        ' later, when the Case 6 row is reached, so those rows must come before it in [番号] order.
        ' If they don't, the strings are still Nothing, Trim gives "", and the check is skipped.
        Dim w_FreeValue1 As String
        Dim w_FreeItemName1 As String
        Dim w_StartInc1 As Integer
        Dim w_SizeInc1 As Integer

        Dim w_FreeValue2 As String
        Dim w_FreeItemName2 As String
        Dim w_StartInc2 As Integer
        Dim w_SizeInc2 As Integer

        Dim wrs_Zen As String
        Dim wrs_Sasihiki As String
        Dim wrs_Kingaku As String

        Dim wDb_Path As String

        Dim wDb As Database

        Dim w_N As Integer
        ' Holds indexes 0 to 10. Each 9901–9910 row writes the next slot in table order. A twelfth
        ' such row, or an amount beyond the Integer range, raises an error that the handler turns
        ' into 5999.
        Dim Sum(10) As Integer

        ' From here on, every failure goes to the handler, including opening the database and
        ' running the queries.
        On Error GoTo pnfs_CheckZENtoDBD_Error

        'デフォルトリターン値
        pnfs_CheckZENtoDBD = 0

        '全銀フォーマットテーブルオープン
        Select Case vru_Info.Syubetu
            Case 11, 12     '給賞フォーマット
                w_Sql = "FL全銀給賞情報"
            Case 21         '総振フォーマット
                w_Sql = "FL全銀総振情報"
            Case 76         '法人税都フォーマット
                w_Sql = "FL全銀法税都情報"
            Case 77         '法人税市フォーマット
                w_Sql = "FL全銀法税市情報"
            Case 86         '法人税新都フォーマット
                w_Sql = "FL全銀法税都情報新"
            Case 87         '法人税新市フォーマット
                w_Sql = "FL全銀法税市情報新"
            Case 91         '口振フォーマット
                w_Sql = "FL全銀口振情報"
            Case 99         '個税統合
                w_Sql = "FL全銀個税情報"
            Case Else
        End Select

        ' vru_Info.DBName is used directly as the Data Source path of the Access file opened
        ' through the ACE OLEDB provider.
        wDb_Path = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
                  "Data Source=" & vru_Info.DBName & ";" & _
                  "Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"

        ' The database is closed on both exits: at the end of the normal path and in the error
        ' handler when wDb exists.
        wDb = New Database
        wDb.ConnectionString = wDb_Path
        wDb.Open()

        'チェック用テーブルオープン
        w_Sql = "SELECT * From " & w_Sql & " Where [種類] = 2 Order by [番号]"
        wRecordset = wDb.Execute(w_Sql)

        '金額合計チェック用カウンタ
        w_N = 0
        '全銀レコードチェックループ
        Do While Not wRecordset.EOF

            ' Each row's チェック code chooses one rule. Codes not listed fall to Case Else and are
            ' not checked.
            wObj = wRecordset.Fields("チェック").Value
            Select Case wObj
                Case 1  '数値項目チェック
                    ' Mid is 1-based. For example, start 5 and size 3 on "ABCDEFGH" gives "EFG".
                    ' If the record is shorter, a shorter or empty string comes back.
                    w_Value = Mid(vrs_Record, wRecordset.Fields("開始位置").Value, wRecordset.Fields("サイズ").Value)

                    ' A result of 0 from pffs_isSeisuu is treated as a failure here and in every
                    ' other numeric rule.
                    If pffs_isSeisuu(w_Value, 0) = 0 Then
                        ' Start and size are formatted as three digits (7 becomes "007") and
                        ' passed with 項目名 into the message.
                        vrs_ErrMsg = MessageService.GetMsg(2140, _
                                    VB6.Format(wRecordset.Fields("開始位置").Value, "000"), _
                                    VB6.Format(wRecordset.Fields("サイズ").Value, "000"), _
                                    wRecordset.Fields("項目名").Value)
                        pnfs_CheckZENtoDBD = 102
                        ' Exit Do skips the remaining rows. The recordset is still closed after
                        ' the loop, and the amount pass is skipped because the result is no longer
                        ' 0.
                        Exit Do
                    End If

                Case 2  '文字項目チェック
                    w_Value = Mid(vrs_Record, wRecordset.Fields("開始位置").Value, wRecordset.Fields("サイズ").Value)

                    ' When vrs_MojiCheck is 0, character fields are not tested at all.
                    If vrs_MojiCheck = 1 Then
                        'TRIM後ブランクチェック
                        w_Value = Trim(w_Value)
                        If w_Value = "" Then
                            vrs_ErrMsg = MessageService.GetMsg(2137, _
                                        VB6.Format(wRecordset.Fields("開始位置").Value, "000"), _
                                        VB6.Format(wRecordset.Fields("サイズ").Value, "000"), _
                                        wRecordset.Fields("項目名").Value)
                            pnfs_CheckZENtoDBD = 102
                            Exit Do
                        End If
                    End If

                Case 3  '預金種目チェック
                    w_Value = Mid(vrs_Record, wRecordset.Fields("開始位置").Value, wRecordset.Fields("サイズ").Value)
                    ' Syubetu and the constant 2 are passed so pnfs_isYokin can judge the
                    ' deposit-type value.
                    If pnfs_isYokin(w_Value, vru_Info.Syubetu, 2) = 0 Then
                        vrs_ErrMsg = MessageService.GetMsg(2141, _
                                    VB6.Format(wRecordset.Fields("開始位置").Value, "000"), _
                                    VB6.Format(wRecordset.Fields("サイズ").Value, "000"), _
                                    wRecordset.Fields("項目名").Value)
                        pnfs_CheckZENtoDBD = 102
                        Exit Do
                    End If


                ' Only captured here; see the note on w_FreeValue1.
                Case 4
                    w_FreeValue1 = Mid(vrs_Record, wRecordset.Fields("開始位置").Value, wRecordset.Fields("サイズ").Value)
                    w_FreeItemName1 = wRecordset.Fields("項目名").Value
                    w_StartInc1 = wRecordset.Fields("開始位置").Value
                    w_SizeInc1 = wRecordset.Fields("サイズ").Value

                Case 5
                    w_FreeValue2 = Mid(vrs_Record, wRecordset.Fields("開始位置").Value, wRecordset.Fields("サイズ").Value)
                    w_FreeItemName2 = wRecordset.Fields("項目名").Value
                    w_StartInc2 = wRecordset.Fields("開始位置").Value
                    w_SizeInc2 = wRecordset.Fields("サイズ").Value

                ' Rule 6 reads a flag field and decides which stored fields must be numeric. With
                ' "A" or "B", only the first field is tested. With "C", "D" or "Y", neither is
                ' tested. With any other value, such as "E", both are tested.
                Case 6
                    w_Value = Mid(vrs_Record, wRecordset.Fields("開始位置").Value, wRecordset.Fields("サイズ").Value)

                    If w_Value <> "C" And _
                         w_Value <> "D" And _
                         w_Value <> "Y" Then
                        ' A blank stored field always passes, whatever the flag is.
                        If Trim(w_FreeValue1) <> "" Then
                            If pffs_isSeisuu(w_FreeValue1, 0) = 0 Then
                                vrs_ErrMsg = MessageService.GetMsg(2140, _
                                            VB6.Format(w_StartInc1, "000"), _
                                            VB6.Format(w_SizeInc1, "000"), _
                                            w_FreeItemName1)
                                pnfs_CheckZENtoDBD = 102
                                Exit Do
                            End If
                        End If
                    End If

                    ' The second field is exempt for two more flag values, "A" and "B", than the
                    ' first field.
                    If w_Value <> "A" And _
                         w_Value <> "B" And _
                         w_Value <> "C" And _
                         w_Value <> "D" And _
                         w_Value <> "Y" Then
                        If Trim(w_FreeValue2) <> "" Then
                            If pffs_isSeisuu(w_FreeValue2, 0) = 0 Then
                                vrs_ErrMsg = MessageService.GetMsg(2140, _
                                            VB6.Format(w_StartInc2, "000"), _
                                            VB6.Format(w_SizeInc2, "000"), _
                                            w_FreeItemName2)
                                pnfs_CheckZENtoDBD = 102
                                Exit Do
                            End If
                        End If
                    End If

                ' The field must first be numeric (message 2141) and then have a value of exactly
                ' 0 or 1 (message 2138).
                Case 8  '保留項目チェック
                    w_Value = Mid(vrs_Record, wRecordset.Fields("開始位置").Value, wRecordset.Fields("サイズ").Value)

                    If pffs_isSeisuu(w_Value, 0) = 0 Then
                        vrs_ErrMsg = MessageService.GetMsg(2141, _
                                    VB6.Format(wRecordset.Fields("開始位置").Value, "000"), _
                                    VB6.Format(wRecordset.Fields("サイズ").Value, "000"), _
                                    wRecordset.Fields("項目名").Value)
                        pnfs_CheckZENtoDBD = 102
                        Exit Do
                    End If

                    ' "0" "1"以外の場合はエラー
                    If Val(w_Value) <> 0 And Val(w_Value) <> 1 Then
                        vrs_ErrMsg = MessageService.GetMsg(2138, _
                                    VB6.Format(wRecordset.Fields("開始位置").Value, "000"), _
                                    VB6.Format(wRecordset.Fields("サイズ").Value, "000"), _
                                    wRecordset.Fields("項目名").Value)
                        pnfs_CheckZENtoDBD = 102
                        Exit Do
                    End If

                Case 9  '保留種目チェック
                    w_Value = Mid(vrs_Record, wRecordset.Fields("開始位置").Value, wRecordset.Fields("サイズ").Value)
                    '数字チェック
                    If pffs_isSeisuu(w_Value, 0) = 0 Then
                        vrs_ErrMsg = MessageService.GetMsg(2141, _
                                    VB6.Format(wRecordset.Fields("開始位置").Value, "000"), _
                                    VB6.Format(wRecordset.Fields("サイズ").Value, "000"), _
                                    wRecordset.Fields("項目名").Value)
                        pnfs_CheckZENtoDBD = 102
                        Exit Do
                    End If

                    '1以上4以下、または7
                    If Not (Val(w_Value) >= 1 And Val(w_Value) <= 4 Or Val(w_Value) = 7) Then
                        vrs_ErrMsg = MessageService.GetMsg(2138, _
                                    VB6.Format(wRecordset.Fields("開始位置").Value, "000"), _
                                    VB6.Format(wRecordset.Fields("サイズ").Value, "000"), _
                                    wRecordset.Fields("項目名").Value)
                        pnfs_CheckZENtoDBD = 102
                        Exit Do
                    End If

                Case 10 '数字チェック

                    w_Value = Mid(vrs_Record, wRecordset.Fields("開始位置").Value, wRecordset.Fields("サイズ").Value)
                    ' Unlike the other numeric rules, this one passes 1 as the second argument and
                    ' reports message 2138 instead of 2140.
                    If pffs_isSeisuu(w_Value, 1) = 0 Then
                        vrs_ErrMsg = MessageService.GetMsg(2138, _
                                    VB6.Format(wRecordset.Fields("開始位置").Value, "000"), _
                                    VB6.Format(wRecordset.Fields("サイズ").Value, "000"), _
                                    wRecordset.Fields("項目名").Value)
                        pnfs_CheckZENtoDBD = 102
                        Exit Do
                    End If

                Case 11 '市町村コードチェック

                    w_Value = Mid(vrs_Record, wRecordset.Fields("開始位置").Value, wRecordset.Fields("サイズ").Value)
                    '数字チェック
                    If pffs_isSeisuu(w_Value, 0) = 0 Then
                        vrs_ErrMsg = MessageService.GetMsg(2138, _
                                    VB6.Format(wRecordset.Fields("開始位置").Value, "000"), _
                                    VB6.Format(wRecordset.Fields("サイズ").Value, "000"), _
                                    wRecordset.Fields("項目名").Value)
                        pnfs_CheckZENtoDBD = 102
                        Exit Do
                    End If
                    '全銀と突き合わせ

                    If pnfs_isSityoCode(w_Value) = 0 Then
                        vrs_ErrMsg = MessageService.GetMsg(2139, _
                                    VB6.Format(wRecordset.Fields("開始位置").Value, "000"), _
                                    VB6.Format(wRecordset.Fields("サイズ").Value, "000"), _
                                    wRecordset.Fields("項目名").Value)
                        pnfs_CheckZENtoDBD = 102
                        Exit Do
                    End If


                Case 12 '数値項目チェック（文字チェック有、またはブランク以外）

                    w_Value = Mid(vrs_Record, wRecordset.Fields("開始位置").Value, wRecordset.Fields("サイズ").Value)
                    ' RTrim removes trailing padding, so an all-space field becomes "".
                    w_Value = RTrim(w_Value)
                    ' With vrs_MojiCheck = 1, the field is tested even when blank. With 0, a blank
                    ' field is skipped and only a non-blank one must be numeric.
                    If vrs_MojiCheck = 1 Or w_Value <> "" Then
                        If pffs_isSeisuu(w_Value, 0) = 0 Then
                            vrs_ErrMsg = MessageService.GetMsg(2140, _
                                        VB6.Format(wRecordset.Fields("開始位置").Value, "000"), _
                                        VB6.Format(wRecordset.Fields("サイズ").Value, "000"), _
                                        wRecordset.Fields("項目名").Value)
                            pnfs_CheckZENtoDBD = 102
                            Exit Do
                        End If
                    End If

                Case 13 '文字項目チェック（漢字のみ不可）
                    w_Value = Mid(vrs_Record, wRecordset.Fields("開始位置").Value, wRecordset.Fields("サイズ").Value)

                    '漢字チェック
                    If pnfs_IsZenkaku(w_Value) = True Then
                        vrs_ErrMsg = MessageService.GetMsg(2142, _
                                    VB6.Format(wRecordset.Fields("開始位置").Value, "000"), _
                                    VB6.Format(wRecordset.Fields("サイズ").Value, "000"), _
                                    wRecordset.Fields("項目名").Value)
                        pnfs_CheckZENtoDBD = 102
                        Exit Do
                    End If

                ' Blank is allowed here whatever vrs_MojiCheck is. Only a non-blank value after
                ' RTrim must be numeric.
                Case 14 '金額項目チェック（ブランク可）
                    w_Value = Mid(vrs_Record, wRecordset.Fields("開始位置").Value, wRecordset.Fields("サイズ").Value)
                    w_Value = RTrim(w_Value)

                    If w_Value <> "" Then
                        If pffs_isSeisuu(w_Value, 0) = 0 Then
                            vrs_ErrMsg = MessageService.GetMsg(2140, _
                                        VB6.Format(wRecordset.Fields("開始位置").Value, "000"), _
                                        VB6.Format(wRecordset.Fields("サイズ").Value, "000"), _
                                        wRecordset.Fields("項目名").Value)
                            pnfs_CheckZENtoDBD = 102
                            Exit Do
                        End If
                    End If

                    '****個税項目のチェック****
                Case 9901 To 9910

                    w_Value = Mid(vrs_Record, wRecordset.Fields("開始位置").Value, wRecordset.Fields("サイズ").Value)

                    ' A blank field counts as "0", so it adds nothing to the totals but still
                    ' takes its slot in Sum.
                    If IsDBNull(Trim(w_Value)) Or Trim(w_Value) = "" Then
                        w_Value = "0"
                    End If

                    If pffs_isSeisuu(w_Value, 0) = 0 Then
                        vrs_ErrMsg = MessageService.GetMsg(2140, _
                                    VB6.Format(wRecordset.Fields("開始位置").Value, "000"), _
                                    VB6.Format(wRecordset.Fields("サイズ").Value, "000"), _
                                    wRecordset.Fields("項目名").Value)
                        pnfs_CheckZENtoDBD = 102
                        Exit Do
                    End If

                    'チェック用に配列に格納
                    Sum(w_N) = CInt(w_Value)
                    w_N = w_N + 1

                Case Else
                    '    問題なし

            End Select

            wRecordset.MoveNext()

        Loop
        ' Closed before the variable is reused for the amount query.
        wRecordset.Close()

        '*以下、金額チェック*
        If pnfs_CheckZENtoDBD = 0 And vru_Info.Syubetu = 99 Then
            '全銀フォーマットテーブルオープン
            w_Sql = "SELECT * From FL全銀個税情報"
            'チェック用テーブルオープン
            w_Sql = w_Sql & " Where [種類] = 2"
            ' Takes the same 9901-and-above rows again in [番号] order. Each Case below reads fixed
            ' Sum slots, independent of which row it is on.
            w_Sql = w_Sql & "   And [チェック] >= 9901"
            w_Sql = w_Sql & " Order by [番号]"
            wRecordset = wDb.Execute(w_Sql)

            Do While Not wRecordset.EOF
                wObj = wRecordset.Fields("チェック").Value

                Select Case wObj
                    Case 9901   '個人住民税総計=ZENに書かれている全ての合計
                        ' The integer is converted to a string and then back with CInt, which
                        ' Option Strict Off allows. For example, if Sum(0) is 0 and Sum(1) is 500,
                        ' message 2131 is raised. If Sum(0) is non-zero, nothing is checked.
                        w_Value = Sum(0)
                        wrs_Kingaku = Sum(1)
                        If CInt(w_Value) = 0 Then
                            '0じゃなければエラー
                            If CInt(wrs_Kingaku) <> 0 Then
                                ' The amount messages carry only the start and size of the current
                                ' row, not its item name.
                                vrs_ErrMsg = MessageService.GetMsg(2131, _
                                            VB6.Format(wRecordset.Fields("開始位置").Value, "000"), _
                                            VB6.Format(wRecordset.Fields("サイズ").Value, "000"))
                                pnfs_CheckZENtoDBD = 102
                                Exit Do
                            End If
                        End If

                    Case 9902   '法人住民計（投資計＋個人計）=ZENの将排市計＋法人住民税市
                        ' The test is only made when Sum(1) is 0; then Sum(0) must also be 0, or
                        ' message 2132 is raised.
                        w_Value = Sum(1)
                        wrs_Zen = Sum(0)

                        If CInt(w_Value) = 0 Then
                            If CInt(wrs_Zen) <> 0 Then
                                vrs_ErrMsg = MessageService.GetMsg(2132, _
                                            VB6.Format(wRecordset.Fields("開始位置").Value, "000"), _
                                            VB6.Format(wRecordset.Fields("サイズ").Value, "000"))
                                pnfs_CheckZENtoDBD = 102
                                Exit Do
                            End If
                        End If

                    Case 9903   '天引合計=ZENの退額計
                        w_Value = Sum(2)
                        wrs_Sasihiki = Sum(6)

                        ' Sum(2) must equal Sum(6) exactly. For example, 800 against 800 passes,
                        ' while 800 against 750 gives message 2135.
                        If Not CInt(w_Value) = CInt(wrs_Sasihiki) Then
                            vrs_ErrMsg = MessageService.GetMsg(2135, _
                                        VB6.Format(wRecordset.Fields("開始位置").Value, "000"), _
                                        VB6.Format(wRecordset.Fields("サイズ").Value, "000"))
                            pnfs_CheckZENtoDBD = 102
                            Exit Do
                        End If

                    Case 9904   '総計=ZENの（天引計＋差引計）
                        w_Value = Sum(3)
                        wrs_Sasihiki = Sum(8)
                        wrs_Kingaku = Sum(9)

                        ' Sum(3) must equal Sum(8) + Sum(9). For example, 1200 against 1000 + 200
                        ' passes.
                        If Not CInt(w_Value) = CInt(wrs_Sasihiki) + CInt(wrs_Kingaku) Then
                            vrs_ErrMsg = MessageService.GetMsg(2136, _
                                        VB6.Format(wRecordset.Fields("開始位置").Value, "000"), _
                                        VB6.Format(wRecordset.Fields("サイズ").Value, "000"))
                            pnfs_CheckZENtoDBD = 102
                            Exit Do
                        End If

                    Case 9905   '法人住民税計（投資計＋市町村計）=ZENの法人住民税合計＋法人住民税差引
                        w_Value = Sum(4)
                        wrs_Sasihiki = Sum(0)
                        wrs_Kingaku = Sum(2)

                        ' Sum(4) must equal Sum(0) + Sum(2), or message 2133 is raised.
                        If Not CInt(w_Value) = CInt(wrs_Sasihiki) + CInt(wrs_Kingaku) Then
                            vrs_ErrMsg = MessageService.GetMsg(2133, _
                                        VB6.Format(wRecordset.Fields("開始位置").Value, "000"), _
                                        VB6.Format(wRecordset.Fields("サイズ").Value, "000"))
                            pnfs_CheckZENtoDBD = 102
                            Exit Do
                        End If

                    Case 9906   '個人住民税計（投資計＋市町村計）=ZENの個人住民税合計＋個人住民税差引
                        w_Value = Sum(5)
                        wrs_Sasihiki = Sum(1)
                        wrs_Kingaku = Sum(3)

                        ' Sum(5) must equal Sum(1) + Sum(3), or message 2134 is raised.
                        If Not CInt(w_Value) = CInt(wrs_Sasihiki) + CInt(wrs_Kingaku) Then
                            vrs_ErrMsg = MessageService.GetMsg(2134, _
                                        VB6.Format(wRecordset.Fields("開始位置").Value, "000"), _
                                        VB6.Format(wRecordset.Fields("サイズ").Value, "000"))
                            pnfs_CheckZENtoDBD = 102
                            Exit Do
                        End If

                    Case Else

                End Select

                wRecordset.MoveNext()
            Loop

            wRecordset.Close()
        End If

        ' This is the normal exit. Both recordsets have already been closed at this point.
        wDb.Close()

        ' Exit Function keeps the normal path from falling into the handler and overwriting the
        ' result with 5999.
        Exit Function

pnfs_CheckZENtoDBD_Error:

        ' Any caught error replaces the result with 5999, whatever earlier checks returned.
        pnfs_CheckZENtoDBD = 5999
        ' If the error came before the first query returned, the message holds only the error
        ' text. Otherwise it adds the position, size and item name of the row the recordset is on.
        If wRecordset Is Nothing Then
            vrs_ErrMsg = "*エラー : " & Err.Description
        Else
            vrs_ErrMsg = "*エラー  (開始位置=" & VB6.Format(wRecordset.Fields("開始位置").Value, "000") & "," & _
                         "サイズ=" & VB6.Format(wRecordset.Fields("サイズ").Value, "000") & ")  " & _
                          wRecordset.Fields("項目名").Value & " : " & Err.Description
            wRecordset.Close()
        End If
        ' The error text is logged under the user ID held in cdz_Common.vgs_UserID.
        TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)
        ' wDb is still Nothing if the failure happened before New Database ran.
        If Not wDb Is Nothing Then
            wDb.Close()
        End If
    End Function

End Module
