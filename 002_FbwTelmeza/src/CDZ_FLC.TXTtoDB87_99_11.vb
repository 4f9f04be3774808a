' Loads one parsed fixed-format text record into an Access database: the two header loaders each
' write one row to 法税ＨＴTBL or 個税ＨＴTBL, and the detail loader writes one row to 給賞ＤTBL. Each
' function opens its own connection to vru_Info.DBName. It then reads item definitions of one kind
' ordered by 番号 and walks them in step with the 1-based token array vrs_Koumoku, so definition N
' is filled from token N. A header loader must run first, because it returns the new header row's
' file identifier in vru_Info.DBfno, and the detail loader copies that value into its row. The
' detail loader also adds to module-level counts and a fee total.
Option Strict Off
Option Explicit On

Imports FBWSICHO.NFW
Imports FTRLibrary.PCBank
Imports FTRLibrary.PCBank.FBWCommon
Imports FTRLibrary.PCBank.FBWCommon.News
Imports FTRLibrary.PCBank.FBWCommon.FBWSICHO.News
Imports PCBank.FBWCommon
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Module CDZ_FLC

    '-----------------------------------------------------------------------------------
    '　機能：市町村へデータ取込（ＨＴ登録）
    '　値　  引　数：
    '戻り地：
    '　機能説明：
    '-----------------------------------------------------------------------------------
    Private Function pnfs_makeH_TXTtoDB87(ByRef vru_Info As InfoDBTXT, ByRef vrs_Koumoku() As String, ByRef vrs_maxIndex As Integer, ByRef vrs_ErrMsg As String) As Integer
        ' Results: 0 when the row is saved cleanly, 5010 when pnfs_GetKakunin2 reports a problem
        ' (the row is still updated), and 5999 from the handler below on any runtime error, which
        ' replaces an earlier 5010.
        On Error GoTo Err_Renamed

        pnfs_makeH_TXTtoDB87 = 0

        Dim usp_Database As DB.Database        '当アプリケーション用ＤＢへの接続子
        Dim urs_OUTdb As DB.Recordset           'アウトプットレコードセット
        Dim query As String

        Dim wrs_SakuKomoku As DB.Recordset      '作成元項目定義レコードセット
        Dim wrs_SakuKomokuQuery As String       '作成元項目定義レコードセットquery

        Dim vbw_TaishoDB As String              '対象ＤＢ名   (20170315)
        Dim wi_Rtn As Integer

        Dim i As Integer
        Dim zenbo_syori_ymd As Object
        Dim syori_ymd As Object
        Dim wvr_Work As String


        vbw_TaishoDB = "法税ＨＴTBL"                '市町村ＨＴ情報DB名

        wrs_SakuKomokuQuery = "FL全銀" & "法税市情報" & "新"

        ' DBへの接続
        usp_Database = New DB.Database()
        ' The connection is opened per call and closed on both the normal path and the error path.
        usp_Database.ConnectionString =
            "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vru_Info.DBName & ";Jet OLEDB:Database Password=<DB_PASSWORD>;"
        usp_Database.Open()

        query = "SELECT * From " & vbw_TaishoDB                                             '市町村ＨＴ情報各ユーザーDB作成
        ' The whole table is opened only so that AddNew can append a row; no existing row is read.
        urs_OUTdb = usp_Database.Execute(query)
        wrs_SakuKomokuQuery = "SELECT * From " & wrs_SakuKomokuQuery &
                              " " & "Where [種類] = 1 Order by [番号]"
        ' The ordering is essential: the loop pairs the K-th definition row with vrs_Koumoku(K),
        ' so inserting, deleting or renumbering a definition shifts every later field.
        wrs_SakuKomoku = usp_Database.Execute(wrs_SakuKomokuQuery)


        urs_OUTdb.AddNew()                                                                                  '市町村ＨＴ情報各ユーザーDBレコード作成

        ' Read right after AddNew, before any field is set, and handed back through the ByRef
        ' structure; pnfs_makeD_TXTtoDB11 later stores this value in its detail row to tie it to
        ' this header.
        vru_Info.DBfno = urs_OUTdb.Fields("ファイル識別番号").Value

        ' The token index starts at 1 to match vrs_Koumoku, whose last filled slot is
        ' vrs_maxIndex.
        i = 1
        Do Until wrs_SakuKomoku.EOF

            ' 特殊DB picks the conversion: 0 is a plain N or C field, 2 is a four-digit month-day
            ' date, 6 is a number formatted to the defined size; any other value writes nothing
            ' but still uses up a token.
            Select Case wrs_SakuKomoku.Fields("特殊DB").Value

                Case 0
                    If wrs_SakuKomoku.Fields("データ型DB").Value = "N" Then
                        ' Missing trailing tokens are tolerated in this case: with vrs_maxIndex 20
                        ' and 25 definitions, items 21 to 25 get 0 for N fields and Nothing for C
                        ' fields.
                        If i > vrs_maxIndex Then
                            syori_ymd = 0
                        Else
                            syori_ymd = vrs_Koumoku(i)
                        End If
                        urs_OUTdb.Fields(wrs_SakuKomoku.Fields("DB番号").ToString).Value = Val(syori_ymd)
                    ElseIf wrs_SakuKomoku.Fields("データ型DB").Value = "C" Then
                        If i > vrs_maxIndex Then
                            syori_ymd = Nothing
                        Else
                            ' pnfs_FormatC4 returns the text sized to サイズ through its last
                            ' argument; its return code is not checked.
                            wi_Rtn = pnfs_FormatC4(vrs_Koumoku(i), wrs_SakuKomoku.Fields("サイズ").Value, syori_ymd)
                        End If
                        ' Item 15 keeps only the value "1"; any other value, such as "0" or an
                        ' empty one, is stored as a single space.
                        If wrs_SakuKomoku.Fields("番号").Value = 15 Then
                            If IsDBNull(syori_ymd) = True _
                                Or syori_ymd <> "1" Then                     '---'20030410
                                syori_ymd = " "                              '---'20030410
                            End If
                        End If

                        urs_OUTdb.Fields(wrs_SakuKomoku.Fields("DB番号").ToString).Value =
                        syori_ymd
                    End If

                Case 2      '日付データ  8  9  10

                    ' The token is read as a number and padded to four digits, so "315" becomes
                    ' "0315", giving month 03 and day 15.
                    wvr_Work = VB6.Format(Val(vrs_Koumoku(i)), "0000")

                    ' The year always comes from the system clock, not from the input, so "0315"
                    ' becomes Y/03/15 in year Y; an impossible month or day makes CDate raise an
                    ' error that ends in the handler.
                    zenbo_syori_ymd = Year(Now) & "/" &
                            Left(wvr_Work, 2) & "/" &
                            Right(wvr_Work, 2)
                    urs_OUTdb.Fields(wrs_SakuKomoku.Fields("DB番号").ToString).Value =
                    CDate(zenbo_syori_ymd)

                Case 6
                    ' pnfs_FormatN gets the numeric value and the defined size and returns text in
                    ' wvr_Work, and that text is stored instead of the number.
                    wi_Rtn = pnfs_FormatN(Val(vrs_Koumoku(i)), wrs_SakuKomoku.Fields("サイズ").Value, wvr_Work)
                    urs_OUTdb.Fields(wrs_SakuKomoku.Fields("DB番号").ToString).Value =
                    wvr_Work

                ' Unknown 特殊DB values leave the output field untouched; i still advances below, so
                ' later items stay aligned with their tokens.
                Case Else

            End Select
            wrs_SakuKomoku.MoveNext()
            i = i + 1

        Loop

        ' After this point a failure is no longer tied to a definition item, so the handler
        ' reports only Err.Description.
        wrs_SakuKomoku.Close()
        wrs_SakuKomoku = Nothing

        ' Fixed codes written into every row this loader creates, whatever the input holds.
        urs_OUTdb.Fields("種別コード").Value = 76                                                                 ':12/21
        urs_OUTdb.Fields("新種別コード").Value = 77
        ' The type name is looked up in the same database file by vru_Info.Syubetu.
        urs_OUTdb.Fields("種別名").Value = pnfs_GetSyubetumei(vru_Info.DBName, vru_Info.Syubetu)
        urs_OUTdb.Fields("ファイル内容").Value = Nothing
        urs_OUTdb.Fields("作成者").Value = Nothing
        urs_OUTdb.Fields("作成日").Value = Now
        ' pnfs_GetKakunin2 checks the filled row and may add text to vrs_ErrMsg; a nonzero result
        ' only appends message 2176 and sets 5010, and the remaining fields and Update still run.
        wi_Rtn = pnfs_GetKakunin2(vru_Info.DBName, vru_Info.Syubetu, urs_OUTdb, vrs_ErrMsg)
        If wi_Rtn <> 0 Then
            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & MessageService.GetMsg(2176, "")
            pnfs_makeH_TXTtoDB87 = 5010
        End If
        ' A new header row starts with processing state 1, cleared kanji fields, and zero for
        ' every count and amount below.
        urs_OUTdb.Fields("処理状態").Value = 1
        urs_OUTdb.Fields("貴社名漢字").Value = Nothing                                                             ':12/07
        urs_OUTdb.Fields("貴社所在地上段漢字").Value = Nothing                                                     ':12/07
        urs_OUTdb.Fields("データ送信件数").Value = 0                                                               ':12/07
        urs_OUTdb.Fields("法都法人税割額").Value = 0                                                               ':12/18
        urs_OUTdb.Fields("法都均等割額").Value = 0                                                                 ':12/18
        urs_OUTdb.Fields("法都延滞金").Value = 0                                                                   ':12/18
        urs_OUTdb.Fields("法都計").Value = 0                                                                       ':12/18
        urs_OUTdb.Fields("法事所得割額").Value = 0                                                                 ':12/18
        urs_OUTdb.Fields("法事付加価値割額").Value = 0                                                             ':12/18
        urs_OUTdb.Fields("法事資本割額").Value = 0                                                                 ':12/18
        urs_OUTdb.Fields("法事収入割額").Value = 0                                                                 ':12/18
        urs_OUTdb.Fields("法事延滞金").Value = 0                                                                   ':12/18
        urs_OUTdb.Fields("法事過小申告加算金").Value = 0                                                           ':12/18
        urs_OUTdb.Fields("法事不申告加算金").Value = 0                                                             ':12/18
        urs_OUTdb.Fields("法事重加算金").Value = 0                                                                 ':12/18
        urs_OUTdb.Fields("法事計").Value = 0                                                                       ':12/18
        urs_OUTdb.Fields("合計金額").Value = 0                                                                     ':12/07
        urs_OUTdb.Fields("ソート順").Value = 0                                                                     ':12/07

        ' Update commits the new row with every field set above; the recordset and connection are
        ' closed afterwards.
        urs_OUTdb.Update()
        urs_OUTdb.Close()
        usp_Database.Close()

        Exit Function
Err_Renamed:
        ' Any error returns 5999. Once the definition recordset has been closed, the position
        ' message and the second Close are skipped, and any confirmation message stays as it was.
        pnfs_makeH_TXTtoDB87 = 5999
        ' The message names the item being processed, e.g. "(開始位置=005,サイズ=010) 項目名 : description",
        ' so the bad input column can be found.
        If Not wrs_SakuKomoku Is Nothing Then   '12/21
            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "*エラー  " &
                         "(開始位置=" & VB6.Format(wrs_SakuKomoku.Fields("開始位置").Value, "000") & "," &
                         "サイズ=" & VB6.Format(wrs_SakuKomoku.Fields("サイズ").Value, "000") & ")  " &
                         wrs_SakuKomoku.Fields("項目名").Value & " : " & Err.Description
            wrs_SakuKomoku.Close()
        Else
            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "*エラー  " & Err.Description
        End If                                                      '12/21
        ' urs_OUTdb is still Nothing when the failure happened before the output table was opened.
        If Not urs_OUTdb Is Nothing Then urs_OUTdb.Close()
        usp_Database.Close()
        ' The error is also logged under the current user ID, so it is recorded outside
        ' vrs_ErrMsg.
        TraceLog.ErrorLog(vgs_UserID, Err.Description)
        Exit Function
    End Function

    '-----------------------------------------------------------------------------------
    '　機能：モアシステム税へデータ取込（ＨＴ登録）
    '　値　  引　数：
    '戻り地：
    '　機能説明：
    '-----------------------------------------------------------------------------------
    Private Function pnfs_makeH_TXTtoDB99(ByRef vru_Info As InfoDBTXT, ByRef vrs_Koumoku() As String, ByRef vrs_maxIndex As Integer, ByRef vrs_ErrMsg As String) As Integer
        ' Same flow and result codes as pnfs_makeH_TXTtoDB87, but for 個税ＨＴTBL with definitions
        ' from FL全銀個税情報, without the item-15 rule and without the fixed type codes.
        On Error GoTo Err_Renamed

        pnfs_makeH_TXTtoDB99 = 0

        Dim usp_Database As DB.Database             '当アプリケーション用ＤＢへの接続子
        Dim urs_OUTdb As DB.Recordset               'アウトプットレコードセット
        Dim query As String

        Dim wrs_SakuKomoku As DB.Recordset          '作成元項目定義レコードセット
        Dim wrs_SakuKomokuQuery As String           '作成元項目定義レコードセットquery

        Dim vbw_TaishoDB As String                  '対象ＤＢ名   (20170315)
        Dim wi_Rtn As Integer

        Dim i As Integer
        Dim zenbo_syori_ymd As Object
        Dim syori_ymd As Object
        Dim wvr_Work As String


        vbw_TaishoDB = "個税ＨＴTBL"                '市町村ＨＴ情報DB名

        wrs_SakuKomokuQuery = "FL全銀" & "個税情報"

        ' DBへの接続
        usp_Database = New DB.Database()
        usp_Database.ConnectionString =
            "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vru_Info.DBName & ";Jet OLEDB:Database Password=<DB_PASSWORD>;"
        usp_Database.Open()

        query = "SELECT * From " & vbw_TaishoDB                                           '市町村ＨＴ情報各ユーザーDB作成
        urs_OUTdb = usp_Database.Execute(query)
        wrs_SakuKomokuQuery = "SELECT * From " & wrs_SakuKomokuQuery &
                              " " & "Where [種類] = 1 Order by [番号]"
        wrs_SakuKomoku = usp_Database.Execute(wrs_SakuKomokuQuery)


        urs_OUTdb.AddNew()                                          '市町村ＨＴ情報各ユーザーDBレコード作成

        ' As in the other header loader, the new row's identifier goes back in vru_Info.DBfno for
        ' the detail loader.
        vru_Info.DBfno = urs_OUTdb.Fields("ファイル識別番号").Value

        i = 1
        Do Until wrs_SakuKomoku.EOF

            Select Case wrs_SakuKomoku.Fields("特殊DB").Value

                Case 0
                    If wrs_SakuKomoku.Fields("データ型DB").Value = "N" Then
                        ' Tokens beyond vrs_maxIndex give 0 for N fields and Nothing for C fields,
                        ' exactly as in the other header loader.
                        If i > vrs_maxIndex Then
                            syori_ymd = 0
                        Else
                            syori_ymd = vrs_Koumoku(i)
                        End If
                        urs_OUTdb.Fields(wrs_SakuKomoku.Fields("DB番号").ToString).Value = Val(syori_ymd)
                    ElseIf wrs_SakuKomoku.Fields("データ型DB").Value = "C" Then
                        If i > vrs_maxIndex Then
                            syori_ymd = Nothing
                        Else
                            wi_Rtn = pnfs_FormatC4(vrs_Koumoku(i), wrs_SakuKomoku.Fields("サイズ").Value, syori_ymd)
                        End If
                        urs_OUTdb.Fields(wrs_SakuKomoku.Fields("DB番号").ToString).Value =
                        syori_ymd
                    End If

                Case 2              '日付データ  8  9  10

                    ' Four-digit month-day date with the current year, e.g. "0315" becomes Y/03/15
                    ' in year Y.
                    wvr_Work = VB6.Format(Val(vrs_Koumoku(i)), "0000")

                    zenbo_syori_ymd = Year(Now) & "/" &
                            Left(wvr_Work, 2) & "/" &
                            Right(wvr_Work, 2)
                    urs_OUTdb.Fields(wrs_SakuKomoku.Fields("DB番号").ToString).Value =
                    CDate(zenbo_syori_ymd)

                Case 6
                    wi_Rtn = pnfs_FormatN(Val(vrs_Koumoku(i)), wrs_SakuKomoku.Fields("サイズ").Value, wvr_Work)
                    urs_OUTdb.Fields(wrs_SakuKomoku.Fields("DB番号").ToString).Value =
                    wvr_Work

                Case Else

            End Select
            wrs_SakuKomoku.MoveNext()
            i = i + 1

        Loop

        wrs_SakuKomoku.Close()
        wrs_SakuKomoku = Nothing

        urs_OUTdb.Fields("種別名").Value = pnfs_GetSyubetumei(vru_Info.DBName, vru_Info.Syubetu)
        urs_OUTdb.Fields("ファイル内容").Value = Nothing
        urs_OUTdb.Fields("作成者").Value = Nothing
        urs_OUTdb.Fields("作成日").Value = Now
        ' A nonzero check result appends message 2176 and returns 5010, but the row is still
        ' completed and saved.
        wi_Rtn = pnfs_GetKakunin2(vru_Info.DBName, vru_Info.Syubetu, urs_OUTdb, vrs_ErrMsg)
        If wi_Rtn <> 0 Then
            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & MessageService.GetMsg(2176, "")
            pnfs_makeH_TXTtoDB99 = 5010
        End If
        urs_OUTdb.Fields("処理状態").Value = 1
        ' This table has its own kanji and count columns, which start cleared or at zero.
        urs_OUTdb.Fields("委託者名漢字").Value = Nothing
        urs_OUTdb.Fields("住所漢字").Value = Nothing
        urs_OUTdb.Fields("合計件数").Value = 0
        urs_OUTdb.Fields("データ送信件数").Value = 0
        urs_OUTdb.Fields("ソート順").Value = 0

        urs_OUTdb.Update()
        urs_OUTdb.Close()
        usp_Database.Close()

        Exit Function
Err_Renamed:
        ' As in the city header loader, any error returns 5999, and the already closed definition
        ' recordset is not touched again.
        pnfs_makeH_TXTtoDB99 = 5999
        ' The position details come from the definition row the loop stopped on.
        If Not wrs_SakuKomoku Is Nothing Then   '12/21
            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "*エラー  " &
                         "(開始位置=" & VB6.Format(wrs_SakuKomoku.Fields("開始位置").Value, "000") & "," &
                         "サイズ=" & VB6.Format(wrs_SakuKomoku.Fields("サイズ").Value, "000") & ")  " &
                         wrs_SakuKomoku.Fields("項目名").Value & " : " & Err.Description
            wrs_SakuKomoku.Close()
        Else
            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "*エラー  " & Err.Description
        End If
        If Not urs_OUTdb Is Nothing Then urs_OUTdb.Close()
        usp_Database.Close()
        TraceLog.ErrorLog(vgs_UserID, Err.Description)
        Exit Function
    End Function

    '-----------------------------------------------------------------------------------
    '　機能：給賞Ｄへのデータ取込
    '　値　  引　数：
    '戻り地：
    '　機能説明：
    '-----------------------------------------------------------------------------------
    Private Function pnfs_makeD_TXTtoDB11(ByRef vru_Info As InfoDBTXT, ByRef vrs_Koumoku() As String, ByRef vrs_maxIndex As Integer, ByRef vrs_ErrMsg As String) As Integer
        ' Results: 0, 104 when no fee could be obtained (the row is still saved with fee 0), or
        ' 5999 on error. It does not create a file identifier; it relies on vru_Info.DBfno being
        ' set by a header loader for the same file.
        On Error GoTo Err_Renamed

        pnfs_makeD_TXTtoDB11 = 0

        Dim usp_Database As DB.Database 'アプリケーション用ＤＢへの接続子
        Dim urs_OUTdb As DB.Recordset                           '給賞D用レコードセット
        Dim query As String

        Dim wrs_SakuKomoku As DB.Recordset                      '作成元項目定義レコードセット
        Dim wrs_SakuKomokuQuery As String                       '作成元項目定義レコードセットquery
        Dim vbw_TaishoDB As String                              '対象ＤＢ名   (20170315)

        Dim i As Integer
        Dim syori_ymd As Object
        Dim syori_ymd_w As Object
        Dim wvr_Work As String
        Dim wi_Rtn As Integer


        Dim wth_furikomikin_gaku As Decimal                   ':31,32
        Dim wth_mukesaki_bank As String                         ':45.46
        Dim wth_mukesaki_branch As String                       ':47,48
        Dim wd_tesuryo As Decimal

        vbw_TaishoDB = "給賞ＤTBL"              '給賞Ｄ情報DB名
        wrs_SakuKomokuQuery = "FL全銀" & "給賞情報"

        ' DBへの接続
        usp_Database = New DB.Database()
        usp_Database.ConnectionString =
            "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vru_Info.DBName & ";Jet OLEDB:Database Password=<DB_PASSWORD>;"
        usp_Database.Open()

        query = "SELECT * From " & vbw_TaishoDB             '給賞Ｄ情報各ユーザーDB作成
        urs_OUTdb = usp_Database.Execute(query)
        ' Kind 2 definitions describe this detail table; the loop pairs them with tokens in 番号
        ' order, as the header loaders do.
        wrs_SakuKomokuQuery = "SELECT * From " & wrs_SakuKomokuQuery &
                              " " & "Where [種類] = 2 Order by [番号]"
        wrs_SakuKomoku = usp_Database.Execute(wrs_SakuKomokuQuery)

        urs_OUTdb.AddNew()      '給賞Ｄ情報各ユーザーDBレコード作成
        i = 1                                       'INPUT変数最初の位置

        Do Until wrs_SakuKomoku.EOF

            Select Case wrs_SakuKomoku.Fields("特殊DB").Value

                Case 0
                    If wrs_SakuKomoku.Fields("データ型DB").Value = "N" Then
                        If i > vrs_maxIndex Then
                            syori_ymd = 0
                        Else
                            syori_ymd = vrs_Koumoku(i)
                        End If
                        urs_OUTdb.Fields(wrs_SakuKomoku.Fields("DB番号").ToString).Value = Val(syori_ymd)
                    ElseIf wrs_SakuKomoku.Fields("データ型DB").Value = "C" Then
                        If i > vrs_maxIndex Then
                            syori_ymd = Nothing
                        Else
                            wi_Rtn = pnfs_FormatC4(vrs_Koumoku(i), wrs_SakuKomoku.Fields("サイズ").Value, syori_ymd)
                        End If

                        urs_OUTdb.Fields(wrs_SakuKomoku.Fields("DB番号").ToString).Value =
                        syori_ymd
                    End If
                ' Case 6 differs from the header loaders: the token first goes through
                ' pnfs_FormatC4, and only a non-DBNull result is converted with Val and
                ' reformatted by pnfs_FormatN.
                Case 6
                    If i > vrs_maxIndex Then
                        syori_ymd = Nothing
                    Else
                        wi_Rtn = pnfs_FormatC4(vrs_Koumoku(i), wrs_SakuKomoku.Fields("サイズ").Value, syori_ymd)
                    End If
                    ' A DBNull result is stored as a null field instead of being formatted as a
                    ' number.
                    If IsDBNull(syori_ymd) = True Then
                        urs_OUTdb.Fields(wrs_SakuKomoku.Fields("DB番号").ToString).Value =
                        syori_ymd
                    Else
                        syori_ymd_w = Val(syori_ymd)
                        wi_Rtn = pnfs_FormatN(syori_ymd_w, wrs_SakuKomoku.Fields("サイズ").Value, wvr_Work)

                        urs_OUTdb.Fields(wrs_SakuKomoku.Fields("DB番号").ToString).Value =
                        wvr_Work
                    End If
                Case Else

            End Select
            wrs_SakuKomoku.MoveNext()
            i = i + 1
        Loop
        wrs_SakuKomoku.Close()
        wrs_SakuKomoku = Nothing

        ' Links this detail row to its header through the identifier read when the header row was
        ' added.
        urs_OUTdb.Fields("ファイル識別番号").Value = vru_Info.DBfno                  'あらかじめ付与しておいた、市町村Ｈ、給賞Ｈの行番号
        urs_OUTdb.Fields("被仕向銀行名漢字").Value = Nothing
        urs_OUTdb.Fields("被仕向支店名漢字").Value = Nothing
        urs_OUTdb.Fields("預金者名漢字").Value = Nothing

        ' The sort kana is derived from the kana name already stored by the loop; when
        ' pnfs_MakeSortKana returns an empty string, the raw kana is used instead.
        wvr_Work = pnfs_MakeSortKana(urs_OUTdb.Fields("預金者名カナ").Value)
        If wvr_Work = "" Then                                                       ':9/9
            wvr_Work = urs_OUTdb.Fields("預金者名カナ").Value
        End If                                                                     ':9/9

        urs_OUTdb.Fields("預金者名ソートカナ").Value = wvr_Work                     ':9/9

        'add 20020207 振込件数、振込金額総計を算出
        wth_furikomikin_gaku = urs_OUTdb.Fields("振込金額").Value

        ' The amount, bank code and branch code are read back from columns the definition loop
        ' filled, so the fee depends on those definitions mapping to these columns.
        wth_mukesaki_bank = urs_OUTdb.Fields("被仕向銀行コード").Value
        wth_mukesaki_branch = urs_OUTdb.Fields("被仕向支店コード").Value

        ' pnfs_CalcChargeKS returns -1 when it found a fee and puts it in wd_tesuryo; any other
        ' result stores a zero fee, adds message 2168 and returns 104.
        wi_Rtn = pnfs_CalcChargeKS(vru_Info.DBName, wth_furikomikin_gaku, wth_mukesaki_bank, wth_mukesaki_branch, wd_tesuryo)
        Select Case wi_Rtn
            Case -1
                urs_OUTdb.Fields("振込手数料").Value = wd_tesuryo                       '金額があり手数料が取得できた
            Case Else
                urs_OUTdb.Fields("振込手数料").Value = 0
                vrs_ErrMsg = vrs_ErrMsg & vbCrLf & MessageService.GetMsg(2168, "")
                pnfs_makeD_TXTtoDB11 = 104
        End Select

        urs_OUTdb.Fields("明細作成日").Value = Now
        urs_OUTdb.Update()
        ' The fee is added to vms_TohoTesuryo only after Update has returned and only when a fee
        ' was found, so an error in Update leaves the total unchanged.
        If wi_Rtn = -1 Then
            '20030206 add
            vms_TohoTesuryo = vms_TohoTesuryo + wd_tesuryo
        End If

        urs_OUTdb.Close()
        usp_Database.Close()
        'end 20020207

        '合計件数、送信件数の加算
        vms_GoukeiKensu = vms_GoukeiKensu + 1
        ' vms_GoukeiKensu counts every saved row, and vms_SousinKensu only rows with a nonzero
        ' amount: rows with 1000, 0 and 500 add 3 and 2. An error anywhere above skips both
        ' counts.
        If wth_furikomikin_gaku <> 0 Then
            vms_SousinKensu = vms_SousinKensu + 1
        End If

        Exit Function
Err_Renamed:
        ' Any error returns 5999 and replaces an earlier 104; the counters and the fee total are
        ' not updated on this path.
        pnfs_makeD_TXTtoDB11 = 5999
        If Not wrs_SakuKomoku Is Nothing Then
            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "*エラー  " &
                         "(開始位置=" & VB6.Format(wrs_SakuKomoku.Fields("開始位置").Value, "000") & "," &
                         "サイズ=" & VB6.Format(wrs_SakuKomoku.Fields("サイズ").Value, "000") & ")  " &
                         wrs_SakuKomoku.Fields("項目名").Value & " : " & Err.Description
            wrs_SakuKomoku.Close()
        Else
            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "*エラー  " & Err.Description
        End If
        If Not urs_OUTdb Is Nothing Then urs_OUTdb.Close()
        usp_Database.Close()
        TraceLog.ErrorLog(vgs_UserID, Err.Description)
        Exit Function
    End Function

End Module
