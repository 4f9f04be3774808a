' Lists records from a joined tax table whose processing state is 9 and kind code is 99, shown in
' a read-only grid when the form opens. The load handler builds a connection string from the
' configured database path, runs one query through the shared database object and binds the result
' to the grid. A flag controls closing: the toolbar button sets it and calls a shared routine
' before Close, while a plain user close without the flag shows a message and is cancelled.
' Entering a row selects it while the recordset is not at its end.
Option Strict Off
Option Explicit On

Imports FTRLibrary.PCBank.FBWCommon.DB
Imports FTRLibrary.PCBank.FBWCommon

Friend Class FM_SIS05
    Inherits PCBank.FBWCommon.BaseForm

    '**********************************************************************
    '*　@機能　@：　@納付データ送信結果一覧画面
    '*
    '*　@作成日　@：　@2005/03/02
    '*　@更新履歴　@：
    '*　@　@　@日付　@　@　@担当者　@　@　@内容
    '**********************************************************************

    Private vmo_save_index As Integer
    ''' <summary>
    ''' Holds the query result from load; the row-entry handler reads its EOF state.
    ''' </summary>
    Private rec_sousin As Recordset '納付データ出力の対象データ
    Private connStr As String
    ''' <summary>
    ''' Set only by the toolbar button so FormClosing lets that close through; FormClosing clears it
    ''' again after each close attempt.
    ''' </summary>
    Private vms_UnloadFlg As Boolean = False


    '********************************************
    '*　@機能　@：　@フォームロード
    '*　@引数　@：　@なし
    '*　@戻値　@：　@なし
    '*　@備考　@：　@
    '********************************************
    Private Sub FM_SIS05_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Dim sql_sousin As String
        Dim connStr As String
        Dim Flg_Align As Integer
        Dim ix As Integer
        ' Copies each column's cell alignment to its header, so headers line up with their data.
        ' Option Strict Off allows the Integer round trip.
        For ix = 0 To odbg_sousin.ColumnCount - 1
            Flg_Align = CType(odbg_sousin.Columns.Item(ix).DefaultCellStyle.Alignment, Integer)

            odbg_sousin.Columns.Item(ix).HeaderCell.Style.Alignment = Flg_Align
        Next ix
        ' The local connStr hides the field of the same name, so the field stays unset.
        connStr = "Provider=Microsoft.ACE.OLEDB.12.0;" & "Data Source=" & cdz_SIM.vgs_MdbPath & ";Jet OLEDB:Database Password=<DB_PASSWORD>;"


        '画面のセンタリング
        pfss_Centering(Me)

        'データベースに接続する
        cdz_Common.vgo_DB.ConnectionString = connStr
        ' DISTINCTROW drops rows that repeat whole records from the joined tables.
        sql_sousin = "SELECT DISTINCTROW "
        sql_sousin = sql_sousin & "CS預金種目.内容, "
        sql_sousin = sql_sousin & "個税ＨＴTBL.ファイル識別番号, "
        sql_sousin = sql_sousin & "個税ＨＴTBL.ファイル内容, "
        sql_sousin = sql_sousin & "個税ＨＴTBL.作成者, "
        sql_sousin = sql_sousin & "個税ＨＴTBL.銀行センター確認コード, "

        sql_sousin = sql_sousin & "個税ＨＴTBL.処理状態, "
        sql_sousin = sql_sousin & "個税ＨＴTBL.種別コード, "
        ' Each IIf pair uses the kanji name and falls back to the kana name when the kanji one is
        ' null. The same pattern applies to bank and branch names.
        sql_sousin = sql_sousin & "IIf([委託者名漢字] Is Null,"
        sql_sousin = sql_sousin & "[委託者名カナ],[委託者名漢字]) AS 委託者名, "

        sql_sousin = sql_sousin & "個税ＨＴTBL.給与合計件数, "
        sql_sousin = sql_sousin & "個税ＨＴTBL.給与合計金額, "
        sql_sousin = sql_sousin & "個税ＨＴTBL.退職合計件数, "
        sql_sousin = sql_sousin & "個税ＨＴTBL.退職合計金額, "
        sql_sousin = sql_sousin & "個税ＨＴTBL.合計件数, "
        sql_sousin = sql_sousin & "個税ＨＴTBL.合計金額, "
        ' Splits 納付月分 into characters 1-2 and 3-4, and Val turns each into a number. '@@' pads
        ' each to two characters. For example, 0405 gives 4 and 5, which display as " 4/ 5".
        sql_sousin = sql_sousin & "Format(Val(Mid([納付月分],1,2)),'@@') "
        sql_sousin = sql_sousin & "& '/' & Format(Val(Mid([納付月分],3,2)),'@@') AS 納付月分1, "
        sql_sousin = sql_sousin & "個税ＨＴTBL.委託者コード, "
        sql_sousin = sql_sousin & "IIf([銀行名漢字] Is Null,"
        sql_sousin = sql_sousin & "[銀行名カナ],[銀行名漢字]) AS 銀行名, "
        sql_sousin = sql_sousin & "IIf([支店名漢字] Is Null,"
        sql_sousin = sql_sousin & "[支店名カナ],[支店名漢字]) AS 支店名, "
        sql_sousin = sql_sousin & "Format(個税ＨＴTBL.口座番号,'0') as 口座番号, "
        sql_sousin = sql_sousin & "個税ＨＴTBL.銀行コード, "
        sql_sousin = sql_sousin & "個税ＨＴTBL.支店コード "
        sql_sousin = sql_sousin & "FROM (個税ＨＴTBL INNER JOIN 通信情報TBL "
        sql_sousin = sql_sousin & "ON 個税ＨＴTBL.銀行センター確認コード = "
        sql_sousin = sql_sousin & "通信情報TBL.銀行センター確認コード) "
        sql_sousin = sql_sousin & "INNER JOIN CS預金種目 ON "
        sql_sousin = sql_sousin & "個税ＨＴTBL.預金種目 = CS預金種目.コード "
        ' The inner joins keep only records that have a matching 通信情報TBL row and a matching
        ' deposit-type code.
        sql_sousin = sql_sousin & "WHERE (((個税ＨＴTBL.処理状態)=9) AND "
        sql_sousin = sql_sousin & "((個税ＨＴTBL.種別コード)=99));"

        rec_sousin = cdz_Common.vgo_DB.Execute(sql_sousin)
        odat_sousin.DataSource = rec_sousin.DataSource

        odbg_sousin.Refresh()

        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '********************************************
    '*　@機能　@：　@フォームアンロード前に呼ばれるメソッド
    '*　@引数　@：　@なし
    '*　@戻値　@：　@なし
    '*　@備考　@：　@アンロードするフォームからアンロードしないフォームが可能
    '********************************************
    Private Sub FM_SIS05_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        ' A user close that does not come from the toolbar button shows the shared message and
        ' cancels the close.
        If UnloadMode = System.Windows.Forms.CloseReason.UserClosing And vms_UnloadFlg = False Then
            Call cdz_Common.pfss_UnloadMSG()
            Cancel = True 'アンロード中止
        End If

        ' This runs on every user close, including one the step above has just cancelled.
        If UnloadMode = System.Windows.Forms.CloseReason.UserClosing Then
            '帳票の場合は呼んでもらう必要はない
            Call cdz_Common.pfss_UnloadForm()
        End If
        eventArgs.Cancel = Cancel
        ' Clearing the flag here means the next user close is checked again.
        vms_UnloadFlg = False
        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '********************************************
    '*　@機能　@：　@終了ボタンが押された場合
    '*　@引数　@：　@なし
    '*　@戻値　@：　@なし
    '*　@備考　@：　@
    '********************************************
    Private Sub ocsc_ToolButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_toolButton.Click
        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        vmo_save_index = 99
        ' Raising the flag before Close lets FormClosing accept this close instead of cancelling
        ' it.
        vms_UnloadFlg = True

        'データベース整合性処理フラグをオンにする
        Call cdz_SIM.pfss_syori_flg()
        Me.Close()
        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '*****************************************************************************
    '*　@機能　@：　@行が入力された場合
    '*　@戻値　@：　@なし
    '*　@引数　@：　@なし
    '*　@備考　@：　@
    '*****************************************************************************
    Private Sub odbg_sousin_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles odbg_sousin.RowEnter
        Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        ' When the recordset is at EOF, as happens with no result rows, nothing is selected.
        If Not rec_sousin.EOF Then
            'アクティブされた行にポインタを移す
            odbg_sousin.Rows(e.RowIndex).Selected = True
            Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        Else
            Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If
    End Sub

End Class
