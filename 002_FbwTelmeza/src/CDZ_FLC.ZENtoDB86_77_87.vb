' Turns one fixed-width text record into one new row of an Access database, using a layout table
' whose rows give each field's start position, size, data type and target column. The header
' builders (77 and 87) add a row to 法税ＨＴTBL and pass its ファイル識別番号 back through vru_Info.DBfno. The
' detail builder (86) stamps its row in 法税都ＤTBL with that same DBfno, so the header call has to
' come first for details to link to it. The detail builder also updates the module-wide counters
' vms_GoukeiKensu and vms_SousinKensu. Each builder returns 0 on success, 5010 when a
' confirmation-code lookup fails (the row is still saved), or 5999 on any runtime error.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Imports FTRLibrary.PCBank.FBWCommon.DB

Partial Module CDZ_FLC

    ''' <summary>
    ''' Builds one detail row from vrs_Record by walking the 種類=2 layout rows in 番号 order and
    ''' copying each numeric or character slice into the column named by DB番号.
    ''' </summary>
    Private Function pnfs_makeD_ZENtoDB86(ByRef vru_Info As InfoDBZEN, ByRef vrs_Record As String, ByRef vrs_ErrMsg As String) As Integer

        ' Any runtime error, including a failed conversion, jumps to the handler, which returns
        ' 5999.
        On Error GoTo Err_Renamed

        Dim vrf_Error As Integer

        Dim wl_db As Database
        Dim wl_rs As Recordset
        Dim wl_add As Recordset
        Dim wl_wsname As String
        Dim wrs_FieldData As String
        Dim vrl_Data As Object
        Dim wl_rsnum As Object
        Dim wl_count As Object
        ' Lets the handler close the connection only if Open succeeded.
        Dim wl_dbOpen As Boolean

        wl_db = New Database
        pnfs_makeD_ZENtoDB86 = 0

        'DB開く
        wl_db.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vru_Info.DBName & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        wl_db.Open()
        wl_dbOpen = True

        '書き込みテーブル
        wl_wsname = "法税都ＤTBL"
        wl_wsname = "SELECT * From " & wl_wsname
        ' The whole table is opened only so that AddNew can append to it.
        wl_add = wl_db.Execute(wl_wsname)

        '設定テーブル
        wl_wsname = "FL全銀法税都情報新"
        wl_wsname = "SELECT * From " & wl_wsname & " Where [種類] = 2 Order by [番号]"
        wl_rs = wl_db.Execute(wl_wsname)

        wl_add.AddNew()
        Do Until wl_rs.EOF
            Select Case wl_rs.Fields("特殊DB").Value
                ' Layout rows with any other 特殊DB value write nothing; date rows (2) are ignored
                ' for detail records.
                Case 0, 6 '半角のみ=0、全角指定=6
                    If wl_rs.Fields("データ型DB").Value = "N" Then
                        If wl_rs.Fields("番号").Value = 2 Then
                            ' Layout row 番号 2 is the prefecture code and is validated against
                            ' CS都道府県 before it is stored.
                            wrs_FieldData = Mid(vrs_Record, wl_rs.Fields("開始位置").Value, wl_rs.Fields("サイズ").Value)
                            '都道府県コードチェック
                            wl_wsname = "Select Count(コード) as 都道府県件数 From " & "CS都道府県" & " Where [コード] = " & CLng(wrs_FieldData)
                            ' CLng raises an error on a non-numeric slice, which also ends in the
                            ' 5999 path.
                            wl_rsnum = wl_db.Execute(CStr(wl_wsname))
                            wl_count = wl_rsnum("都道府県件数")
                            ' An unknown prefecture code (count 0) goes straight to the handler,
                            ' so the record fails with 5999.
                            If wl_count = 0 Then GoTo Err_Renamed
                            wl_rsnum.Close()
                        End If
                        '数値
                        wrs_FieldData = Mid(vrs_Record, wl_rs.Fields("開始位置").Value, wl_rs.Fields("サイズ").Value)
                        ' Mid is 1-based, so 開始位置 5 with サイズ 3 takes characters 5 to 7. Val reads
                        ' leading digits, so "042" stores 42 and an all-blank slice stores 0.
                        wl_add.Fields(wl_rs.Fields("DB番号").ToString).Value = Val(wrs_FieldData)
                    ElseIf wl_rs.Fields("データ型DB").Value = "C" Then
                        wrs_FieldData = Mid(vrs_Record, wl_rs.Fields("開始位置").Value, wl_rs.Fields("サイズ").Value)
                        ' The value pnfs_FormatC4 leaves in vrl_Data, not the raw slice, is what
                        ' is stored.
                        vrf_Error = pnfs_FormatC4(wrs_FieldData, wl_rs.Fields("サイズ").Value, vrl_Data)
                        wl_add.Fields(wl_rs.Fields("DB番号").ToString).Value = vrl_Data
                    End If
                Case 2
            End Select

            wl_rs.MoveNext()
        Loop

        wl_rs.Close()
        wl_rs = Nothing

        ' Links this detail to the header row whose id the header builder placed in
        ' vru_Info.DBfno.
        wl_add.Fields("ファイル識別番号").Value = vru_Info.DBfno
        wl_add.Fields("課税事務所名漢字").Value = Nothing
        wl_add.Fields("明細作成日").Value = Now

        ' Every detail that gets this far counts toward the total, even when all its amounts are
        ' zero.
        vms_GoukeiKensu = vms_GoukeiKensu + 1

        ' A detail counts as to-send only if at least one of these eleven amounts is non-zero. The
        ' 計 subtotal columns are not checked.
        If wl_add.Fields("法都法人税割額").Value <> 0 Or wl_add.Fields("法都均等割額").Value _
            <> 0 Or wl_add.Fields("法都延滞金").Value <> 0 Or wl_add.Fields("法事所得割額").Value _
            <> 0 Or wl_add.Fields("法事付加価値割額").Value <> 0 Or wl_add.Fields("法事資本割額").Value _
            <> 0 Or wl_add.Fields("法事収入割額").Value <> 0 Or wl_add.Fields("法事延滞金").Value _
            <> 0 Or wl_add.Fields("法事過小申告加算金").Value <> 0 Or wl_add.Fields("法事不申告加算金").Value _
            <> 0 Or wl_add.Fields("法事重加算金").Value <> 0 Then

            vms_SousinKensu = vms_SousinKensu + 1
        End If

        ' The row is saved only here. On an error path the pending AddNew is closed without
        ' Update.
        wl_add.Update()
        wl_add.Close()
        wl_db.Close()

        Exit Function

Err_Renamed:
        ' After the loop wl_rs is set to Nothing, so errors raised later get no layout position in
        ' the message.
        pnfs_makeD_ZENtoDB86 = 5999
        If Not wl_rs Is Nothing Then
            ' Positions are zero-padded to three digits (5 becomes "005") and followed by the
            ' layout item name and the error text.
            vrs_ErrMsg = vrs_ErrMsg & ControlChars.CrLf & "*エラー  (開始位置=" & VB6.Format(wl_rs.Fields("開始位置").Value, "000") & ",サイズ=" & VB6.Format(wl_rs.Fields("サイズ").Value, "000") & ")  " & wl_rs.Fields("項目名").Value & " : " & Err.Description

            wl_rs.Close()
        End If
        If Not wl_add Is Nothing Then wl_add.Close()
        If wl_dbOpen Then wl_db.Close()

        'トレース
        PCBank.FBWCommon.TraceLog.ErrorLog(vgs_UserID, Err.Description)
    End Function

    ''' <summary>
    ''' Builds the header row from vrs_Record using the 種類=1 layout of FL全銀法税市情報, then fills the
    ''' fixed, confirmation-code and zero-total columns.
    ''' </summary>
    Private Function pnfs_makeH_ZENtoDB77(ByRef vru_Info As InfoDBZEN, ByRef vrs_Record As String, ByRef vrs_ErrMsg As String, ByRef vrs_MasFlg As Integer) As Integer

        On Error GoTo Err_Renamed

        Dim vrf_Error As Integer

        Dim wl_db As Database
        Dim wl_rs As Recordset
        Dim wl_add As Recordset
        Dim wl_wsname As String
        Dim wrs_FieldData As String
        Dim vrl_Data As Object
        Dim wrl_Date As Object

        wl_db = New Database

        '書き込みテーブル
        wl_wsname = "法税ＨＴTBL"
        pnfs_makeH_ZENtoDB77 = 0

        'DB開く
        wl_db.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vru_Info.DBName & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        wl_db.Open()

        wl_wsname = "SELECT * From " & wl_wsname
        wl_add = wl_db.Execute(wl_wsname)

        '設定テーブル
        wl_wsname = "FL全銀法税市情報"
        wl_wsname = "SELECT * From " & wl_wsname & " Where [種類] = 1 Order by [番号]"
        ' 種類=1 selects the header layout. Ordering by 番号 processes the fields in layout order.
        wl_rs = wl_db.Execute(wl_wsname)

        wl_add.AddNew()

        ' The new row's id is read right after AddNew and handed back through ByRef vru_Info, so
        ' the detail rows can reuse it.
        vru_Info.DBfno = wl_add.Fields("ファイル識別番号").Value

        Do Until wl_rs.EOF
            Select Case wl_rs.Fields("特殊DB").Value
                Case 0, 6
                    '半角のみ=0、全角指定=6
                    If wl_rs.Fields("データ型DB").Value = "N" Then
                        '数値
                        wrs_FieldData = Mid(vrs_Record, wl_rs.Fields("開始位置").Value, wl_rs.Fields("サイズ").Value)
                        wl_add.Fields(wl_rs.Fields("DB番号").ToString).Value = Val(wrs_FieldData)
                    ElseIf wl_rs.Fields("データ型DB").Value = "C" Then
                        wrs_FieldData = Mid(vrs_Record, wl_rs.Fields("開始位置").Value, wl_rs.Fields("サイズ").Value)
                        vrf_Error = pnfs_FormatC4(wrs_FieldData, wl_rs.Fields("サイズ").Value, vrl_Data)
                        wl_add.Fields(wl_rs.Fields("DB番号").ToString).Value = vrl_Data

                    End If
                Case 2
                    '日付
                    wrs_FieldData = Mid(vrs_Record, wl_rs.Fields("開始位置").Value, wl_rs.Fields("サイズ").Value)
                    ' A 4-character MMDD slice such as "0315" becomes 15 March of the current
                    ' year. An impossible date makes CDate fail and leads to 5999.
                    wrl_Date = Year(Now) & "/" & Left(wrs_FieldData, 2) & "/" & Right(wrs_FieldData, 2)
                    wl_add.Fields(wl_rs.Fields("DB番号").ToString).Value = CDate(wrl_Date)
            End Select

            wl_rs.MoveNext()
        Loop

        wl_rs.Close()
        wl_rs = Nothing

        ' The type codes and the blank 退職年金サイン are fixed here, whatever the record contains.
        wl_add.Fields("新種別コード").Value = 77
        wl_add.Fields("退職年金サイン").Value = " "
        wl_add.Fields("種別名").Value = pnfs_GetSyubetumei(vru_Info.DBName, vru_Info.Syubetu)
        wl_add.Fields("ファイル内容").Value = Nothing
        wl_add.Fields("作成者").Value = Nothing
        wl_add.Fields("作成日").Value = Now

        ' A non-zero vrs_MasFlg selects pnfs_GetKakunin3. Otherwise pnfs_GetKakunin2 works
        ' directly on the pending row.
        If vrs_MasFlg Then
            ' wrs_FieldData is reused here, and whatever it holds after this call is saved as the
            ' bank center code.
            vrf_Error = pnfs_GetKakunin3(vru_Info.DBName, vru_Info.Syubetu, wrs_FieldData, vrs_ErrMsg)
            wl_add.Fields("銀行センター確認コード").Value = wrs_FieldData
            ' An empty vms_TouhouSenter is stored as Nothing rather than an empty string.
            wl_add.Fields("当方センター確認コード").Value = IIf(vms_TouhouSenter = "", Nothing, vms_TouhouSenter)
            ' A lookup failure only sets 5010 and adds a message. Execution continues, so the
            ' header is still saved and 5010 is returned.
            If vrf_Error <> 0 Then
                pnfs_makeH_ZENtoDB77 = 5010
                vrs_ErrMsg = vrs_ErrMsg & ControlChars.CrLf & PCBank.FBWCommon.MessageService.GetMsg(2160, "")
            End If
        Else
            vrf_Error = pnfs_GetKakunin2(vru_Info.DBName, vru_Info.Syubetu, wl_add, vrs_ErrMsg)
            If vrf_Error <> 0 Then
                pnfs_makeH_ZENtoDB77 = 5010
                vrs_ErrMsg = vrs_ErrMsg & ControlChars.CrLf & PCBank.FBWCommon.MessageService.GetMsg(2176, "")
            End If
        End If

        ' Totals and the send count start at zero on the header.
        wl_add.Fields("処理状態").Value = 1
        wl_add.Fields("貴社名漢字").Value = Nothing
        wl_add.Fields("貴社所在地上段漢字").Value = Nothing
        wl_add.Fields("データ送信件数").Value = 0

        wl_add.Fields("法都法人税割額").Value = 0
        wl_add.Fields("法都均等割額").Value = 0
        wl_add.Fields("法都延滞金").Value = 0
        wl_add.Fields("法都計").Value = 0
        wl_add.Fields("法事所得割額").Value = 0
        wl_add.Fields("法事付加価値割額").Value = 0
        wl_add.Fields("法事資本割額").Value = 0
        wl_add.Fields("法事収入割額").Value = 0
        wl_add.Fields("法事延滞金").Value = 0
        wl_add.Fields("法事過小申告加算金").Value = 0
        wl_add.Fields("法事不申告加算金").Value = 0
        wl_add.Fields("法事重加算金").Value = 0
        wl_add.Fields("法事計").Value = 0
        wl_add.Fields("合計金額").Value = 0
        wl_add.Fields("ソート順").Value = 0

        wl_add.Update()
        wl_add.Close()
        wl_db.Close()

        Exit Function

Err_Renamed:
        ' A 5010 already set is kept. Only other failures become 5999 with layout-position
        ' details.
        If pnfs_makeH_ZENtoDB77 <> 5010 Then
            pnfs_makeH_ZENtoDB77 = 5999
            If Not wl_rs Is Nothing Then
                vrs_ErrMsg = vrs_ErrMsg & ControlChars.CrLf & "*エラー  (開始位置=" & VB6.Format(wl_rs.Fields("開始位置").Value, "000") & ",サイズ=" & VB6.Format(wl_rs.Fields("サイズ").Value, "000") & ")  " & wl_rs.Fields("項目名").Value & " : " & Err.Description
                wl_rs.Close()
            End If
        End If
        ' These closes run whatever caused the error.
        wl_add.Close()
        wl_db.Close()

        'トレース
        PCBank.FBWCommon.TraceLog.ErrorLog(vgs_UserID, Err.Description)
    End Function

    ''' <summary>
    ''' Same header flow as pnfs_makeH_ZENtoDB77, with these differences: it uses the FL全銀法税市情報新
    ''' layout, normalises 番号 15, writes both 種別コード 76 and 新種別コード 77, and always uses
    ''' pnfs_GetKakunin2.
    ''' </summary>
    Private Function pnfs_makeH_ZENtoDB87(ByRef vru_Info As InfoDBZEN, ByRef vrs_Record As String, ByRef vrs_ErrMsg As String, ByRef vrs_MasFlg As Integer) As Integer

        On Error GoTo Err_Renamed

        Dim vrf_Error As Integer

        Dim wl_db As Database
        Dim wl_rs As Recordset
        Dim wl_add As Recordset
        Dim wl_wsname As String
        Dim wrs_FieldData As String
        Dim vrl_Data As Object
        Dim wrl_Date As Object

        wl_db = New Database

        '書き込みテーブル
        wl_wsname = "法税ＨＴTBL"
        pnfs_makeH_ZENtoDB87 = 0

        'DB開く
        wl_db.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vru_Info.DBName & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        wl_db.Open()

        wl_wsname = "SELECT * From " & wl_wsname
        wl_add = wl_db.Execute(wl_wsname)

        '設定テーブル
        wl_wsname = "FL全銀法税市情報新"
        ' 種類=1 selects the header rows of the new layout table, processed in 番号 order.
        wl_wsname = "SELECT * From " & wl_wsname & " Where [種類] = 1 Order by [番号]"
        wl_rs = wl_db.Execute(wl_wsname)

        wl_add.AddNew()

        ' As in the 77 builder, the pending row's id goes back to the caller for the detail rows.
        vru_Info.DBfno = wl_add.Fields("ファイル識別番号").Value

        Do Until wl_rs.EOF
            Select Case wl_rs.Fields("特殊DB").Value
                Case 0, 6
                    '半角のみ=0、全角指定=6
                    If wl_rs.Fields("データ型DB").Value = "N" Then
                        '数値
                        wrs_FieldData = Mid(vrs_Record, wl_rs.Fields("開始位置").Value, wl_rs.Fields("サイズ").Value)
                        wl_add.Fields(wl_rs.Fields("DB番号").ToString).Value = Val(wrs_FieldData)
                    ElseIf wl_rs.Fields("データ型DB").Value = "C" Then
                        wrs_FieldData = Mid(vrs_Record, wl_rs.Fields("開始位置").Value, wl_rs.Fields("サイズ").Value)
                        vrf_Error = pnfs_FormatC4(wrs_FieldData, wl_rs.Fields("サイズ").Value, vrl_Data)
                        ' For 番号 15 only "1" is kept. DBNull, or any other value such as "0", is
                        ' stored as a single space. OrElse stops the "1" comparison from ever
                        ' seeing DBNull.
                        If wl_rs.Fields("番号").Value = 15 Then
                            If IsDBNull(vrl_Data) OrElse vrl_Data <> "1" Then
                                vrl_Data = " " '利率 : 未設定時は半角スペース
                            End If
                        End If
                        wl_add.Fields(wl_rs.Fields("DB番号").ToString).Value = vrl_Data
                    End If
                Case 2
                    '日付
                    wrs_FieldData = Mid(vrs_Record, wl_rs.Fields("開始位置").Value, wl_rs.Fields("サイズ").Value)
                    ' Same MMDD-to-current-year conversion as the 77 header.
                    wrl_Date = Year(Now) & "/" & Left(wrs_FieldData, 2) & "/" & Right(wrs_FieldData, 2)
                    wl_add.Fields(wl_rs.Fields("DB番号").ToString).Value = CDate(wrl_Date)
            End Select

            wl_rs.MoveNext()
        Loop

        wl_rs.Close()
        wl_rs = Nothing

        wl_add.Fields("種別コード").Value = 76
        wl_add.Fields("新種別コード").Value = 77
        wl_add.Fields("種別名").Value = pnfs_GetSyubetumei(vru_Info.DBName, vru_Info.Syubetu)
        wl_add.Fields("ファイル内容").Value = Nothing
        wl_add.Fields("作成者").Value = Nothing
        wl_add.Fields("作成日").Value = Now

        ' Unlike the 77 builder, there is no vrs_MasFlg branch here, so pnfs_GetKakunin2 is always
        ' used.
        vrf_Error = pnfs_GetKakunin2(vru_Info.DBName, vru_Info.Syubetu, wl_add, vrs_ErrMsg)
        If vrf_Error <> 0 Then
            pnfs_makeH_ZENtoDB87 = 5010
            vrs_ErrMsg = vrs_ErrMsg & ControlChars.CrLf & PCBank.FBWCommon.MessageService.GetMsg(2176, "")
        End If

        wl_add.Fields("処理状態").Value = 1
        wl_add.Fields("貴社名漢字").Value = Nothing
        wl_add.Fields("貴社所在地上段漢字").Value = Nothing
        wl_add.Fields("データ送信件数").Value = 0

        wl_add.Fields("法都法人税割額").Value = 0
        wl_add.Fields("法都均等割額").Value = 0
        wl_add.Fields("法都延滞金").Value = 0
        wl_add.Fields("法都計").Value = 0
        wl_add.Fields("法事所得割額").Value = 0
        wl_add.Fields("法事付加価値割額").Value = 0
        wl_add.Fields("法事資本割額").Value = 0
        wl_add.Fields("法事収入割額").Value = 0
        wl_add.Fields("法事延滞金").Value = 0
        wl_add.Fields("法事過小申告加算金").Value = 0
        wl_add.Fields("法事不申告加算金").Value = 0
        wl_add.Fields("法事重加算金").Value = 0
        wl_add.Fields("法事計").Value = 0
        wl_add.Fields("合計金額").Value = 0
        wl_add.Fields("ソート順").Value = 0

        wl_add.Update()
        wl_add.Close()
        wl_db.Close()

        Exit Function

Err_Renamed:
        ' A 5010 from the confirmation step survives. Any other error returns 5999.
        If pnfs_makeH_ZENtoDB87 <> 5010 Then
            pnfs_makeH_ZENtoDB87 = 5999
            If Not wl_rs Is Nothing Then
                vrs_ErrMsg = vrs_ErrMsg & ControlChars.CrLf & "*エラー  (開始位置=" & VB6.Format(wl_rs.Fields("開始位置").Value, "000") & ",サイズ=" & VB6.Format(wl_rs.Fields("サイズ").Value, "000") & ")  " & wl_rs.Fields("項目名").Value & " : " & Err.Description
                wl_rs.Close()
            End If
        End If
        wl_add.Close()
        wl_db.Close()

        'トレース
        PCBank.FBWCommon.TraceLog.ErrorLog(vgs_UserID, Err.Description)
    End Function

End Module
