' Turns one parsed text record (vrs_Koumoku, read from index 1 upward) into either a fixed-width
' output line or a new row in the work database, driven by layout rows held in an FL全銀 table of
' the same database. pnfs_makeE_TXTtoZEN builds the output line from layout rows with [種類] = 4.
' pnfs_makeH_TXTtoDB21 inserts a header row into 振込ＨＴTBL from rows with [種類] = 1, stores its
' ファイル識別番号 in vru_Info.DBfno and resets the module fee totals. pnfs_makeD_TXTtoDB21 inserts one
' detail row into 総振ＤTBL from rows with [種類] = 2, copies vru_Info.DBfno into it and adds to those
' totals, so it depends on the header call having run first for the same vru_Info.
' pnfs_makeD_TXTtoDB routes a detail record to the function for its Syubetu, and every function
' opens and closes its own connection per call.
Option Strict Off
Option Explicit On

Imports FTRLibrary.PCBank.FBWCommon
Imports Microsoft.VisualBasic.Compatibility

Partial Module CDZ_FLC
	'-------------------- 変数定義 --------------------

#Region "テンプレートファイルのセット"
    ''' <summary>
    ''' Walks the layout rows in [番号] order and appends one formatted piece per row, so the line's
    ''' column order is the layout order, not the order of vrs_Koumoku. Returns 0 on success, 101
    ''' when at least one character field failed formatting (the line is still built in full), or
    ''' 5999 on any runtime error, which replaces an earlier 101.
    ''' </summary>
    Private Function pnfs_makeE_TXTtoZEN(ByRef vru_Info As InfoZENTXT, ByRef vrs_Koumoku() As String, ByRef vrs_maxIndex As Integer, _
                                         ByRef vrs_OutLine As String, ByRef vrs_ErrMsg As String) As Integer
        '機能: テキストデータ用DBのデータをデータテキストファイルに出力する.
        '引数: vru_Info      (IO)ワークテーブルの情報
        '      vrs_Koumoku() (I )出力する項目
        '      vrs_maxIndex  (I )項目数
        '      vrs_OutLine   (O )出力する1行分のデータ
        '      vrs_ErrMsg    (O )エラーメッセージ
        '返値: 0            正常
        '      5999         システムエラー
        '      上記以外は固有エラー番号

        '-------------------- 変数定義 --------------------
        Dim wri_Ret As Integer                  '書式変換の戻り値
        Dim wrs_ZOUTBL As String                '連動情報TBL
        Dim wru_DB As DB.Database                'ＯＲＡ用データベースオブジェクト
        Dim wru_Rs As DB.Recordset               'ＯＲＡ用レコードセットオブジェクト
        Dim wrs_DBName As String                'DB名
        Dim vwt_Item As Object
        Dim wrd_Item1 As Object
        Dim wrs_FormatItem1 As String
        Dim wri_Index As Integer


        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")


        On Error GoTo pnfs_makeE_TXTtoZEN_Err

        pnfs_makeE_TXTtoZEN = 0

        ' A Syubetu not listed here leaves wrs_ZOUTBL empty, so the query built below has no table
        ' name.
        Select Case vru_Info.Syubetu
            Case 11, 12
                wrs_ZOUTBL = "FL全銀給賞情報"
            Case 21
                wrs_ZOUTBL = "FL全銀総振情報"
            Case 24
                wrs_ZOUTBL = "FL全銀支払情報"
            Case 76
                wrs_ZOUTBL = "FL全銀法税都情報"
            Case 77
                wrs_ZOUTBL = "FL全銀法税市情報"
            Case 86
                wrs_ZOUTBL = "FL全銀法税都情報新"
            Case 87
                wrs_ZOUTBL = "FL全銀法税市情報新"
            Case 91
                wrs_ZOUTBL = "FL全銀口振情報"
            Case 99
                wrs_ZOUTBL = "FL全銀個税情報"
        End Select

        wrs_DBName = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vru_Info.DBName & ";Jet OLEDB:Database Password=<DB_PASSWORD>;"

        wru_DB = New DB.Database
        wru_DB.ConnectionString = wrs_DBName & ""
        wru_DB.Open()

        ' Only layout rows with [種類] = 4 take part; their order by [番号] fixes the order of the
        ' output fields.
        wrs_ZOUTBL = "SELECT * From " & wrs_ZOUTBL & " Where [種類] = 4 Order by [番号]"
        wru_Rs = wru_DB.Execute(wrs_ZOUTBL)

        vrs_OutLine = ""
        ' wri_Index advances once per layout row, including the special rows, so special rows also
        ' use up a slot of vrs_Koumoku. Example: if row 3 is a 項目なし filler, vrs_Koumoku(3) is
        ' skipped and row 4 reads vrs_Koumoku(4).
        wri_Index = 1
        While Not wru_Rs.EOF
            ' The 特殊 value picks how the row is written: 0 takes a data item, 1 and 5 write サイズ
            ' spaces, 3 writes a single "9", and any other value writes nothing while still
            ' advancing the index.
            vwt_Item = wru_Rs.Fields("特殊").Value
            '通常の項目であれば                Case 0
            If vwt_Item = 0 Then
                If (wru_Rs.Fields("データ型").Value = "N") Then  '数値型の項目であれば
                    ' When the record has fewer items than layout rows, numeric fields are
                    ' formatted from 0 and character fields from "", so every column is still
                    ' present. Numeric items are RTrim'd first, while character items go to
                    ' pnfs_FormatC untrimmed.
                    If wri_Index <= vrs_maxIndex Then
                        wrd_Item1 = RTrim(vrs_Koumoku(wri_Index))
                    Else
                        wrd_Item1 = 0
                    End If
                    ' The text that pnfs_FormatN leaves in wrs_FormatItem1 is what gets appended
                    ' to the line.
                    wri_Ret = pnfs_FormatN(wrd_Item1, wru_Rs.Fields("サイズ").Value, wrs_FormatItem1)
                    vrs_OutLine = vrs_OutLine & wrs_FormatItem1
                ElseIf (wru_Rs.Fields("データ型").Value = "C") Then    '文字型の項目であれば
                    If wri_Index <= vrs_maxIndex Then
                        wrd_Item1 = vrs_Koumoku(wri_Index)
                    Else
                        wrd_Item1 = ""
                    End If
                    wri_Ret = pnfs_FormatC(wrd_Item1, wru_Rs.Fields("サイズ").Value, wrs_FormatItem1)
                    vrs_OutLine = vrs_OutLine & wrs_FormatItem1
                    ' A character formatting failure does not stop the loop: message 2219 naming
                    ' the 項目名 is added, the result becomes 101, and the later fields are still
                    ' appended.
                    If wri_Ret <> 0 Then
                        vrs_ErrMsg = vrs_ErrMsg & vbCrLf & PCBank.FBWCommon.MessageService.GetMsg(2219, CStr(wru_Rs.Fields("項目名").Value))
                        pnfs_makeE_TXTtoZEN = 101
                    End If
                End If

                '改行項目であれば                Case 1
            ElseIf vwt_Item = 1 Then
                ' Pads with as many spaces as サイズ; for example, サイズ 3 adds "   ".
                vrs_OutLine = vrs_OutLine & New String(" "c, wru_Rs.Fields("サイズ").Value)

                '行変更項目であれば
            ElseIf vwt_Item = 3 Then
                ' Appends one "9" whatever サイズ says.
                vrs_OutLine = vrs_OutLine & "9"

                '項目なし項目であれば                Case 5
            ElseIf vwt_Item = 5 Then
                vrs_OutLine = vrs_OutLine & New String(" "c, wru_Rs.Fields("サイズ").Value)
            Else
            End If
            wru_Rs.MoveNext()
            wri_Index = wri_Index + 1
        End While


        ' On the normal path both objects are known to be open; the error path instead goes
        ' through pnfs_CloseDBObj, since the failure may have come before either was opened.
        wru_Rs.Close()
        wru_DB.Close()

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        Return pnfs_makeE_TXTtoZEN

' Any runtime error lands here; the error number and description go into vrs_ErrMsg and the
' function returns 5999.
pnfs_makeE_TXTtoZEN_Err:
        pnfs_makeE_TXTtoZEN = 5999
        vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "    (エラー番号=" & CStr(Err.Number) & ") " & Err.Description
        vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "    makeE_TXTtoZEN : システムエラー"
        PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)
        pnfs_CloseDBObj(wru_Rs)
        pnfs_CloseDBObj(wru_DB)
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        Return 5999
    End Function

#End Region

#Region "ワークデータＤＢの作成　ＦＢ移送総合振込情報"
    ''' <summary>
    ''' Creates one header row from a text record, then fills the fixed header fields, looks up the
    ''' confirmation codes and resets the module totals used by the detail calls. Returns 0, 5010
    ''' when the confirmation code lookup fails (the row is still saved), or 5999 on a runtime
    ''' error.
    ''' </summary>
    Private Function pnfs_makeH_TXTtoDB21(ByRef vru_Info As InfoDBTXT, ByRef vrs_Koumoku() As String, ByRef vrs_maxIndex As Integer, ByRef vrs_ErrMsg As String) As Integer
        '機能: テキストデータ用ＤＢをワークデータＤＢに転記する.

        '引数: vru_Info      (IO)ワークテーブルの情報
        '      vrs_Koumoku() (I )ファイルから読み込んだ１行の項目
        '      vrs_maxIndex  (I )項目数
        '      vrs_ErrMsg    (O )エラーメッセージ
        '返値: 0       正常
        '      5010    通常のエラー(続行可）
        '      5999    システムエラー
        '      上記以外は固有エラー番号

        '-------------------- 変数定義 --------------------
        Dim wrs_Item As String
        Dim wri_Ret As Integer
        Dim wrd_Item As Object
        Dim wrd_Item2 As Object
        Dim wrs_ZOUTTBL As String
        Dim wrs_ZTRANTBL As String
        Dim wru_DB As DB.Database
        Dim wru_Rs As DB.Recordset
        Dim wru_Rs1 As DB.Recordset
        Dim wrs_DBName As String
        Dim vwt_Item As Object
        Dim wri_Ret2 As Integer
        Dim wrd_Item1 As Object
        Dim wri_Index As Integer

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")


        On Error GoTo pnfs_makeH_TXTtoDB21_Err

        pnfs_makeH_TXTtoDB21 = 0

        wrs_DBName = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vru_Info.DBName & ";Jet OLEDB:Database Password=<DB_PASSWORD>;"
        wru_DB = New DB.Database
        wru_DB.ConnectionString = wrs_DBName & ""
        wru_DB.Open()

        wrs_ZTRANTBL = "振込ＨＴTBL"
        ' Both branches pick the same table, so every Syubetu reads its layout from FL全銀総振情報.
        Select Case vru_Info.Syubetu
            Case 21
                wrs_ZOUTTBL = "FL全銀総振情報"
            Case Else
                wrs_ZOUTTBL = "FL全銀総振情報"
        End Select

        wrs_ZTRANTBL = "SELECT * From " & wrs_ZTRANTBL
        ' wru_Rs1 is opened over the whole target table only so that AddNew can append a row to
        ' it.
        wru_Rs1 = wru_DB.Execute(wrs_ZTRANTBL)
        wrs_ZOUTTBL = "SELECT * From " & wrs_ZOUTTBL & " Where [種類] = 1 Order by [番号]"
        wru_Rs = wru_DB.Execute(wrs_ZOUTTBL)

        wru_Rs1.AddNew()
        ' The ファイル識別番号 of the new row is read before Update and kept in vru_Info, which is passed
        ' ByRef, so the later detail calls can stamp it onto their rows.
        vru_Info.DBfno = wru_Rs1.Fields("ファイル識別番号").Value

        wri_Index = 1

        While Not wru_Rs.EOF
            ' The DB-side columns (特殊DB, データ型DB) drive this mapping, and DB番号 names the target
            ' column in 振込ＨＴTBL.
            vwt_Item = wru_Rs.Fields("特殊DB").Value
            '通常の項目であれば                Case 0
            If vwt_Item = 0 Then
                '値をセット
                If (wru_Rs.Fields("データ型DB").Value = "N") Then  '数値型の項目であれば
                    ' Numeric items pass through Val, so "00123" is stored as 123, and a missing
                    ' item is stored as 0.
                    If wri_Index <= vrs_maxIndex Then
                        wrd_Item = vrs_Koumoku(wri_Index)
                    Else
                        wrd_Item = 0
                    End If
                    wru_Rs1.Fields(wru_Rs.Fields("DB番号").ToString()).Value = Val(wrd_Item)
                ElseIf (wru_Rs.Fields("データ型DB").Value = "C") Then    '文字型の項目であれば
                    ' A missing character item writes Nothing into the column instead of an empty
                    ' string.
                    If wri_Index <= vrs_maxIndex Then
                        wri_Ret = pnfs_FormatC4(vrs_Koumoku(wri_Index), wru_Rs.Fields("サイズ").Value, wrd_Item)
                    Else
                        wrd_Item = Nothing
                    End If
                    wru_Rs1.Fields(wru_Rs.Fields("DB番号").ToString()).Value = wrd_Item
                End If

                '日付項目であれば
            ElseIf vwt_Item = 2 Then
                ' Date items carry only month and day: Val("315") gives 315, which is formatted as
                ' "0315", and the date becomes the current year followed by "/03/15" before CDate
                ' converts it. This branch reads vrs_Koumoku without the vrs_maxIndex check.
                wrs_Item = VB6.Format(Val(vrs_Koumoku(wri_Index)), "0000")
                wrd_Item2 = Year(Now) & "/" & Left(wrs_Item, 2) & "/" & Right(wrs_Item, 2)
                wru_Rs1.Fields(wru_Rs.Fields("DB番号").ToString()).Value = CDate(wrd_Item2)

            Else
                ' For 特殊DB 6 the number is stored as the text pnfs_FormatN produces for the サイズ
                ' width; any other 特殊DB value leaves the column untouched.
                Select Case vwt_Item
                    Case 6
                        wrd_Item1 = Val(vrs_Koumoku(wri_Index))
                        wri_Ret2 = pnfs_FormatN(wrd_Item1, wru_Rs.Fields("サイズ").Value, wrs_Item)
                        wru_Rs1.Fields(wru_Rs.Fields("DB番号").ToString()).Value = wrs_Item
                    Case Else

                End Select
            End If
            wru_Rs.MoveNext()
            wri_Index = wri_Index + 1
        End While

        wru_Rs.Close()
        wru_Rs = Nothing

        ' These fixed fields are set after the mapped columns, so they override anything the
        ' layout wrote to the same columns.
        wru_Rs1.Fields("種別名").Value = pnfs_GetSyubetumei(vru_Info.DBName, vru_Info.Syubetu)
        wru_Rs1.Fields("ファイル内容").Value = Nothing
        wru_Rs1.Fields("作成者").Value = Nothing
        wru_Rs1.Fields("作成日").Value = Now

        '銀行センター確認コード
        wri_Ret = pnfs_GetKakunin(vru_Info.DBName, wru_Rs1.Fields("仕向銀行コード").Value, wru_Rs1.Fields("仕向支店コード").Value, _
                                  wru_Rs1.Fields("預金種目").Value, wru_Rs1.Fields("口座番号").Value, wrs_Item)

        ' The lookup uses the sending bank, branch, 預金種目 and 口座番号 just mapped from the text. On
        ' success, both codes are set, and an empty vms_TouhouSenter is stored as Nothing. On
        ' failure, message 2160 is added and the result becomes 5010, but the row is still
        ' completed and saved.
        If wri_Ret = 0 Then
            wru_Rs1.Fields("銀行センター確認コード").Value = wrs_Item
            wru_Rs1.Fields("当方センター確認コード").Value = IIf(vms_TouhouSenter = "", Nothing, vms_TouhouSenter)
        Else
            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & PCBank.FBWCommon.MessageService.GetMsg(2160, "")
            pnfs_makeH_TXTtoDB21 = 5010
        End If

        ' The count and total columns start at 0 here; this file does not write the detail totals
        ' back into the header row.
        wru_Rs1.Fields("処理状態").Value = 1
        wru_Rs1.Fields("依頼人名漢字").Value = Nothing
        wru_Rs1.Fields("仕向銀行名漢字").Value = Nothing
        wru_Rs1.Fields("仕向支店名漢字").Value = Nothing
        wru_Rs1.Fields("データ送信件数").Value = 0
        wru_Rs1.Fields("支払合計金額").Value = 0
        wru_Rs1.Fields("振込手数料合計").Value = 0
        wru_Rs1.Fields("先方負担手数料計").Value = 0
        wru_Rs1.Fields("当方負担手数料計").Value = 0
        wru_Rs1.Fields("識別表示").Value = 0
        wru_Rs1.Fields("依頼人明細識別").Value = 0
        wru_Rs1.Fields("ソート順").Value = 0
        wru_Rs1.Fields("伝票開区分").Value = 1

        ' The sending bank and branch are kept at module level, and the two fee totals are reset
        ' so that the following pnfs_makeD_TXTtoDB21 calls add up fees for this header only.
        vms_sBankCD = wru_Rs1.Fields("仕向銀行コード").Value
        vms_sSitenCD = wru_Rs1.Fields("仕向支店コード").Value
        vms_TohoTesuryo = 0
        vms_KariTesuryo = 0

        ' Nothing reaches the table until this Update.
        wru_Rs1.Update()
        wru_Rs1.Close()
        wru_DB.Close()

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        Return pnfs_makeH_TXTtoDB21


' If 5010 was already set, it is kept and no system error text is added; otherwise the result is
' 5999. While wru_Rs is still open (an error inside the field loop), the message names the current
' layout row; for example, 開始位置 5 and サイズ 10 give "(開始位置=005,サイズ=010)". After the loop wru_Rs is
' Nothing, so the message carries only the description.
pnfs_makeH_TXTtoDB21_Err:
        If pnfs_makeH_TXTtoDB21 <> 5010 Then
            pnfs_makeH_TXTtoDB21 = 5999
            If Not wru_Rs Is Nothing Then
                vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "*エラー  (開始位置=" & VB6.Format(wru_Rs.Fields("開始位置").Value, "000") & _
                                           ",サイズ=" & VB6.Format(wru_Rs.Fields("サイズ").Value, "000") & ")  " & wru_Rs.Fields("項目名").Value & " : " & Err.Description

                wru_Rs.Close()
            Else
                vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "*エラー  " & Err.Description
            End If
        End If

        PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)
        ' No Update is issued on this path before the row's recordset and the connection are
        ' closed.
        pnfs_CloseDBObj(wru_Rs1)
        pnfs_CloseDBObj(wru_DB)
        Return pnfs_makeH_TXTtoDB21

    End Function
#End Region

#Region "ワークデータＤＢの作成　ＦＢ移送総合振込情報"
    ''' <summary>
    ''' Creates one detail row for the header whose id is in vru_Info.DBfno, forces 振込指定区分 to 7 or
    ''' 8, computes fees and updates the module counters. Returns 0, 104 when the fee calculation
    ''' fails (the row is saved with zero fees), or 5999 on a runtime error, which replaces 104.
    ''' </summary>
    Private Function pnfs_makeD_TXTtoDB21(ByRef vru_Info As InfoDBTXT, ByRef vrs_Koumoku() As String, ByRef vrs_maxIndex As Integer, ByRef vrs_ErrMsg As String) As Integer

        '機能: テキストデータ用ＤＢをワークデータＤＢに転記する.

        '引数: vru_Info      (IO)ワークテーブルの情報
        '      vrs_Koumoku() (I )ファイルから読み込んだ１行の項目
        '      vrs_maxIndex  (I )項目数
        '      vrs_ErrMsg    (O )エラーメッセージ
        '返値: 0       正常
        '      5999    システムエラー
        '      上記以外は固有エラー番号

        '-------------------- 変数定義 --------------------
        Dim wrs_Item As String
        Dim wri_Ret As Integer
        Dim wrd_Item As Object
        Dim wru_TESURYO As InfoTESURYO
        Dim wrs_ZOUTTBL As String
        Dim wrs_ZTRANTBL As String
        Dim wru_DB As DB.Database
        Dim wru_Rs As DB.Recordset
        Dim wru_Rs1 As DB.Recordset
        Dim wrs_DBName As String
        Dim vwt_Item As Object
        Dim wri_Ret2 As Integer
        Dim wrd_Item1 As Object
        Dim wri_Index As Integer

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")


        On Error GoTo pnfs_makeD_TXTtoDB21_Err

        pnfs_makeD_TXTtoDB21 = 0

        wrs_DBName = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vru_Info.DBName & ";Jet OLEDB:Database Password=<DB_PASSWORD>;"
        wru_DB = New DB.Database
        wru_DB.ConnectionString = wrs_DBName & ""
        wru_DB.Open()

        wrs_ZTRANTBL = "総振ＤTBL"
        Select Case vru_Info.Syubetu
            Case 21
                wrs_ZOUTTBL = "FL全銀総振情報"
            Case Else
                wrs_ZOUTTBL = "FL全銀総振情報"
        End Select

        wrs_ZTRANTBL = "SELECT * From " & wrs_ZTRANTBL
        wru_Rs1 = wru_DB.Execute(wrs_ZTRANTBL)
        wrs_ZOUTTBL = "SELECT * From " & wrs_ZOUTTBL & " Where [種類] = 2 Order by [番号]"
        wru_Rs = wru_DB.Execute(wrs_ZOUTTBL)

        wru_Rs1.AddNew()
        wri_Index = 1
        While Not wru_Rs.EOF
            ' 特殊DB 0 is handled as in the header function, and 6 formats a number as text. Any
            ' other value, including the date value 2 used by the header, leaves the column unset.
            vwt_Item = wru_Rs.Fields("特殊DB").Value
            '通常の項目であれば  Case 0
            If vwt_Item = 0 Then
                '値をセット
                If (wru_Rs.Fields("データ型DB").Value = "N") Then  '数値型の項目であれば
                    If wri_Index <= vrs_maxIndex Then
                        wrd_Item = vrs_Koumoku(wri_Index)
                    Else
                        wrd_Item = 0
                    End If
                    wru_Rs1.Fields(wru_Rs.Fields("DB番号").ToString()).Value = Val(wrd_Item)
                ElseIf (wru_Rs.Fields("データ型DB").Value = "C") Then    '文字型の項目であれば
                    If wri_Index <= vrs_maxIndex Then
                        wri_Ret = pnfs_FormatC4(vrs_Koumoku(wri_Index), wru_Rs.Fields("サイズ").Value, wrd_Item)
                    Else
                        wrd_Item = Nothing
                    End If
                    wru_Rs1.Fields(wru_Rs.Fields("DB番号").ToString()).Value = wrd_Item
                End If

                '特定項目の数値であればCase 6
            ElseIf vwt_Item = 6 Then
                '値をセット
                If wri_Index > vrs_maxIndex Then
                    wrd_Item = Nothing
                ElseIf vrs_Koumoku(wri_Index) = "" Then
                    wrd_Item = Nothing
                Else
                    wrd_Item = vrs_Koumoku(wri_Index)
                End If
                wrd_Item1 = Val(wrd_Item)
                wri_Ret2 = pnfs_FormatN(wrd_Item1, wru_Rs.Fields("サイズ").Value, wrs_Item)
                wru_Rs1.Fields(wru_Rs.Fields("DB番号").ToString()).Value = wrs_Item

            Else
            End If
            wru_Rs.MoveNext()
            wri_Index = wri_Index + 1
        End While

        wru_Rs.Close()
        wru_Rs = Nothing

        ' This links the detail to its header through the id stored by pnfs_makeH_TXTtoDB21.
        wru_Rs1.Fields("ファイル識別番号").Value = vru_Info.DBfno
        wru_Rs1.Fields("被仕向銀行名漢字").Value = Nothing
        wru_Rs1.Fields("被仕向支店名漢字").Value = Nothing
        wru_Rs1.Fields("受取人名漢字").Value = Nothing
        ' If pnfs_MakeSortKana returns an empty string, the raw 受取人名カナ is used as the sort key.
        wrd_Item = pnfs_MakeSortKana(wru_Rs1.Fields("受取人名カナ").Value)
        wrs_Item = wrd_Item
        If wrs_Item = "" Then
            wrs_Item = wru_Rs1.Fields("受取人名カナ").Value
        End If
        wru_Rs1.Fields("受取人名ソートカナ").Value = wrs_Item
        '口座に関する項目　取引先マスター、振込先の登録ありする
        Call pnfs_makeKokyaku2(wru_Rs1)
        ' Null, or any value other than 7 or 8, becomes 8; for example, 7 stays 7 and 5 becomes 8.
        If IsDBNull(wru_Rs1.Fields("振込指定区分").Value) Then
            wru_Rs1.Fields("振込指定区分").Value = 8
        Else
            If wru_Rs1.Fields("振込指定区分").Value <> 7 And wru_Rs1.Fields("振込指定区分").Value <> 8 Then
                wru_Rs1.Fields("振込指定区分").Value = 8
            End If
        End If

        ' 支払金額 is copied from 振込金額, with the fee always borne by this side (負担 1) and the other
        ' side's fee set to 0.
        wru_Rs1.Fields("支払金額").Value = wru_Rs1.Fields("振込金額").Value
        wru_Rs1.Fields("振込手数料負担").Value = 1
        wru_Rs1.Fields("先方負担手数料").Value = 0

        ' pnfs_CalcChargeIK reports success with -1, not 0, and hands back the provisional fee in
        ' tesuryoK and the actual fee in tesuryoJ.
        wru_TESURYO.DBName = vru_Info.DBName
        wru_TESURYO.Kingaku = wru_Rs1.Fields("振込金額").Value
        wru_TESURYO.dBankCD = wru_Rs1.Fields("被仕向銀行コード").Value
        wru_TESURYO.dSitencd = wru_Rs1.Fields("被仕向支店コード").Value
        wru_TESURYO.FuriKubun = wru_Rs1.Fields("振込指定区分").Value
        wri_Ret = pnfs_CalcChargeIK(wru_TESURYO)

        ' The fees are added to the totals that the header call reset; for example, details with
        ' actual fees of 100 and 200 leave vms_TohoTesuryo at 300.
        If wri_Ret = -1 Then
            wru_Rs1.Fields("振込手数料仮").Value = wru_TESURYO.tesuryoK
            wru_Rs1.Fields("振込手数料実").Value = wru_TESURYO.tesuryoJ
            vms_TohoTesuryo = vms_TohoTesuryo + wru_TESURYO.tesuryoJ
            vms_KariTesuryo = vms_KariTesuryo + wru_TESURYO.tesuryoK
        Else
            ' On failure, both fees are stored as 0, message 2168 is added and the result becomes
            ' 104, but the row is still saved.
            wru_Rs1.Fields("振込手数料仮").Value = 0
            wru_Rs1.Fields("振込手数料実").Value = 0
            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & PCBank.FBWCommon.MessageService.GetMsg(2168, "")
            pnfs_makeD_TXTtoDB21 = 104
        End If

        wru_Rs1.Fields("調整値有無").Value = 0
        wru_Rs1.Fields("伝票有無").Value = 0
        wru_Rs1.Fields("伝票件数").Value = 0
        wru_Rs1.Fields("明細作成日").Value = Now

        ' Every detail counts toward vms_GoukeiKensu, but only rows with a nonzero 振込金額 count
        ' toward vms_SousinKensu; three details, one of them zero, give 3 and 2.
        vms_GoukeiKensu = vms_GoukeiKensu + 1
        If wru_Rs1.Fields("振込金額").Value <> 0 Then
            vms_SousinKensu = vms_SousinKensu + 1
        End If
        wru_Rs1.Update()
        wru_Rs1.Close()
        wru_DB.Close()

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        Return pnfs_makeD_TXTtoDB21

' Always 5999 here, so a 104 already set is replaced. The message names the failing layout row in
' the same way as in the header function.
pnfs_makeD_TXTtoDB21_Err:
        pnfs_makeD_TXTtoDB21 = 5999
        If Not wru_Rs Is Nothing Then
            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "*エラー  (開始位置=" & VB6.Format(wru_Rs.Fields("開始位置").Value, "000") & _
                                       ",サイズ=" & VB6.Format(wru_Rs.Fields("サイズ").Value, "000") & ")  " & wru_Rs.Fields("項目名").Value & " : " & Err.Description

            wru_Rs.Close()
        Else
            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "*エラー  " & Err.Description
        End If
        PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)
        pnfs_CloseDBObj(wru_Rs1)
        pnfs_CloseDBObj(wru_DB)
        Return pnfs_makeD_TXTtoDB21

    End Function
#End Region

#Region "ワークデータＤＢの作成　ステートメント"
    ''' <summary>
    ''' Chooses the detail builder from Syubetu and passes its result back unchanged. Syubetu 24, or
    ''' any value not listed, calls nothing and returns the default 0.
    ''' </summary>
    Private Function pnfs_makeD_TXTtoDB(ByRef vru_Info As InfoDBTXT, _
                        ByRef vrs_Koumoku() As String, _
                        ByRef vrs_maxIndex As Integer, _
                        ByRef vrs_ErrMsg As String) As Integer
        'Introduction : Read one record of StatementtextDB and converts it to the record of WorkDB
        'Parmeters : wru_info    (I/O) DB infomation
        '            vrs_ErrMsg  (O) error message
        'Return : 0 not  do return in collection
        '         1010 not  do return in collection CAUTION
        '         101   Excess of amount money CAUTION
        '         105   Open New CAUTION
        '         9012  not fix set item CAUTION but ignors and do nextrecord
        '         1509  Owner ignore joint account
        '         6012  not fix set item ERROR do return in collection
        '         5999  System Error

        '-------------------- 変数定義 --------------------
        Select Case vru_Info.Syubetu
            Case 11, 12          ' 給賞
                pnfs_makeD_TXTtoDB = pnfs_makeD_TXTtoDB11(vru_Info, vrs_Koumoku, vrs_maxIndex, vrs_ErrMsg)
            Case 21           ' 振込総合
                pnfs_makeD_TXTtoDB = pnfs_makeD_TXTtoDB21(vru_Info, vrs_Koumoku, vrs_maxIndex, vrs_ErrMsg)
            Case 76           ' 法税都情報
                pnfs_makeD_TXTtoDB = pnfs_makeD_TXTtoDB76(vru_Info, vrs_Koumoku, vrs_maxIndex, vrs_ErrMsg)
            Case 77           ' 法税市情報
                pnfs_makeD_TXTtoDB = pnfs_makeD_TXTtoDB77(vru_Info, vrs_Koumoku, vrs_maxIndex, vrs_ErrMsg)
            Case 86           ' 法税都情報新
                pnfs_makeD_TXTtoDB = pnfs_makeD_TXTtoDB86(vru_Info, vrs_Koumoku, vrs_maxIndex, vrs_ErrMsg)
            Case 87           ' 法税市情報新
                pnfs_makeD_TXTtoDB = pnfs_makeD_TXTtoDB87(vru_Info, vrs_Koumoku, vrs_maxIndex, vrs_ErrMsg)
            Case 91           ' 口振
                pnfs_makeD_TXTtoDB = pnfs_makeD_TXTtoDB91(vru_Info, vrs_Koumoku, vrs_maxIndex, vrs_ErrMsg)
            Case 99           ' 個税
                pnfs_makeD_TXTtoDB = pnfs_makeD_TXTtoDB99(vru_Info, vrs_Koumoku, vrs_maxIndex, vrs_ErrMsg)
            Case Else
        End Select

        Return pnfs_makeD_TXTtoDB
    End Function

#End Region

End Module
