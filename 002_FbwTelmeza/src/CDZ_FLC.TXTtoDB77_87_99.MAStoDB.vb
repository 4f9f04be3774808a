' Loads input data into Access tables through the ACE OLE DB provider, and reads fixed-length
' master files record by record. The three pnfs_makeD_TXTtoDB functions each write one text
' record, already split into items, as a new table row. They map item N of vrs_Koumoku to the Nth
' row of a layout table and update the shared counters vms_GoukeiKensu and vms_SousinKensu.
' pffs_CheckMasterFile walks a master file and enforces the order of record types by each record's
' first character. pffs_ChangeMAStoDB walks the same kind of file and hands header, data and
' trailer records to pnfs_makeH_ZENtoDB, pnfs_makeD_ZENtoDB and pnfs_makeT_ZENtoDB. All functions
' but pnfs_EditZenOneLine report failure through a nonzero return code, and their own handlers
' also append text to vrs_ErrMsg.
Imports FTRLibrary.PCBank.FBWCommon.DB
Imports PCBank.FBWCommon
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Module CDZ_FLC


    ''' <summary>
    ''' Writes one record into 法税市ＤTBL, using the layout rows of FL全銀法税市情報 whose [種類] is 2. It
    ''' returns 0 on success, or 5999 when any step raises an error. The caller supplies the items
    ''' in vrs_Koumoku from index 1 upward, with vrs_maxIndex as the last index that may be read.
    ''' </summary>
    Private Function pnfs_makeD_TXTtoDB77(ByRef vru_Info As InfoDBTXT, _
            ByRef vrs_Koumoku() As String, _
            ByRef vrs_maxIndex As Integer, _
            ByRef vrs_ErrMsg As String _
            ) As Integer

        '****************************************************
        '*  処理概要①　テキストファイル１レコード分データ出力
        '*  機能         : ＦＤ取込ファイル（テキスト）の１レコード分の各項目内容をデータベースに出力する。
        '*  引数         :      vru_Info : DBファイルＯＰＥＮ情報　（referrence）
        '*                   :      vrs_Koumoku() :　各項目に設定する情報　（referrence）
        '*                   :      vrs_maxIndex； 出力する項目数　（referrence）
        '*                   :      vrs_ErrMsg : エラーメッセージ　（referrence）
        '*  返り値       : 正常終了の場合      。。。。０
        '*                     異常終了の場合     。。。。≠０
        '****************************************************
        On Error GoTo Err_pnfs_makeD_TXTtoDB77

        Dim wrc As Integer
        Dim wrc2 As Integer
        wrc = 0

        Dim wpDBName As String
        Dim wpDBTableName As String

        Dim wrDB As Database
        Dim wrR_main As Recordset

        Dim wc1 As String

        wpDBName = "法税市ＤTBL"
        wpDBTableName = "FL全銀法税市情報"

        Dim sOLEDBstr As String
        ' The file path comes from vru_Info.DBName, and both the target table and the layout table
        ' are read from this same database file.
        sOLEDBstr = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
                    "Data Source=" & vru_Info.DBName & ";" & _
                    "Jet OLEDB:Database Password=<DB_PASSWORD>;"
        wrDB = New Database
        wrDB.ConnectionString = sOLEDBstr
        wrDB.Open()

        wpDBName = "SELECT * From " & wpDBName
        ' The main recordset is used only to append one row; none of its existing rows are read.
        wrR_main = wrDB.Execute(wpDBName)

        ' Layout rows are taken in [番号] order, and that order decides which vrs_Koumoku slot each
        ' column receives.
        wpDBTableName = "SELECT * From " & wpDBTableName & " Where [種類] = 2 Order by [番号]"

        Dim recTmpD As Recordset = wrDB.Execute(wpDBTableName)

        ' The new row stays pending until Update below, and every column write in the loop goes to
        ' it.
        wrR_main.AddNew()

        Dim I As Integer
        Dim ivarString As Object

        I = 1
        Do Until recTmpD.EOF
            Select Case recTmpD.Fields("特殊DB").Value
                Case 0 '--- 一般
                    ' Numeric columns get Val of the item, so leading digits are kept and any text
                    ' after them is dropped: "00123" stores 123 and "12AB" stores 12. An item past
                    ' vrs_maxIndex stores 0.
                    If recTmpD.Fields("データ型DB").Value = "N" Then
                        If I > vrs_maxIndex Then
                            ivarString = 0
                        Else
                            ivarString = vrs_Koumoku(I)
                        End If
                        wrR_main.Fields(recTmpD.Fields("DB番号").ToString).Value = Val(ivarString)    ' 数字用
                    Else
                        ' For character columns, the item goes through pnfs_FormatC4 with the
                        ' layout サイズ, and ivarString is then written. Past vrs_maxIndex the column
                        ' is set to Nothing. A データ型DB other than N or C writes nothing for that
                        ' row.
                        If recTmpD.Fields("データ型DB").Value = "C" Then
                            If I > vrs_maxIndex Then
                                ivarString = Nothing
                            Else
                                wrc2 = pnfs_FormatC4(vrs_Koumoku(I), recTmpD.Fields("サイズ").Value, ivarString)
                            End If
                            wrR_main.Fields(recTmpD.Fields("DB番号").ToString).Value = ivarString
                        End If
                    End If

                ' For 特殊DB = 6, an empty or missing item becomes Nothing before Val. The number is
                ' then formatted by pnfs_FormatN with the layout サイズ into wc1, and that string,
                ' not a number, is stored.
                Case 6 '--- TBL0210の数字のみ項目
                    If I > vrs_maxIndex Then
                        ivarString = Nothing
                    Else
                        If vrs_Koumoku(I) = "" Then
                            ivarString = Nothing
                        Else
                            ivarString = vrs_Koumoku(I)
                        End If
                    End If
                    wrc2 = pnfs_FormatN(Val(ivarString), recTmpD.Fields("サイズ").Value, wc1)
                    wrR_main.Fields(recTmpD.Fields("DB番号").ToString).Value = wc1

                Case Else
            End Select
            recTmpD.MoveNext()
            I = I + 1

        Loop
        recTmpD.Close()
        recTmpD = Nothing

        ' These columns are set after the loop, so they override anything the layout rows wrote to
        ' the same columns.
        wrR_main.Fields("ファイル識別番号").Value = vru_Info.DBfno
        wrR_main.Fields("市町村名漢字").Value = Nothing
        wrR_main.Fields("市町村名カナ").Value = Nothing
        wrR_main.Fields("明細作成日").Value = Now

        ' vms_GoukeiKensu counts every record that reaches this point. vms_SousinKensu counts only
        ' records where at least one of the four amount columns is non-zero. Example: amounts of
        ' 0, 0, 500 and 0 count the record in both counters.
        vms_GoukeiKensu = vms_GoukeiKensu + 1
        If wrR_main.Fields("法市法人税割額").Value <> 0 Or wrR_main.Fields("法市均等割額").Value <> 0 Or wrR_main.Fields("法市延滞金").Value <> 0 Or wrR_main.Fields("法市督促手数料").Value <> 0 Then
            vms_SousinKensu = vms_SousinKensu + 1
        End If

        ' Update commits the row, and then the recordsets and the connection are closed, so the
        ' database is opened and closed once per record.
        wrR_main.Update()
        wrR_main.Close()
        wrDB.Close()

        Return wrc

' On any raised error the function returns 5999 instead of 0 and closes whatever it opened. This
' handler never calls Update, so the pending row is not committed here.
Err_pnfs_makeD_TXTtoDB77:
        '******************************************
        '  　エラー発生時　
        '******************************************
        wrc = 5999

        ' When recTmpD still points at the definition row being processed, the message names that
        ' item. Example: 開始位置 7 and サイズ 12 appear as "007" and "012".
        If recTmpD IsNot Nothing AndAlso Not recTmpD.EOF Then
            vrs_ErrMsg = vrs_ErrMsg & vbCrLf _
                            & "*エラー  " & "(開始位置=" & VB6.Format(recTmpD.Fields("開始位置").Value, "000") _
                            & ",サイズ=" & VB6.Format(recTmpD.Fields("サイズ").Value, "000") & ")  " _
                            & recTmpD.Fields("項目名").Value & " : " & Err.Description
        Else
            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "*エラー  " & Err.Description
        End If

        ' recTmpD may still be open here, because the normal path sets it to Nothing only after
        ' closing it. The Nothing checks cover errors raised before each object was created.
        If recTmpD IsNot Nothing Then recTmpD.Close()

        If wrR_main IsNot Nothing Then wrR_main.Close()
        If wrDB IsNot Nothing Then wrDB.Close()

        ' The error text is also logged under the user ID held in cdz_Common.vgs_UserID.
        TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)

        pnfs_makeD_TXTtoDB77 = wrc

        Exit Function

    End Function
    ''' <summary>
    ''' Follows the same steps as pnfs_makeD_TXTtoDB77, except that the layout comes from
    ''' FL全銀法税市情報新. The target table, the fixed columns and the counter rules are the same.
    ''' </summary>
    Private Function pnfs_makeD_TXTtoDB87(ByRef vru_Info As InfoDBTXT, _
            ByRef vrs_Koumoku() As String, _
            ByRef vrs_maxIndex As Integer, _
            ByRef vrs_ErrMsg As String _
            ) As Integer

        '****************************************************
        '*  処理概要①　テキストファイル１レコード分データ出力
        '*  機能         : ＦＤ取込ファイル（テキスト）の１レコード分の各項目内容をデータベースに出力する。
        '*  引数         :      vru_Info : DBファイルＯＰＥＮ情報　（referrence）
        '*                   :      vrs_Koumoku() :　各項目に設定する情報　（referrence）
        '*                   :      vrs_maxIndex； 出力する項目数　（referrence）
        '*                   :      vrs_ErrMsg : エラーメッセージ　（referrence）
        '*  返り値       : 正常終了の場合      。。。。０
        '*                     異常終了の場合     。。。。≠０
        '****************************************************
        On Error GoTo Err_pnfs_makeD_TXTtoDB87

        Dim wrc As Integer
        Dim wrc2 As Integer
        wrc = 0

        Dim wpDBName As String
        Dim wpDBTableName As String

        Dim wrDB As Database
        Dim wrR_main As Recordset

        Dim wc1 As String

        wpDBName = "法税市ＤTBL"
        wpDBTableName = "FL全銀法税市情報新"

        Dim sOLEDBstr As String
        sOLEDBstr = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
                    "Data Source=" & vru_Info.DBName & ";" & _
                    "Jet OLEDB:Database Password=<DB_PASSWORD>;"
        wrDB = New Database
        wrDB.ConnectionString = sOLEDBstr
        wrDB.Open()

        wpDBName = "SELECT * From " & wpDBName
        wrR_main = wrDB.Execute(wpDBName)

        ' Only layout rows with [種類] = 2 are used, so rows of other kinds in the same layout table
        ' do not affect the column mapping.
        wpDBTableName = "SELECT * From " & wpDBTableName & " Where [種類] = 2 Order by [番号]"

        Dim recTmpD As Recordset = wrDB.Execute(wpDBTableName)

        wrR_main.AddNew()

        Dim I As Integer
        Dim ivarString As Object

        I = 1
        Do Until recTmpD.EOF
            Select Case recTmpD.Fields("特殊DB").Value
                Case 0 '--- 一般
                    If recTmpD.Fields("データ型DB").Value = "N" Then
                        If I > vrs_maxIndex Then
                            ivarString = 0
                        Else
                            ivarString = vrs_Koumoku(I)
                        End If
                        wrR_main.Fields(recTmpD.Fields("DB番号").ToString).Value = Val(ivarString)    ' 数字用
                    Else
                        If recTmpD.Fields("データ型DB").Value = "C" Then
                            If I > vrs_maxIndex Then
                                ivarString = Nothing
                            Else
                                wrc2 = pnfs_FormatC4(vrs_Koumoku(I), recTmpD.Fields("サイズ").Value, ivarString)
                            End If
                            wrR_main.Fields(recTmpD.Fields("DB番号").ToString).Value = ivarString
                        End If
                    End If

                Case 6 '--- TBL0210の数字のみ項目
                    If I > vrs_maxIndex Then
                        ivarString = Nothing
                    Else
                        If vrs_Koumoku(I) = "" Then
                            ivarString = Nothing
                        Else
                            ivarString = vrs_Koumoku(I)
                        End If
                    End If
                    wrc2 = pnfs_FormatN(Val(ivarString), recTmpD.Fields("サイズ").Value, wc1)
                    wrR_main.Fields(recTmpD.Fields("DB番号").ToString).Value = wc1

                Case Else
            End Select
            recTmpD.MoveNext()
            I = I + 1

        Loop
        recTmpD.Close()
        recTmpD = Nothing

        wrR_main.Fields("ファイル識別番号").Value = vru_Info.DBfno
        wrR_main.Fields("市町村名漢字").Value = Nothing
        wrR_main.Fields("市町村名カナ").Value = Nothing
        wrR_main.Fields("明細作成日").Value = Now

        vms_GoukeiKensu = vms_GoukeiKensu + 1
        If wrR_main.Fields("法市法人税割額").Value <> 0 Or wrR_main.Fields("法市均等割額").Value <> 0 Or wrR_main.Fields("法市延滞金").Value <> 0 Or wrR_main.Fields("法市督促手数料").Value <> 0 Then
            vms_SousinKensu = vms_SousinKensu + 1
        End If

        wrR_main.Update()
        wrR_main.Close()
        wrDB.Close()

        Return wrc

Err_pnfs_makeD_TXTtoDB87:
        '******************************************
        '  　エラー発生時　
        '******************************************
        wrc = 5999

        ' The message includes the layout row that was being processed when the error was raised,
        ' with 開始位置 and サイズ formatted as three digits as in the 77 variant.
        If recTmpD IsNot Nothing AndAlso Not recTmpD.EOF Then
            vrs_ErrMsg = vrs_ErrMsg & vbCrLf _
                            & "*エラー  " & "(開始位置=" & VB6.Format(recTmpD.Fields("開始位置").Value, "000") _
                            & ",サイズ=" & VB6.Format(recTmpD.Fields("サイズ").Value, "000") & ")  " _
                            & recTmpD.Fields("項目名").Value & " : " & Err.Description
        Else
            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "*エラー  " & Err.Description
        End If

        If recTmpD IsNot Nothing Then recTmpD.Close()

        If wrR_main IsNot Nothing Then wrR_main.Close()
        If wrDB IsNot Nothing Then wrDB.Close()

        TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)

        pnfs_makeD_TXTtoDB87 = wrc

        Exit Function

    End Function
    ''' <summary>
    ''' Writes one record into 個税ＤTBL, using the layout FL全銀個税情報. Unlike the two variants above, it
    ''' clears only 市町村名漢字 and decides vms_SousinKensu from the single column 合計金額.
    ''' </summary>
    Private Function pnfs_makeD_TXTtoDB99(ByRef vru_Info As InfoDBTXT, _
            ByRef vrs_Koumoku() As String, _
            ByRef vrs_maxIndex As Integer, _
            ByRef vrs_ErrMsg As String _
            ) As Integer

        '****************************************************
        '*  処理概要①　テキストファイル１レコード分データ出力
        '*  機能         : ＦＤ取込ファイル（テキスト）の１レコード分の各項目内容をデータベースに出力する。
        '*  引数         :      vru_Info : DBファイルＯＰＥＮ情報　（referrence）
        '*                   :      vrs_Koumoku() :　各項目に設定する情報　（referrence）
        '*                   :      vrs_maxIndex； 出力する項目数　（referrence）
        '*                   :      vrs_ErrMsg : エラーメッセージ　（referrence）
        '*  返り値       : 正常終了の場合      。。。。０
        '*                     異常終了の場合     。。。。≠０
        '****************************************************
        On Error GoTo Err_pnfs_makeD_TXTtoDB99

        Dim wrc As Integer
        Dim wrc2 As Integer
        wrc = 0

        Dim wpDBName As String
        Dim wpDBTableName As String

        Dim wrDB As Database
        Dim wrR_main As Recordset

        Dim wc1 As String

        wpDBName = "個税ＤTBL"
        wpDBTableName = "FL全銀個税情報"

        Dim sOLEDBstr As String
        sOLEDBstr = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
                    "Data Source=" & vru_Info.DBName & ";" & _
                    "Jet OLEDB:Database Password=<DB_PASSWORD>;"
        wrDB = New Database
        wrDB.ConnectionString = sOLEDBstr
        wrDB.Open()

        wpDBName = "SELECT * From " & wpDBName
        wrR_main = wrDB.Execute(wpDBName)

        wpDBTableName = "SELECT * From " & wpDBTableName & " Where [種類] = 2 Order by [番号]"

        Dim recTmpD As Recordset = wrDB.Execute(wpDBTableName)

        wrR_main.AddNew()

        Dim I As Integer
        Dim ivarString As Object

        I = 1
        Do Until recTmpD.EOF
            Select Case recTmpD.Fields("特殊DB").Value
                Case 0 '--- 一般
                    If recTmpD.Fields("データ型DB").Value = "N" Then
                        If I > vrs_maxIndex Then
                            ivarString = 0
                        Else
                            ivarString = vrs_Koumoku(I)
                        End If
                        wrR_main.Fields(recTmpD.Fields("DB番号").ToString).Value = Val(ivarString)    ' 数字用
                    Else
                        If recTmpD.Fields("データ型DB").Value = "C" Then
                            If I > vrs_maxIndex Then
                                ivarString = Nothing
                            Else
                                wrc2 = pnfs_FormatC4(vrs_Koumoku(I), recTmpD.Fields("サイズ").Value, ivarString)
                            End If
                            wrR_main.Fields(recTmpD.Fields("DB番号").ToString).Value = ivarString
                        End If
                    End If

                Case 6 '--- TBL0210の数字のみ項目
                    If I > vrs_maxIndex Then
                        ivarString = Nothing
                    Else
                        If vrs_Koumoku(I) = "" Then
                            ivarString = Nothing
                        Else
                            ivarString = vrs_Koumoku(I)
                        End If
                    End If
                    wrc2 = pnfs_FormatN(Val(ivarString), recTmpD.Fields("サイズ").Value, wc1)
                    wrR_main.Fields(recTmpD.Fields("DB番号").ToString).Value = wc1

                Case Else
            End Select
            recTmpD.MoveNext()
            I = I + 1

        Loop
        recTmpD.Close()
        recTmpD = Nothing

        wrR_main.Fields("ファイル識別番号").Value = vru_Info.DBfno
        wrR_main.Fields("市町村名漢字").Value = Nothing
        wrR_main.Fields("明細作成日").Value = Now

        vms_GoukeiKensu = vms_GoukeiKensu + 1
        ' Example: a record whose 合計金額 is 0 is counted only in vms_GoukeiKensu, while any non-zero
        ' total counts it in both counters.
        If wrR_main.Fields("合計金額").Value <> 0 Then
            vms_SousinKensu = vms_SousinKensu + 1
        End If

        wrR_main.Update()
        wrR_main.Close()
        wrDB.Close()

        Return wrc

Err_pnfs_makeD_TXTtoDB99:
        '******************************************
        '  　エラー発生時　
        '******************************************
        wrc = 5999

        ' This test lets the message name the failing layout item only while recTmpD still points
        ' at a row; otherwise only the error text is appended.
        If recTmpD IsNot Nothing AndAlso Not recTmpD.EOF Then
            vrs_ErrMsg = vrs_ErrMsg & vbCrLf _
                            & "*エラー  " & "(開始位置=" & VB6.Format(recTmpD.Fields("開始位置").Value, "000") _
                            & ",サイズ=" & VB6.Format(recTmpD.Fields("サイズ").Value, "000") & ")  " _
                            & recTmpD.Fields("項目名").Value & " : " & Err.Description
        Else
            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "*エラー  " & Err.Description
        End If

        If recTmpD IsNot Nothing Then recTmpD.Close()

        If wrR_main IsNot Nothing Then wrR_main.Close()
        If wrDB IsNot Nothing Then wrDB.Close()

        TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)

        pnfs_makeD_TXTtoDB99 = wrc

        Exit Function

    End Function

    ''' <summary>
    ''' Forces a record to exactly vrs_RecSize characters. With a size of 5, "AB" becomes "AB" plus
    ''' three spaces, and "ABCDEFG" becomes "ABCDE". A size of 0 returns an empty string.
    ''' </summary>
    Private Function pnfs_EditZenOneLine(ByRef vrs_OneLine As String, _
                                    ByRef vrs_RecSize As Integer) As String
        '**************************************************************
        '*  機能         : 1レコード分の長さをそろえて返す。
        '*  引数    　　 : vrs_OneLine   : そろえる１レコード　（referrence）
        '*                   vrs_RecSize    : レコード長　（referrence）
        '*  返り値       :  1レコード分の長さをそろえて返す。
        '**************************************************************
        If vrs_RecSize > Len(vrs_OneLine) Then
            pnfs_EditZenOneLine = vrs_OneLine & Space(vrs_RecSize - Len(vrs_OneLine))
        Else
            pnfs_EditZenOneLine = Left(vrs_OneLine, vrs_RecSize)
        End If
    End Function
    '-------------------------------------------------------------------------------
    '　機能：MASTERファイルへの取り込み処理
    '　引数: vru_Info     : 取込元ＦＤファイル名
    '　戻値: 0=正常終了、0以外=異常終了
    '-------------------------------------------------------------------------------
    Public Function pffs_ChangeMAStoDB(ByRef vru_Info As InfoDBZEN, ByRef vrs_ErrMsg As String) As Integer

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        On Error GoTo Err_pffs_ChangeMAStoDB

        Dim wrc As Integer = 0
        Dim wrc2 As Integer
        ' In binary mode FileGet reads as many positions as the string is long, so this buffer
        ' sets the record length. Example: a RecSize of 120 with flgCRLF set gives a 122-position
        ' buffer, so each read also takes in the line break and the next read starts on the next
        ' record.
        Dim wc1 As String = Space(vru_Info.RecSize)

        If vru_Info.flgCRLF Then
            wc1 = wc1 + "  "
        End If

        ' マスターＩＮPUTファイルＯＰＥＮ
        Dim wfno As Integer
        wfno = FreeFile()
        FileOpen(wfno, vru_Info.FileName, OpenMode.Binary, OpenAccess.Read)

        ' The first record is read before the header check and is used only by pnss_GetKouzaMeigi,
        ' together with vru_Info.Syubetu.
        FileGet(wfno, wc1)

        '   共通項目(ヘッダーレコード)   ******************************
        Call pnss_GetKouzaMeigi(wc1, vru_Info.Syubetu)

        FileGet(wfno, wc1)

        If Left(wc1, 1) = "1" Then
            wrc2 = pnfs_makeH_ZENtoDB(vru_Info, wc1, vrs_ErrMsg, 1)
            ' A non-zero handler result counts as True, so the file is closed and that code is
            ' returned at once.
            If wrc2 Then
                wrc = wrc2
                FileClose(wfno)
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Return wrc
            End If
            ' No order among header, data and trailer records is enforced here;
            ' pffs_CheckMasterFile performs that check.
            Do Until EOF(wfno)

                FileGet(wfno, wc1)

                Select Case Left(wc1, 1)
                    Case "1"      ' ヘッダーレコ－ド
                        wrc2 = pnfs_makeH_ZENtoDB(vru_Info, wc1, vrs_ErrMsg, 1)
                        If wrc2 Then
                            wrc = wrc2
                            Exit Do
                        End If

                    Case "2"      ' データレコート
                        wrc2 = pnfs_makeD_ZENtoDB(vru_Info, wc1, vrs_ErrMsg, 1)
                        If wrc2 Then
                            wrc = wrc2
                            Exit Do
                        End If

                    Case "8"      ' トレイラ
                        wrc2 = pnfs_makeT_ZENtoDB(vru_Info, wc1, vrs_ErrMsg, 1)
                        If wrc2 Then
                            wrc = wrc2
                            Exit Do
                        End If

                    ' An end record adds message 1082 and stops reading, but wrc keeps its value,
                    ' so this case alone still returns 0.
                    Case "9"      ' エンドレコード
                        vrs_ErrMsg = vrs_ErrMsg & vbCrLf & MessageService.GetMsg(1082, "")
                        Exit Do

                    ' Any other leading character ends the import without a message, and the
                    ' current wrc is returned.
                    Case Else
                        Exit Do

                End Select

            Loop

        Else
            ' If record 2 does not start with "1", the file is rejected with 9999 before any
            ' handler has written anything.
            wrc = 9999
            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & _
                       MessageService.GetMsg(2186, "pffs_ChangeMAStoDB")
        End If

        FileClose(wfno)

        '****************************************************************
        '*  終了処理
        '****************************************************************

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        pffs_ChangeMAStoDB = wrc
        Exit Function


' A runtime error appends the error number and text plus a fixed system-error line, closes the
' file and returns 9999.
Err_pffs_ChangeMAStoDB:
        '******************************************
        '  　エラー発生時　
        '******************************************
        vrs_ErrMsg = vrs_ErrMsg _
                   & vbCrLf & "(エラー番号=" & Err.Number & ") " & Err.Description
        vrs_ErrMsg = vrs_ErrMsg _
                   & vbCrLf & "pffs_ChangeMAStoDB : システムエラー"

        wrc = 9999

        FileClose(wfno)

        TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        pffs_ChangeMAStoDB = wrc
        Exit Function
    End Function
    '-------------------------------------------------------------------------------
    '　機能：ＯＣＲマスターファイルの確認処理
    '　引数: vru_Info     : 取込元ＦＤファイル名
    '　戻値: 0=正常終了、0以外=異常終了
    '-------------------------------------------------------------------------------
    Public Function pffs_CheckMasterFile(ByRef vru_Info As InfoDBZEN, ByRef vrs_ErrMsg As String) As Integer

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        On Error GoTo Err_pffs_CheckMasterFile

        Dim wrc As Integer = 0
        Dim wfno As Integer
        Dim wc1 As String = Space(vru_Info.RecSize)

        Dim wc2 As String

        If vru_Info.flgCRLF Then
            wc1 = wc1 + "  "
        End If
        wfno = FreeFile()
        FileOpen(wfno, vru_Info.FileName, OpenMode.Binary, _
                    OpenAccess.Read)


        ' マスターＩＮPUTファイルＯＰＥＮ
        FileGet(wfno, wc1)

        FileGet(wfno, wc1)

        If Left(wc1, 1) = "1" Then
            ' wc2 starts as the header type "1", so the only record accepted next is a trailer
            ' "8".
            wc2 = Left(wc1, 1)

            Do Until EOF(wfno)
                FileGet(wfno, wc1)

                Select Case Left(wc1, 1)

                    Case "1"      ' ヘッダーレコ－ド
                        vrs_ErrMsg = vrs_ErrMsg & vbCrLf & MessageService.GetMsg(1077, "")
                        wrc = 2022
                        Exit Do

                    Case "2"      ' データレコート
                        ' Example: the sequence 1, 8, 2, 2 passes, while 1, 2 fails at the 2 with
                        ' message 2153, because wc2 is still "1".
                        If (wc2 = "8" Or wc2 = "2") Then
                            wc2 = "2"
                        Else
                            vrs_ErrMsg = vrs_ErrMsg & vbCrLf _
                             & MessageService.GetMsg(2153, "")
                            wrc = 2022
                            Exit Do
                        End If

                    Case "8"      ' トレイラ
                        ' Only one trailer is accepted: once wc2 has become "8" or "2", a further
                        ' "8" is reported with message 2155.
                        If wc2 = "1" Then
                            wc2 = "8"
                        Else
                            vrs_ErrMsg = vrs_ErrMsg & vbCrLf _
                             & MessageService.GetMsg(2155, "")
                            wrc = 2022
                            Exit Do
                        End If

                    Case "9"      ' エンドレコード
                        vrs_ErrMsg = vrs_ErrMsg & vbCrLf & MessageService.GetMsg(1087, "")
                        wrc = 2022
                        Exit Do

                    ' An unknown leading character ends the check. It is an error, with message
                    ' 2174 showing the record, unless the record is empty or exactly Chr(26).
                    ' Reaching end of file without such a record leaves wrc at 0.
                    Case Else
                        If wc1 <> "" And wc1 <> Chr(26) Then
                            vrs_ErrMsg = vrs_ErrMsg & vbCrLf _
                                       & MessageService.DispMsg(2174, wc1)
                            wrc = 2022
                        End If
                        Exit Do

                End Select

            Loop
        Else
            ' If record 2 does not start with "1", message 1088 is added with the file name and
            ' 9999 is returned.
            vrs_ErrMsg = vrs_ErrMsg & vbCrLf _
              & MessageService.GetMsg(1088, vru_Info.FileName)
            wrc = 9999
        End If

        FileClose(wfno)

        '****************************************************************
        '*  終了処理
        '****************************************************************

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        pffs_CheckMasterFile = wrc
        Exit Function


' Reports errors in the same way as pffs_ChangeMAStoDB: the error number, text and a fixed
' system-error line are appended, and 9999 is returned after the file is closed.
Err_pffs_CheckMasterFile:
        '******************************************
        '  　エラー発生時　
        '******************************************
        vrs_ErrMsg = vrs_ErrMsg _
                   & vbCrLf & "(エラー番号=" & Err.Number & ") " & Err.Description
        vrs_ErrMsg = vrs_ErrMsg _
                   & vbCrLf & "pffs_CheckMasterFile : システムエラー"

        wrc = 9999

        FileClose(wfno)

        TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        pffs_CheckMasterFile = wrc
        Exit Function
    End Function

End Module
