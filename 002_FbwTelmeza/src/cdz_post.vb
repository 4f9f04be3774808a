Imports System.IO
Imports FTRLibrary.PCBank.FBWCommon.DB
'******************************************************************************
'   cdz_post : ファイルポスト（他の PC への転送・取込）と転送状態
'   種別 11：給与・賞与（振込ＨＴTBL／BX給賞ＨＴTBL）、99：個人地方税（個税ＨＴTBL／BX個税ＨＴTBL）
'******************************************************************************
Public Module cdz_post

    ''' <summary>
    ''' Set by pffs_OpenPostMDB; pffs_Post_Version_Check reads it, so call it only after an open
    ''' that returned True.
    ''' </summary>
    Public vgo_DB_BOX As Database           'ファイルポストＤＢ
    Public cgs_Post_ID As Object            '"0"：転送（送る側）、"1"：取込（受ける側）
    Public cgs_Post_Status As PostStatus    '転送状態
    ''' <summary>
    ''' pffs_Post_HTBL takes 転送日 and 宛先 from here, so fill them in before marking a file as sent.
    ''' </summary>
    Public cgs_Memo_Jyouhou As MemoInfo     '最後の転送のメモ（転送日・宛先・転送者・コメント）

    Private Const cms_MSG_POST_NASI As Integer = 7004       'ファイルポストが見つかりません
    Private Const cms_MSG_POST_VER As Integer = 7005        'ファイルポストの版が違います
    Private Const cms_MSG_DRIVE As Integer = 7006           'ドライブを選択してください
    Private Const cms_MSG_MEMO As Integer = 7064            '全角10文字、半角20文字まで
    ''' <summary>
    ''' 20 bytes allows 10 full-width or 20 half-width characters, as message 7064 tells the user.
    ''' </summary>
    Private Const cmi_MEMO_MAX As Integer = 20              'メモのバイト数上限

    '種別ごとのヘッダテーブル
    Private Function pffs_HTbl(ByVal vri_Kind As Integer) As String
        ' Every kind other than 99, e.g. 11 for salary and bonus, maps to 振込ＨＴTBL.
        Return If(vri_Kind = 99, "個税ＨＴTBL", "振込ＨＴTBL")
    End Function

    '==============================================================================
    '   機能：ファイルポストＤＢを開いて vgo_DB_BOX に置く
    '   戻値：False ＝ ＤＢがない／開けない（メッセージ表示済み）
    '==============================================================================
    Public Function pffs_OpenPostMDB(ByVal vri_Kind As Integer, ByVal vro_Path As Object) As Boolean
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始 " & CStr(vro_Path))
        Try
            ' A missing file is reported with the same message as a failed open, and no connection
            ' is created for it.
            If Not File.Exists(CStr(vro_Path)) Then
                TraceLog.ErrorLog(cdz_Common.vgs_UserID, "ファイルポストなし(" & CStr(cgs_Post_ID) & ")：" & CStr(vro_Path))
                cdz_Common.pfss_ErrMsg(cms_MSG_POST_NASI)
                Return False
            End If
            vgo_DB_BOX = New Database(cdz_Common.pffs_ConnStr(CStr(vro_Path)))
            Return True
        Catch ex As Exception
            TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            cdz_Common.pfss_ErrMsg(cms_MSG_POST_NASI)
            Return False
        Finally
            ' Finally logs the end on the success path and on both failure paths.
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        End Try
    End Function

    '==============================================================================
    '   機能：開いたファイルポストが種別のテーブル（BX給賞ＨＴTBL／BX個税ＨＴTBL）を持つ版か
    '==============================================================================
    Public Function pffs_Post_Version_Check(ByVal vri_Kind As Integer) As Boolean
        ' Kind 99 checks BX個税ＨＴTBL; every other kind checks BX給賞ＨＴTBL.
        Dim lvs_Tbl As String = If(vri_Kind = 99, "BX個税ＨＴTBL", "BX給賞ＨＴTBL")
        Try
            ' WHERE 0 = 1 fetches no rows, so the query fails only when the table is missing; that
            ' failure is what marks the post as the wrong version (message 7005).
            vgo_DB_BOX.Execute("SELECT * FROM " & lvs_Tbl & " WHERE 0 = 1").Close()
            Return True
        Catch ex As Exception
            TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            cdz_Common.pfss_ErrMsg(cms_MSG_POST_VER)
            Return False
        End Try
    End Function

    '==============================================================================
    '   機能：ヘッダの転送状態を更新する
    '         0（未転送）：内容が変わったので転送日時・宛先を消す
    '         1（転送済）：cgs_Memo_Jyouhou の転送日・宛先を書く
    '   戻値：False ＝ 更新エラー（メッセージ表示済み）
    '==============================================================================
    Public Function pffs_Post_HTBL(ByVal vri_Kind As Integer, ByVal vro_FileNo As Object, ByVal vri_Status As Integer) As Boolean
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        ' The parameters bind in order: status, transfer time, destination, file number.
        Dim lvs_Sql As String = "UPDATE " & pffs_HTbl(vri_Kind) & " SET 転送状態 = ?, 転送日時 = ?, 宛先 = ? WHERE ファイル識別番号 = ?"
        Try
            If vri_Status = PostStatus.SS_Send Then
                ' A 転送日 that IsDate rejects, e.g. "", is replaced by Now, so a sent file always
                ' gets a time.
                Dim lo_Date As Object = If(IsDate(cgs_Memo_Jyouhou.転送日), CDate(cgs_Memo_Jyouhou.転送日), Now)
                ' The header row is updated in the main database, not the post database. Val reads
                ' leading digits, so "123abc" gives 123 and non-numeric text gives 0.
                cdz_Common.pffs_ExecParam(cdz_Common.vgo_DB, lvs_Sql, vri_Status, lo_Date, cgs_Memo_Jyouhou.宛先, CLng(Val(vro_FileNo)))
            Else
                ' Any status other than SS_Send writes NULL into both 転送日時 and 宛先.
                cdz_Common.pffs_ExecParam(cdz_Common.vgo_DB, lvs_Sql, vri_Status, Nothing, Nothing, CLng(Val(vro_FileNo)))
            End If
            Return True
        Catch ex As Exception
            TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            ' Unlike the other functions here, the exception text is shown to the user together
            ' with the fixed message.
            MessageService.DispMsg("転送状態を更新できませんでした。" & vbCrLf & ex.Message, MsgBoxStyle.Critical)
            Return False
        Finally
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        End Try
    End Function

    '==============================================================================
    '   機能：コード表（CS処理状態 など）をファイルポストの接続から見えるようにする
    '         コード表ＤＢから行を読み、接続の一時テーブルに写す
    '==============================================================================
    Public Function pffs_CreateComQuery(ByVal vrs_ConstDB As String, ByVal vro_DB As Database, ByVal vrs_Table As String) As Boolean
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Dim lo_Const As Database = Nothing
        Try
            lo_Const = New Database(cdz_Common.pffs_ConnStr(vrs_ConstDB))
            Dim lo_Rs As Recordset = lo_Const.Execute("SELECT コード, 内容 FROM " & vrs_Table)
            ' Dropping first lets repeated calls rebuild the table, and a TEMP table exists only
            ' for vro_DB's connection, which is why rows are copied into it rather than queried
            ' across databases.
            vro_DB.ExecuteNonQuery("DROP TABLE IF EXISTS temp." & vrs_Table, True)
            ' The copy always has コード as INTEGER and 内容 as TEXT, whatever types the source table
            ' uses.
            vro_DB.ExecuteNonQuery("CREATE TEMP TABLE " & vrs_Table & " (コード INTEGER, 内容 TEXT)", True)
            Do Until lo_Rs.EOF
                ' One parameterised INSERT runs per source row, so the copy keeps the source's row
                ' count.
                cdz_Common.pffs_ExecParam(vro_DB, "INSERT INTO temp." & vrs_Table & " (コード, 内容) VALUES (?, ?)", lo_Rs.Fields("コード").Value, lo_Rs.Fields("内容").Value)
                lo_Rs.MoveNext()
            Loop
            lo_Rs.Close()
            Return True
        Catch ex As Exception
            TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            ' Any failure, including a missing source table, is reported with the version message
            ' 7005.
            cdz_Common.pfss_ErrMsg(cms_MSG_POST_VER)
            Return False
        Finally
            ' The code-table connection is closed on every path, including failures.
            If lo_Const IsNot Nothing Then lo_Const.Close()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        End Try
    End Function

#Region " 転送先ドライブ・メモ "
    '==============================================================================
    '   機能：ドライブ一覧の初期化（自分のファイルポストのドライブを選ぶ）
    '==============================================================================
    Public Sub pfss_Drive_Syoki(ByVal vro_Drive As Object)
        ' Takes the root of the local post path without its trailing backslash, e.g.
        ' "C:\Box\post.mdb" gives "C:"; a path with no root falls back to the separator "\".
        Dim lvs_Root As String = Path.GetPathRoot(cdz_Common.vgs_Box_LDBPath).TrimEnd("\"c)
        If lvs_Root = "" Then lvs_Root = Path.DirectorySeparatorChar
        ' The list is filled only when it is empty, each drive turning from e.g. "C:\" into "c:",
        ' so later calls only reselect.
        If vro_Drive.Items.Count = 0 Then
            For Each lvs_D As String In Directory.GetLogicalDrives()
                vro_Drive.Items.Add(lvs_D.TrimEnd("\"c).ToLower())
            Next
        End If
        For ix As Integer = 0 To vro_Drive.Items.Count - 1
            ' The match ignores case, so the root "C:" finds the list item "c:".
            If String.Equals(CStr(vro_Drive.Items(ix)), lvs_Root, StringComparison.OrdinalIgnoreCase) Then
                vro_Drive.SelectedIndex = ix
                Exit For
            End If
        Next
        ' vro_Drive is late-bound and must expose Items, SelectedIndex and Drive. If no item
        ' matched, Drive still gets the lowercased root.
        vro_Drive.Drive = If(vro_Drive.SelectedIndex >= 0, CStr(vro_Drive.Items(vro_Drive.SelectedIndex)), lvs_Root.ToLower())
    End Sub

    '==============================================================================
    '   機能：宛先の名前を含むドライブ（共有名・ラベル）があればそれを選ぶ
    '==============================================================================
    Public Sub pfss_Drive_Find(ByVal vro_Drive As Object, ByVal vrs_Atesaki As String)
        ' A blank destination leaves the current drive choice unchanged.
        If Trim(vrs_Atesaki) = "" Then Exit Sub
        For ix As Integer = 0 To vro_Drive.Items.Count - 1
            ' The first item that contains the trimmed destination, ignoring case, wins, e.g.
            ' "box" selects "\\srv\box".
            If CStr(vro_Drive.Items(ix)).IndexOf(Trim(vrs_Atesaki), StringComparison.OrdinalIgnoreCase) >= 0 Then
                vro_Drive.SelectedIndex = ix
                vro_Drive.Drive = CStr(vro_Drive.Items(ix))
                Exit Sub
            End If
        Next
    End Sub

    '==============================================================================
    '   機能：転送先ドライブが選ばれて使えるか
    '==============================================================================
    Public Function pffs_Drive_Check(ByVal vro_Drive As Object) As Boolean
        ' & "" turns a Nothing Drive into "", which then fails the check below.
        Dim lvs_Drive As String = Trim(CStr(vro_Drive.Drive & ""))
        ' Only the first two characters plus a separator are tested, e.g. "d:" checks "d:\"; an
        ' empty value or a missing folder shows message 7006.
        If lvs_Drive = "" OrElse Not Directory.Exists(Left(lvs_Drive, 2).TrimEnd(Path.DirectorySeparatorChar) & Path.DirectorySeparatorChar) Then
            cdz_Common.pfss_ErrMsg(cms_MSG_DRIVE)
            Return False
        End If
        Return True
    End Function

    '==============================================================================
    '   機能：メモ欄の入力チェック（Shift_JIS 20 バイトまで）
    '==============================================================================
    Public Function pffs_MemoCmbErrCheck(ByVal vrs_Memo As String) As Boolean
        ' With two bytes per full-width character, 10 full-width characters (20 bytes) pass and 11
        ' (22 bytes) fail.
        If cdz_Common.pffs_LenB(vrs_Memo) > cmi_MEMO_MAX Then
            cdz_Common.pfss_ErrMsg(cms_MSG_MEMO)
            Return False
        End If
        Return True
    End Function

    '==============================================================================
    '   機能：転送メモ履歴TBL（メインＤＢ）に使ったメモを残す（同じメモは更新日時だけ更新）
    '         メモ種類 0：宛先、1：転送者、2：コメント。空のメモは残さない
    '==============================================================================
    Public Sub pfss_Memo_Upd(ByVal vri_Kind As Integer, ByVal vrs_Memo As String, ByVal vro_Drive As Object)
        ' Empty or all-space memos are never stored.
        If Trim(vrs_Memo) = "" Then Exit Sub
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "メモ " & vri_Kind & "：" & vrs_Memo & "（" & CStr(vro_Drive.Drive & "") & "）")
        ' The row is inserted only when pffs_ExecParam reports 0 for the UPDATE, so a memo already
        ' stored for this kind just gets a new 更新日時 instead of a second row.
        If cdz_Common.pffs_ExecParam(cdz_Common.vgo_DB, "UPDATE 転送メモ履歴TBL SET 更新日時 = ? WHERE メモ種類 = ? AND メモ = ?", Now, vri_Kind, vrs_Memo) = 0 Then
            cdz_Common.pffs_ExecParam(cdz_Common.vgo_DB, "INSERT INTO 転送メモ履歴TBL (メモ種類, メモ, 更新日時) VALUES (?, ?, ?)", vri_Kind, vrs_Memo, Now)
        End If
    End Sub
#End Region

End Module
