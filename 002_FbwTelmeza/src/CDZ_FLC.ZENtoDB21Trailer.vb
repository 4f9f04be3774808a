' Loads fixed-length records into an Access database, using layout tables to decide where each
' field goes. For each layout row, the slice of the record at its 開始位置 and サイズ is converted and
' written to the column named by its DB番号. pnfs_makeD_ZENtoDB21 adds one 総振ＤTBL row per data
' record and adds to the module-level counters and fee totals. pnfs_makeT_ZENtoDB then fills the
' matching header row from the trailer record, copies those totals in and checks the trailer
' count. So every data record must pass through pnfs_makeD_ZENtoDB21 before the trailer is
' handled, and nothing here resets those accumulators.
Option Strict Off
Option Explicit On

Imports FTRLibrary.PCBank.FBWCommon
Imports FTRLibrary.PCBank.FBWCommon.DB
Imports Microsoft.VisualBasic.Compatibility
Imports FTRLibrary
Imports Microsoft.VisualBasic

Partial Module CDZ_FLC

    ''' <summary>
    ''' Looks up one account in 口座名義TBL. It returns 銀行センター確認コード through vrs_Kakunin and also stores
    ''' 当方センター確認コード in the module-level vms_TouhouSenter. The result is 0 when a row is found, 5010
    ''' when no row matches, and 5999 on any error after logging it.
    ''' </summary>
    Private Function pnfs_GetKakunin(ByRef vrs_InfoDBName As String, ByRef vrs_BankCode As String, ByRef vrs_SitenCode As String, ByRef vrs_Syumoku As Integer, ByRef vrs_KouzaCode As String, ByRef vrs_Kakunin As String) As Integer
        TraceLog.DebugLog(vgs_UserID, "開始")

        On Error GoTo ERR_Renamed
        pnfs_GetKakunin = 0

        ' Cleared first so the caller sees an empty code on both the not-found and the error
        ' paths.
        vrs_Kakunin = ""

        Dim DBJet1 As Database
        Dim DBSnap As Recordset

        Dim Dbstr As String
        Dim Sstr As String

        Dbstr = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vrs_InfoDBName & ";Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"

        DBJet1 = New Database
        DBJet1.ConnectionString = Dbstr
        DBJet1.Open()

        ' Text values are wrapped in double quotes, and any embedded double quote is doubled, so a
        ' code 12"3 is sent as "12""3".
        Sstr = "SELECT * From 口座名義TBL where [銀行コード] = " & Chr(34) & Replace(vrs_BankCode, Chr(34), Chr(34) & Chr(34)) & Chr(34) & " And [支店コード] = " & Chr(34) & Replace(vrs_SitenCode, Chr(34), Chr(34) & Chr(34))
        ' 科目コード is compared as a bare number. The account number gets "000" in front before
        ' matching, so an input of 1234567 is looked up as 0001234567.
        Sstr = Sstr & Chr(34) & " And [科目コード] = " & vrs_Syumoku & " And [口座番号] = " & Chr(34) & "000" & Replace(vrs_KouzaCode, Chr(34), Chr(34) & Chr(34)) & Chr(34)

        DBSnap = DBJet1.Execute(Sstr)

        If DBSnap.EOF = False Then
            '当方なら相手方支払時確認コード
            vrs_Kakunin = DBSnap.Fields("銀行センター確認コード").Value & ""

            vms_TouhouSenter = DBSnap.Fields("当方センター確認コード").Value & ""
        Else
            '登録がない場合
            pnfs_GetKakunin = 5010
        End If
        DBSnap.Close()
        DBSnap = Nothing
        DBJet1.Close()

        TraceLog.DebugLog(vgs_UserID, "終了")
        Exit Function


' Either object may still be Nothing if the failure happened before it was assigned, which is why
' each Close is guarded.
ERR_Renamed:
        pnfs_GetKakunin = 5999
        If Not DBSnap Is Nothing Then DBSnap.Close()
        TraceLog.ErrorLog(vgs_UserID, Err.Description)
        If Not DBJet1 Is Nothing Then DBJet1.Close()
        TraceLog.DebugLog(vgs_UserID, "終了")
    End Function

    ''' <summary>
    ''' Builds one 総振ＤTBL row from a single data record. With vrs_MasFlg = 0 the fees are computed
    ''' by pnfs_CalcChargeIK; any other value takes the payment and fee columns straight from the
    ''' record. Returns 0, or 104 when fee calculation fails (the row is still saved), or 5999 on
    ''' error; messages are appended to vrs_ErrMsg.
    ''' </summary>
    Private Function pnfs_makeD_ZENtoDB21(ByRef vru_Info As InfoDBZEN, ByRef vrs_Record As String, ByRef vrs_ErrMsg As String, ByRef vrs_MasFlg As Integer) As Integer
        On Error GoTo ERR_Renamed
        pnfs_makeD_ZENtoDB21 = 0
        Dim DBJet1 As Database
        Dim DBSnapTBL As Recordset
        Dim DBSnap As Recordset
        Dim TableName As String
        Dim FieldDBKoumoku As String
        Dim JetDbStr As String
        Dim NittouName As String
        Dim sHuri As InfoTESURYO
        Dim skekka As String
        Dim Ksaki As Object
        Dim vl_length As Integer
        Dim Kstr As Object
        Dim kflg As Integer
        TableName = "総振ＤTBL"
        FieldDBKoumoku = "FL全銀総振情報"

        JetDbStr = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vru_Info.DBName & ";Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"

        DBJet1 = New Database
        DBJet1.ConnectionString = JetDbStr
        DBJet1.Open()

        '振込データＨＴテーブル
        TableName = "SELECT * From " & TableName
        DBSnapTBL = DBJet1.Execute(TableName)

        ' Only layout rows with 種類 = 2 describe data records. Ordering by 番号 applies the fields in
        ' layout order, so if two rows name the same column, the later one wins.
        FieldDBKoumoku = "SELECT * From " & FieldDBKoumoku & " Where [種類] = 2 Order by [番号]"

        DBSnap = DBJet1.Execute(FieldDBKoumoku)

        ' The new row is started before the loop so each layout field can write into it; it is
        ' saved by Update further down.
        DBSnapTBL.AddNew(False)

        While DBSnap.EOF = False
            ' Only kinds 0 and 6 are copied for data records; every other 特殊DB kind is skipped
            ' here.
            Select Case DBSnap.Fields("特殊DB").Value
                Case 0, 6
                    '通常項目
                    Select Case DBSnap.Fields("データ型DB").Value
                        Case "N"
                            ' Mid is 1-based, so start 21 with size 4 takes characters 21–24. Val
                            ' turns "0012500" into 12500 and gives 0 for blanks or non-numeric
                            ' text.
                            skekka = Mid(vrs_Record, DBSnap.Fields("開始位置").Value, DBSnap.Fields("サイズ").Value)
                            DBSnapTBL.Fields(DBSnap.Fields("DB番号").ToString).Value = Val(skekka)

                        Case "C"
                            skekka = Mid(vrs_Record, DBSnap.Fields("開始位置").Value, DBSnap.Fields("サイズ").Value)
                            vl_length = CInt(DBSnap.Fields("サイズ").Value)


                            ' pnfs_FormatC4 gets the raw slice and its length and returns the
                            ' value to store in Kstr. vl_length is passed by reference and is then
                            ' written back to the layout row's サイズ.
                            kflg = pnfs_FormatC4(skekka, vl_length, Kstr)

                            DBSnap.Fields("サイズ").Value = vl_length
                            DBSnapTBL.Fields(DBSnap.Fields("DB番号").ToString).Value = Kstr

                    End Select
                Case Else
                    '新・全銀設定
            End Select
            DBSnap.MoveNext()
        End While
        DBSnap.Close()
        DBSnap = Nothing

        ' Ties the row to its file through DBfno. The kanji name columns are not taken from the
        ' record, so they are set empty.
        DBSnapTBL.Fields("ファイル識別番号").Value = vru_Info.DBfno
        DBSnapTBL.Fields("被仕向銀行名漢字").Value = vbNullString

        DBSnapTBL.Fields("被仕向支店名漢字").Value = vbNullString
        DBSnapTBL.Fields("受取人名漢字").Value = vbNullString
        With DBSnapTBL.Fields("受取人名カナ")
            Ksaki = pnfs_MakeSortKana(.Value)

        End With
        NittouName = Ksaki

        ' When pnfs_MakeSortKana gives an empty result, the original 受取人名カナ is used as the sort
        ' key.
        If NittouName = "" Then
            NittouName = DBSnapTBL.Fields("受取人名カナ").Value

        End If

        DBSnapTBL.Fields("受取人名ソートカナ").Value = NittouName


        ' Called after the field loop so it sees every column filled from the record.
        Call pnfs_makeKokyaku2(DBSnapTBL)

        ' Only the value 8 is kept. Null or any other value becomes 7, for example 9 becomes 7.
        If IsDBNull(DBSnapTBL.Fields("振込指定区分").Value) Then
            '        振込指定区分がヌルになっているものは仮払として扱う
            DBSnapTBL.Fields("振込指定区分").Value = 7
        Else
            If DBSnapTBL.Fields("振込指定区分").Value <> 8 Then
                DBSnapTBL.Fields("振込指定区分").Value = 7
            End If
        End If

        ' Defaults: the whole amount is paid, fee burden is 1 and there is no other-party fee. The
        ' vrs_MasFlg <> 0 branch below overwrites these.
        DBSnapTBL.Fields("支払金額").Value = DBSnapTBL.Fields("振込金額").Value
        DBSnapTBL.Fields("振込手数料負担").Value = 1
        DBSnapTBL.Fields("先方負担手数料").Value = 0


        If vrs_MasFlg = 0 Then
            '        必須項目の処理

            '        振込手数料の計算処理
            '        すでに作った表をはめので、列名はそれにあわせてある
            sHuri.DBName = vru_Info.DBName
            sHuri.Kingaku = CDec(DBSnapTBL.Fields("振込金額").Value)

            sHuri.dBankCD = DBSnapTBL.Fields("被仕向銀行コード").Value
            sHuri.dSitencd = DBSnapTBL.Fields("被仕向支店コード").Value
            sHuri.FuriKubun = DBSnapTBL.Fields("振込指定区分").Value

            ' pnfs_CalcChargeIK reports success with -1, after filling tesuryoK and tesuryoJ in
            ' sHuri.
            kflg = pnfs_CalcChargeIK(sHuri)

            If kflg = -1 Then

                DBSnapTBL.Fields("振込手数料仮").Value = sHuri.tesuryoK
                DBSnapTBL.Fields("振込手数料実").Value = sHuri.tesuryoJ

                ' These running totals are later written into the header row by
                ' pnfs_makeT_ZENtoDB.
                vms_TohoTesuryo = vms_TohoTesuryo + sHuri.tesuryoJ
                vms_KariTesuryo = vms_KariTesuryo + sHuri.tesuryoK

            Else
                DBSnapTBL.Fields("振込手数料仮").Value = 0
                DBSnapTBL.Fields("振込手数料実").Value = 0

                vrs_ErrMsg = vrs_ErrMsg & vbCrLf & MessageService.GetMsg(2167, "")
                ' The row is still saved with zero fees; only the return code and the message show
                ' the failure.
                pnfs_makeD_ZENtoDB21 = 104
            End If
        End If

        DBSnapTBL.Fields("調整値有無").Value = 0
        DBSnapTBL.Fields("伝票有無").Value = 0
        DBSnapTBL.Fields("伝票件数").Value = 0
        DBSnapTBL.Fields("明細作成日").Value = Now

        ' Every record counts toward vms_GoukeiKensu, which the trailer count is checked against.
        ' vms_SousinKensu counts only records with a nonzero amount.
        vms_GoukeiKensu = vms_GoukeiKensu + 1
        If DBSnapTBL.Fields("振込金額").Value <> 0 Then vms_SousinKensu = vms_SousinKensu + 1

        If vrs_MasFlg <> 0 Then
            '        内容の確認のため住分類取り込みの場合は支払金額と手数料などは項目に表示を行う
            DBSnapTBL.Fields("支払金額").Value = Val(Mid(vrs_Record, 121, 10))
            DBSnapTBL.Fields("振込手数料負担").Value = Val(Mid(vrs_Record, 131, 1))
            DBSnapTBL.Fields("先方負担手数料").Value = Val(Mid(vrs_Record, 132, 5))
            DBSnapTBL.Fields("振込手数料仮").Value = Val(Mid(vrs_Record, 137, 5))
            DBSnapTBL.Fields("振込手数料実").Value = Val(Mid(vrs_Record, 137, 5))
            DBSnapTBL.Fields("調整値有無").Value = Val(Mid(vrs_Record, 142, 1))
        End If

        DBSnapTBL.Update()

        DBSnapTBL.Close()
        DBSnapTBL = Nothing
        DBJet1.Close()
        Exit Function


' The message gives the current layout row's position and size padded to three digits, plus its
' 項目名. For example, start 21 and size 4 show as (開始位置=021,サイズ=004).
ERR_Renamed:
        pnfs_makeD_ZENtoDB21 = 5999
        If Not DBSnap Is Nothing Then
            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "*エラー  (開始位置=" & VB6.Format(DBSnap.Fields("開始位置").Value, "000") & "," & "サイズ=" & VB6.Format(DBSnap.Fields("サイズ").Value, "000") & ")  " & DBSnap.Fields("項目名").Value & " : " & Err.Description
            DBSnap.Close()
        Else
            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "*エラー  : " & Err.Description
        End If
        If Not DBSnapTBL Is Nothing Then DBSnapTBL.Close()
        TraceLog.ErrorLog(vgs_UserID, Err.Description)
        If Not DBJet1 Is Nothing Then DBJet1.Close()
    End Function
    ''' <summary>
    ''' Fills the header row for file DBfno from a trailer record. Syubetu picks the table and
    ''' layout: 11, 12, 21 and 91 use 振込ＨＴTBL; 76, 77, 86 and 87 use 法税ＨＴTBL; 99 uses 個税ＨＴTBL.
    ''' Returns 0 or 5999; a count mismatch only adds a message.
    ''' </summary>
    Private Function pnfs_makeT_ZENtoDB(ByRef vru_Info As InfoDBZEN, ByRef vrs_Record As String, ByRef vrs_ErrMsg As String, ByRef vrs_MasFlg As Integer) As Integer
        TraceLog.DebugLog(vgs_UserID, "開始")
        On Error GoTo ERR_Renamed
        pnfs_makeT_ZENtoDB = 0
        Dim DBJet1 As Database
        Dim DBSnapTBL As Recordset
        Dim DBSnap As Recordset
        Dim TableName As String
        Dim FieldDBKoumoku As String
        Dim kflg As Integer
        Dim JetDbStr As String
        Dim skekka As String
        Dim vl_length As Integer
        Dim Kstr As Object
        Dim Ksu As Integer

        Select Case vru_Info.Syubetu
            Case 11, 12
                TableName = "振込ＨＴTBL"
                FieldDBKoumoku = "FL全銀給賞情報"

            Case 21
                TableName = "振込ＨＴTBL"
                FieldDBKoumoku = "FL全銀総振情報"

            Case 76
                TableName = "法税ＨＴTBL"
                FieldDBKoumoku = "FL全銀法税都情報"

            Case 77
                TableName = "法税ＨＴTBL"
                FieldDBKoumoku = "FL全銀法税市情報"

            Case 86
                TableName = "法税ＨＴTBL"
                FieldDBKoumoku = "FL全銀法税都情報新"

            Case 87
                TableName = "法税ＨＴTBL"
                FieldDBKoumoku = "FL全銀法税市情報新"

            Case 91
                TableName = "振込ＨＴTBL"
                FieldDBKoumoku = "FL全銀口振情報"

            Case 99
                TableName = "個税ＨＴTBL"
                FieldDBKoumoku = "FL全銀個税情報"

            Case Else


        End Select

        JetDbStr = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vru_Info.DBName & ";Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"

        DBJet1 = New Database
        DBJet1.ConnectionString = JetDbStr
        DBJet1.Open()

        '振込データＨＴテーブル
        TableName = "SELECT * From " & TableName & " Where [ファイル識別番号] = " & CStr(vru_Info.DBfno)
        DBSnapTBL = DBJet1.Execute(TableName)

        ' Layout rows with 種類 = 3 describe the trailer record.
        FieldDBKoumoku = "SELECT * From " & FieldDBKoumoku & " Where [種類] = 3 Order by [番号]"

        DBSnap = DBJet1.Execute(FieldDBKoumoku)

        While DBSnap.EOF = False
            Select Case DBSnap.Fields("特殊DB").Value
                Case 0, 6
                    '通常項目
                    Select Case DBSnap.Fields("データ型DB").Value
                        Case "N"
                            skekka = Mid(vrs_Record, DBSnap.Fields("開始位置").Value, DBSnap.Fields("サイズ").Value)
                            DBSnapTBL.Fields(DBSnap.Fields("DB番号").ToString).Value = Val(skekka)

                        Case "C"
                            skekka = Mid(vrs_Record, DBSnap.Fields("開始位置").Value, DBSnap.Fields("サイズ").Value)
                            vl_length = CInt(DBSnap.Fields("サイズ").Value)

                            kflg = pnfs_FormatC4(skekka, vl_length, Kstr)

                            DBSnap.Fields("サイズ").Value = vl_length
                            DBSnapTBL.Fields(DBSnap.Fields("DB番号").ToString).Value = Kstr

                    End Select
                Case Else
                    '新・全銀　日付の場合
                    If DBSnap.Fields("特殊DB").Value = 2 Then
                        skekka = Mid(vrs_Record, DBSnap.Fields("開始位置").Value, DBSnap.Fields("サイズ").Value)
                        ' For kind 2 the 4-character slice is read as MMDD and given the current
                        ' year, so "0315" becomes month 03, day 15 of this year. An invalid month
                        ' or day makes CDate fail and sends control to the error path.
                        Dim nendo As Object = CStr(Year(Now)) & "/" & Left(skekka, 2) & "/" & Right(skekka, 2)
                        DBSnapTBL.Fields(DBSnap.Fields("DB番号").ToString).Value = CDate(nendo)
                        '合計処理
                    ElseIf DBSnap.Fields("特殊DB").Value = 9 Then
                        ' For kind 9 the trailer's record count is kept in Ksu for the check after
                        ' the loop. Ksu stays 0 if the layout has no kind-9 row.
                        skekka = Mid(vrs_Record, DBSnap.Fields("開始位置").Value, DBSnap.Fields("サイズ").Value)
                        Ksu = CInt(Val(skekka))
                        Call pnss_SetGoukei2(DBSnapTBL, vru_Info.Syubetu)
                    End If
            End Select
            DBSnap.MoveNext()
        End While
        DBSnap.Close()
        DBSnap = Nothing

        Select Case vru_Info.Syubetu
            ' Copies the fee totals collected by pnfs_makeD_ZENtoDB21. Types 11 and 12 get
            ' vms_TohoTesuryo; type 21 gets both totals, and its payment total is set equal to
            ' 合計金額.
            Case 11, 12
                DBSnapTBL.Fields("振込手数料合計").Value = vms_TohoTesuryo
            Case 21
                DBSnapTBL.Fields("振込手数料合計").Value = vms_KariTesuryo
                DBSnapTBL.Fields("当方負担手数料計").Value = vms_TohoTesuryo
                DBSnapTBL.Fields("支払合計金額").Value = DBSnapTBL.Fields("合計金額").Value
            Case 76
                ' 法事所得割額 is taken from column index 29 of the same row, and the other three tax
                ' parts are set to 0.
                DBSnapTBL.Fields("法事所得割額").Value = DBSnapTBL.Fields(29).Value
                DBSnapTBL.Fields("法事付加価値割額").Value = 0
                DBSnapTBL.Fields("法事収入割額").Value = 0
                DBSnapTBL.Fields("法事資本割額").Value = 0

            Case 99
                '    給与と退職は正確には二番目のチェック総計も通る
                Dim goukei As Integer
                ' For type 99 the overall count is the salary count plus the retirement count.
                goukei = DBSnapTBL.Fields("給与合計件数").Value + DBSnapTBL.Fields("退職合計件数").Value
                DBSnapTBL.Fields("合計件数").Value = goukei
            Case Else


        End Select

        DBSnapTBL.Update()
        DBSnapTBL.Close()
        DBSnapTBL = Nothing
        DBJet1.Close()

        ' The count check runs after the row is saved, so a mismatch does not stop the update. It
        ' is skipped for type 99, and it only appends message 2162 while the return value stays 0.
        If vrs_MasFlg = 0 Then
            '    必須項目の処理
            Select Case vru_Info.Syubetu
                Case 99

                Case Else
                    If Ksu <> vms_GoukeiKensu Then
                        vrs_ErrMsg = vrs_ErrMsg & vbCrLf & MessageService.GetMsg(2162, "")

                    End If
            End Select
        End If

        TraceLog.DebugLog(vgs_UserID, "終了")
        Exit Function


' Same recovery as in pnfs_makeD_ZENtoDB21: set 5999, report the current layout row if one is
' open, and close whatever was opened.
ERR_Renamed:
        pnfs_makeT_ZENtoDB = 5999
        If Not DBSnap Is Nothing Then
            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "*エラー  (開始位置=" & VB6.Format(DBSnap.Fields("開始位置").Value, "000") & "," & "サイズ=" & VB6.Format(DBSnap.Fields("サイズ").Value, "000") & ")  " & DBSnap.Fields("項目名").Value & " : " & Err.Description
            DBSnap.Close()
        Else
            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "*エラー  : " & Err.Description
        End If
        If Not DBSnapTBL Is Nothing Then DBSnapTBL.Close()
        TraceLog.ErrorLog(vgs_UserID, Err.Description)
        If Not DBJet1 Is Nothing Then DBJet1.Close()
        TraceLog.DebugLog(vgs_UserID, "終了")
    End Function

End Module
