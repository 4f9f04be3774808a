' Checks one record's fields, already split into a string array, against field definitions held in
' an Access table, where each row gives the kind of check plus the field's start position, size
' and name. The first call opens the database, runs the query and caches the recordset in module
' state, and sets a flag. Later calls rewind that cached recordset, so the table chosen from
' Syubetu only matters while the flag is still False. Rows are read in 番号 order and row n is
' paired with array element n, starting at 1. The first failed check sets the message and returns
' 102, a runtime error returns 5999 after logging, and 0 means every row passed.
Option Strict Off
Option Explicit On

Imports FTRLibrary.PCBank
Imports FTRLibrary
Imports FTRLibrary.PCBank.FBWCommon
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Module CDZ_FLC

    ''' <summary>
    ''' vrs_Koumoku must hold at least as many elements from index 1 as the query returns rows. If
    ''' it holds fewer, the index error goes to the handler and 5999 is returned. vrs_MojiCheck only
    ''' affects check kind 2.
    ''' </summary>
    Private Function pnfs_CheckTEXT2D(ByRef vru_Info As InfoDBTXT, ByRef vrs_Koumoku() As String,
                                      ByRef vrs_maxIndex As Integer, ByRef vrs_MojiCheck As Integer, ByRef vrs_ErrMsg As String) As Integer

        'ロクＤＢよりゼンギン取得
        Dim lrs_Koumoku As String
        Dim lrs_Midasi As String
        Dim lrs_Start As Integer
        Dim lrs_Size As Integer
        Dim lrs_Midasi2 As String
        Dim lrs_Irainin As String
        Dim lrs_Koumoku2 As String
        Dim lrs_Start2 As Integer
        Dim lrs_Size2 As Integer
        Dim lrs_KigoName As String
        Dim cn As FTRLibrary.PCBank.FBWCommon.DB.Database = Nothing

        'エラーの場合、エラー番号を、戻り値として返す
        '正常の場合エラー番号はｾｯﾄしない

        'エラーのトラップ
        On Error GoTo ErrorHandler

        'エラー番号のｸﾘｱ
        pnfs_CheckTEXT2D = 0

        ' Picks the definition table from the record type: 11 and 12 share one table, and 99 picks
        ' one of two tables depending on whether vgs_SIM_Center is 5.
        Select Case vru_Info.Syubetu
            Case 11, 12
                lrs_KigoName = "FL全銀給賞情報"
            Case 21
                lrs_KigoName = "FL全銀総振情報"
            Case 24
                lrs_KigoName = "FL全銀支払情報"
            Case 76
                lrs_KigoName = "FL全銀法税都情報"
            Case 77
                lrs_KigoName = "FL全銀法税市情報"
            Case 86
                lrs_KigoName = "FL全銀法税都情報新"
            Case 87
                lrs_KigoName = "FL全銀法税市情報新"
            Case 91
                lrs_KigoName = "FL全銀口振情報"
            Case 99
                If vgs_SIM_Center = 5 Then
                    lrs_KigoName = "FL全銀個税情報（旧さくら銀行用）"
                Else
                    lrs_KigoName = "FL全銀個税情報"
                End If
        End Select
        'DBAのオープン
        If vms_RSZengen_Flag = False Then

            Dim db_pass As String
            ' The connection string uses the ACE OLEDB provider, with the database file path taken
            ' from vru_Info.DBName.
            db_pass = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vru_Info.DBName & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
            cn = New FTRLibrary.PCBank.FBWCommon.DB.Database
            cn.ConnectionString = db_pass
            cn.Open()
            ' The table-name variable is reused to hold the SQL text. Only rows with 種類 = 2 are
            ' read, and the ordering by 番号 fixes which array element each row checks.
            lrs_KigoName = "SELECT * From " & lrs_KigoName & " Where [種類] = 2 Order by [番号]"

            vao_RSZengin = cn.Execute(lrs_KigoName)
            ' The flag is set only after Execute succeeds. The error handler relies on it to
            ' decide whether row fields can be read and whether cn should be closed.
            vms_RSZengen_Flag = True
        Else
            'レコードセットの設定
            vao_RSZengin.MoveFirst()
        End If

        Dim lri_index As Integer
        ' Starting at 1 means vrs_Koumoku(0) is never examined.
        lri_index = 1
        Do Until vao_RSZengin.EOF
            ' The チェック column selects the rule for the current element. Values with no matching
            ' Case fall to Case Else and are skipped.
            Select Case vao_RSZengin.Fields("チェック").Value
                '整数(ゼロ可)チェック
                Case 1
                    ' Both ends are trimmed before the numeric and length checks, so " 12 "
                    ' against a size of 2 passes the length test.
                    lrs_Koumoku = Trim(vrs_Koumoku(lri_index))
                    '項目に半角漢字がある場合
                    If pffs_isSeisuu(lrs_Koumoku, 0) = 0 Then
                        'メッセージボックスの表示
                        vrs_ErrMsg = MessageService.GetMsg(2140,
                          New String() {VB6.Format(vao_RSZengin.Fields("開始位置").Value, "000"),
                           VB6.Format(vao_RSZengin.Fields("サイズ").Value, "000"), vao_RSZengin.Fields("項目名").Value})
                        Return 102
                    End If

                    ' The error message arguments pad position and size to three digits, so a
                    ' start of 7 shows as "007". For example, "12345" against a size of 4 fails
                    ' here with 2144.
                    If Len(lrs_Koumoku) > vao_RSZengin.Fields("サイズ").Value Then
                        'メッセージボックスの表示
                        vrs_ErrMsg = MessageService.GetMsg(2144,
                          New String() {VB6.Format(vao_RSZengin.Fields("開始位置").Value, "000"),
                           VB6.Format(vao_RSZengin.Fields("サイズ").Value, "000"), vao_RSZengin.Fields("項目名").Value})
                        Return 102
                    End If

                    '文字列チェック
                Case 2
                    ' Only trailing spaces are removed, so leading spaces still count toward the
                    ' length compared with サイズ.
                    lrs_Koumoku = RTrim(vrs_Koumoku(lri_index))

                    '項目に半角漢字がある場合
                    If pnfs_IsZenkaku(lrs_Koumoku) = True Then
                        'メッセージボックスの表示
                        vrs_ErrMsg = MessageService.GetMsg(2142,
                          New String() {VB6.Format(vao_RSZengin.Fields("開始位置").Value, "000"),
                           VB6.Format(vao_RSZengin.Fields("サイズ").Value, "000"), vao_RSZengin.Fields("項目名").Value})
                        Return 102
                    End If

                    '半角変換モードの場合
                    If vrs_MojiCheck = 1 Then
                        ' Only in mode 1 is an all-blank text field rejected, with 2137. In any
                        ' other mode an empty value passes.
                        If lrs_Koumoku = "" Then
                            'メッセージボックスの表示
                            vrs_ErrMsg = MessageService.GetMsg(2137,
                              New String() {VB6.Format(vao_RSZengin.Fields("開始位置").Value, "000"),
                               VB6.Format(vao_RSZengin.Fields("サイズ").Value, "000"), vao_RSZengin.Fields("項目名").Value})
                            Return 102
                        End If
                    End If

                    If Len(lrs_Koumoku) > vao_RSZengin.Fields("サイズ").Value Then
                        'メッセージボックスの表示
                        vrs_ErrMsg = MessageService.GetMsg(2144,
                          New String() {VB6.Format(vao_RSZengin.Fields("開始位置").Value, "000"),
                           VB6.Format(vao_RSZengin.Fields("サイズ").Value, "000"), vao_RSZengin.Fields("項目名").Value})
                        Return 102
                    End If

                    '預金種別チェック
                Case 3
                    ' The value is passed untrimmed, together with the record type and 2, and a
                    ' result of 0 fails with 2141.
                    lrs_Koumoku = vrs_Koumoku(lri_index)

                    '項目に半角漢字がある場合
                    If pnfs_isYokin(lrs_Koumoku, vru_Info.Syubetu, 2) = 0 Then
                        'メッセージボックスの表示
                        vrs_ErrMsg = MessageService.GetMsg(2141,
                          New String() {VB6.Format(vao_RSZengin.Fields("開始位置").Value, "000"),
                           VB6.Format(vao_RSZengin.Fields("サイズ").Value, "000"), vao_RSZengin.Fields("項目名").Value})
                        Return 102
                    End If

                    '税務署コード、
                    'ファームコード，申込データ区分，引落先口座番号，作成経過措置
                Case 4
                    ' No check runs here. The value and its row's name, start and size are kept
                    ' for a later check-6 row, and a second check-4 row before it would overwrite
                    ' them.
                    lrs_Midasi = vrs_Koumoku(lri_index)
                    lrs_Midasi2 = vao_RSZengin.Fields("項目名").Value
                    lrs_Start = vao_RSZengin.Fields("開始位置").Value
                    lrs_Size = vao_RSZengin.Fields("サイズ").Value

                    '業者委託者名、依頼人名
                Case 5
                    ' Like check 4, this only stores the value and its row metadata for a later
                    ' check-6 row, as a second independent slot.
                    lrs_Irainin = vrs_Koumoku(lri_index)
                    lrs_Koumoku2 = vao_RSZengin.Fields("項目名").Value
                    lrs_Start2 = vao_RSZengin.Fields("開始位置").Value
                    lrs_Size2 = vao_RSZengin.Fields("サイズ").Value

                    '項目記号チェック
                Case 6
                    lrs_Koumoku = vrs_Koumoku(lri_index)

                    ' Only these symbol values trigger the dependent checks; any other value
                    ' passes this row without error.
                    If lrs_Koumoku = "" Or
                       lrs_Koumoku = " " Or
                       lrs_Koumoku = "A" Or
                       lrs_Koumoku = "B" Or
                       lrs_Koumoku = "C" Or
                       lrs_Koumoku = "D" Or
                       lrs_Koumoku = "X" Or
                       lrs_Koumoku = "Y" Then
                        '局卸番号１
                        If lrs_Koumoku = " " Or
                           lrs_Koumoku = "A" Or
                           lrs_Koumoku = "B" Or
                           lrs_Koumoku = "X" Then
                            ' A blank stored value is skipped. " ", "A", "B" and "X" validate the
                            ' check-4 value, while "", "C", "D" and "Y" validate neither stored
                            ' value.
                            If Trim(lrs_Midasi) <> "" Then
                                '項目に半角漢字がある場合
                                If pffs_isSeisuu(lrs_Midasi, 0) = 0 Then
                                    'メッセージボックスの表示
                                    vrs_ErrMsg = MessageService.GetMsg(2140,
                                      New String() {VB6.Format(lrs_Start, "000"),
                                       VB6.Format(lrs_Size, "000"), lrs_Midasi2})
                                    Return 102
                                End If
                            End If
                        End If
                        '局卸番号２
                        If lrs_Koumoku = " " Or lrs_Koumoku = "X" Then
                            ' The check-5 value is validated only for " " and "X". So "X" checks
                            ' both stored values and "A" checks only the first. Errors report the
                            ' stored row's position, size and name, not the current row's.
                            If Trim(lrs_Irainin) <> "" Then
                                '項目に半角漢字がある場合
                                If pffs_isSeisuu(lrs_Irainin, 0) = 0 Then
                                    'メッセージボックスの表示
                                    vrs_ErrMsg = MessageService.GetMsg(2140,
                                      New String() {VB6.Format(lrs_Start2, "000"),
                                       VB6.Format(lrs_Size2, "000"), lrs_Koumoku2})
                                    Return 102
                                End If
                            End If
                        End If
                    End If

                    '身内世帯番号チェック
                Case 7
                    lrs_Koumoku = vrs_Koumoku(lri_index)

                    '項目に半角漢字がある場合
                    If pffs_isSeisuu(lrs_Koumoku, 0) = 0 Then

                        'メッセージボックスの表示
                        vrs_ErrMsg = MessageService.GetMsg(2140,
                        New String() {VB6.Format(vao_RSZengin.Fields("開始位置").Value, "000"),
                         VB6.Format(vao_RSZengin.Fields("サイズ").Value, "000"), vao_RSZengin.Fields("項目名").Value})

                        Return 102
                    Else
                        ' A value that passes as an integer must also fall between 0 and 2. For
                        ' example, "3" fails with 2141, while "02" passes because Val gives 2.
                        If Val(lrs_Koumoku) >= 0 And Val(lrs_Koumoku) <= 2 Then
                        Else
                            'メッセージボックスの表示
                            vrs_ErrMsg = MessageService.GetMsg(2141,
                            New String() {VB6.Format(vao_RSZengin.Fields("開始位置").Value, "000"),
                             VB6.Format(vao_RSZengin.Fields("サイズ").Value, "000"), vao_RSZengin.Fields("項目名").Value})

                            Return 102
                        End If
                    End If

                    'サービス種類チェック
                Case 8
                    lrs_Koumoku = vrs_Koumoku(lri_index)

                    '項目に半角漢字がある場合
                    If pffs_isSeisuu(lrs_Koumoku, 0) = 0 Then

                        'メッセージボックスの表示
                        vrs_ErrMsg = MessageService.GetMsg(2140,
                        New String() {VB6.Format(vao_RSZengin.Fields("開始位置").Value, "000"),
                         VB6.Format(vao_RSZengin.Fields("サイズ").Value, "000"), vao_RSZengin.Fields("項目名").Value})

                        Return 102
                    Else
                        ' Only values that Val turns into 0 or 1 are accepted; "2" fails with
                        ' 2141.
                        If Val(lrs_Koumoku) = 0 Or Val(lrs_Koumoku) = 1 Then
                        Else
                            'メッセージボックスの表示
                            vrs_ErrMsg = MessageService.GetMsg(2141,
                            New String() {VB6.Format(vao_RSZengin.Fields("開始位置").Value, "000"),
                             VB6.Format(vao_RSZengin.Fields("サイズ").Value, "000"), vao_RSZengin.Fields("項目名").Value})

                            Return 102
                        End If
                    End If

                    '端末識別符号
                Case 10
                    ' Same steps as check 1, except that pffs_isSeisuu is called with 1 instead of
                    ' 0 as its second argument.
                    lrs_Koumoku = Trim(vrs_Koumoku(lri_index))

                    '項目に半角漢字がある場合
                    If pffs_isSeisuu(lrs_Koumoku, 1) = 0 Then
                        'メッセージボックスの表示
                        vrs_ErrMsg = MessageService.GetMsg(2140,
                          New String() {VB6.Format(vao_RSZengin.Fields("開始位置").Value, "000"),
                           VB6.Format(vao_RSZengin.Fields("サイズ").Value, "000"), vao_RSZengin.Fields("項目名").Value})
                        Return 102
                    End If

                    If Len(lrs_Koumoku) > vao_RSZengin.Fields("サイズ").Value Then
                        'メッセージボックスの表示
                        vrs_ErrMsg = MessageService.GetMsg(2144,
                          New String() {VB6.Format(vao_RSZengin.Fields("開始位置").Value, "000"),
                           VB6.Format(vao_RSZengin.Fields("サイズ").Value, "000"), vao_RSZengin.Fields("項目名").Value})
                        Return 102
                    End If

                    '市コード
                Case 11
                    lrs_Koumoku = Trim(vrs_Koumoku(lri_index))

                    '項目に半角漢字がある場合
                    If pffs_isSeisuu(lrs_Koumoku, 0) = 0 Then
                        'メッセージボックスの表示
                        vrs_ErrMsg = MessageService.GetMsg(2140,
                          New String() {VB6.Format(vao_RSZengin.Fields("開始位置").Value, "000"),
                           VB6.Format(vao_RSZengin.Fields("サイズ").Value, "000"), vao_RSZengin.Fields("項目名").Value})
                        Return 102
                    End If

                    If Len(lrs_Koumoku) > vao_RSZengin.Fields("サイズ").Value Then
                        'メッセージボックスの表示
                        vrs_ErrMsg = MessageService.GetMsg(2144,
                          New String() {VB6.Format(vao_RSZengin.Fields("開始位置").Value, "000"),
                           VB6.Format(vao_RSZengin.Fields("サイズ").Value, "000"), vao_RSZengin.Fields("項目名").Value})
                        Return 102
                    End If

                    ' The third test runs only after the numeric and length tests pass, and a 0
                    ' from pnfs_isSityoCode fails with 2139.
                    If pnfs_isSityoCode(lrs_Koumoku) = 0 Then
                        'メッセージボックスの表示
                        vrs_ErrMsg = MessageService.GetMsg(2139,
                          New String() {VB6.Format(vao_RSZengin.Fields("開始位置").Value, "000"),
                           VB6.Format(vao_RSZengin.Fields("サイズ").Value, "000"), vao_RSZengin.Fields("項目名").Value})
                        Return 102
                    End If

                Case 13
                    ' Same as check 2 but without the mode-1 blank rejection, so an empty value
                    ' always passes.
                    lrs_Koumoku = RTrim(vrs_Koumoku(lri_index))
                    '項目に半角漢字がある場合
                    If pnfs_IsZenkaku(lrs_Koumoku) = True Then
                        'メッセージボックスの表示
                        vrs_ErrMsg = MessageService.GetMsg(2142,
                          New String() {VB6.Format(vao_RSZengin.Fields("開始位置").Value, "000"),
                           VB6.Format(vao_RSZengin.Fields("サイズ").Value, "000"), vao_RSZengin.Fields("項目名").Value})
                        Return 102
                    End If

                    If Len(lrs_Koumoku) > vao_RSZengin.Fields("サイズ").Value Then
                        'メッセージボックスの表示
                        vrs_ErrMsg = MessageService.GetMsg(2144,
                          New String() {VB6.Format(vao_RSZengin.Fields("開始位置").Value, "000"),
                           VB6.Format(vao_RSZengin.Fields("サイズ").Value, "000"), vao_RSZengin.Fields("項目名").Value})
                        Return 102
                    End If
                    '数値
                Case 14
                    ' A blank value skips both the numeric and length checks. A non-blank value is
                    ' checked the same way as check 1.
                    lrs_Koumoku = Trim(vrs_Koumoku(lri_index))
                    '項目に半角漢字がある場合
                    If lrs_Koumoku = "" Then
                    Else
                        If pffs_isSeisuu(lrs_Koumoku, 0) = 0 Then
                            'メッセージボックスの表示
                            vrs_ErrMsg = MessageService.GetMsg(2140,
                              New String() {VB6.Format(vao_RSZengin.Fields("開始位置").Value, "000"),
                               VB6.Format(vao_RSZengin.Fields("サイズ").Value, "000"), vao_RSZengin.Fields("項目名").Value})
                            Return 102
                        End If

                        If Len(lrs_Koumoku) > vao_RSZengin.Fields("サイズ").Value Then
                            'メッセージボックスの表示
                            vrs_ErrMsg = MessageService.GetMsg(2144,
                              New String() {VB6.Format(vao_RSZengin.Fields("開始位置").Value, "000"),
                               VB6.Format(vao_RSZengin.Fields("サイズ").Value, "000"), vao_RSZengin.Fields("項目名").Value})
                            Return 102
                        End If
                    End If

                Case 9901 To 9910
                    lrs_Koumoku = vrs_Koumoku(lri_index)
                    ' A blank value is replaced by "0" so that it passes the integer test. This
                    ' range has no length check.
                    If IsDBNull(Trim(lrs_Koumoku)) Or Trim(lrs_Koumoku) = "" Then
                        lrs_Koumoku = "0"
                    End If

                    '項目に半角漢字がある場合
                    If pffs_isSeisuu(lrs_Koumoku, 0) = 0 Then
                        'メッセージボックスの表示
                        vrs_ErrMsg = MessageService.GetMsg(2140,
                            New String() {VB6.Format(vao_RSZengin.Fields("開始位置").Value, "000"),
                                          VB6.Format(vao_RSZengin.Fields("サイズ").Value, "000"),
                                          vao_RSZengin.Fields("項目名").Value})
                        Return 102
                    End If
                ' Unlisted check kinds do nothing, but the index below still advances, so later
                ' rows stay paired with the right elements.
                Case Else

            End Select

            'レコードセットの設定
            vao_RSZengin.MoveNext()
            ' The index advances once per row no matter which check ran, which keeps row n and
            ' element n together.
            lri_index = lri_index + 1
        Loop

        '正常終了（戻り値はゼロのまま）
        Exit Function

        'エラーのトラップ
ErrorHandler:
        'エラー番号のｾｯﾄ（ｶｽﾀﾑ番号）
        pnfs_CheckTEXT2D = 5999
        'エラーをログファイルへ書込み

        If vms_RSZengen_Flag Then
            ' With the flag set, the fields read here come from whichever row the loop was on, so
            ' the message points at the field being checked.
            vrs_ErrMsg = "*エラー  (開始位置=" &
                    VB6.Format(vao_RSZengin.Fields("開始位置").Value, "000") & ",サイズ=" &
                    VB6.Format(vao_RSZengin.Fields("サイズ").Value, "000") & ")  " &
                    vao_RSZengin.Fields("項目名").Value & " : " & Err.Description
        Else
            ' With the flag still False the error came from opening or querying the database, so
            ' no row data is read.
            vrs_ErrMsg = "*エラー  : " & Err.Description
        End If
        ' The error text is written to the log under the current user ID as well as returned to
        ' the caller.
        TraceLog.ErrorLog(vgs_UserID, Err.Description)
        ' The connection is closed only when the failure came before the recordset was cached.
        ' Once the flag is True, cn is left open.
        If vms_RSZengen_Flag = False AndAlso cn IsNot Nothing Then
            cn.Close()
        End If
        'プログラムの終了
    End Function

End Module
