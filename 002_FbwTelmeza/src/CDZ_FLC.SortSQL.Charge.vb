' Helpers for processing a transfer or tax-payment file against its per-file database. They choose
' the ORDER BY clause from a stored sort setting, validate a six-digit municipal code by its check
' digit, and look up bank and per-amount-band fees in 手数料TBL. They also read fixed-width record
' fields into the module fields vms_sBankCD, vms_sSitenCD, vms_sYokinSyu and vms_sKouzaCD, find
' the account's confirmation codes in 口座名義TBL, and delete a file's work rows. pnss_GetKouzaMeigi
' must run before the fee functions and pnfs_GetKakunin3, which read those module fields, and the
' fee functions also query vgo_DB for bank groups. Each database routine opens its own connection
' to the named file, closes it before returning, and logs failures through TraceLog.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Imports PCBank.FBWCommon

Partial Module CDZ_FLC

    '''=================================================================================================
    ''' <summary>
    '''     ソート順（Order By 句）の作成
    ''' </summary>
    ''' <param name="vrs_InfoDBName">
    '''     データベース名
    ''' </param>
    ''' <param name="vrs_InfoDBfno">
    '''     ファイル識別番号
    ''' </param>
    ''' <param name="vrs_InfoSyubetu">
    '''     種別
    ''' </param>
    ''' <returns>
    '''     Order By 句（エラー時は空文字）
    ''' </returns>
    ''' <remarks></remarks>
    '''=================================================================================================
    Private Function pnfs_SortSQL(ByRef vrs_InfoDBName As String,
                                  ByRef vrs_InfoDBfno As Integer,
                                  ByRef vrs_InfoSyubetu As Integer) As String
        ' The sort code is read from the header table that matches the kind, mapped to a fixed
        ' clause per kind, and returned for the caller to append to its SELECT; any failure
        ' returns the empty string.
        Dim wstrSQL As String
        Dim SpSortKBN As Integer
        Dim appDB As FTRLibrary.PCBank.FBWCommon.DB.Database
        Dim rsData As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim strDB_PW As String

        TraceLog.DebugLog(vgs_UserID, "開始")
        On Error GoTo ERR_PROC
        ' The empty default is also the result for any kind and sort code pair not listed below.
        pnfs_SortSQL = ""

        'ソート順取得SQL作成
        Select Case vrs_InfoSyubetu
            ' Transfer kinds read 振込ＨＴTBL, the prefecture and municipal corporate-tax kinds read
            ' 法税ＨＴTBL, and individual tax reads 個税ＨＴTBL; the file number is appended as a bare
            ' number.
            Case Syubetu.KYU_TRANS,
                 Syubetu.SYO_TRANS,
                 Syubetu.SOU_TRANS,
                 Syubetu.KOF_TRANS
                wstrSQL = "Select [ソート順] From 振込ＨＴTBL Where [ファイル識別番号] = " & vrs_InfoDBfno
            Case Syubetu.HOU_TODOFUKEN,
                 Syubetu.HOU_SITYOU,
                 Syubetu.HOU_SOUHU
                wstrSQL = "Select [ソート順] From 法税ＨＴTBL Where [ファイル識別番号] = " & vrs_InfoDBfno
            Case Syubetu.KOJ_TRANS
                wstrSQL = "Select [ソート順] From 個税ＨＴTBL Where [ファイル識別番号] = " & vrs_InfoDBfno
        End Select

        'MDBオープン
        strDB_PW = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vrs_InfoDBName & ";" &
                   "Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        ' A fresh connection to the per-file database is opened for this one lookup and closed
        ' again before the clause is built.
        appDB = New FTRLibrary.PCBank.FBWCommon.DB.Database
        appDB.ConnectionString = strDB_PW
        appDB.Open()
        rsData = appDB.Execute(wstrSQL)

        ' With no header row the code stays 0, meaning plain ID order. A null ソート順 makes CInt
        ' raise, which jumps to ERR_PROC and returns the empty string.
        SpSortKBN = 0
        If rsData.EOF = False Then
            SpSortKBN = CInt(rsData!ソート順.Value)
        End If

        ' Only SpSortKBN is needed from here on, so both objects are closed before the mapping.
        rsData.Close()
        appDB.Close()

        'SQLコマンド作成
        Select Case vrs_InfoSyubetu
            ' Every clause begins with a space so it can be appended directly, and ends with [ID]
            ' so rows tied on the other keys still come out in ID order. Codes outside a kind's
            ' list, such as 5 for KYU_TRANS or 1 for HOU_SITYOU, match no Case and leave the empty
            ' string.
            Case Syubetu.KYU_TRANS, Syubetu.SYO_TRANS
                Select Case SpSortKBN
                    Case 0      '個別設定無
                        pnfs_SortSQL = " Order By [ID]"
                    Case 1
                        pnfs_SortSQL = " Order By [被仕向銀行コード],[被仕向支店コード],[預金者名ソートカナ],[ID]"
                    Case 2
                        pnfs_SortSQL = " Order By [被仕向銀行コード],[被仕向支店コード],[社員コード],[ID]"
                    Case 3
                        pnfs_SortSQL = " Order By [預金者名ソートカナ],[ID]"
                    Case 4
                        pnfs_SortSQL = " Order By [社員コード],[ID]"
                End Select
            ' SOU_TRANS accepts codes 0 to 10, combining bank and branch with recipient name kana
            ' and the two recipient numbers in different orders.
            Case Syubetu.SOU_TRANS
                Select Case SpSortKBN
                    Case 0      '個別設定無
                        pnfs_SortSQL = " Order By [ID]"
                    Case 1
                        pnfs_SortSQL = " Order By [被仕向銀行コード],[被仕向支店コード],[受取人名ソートカナ],[ID]"
                    Case 2
                        pnfs_SortSQL = " Order By [被仕向銀行コード],[被仕向支店コード],[受取人番号１],[ID]"
                    Case 3
                        pnfs_SortSQL = " Order By [受取人名ソートカナ],[ID]"
                    Case 4
                        pnfs_SortSQL = " Order By [受取人番号１],[ID]"
                    Case 5
                        pnfs_SortSQL = " Order By [被仕向銀行コード],[被仕向支店コード],[受取人番号２],[ID]"
                    Case 6
                        pnfs_SortSQL = " Order By [被仕向銀行コード],[被仕向支店コード],[受取人番号１],[受取人番号２],[ID]"
                    Case 7
                        pnfs_SortSQL = " Order By [被仕向銀行コード],[被仕向支店コード],[受取人番号２],[受取人番号１],[ID]"
                    Case 8
                        pnfs_SortSQL = " Order By [受取人番号２],[ID]"
                    Case 9
                        pnfs_SortSQL = " Order By [受取人番号１],[受取人番号２],[ID]"
                    Case 10
                        pnfs_SortSQL = " Order By [受取人番号２],[受取人番号１],[ID]"
                End Select
            Case Syubetu.KOF_TRANS
                Select Case SpSortKBN
                    Case 0      '個別設定無
                        pnfs_SortSQL = " Order By [ID]"
                    Case 1
                        pnfs_SortSQL = " Order By [引落銀行コード],[引落支店コード],[預金者名ソートカナ],[ID]"
                    Case 2
                        pnfs_SortSQL = " Order By [引落銀行コード],[引落支店コード],[顧客コード],[ID]"
                    Case 3
                        pnfs_SortSQL = " Order By [預金者名ソートカナ],[ID]"
                    Case 4
                        pnfs_SortSQL = " Order By [顧客コード],[ID]"
                End Select
            Case Syubetu.HOU_TODOFUKEN
                Select Case SpSortKBN
                    Case 0      '個別設定無
                        pnfs_SortSQL = " Order By [ID]"
                    Case 1
                        pnfs_SortSQL = " Order By [都道府県コード],[課税事務所名カナ],[ID]"
                End Select
            Case Syubetu.HOU_SITYOU
                Select Case SpSortKBN
                    Case 0      '個別設定無
                        pnfs_SortSQL = " Order By [ID]"
                    Case 2
                        pnfs_SortSQL = " Order By [市町村コード],[ID]"
                    Case 3
                        pnfs_SortSQL = " Order By [市町村名カナ],[ID]"
                End Select
            Case Syubetu.KOJ_TRANS
                Select Case SpSortKBN
                    Case 0      '個別設定無
                        pnfs_SortSQL = " Order By [ID]"
                    Case 1
                        pnfs_SortSQL = " Order By [市町村コード],[指定番号],[ID]"
                    Case 2
                        pnfs_SortSQL = " Order By [給与所得者異動コード],[市町村コード],[ID]"
                    Case 3
                        pnfs_SortSQL = " Order By [市町村名カナ],[ID]"
                End Select
        End Select
        TraceLog.DebugLog(vgs_UserID, "終了")
        Exit Function

' The result is reset to empty, so callers cannot tell an error apart from an unmapped code.
ERR_PROC:
        '   エラー時の処理
        pnfs_SortSQL = ""
        TraceLog.ErrorLog(vgs_UserID, Err.Description)
        If Not appDB Is Nothing Then appDB.Close()
        TraceLog.DebugLog(vgs_UserID, "終了")
        Exit Function

    End Function


    '''=================================================================================================
    ''' <summary>
    '''     市町村コードのチェック（半角ＮＯ文字列６桁）
    ''' </summary>
    ''' <param name="vrs_SityoCode">
    '''     チェック対象コード
    ''' </param>
    ''' <returns>
    '''     0      ：  チェックＮＧ
    '''     <>0    ：  チェックＯＫ
    ''' </returns>
    ''' <remarks>
    '''     戻り値   0 のとき   不正なコードとして扱うこと
    '''              <>0 　〃   正常なコードとして扱うこと
    ''' </remarks>
    '''=================================================================================================
    Private Function pnfs_isSityoCode(ByRef vrs_SityoCode As String) As Integer

        ' The code passes when its sixth digit equals the modulus-11 check digit of the first five
        ' digits weighted 6, 5, 4, 3 and 2.
        Dim wi_dno As String
        Dim pos1 As Integer
        Dim pos2 As Integer
        Dim pos3 As Integer
        Dim pos4 As Integer
        Dim pos5 As Integer
        Dim sum As Integer
        Dim wk_amari As Integer
        Dim tyk_wk As Integer

        ' Val keeps the leading number and Format pads it to six digits, so "1234" becomes
        ' "001234" and a non-numeric value becomes "000000". A value longer than six digits is not
        ' cut, and only its first six characters are checked.
        wi_dno = VB6.Format(Val(vrs_SityoCode), "000000")

        pos1 = Val(Mid(wi_dno, 1, 1)) * 6
        pos2 = Val(Mid(wi_dno, 2, 1)) * 5
        pos3 = Val(Mid(wi_dno, 3, 1)) * 4
        pos4 = Val(Mid(wi_dno, 4, 1)) * 3
        pos5 = Val(Mid(wi_dno, 5, 1)) * 2

        ' Example: for "123455" the products are 6, 10, 12, 12 and 10, so the sum is 50, 50 Mod 11
        ' is 6, and 11 - 6 gives 5, which matches the last digit. "123456" fails.
        sum = pos1 + pos2 + pos3 + pos4 + pos5
        wk_amari = sum Mod 11
        tyk_wk = 11 - wk_amari
        ' A remainder of 0 gives 11, which becomes 1, and a remainder of 1 gives 10, which becomes
        ' 0, so the check digit is always a single digit. For "000000" the sum is 0, so the
        ' expected digit is 1 and the code fails.
        If tyk_wk > 9 Then tyk_wk = tyk_wk - 10

        If tyk_wk = Val(Mid(wi_dno, 6, 1)) Then
            ' True stored in an Integer becomes -1 and False becomes 0, which is why callers test
            ' for non-zero.
            pnfs_isSityoCode = True
        Else
            pnfs_isSityoCode = False
        End If

    End Function

    '''=================================================================================================
    ''' <summary>
    '''     給賞金振込手数料の計算処理
    ''' </summary>
    ''' <param name="vrs_DBname">データベース名</param>
    ''' <param name="vrs_Kingaku">振込金額</param>
    ''' <param name="vrs_dBankCD">被仕向銀行コード</param>
    ''' <param name="vrs_dSitenCD">被仕向支店コード</param>
    ''' <param name="vrs_tesuryo">手数料</param>
    ''' <returns>
    '''		True    ： 正常終了
    '''		False   ： エラー
    ''' </returns>
    ''' <remarks></remarks>
    '''=================================================================================================
    Private Function pnfs_CalcChargeKS(ByRef vrs_DBname As String,
                                       ByRef vrs_Kingaku As Decimal,
                                       ByRef vrs_dBankCD As String,
                                       ByRef vrs_dSitenCD As String,
                                       ByRef vrs_tesuryo As Decimal) As Integer

        ' The fee tier depends on the payer bank and branch in the module fields and the
        ' destination bank and branch: same branch, same bank, same bank group, or another bank.
        ' The fee is written back through vrs_tesuryo.
        Dim wv_AppDB As FTRLibrary.PCBank.FBWCommon.DB.Database
        Dim rsT As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim strSQL As String
        Dim strDB_PW As String
        Dim groupID1 As Integer
        Dim groupID2 As Integer

        TraceLog.DebugLog(vgs_UserID, "開始")
        On Error GoTo PROC_ERR

        ' -1 is the Integer value of True and means success. Only a missing fee row or an error
        ' sets 0.
        pnfs_CalcChargeKS = -1

        '   金額０円の場合は処理を行わない
        If vrs_Kingaku = 0 Then
            ' A zero amount gets a zero fee and counts as success without opening the database.
            vrs_tesuryo = 0
        Else
            '   該当レコードオープン
            strDB_PW = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vrs_DBname & ";" &
                       "Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
            wv_AppDB = New FTRLibrary.PCBank.FBWCommon.DB.Database
            wv_AppDB.ConnectionString = strDB_PW
            wv_AppDB.Open()

            ' The fee row is keyed by the payer bank vms_sBankCD. Embedded double quotes are
            ' doubled so the value stays inside the quoted literal.
            strSQL = "Select [給賞当行],[給賞本支],[給賞他行] From 手数料TBL" &
                              " where [銀行コード] = """ & Replace(vms_sBankCD, """", """""") & """"
            rsT = wv_AppDB.Execute(strSQL)
            If Not rsT.EOF Then
                ' Codes are compared with Val, so leading zeros do not matter: "0005" equals "5".
                If (Val(vms_sBankCD) = Val(vrs_dBankCD)) Then
                    If (Val(vms_sSitenCD) = Val(vrs_dSitenCD)) Then
                        ' A null fee column is read as 0.
                        vrs_tesuryo = IIf(IsDBNull(rsT!給賞当行.Value) = True, 0, rsT!給賞当行.Value)
                    Else
                        vrs_tesuryo = IIf(IsDBNull(rsT!給賞本支.Value) = True, 0, rsT!給賞本支.Value)
                    End If
                Else
                    ' The bank-group table is queried on the connection vgo_DB, not on the
                    ' per-file database opened above.
                    strSQL = "SELECT * FROM 銀行グループ情報TBL "
                    strSQL = strSQL & "WHERE 銀行コード = '" & Replace(vms_sBankCD, "'", "''") & "'"
                    strSQL = strSQL & " OR   銀行コード = '" & Replace(vrs_dBankCD, "'", "''") & "'"
                    Dim rs2 As FTRLibrary.PCBank.FBWCommon.DB.Recordset = vgo_DB.Execute(strSQL)

                    ' Exactly two rows means each bank was found once. If either bank is missing
                    ' or appears more than once, the other-bank fee applies.
                    If (rs2.RecordCount = 2) Then
                        rs2.MoveFirst()
                        groupID1 = rs2.Fields("グループID").Value
                        rs2.MoveNext()
                        groupID2 = rs2.Fields("グループID").Value

                        If (groupID1 = groupID2) Then
                            vrs_tesuryo = IIf(IsDBNull(rsT!給賞本支.Value) = True, 0, rsT!給賞本支.Value)
                        Else
                            vrs_tesuryo = IIf(IsDBNull(rsT!給賞他行.Value) = True, 0, rsT!給賞他行.Value)
                        End If
                    Else
                        vrs_tesuryo = IIf(IsDBNull(rsT!給賞他行.Value) = True, 0, rsT!給賞他行.Value)
                    End If
                    rs2.Close()
                End If
            Else
                ' With no fee row for the payer bank, the fee is 0 and the result is 0.
                pnfs_CalcChargeKS = 0
                vrs_tesuryo = 0
            End If
            rsT.Close()
            wv_AppDB.Close()
        End If

        TraceLog.DebugLog(vgs_UserID, "終了")
        Exit Function

' On any error the fee is 0 and the result is 0, the same as a missing fee row.
PROC_ERR:
        '   エラー時の処理
        vrs_tesuryo = 0
        pnfs_CalcChargeKS = 0
        TraceLog.ErrorLog(vgs_UserID, Err.Description)
        If Not rsT Is Nothing Then rsT.Close()
        If Not wv_AppDB Is Nothing Then wv_AppDB.Close()
        TraceLog.DebugLog(vgs_UserID, "終了")
        Exit Function

    End Function

    '''=================================================================================================
    ''' <summary>
    '''     振込手数料の計算処理（金額帯別）
    ''' </summary>
    ''' <param name="vru_Info">制御情報</param>
    ''' <returns>
    '''		True    ： 正常終了
    '''		False   ： エラー
    ''' </returns>
    ''' <remarks></remarks>
    '''=================================================================================================
    Private Function pnfs_CalcChargeIK(ByRef vru_Info As InfoTESURYO) As Integer

        ' Five amount bands of ten values each. Value 0 is the lower bound, value 1 is the upper
        ' bound, and values 2 to 9 are four pairs (tesuryoK, tesuryoJ) chosen by tier ti from 1 to
        ' 4.
        Dim SpHensei(4, 9) As Decimal
        Dim wv_AppDB As FTRLibrary.PCBank.FBWCommon.DB.Database
        Dim wi_Ptr1, wi_Ptr2, pi, ti As Integer
        Dim strSQL As String
        Dim rsT As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim strDB_PW As String
        Dim sql As String
        Dim rs1 As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim groupID1 As Integer
        Dim groupID2 As Integer

        TraceLog.DebugLog(vgs_UserID, "開始")
        On Error GoTo PROC_ERR

        ' -1 (True) means success, and 0 is set when the fee row is missing or an error occurs.
        pnfs_CalcChargeIK = -1

        '   金額０円のときは、処理を行わない
        If vru_Info.Kingaku = 0 Then
            '20220706 vb6 bug修正
            vru_Info.tesuryoK = 0
            vru_Info.tesuryoJ = 0
        Else
            '   該当レコードオープン
            '本店の確認
            If (Val(vms_sBankCD) = Val(vru_Info.dBankCD)) Then
                If (Val(vms_sSitenCD) = Val(vru_Info.dSitencd)) Then
                    ti = 1
                Else
                    ti = 2
                End If
            Else
                '本支店の確認
                sql = "SELECT * FROM 銀行グループ情報TBL "
                sql = sql & "WHERE 銀行コード = '" & Replace(vms_sBankCD, "'", "''") & "'"
                sql = sql & " OR   銀行コード = '" & Replace(vru_Info.dBankCD, "'", "''") & "'"

                rs1 = vgo_DB.Execute(sql)

                ' When this is not exactly two rows, such as one bank missing from the group
                ' table, the same fallback applies as for different groups.
                If (rs1.RecordCount = 2) Then
                    rs1.MoveFirst()
                    groupID1 = rs1.Fields("グループID").Value
                    rs1.MoveNext()
                    groupID2 = rs1.Fields("グループID").Value

                    If (groupID1 = groupID2) Then
                        ti = 2
                    Else
                        If vru_Info.FuriKubun = 7 Then
                            ti = 3
                        Else
                            ti = 4
                        End If
                    End If

                Else
                    If vru_Info.FuriKubun = 7 Then
                        ti = 3
                    Else
                        ti = 4
                    End If
                End If

                rs1.Close()
            End If

            ' The per-file database is opened only after the tier is settled, and only to read the
            ' fee table.
            strDB_PW = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vru_Info.DBName & ";" &
                       "Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
            wv_AppDB = New FTRLibrary.PCBank.FBWCommon.DB.Database
            wv_AppDB.ConnectionString = strDB_PW
            wv_AppDB.Open()

            strSQL = "SELECT * From 手数料TBL" &
                              " where [銀行コード] = """ & Replace(vms_sBankCD, """", """""") & """"
            rsT = wv_AppDB.Execute(strSQL)
            If rsT.EOF = True Then
                pnfs_CalcChargeIK = 0
                '20220706 vb6 bug修正
                vru_Info.tesuryoK = 0
                vru_Info.tesuryoJ = 0
            Else
                ' Band b, item i is read from field 10*b + i + 4 of SELECT *, so bands use fields
                ' 4 to 53 in column order. For example, band 2, item 0 is field 24. The table's
                ' column order must match this layout.
                For wi_Ptr1 = 0 To 4          '   ５金額帯分ループ
                    For wi_Ptr2 = 0 To 9      '   計１０項目分ループ
                        SpHensei(wi_Ptr1, wi_Ptr2) = IIf(IsDBNull(rsT.Fields(wi_Ptr1 * 10 + wi_Ptr2 + 4).Value) = True, 0, rsT.Fields(wi_Ptr1 * 10 + wi_Ptr2 + 4).Value)
                    Next wi_Ptr2
                Next wi_Ptr1
                '20220706 vb6 bug修正
                vru_Info.tesuryoK = 0
                ' Both fees are reset before the search, so an amount that falls in no band keeps
                ' fees of 0 while the result still reports success.
                vru_Info.tesuryoJ = 0
                ' The lower bound is inclusive and the upper bound exclusive. For example, 30000
                ' in a band of 10000 to 50000 with ti = 4 takes values 8 and 9 of that band. The
                ' loop does not stop at a match, so with overlapping bands the last match wins.
                For pi = 0 To 4
                    '   該当金額帯検索
                    If (vru_Info.Kingaku >= SpHensei(pi, 0) And vru_Info.Kingaku < SpHensei(pi, 1)) Then
                        '   手数料編集
                        vru_Info.tesuryoK = SpHensei(pi, ti * 2)
                        vru_Info.tesuryoJ = SpHensei(pi, ti * 2 + 1)
                    End If
                Next
            End If
            rsT.Close()
            wv_AppDB.Close()
        End If

        TraceLog.DebugLog(vgs_UserID, "終了")
        Exit Function

' Both fees are zeroed and 0 is returned, and any open recordsets and the connection are closed.
PROC_ERR:
        '   エラー時の処理
        vru_Info.tesuryoK = 0
        vru_Info.tesuryoJ = 0
        pnfs_CalcChargeIK = 0
        TraceLog.ErrorLog(vgs_UserID, Err.Description)
        If Not rs1 Is Nothing Then rs1.Close()
        If Not rsT Is Nothing Then rsT.Close()
        If Not wv_AppDB Is Nothing Then wv_AppDB.Close()
        TraceLog.DebugLog(vgs_UserID, "終了")
        Exit Function

    End Function

    '''=================================================================================================
    ''' <summary>
    '''                 口座名義情報の取得
    ''' </summary>
    ''' <param name="vrs_Record">
    '''         入力レコード
    ''' </param>
    ''' <param name="vrs_Syubetu">
    '''         Syubetu.HOU_TRANS      ： 法税振込ファイル
    '''         Syubetu.TOK_TRANS      ： 法税振込ファイル
    '''         Syubetu.KOJ_TRANS      ： 個税振込ファイル
    ''' </param>
    ''' <remarks></remarks>
    '''=================================================================================================
    Private Sub pnss_GetKouzaMeigi(ByRef vrs_Record As String, ByRef vrs_Syubetu As Integer)

        TraceLog.DebugLog(vgs_UserID, "開始")

        ' Positions are 1-based, as Mid uses them. Bank is 4 characters at 30, branch 3 at 49,
        ' account type 1 digit at 67 read as a number, and account number 7 at 68. A kind not
        ' listed leaves the module fields with their previous values.
        Select Case vrs_Syubetu

            Case Syubetu.HOU_TRANS
                '   銀行,支店,科目,口座,を取得
                vms_sBankCD = Mid(vrs_Record, 30, 4)            '30-4 HOU-TORI-BANK-CODE
                vms_sSitenCD = Mid(vrs_Record, 49, 3)           '49-3 HOU-TORI-SITEN-CODE
                vms_sYokinSyu = Val(Mid(vrs_Record, 67, 1))     '67-1 HOU-KOUZA-KAMOKU
                vms_sKouzaCD = Mid(vrs_Record, 68, 7)           '68-7 HOU-KOUZA-KOUZA

            Case Syubetu.TOK_TRANS
                '   銀行,支店,科目,口座,を取得
                vms_sBankCD = Mid(vrs_Record, 30, 4)            '30-4 TOK-TORI-BANK-CODE
                vms_sSitenCD = Mid(vrs_Record, 49, 3)           '49-3 TOK-TORI-SITEN-CODE
                vms_sYokinSyu = Val(Mid(vrs_Record, 67, 1))     '67-1 TOK-KOUZA-KAMOKU
                vms_sKouzaCD = Mid(vrs_Record, 68, 7)           '68-7 TOK-KOUZA-KOUZA

            ' Individual-tax records use the same offsets as the two corporate-tax layouts above.
            Case Syubetu.KOJ_TRANS
                '   銀行,支店,科目,口座,を取得
                vms_sBankCD = Mid(vrs_Record, 30, 4)            '30-4 HS-TORI-BANK-CODE
                vms_sSitenCD = Mid(vrs_Record, 49, 3)           '49-3 HS-TORI-SITEN-CODE
                vms_sYokinSyu = Val(Mid(vrs_Record, 67, 1))     '67-1 HS-TORI-KAMOKU
                vms_sKouzaCD = Mid(vrs_Record, 68, 7)           '68-7 HS-TORI-KOUZA

        End Select

        TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub

    '''=================================================================================================
    ''' <summary>
    '''     確認コードの取得（口座名義TBLの参照）
    ''' </summary>
    ''' <param name="vrs_InfoDBName">
    '''     データベース名
    ''' </param>
    ''' <param name="vrs_Syubetu">
    '''     種別
    ''' </param>
    ''' <param name="vrs_Kakunin">
    '''     銀行センター確認コード
    ''' </param>
    ''' <param name="vrs_ErrMsg">
    '''     エラーメッセージ
    ''' </param>
    ''' <returns>
    '''     0      ：  正常終了
    '''     5010   ：  該当口座なし
    '''     5999   ：  システムエラー
    ''' </returns>
    ''' <remarks></remarks>
    '''=================================================================================================
    Private Function pnfs_GetKakunin3(ByRef vrs_InfoDBName As String, ByRef vrs_Syubetu As Integer, ByRef vrs_Kakunin As String, ByRef vrs_ErrMsg As String) As Integer

        ' The account is looked up in 口座名義TBL using the module fields from pnss_GetKouzaMeigi. On
        ' a hit, the bank-centre code is returned through vrs_Kakunin and the own-centre code is
        ' stored in vms_TouhouSenter.
        Dim wv_AppDB As FTRLibrary.PCBank.FBWCommon.DB.Database
        Dim rsT As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim strSQL As String
        Dim strDB_PW As String

        TraceLog.DebugLog(vgs_UserID, "開始")
        On Error GoTo PROC_ERR
        pnfs_GetKakunin3 = 0
        ' vrs_Kakunin is cleared first so that both the not-found and error paths return it empty.
        vrs_Kakunin = ""

        '   該当レコードオープン
        strDB_PW = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vrs_InfoDBName & ";" &
                   "Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        wv_AppDB = New FTRLibrary.PCBank.FBWCommon.DB.Database
        wv_AppDB.ConnectionString = strDB_PW
        wv_AppDB.Open()

        ' The account type is compared as a bare number. The stored account number is matched as
        ' "000" followed by the seven-character account, ten characters in total.
        strSQL = "SELECT * From 口座名義TBL" &
                          " where [銀行コード] = """ & Replace(vms_sBankCD, """", """""") & """" &
                          " And [支店コード] = """ & Replace(vms_sSitenCD, """", """""")
        strSQL = strSQL & """ And [科目コード] = " & CStr(vms_sYokinSyu) & " And [口座番号] = ""000" & Replace(vms_sKouzaCD, """", """""") & """"

        rsT = wv_AppDB.Execute(strSQL)
        If rsT.EOF = False Then
            ' Concatenating with "" turns a null column into an empty string. vms_TouhouSenter is
            ' set only when a row is found.
            vrs_Kakunin = rsT!銀行センター確認コード.Value & ""
            vms_TouhouSenter = rsT!当方センター確認コード.Value & ""

        Else
            ' 5010 means no matching account; the lookup itself succeeded.
            pnfs_GetKakunin3 = 5010
        End If

        rsT.Close()
        wv_AppDB.Close()

        TraceLog.DebugLog(vgs_UserID, "終了")
        Exit Function

PROC_ERR:
        ' 5999 marks a database or other runtime error, as distinct from 5010.
        pnfs_GetKakunin3 = 5999
        TraceLog.ErrorLog(vgs_UserID, Err.Description)
        If Not rsT Is Nothing Then rsT.Close()
        If Not wv_AppDB Is Nothing Then wv_AppDB.Close()
        TraceLog.DebugLog(vgs_UserID, "終了")
        Exit Function

    End Function

    '''=================================================================================================
    ''' <summary>
    '''     読み込みと書き込みのtableを削除する
    ''' </summary>
    ''' <param name="vrs_DBname">
    '''     データベース名
    ''' </param>
    ''' <param name="vrs_Syubetu">
    '''     削除するデータの種別
    ''' </param>
    ''' <param name="vrs_DBfno">
    '''     ファイル識別番号
    ''' </param>
    ''' <remarks>
    '''     エラー時はメッセージを表示し、処理を継続する
    ''' </remarks>
    '''=================================================================================================
    Private Sub pnss_CleanUp(ByRef vrs_DBname As String,
                             ByRef vrs_Syubetu As Integer,
                             ByRef vrs_DBfno As Integer)
        ' Two deletes run in order, first the header-table rows and then the detail-table rows for
        ' the file number. Each runs through a temporary query named "CleanUp", which is dropped
        ' right after it runs so the same name can be created again.
        Dim wv_SQL As String
        Dim strDB_PW As String
        Dim db As FTRLibrary.PCBank.FBWCommon.DB.Database
        Dim cm As FTRLibrary.PCBank.FBWCommon.DB.Command

        TraceLog.DebugLog(vgs_UserID, "開始")
        On Error GoTo PROC_ERR

        '   データ削除
        Select Case (vrs_Syubetu)
            ' The header table depends on the kind. The two corporate-tax file kinds share 法税ＨＴTBL
            ' with the prefecture and municipal kinds.
            Case Syubetu.KYU_TRANS, Syubetu.SYO_TRANS, Syubetu.SOU_TRANS, Syubetu.KOF_TRANS
                wv_SQL = "Delete * From 振込ＨＴTBL where [ファイル識別番号] = " & vrs_DBfno
            Case Syubetu.HOU_TRANS, Syubetu.TOK_TRANS, Syubetu.HOU_TODOFUKEN, Syubetu.HOU_SITYOU
                wv_SQL = "Delete * From 法税ＨＴTBL where [ファイル識別番号] = " & vrs_DBfno
            Case Syubetu.KOJ_TRANS
                wv_SQL = "Delete * From 個税ＨＴTBL where [ファイル識別番号] = " & vrs_DBfno
        End Select

        '   該当レコードオープン
        strDB_PW = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vrs_DBname & ";" &
                   "Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        db = New FTRLibrary.PCBank.FBWCommon.DB.Database
        db.ConnectionString = strDB_PW
        db.Open()

        ' The delete runs as a named query definition rather than through Execute on the database
        ' object.
        cm = db.CreateQueryDef("CleanUp", wv_SQL)

        cm.Execute()

        db.DropQuerydef("CleanUp")

        ' Detail tables pair up differently: HOU_TRANS and HOU_TODOFUKEN go to 法税都ＤTBL, while
        ' TOK_TRANS and HOU_SITYOU go to 法税市ＤTBL.
        Select Case (vrs_Syubetu)
            Case Syubetu.KYU_TRANS, Syubetu.SYO_TRANS
                wv_SQL = "Delete * From 給賞ＤTBL where [ファイル識別番号] = " & vrs_DBfno
            Case Syubetu.SOU_TRANS
                wv_SQL = "Delete * From 総振ＤTBL where [ファイル識別番号] = " & vrs_DBfno
            Case Syubetu.HOU_TRANS, Syubetu.HOU_TODOFUKEN
                wv_SQL = "Delete * From 法税都ＤTBL where [ファイル識別番号] = " & vrs_DBfno
            Case Syubetu.TOK_TRANS, Syubetu.HOU_SITYOU
                wv_SQL = "Delete * From 法税市ＤTBL where [ファイル識別番号] = " & vrs_DBfno
            Case Syubetu.KOF_TRANS
                wv_SQL = "Delete * From 口振ＤTBL where [ファイル識別番号] = " & vrs_DBfno
            Case Syubetu.KOJ_TRANS
                wv_SQL = "Delete * From 個税ＤTBL where [ファイル識別番号] = " & vrs_DBfno
        End Select
        ' The connection is closed and reopened before the second delete, using the same
        ' connection string.
        db.Close()
        db = New FTRLibrary.PCBank.FBWCommon.DB.Database
        db.ConnectionString = strDB_PW
        db.Open()

        cm = db.CreateQueryDef("CleanUp", wv_SQL)

        cm.Execute()

        db.DropQuerydef("CleanUp")
        db.Close()

        TraceLog.DebugLog(vgs_UserID, "終了")
        Exit Sub

PROC_ERR:

        '   エラーは無視し、処理を継続する
        MsgBox("CleanUp データベース関連エラー")
        TraceLog.ErrorLog(vgs_UserID, Err.Description)
        If Not db Is Nothing Then db.Close()
        TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub

End Module
