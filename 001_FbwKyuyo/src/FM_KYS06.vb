' Copies one transfer file, chosen by the shared vgs_FileNO, from the local database into a BOX
' database found on a drive the user picks, and attaches three memo values to it. On load the form
' shows a summary of that file's header and fills three memo combo boxes from the memo history,
' newest first. Button 0 checks the drive and the memos, opens the BOX database, and checks its
' version. It then calls pnfs_PostUp, which writes the header and detail rows inside one BOX
' transaction; on success it sets the send status, refreshes FM_KYM01's list for this file, and
' closes the form. Button 1 only closes the form.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports PCBank.FBWCommon
Imports FTRLibrary.PCBank.FBWCommon.DB

#Region " FM_KYS06 - 転送 による転送ファイル作成 "
'*******************************************************************************
'機能 : 転送処理 -- フォームクラス
'
'
'備考 : 
'
'履歴 : 2003/01/17 　formマネージャ対応(起動処理をPGから抜出し)
'*******************************************************************************
#End Region

''' <summary>
''' Form for a single transfer run; vgs_FileNO must be set before Load, because every query here is
''' keyed on it.
''' </summary>
Friend Class FM_KYS06
	Inherits PCBank.FBWCommon.BaseForm
	
	#Region " クラス内変数定義 "
    'メモ欄　ｺﾝﾄﾛｰﾙ配列
    Dim ocbo_memo(3) As PCBank.FBWCommon.Controls.ftrComboBox
	#End Region
	
	#Region " フォームロード処理 "
	''' <summary>
	''' Fills the summary labels and memo combos; the header query is expected to return a row,
	''' since its fields are read without an EOF check.
	''' </summary>
	Private Sub FM_KYS06_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        'DBクラスインスタンス
        Dim ors_DB As New Recordset
        Dim ors_Memo As New Recordset

        'SQL文メモリー
        Dim wsql As String
        'メモ欄数
        Dim loopCnt As Integer

        'メモ欄をコレクションに読込む
        ocbo_memo(0) = Me.ocbo_memo_0
        ' Index 0 is the destination memo, 1 the sender and 2 the comment, matching 宛先, 転送者 and
        ' コメント in pnfs_PostUp.
        ocbo_memo(1) = Me.ocbo_memo_1
        ocbo_memo(2) = Me.ocbo_memo_2

        'フォームの位置調整
        pfss_Centering(Me)

        '----- 転送元情報TBLより、振込データ情報を取得 -----
        wsql = "SELECT CS処理状態.内容, 振込ＨＴTBL.ファイル内容, "
        wsql = wsql & "振込ＨＴTBL.作成者, 振込ＨＴTBL.取組日, "
        wsql = wsql & "振込ＨＴTBL.データ送信件数, "
        wsql = wsql & "振込ＨＴTBL.合計金額 "
        wsql = wsql & "FROM 振込ＨＴTBL INNER JOIN CS処理状態 "
        wsql = wsql & "ON 振込ＨＴTBL.処理状態 = CS処理状態.コード "
        ' The file number is placed directly into the SQL as an unquoted numeric literal.
        wsql = wsql & "where 振込ＨＴTBL.ファイル識別番号 = " & vgs_FileNO
        ors_DB = vgo_DB.Execute(wsql)

        '句の内容を表示
        olbl_Status.Text = ors_DB.Fields("内容").Value
        ' A null memo or creator is shown as a blank label.
        olbl_Memo.Text = IIf(IsDBNull(ors_DB.Fields("ファイル内容").Value), "", ors_DB.Fields("ファイル内容").Value)
        olbl_SakuseiSya.Text = IIf(IsDBNull(ors_DB.Fields("作成者").Value), "", ors_DB.Fields("作成者").Value)
        ' Month and day are each right-aligned in two characters by "@@", e.g. a 取組日 of January 7
        ' gives " 1/ 7".
        olbl_TheDay.Text = VB6.Format(VB6.Format(ors_DB.Fields("取組日").Value, "m"), "@@") & "/" & VB6.Format(VB6.Format(ors_DB.Fields("取組日").Value, "d"), "@@")
        ' Counts and amounts use thousands separators, e.g. 1234567 shows as 1,234,567 and zero
        ' shows as 0.
        olbl_Count.Text = VB6.Format(ors_DB.Fields("データ送信件数").Value, "###,##0")
        olbl_Kingaku.Text = VB6.Format(ors_DB.Fields("合計金額").Value, "###,##0")

        ors_DB.Close()

        'メモ内容（コンボボックスItems）設定
        For loopCnt = 0 To 2
            'SQL文の設定
            wsql = "select * "
            wsql = wsql & " from 転送メモ履歴TBL "
            ' The memo kind equals the combo index, so kind 0 history fills the destination combo.
            wsql = wsql & " where メモ種類 = " & loopCnt
            wsql = wsql & " ORDER BY 更新日時 DESC"
            ors_Memo = vgo_DB.Execute(wsql)
            Do Until ors_Memo.EOF
                If Not IsDBNull(ors_Memo.Fields("メモ").Value) Then
                    ' Text is cleared for each non-null history item, and null memos are skipped
                    ' entirely.
                    Me.ocbo_memo(loopCnt).Text = ""
                    'ｺﾝﾎﾞボックス内アイテムへ設定
                    Me.ocbo_memo(loopCnt).Items.Add(ors_Memo.Fields("メモ").Value)
                End If
                ors_Memo.MoveNext()
            Loop
            ' No item is preselected, so each combo starts empty even when it has history.
            Me.ocbo_memo(loopCnt).SelectedIndex = -1
            ors_Memo.Close()
        Next

        '----- ドライブリストボックス設定処理 -----
        pfss_Drive_Syoki(odrv_Drive)

        ' cgs_Post_ID is reset to "0" on every load.
        cgs_Post_ID = "0"
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

#End Region

#Region " メモ欄　イベントプロシジャ設定 "
    ''' <summary>
    ''' Each memo combo's TextChanged forwards its own index to ocbo_memo_Change.
    ''' </summary>
    Private Sub ocbo_memo_0_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocbo_memo_0.TextChanged
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ocbo_memo_Change(0)

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub ocbo_memo_1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocbo_memo_1.TextChanged
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ocbo_memo_Change(1)

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub ocbo_memo_2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocbo_memo_2.TextChanged
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ocbo_memo_Change(2)

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Only index 0 has an effect: the destination text is passed by value, through the
    ''' parentheses, to pfss_Drive_Find together with the drive list.
    ''' </summary>
    Private Sub ocbo_memo_Change(ByRef Index As Integer)
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        If Index = 0 Then pfss_Drive_Find(odrv_Drive, (ocbo_memo(0).Text))

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' A list pick in combo 1 or 2 is routed to ocbo_memo_Click with that combo's index.
    ''' </summary>
    Private Sub ocbo_memo_1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocbo_memo_1.SelectedIndexChanged
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ocbo_memo_Click(1)

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub ocbo_memo_2_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocbo_memo_2.SelectedIndexChanged
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ocbo_memo_Click(2)

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Uses the same rule as ocbo_memo_Change, so only index 0 reaches pfss_Drive_Find.
    ''' </summary>
    Private Sub ocbo_memo_Click(ByRef Index As Integer)
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        If Index = 0 Then pfss_Drive_Find(odrv_Drive, (ocbo_memo(0).Text))

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

#End Region

#Region " ツールボタンイベント処理 "
	''' <summary>
	''' The button and the whole form are disabled during the run; DoEvents processes queued
	''' messages while the form is still disabled, so clicks made during the run are not acted on.
	''' </summary>
	Private Sub ocmd_ToolButton_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_ToolButton_0.Click
		TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

		'ボタンを無効にする
		Me.ocmd_ToolButton_0.Enabled = False
		Me.Enabled = False

		Call ocmd_ToolButton_Click(0)
		Application.DoEvents()

		'ボタンを有効にする
		Me.Enabled = True
		Me.ocmd_ToolButton_0.Enabled = True

		TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub

	''' <summary>
	''' Button 1 skips every check and reaches only Me.Close in ocmd_ToolButton_Click.
	''' </summary>
	Private Sub ocmd_ToolButton_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_ToolButton_1.Click
		TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

		Call ocmd_ToolButton_Click(1)

		TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub

	''' <summary>
	''' Index 0 performs the transfer and any other index only closes the form; each failed check
	''' logs, focuses the related control and returns with the form still open.
	''' </summary>
	Private Sub ocmd_ToolButton_Click(ByRef Index As Integer)
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Try
            If Index = 0 Then

                '----- 複数のドライブが存在する場合コンボボックスに値がセットされている -----
                If Not pffs_Drive_Check(odrv_Drive) Then
                    odrv_Drive.Focus()
                    TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                    Exit Sub
                End If

                '----- 初期処理 -----
                'メモコンボ　メモ入力チェック
                If Trim(ocbo_memo(0).Text) = "" Then
                    ' Because of Trim, a destination memo made only of spaces counts as empty.
                    Call pfss_ErrMsg(7078)
                    ocbo_memo(0).Focus()
                    TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                    Exit Sub
                End If

                ' All three memos are checked in order, and the first one that fails receives
                ' focus.
                For ix As Integer = 0 To 2
                    If Not pffs_MemoCmbErrCheck((ocbo_memo(ix).Text)) Then
                        ocbo_memo(ix).Focus()
                        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                        Exit Sub
                    End If
                Next


                '共有フォルダ格納フォルダ（ＢＯＸ）指定
                Dim post_pass As String
                ' The first two characters of the drive entry, e.g. "e:", are followed by
                ' vgs_Box_NDBPath to form the BOX path.
                post_pass = VB.Left(odrv_Drive.Drive, 2) & vgs_Box_NDBPath

                '指定フォルダのBOXファイルを開く
                Dim result As Boolean
                ' The same code 11 is also passed to the version check and the status update
                ' below.
                result = pffs_OpenPostMDB(11, post_pass)
                If result = False Then
                    odrv_Drive.Focus()
                    TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                    Exit Sub
                End If

                '共有フォルダのバージョンチェック(終了は共有フォルダアクセスのdbDenyRead開放のため)
                If Not pffs_Post_Version_Check(11) Then
                    ' The connection opened above is closed on this path, while the transfer path
                    ' disposes of it instead.
                    vgo_DB_BOX.Close()

                    odrv_Drive.Focus()
                    TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                    Exit Sub
                End If

                '----- 転送処理 -----
                Me.Enabled = False
                ' The wait cursor and the disabled form are both restored if the transfer fails.
                Me.Cursor = Cursors.WaitCursor
                ' pnfs_PostUp commits or rolls back on its own; on failure the form is re-enabled
                ' and stays open.
                If Not pnfs_PostUp() Then
                    Me.Cursor = Cursors.Default
                    Me.Enabled = True
                    vgo_DB_BOX.Dispose()
                    TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                    Exit Sub
                End If
                ' The send status is set below only after pnfs_PostUp has returned True.
                vgo_DB_BOX.Dispose()

                '----- 転送(送信)ステータスセット----
                Call pffs_Post_HTBL(11, vgs_FileNO, cgs_Post_Status.SS_Send)

                Me.Cursor = Cursors.Default

                '再表示処理
                FM_KYM01.vgs_Kym1FileNO = vgs_FileNO
                'レコードセットへの再クエリー
                FM_KYM01.rec_ichiran.Requery()
            End If

            ' Index 1 reaches this line directly, and index 0 only after the full transfer and the
            ' FM_KYM01 refresh above.
            Me.Close()

            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

        Catch ex As Exception
            ' Exceptions from the checks or the status update are logged and shown, and the form
            ' stays open; runtime errors inside pnfs_PostUp go to its own Err_Trap.
            TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            MsgBox(ErrorToString())
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        End Try

	End Sub
	
	'指定されたファイル識別番号のヘッダデータ等を転送ファイル作成
	'ポスト側は同じIDでも異なるものが作成されるため
	Private Function pnfs_PostUp() As Boolean
        ' Copies the header row into BX給賞ＨＴTBL, reads back its new identity, copies every 給賞ＤTBL
        ' detail under that identity into BX給賞ＤTBL, and stores the memo history before committing;
        ' it returns True only when the commit is reached.
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        'DBクラスインスタンス
        Dim ors_Furidemo As New Recordset
        Dim ors_PostPM As New Recordset
        Dim ors_Kyuyo As New Recordset
        Dim ors_KyuyoD As New Recordset

        'ローカル変数
        Dim i As Integer    'カウンタ
        Dim j As Integer    'ループ数
        Dim Added_ID As Integer
        'ローカル変数(SQL文格納)
        Dim wsql As String

        ' False is the default result and is kept when Err_Trap runs.
        pnfs_PostUp = False

        'ポスト側の処理を行うためボックス用マスターデータにアクセス
        'エラートラップ処理開始
        On Error GoTo Err_Trap
        ' Everything up to CommitTrans forms one BOX transaction, and any runtime error jumps to
        ' Err_Trap, which rolls it back.
        vgo_DB_BOX.BeginTrans()

        '共有フォルダの転送元ＨＴより該当ファイルのデータを取得

        '******************************************************************************
        '給与ＨＴは使用していません
        '******************************************************************************

        wsql = "select * from 振込ＨＴTBL "
        wsql = wsql & "where ファイル識別番号 = " & vgs_FileNO
        ' The header is read from the local vgo_DB, not from the BOX database.
        ors_Furidemo = vgo_DB.Execute(wsql)

        wsql = "select * from 給賞ＤTBL "
        wsql = wsql & "where ファイル識別番号 = " & vgs_FileNO
        wsql = wsql & " order by ID"
        ' Details are ordered by ID so that they are inserted in their original order.
        ors_KyuyoD = vgo_DB.Execute(wsql)

        'BOX用ＨＴの作成 -- 共有フォルダ転送ファイル：給与ヘッダTBL作成
        wsql = ""
        wsql = wsql & "INSERT INTO BX給賞ＨＴTBL("
        wsql = wsql & "種別名, "
        wsql = wsql & "ファイル内容, "
        wsql = wsql & "作成者, "
        wsql = wsql & "作成日, "
        wsql = wsql & "銀行センター確認コード, "
        wsql = wsql & "処理状態, "
        wsql = wsql & "データ区分１, "
        wsql = wsql & "種別コード, "
        wsql = wsql & "ＣＤ区分, "
        wsql = wsql & "依頼人コード, "
        wsql = wsql & "依頼人名漢字, "
        wsql = wsql & "依頼人名カナ, "
        wsql = wsql & "取組日, "
        wsql = wsql & "仕向銀行コード, "
        wsql = wsql & "仕向銀行名漢字, "
        wsql = wsql & "仕向銀行名カナ, "
        wsql = wsql & "仕向支店コード, "
        wsql = wsql & "仕向支店名漢字, "
        wsql = wsql & "仕向支店名カナ, "
        wsql = wsql & "預金種目, "
        wsql = wsql & "口座番号, "
        wsql = wsql & "データ区分８, "
        wsql = wsql & "データ送信件数, "
        wsql = wsql & "データ合計件数, "
        wsql = wsql & "支払合計金額, "
        wsql = wsql & "合計金額, "
        wsql = wsql & "振込手数料合計, "
        wsql = wsql & "先方負担手数料計, "
        wsql = wsql & "当方負担手数料計, "
        wsql = wsql & "識別表示, "
        wsql = wsql & "依頼人明細識別, "
        wsql = wsql & "ソート順, "
        wsql = wsql & "伝票開区分, "
        wsql = wsql & "当方センター確認コード, "
        wsql = wsql & "転送メモ・宛先, "
        wsql = wsql & "転送メモ・転送者, "
        wsql = wsql & "転送メモ・コメント, "
        wsql = wsql & "転送日時 "
        wsql = wsql & ") VALUES ("
        ' Every value, numbers and dates included, is passed through SqlRC0 and wrapped in double
        ' quotes, and the finished statement goes through SqlRC1 before it runs.
        wsql = wsql & """" & SqlRC0(ors_Furidemo.Fields("種別名").Value) & """, "
        wsql = wsql & """" & SqlRC0(ors_Furidemo.Fields("ファイル内容").Value) & """, "
        wsql = wsql & """" & SqlRC0(ors_Furidemo.Fields("作成者").Value) & """, "
        wsql = wsql & """" & SqlRC0(ors_Furidemo.Fields("作成日").Value) & """, "
        wsql = wsql & """" & SqlRC0(ors_Furidemo.Fields("銀行センター確認コード").Value) & """, "
        wsql = wsql & """" & SqlRC0(ors_Furidemo.Fields("処理状態").Value) & """, "
        wsql = wsql & """" & SqlRC0(ors_Furidemo.Fields("データ区分１").Value) & """, "
        wsql = wsql & """" & SqlRC0(ors_Furidemo.Fields("種別コード").Value) & """, "
        wsql = wsql & """" & SqlRC0(ors_Furidemo.Fields("ＣＤ区分").Value) & """, "
        wsql = wsql & """" & SqlRC0(ors_Furidemo.Fields("依頼人コード").Value) & """, "
        wsql = wsql & """" & SqlRC0(ors_Furidemo.Fields("依頼人名漢字").Value) & """, "
        wsql = wsql & """" & SqlRC0(ors_Furidemo.Fields("依頼人名カナ").Value) & """, "
        wsql = wsql & """" & SqlRC0(ors_Furidemo.Fields("取組日").Value) & """, "
        wsql = wsql & """" & SqlRC0(ors_Furidemo.Fields("仕向銀行コード").Value) & """, "
        wsql = wsql & """" & SqlRC0(ors_Furidemo.Fields("仕向銀行名漢字").Value) & """, "
        wsql = wsql & """" & SqlRC0(ors_Furidemo.Fields("仕向銀行名カナ").Value) & """, "
        wsql = wsql & """" & SqlRC0(ors_Furidemo.Fields("仕向支店コード").Value) & """, "
        wsql = wsql & """" & SqlRC0(ors_Furidemo.Fields("仕向支店名漢字").Value) & """, "
        wsql = wsql & """" & SqlRC0(ors_Furidemo.Fields("仕向支店名カナ").Value) & """, "
        wsql = wsql & """" & SqlRC0(ors_Furidemo.Fields("預金種目").Value) & """, "
        wsql = wsql & """" & SqlRC0(ors_Furidemo.Fields("口座番号").Value) & """, "
        wsql = wsql & """" & SqlRC0(ors_Furidemo.Fields("データ区分８").Value) & """, "
        wsql = wsql & """" & SqlRC0(ors_Furidemo.Fields("データ送信件数").Value) & """, "
        wsql = wsql & """" & SqlRC0(ors_Furidemo.Fields("データ合計件数").Value) & """, "
        wsql = wsql & """" & SqlRC0(ors_Furidemo.Fields("支払合計金額").Value) & """, "
        wsql = wsql & """" & SqlRC0(ors_Furidemo.Fields("合計金額").Value) & """, "
        wsql = wsql & """" & SqlRC0(ors_Furidemo.Fields("振込手数料合計").Value) & """, "
        wsql = wsql & """" & SqlRC0(ors_Furidemo.Fields("先方負担手数料計").Value) & """, "
        wsql = wsql & """" & SqlRC0(ors_Furidemo.Fields("当方負担手数料計").Value) & """, "
        wsql = wsql & """" & SqlRC0(ors_Furidemo.Fields("識別表示").Value) & """, "
        wsql = wsql & """" & SqlRC0(ors_Furidemo.Fields("依頼人明細識別").Value) & """, "
        wsql = wsql & """" & SqlRC0(ors_Furidemo.Fields("ソート順").Value) & """, "
        wsql = wsql & """" & SqlRC0(ors_Furidemo.Fields("伝票開区分").Value) & """, "
        wsql = wsql & """" & SqlRC0(ors_Furidemo.Fields("当方センター確認コード").Value) & """, "
        ' Blank memo text is passed as Nothing rather than as an empty string.
        wsql = wsql & """" & SqlRC0(IIf(ocbo_memo(0).Text = "", Nothing, ocbo_memo(0).Text)) & """, "
        wsql = wsql & """" & SqlRC0(IIf(ocbo_memo(1).Text = "", Nothing, ocbo_memo(1).Text)) & """, "
        wsql = wsql & """" & SqlRC0(IIf(ocbo_memo(2).Text = "", Nothing, ocbo_memo(2).Text)) & """, "
        ' The transfer time is kept in cgs_Memo_Jyouhou and written as a #...# date literal, so
        ' the row and the shared structure hold the same timestamp.
        cgs_Memo_Jyouhou.転送日 = Now()
        wsql = wsql & "#" & cgs_Memo_Jyouhou.転送日 & "#) "
        wsql = SqlRC1(wsql)

        vgo_DB_BOX.ExecuteNonQuery(wsql, True)

        '転送メモ情報のセット
        Dim ocm_box As System.Data.Common.DbCommand = vgo_DB_BOX.Command()
        ' The raw memo texts are also stored in cgs_Memo_Jyouhou next to 転送日.
        cgs_Memo_Jyouhou.宛先 = ocbo_memo(0).Text
        cgs_Memo_Jyouhou.転送者 = ocbo_memo(1).Text
        cgs_Memo_Jyouhou.コメント = ocbo_memo(2).Text


        '挿入したレコードのIDを取得する
        ocm_box.CommandText = "SELECT @@IDENTITY As ID"
        '表をとって、ID列に挿入されたレコードのIDが取れる
        Dim ordr_box As System.Data.Common.DbDataReader = ocm_box.ExecuteReader()
        ' @@IDENTITY is read on the BOX command right after the header insert, so it returns that
        ' row's new key; any insert placed between the two would change the value.
        ordr_box.Read()

        ' This ID links every detail row to the new BOX header.
        Added_ID = ordr_box("ID")
        ordr_box.Close()

        '取得したIDで明細を共有フォルダの明細ＤＴＢＬへ挿入する
        If Not ors_KyuyoD.EOF Then
            ' Moving to the last row and back fills RecordCount with the full number of rows, e.g.
            ' three details give j = 3 and three inserts.
            ors_KyuyoD.MoveLast()
            ors_KyuyoD.MoveFirst()
            j = ors_KyuyoD.RecordCount
            For i = 1 To j
                wsql = ""
                wsql = wsql & "INSERT INTO BX給賞ＤTBL("
                wsql = wsql & "ファイル識別番号, "
                wsql = wsql & "データ区分２, "
                wsql = wsql & "被仕向銀行コード, "
                wsql = wsql & "被仕向銀行名漢字, "
                wsql = wsql & "被仕向銀行名カナ, "
                wsql = wsql & "被仕向支店コード, "
                wsql = wsql & "被仕向支店名漢字, "
                wsql = wsql & "被仕向支店名カナ, "
                wsql = wsql & "手形交換所番号, "
                wsql = wsql & "預金種目, "
                wsql = wsql & "口座番号, "
                wsql = wsql & "預金者名漢字, "
                wsql = wsql & "預金者名カナ, "
                wsql = wsql & "預金者名ソートカナ, "
                wsql = wsql & "振込金額, "
                wsql = wsql & "新規コード, "
                wsql = wsql & "社員コード, "
                wsql = wsql & "所属コード, "
                wsql = wsql & "振込手数料, "
                wsql = wsql & "明細作成日, "
                wsql = wsql & "通番 "
                wsql = wsql & ") VALUES ("
                ' The new header ID, not the local file number, becomes each detail's ファイル識別番号.
                wsql = wsql & """" & SqlRC0(Added_ID) & """, "         'ID
                wsql = wsql & """" & SqlRC0(ors_KyuyoD.Fields("データ区分２").Value) & """, "
                wsql = wsql & """" & SqlRC0(ors_KyuyoD.Fields("被仕向銀行コード").Value) & """, "
                wsql = wsql & """" & SqlRC0(ors_KyuyoD.Fields("被仕向銀行名漢字").Value) & """, "
                wsql = wsql & """" & SqlRC0(ors_KyuyoD.Fields("被仕向銀行名カナ").Value) & """, "
                wsql = wsql & """" & SqlRC0(ors_KyuyoD.Fields("被仕向支店コード").Value) & """, "
                wsql = wsql & """" & SqlRC0(ors_KyuyoD.Fields("被仕向支店名漢字").Value) & """, "
                wsql = wsql & """" & SqlRC0(ors_KyuyoD.Fields("被仕向支店名カナ").Value) & """, "
                wsql = wsql & """" & SqlRC0(ors_KyuyoD.Fields("手形交換所番号").Value) & """, "
                wsql = wsql & """" & SqlRC0(ors_KyuyoD.Fields("預金種目").Value) & """, "
                wsql = wsql & """" & SqlRC0(ors_KyuyoD.Fields("口座番号").Value) & """, "
                wsql = wsql & """" & SqlRC0(ors_KyuyoD.Fields("預金者名漢字").Value) & """, "
                wsql = wsql & """" & SqlRC0(ors_KyuyoD.Fields("預金者名カナ").Value) & """, "
                wsql = wsql & """" & SqlRC0(ors_KyuyoD.Fields("預金者名ソートカナ").Value) & """, "
                wsql = wsql & """" & SqlRC0(ors_KyuyoD.Fields("振込金額").Value) & """, "
                wsql = wsql & """" & SqlRC0(ors_KyuyoD.Fields("新規コード").Value) & """, "
                wsql = wsql & """" & SqlRC0(ors_KyuyoD.Fields("社員コード").Value) & """, "
                wsql = wsql & """" & SqlRC0(ors_KyuyoD.Fields("所属コード").Value) & """, "
                wsql = wsql & """" & SqlRC0(ors_KyuyoD.Fields("振込手数料").Value) & """, "
                wsql = wsql & """" & SqlRC0(ors_KyuyoD.Fields("明細作成日").Value) & """, "
                wsql = wsql & """" & SqlRC0(ors_KyuyoD.Fields("通番").Value) & """) "
                wsql = SqlRC1(wsql)
                vgo_DB_BOX.ExecuteNonQuery(wsql, True)
                ' Moves to the next detail so that each loop pass inserts a different row.
                ors_KyuyoD.MoveNext()
            Next i
        End If

        '転送メモ履歴の登録
        For ix As Integer = 0 To 2
            ' Memo history is saved for each combo index, using the drive list, before the commit.
            Call pfss_Memo_Upd(ix, (ocbo_memo(ix).Text), odrv_Drive)
        Next

        ' The header, the details and the memo history become permanent together at this point.
        vgo_DB_BOX.CommitTrans()

        'エラートラップ解除
        On Error GoTo 0

        'レコードクローズ
        ors_Furidemo.Close()
        ors_PostPM.Close()
        ors_KyuyoD.Close()
        ors_Kyuyo.Close()

        'ボックス用マスターのクローズ
        vgo_DB_BOX.Dispose()

        '①戻り値trueセットして終了
        pnfs_PostUp = True
        ' On success the BOX connection has already been disposed here, and the caller disposes of
        ' it again.
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        Exit Function

        '***** エラートラップ *****
Err_Trap: 
        ' Err_Trap shows the error, closes the identity reader if it is still open, closes the
        ' recordsets and rolls back; the function then returns False.
        TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)
        MsgBox(ErrorToString())

        'レコードクローズ
        If ordr_box IsNot Nothing AndAlso Not ordr_box.IsClosed Then ordr_box.Close()
        ors_Furidemo.Close()
        ors_PostPM.Close()
        ors_KyuyoD.Close()
        ors_Kyuyo.Close()

        'ボックス用マスターをロールバック
        vgo_DB_BOX.RollbackTrans()

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        Exit Function
    End Function
#End Region
End Class
