' Holds the state and helpers shared by the salary and bonus transfer screens. The selected
' account, the current file and detail numbers, assorted flags and the fee amounts live in public
' module fields that the forms read and write. pfss_KY_Syoki sets up that state: it clears the
' file and detail selection, loads whether an administrator key is in use along with the decrypted
' key, and fills the five permission flags in cdz_Common. The input checks return 0 when a value
' passes and 1 when it fails, and most of them also show a numbered error message. pfss_SumHeader
' rebuilds a header's totals from its detail rows inside a transaction, pfss_Print_SendData picks
' a report and a filter, and pfss_MoveScreen and pfss_UnloadKyuyo switch between the subsystem's
' forms or close them.
#Region "Imports"

Imports System

Imports GrapeCity.ActiveReports.Viewer

Imports PCBank.FBWCommon
Imports PCBank.FBWCommon.DB



Imports FTRLibrary
#End Region

Friend Module KY_Common

    ''' <summary>
    ''' Holds the currently selected account from the account registration table, kept in vgu_Com_K
    ''' so that every screen sees the same selection.
    ''' </summary>
    Public Structure vgu_Com_Kouza
        '口座登録情報テーブルの会社設定値
        Dim vgs_KouzaTourokuNo As Integer           '登録番号
        Dim vgs_BankCd As String                    '銀行コード
        Dim vgs_BankNmKanji As String               '銀行名漢字
        Dim vgs_BankNmKana As String                '銀行名カナ
        Dim vgs_SitenCd As String                   '支店コード
        Dim vgs_SitenNmKanji As String              '支店名漢字
        Dim vgs_SitenNmKana As String               '支店名カナ
        Dim vgs_KamokuCd As Integer                 '科目（1:普通／2:当座／3:通知 4:納税 0:その他）
        Dim vgs_KouzaNo As String                   '口座番号
        Dim vgs_KouzaNmKanji As String              '口座名漢字
        Dim vgs_KouzaNmKana As String               '口座名カナ
        Dim vgs_BankKakuninCd As String             '銀行確認コード
        Dim vgs_kamokuNaiyo As String               '科目内容
        Dim vgs_TohoKakuninCd As String             '当該確認コード
    End Structure
    Public vgu_Com_K As vgu_Com_Kouza

    Public vgs_Kouza_Flg As Integer     ''口座選択から呼ばれたか？（0: No  1: Yes を設定)
    Public vgs_CallFlg As Integer       ''口座選択に戻れる場合（0: No  1: Yes を設定)
    ''' <summary>
    ''' Set to -1 by pfss_KY_Syoki, meaning no file is selected yet; pfss_SumHeader saves it and
    ''' puts it back around the list requery.
    ''' </summary>
    Public vgs_FileNO As Integer        ''給賞ファイル識別子
    Public vgs_FileNO_Send As Integer   ''送信データ作成の給賞ファイル識別子
    Public vgs_FileNO_Receive As Integer  ''受信データ取込の給賞ファイル識別子
    Public vgs_NewHeaderFlag As Integer     ''「０」既存、「１」新規追加
    ''' <summary>
    ''' Also reset to -1 by pfss_KY_Syoki, so no detail row counts as selected after setup.
    ''' </summary>
    Public vgs_MeisaiNo As Integer      ''給賞明細データの明細通番
    Public vgs_NewMeisaiFlag As Integer     ''「０」既存明細、「１」新規追加明細
    Public vgs_SerialNO As Integer      '''連番(売上データにおける一意の申告キー)
    Public vgs_Syounin As Integer       '承認するしないフラグ 0:しない 1:する
    ''' <summary>
    ''' Loaded from 共通TBL by pfss_KY_Syoki. A value of 1 makes pfss_KanriKey_Check open the key
    ''' input dialog and makes setup load and decrypt the stored key.
    ''' </summary>
    Public vgs_KanriKey_Umu As Integer      ''管理者キー使用有無
    Public closeBtn As Boolean
    Public vgs_SyukkinKozaRequeryFlg As Boolean     '出金口座から呼ばれた時、振込指定画面のrequeryFalg
    ''' <summary>
    ''' These three fee amounts (own bank, head/branch, other bank) are filled by
    ''' pfss_GetTesuryoInfo and drop to 0 when the bank has no fee row.
    ''' </summary>
    Public vgs_kyusyoToukou As Integer
    Public vgs_kyusyohonshiten As Integer
    Public vgs_kyusyoTakou As Integer

    ''' <summary>
    ''' Cached copy of the bank group table; pfss_GetTesuryoInfo loads it only while it is still
    ''' Nothing, and later calls reuse it.
    ''' </summary>
    Public vgo_dtBankGroup As DataTable = Nothing '銀行グループ情報テーブル

    '*******************************************************************************
    '**
    '*******************************************************************************
    Function pffs_CheckNumeric(ByRef vrs_CheckOBJ As String) As Integer

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        ' Any value IsNumeric accepts passes with 0 and no message, for example "123" or "1.5".
        ' Anything else that is not empty, such as "12a" or a single space, returns 1 and shows
        ' message 7065.
        If IsNumeric(vrs_CheckOBJ) = True Then
            pffs_CheckNumeric = vbFalse
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

        If vrs_CheckOBJ = "" Then
            pffs_CheckNumeric = vbFalse             'No Action
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        Else
            pffs_CheckNumeric = 1
            pfss_ErrMsg(7065)
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

    End Function


    '*******************************************************************************
    '**
    '*******************************************************************************
    Function pffs_CheckNumeric_OnlyNumber(ByRef vrs_CheckOBJ As String) As Integer

        ' Same 0/1 contract as pffs_CheckNumeric, but the test is pffs_ChkOnlyNumber instead of
        ' IsNumeric. Empty text still passes without a message.
        If pffs_ChkOnlyNumber(vrs_CheckOBJ) = True Then
            pffs_CheckNumeric_OnlyNumber = vbFalse
            Exit Function
        End If

        If vrs_CheckOBJ = "" Then
            pffs_CheckNumeric_OnlyNumber = vbFalse             'No Action
            Exit Function
        Else
            pffs_CheckNumeric_OnlyNumber = 1
            pfss_ErrMsg(7065)
            Exit Function
        End If

    End Function

    '*******************************************************************************
    '**
    '*******************************************************************************
    Function pffs_CheckLength(ByRef vrs_CheckOBJ As String, ByRef vrs_Length As Integer) As Integer
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        ' The limit is inclusive. With a limit of 4, "1234" returns 0, while "12345" shows message
        ' 7064 and returns 1.
        If Len(vrs_CheckOBJ) <= vrs_Length Then
            pffs_CheckLength = vbFalse
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        Else
            pfss_ErrMsg(7064)
            pffs_CheckLength = 1   'No Action
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

    End Function
    '*******************************************************************************
    '**
    '*******************************************************************************
    Function pffs_CheckLength2(ByRef vrs_CheckOBJ As String, ByRef vrs_Length As Integer) As Integer
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        ' Blank or all-space text passes. Any other text must be exactly the given length,
        ' measured without trimming, so " 1234" fails a length of 4. Unlike the other checks, a
        ' failure here shows no message and only returns 1.
        If Trim(vrs_CheckOBJ) <> "" Then
            If Len(vrs_CheckOBJ) = vrs_Length Then
                pffs_CheckLength2 = vbFalse
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Function
            Else
                pffs_CheckLength2 = 1    'No Action
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Function
            End If
        Else
            pffs_CheckLength2 = vbFalse
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

    End Function
    '*******************************************************************************
    '**
    '*******************************************************************************
    Function pffs_CheckMinus(ByRef vrs_CheckOBJ As Double) As Integer

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        ' Zero counts as valid. Only a negative amount shows message 7256 and returns 1.
        If vrs_CheckOBJ >= 0 Then
            pffs_CheckMinus = vbFalse                      'No Action
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        Else
            pffs_CheckMinus = 1
            pfss_ErrMsg(7256)
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

    End Function
    '*******************************************************************************
    '**＊＊管理者キーの確認＊＊
    '*******************************************************************************
    Sub pfss_KanriKey_Check()

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        '//管理者キー使用有無の確認

        If vgs_KanriKey_Umu = 1 Then
            FMZ_0012.Instance.ShowKanriKeyInput()
        Else
            FMZ_0012.Instance.ButtonResult = FMZ_0012.ButtonResultType.OK
        End If

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '*******************************************************************************
    '**＊＊初期処理＊＊
    '*******************************************************************************
    Sub pfss_KY_Syoki()
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Dim vls_SQL As String
        Dim vlo_RS1 As New FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim wCode As String
        Dim kanriDecrypt As String
        Dim kanriKey As Object

        vgs_FileNO = -1
        vgs_MeisaiNo = -1
        vls_SQL = "SELECT DISTINCTROW  " & vbCrLf
        vls_SQL = vls_SQL & "共通TBL.管理者キー使用有無  " & vbCrLf
        vls_SQL = vls_SQL & "FROM 共通TBL; "
        ' Only the first row of 共通TBL is read for the key flag.
        vlo_RS1 = vgo_DB.Execute(vls_SQL)
        vgs_KanriKey_Umu = vlo_RS1.Fields("管理者キー使用有無").Value

        vlo_RS1.Close()
        '管理者キー
        If vgs_KanriKey_Umu = 1 Then
            vls_SQL = "SELECT DISTINCTROW  " & vbCrLf
            vls_SQL = vls_SQL & "管理者キーTBL.管理者キー " & vbCrLf
            vls_SQL = vls_SQL & "FROM 管理者キーTBL " & vbCrLf
            vls_SQL = vls_SQL & "WHERE (((管理者キーTBL.キー区分)='1')); "

            ' Key type '1' selects the stored key. It goes through Security.Decrypt, and the
            ' trimmed result is handed to the FMZ_0012 instance, the same one pfss_KanriKey_Check
            ' later shows.
            vgo_RS = vgo_DB.Execute(vls_SQL)
            FTRLibrary.PCBank.FBWCommon.DB.EBICDIC.pfss_fromRSToVariant(vgo_RS, "管理者キー", kanriKey)
            wCode = kanriKey
            PCBank.FBWCommon.Security.Decrypt(wCode, "<ADMIN_KEY_DECRYPTION_SECRET>")
            kanriKey = wCode

            kanriDecrypt = Left(kanriKey, kanriKey.IndexOf(vbNullString))
            FMZ_0012.Instance.KanriKey = kanriDecrypt


        End If


        ' A value of "0" grants all five rights. Otherwise pffs_SeqGet(2) fills vgs_SeqKengen, and
        ' each of its first five characters becomes one flag. For example, "10110" gives 作成 "1",
        ' 確認 "0", 送信 "1", 照会 "1", 報告 "0". If the string is shorter than five characters, Mid
        ' returns "" for the missing positions.
        If vgs_SeqUmu = "0" Then
            cdz_Common.vgs_Sec_Sakusei = "1"
            cdz_Common.vgs_Sec_Kakunin = "1"
            cdz_Common.vgs_Sec_Soushin = "1"
            cdz_Common.vgs_Sec_Syoukai = "1"
            cdz_Common.vgs_Sec_Houkoku = "1"
        Else
            cdz_Common.pffs_SeqGet(2)
            cdz_Common.vgs_Sec_Sakusei = Mid(vgs_SeqKengen, 1, 1)
            cdz_Common.vgs_Sec_Kakunin = Mid(vgs_SeqKengen, 2, 1)
            cdz_Common.vgs_Sec_Soushin = Mid(vgs_SeqKengen, 3, 1)

            cdz_Common.vgs_Sec_Syoukai = Mid(vgs_SeqKengen, 4, 1)
            cdz_Common.vgs_Sec_Houkoku = Mid(vgs_SeqKengen, 5, 1)
        End If
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    '*******************************************************************************
    '**総額レコードの更新
    '*******************************************************************************
    Sub pfss_SumHeader(ByRef vao_Header As FTRLibrary.PCBank.FBWCommon.DB.Recordset)

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim vls_SQL1, vls_SQL2 As String
        Dim vlo_RS1 As New FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim vlo_RS2 As New FTRLibrary.PCBank.FBWCommon.DB.Recordset
        '-----給賞D件数FROMに1回
        vls_SQL1 = "SELECT DISTINCTROW  " & vbCrLf
        vls_SQL1 = vls_SQL1 & "Count(*) AS 合計件数,  " & vbCrLf
        vls_SQL1 = vls_SQL1 & "Sum([振込手数料]) AS 計手数料,  " & vbCrLf
        vls_SQL1 = vls_SQL1 & "Sum([振込金額]) AS 計金額 " & vbCrLf
        vls_SQL1 = vls_SQL1 & "FROM 給賞ＤTBL  " & vbCrLf
        vls_SQL1 = vls_SQL1 & "WHERE (((給賞ＤTBL.ファイル識別番号)=" & vao_Header.Fields("ファイル識別番号").Value & ")); "

        vlo_RS1 = vgo_DB.Execute(vls_SQL1)

        vls_SQL2 = "SELECT DISTINCTROW  " & vbCrLf
        vls_SQL2 = vls_SQL2 & "Count(*) AS 合計件数  " & vbCrLf
        vls_SQL2 = vls_SQL2 & "FROM 給賞ＤTBL  " & vbCrLf
        vls_SQL2 = vls_SQL2 & "WHERE 給賞ＤTBL.ファイル識別番号=" & vao_Header.Fields("ファイル識別番号").Value
        vls_SQL2 = vls_SQL2 & "  AND 給賞ＤTBL.振込金額<>0; "

        vlo_RS2 = vgo_DB.Execute(vls_SQL2)

        '-----ヘッダーレコードの更新
        Dim vlb_Committed As Boolean = False

        ' Only the header update sits inside the transaction. Once the commit is reached,
        ' vlb_Committed stops a later failure, for example in the requery, from rolling it back.
        Try
            vgo_DB.BeginTrans()

            ' Example: three detail rows with amounts 1000, 0 and 2500 and fees 110, 0 and 220
            ' give 3 total rows, 2 rows to send, a fee total of 330 and an amount total of 3500.
            ' When no rows match, Sum yields DBNull, and the IIf calls turn that into 0.
            vao_Header.Fields("データ合計件数").Value = vlo_RS1.Fields("合計件数").Value
            vao_Header.Fields("データ送信件数").Value = vlo_RS2.Fields("合計件数").Value
            vao_Header.Fields("振込手数料合計").Value = IIf(IsDBNull(vlo_RS1.Fields("計手数料").Value), 0, vlo_RS1.Fields("計手数料").Value)
            vao_Header.Fields("合計金額").Value = IIf(IsDBNull(vlo_RS1.Fields("計金額").Value), 0, vlo_RS1.Fields("計金額").Value)
            vao_Header.Fields("作成日").Value = Now
            vao_Header.Update()

            vgo_DB.CommitTrans()
            vlb_Committed = True

            ' vgs_FileNO is saved before the list requery and put back after it, so the current
            ' file selection is the same after the refresh.
            Dim vcurSerialNo As Integer = vgs_FileNO
            FM_KYM01.rec_ichiran.Requery()
            vgs_FileNO = vcurSerialNo
        Catch ex As Exception
            TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            MsgBox(ErrorToString)
            ' On any failure the error is logged and shown, an uncommitted update is rolled back,
            ' both recordsets are closed, and the exception is rethrown to the caller.
            If Not vlb_Committed Then
                vgo_DB.RollbackTrans()
            End If
            vlo_RS2.Close()
            vlo_RS1.Close()
            Throw ex
        End Try

        vlo_RS2.Close()
        vlo_RS1.Close()

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub
    '*******************************************************************************
    '**カレンダーサブルーチン
    '*******************************************************************************
    Function pffs_Calendar(ByRef wYear As String, ByRef wMonth As String, ByRef wDate As String) As Date

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        FMZ_0002.Instance.ShowCalendarInput()
        ' The returned date is whatever FMZ_0002 holds as SelectedDate once ShowCalendarInput
        ' returns.
        pffs_Calendar = FMZ_0002.Instance.SelectedDate
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Function

    '*******************************************************************************
    '**帳票印刷メソッド
    '*******************************************************************************
    Sub pfss_Print_SendData(ByRef vas_FileNo As Integer, ByRef vas_Form As Form)

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim vls_whereStr1 As String
        Dim vls_whereStr2 As String

        ' The selection formula always limits the report to one file. For example, file 12 gives
        ' "{Q_KYM1_S帳票出力.振込ＨＴTBL.ファイル識別番号} = 12".
        vls_whereStr1 = "{Q_KYM1_S帳票出力.振込ＨＴTBL.ファイル識別番号} = " & vas_FileNo

        'ＯＫボタン（総件数で出力)
        If FMZ_0004.ocbo_Target.SelectedIndex = 0 Then
            vls_whereStr2 = vls_whereStr1
            If FMZ_0004.ocbo_Size.SelectedIndex = 0 Then
                Call pfss_Print(vas_Form, "rp_ky1A4.rpt", vls_whereStr2)
            Else
                Call pfss_Print(vas_Form, "rp_ky1B4.rpt", vls_whereStr2)
            End If
        Else

            'ＯＫボタン（データ送信件数で出力)
            vls_whereStr2 = vls_whereStr1 + " and {Q_KYM1_S帳票出力.振込金額} <> 0"

            If FMZ_0004.ocbo_Size.SelectedIndex = 0 Then
                Call pfss_Print(vas_Form, "rp_ky2A4.rpt", vls_whereStr2)
            Else
                Call pfss_Print(vas_Form, "rp_ky2B4.rpt", vls_whereStr2)
            End If
        End If

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub
    '*******************************************************************************
    '**ヘッダー部の印字と、チェックがある行を印字するメソッド
    '*******************************************************************************
    Sub pfss_PrintOut1(ByRef vas_recordNo As Integer, ByRef vas_AllMeisaiFlag As Boolean, ByRef vas_ReportName As String, ByRef vas_FormName As Form)

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub


    '*******************************************************************************
    '**(と)以降を降順にするメソッド
    '*******************************************************************************
    Function pfss_MakeSortKey(ByRef vrs_SrcText As String) As Object

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        '//使用箇所:1)帳票印刷時GROUP化時の前読み
        '//　　　　:2)働力は支払機関までは一緒で、本支店名で分ける為である

        Dim vli_KakkoStart As Integer
        Dim vli_KakkoEnd As Integer


        ' InStr returns 0 when a bracket is absent, and that 0 drives the case choice below. Only
        ' the first "(" and the first ")" are considered.
        vli_KakkoStart = InStr(vrs_SrcText, "(")
        If IsDBNull(vli_KakkoStart) Then
            vli_KakkoStart = 0
        End If

        vli_KakkoEnd = InStr(vrs_SrcText, ")")
        If IsDBNull(vli_KakkoEnd) Then
            vli_KakkoEnd = 0
        End If

        ' With no brackets at all, the whole text is returned, left-trimmed.
        If vli_KakkoStart = 0 And vli_KakkoEnd = 0 Then
            pfss_MakeSortKey = LTrim(vrs_SrcText)
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

        '支店のデータが、かな、漢字どちらも入れては無い場合は、即座にExit
        If vli_KakkoStart = 0 Then
            pfss_MakeSortKey = LTrim(Mid(vrs_SrcText, vli_KakkoEnd + 1))
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If
        '支店のデータが、かな、漢字どちらも入れては無い場合は、即座にExit
        If vli_KakkoEnd = 0 Then
            pfss_MakeSortKey = LTrim(Mid(vrs_SrcText, 1, vli_KakkoStart - 1))
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If
        ' With both brackets, whichever part lies outside the first pair is kept. "本店(ホンテン)" gives
        ' "本店", while "X)Y(Z" gives "Y(Z" because the ")" comes first.
        If vli_KakkoStart > vli_KakkoEnd Then
            pfss_MakeSortKey = LTrim(Mid(vrs_SrcText, vli_KakkoEnd + 1))
        Else
            pfss_MakeSortKey = LTrim(Mid(vrs_SrcText, 1, vli_KakkoStart - 1))
        End If
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Function

    '*******************************************************************************
    '**
    '*******************************************************************************
    Sub pfss_MoveScreen(ByRef vms_Index As Integer, ByRef vms_form As Form)

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        '■■■当画面のvisibleをＦＡＬＳＥにする■■■
        vms_form.Hide()

        ' The calling form is always hidden first. An index outside 0 to 5 therefore leaves no
        ' form shown. Index 5 closes the whole subsystem, records the subsystem name in cdz_GOM
        ' and opens FM_IKM08.
        Select Case vms_Index
            Case 0
                FM_KYM01.Enabled = True
                FM_KYM01.Show()
            Case 1
                FM_KYM02.Enabled = True
                FM_KYM02.otxt_CallStatus.Text = "0"
                FM_KYM02.Show()
            Case 2
                FM_KYM04.otxt_CallStatus.Text = CStr(0)
                FM_KYM04.Show()
            Case 3
                '■■■帳票印刷
                FM_KYM05.Show()
            Case 4
                '■■■他システム連携
                FM_KYM06.Show()
            Case 5
                'terminate
                pfss_UnloadKyuyo()
                cdz_GOM.vgs_GOM_SubSystem = "給与・賞与"

                FM_IKM08.Show()
        End Select

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '*******************************************************************************
    '**終了処理
    '*******************************************************************************
    Sub pfss_UnloadKyuyo()

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        ' closeBtn is True only while these forms close and returns to False afterwards, so code
        ' that runs during the closes can tell this shutdown apart from other closes. FM_KYM01 is
        ' only hidden, not closed.
        closeBtn = True
        FM_KYM01.Hide()
        FM_KYS01.Close()
        FM_KYM02.Close()
        FM_KYM03.Close()
        FM_KYM04.Close()
        FM_KYM05.Close()
        FM_KYM06.Close()
        FM_KYM07.Close()
        FM_KYM13.Close()
        FMZ_0004.Close()
        closeBtn = False
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    '*******************************************************************************
    '手数料テーブルから当行、本支店、他行の手数料を取得する。
    '*******************************************************************************
    Sub pfss_GetTesuryoInfo(ByRef vrs_BankCD As String)

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim vls_SQl As String
        Dim vlo_Table1 As New FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim vlo_Table2 As FTRLibrary.PCBank.FBWCommon.DB.Recordset = Nothing

        '給賞当行、本支店、他行の取得
        vls_SQl = "SELECT DISTINCTROW 手数料TBL.銀行コード," & vbCrLf
        vls_SQl = vls_SQl & "手数料TBL.給賞当行,手数料TBL.給賞本支, 手数料TBL.給賞他行" & vbCrLf
        vls_SQl = vls_SQl & "From 手数料TBL" & vbCrLf
        ' Double quotes in the bank code are doubled, so the code stays inside its string literal
        ' in the SQL.
        vls_SQl = vls_SQl & "WHERE (((手数料TBL.銀行コード)=""" & Replace(vrs_BankCD, """", """""") & """))"

        vlo_Table1 = vgo_DB.Execute(vls_SQl)

        'データが１件もない
        If vlo_Table1.RecordCount = 0 Then
            vgs_kyusyoToukou = 0
            vgs_kyusyohonshiten = 0
            vgs_kyusyoTakou = 0
        Else
            'あるぶん（必ず一件のはず）
            vgs_kyusyoToukou = IIf(IsDBNull(vlo_Table1.Fields("給賞当行").Value), 0, vlo_Table1.Fields("給賞当行").Value)
            vgs_kyusyohonshiten = IIf(IsDBNull(vlo_Table1.Fields("給賞本支").Value), 0, vlo_Table1.Fields("給賞本支").Value)
            vgs_kyusyoTakou = IIf(IsDBNull(vlo_Table1.Fields("給賞他行").Value), 0, vlo_Table1.Fields("給賞他行").Value)
        End If


        '銀行名称取得用DB再取得
        If vgo_dtBankGroup Is Nothing Then
            '銀行グループ情報TBL
            vls_SQl = "SELECT * FROM 銀行グループ情報TBL"
            vlo_Table2 = vgo_DB.Execute(vls_SQl)
            ' The bank group rows are copied out of the recordset before it is closed, so the
            ' cached DataTable stays usable afterwards.
            vgo_dtBankGroup = vlo_Table2.DataSource.Copy()
            vlo_Table2.Close()
        End If

        vlo_Table1.Close()


        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub

End Module
