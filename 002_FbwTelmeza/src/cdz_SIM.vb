' Shared helpers and module-wide state for the SIM forms. The helpers cover picking a date,
' printing a detail report with a record filter, checking for double-byte characters, validating a
' six-digit number by its check digit, loading the admin-key and permission flags at start,
' updating status values in bulk, switching forms, and copying total counts and amounts into a
' shared structure. The Public fields act as globals read and written by these routines and by the
' forms. pfss_SI_Syoki must run before pfss_KanriKey_Check, because it sets vgs_KanriKey_Umu,
' which the check reads.
Imports PCBank.FBWCommon
Imports FTRLibrary.PCBank.FBWCommon.DB

Module cdz_SIM

    '---------------------------------------------------------
    '　Ｃａｌｅｎｄａｒ（カレンダー）   　00/01/08
    '---------------------------------------------------------
    Public Function pffs_Calendar(ByRef wYear As String, ByRef wMonth As String, ByRef wDate As String) As Date
        'カレンダー（コントロール）
        TraceLog.DebugLog(vgs_UserID, "開始")
        ' Shows the calendar form from the FMZ_0002 singleton and returns whatever date it holds
        ' in SelectedDate afterwards, so the result depends on that form and not on the three
        ' ByRef arguments.
        FMZ_0002.Instance.ShowCalendarInput()
        pffs_Calendar = FMZ_0002.Instance.SelectedDate
        TraceLog.DebugLog(vgs_UserID, "終了")
    End Function
    '=========================================================================
    '   機能      :３０Ｆ版印刷処理
    '
    '   返り値    :なし
    '
    '   機能説明  :
    '
    '   備考　    :
    '   作成      :30/07/10
    '   変更      :
    '=========================================================================
    Public Sub pfss_PrintOut1(ByRef vas_recordNo As Integer, ByRef vas_AllMeisaiFlag As Boolean, ByRef vas_ReportName As String, ByRef vas_FormName As System.Windows.Forms.Form)
        '---------------------------------------------------------------------------------------"
        TraceLog.DebugLog(vgs_UserID, "開始")
        ' Static, so the recordset and command objects live across calls instead of being created
        ' again each time the sub runs.
        Static vrs_recordSet As New Recordset
        Static vrc_command As New Command
        Dim vls_SQL As String
        ' In all-detail mode the filter selects every row of the given file number and skips the
        ' count query. Otherwise rows whose total amount is zero are left out, and printing stops
        ' when the count query finds nothing.
        If vas_AllMeisaiFlag = True Then
            vls_SQL = "{Q_SIM1_S明細出力帳表.ファイル識別番号} = " & CStr(vas_recordNo)
        Else
            '件数判定
            vrc_command = (cdz_Common.vgo_DB.ViewsCommand(vgs_Q_SIM2_Kensu))
            vrc_command.Parameters("PARA1") = CStr(vas_recordNo)
            vrs_recordSet = vrc_command.Execute()

            ' Both a NULL count and a zero count are treated as nothing to print: the recordset is
            ' closed, message EMY_6060 is shown, and the sub returns before pfss_Print is called.
            If IsDBNull(vrs_recordSet.Fields("件数").Value) = True OrElse vrs_recordSet.Fields("件数").Value = 0 Then
                vrs_recordSet.Close()
                Call MessageService.DispMsg(EMY_6060)
                TraceLog.DebugLog(vgs_UserID, "終了")
                Exit Sub
            End If
            ' With recordNo 12 this builds "{Q_SIM1_S明細出力帳表.ファイル識別番号} = 12 and
            ' {Q_SIM1_S明細出力帳表.合計金額} <> 0", written in brace field syntax and passed as the third
            ' argument to pfss_Print.
            vls_SQL = "{Q_SIM1_S明細出力帳表.ファイル識別番号} = " & CStr(vas_recordNo) & " and {Q_SIM1_S明細出力帳表.合計金額} <> 0"
            Call vrs_recordSet.Close()
        End If
        Call pfss_Print(vas_FormName, vas_ReportName, vls_SQL)
        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub
    '=========================================================================
    '   機能      :漢字チェック
    '
    '   返り値    :True  : 漢字あり
    '　　　　　　 :False : 漢字なし
    '   引数    :　　String_Set  :チェックする文字列
    '
    '   機能説明  　:
    '
    '   備考　    :
    '   作成      :00/01/11
    '   修正      :30/07/10 Ｓｙｏｒｉ３０Ｆ版
    '=========================================================================
    Public Function IsZenkaku(ByVal String_Set As String)
        TraceLog.DebugLog(vgs_UserID, "開始")
        ' Returns True as soon as any character gives a negative Asc value. VB returns negative
        ' values for double-byte characters of the system ANSI code page, so a single-byte string
        ' returns False.
        Dim Cet As Integer
        Dim Cet_Max As Integer
        Dim Asc_StVal As Object
        Cet_Max = Len(String_Set)

        IsZenkaku = False               '全角文字存在チェックフラグ 0: 存在しない
        ' The first character is checked once before the loop; the loop then checks it again, so
        ' this line changes no result for a non-empty string.
        Asc_StVal = Asc(String_Set)
        If Asc_StVal < 0 Then IsZenkaku = True
        ' Scans from the first to the last character and stops at the first negative code, so
        ' later characters are not examined.
        For Cet = 1 To Cet_Max
            Asc_StVal = Asc(Mid(String_Set, Cet, 1))
            If Asc_StVal < 0 Then
                IsZenkaku = True
                Exit For
            End If
        Next
        TraceLog.DebugLog(vgs_UserID, "終了")
    End Function
    '=========================================================================================
    '   機能    :基礎年金番号チェック
    '
    '   返り値　:True : 正常
    '   　　    :False: エラー
    '   引数   　:vms_data  :チェックする年金番号
    '
    '   機能説明:基礎年金番号のデジットチェックを行う
    '
    '   備考　    :
    '   作成    :30/07/10 Ｓｙｏｒｉ３０Ｆ版
    '=========================================================================================
    Public Function pnfs_chekdejit(ByRef vms_data As String)
        ' Validates the sixth character of vms_data as a check digit over the first five. The
        ' digits are weighted 6, 5, 4, 3 and 2, the products are summed, and the remainder modulo
        ' 11 is taken.
        TraceLog.DebugLog(vgs_UserID, "開始")
        Dim vls_keta1 As Integer
        Dim vls_keta2 As Integer
        Dim vls_keta3 As Integer
        Dim vls_keta4 As Integer
        Dim vls_keta5 As Integer
        Dim vls_keta_tu As Integer
        Dim vls_amari As Integer
        Dim vls_keta6 As Integer

        '１桁目
        vls_keta1 = Val(Mid(vms_data, 1, 1)) * 6
        '２桁目
        vls_keta2 = Val(Mid(vms_data, 2, 1)) * 5
        '３桁目
        vls_keta3 = Val(Mid(vms_data, 3, 1)) * 4
        '４桁目
        vls_keta4 = Val(Mid(vms_data, 4, 1)) * 3
        '５桁目
        vls_keta5 = Val(Mid(vms_data, 5, 1)) * 2

        vls_keta_tu = vls_keta1 + vls_keta2 + vls_keta3 + vls_keta4 + vls_keta5
        ' Example: for digits 1,2,3,4,5 the sum is 6+10+12+12+10 = 50, and 50 Mod 11 = 6, so the
        ' expected check digit is 11-6 = 5.
        vls_amari = vls_keta_tu Mod 11
        '６桁目（11 - 余り）＝６桁目（デジット）
        vls_keta6 = 11 - vls_amari
        ' 11 minus the remainder can be 10 or 11, when the remainder is 1 or 0. Subtracting 10
        ' maps these to 0 and 1, so the expected digit always stays in the range 0 to 9.
        If vls_keta6 > 9 Then
            vls_keta6 = vls_keta6 - 10
        End If
        ' Returns True only when the computed digit equals the numeric value of the sixth
        ' character.
        If vls_keta6 = Val(Mid(vms_data, 6, 1)) Then
            pnfs_chekdejit = True
        Else
            pnfs_chekdejit = False
        End If
        TraceLog.DebugLog(vgs_UserID, "終了")
    End Function
    '=========================================================================
    '   機能      :初期処理
    '
    '   返り値　　:なし
    '　　　　引数    :なし
    '
    '   機能説明  :初期処理
    '
    '   備考　    :
    '   作成      :99/9/27
    '=========================================================================
    Public Sub pfss_SI_Syoki()
        ' Runs at start. It reads the admin-key usage flag, loads and prepares the admin key when
        ' the flag is on, and then sets the five permission flags.
        TraceLog.DebugLog(vgs_UserID, "開始")
        Dim vls_KanriKey As String
        Dim vls_Kanri As Object
        Dim vls_SQL As String

        '共通TBL読み込み
        '===================
        vls_SQL = "SELECT DISTINCTROW "
        vls_SQL = vls_SQL & "共通TBL.管理者キー使用有無 "
        vls_SQL = vls_SQL & "FROM 共通TBL;"
        vgo_RS = vgo_DB.Execute(vls_SQL)
        ' Takes the flag from the first row returned from 共通TBL. pfss_KanriKey_Check later
        ' compares this field with 1.
        vgs_KanriKey_Umu = vgo_RS.Fields("管理者キー使用有無").Value

        '管理者キーの取得
        '==============
        If vgs_KanriKey_Umu = ECY_KANRIKEY_SIYOUARI Then
            vls_SQL = "SELECT DISTINCTROW "
            vls_SQL = vls_SQL & "管理者キーTBL.管理者キー "
            vls_SQL = vls_SQL & "From 管理者キーTBL "
            ' Reads the key whose キー区分 is '1'. It is converted by pfss_fromRSToVariant and
            ' decrypted in place with ECS_KEY_CHAR, and only the text before the first
            ' ECS_KEY_FILLER is kept.
            vls_SQL = vls_SQL & "WHERE (((管理者キーTBL.キー区分)='1'));"
            vgo_RS = vgo_DB.Execute(vls_SQL)
            Call EBICDIC.pfss_fromRSToVariant(vgo_RS, "管理者キー", vls_Kanri)
            Call PCBank.FBWCommon.Security.Decrypt(vls_Kanri, ECS_KEY_CHAR)
            vls_KanriKey = Left$(vls_Kanri, vls_Kanri.IndexOf(ECS_KEY_FILLER))
            ' Hands the key to the FMZ_0012 singleton, which is the same form that
            ' pfss_KanriKey_Check shows.
            FMZ_0012.Instance.KanriKey = vls_KanriKey
        End If

        'シーケンス番号取得
        '==================
        If vgs_SeqUmu = "0" Then
            vgs_Sec_Sakusei = "1"
            vgs_Sec_Kakunin = "1"
            vgs_Sec_Soushin = "1"
            vgs_Sec_Syoukai = "1"
            vgs_Sec_Houkoku = "1"
        Else
            Call pffs_SeqGet(ECI_SYORI_SIHARAI)
            vgs_Sec_Sakusei = Mid(vgs_SeqKengen, 1, 1)  '作成権限
            vgs_Sec_Kakunin = Mid(vgs_SeqKengen, 2, 1)  '内容確認権限
            vgs_Sec_Soushin = Mid(vgs_SeqKengen, 3, 1)  '送信権限
            vgs_Sec_Syoukai = Mid(vgs_SeqKengen, 4, 1)  '照会権限
            vgs_Sec_Houkoku = Mid(vgs_SeqKengen, 5, 1)  '報告権限
        End If
        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub
    '=========================================================================================
    '   機能  :処理状態フラグ９を処理状態フラグ４に更新
    '
    '   返り値 :なし
    '   引数   :なし
    '
    '   機能説明　:処理状態フラグ９を処理状態フラグ４に更新
    '
    '   備考　    :
    '   作成  :30/07/10　Ｓｙｏｒｉ３０Ｆ版
    '=========================================================================================
    Public Sub pfss_syori_flg()
        TraceLog.DebugLog(vgs_UserID, "開始")
        Dim vls_sql As String
        ' Changes every row of 個税ＨＴTBL whose 処理状態 is 9 to 4, with no other condition, so rows from
        ' every file are updated together.
        vls_sql = "update 個税ＨＴTBL set 処理状態 = 4 "
        vls_sql = vls_sql & "where 処理状態 = 9"

        Call pfss_DBExec(vls_sql)
        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub
    '=========================================================================
    '   機能      :管理者キーチェック
    '
    '   返り値　　:なし
    '　　　　引数    :なし
    '
    '   機能説明  　:
    '
    '   備考　    :
    '   作成      :99/09/30
    '=========================================================================
    Public Sub pfss_KanriKey_Check()
        TraceLog.DebugLog(vgs_UserID, "開始")
        ' When the flag loaded by pfss_SI_Syoki is 1, shows the key input form and records that it
        ' was shown. Otherwise it sets ButtonResult to 1 directly, so callers that read
        ' ButtonResult see the same value as when input is skipped.
        If vgs_KanriKey_Umu = 1 Then
            FMZ_0012.Instance.ShowKanriKeyInput()
            vgs_kanri_show = True
        Else
            FMZ_0012.Instance.ButtonResult = 1
        End If
        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub
    '=========================================================================
    '   機能      :遷移先の画面状態設定処理
    '
    '   返り値　　:なし
    '　　　　引数    :vro_ActFrm :[I/ ]   アクティブフォーム
    '　　　　　　   　vro_Index  :[I/ ]   配列インデックス
    '
    '   機能説明  　:
    '
    '   備考　    :
    '   作成      :93/10/05
    '   修正      :30/07/10 Ｓｙｏｒｉ３０Ｆ版
    '=========================================================================
    Public Sub pfss_Gamen_Status(ByRef vro_ActFrm As System.Windows.Forms.Form, ByRef vro_Index As Integer)
        TraceLog.DebugLog(vgs_UserID, "開始")
        ' Index 0 to 5 selects the next form to show. Index 1 also sets vgs_SIM2 and index 3 sets
        ' vgs_SIM4 before showing. For any other index no form is shown, but the active form is
        ' still hidden.
        Select Case vro_Index       '遷移先の画面状態をセット
            Case 0
                FM_SIM01.Enabled = True
                FM_SIM01.Show()
            Case 1                  '内容確認画面
                vgs_SIM2 = True
                FM_SIM02.Enabled = True
                FM_SIM02.Show()

            Case 2                  '送信画面
                FM_SIM04.Show()

            Case 3                  '状況照会画面
                vgs_SIM4 = True
                FM_SIM05.Show()

            Case 4
                FM_SIM06.Show()

            Case 5                  '年末調整報告書一覧
                FM_SIM09.Show()

        End Select
        'アクティブ画面のクリア
        Call vro_ActFrm.Hide()
        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    '=========================================================================
    '   機能      : 合計項目セット処理
    '
    '   返り値　　: なし
    '
    '   機能説明  　:
    '
    '   備考　    :
    '   作成      :30/07/10 Ｓｙｏｒｉ３０Ｆ版
    '=========================================================================
    Public Sub pfss_Goukei_Set(ByRef vrs_Rec As Recordset, ByRef vrs_Flg As Integer)
        ' Copies the count and amount columns of the current row into vgu_Si_Gou. vrs_Flg chooses
        ' which columns feed the two middle counts.
        TraceLog.DebugLog(vgs_UserID, "開始")

        vgu_Si_Gou.vgs_Ken1 = vrs_Rec.Fields("給与合計件数").Value
        vgu_Si_Gou.vgs_Ken2 = vrs_Rec.Fields("退職合計件数").Value

        ' With flag 0, Ken3 is computed: 3 salary rows and 2 retirement rows give 5, and Ken4 is
        ' the data total. With any other flag, Ken3 and Ken4 come directly from 合計件数 and データ送信件数.
        If vrs_Flg = 0 Then
            vgu_Si_Gou.vgs_Ken3 = vrs_Rec.Fields("給与合計件数").Value + vrs_Rec.Fields("退職合計件数").Value
            vgu_Si_Gou.vgs_Ken4 = vrs_Rec.Fields("データ合計件数").Value
        Else
            vgu_Si_Gou.vgs_Ken3 = vrs_Rec.Fields("合計件数").Value
            vgu_Si_Gou.vgs_Ken4 = vrs_Rec.Fields("データ送信件数").Value
        End If

        ' Ken5 and the three amounts are read from the same columns whatever the flag, so the
        ' recordset must always contain データ合計件数 and 合計金額.
        vgu_Si_Gou.vgs_Ken5 = vrs_Rec.Fields("データ合計件数").Value

        vgu_Si_Gou.vgs_Kin1 = vrs_Rec.Fields("給与合計金額").Value
        vgu_Si_Gou.vgs_Kin2 = vrs_Rec.Fields("退職合計金額").Value
        vgu_Si_Gou.vgs_Kin3 = vrs_Rec.Fields("合計金額").Value
        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub
#Region " 変数定数定義 "
    '------------------------------------------------------------------------------------
    '   固有の変数定数定義
    '-----------------------------------------------------------------------------------
    Public vgs_MdbPath As String
    Public vgs_jyotai_10 As Integer
    Public vgs_jyotai_20 As Integer
    Public vgs_jyotai_21 As Integer
    Public vgs_Kousin_flg As Boolean
    Public vgs_err_syori As Boolean
    Public vgs_sort_flg As Integer
    ''' <summary>
    ''' Set from 共通TBL by pfss_SI_Syoki and tested against 1 by pfss_KanriKey_Check.
    ''' </summary>
    Public vgs_KanriKey_Umu As Integer
    ''' <summary>
    ''' Set to True by pfss_KanriKey_Check when it shows the key input form.
    ''' </summary>
    Public vgs_kanri_show As Boolean
    Public vgs_FileNO As Integer
    Public vgs_Id As Integer
    Public vgs_Fileno_S As Integer
    Public vgs_SIM1 As Boolean
    ''' <summary>
    ''' Set to True by pfss_Gamen_Status when moving to FM_SIM02.
    ''' </summary>
    Public vgs_SIM2 As Boolean
    ''' <summary>
    ''' Set to True by pfss_Gamen_Status when moving to FM_SIM05.
    ''' </summary>
    Public vgs_SIM4 As Boolean
    Public vgs_SIM51 As Boolean
    Public vgs_Id_Ato As Integer
    Public vgs_save_kenflg As Integer
    Public vgs_save_naiyou As String
    Public vgs_kensak As Integer
    Public vgs_sikibetu As Boolean
    Public vgs_houhou As Integer

#Region " 定数定義 "
    '=========================================================================
    '　明細入力
    '=========================================================================
    Public Const vgs_CS_idou As String = "CS異動"

    '=========================================================================
    '　マスタname
    '=========================================================================
    Public Const vgs_Tbl_Kaisya As String = "会社コードTBL"          '会社コードTBL
    '２０１１年１０月
    Public Const vgs_Tbl_SizeiHt As String = "個税ＨＴTBL"
    Public Const vgs_Tbl_SizeiD As String = "個税ＤTBL"
    '=========================================================================
    'ＳＱＬ　=============
    '=========================================================================
    Public Const vgs_Q_SyukinK_S As String = "Q_SIM1_S出金口座"
    Public Const vgs_Q_SizeiHT_Copy As String = "Q_SIM1_S出金口座複写"
    Public Const vgs_Q_SizeiD_Copy As String = "Q_SIM1_S出金口座複写M"
    Public Const vgs_Q_SyukinK_S11 As String = "Q_SIS11_S出金口座"
    Public Const vgs_Q_SizeiD_S As String = "Q_SIM2_S振込先明細"
    Public Const vgs_Q_SIM2_Copy As String = "Q_SIM2_S振込先明細複写"
    Public Const vgs_Q_SIM2_Total As String = "Q_SIM2_S合計件数"
    ''' <summary>
    ''' Name of the stored query that pfss_PrintOut1 runs through ViewsCommand with parameter PARA1.
    ''' </summary>
    Public Const vgs_Q_SIM2_Kensu As String = "Q_SIM2_S送信件数"

    Public Const vgs_Q_SIS31_Kakunin As String = "Q_SIS31_S内容確認"

    Public Const vgs_Q_SIM4_Select As String = "Q_SIM4_S振込送信"
    Public Const vgs_Q_SIS42_Select As String = "Q_SIS42_S振込送信"

    Public Const vgs_Q_SIM4_Tusin As String = "Q_SIM4_S通信情報"
    Public Const vgs_Q_SIM5_Tusin As String = "Q_SIM5_S通信情報"
    Public Const vgs_Q_SIM52_SyokaiH As String = "Q_SIM52_S照会H"
    Public Const vgs_Q_SIM52_SyokaiD As String = "Q_SIM52_S照会D"
    Public Const vgs_Q_Kouza_S As String = "Q_CMN_S口座名義"
    Public Const vgs_Q_Kaisya_S As String = "Q_KZM1_S会社コード"
#End Region


    '##########################################################'
    '　ＣＯＭＭＮ(振込振替共通)　　  　　　          '
    '##########################################################'

    '=========================================================================
    '   口座構造体
    '=========================================================================
    Public Structure vgu_Com_Kouza
        Dim vgs_KouzaTourokuNo As Integer           '口座登録番号 smallint
        Dim vgs_BankCd As String                    '銀行コード nchar(4)
        Dim vgs_BankNmKanji As String               '銀行名（全角）nvarchar(30)
        Dim vgs_BankNmKana As String                '銀行名（半角）nvarchar(15)
        Dim vgs_SitenCd As String                   '支店コード nchar(3)
        Dim vgs_SitenNmKanji As String              '支店名（全角）nvarchar(30)
        Dim vgs_SitenNmKana As String               '支店名（半角）nvarchar(15)
        Dim vgs_KamokuCd As Integer                 '科目コード Smallint
        Dim vgs_KouzaNo As String                   '口座番号 nchar(7)
        Dim vgs_KouzaNmKanji As String              '口座名（全角）nvarchar(40)
        Dim vgs_KouzaNmKana As String               '口座名（半角）varchar(30)
        Dim vgs_BankKakuninCd As String             '銀行確認用コード nchar(1)
        Dim vgs_kamokuNaiyo As String               '科目コード名 20  selectコマンドなし 　20050202
        Dim vgs_TohoKakuninCd As String             '通帳確認用コード nchar(1)
    End Structure
    ''' <summary>
    ''' Shared instance of the account structure. The trailing comments on its members give the
    ''' column type and length of each field.
    ''' </summary>
    Public vgu_Com_K As vgu_Com_Kouza
    Public vgs_Kouza_Flg As Integer                 '処理変更可能取得フラグ 0不可 1可能

    'フォーム用変数　年金保険料等納付情報照会 SIS52
    Public vgs_olbl_Select As Integer
    Public vgs_ocbo_Target As Integer
    Public vgs_ocbo_How As Integer
    Public vgs_olbl_Param As Integer
    Public vgs_ochk_all As Integer
#End Region

    '=========================================================================
    '   合計項目構造体
    '=========================================================================
    Public Structure vgu_Si_Goukei
        Dim vgs_Ken1 As Integer                 '給与　件数
        Dim vgs_Ken2 As Integer                 '退職　件数
        Dim vgs_Ken3 As Integer                 '　１　合計　件数
        Dim vgs_Ken4 As Integer                 '　２　合計　件数
        Dim vgs_Ken5 As Integer                 'ＴＯＴＡＬ　件数
        Dim vgs_Kin1 As Decimal                 '給与　金額
        Dim vgs_Kin2 As Decimal                 '退職　金額
        Dim vgs_Kin3 As Decimal                 'ＴＯＴＡＬ　金額
    End Structure

    ''' <summary>
    ''' Filled by pfss_Goukei_Set. Each call overwrites all eight members from the recordset it is
    ''' given.
    ''' </summary>
    Public vgu_Si_Gou As vgu_Si_Goukei          '個税情報用ワーク構造体


End Module
