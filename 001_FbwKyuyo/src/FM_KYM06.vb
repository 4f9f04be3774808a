' Lets the user request payroll or bonus transfer detail data for a chosen transfer center, then
' loads the received file into local work tables before handing over to FM_KYM07. A query starts
' from the toolbar button or menu and goes through ocsc_ToolButton_Click and pnfs_preSyokai into
' pnss_Syokai. pnss_Syokai validates the inputs, picks a service number from the type and method
' combo boxes and calls FileSend.pffs_FileSend. On a normal return, pnss_FileToDB reads the
' FRECEIVE file in one transaction and sends type 1, 2 and 8 records to pnss_TransHD, pnss_TransDT
' and pnss_TransTR, which are linked by the header ID that pnss_TransHD returns. RirekiInfo is
' filled across these calls and written as a history entry with a result code. The visible-state
' flag, the otxt_CallStatus value and the permission flags decide when fields are cleared and
' which navigation buttons work.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Imports System.Text
Friend Class FM_KYM06
	Inherits PCBank.FBWCommon.BaseForm

    '=======================================================================
    '   概要      ：（FM_KYM06）振込明細内容照会画面(Form)
    '=======================================================================

    '----------------------------------------- 変数定義 --------------------------------------------------

    Private vmo_QD_Com As New FTRLibrary.PCBank.FBWCommon.DB.Command  '任意クエリパラメータオブジェクト
    ''' <summary>
    ''' Together with vmo_QD_Com above, holds the saved-query command and its recordset for
    ''' pnss_TargetDisp; both are replaced on every call, so the instances created here are never
    ''' the ones read.
    ''' </summary>
    Private vmo_RS_Com As New FTRLibrary.PCBank.FBWCommon.DB.Recordset    '任意クエリパラメータレコードセット
    ''' <summary>
    ''' Indexed references to the navigation buttons ocmd_GamenStatus_0 to _5, filled in
    ''' FM_KYM06_Load so the permission code can enable or disable them by number.
    ''' </summary>
    Private ocmd_GamenStatus(6) As System.Windows.Forms.Button         '経路選択ボタン配列用

    ''' <summary>
    ''' Number of non-blank own-center codes that pnss_Kouza_RD added to ocbo_TouCenter; 0 when its
    ''' query returns no rows.
    ''' </summary>
    Private vgs_ToKen As Integer
    ''' <summary>
    ''' False until FM_KYM06_Load finishes, so the VisibleChanged handler skips GridRequery while
    ''' the form is built and first shown.
    ''' </summary>
    Private visibleEvent As Boolean    '初期状態判定変数
    ''' <summary>
    ''' History record built up across pnss_Syokai, pnss_TransHD, pnss_TransTR and pnss_FileToDB,
    ''' then written by RirekiLog.pfss_RirekiJoho with ResultID 0 on success or 9 on failure.
    ''' </summary>
    Private RirekiInfo As PCBank.FBWCommon.RirekiLog.strRirekiInfo

    '送信電文の構造体定義
    Private Structure FSENDHD
        ''' <summary>
        ''' Header record layout: fixed-width character fields totalling 120 characters, then one
        ''' 改行コード character. pnss_TransHD reads the fields in this order with InputString calls of
        ''' the same widths, so a width change here must be matched there.
        ''' </summary>
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Dim データ区分() As Char
        <VBFixedString(2), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)> Dim 種別コード() As Char
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Dim コード区分() As Char
        <VBFixedString(10), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Dim 依頼人コード() As Char
        <VBFixedString(40), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=40)> Dim 依頼人名() As Char
        <VBFixedString(4), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=4)> Dim 取組日() As Char
        <VBFixedString(4), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=4)> Dim 仕向銀行コード() As Char
        <VBFixedString(15), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=15)> Dim 仕向銀行名() As Char
        <VBFixedString(3), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=3)> Dim 仕向支店コード() As Char
        <VBFixedString(15), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=15)> Dim 仕向支店名() As Char
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Dim 預金種目() As Char
        <VBFixedString(7), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=7)> Dim 口座番号() As Char
        <VBFixedString(17), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=17)> Dim ダミー() As Char
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Dim 改行コード() As Char
    End Structure

    ''' <summary>
    ''' Detail record layout, also 120 characters before 改行コード; pnss_TransDT reads it with matching
    ''' widths and maps it to one Ｗ給賞ＤTBL row.
    ''' </summary>
    Private Structure FSENDDT
        '明細部
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Dim データ区分() As Char
        <VBFixedString(4), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=4)> Dim 被仕向銀行コード() As Char
        <VBFixedString(15), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=15)> Dim 被仕向銀行名() As Char
        <VBFixedString(3), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=3)> Dim 被仕向支店コード() As Char
        <VBFixedString(15), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=15)> Dim 被仕向支店名() As Char
        <VBFixedString(4), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=4)> Dim 手形交換所番号() As Char
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Dim 預金種目() As Char
        <VBFixedString(7), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=7)> Dim 口座番号() As Char
        <VBFixedString(30), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=30)> Dim 預金者名() As Char
        <VBFixedString(10), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Dim 振込金額() As Char
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Dim 新規コード() As Char
        <VBFixedString(10), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Dim 社員コード() As Char
        <VBFixedString(10), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Dim 所属コード() As Char
        <VBFixedString(9), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=9)> Dim ダミー() As Char
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Dim 改行コード() As Char
    End Structure

    ''' <summary>
    ''' Trailer record layout: type, a 6-digit total count, a 12-digit total amount and 101 filler
    ''' characters, again 120 before 改行コード.
    ''' </summary>
    Private Structure FSENDTR
        '制御部
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Dim データ区分() As Char
        <VBFixedString(6), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=6)> Dim 合計件数() As Char
        <VBFixedString(12), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=12)> Dim 振込金額() As Char
        <VBFixedString(101), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=101)> Dim ダミー() As Char
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Dim 改行コード() As Char
    End Structure

    ''' <summary>
    ''' Working copies of the last header, detail and trailer read. Each reader assigns every field
    ''' of its structure before using it, so no value carries over from a previous record.
    ''' </summary>
    Private vmu_FSENDHD As FSENDHD
    Private vmu_FSENDDT As FSENDDT
    Private vmu_FSENDTR As FSENDTR
    Private vms_ToolButtonIndex As Integer

    '----------------------------------------- 各処理 ----------------------------------------------------
    '対象店参照情報取得
    Private Sub pnss_Kouza_RD()
        ' Fills ocbo_TouCenter with the own-center codes that 口座名義TBL holds for the bank center
        ' code shown in olbl_GinCenter, and counts them in vgs_ToKen.
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        'パラメータクエリー生成
        Dim vls_SQL As String
        Dim vlo_RS As New FTRLibrary.PCBank.FBWCommon.DB.Recordset   '任意クエリパラメータレコードセット
        vls_SQL = " select  DISTINCTROW "                                                               'SQL文作成
        vls_SQL = vls_SQL + " 当方センター確認コード"
        vls_SQL = vls_SQL & " from 口座名義TBL"
        ' Single quotes in the label text are doubled so the value stays inside one SQL string
        ' literal.
        vls_SQL = vls_SQL + " where 銀行センター確認コード = '" + Replace(olbl_GinCenter.Text, "'", "''") & "'"
        ' Grouping on both code columns, together with DISTINCTROW, returns each own-center code
        ' once for this bank center.
        vls_SQL = vls_SQL & " GROUP BY 銀行センター確認コード, 当方センター確認コード"
        vlo_RS = cdz_Common.vgo_DB.Execute(vls_SQL)  'Recordset取得
        ' The counter and the list are reset before reading, so a second call replaces the
        ' previous center's codes instead of appending to them.
        vgs_ToKen = 0
        ocbo_TouCenter.Items.Clear()
        If vlo_RS.EOF Then
            vgs_ToKen = 0
        Else
            Do While (Not vlo_RS.EOF)
                ' Codes that are blank after trimming are skipped and not counted. For example,
                ' three rows with one blank code give two items and vgs_ToKen = 2.
                If VB.Trim(vlo_RS.Fields("当方センター確認コード").Value) & "" <> "" Then
                    ocbo_TouCenter.Items.Add(vlo_RS.Fields("当方センター確認コード").Value)
                    vgs_ToKen = vgs_ToKen + 1
                End If
                vlo_RS.MoveNext()
            Loop
        End If
        ' 後処理
        vlo_RS.Close()
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Private Function pnfs_preSyokai() As Boolean
        ' Runs the query, then deletes the received FRECEIVE file unless vgs_FReceiveFSendLeftFlag
        ' is True. The deletion happens whatever the result, after pnss_FileToDB has already
        ' closed the file.
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        '照会処理実行
        pnfs_preSyokai = pnss_Syokai()

        'フラグが立っているかチェック
        'ファイルが存在するかチェック
        Dim vls_FRECEIVEPath As String
        ' Same fixed path under vgs_Path that pnss_FileToDB opens.
        vls_FRECEIVEPath = cdz_Common.vgs_Path & "FRECEIVE"
        ' Kill raises an error for a missing file, so the existence check is needed whenever no
        ' FRECEIVE was produced.
        If cdz_Common.vgs_FReceiveFSendLeftFlag = False And System.IO.File.Exists(vls_FRECEIVEPath) = True Then
            Kill(vls_FRECEIVEPath)
        End If
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Function
    Private Function pnss_Syokai() As Boolean
        ' Returns True only when the send returns 0 and the received file loads; every validation
        ' failure returns False after moving focus to the control at fault.
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Dim lcs_Soushin As New FileSend.Send_Global 'FileSend構造体
        Dim vli_rtn As Integer

        Dim vls_okf As Boolean
        Dim vls_okg As Boolean

        pnss_Syokai = False

        '照会履歴情報
        With RirekiInfo
            ' Fields shared by every outcome are set before validation, so all later history
            ' writes carry the same user, program and operation IDs.
            .UseDateTime = Now
            .UserID = cdz_Common.vgs_UserID
            .ProgramID = "FM_KYM06"
            .OperateID = "110"
        End With

        ' Checks run in the order center, communication password, send password, own-center code,
        ' and stop at the first failure, so the user fixes one field at a time.
        If Me.ocbo_Center.SelectedIndex = -1 Then
            cdz_Common.pfss_ErrMsg(7249)
            Me.ocbo_Center.Select()
            PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

        ' Unlike the combo box checks, this code calls no pfss_ErrMsg when a password check fails;
        ' it only moves focus to the password box.
        vls_okf = cdz_Common.pffs_CheackTusin(Me.otxt_TsuushinPass.Text, True)
        If vls_okf = False Then
            Me.otxt_TsuushinPass.Select()
            PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

        vls_okg = cdz_Common.pffs_CheackSosin(Me.otxt_SoushinPass.Text, True)
        If vls_okg = False Then
            Me.otxt_SoushinPass.Select()
            PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

        If Me.ocbo_TouCenter.SelectedIndex = -1 Then
            cdz_Common.pfss_ErrMsg(7129)
            Me.ocbo_TouCenter.Select()
            PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

        '種別選択の対応にて出力値変換
        Select Case Me.ocbo_Shubetu.SelectedIndex
            ' The service number depends on type and method together: 給与 with 合計のみ (ocbo_How index
            ' 0) gives 223, 給与 with 全明細 gives 222, and 賞与 gives 233 or 232 in the same way.
            Case 0 '給与
                If Me.ocbo_How.SelectedIndex = 0 Then
                    lcs_Soushin.ServiceNum = 223 '給与合計明細
                Else
                    lcs_Soushin.ServiceNum = 222 '給与明細
                End If
            Case 1 '賞与
                If Me.ocbo_How.SelectedIndex = 0 Then
                    lcs_Soushin.ServiceNum = 233 '賞与合計明細
                Else
                    lcs_Soushin.ServiceNum = 232 '賞与明細
                End If
        End Select

        ' Both center codes are sent as character arrays taken from the label and the combo text,
        ' so exactly what is displayed is sent.
        lcs_Soushin.CenterCode1 = olbl_GinCenter.Text.ToCharArray
        lcs_Soushin.CenterCode2 = Me.ocbo_TouCenter.Text.ToCharArray      '当方センター確認コード
        lcs_Soushin.PassWord1 = otxt_TsuushinPass.Text    '通信パスワード
        lcs_Soushin.PassWord2 = otxt_SoushinPass.Text     '送信パスワード
        ' The cycle code is always "01" for this query.
        lcs_Soushin.CycleCode = "01".ToCharArray
        '照会方法の選択にて全明細か合計のみか値を設定
        If Me.ocbo_How.SelectedIndex = 0 Then
            ' SendProc follows the same method index: 合計のみ sends 2 and 全明細 sends 1.
            lcs_Soushin.SendProc = 2
        Else
            lcs_Soushin.SendProc = 1
        End If

        '委託者コード設定
        lcs_Soushin.ItakuCode = "".ToCharArray

        '送信処理実行
        vli_rtn = FileSend.pffs_FileSend(Me, lcs_Soushin)
        '親画面アクティブ
        Me.Activate()
        ' pffs_FileSend result: 0 means a file was received and is loaded now; 1 means the user
        ' interrupted and the send controls are made usable again, with no history written; any
        ' other value records a failure.
        Select Case vli_rtn
            Case 0 '正常
                'ファイルをＤＢへ
                If pnss_FileToDB() = False Then
                    ' A load failure gets a fresh timestamp and ResultID 9 here; pnss_FileToDB's
                    ' error handler also writes an entry before it returns.
                    RirekiInfo.UseDateTime = Now
                    RirekiInfo.ResultID = "9"
                    PCBank.FBWCommon.RirekiLog.pfss_RirekiJoho(RirekiInfo)
                    PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                    Exit Function
                End If
                ' On success the timestamp is refreshed to the end of the load; RirekiInfo already
                ' holds the header date and trailer totals stored by the record readers.
                RirekiInfo.UseDateTime = Now
                RirekiInfo.ResultID = "0"
                PCBank.FBWCommon.RirekiLog.pfss_RirekiJoho(RirekiInfo)
                pnss_Syokai = True
            Case 1 '中断
                '送信ボタン選択可能に
                Me.ocsc_ToolButton_0.Enabled = True
                Me.ocsc_ToolButton_0.Select()
                Me.ocbo_Shubetu.Enabled = True
                Me.ocbo_Shubetu.Focus()
            Case Else
                ' Unlike the other branches, UseDateTime keeps the value set before validation.
                RirekiInfo.ResultID = "9"
                PCBank.FBWCommon.RirekiLog.pfss_RirekiJoho(RirekiInfo)
                Me.ocbo_Shubetu.Select()
        End Select
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Function
    Private Function pnss_FileToDB() As Boolean
        ' Loads FRECEIVE into Ｗ振込ＨＴTBL and Ｗ給賞ＤTBL in one transaction and returns True. Any
        ' runtime error, including one raised inside the record readers or an unknown record type,
        ' jumps to M_ReadErr, which makes the function return False.
        Dim vls_Count As Integer
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Dim vli_FileNumber As Integer
        Dim vls_KBUF As Byte
        ' Counts header records, that is, how many transfers the file holds.
        Dim vli_Kensu As Integer = 0
        On Error GoTo M_ReadErr

        'ファイルオープン
        vli_FileNumber = FreeFile()
        ' The file is opened for sequential input, with 120 passed as the record length, the same
        ' as the body length of each record layout.
        Call FileOpen(vli_FileNumber, cdz_Common.vgs_Path & "FRECEIVE", OpenMode.Input, , , 120)

        ' The INSERT prefix up to "VALUES (" is built once; pnss_TransDT appends one row's values
        ' to it, and the loop then cuts it back to iHead for the next detail row.
        Dim vls_InsertSQL1 As New StringBuilder
        vls_InsertSQL1.Append("INSERT INTO Ｗ給賞ＤTBL ( ")
        vls_InsertSQL1.Append("被仕向銀行コード, ")
        vls_InsertSQL1.Append("被仕向銀行名カナ, ")
        vls_InsertSQL1.Append("被仕向支店コード, ")
        vls_InsertSQL1.Append("被仕向支店名カナ, ")
        vls_InsertSQL1.Append("手形交換所番号, ")
        vls_InsertSQL1.Append("預金種目, ")
        vls_InsertSQL1.Append("口座番号, ")
        vls_InsertSQL1.Append("預金者名カナ, ")
        vls_InsertSQL1.Append("振込金額, ")
        vls_InsertSQL1.Append("新規コード, ")
        vls_InsertSQL1.Append("社員コード, ")
        vls_InsertSQL1.Append("所属コード, ")
        vls_InsertSQL1.Append("DID, ")
        vls_InsertSQL1.Append("データ区分２ ")
        vls_InsertSQL1.Append(") VALUES (")
        ' Length of the prefix alone, used to truncate the builder after each detail row.
        Dim iHead As Integer = VB.Len(vls_InsertSQL1.ToString())

        ' Opens the main database on a new connection and stores it in cdz_Common.vgo_MainDB,
        ' which all three record readers use for their statements.
        Dim strSql As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & cdz_Common.vgs_MainDBName & ";Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER;"
        cdz_Common.vgo_MainDB = New FTRLibrary.PCBank.FBWCommon.DB.Database(strSql)   'メインデータベースオープン

        ' Everything from clearing the tables to the last record is one transaction, so a rollback
        ' leaves the previous work-table contents in place.
        cdz_Common.vgo_MainDB.BeginTrans()

        '給賞H/Dデータを事前にクリア
        cdz_Common.vgo_MainDB.ExecuteNonQuery("delete * from Ｗ振込ＨＴTBL", True)
        ' Both work tables are emptied first so that the next screen sees only this file's
        ' records.
        cdz_Common.vgo_MainDB.ExecuteNonQuery("delete * from Ｗ給賞ＤTBL", True)

        'ファイルからのデータをINSERT
        Do While (Not EOF(vli_FileNumber))


            ' Peeks at the first character of the next record. Assigning the one-character string
            ' to a Byte converts it as a number, so "1" becomes 1, and a non-digit raises a
            ' conversion error that lands in M_ReadErr.
            vls_KBUF = InputString(vli_FileNumber, 1)
            ' Steps back one character so each reader starts at the record's type field; each
            ' reader then consumes its whole record, including the two characters after the body.
            Seek(vli_FileNumber, Seek(vli_FileNumber) - 1)

            Select Case vls_KBUF
                    'ヘッダー
                Case CByte("1")
                    '戻り値としてレコード番号を返してくる
                    vls_Count = pnss_TransHD(vli_FileNumber)
                    ' vls_Count holds the ID of the most recent header and is passed to the detail
                    ' and trailer records that follow it. It starts at 0, so a detail record
                    ' before any header is stored with DID 0.
                    vli_Kensu = vli_Kensu + 1

                    '明細部１：被仕向データ
                Case CByte("2")
                    ' The detail reader executes its INSERT before returning, so the builder can
                    ' be truncated right after.
                    pnss_TransDT(vli_FileNumber, vls_Count, vls_InsertSQL1)

                    ' 一応ちゃんと消しておく
                    vls_InsertSQL1.Remove(iHead, VB.Len(vls_InsertSQL1.ToString()) - iHead)

                    '制御部
                Case CByte("8")
                    ' The trailer writes its totals to the header row whose ID is vls_Count.
                    pnss_TransTR(vli_FileNumber, vls_Count)

                    'データ終了
                Case CByte("9")
                    ' Type 9 ends reading, and anything after it is ignored; reaching end of file
                    ' without a type 9 also ends the loop and commits.
                    Exit Do
                Case Else
                    ' Any other record type abandons the whole load through the error handler.
                    GoTo M_ReadErr
            End Select

        Loop
        ' On success, the commit and close happen before the file is closed; the connection held
        ' in vgo_MainDB stays closed after this function.
        cdz_Common.vgo_MainDB.CommitTrans()
        cdz_Common.vgo_MainDB.Close()

        FileClose(vli_FileNumber)

        pnss_FileToDB = True
        '多重送信時に履歴用のデータを作る
        If vli_Kensu > 1 Then
            ' With more than one header, the date and totals would only reflect the last header
            ' and trailer read, so they are cleared and OtherInfo becomes a count; for example,
            ' three headers give "3件照会".
            RirekiInfo.FurikomiDate = Nothing
            RirekiInfo.TotalCount = 0
            RirekiInfo.TotalValue = 0
            RirekiInfo.OtherInfo = CStr(vli_Kensu) & "件照会"
        End If

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        Exit Function

' Error path: rolls back and closes the main database, logs Err.Description, shows the general
' error 5999, closes the file and writes a failure history entry before returning False.
M_ReadErr:
        '異常終了処理

        cdz_Common.vgo_MainDB.RollbackTrans()

        cdz_Common.vgo_MainDB.Close()
        PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)
        Call cdz_Common.pfss_ErrMsg(5999)                              '全体用エラー
        FileClose(vli_FileNumber)

        pnss_FileToDB = False
        RirekiInfo.ResultID = "9"
        PCBank.FBWCommon.RirekiLog.pfss_RirekiJoho(RirekiInfo)
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        Exit Function


    End Function
    ''' <summary>
    ''' Reads one detail record (a 120-character body plus two more characters) and inserts it into
    ''' Ｗ給賞ＤTBL by appending its values to the prefix in vas_sb. vas_HDNumber becomes the DID
    ''' column.
    ''' </summary>
    Private Sub pnss_TransDT(ByRef vas_FileNo As Integer, ByRef vas_HDNumber As Integer, _
                        ByRef vas_sb As StringBuilder) 'SQL文設定
        '被仕向
        vmu_FSENDDT.データ区分 = InputString(vas_FileNo, 1)
        vmu_FSENDDT.被仕向銀行コード = InputString(vas_FileNo, 4)
        vmu_FSENDDT.被仕向銀行名 = InputString(vas_FileNo, 15)
        vmu_FSENDDT.被仕向支店コード = InputString(vas_FileNo, 3)
        vmu_FSENDDT.被仕向支店名 = InputString(vas_FileNo, 15)
        vmu_FSENDDT.手形交換所番号 = InputString(vas_FileNo, 4)
        Dim vlw_Kind As String
        ' The deposit kind is read into a string first so it can be checked: a numeric non-zero
        ' digit is kept, while "0" or a non-digit becomes a space.
        vlw_Kind = InputString(vas_FileNo, 1)
        If IsNumeric(vlw_Kind) Then
            ' With Option Strict Off, the string is compared with 0 as a number, so "0" fails this
            ' test.
            If vlw_Kind <> 0 Then
                vmu_FSENDDT.預金種目 = vlw_Kind
            Else
                vmu_FSENDDT.預金種目 = " "
            End If
        Else
            vmu_FSENDDT.預金種目 = " "
        End If

        vmu_FSENDDT.口座番号 = InputString(vas_FileNo, 7)
        vmu_FSENDDT.預金者名 = InputString(vas_FileNo, 30)
        vmu_FSENDDT.振込金額 = InputString(vas_FileNo, 10)
        vmu_FSENDDT.新規コード = InputString(vas_FileNo, 1)
        vmu_FSENDDT.社員コード = InputString(vas_FileNo, 10)
        vmu_FSENDDT.所属コード = InputString(vas_FileNo, 10)
        vmu_FSENDDT.ダミー = InputString(vas_FileNo, 9)
        ' The two one-character reads skip both characters after the body and leave the file at
        ' the start of the next record; the second read overwrites the first.
        vmu_FSENDDT.改行コード = InputString(vas_FileNo, 1)

        vmu_FSENDDT.改行コード = InputString(vas_FileNo, 1)

        'Ｗ給賞ＤＴＢＬ
        vas_sb.Append("""" + cdz_Common.SqlRC0(New String(vmu_FSENDDT.被仕向銀行コード)) + """" + ", ")
        '被仕向銀行名
        If Trim(New String(vmu_FSENDDT.被仕向銀行名)) = "" Then                                           '文字が無ければ
            ' A blank name is stored as NULL instead of spaces; the branch name and the account
            ' holder name follow the same rule below.
            vas_sb.Append("NULL, ")
        Else
            vas_sb.Append("""" + cdz_Common.SqlRC0(New String(vmu_FSENDDT.被仕向銀行名)) + """" + ", ")
        End If
        '被仕向支店コード
        vas_sb.Append("""" + cdz_Common.SqlRC0(New String(vmu_FSENDDT.被仕向支店コード)) + """" + ", ")
        '被仕向支店名
        If Trim(New String(vmu_FSENDDT.被仕向支店名)) = "" Then                                           '文字が無ければ
            vas_sb.Append("NULL, ")
        Else
            vas_sb.Append("""" + cdz_Common.SqlRC0(New String(vmu_FSENDDT.被仕向支店名)) + """" + ", ")
        End If
        vas_sb.Append("""" + cdz_Common.SqlRC0(New String(vmu_FSENDDT.手形交換所番号)) + """" + ", ")
        ' Val turns the blank kind set above into 0, so a missing or zero kind is stored as 0.
        vas_sb.Append("""" + cdz_Common.SqlRC0(Val(New String(vmu_FSENDDT.預金種目))) + """" + ", ")
        vas_sb.Append("""" + cdz_Common.SqlRC0(New String(vmu_FSENDDT.口座番号)) + """" + ", ")
        '預金者名
        If Trim(New String(vmu_FSENDDT.預金者名)) = "" Then                                           '文字が無ければ
            vas_sb.Append("NULL, ")
        Else
            vas_sb.Append("""" + cdz_Common.SqlRC0(New String(vmu_FSENDDT.預金者名)) + """" + ", ")
        End If
        ' Amount and new code go through Val, which drops leading zeros; for example, "0000012000"
        ' becomes 12000.
        vas_sb.Append("""" + cdz_Common.SqlRC0(Val(New String(vmu_FSENDDT.振込金額))) + """" + ", ")
        vas_sb.Append("""" + cdz_Common.SqlRC0(Val(New String(vmu_FSENDDT.新規コード))) + """" + ", ")
        '社員コード
        If (Val(New String(vmu_FSENDDT.社員コード)) = 0) Then
            vas_sb.Append("""""" + ", ")
        Else
            vas_sb.Append("""" + cdz_Common.SqlRC0(New String(vmu_FSENDDT.社員コード)) + """" + ", ")
        End If
        '所属コード
        If (Val(New String(vmu_FSENDDT.所属コード)) = 0) Then
            vas_sb.Append("""""" + ", ")
        Else
            vas_sb.Append("""" + cdz_Common.SqlRC0(New String(vmu_FSENDDT.所属コード)) + """" + ", ")
        End If
        ' DID links the row to the Ｗ振込ＨＴTBL header ID that pnss_TransHD returned.
        vas_sb.Append("""" + cdz_Common.SqlRC0(vas_HDNumber) + """" + ", ")
        ' データ区分２ is always 2 for these rows.
        vas_sb.Append("""" + CStr(2) + """" + ") ")

        ' The finished statement passes through SqlRC1 before execution, as the header INSERT
        ' does.
        cdz_Common.vgo_MainDB.ExecuteNonQuery(cdz_Common.SqlRC1(vas_sb.ToString), True)

        Exit Sub
    End Sub
    ''' <summary>
    ''' Reads one header record, stores its date and key data in RirekiInfo, inserts it into
    ''' Ｗ振込ＨＴTBL and returns the autonumber ID of the new row, which later detail and trailer
    ''' records refer to.
    ''' </summary>
    Private Function pnss_TransHD(ByRef vas_FileNo As Integer) As Integer 'SQL文設定

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        vmu_FSENDHD.データ区分 = InputString(vas_FileNo, 1)
        vmu_FSENDHD.種別コード = InputString(vas_FileNo, 2)
        vmu_FSENDHD.コード区分 = InputString(vas_FileNo, 1)
        vmu_FSENDHD.依頼人コード = InputString(vas_FileNo, 10)
        vmu_FSENDHD.依頼人名 = InputString(vas_FileNo, 40)
        vmu_FSENDHD.取組日 = InputString(vas_FileNo, 4)
        vmu_FSENDHD.仕向銀行コード = InputString(vas_FileNo, 4)
        vmu_FSENDHD.仕向銀行名 = InputString(vas_FileNo, 15)
        vmu_FSENDHD.仕向支店コード = InputString(vas_FileNo, 3)
        vmu_FSENDHD.仕向支店名 = InputString(vas_FileNo, 15)
        vmu_FSENDHD.預金種目 = InputString(vas_FileNo, 1)
        vmu_FSENDHD.口座番号 = InputString(vas_FileNo, 7)
        vmu_FSENDHD.ダミー = InputString(vas_FileNo, 17)
        vmu_FSENDHD.改行コード = InputString(vas_FileNo, 1)
        vmu_FSENDHD.改行コード = InputString(vas_FileNo, 1)


        ' 取組日 is split into two halves for CDate; for example, "0425" becomes "04/25". A value
        ' CDate cannot parse raises an error that ends the whole load through the caller's
        ' M_ReadErr.
        RirekiInfo.FurikomiDate = CDate(VB.Left(New String(vmu_FSENDHD.取組日), 2) + "/" + VB.Right(New String(vmu_FSENDHD.取組日), 2))
        ' OtherInfo joins with commas the sending bank code, the branch code, the text
        ' pffs_GetYokinNaiyo gives for the deposit kind, the account number as a number without
        ' leading zeros, and the requester code.
        With RirekiInfo
            '分かる情報を書き込む
            .OtherInfo = New String(vmu_FSENDHD.仕向銀行コード) + "," + New String(vmu_FSENDHD.仕向支店コード) + "," & _
            IIf(IsDBNull(Val(New String(vmu_FSENDHD.預金種目))), "", cdz_GOM.pffs_GetYokinNaiyo(CInt(Val(New String(vmu_FSENDHD.預金種目))))) & "," & _
            IIf(IsDBNull(Val(New String(vmu_FSENDHD.口座番号))), "", Val(New String(vmu_FSENDHD.口座番号))) & "," & _
            IIf(IsDBNull(Val(New String(vmu_FSENDHD.依頼人コード))), "", New String(vmu_FSENDHD.依頼人コード))
        End With

        Dim InsertSQL As New StringBuilder 'Ｗ振込ＨＴTBL作成

        'Ｗ振込ＨＴテーブルへ振込ヘッダー情報登録
        InsertSQL.Append("INSERT INTO Ｗ振込ＨＴTBL(")
        InsertSQL.Append("    種別コード,")
        InsertSQL.Append("    ＣＤ区分,")
        InsertSQL.Append("    依頼人コード,")
        InsertSQL.Append("    依頼人名カナ,")
        InsertSQL.Append("    取組日,")
        InsertSQL.Append("    仕向銀行コード,")
        InsertSQL.Append("    仕向銀行名カナ,")
        InsertSQL.Append("    仕向支店コード,")
        InsertSQL.Append("    仕向支店名カナ,")
        InsertSQL.Append("    預金種目,")
        InsertSQL.Append("    口座番号,")
        InsertSQL.Append("    データ区分１,")
        InsertSQL.Append("    データ区分８)")
        InsertSQL.Append(" VALUES(")
        ' 種別コード, ＣＤ区分 and 預金種目 are inserted as unquoted numbers via Val; the text columns are
        ' wrapped in double quotes after SqlRC0.
        InsertSQL.Append("     " & Val(New String(vmu_FSENDHD.種別コード)) & " ,")
        InsertSQL.Append("     " & Val(New String(vmu_FSENDHD.コード区分)) & " ,")
        InsertSQL.Append("   """ & cdz_Common.SqlRC0(New String(vmu_FSENDHD.依頼人コード)) & """,")
        InsertSQL.Append("   """ & cdz_Common.SqlRC0(New String(vmu_FSENDHD.依頼人名)) & """,")
        InsertSQL.Append("   """ & cdz_Common.SqlRC0(New String(vmu_FSENDHD.取組日)) & """,")
        InsertSQL.Append("   """ & cdz_Common.SqlRC0(New String(vmu_FSENDHD.仕向銀行コード)) & """,")
        InsertSQL.Append("   """ & cdz_Common.SqlRC0(New String(vmu_FSENDHD.仕向銀行名)) & """,")
        InsertSQL.Append("   """ & cdz_Common.SqlRC0(New String(vmu_FSENDHD.仕向支店コード)) & """,")
        InsertSQL.Append("   """ & cdz_Common.SqlRC0(New String(vmu_FSENDHD.仕向支店名)) & """,")
        InsertSQL.Append("     " & Val(New String(vmu_FSENDHD.預金種目)) & " ,")
        InsertSQL.Append("   """ & cdz_Common.SqlRC0(New String(vmu_FSENDHD.口座番号)) & """,")
        'データ区分１
        InsertSQL.Append("     " & 1 & " ,")
        'データ区分８
        InsertSQL.Append("     " & 8 & " )")
        ' Must run just before the identity query below, which reads the ID this INSERT generates.
        cdz_Common.vgo_MainDB.ExecuteNonQuery(cdz_Common.SqlRC1(InsertSQL.ToString), True)


        Dim rs As Data.Common.DbDataReader

        '識別ＩＤを取得する
        Dim com As Data.Common.DbCommand = cdz_Common.vgo_MainDB.Command

        ' @@IDENTITY gives the last autonumber generated on this connection, so it is read through
        ' vgo_MainDB's own command right after the INSERT; any insert in between would return that
        ' row's ID instead.
        com.CommandText = "SELECT @@IDENTITY As ID"

        rs = com.ExecuteReader

        rs.Read()

        Dim rInt As Integer

        ' The ID is read as text and converted to Integer implicitly under Option Strict Off.
        rInt = rs.Item("ID").ToString    '自動連番のフィールドの値を取得

        rs.Close()

        pnss_TransHD = rInt

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

        Exit Function

    End Function
    ''' <summary>
    ''' Reads one trailer record, copies its count and amount into RirekiInfo, and writes them to
    ''' the header row vas_HDNumber.
    ''' </summary>
    Private Sub pnss_TransTR(ByRef vas_FileNo As Integer, ByRef vas_HDNumber As Integer)

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        '制御情報

        vmu_FSENDTR.データ区分 = InputString(vas_FileNo, 1)
        vmu_FSENDTR.合計件数 = InputString(vas_FileNo, 6)
        vmu_FSENDTR.振込金額 = InputString(vas_FileNo, 12)
        vmu_FSENDTR.ダミー = InputString(vas_FileNo, 101)
        vmu_FSENDTR.改行コード = InputString(vas_FileNo, 1)
        vmu_FSENDTR.改行コード = InputString(vas_FileNo, 1)

        ' For example, a count of "000003" gives 3, and an amount of "000001500000" gives 1500000.
        RirekiInfo.TotalCount = CInt(Val(New String(vmu_FSENDTR.合計件数)))
        RirekiInfo.TotalValue = CDec(Val(New String(vmu_FSENDTR.振込金額)))

        'ＤＢ書込み
        Dim InsertSQL As New System.Text.StringBuilder

        'Ｗ振込ＨＴテーブルへトレイラ情報をUpdate
        InsertSQL.Append("UPDATE Ｗ振込ＨＴTBL ")
        ' Only the total count and amount come from the trailer; the transferred and failed counts
        ' and amounts are reset to 0 on the header row.
        InsertSQL.Append(" SET データ合計件数=" & Val(New String(vmu_FSENDTR.合計件数)))
        InsertSQL.Append(" ,   合計金額=" & Val(New String(vmu_FSENDTR.振込金額)))
        InsertSQL.Append(" ,   振替済件数=0")
        InsertSQL.Append(" ,   振替済金額=0")
        InsertSQL.Append(" ,   振替不能件数=0")
        InsertSQL.Append(" ,   振替不能金額=0")
        ' When no header came before the trailer, vas_HDNumber is 0 and the update targets ID 0.
        InsertSQL.Append(" WHERE ID=" & vas_HDNumber)

        cdz_Common.vgo_MainDB.ExecuteNonQuery(InsertSQL.ToString, True)

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    '対象店参照情報表示
    Private Sub pnss_TargetDisp()
        ' Looks up the bank center code and call number through the saved query Q_KYM5_S通信情報取得:
        ' center index 0 passes "1" as PARAM1, and any other index, including -1, passes "2".
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Dim vls_toCenter As Integer  '当方センタ
        If Me.ocbo_Center.SelectedIndex = 0 Then
            vls_toCenter = 1
        Else
            vls_toCenter = 2
        End If
        vmo_QD_Com = cdz_Common.vgo_DB.ViewsCommand("Q_KYM5_S通信情報取得")
        vmo_QD_Com.Parameters("PARAM1") = CStr(vls_toCenter)
        vmo_RS_Com = vmo_QD_Com.Execute()  'Recordset取得
        ' Both labels keep their old text when the query returns no row.
        If Not vmo_RS_Com.EOF Then
            Me.olbl_GinCenter.Text = vmo_RS_Com.Fields("銀行センター確認コード").Value
            Me.olbl_Call.Text = vmo_RS_Com.Fields("使用電話番号").Value
        End If
        vmo_RS_Com.Close()

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Calls GridRequery each time the form becomes visible after loading; hiding the form, or the
    ''' first show inside FM_KYM06_Load, does nothing.
    ''' </summary>
    Private Sub FM_KYM06_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        If Me.Visible = True Then
            If Me.visibleEvent = True Then
                Call GridRequery()
                PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
            Else
                PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
                Exit Sub
            End If
        Else
            PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub

        End If

    End Sub

    '-----------------------------------------------------------------------------------------------------
    ' 機能：一覧再リクエスト
    '-----------------------------------------------------------------------------------------------------
    Private Sub GridRequery()
        ' When otxt_CallStatus is 1, the flag is reset to 0 and the entered values are kept for
        ' this one show; otherwise the passwords, center selections and labels are cleared, so the
        ' next query starts from empty fields.
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        ' With Option Strict Off, the text is compared with 1 as a number, so the text "1"
        ' matches.
        If Me.otxt_CallStatus.Text = 1 Then

            '前の状態を保持するテキストが1の時 = 表示中
            '隠す為にカウントを０に設定する

            otxt_CallStatus.Text = 0

            PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

            Exit Sub

        End If

        '通信情報関係をクリア
        Me.otxt_TsuushinPass.Text = ""
        Me.otxt_SoushinPass.Text = ""
        ' When a center was selected, setting the index to -1 raises
        ' ocbo_Center_SelectedIndexChanged, which also clears the bank center and call labels.
        Me.ocbo_Center.SelectedIndex = -1
        Me.olbl_GinCenter.Text = ""
        Me.ocbo_TouCenter.SelectedIndex = -1
        Me.olbl_Call.Text = ""

        '再表示

        If Not System.Windows.Forms.Form.ActiveForm Is Nothing Then
            If System.Windows.Forms.Form.ActiveForm.Name = "FM_KYM06" Then '給与賞与振込：振込明細内容照会

                Me.ocbo_Shubetu.Focus()

            End If

        End If
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    '-----------------------------------------------------------------------------------------------------
    ' 機能：フォームロード
    '-----------------------------------------------------------------------------------------------------
    Private Sub FM_KYM06_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Builds the screen while hidden; visibleEvent stays False until the very end so the
        ' Visible = True just before it does not trigger GridRequery.
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Me.visibleEvent = False
        Me.Visible = False

        '経路制御ボタン配列へ格納
        Me.ocmd_GamenStatus(0) = Me.ocmd_GamenStatus_0
        Me.ocmd_GamenStatus(1) = Me.ocmd_GamenStatus_1
        Me.ocmd_GamenStatus(2) = Me.ocmd_GamenStatus_2
        Me.ocmd_GamenStatus(3) = Me.ocmd_GamenStatus_3
        Me.ocmd_GamenStatus(4) = Me.ocmd_GamenStatus_4
        Me.ocmd_GamenStatus(5) = Me.ocmd_GamenStatus_5

        pfss_Magic(Me)

        vms_ToolButtonIndex = 999

            '-----------------　権限処理 START -------
            If cdz_Common.vgs_Sec_Soushin = "1" Then
                ' Navigation button 3 is enabled only when vgs_Sec_Soushin is "1", and button 5
                ' only when vgs_Sec_Houkoku is "1"; any other value disables them.
                Me.ocmd_GamenStatus(3).Enabled = True
            Else
                Me.ocmd_GamenStatus(3).Enabled = False
            End If

            If cdz_Common.vgs_Sec_Houkoku = "1" Then
                Me.ocmd_GamenStatus(5).Enabled = True
            Else
                Me.ocmd_GamenStatus(5).Enabled = False
            End If
            '-----------------　権限処理 END ---------

        '基準値作成
        '種別
        Me.ocbo_Shubetu.Items.Add("給与")
        ' Item order matters: index 0 給与 and index 1 賞与 select the service number in pnss_Syokai.
        Me.ocbo_Shubetu.Items.Add("賞与")

        Me.ocbo_Shubetu.SelectedIndex = 0

        '振込センター
        cdz_Common2.pfss_SetObvatroCenterList2(Me.ocbo_Center)

        '照会方法
        Me.ocbo_How.Items.Add("合計のみ")
        ' Index 0 合計のみ and index 1 全明細 decide ServiceNum, SendProc and the otxt_How value passed
        ' to FM_KYM07.
        Me.ocbo_How.Items.Add("全明細")

        Me.ocbo_How.SelectedIndex = 0
        ' Starting at 0 means the first GridRequery clears the fields instead of keeping them.
        Me.otxt_CallStatus.Text = 0
        Me.Visible = True
        Me.visibleEvent = True          '初期状態判定変数
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '-----------------------------------------------------------------------------------------------------
    ' 機能：フォームアンロード確認
    '-----------------------------------------------------------------------------------------------------
    Private Sub FM_KYM06_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' A close by the user is cancelled after pfss_UnloadMSG unless KY_Common.closeBtn is True;
        ' closes for other reasons, such as Application.Exit, go ahead.
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        If KY_Common.closeBtn = False And UnloadMode = System.Windows.Forms.CloseReason.UserClosing Then
            Call cdz_Common.pfss_UnloadMSG()
            Cancel = True
        End If
        eventArgs.Cancel = Cancel
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '-----------------------------------------------------------------------------------------------------
    ' 機能：ファイル「終了」クリック
    '-----------------------------------------------------------------------------------------------------
    Public Sub m_Exit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Exit.Click
        ' The menu exit shares the toolbar's index 1 path, which ends the application.
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        '終了ボタン相当関数呼び出し
        Call ocsc_ToolButton_Click(1)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub


    '-----------------------------------------------------------------------------------------------------
    ' 機能：ヘルプ「ヘルプ表示」クリック
    '-----------------------------------------------------------------------------------------------------
    Private Sub m_HelpShow_Click()
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        'ヘルプボタン相当関数呼び出し
        Call ocsc_ToolButton_Click(2)
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    '-----------------------------------------------------------------------------------------------------
    ' 機能：ファイル「照会」クリック
    '-----------------------------------------------------------------------------------------------------
    Public Sub m_Syokai_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Syokai.Click
        ' Disables the query button and the whole form while the query runs so it cannot start
        ' twice, then re-enables both whatever the outcome.
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Me.ocsc_ToolButton_0.Enabled = False
        Me.Enabled = False
        Call ocsc_ToolButton_Click(0)
        Me.Enabled = True
        Me.ocsc_ToolButton_0.Enabled = True

        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    '-----------------------------------------------------------------------------------------------------
    '　機能：振込センタ選択イベント
    '-----------------------------------------------------------------------------------------------------
    Private Sub ocbo_Center_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocbo_Center.SelectedIndexChanged
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Dim vls_Get_Gintankan As String   '取得した銀行センターコード（４桁）
        Dim vls_Get_Call As String        '取得したコール先
        Dim vls_Get_Touan As String       '取得した当方センターコード（２桁）

        '選択中のインデックス番号で分岐
        If Me.ocbo_Center.SelectedIndex = -1 Then
            ' With no selection, both labels are cleared and the own-center list is left as it is.
            Me.olbl_GinCenter.Text = ""
            Me.olbl_Call.Text = ""
            PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        '銀行センター、コール先取得
        Call cdz_Common2.pfss_GetObvatroCenterInfo(VB6.GetItemData(Me.ocbo_Center, Me.ocbo_Center.SelectedIndex), vls_Get_Gintankan, vls_Get_Call, vls_Get_Touan)
        ' The selected entry's item data identifies the center; pfss_GetObvatroCenterInfo returns
        ' its bank center code, call number and own-center code, and only the first two are shown.
        Me.olbl_GinCenter.Text = vls_Get_Gintankan
        ' The own-center list is refilled from the bank center code just written to the label, so
        ' that label must be set first.
        Me.olbl_Call.Text = vls_Get_Call

        '当方センターコード
        Call cdz_Common2.pfss_SetCompanyCodeList(ocbo_TouCenter, olbl_GinCenter.Text)

        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub


    '-----------------------------------------------------------------------------------------------------
    ' 機能：コントロールクリック
    '-----------------------------------------------------------------------------------------------------
    Private Sub ocmd_GamenStatus_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_0.Click
        ' Each numbered navigation button passes its index to ocmd_GamenStatus_Click.
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call ocmd_GamenStatus_Click(0)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Private Sub ocmd_GamenStatus_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_1.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call ocmd_GamenStatus_Click(1)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Private Sub ocmd_GamenStatus_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_2.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call ocmd_GamenStatus_Click(2)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Private Sub ocmd_GamenStatus_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_3.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call ocmd_GamenStatus_Click(3)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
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
    '-----------------------------------------------------------------------------------------------------
    ' 機能：コントロールクリック
    '-----------------------------------------------------------------------------------------------------
    Private Sub ocmd_GamenStatus_Click(ByRef vms_Index As Integer)
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        ' Index 4 is marked as this screen, so its button does nothing; every other index goes to
        ' KY_Common.pfss_MoveScreen.
        If vms_Index = 4 Then     '振込明細内容照会
        Else
            '画面遷移
            Call KY_Common.pfss_MoveScreen(vms_Index, Me)
        End If
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub


    '-----------------------------------------------------------------------------------------------------
    ' 機能：ツールボタンクリック
    '-----------------------------------------------------------------------------------------------------
    Private Sub ocsc_ToolButton_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_0.Click
        ' Same guard as the menu query: the button and the form stay disabled until
        ' ocsc_ToolButton_Click(0) returns.
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Me.ocsc_ToolButton_0.Enabled = False
        Me.Enabled = False
        Call ocsc_ToolButton_Click(0)

        Me.Enabled = True
        Me.ocsc_ToolButton_0.Enabled = True
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub
    Private Sub ocsc_ToolButton_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_1.Click
        ' 戻るボタン相当関数呼び出し
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(1)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    '----------------------------------------------------------------------
    '機能：ツールボタン制御関数
    '----------------------------------------------------------------------
    Private Sub ocsc_ToolButton_Click(ByRef vms_Index As Integer)
        ' Index 0 runs the query and, on success, passes the method choice to FM_KYM07 as 0 for
        ' 合計のみ or 1 for 全明細, shows FM_KYM07 and hides this form; index 1 ends the application.
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        vms_ToolButtonIndex = 999
        Select Case vms_Index
            Case 0
                If pnfs_preSyokai() Then
                    If Me.ocbo_How.SelectedIndex = 0 Then
                        FM_KYM07.otxt_How.Text = 0
                    Else
                        FM_KYM07.otxt_How.Text = 1
                    End If
                    ' Lets pending UI messages run before FM_KYM07 is shown.
                    System.Windows.Forms.Application.DoEvents()
                    ' Show is non-modal, so this form can be hidden while FM_KYM07 stays open.
                    FM_KYM07.Show()  '「.ShowModal」では親画面消せないので設定。
                    Me.Hide()
                    ' Passwords are cleared after a successful query so the hidden form no longer
                    ' holds them.
                    Me.otxt_TsuushinPass.Text = ""
                    Me.otxt_SoushinPass.Text = ""
                End If
            Case 1
                PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                '終了
                Application.Exit()

        End Select
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub


    '-----------------------------------------------------------------------------------------------------
    ' 機能：テキストボックス　GotFocus
    '-----------------------------------------------------------------------------------------------------
    Private Sub otxt_SoushinPass_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_SoushinPass.Enter
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        ' Selecting from position 0 with length 6 makes typing replace the existing password
        ' instead of adding to it; the communication password box does the same.
        otxt_SoushinPass.SelectionStart = 0
        otxt_SoushinPass.SelectionLength = 6
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Private Sub otxt_TsuushinPass_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_TsuushinPass.Enter
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        otxt_TsuushinPass.SelectionStart = 0
        otxt_TsuushinPass.SelectionLength = 6
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

End Class
