' Reads a text file line by line, splits each line into fields with pnfs_Conv1Record, and sends
' header (kind 1), detail (kind 2) and trailer (kind 8) records to builders that write them to a
' database. Reading stops at a kind 9 record or at any other kind. The header has to come first,
' because it sets vru_Info.Syubetu, and that value picks the field layout for every later detail
' and trailer record. The three TXTtoZEN functions work the other way round: they build one
' fixed-width output line from a field array. The layout comes from rows in an Access table chosen
' by Syubetu, where 種類 1, 2 and 3 select the header, detail and trailer rows. The detail builder
' keeps its layout recordset in the module-level vao_RSZengin, controlled by the vms_RSZengen_Flag
' flag.
Option Strict Off
Option Explicit On
Imports FTRLibrary
Imports FTRLibrary.PCBank.FBWCommon
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Module CDZ_FLC
#Region "計件数変数"
    ''計合計件数
    ''送信件数
    ''READ用DB（総扶・口振）
    ''初回フラグ
#End Region

    '''
    '''   戻り値 (I) 0:成功 以外は失敗
    '''
    Public Function pffs_ChangeTXTtoDB(ByRef vru_Info As InfoDBTXT, ByRef vrs_ErrMsg As String) As Integer

        ' Failure codes are 5006 when a record has more layout fields than the line supplied, 5999
        ' on a runtime error, or whatever nonzero code a builder returns. Messages are appended to
        ' vrs_ErrMsg, so any text it already holds is kept.
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        ' mif_ReadMax is passed to pnfs_Conv1Record with each line and then serves as the highest
        ' usable index into ma_String, which holds indexes 0 to 20.
        Dim mif_ReadMax, mif_ReadCut, mif_Retcode As Integer
        Dim ms_outRecord As String
        Dim ma_String(20) As String
        On Error GoTo SYSTEM_ERROR_HANDLER
        pffs_ChangeTXTtoDB = 0

        mif_ReadCut = FreeFile()

        FileOpen(mif_ReadCut, vru_Info.FileName, OpenMode.Binary, OpenAccess.Read)

        Do Until EOF(mif_ReadCut)

            ' LineInput on the Binary handle returns one line at a time until EOF, so each loop
            ' pass handles exactly one record.
            ms_outRecord = LineInput(mif_ReadCut)

            ' ma_String(1) carries the record kind that the Select below switches on; the
            ' remaining indexes hold the record's fields in layout order.
            mif_Retcode = pnfs_Conv1Record(ms_outRecord, ma_String, mif_ReadMax, vrs_ErrMsg)

            Dim mi_Infoshubetu As Double
            ' Val returns 0 for a blank or non-numeric kind, and 0 falls to Case Else, which ends
            ' reading.
            mi_Infoshubetu = Val(ma_String(1))
            Dim mi_max As Integer

            Select Case mi_Infoshubetu

                Case 1 'Hヘッダー部

                    ' Field 2 together with field 4 picks the internal kind. For example, 76 with
                    ' field 4 = 2 gives Syubetu 77, and 77 with field 4 = 1 gives 86. If field 4
                    ' is neither 1 nor 2, Syubetu keeps its previous value.
                    If Val(ma_String(2)) = 76 Then

                        If Val(ma_String(4)) = 1 Then

                            vru_Info.Syubetu = 76

                        ElseIf Val(ma_String(4)) = 2 Then

                            vru_Info.Syubetu = 77

                        End If

                    ElseIf Val(ma_String(2)) = 77 Then

                        If Val(ma_String(4)) = 1 Then

                            vru_Info.Syubetu = 86

                        ElseIf Val(ma_String(4)) = 2 Then

                            vru_Info.Syubetu = 87

                        End If

                    Else        '追加：2013/07/26　消費税対応
                        ' Any header kind other than 76 or 77 is used unchanged as Syubetu.
                        vru_Info.Syubetu = Val(ma_String(2))

                    End If

                    mi_max = pffs_GetKoumokuNum(vru_Info.Syubetu, 1)

                    ' The line must supply at least as many fields as the layout has. One surplus
                    ' field is kept and more are cut back. With a layout of 10 fields, a line of
                    ' 11 keeps mif_ReadMax at 11 (11 < 11 is false), while a line of 12 is cut to
                    ' 10.
                    If mi_max > mif_ReadMax Then
                        pffs_ChangeTXTtoDB = 5006
                        vrs_ErrMsg = vrs_ErrMsg & vbCrLf & PCBank.FBWCommon.MessageService.GetMsg(2216, "")
                        Exit Do
                    Else

                        If mi_max + 1 < mif_ReadMax Then

                            mif_ReadMax = mi_max

                        End If

                    End If

                    ' On a nonzero result the file is closed and that code is returned. No
                    ' clean-up runs for a header failure, unlike the detail and trailer failures
                    ' below.
                    mif_Retcode = pnfs_makeH_TXTtoDB(vru_Info, ma_String, mif_ReadMax, vrs_ErrMsg)

                    If mif_Retcode <> 0 Then
                        pffs_ChangeTXTtoDB = mif_Retcode
                        FileClose(mif_ReadCut)
                        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                        Exit Function
                    End If

                    ' These module-level counters are zeroed at each header record, so each header
                    ' starts new totals.
                    vms_GoukeiKensu = 0
                    vms_SousinKensu = 0


                Case 2

                    ' This uses the Syubetu set by the most recent header. A detail before any
                    ' header uses the value the caller put in vru_Info.
                    mi_max = pffs_GetKoumokuNum(vru_Info.Syubetu, 2)


                    If mi_max > mif_ReadMax Then
                        pffs_ChangeTXTtoDB = 5006
                        vrs_ErrMsg = vrs_ErrMsg & vbCrLf & PCBank.FBWCommon.MessageService.GetMsg(2217, "")
                        Exit Do
                    Else

                        If mi_max + 1 < mif_ReadMax Then

                            mif_ReadMax = mi_max

                        End If

                    End If

                    mif_Retcode = pnfs_makeD_TXTtoDB(vru_Info, ma_String, mif_ReadMax, vrs_ErrMsg)

                    If mif_Retcode <> 0 Then
                        pffs_ChangeTXTtoDB = mif_Retcode
                        FileClose(mif_ReadCut)
                        ' A failed detail write calls pnss_CleanUp on the target database before
                        ' returning.
                        pnss_CleanUp(vru_Info.DBName, vru_Info.Syubetu, vru_Info.DBfno)
                        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                        Exit Function
                    End If

                Case 8

                    ' Layout section 3 is the trailer part. The same too-few-fields check applies,
                    ' with message 2218.
                    mi_max = pffs_GetKoumokuNum(vru_Info.Syubetu, 3)

                    If mi_max > mif_ReadMax Then
                        pffs_ChangeTXTtoDB = 5006
                        vrs_ErrMsg = vrs_ErrMsg & vbCrLf & PCBank.FBWCommon.MessageService.GetMsg(2218, "")
                        Exit Do
                    Else

                        If mi_max + 1 < mif_ReadMax Then

                            mif_ReadMax = mi_max

                        End If

                    End If

                    mif_Retcode = pnfs_makeT_TXTtoDB(vru_Info, ma_String, mif_ReadMax, vrs_ErrMsg)

                    If mif_Retcode <> 0 Then
                        pffs_ChangeTXTtoDB = mif_Retcode
                        FileClose(mif_ReadCut)
                        pnss_CleanUp(vru_Info.DBName, vru_Info.Syubetu, vru_Info.DBfno)
                        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                        Exit Function
                    End If
                ' An end record stops reading, and any lines after it are never read.
                Case 9

                    Exit Do

                ' Unknown kinds, including 0 from an unreadable kind field, also end the loop
                ' without an error code.
                Case Else


                    Exit Do

            End Select


        Loop
        ' Every Exit Do arrives here: 5006 failures, the end record, unknown kinds and plain EOF.
        ' The 5006 result set before the exit is kept as the return value.
        FileClose(mif_ReadCut)


        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

        Exit Function


SYSTEM_ERROR_HANDLER:
        ' Any runtime error returns 5999. The error number and description are appended to the
        ' message, and the file handle is closed.
        pffs_ChangeTXTtoDB = 5999
        vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "    (" & "エラー番号=" & CStr(Err.Number) & ") " & Err.Description
        vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "    " & "pffs_ChangeTXTtoDB : システムエラー"
        FileClose(mif_ReadCut)
        PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Function

    '''
    '''項目情報をDBへコンバート
    '''
    '''   戻り値 (I)
    '''
    Private Function pnfs_makeH_TXTtoDB(ByRef vru_Info As InfoDBTXT, ByRef vrs_Koumoku() As String, ByRef vrs_maxIndex As Integer, ByRef vrs_ErrMsg As String) As Integer

        ' Dispatches on Syubetu to the per-kind header writer. Kinds 11 and 12 share one writer,
        ' and a kind with no Case here, such as 24, returns 0 without writing anything.
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        pnfs_makeH_TXTtoDB = 0

        Select Case vru_Info.Syubetu

            Case 11, 12

                pnfs_makeH_TXTtoDB = pnfs_makeH_TXTtoDB11(vru_Info, vrs_Koumoku, vrs_maxIndex, vrs_ErrMsg)

            Case 21

                pnfs_makeH_TXTtoDB = pnfs_makeH_TXTtoDB21(vru_Info, vrs_Koumoku, vrs_maxIndex, vrs_ErrMsg)

            Case 76

                pnfs_makeH_TXTtoDB = pnfs_makeH_TXTtoDB76(vru_Info, vrs_Koumoku, vrs_maxIndex, vrs_ErrMsg)

            Case 77

                pnfs_makeH_TXTtoDB = pnfs_makeH_TXTtoDB77(vru_Info, vrs_Koumoku, vrs_maxIndex, vrs_ErrMsg)

            Case 86

                pnfs_makeH_TXTtoDB = pnfs_makeH_TXTtoDB86(vru_Info, vrs_Koumoku, vrs_maxIndex, vrs_ErrMsg)

            Case 87

                pnfs_makeH_TXTtoDB = pnfs_makeH_TXTtoDB87(vru_Info, vrs_Koumoku, vrs_maxIndex, vrs_ErrMsg)

            Case 91

                pnfs_makeH_TXTtoDB = pnfs_makeH_TXTtoDB91(vru_Info, vrs_Koumoku, vrs_maxIndex, vrs_ErrMsg)

            Case 99

                pnfs_makeH_TXTtoDB = pnfs_makeH_TXTtoDB99(vru_Info, vrs_Koumoku, vrs_maxIndex, vrs_ErrMsg)

        End Select

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Function

    '''
    ''' TXT>ZEN 変換
    '''
    '''   戻り値 (I)
    '''
    Private Function pnfs_makeH_TXTtoZEN(ByRef vru_Info As InfoZENTXT, ByRef vrs_Koumoku() As String, ByRef vrs_maxIndex As Integer, ByRef vrs_OutLine As String, ByRef vrs_ErrMsg As String) As Integer

        ' Builds the header output line from vrs_Koumoku using the 種類 = 1 layout rows of the table
        ' chosen by Syubetu. It returns 0, returns 101 if any character field fails formatting, or
        ' returns 5999 on a runtime error.
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim mf_RSHKHjc11 As PCBank.FBWCommon.DB.Recordset
        Dim mf_DtaBase As PCBank.FBWCommon.DB.Database
        Dim ms_ConStr, ms_SQL, MS_Out As String
        Dim mv_Value As Object
        Dim mi_cvtsize As Integer
        Dim mi_Retcode As Integer
        Dim mi_count As Integer

        On Error GoTo SYSTEM_ERROR_HANDLER

        pnfs_makeH_TXTtoZEN = 0

        Select Case vru_Info.Syubetu

            Case 11, 12

                ms_SQL = "FL全銀給賞情報"

            Case 21

                ms_SQL = "FL全銀総振情報"

            Case 24

                ms_SQL = "FL全銀支払情報"

            Case 76

                ms_SQL = "FL全銀法税都情報"

            Case 77

                ms_SQL = "FL全銀法税市情報"

            Case 86

                ms_SQL = "FL全銀法税都情報新"

            Case 87

                ms_SQL = "FL全銀法税市情報新"

            Case 91

                ms_SQL = "FL全銀口振情報"

            Case 99

                ' When the center setting is 5, kind 99 reads a separate layout table from the one
                ' the other centers use.
                If cdz_Common.vgs_SIM_Center = 5 Then

                    ms_SQL = "FL全銀個税情報（旧さくら銀行用）"


                Else


                    ms_SQL = "FL全銀個税情報"

                End If


            ' An unlisted kind leaves ms_SQL empty, so the query built below names no table.
            Case Else

        End Select

        ms_ConStr = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vru_Info.DBName & ";Jet OLEDB:Database Password=" & "<DB_PASSWORD>;"

        mf_DtaBase = New PCBank.FBWCommon.DB.Database()

        mf_DtaBase.ConnectionString = ms_ConStr
        mf_DtaBase.Open()

        ' Ordering by 番号 fixes the column order of the output line, because each row's text is
        ' appended in turn.
        ms_SQL = "SELECT * From " & ms_SQL & " Where [種類] = 1 Order by [番号]"

        mf_RSHKHjc11 = mf_DtaBase.Execute(ms_SQL)

        vrs_OutLine = ""
        ' mi_count is 1-based and goes up for every layout row, including filler and unhandled
        ' rows. The i-th layout row therefore always reads vrs_Koumoku(i).
        mi_count = 1
        Do Until mf_RSHKHjc11.EOF

            Select Case mf_RSHKHjc11.Fields("特殊").Value

                Case 0

                    If mf_RSHKHjc11.Fields("データ型").Value = "N" Then

                        ' Layout rows beyond the fields supplied get the numeric default 0 instead
                        ' of reading past vrs_maxIndex.
                        If mi_count > vrs_maxIndex Then
                            mv_Value = 0

                        Else
                            mv_Value = RTrim(vrs_Koumoku(mi_count))

                        End If

                        mi_cvtsize = mf_RSHKHjc11.Fields("サイズ").Value

                        mi_Retcode = pnfs_FormatN(mv_Value, mi_cvtsize, MS_Out)

                        ' pnfs_FormatN takes the size by reference, and the resulting size is
                        ' stored back into the row's サイズ field.
                        mf_RSHKHjc11.Fields("サイズ").Value = mi_cvtsize

                        vrs_OutLine = vrs_OutLine & MS_Out

                    ElseIf mf_RSHKHjc11.Fields("データ型").Value = "C" Then

                        If mi_count > vrs_maxIndex Then

                            mv_Value = ""

                        Else

                            mv_Value = vrs_Koumoku(mi_count)

                        End If

                        mi_cvtsize = mf_RSHKHjc11.Fields("サイズ").Value

                        mi_Retcode = pnfs_FormatC(mv_Value, mi_cvtsize, MS_Out)

                        mf_RSHKHjc11.Fields("サイズ").Value = mi_cvtsize

                        vrs_OutLine = vrs_OutLine & MS_Out

                        ' A character formatting failure adds message 2219 naming the item and
                        ' sets the result to 101. The line is still completed and the loop goes
                        ' on.
                        If mi_Retcode <> 0 Then
                            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & PCBank.FBWCommon.MessageService.GetMsg(2219, CStr(mf_RSHKHjc11.Fields("項目名").Value))
                            pnfs_makeH_TXTtoZEN = 101
                        End If

                    End If


                Case 1

                    ' Special 1 (and 5 below) emits サイズ spaces, whatever the input field holds.
                    vrs_OutLine = vrs_OutLine & New String(" "c, mf_RSHKHjc11.Fields("サイズ").Value)

                Case 2

                    If mi_count > vrs_maxIndex Then

                        mv_Value = ""

                        mi_cvtsize = mf_RSHKHjc11.Fields("サイズ").Value

                        mi_Retcode = pnfs_FormatC(mv_Value, mi_cvtsize, MS_Out)

                        mf_RSHKHjc11.Fields("サイズ").Value = mi_cvtsize

                    Else

                        ' Special 2 outputs the value as at least four digits. For example, "7"
                        ' gives "0007", "12345" stays "12345", and non-numeric text gives "0000".
                        ' A missing field is instead formatted as an empty character field.
                        MS_Out = VB6.Format(Val(vrs_Koumoku(mi_count)), "0000")

                    End If

                    vrs_OutLine = vrs_OutLine & MS_Out

                Case 5

                    vrs_OutLine = vrs_OutLine & New String(" "c, mf_RSHKHjc11.Fields("サイズ").Value)

                ' Other special values add nothing but still use up an input index.
                Case Else

            End Select

            mf_RSHKHjc11.MoveNext()

            mi_count += 1

        Loop
        ' The recordset and connection are opened and closed within each call.
        mf_RSHKHjc11.Close()
        mf_DtaBase.Close()


        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        Exit Function

SYSTEM_ERROR_HANDLER:
        pnfs_makeH_TXTtoZEN = 5999
        vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "    (" & "エラー番号=" & CStr(Err.Number) & ") " & Err.Description
        vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "    " & "makeH_TXTtoZEN : システムエラー"
        PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        ' The error path closes the connection if it was opened.
        If Not mf_DtaBase Is Nothing Then mf_DtaBase.Close()
    End Function

    '''
    ''' TXT>ZEN 変換
    '''
    '''   戻り値 (I)
    '''
    Private Function pnfs_makeD_TXTtoZEN(ByRef vru_Info As InfoZENTXT, ByRef vrs_Koumoku() As String, ByRef vrs_maxIndex As Integer, ByRef vrs_OutLine As String, ByRef vrs_ErrMsg As String) As Integer

        ' Builds one detail output line using the 種類 = 2 layout rows. Unlike the header and
        ' trailer builders, it writes no trace log and shares its recordset through vao_RSZengin.
        Dim ms_ConStr, ms_SQL, MS_Out As String
        Dim mv_Value As Object
        Dim mi_cvtsize As Integer
        Dim mi_Retcode As Integer
        Dim mi_count As Integer
        Dim mf_DtaBase As PCBank.FBWCommon.DB.Database

        On Error GoTo SYSTEM_ERROR_HANDLER

        pnfs_makeD_TXTtoZEN = 0

        Select Case vru_Info.Syubetu

            Case 11, 12

                ms_SQL = "FL全銀給賞情報"

            Case 21

                ms_SQL = "FL全銀総振情報"

            Case 24

                ms_SQL = "FL全銀支払情報"

            Case 76

                ms_SQL = "FL全銀法税都情報"

            Case 77

                ms_SQL = "FL全銀法税市情報"

            Case 86

                ms_SQL = "FL全銀法税都情報新"

            Case 87

                ms_SQL = "FL全銀法税市情報新"

            Case 91

                ms_SQL = "FL全銀口振情報"

            Case 99

                If cdz_Common.vgs_SIM_Center = 5 Then

                    ms_SQL = "FL全銀個税情報（旧さくら銀行用）"


                Else


                    ms_SQL = "FL全銀個税情報"

                End If


            Case Else

        End Select

        ' While the flag is False, each call opens the database and queries the detail layout
        ' again into vao_RSZengin. The flag is read here but not set.
        If vms_RSZengen_Flag = False Then

            ms_ConStr = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vru_Info.DBName & ";Jet OLEDB:Database Password=" & "<DB_PASSWORD>;"

            mf_DtaBase = New PCBank.FBWCommon.DB.Database()

            mf_DtaBase.ConnectionString = ms_ConStr

            mf_DtaBase.Open()

            ms_SQL = "SELECT * From " & ms_SQL & " Where [種類] = 2 Order by [番号]"
            '明細レコード
            vao_RSZengin = mf_DtaBase.Execute(ms_SQL)

        Else

            ' When the flag is True, the cached layout recordset is rewound and reused, with no
            ' new connection or query.
            vao_RSZengin.MoveFirst()
        End If

        vrs_OutLine = ""
        mi_count = 1
        Do Until vao_RSZengin.EOF

            Select Case vao_RSZengin.Fields("特殊").Value

                ' Specials 0, 7, 8 and 10 all go through the normal numeric or character
                ' formatting.
                Case 0, 7, 8, 10

                    If vao_RSZengin.Fields("データ型").Value = "N" Then

                        If mi_count > vrs_maxIndex Then
                            mv_Value = 0
                        Else
                            mv_Value = RTrim(vrs_Koumoku(mi_count))

                        End If

                        mi_cvtsize = vao_RSZengin.Fields("サイズ").Value

                        mi_Retcode = pnfs_FormatN(mv_Value, mi_cvtsize, MS_Out)

                        vao_RSZengin.Fields("サイズ").Value = mi_cvtsize

                        vrs_OutLine = vrs_OutLine & MS_Out

                    ElseIf vao_RSZengin.Fields("データ型").Value = "C" Then

                        If mi_count > vrs_maxIndex Then
                            mv_Value = ""

                            mi_cvtsize = vao_RSZengin.Fields("サイズ").Value

                            mi_Retcode = pnfs_FormatC(mv_Value, mi_cvtsize, MS_Out)

                            vao_RSZengin.Fields("サイズ").Value = mi_cvtsize

                        Else
                            mv_Value = vrs_Koumoku(mi_count)
                            ' For specials 7 and 8, a value that pffs_isSeisuu flags as nonzero is
                            ' written as a fixed ten-digit number, for example "42" becomes
                            ' "0000000042", whatever サイズ says. Other values go through
                            ' pnfs_FormatC.
                            If vao_RSZengin.Fields("特殊").Value = 7 _
                            Or vao_RSZengin.Fields("特殊").Value = 8 Then

                                If pffs_isSeisuu(mv_Value, 0) <> 0 Then
                                    MS_Out = VB6.Format(Val(mv_Value), "0000000000")
                                Else
                                    mi_cvtsize = vao_RSZengin.Fields("サイズ").Value

                                    mi_Retcode = pnfs_FormatC(mv_Value, mi_cvtsize, MS_Out)

                                    vao_RSZengin.Fields("サイズ").Value = mi_cvtsize

                                End If

                            Else
                                mi_cvtsize = vao_RSZengin.Fields("サイズ").Value

                                mi_Retcode = pnfs_FormatC(mv_Value, mi_cvtsize, MS_Out)

                                vao_RSZengin.Fields("サイズ").Value = mi_cvtsize
                            End If

                        End If

                        vrs_OutLine = vrs_OutLine & MS_Out

                        ' As in the header builder, a character formatting failure records message
                        ' 2219 and result 101 but does not stop the line.
                        If mi_Retcode <> 0 Then
                            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & PCBank.FBWCommon.MessageService.GetMsg(2219, CStr(vao_RSZengin.Fields("項目名").Value))
                            pnfs_makeD_TXTtoZEN = 101
                        End If

                    End If


                Case 1

                    vrs_OutLine = vrs_OutLine & New String(" "c, vao_RSZengin.Fields("サイズ").Value)

                Case 5

                    vrs_OutLine = vrs_OutLine & New String(" "c, vao_RSZengin.Fields("サイズ").Value)

                ' Special 11 zero-fills the trimmed text on the left to サイズ, or keeps only its
                ' leftmost サイズ characters. With サイズ 5, "123" gives "00123", "1234567" gives
                ' "12345", and a missing field gives "00000".
                Case 11

                    If mi_count > vrs_maxIndex Then

                        MS_Out = ""

                    Else

                        MS_Out = Trim(vrs_Koumoku(mi_count))

                    End If

                    If Len(MS_Out) < vao_RSZengin.Fields("サイズ").Value Then

                        MS_Out = New String("0"c, vao_RSZengin.Fields("サイズ").Value - Len(MS_Out)) & MS_Out

                    Else

                        MS_Out = Left(MS_Out, vao_RSZengin.Fields("サイズ").Value)

                    End If

                    vrs_OutLine = vrs_OutLine & MS_Out

                Case Else

            End Select

            vao_RSZengin.MoveNext()

            mi_count += 1

        Loop


        ' The success path closes neither vao_RSZengin nor the connection, so the recordset can
        ' still be used by the MoveFirst branch on a later call.
        Exit Function

SYSTEM_ERROR_HANDLER:
        ' Errors return 5999 with the error details appended; this path writes no debug "終了"
        ' entry.
        pnfs_makeD_TXTtoZEN = 5999
        vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "    (" & "エラー番号=" & CStr(Err.Number) & ") " & Err.Description
        vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "    " & "makeD_TXTtoZEN : システムエラー"
        PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)
    End Function

    '''
    ''' TXT>ZEN 変換
    '''
    '''   戻り値 (I)
    '''
    Private Function pnfs_makeT_TXTtoZEN(ByRef vru_Info As InfoZENTXT, ByRef vrs_Koumoku() As String, ByRef vrs_maxIndex As Integer, ByRef vrs_OutLine As String, ByRef vrs_ErrMsg As String) As Integer

        ' Builds the trailer output line from the 種類 = 3 layout rows, opening and closing its own
        ' connection for each call, the same way the header builder does.
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim mf_RSHKHjc11 As PCBank.FBWCommon.DB.Recordset
        Dim mf_DtaBase As PCBank.FBWCommon.DB.Database
        Dim ms_ConStr, ms_SQL, MS_Out As String
        Dim mv_Value As Object
        Dim mi_cvtsize As Integer
        Dim mi_Retcode As Integer
        Dim mi_count As Integer

        On Error GoTo SYSTEM_ERROR_HANDLER

        pnfs_makeT_TXTtoZEN = 0

        Select Case vru_Info.Syubetu

            Case 11, 12

                ms_SQL = "FL全銀給賞情報"

            Case 21

                ms_SQL = "FL全銀総振情報"

            Case 24

                ms_SQL = "FL全銀支払情報"

            Case 76

                ms_SQL = "FL全銀法税都情報"

            Case 77

                ms_SQL = "FL全銀法税市情報"

            Case 86

                ms_SQL = "FL全銀法税都情報新"

            Case 87

                ms_SQL = "FL全銀法税市情報新"

            Case 91

                ms_SQL = "FL全銀口振情報"

            Case 99

                ' Kind 99 always reads the standard layout table here, with no check of the center
                ' setting.
                ms_SQL = "FL全銀個税情報"

            Case Else

        End Select

        ms_ConStr = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vru_Info.DBName & ";Jet OLEDB:Database Password=" & "<DB_PASSWORD>;"

        mf_DtaBase = New PCBank.FBWCommon.DB.Database()

        mf_DtaBase.ConnectionString = ms_ConStr

        mf_DtaBase.Open()

        ms_SQL = "SELECT * From " & ms_SQL & " Where [種類] = 3 Order by [番号]"

        mf_RSHKHjc11 = mf_DtaBase.Execute(ms_SQL)

        vrs_OutLine = ""
        mi_count = 1
        Do Until mf_RSHKHjc11.EOF

            Select Case mf_RSHKHjc11.Fields("特殊").Value

                ' Specials 0 and 9 take the field value and apply normal numeric or character
                ' formatting.
                Case 0, 9

                    If mf_RSHKHjc11.Fields("データ型").Value = "N" Then

                        If mi_count > vrs_maxIndex Then
                            mv_Value = 0

                        Else
                            mv_Value = RTrim(vrs_Koumoku(mi_count))

                        End If

                        mi_cvtsize = mf_RSHKHjc11.Fields("サイズ").Value

                        mi_Retcode = pnfs_FormatN(mv_Value, mi_cvtsize, MS_Out)

                        mf_RSHKHjc11.Fields("サイズ").Value = mi_cvtsize

                        vrs_OutLine = vrs_OutLine & MS_Out

                    ElseIf mf_RSHKHjc11.Fields("データ型").Value = "C" Then

                        If mi_count > vrs_maxIndex Then

                            mv_Value = ""

                        Else

                            mv_Value = vrs_Koumoku(mi_count)

                        End If

                        mi_cvtsize = mf_RSHKHjc11.Fields("サイズ").Value

                        mi_Retcode = pnfs_FormatC(mv_Value, mi_cvtsize, MS_Out)

                        mf_RSHKHjc11.Fields("サイズ").Value = mi_cvtsize

                        vrs_OutLine = vrs_OutLine & MS_Out

                        If mi_Retcode <> 0 Then
                            vrs_ErrMsg = vrs_ErrMsg & vbCrLf & PCBank.FBWCommon.MessageService.GetMsg(2219, CStr(mf_RSHKHjc11.Fields("項目名").Value))
                            pnfs_makeT_TXTtoZEN = 101
                        End If

                    End If


                Case 1

                    vrs_OutLine = vrs_OutLine & New String(" "c, mf_RSHKHjc11.Fields("サイズ").Value)

                Case 4

                    ' Special 4 always writes a zero formatted to サイズ, ignoring the input field.
                    ' That field's index is still used up.
                    mi_cvtsize = mf_RSHKHjc11.Fields("サイズ").Value

                    mi_Retcode = pnfs_FormatN(0, mi_cvtsize, MS_Out)

                    mf_RSHKHjc11.Fields("サイズ").Value = mi_cvtsize

                    vrs_OutLine = vrs_OutLine & MS_Out

                Case 5

                    vrs_OutLine = vrs_OutLine & New String(" "c, mf_RSHKHjc11.Fields("サイズ").Value)
                Case Else

            End Select

            mf_RSHKHjc11.MoveNext()

            mi_count += 1

        Loop
        ' Both objects are closed only on the normal path. The error path below closes just the
        ' connection.
        mf_RSHKHjc11.Close()
        mf_DtaBase.Close()


        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

        Exit Function

SYSTEM_ERROR_HANDLER:
        pnfs_makeT_TXTtoZEN = 5999
        vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "    (" & "エラー番号=" & CStr(Err.Number) & ") " & Err.Description
        vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "    " & "makeT_TXTtoZEN : システムエラー"
        PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        If Not mf_DtaBase Is Nothing Then mf_DtaBase.Close()
    End Function

End Module
