' Holds the shared state, record layouts, SQL text and helper routines used by the total-report
' (合計報告) screens. Screen helpers read the date fields typed into FM_SIM09 and build the strings
' that other code uses as keys. A deposit-type lookup fills an in-memory table once and serves
' both code-to-name and name-to-code lookups. pffs_SyokaiToken splits a 200-byte fixed-width
' record into HOKOKU_HOST, and pffs_CngAnsyo joins the fields back in the same order and writes
' them to a file. Small routines delete exchange files under vgs_Path, and pfss_GSM_Update totals
' the display work table and prints it through the shared vgo_DB connection.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Module cdz_GSM
#Region "グローバル変数"

    ''' <summary>
    ''' Module-wide recordsets shared by every form that uses this module; nothing here opens or
    ''' closes them, so whoever fills one is responsible for closing it.
    ''' </summary>
    Public vgo_Gokei As New FTRLibrary.PCBank.FBWCommon.DB.Recordset
    Public vgo_Tusin As New FTRLibrary.PCBank.FBWCommon.DB.Recordset
    Public vgu_GouIch As GOUKEIHOUKOKU
    Public vgu_GouMei As GOUKEIHOUKOKU
    Public vgu_Tusin As FileSend.Send_Global
    Public vgu_Host As HOKOKU_HOST
    ''' <summary>
    ''' Formatted report totals. pfss_GSM_Update overwrites vgs_GoukeiKin and vgs_GoukeiKuchi each
    ''' time it runs, so readers see the values from the most recent print.
    ''' </summary>
    Public vgs_GoukeiKuchiit As String
    Public vgs_GoukeiKuchi As String
    Public vgs_GoukeiKin As String
    Public PassCmdFlg As Boolean
    Public vgs_Mdb As String '2009.09.10
    Public vgs_RpName As String '2009.09.10
    Public vgs_FuriSyu As String = "個人地方税納付" '結果画面の種別表示（Kyuyo では利用者の照会内容）

    '合計報告書限定の項目
    Public Structure GOUKEIHOUKOKU
        Dim Irainin As String
        Dim KaisyaCd As String
        Dim KouGin As String
        Dim Siten As String
        Dim KouGinCd As String
        Dim SitenCd As String
        Dim Yokin As Integer
        Dim KozaNo As String
        Dim NofuKigen As String
        Dim SosinBi As String
        Dim SosinNen As String
        Dim GouKosu As String
        Dim GouKingaku As String
        Dim CallForm As String
        Dim QueryName As String
        Dim No As String
        Dim IsSyoninZumi As String
    End Structure

    'ホスト仕様の報告データ
    Public Structure HOKOKU_HOST
        ''' <summary>
        ''' Declaration order here is the byte order of the 200-byte record: pffs_CngAnsyo
        ''' concatenates the fields in this order and pffs_SyokaiToken reads them at matching
        ''' offsets, so a field added or moved here must be changed in both methods.
        ''' </summary>
        Dim DataKu As String
        Dim SoDataSyu As String
        Dim CodeKu As String
        Dim ItakuCode As String
        Dim NofuKigen As String
        ''' <summary>
        ''' Occupies record bytes 21–22. pffs_SyokaiToken does not read these bytes, so Dumy2 keeps
        ''' whatever value it had before, yet pffs_CngAnsyo still writes it out.
        ''' </summary>
        Dim Dumy2 As String
        Dim DataTenBi As String
        Dim IraiMei As String
        Dim GinkoCode As String
        Dim GinkoName As String
        Dim SitenCode As String
        Dim SitenName As String
        Dim YokinSyu As String
        Dim KozaNo As String
        Dim GoukeiKen As String
        Dim GoukeiKin As String
        Dim SudeGoukeiKen As String
        Dim SudeGoukeiKin As String
        Dim TuikaGoukeiKen As String
        Dim TuikaGoukeiKin As String
        Dim HokokuJo As String
        Dim OldAnsyu As String
        Dim NewAnsyo As String
        Dim Dumy As String
    End Structure

    ''' <summary>
    ''' Holds counts and amounts for one consignor/deadline/send-date key, split into rows with 報告状況
    ''' already set (Sumi) and rows not yet set (Misumi).
    ''' </summary>
    Public Structure SUM_SYONIN
        Dim ItakuCd As String
        Dim NofuKigen As String
        Dim SosinBi As String
        Dim SumiKen As Integer
        Dim SumiKin As Decimal
        Dim MisumiKen As Integer
        Dim MisumiKin As Decimal
    End Structure

    'ホスト仕様の通信データ
    Public Structure TUSIN_HOST
        Dim TusinType As String
        Dim AiteKakuCode As String
        Dim TohoKakuCode As String
        Dim TusinDateTime As String
        Dim TusinAnsyo As String
        Dim AppID As String
        Dim Mode As String
        Dim TusinKakucho As String
        Dim FileSeigyoName As String
        Dim SosinAnsyo As String
        Dim RecordLen As String
        Dim HojoInf As String
        Dim FileSeigyoKaku As String
        Dim SojusinFile As String
        Dim TelephoneNO As String
        Dim ModemType As String
        Dim PortNo As String
        Dim CompUm As String
        Dim Dumy As String
    End Structure

#End Region

#Region "定数"

    '銀行関連
    Public Const cgs_TMPTABLE As String = "Ｗ合計報告表示TBL"
    Public Const cgs_TUSIN As String = "通信情報TBL"
    ''' <summary>
    ''' Table names are given without a type, so they are Object constants holding strings; they
    ''' behave the same wherever they are concatenated into SQL.
    ''' </summary>
    Public Const cgs_GINKO_TBL = "銀行TBL"
    Public Const cgs_SITEN_TBL = "支店TBL"
    ''' <summary>
    ''' Name of the stored query that pffs_GetYokinNaiyo and pffs_GetYokinCode load once into
    ''' vmo_dtYokinSyu; it must return the columns コード and 内容.
    ''' </summary>
    Public Const cgs_CS_YOKIN As String = "CS預金種目" '2010.01.08 SystemDataのCodeの変換を行う為

    Public Const cgs_TUSINSOFT As String = "zengin.exe"                    'ゼン−ネット起動ソフト
    Public Const cgs_REPORT_FILENM As String = "RP_GOM.RPT"                '帳票ファイル名


    ''' <summary>
    ''' Plain integer settings whose meaning is decided by the forms that read them; nothing in this
    ''' module branches on them.
    ''' </summary>
    Public Const cgs_REPORT_DESTINATION As Integer = 1

    Public Const cgs_FOCUS_ELSE As Integer = 0
    Public Const cgs_FOCUS_SOSIN As Integer = 1
    Public Const cgs_FOCUS_SITEI As Integer = 2

    ''' <summary>
    ''' Form names kept as strings so callers can compare against a form's Name or pass a name
    ''' around without holding a form reference.
    ''' </summary>
    Public Const cgs_FM_SIM09 As String = "FM_SIM09"
    Public Const cgs_FM_SIM10 As String = "FM_SIM10"
    Public Const cgs_FM_SIM11 As String = "FM_SIM11"
    Public Const cgs_FM_SIM12 As String = "FM_SIM12"
    Public Const cgs_FM_SIM13 As String = "FM_SIM13"

    'データアクセス関連
    '集計クエリ
    '***パラメータがない場合***
    Public Const cgs_qSYUKEI As String = _
        "SELECT DISTINCTROW 合計報告TBL.委託者コード, 合計報告TBL.納付期限, 合計報告TBL.データ伝送日, Sum(合計報告TBL.合計報告件数) AS 合計報告件数の合計, Sum(合計報告TBL.合計報告金額) AS 合計報告金額の合計 " & _
        "From 合計報告TBL " & _
        "GROUP BY 合計報告TBL.委託者コード, 合計報告TBL.納付期限, 合計報告TBL.データ伝送日 " & _
        "ORDER BY 合計報告TBL.委託者コード, 合計報告TBL.納付期限, 合計報告TBL.データ伝送日;"
    '振込SQL20091104
    Public Const cgs_qSYUKEI_FURI As String = "Q_GSM2_S一覧集計振込"
    '送信SQL20091104
    Public Const cgs_qSYUKEI_SOSIN As String = "Q_GSM2_S一覧集計送信"

    ''' <summary>
    ''' Lists each distinct combination of deadline, date, consignor and 報告状況; a key whose rows have
    ''' mixed statuses therefore shows up once for each status.
    ''' </summary>
    Public Const cgs_qSUMI As String = _
        "SELECT DISTINCTROW 合計報告TBL.納付期限, 合計報告TBL.データ伝送日, 合計報告TBL.委託者コード, 合計報告TBL.報告状況 " & _
        "From 合計報告TBL " & _
        "GROUP BY 合計報告TBL.納付期限, 合計報告TBL.データ伝送日, 合計報告TBL.委託者コード, 合計報告TBL.報告状況 " & _
        "ORDER BY 合計報告TBL.納付期限, 合計報告TBL.データ伝送日, 合計報告TBL.委託者コード, 合計報告TBL.報告状況;"
    '報告振込SQL20091104
    Public Const cgs_qSUMI_FURI As String = "Q_GSM2_S一覧報告振込"
    '報告送信SQL20091104
    Public Const cgs_qSUMI_SOSIN As String = "Q_GSM2_S一覧報告送信"

    '***Group7 クェリー名 ***
    '明細クエリ
    '明細SQL文
    Public Const cgs_qGOUKEI_GKM0 As String = _
        "SELECT DISTINCTROW 合計報告TBL.委託者コード, 合計報告TBL.納付期限, 合計報告TBL.データ伝送日, 合計報告TBL.依頼人名, 合計報告TBL.仕向銀行名, 合計報告TBL.仕向銀行コード, 合計報告TBL.仕向支店名, 合計報告TBL.仕向支店コード, 合計報告TBL.預金種目, 合計報告TBL.口座番号, 合計報告TBL.報告状況 " & _
        "From 合計報告TBL " & _
        "ORDER BY 合計報告TBL.委託者コード, 合計報告TBL.納付期限, 合計報告TBL.データ伝送日, 合計報告TBL.依頼人名, 合計報告TBL.仕向銀行名, 合計報告TBL.仕向支店名, 合計報告TBL.預金種目, 合計報告TBL.口座番号, 合計報告TBL.報告状況;"
    ''' <summary>
    ''' Name of a stored query rather than SQL text, so it is passed to vgo_DB.Execute in the same
    ''' way as cgs_CS_YOKIN.
    ''' </summary>
    Public Const cgs_qKAISYA_GKM1 As String = "Q_GKM1_S会社コード"
    'SQL文
    Public Const cgs_qSYUKEI_GKM1 As String = _
        "SELECT DISTINCTROW 合計報告TBL.依頼人名, 合計報告TBL.仕向銀行コード, 合計報告TBL.仕向銀行名, 合計報告TBL.仕向支店コード, 合計報告TBL.仕向支店名, 合計報告TBL.預金種目, 合計報告TBL.口座番号, 合計報告TBL.合計報告件数, 合計報告TBL.合計報告金額, 合計報告TBL.報告状況, 合計報告TBL.納付期限, 合計報告TBL.データ伝送日, 合計報告TBL.委託者コード " & _
        "From 合計報告TBL " & _
        "ORDER BY 合計報告TBL.ID,合計報告TBL.仕向銀行コード, 合計報告TBL.仕向支店コード, 合計報告TBL.口座番号, 合計報告TBL.納付期限, 合計報告TBL.データ伝送日, 合計報告TBL.委託者コード;"
    'SQL文
    Public Const cgs_qSYUKEI_GKM2 As String = _
        "PARAMETERS 委託者コード Text, 納付期限 Text, データ伝送日 DateTime; " & _
        "SELECT DISTINCTROW 合計報告TBL.依頼人名, 合計報告TBL.仕向銀行コード, 合計報告TBL.仕向銀行名, 合計報告TBL.仕向支店コード, 合計報告TBL.仕向支店名, 合計報告TBL.預金種目, 合計報告TBL.口座番号, 合計報告TBL.報告状況, 合計報告TBL.合計報告件数, 合計報告TBL.合計報告金額, 合計報告TBL.委託者コード, 合計報告TBL.データ伝送日, 合計報告TBL.納付期限 " & _
        "From 合計報告TBL " & _
        "Where (((合計報告TBL.委託者コード) = [委託者コード]) And ((合計報告TBL.データ伝送日) = [データ伝送日]) And ((合計報告TBL.納付期限) = [納付期限])) " & _
        "ORDER BY 合計報告TBL.ID"

    '報告クエリ
    'SQL文
    Public Const cgs_qHOKOKU_GKM1 As String = _
        "SELECT DISTINCTROW 報告状況, Sum(合計報告件数) AS 合計報告件数の合計, Sum(合計報告金額) AS 合計報告金額の合計 " & _
        "From 合計報告TBL " & _
        "GROUP BY 報告状況 " & _
        "ORDER BY 報告状況;"
    'SQL文
    Public Const cgs_qHOKOKU_GKM2 As String = _
        "PARAMETERS 委託者コード Text, 納付期限 Text, データ伝送日 DateTime; " & _
        "SELECT DISTINCTROW 合計報告TBL.報告状況, Sum(合計報告TBL.合計報告件数) AS 合計報告件数の合計, Sum(合計報告TBL.合計報告金額) AS 合計報告金額の合計 " & _
        "From 合計報告TBL " & _
        "Where (((合計報告TBL.委託者コード) = [委託者コード]) And ((合計報告TBL.納付期限) = [納付期限]) And ((合計報告TBL.データ伝送日) = [データ伝送日])) " & _
        "GROUP BY 合計報告TBL.報告状況 " & _
        "ORDER BY 合計報告TBL.報告状況;"
    '承認用   2009.05.05追加
    'SQL文
    Public Const cgs_qICHIRAN_UP As String = _
        "PARAMETERS 委託者コード Text, 納付期限 Text, データ伝送日 DateTime; " & _
        "UPDATE 合計報告TBL SET 合計報告TBL.報告状況 = 1 " & _
        "WHERE (((合計報告TBL.報告状況)=0) AND ((合計報告TBL.委託者コード)=[委託者コード]) AND ((合計報告TBL.納付期限)=[納付期限]) AND ((合計報告TBL.データ伝送日)=[データ伝送日]));"
    'SQL文
    Public Const cgs_qMEISAI_UP As String = _
        "PARAMETERS 委託者コード Text, 納付期限 Text, データ伝送日 DateTime; " & _
        "UPDATE 合計報告TBL SET 合計報告TBL.報告状況 = 1 " & _
        "WHERE (((合計報告TBL.報告状況)=0) AND ((合計報告TBL.委託者コード)=[委託者コード]) AND ((合計報告TBL.データ伝送日)=[データ伝送日]) AND ((合計報告TBL.納付期限)=[納付期限]));"
    'SQL文
    Public Const cgs_qMEISAI_UP2 As String = _
        "UPDATE 合計報告TBL SET 報告状況 = 1 " & _
        "WHERE (報告状況=0);"

    'ゼン−ネット情報受信関連
    '受信ファイル名
    Public Const cgs_SYOKAI_FNM As String = "FRECEIVE"                      '初回認証ファイル
    ''' <summary>
    ''' File name that the file-deletion routines below join to vgs_Path.
    ''' </summary>
    Public Const cgs_SYONIN_FNM As String = "FSEND"                         '承認


#End Region

    Private Const testflg As Boolean = False

#Region "関数"

    'モジュール情報 **********************************************************

    '関数名         ： Function Get_SosinBi
    '機能           ： 入力された送信月、送信日を表示画面から取得し、それから送信日を作成
    '入力           ： なし
    '出力           ： String：送信日（n月n日形式）
    '備考           ： 

    '更新履歴       ： 新規作成 2008/??/??
    '
    '************************************************************************
    Public Function pffs_GetSosinBi() As String
        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")

        With FM_SIM09
            If .otxt_SosinTuki.Text = "" Or .otxt_SosinBi.Text = "" Then
                pffs_GetSosinBi = ""
            Else
                pffs_GetSosinBi = .otxt_SosinTuki.Text & "/" & .otxt_SosinBi.Text
            End If
        End With

        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
    End Function


    'モジュール情報 **********************************************************

    '関数名         ： Function Get_NofuKigen
    '機能           ： 入力された支払期限月、支払期限日、支払期限曜日を表示画面から取得し、それから支払期限を作成
    '入力           ： なし
    '出力           ： String：支払期限（Ｙ月Ｍ週目Ｄ曜日形式）
    '備考           ： 

    '更新履歴       ： 新規作成 2008/??/??
    '
    '************************************************************************
    Public Function pffs_GetNofuKigen() As String
        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")

        With FM_SIM09
            If .otxt_Kigen_0.Text = "" Or .otxt_Kigen_1.Text = "" Or .otxt_Kigen_2.Text = "" Then
                pffs_GetNofuKigen = ""
            Else
                pffs_GetNofuKigen = VB6.Format(.otxt_Kigen_0.Text, "00") & VB6.Format(.otxt_Kigen_1.Text, "00") & VB6.Format(.otxt_Kigen_2.Text, "00")
            End If
        End With

        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
    End Function

    'モジュール情報 **********************************************************

    '関数名         ： Function Get_Henkan
    '機能           ： 引数の値を#yyyy/mm/dd#の形に変換
    '入力           ： String(vvs_DateStr)：日付を表す文字列
    '出力           ： String：日付の型に直した文字列(#yyyy/mm/dd#)
    '備考           ： 

    '更新履歴       ： 新規作成 2008/??/??
    '
    '************************************************************************
    Public Function pffs_GetHenkan(ByRef vvs_DateStr As String) As String
        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")

        pffs_GetHenkan = "#" & VB6.Format(vvs_DateStr, "mm/dd/yyyy") & "#"

        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
    End Function

    'モジュール情報 **********************************************************

    '関数名         ： Function Get_YokinNaiyo
    '機能           ： 種目コードから、種目名を取得
    '入力           ： Integer(vvs_Code)：取得したい種目コード番号
    '出力           ： String：種目名
    '備考           ： コードの説明はDBのSystemDataを参照

    '更新履歴       ： 新規作成 2008/??/??
    '               ： 2009/12/31 種目コードが１つずれているため修正
    '
    '************************************************************************
    'サーボメモリー常駐用変数

    Private vmo_dtYokinSyu As System.Data.DataTable = Nothing

    ''' <summary>
    ''' Finds the row whose コード equals the given number and returns its 内容 with spaces trimmed. An
    ''' empty string is returned when no row matches.
    ''' </summary>
    Public Function pffs_GetYokinNaiyo(ByRef vvs_Code As Integer) As String
        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")
        Dim db As New FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim ard() As System.Data.DataRow
        'サーバーメモリー常駐用変数へのコピー(最初の一回のみ)
        If (vmo_dtYokinSyu Is Nothing) Then
            db = vgo_DB.Execute(cgs_CS_YOKIN)
            ' The rows are copied into a standalone DataTable so that the recordset can be closed
            ' right away while the lookups keep working from memory.
            vmo_dtYokinSyu = db.DataSource.Copy()
            db.Close()
        End If

        ' The code is joined into the filter without quotes, so コード is compared as a number in the
        ' DataTable.Select expression.
        ard = vmo_dtYokinSyu.Select("コード = " & vvs_Code)

        If ard.Length = 0 Then
            pffs_GetYokinNaiyo = ""
        Else '見つかった
            pffs_GetYokinNaiyo = Trim(ard(0)("内容"))
        End If

        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
    End Function

    'モジュール情報 **********************************************************

    '関数名         ： Function Get_YokinCode
    '機能           ： 種目名から種目コードの番号を取得
    '入力           ： String(vvs_Cd)：種目名
    '出力           ： Integer:種目コードの番号
    '備考           ： コードの説明はDBのSystemDataを参照

    '更新履歴       ： 新規作成 2008/??/??
    '
    '************************************************************************
    Public Function pffs_GetYokinCode(ByRef vvs_Naiyo As String) As Integer
        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")
        Dim db As New FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim ard() As System.Data.DataRow
        'サーバーメモリー常駐用変数へのコピー(最初の一回のみ)
        If (vmo_dtYokinSyu Is Nothing) Then
            db = vgo_DB.Execute(cgs_CS_YOKIN)
            vmo_dtYokinSyu = db.DataSource.Copy()
            db.Close()
        End If

        ' Single quotes in the name are doubled before the name is placed inside the quoted
        ' filter, so a name like O'X becomes 'O''X' and cannot end the string literal early.
        ard = vmo_dtYokinSyu.Select("内容 = '" & Replace(vvs_Naiyo, "'", "''") & "'")

        If ard.Length = 0 Then
            pffs_GetYokinCode = CInt("")
        Else 'みつかった
            pffs_GetYokinCode = CInt(Trim(ard(0)("コード")))
        End If
        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
    End Function

    'モジュール情報 **********************************************************

    '関数名         ： Function CngAnsyo
    '機能           ： 受信処理にてゼンーネットからのFRECEIVEを
    '               ： Fbw_Sicho上の受信用フォーマットに割り当て、受信ファイルに格納する
    '入力           ： 報告データ構造体、出力ファイル名
    '出力           ： Boolean：True(占工常)
    '               ： Boolean：False(占工異)
    '備考           ： なし

    '更新履歴       ： 新規作成 2007/09/18
    '************************************************************************
    Public Function pffs_CngAnsyo(ByRef vvu_Hokoku As HOKOKU_HOST, ByRef vvs_Fnm As String) As Boolean
        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")
        Dim vvi_File As Integer
        Dim vvs_Data As String
        Dim vvb_IsOpen As Boolean = False

        On Error GoTo PF_ERR

        ' FreeFile hands out a file number that is not currently in use, so this write cannot
        ' clash with another open file handle.
        vvi_File = FreeFile()

        ' Fields are appended with no padding of their own, so each field must already hold its
        ' exact byte width for later fields to land at the offsets that pffs_SyokaiToken reads.
        vvs_Data = vvu_Hokoku.DataKu & _
                    vvu_Hokoku.SoDataSyu & _
                    vvu_Hokoku.CodeKu & _
                    vvu_Hokoku.ItakuCode & _
                    vvu_Hokoku.NofuKigen & _
                    vvu_Hokoku.Dumy2 & _
                    vvu_Hokoku.DataTenBi

        vvs_Data = vvs_Data & vvu_Hokoku.IraiMei & _
                    vvu_Hokoku.GinkoCode & _
                    vvu_Hokoku.GinkoName & _
                    vvu_Hokoku.SitenCode & _
                    vvu_Hokoku.SitenName

        vvs_Data = vvs_Data & vvu_Hokoku.YokinSyu & _
                    vvu_Hokoku.KozaNo & _
                    vvu_Hokoku.GoukeiKen & _
                    vvu_Hokoku.GoukeiKin & _
                    vvu_Hokoku.SudeGoukeiKen


        vvs_Data = vvs_Data & vvu_Hokoku.SudeGoukeiKin & _
                    vvu_Hokoku.TuikaGoukeiKen & _
                    vvu_Hokoku.TuikaGoukeiKin & _
                    vvu_Hokoku.HokokuJo

        vvs_Data = vvs_Data & vvu_Hokoku.OldAnsyu & vvu_Hokoku.NewAnsyo & vvu_Hokoku.Dumy

        ' The record is cut to 200 bytes before CrLf is added and is written as it is, so nothing
        ' follows the CrLf.
        vvs_Data = PCBank.FBWCommon.AnsiUtils.AnsiLeftB(vvs_Data, 200) & vbCrLf
        FileOpen(vvi_File, vvs_Fnm, OpenMode.Output, OpenAccess.Write)
        ' Set only after FileOpen succeeds, so the error path closes the file number only when it
        ' was actually opened.
        vvb_IsOpen = True
        ' Print does not add its own line end here; the vbCrLf appended above is the record
        ' terminator.
        Print(vvi_File, vvs_Data)
        FileClose(vvi_File)
        pffs_CngAnsyo = True

        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
        Exit Function
PF_ERR:
        pffs_CngAnsyo = False
        If vvb_IsOpen Then
            FileClose(vvi_File)
        End If
        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
        Exit Function
    End Function

    'モジュール情報 **********************************************************

    '関数名         ： Function SyokaiToken
    '機能           ： ゼンーネットからの情報受信
    '               ： データをホスト仕様の構造体に格納する
    '入力           ： 出力側ホストデータ、出力構造体
    '出力           ： Boolean：True(占工常)
    '               ： Boolean：False(占工異)
    '備考           ： なし

    '更新履歴       ： 新規作成 2007/09/19
    '************************************************************************
    Public Function pffs_SyokaiToken(ByRef vvs_rec As String, ByRef vvu_Hokoku As HOKOKU_HOST) As Boolean
        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")

        vvu_Hokoku.DataKu = PCBank.FBWCommon.AnsiUtils.AnsiLeftB(vvs_rec, 1)
        vvu_Hokoku.SoDataSyu = PCBank.FBWCommon.AnsiUtils.AnsiMidB(vvs_rec, 2, 2)
        vvu_Hokoku.CodeKu = PCBank.FBWCommon.AnsiUtils.AnsiMidB(vvs_rec, 4, 1)
        vvu_Hokoku.ItakuCode = PCBank.FBWCommon.AnsiUtils.AnsiMidB(vvs_rec, 5, 10)
        vvu_Hokoku.NofuKigen = PCBank.FBWCommon.AnsiUtils.AnsiMidB(vvs_rec, 15, 6)

        ' Starts at byte 23: bytes 21–22 are skipped, which leaves vvu_Hokoku.Dumy2 unchanged.
        vvu_Hokoku.DataTenBi = PCBank.FBWCommon.AnsiUtils.AnsiMidB(vvs_rec, 23, 8)

        vvu_Hokoku.IraiMei = PCBank.FBWCommon.AnsiUtils.AnsiMidB(vvs_rec, 31, 40)
        vvu_Hokoku.GinkoCode = PCBank.FBWCommon.AnsiUtils.AnsiMidB(vvs_rec, 71, 4)
        vvu_Hokoku.GinkoName = PCBank.FBWCommon.AnsiUtils.AnsiMidB(vvs_rec, 75, 15)

        vvu_Hokoku.SitenCode = PCBank.FBWCommon.AnsiUtils.AnsiMidB(vvs_rec, 90, 4)
        vvu_Hokoku.SitenName = PCBank.FBWCommon.AnsiUtils.AnsiMidB(vvs_rec, 94, 15)
        vvu_Hokoku.YokinSyu = PCBank.FBWCommon.AnsiUtils.AnsiMidB(vvs_rec, 109, 1)

        vvu_Hokoku.KozaNo = PCBank.FBWCommon.AnsiUtils.AnsiMidB(vvs_rec, 110, 8)
        vvu_Hokoku.GoukeiKen = PCBank.FBWCommon.AnsiUtils.AnsiMidB(vvs_rec, 118, 7)
        vvu_Hokoku.GoukeiKin = PCBank.FBWCommon.AnsiUtils.AnsiMidB(vvs_rec, 125, 15)
        vvu_Hokoku.SudeGoukeiKen = PCBank.FBWCommon.AnsiUtils.AnsiMidB(vvs_rec, 140, 7)

        vvu_Hokoku.SudeGoukeiKin = PCBank.FBWCommon.AnsiUtils.AnsiMidB(vvs_rec, 147, 15)
        vvu_Hokoku.TuikaGoukeiKen = PCBank.FBWCommon.AnsiUtils.AnsiMidB(vvs_rec, 162, 7)
        vvu_Hokoku.TuikaGoukeiKin = PCBank.FBWCommon.AnsiUtils.AnsiMidB(vvs_rec, 169, 15)
        vvu_Hokoku.HokokuJo = PCBank.FBWCommon.AnsiUtils.AnsiMidB(vvs_rec, 184, 1)

        vvu_Hokoku.OldAnsyu = PCBank.FBWCommon.AnsiUtils.AnsiMidB(vvs_rec, 185, 6)
        vvu_Hokoku.NewAnsyo = PCBank.FBWCommon.AnsiUtils.AnsiMidB(vvs_rec, 191, 6)
        ' The last slice covers bytes 197–200, so the whole layout spans exactly 200 bytes, the
        ' same length pffs_CngAnsyo cuts to.
        vvu_Hokoku.Dumy = PCBank.FBWCommon.AnsiUtils.AnsiMidB(vvs_rec, 197, 4)

        pffs_SyokaiToken = True

        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
    End Function

    'モジュール情報 **********************************************************

    '関数名         ： Function SyoninAllDelete
    '機能           ： 初回受信時の承認済み情報テーブルのクリア
    '入力           ： 承認済み情報レコードセット
    '出力           ： Boolean：True(占工常)
    '               ： Boolean：False(占工異)
    '備考           ： なし

    '更新履歴       ： 新規作成 2007/10/17
    '************************************************************************
    Public Function pffs_SyoninAllDelete(ByRef vvs_Syonin As FTRLibrary.PCBank.FBWCommon.DB.Recordset) As Boolean
        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")

        If vvs_Syonin.RecordCount > 0 Then
            vgo_DB.ExecuteNonQuery("DELETE FROM 合計報告TBL", True)
            ' Requery makes the caller's recordset show the now-empty table, so its later
            ' RecordCount reads are not stale.
            vvs_Syonin.Requery()
        End If

        pffs_SyoninAllDelete = True

        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
    End Function

    'モジュール情報 **********************************************************

    '関数名         ： Function DeleteTusinFile
    '機能           ： ゼン−ネット上の通信用ファイル(F060)を
    '               ： 現在のパスより削除する
    '               ：  但し エラートラップがユーザー定義できるまでは、使用不可能
    '入力           ： なし　
    '出力           ： Boolean：True(占工常)
    '               ： Boolean：False(占工異)
    '備考           ： なし

    '更新履歴       ： 新規作成 2007/11/02
    '               ： 2009.8.15
    'ファイル操作の場合はパスを考える必要がある!!!
    '　　　　　　   ： 下記 vgs_Pathの追加
    '************************************************************************
    Public Function pffs_DeleteTusinFile() As Boolean
        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")

        On Error GoTo PF_ERR

        Kill(vgs_Path & "F060")
        pffs_DeleteTusinFile = True

        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
        Exit Function
PF_ERR:
        pffs_DeleteTusinFile = False

        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
        Exit Function

    End Function

    ''' <summary>
    ''' Deletes cgs_SYONIN_FNM under vgs_Path and returns False on any error, for example when the
    ''' file is not there.
    ''' </summary>
    Public Function pffs_DeleteAnsyuFile() As Boolean
        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")

        On Error GoTo PF_ERR

        Kill(vgs_Path & cgs_SYONIN_FNM)
        pffs_DeleteAnsyuFile = True

        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
        Exit Function
PF_ERR:
        pffs_DeleteAnsyuFile = False

        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
        Exit Function

    End Function

    Public Function pffs_DeleteIraiFile() As Boolean
        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")

        On Error GoTo PF_ERR

        Kill(vgs_Path & cgs_SYONIN_FNM)
        pffs_DeleteIraiFile = True

        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
        Exit Function
PF_ERR:
        pffs_DeleteIraiFile = False

        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
        Exit Function

    End Function

    ''' <summary>
    ''' Same pattern as the other deletion routines, applied to the status file name under vgs_Path.
    ''' </summary>
    Public Function pffs_DeleteStatusFile() As Boolean
        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")

        On Error GoTo PF_ERR

        Kill(vgs_Path & "bsc.sts")
        pffs_DeleteStatusFile = True

        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
        Exit Function
PF_ERR:
        pffs_DeleteStatusFile = False

        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
        Exit Function

    End Function

    ''' <summary>
    ''' Only return code 0 gives True. Codes 1 and -1 set False explicitly, and any other value
    ''' falls through the Select with the Boolean default of False.
    ''' </summary>
    Public Function pffs_TusinRetCdChk(ByRef vvs_RetCode As Integer) As Boolean
        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")
        Select Case vvs_RetCode
            Case 0      '正常終了
                pffs_TusinRetCdChk = True

            Case 1      '強制終了
                pffs_TusinRetCdChk = False


            Case -1     '異常終了
                Dim wvb_ErrCode As Boolean = False
                pffs_TusinRetCdChk = False

        End Select
        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
    End Function

    '合計報告の承認の通信データ種別とサービス番号（照会 254 の次）。Kyuyo の cdz_GOM が同じ名前で給与・賞与のものを返す
    Public Function pffs_SyoninDataSyu() As String
        Return "99"
    End Function

    Public Function pffs_SyoninService() As Integer
        Return 255
    End Function

    '合計報告一覧（Ｗ合計報告表示TBL）の照会内容。Kyuyo の cdz_GOM が同じ名前で利用者の照会内容（vgs_FuriSyu）を返す
    Public Function pffs_SyokaiNaiyo() As String
        Return "市町村"
    End Function

    ''' <summary>
    ''' Prints the rows of Ｗ合計報告表示TBL through AR_IK008. Before printing, it sums 振込金額 and 振込口数 into
    ''' formatted totals stored in the module-level variables. While the report runs, the calling
    ''' form is disabled and shows a wait cursor; on error the form state is restored and the
    ''' original error is raised again to the caller.
    ''' </summary>
    Public Sub pfss_GSM_Update(ByRef Wk_Form As Form)
        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")

        'ワーク
        Dim Glv_DB_Wk As New FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim Glv_DB_Wk2 As New FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim Glv_DB_Wk3 As New FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim GoukeiKin As Decimal
        Dim GoukeiKuchi As Integer
        Dim Wvs_Kin As String
        Dim Wvs_Kuchi As String
        Dim vvb_WkOpen As Boolean = False
        Dim vvb_Wk2Open As Boolean = False

        '画面制御用(働きかけを取り消しさせるため）
        Dim vvb_Back_Start_HOKOKU As Boolean '表示フォームのEnable用（保持）
        ' The form's current Enabled value is saved so that it can be put back afterwards, instead
        ' of forcing it to True, in case the form was already disabled.
        vvb_Back_Start_HOKOKU = Wk_Form.Enabled

        Dim vvo_ActiveReport As AR_IK008
        vvo_ActiveReport = New AR_IK008
        On Error GoTo PF_ERR

        Dim mst_Sql As String
        'TMP一覧のSumをとる
        mst_Sql = " SELECT DISTINCTROW "
        mst_Sql = mst_Sql & " sum(振込金額) as 振込金額合計,"
        mst_Sql = mst_Sql & " sum(振込口数) as 振込件数合計"
        mst_Sql = mst_Sql & " FROM Ｗ合計報告表示TBL"

        Glv_DB_Wk = vgo_DB.Execute(mst_Sql)
        vvb_WkOpen = True

        'TMP一覧の全件をとる-----20090330
        mst_Sql = " SELECT DISTINCTROW *, "

        '振込指定日のはじめの0をくう---20090330
        mst_Sql = mst_Sql & "Format(振込指定年, '@@') & '/' & Format(Mid(振込指定日, 1, 2), '@@') & '/' & Format(Mid(振込指定日, 3, 2), '@@') AS 振込指定日2 "
        mst_Sql = mst_Sql & " FROM Ｗ合計報告表示TBL"
        ' Rows are fed to the report in 番号 order.
        mst_Sql = mst_Sql & " order by 番号"

        Glv_DB_Wk2 = vgo_DB.Execute(mst_Sql)
        vvb_Wk2Open = True

        If Glv_DB_Wk.RecordCount = 0 Then
            Glv_DB_Wk.Close()
            PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If

        If Glv_DB_Wk2.RecordCount = 0 Then
            Glv_DB_Wk.Close()
            Glv_DB_Wk2.Close()
            PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If

        ' Both sums come from the single aggregate row; they are read only after both recordsets
        ' have been checked for rows.
        GoukeiKin = Glv_DB_Wk.Fields("振込金額合計").Value
        GoukeiKuchi = Glv_DB_Wk.Fields("振込件数合計").Value

        ' Width 21 for the amount and 11 for the count are passed to the formatting helpers, and
        ' those results become the shared totals read elsewhere.
        vgs_GoukeiKin = pfss_Set_金額編集2(GoukeiKin, 21, 0)
        vgs_GoukeiKuchi = pfss_Set_件数編集2(GoukeiKuchi, 11, 0)
        Wvs_Kin = pfss_Set_金額編集2(GoukeiKin, 17, 0)
        Wvs_Kuchi = pfss_Set_件数編集2(GoukeiKuchi, 9, 0)

        '[2009.08.xx E]
        Wk_Form.Enabled = False
        Wk_Form.Cursor = Cursors.WaitCursor

        ' Runs synchronously while the form is disabled, so the user cannot act on the form until
        ' the report call returns.
        pfss_PrintReport(vvo_ActiveReport, Glv_DB_Wk2, "99", 0)

        Wk_Form.Enabled = vvb_Back_Start_HOKOKU
        Wk_Form.Cursor = Cursors.Default
        Glv_DB_Wk2.Close()
        Glv_DB_Wk.Close()

        '[2009.08.xx D]
        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
        Exit Sub
PF_ERR:
        ' Err is copied first because the Close and logging calls below can reset it, and
        ' Err.Raise needs the original number, source and description.
        Dim wvl_ErrNo As Integer = Err.Number
        Dim wvs_ErrSrc As String = Err.Source
        Dim wvs_ErrDesc As String = Err.Description
        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, wvl_ErrNo & " " & wvs_ErrDesc)
        '[2009.08.xx E]
        Wk_Form.Enabled = vvb_Back_Start_HOKOKU
        Wk_Form.Cursor = Cursors.Default
        ' Each Close is guarded by the flag set right after its Execute, so only recordsets that
        ' were actually obtained are closed.
        If vvb_Wk2Open Then Glv_DB_Wk2.Close()
        If vvb_WkOpen Then Glv_DB_Wk.Close()

        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
        ' Raising again hands the failure to the caller after cleanup, so the caller sees the
        ' original error rather than a silent return.
        Err.Raise(wvl_ErrNo, wvs_ErrSrc, wvs_ErrDesc)
    End Sub

#End Region

End Module
