' Validates the text files read by this module at two levels. pffs_CheckTEXT opens the file named
' in the InfoDBTXT argument and reads it line by line, splitting each line into items with
' pnfs_Conv1Record. It checks that record types run header, data, trailer, end in order and that
' later headers match the first one. pnfs_CheckTEXT2H checks the items of one already split record
' against per-item rules read, in 番号 order, from a table in the database named by the same
' argument. Both return 0 on success, put the reason in the ByRef message string and log failures
' through TraceLog under vgs_UserID.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Module CDZ_FLC
    '   [機能]　　　総振、口振、法税、給賞等、テキストファイルのチェックを行う
    '   [引数]  ByRef vru_Info      テキストファイル情報
    '           ByRef vrs_ErrMsg    エラーメッセージ
    '   [戻値]  0:ＯＫ 0以外:入力エラー
    '   [備考]　引数はプログラム内のみの使用とする
    Public Function pffs_CheckTEXT(ByRef vru_Info As InfoDBTXT, ByRef vrs_ErrMsg As String) As Integer

        ' 固定値
        Const clng_ヘッダ As Integer = 1                   ' ヘッダーレコード区分

        Dim vln_Syubetu As Integer  ' レコード種別（ヘッダ、データ、トレーラー、エンド）
        Dim vls_LineData As String      ' 1行の内容
        ' Items are filled by pnfs_Conv1Record; this function reads only items 1, 2 and 4, where
        ' item 1 is the record type and item 2 is the kind code compared across headers.
        Dim vstr_Koumokus(20) As String  ' 1行の項目
        Dim vln_maxIndex As Integer
        ' Starts as 5999 and becomes 0 only when an end record arrives in a valid position, so a
        ' file that runs out of lines without an end record returns 5999.
        Dim vlChk_Err As Integer
        Dim vlN_Fileno As Integer

        ' Any runtime error, such as failing to open or read the file, jumps to the handler, which
        ' returns 5005.
        On Error GoTo kccheckdata_err

        vlChk_Err = 5999
        vlN_Fileno = FreeFile()

        FileOpen(vlN_Fileno, vru_Info.FileName, OpenMode.Binary, OpenAccess.Read)

        ' The first line must be a header; any other record type goes to the Else branch at the
        ' bottom and returns 5999 without scanning further.
        vls_LineData = LineInput(vlN_Fileno)

        vln_Syubetu = pnfs_Conv1Record(vls_LineData, vstr_Koumokus, vln_maxIndex, vrs_ErrMsg)

        If Val(vstr_Koumokus(1)) = clng_ヘッダ Then
            ' ヘッダーレコード

            ' このファイルの種類をセット
            Dim vlsMeisai As String = vstr_Koumokus(2)
            Dim vly_TEXT As String
            ' Only kinds "76" and "77" carry item 4 as a second key that every later header must
            ' repeat; for other kinds the key stays empty and is not compared.
            If vlsMeisai = "76" Or vlsMeisai = "77" Then
                vly_TEXT = vstr_Koumokus(4)
            Else
                vly_TEXT = ""
            End If
            ' vln_Tag holds the type of the last accepted record (1, 2 or 8) and drives the order
            ' checks below; it starts at 1 because the first line was a header.
            Dim vln_Tag As Integer = Val(vstr_Koumokus(1))

            ' １行ずつ読み込む
            Do While EOF(vlN_Fileno) = False

                vls_LineData = LineInput(vlN_Fileno)

                vln_Syubetu = pnfs_Conv1Record(vls_LineData, vstr_Koumokus, vln_maxIndex, vrs_ErrMsg)

                ' Val returns 0 for text with no leading number, so blank or garbled lines fall
                ' into the final Else branch.
                Dim vlnTypeKubun As Double = Val(vstr_Koumokus(1))
                ' A repeated header is legal only after a trailer. For example, the sequence
                ' 1,2,8,1,2,8,9 passes, while 1,1 fails at the second header with 5005 because
                ' vln_Tag is still 1.
                If vlnTypeKubun = 1 Then
                    ' ヘッダー
                    If vstr_Koumokus(2) <> vlsMeisai Then
                        vrs_ErrMsg = vrs_ErrMsg + vbCrLf + PCBank.FBWCommon.MessageService.GetMsg(2147, "")
                        vlChk_Err = 5004
                        Exit Do
                    End If

                    ' Only checked when the kind matches the first header, so here item 4 is
                    ' compared against the key saved from the first header.
                    If vstr_Koumokus(2) = "76" Or vstr_Koumokus(2) = "77" Then
                        ' 法税 データ区分 ヘッダー
                        If vstr_Koumokus(4) <> vly_TEXT Then
                            vrs_ErrMsg = vrs_ErrMsg + vbCrLf + PCBank.FBWCommon.MessageService.GetMsg(2147, "")
                            vlChk_Err = 5004
                            Exit Do
                        End If
                    End If

                    If vln_Tag <> 8 Then
                        vrs_ErrMsg = vrs_ErrMsg + vbCrLf + PCBank.FBWCommon.MessageService.GetMsg(2158, "")
                        vlChk_Err = 5005
                        Exit Do
                    End If

                    ' Resets the state so the data and trailer records that follow this header are
                    ' accepted.
                    vln_Tag = 1

                ElseIf vlnTypeKubun = 2 Then
                    ' データ
                    If Not (vln_Tag = 1 Or vln_Tag = 2) Then
                        vrs_ErrMsg = vrs_ErrMsg + vbCrLf + PCBank.FBWCommon.MessageService.GetMsg(2153, "")
                        vlChk_Err = 5005
                        Exit Do
                    End If
                    ' Data may follow a header or other data, so a header with no data followed
                    ' directly by a trailer is also accepted.
                    vln_Tag = 2

                ElseIf vlnTypeKubun = 8 Then
                    ' トレーラー
                    If Not (vln_Tag = 1 Or vln_Tag = 2) Then
                        vrs_ErrMsg = vrs_ErrMsg + vbCrLf + PCBank.FBWCommon.MessageService.GetMsg(2155, "")
                        vlChk_Err = 5005
                        Exit Do
                    End If
                    ' Only an end record or a new header is accepted after a trailer.
                    vln_Tag = 8

                ElseIf vlnTypeKubun = 9 Then
                    ' エンド
                    If Not (vln_Tag = 8) Then
                        vrs_ErrMsg = vrs_ErrMsg + vbCrLf + PCBank.FBWCommon.MessageService.GetMsg(2150, "")
                        vlChk_Err = 5005
                        Exit Do
                    End If
                    ' For 1,2,2,8,9, vln_Tag goes 1, 2, 2, 8 and the end record sees 8, so the
                    ' result is 0. Lines after the end record are never read.
                    vlChk_Err = 0
                    Exit Do

                Else
                    ' ありえないだろ！！！
                    If vls_LineData <> "" And vls_LineData <> Chr(&H1A) Then
                        ' An empty line or a lone Chr(&H1A) ends the scan silently, keeping the
                        ' current result (5999 unless set earlier). Any other unknown record type
                        ' adds the line text to the message and returns 5005.
                        vrs_ErrMsg = vrs_ErrMsg & vbCrLf & PCBank.FBWCommon.MessageService.DispMsg(2174, vls_LineData)
                        vlChk_Err = 5005
                    End If
                    Exit Do
                End If
            Loop

        Else
            ' The first line is not a header; the message names this function.
            vrs_ErrMsg = vrs_ErrMsg + vbCrLf + PCBank.FBWCommon.MessageService.GetMsg(2186, "pffs_CheckTEXT")
            vlChk_Err = 5999
        End If

        ' Reached after any Exit Do or end of file; the handle from FreeFile is released before
        ' returning.
        FileClose(vlN_Fileno)
        Return vlChk_Err

kccheckdata_err:                            ' エラー

        ' The handler appends a message rather than replacing it, so text added earlier in the
        ' scan is kept.
        vlChk_Err = 5005
        vrs_ErrMsg = vrs_ErrMsg + vbCrLf + PCBank.FBWCommon.MessageService.GetMsg(1089, "")

        FileClose(vlN_Fileno)

        ' Logs the runtime error description, which the returned message does not include.
        PCBank.FBWCommon.TraceLog.ErrorLog(vgs_UserID, Err.Description)
        Return vlChk_Err

    End Function

    ' 総振、口振、法税、給賞、個税等テキストファイルチェック処理
    '   [引数]  ByRef vru_Info      テキストファイル情報（Syubetu テキストの種類）
    '           ByRef vrs_Koumoku   項目
    '           ByRef vrs_maxIndex  項目数（配列インデックス）
    '           ByRef vrs_MojiCheck 文字扱い設定 1：文字扱い 0：非文字扱い
    '           ByRef vrs_ErrMsg    エラーメッセージ
    '   [戻値]  0:ＯＫ 0以外:入力エラー
    Private Function pnfs_CheckTEXT2H(ByRef vru_Info As InfoDBTXT, _
                                      ByRef vrs_Koumoku() As String, _
                                      ByRef vrs_maxIndex As Integer, _
                                      ByRef vrs_MojiCheck As Integer, _
                                      ByRef vrs_ErrMsg As String) As Integer

        ' 0 when every checked item passes, 102 for the first item that fails a rule, and 5999
        ' when a runtime error occurs.
        Dim vlen_ReturnCode As Integer      ' 呼び出し関数からの戻り
        Dim vlst_Kahi As String             ' チェック文字列（可否）
        ' Only set for kinds 76, 77, 86 and 87 and otherwise left False; it is passed to
        ' pnfs_fncNoufuCheck for check type 9.
        Dim vlf_zen As Boolean        ' ＤＢチェック文字フラグ（半角英数400以外）

        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")

        On Error GoTo kccheck_err

        vlen_ReturnCode = 0

        ' DBの項目チェック設定を取得
        Dim vle_DB As FTRLibrary.PCBank.FBWCommon.DB.Database
        Dim vle_RS As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim vlst_Str As String
        Dim vln_Cnt As Integer
        Dim vls_ConnectionStr As String
        ' Picks the rule table for the text kind. Kinds 11 and 12 share one table, and kind 99
        ' uses a different table when vgs_SIM_Center is 5.
        Select Case vru_Info.Syubetu

            Case 11, 12
                vlst_Kahi = "FL全銀給賞情報"
            Case 21
                vlst_Kahi = "FL全銀総振情報"
            Case 24
                vlst_Kahi = "FL全銀支払情報"
            Case 76
                vlst_Kahi = "FL全銀法税都情報"
                ' 76 and 77 set the flag True while the newer table names for 86 and 87 set it
                ' False, so the same check type 9 behaves differently between them.
                vlf_zen = True

            Case 77
                vlst_Kahi = "FL全銀法税市情報"
                vlf_zen = True

            Case 86
                vlst_Kahi = "FL全銀法税都情報新"
                vlf_zen = False

            Case 87
                vlst_Kahi = "FL全銀法税市情報新"
                vlf_zen = False

            Case 91
                vlst_Kahi = "FL全銀口振情報"

            Case 99
                ' #641 個人住民税届け先コード取消設定 ↓↓↓↓↓↓
                If vgs_SIM_Center = 5 Then
                    vlst_Kahi = "FL全銀個税情報（旧さくら銀行用）"
                Else
                    vlst_Kahi = "FL全銀個税情報"
                End If
                ' #641 個人住民税届先コード取消設定 △△△△△△

            Case Else
                ' ありえないだろ！！！

        End Select

        ' Opens the database file named in vru_Info.DBName for each call; both objects are closed
        ' on the normal path and in the handler.
        vls_ConnectionStr = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vru_Info.DBName & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        vle_DB = New FTRLibrary.PCBank.FBWCommon.DB.Database
        vle_DB.ConnectionString = vls_ConnectionStr
        vle_DB.Open()

        ' Only rule rows with 種類 = 1 are read, in 番号 order, and each row is paired by position
        ' with one item.
        vlst_Kahi = "SELECT * From " & vlst_Kahi & " Where [種類] = 1 Order by [番号]"
        vle_RS = vle_DB.Execute(vlst_Kahi)
        ' The first rule row is checked against vrs_Koumoku(1), so index 0 of the item array is
        ' never read.
        vln_Cnt = 1

        Dim vlo_Wk As Object

        ' The first failing item sets the message (replacing any earlier text) and leaves the
        ' loop, so at most one item is reported per call.
        Do While vle_RS.EOF = False
            vlo_Wk = vle_RS.Fields("チェック").Value
            ' The チェック column picks the rule. Values other than 1, 2, 3, 9, 10, 12 and 13 apply no
            ' check, but the item counter still advances.
            If vlo_Wk = 1 Then           ' 数字の場合

                ' Type 1 trims both sides, then requires pffs_isSeisuu(…, 0) to pass and the
                ' trimmed length not to exceed サイズ.
                vlst_Str = Trim(vrs_Koumoku(vln_Cnt))

                If pffs_isSeisuu(vlst_Str, 0) = False Then          ' 英数チェック

                    vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2140, _
                                    VB6.Format(vle_RS.Fields("開始位置").Value, "000"), _
                                    VB6.Format(vle_RS.Fields("サイズ").Value, "000"), _
                                    vle_RS.Fields("項目名").Value)
                    vlen_ReturnCode = 102
                    Exit Do

                Else                                                ' 英数 OKの場合

                    ' For example, サイズ 10 with an 11-character item fails; message 2144 then gets
                    ' the start position formatted as three digits, such as 5 becoming "005", the
                    ' size "010" and the item name.
                    If Len(vlst_Str) > vle_RS.Fields("サイズ").Value Then

                        vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2144, _
                                        VB6.Format(vle_RS.Fields("開始位置").Value, "000"), _
                                        VB6.Format(vle_RS.Fields("サイズ").Value, "000"), _
                                        vle_RS.Fields("項目名").Value)
                        vlen_ReturnCode = 102
                        Exit Do

                    End If

                End If

            ElseIf vlo_Wk = 2 Then       ' 予約の場合

                ' Type 2 trims only the right, so leading spaces count toward the length. The item
                ' is rejected when pnfs_IsZenkaku returns True.
                vlst_Str = RTrim(vrs_Koumoku(vln_Cnt))

                If pnfs_IsZenkaku(vlst_Str) = True Then

                    vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2142, _
                                    VB6.Format(vle_RS.Fields("開始位置").Value, "000"), _
                                    VB6.Format(vle_RS.Fields("サイズ").Value, "000"), _
                                    vle_RS.Fields("項目名").Value)
                    vlen_ReturnCode = 102
                    Exit Do

                End If

                ' An empty item is rejected only when vrs_MojiCheck is 1.
                If vrs_MojiCheck = 1 Then
                    If vlst_Str = "" Then
                        vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2145, _
                                        VB6.Format(vle_RS.Fields("開始位置").Value, "000"), _
                                        VB6.Format(vle_RS.Fields("サイズ").Value, "000"), _
                                        vle_RS.Fields("項目名").Value)
                        vlen_ReturnCode = 102
                        Exit Do
                    End If
                End If

                If Len(vlst_Str) > vle_RS.Fields("サイズ").Value Then       ' 項目のレングスチェック

                    vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2144, _
                                    VB6.Format(vle_RS.Fields("開始位置").Value, "000"), _
                                    VB6.Format(vle_RS.Fields("サイズ").Value, "000"), _
                                    vle_RS.Fields("項目名").Value)
                    vlen_ReturnCode = 102
                    Exit Do

                End If

            ElseIf vlo_Wk = 3 Then       ' 半角文字の場合

                ' Type 3 skips an empty item unless vrs_MojiCheck is 1; otherwise it calls
                ' pnfs_isYokin with the text kind and 1.
                vlst_Str = vrs_Koumoku(vln_Cnt)
                vlst_Str = RTrim(vlst_Str)
                If vrs_MojiCheck = 1 Or vlst_Str <> "" Then
                    If pnfs_isYokin(vlst_Str, vru_Info.Syubetu, 1) = False Then ' 半角文字チェック
                        vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2141, _
                                            VB6.Format(vle_RS.Fields("開始位置").Value, "000"), _
                                            VB6.Format(vle_RS.Fields("サイズ").Value, "000"), _
                                            vle_RS.Fields("項目名").Value)
                        vlen_ReturnCode = 102
                        Exit Do
                    End If
                End If

            ElseIf vlo_Wk = 9 Then     ' 文字列の場合１

                ' Type 9 is not trimmed, so spaces reach pffs_isSeisuu; only the numeric value
                ' from Val reaches pnfs_fncNoufuCheck.
                vlst_Str = vrs_Koumoku(vln_Cnt)

                If pffs_isSeisuu(vlst_Str, 0) = False Then          ' 英数チェック

                    vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2140, _
                                VB6.Format(vle_RS.Fields("開始位置").Value, "000"), _
                                VB6.Format(vle_RS.Fields("サイズ").Value, "000"), _
                                vle_RS.Fields("項目名").Value)
                    vlen_ReturnCode = 102
                    Exit Do

                End If

                If pnfs_fncNoufuCheck(Val(vlst_Str), vlf_zen) = False Then    ' 納付通知書番号チェック
                    vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2141, _
                                    VB6.Format(vle_RS.Fields("開始位置").Value, "000"), _
                                    VB6.Format(vle_RS.Fields("サイズ").Value, "000"), _
                                    vle_RS.Fields("項目名").Value)
                    vlen_ReturnCode = 102
                    Exit Do
                End If

            ElseIf vlo_Wk = 10 Then    ' 文字列の場合２

                ' Type 10 is like type 1 but passes 1 instead of 0 to pffs_isSeisuu.
                vlst_Str = Trim(vrs_Koumoku(vln_Cnt))

                ' 英数チェック
                If pffs_isSeisuu(vlst_Str, 1) = False Then
                    vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2140, _
                                VB6.Format(vle_RS.Fields("開始位置").Value, "000"), _
                                VB6.Format(vle_RS.Fields("サイズ").Value, "000"), _
                                vle_RS.Fields("項目名").Value)
                    vlen_ReturnCode = 102
                    Exit Do
                End If

                If Len(vlst_Str) > vle_RS.Fields("サイズ").Value Then       ' 項目のレングスチェック

                    vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2144, _
                                    VB6.Format(vle_RS.Fields("開始位置").Value, "000"), _
                                    VB6.Format(vle_RS.Fields("サイズ").Value, "000"), _
                                    vle_RS.Fields("項目名").Value)
                    vlen_ReturnCode = 102
                    Exit Do
                End If

            ElseIf vlo_Wk = 12 Then    ' 数字（空白可）の場合

                ' Type 12 applies the type 1 checks only when the item is not blank or
                ' vrs_MojiCheck is 1.
                vlst_Str = RTrim(vrs_Koumoku(vln_Cnt))

                If vrs_MojiCheck = 1 Or vlst_Str <> "" Then
                    If pffs_isSeisuu(vlst_Str, 0) = False Then          ' 英数チェック
                        vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2140, _
                                    VB6.Format(vle_RS.Fields("開始位置").Value, "000"), _
                                    VB6.Format(vle_RS.Fields("サイズ").Value, "000"), _
                                    vle_RS.Fields("項目名").Value)
                        vlen_ReturnCode = 102
                        Exit Do
                    End If

                    If Len(vlst_Str) > vle_RS.Fields("サイズ").Value Then       ' 項目のレングスチェック
                        vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2144, _
                                        VB6.Format(vle_RS.Fields("開始位置").Value, "000"), _
                                        VB6.Format(vle_RS.Fields("サイズ").Value, "000"), _
                                        vle_RS.Fields("項目名").Value)
                        vlen_ReturnCode = 102
                        Exit Do
                    End If
                End If

            ElseIf vlo_Wk = 13 Then    ' 半角（空白可）の場合

                ' Type 13 applies the type 2 checks but allows an empty item regardless of
                ' vrs_MojiCheck.
                vlst_Str = RTrim(vrs_Koumoku(vln_Cnt))

                If pnfs_IsZenkaku(vlst_Str) = True Then
                    vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2142, _
                                    VB6.Format(vle_RS.Fields("開始位置").Value, "000"), _
                                    VB6.Format(vle_RS.Fields("サイズ").Value, "000"), _
                                    vle_RS.Fields("項目名").Value)
                    vlen_ReturnCode = 102
                    Exit Do
                End If

                If Len(vlst_Str) > vle_RS.Fields("サイズ").Value Then       ' 項目のレングスチェック
                    vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2144, _
                                    VB6.Format(vle_RS.Fields("開始位置").Value, "000"), _
                                    VB6.Format(vle_RS.Fields("サイズ").Value, "000"), _
                                    vle_RS.Fields("項目名").Value)
                    vlen_ReturnCode = 102
                    Exit Do
                End If

            End If

            ' Advancing the row and the item index together keeps each rule paired with its item.
            ' With more rule rows than items, indexing past the array raises an error that the
            ' handler turns into 5999.
            vle_RS.MoveNext()
            vln_Cnt = vln_Cnt + 1      ' カウントアップ

        Loop

        ' Also reached after Exit Do, so a rule failure still closes the recordset and database
        ' before returning 102.
        vle_RS.Close()
        vle_DB.Close()

        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
        Return vlen_ReturnCode          ' この関数の処理結果を返す

kccheck_err:
        vlen_ReturnCode = 5999
        ' When the recordset exists, the message names the start position, size and item name of
        ' the current rule row, so the failing item can be found.
        If vle_RS Is Nothing Then
            vrs_ErrMsg = "*エラー  : " & Err.Description
        Else
            vrs_ErrMsg = "*エラー  (開始位置=" & VB6.Format(vle_RS.Fields("開始位置").Value, "000") & _
                        ",サイズ=" & VB6.Format(vle_RS.Fields("サイズ").Value, "000") & ")  " & _
                        vle_RS.Fields("項目名").Value & " : " & Err.Description

            vle_RS.Close()
        End If
        ' Guards the case where the error happened before the database object was created.
        If vle_DB IsNot Nothing Then vle_DB.Close()
        PCBank.FBWCommon.TraceLog.ErrorLog(vgs_UserID, Err.Description)
        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
        Return vlen_ReturnCode          ' この関数の処理結果を返す

    End Function

End Module
