' Runs an inquiry screen for local tax payments made by sole proprietors. The user picks a bank
' center, an own-side (当方) center code and an inquiry method, enters two PINs, and the form sends
' the request through FileSend. When the send returns zero, pnss_FileToDB opens the main database,
' empties two work tables and parses the received FRECEIVE file of fixed 122-character records
' inside one transaction. It routes each record by its first character to pnss_TransHD,
' pnss_TransDT or pnss_TransTR, and the ID from the header insert links the detail rows and keys
' the trailer update. Form fields carry state between steps: RirekiInfo builds the history entry,
' vmo_meisai_cnt counts details per header, and the hidden label olbl_wk_flg tells VisibleChanged
' whether to skip or reset the inputs when the form reappears.
Option Strict Off
Option Explicit On

Imports FTRLibrary
Imports FTRLibrary.PCBank.FBWCommon
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6


''' <summary>
''' The import helpers share the form-level record buffers and string builders below, reusing them
''' for every record, so only the last header and trailer read remain in them after the import loop.
''' </summary>
Friend Class FM_SIM06
    '******************************************************************************
    '*  タイトル        : 個人事業主納付 納付先一覧画面
    '*  プログラム名    : FM_SIM06.frm
    '*  作成日          : 2010/04/15
    '*
    '******************************************************************************
    Private vgs_ToKen As Integer                         '納付先センター数

    ''' <summary>
    ''' Only pnss_TargetDisp uses these two. It replaces the command with the one from ViewsCommand
    ''' and the recordset with that command's Execute result, and it closes the recordset before it
    ''' returns.
    ''' </summary>
    Private vmo_RS_Tusin As New DB.Recordset       '通信情報用
    Private vmo_Qd_Tusin As New DB.Command

    ''' <summary>
    ''' Set to 99 at the start of each button dispatch in ocmd_GamenStatus_Click and
    ''' ocsc_ToolButton_Click.
    ''' </summary>
    Private vmo_save_index As Integer
    ''' <summary>
    ''' Counts the data records read since the last trailer. pnss_FileToDB zeroes it before reading
    ''' and after each trailer, and pnss_TransTR writes it to 明細件数, so it must be incremented before
    ''' the trailer for its group is handled.
    ''' </summary>
    Private vmo_meisai_cnt As Integer
    ''' <summary>
    ''' An upper bound of 6 gives seven slots. Load fills slots 0 to 5 with the screen-status
    ''' buttons and enables 3 and 5 by permission flag.
    ''' </summary>
    Dim ocmd_GamenStatus(6) As Button
    ''' <summary>
    ''' An upper bound of 3 gives four slots. Load stores the two tool buttons in 0 and 1 and sets 2
    ''' to Nothing.
    ''' </summary>
    Dim ocsc_toolButton(3) As Button

    '終了処理判断フラグ
    Private vms_UnloadFlg As Boolean = False
    ''' <summary>
    ''' Stays False while Load builds the screen, so VisibleChanged ignores the visibility changes
    ''' Load causes itself. Load sets it to True only after making the form visible.
    ''' </summary>
    Private visibleEvent As Boolean     'Visibleイベント
    ''' <summary>
    ''' Filled in two places. pnss_Syokai sets the user, program, operation and result, and
    ''' pnss_FileToDB overwrites the date, count, value and OtherInfo from the imported file before
    ''' pnss_Syokai writes the entry.
    ''' </summary>
    Private RirekiInfo As PCBank.FBWCommon.RirekiLog.strRirekiInfo               '履歴用

    ''' <summary>
    ''' Holds the INSERT built by pnss_TransDT. It is rebuilt from an empty string for each data
    ''' record.
    ''' </summary>
    Private wk_Str As String                                '納付先一覧からの取り込み用

    ''' <summary>
    ''' Both builders are reused across records, so each use first removes the earlier content and
    ''' no statement carries text from the previous record.
    ''' </summary>
    Private sbIns As New System.Text.StringBuilder
    Private sbUpd As New System.Text.StringBuilder
    ''' <summary>
    ''' Taken from the connection opened in pnss_FileToDB and used by pnss_TransHD to read the new
    ''' header ID, so it is usable only while that connection is open.
    ''' </summary>
    Private cmd As System.Data.Common.DbCommand

    '個人事業主納付支払い結果受信ファイル（ヘッダーレコード）
    Private Structure FSENDHD
        ''' <summary>
        ''' The SizeConst widths match the lengths pnss_TransHD reads. Its reads, including the two
        ''' final one-character reads, add up to 1+2+1+10+3+6+4+40+50+3+1+1 = 122 characters per
        ''' header.
        ''' </summary>
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public データ区分() As Char        '1
        <VBFixedString(2), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)> Public 種別コード() As Char        '2-3
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public コード区分() As Char      '4
        <VBFixedString(10), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public 委託者コード() As Char      '5-14
        <VBFixedString(3), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=3)> Public 取引支店コード() As Char      '15-17
        <VBFixedString(6), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=6)> Public 納期限() As Char            '21-26
        <VBFixedString(4), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=4)> Public 納付月分() As Char        '27-30
        <VBFixedString(40), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=40)> Public 委託者名() As Char        '31-70
        <VBFixedString(50), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=50)> Public 住所() As Char          '71-120
        <VBFixedString(3), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=3)> Public ダミー() As Char        '121-123
        ''' <summary>
        ''' Only one character is declared here, but every reader reads two one-character values
        ''' into this field. The second replaces the first, so each record consumes two characters
        ''' after its 120 data characters.
        ''' </summary>
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 改行コード() As Char        '124-124
    End Structure

    '個人事業主納付支払い結果受信ファイル（データレコード）
    Private Structure FSENDDT
        ''' <summary>
        ''' Data record layout read by pnss_TransDT. Its counts are 5 wide and its amounts 9 wide,
        ''' while the trailer uses 7 and 11 for the totals over a group.
        ''' </summary>
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public データ区分() As Char        '1
        <VBFixedString(6), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=6)> Public 市町村コード() As Char        '2-7
        <VBFixedString(15), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=15)> Public 加入者名() As Char         '8-22
        <VBFixedString(15), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=15)> Public 指定番号() As Char         '23-37
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 異動() As Char        '38
        <VBFixedString(5), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=5)> Public 給与件数() As Char          '39-43
        <VBFixedString(9), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=9)> Public 給与金額() As Char          '44-52
        <VBFixedString(5), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=5)> Public 退職者件数() As Char        '53-57
        <VBFixedString(9), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=9)> Public 退職者金額() As Char        '58-66
        <VBFixedString(5), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=5)> Public 合計件数() As Char          '67-71
        <VBFixedString(9), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=9)> Public 合計金額() As Char          '72-80
        <VBFixedString(3), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=3)> Public 人員() As Char         '81-83
        <VBFixedString(10), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public 支払金額() As Char        '84-93
        <VBFixedString(9), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=9)> Public 市町村民税() As Char      '94-102
        <VBFixedString(9), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=9)> Public 都道府県民税() As Char    '103-111
        <VBFixedString(9), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=9)> Public ダミー() As Char        '112-120
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 改行コード() As Char      '121-121
    End Structure

    ''' <summary>
    ''' Trailer layout holding the totals for the preceding data records. pnss_TransTR writes these
    ''' totals onto the header row with the same ID.
    ''' </summary>
    Private Structure FSENDTR
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public データ区分() As Char        '1
        <VBFixedString(7), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=7)> Public 給与合計件数() As Char      '2-8
        <VBFixedString(11), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=11)> Public 給与合計金額() As Char        '9-19
        <VBFixedString(7), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=7)> Public 退職合計件数() As Char        '20-26
        <VBFixedString(11), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=11)> Public 退職合計金額() As Char        '27-37
        <VBFixedString(7), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=7)> Public 合計件数() As Char        '38-44
        <VBFixedString(11), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=11)> Public 合計金額() As Char        '45-55
        <VBFixedString(65), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=65)> Public ダミー() As Char        '56-120
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 改行コード() As Char        '121-121
    End Structure

    ''' <summary>
    ''' Each record of a kind overwrites its buffer. After the import loop, vmu_FSENDHD and
    ''' vmu_FSENDTR hold the last header and last trailer read, and pnss_FileToDB relies on this for
    ''' the history entry.
    ''' </summary>
    Dim vmu_FSENDHD As FSENDHD
    Dim vmu_FSENDDT As FSENDDT
    Dim vmu_FSENDTR As FSENDTR

    Dim vmu_F020 As cdz_Common.F020

    '******************************************************************************
    '*  処理概要     : 当方センター確認コードリスト作成
    '*  関数名       : pnss_Kouza_RD
    '*  返り値       : 
    '*  機能説明     : 当方センター確認コードリスト作成
    '*  備考         : 
    '******************************************************************************
    Private Sub pnss_Kouza_RD()                                           '銀行センター確認コードリストセット
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Dim wk_sql As String
        Dim rs_rec As New DB.Recordset

        ' Lists the own-side center codes in 口座名義TBL for the bank center code shown in
        ' olbl_GinCenter. Replace doubles any single quote so the literal stays closed, and the
        ' GROUP BY on both columns gives one row per distinct own-side code.
        wk_sql = " SElECT  DISTINCTROW "
        wk_sql = wk_sql & " 当方センター確認コード"               '当方センター確認コード
        wk_sql = wk_sql & " from 口座名義TBL"
        wk_sql = wk_sql & " where 銀行センター確認コード = '" & Replace(olbl_GinCenter.Text, "'", "''") & "'"
        wk_sql = wk_sql & " GROUP BY 銀行センター確認コード, 当方センター確認コード"

        rs_rec = cdz_Common.vgo_DB.Execute(wk_sql)

        ' The count is reset and the combo box cleared before reading. A bank center with no rows
        ' therefore leaves an empty list and a count of zero rather than stale entries.
        vgs_ToKen = 0
        ocbo_TouCenter.Items.Clear()    '納付先/支払者センターに表示されているデータ削除
        If rs_rec.EOF = True Then
            vgs_ToKen = 0
        Else

            ' Codes that are blank or all spaces are skipped, and vgs_ToKen counts only the codes
            ' actually added. For rows "A01", "  " and "B02", the list gets two items and
            ' vgs_ToKen becomes 2.
            Do Until rs_rec.EOF = True
                '-----21/06/03_S-----
                If Trim(CStr(rs_rec.Fields("当方センター確認コード").Value)) & "" = "" Then
                    '-----21/06/03_E-----
                    '無視する（ブランクデータは表示しない）
                Else
                    '納付先/支払者センターに「当方センター確認コード」追加
                    ocbo_TouCenter.Items.Add(CStr(rs_rec.Fields("当方センター確認コード").Value))
                    vgs_ToKen = vgs_ToKen + 1
                End If
                rs_rec.MoveNext()
            Loop
        End If
        ' The recordset is closed on both the empty and the non-empty path.
        rs_rec.Close()
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '******************************************************************************
    '*  処理概要     : 取込んだTRデータ処理
    '*  関数名       : pnss_TransTR
    '*  引数         : 
    '*  返り値       : 
    '*  機能説明     : 
    '*  備考         : 
    '******************************************************************************
    Private Sub pnss_TransTR(ByRef vas_FileNo As Integer, ByRef vas_HDNumber As Integer)
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim RS_JOB As New DB.Recordset

        ' pnss_FileToDB seeks back one character before calling, so reading starts at the record
        ' type. The widths 1, 7, 11, 7, 11, 7, 11 and 65 plus two single characters add up to 122,
        ' which leaves the file at the start of the next record.
        vmu_FSENDTR.データ区分 = InputString(vas_FileNo, 1)                            '1
        vmu_FSENDTR.給与合計件数 = InputString(vas_FileNo, 7)                                  '2-8
        vmu_FSENDTR.給与合計金額 = InputString(vas_FileNo, 11)                                  '9-19
        vmu_FSENDTR.退職合計件数 = InputString(vas_FileNo, 7)                                  '20-26
        vmu_FSENDTR.退職合計金額 = InputString(vas_FileNo, 11)                          '27-37
        vmu_FSENDTR.合計件数 = InputString(vas_FileNo, 7)                                  '38-44
        vmu_FSENDTR.合計金額 = InputString(vas_FileNo, 11)                                  '45-55
        vmu_FSENDTR.ダミー = InputString(vas_FileNo, 65)                                   '56-120
        vmu_FSENDTR.改行コード = InputString(vas_FileNo, 1)                                '121-121
        vmu_FSENDTR.改行コード = InputString(vas_FileNo, 1)                                '122-122

        '合計金額登録
        If sbUpd.Length > 0 Then
            sbUpd.Remove(0, sbUpd.Length)
        End If
        sbUpd.Append("UPDATE Ｗ個税ＨＴTBL ")
        ' Val turns the zero-padded digits into numbers, so "00000012345" becomes 12345 and an
        ' all-blank field becomes 0. Val stops at the first character that cannot be part of a
        ' number.
        sbUpd.Append(" SET 給与合計件数=" & Val(New String(vmu_FSENDTR.給与合計件数)))                          '給与合計件数
        sbUpd.Append(" ,   給与合計金額=" & Val(New String(vmu_FSENDTR.給与合計金額)))                          '給与合計金額
        sbUpd.Append(" ,   退職合計件数=" & Val(New String(vmu_FSENDTR.退職合計件数)))                          '退職合計件数
        sbUpd.Append(" ,   退職合計金額=" & Val(New String(vmu_FSENDTR.退職合計金額)))                      '退職合計金額
        sbUpd.Append(" ,   データ合計件数=" & Val(New String(vmu_FSENDTR.合計件数)))                          '合計件数
        sbUpd.Append(" ,   合計金額=" & Val(New String(vmu_FSENDTR.合計金額)))                          '合計金額

        ' 明細件数 stores the number of data records actually read since the previous trailer, not the
        ' trailer's own count field, so the two can be compared after the import.
        sbUpd.Append(" ,   明細件数=" & vmo_meisai_cnt)                          '明細件数

        ' pnss_TransHD inserted this header row with zeros in these columns. This UPDATE, keyed on
        ' that row's ID, fills them in, so a trailer must follow its own header for the totals to
        ' land on the right row.
        sbUpd.Append(" WHERE ID=" & vas_HDNumber)
        cdz_Common.vgo_MainDB.ExecuteNonQuery(sbUpd.ToString, True)
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    '******************************************************************************
    '*  処理概要     : 通信情報の表示処理
    '*  関数名       : pnss_TargetDisp
    '*  返り値       : 
    '*  機能説明     : 　通信情報のRecordsetが取得できた場合はラベルに通信情報の表示を  
    '*                 行い、取得できなかった場合はラベルのクリアを行う
    '*  備考         : 通信先マスターのチェックのため
    '*                 通信先マスターのレコードが見つからない場合は、b_recordcountは0
    '******************************************************************************
    Private Sub pnss_TargetDisp()
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Dim vlw_Center As Integer

        ' The first entry in ocbo_Center maps to parameter 1. Every other selection, including no
        ' selection (-1), maps to 2.
        If ocbo_Center.SelectedIndex = 0 Then
            vlw_Center = 1
        Else
            vlw_Center = 2
        End If

        '通信情報の検索
        vmo_Qd_Tusin = cdz_Common.vgo_DB.ViewsCommand("Q_SIM5_S通信情報")
        vmo_Qd_Tusin.Parameters("PARA1") = CStr(vlw_Center)

        vmo_RS_Tusin = vmo_Qd_Tusin.Execute()

        ' With no row, both labels are cleared. Otherwise only the first row is read, and & ""
        ' turns a null field into an empty string before CStr.
        If vmo_RS_Tusin.EOF = True Then
            olbl_GinCenter.Text = ""                    '銀行センター確認コード
            olbl_Call.Text = ""                         'コール先
        Else
            olbl_GinCenter.Text = CStr(vmo_RS_Tusin.Fields("銀行センター確認コード").Value & "")       '銀行センター確認コード
            olbl_Call.Text = CStr(vmo_RS_Tusin.Fields("使用電話番号").Value & "")                  'コール先
        End If

        vmo_RS_Tusin.Close()
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '******************************************************************************
    '*  処理概要     : FileReceiveから読込んだファイルをDBに登録
    '*  関数名       : pnss_FileToDB
    '*  引数         : 
    '*  返り値       : 
    '*  機能説明     : 
    '*  備考         :     
    '******************************************************************************
    Private Function pnss_FileToDB() As Boolean
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Dim vlw_FileNo As Integer
        Dim vlw_ID As Integer
        Dim vlr_Type As Byte
        Dim vlw_Sql As String
        Dim vli_MeisaiCnt As Integer = 0 '20121010_1

        ' Any runtime error sends control to ErrorHandle, which rolls back the transaction and
        ' returns False. This includes a failed file open, a due date CDate cannot parse, or a
        ' type character that is not a digit.
        On Error GoTo ErrorHandle

        '接続文字列の作成
        cdz_Common.connStr = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & cdz_Common.vgs_MainDBName & ";Jet OLEDB:Database Password=<DB_PASSWORD>;"
        'データベース接続
        '----31/08/09
        vgo_MainDB = New DB.Database(cdz_Common.connStr)
        ' cmd must come from this same connection, because pnss_TransHD reads @@IDENTITY through
        ' it and that value is tracked per connection.
        cmd = vgo_MainDB.Command
        ' One transaction covers the two deletes and every insert and update of the import, so a
        ' failure anywhere leaves the work tables as they were before this run.
        vgo_MainDB.BeginTrans()

        'ワークテーブルに書かれている内容をデリート
        vlw_Sql = "delete * from Ｗ個税ＨＴTBL"
        ' Both work tables are emptied first, so after a successful import they hold only the rows
        ' from the file just received.
        vgo_MainDB.ExecuteNonQuery(vlw_Sql, True)

        vlw_Sql = "delete * from Ｗ個税ＤTBL"
        vgo_MainDB.ExecuteNonQuery(vlw_Sql, True)

        ' FreeFile supplies an unused file number. vmo_meisai_cnt is zeroed so that the first
        ' header group's detail count starts from zero.
        vlw_FileNo = FreeFile()
        vmo_meisai_cnt = 0
        FileOpen(vlw_FileNo, vgs_Path & "FRECEIVE", OpenMode.Input, OpenAccess.Default, OpenShare.Default, 200)

        ' Each pass looks at one record type and dispatches on it. Each handler consumes a full
        ' 122-character record, so the next pass starts at the next record's type character.
        Do Until EOF(vlw_FileNo)
            'ファイルからデータを取得
            vlr_Type = InputString(vlw_FileNo, 1)
            ' After the type character is read, Seek moves back one position so each handler reads
            ' its record from the type field onward. Without this step, every field would be
            ' shifted by one character.
            Seek(vlw_FileNo, Seek(vlw_FileNo) - 1)

            ' Because Option Strict is Off, the one-character string is converted to Byte and the
            ' cases compare as numbers. A character that is not a digit fails that conversion and
            ' ends in ErrorHandle.
            Select Case vlr_Type
                Case "1" 'ヘッダー
                    ' The header insert returns the new row's ID, which stays in vlw_ID for the
                    ' data records and the trailer that follow. vli_MeisaiCnt counts headers, not
                    ' details.
                    vlw_ID = pnss_TransHD(vlw_FileNo)
                    vli_MeisaiCnt = vli_MeisaiCnt + 1

                Case "2" '振込先データ
                    ' Each data record increments the per-group detail count and is inserted under
                    ' the current header ID. Data records that appear before any header would
                    ' carry vlw_ID's initial value of 0.
                    vmo_meisai_cnt = vmo_meisai_cnt + 1
                    pnss_TransDT(vlw_FileNo, vlw_ID)

                Case "8" 'トレーラー
                    ' The trailer fills in the current header's totals, and then the detail
                    ' counter is reset. For 3 details and a trailer followed by 2 details and a
                    ' trailer, 明細件数 is stored as 3 on the first header and 2 on the second.
                    pnss_TransTR(vlw_FileNo, vlw_ID)
                    vmo_meisai_cnt = 0

                Case "9" 'エンド
                    ' A type 9 record ends the loop even if characters remain. Reaching end of
                    ' file without one also ends it.
                    Exit Do

                Case Else
            End Select
        Loop

        ' When the number of headers is not one, the history records only the number of inquiries.
        ' When there is one header, it records that header's due date and entrustor code.
        If vli_MeisaiCnt <> 1 Then
            ' Three headers give "3件照会", and an empty file gives "0件照会". In these cases the date,
            ' count and value keep the values pnss_Syokai set.
            RirekiInfo.OtherInfo = CStr(vli_MeisaiCnt) & "件照会"
        Else

            '履歴ログ用に全件データ取得処理/////////////////////////////////
            RirekiInfo.FurikomiDate = CDate(Strings.Left(New String(vmu_FSENDHD.納期限), 2) & "/" & Mid(New String(vmu_FSENDHD.納期限), 3, 2) & "/" & Strings.Right(New String(vmu_FSENDHD.納期限), 2))    '納期限
            ' Count and amount come from the trailer totals.
            RirekiInfo.TotalCount = CInt(Val(New String(vmu_FSENDTR.合計件数)))                           '件数
            ' In the single-header case, the count and amount come from the last trailer read,
            ' which is that group's trailer. For example, "00000150000" gives 150000 after Val and
            ' CDec.
            RirekiInfo.TotalValue = CDec(Val(New String(vmu_FSENDTR.合計金額)))                           '金額
            ' OtherInfo holds the full 10-character entrustor code from the header, without
            ' trimming.
            RirekiInfo.OtherInfo = New String(vmu_FSENDHD.委託者コード)                             '委託者コード
        End If

        '----31/08/09
        vgo_MainDB.CommitTrans()
        ' The commit comes before the file is closed. Dispose releases the connection, so cmd
        ' cannot be used after this point.
        vgo_MainDB.Dispose()

        FileClose(vlw_FileNo)

        'END処理
        pnss_FileToDB = True
        Exit Function

' The rollback undoes the deletes and any rows already inserted. The error is then logged and
' shown to the user, the file number is closed, and False is returned so pnss_Syokai records
' result 9.
ErrorHandle:
        '----31/08/09
        If Not IsNothing(vgo_MainDB) Then
            vgo_MainDB.RollbackTrans()
            vgo_MainDB.Dispose()
        End If

        Call PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)

        MsgBox(ErrorToString(), MsgBoxStyle.Exclamation, "個人地方税納付 - サンプルパソコンバンクサービス（国内版）")
        FileClose(vlw_FileNo)
        pnss_FileToDB = False
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Function

    '******************************************************************************
    '*  処理概要     : 納付先一覧の照会処理
    '*  関数名       : pnss_Syokai
    '*  返り値       : 
    '*  機能説明     : 　
    '*  備考         : 
    '******************************************************************************
    Private Function pnss_Syokai() As Boolean
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Dim EventArgs As FileSend.Send_Global
        Dim vlw_RTNCD As Integer

        '履歴用パラメーターセット
        RirekiInfo.UseDateTime = Now
        RirekiInfo.UserID = cdz_Common.vgs_UserID              '社員コード
        RirekiInfo.ProgramID = "FM_SIM06"           'プログラム名
        RirekiInfo.OperateID = "110"             '処理コード

        RirekiInfo.FurikomiDate = #12:00:00 AM#     '振込指定日
        RirekiInfo.TotalCount = 0                   '件数
        RirekiInfo.TotalValue = 0                   '金額

        'FBに送信
        pnss_Syokai = False
        '照会先センターの入力チェック
        If ocbo_Center.SelectedIndex = -1 Then
            Call cdz_Common.pfss_ErrMsg(7249)
            ocbo_Center.Select()
            Exit Function
        End If

        '通信先センターの入力チェック
        If ocbo_TouCenter.SelectedIndex = -1 Then
            Call cdz_Common.pfss_ErrMsg(7129)
            ocbo_TouCenter.Select()
            Exit Function
        End If

        '通信パスチェック
        If Not cdz_Common.pffs_CheackTusin(otxt_TsuushinPass.Text, True) Then
            otxt_TsuushinPass.Select()
            PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

        '送信パスチェック
        If Not cdz_Common.pffs_CheackSosin(otxt_SoushinPass.Text, True) Then
            otxt_SoushinPass.Select()
            PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

        '合計のみの場合
        If ocbo_How.SelectedIndex = 0 Then
            EventArgs.ServiceNum = 253                                                          '02-0253
            EventArgs.SendProc = 2                                                              '02-0254
            '全明細の場合
        Else
            EventArgs.ServiceNum = 252
            EventArgs.SendProc = 1
        End If

        ' The bank center code comes from the label filled when a center was selected, and the
        ' own-side code comes from the combo box text.
        EventArgs.CenterCode1 = olbl_GinCenter.Text         '00-0102送信元センター番号(銀行)
        EventArgs.CenterCode2 = ocbo_TouCenter.Text        '00-0102送信元センター番号(当方)

        EventArgs.PassWord1 = otxt_TsuushinPass.Text                    '00-0107暗証番号(通信用)
        EventArgs.PassWord2 = otxt_SoushinPass.Text                     '00-0108暗証番号(送信用)

        EventArgs.CycleCode = "01"                          '00-0101サイクル番号
        EventArgs.ItakuCode = ""                            '00-0103委託者コード

        'FileSendの呼び出し
        vlw_RTNCD = FileSend.pffs_FileSend(Me, EventArgs)
        Me.Activate()

        ' A non-zero result sets olbl_wk_flg to "1", so the next VisibleChanged leaves the inputs
        ' in place. A result of 1 returns without any history entry, while other non-zero values
        ' record result 9.
        If vlw_RTNCD Then
            'FileReceive呼出し
            olbl_wk_flg.Text = "1"
            ocbo_Center.Focus()
            If vlw_RTNCD = 1 Then
                PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Function
            Else
                '当日履歴ログ
                RirekiInfo.ResultID = "9"
                PCBank.FBWCommon.RirekiLog.pfss_RirekiJoho(RirekiInfo)
                Exit Function
            End If
        Else
            'ファイル取込み
            If Not pnss_FileToDB() Then
                olbl_wk_flg.Text = "1"
                RirekiInfo.UseDateTime = Now                                      '処理日時
                RirekiInfo.ResultID = "9"
                PCBank.FBWCommon.RirekiLog.pfss_RirekiJoho(RirekiInfo)
            Else
                pnss_Syokai = True
                RirekiInfo.UseDateTime = Now                  '処理日時
                RirekiInfo.ResultID = "0"                       '処理結果
                PCBank.FBWCommon.RirekiLog.pfss_RirekiJoho(RirekiInfo)       '履歴ファイルに出力
                PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            End If
        End If

    End Function

    '******************************************************************************
    '*  処理概要      : 取込んだHDデータ処理
    '*  関数名        ： pnss_TransHD
    '*  引数          ： vas_FileNo   INTEGER ファイル番号
    '*  返り値        ： なし
    '*  機能説明     　: FileReceiveから取込んだデータ（HDレコード）を仮想DBに書込む
    '*  備考          :     
    '******************************************************************************
    Private Function pnss_TransHD(ByRef vas_FileNo As Integer) As Integer
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Dim rtn As Integer
        Dim RS_JOB As New DB.Recordset

        ' The header fields are read in file order. Their widths plus the two final
        ' single-character reads total 122, so the file ends at the start of the next record.
        vmu_FSENDHD.データ区分 = InputString(vas_FileNo, 1)
        vmu_FSENDHD.種別コード = InputString(vas_FileNo, 2)
        vmu_FSENDHD.コード区分 = InputString(vas_FileNo, 1)
        vmu_FSENDHD.委託者コード = InputString(vas_FileNo, 10)
        vmu_FSENDHD.取引支店コード = InputString(vas_FileNo, 3)
        vmu_FSENDHD.納期限 = InputString(vas_FileNo, 6)
        vmu_FSENDHD.納付月分 = InputString(vas_FileNo, 4)
        vmu_FSENDHD.委託者名 = InputString(vas_FileNo, 40)
        vmu_FSENDHD.住所 = InputString(vas_FileNo, 50)
        vmu_FSENDHD.ダミー = InputString(vas_FileNo, 3)
        vmu_FSENDHD.改行コード = InputString(vas_FileNo, 1)
        vmu_FSENDHD.改行コード = InputString(vas_FileNo, 1)

        If sbIns.Length > 0 Then
            sbIns.Remove(0, sbIns.Length)
        End If
        ' The header is inserted with its trailer columns preset: データ区分８ is 8, and the six totals
        ' and 明細件数 are 0. pnss_TransTR overwrites these once the group's trailer is read.
        sbIns.Append("INSERT INTO Ｗ個税ＨＴTBL(")
        sbIns.Append(" データ区分１")               '１（全銀の'1'に相当）
        sbIns.Append(",種別コード")                '2-3
        sbIns.Append(",ＣＤ区分")                  '4
        sbIns.Append(",委託者コード")              '5-14
        sbIns.Append(",取引支店コード")            '15-17
        sbIns.Append(",納期限")                    '21-26
        sbIns.Append(",納付月分")                  '27-30
        sbIns.Append(",委託者名カナ")              '31-70
        sbIns.Append(",住所")                      '71-120
        sbIns.Append(",データ区分８")
        sbIns.Append(",給与合計件数")                  '2-8
        sbIns.Append(",給与合計金額")                  '9-19
        sbIns.Append(",退職合計件数")                  '20-26
        sbIns.Append(",退職合計金額")          '27-37
        sbIns.Append(",データ合計件数")                  '38-44
        sbIns.Append(",合計金額")                  '45-55
        sbIns.Append(",明細件数")
        sbIns.Append(") VALUES(")
        sbIns.Append(" 1")
        ' 種別コード and コード区分 are stored as numbers through Val, so a leading zero is not kept.
        sbIns.Append("," & Val(New String(vmu_FSENDHD.種別コード)))
        sbIns.Append("," & Val(New String(vmu_FSENDHD.コード区分)))
        sbIns.Append(",""" & SqlRC0(New String(vmu_FSENDHD.委託者コード)) & """")
        ' The branch code goes through Val before quoting, so leading zeros are dropped: "012" is
        ' stored as "12".
        sbIns.Append(",""" & SqlRC0(Val(New String(vmu_FSENDHD.取引支店コード))) & """")
        sbIns.Append(",""" & SqlRC0(New String(vmu_FSENDHD.納期限)) & """")
        sbIns.Append(",""" & SqlRC0(New String(vmu_FSENDHD.納付月分)) & """")
        ' A blank name or address is stored as a single space rather than an empty string.
        ' Otherwise the trimmed text is stored.
        sbIns.Append(",""" & IIf(Trim(New String(vmu_FSENDHD.委託者名)) = "", " ", SqlRC0(Trim(New String(vmu_FSENDHD.委託者名)))) & """")
        sbIns.Append(",""" & IIf(Trim(New String(vmu_FSENDHD.住所)) = "", " ", SqlRC0(Trim(New String(vmu_FSENDHD.住所)))) & """")
        sbIns.Append(",8")
        sbIns.Append(",0")
        sbIns.Append(",0")
        sbIns.Append(",0")
        sbIns.Append(",0")
        sbIns.Append(",0")
        sbIns.Append(",0")
        sbIns.Append(",0")
        sbIns.Append(")")

        cdz_Common.vgo_MainDB.ExecuteNonQuery(sbIns.ToString, True)
        ' SELECT @@IDENTITY returns the last autonumber generated on this connection, which here
        ' is the header row just inserted. Any other insert run in between would make it return
        ' that row's ID instead.
        cmd.CommandText = "SELECT @@IDENTITY As ID"

        Dim rs_reader As System.Data.Common.DbDataReader
        rs_reader = cmd.ExecuteReader
        rs_reader.Read()

        ' The ID is read through ToString and CInt. The reader is closed before returning so cmd
        ' can run again for the next header.
        rtn = CInt(rs_reader.Item("ID").ToString)
        rs_reader.Close()

        pnss_TransHD = rtn
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Function

    '******************************************************************************
    '*  処理概要      : 取込んだDTデータ処理
    '*  関数名        ： pnss_TransDT
    '*  引数          ： vas_FileNo   INTEGER ファイル番号
    '*  返り値        ： なし
    '*  機能説明     　: FileReceiveから取込んだデータ（DTレコード）を個税ＤTBLに書込む
    '*  備考          :     
    '******************************************************************************
    Private Sub pnss_TransDT(ByRef vas_FileNo As Integer, ByRef vas_HDNumber As Integer)

        ' The data record is read field by field. Its widths, including the two final single
        ' reads, total 122, and ダミー and the line-end characters are read only to move the file
        ' forward.
        vmu_FSENDDT.データ区分 = InputString(vas_FileNo, 1)
        vmu_FSENDDT.市町村コード = InputString(vas_FileNo, 6)
        vmu_FSENDDT.加入者名 = InputString(vas_FileNo, 15)
        vmu_FSENDDT.指定番号 = InputString(vas_FileNo, 15)
        vmu_FSENDDT.異動 = InputString(vas_FileNo, 1)
        vmu_FSENDDT.給与件数 = InputString(vas_FileNo, 5)
        vmu_FSENDDT.給与金額 = InputString(vas_FileNo, 9)
        vmu_FSENDDT.退職者件数 = InputString(vas_FileNo, 5)
        vmu_FSENDDT.退職者金額 = InputString(vas_FileNo, 9)
        vmu_FSENDDT.合計件数 = InputString(vas_FileNo, 5)
        vmu_FSENDDT.合計金額 = InputString(vas_FileNo, 9)
        vmu_FSENDDT.人員 = InputString(vas_FileNo, 3)
        vmu_FSENDDT.支払金額 = InputString(vas_FileNo, 10)
        vmu_FSENDDT.市町村民税 = InputString(vas_FileNo, 9)
        vmu_FSENDDT.都道府県民税 = InputString(vas_FileNo, 9)
        vmu_FSENDDT.ダミー = InputString(vas_FileNo, 9)
        vmu_FSENDDT.改行コード = InputString(vas_FileNo, 1)
        vmu_FSENDDT.改行コード = InputString(vas_FileNo, 1)

        ' Each data row is written with DID set to the current header ID and データ区分２ fixed at 2,
        ' which ties the row to the header row created by pnss_TransHD.
        wk_Str = ""
        wk_Str = wk_Str & "INSERT INTO Ｗ個税ＤTBL ( "
        wk_Str = wk_Str & "市町村コード, "
        wk_Str = wk_Str & "市町村名, "
        wk_Str = wk_Str & "指定番号, "
        wk_Str = wk_Str & "給与所得者異動コード, "
        wk_Str = wk_Str & "給与件数, "
        wk_Str = wk_Str & "給与金額, "
        wk_Str = wk_Str & "退職者件数, "
        wk_Str = wk_Str & "退職者金額, "
        wk_Str = wk_Str & "合計件数, "                      '合計件数
        wk_Str = wk_Str & "合計金額, "
        wk_Str = wk_Str & "人員, "
        wk_Str = wk_Str & "支払金額, "
        wk_Str = wk_Str & "市町村民税, "
        wk_Str = wk_Str & "都道府県民税, "
        wk_Str = wk_Str & "DID, "
        wk_Str = wk_Str & "データ区分２ "
        wk_Str = wk_Str & ") VALUES ("
        '2012/09/03
        wk_Str = wk_Str & """" & cdz_Common.SqlRC0(Val(New String(vmu_FSENDDT.市町村コード))) & """" & ", "
        ' The 15-character 加入者名 field fills the 市町村名 column. It is stored as a single space when
        ' blank and trimmed otherwise.
        wk_Str = wk_Str & """" & IIf(Trim(New String(vmu_FSENDDT.加入者名)) = "", " ", SqlRC0(Trim(New String(vmu_FSENDDT.加入者名)))) & """" & ", "
        wk_Str = wk_Str & """" & cdz_Common.SqlRC0(New String(vmu_FSENDDT.指定番号)) & """" & ", "
        wk_Str = wk_Str & """" & cdz_Common.SqlRC0(New String(vmu_FSENDDT.異動)) & """" & ", "
        wk_Str = wk_Str & """" & cdz_Common.SqlRC0(Val(New String(vmu_FSENDDT.給与件数))) & """" & ", "
        wk_Str = wk_Str & """" & cdz_Common.SqlRC0(Val(New String(vmu_FSENDDT.給与金額))) & """" & ", "
        wk_Str = wk_Str & """" & cdz_Common.SqlRC0(Val(New String(vmu_FSENDDT.退職者件数))) & """" & ", "
        wk_Str = wk_Str & """" & cdz_Common.SqlRC0(Val(New String(vmu_FSENDDT.退職者金額))) & """" & ", "
        wk_Str = wk_Str & """" & cdz_Common.SqlRC0(Val(New String(vmu_FSENDDT.合計件数))) & """" & ", "
        wk_Str = wk_Str & """" & cdz_Common.SqlRC0(Val(New String(vmu_FSENDDT.合計金額))) & """" & ", "
        wk_Str = wk_Str & """" & cdz_Common.SqlRC0(Val(New String(vmu_FSENDDT.人員))) & """" & ", "
        wk_Str = wk_Str & """" & cdz_Common.SqlRC0(Val(New String(vmu_FSENDDT.支払金額))) & """" & ", "
        wk_Str = wk_Str & """" & cdz_Common.SqlRC0(Val(New String(vmu_FSENDDT.市町村民税))) & """" & ", "
        wk_Str = wk_Str & """" & cdz_Common.SqlRC0(Val(New String(vmu_FSENDDT.都道府県民税))) & """" & ", "
        wk_Str = wk_Str & """" & CStr(vas_HDNumber) & """" & ", "
        wk_Str = wk_Str & """" & CStr(2) & """" & ") "

        wk_Str = cdz_Common.SqlRC1(wk_Str)

        cdz_Common.vgo_MainDB.ExecuteNonQuery(wk_Str, True)

    End Sub


    '******************************************************************************
    '*  処理概要     : 照会先センターコンボボックス作成
    '*  関数名       : Form_Activate
    '*  返り値       : 
    '*  機能説明     : 
    '*  備考         : 
    '******************************************************************************
    Private Sub FM_SIM06_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ' Changes to hidden states are ignored, as are those raised while Load is still setting up
        ' the form.
        If Me.Visible = False OrElse visibleEvent = False Then
            PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        ' Flag "1" consumes one visibility change. It is reset to "0", and the inputs keep their
        ' values so the user can retry.
        If olbl_wk_flg.Text = "1" Then
            olbl_wk_flg.Text = "0"
            Exit Sub
        End If
        'センター名配列にセット
        pfss_SetObvatroCenterList2(ocbo_Center)


        '画面のロード時にFORMのFocusの設定
        If (FM_SIM06.ActiveForm IsNot Nothing AndAlso FM_SIM06.ActiveForm.Name = "FM_SIM06") OrElse olbl_wk_flg.Text = "2" Then
            otxt_TsuushinPass.Text = ""                 '通信暗証
            otxt_SoushinPass.Text = ""                  '送信暗証
            olbl_GinCenter.Text = ""                    '銀行センター確認コード
            ocbo_TouCenter.SelectedIndex = -1           '当方センター確認コード
            olbl_Call.Text = ""                         'コール先
            ocbo_How.SelectedIndex = 0
            vgs_houhou = 0                              '照会方法 初期化

            ocbo_Center.Focus()
            olbl_wk_flg.Text = "0"
        End If
    End Sub

    Private Sub FM_SIM06_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ' The form stays hidden while the controls are prepared. Me.Visible = True is set before
        ' visibleEvent = True, so the VisibleChanged raised by showing the form is skipped and the
        ' reset logic runs only on later changes.
        visibleEvent = False
        Me.Visible = False
        ' 画面表示ルーチン

        '定義ファイル関連（START）
        Call pfss_Magic(Me)

        '照会方法のコンボボックス作成									'조회방법 콤보박스 만들기
        ocbo_How.Items.Add("合計のみ")							'合計のみ						'합계만
        ocbo_How.Items.Add("全明細")							'全明細						'전명세
        ' Index 0 defaults the method to totals only. Setting it also raises
        ' ocbo_How_SelectedIndexChanged, which keeps vgs_houhou in step from then on.
        ocbo_How.SelectedIndex = 0
        vgs_houhou = 0								'照会方法 初期化					'조회방법 초기화

        '画面のイメージ化
        ocsc_toolButton(0) = ocsc_ToolButton_0
        ocsc_toolButton(1) = ocsc_ToolButton_1
        ocsc_toolButton(2) = Nothing

        ocmd_GamenStatus(0) = ocmd_GamenStatus_0              '出金先座情報
        ocmd_GamenStatus(1) = ocmd_GamenStatus_1              'コース明細
        ocmd_GamenStatus(2) = ocmd_GamenStatus_2              '確認
        ocmd_GamenStatus(3) = ocmd_GamenStatus_3              '送信
        ocmd_GamenStatus(4) = ocmd_GamenStatus_4              '照会
        ocmd_GamenStatus(5) = ocmd_GamenStatus_5              '合計報告

        'ボタンの使用制限												//버튼사용 제한
        '送信権限がある時
        If vgs_Sec_Soushin = "1" Then								'送信권한이 있을때
            ocmd_GamenStatus(3).Enabled = True							'송신
            '送信権限がない時
        Else
            ocmd_GamenStatus(3).Enabled = False						'송신권한이 없을때	
        End If

        '報告権限がある場合
        If vgs_Sec_Houkoku = "1" Then
            ocmd_GamenStatus(5).Enabled = True
            '報告権限がない場合
        Else
            ocmd_GamenStatus(5).Enabled = False
        End If

        Me.Visible = True
        visibleEvent = True
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '******************************************************************************
    '*  処理概要     : 画面、プロセスの終了処理
    '*  関数名       : Form_Unload
    '*  返り値       : 
    '*  機能説明     : 
    '*  備考         : 
    '******************************************************************************
    Private Sub FM_SIM06_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ' The cancel flag is copied, possibly set, and written back to the event arguments at the
        ' end.
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason

        ' A close started by the user while vms_UnloadFlg is False shows the unload message and
        ' cancels the close. Closes for other reasons, such as Application.Exit, pass through
        ' unchanged.
        If UnloadMode = System.Windows.Forms.CloseReason.UserClosing And vms_UnloadFlg = False Then
            Call cdz_Common.pfss_UnloadMSG()
            Cancel = True
        End If

        ' For user closes, pfss_UnloadForm runs whether or not the close was cancelled above.
        If UnloadMode = System.Windows.Forms.CloseReason.UserClosing Then
            cdz_Common.pfss_UnloadForm()
        End If

        eventArgs.Cancel = Cancel
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '/*----------------------------------------------------------------
    '機能：終了ボタン・コマンドボタン
    '引数：Index As Integer
    '戻値：無し
    '機能：終了のサブルーチンをコールする
    '-----------------------------------------------------------------*/
    Public Sub m_Exit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Exit.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        ' The menu item shares tool button 1's path, which calls Application.Exit.
        Call ocsc_ToolButton_Click(1)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '/*----------------------------------------------------------------
    '機能：開始ボタン・コマンドボタン
    '引数：Index As Integer
    '戻値：無し
    '機能：開始のサブルーチンをコールする
    '-----------------------------------------------------------------*/
    Public Sub m_Syokai_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Syokai.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        ' The start button and the whole form are disabled while the send and import run, so a
        ' second click cannot start another inquiry. Both are enabled again once the dispatch
        ' returns.
        ocsc_ToolButton_0.Enabled = False
        Me.Enabled = False
        Call ocsc_ToolButton_Click(0)
        Me.Enabled = True
        ocsc_ToolButton_0.Enabled = True
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '******************************************************************************
    '*  処理概要     : 照会先センターが選択されたときの処理
    '*  関数名       : ocbo_Center_SelectedIndexChanged
    '*  返り値       : 
    '*  機能説明     : 
    '*  備考         : 
    '******************************************************************************
    Private Sub ocbo_Center_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocbo_Center.SelectedIndexChanged
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Dim w_GinCode As String
        Dim w_CenterTelNo As String
        Dim w_UseTelNo As String

        If ocbo_Center.SelectedIndex = -1 Then
            olbl_GinCenter.Text = ""                    '銀行センター確認コード
            olbl_Call.Text = ""                         'コール先
            Exit Sub
        End If
        'センタ−情報リストに						'센터정보 리스트에
        Call pfss_GetObvatroCenterInfo(VB6.GetItemData(ocbo_Center, ocbo_Center.SelectedIndex), w_GinCode, w_CenterTelNo, w_UseTelNo)
        olbl_GinCenter.Text = w_GinCode                'センター確認コード
        olbl_Call.Text = w_CenterTelNo                         'コール先

        pfss_SetCompanyCodeList(ocbo_TouCenter, olbl_GinCenter.Text) '納付先一覧から	'납부처 일람에서
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '******************************************************************************
    '*  処理概要     : 照会方法が選択されたときの処理
    '*  関数名       : ocbo_How_SelectedIndexChanged
    '*  返り値       : 
    '*  機能説明     : 
    '*  備考         : 
    '******************************************************************************
    Private Sub ocbo_How_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocbo_How.SelectedIndexChanged
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ' vgs_houhou holds the index itself: 0 for totals only and 1 for full detail.
        vgs_houhou = ocbo_How.SelectedIndex

        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    '******************************************************************************
    '*  処理概要     : 出金口座情報ボタンが押されたときの処理
    '*  引数         : Eventsender As System.Object, ByVal eventargs As System.EventArgs) Handles ocmd_GamenStatus_0.Click
    '*  機能説明     : 
    '*  備考         : 
    '******************************************************************************
    Private Sub ocmd_GamenStatus_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_0.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        ' Each status button forwards its fixed index to ocmd_GamenStatus_Click.
        Call ocmd_GamenStatus_Click(0)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '******************************************************************************
    '*  処理概要     : コース明細ボタンが押されたときの処理
    '*  引数         : Eventsender As System.Object, ByVal eventargs As System.EventArgs) Handles ocmd_GamenStatus_1.Click
    '*  機能説明     : 
    '*  備考         : 
    '******************************************************************************
    Private Sub ocmd_GamenStatus_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_1.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call ocmd_GamenStatus_Click(1)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '******************************************************************************
    '*  処理概要     : 確認ボタンが押されたときの処理
    '*  引数         : Eventsender As System.Object, ByVal eventargs As System.EventArgs) Handles ocmd_GamenStatus_2.Click
    '*  機能説明     : 
    '*  備考         : 
    '******************************************************************************
    Private Sub ocmd_GamenStatus_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_2.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call ocmd_GamenStatus_Click(2)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '******************************************************************************
    '*  処理概要     : 送信ボタンが押されたときの処理
    '*  引数         : Eventsender As System.Object, ByVal eventargs As System.EventArgs) Handles ocmd_GamenStatus_3.Click
    '*  機能説明     : 
    '*  備考         : 
    '******************************************************************************
    Private Sub ocmd_GamenStatus_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_3.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call ocmd_GamenStatus_Click(3)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '******************************************************************************
    '*  処理概要     : 照会ボタンが押されたときの処理
    '*  引数         : Eventsender As System.Object, ByVal eventargs As System.EventArgs) Handles ocmd_GamenStatus_4.Click
    '*  機能説明     : 
    '*  備考         : 
    '******************************************************************************
    Private Sub ocmd_GamenStatus_4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_4.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call ocmd_GamenStatus_Click(4)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub


    Private Sub ocmd_GamenStatus_5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_5.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call ocmd_GamenStatus_Click(5)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '******************************************************************************
    '*  処理概要     : ギャンブルバーのボタンが押されたときの処理
    '*  関数名       : Private Sub ocmd_GamenStatus_Click(Index As Integer)
    '*  引数         : Index As Integer：押されたボタンの配列番号
    '*  返り値       : なし
    '*  機能説明     : なし
    '*  備考         :
    '******************************************************************************
    Private Sub ocmd_GamenStatus_Click(ByRef vms_Index As Integer)
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        '共通関数内で処理の中止判断を行うためにフラグを初期化

        vmo_save_index = 99

        '処理選択
        If vms_Index <> 4 Then
            Call pfss_Gamen_Status(Me, vms_Index)
        End If
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '******************************************************************************
    '*  処理概要     : 開始ボタンが押されたときの処理
    '*  関数名       : ocsc_toolButton_0_Click
    '*  返り値       : 
    '*  機能説明     : 
    '*  備考         : 
    '******************************************************************************
    Private Sub ocsc_toolButton_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_0.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        ' Disables the button and form the same way as m_Syokai_Click, and re-enables them after
        ' the dispatch returns.
        ocsc_ToolButton_0.Enabled = False
        Me.Enabled = False
        Call ocsc_ToolButton_Click(0)
        ocsc_ToolButton_0.Enabled = True
        Me.Enabled = True
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '******************************************************************************
    '*  処理概要     : 終了ボタンが押されたときの処理
    '*  関数名       : ocsc_toolButton_1_Click
    '*  返り値       : 
    '*  機能説明     : 
    '*  備考         : 
    '******************************************************************************
    Private Sub ocsc_toolButton_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_1.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(1)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '******************************************************************************
    '*  処理概要     : ギャンブルバーのボタンが押されたときの処理
    '*  関数名       : Private Sub ocsc_toolButton_Click(Index As Integer)
    '*  引数         : Index As Integer：押されたボタンの配列番号
    '*  返り値       : なし
    '*  機能説明     : なし
    '*  備考         : なし
    '******************************************************************************
    Private Sub ocsc_ToolButton_Click(ByRef vms_Index As Integer)
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        '共通関数内で処理の中止判断を行うためにフラグを初期化

        vmo_save_index = 99

        '処理選択
        Select Case vms_Index
            ' On a successful inquiry the form hides, sets vgs_SIM51 and flag "2", processes
            ' pending messages, then shows FM_SIM07. Flag "2" makes VisibleChanged clear the
            ' inputs when this form is shown again, and on failure the form stays as it is.
            Case 0
                If pnfs_preSyokai() Then
                    Me.Hide()
                    vgs_SIM51 = True
                    olbl_wk_flg.Text = "2"
                    Application.DoEvents()
                    Call FM_SIM07.Show()
                End If

            ' Application.Exit raises FormClosing with a reason other than UserClosing, so the
            ' unload message in FM_SIM06_FormClosing is not shown on this path.
            Case 1
                PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Application.Exit()
        End Select
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Private Function pnfs_preSyokai() As Boolean
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        ' The inquiry result is passed through unchanged. FRECEIVE is then deleted whether or not
        ' the inquiry succeeded, unless vgs_FReceiveFSendLeftFlag is set, and the existence check
        ' keeps Kill from raising an error when no file was received.
        pnfs_preSyokai = pnss_Syokai()
        Dim tmp_filename As String = vgs_Path & "FRECEIVE"

        If Not vgs_FReceiveFSendLeftFlag And System.IO.File.Exists(tmp_filename) Then
            Kill(tmp_filename)
        End If
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Function

    '******************************************************************************
    '*  処理概要     : 送信暗証にフォーカスがきたときに文字列を選択状態にする
    '*  引数         : Eventsender As System.Object, ByVal eventargs As System.EventArgs) Handles otxt_SoushinPass.Enter
    '*  機能説明     : 
    '*  備考         : 
    '******************************************************************************
    Private Sub otxt_SoushinPass_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_SoushinPass.Enter
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        ' Selecting six characters from the start means typing replaces the previous PIN instead
        ' of adding to it.
        otxt_SoushinPass.SelectionStart = 0
        otxt_SoushinPass.SelectionLength = 6
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '******************************************************************************
    '*  処理概要     : 通信暗証にフォーカスがきたときに文字列を選択状態にする
    '*  引数         : Eventsender As System.Object, ByVal eventargs As System.EventArgs) Handles otxt_TsuushinPass.Enter
    '*  機能説明     : 
    '*  備考         : 
    '******************************************************************************
    Private Sub otxt_TsuushinPass_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_TsuushinPass.Enter
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        ' Same selection as the sending PIN field, so a new communication PIN replaces the old one
        ' as it is typed.
        otxt_TsuushinPass.SelectionStart = 0
        otxt_TsuushinPass.SelectionLength = 6
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

End Class
