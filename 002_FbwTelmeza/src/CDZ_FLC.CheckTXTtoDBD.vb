' Checks one line of a fixed-layout text file, already split into fields, against the layout rows
' stored in an Access database, and returns 0 (OK), 102 (a field failed a check) or 5999 (an
' unexpected error). The record kind picks the layout table. The table's rows with [種類] = 2, read
' in [番号] order, are matched one-to-one with the line's fields, and each row's [チェック] code chooses
' the test for its field. Check codes 4 and 5 save a field for a later code-6 row, and codes
' 9901–9910 save numbers that a second pass cross-checks, but only for kind 99. On the first
' failure, vrs_ErrMsg gets a message naming the field's start position, size and name.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Module CDZ_FLC

#Region "参照：pnfs_CheckTXTtoDBD　テキストデータのレイアウトチェック【標準】"
    '*********************************************************************************
    '	機能			：	テキストデータのレイアウトチェック
    '	関数名			：	Function pnfs_CheckTXTtoDBD(vru_Info, vrs_Koumoku(), vrs_maxIndex, vrs_MojiCheck, vrs_ErrMsg) as Integer
    '	引数
    '		vru_Info	：入力　：レイアウトの種別・ファイル名
    '		vrs_Koumoku	：入力　：各行項目
    '		vrs_maxIndex：入力　：レイアウト項目の数
    '		vrs_MojiCheck：入力：文字チェック種別
    '			0：チェックなし
    '			1：空白チェックあり
    '		vrs_ErrMsg	：出力　：エラー時のメッセージ
    '	戻り値
    '		0           ：チェックＯＫ
    '		102         ：チェックＮＧ
    '		5999        ：処理エラー
    '	機能説明
    '		項目名称テーブルの「チェック」の設定にしたがって各項目をチェックします
    '			1:数字チェック、サイズチェック
    '			2:全角判定、空白チェック、サイズチェック
    '			3:預金チェック
    '			4,5:項目の退避
    '			6:区分により退避した項目の数字チェック
    '			8:数字チェック（0または1）
    '			9:コードチェック（1～4または7）
    '			10:数字チェック、サイズチェック
    '			11:市コードチェック
    '			13:全角判定、サイズチェック
    '			14:空白でなければ数字チェック、サイズチェック
    '			9901～9910:数値の退避
    '		個税データの場合、退避した数値の整合性をチェックします
    '*********************************************************************************
    Private Function pnfs_CheckTXTtoDBD(ByRef vru_Info As InfoDBTXT, ByRef vrs_Koumoku() As String, ByRef vrs_maxIndex As Integer, ByRef vrs_MojiCheck As Integer, ByRef vrs_ErrMsg As String) As Integer

        Dim wrs_kmk_tbl As String       '項目名称テーブル
        Dim wrs_Koumoku As String           '1テーブルの項目文字列
        Dim wrs_SitenCode As String         'チェック4の項目文字列
        Dim wrs_KoumokuMeisyou As String    'チェック4の項目名
        Dim wni_KStartIti As Integer        'チェック4の開始位置
        Dim wni_KMojiSu As Integer          'チェック4の文字数
        Dim wrs_SitenCode1 As String        'チェック5の項目文字列
        Dim wrs_KoumokuMeisyou1 As String   'チェック5の項目名
        Dim wni_KStartIti1 As Integer       'チェック5の開始位置
        Dim wni_KMojiSu1 As Integer         'チェック5の文字数
        Dim wrs_YokinSyubet As String
        Dim nfs_intIdx As Integer           '配列の要素番号

        Dim nfs_LayCheckItiKbn(10) As Integer
        Dim nfs_Idx As Integer

        Dim nfs_args As Integer

        Dim wob_dbCon As FTRLibrary.PCBank.FBWCommon.DB.Database
        Dim wob_Records As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim ls_con As String

        On Error GoTo Ersyori

        pnfs_CheckTXTtoDBD = 0

        ' Maps the record kind to the name of its layout table, and kinds 11 and 12 share one
        ' table. No other kind is mapped here, so wrs_kmk_tbl stays unset, the query below names
        ' no table, and any error raised along that path ends in the 5999 handler.
        Select Case vru_Info.Syubetu
            Case 11, 12         '全銀給賞情報
                wrs_kmk_tbl = "FL全銀給賞情報"
            Case 21             '全銀総振情報
                wrs_kmk_tbl = "FL全銀総振情報"
            Case 24             '全銀支払情報
                wrs_kmk_tbl = "FL全銀支払情報"
            Case 76             '全銀法税都情報
                wrs_kmk_tbl = "FL全銀法税都情報"
            Case 77             '全銀法税市情報
                wrs_kmk_tbl = "FL全銀法税市情報"
            Case 86             '全銀法税都情報新
                wrs_kmk_tbl = "FL全銀法税都情報新"
            Case 87             '全銀法税市情報新
                wrs_kmk_tbl = "FL全銀法税市情報新"
            Case 91             '全銀口振情報
                wrs_kmk_tbl = "FL全銀口振情報"
            Case 99             '全銀個税情報
                wrs_kmk_tbl = "FL全銀個税情報"
        End Select

        ' The database file named by vru_Info.DBName is opened through the ACE OLE DB provider,
        ' which reads Access files.
        ls_con = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vru_Info.DBName & ";Jet OLEDB:Database Password=<DB_PASSWORD>;"
        '　ファイルオープン
        wob_dbCon = New FTRLibrary.PCBank.FBWCommon.DB.Database
        wob_dbCon.ConnectionString = ls_con
        wob_dbCon.Open()

        '  項目名称テーブルオープン
        wrs_kmk_tbl = "SELECT * From " & wrs_kmk_tbl & " Where [種類] = 2 Order by [番号]"
        ' Only layout rows with [種類] = 2 are read, ordered by [番号], so the row order decides which
        ' field each row checks.
        wob_Records = wob_dbCon.Execute(wrs_kmk_tbl)

        ' Field numbering starts at 1: the first layout row checks vrs_Koumoku(1), and element 0
        ' is never read. If there are more layout rows than fields, the index goes past the end of
        ' the array and the error handler returns 5999.
        nfs_intIdx = 1     '作業用
        ' Next free slot in nfs_LayCheckItiKbn, which runs from 0 to 10; it moves on only when a
        ' 9901–9910 row is seen.
        nfs_Idx = 0

        While (Not wob_Records.EOF)
            ' Each check below leaves the loop with Exit While on its first failure, so only one
            ' message is returned; the record set and connection are still closed after the loop.
            Select Case (wob_Records.Fields("チェック").Value)
                '------------------------------------------------
                '   1:数字チェック
                '------------------------------------------------
                Case 1
                    ' The value is trimmed on both sides, so the size test that follows counts
                    ' only the digits. For example, with サイズ 3, "1234" fails with message 2144,
                    ' while " 12 " passes.
                    wrs_Koumoku = Trim(vrs_Koumoku(nfs_intIdx))
                    '   値取り出し
                    nfs_args = 0
                    ' A return of 0 from pffs_isSeisuu means the value was not accepted as an
                    ' integer, and the result is message 2140.
                    If (pffs_isSeisuu(wrs_Koumoku, nfs_args) = 0) Then
                        '  関数エラーならエラーメッセージを出して終了	
                        vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2140, VB6.Format(wob_Records.Fields("開始位置").Value, "000"), VB6.Format(wob_Records.Fields("サイズ").Value, "000"), wob_Records.Fields("項目名").Value)
                        pnfs_CheckTXTtoDBD = 102
                        Exit While
                    End If
                    '2018/11/14
                    If (Len(wrs_Koumoku) > wob_Records.Fields("サイズ").Value) Then
                        vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2144, VB6.Format(wob_Records.Fields("開始位置").Value, "000"), VB6.Format(wob_Records.Fields("サイズ").Value, "000"), wob_Records.Fields("項目名").Value)
                        pnfs_CheckTXTtoDBD = 102
                        Exit While
                    End If
                    '------------------------------------------------
                    '   2:全角判定・空白チェック
                    '------------------------------------------------
                Case 2
                    ' Only trailing spaces are removed, so leading spaces still count toward the
                    ' size limit below.
                    wrs_Koumoku = RTrim(vrs_Koumoku(nfs_intIdx))
                    ' When pnfs_IsZenkaku reports True, the field is rejected with message 2142
                    ' before any blank or size test runs.
                    If pnfs_IsZenkaku(wrs_Koumoku) = True Then
                        '	エラーメッセージを追加し、フラグを更新
                        vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2142, VB6.Format(wob_Records.Fields("開始位置").Value, "000"), VB6.Format(wob_Records.Fields("サイズ").Value, "000"), wob_Records.Fields("項目名").Value)
                        pnfs_CheckTXTtoDBD = 102
                        Exit While
                    End If
                    '	空白チェックする場合、データが空白の場合はエラー
                    If (vrs_MojiCheck = 1) Then
                        If (wrs_Koumoku = "") Then
                            '	エラーメッセージを追加し、フラグを更新
                            vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2137, VB6.Format(wob_Records.Fields("開始位置").Value, "000"), VB6.Format(wob_Records.Fields("サイズ").Value, "000"), wob_Records.Fields("項目名").Value)
                            pnfs_CheckTXTtoDBD = 102
                            Exit While
                        End If
                    End If
                    '20181114全銀項目がサイズを超えている場合はエラー
                    If (Len(wrs_Koumoku) > wob_Records.Fields("サイズ").Value) Then
                        vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2144, VB6.Format(wob_Records.Fields("開始位置").Value, "000"), VB6.Format(wob_Records.Fields("サイズ").Value, "000"), wob_Records.Fields("項目名").Value)
                        pnfs_CheckTXTtoDBD = 102
                        Exit While
                    End If
                    '------------------------------------------------
                    '   3：預金チェック
                    '------------------------------------------------
                Case 3
                    ' The value is passed to pnfs_isYokin untrimmed, together with the record kind
                    ' and argument 2, and a return of 0 gives message 2141.
                    wrs_Koumoku = vrs_Koumoku(nfs_intIdx)

                    nfs_args = 2
                    If (pnfs_isYokin(wrs_Koumoku, vru_Info.Syubetu, nfs_args) = 0) Then
                        '	エラーメッセージを追加し、フラグを更新
                        vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2141, VB6.Format(wob_Records.Fields("開始位置").Value, "000"), VB6.Format(wob_Records.Fields("サイズ").Value, "000"), wob_Records.Fields("項目名").Value)
                        pnfs_CheckTXTtoDBD = 102
                        Exit While
                    End If

                    '------------------------------------------------
                    '   4:項目の退避
                    '------------------------------------------------
                Case 4
                    ' No test is made here. The value is saved with its name, start position and
                    ' size, so that a later code-6 row can check it and report the error at this
                    ' field's position instead of its own.
                    wrs_SitenCode = vrs_Koumoku(nfs_intIdx)
                    wrs_KoumokuMeisyou = wob_Records.Fields("項目名").Value
                    wni_KStartIti = wob_Records.Fields("開始位置").Value
                    wni_KMojiSu = wob_Records.Fields("サイズ").Value

                    '------------------------------------------------
                    '   5:項目の退避
                    '------------------------------------------------
                Case 5
                    ' Same as code 4, but kept in a second set of variables that code 6 tests
                    ' under a narrower rule.
                    wrs_SitenCode1 = vrs_Koumoku(nfs_intIdx)
                    wrs_KoumokuMeisyou1 = wob_Records.Fields("項目名").Value
                    wni_KStartIti1 = wob_Records.Fields("開始位置").Value
                    wni_KMojiSu1 = wob_Records.Fields("サイズ").Value

                    '------------------------------------------------
                    '   6:区分による退避項目のチェック
                    '------------------------------------------------
                Case 6
                    ' The code-6 field is a category value. These tests only mean something if the
                    ' code-4 and code-5 rows come earlier in [番号] order; if they come later, the
                    ' saved strings are still empty, and a blank saved value is skipped.
                    wrs_Koumoku = vrs_Koumoku(nfs_intIdx)
                    ' For any category other than C, D, Y or blank, a non-blank saved code-4 value
                    ' must be an integer. For example, category "A" with a saved value "12X" gives
                    ' message 2140 at the code-4 field's position.
                    If wrs_Koumoku <> "C" And wrs_Koumoku <> "D" And wrs_Koumoku <> "Y" And wrs_Koumoku <> "" Then
                        If Trim(wrs_SitenCode) <> "" Then
                            '   値取り出し
                            nfs_args = 0
                            If (pffs_isSeisuu(wrs_SitenCode, nfs_args) = 0) Then
                                '  関数エラーならエラーメッセージを出して終了	
                                vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2140, VB6.Format(wni_KStartIti, "000"), VB6.Format(wni_KMojiSu, "000"), wrs_KoumokuMeisyou)
                                pnfs_CheckTXTtoDBD = 102
                                Exit While
                            End If
                        End If
                    End If

                    ' The code-5 value is tested for fewer categories: A and B are also excused.
                    ' So category "A" tests only the code-4 value, while "E" tests both.
                    If wrs_Koumoku <> "A" And wrs_Koumoku <> "B" And wrs_Koumoku <> "C" And wrs_Koumoku <> "D" And wrs_Koumoku <> "Y" And wrs_Koumoku <> "" Then
                        If Trim(wrs_SitenCode1) <> "" Then
                            '   値取り出し
                            nfs_args = 0
                            If (pffs_isSeisuu(wrs_SitenCode1, nfs_args) = 0) Then
                                '  関数エラーならエラーメッセージを出して終了	
                                vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2140, VB6.Format(wni_KStartIti1, "000"), VB6.Format(wni_KMojiSu1, "000"), wrs_KoumokuMeisyou1)
                                pnfs_CheckTXTtoDBD = 102
                                Exit While
                            End If
                        End If
                    End If

                    '------------------------------------------------
                    '   8:数字チェック
                    '------------------------------------------------
                Case 8
                    ' The value is not trimmed here, unlike code 1, and must pass pffs_isSeisuu
                    ' before its numeric value is read.
                    wrs_Koumoku = vrs_Koumoku(nfs_intIdx)
                    nfs_args = 0
                    If (pffs_isSeisuu(wrs_Koumoku, nfs_args) = 0) Then
                        '  関数エラーならエラーメッセージを出して終了	
                        vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2140, VB6.Format(wob_Records.Fields("開始位置").Value, "000"), VB6.Format(wob_Records.Fields("サイズ").Value, "000"), wob_Records.Fields("項目名").Value)
                        pnfs_CheckTXTtoDBD = 102
                        Exit While
                    End If

                    '   0、または1でない場合 2013/04/18
                    If Val(wrs_Koumoku) <> 0.0# And Val(wrs_Koumoku) <> 1.0# Then
                        '   エラーメッセージを追加し、フラグを更新
                        vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2141, VB6.Format(wob_Records.Fields("開始位置").Value, "000"), VB6.Format(wob_Records.Fields("サイズ").Value, "000"), wob_Records.Fields("項目名").Value)
                        pnfs_CheckTXTtoDBD = 102
                        Exit While
                    End If

                    '------------------------------------------------
                    '   9:コードチェック
                    '------------------------------------------------
                Case 9
                    wrs_Koumoku = vrs_Koumoku(nfs_intIdx)
                    nfs_args = 0
                    If (pffs_isSeisuu(wrs_Koumoku, nfs_args) = 0) Then
                        '  関数エラーならエラーメッセージを出して終了	
                        vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2140, VB6.Format(wob_Records.Fields("開始位置").Value, "000"), VB6.Format(wob_Records.Fields("サイズ").Value, "000"), wob_Records.Fields("項目名").Value)
                        pnfs_CheckTXTtoDBD = 102
                        Exit While
                    End If
                    '   1～4、7以外の場合 2013/04/18
                    If Val(wrs_Koumoku) < 1.0# Or Val(wrs_Koumoku) > 4.0# And Val(wrs_Koumoku) <> 7.0# Then
                        '   エラーメッセージを追加し、フラグを更新
                        vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2141, VB6.Format(wob_Records.Fields("開始位置").Value, "000"), VB6.Format(wob_Records.Fields("サイズ").Value, "000"), wob_Records.Fields("項目名").Value)
                        pnfs_CheckTXTtoDBD = 102
                        Exit While
                    End If

                    '------------------------------------------------
                    '   10:数字チェック
                    '------------------------------------------------
                Case 10
                    ' Same as code 1, except that pffs_isSeisuu is called with argument 1 instead
                    ' of 0.
                    wrs_Koumoku = Trim(vrs_Koumoku(nfs_intIdx))
                    nfs_args = 1
                    If (pffs_isSeisuu(wrs_Koumoku, nfs_args) = 0) Then
                        '  関数エラーならエラーメッセージを出して終了	
                        vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2140, VB6.Format(wob_Records.Fields("開始位置").Value, "000"), VB6.Format(wob_Records.Fields("サイズ").Value, "000"), wob_Records.Fields("項目名").Value)
                        pnfs_CheckTXTtoDBD = 102
                        Exit While
                    End If
                    If (Len(wrs_Koumoku) > wob_Records.Fields("サイズ").Value) Then
                        vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2144, VB6.Format(wob_Records.Fields("開始位置").Value, "000"), VB6.Format(wob_Records.Fields("サイズ").Value, "000"), wob_Records.Fields("項目名").Value)
                        pnfs_CheckTXTtoDBD = 102
                        Exit While
                    End If

                    '------------------------------------------------
                    '   11:市コードチェック
                    '------------------------------------------------
                Case 11
                    ' This is a trimmed integer test followed by a size test. Because the size
                    ' test comes before pnfs_isSityoCode, a value that is too long reports 2144
                    ' rather than 2139.
                    wrs_Koumoku = Trim(vrs_Koumoku(nfs_intIdx))

                    nfs_args = 0
                    If (pffs_isSeisuu(wrs_Koumoku, nfs_args) = 0) Then
                        '  関数エラーならエラーメッセージを出して終了	
                        vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2140, VB6.Format(wob_Records.Fields("開始位置").Value, "000"), VB6.Format(wob_Records.Fields("サイズ").Value, "000"), wob_Records.Fields("項目名").Value)
                        pnfs_CheckTXTtoDBD = 102
                        Exit While
                    End If

                    '2018/11/14
                    If (Len(wrs_Koumoku) > wob_Records.Fields("サイズ").Value) Then
                        vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2144, VB6.Format(wob_Records.Fields("開始位置").Value, "000"), VB6.Format(wob_Records.Fields("サイズ").Value, "000"), wob_Records.Fields("項目名").Value)
                        pnfs_CheckTXTtoDBD = 102
                        Exit While
                    End If
                    ' A return of 0 from pnfs_isSityoCode rejects the value with message 2139.
                    If pnfs_isSityoCode(wrs_Koumoku) = 0 Then
                        '	エラーメッセージを追加し、フラグを更新
                        vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2139, VB6.Format(wob_Records.Fields("開始位置").Value, "000"), VB6.Format(wob_Records.Fields("サイズ").Value, "000"), wob_Records.Fields("項目名").Value)
                        pnfs_CheckTXTtoDBD = 102
                        Exit While
                    End If
                    '------------------------------------------------
                    '   13:全角判定
                    '------------------------------------------------
                Case 13
                    ' Same as code 2 but without the blank test, so an empty field passes.
                    wrs_Koumoku = RTrim(vrs_Koumoku(nfs_intIdx))

                    If pnfs_IsZenkaku(wrs_Koumoku) = True Then
                        '	エラーメッセージを追加し、フラグを更新
                        vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2142, VB6.Format(wob_Records.Fields("開始位置").Value, "000"), VB6.Format(wob_Records.Fields("サイズ").Value, "000"), wob_Records.Fields("項目名").Value)
                        pnfs_CheckTXTtoDBD = 102
                        Exit While
                    End If

                    '20181114全銀項目がサイズを超えている場合はエラー
                    If (Len(wrs_Koumoku) > wob_Records.Fields("サイズ").Value) Then
                        vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2144, VB6.Format(wob_Records.Fields("開始位置").Value, "000"), VB6.Format(wob_Records.Fields("サイズ").Value, "000"), wob_Records.Fields("項目名").Value)
                        pnfs_CheckTXTtoDBD = 102
                        Exit While
                    End If
                ' A blank field is accepted. Anything else must be an integer no longer than サイズ
                ' once trimmed.
                Case 14

                    wrs_Koumoku = Trim(vrs_Koumoku(nfs_intIdx))
                    If (wrs_Koumoku <> "") Then
                        '   値取り出し
                        nfs_args = 0
                        If (pffs_isSeisuu(wrs_Koumoku, nfs_args) = 0) Then
                            '  関数エラーならエラーメッセージを出して終了	
                            vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2140, VB6.Format(wob_Records.Fields("開始位置").Value, "000"), VB6.Format(wob_Records.Fields("サイズ").Value, "000"), wob_Records.Fields("項目名").Value)
                            pnfs_CheckTXTtoDBD = 102
                            Exit While
                        End If

                        '20181114全銀項目がサイズを超えている場合はエラー
                        If (Len(wrs_Koumoku) > wob_Records.Fields("サイズ").Value) Then
                            vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2144, VB6.Format(wob_Records.Fields("開始位置").Value, "000"), VB6.Format(wob_Records.Fields("サイズ").Value, "000"), wob_Records.Fields("項目名").Value)
                            pnfs_CheckTXTtoDBD = 102
                            Exit While
                        End If
                    End If

                Case 9901 To 9910

                    ' A blank value is replaced by "0" before the integer test, so blank amounts
                    ' count as zero in the cross-checks.
                    wrs_Koumoku = vrs_Koumoku(nfs_intIdx)
                    If (IsDBNull(Trim(wrs_Koumoku)) Or Trim(wrs_Koumoku) = "") Then
                        wrs_Koumoku = "0"
                    End If

                    '   値取り出し
                    nfs_args = 0
                    If (pffs_isSeisuu(wrs_Koumoku, nfs_args) = 0) Then
                        '  関数エラーならエラーメッセージを出して終了	
                        vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2140, VB6.Format(wob_Records.Fields("開始位置").Value, "000"), VB6.Format(wob_Records.Fields("サイズ").Value, "000"), wob_Records.Fields("項目名").Value)
                        pnfs_CheckTXTtoDBD = 102
                        Exit While
                    End If

                    '   数値を退避
                    nfs_LayCheckItiKbn(nfs_Idx) = CInt(wrs_Koumoku)
                    nfs_Idx = nfs_Idx + 1
                    '------------------------------------------------
                Case Else
            End Select
            ' Both the layout row and the field index move forward for every row, including rows
            ' whose code needs no check, so the two stay aligned.
            wob_Records.MoveNext()      '次の項目へ

            nfs_intIdx = nfs_intIdx + 1
        End While
        ' The first record set is closed and cleared here. An error after this point and before
        ' the second query reports only the error text, without a field position.
        wob_Records.Close()
        wob_Records = Nothing


        '------------------------------------------------
        '   税データのみ対象
        '   退避した数値の整合性をチェックする
        '------------------------------------------------
        If (pnfs_CheckTXTtoDBD = 0) And (vru_Info.Syubetu = 99) Then
            wrs_kmk_tbl = "SELECT * From FL全銀個税情報"
            wrs_kmk_tbl = wrs_kmk_tbl & " Where [種類] = 2"
            wrs_kmk_tbl = wrs_kmk_tbl & "   And [チェック] >= 9901"
            wrs_kmk_tbl = wrs_kmk_tbl & " Order by [番号]"
            '   項目名称テーブル
            wob_Records = wob_dbCon.Execute(wrs_kmk_tbl)

            nfs_intIdx = 0

            While (Not wob_Records.EOF)
                Select Case (wob_Records.Fields("チェック").Value)
                    ' Slots 0 and 1 must be zero together: if slot 0 is 0, slot 1 must also be 0,
                    ' or message 2131 is returned. The string variables are reused only to carry
                    ' these integers between steps.
                    Case 9901
                        wrs_Koumoku = nfs_LayCheckItiKbn(0)
                        wrs_KoumokuMeisyou1 = nfs_LayCheckItiKbn(1)
                        If (CInt(wrs_Koumoku) = 0) Then
                            If (CInt(wrs_KoumokuMeisyou1) <> 0) Then
                                vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2131, VB6.Format(wob_Records.Fields("開始位置").Value, "000"), VB6.Format(wob_Records.Fields("サイズ").Value, "000"))
                                pnfs_CheckTXTtoDBD = 102
                                Exit While
                            End If
                        End If
                    ' This is the reverse of code 9901: if slot 1 is 0, slot 0 must be 0, or
                    ' message 2132 is returned.
                    Case 9902
                        wrs_Koumoku = nfs_LayCheckItiKbn(1)
                        wrs_KoumokuMeisyou1 = nfs_LayCheckItiKbn(0)
                        If (CInt(wrs_Koumoku) = 0) Then
                            If (CInt(wrs_KoumokuMeisyou1) <> 0) Then
                                vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2132, VB6.Format(wob_Records.Fields("開始位置").Value, "000"), VB6.Format(wob_Records.Fields("サイズ").Value, "000"))
                                pnfs_CheckTXTtoDBD = 102
                                Exit While
                            End If
                        End If
                    ' Slot 2 must equal slot 6. For example, 5 and 5 pass, and 5 and 4 give
                    ' message 2135.
                    Case 9903
                        wrs_Koumoku = nfs_LayCheckItiKbn(2)
                        wrs_KoumokuMeisyou1 = nfs_LayCheckItiKbn(6)
                        If (CInt(wrs_Koumoku) <> CInt(wrs_KoumokuMeisyou1)) Then
                            vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2135, VB6.Format(wob_Records.Fields("開始位置").Value, "000"), VB6.Format(wob_Records.Fields("サイズ").Value, "000"))
                            pnfs_CheckTXTtoDBD = 102
                            Exit While
                        End If
                    ' Slot 3 must equal slot 8 plus slot 9. For example, 10 = 4 + 6 passes, and 10
                    ' against 4 + 5 gives message 2136.
                    Case 9904
                        wrs_Koumoku = nfs_LayCheckItiKbn(3)
                        wrs_KoumokuMeisyou1 = nfs_LayCheckItiKbn(8)
                        wrs_YokinSyubet = nfs_LayCheckItiKbn(9)
                        If (CInt(wrs_Koumoku) <> CInt(wrs_KoumokuMeisyou1) + CInt(wrs_YokinSyubet)) Then
                            vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2136, VB6.Format(wob_Records.Fields("開始位置").Value, "000"), VB6.Format(wob_Records.Fields("サイズ").Value, "000"))
                            pnfs_CheckTXTtoDBD = 102
                            Exit While
                        End If
                    ' Slot 4 must equal slot 0 plus slot 2. For example, with slot 0 = 3 and slot
                    ' 2 = 5, slot 4 must be 8, or message 2133 is returned.
                    Case 9905
                        wrs_Koumoku = nfs_LayCheckItiKbn(4)
                        wrs_KoumokuMeisyou1 = nfs_LayCheckItiKbn(0)
                        wrs_YokinSyubet = nfs_LayCheckItiKbn(2)
                        If (CInt(wrs_Koumoku) <> CInt(wrs_KoumokuMeisyou1) + CInt(wrs_YokinSyubet)) Then
                            vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2133, VB6.Format(wob_Records.Fields("開始位置").Value, "000"), VB6.Format(wob_Records.Fields("サイズ").Value, "000"))
                            pnfs_CheckTXTtoDBD = 102
                            Exit While
                        End If
                    ' Slot 5 must equal slot 1 plus slot 3, or message 2134 is returned.
                    Case 9906
                        wrs_Koumoku = nfs_LayCheckItiKbn(5)
                        wrs_KoumokuMeisyou1 = nfs_LayCheckItiKbn(1)
                        wrs_YokinSyubet = nfs_LayCheckItiKbn(3)
                        If (CInt(wrs_Koumoku) <> CInt(wrs_KoumokuMeisyou1) + CInt(wrs_YokinSyubet)) Then
                            vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2134, VB6.Format(wob_Records.Fields("開始位置").Value, "000"), VB6.Format(wob_Records.Fields("サイズ").Value, "000"))
                            pnfs_CheckTXTtoDBD = 102
                            Exit While
                        End If
                    Case Else
                End Select
                wob_Records.MoveNext()      '次の項目へ

                nfs_intIdx = nfs_intIdx + 1
            End While
            wob_Records.Close()
            wob_Records = Nothing
        End If
        ' The connection is closed on the normal path. The error handler closes it separately.
        wob_dbCon.Close()
        Return pnfs_CheckTXTtoDBD

        'エラー処理
Ersyori:
        '    エラーメッセージ作成
        pnfs_CheckTXTtoDBD = 5999
        ' When a record set is still open, the message includes the current layout row's position,
        ' size and name, so the failing field can be found. Otherwise only the error text is
        ' given.
        If wob_Records Is Nothing Then
            vrs_ErrMsg = "*エラー  " & Err.Description
        Else
            vrs_ErrMsg = "*エラー  " & "(開始位置=" & VB6.Format(wob_Records.Fields("開始位置").Value, "000") & _
            ",サイズ=" & VB6.Format(wob_Records.Fields("サイズ").Value, "000") & ")  " & _
            wob_Records.Fields("項目名").Value & " : " & Err.Description

            wob_Records.Close()
        End If
        '  エラーログ
        PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)
        ' The connection is closed only if it was created. An error before it existed leaves it
        ' Nothing.
        If wob_dbCon IsNot Nothing Then
            wob_dbCon.Close()
        End If
        Return pnfs_CheckTXTtoDBD
    End Function
#End Region
End Module
