' FileSend: the programs' exchange with the bank's centre (written here, linked into Kyuyo's build).
' pffs_FileSend hands the centre (stubs/BankCenter) the request for its service number, with the records of
' FSEND where the service sends some (送信 221/231/251/257, 承認 215/225/235/255), writes what comes back to FRECEIVE
' (照会 222/223/232/233/252/253, 合計報告 214/224/234/254), records the exchange in 通信履歴TBL and sets
' vgs_Date / vgs_EndTime, by which pfss_AutoPrint finds those rows. When the centre refuses, it tells the user
' the reason the centre gave.
Imports FTRLibrary.PCBank.FBWCommon.DB
''' <summary>
''' Drives one exchange with the bank centre and records it. The request's service number chooses
''' whether FSEND is read, and the centre's reply reaches FRECEIVE only when the exchange succeeds
''' with records. The start time is taken first so that vgs_Date, the history rows and 開始時間 all
''' describe the same moment. pfss_TusinRireki runs after vgs_EndTime is set, because pfss_AddRireki
''' writes that global into each row. The result code picks the row text and decides whether the
''' refusal message appears.
''' </summary>
Public Module FileSend
    Public Structure Send_Global
        Public ServiceNum As String     'サービス番号
        Public CenterCode1 As String    '銀行センター確認コード
        Public CenterCode2 As String    '当方センター確認コード
        Public PassWord1 As String      '通信暗証
        Public PassWord2 As String      '送信暗証（承認では承認暗証）
        Public CycleCode As String      'サイクル番号
        Public SendProc As String       '0:送信 1:全明細 2:合計のみ 3:合計報告
        Public ItakuCode As String      '委託者コード（合計報告）
        Public date1 As String          '振込指定日 mmdd（合計報告）
        Public date2 As String          '送信日 mmdd（合計報告・承認）
        Public date3 As String          '納付期限（合計報告・承認）
    End Structure

    '******************************************************************************
    '*  機能        ： センターとの通信（送信・照会・合計報告・承認）
    '*  戻り値      ： 0 正常終了、1 中断（センターが受け付けない：センターコード・暗証違い）、-1 異常終了
    '******************************************************************************
    Public Function pffs_FileSend(ByVal owner As Form, ByRef req As Send_Global) As Integer
        TraceLog.DebugLog(vgs_UserID, "開始")
        Dim vld_Start As Date = Now
        Dim vll_Send As New List(Of String)
        Dim vll_Recv As New List(Of String)
        ' Val reads the leading digits, so "221" gives 221; text with no leading digits gives 0,
        ' which matches no sending case, so no FSEND lines are read.
        Dim vli_Service As Integer = CInt(Val(req.ServiceNum))
        Dim vli_File As Integer = 0
        Dim vli_Rtn As Integer

        Try
            ' 受信ファイルはこの通信の結果だけを持つ
            If IO.File.Exists(vgs_Path & "FRECEIVE") Then Kill(vgs_Path & "FRECEIVE")

            Select Case vli_Service
                ' Only sending and approval services pass records; every other service reaches the
                ' centre with an empty vll_Send list.
                Case 221, 231, 251, 257, 215, 225, 235, 255
                    vli_File = FreeFile()
                    FileOpen(vli_File, vgs_Path & "FSEND", OpenMode.Input)
                    Do Until EOF(vli_File)
                        vll_Send.Add(LineInput(vli_File))
                    Loop
                    FileClose(vli_File)
            End Select

            ' センター（代替）のフォルダは設定 CenterFolder
            BankCenter.Center.Folder = vgs_CenterPath
            vli_Rtn = BankCenter.Center.Exchange(vli_Service, req.CenterCode1, req.CenterCode2, req.PassWord1, req.PassWord2,
                                                 req.ItakuCode, req.date1, req.date2, req.date3, vll_Send, vll_Recv)

            ' FRECEIVE is written only when the result is 0 and records came back; on a refusal
            ' (1) the returned lines stay in vll_Recv for the message below.
            If vli_Rtn = 0 AndAlso vll_Recv.Count > 0 Then
                vli_File = FreeFile()
                FileOpen(vli_File, vgs_Path & "FRECEIVE", OpenMode.Output)
                For Each vls_Rec As String In vll_Recv
                    ' Print writes no line ending of its own, so each record ends with the vbCrLf
                    ' added here.
                    Print(vli_File, vls_Rec & vbCrLf)
                Next
                FileClose(vli_File)
            End If
        Catch ex As Exception
            TraceLog.ErrorLog(vgs_UserID, ex)
            If vli_File <> 0 Then FileClose(vli_File)
            ' Any exception, whether in file handling or in the exchange, turns the result into
            ' -1, which the history records as 通信異常.
            vli_Rtn = -1
        End Try

        ' The date comes from the start time, so an exchange that runs past midnight is dated on
        ' the day it began.
        vgs_Date = Format(vld_Start, "yyyy/MM/dd")
        vgs_EndTime = Format(Now, "HH:mm:ss")
        ' The history is written whatever the result, and it is written after vgs_EndTime is set
        ' because each row copies it.
        pfss_TusinRireki(req, vli_Service, vli_Rtn, vld_Start, vll_Send)
        ' センターが受け付けなかったときは、センターの返した理由を知らせる
        If vli_Rtn = 1 Then MessageService.DispMsg("センターが受け付けませんでした。" & vbCrLf & String.Join(vbCrLf, vll_Recv), MsgBoxStyle.Exclamation)

        TraceLog.DebugLog(vgs_UserID, "終了")
        Return vli_Rtn
    End Function

    '******************************************************************************
    '*  機能        ： 通信履歴TBLへの記録。受け付けられた送信はファイル（ヘッダーからトレーラーまで）ごとに
    '*                 一行、それ以外は一行。支店名・口座・科目は呼び出し元が Densou_JOHO(1..) に入れたもの
    '******************************************************************************
    Private Sub pfss_TusinRireki(ByRef req As Send_Global, ByVal vli_Service As Integer, ByVal vli_Rtn As Integer,
                                 ByVal vld_Start As Date, ByVal vll_Send As List(Of String))
        Dim rs As Recordset
        ' The centre column stays DBNull when no 通信情報TBL row matches the bank's confirmation code.
        Dim vlo_Center As Object = DBNull.Value
        Dim vls_Head As String = Nothing
        Dim vli_Group As Integer = 0

        Try
            Using lo_Rd As System.Data.Common.DbDataReader = pffs_ParamCommand(vgo_DB, "SELECT センター識別 FROM 通信情報TBL WHERE 銀行センター確認コード = ?", Trim(req.CenterCode1)).ExecuteReader()
                If lo_Rd.Read() Then vlo_Center = lo_Rd("センター識別")
            End Using

            ' The WHERE 0=1 query returns no rows; it only opens 通信履歴TBL with its columns so that
            ' AddNew can append.
            rs = vgo_DB.Execute("SELECT * FROM 通信履歴TBL WHERE 0=1")
            ' Example: 215 Mod 10 = 5, so an approval gets one summary row; 257 Mod 10 = 7, so its
            ' sent files are split per header/trailer pair.
            If vli_Rtn = 0 AndAlso vli_Service Mod 10 <> 5 Then    '承認（215/225/235/255）はファイルの送信でない
                For Each vls_Rec As String In vll_Send
                    ' A record starting with "1" opens a file and numbers it. The number, counted
                    ' from 1, later indexes Densou_JOHO. A trailer ("8") with no open header is
                    ' ignored.
                    If vls_Rec.StartsWith("1") Then
                        vls_Head = vls_Rec
                        vli_Group = vli_Group + 1
                    ElseIf vls_Rec.StartsWith("8") AndAlso vls_Head IsNot Nothing Then
                        pfss_AddRireki(rs, req, vli_Service, vli_Rtn, vld_Start, vlo_Center, vls_Head, vls_Rec, vli_Group)
                        vls_Head = Nothing
                    End If
                Next
            End If
            ' When no group was counted (a failure, an approval, or nothing sent), one row without
            ' file details is still written.
            If vli_Group = 0 Then pfss_AddRireki(rs, req, vli_Service, vli_Rtn, vld_Start, vlo_Center, Nothing, Nothing, 0)
            rs.Close()
        Catch ex As Exception
            ' Errors are only logged, so a failed history write never changes the result
            ' pffs_FileSend returns.
            TraceLog.ErrorLog(vgs_UserID, ex)
        End Try
    End Sub

    Private Sub pfss_AddRireki(ByVal rs As Recordset, ByRef req As Send_Global, ByVal vli_Service As Integer, ByVal vli_Rtn As Integer,
                               ByVal vld_Start As Date, ByVal vlo_Center As Object, ByVal vls_Head As String, ByVal vls_Trailer As String,
                               ByVal vli_Group As Integer)
        Dim vlu_Densou As DensouInfo = Nothing
        ' Integer division on the service number. Example: 251 \ 10 = 25 gives the 個税 layout; 221
        ' \ 10 = 22 gives the 全銀 layout.
        Dim vlb_Kozei As Boolean = (vli_Service \ 10 = 25)

        rs.AddNew()
        rs.Fields("サービス名").Value = vli_Service
        rs.Fields("センター識別").Value = vlo_Center
        rs.Fields("銀行確認").Value = Trim(req.CenterCode1)
        rs.Fields("当方確認").Value = Trim(req.CenterCode2)
        rs.Fields("通信日付").Value = vld_Start.Date
        rs.Fields("開始時間").Value = Format(vld_Start, "HH:mm:ss")
        rs.Fields("終了時間").Value = vgs_EndTime
        ' Maps 0 to 通信正常, 1 to 通信中断, and any other value (-1) to 通信異常.
        rs.Fields("通信結果").Value = IIf(vli_Rtn = 0, "通信正常", IIf(vli_Rtn = 1, "通信中断", "通信異常"))
        If vls_Head Is Nothing Then
            ' Appending "" turns a Nothing 委託者コード into an empty string before Trim.
            rs.Fields("会社コード").Value = Trim(req.ItakuCode & "")
        Else
            If Densou_JOHO IsNot Nothing AndAlso vli_Group <= UBound(Densou_JOHO) Then vlu_Densou = Densou_JOHO(vli_Group)
            ' The company code is taken from header characters 5 to 14 in both layouts.
            rs.Fields("会社コード").Value = Trim(Mid(vls_Head, 5, 10))
            rs.Fields("支店名").Value = vlu_Densou.Shiten_Name & ""
            If vlb_Kozei Then
                ' 個税のヘッダー：取引支店コード 15-17、納期限 18-23。口座と科目は一覧の行から
                rs.Fields("支店コード").Value = Mid(vls_Head, 15, 3)
                rs.Fields("指定日").Value = Mid(vls_Head, 18, 6)
                ' The 科目 text from the list row is turned into a number; text with no leading
                ' digits gives 0.
                rs.Fields("科目").Value = CInt(Val(vlu_Densou.Yokin_Name & ""))
                rs.Fields("口座番号").Value = vlu_Densou.Kouza_No & ""
                ' The trailer count is characters 38 to 44 and the amount is characters 45 to 55;
                ' Val drops leading zeros.
                rs.Fields("合計件数").Value = Val(Mid(vls_Trailer, 38, 7))
                rs.Fields("合計金額").Value = Val(Mid(vls_Trailer, 45, 11))
            Else
                ' 全銀（給与・賞与）のヘッダー：取組日 55-58、仕向支店 78-80、預金種目 96、口座番号 97-103
                rs.Fields("支店コード").Value = Mid(vls_Head, 78, 3)
                rs.Fields("指定日").Value = Mid(vls_Head, 55, 4)
                rs.Fields("科目").Value = CInt(Val(Mid(vls_Head, 96, 1)))
                rs.Fields("口座番号").Value = Mid(vls_Head, 97, 7)
                ' In the 全銀 trailer the count is characters 2 to 7 and the amount is characters 8
                ' to 19.
                rs.Fields("合計件数").Value = Val(Mid(vls_Trailer, 2, 6))
                rs.Fields("合計金額").Value = Val(Mid(vls_Trailer, 8, 12))
            End If
        End If
        rs.Update()
    End Sub
End Module
