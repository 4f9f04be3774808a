' Validates and saves one 個税ＤTBL row edited on this form, and moves the shared recordset
' vmo_RS_Orign to its first or last row. pnfs_Date_Check checks the screen fields in a fixed order
' and stops at the first failure: it sets vms_Err to 1, shows a numbered message through
' cdz_Common.pfss_ErrMsg and focuses the offending field. pnfs_File_Update selects rows by
' cdz_SIM.vgs_FileNO and cdz_SIM.vgs_Id, then either adds a row or writes onto the returned one,
' depending on cdz_SIM.vgs_jyotai_20. After a save it sets that flag to 2, so later saves of the
' same screen edit rather than add. The navigation methods redisplay the chosen row, copy its ID
' into cdz_SIM.vgs_Id and requery the grid.
Imports GrapeCity.ActiveReports            '帳票コントロール差込時に必要
Imports GrapeCity.ActiveReports.SectionReportModel 
Imports GrapeCity.ActiveReports.Export.Pdf.Section
Imports GrapeCity.ActiveReports.Export.Excel.Section
Imports FTRLibrary.PCBank.FBWCommon
Imports System.Drawing.Printing 
Imports FTRLibrary.PCBank.FBWCommon.DB
Imports PCBank.FBWCommon
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6


Partial Friend Class FM_SIM03
    Inherits PCBank.FBWCommon.BaseForm

#Region "DB処理用関数"

    ''' <summary>
    ''' Writes the screen values to 個税ＤTBL inside a transaction opened on cdz_Common.vgo_DB. On any
    ''' exception it logs, shows the error text, sets cdz_SIM.vgs_err_syori to False and rolls back,
    ''' so callers can read that flag to tell failure from success.
    ''' </summary>
    Private Sub pnfs_File_Update()
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim li_Buff As Integer
        Dim lo_DB As New Recordset

        Try
            'SQL:納税先データの作成
            Dim ls_SQL As String
            ls_SQL = "SELECT DISTINCTROW "
            ls_SQL = ls_SQL & "個税ＤTBL.ファイル識別番号, "
            ls_SQL = ls_SQL & "個税ＤTBL.ID, "
            ls_SQL = ls_SQL & "IIf([市町村名漢字] Is Null,"
            ls_SQL = ls_SQL & "[市町村名カナ],"
            ls_SQL = ls_SQL & "[市町村名漢字]"
            ls_SQL = ls_SQL & ") AS 市町村名, "
            ls_SQL = ls_SQL & "個税ＤTBL.データ区分２, "
            ls_SQL = ls_SQL & "個税ＤTBL.市町村コード, "
            ls_SQL = ls_SQL & "個税ＤTBL.市町村名漢字, "
            ls_SQL = ls_SQL & "個税ＤTBL.市町村名カナ, "
            ls_SQL = ls_SQL & "個税ＤTBL.指定番号, "
            ls_SQL = ls_SQL & "個税ＤTBL.給与所得者異動コード, "
            ls_SQL = ls_SQL & "個税ＤTBL.給与件数, "
            ls_SQL = ls_SQL & "個税ＤTBL.給与金額, "
            ls_SQL = ls_SQL & "個税ＤTBL.退職者件数, "
            ls_SQL = ls_SQL & "個税ＤTBL.退職者金額, "
            ls_SQL = ls_SQL & "個税ＤTBL.合計件数, "
            ls_SQL = ls_SQL & "個税ＤTBL.合計金額, "
            ls_SQL = ls_SQL & "個税ＤTBL.人員, "
            ls_SQL = ls_SQL & "個税ＤTBL.支払金額, "
            ls_SQL = ls_SQL & "個税ＤTBL.市町村民税, "
            ls_SQL = ls_SQL & "個税ＤTBL.都道府県民税, "
            ls_SQL = ls_SQL & "個税ＤTBL.明細作成日 , "
            ls_SQL = ls_SQL & "個税ＤTBL.通番 "
            ls_SQL = ls_SQL & "FROM 個税ＤTBL "
            ' Both keys are joined into the SQL without quotes, so vgs_FileNO and vgs_Id must hold
            ' numeric text or the query fails and the Catch path runs.
            ls_SQL = ls_SQL & "WHERE (((個税ＤTBL.ファイル識別番号)=" & cdz_SIM.vgs_FileNO
            ls_SQL = ls_SQL & " AND   ID = " & cdz_SIM.vgs_Id
            ls_SQL = ls_SQL & "));"
            'SQL作成　終わり

            'SQL発行（sakusei）
            lo_DB = cdz_Common.vgo_DB.Execute(ls_SQL)


            ' When vgs_jyotai_20 is 1 the method is in add mode: it appends a row and stamps the
            ' file number. Any other value writes the fields below onto the row the SELECT
            ' returned.
            If cdz_SIM.vgs_jyotai_20 = 1 Then
                'トランザクション開始
                cdz_Common.vgo_DB.BeginTrans()

                '追加
                lo_DB.AddNew(True)

                lo_DB.Fields("ファイル識別番号").Value = cdz_SIM.vgs_FileNO



                li_Buff = 1
            Else

                'トランザクション開始
                cdz_Common.vgo_DB.BeginTrans()

                'レコード更新
                li_Buff = 2

            End If
            lo_DB.Fields("市町村コード").Value = Val(otxt_SityoCd.Text)
            ' The combo's SelectedIndex is stored rather than its text, so the order of the combo
            ' items defines the stored code; for example, picking the third item stores 2.
            lo_DB.Fields("給与所得者異動コード").Value = ocbo_Idou.SelectedIndex
            lo_DB.Fields("指定番号").Value = otxt_Sitei.Text
            ' A blank kana name is stored as Nothing rather than an empty string.
            If otxt_SityoNm_Kana.Text = "" Then
                lo_DB.Fields("市町村名カナ").Value = Nothing
            Else
                lo_DB.Fields("市町村名カナ").Value = otxt_SityoNm_Kana.Text
            End If
            ' A blank kanji name also becomes Nothing, which lets the SELECT's IIf([市町村名漢字] Is
            ' Null, ...) fall back to the kana name for 市町村名.
            If otxt_SityoNm_Kanji.Text = "" Then
                lo_DB.Fields("市町村名漢字").Value = Nothing
            Else
                lo_DB.Fields("市町村名漢字").Value = otxt_SityoNm_Kanji.Text
            End If
            ' CInt relies on pnfs_Date_Check having run first, because that check turns a blank
            ' count into "0" and rejects non-numeric text.
            lo_DB.Fields("給与件数").Value = CInt(otxt_Ken(0).Text)
            lo_DB.Fields("給与金額").Value = otxt_Zei(0).Text
            ' The retirement and total values come from display labels, not from input boxes, so
            ' they hold whatever the screen last calculated.
            lo_DB.Fields("退職者件数").Value = olbl_Taisyoku_Ken.Text
            lo_DB.Fields("退職者金額").Value = olbl_taisyoku_Zei.Text
            lo_DB.Fields("合計件数").Value = CInt(olbl_Gou_Ken.Text)
            lo_DB.Fields("合計金額").Value = olbl_Gou_Zei.Text
            lo_DB.Fields("人員").Value = otxt_Ken(1).Text
            lo_DB.Fields("支払金額").Value = otxt_Zei(1).Text
            lo_DB.Fields("市町村民税").Value = otxt_Zei(2).Text
            lo_DB.Fields("都道府県民税").Value = otxt_Zei(3).Text
            ' Every save, whether it adds or updates, writes データ区分2 = 2 and 通番 = 0, and stamps
            ' 明細作成日 with the current time.
            lo_DB.Fields("データ区分2").Value = 2
            lo_DB.Fields("通番").Value = 0
            lo_DB.Fields("明細作成日").Value = Now
            lo_DB.Update()
            ' In add mode the number the recordset generated for the new row becomes the current
            ' ID, so the next save's WHERE clause finds this row.
            If cdz_SIM.vgs_jyotai_20 = 1 Then
                'ＩＤ支払先フアルにモデル追加
                cdz_SIM.vgs_Id = lo_DB.NewNo
            End If
            ' From here on the screen is in edit mode, so a second save of the same data updates
            ' instead of inserting a duplicate.
            cdz_SIM.vgs_jyotai_20 = 2

            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

            ' A successful save returns here, so the closing log line after End Try is written
            ' only after an exception.
            Exit Sub
        Catch ex As Exception
            TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            MsgBox(ErrorToString())
            ' The False flag tells the caller the save failed, and the rollback discards the
            ' transaction started above.
            cdz_SIM.vgs_err_syori = False
            cdz_Common.vgo_DB.RollbackTrans()
        End Try

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

#End Region

#Region "チェック処理"

    ''' <summary>
    ''' Checks run in a fixed order and only the first failure is reported. This method never resets
    ''' vms_Err to 0, so callers must clear it before calling. As a side effect, blank count and
    ''' amount boxes are rewritten as "0".
    ''' </summary>
    Private Sub pnfs_Date_Check()
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Dim li_Buff As Integer
        Dim ls_Convert As String
        Dim lsinsu As Decimal
        Dim ldkingaku As Decimal

        'データチェック（市町村コード）
        If otxt_SityoCd.Text = "" Then
            vms_Err = 1
            ' The error messages are picked by numeric id. The same id is reused across fields, so
            ' the focused control, not the message, shows which check failed.
            Dim vls_ErrMsg_id As Short
            vls_ErrMsg_id = 7078
            Call cdz_Common.pfss_ErrMsg(vls_ErrMsg_id)

            otxt_SityoCd.Focus()
            otxt_SityoCd.SelectionStart = 0
            otxt_SityoCd.SelectionLength = 6
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        If otxt_SityoCd.Text <> "" Then
            If cdz_SIM.IsZenkaku(otxt_SityoCd.Text) = True Then
                vms_Err = 1
                Dim vls_ErrMsg_id As Short
                vls_ErrMsg_id = 7077
                Call cdz_Common.pfss_ErrMsg(vls_ErrMsg_id)
                otxt_SityoCd.Focus()
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Sub
            End If
        End If

        ' The byte length measured by AnsiUtils.AnsiLenB must be exactly 6. Full-width text was
        ' already rejected, so a five-digit entry such as "12345" fails here.
        If AnsiUtils.AnsiLenB(otxt_SityoCd.Text) <> 6 Then
            vms_Err = 1
            Dim vls_ErrMsg_id As Short
            vls_ErrMsg_id = 7113
            Call cdz_Common.pfss_ErrMsg(vls_ErrMsg_id)
            otxt_SityoCd.Focus()
            otxt_SityoCd.SelectionStart = 0
            otxt_SityoCd.SelectionLength = 6
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If


        If IsNumeric(otxt_SityoCd.Text) = False Then
            vms_Err = 1
            Dim vls_ErrMsg_id As Short
            vls_ErrMsg_id = 7113
            Call cdz_Common.pfss_ErrMsg(vls_ErrMsg_id)
            otxt_SityoCd.Focus()
            otxt_SityoCd.SelectionStart = 0
            otxt_SityoCd.SelectionLength = 6
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If


        'データチェック（市町村コード日付チェック）
        Dim vls_date As Object
        ' The result is late-bound Object and compared with False. Any result equal to False
        ' rejects the code with the same message as the length check.
        vls_date = cdz_SIM.pnfs_chekdejit(otxt_SityoCd.Text)

        If vls_date = False Then
            vms_Err = 1
            Dim vls_ErrMsg_id As Short
            vls_ErrMsg_id = 7113
            Call cdz_Common.pfss_ErrMsg(vls_ErrMsg_id)
            otxt_SityoCd.Focus()
            otxt_SityoCd.SelectionStart = 0
            otxt_SityoCd.SelectionLength = 6
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If


        'データチェック(給与所得者異動コード)
        If ocbo_Idou.Text = "" Then
            vms_Err = 1
            Dim vls_ErrMsg_id As Short
            vls_ErrMsg_id = 7078
            Call cdz_Common.pfss_ErrMsg(vls_ErrMsg_id)
            ocbo_Idou.Focus()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        'データチェック(指定番号)
        If otxt_Sitei.Text = "" Then
            vms_Err = 1
            Dim vls_ErrMsg_id As Short
            vls_ErrMsg_id = 7078
            Call cdz_Common.pfss_ErrMsg(vls_ErrMsg_id)
            otxt_Sitei.Focus()
            otxt_Sitei.SelectionStart = 0
            otxt_Sitei.SelectionLength = 15
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        If cdz_SIM.IsZenkaku(otxt_Sitei.Text) = True Then
            vms_Err = 1
            Dim vls_ErrMsg_id As Short
            vls_ErrMsg_id = 7077
            Call cdz_Common.pfss_ErrMsg(vls_ErrMsg_id)
            otxt_Sitei.Focus()
            otxt_Sitei.SelectionStart = 0
            otxt_Sitei.SelectionLength = 15
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If


        'データチェック（市町村名、カナ）

        If otxt_SityoNm_Kana.Text <> "" Then
            If cdz_SIM.IsZenkaku(otxt_SityoNm_Kana.Text) = True Then
                vms_Err = 1
                Dim vls_ErrMsg_id As Short
                vls_ErrMsg_id = 7077
                Call cdz_Common.pfss_ErrMsg(vls_ErrMsg_id)
                otxt_SityoNm_Kana.Focus()
                otxt_SityoNm_Kana.SelectionStart = 0
                otxt_SityoNm_Kana.SelectionLength = 15
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Sub
            End If
        End If

        If otxt_SityoNm_Kanji.Text <> "" Then
            ' The limit is compared in bytes, while MaxLength limits characters. A name can
            ' therefore fit the box yet still be rejected when its full-width characters count as
            ' more than one byte each.
            If AnsiUtils.AnsiLenB(otxt_SityoNm_Kanji.Text) > otxt_SityoNm_Kanji.MaxLength Then
                vms_Err = 1
                Dim vls_ErrMsg_id As Short
                vls_ErrMsg_id = 7064
                Call cdz_Common.pfss_ErrMsg(vls_ErrMsg_id)
                otxt_SityoNm_Kanji.Focus()
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Sub
            End If
        End If

        'データチェック（件数(給与、退職計)）
        For li_Buff = 0 To 1

            ' Blank counts are normalised to "0" on screen before being tested, so running the
            ' check changes the form's contents.
            If otxt_Ken(li_Buff).Text = "" Then
                otxt_Ken(li_Buff).Text = "0"
            End If

            If IsNumeric(otxt_Ken(li_Buff).Text) = True Then

                ls_Convert = otxt_Ken(li_Buff).Text
                ' Formatting with "###0" drops grouping and leading zeros before the length test;
                ' for example, "0012" becomes "12" (2 bytes).
                ls_Convert = VB6.Format(otxt_Ken(li_Buff).Text, "###0")

                ' Index 0 allows at most 5 digits, since 6 or more bytes fails. Index 1 allows at
                ' most 3, so "999" passes and "1000" fails.
                If li_Buff = 0 Then
                    If AnsiUtils.AnsiLenB(ls_Convert) >= 6 Then
                        vms_Err = 1
                        Dim vls_ErrMsg_id As Short
                        vls_ErrMsg_id = 7064
                        Call cdz_Common.pfss_ErrMsg(vls_ErrMsg_id)
                        otxt_Ken(li_Buff).Focus()
                        otxt_Ken(li_Buff).SelectionStart = 0
                        otxt_Ken(li_Buff).SelectionLength = 7
                        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                        Exit Sub
                    End If
                Else
                    If AnsiUtils.AnsiLenB(ls_Convert) >= 4 Then
                        vms_Err = 1
                        Dim vls_ErrMsg_id As Short
                        vls_ErrMsg_id = 7064
                        Call cdz_Common.pfss_ErrMsg(vls_ErrMsg_id)
                        otxt_Ken(li_Buff).Focus()
                        otxt_Ken(li_Buff).SelectionStart = 0
                        otxt_Ken(li_Buff).SelectionLength = 7
                        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                        Exit Sub
                    End If
                End If
                ' The text is converted implicitly to Decimal. A minus sign also counts toward the
                ' byte length, so "-12345" in index 0 is already caught above as too long.
                lsinsu = otxt_Ken(li_Buff).Text
                If lsinsu < 0 Then
                    vms_Err = 1
                    Dim vls_ErrMsg_id As Short
                    vls_ErrMsg_id = 7256
                    Call cdz_Common.pfss_ErrMsg(vls_ErrMsg_id)
                    otxt_Ken(li_Buff).Focus()
                    otxt_Ken(li_Buff).SelectionStart = 0
                    otxt_Ken(li_Buff).SelectionLength = 7
                    TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                    Exit Sub
                End If
            Else
                ' Non-numeric count text gets message 7065; out-of-range values got 7064 above.
                vms_Err = 1
                Dim vls_ErrMsg_id As Short
                vls_ErrMsg_id = 7065
                Call cdz_Common.pfss_ErrMsg(vls_ErrMsg_id)
                otxt_Ken(li_Buff).Focus()
                otxt_Ken(li_Buff).SelectionStart = 0
                otxt_Ken(li_Buff).SelectionLength = 7
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Sub
            End If
        Next

        'データチェック(人員)

        If otxt_Ken(0).Text <> "0" Then
            ' A nonzero salary count needs a nonzero salary amount, and the next block enforces
            ' the reverse. Both compare raw text, so only the exact string "0" counts as zero.
            If otxt_Zei(0).Text = "0" Then
                vms_Err = 1
                Dim vls_ErrMsg_id As Short
                vls_ErrMsg_id = 7342
                Call cdz_Common.pfss_ErrMsg(vls_ErrMsg_id)
                otxt_Zei(0).Focus()
                otxt_Zei(0).SelectionStart = 0
                otxt_Zei(0).SelectionLength = 14
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Sub
            End If
        End If

        If otxt_Zei(0).Text <> "0" Then
            If otxt_Ken(0).Text = "0" Then
                vms_Err = 1
                Dim vls_ErrMsg_id As Short
                vls_ErrMsg_id = 7341
                Call cdz_Common.pfss_ErrMsg(vls_ErrMsg_id)
                otxt_Ken(0).Focus()
                otxt_Ken(0).SelectionStart = 0
                otxt_Ken(0).SelectionLength = 7
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Sub
            End If
        End If

        '合計件数のチェック
        ls_Convert = VB6.Format(olbl_Gou_Ken.Text, "###0")
        ' The total count label shares the 5-digit limit of the salary count. Because the label
        ' cannot be edited, focus goes to the salary count box instead.
        If AnsiUtils.AnsiLenB(ls_Convert) > 5 Then  '画面の規定が６桁だから
            vms_Err = 1
            Dim vls_ErrMsg_id As Short
            vls_ErrMsg_id = 7064
            Call cdz_Common.pfss_ErrMsg(vls_ErrMsg_id)
            otxt_Ken(0).Focus()
            otxt_Ken(0).SelectionStart = 0
            otxt_Ken(0).SelectionLength = 7
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If


        ' Amount index 1 allows up to 10 digits and indexes 0, 2 and 3 allow up to 9. For example,
        ' "1234567890" passes only in index 1.
        For li_Buff = 0 To 3 '合計-->3

            If otxt_Zei(li_Buff).Text = "" Then
                otxt_Zei(li_Buff).Text = "0"
            End If

            If IsNumeric(otxt_Zei(li_Buff).Text) = True Then

                ls_Convert = otxt_Zei(li_Buff).Text
                ls_Convert = VB6.Format(otxt_Zei(li_Buff).Text, "###0")

                If li_Buff = 1 Then
                    If AnsiUtils.AnsiLenB(ls_Convert) > 10 Then
                        vms_Err = 1
                        Dim vls_ErrMsg_id As Short
                        vls_ErrMsg_id = 7064
                        Call cdz_Common.pfss_ErrMsg(vls_ErrMsg_id)
                        otxt_Zei(li_Buff).Focus()
                        otxt_Zei(li_Buff).SelectionStart = 0
                        otxt_Zei(li_Buff).SelectionLength = 14
                        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                        Exit Sub
                    End If
                Else
                    If AnsiUtils.AnsiLenB(ls_Convert) > 9 Then
                        vms_Err = 1
                        Dim vls_ErrMsg_id As Short
                        vls_ErrMsg_id = 7064
                        Call cdz_Common.pfss_ErrMsg(vls_ErrMsg_id)
                        otxt_Zei(li_Buff).Focus()
                        otxt_Zei(li_Buff).SelectionStart = 0
                        otxt_Zei(li_Buff).SelectionLength = 14
                        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                        Exit Sub
                    End If
                End If

                ' As with counts, amounts become zero-padded "0" when blank, must be numeric, and
                ' must not be negative.
                ldkingaku = otxt_Zei(li_Buff).Text
                If ldkingaku < 0 Then
                    vms_Err = 1
                    Dim vls_ErrMsg_id As Short
                    vls_ErrMsg_id = 7256
                    Call cdz_Common.pfss_ErrMsg(vls_ErrMsg_id)
                    otxt_Zei(li_Buff).Focus()
                    otxt_Zei(li_Buff).SelectionStart = 0
                    otxt_Zei(li_Buff).SelectionLength = 14
                    TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                    Exit Sub
                End If
            Else

                vms_Err = 1
                Dim vls_ErrMsg_id As Short
                vls_ErrMsg_id = 7065
                Call cdz_Common.pfss_ErrMsg(vls_ErrMsg_id)
                otxt_Zei(li_Buff).Focus()
                otxt_Zei(li_Buff).SelectionStart = 0
                otxt_Zei(li_Buff).SelectionLength = 14
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Sub
            End If
        Next
        ' For any 異動コード other than the first item, the retirement amount label and otxt_Ken(1) may
        ' not both be zero. When both are 0 the check fails with 7113 and focuses otxt_Ken(1).
        If ocbo_Idou.SelectedIndex <> 0 Then
            '退職者金額
            ldkingaku = olbl_taisyoku_Zei.Text
            '退職者件数チェック
            lsinsu = otxt_Ken(1).Text

            If ldkingaku = 0 And lsinsu = 0 Then '＝でなくてはいけない。
                vms_Err = 1
                Dim vls_ErrMsg_id As Short
                vls_ErrMsg_id = 7113
                Call cdz_Common.pfss_ErrMsg(vls_ErrMsg_id)
                otxt_Ken(1).Focus()
                otxt_Ken(1).SelectionStart = 0
                otxt_Ken(1).SelectionLength = 6
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Sub
            End If
        End If

        ' The retirement amount label is limited to 9 digits, and on failure focus goes to
        ' otxt_Zei(2) because the label itself cannot take input.
        ls_Convert = VB6.Format(olbl_taisyoku_Zei.Text, "###0")
        If AnsiUtils.AnsiLenB(ls_Convert) > 9 Then
            vms_Err = 1
            Dim vls_ErrMsg_id As Short
            vls_ErrMsg_id = 7064
            Call cdz_Common.pfss_ErrMsg(vls_ErrMsg_id)
            otxt_Zei(2).Focus()
            otxt_Zei(2).SelectionStart = 0
            otxt_Zei(2).SelectionLength = 14
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If
        '合計金額のチェック
        ls_Convert = VB6.Format(olbl_Gou_Zei.Text, "###0")

        ' The total amount label is limited to 9 digits, and on failure focus goes to otxt_Zei(0).
        If AnsiUtils.AnsiLenB(ls_Convert) > 9 Then
            vms_Err = 1
            Dim vls_ErrMsg_id As Short
            vls_ErrMsg_id = 7064
            Call cdz_Common.pfss_ErrMsg(vls_ErrMsg_id)
            otxt_Zei(0).Focus()
            otxt_Zei(0).SelectionStart = 0
            otxt_Zei(0).SelectionLength = 14
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub
#End Region

#Region "ゼロクリア"
    ''' <summary>
    ''' Resets the four amount boxes and the two amount labels to "0" and leaves the count boxes
    ''' unchanged, so the count/amount pairing check can then trip on any nonzero count.
    ''' </summary>
    Private Sub ossc_Gamen_zero_Clear()
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Dim li_insu As Integer

        '//金額２
        For li_insu = 0 To 3
            otxt_Zei(li_insu).Text = "0"
        Next
        '//退職者合計
        olbl_taisyoku_Zei.Text = "0"
        '//合計金額
        olbl_Gou_Zei.Text = "0"
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
#End Region


#Region "先頭、最後のレコード出力"

    ''' <summary>
    ''' Shows the first row of vmo_RS_Orign and does nothing when the recordset is at EOF. If
    ''' vgs_Kousin_flg is False, pnfs_Kousin_Chek must return True before the form moves away from
    ''' the current data.
    ''' </summary>
    Private Sub pnfs_SIM21_firstdate()
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        If vmo_RS_Orign.EOF = True Then
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        'データチェック
        If cdz_SIM.vgs_Kousin_flg = False Then
            If pnfs_Kousin_Chek() = False Then
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Sub
            End If
        End If


        '先頭レコードにカーソル移動
        vmo_RS_Orign.MoveFirst()

        '画面表示
        pnfs_Gamen_Set()
        otxt_SityoCd.Focus()

        ' The flag is set after the new row is displayed, so further navigation skips
        ' pnfs_Kousin_Chek until other code clears it.
        cdz_SIM.vgs_Kousin_flg = True

        ' The displayed row's ID becomes the key that pnfs_File_Update uses in its WHERE clause.
        cdz_SIM.vgs_Id = vmo_RS_Orign.Fields("ID").Value
        ' ShowOpeningScreen_flg is raised only while GridRequery runs, and lowered right after it.
        ShowOpeningScreen_flg = True
        GridRequery()

        ShowOpeningScreen_flg = False
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    ''' <summary>
    ''' Same sequence as pnfs_SIM21_firstdate, but moves to the last row: it exits at EOF, checks
    ''' pending edits, then redisplays, records the ID and requeries the grid with
    ''' ShowOpeningScreen_flg raised.
    ''' </summary>
    Private Sub pnfs_SIM21_lastdate()
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        If vmo_RS_Orign.EOF = True Then
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        'データチェック
        If cdz_SIM.vgs_Kousin_flg = False Then
            If pnfs_Kousin_Chek() = False Then
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Sub
            End If
        End If

        '最終レコードへカーソル移動
        vmo_RS_Orign.MoveLast()

        '画面表示
        pnfs_Gamen_Set()
        otxt_SityoCd.Focus()

        cdz_SIM.vgs_Kousin_flg = True

        cdz_SIM.vgs_Id = vmo_RS_Orign.Fields("ID").Value
        ShowOpeningScreen_flg = True
        GridRequery()
        ShowOpeningScreen_flg = False
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

#End Region

End Class
