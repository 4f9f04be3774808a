' Checks and converts fixed-length Zengin-format transfer files into an Access database.
' pffs_CheckZENGIN loads the whole file into memory and reads it record by record. It treats the
' first character of each record as a state (1 header, 2 data, 8 total, 9 end) and returns 0 only
' when an end record follows a total record. pffs_ChangeZENtoDB reads the same layout and passes
' each record to a dispatcher that picks a converter by vru_Info.Syubetu. The header converter
' stores the new header row's identifier in vru_Info.DBfno, and that identifier is used to delete
' the created rows when a later data or total record fails. The header step also resets or stores
' module-level values (vms_GoukeiKensu, vms_SousinKensu, vms_sBankCD and others) that outlive a
' single call, while pffs_GetRecLen and pnfs_GetSyubetumei supply record lengths and type names.
Option Strict Off
Option Explicit On
Imports PCBank.FBWCommon
Imports FTRLibrary.PCBank.FBWCommon.DB
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Module CDZ_FLC

    '******************* 変数 *******************

    '********************************************************
    '*
    '*     機能 : 全銀協ＪＣＣフォーマットファイルのチェック
    '*
    Public Function pffs_CheckZENGIN(ByRef vru_Info As InfoDBZEN, ByRef vrs_ErrMsg As String) As Integer
        ' 
        ' 引き数
        '       vru_Info : InfoDBZEN
        '       vrs_ErrMsg : エラーメッセージ
        ' 
        Dim vls_Record As String         ' レコード
        ' Receives each record as decoded by FileUtils.AnsiInputBytes and then becomes the current
        ' record, so its byte length sets the size of the next read.
        Dim vls_Buf As String            ' 読込みバッファ
        Dim fileSizen As Long
        Dim vli_FileNo As Integer           ' ファイルNo.
        ' A 0-based byte offset into the loaded file; each read passes it plus one because the
        ' read position is 1-based.
        Dim vli_ReadSize As Integer     ' Fileの読込み位置
        Dim vli_rtn As Integer          ' 読込みバイト数
        ' Tracks the type of the previous record ("1", "2", "8" or "9") and is compared against
        ' each new record to enforce the order header, data..., total, then either another header
        ' or the end record.
        Dim vls_FmtC1 As String         ' 【制御レコードの区分】
        Dim vls_FmtC2 As String         ' 【種別コード】
        Dim vls_FmtC3 As String         ' 【コード区分】
        Dim vla_FileData() As Byte

        Call TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        On Error GoTo system_err
        ' Starts pessimistic: only reaching an end record in a valid position sets 0, so a file
        ' that simply runs out of records returns 5999.
        pffs_CheckZENGIN = 5999

        ' ファイル読込み用レコード長分の文字列を確保 & 改行分を付加してレコード長の文字列をクリア   
        vls_Record = New String(" "c, vru_Info.RecSize)
        ' With CRLF line ends each record is followed by two more bytes, so for a RecSize of 120
        ' the template is 122 characters and each read takes 122 bytes.
        If vru_Info.flgCRLF Then
            vls_Record &= "  "
        End If

        ' データを読み込む
        vli_FileNo = FreeFile()
        ' Opening in Input mode and closing again raises an error at once if the file is missing,
        ' which sends control to system_err before the binary read.
        FileOpen(vli_FileNo, vru_Info.FileName, OpenMode.Input)
        FileClose(vli_FileNo)
        FileOpen(vli_FileNo, vru_Info.FileName, OpenMode.Binary, OpenAccess.Read)
        ' The whole file is read into vla_FileData, and fileSizen receives its length in bytes,
        ' which bounds every later read.
        vla_FileData = FileUtils.FileGetBytes(vli_FileNo, vru_Info.FileName, fileSizen)
        ' Reads the first record at byte 1, sized by the ANSI byte length of the blank template so
        ' that double-byte characters are counted as two.
        vli_rtn = FileUtils.AnsiInputBytes(fileSizen, vla_FileData, vli_ReadSize + 1, AnsiUtils.AnsiLenB(vls_Record), vls_Buf) ' ANSIレコード読込み
        vls_Record = vls_Buf
        vli_ReadSize = vli_ReadSize + vli_rtn

        ' Only a header record may open the file; anything else goes to the else branch with code
        ' 5999.
        If Left(vls_Record, 1) = "1" Then      ' ヘッダーレコードか
            ' 【制御レコードの区分】
            vls_FmtC1 = Left(vls_Record, 1)
            ' 【種別コード】
            vls_FmtC2 = CStr(AnsiUtils.AnsiMidB(vls_Record, 2, 2))
            ' 【コード区分】
            If vls_FmtC2 = "76" Or vls_FmtC2 = "77" Then
                ' For type codes 76 and 77 the single byte at position 5 must match in every
                ' header of the file; for other types it is left empty and never compared.
                vls_FmtC3 = AnsiUtils.AnsiMidB(vls_Record, 5, 1)  '取引先番号
            Else
                vls_FmtC3 = ""
            End If
            ' Each pass reads exactly one record and advances vli_ReadSize by the byte count
            ' returned, so the loop ends when the offset reaches the file size or an Exit While
            ' fires.
            While fileSizen > vli_ReadSize
                vls_Buf = Nothing
                vli_rtn = FileUtils.AnsiInputBytes(fileSizen, vla_FileData, vli_ReadSize + 1, AnsiUtils.AnsiLenB(vls_Record), vls_Buf) ' ANSIレコード読込み
                vls_Record = vls_Buf
                vli_ReadSize = vli_ReadSize + vli_rtn
                Select Case Left$(vls_Record, 1)
                    Case "1"           ' ヘッダーレコード
                        ' 種別コードのチェック
                        If AnsiUtils.AnsiMidB(vls_Record, 2, 2) <> vls_FmtC2 Then
                            ' Messages are appended on a new line rather than replacing
                            ' vrs_ErrMsg, so text from the caller is kept.
                            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & MessageService.GetMsg(2147, "")  ' 「 種別コード には同じ種別コードを設定してください。 」   
                            pffs_CheckZENGIN = 5004
                            Exit While
                        End If
                        ' Example: a first header with "76" at bytes 2-3 and "3" at byte 5 makes a
                        ' later header with "76" but "4" at byte 5 fail with 5004.
                        If AnsiUtils.AnsiMidB(vls_Record, 2, 2) = "76" Or AnsiUtils.AnsiMidB(vls_Record, 2, 2) = "77" Then
                            '取引先番号のチェック
                            If AnsiUtils.AnsiMidB(vls_Record, 5, 1) <> vls_FmtC3 Then
                                vrs_ErrMsg = vrs_ErrMsg & vbCrLf & MessageService.GetMsg(2147, "") '「 種別コード には同じ種別コードを設定してください。 」
                                pffs_CheckZENGIN = 5004
                                Exit While
                            End If
                        End If
                        ' A second header is allowed only directly after a total record, so a file
                        ' may hold several header/data/total groups in sequence.
                        If vls_FmtC1 <> "8" Then
                            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & MessageService.GetMsg(2158, "") '「 データが不正です。（合計レコード） 」
                            pffs_CheckZENGIN = 5005
                            Exit While
                        End If
                        vls_FmtC1 = "1"
                        Exit Select

                    Case "2"           ' データレコード
                        ' A data record must follow a header or another data record; a data record
                        ' right after a total record fails with 5005.
                        If vls_FmtC1 <> "1" And vls_FmtC1 <> "2" Then
                            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & MessageService.GetMsg(2153, "") '「 データが不正です。（ヘッダーレコード） 」
                            pffs_CheckZENGIN = 5005
                            Exit While
                        End If
                        vls_FmtC1 = "2"
                        Exit Select

                    Case "8"           ' 合計レコード
                        ' A total record must close a group that has a header, so two total
                        ' records in a row or a total after the end record fail.
                        If vls_FmtC1 <> "1" And vls_FmtC1 <> "2" Then
                            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & MessageService.GetMsg(2155, "") '「 データが不正です。（ヘッダー・データレコード） 」
                            pffs_CheckZENGIN = 5005
                            Exit While
                        End If
                        vls_FmtC1 = "8"
                        Exit Select

                    Case "9"           ' エンドレコード
                        If vls_FmtC1 <> "8" Then
                            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & MessageService.GetMsg(2150, "") '「 データが不正です。（合計レコード） 」
                            pffs_CheckZENGIN = 5005
                            Exit While
                        End If
                        vls_FmtC1 = "9"
                        ' The end record is the only path that sets the result to 0, and reading
                        ' stops here even if bytes remain after it.
                        pffs_CheckZENGIN = 0
                        Exit While

                    Case Else
                        ' An empty read or a lone Chr(26) end-of-file marker stops the loop
                        ' without a new message, so the result stays 5999 unless an end record was
                        ' already seen; any other first character gives 5005.
                        If vls_Record <> "" And vls_Record <> Chr(26) Then
                            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & MessageService.DispMsg(2174, vls_Record) '「 データが不正です。（" + vls_Record + " ） 」
                            pffs_CheckZENGIN = 5005
                        End If
                        Exit While
                End Select
                ' This applies only when the byte count returned carries the offset past the file
                ' size; the last record was then short, and unless it was the end record the file
                ' is reported as truncated.
                If vli_ReadSize > fileSizen Then
                    If vls_FmtC1 <> "9" Then
                        vrs_ErrMsg = vrs_ErrMsg & vbCrLf & MessageService.GetMsg(2150, "") '「 データが不正です。（合計レコード） 」
                        pffs_CheckZENGIN = 5005
                    End If
                End If
            End While

        Else                                            ' ヘッダーレコードでない
            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & MessageService.GetMsg(2186, "pffs_CheckZENGIN") '「 ヘッダーレコードがありません。（ " + "pffs_CheckZENGIN" + " ） 」
            pffs_CheckZENGIN = 5999
        End If
        FileClose(vli_FileNo)
        Call TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        Exit Function

' Any runtime error, including a missing file, lands here with 5999 and the error number and text
' appended to the message.
system_err:
        vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "(エラー番号=" & Err.Number & ") " & Err.Description
        vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "pffs_CheckZENGIN : システムエラー"
        pffs_CheckZENGIN = 5999
        FileClose(vli_FileNo)
        Call TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)
        Call TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Function

    '********************************************************
    '*
    '*     機能 : 振込 レコード長の取得
    '*
    Public Function pffs_GetRecLen(ByRef vrs_Syubetu As Integer, ByRef vrs_Type As Integer) As Integer
        Dim vli_Cnt As Integer
        ' Index 0 is unused; positions 1 to 9 hold type codes that line up with the first index of
        ' vla_RecLen.
        Dim vla_Syubetu(9) As Integer
        ' The second index chooses the record kind: 1 for the header length, 2 for the data record
        ' length.
        Dim vla_RecLen(9, 2) As Integer        ' レコード長 

        vla_Syubetu(1) = 11  ' 総合振込
        vla_Syubetu(2) = 12  ' 振込資金自行宛一括入金

        vla_Syubetu(3) = 21
        vla_Syubetu(4) = 76
        vla_Syubetu(5) = 77
        vla_Syubetu(6) = 91
        vla_Syubetu(7) = 99
        vla_Syubetu(8) = 86
        vla_Syubetu(9) = 87
        ' 総合振込
        ' H
        vla_RecLen(1, 1) = 120
        ' D
        vla_RecLen(1, 2) = 111

        ' 振込資金自行宛一括入金
        ' H
        vla_RecLen(2, 1) = 120
        ' D
        vla_RecLen(2, 2) = 111

        ' 給与振込
        vla_RecLen(3, 1) = 120
        vla_RecLen(3, 2) = 113

        ' 口座振替（委託）漢字
        vla_RecLen(4, 1) = 200
        vla_RecLen(4, 2) = 172

        ' 口座振替（請求）漢字
        vla_RecLen(5, 1) = 200
        vla_RecLen(5, 2) = 120

        ' 口座振替（委託）
        vla_RecLen(6, 1) = 120
        vla_RecLen(6, 2) = 112

        ' 口座振替（請求）--追加
        vla_RecLen(7, 1) = 120
        vla_RecLen(7, 2) = 111

        ' 口座振替（委託）新規追加
        vla_RecLen(8, 1) = 200
        vla_RecLen(8, 2) = 200

        '７変更点 20070507
        ' 口座振替（請求）新規追加
        vla_RecLen(9, 1) = 200
        vla_RecLen(9, 2) = 121

        ' 0 is returned for a kind other than 1 or 2 or for a type code not in the table.
        pffs_GetRecLen = 0

        If vrs_Type <> 1 And vrs_Type <> 2 Then
            Exit Function
        End If
        ' UBound with no dimension argument gives the upper bound of the first dimension, 9, so
        ' every type row is searched.
        For vli_Cnt = 1 To UBound(vla_RecLen)
            If vrs_Syubetu = vla_Syubetu(vli_Cnt) Then
                ' Example: type 21 with kind 2 matches row 3 and returns 113; type 76 with kind 1
                ' matches row 4 and returns 200.
                pffs_GetRecLen = vla_RecLen(vli_Cnt, vrs_Type)
                Exit For
            End If
        Next vli_Cnt

    End Function

    '********************************************************
    '*
    '*     機能 : 全銀協フォーマットファイルをデータベース用 
    '*            ファイルに変換する
    '*
    Public Function pffs_ChangeZENtoDB(ByRef vru_Info As InfoDBZEN, ByRef vrs_ErrMsg As String) As Integer
        ' 
        ' 引き数
        '       vru_Info : InfoDBZEN
        '       vrs_ErrMsg : エラーメッセージ
        ' 

        Dim vls_Rec As String         ' レコード
        Dim vls_Buf As String         ' 読込みバッファ
        Dim fileSize As Long
        Dim vli_FileNo As Integer           ' ファイルNo.
        Dim vli_ReadSize As Integer     ' Fileの読込み位置
        Dim vls_FmtC1 As String         ' 【制御レコードの区分】

        Dim vli_rtn As Integer
        Dim vli_Result As Integer       ' レコード変換結果

        Dim vla_FileData() As Byte


        Call TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        On Error GoTo system_err
        ' Starts at 0 and keeps it unless a converter returns nonzero or a runtime error occurs.
        pffs_ChangeZENtoDB = 0

        ' ファイル読込み用レコード長分の文字列を確保 & 改行分を付加してレコード長の文字列をクリア
        vls_Rec = New String(" "c, vru_Info.RecSize)
        If vru_Info.flgCRLF Then
            vls_Rec &= "  "
        End If


        ' 処理中メッセージ
        vrs_ErrMsg = vrs_ErrMsg & vbCrLf & MessageService.GetMsg(1083, "")

        ' データを読込み作成
        vli_FileNo = FreeFile()
        ' Same existence probe as in pffs_CheckZENGIN: a missing file fails here and goes to
        ' system_err.
        FileOpen(vli_FileNo, vru_Info.FileName, OpenMode.Input)
        FileClose(vli_FileNo)
        FileOpen(vli_FileNo, vru_Info.FileName, OpenMode.Binary, OpenAccess.Read)
        ' Ver1.0改　↓
        ' バッファをメモリ上に読み込む
        vla_FileData = FileUtils.FileGetBytes(vli_FileNo, vru_Info.FileName, fileSize)
        ' Ver1.0改　↑
        ' ファイルを読み込む
        While fileSize > vli_ReadSize
            ' Record order is not checked in this loop; each record is sized by the byte length of
            ' the one before it and is dispatched only on its first character.
            vli_rtn = FileUtils.AnsiInputBytes(fileSize, vla_FileData, vli_ReadSize + 1, AnsiUtils.AnsiLenB(vls_Rec), vls_Buf) ' ANSIレコード読込み
            vls_Rec = vls_Buf
            vli_ReadSize = vli_ReadSize + vli_rtn
            ' 制御レコードの区分毎に編集

            Select Case Left(vls_Rec, 1)

                ' The header converter creates the header row and sets vru_Info.DBfno, which the
                ' cleanup on a later failure depends on.
                Case "1"           ' ヘッダーレコード
                    vli_Result = pnfs_makeH_ZENtoDB(vru_Info, vls_Rec, vrs_ErrMsg, 0)
                    If vli_Result <> 0 Then
                        pffs_ChangeZENtoDB = vli_Result
                        Exit While
                    End If
                    ' Counters are reset after every successful header, so each header/data/total
                    ' group in the file starts its own counts.
                    vms_GoukeiKensu = 0
                    vms_SousinKensu = 0

                    Exit Select

                Case "2"           ' データレコード
                    vli_Result = pnfs_makeD_ZENtoDB(vru_Info, vls_Rec, vrs_ErrMsg, 0)
                    If vli_Result <> 0 Then
                        pffs_ChangeZENtoDB = vli_Result
                        ' A failing data record reports the file identifier and deletes the rows
                        ' already created for it; a failing header does not clean up in this way.
                        vrs_ErrMsg = vrs_ErrMsg & vbCrLf & MessageService.GetMsg(2220, vru_Info.DBfno)
                        ' DB変換時のエラーの場合、作成された伝文DBレコードを削除する
                        pnss_CleanUp(vru_Info.DBName, vru_Info.Syubetu, vru_Info.DBfno)
                        Exit While
                    End If
                    Exit Select

                Case "8"           ' 合計レコード
                    vli_Result = pnfs_makeT_ZENtoDB(vru_Info, vls_Rec, vrs_ErrMsg, 0)
                    If vli_Result <> 0 Then
                        pffs_ChangeZENtoDB = vli_Result
                        vrs_ErrMsg = vrs_ErrMsg & vbCrLf & MessageService.GetMsg(2220, vru_Info.DBfno)
                        ' DB変換時のエラーの場合、作成された伝文DBレコードを削除する
                        pnss_CleanUp(vru_Info.DBName, vru_Info.Syubetu, vru_Info.DBfno)
                        Exit While
                    End If
                    Exit Select

                ' The end record stops conversion, and any bytes after it are ignored.
                Case "9"           ' エンドレコード
                    Exit While

                ' An unexpected first character adds a note to the message and stops reading; the
                ' return code is not changed here.
                Case Else                   ' その他
                    vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "    変な行"
                    Exit While
            End Select
        End While

        FileClose(vli_FileNo)

        ' Exactly one closing message is appended, chosen by the return code gathered during the
        ' loop.
        If pffs_ChangeZENtoDB <> 0 Then
            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & MessageService.GetMsg(2127, "")   ' ファイル変換でエラー
        Else
            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & MessageService.GetMsg(6012, "")   ' 復元は正常終了しました。
        End If

        Call TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        Exit Function

system_err:
        vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "    (エラー番号=" & Err.Number & ") " & Err.Description
        vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "    pffs_ChangeZENtoDB : システムエラー"
        pffs_ChangeZENtoDB = 5999
        FileClose(vli_FileNo)
        Call TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)
        Call TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Function

    '********************************************************
    '*
    '*     機能 : ヘッダーレコードを種別毎にデータベースへ変換する
    '*
    Private Function pnfs_makeH_ZENtoDB(ByRef vru_Info As InfoDBZEN, ByRef vrs_Record As String, ByRef vrs_ErrMsg As String, ByRef vrs_MasFlg As Integer) As Integer

        Call TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        ' Type codes 11 and 12 share one converter. A type code with no case matching it leaves
        ' the default result of 0, so such a header passes without writing anything.
        Select Case vru_Info.Syubetu
            Case 11, 12
                pnfs_makeH_ZENtoDB = pnfs_makeH_ZENtoDB11(vru_Info, vrs_Record, vrs_ErrMsg)
            Case 21
                pnfs_makeH_ZENtoDB = pnfs_makeH_ZENtoDB21(vru_Info, vrs_Record, vrs_ErrMsg)
            Case 76
                pnfs_makeH_ZENtoDB = pnfs_makeH_ZENtoDB76(vru_Info, vrs_Record, vrs_ErrMsg, vrs_MasFlg)
            Case 77
                pnfs_makeH_ZENtoDB = pnfs_makeH_ZENtoDB77(vru_Info, vrs_Record, vrs_ErrMsg, vrs_MasFlg)
            Case 86
                pnfs_makeH_ZENtoDB = pnfs_makeH_ZENtoDB86(vru_Info, vrs_Record, vrs_ErrMsg, vrs_MasFlg)
            Case 87
                pnfs_makeH_ZENtoDB = pnfs_makeH_ZENtoDB87(vru_Info, vrs_Record, vrs_ErrMsg, vrs_MasFlg)
            Case 91
                pnfs_makeH_ZENtoDB = pnfs_makeH_ZENtoDB91(vru_Info, vrs_Record, vrs_ErrMsg)
            Case 99
                pnfs_makeH_ZENtoDB = pnfs_makeH_ZENtoDB99(vru_Info, vrs_Record, vrs_ErrMsg, vrs_MasFlg)
        End Select
        Call TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Function

    '********************************************************
    '*
    '*     機能 : データレコードを種別毎にデータベースへ変換する
    '*
    Private Function pnfs_makeD_ZENtoDB(ByRef vru_Info As InfoDBZEN, ByRef vrs_Record As String, ByRef vrs_ErrMsg As String, ByRef vrs_MasFlg As Integer) As Integer

        ' Unlike the header dispatcher, the flag is passed on only to the 11/12, 21, 77 and 87
        ' converters; unmatched type codes return 0.
        Select Case vru_Info.Syubetu
            Case 11, 12
                pnfs_makeD_ZENtoDB = pnfs_makeD_ZENtoDB11(vru_Info, vrs_Record, vrs_ErrMsg, vrs_MasFlg)
            Case 21
                pnfs_makeD_ZENtoDB = pnfs_makeD_ZENtoDB21(vru_Info, vrs_Record, vrs_ErrMsg, vrs_MasFlg)
            Case 76
                pnfs_makeD_ZENtoDB = pnfs_makeD_ZENtoDB76(vru_Info, vrs_Record, vrs_ErrMsg)
            Case 77
                pnfs_makeD_ZENtoDB = pnfs_makeD_ZENtoDB77(vru_Info, vrs_Record, vrs_ErrMsg, vrs_MasFlg)
            Case 86
                pnfs_makeD_ZENtoDB = pnfs_makeD_ZENtoDB86(vru_Info, vrs_Record, vrs_ErrMsg)
            Case 87
                pnfs_makeD_ZENtoDB = pnfs_makeD_ZENtoDB87(vru_Info, vrs_Record, vrs_ErrMsg, vrs_MasFlg)
            Case 91
                pnfs_makeD_ZENtoDB = pnfs_makeD_ZENtoDB91(vru_Info, vrs_Record, vrs_ErrMsg)
            Case 99
                pnfs_makeD_ZENtoDB = pnfs_makeD_ZENtoDB99(vru_Info, vrs_Record, vrs_ErrMsg)
        End Select

    End Function

    '********************************************************
    '*
    '*     機能 : 給与振込 ヘッダーレコードをデータベースへ変換する
    '*
    Private Function pnfs_makeH_ZENtoDB21(ByRef vru_Info As InfoDBZEN, ByRef vrs_Record As String, ByRef vrs_ErrMsg As String) As Integer
        Dim vlo_DB As Database
        Dim vlr_Info As Recordset        ' 全銀総振情報
        Dim vlr_Head As Recordset        ' ヘッダーテーブル
        Dim vls_TblName As String
        Dim vls_InfoName As String
        Dim vls_Data As String
        Dim vli_rtn As Integer
        Dim vlv_Date As Object
        Dim vlv_Value As Object
        Dim vli_DateFlg As Integer       ' 日付変換中フラグ
        Dim vls_Connect As String

        On Error GoTo system_err
        pnfs_makeH_ZENtoDB21 = 0
        vli_DateFlg = 0
        vls_TblName = "振込ＨＴTBL"
        vls_InfoName = "FL全銀総振情報"
        ' The database path comes from vru_Info.DBName, and each call opens its own connection,
        ' which is closed on every exit path.
        vls_Connect = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vru_Info.DBName & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        vlo_DB = New Database()
        vlo_DB.ConnectionString = vls_Connect
        vlo_DB.Open()
        vls_TblName = "SELECT * From " & vls_TblName
        vlr_Head = vlo_DB.Execute(vls_TblName)
        ' Layout rows with [種類] = 1 describe the header fields in [番号] order, each giving a start
        ' position, a size, a data type and a target column.
        vls_InfoName = "SELECT * From " & vls_InfoName & " Where [種類] = 1 Order by [番号]"
        vlr_Info = vlo_DB.Execute(vls_InfoName)
        ' The new row is created before the fields are filled, so its ファイル識別番号 can be read at once
        ' and returned to the caller through the ByRef vru_Info.DBfno.
        vlr_Head.AddNew(False)
        vru_Info.DBfno = CInt(vlr_Head.Fields("ファイル識別番号").Value)
        Do While Not vlr_Info.EOF
            Select Case vlr_Info.Fields("特殊DB").Value
                ' Kinds 0 and 6 copy text or numbers and kind 2 converts a date; rows with any
                ' other 特殊DB value are skipped.
                Case 0, 6
                    If vlr_Info.Fields("データ型DB").Value = "N" Then
                        ' Mid counts characters from a 1-based start, so a layout row with start 2
                        ' and size 2 takes characters 2 and 3; Val turns the text into a number.
                        vls_Data = Mid(vrs_Record, CInt(vlr_Info.Fields("開始位置").Value), CInt(vlr_Info.Fields("サイズ").Value))
                        vlr_Head.Fields(vlr_Info.Fields("DB番号").ToString()).Value = Val(vls_Data)
                    ElseIf vlr_Info.Fields("データ型DB").Value = "C" Then
                        vls_Data = Mid(vrs_Record, CInt(vlr_Info.Fields("開始位置").Value), CInt(vlr_Info.Fields("サイズ").Value))
                        ' Character fields go through pnfs_FormatC4 with the field size, and the
                        ' value it places in vlv_Value is stored.
                        vli_rtn = pnfs_FormatC4(vls_Data, vlr_Info.Fields("サイズ").Value, vlv_Value)
                        vlr_Head.Fields(vlr_Info.Fields("DB番号").ToString()).Value = vlv_Value
                    End If
                Case 2
                    ' The flag is raised only around the date conversion so that a bad date maps
                    ' to 5005 with message 2166 in system_err instead of 5999.
                    vli_DateFlg = 1
                    vls_Data = Mid(vrs_Record, CInt(vlr_Info.Fields("開始位置").Value), CInt(vlr_Info.Fields("サイズ").Value))
                    ' The field carries month and day only, with the current year put in front:
                    ' data "0325" gives the current year, then "/03/25".
                    vlv_Date = Year(Now) & "/" & Left(vls_Data, 2) & "/" & Right(vls_Data, 2)
                    vlr_Head.Fields(vlr_Info.Fields("DB番号").ToString()).Value = CDate(vlv_Date)
                    vli_DateFlg = 0
            End Select
            vlr_Info.MoveNext()
        Loop
        vlr_Info.Close()
        vlr_Info = Nothing
        ' Opens a separate connection to the same database to look up the type name.
        vlr_Head.Fields("種別名").Value = pnfs_GetSyubetumei(vru_Info.DBName, vru_Info.Syubetu)
        vlr_Head.Fields("ファイル内容").Value = Nothing
        vlr_Head.Fields("作成者").Value = Nothing
        vlr_Head.Fields("作成日").Value = Now
        ' The confirmation code is looked up from the bank, branch, deposit type and account just
        ' loaded, and it comes back in vls_Data.
        vli_rtn = pnfs_GetKakunin(vru_Info.DBName, vlr_Head.Fields("仕向銀行コード").Value, vlr_Head.Fields("仕向支店コード").Value, vlr_Head.Fields("預金種目").Value, vlr_Head.Fields("口座番号").Value, vls_Data)
        If vli_rtn = 0 Then
            vlr_Head.Fields("銀行センター確認コード").Value = vls_Data
            ' An empty module-level center code is stored as Nothing, not as an empty string.
            vlr_Head.Fields("当方センター確認コード").Value = IIf(vms_TouhouSenter = "", Nothing, vms_TouhouSenter)
        Else
            ' When no confirmation code is found, the function returns without calling Update, so
            ' the new header row is not stored.
            pnfs_makeH_ZENtoDB21 = 5010
            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & MessageService.GetMsg(2160, "")
            vlr_Head.Close()
            vlo_DB.Close()
            Call TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If
        ' Status and all totals start at zero; the data and total records of this group fill them
        ' in later.
        vlr_Head.Fields("処理状態").Value = 1
        vlr_Head.Fields("依頼人名漢字").Value = Nothing
        vlr_Head.Fields("仕向銀行名漢字").Value = Nothing
        vlr_Head.Fields("仕向支店名漢字").Value = Nothing
        vlr_Head.Fields("データ送信件数").Value = 0
        vlr_Head.Fields("支払合計金額").Value = 0
        vlr_Head.Fields("振込手数料合計").Value = 0
        vlr_Head.Fields("先方負担手数料計").Value = 0
        vlr_Head.Fields("当方負担手数料計").Value = 0
        vlr_Head.Fields("識別表示").Value = 0
        vlr_Head.Fields("依頼人明細識別").Value = 0
        vlr_Head.Fields("ソート順").Value = 0
        vlr_Head.Fields("伝票開区分").Value = 1
        ' The sending bank and branch codes and the two fee values are kept in module fields after
        ' this function returns.
        vms_sBankCD = CStr(vlr_Head.Fields("仕向銀行コード").Value)
        vms_sSitenCD = CStr(vlr_Head.Fields("仕向支店コード").Value)
        vms_TohoTesuryo = 0
        vms_KariTesuryo = 0
        ' The header row is written only here, after every field and the confirmation code have
        ' been set.
        vlr_Head.Update()
        vlr_Head.Close()
        vlo_DB.Close()
        Exit Function

system_err:
        ' Because the flag is cleared after each date, it is still 1 only when the failure came
        ' from the date conversion.
        If vli_DateFlg = 1 Then
            pnfs_makeH_ZENtoDB21 = 5005
            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & MessageService.GetMsg(2166, "")
        Else
            pnfs_makeH_ZENtoDB21 = 5999
            ' While the layout query is open, this message names the layout row that was current
            ' when the error occurred, with its start position and size as three digits.
            If vlr_Info Is Nothing Then
                vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "*エラー  " & Err.Description
            Else
                vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "*エラー  (開始位置=" & VB6.Format(vlr_Info.Fields("開始位置").Value, "000") & ",サイズ=" & VB6.Format(vlr_Info.Fields("サイズ").Value, "000") & ")  " & vlr_Info.Fields("項目名").Value & " : " & Err.Description
                vlr_Info.Close()
            End If
        End If
        ' The header query is closed if it was opened; the layout query was closed in the branch
        ' above or had not been opened yet.
        If Not vlr_Head Is Nothing Then vlr_Head.Close()
        vlo_DB.Close()
        Call TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)
    End Function

    '********************************************************
    '*
    '*     機能 : 種別名の取得
    '*
    Public Function pnfs_GetSyubetumei(ByRef vrs_InfoDBName As String, ByRef vrs_InfoSyubetu As Integer) As String
        Dim vlo_DB As Database
        Dim vlr_Syubetu As Recordset
        Dim vls_SQL As String
        Dim vls_Connect As String

        Call TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        On Error GoTo system_err
        pnfs_GetSyubetumei = ""
        vls_Connect = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vrs_InfoDBName & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        vlo_DB = New Database()
        vlo_DB.ConnectionString = vls_Connect
        vlo_DB.Open()
        ' The type code is an Integer, so it is joined into the SQL without quotes.
        vls_SQL = "SELECT * From CS種別 where [コード] = " & vrs_InfoSyubetu
        vlr_Syubetu = vlo_DB.Execute(vls_SQL)
        ' When no row matches the code, the result stays the empty string set above.
        If Not vlr_Syubetu.EOF Then
            pnfs_GetSyubetumei = CStr(vlr_Syubetu.Fields("内容").Value)
        End If
        vlr_Syubetu.Close()
        vlo_DB.Close()
        Call TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        Exit Function

' A database error shows a message box and returns an empty name, so the header conversion goes on
' with a blank 種別名.
system_err:
        pnfs_GetSyubetumei = ""
        MsgBox("GetSyubetumei データベース関連エラー", MsgBoxStyle.OkOnly)
        Call TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)
        If Not vlr_Syubetu Is Nothing Then vlr_Syubetu.Close()
        vlo_DB.Close()
        Call TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Function

End Module
