' Converts a 全銀 transfer file into a text file and maps 法税市 data records into an Access database.
' pffs_ChangeZENtoTXT reads the input bytes one record at a time and picks a builder by the
' record's first character. Each built line is written to the output file. The header builder and
' the two DB writers read a layout table in the Access file named by vru_Info.DBName. Its rows, in
' 番号 order, give each field's start position, size, data type and a special-handling code.
' pnfs_makeD_ZENtoDB77 and pnfs_makeD_ZENtoDB87 append one row to 法税市ＤTBL and update the module
' counters vms_GoukeiKensu and vms_SousinKensu; they differ only in which layout table they read.
' Each function starts its result at 0, returns 5999 from its error handler, and appends messages
' to vrs_ErrMsg rather than replacing it.
Option Strict Off
Option Explicit On

Imports System.IO.StreamWriter
Imports Microsoft.VisualBasic.Compatibility
Imports FBWCOMMN
Imports FTRLibrary.PCBank
Imports FTRLibrary.PCBank.FBWCommon.FileUtils
Imports FTRLibrary.PCBank.FBWCommon
Imports FTRLibrary.PCBank.Const

Partial Module CDZ_FLC

	'2008/01/31
	'全銀完了レポート対応

	'********************************************************************************
	'*														*
	'*		名	称 : 全銀データ─＞ＤＢ変換関数 X'FER (vbdllファイル) CDZ_FLA.vb	*
	'*		機	能 : 全銀データをＤＢにする & 住民税専用関数			*
	'*														*
	'*		その他	:											*
	'*														*
	'********************************************************************************

	Private Function pnfs_makeD_ZENtoDB77(ByRef vru_Info As InfoDBZEN, ByRef vrs_Record As String, ByRef vrs_ErrMsg As String, ByRef vrs_MasFlg As Integer) As Integer

		Dim wk_trf As String
		Dim itemValue As Object
		Dim kensu As Integer
		Dim conName As String
		Dim wcon As FTRLibrary.PCBank.FBWCommon.DB.Database
		Dim wis As FTRLibrary.PCBank.FBWCommon.DB.Recordset
		Dim wis_data As FTRLibrary.PCBank.FBWCommon.DB.Recordset
		Dim table As String = "法税市ＤTBL"
		Dim itemName As String = "FL全銀法税市情報"

		On Error GoTo L0
		pnfs_makeD_ZENtoDB77 = 0

		' コネクションを作成
		conName = "Provider=Microsoft.ACE.OLEDB.12.0;" &
				  "Data Source=" & vru_Info.DBName & ";Jet OLEDB:Database Password=<DB_PASSWORD>;"
		' Each call opens and closes its own connection, so nothing is held open between records.
		wcon = New FTRLibrary.PCBank.FBWCommon.DB.Database
		wcon.ConnectionString = conName
		wcon.Open()

		table = "SELECT * From " & table

		' The whole table is opened so that AddNew can append a row; none of its existing rows are
		' read here.
		wis_data = wcon.Execute(table)

		' Only layout rows of 種類 2 describe data records, and ordering by 番号 fixes the order in
		' which columns are filled.
		itemName = "SELECT * From " & itemName & " Where [種類] = 2 Order by [番号]"
		wis = wcon.Execute(itemName)

		wis_data.AddNew()

		While wis.EOF <> True

			' Only 特殊DB 0 and 6 copy a field from the record; 1 and every other value leave the
			' column untouched.
			Select Case wis.Fields("特殊DB").Value
				Case 0, 6
					' データ型に応じて編集する
					If wis.Fields("データ型DB").Value = "N" Then
						' 数値項目 : 先頭ゼロサブレス処理
						wk_trf = Mid(vrs_Record, wis.Fields("開始位置").Value, wis.Fields("サイズ").Value)
						' Val drops leading zeros, so a 5-character slice 00120 stores 120, and a
						' slice of spaces stores 0.
						wis_data.Fields(wis.Fields("DB番号").ToString).Value = Val(wk_trf)
					Else
						If wis.Fields("データ型DB").Value = "C" Then
							' 数値項目以外
							wk_trf = Mid(vrs_Record, wis.Fields("開始位置").Value, wis.Fields("サイズ").Value)
							kensu = pnfs_FormatC4(wk_trf, wis.Fields("サイズ").Value, itemValue)      ' フィールド(文字列型)チェック & 後置スペース編集
							' The target column name is taken from the layout row's DB番号 field.
							wis_data.Fields(wis.Fields("DB番号").ToString).Value = itemValue
						End If
					End If
				Case 1
				Case Else
			End Select

			wis.MoveNext()

		End While

		wis.Close()
		' Setting wis to Nothing makes errors raised after the loop take the plain-message branch
		' at L0, instead of reading fields from a closed layout.
		wis = Nothing

		' These columns are written after the loop, so they override anything the layout mapped
		' into them. The kana name is cleared and then refilled only when vrs_MasFlg is nonzero.
		wis_data.Fields("ファイル識別番号").Value = vru_Info.DBfno          ' ファイル識別番号
		wis_data.Fields("市町村名漢字").Value = Nothing                     ' 市町村名（漢字）
		wis_data.Fields("市町村名カナ").Value = Nothing                     ' 市町村名（カナ）
		wis_data.Fields("明細作成日").Value = Now

		' 2008/01/31　集計処理追加 >>>
		'全銀完了レポート対応
		vms_GoukeiKensu = vms_GoukeiKensu + 1
		' vms_GoukeiKensu counts every record that reaches this point. vms_SousinKensu counts only
		' records where at least one of the four amounts is nonzero, so a record with all four at
		' 0 adds to the first count only.
		If wis_data.Fields("法市法人税割額").Value <> 0 Or wis_data.Fields("法市均等割額").Value <> 0 Or wis_data.Fields("法市延滞金").Value <> 0 Or wis_data.Fields("法市督促手数料").Value <> 0 Then
			vms_SousinKensu = vms_SousinKensu + 1
		End If
		' <<< 2008/01/31

		' 2008/09/09　市区町村名カナ追加 >>>
		If vrs_MasFlg <> 0 Then
			' The kana name comes from the 15 characters starting at position 72 of the record,
			' with trailing spaces removed.
			wis_data.Fields("市町村名カナ").Value = RTrim(Mid(vrs_Record, 72, 15)) ' 市町村名（カナ）
		End If
		' <<< 2008/09/09

		wis_data.Update()
		wis_data.Close()
		wcon.Close()

		Exit Function
' The error text names the layout row that was current when the error was raised, while the layout is open.
L0:
		pnfs_makeD_ZENtoDB77 = 5999 'SYSTEM ERROR
		If wis IsNot Nothing Then
			' VB6.Format pads to three digits, so start 5 and size 20 give (開始位置=005,サイズ=020).
			vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "*エラー  (開始位置=" & VB6.Format(wis.Fields("開始位置").Value, "000") & "," & "サイズ=" & VB6.Format(wis.Fields("サイズ").Value, "000") & ")  " & wis.Fields("項目名").Value & " : " & Err.Description
			wis.Close()
		Else
			' Reached when the error came before the layout was opened or after the loop released
			' it.
			vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "*エラー  : " & Err.Description
		End If
		If wis_data IsNot Nothing Then wis_data.Close()
		If wcon IsNot Nothing Then wcon.Close()
		PCBank.FBWCommon.TraceLog.ErrorLog(vgs_UserID, Err.Description)

	End Function

	''' <summary>
	''' Does the same mapping as pnfs_makeD_ZENtoDB77 into the same 法税市ＤTBL, but takes field
	''' positions from FL全銀法税市情報新. The counters and the kana rule are identical.
	''' </summary>
	Private Function pnfs_makeD_ZENtoDB87(ByRef vru_Info As InfoDBZEN, ByRef vrs_Record As String, ByRef vrs_ErrMsg As String, ByRef vrs_MasFlg As Integer) As Integer

		Dim wk_trf As String
		Dim itemValue As Object
		Dim kensu As Integer
		Dim conName As String
		Dim wcon As FTRLibrary.PCBank.FBWCommon.DB.Database
		Dim wis As FTRLibrary.PCBank.FBWCommon.DB.Recordset
		Dim wis_data As FTRLibrary.PCBank.FBWCommon.DB.Recordset
		Dim table As String = "法税市ＤTBL"
		Dim itemName As String = "FL全銀法税市情報新"

		On Error GoTo L0
		pnfs_makeD_ZENtoDB87 = 0

		' コネクションを作成
		conName = "Provider=Microsoft.ACE.OLEDB.12.0;" &
				  "Data Source=" & vru_Info.DBName & ";Jet OLEDB:Database Password=<DB_PASSWORD>;"
		wcon = New FTRLibrary.PCBank.FBWCommon.DB.Database
		wcon.ConnectionString = conName
		wcon.Open()

		table = "SELECT * From " & table

		wis_data = wcon.Execute(table)

		itemName = "SELECT * From " & itemName & " Where [種類] = 2 Order by [番号]"
		wis = wcon.Execute(itemName)

		wis_data.AddNew()

		While wis.EOF <> True

			Select Case wis.Fields("特殊DB").Value
				Case 0, 6
					' データ型に応じて編集する
					If wis.Fields("データ型DB").Value = "N" Then
						' 数値項目 : 先頭ゼロサブレス処理
						wk_trf = Mid(vrs_Record, wis.Fields("開始位置").Value, wis.Fields("サイズ").Value)
						wis_data.Fields(wis.Fields("DB番号").ToString).Value = Val(wk_trf)
					Else
						If wis.Fields("データ型DB").Value = "C" Then
							' 数値項目以外
							wk_trf = Mid(vrs_Record, wis.Fields("開始位置").Value, wis.Fields("サイズ").Value)
							kensu = pnfs_FormatC4(wk_trf, wis.Fields("サイズ").Value, itemValue)      ' フィールド(文字列型)チェック & 後置スペース編集
							wis_data.Fields(wis.Fields("DB番号").ToString).Value = itemValue
						End If
					End If
				Case 1
				Case Else
			End Select

			wis.MoveNext()

		End While

		wis.Close()
		wis = Nothing

		wis_data.Fields("ファイル識別番号").Value = vru_Info.DBfno          ' ファイル識別番号
		wis_data.Fields("市町村名漢字").Value = Nothing                     ' 市町村名（漢字）
		wis_data.Fields("市町村名カナ").Value = Nothing                     ' 市町村名（カナ）
		wis_data.Fields("明細作成日").Value = Now

		' 2008/01/31　集計処理追加 >>>
		'全銀完了レポート対応
		vms_GoukeiKensu = vms_GoukeiKensu + 1
		If wis_data.Fields("法市法人税割額").Value <> 0 Or wis_data.Fields("法市均等割額").Value <> 0 Or wis_data.Fields("法市延滞金").Value <> 0 Or wis_data.Fields("法市督促手数料").Value <> 0 Then
			vms_SousinKensu = vms_SousinKensu + 1
		End If
		' <<< 2008/01/31

		' 2008/09/09　市区町村名カナ追加 >>>
		If vrs_MasFlg <> 0 Then
			wis_data.Fields("市町村名カナ").Value = RTrim(Mid(vrs_Record, 72, 15)) ' 市町村名（カナ）
		End If
		' <<< 2008/09/09

		wis_data.Update()
		wis_data.Close()
		wcon.Close()

		Exit Function
L0:
		' Like DB77, the message names the current layout row only while that layout is still
		' open.
		pnfs_makeD_ZENtoDB87 = 5999 'SYSTEM ERROR
		If wis IsNot Nothing Then
			vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "*エラー  (開始位置=" & VB6.Format(wis.Fields("開始位置").Value, "000") & "," & "サイズ=" & VB6.Format(wis.Fields("サイズ").Value, "000") & ")  " & wis.Fields("項目名").Value & " : " & Err.Description
			wis.Close()
		Else
			vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "*エラー  : " & Err.Description
		End If
		If wis_data IsNot Nothing Then wis_data.Close()
		If wcon IsNot Nothing Then wcon.Close()
		PCBank.FBWCommon.TraceLog.ErrorLog(vgs_UserID, Err.Description)

	End Function

	''' <summary>
	''' Returns 0 when records convert up to the end record, or when the bytes run out without one.
	''' It returns the builder's code when a builder fails, and 5999 for an unknown record type or a
	''' runtime error.
	''' </summary>
	Public Function pffs_ChangeZENtoTXT(ByRef vru_Info As InfoZENTXT, ByRef vrs_ErrMsg As String) As Integer

		Dim vln_InCount As Long
		Dim wk_len As Integer
		Dim lop_cnt As Integer
		Dim wk_tmp As String
		Dim vls_OutLine As String
		Dim sx As String
		Dim vlf_In As Integer
		Dim vlf_Out As Integer

		PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")

		On Error GoTo L4

		pffs_ChangeZENtoTXT = 0

		' This blank line only sizes the first read: RecSize bytes, plus 2 for CR LF when flgCRLF
		' is set. For example, RecSize 120 gives a 122-byte first read.
		vls_OutLine = Space(vru_Info.RecSize)
		If vru_Info.flgCRLF <> 0 Then
			vls_OutLine = vls_OutLine & Space(2)
		End If

		vlf_In = FreeFile()

		' Opening in Input mode and closing at once makes a missing input file fail here, before
		' the output file is created.
		FileOpen(vlf_In, vru_Info.InFileName, OpenMode.Input)
		FileClose(vlf_In)

		FileOpen(vlf_In, vru_Info.InFileName, OpenMode.Binary, OpenAccess.Read)

		vlf_Out = FreeFile()

		' Output mode creates or overwrites the output file.
		FileOpen(vlf_Out, vru_Info.OutFileName, OpenMode.Output)
		vrs_ErrMsg = vrs_ErrMsg & vbCrLf & PCBank.FBWCommon.MessageService.GetMsg(1083, "")

		Dim b() As Byte

		''データの取得開始
		b = FileGetBytes(vlf_In, vru_Info.InFileName, vln_InCount)

		' Change 2018.12.26 全銀フォーマットがカンマ区切りファイルのファイルサイズを長く　非オンライン対象　Start -----------------------------------------
		Do While vln_InCount > wk_len

			' Each read starts at byte wk_len + 1 and asks for the ANSI byte length of
			' vls_OutLine, which after the first pass is the previous record. ln is the number of
			' bytes consumed, so wk_len tracks the offset until it reaches vln_InCount.
			Dim ln As Integer = AnsiInputBytes(vln_InCount, b, wk_len + 1, PCBank.FBWCommon.AnsiUtils.AnsiLenB(vls_OutLine), sx)

			vls_OutLine = sx
			wk_len = wk_len + ln

			' Change 2018.12.26 全銀フォーマットがカンマ区切りファイルのファイルサイズを長く　非オンライン対象　End -----------------------------------------
			Select Case Left(vls_OutLine, 1)
				Case "1"    ' ヘッダーレコード
					lop_cnt = pnfs_makeH_ZENtoTXT(vru_Info, vls_OutLine, wk_tmp, vrs_ErrMsg)
					' A nonzero builder result stops the loop before this line is written, so the
					' output ends at the last good record.
					If lop_cnt <> 0 Then
						pffs_ChangeZENtoTXT = lop_cnt
						Exit Do
					End If
					PrintLine(vlf_Out, wk_tmp)

				Case "2"    ' データレコード 
					lop_cnt = pnfs_makeD_ZENtoTXT(vru_Info, vls_OutLine, wk_tmp, vrs_ErrMsg)
					If lop_cnt <> 0 Then
						pffs_ChangeZENtoTXT = lop_cnt
						Exit Do
					End If
					PrintLine(vlf_Out, wk_tmp)

				Case "8"    ' トレーラーレコード
					lop_cnt = pnfs_makeT_ZENtoTXT(vru_Info, vls_OutLine, wk_tmp, vrs_ErrMsg)
					If lop_cnt <> 0 Then
						pffs_ChangeZENtoTXT = lop_cnt
						Exit Do
					End If
					PrintLine(vlf_Out, wk_tmp)

				Case "9"    ' エンドレコード
					lop_cnt = pnfs_makeE_ZENtoTXT(vru_Info, vls_OutLine, wk_tmp, vrs_ErrMsg)
					If lop_cnt <> 0 Then
						pffs_ChangeZENtoTXT = lop_cnt
					End If
					' The end record's line is written even when its builder failed, and the loop
					' stops here whatever follows in the file.
					PrintLine(vlf_Out, wk_tmp)

					Exit Do

				' Any other first character, including a blank read past the last record, aborts
				' with 5999.
				Case Else
					' この場合は、未定義のレコード区分かオーバー・リーダー
					vrs_ErrMsg = vrs_ErrMsg & vbCrLf & PCBank.FBWCommon.MessageService.GetMsg(2173, "")
					pffs_ChangeZENtoTXT = 5999
					Exit Do
			End Select

		Loop

		FileClose(vlf_In)
		FileClose(vlf_Out)

		' Message 2127 reports failure and 6012 reports success, both appended after the 1083
		' message added when the files were opened.
		If pffs_ChangeZENtoTXT <> 0 Then
			vrs_ErrMsg = vrs_ErrMsg & vbCrLf & PCBank.FBWCommon.MessageService.GetMsg(2127, "")
		Else
			vrs_ErrMsg = vrs_ErrMsg & vbCrLf & PCBank.FBWCommon.MessageService.GetMsg(6012, "")
		End If
		PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
		Exit Function

L4:
		' Runtime errors, including a missing input file, land here and replace any builder code
		' with 5999.
		vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "    (エラー番号=" & Err.Number & ") " & Err.Description

		vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "    pffs_ChangeZENtoTXT : システムエラー"

		pffs_ChangeZENtoTXT = 5999
		FileClose(vlf_In)
		FileClose(vlf_Out)
		PCBank.FBWCommon.TraceLog.ErrorLog(vgs_UserID, Err.Description)
		PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")

	End Function

	''' <summary>
	''' Builds the header output line from the type 1 layout rows. Returns 0, 101 on a field
	''' conversion error, or 5999 on a system error.
	''' </summary>
	Private Function pnfs_makeH_ZENtoTXT(ByRef vru_Info As InfoZENTXT, ByRef vrs_Record As String, ByRef vrs_OutLine As String, ByRef vrs_ErrMsg As String) As Integer

		Dim wk_trf As String
		Dim itemValue As String
		Dim kensu As Integer
		Dim conName As String
		Dim wcon As FTRLibrary.PCBank.FBWCommon.DB.Database
		Dim wis As FTRLibrary.PCBank.FBWCommon.DB.Recordset
		Dim itemName As String

		PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")

		On Error GoTo L5
		pnfs_makeH_ZENtoTXT = 0

		'種別 to ExtTbl.TRF
		Select Case vru_Info.Syubetu
			' Syubetu picks the layout table. An unlisted type leaves itemName unset, so the query
			' built below names no table.
			Case 11, 12
				itemName = "FL全銀給賞情報"

			Case 21
				itemName = "FL全銀総振情報"

			Case 76
				itemName = "FL全銀法税都情報"

			Case 77
				itemName = "FL全銀法税市情報"

			Case 87
				itemName = "FL全銀法税市情報新"

			Case 91
				itemName = "FL全銀口振情報"

			Case 99   ' 2011/03/23 条例 個税住民税対応
				itemName = "FL全銀個税情報"

			Case 86 '2015.3.16 eLTAX対応 法税都新様式一括LSに対応
				itemName = "FL全銀法税都情報新"
			Case Else
		End Select

		' コネクションを作成
		conName = "Provider=Microsoft.ACE.OLEDB.12.0;" &
				  "Data Source=" & vru_Info.DBName & ";Jet OLEDB:Database Password=<DB_PASSWORD>;"
		wcon = New FTRLibrary.PCBank.FBWCommon.DB.Database
		wcon.ConnectionString = conName
		wcon.Open()

		' 種類 1 rows describe the header record.
		itemName = "SELECT * From " & itemName & " Where [種類] = 1 Order by [番号]"
		wis = wcon.Execute(itemName)

		' The output line is rebuilt from empty, field by field in 番号 order.
		vrs_OutLine = ""
		' レコードの読み出し
		While wis.EOF <> True

			' 特殊 0 converts a field by its type, 1 emits a single space, 2 copies the raw slice
			' followed by a comma, and any other value adds nothing.
			Select Case wis.Fields("特殊").Value
				Case 0
					' データ型に応じて編集する
					If wis.Fields("データ型").Value = "N" Then
						' 数値項目 : 後置スペースサブレス処理
						wk_trf = Mid(vrs_Record, wis.Fields("開始位置").Value, wis.Fields("サイズ").Value)
						wk_trf = RTrim(wk_trf)
						kensu = pnfs_FormatN2(wk_trf, wis.Fields("サイズ").Value, itemValue)
						vrs_OutLine = vrs_OutLine & itemValue
						' Message 2219 names the layout item and the result becomes 101. The loop
						' goes on, so every bad field is reported in one pass.
						If kensu <> 0 Then
							vrs_ErrMsg = vrs_ErrMsg & vbCrLf & PCBank.FBWCommon.MessageService.GetMsg(2219, wis.Fields("項目名").Value)
							pnfs_makeH_ZENtoTXT = 101
						End If
					Else
						If wis.Fields("データ型").Value = "C" Then
							' 数値項目以外
							wk_trf = Mid(vrs_Record, wis.Fields("開始位置").Value, wis.Fields("サイズ").Value)
							' 2013/09/25 eLTAX文字置換　ADD START
							If vru_Info.TextType = 1 Then
								' TEXT文字の置換え処理
								kensu = pnfs_FormatC3R(wk_trf, wis.Fields("サイズ").Value, 1, itemValue)
							Else
								' CSV文字の置換え処理
								kensu = pnfs_FormatC3E(wk_trf, wis.Fields("サイズ").Value, 1, itemValue)
							End If
							' 2013/09/25 eLTAX文字置換　ADD END

							vrs_OutLine = vrs_OutLine & itemValue

							' A failed check sets 101 but keeps building the line, and
							' the caller then stops without writing this header.
							If kensu <> 0 Then
								vrs_ErrMsg = vrs_ErrMsg & vbCrLf & PCBank.FBWCommon.MessageService.GetMsg(2219, wis.Fields("項目名").Value)
								pnfs_makeH_ZENtoTXT = 101
							End If
						End If
					End If

				Case 1
					vrs_OutLine = vrs_OutLine & Space(1)
				Case 2
					wk_trf = Mid(vrs_Record, wis.Fields("開始位置").Value, wis.Fields("サイズ").Value)
					' The slice is kept as it is, trailing spaces included, so a size-3 slice "AB
					' " becomes "AB ,".
					vrs_OutLine = vrs_OutLine & wk_trf & ","
				Case Else
			End Select

			wis.MoveNext()

		End While

		wis.Close()
		wis = Nothing
		wcon.Close()

		PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")

		Exit Function
L5:
		' A runtime error replaces an earlier 101 with 5999.
		pnfs_makeH_ZENtoTXT = 5999 'SYSTEM ERROR
		vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "    (エラー番号=" & Err.Number & ") " & Err.Description

		vrs_ErrMsg = vrs_ErrMsg & vbCrLf & "    makeH_ZENtoTXT : システムエラー"

		' Only objects that were created are closed, since an error can come before the connection
		' or the layout exists.
		If wis IsNot Nothing Then wis.Close()
		If wcon IsNot Nothing Then wcon.Close()
		PCBank.FBWCommon.TraceLog.ErrorLog(vgs_UserID, Err.Description)
		PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")

	End Function

End Module
