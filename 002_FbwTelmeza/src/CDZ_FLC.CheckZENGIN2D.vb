' Checks one fixed-width record against field rules stored in an Access database and returns 0
' when every rule passes, 102 at the first failing rule, or 5999 on a runtime error. The record
' type in vru_Info.Syubetu picks which rule table is read. Each rule row gives a check code, a
' 1-based start position, a size and an item name. The loop cuts that slice out of vrs_Record and
' applies the check for that code. Size fields remembered from codes 4 and 5 are tested later by
' code 6, so the rule rows must be read in 番号 order.
Option Strict Off
Option Explicit On

Imports FTRLibrary.PCBank.FBWCommon.DB
Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Module CDZ_FLC

	''' <summary>
	''' vrs_MojiCheck only matters to codes 2 and 12, where a value of 1 makes a blank field an
	''' error. On failure, vrs_ErrMsg receives the text of the failed rule or the runtime error.
	''' vrs_Record is only read.
	''' </summary>
	Private Function pnfs_CheckZENGIN2D(ByRef vru_Info As InfoDBZEN, ByRef vrs_Record As String, ByRef vrs_MojiCheck As Integer, ByRef vrs_ErrMsg As String) As Integer

		Dim rs_Check As String

		' Codes 4 and 5 fill these H05 and H06 slots with a field's slice, item name, start and
		' size. A later code 6 row uses them, so they must keep their values across loop passes.
		Dim rs_H05_Size As String
		Dim rs_H05_CheckItem As String
		Dim ri_H05_IchiFrom As Integer
		Dim ri_H05_IchiSize As Integer

		Dim rs_H06_Size As String
		Dim rs_H06_CheckItem As String
		Dim ri_H06_IchiFrom As Integer
		Dim ri_H06_IchiSize As Integer

		Dim rs_DBN As String
		Dim rs_DBS As String
		Dim DBD As Database
		Dim rsMain As Recordset

		' A runtime error anywhere below, including opening the database, jumps to the handler and
		' yields 5999.
		On Error GoTo Err_Renamed

		pnfs_CheckZENGIN2D = 0 'エラーなし

		Dim t_db As String
		' A Syubetu value not listed here leaves t_db empty, so the query built below has no table
		' name.
		Select Case vru_Info.Syubetu
			Case 11, 12 '給与,賞与
				t_db = "FL全銀給賞情報"
			Case 21 '総合振込データレイアウト
				t_db = "FL全銀総振情報"
			Case 76 '法人税納付（都）
				t_db = "FL全銀法税都情報"
			Case 77 '法人税納付（市）
				t_db = "FL全銀法税市情報"
			Case 86 '法人税納付（都）新
				t_db = "FL全銀法税都情報新"
			Case 87 '法人税納付（市）新
				t_db = "FL全銀法税市情報新"
			Case 91      '総合口座振込新 2021/10/29
				t_db = "FL全銀口振情報"
			Case 99 '個人住民税納付
				t_db = "FL全銀個税情報"
		End Select
		' Uses the ACE OLEDB provider on the Access file named by vru_Info.DBName. The connection
		' is opened for this call alone and closed on both the normal and the error path.
		rs_DBS = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vru_Info.DBName & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
		DBD = New FTRLibrary.PCBank.FBWCommon.DB.Database
		DBD.ConnectionString = rs_DBS
		DBD.Open()

		'データセットオープン
		rs_DBN = "SELECT * From " & t_db & " Where [種類] = 2 Order by [番号]"
		' Only rows with 種類 = 2 are rules for this check. Sorting by 番号 puts each code 4 or code 5
		' row ahead of the code 6 row that reads its stored values.
		rsMain = DBD.Execute(rs_DBN)

        ' Each Exit Do below stops at the first failure and leaves the return value at 102. The
        ' recordset and connection are still closed after the loop.
        Do Until rsMain.EOF = True

            Select Case rsMain.Fields("チェック").Value

                Case 1 '必須項目チェック
                    ' Mid takes サイズ characters starting at 開始位置. For example, start 5 and size 3
                    ' give characters 5 to 7 of the record.
                    rs_Check = Mid(vrs_Record, rsMain.Fields("開始位置").Value, rsMain.Fields("サイズ").Value) 'データの取り出し
                    If pffs_isSeisuu(rs_Check, 0) = 0 Then
                        ' Each message gets the start and size padded to three digits plus the
                        ' item name. For example, 5 and 3 become "005" and "003".
                        vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2140, New String() {VB6.Format(rsMain.Fields("開始位置").Value, "000"), VB6.Format(rsMain.Fields("サイズ").Value, "000"), rsMain.Fields("項目名").Value})
                        pnfs_CheckZENGIN2D = 102 '範囲外エラー
                        Exit Do
                    End If

                Case 2 'データ存在チェック（'40'）
                    rs_Check = Mid(vrs_Record, rsMain.Fields("開始位置").Value, rsMain.Fields("サイズ").Value) 'データの取り出し
                    ' When vrs_MojiCheck is not 1, this rule passes without looking at the field.
                    If vrs_MojiCheck = 1 Then
                        rs_Check = Trim(rs_Check)
                        If rs_Check = "" Then
                            vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2137, New String() {VB6.Format(rsMain.Fields("開始位置").Value, "000"), VB6.Format(rsMain.Fields("サイズ").Value, "000"), rsMain.Fields("項目名").Value})
                            pnfs_CheckZENGIN2D = 102
                            Exit Do
                        End If
                    End If

                Case 3 '金融機関チェック(種類コード)振込依頼人用
                    rs_Check = Mid(vrs_Record, rsMain.Fields("開始位置").Value, rsMain.Fields("サイズ").Value) 'データの取り出し
                    ' The record type and the constant 2 are passed along with the slice, and a
                    ' result of 0 counts as a failure.
                    If pnfs_isYokin(rs_Check, vru_Info.Syubetu, 2) = 0 Then
                        vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2141, New String() {VB6.Format(rsMain.Fields("開始位置").Value, "000"), VB6.Format(rsMain.Fields("サイズ").Value, "000"), rsMain.Fields("項目名").Value})
                        pnfs_CheckZENGIN2D = 102
                        Exit Do
                    End If

                ' Code 4 tests nothing by itself. It only saves the slice and its position for a
                ' later code 6 row.
                Case 4
                    rs_H05_Size = Mid(vrs_Record, rsMain.Fields("開始位置").Value, rsMain.Fields("サイズ").Value) 'データの取り出し
                    rs_H05_CheckItem = rsMain.Fields("項目名").Value
                    ri_H05_IchiFrom = rsMain.Fields("開始位置").Value
                    ri_H05_IchiSize = rsMain.Fields("サイズ").Value

                Case 5
                    rs_H06_Size = Mid(vrs_Record, rsMain.Fields("開始位置").Value, rsMain.Fields("サイズ").Value) 'データの取り出し
                    rs_H06_CheckItem = rsMain.Fields("項目名").Value
                    ri_H06_IchiFrom = rsMain.Fields("開始位置").Value
                    ri_H06_IchiSize = rsMain.Fields("サイズ").Value

                ' The one-character flag at this row's position decides which saved sizes are
                ' tested. " " or "X" tests both H05 and H06, "A" or "B" tests H05 only, and any
                ' other value tests neither. If no earlier code 4 or 5 row filled a slot, Trim of
                ' the unset string gives "" and that test is skipped.
                Case 6 'H05/H06データ存在チェック(' ') 半角スペースか？2019/06/01変更
                    rs_Check = Mid(vrs_Record, rsMain.Fields("開始位置").Value, rsMain.Fields("サイズ").Value) 'H05/H06の値を取り出し
                    If rs_Check = " " Or rs_Check = "A" Or rs_Check = "B" Or rs_Check = "X" Then 'H05,H06が初期値ならば
                        ' A blank saved H05 slice passes. Only a non-blank slice goes through
                        ' pffs_isSeisuu.
                        If Trim(rs_H05_Size) <> "" Then
                            If pffs_isSeisuu(rs_H05_Size, 0) = 0 Then
                                vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2140, New String() {VB6.Format(ri_H05_IchiFrom, "000"), VB6.Format(ri_H05_IchiSize, "000"), rs_H05_CheckItem})
                                pnfs_CheckZENGIN2D = 102
                                Exit Do
                            End If
                        End If
                    End If

                    ' "A" and "B" are left out here, so those flags never test the H06 size.
                    If (rs_Check = " " Or rs_Check = "X") Then 'H05のみ初期値ならば　2019/06/01変更
                        If Trim(rs_H06_Size) <> "" Then
                            If pffs_isSeisuu(rs_H06_Size, 0) = 0 Then
                                vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2140, New String() {VB6.Format(ri_H06_IchiFrom, "000"), VB6.Format(ri_H06_IchiSize, "000"), rs_H06_CheckItem})
                                pnfs_CheckZENGIN2D = 102
                                Exit Do
                            End If
                        End If
                    End If

                ' The slice first has to pass pffs_isSeisuu with mode 0, and then its Val has to
                ' fall between 0 and 2. For example, "1" passes, while "3" fails with message
                ' 2138.
                Case 7 '文字固定チェック
                    rs_Check = Mid(vrs_Record, rsMain.Fields("開始位置").Value, rsMain.Fields("サイズ").Value) 'データの取り出し
                    If pffs_isSeisuu(rs_Check, 0) = 0 Then
                        vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2141, New String() {VB6.Format(rsMain.Fields("開始位置").Value, "000"), VB6.Format(rsMain.Fields("サイズ").Value, "000"), rsMain.Fields("項目名").Value})
                        pnfs_CheckZENGIN2D = 102
                        Exit Do
                    ElseIf Val(rs_Check) >= 0 And Val(rs_Check) <= 2 Then
                        '正常処理
                    Else
                        vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2138, New String() {VB6.Format(rsMain.Fields("開始位置").Value, "000"), VB6.Format(rsMain.Fields("サイズ").Value, "000"), rsMain.Fields("項目名").Value})
                        pnfs_CheckZENGIN2D = 102
                        Exit Do
                    End If

                ' Only a Val of exactly 0 or 1 is accepted after the pffs_isSeisuu test. "2" fails
                ' with 2138.
                Case 8 '文字固定チェック（1'又は0'のみ）
                    rs_Check = Mid(vrs_Record, rsMain.Fields("開始位置").Value, rsMain.Fields("サイズ").Value) 'データの取り出し
                    If pffs_isSeisuu(rs_Check, 0) = 0 Then
                        vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2141, New String() {VB6.Format(rsMain.Fields("開始位置").Value, "000"), VB6.Format(rsMain.Fields("サイズ").Value, "000"), rsMain.Fields("項目名").Value})
                        pnfs_CheckZENGIN2D = 102
                        Exit Do
                    ElseIf Val(rs_Check) = 0 Or Val(rs_Check) = 1 Then
                        '正常処理
                    Else
                        vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2138, New String() {VB6.Format(rsMain.Fields("開始位置").Value, "000"), VB6.Format(rsMain.Fields("サイズ").Value, "000"), rsMain.Fields("項目名").Value})
                        pnfs_CheckZENGIN2D = 102
                        Exit Do
                    End If

                ' And binds tighter than Or, so the accepted values are 1 to 4 or 7. For example,
                ' "7" passes, while "5" and "0" fail with 2138.
                Case 9 '文字固定チェック
                    rs_Check = Mid(vrs_Record, rsMain.Fields("開始位置").Value, rsMain.Fields("サイズ").Value) 'データの取り出し
                    If pffs_isSeisuu(rs_Check, 0) = 0 Then
                        vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2141, New String() {VB6.Format(rsMain.Fields("開始位置").Value, "000"), VB6.Format(rsMain.Fields("サイズ").Value, "000"), rsMain.Fields("項目名").Value})
                        pnfs_CheckZENGIN2D = 102
                        Exit Do
                    ElseIf Val(rs_Check) >= 1 And Val(rs_Check) <= 4 Or Val(rs_Check) = 7 Then
                        '正常処理
                    Else
                        vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2138, New String() {VB6.Format(rsMain.Fields("開始位置").Value, "000"), VB6.Format(rsMain.Fields("サイズ").Value, "000"), rsMain.Fields("項目名").Value})
                        pnfs_CheckZENGIN2D = 102
                        Exit Do
                    End If

                Case 10 '文字固定チェック
                    rs_Check = Mid(vrs_Record, rsMain.Fields("開始位置").Value, rsMain.Fields("サイズ").Value) 'データの取り出し
                    ' Unlike codes 7 to 9, this rule calls pffs_isSeisuu with mode 1 and has no
                    ' range test. A result of 0 fails with 2138.
                    If pffs_isSeisuu(rs_Check, 1) = 0 Then
                        vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2138, New String() {VB6.Format(rsMain.Fields("開始位置").Value, "000"), VB6.Format(rsMain.Fields("サイズ").Value, "000"), rsMain.Fields("項目名").Value})
                        pnfs_CheckZENGIN2D = 102
                        Exit Do
                    End If

                Case 11 '市区町村コードチェック
                    'H4-08 B.変更箇所56 (2002/06)------------------------------------
                    rs_Check = Mid(vrs_Record, rsMain.Fields("開始位置").Value, rsMain.Fields("サイズ").Value) 'データの取り出し
                    ' This is a two-stage test. A failed pffs_isSeisuu gives 2138, and a slice
                    ' that passes it but gets 0 from pnfs_isSityoCode gives 2139.
                    If pffs_isSeisuu(rs_Check, 0) = 0 Then
                        vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2138, New String() {VB6.Format(rsMain.Fields("開始位置").Value, "000"), VB6.Format(rsMain.Fields("サイズ").Value, "000"), rsMain.Fields("項目名").Value})
                        pnfs_CheckZENGIN2D = 102
                        Exit Do
                    ElseIf pnfs_isSityoCode(rs_Check) = 0 Then
                        'END H4-08 -----------------------------------------------------
                        vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2139, New String() {VB6.Format(rsMain.Fields("開始位置").Value, "000"), VB6.Format(rsMain.Fields("サイズ").Value, "000"), rsMain.Fields("項目名").Value})
                        pnfs_CheckZENGIN2D = 102
                        Exit Do
                    End If

                Case 12 '文字存在チェック
                    rs_Check = Mid(vrs_Record, rsMain.Fields("開始位置").Value, rsMain.Fields("サイズ").Value) 'データの取り出し
                    ' Trailing spaces are removed first. With vrs_MojiCheck other than 1, an
                    ' all-space field passes, while a non-blank one is still tested.
                    rs_Check = RTrim(rs_Check)
                    If vrs_MojiCheck = 1 Or rs_Check <> "" Then
                        If pffs_isSeisuu(rs_Check, 0) = 0 Then
                            vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2140, New String() {VB6.Format(rsMain.Fields("開始位置").Value, "000"), VB6.Format(rsMain.Fields("サイズ").Value, "000"), rsMain.Fields("項目名").Value})
                            pnfs_CheckZENGIN2D = 102
                            Exit Do
                        End If
                    End If

                Case 13 'Kana禁則文字チェック
                    rs_Check = Mid(vrs_Record, rsMain.Fields("開始位置").Value, rsMain.Fields("サイズ").Value) 'データの取り出し
                    ' Here a True result, not a 0, marks the failure and gives message 2142.
                    If pnfs_IsZenkaku(rs_Check) = True Then
                        vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2142, New String() {VB6.Format(rsMain.Fields("開始位置").Value, "000"), VB6.Format(rsMain.Fields("サイズ").Value, "000"), rsMain.Fields("項目名").Value})
                        pnfs_CheckZENGIN2D = 102
                        Exit Do
                    End If

                Case 14 '文字存在チェック
                    rs_Check = Mid(vrs_Record, rsMain.Fields("開始位置").Value, rsMain.Fields("サイズ").Value) 'データの取り出し
                    rs_Check = RTrim(rs_Check)
                    ' Unlike code 12, this rule ignores vrs_MojiCheck, so a blank field always
                    ' passes.
                    If rs_Check <> "" Then
                        If pffs_isSeisuu(rs_Check, 0) = 0 Then
                            vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2140, New String() {VB6.Format(rsMain.Fields("開始位置").Value, "000"), VB6.Format(rsMain.Fields("サイズ").Value, "000"), rsMain.Fields("項目名").Value})
                            pnfs_CheckZENGIN2D = 102
                            Exit Do
                        End If
                    End If

                ' For codes 9901 to 9910, a blank slice is replaced by "0" before the
                ' pffs_isSeisuu test. An all-space field is therefore treated as zero rather than
                ' tested as blank.
                Case 9901 To 9910

                    rs_Check = Mid(vrs_Record, rsMain.Fields("開始位置").Value, rsMain.Fields("サイズ").Value) 'データの取り出し

                    If IsDBNull(Trim(rs_Check)) Or Trim(rs_Check) = "" Then
                        rs_Check = "0"
                    End If

                    If pffs_isSeisuu(rs_Check, 0) = 0 Then
                        vrs_ErrMsg = PCBank.FBWCommon.MessageService.GetMsg(2140, New String() {VB6.Format(rsMain.Fields("開始位置").Value, "000"), VB6.Format(rsMain.Fields("サイズ").Value, "000"), rsMain.Fields("項目名").Value})
                        pnfs_CheckZENGIN2D = 102
                        Exit Do
                    End If

                ' Rule rows with any other code are skipped without touching the record.
                Case Else
                    '該当なし

            End Select

            rsMain.MoveNext()

        Loop

		rsMain.Close()
		DBD.Close()

		Exit Function

' rsMain is Nothing only when the error came before the query returned. Otherwise the message also
' names the position and item of the current rule row.
Err_Renamed: 'エラートラップ

		pnfs_CheckZENGIN2D = 5999

		If rsMain Is Nothing Then
			vrs_ErrMsg = "*エラー  " & " : " & VB.Err.Description
		Else
			vrs_ErrMsg = "*エラー  " & "(開始位置=" & VB6.Format(rsMain.Fields("開始位置").Value, "000") & "," & "サイズ=" & VB6.Format(rsMain.Fields("サイズ").Value, "000") & ")  " & rsMain.Fields("項目名").Value & " : " & VB.Err.Description
		End If

		'エラーログ出力
		PCBank.FBWCommon.TraceLog.ErrorLog(vgs_UserID, VB.Err.Description)

		' Both objects are closed only if they were created, because the error may have come
		' before either one was assigned.
		If Not rsMain Is Nothing Then
			rsMain.Close()
		End If
		If Not DBD Is Nothing Then
			DBD.Close()
		End If

	End Function

End Module
