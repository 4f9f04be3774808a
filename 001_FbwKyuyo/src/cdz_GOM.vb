''' <summary>
''' Holds the shared state, table and query names, fixed-layout record structures and helper
''' routines used by the report screens of the comprehensive transfer program. A report record read
''' from a received file is split into HOKOKU_HOST by pffs_SyokaiToken, inserted into 合計報告TBL by
''' pffs_SyoninInsert inside a transaction, and can be written back out as a single 200-byte line by
''' pffs_CngAnsyo. pfss_GSM_Update totals Ｗ合計報告表示TBL into the module's total strings and prints a
''' report chosen by the first row's inquiry content. The two deposit-type lookups share one
''' DataTable cache that is loaded on first use, and the file-delete helpers turn a failed Kill into
''' a False result instead of raising an error.
''' </summary>
Module cdz_GOM
    ' =======================================================================================
    '   モジュール概要：総合振込全銀総合扱いプログラムのグローバル変数、列挙型、構造体等を
    '                   設定している
    '   備考　　　　　：
    ' ---------------------------------------------------------------------------------------
    '   作成　　　　　：2002/09
    '   改訂　　　　　：
    ' =======================================================================================

    Public vgs_GoukeiKuchiit As String  '合計口数
    ''' <summary>
    ''' Set by pfss_GSM_Update as the formatted count total, right after the sums are read from
    ''' Ｗ合計報告表示TBL and before the report is printed.
    ''' </summary>
    Public vgs_GoukeiKuchi As String '振込口数
    ''' <summary>
    ''' Set by pfss_GSM_Update as the formatted amount total, right after the sums are read and
    ''' before the report is printed.
    ''' </summary>
    Public vgs_GoukeiKin As String '振込金額

    Public PassCmdFlg As Boolean        ' True:依頼済分　False:未依頼分(←※Wk_Btn_Click の If文 で設定される Module (ad1_RpCommon.bas)内で参照される )

    ''' <summary>
    ''' Returned unchanged by pffs_SyokaiNaiyo; nothing in this module assigns it, so it keeps
    ''' whatever value callers stored last.
    ''' </summary>
    Public vgs_FuriSyu As String

    Public vgs_GOM_SubSystem As String                  '総合振込呼び出し元

    ''' <summary>
    ''' pfss_GSM_Update compares the 照会内容 column against this value to choose data kind "21" for the
    ''' report.
    ''' </summary>
    Public Const cgs_CallByIkkatu As String = "総合振込"          '総合振込
    Public Const cgs_CallByKyuyoSyoyo As String = "給与・賞与"    '給与・賞与

    ''' <summary>合計報告表共通 レコードセット</summary>
    Public vgo_Gokei As FTRLibrary.PCBank.FBWCommon.DB.Recordset

    ''' <summary>通信情報表 レコードセット</summary>
    Public vgo_Tusin As FTRLibrary.PCBank.FBWCommon.DB.Recordset

    ''' <summary>銀行支店DBパス</summary>
    Public vgs_Mdb As String

    ''' <summary>記録集計結果レポート名</summary>
    Public vgs_RpName As String


    ''' <summary>
    ''' 表名の定数設定
    ''' </summary>
    ''' <remarks></remarks>
    Public Const cgs_TMPTABLE As String = "Ｗ合計報告表示TBL"
    ''' <summary>
    ''' Table and query names are passed straight to vgo_DB.Execute, so they must match the database
    ''' object names exactly, including full-width characters.
    ''' </summary>
    Public Const cgs_TUSIN As String = "通信情報TBL" '通信情報TBL
    Public Const cgs_GINKO_TBL As String = "銀行TBL" '銀行TBL
    Public Const cgs_SITEN_TBL As String = "支店TBL" '支店TBL
    ''' <summary>
    ''' Query source for the deposit-type cache that is loaded once by pffs_GetYokinNaiyo or
    ''' pffs_GetYokinCode.
    ''' </summary>
    Public Const cgs_CS_YOKIN As String = "CS預金種目"
    Public Const cgs_TUSINSOFT As String = "zengin.exe"
    ''' <summary>
    ''' レポート定数(報告書名)の定義
    ''' </summary>
    ''' <remarks></remarks>
    Public Const cgs_REPORT_FILENM As String = "RP_GOM.RPT" '記録日付選択一覧表
    ''' <summary>
    ''' レポート定数(出力先)の定義
    ''' </summary>
    ''' <remarks></remarks>
    Public Const cgs_REPORT_DESTINATION As Integer = &H1 'プレビュー
    '以下の定数は フォーカスの設定に使用
    Public Const cgs_FOCUS_ELSE As Integer = 0
    ''' <summary>
    ''' Focus-target codes are plain integers; 0 stands for "neither of the other two".
    ''' </summary>
    Public Const cgs_FOCUS_SOSIN As Integer = 1
    Public Const cgs_FOCUS_SITEI As Integer = 2

    ''' <summary>
    ''' フォーム名定数
    ''' </summary>
    ''' <remarks></remarks>
    Public Const cgs_FM_IKM081 As String = "FM_IKM081"  ''明細記録
    Public Const cgs_FM_IKM08 As String = "FM_IKM08"     ''報告
    Public Const cgs_FM_IKM09 As String = "FM_IKM09"     '報告処理済
    Public Const cgs_FM_IKM10 As String = "FM_IKM10"
    Public Const cgs_FM_IKM11 As String = "FM_IKM11"     '報告異常時
    Public Const cgs_FM_IKM12 As String = "FM_IKM12"     '記録集計結果

    ''' <summary>
    ''' SQL文定数
    ''' </summary>
    ''' <remarks>ソフト情報受付一覧定数</remarks>
    Public Const cgs_qSYUKEI As String = "Q_GKM2_S一覧集計" 'ソフト情報受付一覧集計
    Public Const cgs_qSYUKEI_FURI As String = "Q_GKM2_S一覧集計振込" 'ソフト情報受付一覧集計
    Public Const cgs_qSYUKEI_SOSIN As String = "Q_GKM2_S一覧集計送信" 'ソフト情報受付一覧集計
    Public Const cgs_qSUMI As String = "Q_GKM2_S一覧報告" 'ソフト情報受付一覧報告
    Public Const cgs_qSUMI_FURI As String = "Q_GKM2_S一覧報告振込" 'ソフト情報受付一覧報告
    Public Const cgs_qSUMI_SOSIN As String = "Q_GKM2_S一覧報告送信" 'ソフト情報受付一覧報告
    Public Const cgs_qGOUKEI_GKM0 As String = "Q_GKM0_S合計報告"
    Public Const cgs_qKAISYA_GKM1 As String = "Q_GKM1_S会社コード"
    Public Const cgs_qSYUKEI_GKM1 As String = "SELECT DISTINCTROW 合計報告TBL.依頼人名, 合計報告TBL.仕向銀行コード, 合計報告TBL.仕向銀行名, 合計報告TBL.仕向支店コード, 合計報告TBL.仕向支店名, 合計報告TBL.預金種目, 合計報告TBL.口座番号, 合計報告TBL.合計報告件数, 合計報告TBL.合計報告金額, 合計報告TBL.報告状況, 合計報告TBL.納付期限, 合計報告TBL.データ伝送日, 合計報告TBL.委託者コード From 合計報告TBL ORDER BY 合計報告TBL.ID,合計報告TBL.仕向銀行コード, 合計報告TBL.仕向支店コード, 合計報告TBL.口座番号, 合計報告TBL.納付期限, 合計報告TBL.データ伝送日, 合計報告TBL.委託者コード;" '明細集計1（結果画面 FM_IKM10 がこの文で見分ける）
    Public Const cgs_qSYUKEI_GKM2 As String = "Q_GKM3_S明細集計2"
    Public Const cgs_qHOKOKU_GKM1 As String = "Q_GKM3_S報告集計1"
    Public Const cgs_qHOKOKU_GKM2 As String = "Q_GKM3_S報告集計2"
    Public Const cgs_qICHIRAN_UP As String = "Q_GKM2_U一覧更新"
    Public Const cgs_qMEISAI_UP As String = "Q_GKM3_U明細更新"
    '総合振込(承認取消)処理 20030207
    Public Const cgs_qMEISAI_UP2 As String = "Q_GKM3_U明細更新2"

    ''' <summary> バックアップファイル名称 </summary>
    Public Const cgs_SYOKAI_FNM As String = "FRECEIVE" '承認ファイル名称
    ''' <summary>
    ''' The send file and the PIN file share the name FSEND, and pffs_DeleteAnsyuFile and
    ''' pffs_DeleteIraiFile both delete that same file under vgs_Path.
    ''' </summary>
    Public Const cgs_SYONIN_FNM As String = "FSEND" '送信ファイル名称
    Public Const cgs_ANSYO_FNM As String = "FSEND" '暗証ファイル

    Const testflg As Boolean = False

    ''' <summary>合計報告書</summary>
    Structure GOUKEIHOUKOKU
        Dim Irainin As String       '依頼人名
        Dim KaisyaCd As String      '会社コード
        Dim KouGin As String        '振込銀行コード
        Dim Siten As String         '振込支店コード
        Dim KouGinCd As String      '振込銀行名称
        Dim SitenCd As String       '振込支店名称
        Dim Yokin As Integer        '預金種目
        Dim KozaNo As String        '口座番号
        Dim NofuKigen As String     '振込指定日
        Dim SosinBi As String       '送信日
        Dim FuriSiteiNen As String  '振込指定日（年付き）
        Dim SosinNen As String      '送信日（年付き）
        Dim GouKosu As String       '合計口数
        Dim GouKingaku As String    '合計金額
        Dim CallForm As String      '呼び出し元フォーム定数
        '=============== ↓ 名古屋での追加（ＰＣバンク汎用） ↓ =================
        Dim QueryName As String     ' 印刷するクエリー名を保持
        Dim No As String            ' 通番
        Dim IsSyoninZumi As String  ' 承認済ならTrue 未承認ならFalse
        '=============== ↑ 名古屋での追加（ＰＣバンク汎用） ↑ =================
    End Structure
    ''' <summary>
    ''' The two GOUKEIHOUKOKU instances are separate copies of the same structure, so filling one
    ''' does not change the other.
    ''' </summary>
    Public vgu_GouIch As GOUKEIHOUKOKU

    '＜↓↓↓追加 20030928 2003年度対応 　振込対象月を固定とする ↓↓↓＞
    Public vgu_GouMei As GOUKEIHOUKOKU
    '＜↑↑↑追加 20030928 ↑↑↑＞

#Region "承認・取消・依頼を行う際の情報に使用"

    ''' <summary>承認・取消・依頼を行う際の情報に使用する </summary>
    Public vgu_Host As HOKOKU_HOST

    ''' <summary>合計報告ファイルのレコードレイアウト</summary>
    Public Structure HOKOKU_HOST
        ''' <summary>
        ''' Members are listed in record order; pffs_SyokaiToken fills every member except Dumy2
        ''' from fixed byte positions, and pffs_CngAnsyo joins all members, Dumy2 included, back in
        ''' this same order.
        ''' </summary>
        Public DataKu As String
        Public SoDataSyu As String
        Public CodeKu As String
        Public ItakuCode As String
        Public NofuKigen As String
        ''' <summary>
        ''' Not read by pffs_SyokaiToken, so it keeps its earlier value; pffs_CngAnsyo places it
        ''' between NofuKigen and DataTenBi, so any text in it moves every later field to the right.
        ''' </summary>
        Public Dumy2 As String
        Public DataTenBi As String
        Public IraiMei As String
        Public GinkoCode As String
        Public GinkoName As String
        Public SitenCode As String
        Public SitenName As String
        Public YokinSyu As String
        Public KozaNo As String
        Public GoukeiKen As String
        Public GoukeiKin As String
        Public SudeGoukeiKen As String
        Public SudeGoukeiKin As String
        Public TuikaGoukeiKen As String
        Public TuikaGoukeiKin As String
        Public HokokuJo As String
        Public OldAnsyu As String
        Public NewAnsyo As String
        ''' <summary>
        ''' Takes the last four bytes (197 to 200) of the 200-byte record.
        ''' </summary>
        Public Dumy As String
    End Structure

    ''' <summary>報告処理済フォーム用SubQuery条件</summary>
    Public Structure SUM_SYONIN

        ''' <summary>委託者コード</summary>
        Public ItakuCd As String

        ''' <summary>受付総合振込の振込指定日</summary>
        Public NofuKigen As String

        '''<summary>受付総合振込のデータ伝送日</summary>
        Public SosinBi As String

        ''' <summary>報告済件数</summary>
        Public SumiKen As Integer

        ''' <summary>報告済金額</summary>
        Public SumiKin As Decimal

        ''' <summary>未報告件数</summary>
        Public MisumiKen As Integer

        ''' <summary>未報告金額</summary>
        Public MisumiKin As Decimal

    End Structure

#End Region

    ''' <summary>代表口座ファイル送信用レイアウト</summary>
    ''' <remarks>
    ''' 作成　：2002/09/20
    ''' </remarks>
    Structure TUSIN_HOST

        Dim TusinType As String     ' 通信タイプ
        Dim AiteKakuCode As String  ' 相手局略称コード
        Dim TohoKakuCode As String  ' 統括局略称コード
        Dim TusinDateTime As String ' 通信日付時刻
        Dim TusinAnsyo As String    ' 通信暗証
        Dim AppID As String         ' アプリケーションID
        Dim Mode As String          ' モード
        Dim TusinKakucho As String  ' 通信拡張
        Dim FileSeigyoName As String    ' ファイル制御ファイル名
        Dim SosinAnsyo As String    ' 送信暗証
        Dim RecordLen As String '1レコード長
        Dim HojoInf As String   ' 補助情報
        Dim FileSeigyoKaku As String    ' ファイル制御始動拡張
        Dim SojusinFile As String   ' 送受信ファイル
        Dim TelephoneNO As String   ' 電話番号
        Dim ModemType As String ' モデムタイプ
        Dim PortNo As String    ' ポート番号
        Dim CompUm As String ' COMポート有無
        Dim Dumy As String  ' ダミー
    End Structure
    '
    '   従来：送受信ファイル名はFRectiveまたは、FSendとなる
    '   汎用：送受信ファイル名はF001～F999となる
    Public vgu_Tusin As FileSend.Send_Global

    ''' <summary>
    ''' Shared cache for both deposit-type lookups; it stays Nothing until the first lookup and is
    ''' never reloaded after that, so changes to the source table are not picked up while the
    ''' program runs.
    ''' </summary>
    Private vmo_dtYokinSyu As DataTable = Nothing

    '************************************************************************************************
    '*　関数名：pffs_CheckZenkakuGou
    '*　機能　：全角入力チェックを行う
    '*　戻り値：1   - 全角あり  , 0   -   全角なし 
    '*　備考　：
    '*
    '************************************************************************************************
    Public Function pffs_CheckZenkakuGou(ByRef vrs_CheckOBJ As String) As Integer

        ' An empty string counts as "no full-width characters" and returns 0 without showing any
        ' message.
        If vrs_CheckOBJ = "" Then Return 0

        If JString1.IsZenkaku(vrs_CheckOBJ) Then

            ' The error message is shown here, so callers only need to test for 1 and must not
            ' show a second message.
            cdz_Common.pfss_ErrMsg(7077)

            Return 1

        Else

            Return 0

        End If

    End Function

    '************************************************************************************************
    '*　関数名：pfss_GSM_Update
    '*　機能　：総合振込報告情報一覧表の更新を行う
    '*　戻り値：なし  
    '*　備考　：
    '*
    '************************************************************************************************
    Public Sub pfss_GSM_Update(ByRef Wk_Form As System.Windows.Forms.Form)

        ' Sums the working report table, formats the totals into vgs_GoukeiKin and
        ' vgs_GoukeiKuchi, then prints AR_IK008 with a data kind taken from the first row's
        ' inquiry content.
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim wk_kingaku As Decimal
        Dim wk_Kuti As Integer   '件数
        Dim Wk_SQLbuf As String
        Dim RS_Gokei As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim RS_Tusin As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim Enable_Bak As Boolean

        ' Saves the caller's Enabled state so it can be put back later; a form that was already
        ' disabled stays disabled afterwards.
        Enable_Bak = Wk_Form.Enabled

        ' Any runtime error below jumps to the handler, which restores the form and then raises
        ' the error again to the caller.
        On Error GoTo pfss_GSM_Update_Err

        ' The aggregate query returns one row that holds the amount sum and the count sum of every
        ' row in Ｗ合計報告表示TBL.
        Wk_SQLbuf = " SELECT DISTINCTROW "
        Wk_SQLbuf = Wk_SQLbuf & " sum(振込金額) as 振込金額合計,"
        Wk_SQLbuf = Wk_SQLbuf & " sum(振込口数) as 振込件数合計"
        Wk_SQLbuf = Wk_SQLbuf & " FROM Ｗ合計報告表示TBL"

        RS_Gokei = cdz_Common.vgo_DB.Execute(Wk_SQLbuf)

        ' A second recordset over the same table supplies the detail rows to the report, ordered
        ' by 番号.
        Wk_SQLbuf = " SELECT DISTINCTROW * "
        Wk_SQLbuf = Wk_SQLbuf & " FROM Ｗ合計報告表示TBL"

        '< V7 順序修正 2005.11.02
        Wk_SQLbuf = Wk_SQLbuf & " order by 番号"
        '> V7

        RS_Tusin = cdz_Common.vgo_DB.Execute(Wk_SQLbuf)
        '
        If RS_Gokei.RecordCount = 0 Then
            '該当データなし

            RS_Gokei.Close()

            PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

            Exit Sub

        End If

        ' With no detail rows there is nothing to print, so both recordsets are closed and the
        ' totals are left unchanged.
        If RS_Tusin.RecordCount = 0 Then
            '該当データなし

            RS_Gokei.Close()
            RS_Tusin.Close()

            PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

            Exit Sub

        End If

        ' The sums are read into typed locals before formatting: the amount as Decimal and the
        ' count as Integer.
        wk_kingaku = RS_Gokei.Fields("振込金額合計").Value
        wk_Kuti = RS_Gokei.Fields("振込件数合計").Value

        Dim mo_Rp As AR_IK008

        ' The formatted strings are stored in module fields so that other code can read them while
        ' the report is being printed.
        vgs_GoukeiKin = cdz_AcRp.pfss_Set_金額編集2(wk_kingaku, 21, 0)

        vgs_GoukeiKuchi = cdz_AcRp.pfss_Set_件数編集2(wk_Kuti, 11, 0)

        ' Input is blocked and a wait cursor is shown while the report runs; both are undone on
        ' success and in the error handler.
        Wk_Form.Enabled = False                 'フォームの入力を無効にするためのプロパティ 2005/02/23 @自動加算 請求部 SS)
        Wk_Form.Cursor = Cursors.WaitCursor

        mo_Rp = New AR_IK008()

        ' Only the first row's 照会内容 is checked: "賞与振込" gives "12", "給与振込" gives "11", and
        ' cgs_CallByIkkatu gives "21", the same values that pffs_SyoninService maps. Any other
        ' value prints nothing.
        If RS_Tusin.Fields("照会内容").Value = "賞与振込" Then
            cdz_AcRp.pfss_PrintReport(mo_Rp, RS_Tusin, "12", 0)
        ElseIf RS_Tusin.Fields("照会内容").Value = "給与振込" Then
            cdz_AcRp.pfss_PrintReport(mo_Rp, RS_Tusin, "11", 0)
        ElseIf RS_Tusin.Fields("照会内容").Value = cgs_CallByIkkatu Then
            cdz_AcRp.pfss_PrintReport(mo_Rp, RS_Tusin, "21", 0)
        End If

        RS_Gokei.Close()
        RS_Tusin.Close()

        Wk_Form.Enabled = Enable_Bak               'フォームの入力を有効にするか？ 2005/02/23 @自動加算 請求部 SS)
        Wk_Form.Cursor = System.Windows.Forms.Cursors.Default


        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

        Exit Sub

pfss_GSM_Update_Err:
        ' Err is copied before any other call runs, because the cleanup calls below could reset it
        ' and the original error would be lost.
        Dim wvl_ErrNo As Integer = Err.Number
        Dim wvs_ErrSrc As String = Err.Source
        Dim wvs_ErrDesc As String = Err.Description
        Wk_Form.Enabled = Enable_Bak               'フォームの入力を有効にするか？ 2005/02/23 @自動加算 請求部 SS)
        Wk_Form.Cursor = System.Windows.Forms.Cursors.Default
        PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)

        ' The checks against Nothing cover an error raised before either Execute call has assigned
        ' its recordset.
        If RS_Gokei IsNot Nothing Then RS_Gokei.Close()
        If RS_Tusin IsNot Nothing Then RS_Tusin.Close()

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        ' Re-raising hands the original number, source and description to the caller, so the
        ' caller decides how to report the failure.
        Err.Raise(wvl_ErrNo, wvs_ErrSrc, wvs_ErrDesc)

    End Sub

#Region "一覧表用関数群"
    '************************************************************************************************
    '*　関数名：pffs_GetSosinBi
    '*　機能　：データ出力(送信日)を返します
    '*　戻り値：データ出力(送信日)
    '*　備考　：
    '*
    '************************************************************************************************
    Public Function pffs_GetSosinBi() As String

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim rtn As String
        Dim mo_Jyoken As FM_IKM08

        ' Reads the default instance of FM_IKM08, so the values come from that form's text boxes
        ' as they currently stand.
        mo_Jyoken = FM_IKM08

        If mo_Jyoken.otxt_SosinTuki.Text = "" Or _
           mo_Jyoken.otxt_SosinBi.Text = "" Then

            ' If either the month box or the day box is blank, the result is an empty string
            ' rather than a partial date.
            rtn = ""

        Else

            ' Builds "month/day" with no year; for example 10 and 24 give "10/24".
            rtn = mo_Jyoken.otxt_SosinTuki.Text + "/" + mo_Jyoken.otxt_SosinBi.Text

        End If

        ' Setting the local to Nothing only drops this reference; the form instance itself stays
        ' open.
        mo_Jyoken = Nothing

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

        Return rtn

    End Function

    '************************************************************************************************
    '*　関数名：pffs_GetFuriSiteiBi
    '*　機能　：振込指定日を返します
    '*　戻り値：振込指定日
    '*　備考　：
    '*
    '************************************************************************************************
    Public Function pffs_GetFuriSiteiBi() As String

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim rtn As String
        Dim mo_Jyoken As FM_IKM08

        ' Works like pffs_GetSosinBi but reads the transfer-date month and day boxes of FM_IKM08.
        mo_Jyoken = FM_IKM08

        If mo_Jyoken.otxt_SiteiTuki.Text = "" Or _
           mo_Jyoken.otxt_SiteiBi.Text = "" Then

            rtn = ""

        Else

            ' For example a month of 3 and a day of 25 give "3/25"; any zero padding comes only
            ' from what the user typed.
            rtn = mo_Jyoken.otxt_SiteiTuki.Text + "/" + mo_Jyoken.otxt_SiteiBi.Text

        End If

        mo_Jyoken = Nothing

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

        Return rtn

    End Function

    '************************************************************************************************
    '*　関数名：pffs_Henkan
    '*　機能　：SQL文に渡す日付型に変換します
    '*　戻り値：Access用日付'mm/dd/yyyy'型
    '*　備考　：
    '*
    '************************************************************************************************
    Public Function pffs_GetHenkan(ByRef vvs_DateStr As String) As String '<--#10/24/2002#

        ' Format turns a date string into month-first order wrapped in # signs for Access SQL date
        ' literals; for example "2005/11/02" becomes "#11/02/2005#".
        Return "#" & Microsoft.VisualBasic.Compatibility.VB6.Support.Format(vvs_DateStr, "mm/dd/yyyy") & "#"

    End Function

    '************************************************************************************************
    '*　関数名：pffs_YokinSyu
    '*　機能　：Accessのコンボボックス用リストを返します
    '*　戻り値：預金種目の件数
    '*　備考　：預金種目のコンボボックスに設定するリストを生成します。
    '*
    '************************************************************************************************
    Public Function pffs_GetYokinNaiyo(ByRef vvs_Code As Integer) As String
        ' Converts a deposit-type code to its display text through the shared cache.
        Dim rst_Tmp As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim Selrows() As System.Data.DataRow
        ' 最初に一度だけ情報を取っておき、テーブルに定数を格納
        If vmo_dtYokinSyu Is Nothing Then
            ' The query result is copied into a DataTable so the recordset can be closed at once,
            ' and later lookups run in memory without going back to the database.
            rst_Tmp = cdz_Common.vgo_DB.Execute(cgs_CS_YOKIN)
            vmo_dtYokinSyu = rst_Tmp.DataSource.Copy()
            rst_Tmp.Close()
        End If

        ' データ取得と移し替え
        Selrows = vmo_dtYokinSyu.Select("コード = " & vvs_Code)
        ' An unknown code returns an empty string instead of raising an error.
        If (Selrows.Length = 0) Then
            Return ""
        End If
        ' The stored text is trimmed, so padding in the table does not reach the caller.
        Return Trim(CStr(Selrows(0).Item("内容")))
    End Function

    ''' <summary>
    ''' Reverse lookup from display text to deposit-type code; it uses the same cache and loads it
    ''' here if pffs_GetYokinNaiyo has not run yet.
    ''' </summary>
    Public Function pffs_GetYokinCode(ByRef vvs_Naiyo As String) As Integer
        Dim rst_Tmp As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim Selrows() As System.Data.DataRow

        ' 最初に一度だけ情報を取っておき、テーブルに定数を格納
        If vmo_dtYokinSyu Is Nothing Then
            rst_Tmp = cdz_Common.vgo_DB.Execute(cgs_CS_YOKIN)
            vmo_dtYokinSyu = rst_Tmp.DataSource.Copy()
            rst_Tmp.Close()
        End If
        ' Doubling each single quote keeps the DataTable filter valid; for example a'b becomes
        ' 'a''b'.
        Selrows = vmo_dtYokinSyu.Select("内容 = '" & Replace(vvs_Naiyo, "'", "''") & "'")
        If (Selrows.Length = 0) Then
            Return CInt("")
        End If
        ' The code column is read as text, trimmed, then converted, so a stored value such as " 1"
        ' gives 1.
        Return CInt(Trim(CStr(Selrows(0).Item("コード"))))

    End Function


#End Region


#Region "承認用関数群"
    '************************************************************************************************
    '*　関数名：pffs_CngAnsyo
    '*　機能　：FSendファイルに暗証番号を追加します
    '*　戻り値：True or False
    '*　備考　：FSendにバックアップファイルの暗証番号を書き込みます。
    '*
    '************************************************************************************************
    Public Function pffs_CngAnsyo(ByRef vvu_Hokoku As HOKOKU_HOST, ByRef vvs_Fnm As String) As Boolean

        ' Writes one 200-byte report record followed by CRLF to vvs_Fnm, replacing any existing
        ' content, and returns True on success or False on any error.
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim wk_FileNo As Integer
        Dim Wk_outDataBuf As String

        ' Errors from FreeFile, FileOpen or Print all jump to the handler, which closes the file
        ' number if one was taken.
        On Error GoTo pffs_CngAnsyo_Err

        ' 一時ファイルNoを取得
        wk_FileNo = FreeFile()

        ' The fields are joined in HOKOKU_HOST order, which matches the byte positions that
        ' pffs_SyokaiToken reads, so a record read in can be written back out field for field.
        Wk_outDataBuf = vvu_Hokoku.DataKu & vvu_Hokoku.SoDataSyu & vvu_Hokoku.CodeKu & vvu_Hokoku.ItakuCode & vvu_Hokoku.NofuKigen & vvu_Hokoku.Dumy2 _
                        & vvu_Hokoku.DataTenBi _
                        & vvu_Hokoku.IraiMei & vvu_Hokoku.GinkoCode _
                        & vvu_Hokoku.GinkoName & vvu_Hokoku.SitenCode _
                        & vvu_Hokoku.SitenName _
                        & vvu_Hokoku.YokinSyu & vvu_Hokoku.KozaNo _
                        & vvu_Hokoku.GoukeiKen _
                        & vvu_Hokoku.GoukeiKin & vvu_Hokoku.SudeGoukeiKen _
                        & vvu_Hokoku.SudeGoukeiKin _
                        & vvu_Hokoku.TuikaGoukeiKen _
                        & vvu_Hokoku.TuikaGoukeiKin & vvu_Hokoku.HokokuJo _
                        & vvu_Hokoku.OldAnsyu & vvu_Hokoku.NewAnsyo & vvu_Hokoku.Dumy

        ' The record is cut to 200 bytes before CRLF is added and is written as it is, so nothing
        ' follows the CRLF when double-byte characters make it shorter than 202 characters.
        Wk_outDataBuf = PCBank.FBWCommon.AnsiUtils.AnsiLeftB(Wk_outDataBuf, 200) & vbCrLf

        'ファイル処理
        FileOpen(wk_FileNo, vvs_Fnm, OpenMode.Output, OpenAccess.Write, , 202)
        '書込み処理
        Print(wk_FileNo, Wk_outDataBuf)
        ' ファイル処理の終了
        FileClose(wk_FileNo)
        ' Output mode truncates the file on open, so after success the file holds only this one
        ' record.
        pffs_CngAnsyo = True

        PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

        Exit Function

pffs_CngAnsyo_Err:

        ' FreeFile returns a positive number, so a value above 0 means a file number was taken and
        ' may need closing.
        If wk_FileNo > 0 Then FileClose(wk_FileNo)

        pffs_CngAnsyo = False

        PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Function

    '************************************************************************************************
    '*　関数名：pffs_SyoninDataSyu / pffs_SyoninService
    '*　機能　：承認する合計報告の通信データ種別（合計報告TBL の行が持つ 11 給与 / 12 賞与 / 21 総合）と、
    '*　　　　　その承認のサービス番号（照会 224 / 234 / 214 の次）を返します
    '*　備考　：結果画面 FM_IKM09・FM_IKM10 の承認が使う（Telmeza の cdz_GSM は同じ名前で 99 と 255）
    '************************************************************************************************
    Public Function pffs_SyoninDataSyu() As String
        ' Reads the first row returned from 合計報告TBL; the table must hold at least one row when
        ' this is called.
        Dim rs As FTRLibrary.PCBank.FBWCommon.DB.Recordset = cdz_Common.vgo_DB.Execute("SELECT 通信データ種別 FROM 合計報告TBL")
        pffs_SyoninDataSyu = CStr(rs.Fields("通信データ種別").Value)
        rs.Close()
    End Function

    ''' <summary>
    ''' Maps the data kind to a service number: "11" gives 225, "12" gives 235, and every other
    ''' value, including "21", gives 215.
    ''' </summary>
    Public Function pffs_SyoninService() As Integer
        Select Case pffs_SyoninDataSyu()
            Case "11" : Return 225
            Case "12" : Return 235
            Case Else : Return 215
        End Select
    End Function

    '合計報告一覧（Ｗ合計報告表示TBL）の照会内容は利用者の照会内容（結果画面 FM_IKM11・FM_IKM12 が使う。Telmeza の cdz_GSM は "市町村"）
    Public Function pffs_SyokaiNaiyo() As String
        Return vgs_FuriSyu
    End Function

    '************************************************************************************************
    '*　関数名：pffs_SyokaiToken
    '*　機能　：読込んだFRectiveファイルのレコードをﾚｲｱｳﾄに退避します
    '*　戻り値：True or False
    '*　備考　：レコードから構造体に移し替えています。
    '*
    '************************************************************************************************
    Public Function pffs_SyokaiToken(ByRef vvs_rec As String, _
                                     ByRef vvu_Hokoku As HOKOKU_HOST) As Boolean

        ' Positions are 1-based byte offsets in the ANSI encoding, so a double-byte character
        ' takes two bytes, and the fields cover bytes 1 to 200 with no gaps.
        vvu_Hokoku.DataKu = PCBank.FBWCommon.AnsiUtils.AnsiLeftB(vvs_rec, 1)
        vvu_Hokoku.SoDataSyu = PCBank.FBWCommon.AnsiUtils.AnsiMidB(vvs_rec, 2, 2)
        vvu_Hokoku.CodeKu = PCBank.FBWCommon.AnsiUtils.AnsiMidB(vvs_rec, 4, 1)
        ' ItakuCode takes bytes 5 to 14 and NofuKigen takes bytes 15 to 22; DataTenBi then starts
        ' at byte 23, so no byte of the record is read into Dumy2.
        vvu_Hokoku.ItakuCode = PCBank.FBWCommon.AnsiUtils.AnsiMidB(vvs_rec, 5, 10)
        vvu_Hokoku.NofuKigen = PCBank.FBWCommon.AnsiUtils.AnsiMidB(vvs_rec, 15, 8)
        vvu_Hokoku.DataTenBi = PCBank.FBWCommon.AnsiUtils.AnsiMidB(vvs_rec, 23, 8)
        ' IraiMei takes 40 bytes (31 to 70); the following bank and branch fields run to byte 108.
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
        ' The last field ends at byte 200, the same length that pffs_CngAnsyo cuts the record to
        ' before writing it.
        vvu_Hokoku.Dumy = PCBank.FBWCommon.AnsiUtils.AnsiMidB(vvs_rec, 197, 4)

        ' Always returns True; a short record only leaves the later fields short or empty.
        Return True
    End Function

    '************************************************************************************************
    '*　関数名：pffs_SyonAllDelete
    '*　機能　：実稼働テーブルの合計報告テーブルを全削除します
    '*　戻り値：True or False
    '*　備考　：
    '*
    '************************************************************************************************
    Public Function pffs_SyoninAllDelete(ByRef vvs_Syonin As FTRLibrary.PCBank.FBWCommon.DB.Recordset) As Boolean

        ' Clears 合計報告TBL only when the passed recordset currently shows rows, and returns True in
        ' both cases.
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        If vvs_Syonin.RecordCount > 0 Then

            ' Every row of the table is deleted, not just the rows held by vvs_Syonin.
            cdz_Common.vgo_DB.ExecuteNonQuery("DELETE FROM 合計報告TBL", True)

            ' Requery refreshes the caller's recordset so it reflects the now-empty table before
            ' pffs_SyoninInsert adds new rows to it.
            vvs_Syonin.Requery()

        End If

        Dim rtn As Boolean = True

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

        Return rtn

    End Function

    '************************************************************************************************
    '*　関数名：pffs_SyokaiInsert
    '*　機能　：実稼働テーブルに挿入または置換を行います
    '*　戻り値：True or False
    '*　型定義：vvs_Syonin  - 合計報告テーブル
    '*　　　　　vvu_Hokoku  - 合計報告書構造体
    '*　　　　　vvs_KaisyaCd- 委託者コード
    '*　備考　：
    '*
    '************************************************************************************************
    Public Function pffs_SyoninInsert(ByRef vvs_Syonin As FTRLibrary.PCBank.FBWCommon.DB.Recordset, _
                                      ByRef vvu_Hokoku As HOKOKU_HOST, _
                                      ByRef vvs_KaisyaCd As String, _
                                      ByRef RirekiInfo As PCBank.FBWCommon.RirekiLog.strRirekiInfo) As Boolean

        ' Adds one row built from vvu_Hokoku to vvs_Syonin inside a transaction, and fills
        ' RirekiInfo from the same values for the caller's history log.
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim rtn As Boolean
        Dim wk_Date1 As String
        Dim wk_Date2 As String

        ' Turns the yyyymmdd text into "yyyy/mm/dd" for DateValue; for example "20021024" becomes
        ' "2002/10/24".
        wk_Date1 = PCBank.FBWCommon.AnsiUtils.AnsiLeftB(vvu_Hokoku.NofuKigen, 4) & "/" _
                    & PCBank.FBWCommon.AnsiUtils.AnsiMidB(vvu_Hokoku.NofuKigen, 5, 2) & "/" _
                    & PCBank.FBWCommon.AnsiUtils.AnsiMidB(vvu_Hokoku.NofuKigen, 7, 2)
        wk_Date2 = PCBank.FBWCommon.AnsiUtils.AnsiLeftB(vvu_Hokoku.DataTenBi, 4) & "/" _
                    & PCBank.FBWCommon.AnsiUtils.AnsiMidB(vvu_Hokoku.DataTenBi, 5, 2) & "/" _
                    & PCBank.FBWCommon.AnsiUtils.AnsiMidB(vvu_Hokoku.DataTenBi, 7, 2)

        Try

            ' The transaction covers only the AddNew and Update below; any exception rolls it back
            ' and the function returns False.
            cdz_Common.vgo_DB.BeginTrans()

            Dim wk_YokinNaiyo As String

            With vvs_Syonin

                .AddNew(False)

                .Fields("データ区分").Value = Trim(vvu_Hokoku.DataKu)
                ' Val reads leading digits and ignores padding spaces, so a blank numeric field
                ' becomes 0 rather than causing a conversion error.
                .Fields("通信データ種別").Value = CInt(Val(vvu_Hokoku.SoDataSyu))
                .Fields("コード区分").Value = CInt(Val(vvu_Hokoku.CodeKu))
                .Fields("委託者コード").Value = Trim(vvu_Hokoku.ItakuCode)
                ' DateValue raises an error for text that is not a valid date, which is caught
                ' below, rolls back, and gives False.
                .Fields("データ日付").Value = DateValue(wk_Date1)
                .Fields("納付期限").Value = PCBank.FBWCommon.AnsiUtils.AnsiMidB(vvu_Hokoku.NofuKigen, 3, 6) '結果画面（FM_SIM10..13 を共用）は振込指定日を yymmdd でここから読む
                .Fields("データ伝送日").Value = DateValue(wk_Date2)
                .Fields("依頼人名").Value = Trim(vvu_Hokoku.IraiMei)
                .Fields("仕向銀行コード").Value = Trim(vvu_Hokoku.GinkoCode)
                .Fields("仕向銀行名").Value = Trim(vvu_Hokoku.GinkoName)
                .Fields("仕向支店コード").Value = Trim(vvu_Hokoku.SitenCode)
                .Fields("仕向支店名").Value = Trim(vvu_Hokoku.SitenName)
                ' The converted deposit-type code stored here is passed back to pffs_GetYokinNaiyo
                ' below to get its display text.
                .Fields("預金種目").Value = CInt(Val(vvu_Hokoku.YokinSyu))
                .Fields("口座番号").Value = Trim(vvu_Hokoku.KozaNo)
                .Fields("合計報告件数").Value = CInt(Val(vvu_Hokoku.GoukeiKen))
                ' Amounts go through Val and then CDec, so a 15-digit amount such as
                ' "000000000012345" is stored as 12345.
                .Fields("合計報告金額").Value = CDec(Val(vvu_Hokoku.GoukeiKin))
                .Fields("既報告件数").Value = CInt(Val(vvu_Hokoku.SudeGoukeiKen))
                .Fields("既報告金額").Value = CDec(Val(vvu_Hokoku.SudeGoukeiKin))
                .Fields("追加報告件数").Value = CInt(Val(vvu_Hokoku.TuikaGoukeiKen))
                .Fields("追加報告金額").Value = CDec(Val(vvu_Hokoku.TuikaGoukeiKin))
                .Fields("報告状況").Value = CInt(Val(vvu_Hokoku.HokokuJo))

                ' The values are read back from the new row's fields, so the history data matches
                ' exactly what is about to be saved.
                wk_YokinNaiyo = pffs_GetYokinNaiyo(.Fields("預金種目").Value)
                RirekiInfo.FurikomiDate = .Fields("データ日付").Value
                RirekiInfo.TotalCount = .Fields("合計報告件数").Value
                RirekiInfo.TotalValue = .Fields("合計報告金額").Value
                ' Prepends the bank code, the last three characters of the branch code, the
                ' deposit text and the account number (leading zeros dropped by Val, so "00123456"
                ' gives 123456) to the existing OtherInfo, separated by commas.
                RirekiInfo.OtherInfo = .Fields("仕向銀行コード").Value & "," & Microsoft.VisualBasic.Right(CStr(.Fields("仕向支店コード").Value), 3) & "," & wk_YokinNaiyo & "," & Microsoft.VisualBasic.Val(.Fields("口座番号").Value) & "," & RirekiInfo.OtherInfo
                ' The row is saved before the commit; an exception from Update is handled by the
                ' Catch block like any other failure.
                .Update()

            End With

            cdz_Common.vgo_DB.CommitTrans()

            rtn = True

            PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

        Catch cc_Ex As Exception

            '2003/09/09 追加
            PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, cc_Ex)

            ' Rolling back undoes the uncommitted row, but RirekiInfo may already have been
            ' changed, because it is passed ByRef and set before Update.
            cdz_Common.vgo_DB.RollbackTrans()

            rtn = False

            PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, cc_Ex)

            PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

        End Try

        Return rtn

    End Function

    '************************************************************************************************
    '*　関数名：pffs_END
    '*　機能　：プログラムを終了します
    '*　戻り値：なし
    '*　備考　：終了したどうかのチェック等を行う場合に使用可
    '*
    '************************************************************************************************
    Public Sub pfss_End()

        ' Only writes start and end trace entries and does nothing else.
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    '************************************************************************************************
    '*　関数名：pffs_DeleteTusinFile
    '*　機能　：通信ファイルの削除
    '*　戻り値：True or False
    '*　備考　：
    '*************************************************************************************************
    Public Function pffs_DeleteTusinFile() As Boolean

        ' Deletes the F060 file under vgs_Path; vgs_Path is joined directly to the name, so it
        ' must already end with a path separator.
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        On Error GoTo pffs_DeleteTusinFile_Err

        ' Kill raises an error when the file is missing or locked, and that error turns into a
        ' False return instead of reaching the caller.
        Kill(cdz_Common.vgs_Path & "F060")

        pffs_DeleteTusinFile = True

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

        Exit Function

pffs_DeleteTusinFile_Err:

        pffs_DeleteTusinFile = False

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Function

    '************************************************************************************************
    '*
    '*　機能　：承認の暗証Ｎｏファイルの削除
    '*　戻り値：True or False
    '*　備考　：
    '*
    '************************************************************************************************
    Public Function pffs_DeleteAnsyuFile() As Boolean

        ' Deletes FSEND under vgs_Path, returning True if Kill succeeds and False if it raises an
        ' error.
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        On Error GoTo pfss_DeleteAnsyuFile_Err

        Kill(cdz_Common.vgs_Path & "FSEND")

        pffs_DeleteAnsyuFile = True

        PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

        Exit Function

pfss_DeleteAnsyuFile_Err:

        pffs_DeleteAnsyuFile = False

        PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Function

    '************************************************************************************************
    '*　関数名：pffs_DeleteIraiFile
    '*　機能　：依頼の暗証Ｎｏファイルの削除
    '*　戻り値：True or False   
    '*　備考　：
    '*
    '************************************************************************************************
    Function pffs_DeleteIraiFile() As Boolean

        ' Deletes the same FSEND file as pffs_DeleteAnsyuFile, with the same True or False result.
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        On Error GoTo pffs_DeleteIraiFile_Err

        Kill(cdz_Common.vgs_Path & "FSEND")

        pffs_DeleteIraiFile = True

        PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

        Exit Function

pffs_DeleteIraiFile_Err:

        pffs_DeleteIraiFile = False

        PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Function

    '************************************************************************************************
    '*　関数名：pffs_DeleteStatusFile
    '*　機能　：最終発信日付時刻情報ファイル (bsc.sts) を削除します
    '*　戻り値：True or False
    '*　備考　：
    '*
    '************************************************************************************************
    Function pffs_DeleteStatusFile() As Boolean

        ' Deletes bsc.sts under vgs_Path; a missing file gives False.
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        On Error GoTo pffs_DeleteStatusFile_Err

        Kill(cdz_Common.vgs_Path & "bsc.sts")

        pffs_DeleteStatusFile = True

        PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

        Exit Function

pffs_DeleteStatusFile_Err:

        pffs_DeleteStatusFile = False

        PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Function

    '************************************************************************************************
    '*　関数名：pffs_TusinRetCdChk
    '*　機能　：通信の戻り値をチェックします
    '*　戻り値：True or False
    '*　型定義：vvs_RetCode- 戻り変数
    '*　備考　：
    '*
    '************************************************************************************************
    Public Function pffs_TusinRetCdChk(ByRef vvs_RetCode As Integer) As Boolean

        ' Only a return code of 0 counts as success; 1, -1 and any code not listed leave the
        ' result at False.
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim wk_Ret As Boolean

        ' Codes with no Case branch never assign wk_Ret, so they return False, the Boolean
        ' default.
        Select Case vvs_RetCode

            Case 0

                wk_Ret = True

            Case 1

                wk_Ret = False

            Case -1

                Dim rtn As Boolean = False

                wk_Ret = False
        End Select

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

        Return wk_Ret

    End Function

#End Region


End Module
