' Prints the salary or bonus transfer list for one file and merges the details of several selected
' files, working from the header rows shown in odbg_ichiran_KYM1. Printing reads the grid's
' current row and asks for options through the modal FMZ_0004 dialog. It then requeries the grid,
' builds one Jet/Access SQL query that joins the header table, two code tables and the detail
' table, and passes the recordset to AR_KY001 or AR_KY002. Merging checks that all selected rows
' share one type and pass the trailer check, runs a reuse check and a management-key check at most
' once each, then opens FM_KYS01 with the file number of one selected row. The mouse-up handler
' keeps CurrentRow on the single selected row, which printing relies on.
Imports PCBank.FBWCommon

#Region "クラス定義"
Partial Class FM_KYM01
    Inherits PCBank.FBWCommon.BaseForm

#Region "メモリー変数の宣言"

#End Region

#Region "制御ロジック(画面)"

    ' ************************************************************
    ' *　機能：帳票印刷
    ' *
    ' *　戻値：なし
    ' *
    ' *　備考：
    ' ************************************************************
    Private Sub pnss_print()
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Try
            ' Only more than one selected row is rejected; with zero or one selected row the code
            ' goes on to use CurrentRow, so the grid's current row must be the row to print.
            Dim vol_CNT As Integer = odbg_ichiran_KYM1.SelectedRows.Count
            Dim ret As Integer
            Dim rec As FTRLibrary.PCBank.FBWCommon.DB.Recordset

            Dim vot_Order As String
            Dim vog_Sql As String

            If vol_CNT > 1 Then
                pfss_ErrMsg(7018)
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Sub

            ElseIf pffs_ChkTrailerNull(odbg_ichiran_KYM1.CurrentRow.Cells("種別コード").Value, odbg_ichiran_KYM1.CurrentRow.Cells("ファイル識別番号").Value, True) = False Then
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Sub
            Else
                ' These flags are set before the modal dialog opens; its controls olbl_Select,
                ' ocbo_Target and ocbo_Size are read again after it closes, so they carry the
                ' user's print options into the rest of this method.
                otxt_CallStatus.Text = "1"
                FMZ_0004.olbl_Param.Text = "0"
                FMZ_0004.ShowDialog()
                GridRequery()

                ' Or evaluates both sides; printing goes on only when the dialog's selection label
                ' is 1 and the requeried list is not empty.
                If FMZ_0004.olbl_Select.Text <> 1 Or rec_ichiran.EOF = True Then
                    TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                    Exit Sub
                End If

            End If

            rec = New FTRLibrary.PCBank.FBWCommon.DB.Recordset
            ' Read after GridRequery, so the sort code comes from the current row as it stands
            ' after the requery; it picks the ORDER BY below.
            Dim sortflg As Integer = odbg_ichiran_KYM1.CurrentRow.Cells("ソート順").Value

            vog_Sql = ""
            ' DISTINCTROW, Format and FORMAT$ are Jet/Access SQL; Time() stamps the print time,
            ' and the month and day come from 取組日 without leading zeros.
            vog_Sql = vog_Sql + "SELECT DISTINCTROW Format(Time(),""hh:nn"") AS 帳票時刻, "
            vog_Sql = vog_Sql + "振込ＨＴTBL.ファイル識別番号, 振込ＨＴTBL.種別名, "
            vog_Sql = vog_Sql + "振込ＨＴTBL.ファイル内容, 振込ＨＴTBL.作成者, "
            vog_Sql = vog_Sql + "振込ＨＴTBL.作成日, 振込ＨＴTBL.銀行センター確認コード, "
            vog_Sql = vog_Sql + "振込ＨＴTBL.処理状態, 振込ＨＴTBL.データ区分１, "
            vog_Sql = vog_Sql + "振込ＨＴTBL.種別コード, 振込ＨＴTBL.ＣＤ区分, "
            vog_Sql = vog_Sql + "振込ＨＴTBL.依頼人コード, 振込ＨＴTBL.依頼人名漢字, "
            vog_Sql = vog_Sql + "振込ＨＴTBL.依頼人名カナ, "

            vog_Sql = vog_Sql + "Format(Month([取組日]),""0"") AS 振込月, "
            vog_Sql = vog_Sql + "Format(Day([取組日]),""0"") AS 振込日, "

            vog_Sql = vog_Sql + "振込ＨＴTBL.仕向銀行コード, 振込ＨＴTBL.仕向銀行名漢字, "
            vog_Sql = vog_Sql + "振込ＨＴTBL.仕向銀行名カナ, 振込ＨＴTBL.仕向支店コード, "
            vog_Sql = vog_Sql + "振込ＨＴTBL.仕向支店名漢字, 振込ＨＴTBL.仕向支店名カナ, "
            vog_Sql = vog_Sql + "振込ＨＴTBL.預金種目, "
            vog_Sql = vog_Sql + "Format([振込ＨＴTBL].[口座番号],""0"") AS 仕向口座番号, "
            vog_Sql = vog_Sql + "振込ＨＴTBL.データ区分8 , 振込ＨＴTBL.データ送信件数, "

            vog_Sql = vog_Sql + "振込ＨＴTBL.データ合計件数,振込ＨＴTBL.支払合計金額,"
            ' 明細件数 shows the total count for all details (target 0) or the sent count otherwise,
            ' matching the amount filter added further down.
            If FMZ_0004.ocbo_Target.SelectedIndex = 0 Then
                vog_Sql = vog_Sql + "format(振込ＨＴTBL.データ合計件数, '#,##0') AS 明細件数,"
            Else
                vog_Sql = vog_Sql + "format(振込ＨＴTBL.データ送信件数, '#,##0') AS 明細件数,"
            End If
            vog_Sql = vog_Sql + "FORMAT$(振込ＨＴTBL.合計金額,'#,##0') AS 合計金額,"

            vog_Sql = vog_Sql + "FORMAT$(振込ＨＴTBL.振込手数料合計,'#,##0') AS 振込手数料合計,"
            vog_Sql = vog_Sql + "振込ＨＴTBL.先方負担手数料計, 振込ＨＴTBL.当方負担手数料計, "

            vog_Sql = vog_Sql + "振込ＨＴTBL.識別表示, 振込ＨＴTBL.依頼人明細識別, "
            vog_Sql = vog_Sql + "振込ＨＴTBL.ソート順, 振込ＨＴTBL.伝票開区分, CS処理状態.内容, "
            vog_Sql = vog_Sql + "CS預金種目.内容, 給賞ＤTBL.ファイル識別番号, 給賞ＤTBL.ID, "
            vog_Sql = vog_Sql + "給賞ＤTBL.データ区分２, 給賞ＤTBL.被仕向銀行コード, "
            vog_Sql = vog_Sql + "給賞ＤTBL.被仕向銀行名漢字, 給賞ＤTBL.被仕向銀行名カナ, "
            vog_Sql = vog_Sql + "給賞ＤTBL.被仕向支店コード, 給賞ＤTBL.被仕向支店名漢字, "
            vog_Sql = vog_Sql + "給賞ＤTBL.被仕向支店名カナ, 給賞ＤTBL.手形交換所番号, "

            vog_Sql = vog_Sql + "給賞ＤTBL.預金種目, "
            vog_Sql = vog_Sql + "Format([給賞ＤTBL].[口座番号],""0"") AS 被仕向口座番号, "

            vog_Sql = vog_Sql + "給賞ＤTBL.預金者名漢字 , 給賞ＤTBL.預金者名カナ, "
            vog_Sql = vog_Sql + "給賞ＤTBL.預金者名ソートカナ, "
            ' Amounts become text with thousands separators and a 円 suffix, e.g. 123456 becomes
            ' 123,456円, so the report receives strings rather than numbers.
            vog_Sql = vog_Sql + "FORMAT$(給賞ＤTBL.振込金額,'#,##0円') AS 振込金額,"

            vog_Sql = vog_Sql + "給賞ＤTBL.新規コード, 給賞ＤTBL.社員コード, "
            vog_Sql = vog_Sql + "給賞ＤTBL.所属コード, "
            vog_Sql = vog_Sql + "FORMAT$(給賞ＤTBL.振込手数料,'#,##0円') AS 振込手数料,"

            vog_Sql = vog_Sql + "給賞ＤTBL.明細作成日, 給賞ＤTBL.通番, CS預金種目_1.内容 "
            ' Header rows must match both code tables through inner joins; the detail table and
            ' its deposit-type lookup are left-joined, so a header with no details still yields
            ' one row with empty detail columns.
            vog_Sql = vog_Sql + "FROM (((振込ＨＴTBL INNER JOIN CS処理状態 "
            vog_Sql = vog_Sql + "ON 振込ＨＴTBL.処理状態 = CS処理状態.コード) "
            vog_Sql = vog_Sql + "INNER JOIN CS預金種目 "
            vog_Sql = vog_Sql + "ON 振込ＨＴTBL.預金種目 = CS預金種目.コード) "
            vog_Sql = vog_Sql + "LEFT JOIN 給賞ＤTBL "
            vog_Sql = vog_Sql + "ON 振込ＨＴTBL.ファイル識別番号 = 給賞ＤTBL.ファイル識別番号) "
            vog_Sql = vog_Sql + "LEFT JOIN CS預金種目 AS CS預金種目_1 "
            vog_Sql = vog_Sql + "ON 給賞ＤTBL.預金種目 = CS預金種目_1.コード "

            ' The file number is concatenated straight into the text without quotes, so vgs_FileNO
            ' must hold a numeric value by this point; only type codes 11 and 12 are kept.
            vog_Sql = vog_Sql + "Where (((振込HTTBL.ファイル識別番号) =" & vgs_FileNO & ")" & _
                                " And ((振込HTTBL.種別コード) = 11 Or " & _
                                "(振込HTTBL.種別コード) = 12))" & vbCr
            ' For the amount-entered target, zero-amount details are dropped; a header with no
            ' details also drops out, because the left-joined amount is Null and Null <> 0 is not
            ' true.
            If FMZ_0004.ocbo_Target.SelectedIndex <> 0 Then
                vog_Sql = vog_Sql + "AND 給賞ＤTBL.振込金額 <> 0 "
            End If

            ' Every order ends with ID so ties keep a fixed order, e.g. sort 1 orders by bank,
            ' branch, kana name, then ID; a code outside 0–4 leaves vot_Order as Nothing, which
            ' concatenates as empty, so no ORDER BY is added.
            Select Case sortflg
                Case 0
                    vot_Order = " ORDER BY ID"
                Case 1
                    vot_Order = " ORDER BY 被仕向銀行コード, 被仕向支店コード, "
                    vot_Order = vot_Order + "預金者名ソートカナ, ID"
                Case 2
                    vot_Order = " ORDER BY 被仕向銀行コード, 被仕向支店コード, "
                    vot_Order = vot_Order + "社員コード, ID"
                Case 3
                    vot_Order = " ORDER BY 預金者名ソートカナ, ID"
                Case 4
                    vot_Order = " ORDER BY 社員コード, ID"
            End Select
            vog_Sql = vog_Sql + vot_Order

            Dim ar_KY002 As New AR_KY002
            Dim ar_KY001 As New AR_KY001

            ' Both branches run the same query and choose the report by size (ocbo_Size 0 gives
            ' AR_KY001, otherwise AR_KY002); they differ only in the subtitle and the zero-sent
            ' check.
            If FMZ_0004.ocbo_Target.SelectedIndex = 0 Then
                vgs_KY_SabTitle = "（全明細）"
                rec = vgo_DB.Execute(vog_Sql)

                If FMZ_0004.ocbo_Size.SelectedIndex = 0 Then
                    pfss_PrintReport(ar_KY001, rec, "", 0)
                Else
                    pfss_PrintReport(ar_KY002, rec, "", 0)
                End If

            Else
                ' When the current row has no sent data, message 6060 is shown and nothing is
                ' printed.
                If Me.odbg_ichiran_KYM1.CurrentRow.Cells("データ送信件数").Value = 0 Then
                    ret = MessageService.DispMsg(6060, New String() {""})
                    TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                    Exit Sub
                Else
                    vgs_KY_SabTitle = " （金額入力分）"
                    rec = vgo_DB.Execute(vog_Sql)
                    If FMZ_0004.ocbo_Size.SelectedIndex = 0 Then
                        pfss_PrintReport(ar_KY001, rec, "", 0)
                    Else
                        pfss_PrintReport(ar_KY002, rec, "", 0)
                    End If
                End If
            End If
        Catch ex As Exception
            ' Any failure in the dialog, query or report is only logged; the user sees no message
            ' and the closing debug log still runs.
            TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
        End Try
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ' ************************************************************
    ' *　機能：明細併合
    ' *
    ' *　戻値：なし
    ' *
    ' *　備考：
    ' ************************************************************
    Private Sub pnss_Merge()
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Dim vol_CNT As Integer
        Dim vog_Kbn As String
        Dim vol_FileNO As Integer
        Dim vog_Seisan As Integer = 0
        Dim vol_Kaigai As Integer = 0
        Dim vol_MergeFlg As Boolean = False

        ' An empty list is rejected first so the SelectedRows reads below have rows to work on.
        If rec_ichiran.EOF = True Then
            pfss_ErrMsg(7051)
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        vol_CNT = Me.odbg_ichiran_KYM1.SelectedRows.Count
        If vol_CNT < 2 Then
            pfss_ErrMsg(7282)
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        '種別・トレーラチェック
        If rec_ichiran.EOF = False Then
            ' The type of the row at the last position of SelectedRows is the reference; every
            ' selected row, that one included, must share it and pass the trailer check, and the
            ' first failure stops the merge.
            vog_Kbn = Me.odbg_ichiran_KYM1.SelectedRows(Me.odbg_ichiran_KYM1.SelectedRows.Count - 1).Cells("種別").Value
            For Each r As DataGridViewRow In Me.odbg_ichiran_KYM1.SelectedRows
                If vog_Kbn <> r.Cells("種別").Value Then
                    pfss_ErrMsg(7137)
                    TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                    Exit Sub
                End If

                If pffs_ChkTrailerNull(r.Cells("種別コード").Value, r.Cells("ファイル識別番号").Value, True) = False Then
                    TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                    Exit Sub
                End If
            Next
        End If

        ' Walks SelectedRows backwards so the first pass handles the reference row, whose file
        ' number is kept for FM_KYS01.
        For i As Integer = (Me.odbg_ichiran_KYM1.SelectedRows.Count - 1) To 0 Step -1
            Application.DoEvents()

            If i = Me.odbg_ichiran_KYM1.SelectedRows.Count - 1 Then
                vol_FileNO = Me.odbg_ichiran_KYM1.SelectedRows(i).Cells("ファイル識別番号").Value
            End If

            ' vog_Seisan makes the reuse check run at most once: the first row with status 4
            ' triggers pffs_ChkSairiyou; False aborts the merge, and True marks the check as done.
            If vog_Seisan = 0 And _
             Me.odbg_ichiran_KYM1.SelectedRows(i).Cells("処理状態").Value = 4 Then
                If pffs_ChkSairiyou() = False Then
                    vol_MergeFlg = True
                    Exit For
                Else
                    vog_Seisan = 1
                End If
            End If

            ' The management-key check likewise runs at most once, for the first row with status 2
            ' and only when vgs_KanriKey_Umu is 1; FMZ_0012 must report ButtonResult 1 or the
            ' merge is aborted.
            If vol_Kaigai = 0 And _
               Me.odbg_ichiran_KYM1.SelectedRows(i).Cells("処理状態").Value = 2 Then

                If KY_Common.vgs_KanriKey_Umu = 1 Then

                    otxt_CallStatus.Text = "1"
                    pfss_KanriKey_Check()

                    If FMZ_0012.Instance.ButtonResult <> 1 Then
                        vol_MergeFlg = True
                        Exit For
                    Else
                        vol_Kaigai = 1
                    End If
                End If
            End If

            ' Once both checks have passed, no later row can change the outcome, so the loop stops
            ' early; vol_FileNO was already set on the first pass. When the key check is off,
            ' vol_Kaigai stays 0 and every row is visited.
            If vol_Kaigai = 1 And vog_Seisan = 1 Then
                Exit For
            End If
        Next

        If vol_MergeFlg = True Then
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        Else
            'ヘッダーレコード登録,初期表示　FBKY11003_給与賞与振込一覧明細　
            vgs_NewHeaderFlag = 2

            ' The new-header flag 2 and CallStatus "0" are set before FM_KYS01 opens; its type
            ' combo gets exactly the two entries 給与 and 賞与 and is locked to the merged type, and
            ' any type other than 給与 selects 賞与.
            FM_KYS01.ocbo_shubetu.Items.Clear()
            FM_KYS01.ocbo_shubetu.Items.Add("給与")
            FM_KYS01.ocbo_shubetu.Items.Add("賞与")

            otxt_CallStatus.Text = "0"
            If vog_Kbn = "給与" Then
                FM_KYS01.ocbo_shubetu.SelectedIndex = 0
            Else
                FM_KYS01.ocbo_shubetu.SelectedIndex = 1
            End If

            FM_KYS01.ocbo_shubetu.Enabled = False
            Application.DoEvents()
            ' vgs_FileNO is overwritten with the reference row's file number just before the
            ' popup; the popup's return value is not acted on, and FM_KYS01 is disposed either
            ' way.
            vgs_FileNO = vol_FileNO : If FM_KYS01.pffs_KYS11Popup() = False Then

            End If
            FM_KYS01.Dispose()
        End If

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub odbg_ichiran_KYM1_CellMouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles odbg_ichiran_KYM1.CellMouseUp
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Select Case e.Button
            ' 左クリック発生
            Case MouseButtons.Left
                ' When one row is selected but the current row is a different, unselected row, the
                ' current cell moves to the selected row's first cell, because pnss_print reads
                ' CurrentRow.
                If odbg_ichiran_KYM1.SelectedRows.Count = 1 AndAlso _
                     Me.odbg_ichiran_KYM1.CurrentRow.Selected = False Then
                    odbg_ichiran_KYM1.CurrentCell = odbg_ichiran_KYM1.SelectedRows(0).Cells(0)
                End If
        End Select
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
#End Region

End Class
#End Region
