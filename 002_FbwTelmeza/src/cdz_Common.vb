Imports System.IO
Imports FTRLibrary.PCBank.FBWCommon.DB
'******************************************************************************
'   cdz_Common : 両プログラム（給与・賞与振込／個人地方税）の共通モジュール
'   起動時の設定・ＤＢ接続・ログ開始、共通チェック、メッセージ表示、
'   ＳＱＬ文字列作成の共通処理を持つ。FbwKyuyo にはリンクで組み込まれる。
'******************************************************************************
Public Module cdz_Common

#Region " 定数 "
    '管理者キー使用有無：使用あり
    Public Const ECY_KANRIKEY_SIYOUARI As Integer = 1
    '管理者キーの復号キー文字列。キーは出荷物に含まれないため空のままとする（有効なキーは作らない）。
    Public Const ECS_KEY_CHAR As String = ""
    '復号後の管理者キーの終端（NUL で埋められている）
    Public Const ECS_KEY_FILLER As String = vbNullChar
    '処理種別（権限取得用）：支払（個人地方税）。給与振込は 2。
    Public Const ECI_SYORI_SIHARAI As Integer = 3
    'メッセージ番号
    Public Const EMY_6060 As Integer = 6060
    ''' <summary>
    ''' Holds the state and helpers shared by both programs. pfss_Syoki reads the settings into the
    ''' folder and DB globals and opens vgo_DB, so it must run before any helper that uses them,
    ''' such as pfss_DBExec, pffs_ChkTrailerNull or FileSend. SqlRC0 and SqlRC1 work as a pair: the
    ''' first escapes each value for a quoted literal, and the second turns the quoted Null marker
    ''' into Null. The input checks count width in Shift_JIS bytes, where a full-width character
    ''' counts as two. pffs_ParamCommand feeds positional ? parameters to the parameterised helpers.
    ''' </summary>
    Public Const MESSAGE_2138_DATE_ERROR As Integer = 2138
    Public Const MESSAGE_2174_FORMAT_ERROR As Integer = 2174
    Public Const cDBMessage_StandardCodeIsNothing As Integer = 2221
    Public Const cDBMessage_WrongFile As Integer = 2222
    Public Const cMessage_getShisaki As Integer = 2223
    '全銀ファイル取込処理の戻り値
    Public Const C_ERR_NONE As Integer = 0
    Public Const C_ERR_GENERAL As Integer = 1
    Public Const C_ERR_GET_KAKUNIN As Integer = 2
    Public Const C_ERR_SHISAQUERY As Integer = 3
    Public Const C_ERR_WRONG_FILE As Integer = 4
    Public Const C_NOMAL As Integer = 0
    '処理状態：データ取込済（一覧では作成中と同じ扱い）
    Public Const C_FBW_SHORI_JOTAI_DATA_TORIKOMI As Integer = 0

    '本モジュールが出すメッセージ
    Private Const cms_MSG_UNLOAD As Integer = 7001          '［終了］ボタンで閉じてください
    Private Const cms_MSG_TRAILER As Integer = 7002         '合計（トレーラ）データがありません
    Private Const cms_MSG_SAIRIYOU As Integer = 7003        '送信済みデータを再利用しますか（はい／いいえ）
    Private Const cms_MSG_NYUURYOKU As Integer = 7078       '入力してください
    Private Const cms_MSG_HANKAKU As Integer = 7077         '半角で入力してください
    Private Const cms_MSG_KEISIKI As Integer = 7041         '正しい値を入力してください
    '暗証番号の桁数
    Private Const cmi_ANSYO_LEN As Integer = 6
    'SqlRC0 が Null を表す印（SqlRC1 で Null に置き換える）
    Private ReadOnly cms_NullMark As String = ChrW(1) & "NULL" & ChrW(1)
#End Region

#Region " 共通変数 "
    Public Structure F020
        Public Dummy As Integer
    End Structure

    Public vgs_UserID As String                 'ログインユーザーＩＤ
    Public vgo_DB As Database                   'メインＤＢ
    Public vgo_RS As Recordset                  '共通レコードセット
    Public vgo_MainDB As Database               'メインＤＢ（取込・照会用の第２接続）
    Public vgo_KinyuDB As Database              '金融機関マスタＤＢ
    Public connStr As String
    Public vgs_MainDBName As String             'メインＤＢのパス
    Public vgs_DBName As String                 'メインＤＢのパス（全銀ファイル変換用）
    Public vgs_ConstDBName As String            'コード表（CS*）を持つＤＢのパス
    Public vgs_KinyuDBName As String            '金融機関マスタＤＢのパス
    Public vgs_Path As String                   'FSEND/FRECEIVE の作業フォルダ（区切り文字で終わる）
    Public vgs_LanPath As String                'ライセンスファイルのフォルダ（区切り文字で終わる）
    Public vgs_LogPath As String                'ログフォルダ
    Public vgs_PrintPath As String              '帳票出力フォルダ
    Public vgs_CenterPath As String             '銀行センター（代替）のフォルダ
    Public vgs_Box_LDBPath As String            '自分のファイルポストＤＢ
    Public vgs_Box_NDBPath As String            'ドライブ名の後に付けるファイルポストＤＢのパス
    Public vgs_Date As String                   '最後の通信の日付（FileSend が設定）
    Public vgs_EndTime As String                '最後の通信の終了時刻（FileSend が設定）
    Public vgs_PreviewReport As Boolean = False 'True：帳票を印刷せずプレビュー
    Public vgs_FReceiveFSendLeftFlag As Boolean = False 'True：FRECEIVE を処理後も残す
    Public vgs_SIM_Center As Integer            '送信先センター識別
    Public vgs_Kunrenflg As String = "0"        '訓練モード（0：通常）
    Public vgs_SeqUmu As String = "0"           'セキュリティ使用有無（0：なし）
    Public vgs_SeqKengen As String = ""         '権限（作成・確認・送信・照会・報告の５桁）
    Public vgs_Sec_Sakusei As String
    Public vgs_Sec_Kakunin As String
    Public vgs_Sec_Soushin As String
    Public vgs_Sec_Syoukai As String
    Public vgs_Sec_Houkoku As String
    ''' <summary>
    ''' Indexed by the file's group number, which starts at 1, when pfss_AddRireki fills the branch
    ''' name, account and subject of a history row.
    ''' </summary>
    Public Densou_JOHO() As DensouInfo          '送信ファイルごとの口座情報
#End Region

#Region " 起動・終了 "
    '==============================================================================
    '   機能：ログ出力開始（ログフォルダを設定から決める）
    '==============================================================================
    Public Sub LogStart()
        vgs_UserID = pffs_SettingUserID()
        vgs_LogPath = pffs_SettingPath(My.Settings.LogFolder)
        ' CreateDirectory does nothing if the folder already exists, so LogStart can run on every
        ' start.
        Directory.CreateDirectory(vgs_LogPath)
        TraceLog.LogFolder = vgs_LogPath
    End Sub

    '==============================================================================
    '   機能：UI スレッドの未処理例外をログに書き、メッセージを表示する
    '==============================================================================
    Public Sub Application_ThreadException(ByVal sender As Object, ByVal e As System.Threading.ThreadExceptionEventArgs)
        TraceLog.ErrorLog(vgs_UserID, e.Exception)
        ' The exception is logged first, so it is recorded even if showing the message fails.
        MessageService.DispMsg("予期せぬエラーが発生しました" & vbCrLf & e.Exception.Message, MsgBoxStyle.Critical)
    End Sub

    '==============================================================================
    '   機能：起動時の初期処理
    '         ユーザー・フォルダ・ＤＢ名を設定から読み、メインＤＢを開く
    '==============================================================================
    Public Sub pfss_Syoki()
        TraceLog.DebugLog(vgs_UserID, "開始")
        Dim lvs_Data As String = pffs_SettingPath(My.Settings.DataFolder)

        vgs_UserID = pffs_SettingUserID()
        ' Normalises to exactly one trailing separator. Example: "C:\data" and "C:\data\" both
        ' become "C:\data\", which FileSend needs when it appends "FRECEIVE" directly.
        vgs_Path = lvs_Data.TrimEnd(Path.DirectorySeparatorChar) & Path.DirectorySeparatorChar
        ' The license folder and the work folder are the same data folder.
        vgs_LanPath = vgs_Path
        vgs_MainDBName = Path.Combine(lvs_Data, My.Settings.MainDBName)
        vgs_DBName = vgs_MainDBName
        ' The conversion DB and the code-table DB both point at the main DB file.
        vgs_ConstDBName = vgs_MainDBName
        vgs_KinyuDBName = Path.Combine(lvs_Data, My.Settings.KinyuDBName)
        vgs_PrintPath = pffs_SettingPath(My.Settings.PrintFolder)
        vgs_CenterPath = pffs_SettingPath(My.Settings.CenterFolder)
        GrapeCity.ActiveReports.Document.SectionDocument.PrintFolder = vgs_PrintPath
        vgs_Box_LDBPath = Path.Combine(pffs_SettingPath(My.Settings.BoxFolder), "Box.mdb")
        ' 他の PC のファイルポストはドライブ名（"d:" など）の後にこのパスを付けて開く。
        ' Windows ではドライブ名を除いたパス、ドライブ名のない環境では先頭の "/" を除いたパス。
        vgs_Box_NDBPath = vgs_Box_LDBPath
        ' Strips the drive letter. Example: "D:\app\box\Box.mdb" becomes "\app\box\Box.mdb", so
        ' another drive name such as "e:" can be put in front.
        If vgs_Box_NDBPath.Length > 1 AndAlso vgs_Box_NDBPath.Chars(1) = ":"c Then vgs_Box_NDBPath = vgs_Box_NDBPath.Substring(2)
        ' ドライブ名のない環境ではドライブ "/" が先頭の区切りを与える
        If vgs_Box_NDBPath.StartsWith("/") Then vgs_Box_NDBPath = vgs_Box_NDBPath.Substring(1)
        Directory.CreateDirectory(lvs_Data)

        vgs_SeqUmu = "0"
        ' Opens the main DB last, after every path global has been set.
        vgo_DB = New Database(pffs_ConnStr(vgs_MainDBName))
        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    '==============================================================================
    '   機能：金融機関マスタＤＢを開く
    '==============================================================================
    Public Sub pfss_OpenKinyuDB()
        TraceLog.DebugLog(vgs_UserID, "開始")
        If File.Exists(vgs_KinyuDBName) Then
            vgo_KinyuDB = New Database(pffs_ConnStr(vgs_KinyuDBName))
        Else
            ' vgo_KinyuDB is left as Nothing when the file is missing, so users of it must check
            ' for Nothing; FMZ_0007 still receives the path.
            vgo_KinyuDB = Nothing
            TraceLog.ErrorLog(vgs_UserID, "金融機関マスタがありません：" & vgs_KinyuDBName)
        End If
        FMZ_0007.KinyuDBPath = vgs_KinyuDBName
        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    '==============================================================================
    '   機能：処理種別ごとの権限を vgs_SeqKengen に読む
    '         この環境には利用者権限の登録先がない（vgs_SeqUmu = "0"）ため全権限とする
    '==============================================================================
    Public Function pffs_SeqGet(ByVal vri_Kind As Integer) As Object
        TraceLog.DebugLog(vgs_UserID, "開始 種別=" & vri_Kind)
        ' The kind argument is ignored; each of the five digits grants one right, in the order 作成,
        ' 確認, 送信, 照会, 報告.
        vgs_SeqKengen = "11111"
        TraceLog.DebugLog(vgs_UserID, "終了")
        Return vgs_SeqKengen
    End Function

    '設定のフォルダ（相対パスは exe のフォルダ基準）
    Private Function pffs_SettingPath(ByVal vrs_Folder As String) As String
        ' A relative setting is resolved against the exe folder. Example: "Log" becomes <exe
        ' folder>\Log. A rooted setting replaces the base, because Path.Combine returns the second
        ' path when it is rooted.
        Return Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, vrs_Folder))
    End Function

    Private Function pffs_SettingUserID() As String
        ' A blank or all-space setting falls back to the operating-system user name.
        If Trim(My.Settings.UserID) = "" Then Return Environment.UserName
        Return My.Settings.UserID
    End Function

    'ＤＢ接続文字列
    Friend Function pffs_ConnStr(ByVal vrs_File As String) As String
        Return "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vrs_File & ";Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"
    End Function
#End Region

#Region " メッセージ・画面 "
    '==============================================================================
    '   機能：番号のメッセージを表示する
    '==============================================================================
    Public Sub pfss_ErrMsg(ByVal vri_MsgNo As Integer)
        TraceLog.DebugLog(vgs_UserID, "メッセージ " & vri_MsgNo)
        MessageService.DispMsg(vri_MsgNo, "")
    End Sub

    '==============================================================================
    '   機能：×ボタンで閉じようとしたときのメッセージ
    '==============================================================================
    Public Sub pfss_UnloadMSG()
        MessageService.DispMsg(cms_MSG_UNLOAD, "")
    End Sub

    '==============================================================================
    '   機能：画面を閉じる操作の後処理（待機カーソルを戻す）
    '==============================================================================
    Public Sub pfss_UnloadForm()
        TraceLog.DebugLog(vgs_UserID, "画面終了操作")
        Cursor.Current = Cursors.Default
    End Sub
#End Region

#Region " ＤＢ "
    '==============================================================================
    '   機能：メインＤＢへ更新系ＳＱＬを実行する（呼出し側のトランザクション内で）
    '==============================================================================
    Public Sub pfss_DBExec(ByVal vrs_Sql As String)
        TraceLog.DebugLog(vgs_UserID, vrs_Sql)
        ' Runs on the shared vgo_DB connection; the True flag is passed through to
        ' Database.ExecuteNonQuery.
        vgo_DB.ExecuteNonQuery(vrs_Sql, True)
    End Sub

    'パラメータ付きＳＱＬ（? の順に値を渡す）の実行
    Friend Function pffs_ExecParam(ByVal vro_DB As Database, ByVal vrs_Sql As String, ByVal ParamArray vra_Val() As Object) As Integer
        Dim lo_Cmd As System.Data.Common.DbCommand = pffs_ParamCommand(vro_DB, vrs_Sql, vra_Val)
        ' Returns the number of rows the statement affected.
        Return lo_Cmd.ExecuteNonQuery()
    End Function

    Friend Function pffs_ParamCommand(ByVal vro_DB As Database, ByVal vrs_Sql As String, ByVal ParamArray vra_Val() As Object) As System.Data.Common.DbCommand
        ' The Database's Command object is reused, so the text and the parameters are replaced on
        ' each call; a command still in use would be overwritten.
        Dim lo_Cmd As System.Data.Common.DbCommand = vro_DB.Command
        lo_Cmd.CommandText = vrs_Sql
        ' Clearing stops parameters from an earlier call shifting the positions of the ?
        ' placeholders.
        lo_Cmd.Parameters.Clear()
        For Each lo_Val As Object In vra_Val
            Dim lo_Prm As System.Data.Common.DbParameter = lo_Cmd.CreateParameter()
            ' Nothing becomes DBNull so that it is stored as SQL Null.
            lo_Prm.Value = If(lo_Val Is Nothing, DBNull.Value, lo_Val)
            lo_Cmd.Parameters.Add(lo_Prm)
        Next
        Return lo_Cmd
    End Function

    '==============================================================================
    '   機能：値を """…""" で囲む SQL リテラルの中身にする
    '         " は "" に、Null/Nothing は Null の印に、日付は yyyy-MM-dd HH:mm:ss にする
    '==============================================================================
    Public Function SqlRC0(ByVal vro_Val As Object) As String
        ' Returns the marker instead of text; SqlRC1 later replaces the quoted marker with an
        ' unquoted Null.
        If vro_Val Is Nothing OrElse IsDBNull(vro_Val) Then Return cms_NullMark
        If TypeOf vro_Val Is Date Then Return CDate(vro_Val).ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture)
        ' Doubling quotes keeps the value inside its literal. Example: a"b becomes a""b. Numbers
        ' use the invariant culture, so the decimal point is always ".".
        Return Convert.ToString(vro_Val, Globalization.CultureInfo.InvariantCulture).Replace("""", """""")
    End Function

    '==============================================================================
    '   機能：組み立てた INSERT 文の後処理：SqlRC0 の Null の印（引用符ごと）を Null にする
    '==============================================================================
    Public Function SqlRC1(ByVal vrs_Sql As Object) As String
        ' Only the marker together with its surrounding quotes is replaced. Example:
        ' "…VALUES(""<marker>"")" becomes "…VALUES(Null)", and other text is left as it is.
        Return CStr(vrs_Sql).Replace("""" & cms_NullMark & """", "Null")
    End Function

    '==============================================================================
    '   機能：ファイルの合計（トレーラ）データの存在チェック
    '         種別コード 11/12 は振込ＨＴTBL、99 は個税ＨＴTBL を見る
    '   戻値：True 合計あり／False 合計なし（vrb_Msg ならメッセージ表示）
    '==============================================================================
    Public Function pffs_ChkTrailerNull(ByVal vro_Syubetu As Object, ByVal vro_FileNo As Object, ByVal vrb_Msg As Boolean) As Boolean
        TraceLog.DebugLog(vgs_UserID, "開始")
        Dim lvs_Sql As String
        ' Only the value 99 reads 個税ＨＴTBL; any other value, including 11 and 12, reads 振込ＨＴTBL.
        If Val(vro_Syubetu) = 99 Then
            lvs_Sql = "SELECT 納期限 AS 日付, 合計件数 AS 件数, 合計金額 AS 金額 FROM 個税ＨＴTBL WHERE ファイル識別番号 = ?"
        Else
            lvs_Sql = "SELECT 取組日 AS 日付, データ合計件数 AS 件数, 合計金額 AS 金額 FROM 振込ＨＴTBL WHERE ファイル識別番号 = ?"
        End If
        Dim lvb_Ari As Boolean = False
        Using lo_Rd As System.Data.Common.DbDataReader = pffs_ParamCommand(vgo_DB, lvs_Sql, CLng(Val(vro_FileNo))).ExecuteReader()
            If lo_Rd.Read() Then
                ' A trailer exists only when a row is found and its date, count and amount are all
                ' non-Null; a missing row also counts as no trailer.
                lvb_Ari = Not (IsDBNull(lo_Rd("日付")) OrElse IsDBNull(lo_Rd("件数")) OrElse IsDBNull(lo_Rd("金額")))
            End If
        End Using
        If Not lvb_Ari AndAlso vrb_Msg Then pfss_ErrMsg(cms_MSG_TRAILER)
        TraceLog.DebugLog(vgs_UserID, "終了")
        Return lvb_Ari
    End Function

    '==============================================================================
    '   機能：旧形式（Crystal .rpt）の帳票印刷。帳票ファイルは同梱されないためエラーを表示する
    '==============================================================================
    Public Sub pfss_Print(ByVal vro_Form As Form, ByVal vrs_Report As String, ByVal vrs_Formula As String)
        TraceLog.ErrorLog(vgs_UserID, "帳票ファイルがありません：" & vrs_Report & " " & vrs_Formula)
        ' The report name and formula go only to the log; the user sees message 1109.
        MessageService.DispMsg(1109, "")
    End Sub

    '==============================================================================
    '   機能：送信済み（処理状態 4）のデータを再利用するかを確認する
    '==============================================================================
    Public Function pffs_ChkSairiyou() As Boolean
        ' Only the Yes answer returns True.
        Return MessageService.DispMsg(cms_MSG_SAIRIYOU, "") = vbYes
    End Function
#End Region

#Region " 入力チェック "
    '==============================================================================
    '   機能：数字だけか（全角数字も数字とする。空文字は True）
    '==============================================================================
    Public Function pffs_ChkOnlyNumber(ByVal vrs_Text As String) As Boolean
        ' Nothing is treated as "", so empty input passes. Example: "１２3" passes and "12a" fails.
        For Each lc As Char In If(vrs_Text, "")
            If Not ((lc >= "0"c AndAlso lc <= "9"c) OrElse (lc >= "０"c AndAlso lc <= "９"c)) Then Return False
        Next
        Return True
    End Function

    '==============================================================================
    '   機能：バイト幅 vri_Len に空白で揃える（"R"：右寄せ、それ以外：左寄せ）
    '==============================================================================
    Public Function pffs_SpaceIn(ByVal vrs_Text As String, ByVal vrs_LR As String, ByVal vri_Len As Integer) As String
        ' Width is counted in Shift_JIS bytes. Example: "あ" (2 bytes) with "R" and length 5 gives
        ' three spaces and then "あ". Text as wide as the length or wider is returned unchanged,
        ' not cut.
        Dim lvi_Pad As Integer = vri_Len - pffs_LenB(vrs_Text)
        If lvi_Pad <= 0 Then Return vrs_Text
        If UCase(vrs_LR) = "R" Then Return Space(lvi_Pad) & vrs_Text
        Return vrs_Text & Space(lvi_Pad)
    End Function

    '==============================================================================
    '   機能：キー入力で Shift_JIS のバイト数が vri_Max を超えるなら KeyAscii を 0 にする
    '         （全角 2 バイト、選択中の文字は置き換わるものとして数える）
    '==============================================================================
    Public Sub pfss_MaxLenChk(ByRef KeyAscii As Integer, ByVal vro_Text As Object, ByVal vri_Max As Integer)
        ' Control keys (codes 0 to 31) are never blocked, so Backspace still works at the limit.
        If KeyAscii < 32 AndAlso KeyAscii >= 0 Then Exit Sub
        If vri_Max <= 0 Then Exit Sub
        Dim lvs_Text As String = CStr(vro_Text.Text)
        ' Selected text is subtracted because typing replaces it.
        Dim lvi_Byte As Integer = pffs_LenB(lvs_Text) - pffs_LenB(CStr(vro_Text.SelectedText))
        ' Codes outside 0 to 255, such as the negative codes of double-byte keys, count as 2
        ' bytes. Example: with max 10 and 9 bytes present, "a" makes 10 and is allowed, while a
        ' full-width character makes 11 and is blocked.
        lvi_Byte += If(KeyAscii < 0 OrElse KeyAscii > 255, 2, 1)
        If lvi_Byte > vri_Max Then KeyAscii = 0
    End Sub

    '==============================================================================
    '   機能：通信暗証・送信暗証・承認暗証のチェック（半角数字 6 桁）
    '==============================================================================
    Public Function pffs_CheackTusin(ByVal vrs_Pass As String, ByVal vrb_Msg As Boolean) As Boolean
        Return pffs_CheckAnsyo(vrs_Pass, vrb_Msg)
    End Function

    Public Function pffs_CheackSosin(ByVal vrs_Pass As String, ByVal vrb_Msg As Boolean) As Boolean
        Return pffs_CheckAnsyo(vrs_Pass, vrb_Msg)
    End Function

    Public Function pffs_CheackShonin(ByVal vrs_Pass As String, ByVal vrb_Msg As Boolean) As Boolean
        Return pffs_CheckAnsyo(vrs_Pass, vrb_Msg)
    End Function

    Private Function pffs_CheckAnsyo(ByVal vrs_Pass As String, ByVal vrb_Msg As Boolean) As Boolean
        Dim lvi_Msg As Integer = 0
        ' Checked in order, and only the first failure's message is shown: empty gives 7078,
        ' full-width gives 7077, and a length other than 6 or a non-digit gives 7041.
        If If(vrs_Pass, "") = "" Then
            lvi_Msg = cms_MSG_NYUURYOKU
        ElseIf JString1.IsZenkaku(vrs_Pass) Then
            lvi_Msg = cms_MSG_HANKAKU
        ElseIf Len(vrs_Pass) <> cmi_ANSYO_LEN OrElse Not pffs_ChkOnlyNumber(vrs_Pass) Then
            lvi_Msg = cms_MSG_KEISIKI
        End If
        If lvi_Msg <> 0 AndAlso vrb_Msg Then pfss_ErrMsg(lvi_Msg)
        Return lvi_Msg = 0
    End Function

    'Shift_JIS のバイト数
    Friend Function pffs_LenB(ByVal vrs_Text As String) As Integer
        ' Code page 932 is Shift_JIS; Nothing counts as 0 bytes.
        Return Text.Encoding.GetEncoding(932).GetByteCount(If(vrs_Text, ""))
    End Function
#End Region

End Module
