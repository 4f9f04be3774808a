' Turns fixed-width 全銀 local-tax records into rows of an Access database: two routines build a
' header row from an H record and one builds a detail row from a D record. Each routine opens the
' database named in vru_Info and reads a layout table whose rows give each field's start position,
' size, data type and destination column. It cuts those fields out of the record string with Mid,
' writes them into a new row, and then calls Update. The header routines store the new row's
' ファイル識別番号 in vru_Info.DBfno, and the detail routine copies it from there, so a header must be
' converted before its details. Results are 0, 5010 or 5999, with message text appended to
' vrs_ErrMsg.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Module CDZ_FLC

    ''' <summary>
    ''' Returns 0 on success. Returns 5010 when the confirmation-code lookup is nonzero, and the row
    ''' is still saved in that case. Any runtime error gives 5999. A nonzero vrs_MasFlg switches to
    ''' the pnfs_GetKakunin3 path.
    ''' </summary>
    Private Function pnfs_makeH_ZENtoDB76(ByRef vru_Info As InfoDBZEN, ByRef vrs_Record As String,
                                          ByRef vrs_ErrMsg As String, ByRef vrs_MasFlg As Integer) As Integer
        On Error GoTo ErrorHandler

        Dim vl_Value As String                          '項目データ
        Dim vl_Value2 As Object
        Dim vl_buff As Object
        Dim lc_Result As Integer
        Dim ecode As Integer
        Dim DB As FTRLibrary.PCBank.FBWCommon.DB.Database
        Dim SetDBcm As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim GetDBcm As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        ' Both table names are later wrapped into SELECT statements, so these variables end up
        ' holding the query text, not the bare names.
        Dim SqlGetTblName As String = "法税ＨＴTBL"
        Dim SqlGetColumns As String = "FL全銀法税都情報"

        '戻り値='       0: 正常終了。
        '                  5010: レコード件数なしエラー。
        '                  5999: その他エラー。

        ecode = 0

        '接続文字列を生成
        Dim vl_stConn As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vru_Info.DBName & ";Jet OLEDB:Database Password=<DB_PASSWORD>;"

        DB = New FTRLibrary.PCBank.FBWCommon.DB.Database()
        DB.ConnectionString = vl_stConn
        DB.Open()

        ' Selects the whole destination table so there is a recordset to call AddNew and Update
        ' on.
        SqlGetTblName = "SELECT * From " & SqlGetTblName
        SetDBcm = DB.Execute(SqlGetTblName)

        ' Layout rows with 種類 = 1 describe the H record, and ordering by 番号 fixes the order in
        ' which fields are read and written.
        SqlGetColumns = "SELECT * From " & SqlGetColumns & " Where [種類] = 1 Order by [番号]"
        GetDBcm = DB.Execute(SqlGetColumns)

        ' ファイル識別番号 is read right after AddNew, so it is whatever the new row holds before any
        ' field is written here.
        SetDBcm.AddNew()

        'ファイル識別番号
        vru_Info.DBfno = SetDBcm.Fields("ファイル識別番号").Value

        ' Each layout row maps one slice of vrs_Record to one column of the new row.
        Do Until GetDBcm.EOF
            '文字位置、文字数セット
            Select Case GetDBcm.Fields("特殊DB").Value
                ' 特殊DB 0 and 6 are copied as plain values, 2 is treated as a date, and every other
                ' code is skipped.
                Case 0, 6
                    '金額、その他

                    If GetDBcm.Fields("データ型DB").Value = "N" Then
                        ' Mid is 1-based: 開始位置 4 and サイズ 3 take characters 4 to 6. Val then reads
                        ' the leading digits, so "0012345" stores 12345 and an all-blank slice
                        ' stores 0.
                        vl_Value = Mid(vrs_Record, GetDBcm.Fields("開始位置").Value, GetDBcm.Fields("サイズ").Value)
                        ' The destination column is the one named by the layout row's DB番号, so
                        ' adding a field only needs a new layout row.
                        SetDBcm.Fields(GetDBcm.Fields("DB番号").ToString).Value = Val(vl_Value)
                    ElseIf GetDBcm.Fields("データ型DB").Value = "C" Then
                        ' Character fields are passed through pnfs_FormatC4 with the field size,
                        ' and the converted value comes back through vl_buff.
                        vl_Value = Mid(vrs_Record, GetDBcm.Fields("開始位置").Value, GetDBcm.Fields("サイズ").Value)
                        '半角変換（右詰・空白→ゼロ）
                        lc_Result = pnfs_FormatC4(vl_Value, GetDBcm.Fields("サイズ").Value, vl_buff)
                        SetDBcm.Fields(GetDBcm.Fields("DB番号").ToString).Value = vl_buff
                    End If

                Case 2
                    '日付
                    vl_Value = Mid(vrs_Record, GetDBcm.Fields("開始位置").Value, GetDBcm.Fields("サイズ").Value)
                    ' The slice supplies month and day from its first two and last two characters,
                    ' and the year comes from the clock. For example, "1231" becomes Year(Now) &
                    ' "/12/31" before CDate.
                    vl_Value2 = Year(Now) & "/" & Left(vl_Value, 2) & "/" & Right(vl_Value, 2)
                    SetDBcm.Fields(GetDBcm.Fields("DB番号").ToString).Value = CDate(vl_Value2)        '西暦作成

                ' Layout rows with any other 特殊DB code leave their column untouched.
                Case Else
            End Select

            GetDBcm.MoveNext()
        Loop
        ' Setting GetDBcm to Nothing tells the error handler that later failures are not tied to a
        ' layout item.
        GetDBcm.Close()
        GetDBcm = Nothing

        ' Fixed header values that do not come from the record.
        SetDBcm.Fields("新種別コード").Value = 77
        SetDBcm.Fields("退職年金サイン").Value = " "
        SetDBcm.Fields("種別名").Value = pnfs_GetSyubetumei(vru_Info.DBName, vru_Info.Syubetu)
        SetDBcm.Fields("ファイル内容").Value = Nothing
        SetDBcm.Fields("作成者").Value = Nothing
        SetDBcm.Fields("作成日").Value = Now

        ' When the flag is nonzero, the bank-center code is fetched into vl_Value, reusing the
        ' field variable. Otherwise pnfs_GetKakunin2 is given the recordset itself to fill.
        If vrs_MasFlg Then
            lc_Result = pnfs_GetKakunin3(vru_Info.DBName, vru_Info.Syubetu, vl_Value, vrs_ErrMsg)
            SetDBcm.Fields("銀行センター確認コード").Value = vl_Value
            ' An empty vms_TouhouSenter is stored as Nothing rather than as an empty string.
            SetDBcm.Fields("当方センター確認コード").Value = IIf(vms_TouhouSenter = "", Nothing, vms_TouhouSenter)

            'アクセス戻り値チェック
            '　戻り値='       0:   処理続行可能
            '                  -2:  該当レコードなし（処理続行可能）
            '                  -9：システムエラー（処理続行中止）

            If lc_Result <> 0 Then
                ' Any nonzero result, including -2, sets 5010. Processing still continues, and the
                ' error handler keeps 5010 instead of turning it into 5999.
                ecode = 5010
                vrs_ErrMsg = vrs_ErrMsg & vbCrLf & PCBank.FBWCommon.MessageService.GetMsg(2160, "")
            End If
        Else
            lc_Result = pnfs_GetKakunin2(vru_Info.DBName, vru_Info.Syubetu, SetDBcm, vrs_ErrMsg)
            'アクセス戻り値チェック
            '　戻り値='       0:   処理続行可能
            '                  -2:  該当レコードなし（処理続行可能）
            '                  -9：システムエラー（処理続行中止）

            If lc_Result <> 0 Then
                ecode = 5010
                vrs_ErrMsg = vrs_ErrMsg & vbCrLf & PCBank.FBWCommon.MessageService.GetMsg(2176, "")
            End If
        End If

        ' Status, sender names, send count and the city tax amounts start at fixed values, and the
        ' detail routines do not change them here.
        SetDBcm.Fields("処理状態").Value = 1
        SetDBcm.Fields("貴社名漢字").Value = Nothing
        SetDBcm.Fields("貴社所在地上段漢字").Value = Nothing

        'データ送信件数
        SetDBcm.Fields("データ送信件数").Value = 0

        SetDBcm.Fields("法市法人税割額").Value = 0
        SetDBcm.Fields("法市均等割額").Value = 0
        SetDBcm.Fields("法市延滞金").Value = 0
        SetDBcm.Fields("法市督促手数料").Value = 0
        SetDBcm.Fields("法市合計税額").Value = 0

        SetDBcm.Fields("ソート順").Value = 0

        ' Update commits the header row. Only after this does the row exist for the details that
        ' reuse DBfno.
        SetDBcm.Update()
        SetDBcm.Close()
        DB.Close()

        pnfs_makeH_ZENtoDB76 = ecode

        Exit Function
ErrorHandler:

        ' A 5010 already recorded is preserved, and every other failure becomes 5999.
        If ecode <> 5010 Then
            ecode = 5999
            ' GetDBcm is still set only while the layout loop runs, so the message names the
            ' failing item. Format "000" pads the position, so 7 shows as "007".
            If GetDBcm IsNot Nothing Then
                vrs_ErrMsg = vrs_ErrMsg & vbCrLf _
                           & "*エラー  (開始位置=" & VB6.Format(GetDBcm.Fields("開始位置").Value, "000") & ",サイズ=" _
                           & VB6.Format(GetDBcm.Fields("サイズ").Value, "000") _
                           & ")  " & GetDBcm.Fields("項目名").Value & " : " & Err.Description
                GetDBcm.Close()
            Else
                vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "*エラー  " & Err.Description
            End If
        End If

        ' Both the destination recordset and the connection are closed on the error path as well
        ' as the normal path.
        SetDBcm.Close()
        DB.Close()

        ' The error is logged under vgs_UserID in addition to being returned in vrs_ErrMsg.
        Call PCBank.FBWCommon.TraceLog.ErrorLog(vgs_UserID, Err.Description)

        pnfs_makeH_ZENtoDB76 = ecode

    End Function
    '''<summary>
    ''' 地方税 H レコード（全銀）から DB データへ転送（都道府県民税及び市町村民税）
    ''' </summary>
    Private Function pnfs_makeH_ZENtoDB86(ByRef vru_Info As InfoDBZEN, ByRef vrs_Record As String,
                                          ByRef vrs_ErrMsg As String, ByRef vrs_MasFlg As Integer) As Integer
        ' Same flow as the 76 header routine, but it reads the 新 layout table, always uses
        ' pnfs_GetKakunin2 and also sets 種別コード.
        On Error GoTo ErrorHandler

        Dim vl_Value As String                          '項目データ
        Dim vl_Value2 As Object
        Dim vl_buff As Object
        Dim lc_Result As Integer
        Dim ecode As Integer
        Dim DB As FTRLibrary.PCBank.FBWCommon.DB.Database
        Dim SetDBcm As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim GetDBcm As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim SqlGetTblName As String = "法税ＨＴTBL"
        ' The layout comes from the 新 table, so positions and sizes may differ from the 76 header.
        Dim SqlGetColumns As String = "FL全銀法税都情報新"

        '戻り値='       0: 正常終了。
        '                  5010: レコード件数なしエラー。
        '                  5999: その他エラー。

        ecode = 0

        '接続文字列を生成
        Dim vl_stConn As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vru_Info.DBName & ";Jet OLEDB:Database Password=<DB_PASSWORD>;"

        DB = New FTRLibrary.PCBank.FBWCommon.DB.Database()
        DB.ConnectionString = vl_stConn
        DB.Open()

        SqlGetTblName = "SELECT * From " & SqlGetTblName
        SetDBcm = DB.Execute(SqlGetTblName)

        ' 種類 = 1 again selects the header layout rows, in 番号 order.
        SqlGetColumns = "SELECT * From " & SqlGetColumns & " Where [種類] = 1 Order by [番号]"
        GetDBcm = DB.Execute(SqlGetColumns)

        SetDBcm.AddNew()

        'ファイル識別番号
        vru_Info.DBfno = SetDBcm.Fields("ファイル識別番号").Value

        Do Until GetDBcm.EOF
            '文字位置、文字数セット
            Select Case GetDBcm.Fields("特殊DB").Value
                Case 0, 6
                    '金額、その他

                    If GetDBcm.Fields("データ型DB").Value = "N" Then
                        vl_Value = Mid(vrs_Record, GetDBcm.Fields("開始位置").Value, GetDBcm.Fields("サイズ").Value)
                        SetDBcm.Fields(GetDBcm.Fields("DB番号").ToString).Value = Val(vl_Value)
                    ElseIf GetDBcm.Fields("データ型DB").Value = "C" Then
                        vl_Value = Mid(vrs_Record, GetDBcm.Fields("開始位置").Value, GetDBcm.Fields("サイズ").Value)
                        '半角変換（右詰・空白→ゼロ）
                        lc_Result = pnfs_FormatC4(vl_Value, GetDBcm.Fields("サイズ").Value, vl_buff)
                        ' Layout item 番号 15 may only hold "1". Any other converted value, or
                        ' DBNull, is stored as a single space.
                        If GetDBcm.Fields("番号").Value = 15 Then
                            If (IsDBNull(vl_buff) Or vl_buff <> "1") Then
                                vl_buff = " "
                            End If
                        End If
                        SetDBcm.Fields(GetDBcm.Fields("DB番号").ToString).Value = vl_buff
                    End If

                Case 2
                    '日付
                    vl_Value = Mid(vrs_Record, GetDBcm.Fields("開始位置").Value, GetDBcm.Fields("サイズ").Value)
                    ' The year comes from the clock here too, so only month and day are read from
                    ' the record.
                    vl_Value2 = Year(Now) & "/" & Left(vl_Value, 2) & "/" & Right(vl_Value, 2)
                    SetDBcm.Fields(GetDBcm.Fields("DB番号").ToString).Value = CDate(vl_Value2)        '西暦作成

                Case Else
            End Select

            GetDBcm.MoveNext()
        Loop
        GetDBcm.Close()
        GetDBcm = Nothing

        ' This routine writes 種別コード 76 and 新種別コード 77, and it does not write 退職年金サイン.
        SetDBcm.Fields("種別コード").Value = 76
        SetDBcm.Fields("新種別コード").Value = 77
        SetDBcm.Fields("種別名").Value = pnfs_GetSyubetumei(vru_Info.DBName, vru_Info.Syubetu)
        SetDBcm.Fields("ファイル内容").Value = Nothing
        SetDBcm.Fields("作成者").Value = Nothing
        SetDBcm.Fields("作成日").Value = Now

        ' There is no vrs_MasFlg branch here, so the confirmation codes always come from
        ' pnfs_GetKakunin2 writing into the recordset.
        lc_Result = pnfs_GetKakunin2(vru_Info.DBName, vru_Info.Syubetu, SetDBcm, vrs_ErrMsg)
        'アクセス戻り値チェック
        '　戻り値='       0:   処理続行可能
        '                  -2:  該当レコードなし（処理続行可能）
        '                  -9：システムエラー（処理続行中止）

        If lc_Result <> 0 Then
            ' A nonzero lookup result gives 5010 and appends message 2176, and the row is still
            ' updated afterwards.
            ecode = 5010
            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & PCBank.FBWCommon.MessageService.GetMsg(2176, "")
        End If

        SetDBcm.Fields("処理状態").Value = 1
        SetDBcm.Fields("貴社名漢字").Value = Nothing
        SetDBcm.Fields("貴社所在地上段漢字").Value = Nothing

        'データ送信件数
        SetDBcm.Fields("データ送信件数").Value = 0

        SetDBcm.Fields("法市法人税割額").Value = 0
        SetDBcm.Fields("法市均等割額").Value = 0
        SetDBcm.Fields("法市延滞金").Value = 0
        SetDBcm.Fields("法市督促手数料").Value = 0
        SetDBcm.Fields("法市合計税額").Value = 0

        SetDBcm.Fields("ソート順").Value = 0

        ' Commits the header row, whose identifier the detail routine copies.
        SetDBcm.Update()
        SetDBcm.Close()
        DB.Close()

        pnfs_makeH_ZENtoDB86 = ecode

        Exit Function
ErrorHandler:

        ' As in the 76 header routine, a 5010 already recorded is not replaced by 5999.
        If ecode <> 5010 Then
            ecode = 5999
            If GetDBcm IsNot Nothing Then
                vrs_ErrMsg = vrs_ErrMsg & vbCrLf _
                           & "*エラー  (開始位置=" & VB6.Format(GetDBcm.Fields("開始位置").Value, "000") & ",サイズ=" _
                           & VB6.Format(GetDBcm.Fields("サイズ").Value, "000") _
                           & ")  " & GetDBcm.Fields("項目名").Value & " : " & Err.Description
                GetDBcm.Close()
            Else
                vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "*エラー  " & Err.Description
            End If
        End If

        SetDBcm.Close()
        DB.Close()

        Call PCBank.FBWCommon.TraceLog.ErrorLog(vgs_UserID, Err.Description)

        pnfs_makeH_ZENtoDB86 = ecode

    End Function
    '''<summary>
    ''' 地方税 D レコード（全銀）から DB データへ転送
    ''' </summary>
    Private Function pnfs_makeD_ZENtoDB76(ByRef vru_Info As InfoDBZEN, ByRef vrs_Record As String, ByRef vrs_ErrMsg As String) As Integer
        ' Builds one detail row from a D record and links it to the last header through
        ' vru_Info.DBfno. It also counts the row in vms_GoukeiKensu, and in vms_SousinKensu when
        ' any amount is nonzero. Errors return 5999.
        On Error GoTo ErrorHandler

        Dim vl_Value As String                          '項目データ
        Dim vl_buff As Object
        Dim lc_Result As Integer
        Dim ecode As Integer
        Dim vl_Kazeijimusyo As Object

        Dim sql As Object
        Dim MyReader As Object

        Dim DB As FTRLibrary.PCBank.FBWCommon.DB.Database
        Dim SetDBcm As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim GetDBcm As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim SqlGetTblName As String = "法税都ＤTBL"
        Dim SqlGetColumns As String = "FL全銀法税都情報"

        '戻り値='       0: 正常終了。
        '                  5999: その他エラー。

        ecode = 0

        '接続文字列を生成
        Dim vl_stConn As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vru_Info.DBName & ";Jet OLEDB:Database Password=<DB_PASSWORD>;"

        DB = New FTRLibrary.PCBank.FBWCommon.DB.Database()
        DB.ConnectionString = vl_stConn
        DB.Open()

        SqlGetTblName = "SELECT * From " & SqlGetTblName
        SetDBcm = DB.Execute(SqlGetTblName)

        ' 種類 = 2 selects the D-record layout rows from the same layout table that the 76 header
        ' uses.
        SqlGetColumns = "SELECT * From " & SqlGetColumns & " Where [種類] = 2 Order by [番号]"
        GetDBcm = DB.Execute(SqlGetColumns)

        SetDBcm.AddNew()

        Do Until GetDBcm.EOF
            '文字位置、文字数セット

            Select Case GetDBcm.Fields("特殊DB").Value
                Case 0, 6
                    '金額、その他

                    If GetDBcm.Fields("データ型DB").Value = "N" Then
                        ' Layout item 番号 2 is checked against CS都道府県: a code with zero matching
                        ' rows jumps to the error handler, giving 5999 and a message naming that
                        ' item.
                        If GetDBcm.Fields("番号").Value = 2 Then
                            vl_Value = Mid(vrs_Record, GetDBcm.Fields("開始位置").Value, GetDBcm.Fields("サイズ").Value)
                            ' Val makes the slice numeric before it is placed in the SQL, so "013"
                            ' becomes 13.
                            sql = "Select Count(コード) as 都道府県件数 From CS都道府県 Where [コード] = " & Val(vl_Value)
                            MyReader = DB.Execute(sql)
                            vl_Kazeijimusyo = MyReader("都道府県件数")
                            If vl_Kazeijimusyo = 0 Then
                                GoTo ErrorHandler
                            End If
                            MyReader.Close()
                        End If
                        vl_Value = Mid(vrs_Record, GetDBcm.Fields("開始位置").Value, GetDBcm.Fields("サイズ").Value)
                        SetDBcm.Fields(GetDBcm.Fields("DB番号").ToString).Value = Val(vl_Value)
                    ElseIf GetDBcm.Fields("データ型DB").Value = "C" Then
                        vl_Value = Mid(vrs_Record, GetDBcm.Fields("開始位置").Value, GetDBcm.Fields("サイズ").Value)
                        ' Character detail fields are converted by pnfs_FormatC4 with no special
                        ' cases.
                        lc_Result = pnfs_FormatC4(vl_Value, GetDBcm.Fields("サイズ").Value, vl_buff)
                        SetDBcm.Fields(GetDBcm.Fields("DB番号").ToString).Value = vl_buff
                    End If

                Case Else
            End Select

            GetDBcm.MoveNext()
        Loop
        GetDBcm.Close()
        GetDBcm = Nothing

        ' 法事所得割額 is copied from the column at position 9 of the row, not by name, so the column
        ' order of 法税都ＤTBL matters.
        SetDBcm.Fields("法事所得割額").Value = SetDBcm.Fields(9).Value
        SetDBcm.Fields("法事付加価値割額").Value = 0
        SetDBcm.Fields("法事収入割額").Value = 0
        SetDBcm.Fields("法事資本割額").Value = 0

        'ファイル識別番号
        SetDBcm.Fields("ファイル識別番号").Value = vru_Info.DBfno
        SetDBcm.Fields("課税事務所名漢字").Value = Nothing
        ' The detail timestamp is taken from the clock when the row is built.
        SetDBcm.Fields("明細作成日").Value = Now

        '合計件数
        vms_GoukeiKensu = vms_GoukeiKensu + 1

        '送信件数
        '（法都法人税割額、均等割額、延滞金、
        '　法事所得割額、付加価値割額、資本割額、収入割額、延滞金、各加算金
        '）のいずれかに金額がある
        If SetDBcm.Fields("法都法人税割額").Value <> 0 _
                 Or SetDBcm.Fields("法都均等割額").Value <> 0 _
                 Or SetDBcm.Fields("法都延滞金").Value <> 0 _
                 Or SetDBcm.Fields("法事所得割額").Value <> 0 _
                 Or SetDBcm.Fields("法事付加価値割額").Value <> 0 _
                 Or SetDBcm.Fields("法事資本割額").Value <> 0 _
                 Or SetDBcm.Fields("法事収入割額").Value <> 0 _
                 Or SetDBcm.Fields("法事延滞金").Value <> 0 _
                 Or SetDBcm.Fields("法事過小申告加算金").Value <> 0 _
                 Or SetDBcm.Fields("法事不申告加算金").Value <> 0 _
                 Or SetDBcm.Fields("法事重加算金").Value <> 0 Then

            ' A row whose listed amounts are all zero is counted in vms_GoukeiKensu but not here.
            ' For example, two details with one all-zero row give totals of 2 and 1.
            vms_SousinKensu = vms_SousinKensu + 1

        End If

        ' The counters are raised before Update, so a failure in Update leaves them already
        ' incremented.
        SetDBcm.Update()
        SetDBcm.Close()
        DB.Close()

        pnfs_makeD_ZENtoDB76 = ecode

        Exit Function
ErrorHandler:

        ' The detail routine has no 5010 case, so every failure, including an unknown 都道府県 code,
        ' returns 5999.
        ecode = 5999
        If GetDBcm IsNot Nothing Then
            vrs_ErrMsg = vrs_ErrMsg & vbCrLf _
                       & "*エラー  (開始位置=" & VB6.Format(GetDBcm.Fields("開始位置").Value, "000") & ",サイズ=" _
                       & VB6.Format(GetDBcm.Fields("サイズ").Value, "000") _
                       & ")  " & GetDBcm.Fields("項目名").Value & " : " & Err.Description
            ' The layout recordset is closed here only if the failure happened before the loop
            ' finished.
            GetDBcm.Close()
        Else
            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "*エラー  " & Err.Description
        End If
        SetDBcm.Close()
        DB.Close()

        ' Like the header routines, it logs the error text under vgs_UserID before returning.
        Call PCBank.FBWCommon.TraceLog.ErrorLog(vgs_UserID, Err.Description)

        pnfs_makeD_ZENtoDB76 = ecode

    End Function

End Module
