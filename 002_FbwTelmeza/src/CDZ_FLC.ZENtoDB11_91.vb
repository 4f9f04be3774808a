' Each function parses one fixed-width record string into a new row of the Access database at
' vru_Info.DBName, which is opened through the ACE OLE DB provider. A layout table is read with
' rows filtered by 種類 (1 for a header, 2 for a detail) and ordered by 番号. For each layout row the
' function cuts a substring by 開始位置 and サイズ, converts it according to データ型DB and 特殊DB, and stores
' it in the output field named by DB番号. A header function writes to 振込ＨＴTBL and passes the new
' row's ファイル識別番号 back in vru_Info.DBfno, and the detail function copies it into each 給賞ＤTBL row,
' so a header must be processed before its details. Module fields (vms_sBankCD, vms_sSitenCD,
' vms_TohoTesuryo and the count fields) carry state from header to detail calls, and errors are
' reported as C_ERR_* return codes plus text appended to vrs_ErrMsg.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Imports FTRLibrary.PCBank
Imports FTRLibrary.PCBank.FBWCommon
Imports System.Data.OleDb
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document
Imports PCBank.FBWCommon.DB

Partial Module CDZ_FLC

    '--------------------------------------------------------------------------------
    '　機能：ＦＨのＨレコードをデータベースに展開する
    '  引数：vstrRecord  : (I) レコードイメージ
    '  戻値：なし
    '　備考：
    '--------------------------------------------------------------------------------
    Private Function pnfs_makeH_ZENtoDB11(ByRef vru_Info As InfoDBZEN, ByRef vrs_Record As String, ByRef vrs_ErrMsg As String) As Integer

        ' The result starts as success and later steps overwrite it, but a field conversion error
        ' does not stop processing, so the code from the last failing step is what is returned.
        pnfs_makeH_ZENtoDB11 = C_ERR_NONE
        ' Any run-time error, such as a bad date or a missing field name, jumps to Err_Renamed,
        ' which builds the message, closes the open recordsets and leaves through Exit_Renamed.
        On Error GoTo Err_Renamed

        Dim MyDB As FTRLibrary.PCBank.FBWCommon.DB.Database
        Dim rsOut11 As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim rsInfo As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim vl_sOutDBFname As String
        Dim vl_sInfoDBFname As String
        Dim vl_iErr As Integer
        Dim vl_sWk As String
        Dim vl_eWk As Object
        ' Set to 1 only while a 特殊DB=2 date field is being converted, so an error raised in that
        ' step is reported as a wrong file rather than a general error.
        Dim vl_iFileFlag As Integer ''2014/08/21
        Dim vl_iWk As Integer
        Dim vl_iWkFieldSize As Integer


        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "")

        '----------------------------------------------------------------------
        '　初期処理  
        '----------------------------------------------------------------------
        ''2014/08/21
        vl_iFileFlag = 0
        'データベースのオープン
        vl_sOutDBFname = "振込ＨＴTBL"
        ' This header layout table is shared with pnfs_makeD_ZENtoDB11, and the 種類 filter below
        ' decides which rows apply.
        vl_sInfoDBFname = "FL全銀給賞情報"
        ''2014/08/21

        Dim vl_sCon As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vru_Info.DBName & ";Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"
        MyDB = New FTRLibrary.PCBank.FBWCommon.DB.Database
        MyDB.ConnectionString = vl_sCon

        'FBＷサブシステムのデータベースのオープン
        MyDB.Open()

        '出力先ファイルのオープン
        vl_sOutDBFname = "SELECT * From " & vl_sOutDBFname

        ' No existing rows of the output table are read; the recordset is used only as the target
        ' of AddNew.
        rsOut11 = MyDB.Execute(vl_sOutDBFname)

        '情報ファイルのオープン
        vl_sInfoDBFname = "SELECT * From " & vl_sInfoDBFname & " Where [種類] = 1" & " Order by [番号]"

        ' Ordering by 番号 fixes the order in which fields are cut, and if an error occurs the
        ' current layout row is the one named in the error text.
        rsInfo = MyDB.Execute(vl_sInfoDBFname)

        rsOut11.AddNew(False)

        ' The value the new row holds right after AddNew is kept in vru_Info.DBfno, and the detail
        ' function writes it into every detail row of this file.
        vru_Info.DBfno = CInt(rsOut11.Fields("ファイル識別番号").Value)

        '----------------------------------------------------------------------
        '　メイン処理
        '----------------------------------------------------------------------
        Dim vl_vSpecGet As Object
        While Not rsInfo.EOF              'レコードが終わるまで
            ' 特殊DB chooses the handling: 0 or 6 is a plain field handled by データ型DB, and 2 is a
            ' month/day date; for example "0315" becomes the current year & "/03/15" and is then
            ' passed to CDate. Rows with any other value are skipped.
            vl_vSpecGet = rsInfo.Fields("特殊DB").Value
            '通常,ＦＢシステムのファイル識別番号の場合
            If vl_vSpecGet = 0 Or vl_vSpecGet = 6 Then
                'データフィールドの取出し   
                If rsInfo.Fields("データ型DB").Value = "N" Then     'N属性の場合
                    ' Mid is 1-based, so 開始位置=5 and サイズ=10 take characters 5 to 14; Val turns
                    ' "0001234" into 1234, stops at the first non-numeric character ("12A3" gives
                    ' 12) and gives 0 for blanks.
                    vl_sWk = Mid(vrs_Record, CInt(rsInfo.Fields("開始位置").Value), CInt(rsInfo.Fields("サイズ").Value))
                    rsOut11.Fields(rsInfo.Fields("DB番号").ToString).Value = Val(vl_sWk)
                ElseIf rsInfo.Fields("データ型DB").Value = "C" Then
                    'C属性の場合   
                    vl_sWk = Mid(vrs_Record, CInt(rsInfo.Fields("開始位置").Value), CInt(rsInfo.Fields("サイズ").Value))

                    'データ型がC4からのコンバート
                    vl_iWkFieldSize = CInt(rsInfo.Fields("サイズ").Value)
                    ' Whatever pnfs_FormatC4 leaves in vl_iWkFieldSize is written back to the
                    ' current layout row's サイズ, so an error message built later reports that
                    ' value.
                    vl_iErr = pnfs_FormatC4(vl_sWk, vl_iWkFieldSize, vl_eWk)
                    rsInfo.Fields("サイズ").Value = vl_iWkFieldSize

                    ' The converted value is still stored below even when conversion reports an
                    ' error.
                    If vl_iErr <> C_ERR_NONE Then
                        pnfs_makeH_ZENtoDB11 = vl_iErr
                    End If

                    'データフィールドへの代入     
                    rsOut11.Fields(rsInfo.Fields("DB番号").ToString).Value = vl_eWk
                End If

            ElseIf vl_vSpecGet = 2 Then     '依頼日の場合
                ''2014/08/21
                vl_iFileFlag = 1
                ''2014/08/21
                '文字データを取り出し
                vl_sWk = Mid(vrs_Record, CInt(rsInfo.Fields("開始位置").Value), CInt(rsInfo.Fields("サイズ").Value))

                ''2014/08/12
                '年は西暦４桁で入れる必要があるので現運用日から判断する
                vl_eWk = CStr(Year(Now)) & "/" & Left(vl_sWk, 2) & "/" & Right(vl_sWk, 2)

                'データフィールドへの代入     
                rsOut11.Fields(rsInfo.Fields("DB番号").ToString).Value = CDate(vl_eWk)

                ''2014/08/21
                vl_iFileFlag = 0
                ''2014/08/21

            End If


            ' Reached for every layout row, including those whose 特殊DB matches no branch, so the
            ' loop always advances.
            rsInfo.MoveNext()

        End While

        rsInfo.Close()
        ' Clearing rsInfo tells Err_Renamed that no layout row is current, so later errors use the
        ' short message form and rsInfo is not closed again.
        rsInfo = Nothing

        '----------------------------------------------------------------------
        '　追加処理
        '----------------------------------------------------------------------

        '種別名
        rsOut11.Fields("種別名").Value = pnfs_GetSyubetumei(vru_Info.DBName, vru_Info.Syubetu)

        'ファイル内容
        rsOut11.Fields("ファイル内容").Value = DBNull.Value

        '作成者
        rsOut11.Fields("作成者").Value = DBNull.Value

        rsOut11.Fields("作成日").Value = Now


        ' vl_sWk is reused as the output for the confirmation code, which is looked up from the
        ' originating bank, branch, account type and account number just parsed from the record.
        vl_iWk = pnfs_GetKakunin(vru_Info.DBName, rsOut11.Fields("仕向銀行コード").Value, rsOut11.Fields("仕向支店コード").Value, rsOut11.Fields("預金種目").Value, rsOut11.Fields("口座番号").Value, vl_sWk)
        If vl_iWk = C_ERR_NONE Then
            ''2007.06.22
            rsOut11.Fields("銀行センター確認コード").Value = vl_sWk
            ' An empty vms_TouhouSenter is stored as DBNull instead of an empty string.
            rsOut11.Fields("当方センター確認コード").Value = IIf(vms_TouhouSenter = "", DBNull.Value, vms_TouhouSenter)
            ''2007.06.22
        Else    '確認コードの取得に失敗
            ' On failure the remaining fields and Update are skipped, and the standard message is
            ' appended after any text already in vrs_ErrMsg.
            pnfs_makeH_ZENtoDB11 = C_ERR_GET_KAKUNIN
            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & PCBank.FBWCommon.MessageService.GetMsg(cDBMessage_StandardCodeIsNothing, "")
            rsOut11.Close()
            PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            GoTo Exit_Renamed
        End If

        ' The status and the zeroed totals below are set here instead of coming from the layout
        ' table.
        rsOut11.Fields("処理状態").Value = C_FBW_SHORI_JOTAI_DATA_TORIKOMI   'データ取込済

        rsOut11.Fields("依頼人名漢字").Value = DBNull.Value      '依頼人名漢字

        rsOut11.Fields("仕向銀行名漢字").Value = DBNull.Value    '仕向銀行名漢字

        rsOut11.Fields("仕向支店名漢字").Value = DBNull.Value    '仕向支店名漢字

        rsOut11.Fields("データ送信件数").Value = 0               'データ送信件数(初期値）

        rsOut11.Fields("振込手数料合計").Value = 0               '振込手数料合計

        rsOut11.Fields("先方負担手数料計").Value = 0             '先方負担手数料計

        rsOut11.Fields("当方負担手数料計").Value = 0             '当方負担手数料計

        rsOut11.Fields("識別表示").Value = 0                     '識別表示

        rsOut11.Fields("依頼人明細識別").Value = 0               '依頼人明細識別

        rsOut11.Fields("ソート順").Value = 0                     'ソート順

        rsOut11.Fields("伝票開区分").Value = 0                   '伝票開区分 

        ' Detail calls for the same file read these values; vms_TohoTesuryo starts at 0 here and
        ' grows by each fee that pnfs_makeD_ZENtoDB11 computes.
        vms_sBankCD = CStr(rsOut11.Fields("仕向銀行コード").Value)        'KEY BREAK用 仕向側銀行コード   '#553
        vms_sSitenCD = CStr(rsOut11.Fields("仕向支店コード").Value)       'KEY BREAK用 仕向側支店コード   '#553
        vms_TohoTesuryo = 0          '当方負担手数料の初期化              '#553

        'データベースの更新
        rsOut11.Update()

        'FBWサブシステムのデータベースのクローズ
        rsOut11.Close()

Exit_Renamed:

        ' Both the normal path and the error path end here, and MyDB is Nothing only if the error
        ' happened before it was created.
        If Not MyDB Is Nothing Then MyDB.Close()
        Exit Function

Err_Renamed:

        ' This branch applies only when the error occurred inside the date step, and at that point
        ' rsInfo is still open inside the loop.
        If vl_iFileFlag = 1 Then
            pnfs_makeH_ZENtoDB11 = C_ERR_WRONG_FILE
            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & PCBank.FBWCommon.MessageService.GetMsg(cDBMessage_WrongFile, "")
            rsInfo.Close()
        Else
            pnfs_makeH_ZENtoDB11 = C_ERR_GENERAL
            ' When a layout row is still open, the error text names the current row. It gives its
            ' start position and size as three digits, for example "(開始位置=005,サイズ=010)".
            If rsInfo Is Nothing Then
                ' The short form is used when the error occurred before the layout query ran or
                ' after the loop, for example in pnfs_GetSyubetumei, pnfs_GetKakunin or Update.
                vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "*エラー  " & Err.Description
            Else
                vrs_ErrMsg = vrs_ErrMsg & vbCrLf _
                    & "*エラー  (開始位置=" & VB6.Format(rsInfo.Fields("開始位置").Value, "000") & ",サイズ=" & VB6.Format(rsInfo.Fields("サイズ").Value, "000") & ")  " _
                    & rsInfo.Fields("項目名").Value & " : " & Err.Description

                rsInfo.Close()
            End If
        End If
        'FBWサブシステムのデータベースのクローズ
        If Not rsOut11 Is Nothing Then rsOut11.Close()

        ' The original error text is logged before the function returns through Exit_Renamed,
        ' which closes the database.
        PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)

        GoTo Exit_Renamed

    End Function

    '--------------------------------------------------------------------------------
    '　機能：ＦＨのＤレコードをデータベースに展開する
    '  引数：vstrRecord  : (I) レコードイメージ
    '  戻値：なし
    '　備考：
    '--------------------------------------------------------------------------------
    Private Function pnfs_makeD_ZENtoDB11(ByRef vru_Info As InfoDBZEN, ByRef vrs_Record As String, ByRef vrs_ErrMsg As String, ByRef vrs_MasFlg As Integer) As Integer

        Dim MyDB As FTRLibrary.PCBank.FBWCommon.DB.Database
        Dim rsOut11 As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim rsInfo As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim vl_sOutDBFname As String
        Dim vl_sInfoDBFname As String
        Dim vl_iErr As Integer
        Dim vl_sWk As String
        Dim vl_eWk As Object
        Dim vl_iWk As Integer
        Dim vl_iWkFieldSize As Integer
        ' These hold the receiving bank and branch codes that are passed to the fee calculation.
        Dim vl_HikariBankCD As String
        Dim vl_HikariSitenCD As String
        Dim vl_TesuryoWK As Decimal
        ' This stays 0 unless vrs_MasFlg is 0, because it is assigned only in the fee branch; this
        ' affects the send count at the end.
        Dim vl_SouKin As Decimal

        pnfs_makeD_ZENtoDB11 = C_ERR_NONE
        On Error GoTo Err_Renamed

        'データベースのオープン
        vl_sOutDBFname = "給賞ＤTBL"
        ' 種類=2 in the query below selects the detail rows of the same layout table that the header
        ' function uses.
        vl_sInfoDBFname = "FL全銀給賞情報"

        Dim vl_sCon As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vru_Info.DBName & ";Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"
        MyDB = New FTRLibrary.PCBank.FBWCommon.DB.Database
        MyDB.ConnectionString = vl_sCon

        'FBＷサブシステムのデータベースのオープン
        MyDB.Open()

        '出力先ファイルのオープン
        vl_sOutDBFname = "SELECT * From " & vl_sOutDBFname

        rsOut11 = MyDB.Execute(vl_sOutDBFname)

        '情報ファイルのオープン
        vl_sInfoDBFname = "SELECT * From " & vl_sInfoDBFname & " Where [種類] = 2" & " Order by [番号]"

        rsInfo = MyDB.Execute(vl_sInfoDBFname)

        ' Unlike the header functions, the function reads no identifier here; the header's
        ' identifier is written after the loop.
        rsOut11.AddNew(False)

        '----------------------------------------------------------------------
        '　メイン処理
        '----------------------------------------------------------------------
        Dim vl_vSpecGet As Object
        While Not rsInfo.EOF              'レコードが終わるまで

            vl_vSpecGet = rsInfo.Fields("特殊DB").Value

            ' Only 特殊DB 0 and 6 are handled for details, and a date row (2) is skipped.
            If vl_vSpecGet = 0 Then     '通常

                If rsInfo.Fields("データ型DB").Value = "N" Then     'N属性の場合
                    vl_sWk = Mid(vrs_Record, CInt(rsInfo.Fields("開始位置").Value), CInt(rsInfo.Fields("サイズ").Value))
                    rsOut11.Fields(rsInfo.Fields("DB番号").ToString).Value = Val(vl_sWk)
                ElseIf rsInfo.Fields("データ型DB").Value = "C" Then         'C属性の場合
                    '文字データを取り出し
                    vl_sWk = Mid(vrs_Record, CInt(rsInfo.Fields("開始位置").Value), CInt(rsInfo.Fields("サイズ").Value))

                    'データ型がC4からのコンバート
                    vl_iWkFieldSize = CInt(rsInfo.Fields("サイズ").Value)
                    ' A conversion error is recorded in the result but the loop continues and
                    ' stores vl_eWk anyway.
                    vl_iErr = pnfs_FormatC4(vl_sWk, vl_iWkFieldSize, vl_eWk)
                    rsInfo.Fields("サイズ").Value = vl_iWkFieldSize
                    If vl_iErr <> C_ERR_NONE Then
                        pnfs_makeD_ZENtoDB11 = vl_iErr
                    End If
                    'データフィールドへの代入     
                    rsOut11.Fields(rsInfo.Fields("DB番号").ToString).Value = vl_eWk

                End If

            ElseIf vl_vSpecGet = 6 Then     '資金決済額
                '文字データを取り出し
                vl_sWk = Mid(vrs_Record, CInt(rsInfo.Fields("開始位置").Value), CInt(rsInfo.Fields("サイズ").Value))

                vl_iWkFieldSize = CInt(rsInfo.Fields("サイズ").Value)
                ' Settlement amounts pass through two conversions: pnfs_FormatC4 first, then Val
                ' and pnfs_FormatN, and the result is stored as the text left in vl_sWk.
                vl_iErr = pnfs_FormatC4(vl_sWk, vl_iWkFieldSize, vl_eWk)
                rsInfo.Fields("サイズ").Value = vl_iWkFieldSize
                If vl_iErr <> C_ERR_NONE Then
                    pnfs_makeD_ZENtoDB11 = vl_iErr
                End If

                ' A DBNull result from the first conversion is stored as is and skips the numeric
                ' reformatting.
                If IsDBNull(vl_eWk) Then    '#331
                    rsOut11.Fields(rsInfo.Fields("DB番号").ToString).Value = vl_eWk    '#331
                Else    '#331
                    ' サイズ is read again because the previous call may have rewritten it in the
                    ' layout row.
                    vl_iWkFieldSize = CInt(rsInfo.Fields("サイズ").Value)
                    vl_iErr = pnfs_FormatN(Val(vl_eWk), vl_iWkFieldSize, vl_sWk)
                    rsInfo.Fields("サイズ").Value = vl_iWkFieldSize
                    If vl_iErr <> C_ERR_NONE Then
                        pnfs_makeD_ZENtoDB11 = vl_iErr
                    End If
                    'データフィールドへの代入     
                    rsOut11.Fields(rsInfo.Fields("DB番号").ToString).Value = vl_sWk
                End If  '#331

            End If

            rsInfo.MoveNext()

        End While

        rsInfo.Close()
        rsInfo = Nothing

        '----------------------------------------------------------------------
        '　追加処理
        '----------------------------------------------------------------------

        'ファイル識別番号           '#553
        rsOut11.Fields("ファイル識別番号").Value = vru_Info.DBfno      '#553

        '被仕向銀行名漢字
        rsOut11.Fields("被仕向銀行名漢字").Value = DBNull.Value
        '被仕向支店名漢字
        rsOut11.Fields("被仕向支店名漢字").Value = DBNull.Value
        '預金者名漢字
        rsOut11.Fields("預金者名漢字").Value = DBNull.Value
        '預金者名ソートカナ
        vl_eWk = pnfs_MakeSortKana(rsOut11.Fields("預金者名カナ").Value)
        ' When pnfs_MakeSortKana returns an empty string, the unmodified 預金者名カナ is used as the
        ' sort key instead.
        vl_sWk = vl_eWk
        If vl_sWk = "" Then
            vl_sWk = rsOut11.Fields("預金者名カナ").Value
        End If
        rsOut11.Fields("預金者名ソートカナ").Value = vl_sWk

        '振込手数料
        If vrs_MasFlg = 0 Then
            ' For vrs_MasFlg=0 the fee is computed from the transfer amount and the receiving bank
            ' and branch, and on success it is added to vms_TohoTesuryo.
            vl_SouKin = CType(rsOut11.Fields("振込金額").Value, Decimal)
            vl_HikariBankCD = rsOut11.Fields("被仕向銀行コード").Value
            vl_HikariSitenCD = rsOut11.Fields("被仕向支店コード").Value
            vl_iWk = pnfs_CalcChargeKS(vru_Info.DBName, vl_SouKin, vl_HikariBankCD, vl_HikariSitenCD, vl_TesuryoWK)

            ' Success here is tested against C_NOMAL, not C_ERR_NONE, as the return convention of
            ' pnfs_CalcChargeKS.
            If vl_iWk = C_NOMAL Then
                rsOut11.Fields("振込手数料").Value = vl_TesuryoWK
                vms_TohoTesuryo += vl_TesuryoWK '#331
            Else
                ' On failure the fee is stored as 0 and the row is still saved, but the function
                ' returns C_ERR_SHISAQUERY.
                rsOut11.Fields("振込手数料").Value = 0
                vrs_ErrMsg = vrs_ErrMsg & vbCrLf & PCBank.FBWCommon.MessageService.GetMsg(cMessage_getShisaki, "")
                pnfs_makeD_ZENtoDB11 = C_ERR_SHISAQUERY
            End If
        End If

        '自動引落時のみ
        rsOut11.Fields("明細作成日").Value = Now       '#280

        'INSERT時に書く
        If vrs_MasFlg <> 0 Then
            ' For a nonzero vrs_MasFlg the fee is taken from record characters 137 to 141, so
            ' "00330" gives 330.
            rsOut11.Fields("振込手数料").Value = Val(Mid(vrs_Record, 137, 5))
        End If

        '２）データベースの更新      
        rsOut11.Update()

        '３）ＯＰＥＮしたものをＣＬＯＳＥ
        rsOut11.Close()

        ' The counters change only after a successful Update, because any earlier error jumps past
        ' them.
        vms_GoukeiKensu = vms_GoukeiKensu + 1 '#553
        ' vl_SouKin is 0 whenever vrs_MasFlg is nonzero, so in that case the send count never
        ' grows.
        If vl_SouKin <> 0 Then    '#553
            vms_SousinKensu = vms_SousinKensu + 1 '#553
        End If        '#553

Exit_Renamed:

        If Not MyDB Is Nothing Then MyDB.Close()
        Exit Function

Err_Renamed:

        ' Details have no date step, so every error is reported as general.
        pnfs_makeD_ZENtoDB11 = C_ERR_GENERAL
        If rsInfo Is Nothing Then
            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "*エラー  " & Err.Description
        Else
            vrs_ErrMsg = vrs_ErrMsg & vbCrLf _
                & "*エラー  (開始位置=" & VB6.Format(rsInfo.Fields("開始位置").Value, "000") & ",サイズ=" & VB6.Format(rsInfo.Fields("サイズ").Value, "000") & ")  " _
                & rsInfo.Fields("項目名").Value & " : " & Err.Description
        End If

        'FBWサブシステムのデータベースのクローズ
        If Not rsInfo Is Nothing Then rsInfo.Close()
        ' rsOut11 stays Nothing if the error occurred before the output recordset was opened.
        If Not rsOut11 Is Nothing Then rsOut11.Close()

        PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)

        GoTo Exit_Renamed

    End Function


    '--------------------------------------------------------------------------------
    '　機能：ＦＨのＨレコードをデータベースに展開する
    '  引数：vstrRecord  : (I) レコードイメージ
    '  戻値：なし
    '　備考：
    '--------------------------------------------------------------------------------
    Private Function pnfs_makeH_ZENtoDB91(ByRef vru_Info As InfoDBZEN, ByRef vrs_Record As String, ByRef vrs_ErrMsg As String) As Integer

        pnfs_makeH_ZENtoDB91 = C_ERR_NONE
        On Error GoTo Err_Renamed

        Dim MyDB As FTRLibrary.PCBank.FBWCommon.DB.Database
        Dim rsOut11 As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim rsInfo As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim vl_sOutDBFname As String
        Dim vl_sInfoDBFname As String
        Dim vl_iErr As Integer
        Dim vl_sWk As String
        Dim vl_eWk As Object
        Dim vl_iFileFlag As Integer ''2014/08/21
        Dim vl_iWk As Integer
        Dim vl_iWkFieldSize As Integer

        'データベースのオープン
        vl_sOutDBFname = "振込ＨＴTBL"
        ' This uses a different layout table from the 給賞 functions but writes to the same header
        ' table.
        vl_sInfoDBFname = "FL全銀口振情報"

        Dim vl_sCon As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vru_Info.DBName & ";Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"
        MyDB = New FTRLibrary.PCBank.FBWCommon.DB.Database
        MyDB.ConnectionString = vl_sCon

        'FBＷサブシステムのデータベースのオープン
        MyDB.Open()

        '出力先ファイルのオープン
        vl_sOutDBFname = "SELECT * From " & vl_sOutDBFname

        rsOut11 = MyDB.Execute(vl_sOutDBFname)

        '情報ファイルのオープン
        vl_sInfoDBFname = "SELECT * From " & vl_sInfoDBFname & " Where [種類] = 1" & " Order by [番号]"

        rsInfo = MyDB.Execute(vl_sInfoDBFname)

        rsOut11.AddNew(False)

        ' As in pnfs_makeH_ZENtoDB11, the identifier is kept for the detail rows that follow.
        vru_Info.DBfno = CInt(rsOut11.Fields("ファイル識別番号").Value)

        '----------------------------------------------------------------------
        '　メイン処理
        '----------------------------------------------------------------------
        Dim vl_vSpecGet As Object
        While Not rsInfo.EOF              'レコードが終わるまで
            vl_vSpecGet = rsInfo.Fields("特殊DB").Value
            '通常,ＦＢシステムのファイル識別番号の場合
            If vl_vSpecGet = 0 Or vl_vSpecGet = 6 Then
                'データフィールドの取出し   
                If rsInfo.Fields("データ型DB").Value = "N" Then     'N属性の場合
                    vl_sWk = Mid(vrs_Record, CInt(rsInfo.Fields("開始位置").Value), CInt(rsInfo.Fields("サイズ").Value))
                    rsOut11.Fields(rsInfo.Fields("DB番号").ToString).Value = Val(vl_sWk)
                ElseIf rsInfo.Fields("データ型DB").Value = "C" Then
                    'C属性の場合   
                    vl_sWk = Mid(vrs_Record, CInt(rsInfo.Fields("開始位置").Value), CInt(rsInfo.Fields("サイズ").Value))

                    'データ型がC4からのコンバート
                    vl_iWkFieldSize = CInt(rsInfo.Fields("サイズ").Value)
                    vl_iErr = pnfs_FormatC4(vl_sWk, vl_iWkFieldSize, vl_eWk)
                    rsInfo.Fields("サイズ").Value = vl_iWkFieldSize

                    If vl_iErr <> C_ERR_NONE Then
                        pnfs_makeH_ZENtoDB91 = vl_iErr
                    End If

                    'データフィールドへの代入     
                    rsOut11.Fields(rsInfo.Fields("DB番号").ToString).Value = vl_eWk
                End If

            ElseIf vl_vSpecGet = 2 Then     '依頼日の場合
                ''2014/08/21
                vl_iFileFlag = 1
                ''2014/08/21
                '文字データを取り出し
                vl_sWk = Mid(vrs_Record, CInt(rsInfo.Fields("開始位置").Value), CInt(rsInfo.Fields("サイズ").Value))

                ''2014/08/12
                '年は西暦４桁で入れる必要があるので現運用日から判断する
                vl_eWk = CStr(Year(Now)) & "/" & Left(vl_sWk, 2) & "/" & Right(vl_sWk, 2)

                'データフィールドへの代入     
                rsOut11.Fields(rsInfo.Fields("DB番号").ToString).Value = CDate(vl_eWk)

                ''2014/08/21
                vl_iFileFlag = 0
                ''2014/08/21

            End If

            rsInfo.MoveNext()

        End While

        rsInfo.Close()
        rsInfo = Nothing

        '----------------------------------------------------------------------
        '　追加処理
        '----------------------------------------------------------------------

        '種別名
        rsOut11.Fields("種別名").Value = pnfs_GetSyubetumei(vru_Info.DBName, vru_Info.Syubetu)

        'ファイル内容
        rsOut11.Fields("ファイル内容").Value = DBNull.Value

        '作成者
        rsOut11.Fields("作成者").Value = DBNull.Value

        rsOut11.Fields("作成日").Value = Now

        'KEY BREAK用(エラーの処理をしなければ必要なし)
        vms_sBankCD = rsOut11.Fields("仕向銀行コード").Value       'KEY BREAK用 仕向側銀行コード
        ' These are set before the confirmation-code lookup and without CStr, and vms_TohoTesuryo
        ' is not reset in this function.
        vms_sSitenCD = rsOut11.Fields("仕向支店コード").Value      'KEY BREAK用 仕向側支店コード

        vl_iWk = pnfs_GetKakunin(vru_Info.DBName, rsOut11.Fields("仕向銀行コード").Value, rsOut11.Fields("仕向支店コード").Value, rsOut11.Fields("預金種目").Value, rsOut11.Fields("口座番号").Value, vl_sWk)
        If vl_iWk = C_ERR_NONE Then
            ''2007.06.22
            rsOut11.Fields("銀行センター確認コード").Value = vl_sWk
            rsOut11.Fields("当方センター確認コード").Value = IIf(vms_TouhouSenter = "", DBNull.Value, vms_TouhouSenter)
            ''2007.06.22
        Else    '確認コードの取得に失敗
            pnfs_makeH_ZENtoDB91 = C_ERR_GET_KAKUNIN
            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & PCBank.FBWCommon.MessageService.GetMsg(cDBMessage_StandardCodeIsNothing, "")
            rsOut11.Close()
            ' Unlike pnfs_makeH_ZENtoDB11, this failure path writes no trace log entry before
            ' leaving.
            GoTo Exit_Renamed
        End If

        rsOut11.Fields("処理状態").Value = C_FBW_SHORI_JOTAI_DATA_TORIKOMI   'データ取込済

        rsOut11.Fields("依頼人名漢字").Value = DBNull.Value      '依頼人名漢字

        rsOut11.Fields("仕向銀行名漢字").Value = DBNull.Value    '仕向銀行名漢字

        rsOut11.Fields("仕向支店名漢字").Value = DBNull.Value    '仕向支店名漢字

        rsOut11.Fields("データ送信件数").Value = 0               'データ送信件数(初期値）

        ' This header also zeroes 支払合計金額, which pnfs_makeH_ZENtoDB11 does not set.
        rsOut11.Fields("支払合計金額").Value = 0                 '支払合計金額

        rsOut11.Fields("振込手数料合計").Value = 0               '振込手数料合計

        rsOut11.Fields("先方負担手数料計").Value = 0             '先方負担手数料計

        rsOut11.Fields("当方負担手数料計").Value = 0             '当方負担手数料計

        rsOut11.Fields("識別表示").Value = 0                     '識別表示

        rsOut11.Fields("依頼人明細識別").Value = 0               '依頼人明細識別

        rsOut11.Fields("ソート順").Value = 0                     'ソート順

        rsOut11.Fields("伝票開区分").Value = 0                   '伝票開区分 


        'データベースの更新
        rsOut11.Update()

        'FBWサブシステムのデータベースのクローズ
        rsOut11.Close()


Exit_Renamed:

        If Not MyDB Is Nothing Then MyDB.Close()
        Exit Function

Err_Renamed:

        ' The flag test works as in pnfs_makeH_ZENtoDB11: only an error during the date step is
        ' reported as a wrong file.
        If vl_iFileFlag = 1 Then
            pnfs_makeH_ZENtoDB91 = C_ERR_WRONG_FILE
            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & PCBank.FBWCommon.MessageService.GetMsg(cDBMessage_WrongFile, "")
            rsInfo.Close()
        Else
            pnfs_makeH_ZENtoDB91 = C_ERR_GENERAL
            If rsInfo Is Nothing Then
                vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "*エラー  " & Err.Description
            Else
                vrs_ErrMsg = vrs_ErrMsg & vbCrLf _
                    & "*エラー  (開始位置=" & VB6.Format(rsInfo.Fields("開始位置").Value, "000") & ",サイズ=" & VB6.Format(rsInfo.Fields("サイズ").Value, "000") & ")  " _
                    & rsInfo.Fields("項目名").Value & " : " & Err.Description

                rsInfo.Close()
            End If
        End If

        'FBWサブシステムのデータベースのクローズ
        If Not rsOut11 Is Nothing Then rsOut11.Close()

        PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)

        GoTo Exit_Renamed

    End Function

End Module
