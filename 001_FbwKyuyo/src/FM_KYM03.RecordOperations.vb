' Handles the detail rows of 給賞ＤTBL for this form: it shows the current row in the entry controls,
' clears them for a new entry, deletes the current row and saves edited values back to the table.
' pfss_DispMeisai_KYM21 copies data from vmo_RS_Meisai into the controls, and pnss_RecordEntry
' copies the controls back through a temporary recordset. After a delete or a save, the code
' recomputes the header totals with KY_Common.pfss_SumHeader, requeries vmo_RS_Meisai, reapplies
' the sort named by the header's ソート順 and moves the cursor back to a row. Three shared values tie
' the methods together: KY_Common.vgs_NewMeisaiFlag chooses insert or update,
' KY_Common.vgs_MeisaiNo holds the current row ID, and vms_ChangeFlag decides whether a save
' happens at all.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Imports PCBank.FBWCommon

Partial Friend Class FM_KYM03
    Inherits PCBank.FBWCommon.BaseForm

    ''ツールボタン(bar スタイル)

#Region "画面コントロール"
#End Region

    ''' <summary>
    ''' Copies the current row of vmo_RS_Meisai into the controls. Optional text columns become
    ''' empty strings when they hold DBNull, and the kana columns are joined with an empty string to
    ''' the same effect. When the recordset is at EOF, nothing is copied and the form is reset for a
    ''' new entry instead.
    ''' </summary>
    Public Sub pfss_DispMeisai_KYM21()

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        '給賞D情報表示処理
        If Not vmo_RS_Meisai.EOF Then
            '受取人名カナ"
            otxt_Uketori_kana.Text = vmo_RS_Meisai.Fields("預金者名カナ").Value
            '受取人名漢字"
            If (IsDBNull(vmo_RS_Meisai.Fields("預金者名漢字").Value)) Then
                otxt_Uketori_kan.Text = ""
            Else
                otxt_Uketori_kan.Text = vmo_RS_Meisai.Fields("預金者名漢字").Value
            End If
            '社員コード"
            If (IsDBNull(vmo_RS_Meisai.Fields("社員コード").Value)) Then
                otxt_Shain_No.Text = ""
            Else
                '2005/01/11 暗号化対応
                otxt_Shain_No.Text = VB6.Format(vmo_RS_Meisai.Fields("社員コード").Value, "#0")
            End If
            '所属コード"
            If (IsDBNull(vmo_RS_Meisai.Fields("所属コード").Value)) Then
                otxt_Shozoku_No.Text = ""
            Else
                '2005/01/11 暗号化対応
                otxt_Shozoku_No.Text = VB6.Format(vmo_RS_Meisai.Fields("所属コード").Value, "#0")
            End If
            '被仕向金融機関名カナ"
            otxt_BankKN.Text = vmo_RS_Meisai.Fields("被仕向銀行名カナ").Value & ""
            '被仕向金融機関名漢字"
            If (IsDBNull(vmo_RS_Meisai.Fields("被仕向銀行名漢字").Value)) Then
                olbl_BankKJ.Text = ""
            Else
                olbl_BankKJ.Text = vmo_RS_Meisai.Fields("被仕向銀行名漢字").Value
            End If
            '被仕向金融機関コード"
            otxt_BankCD.Text = vmo_RS_Meisai.Fields("被仕向銀行コード").Value
            '被仕向支店名カナ"
            otxt_BranchKN.Text = vmo_RS_Meisai.Fields("被仕向支店名カナ").Value & ""
            '被仕向支店名漢字"
            If (IsDBNull(vmo_RS_Meisai.Fields("被仕向支店名漢字").Value)) Then
                olbl_BranchKJ.Text = ""
            Else
                olbl_BranchKJ.Text = vmo_RS_Meisai.Fields("被仕向支店名漢字").Value
            End If
            '被仕向支店コード"
            otxt_BranchCD.Text = vmo_RS_Meisai.Fields("被仕向支店コード").Value
            '預金種目"
            If vmo_RS_Meisai.Fields("預金種目").Value = 1 Then
                ' Type codes 1 and 2 map to list positions 0 and 1. Any other code, including the
                ' 9 that pnss_RecordEntry writes for the third choice, selects position 2.
                ocbo_Kamoku.SelectedIndex = 0
            ElseIf vmo_RS_Meisai.Fields("預金種目").Value = 2 Then
                ocbo_Kamoku.SelectedIndex = 1
            Else
                ocbo_Kamoku.SelectedIndex = 2
            End If
            '口座番号"
            otxt_Kouza_No.Text = VB6.Format(vmo_RS_Meisai.Fields("口座番号").Value, "#0")
            '振込金額"
            otxt_Furikomi.Text = VB6.Format(vmo_RS_Meisai.Fields("振込金額").Value, "#,##0")
            '振込手数料"
            olbl_tesuryo.Text = VB6.Format(vmo_RS_Meisai.Fields("振込手数料").Value, "#,##0")
            ' Keeps the loaded bank code, bank kana and branch code in the form-level search
            ' fields. pnss_RecordAdd resets only the first two of these.
            vms_BranchSearch1 = otxt_BankCD.Text
            vms_BranchSearch2 = otxt_BankKN.Text
            vms_BankSearch = otxt_BankCD.Text
            vms_BranchSearch3 = otxt_BranchCD.Text
        Else
            ' Reached when there is no current row, for example when the file has no details or
            ' the cursor ran past the end after a requery.
            pnss_RecordAdd()
        End If
        ' Showing a row is not an edit, so the flag is cleared here. pnss_RecordEntry exits
        ' without writing while this flag is False.
        vms_ChangeFlag = False

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Asks for confirmation with a dialog. On No nothing changes; on any other answer the amount
    ''' and fee are set to zero and focus moves to the amount box.
    ''' </summary>
    Private Sub pnss_Money0()

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim vls_Ans As Integer

        vls_Ans = MessageService.DispMsg(4064, "")
        If vls_Ans = System.Windows.Forms.DialogResult.No Then 'いいえ
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Return
        End If
        ' Option Strict Off lets the Integer 0 be assigned to Text, where it becomes "0".
        otxt_Furikomi.Text = 0
        olbl_tesuryo.Text = 0
        otxt_Furikomi.Focus()
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Blanks every entry control and rebuilds the account type list. It marks the form as a new
    ''' detail and hides or disables the navigation and editing commands until the entry is saved.
    ''' </summary>
    Private Sub pnss_RecordAdd()

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim vli_LoopCnt As Integer

        '受取人名カナ"
        otxt_Uketori_kana.Text = ""
        '受取人名漢字"
        otxt_Uketori_kan.Text = ""
        '社員コード"
        otxt_Shain_No.Text = ""
        '所属コード"
        otxt_Shozoku_No.Text = ""
        '被仕向金融機関名カナ"
        otxt_BankKN.Text = ""
        '被仕向金融機関名漢字"
        olbl_BankKJ.Text = ""
        '被仕向金融機関コード"
        otxt_BankCD.Text = ""
        '被仕向支店名カナ"
        otxt_BranchKN.Text = ""
        '被仕向支店名漢字"
        olbl_BranchKJ.Text = ""
        '被仕向支店コード"
        otxt_BranchCD.Text = ""
        '預金種目"
        ocbo_Kamoku.Items.Clear()
        ' The item order is part of the data mapping. Positions 0, 1 and 2 stand for stored codes
        ' 1, 2 and 9 in both pfss_DispMeisai_KYM21 and pnss_RecordEntry. Because Items.Clear
        ' leaves nothing selected (SelectedIndex −1), an untouched new entry falls into Case Else
        ' and is saved as 9.
        ocbo_Kamoku.Items.Add("普通")
        ocbo_Kamoku.Items.Add("当座")
        ocbo_Kamoku.Items.Add("その他")
        '口座番号"
        otxt_Kouza_No.Text = ""
        '振込金額"
        otxt_Furikomi.Text = 0
        '振込手数料"
        olbl_tesuryo.Text = 0

        '新規明細フラグにＯＮをセット
        KY_Common.vgs_NewMeisaiFlag = 1
        ' A blank form is not yet a change, so pnss_RecordEntry writes the new row only after an
        ' edit sets this flag.
        vms_ChangeFlag = False

        ' Only the first two search fields are reset here; vms_BankSearch and vms_BranchSearch3
        ' keep their previous values.
        vms_BranchSearch1 = ""
        vms_BranchSearch2 = ""

        'ツールバーボタン
        For vli_LoopCnt = 2 To 9
            ' Hides toolbar buttons 2 through 9, which is eight buttons; nothing in this file
            ' shows them again.
            oscs_ToolButton(vli_LoopCnt).Visible = False
        Next
        '編集メニューサブ
        Me.m_Open.Enabled = False
        Me.m_Del.Enabled = False
        Me.m_Clear.Enabled = False
        Me.m_Head.Enabled = False
        Me.m_Prev.Enabled = False
        Me.m_Next.Enabled = False
        Me.m_Last.Enabled = False
        Me.m_Search.Enabled = False

        ' ActiveForm is Nothing when the application is not in the foreground. The check avoids
        ' reading Name on Nothing and moves focus only when this form is the one in front.
        If Not System.Windows.Forms.Form.ActiveForm Is Nothing Then
            If System.Windows.Forms.Form.ActiveForm.Name = "FM_KYM03" Then
                otxt_Uketori_kana.Focus()
            End If
        End If

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Returns True only when the user confirms and the delete, the total recalculation and the
    ''' repositioning all succeed. It returns False on cancel or on any error, and errors are shown
    ''' to the user rather than rethrown.
    ''' </summary>
    Private Function pnss_RecordDel() As Boolean
        Dim vls_Ans As Integer
        Dim vls_SQL As String
        Dim vli_MyRecNo As Integer
        Dim vli_AllRec As Integer
        ' Records whether the commit has happened, so that a failure in the later steps (totals,
        ' requery, sort) does not try to roll back a transaction that is already committed.
        Dim vlb_Committed As Boolean = False

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Try
            pnss_RecordDel = False

            ' Any answer other than Yes counts as a cancel and leaves the return value False.
            vls_Ans = MessageService.DispMsg(4015, "")
            If vls_Ans <> System.Windows.Forms.DialogResult.Yes Then '取消
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Function
            End If

            '給賞D削除処理
            cdz_Common.vgo_DB.BeginTrans()

            ' The row is identified by the file number together with the detail ID, and both
            ' values are placed directly into the SQL text.
            vls_SQL = "DELETE FROM 給賞ＤTBL"
            vls_SQL = vls_SQL & " WHERE ファイル識別番号 = " & KY_Common.vgs_FileNO
            vls_SQL = vls_SQL & " AND ID = " & KY_Common.vgs_MeisaiNo

            cdz_Common.vgo_DB.ExecuteNonQuery(vls_SQL, True)

            cdz_Common.vgo_DB.CommitTrans()
            vlb_Committed = True

            '給賞D合計金額計算処理
            KY_Common.pfss_SumHeader(vmo_RS_Head)

            '次のレコードに移動
            vli_MyRecNo = vmo_RS_Meisai.RecordPostion
            ' The position and row count are captured before Requery so the cursor can be put back
            ' near the deleted row afterward.
            vli_AllRec = vmo_RS_Meisai.RecordCount

            vmo_RS_Meisai.Requery()
            '給賞DTBL再ロード
            '2005/01/11 DB項目名変更[ソートフラグ]->[ソート順]
            Select Case vmo_RS_Head.Fields("ソート順").Value
                ' Each sort order ends with [ID] so that rows with equal keys keep a fixed order.
                ' A ソート順 value outside 0–4 leaves the current sort unchanged.
                Case 0 'BillInfo順
                    vmo_RS_Meisai.Sort = "[ID]"
                Case 1 '取引先順
                    vmo_RS_Meisai.Sort = "[被仕向銀行コード],[被仕向支店コード],[預金者名ソートカナ],[ID]"
                Case 2 '社員コード順
                    vmo_RS_Meisai.Sort = "[被仕向銀行コード],[被仕向支店コード],[社員コード],[ID]"
                Case 3 '預金者名ソートカナ順
                    vmo_RS_Meisai.Sort = "[預金者名ソートカナ],[ID]"
                Case 4 '社員コード順
                    vmo_RS_Meisai.Sort = "[社員コード],[ID]"
            End Select
            '削除したレコードより大きい場合他のレコードへ移動
            If vmo_RS_Meisai.RecordCount <> 0 Then
                ' The comparison treats positions as zero-based. Example: with 5 rows, deleting
                ' position 4 gives 4 = 5 − 1, so MoveLast lands on the new last row. Deleting
                ' position 2 sets the position back to 2, which now holds the row that followed
                ' the deleted one.
                If vli_MyRecNo = vli_AllRec - 1 Then
                    vmo_RS_Meisai.MoveLast()
                Else
                    vmo_RS_Meisai.RecordPostion = vli_MyRecNo
                End If
            End If

            '給賞Ｄ情報エリアの表示処理
            If Not vmo_RS_Meisai.EOF Then
                ' Makes the newly shown row the target of the next save or delete. At EOF the ID
                ' of the deleted row is left in place.
                KY_Common.vgs_MeisaiNo = vmo_RS_Meisai.Fields("ID").Value    '明細番号
            End If

            '給賞D削除処理成功
            pnss_RecordDel = True

            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        Catch ex As Exception
            TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            MsgBox(ErrorToString)
            ' Rolls back only when the failure happened before the commit.
            If Not vlb_Committed Then cdz_Common.vgo_DB.RollbackTrans()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        End Try
    End Function

    ''' <summary>
    ''' Saves the controls only when vms_ChangeFlag is set. The insert or update runs in its own
    ''' transaction; after the commit the method updates the totals, registers the bank and branch
    ''' names, requeries, re-sorts, finds the saved row by ID and redisplays it. An error inside the
    ''' transaction rolls back and is rethrown to the outer Catch, which reports it and leaves both
    ''' flags unchanged, so the user can save again.
    ''' </summary>
    Private Sub pnss_RecordEntry()
        '給賞D情報を登録する
        Dim vli_MyRecNo As Integer
        Dim vls_BankName As String
        Dim vls_BranchName As String

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        ' This instance is replaced by the result of Execute in both branches below.
        Dim vlo_RsTemp As New FTRLibrary.PCBank.FBWCommon.DB.Recordset

        Try
            '給賞D情報IF変更チェック
            If vms_ChangeFlag = False Then
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Sub
            End If

            Dim vls_SQL As String

            '給賞D情報IFへ入力した値をテーブルへ書き込む処理
            Try
                cdz_Common.vgo_DB.BeginTrans()

                '給賞D情報テーブルの指定明細データ検索

                '新規明細フラグに応じてレコードセットを取得
                If KY_Common.vgs_NewMeisaiFlag = 1 Then
                    ' WHERE 0=1 returns no rows but still supplies the column layout, so AddNew
                    ' can create a blank row to fill in. ID is left out because the database
                    ' assigns it and it is read back through NewNo after Update.
                    vls_SQL = "SELECT DISTINCTROW "
                    vls_SQL = vls_SQL & " ファイル識別番号, "
                    vls_SQL = vls_SQL & " 被仕向銀行コード, "
                    vls_SQL = vls_SQL & " 被仕向銀行名漢字, "
                    vls_SQL = vls_SQL & " 被仕向銀行名カナ, "
                    vls_SQL = vls_SQL & " 被仕向支店コード, "
                    vls_SQL = vls_SQL & " 被仕向支店名漢字, "
                    vls_SQL = vls_SQL & " 被仕向支店名カナ, "
                    vls_SQL = vls_SQL & " 預金種目, "
                    vls_SQL = vls_SQL & " 口座番号, "
                    vls_SQL = vls_SQL & " 預金者名漢字, "
                    vls_SQL = vls_SQL & " 預金者名カナ, "
                    vls_SQL = vls_SQL & " 預金者名ソートカナ, "
                    vls_SQL = vls_SQL & " 振込金額, "
                    vls_SQL = vls_SQL & " 社員コード, "
                    vls_SQL = vls_SQL & " 所属コード, "
                    vls_SQL = vls_SQL & " 振込手数料, "
                    vls_SQL = vls_SQL & " 明細作成日, "
                    vls_SQL = vls_SQL & " 通番 "
                    vls_SQL = vls_SQL & "FROM 給賞ＤTBL "
                    vls_SQL = vls_SQL & "WHERE 0=1"
                    vlo_RsTemp = cdz_Common.vgo_DB.Execute(vls_SQL)
                    vlo_RsTemp.AddNew(True)

                Else
                    ' The update path loads the existing row by file number and ID, then
                    ' overwrites its columns in place.
                    vls_SQL = "SELECT DISTINCTROW "
                    vls_SQL = vls_SQL & " ファイル識別番号, "
                    vls_SQL = vls_SQL & " ID, "
                    vls_SQL = vls_SQL & " 被仕向銀行コード, "
                    vls_SQL = vls_SQL & " 被仕向銀行名漢字, "
                    vls_SQL = vls_SQL & " 被仕向銀行名カナ, "
                    vls_SQL = vls_SQL & " 被仕向支店コード, "
                    vls_SQL = vls_SQL & " 被仕向支店名漢字, "
                    vls_SQL = vls_SQL & " 被仕向支店名カナ, "
                    vls_SQL = vls_SQL & " 預金種目, "
                    vls_SQL = vls_SQL & " 口座番号, "
                    vls_SQL = vls_SQL & " 預金者名漢字, "
                    vls_SQL = vls_SQL & " 預金者名カナ, "
                    vls_SQL = vls_SQL & " 預金者名ソートカナ, "
                    vls_SQL = vls_SQL & " 振込金額, "
                    vls_SQL = vls_SQL & " 社員コード, "
                    vls_SQL = vls_SQL & " 所属コード, "
                    vls_SQL = vls_SQL & " 振込手数料, "
                    vls_SQL = vls_SQL & " 明細作成日 "
                    vls_SQL = vls_SQL & "FROM 給賞ＤTBL "
                    vls_SQL = vls_SQL & "WHERE ファイル識別番号 =" & KY_Common.vgs_FileNO
                    vls_SQL = vls_SQL & "AND   ID = " & KY_Common.vgs_MeisaiNo
                    vlo_RsTemp = cdz_Common.vgo_DB.Execute(vls_SQL)
                End If

                '給賞D情報の入力された値をテーブルへセットする
                '被仕向金融機関コード"
                vlo_RsTemp.Fields("被仕向銀行コード").Value = otxt_BankCD.Text

                '被仕向銀行名漢字"
                If olbl_BankKJ.Text = "" Then
                    ' Blank names are stored as Nothing rather than an empty string. The kana
                    ' checks use Trim, so input made only of spaces also counts as blank; the
                    ' kanji checks do not trim.
                    vlo_RsTemp.Fields("被仕向銀行名漢字").Value = Nothing
                Else
                    vlo_RsTemp.Fields("被仕向銀行名漢字").Value = olbl_BankKJ.Text
                End If
                '被仕向銀行名カナ"
                If Trim(otxt_BankKN.Text) = "" Then
                    vlo_RsTemp.Fields("被仕向銀行名カナ").Value = Nothing
                Else
                    vlo_RsTemp.Fields("被仕向銀行名カナ").Value = otxt_BankKN.Text
                End If
                '被仕向支店コード"
                vlo_RsTemp.Fields("被仕向支店コード").Value = otxt_BranchCD.Text
                '被仕向支店名漢字"
                If olbl_BranchKJ.Text = "" Then
                    vlo_RsTemp.Fields("被仕向支店名漢字").Value = Nothing
                Else
                    vlo_RsTemp.Fields("被仕向支店名漢字").Value = olbl_BranchKJ.Text
                End If
                '被仕向支店名カナ"
                If Trim(otxt_BranchKN.Text) = "" Then
                    vlo_RsTemp.Fields("被仕向支店名カナ").Value = Nothing
                Else
                    vlo_RsTemp.Fields("被仕向支店名カナ").Value = otxt_BranchKN.Text
                End If

                '預金種目"
                Select Case ocbo_Kamoku.SelectedIndex
                    ' This is the reverse of the display mapping: positions 0 and 1 store 1 and 2,
                    ' and every other index, including −1 when nothing is selected, stores 9.
                    Case 0 '普通
                        vlo_RsTemp.Fields("預金種目").Value = 1
                    Case 1 '当座
                        vlo_RsTemp.Fields("預金種目").Value = 2
                    Case Else 'その他
                        vlo_RsTemp.Fields("預金種目").Value = 9
                End Select

                '口座番号"
                '2005/01/11 暗号化対応
                vlo_RsTemp.Fields("口座番号").Value = VB6.Format(otxt_Kouza_No.Text, "0000000")
                '受取人名漢字"
                If otxt_Uketori_kan.Text = "" Then
                    vlo_RsTemp.Fields("預金者名漢字").Value = Nothing
                Else
                    vlo_RsTemp.Fields("預金者名漢字").Value = otxt_Uketori_kan.Text
                End If
                '受取人名カナ"
                vlo_RsTemp.Fields("預金者名カナ").Value = otxt_Uketori_kana.Text
                '受取人名ソートカナ"
                If KY_Common.pfss_MakeSortKey(otxt_Uketori_kana.Text) = "" Then
                    ' Uses the key from pfss_MakeSortKey unless that key is empty, in which case
                    ' the raw kana name is stored as the sort key.
                    vlo_RsTemp.Fields("預金者名ソートカナ").Value = otxt_Uketori_kana.Text
                Else
                    vlo_RsTemp.Fields("預金者名ソートカナ").Value = KY_Common.pfss_MakeSortKey(otxt_Uketori_kana.Text)
                End If

                '振込金額"
                '2005/01/11 暗号化対応
                vlo_RsTemp.Fields("振込金額").Value = otxt_Furikomi.Text
                '社員コード"
                '2005/01/11 暗号化対応
                If otxt_Shain_No.Text = "" Then
                    vlo_RsTemp.Fields("社員コード").Value = Nothing
                Else
                    ' Codes are zero-padded to ten digits, so "42" is stored as "0000000042". The
                    ' account number is padded to seven digits in the same way ("123" becomes
                    ' "0000123"), and the display strips the padding with "#0".
                    vlo_RsTemp.Fields("社員コード").Value = VB6.Format(otxt_Shain_No.Text, "0000000000")
                End If
                '所属コード"
                '暗号化対応
                If otxt_Shozoku_No.Text = "" Then
                    vlo_RsTemp.Fields("所属コード").Value = Nothing
                Else
                    vlo_RsTemp.Fields("所属コード").Value = VB6.Format(otxt_Shozoku_No.Text, "0000000000")
                End If
                '振込手数料"
                ''2005/01/11 暗号化対応
                vlo_RsTemp.Fields("振込手数料").Value = olbl_tesuryo.Text
                '明細作成日"
                vlo_RsTemp.Fields("明細作成日").Value = Now

                ' Only new rows receive the header's file number and a 通番 of 0; an update leaves
                ' both as they are.
                If KY_Common.vgs_NewMeisaiFlag = 1 Then
                    vlo_RsTemp.Fields("ファイル識別番号").Value = vmo_RS_Head.Fields("ファイル識別番号").Value
                    '通番の設定
                    vlo_RsTemp.Fields("通番").Value = 0
                End If

                '給賞Ｄテーブル更新
                vlo_RsTemp.Update()

                '給賞名目の新規追加の場合管理項目値を取得する
                If KY_Common.vgs_NewMeisaiFlag = 1 Then
                    ' The ID assigned to the new row is read after Update and before the commit.
                    ' It becomes the current detail number used by Find below.
                    KY_Common.vgs_MeisaiNo = vlo_RsTemp.NewNo
                End If

                cdz_Common.vgo_DB.CommitTrans()
            Catch ex As Exception
                TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
                cdz_Common.vgo_DB.RollbackTrans()
                ' The rethrow skips the totals, bank registration and redisplay. The outer Catch
                ' then reports the error, and the flags stay set.
                Throw ex
            End Try

            '給賞D合計金額計算処理
            KY_Common.pfss_SumHeader(vmo_RS_Head)

            '金融機関マスタ登録処理追加
            vls_BankName = IIf(Trim(olbl_BankKJ.Text) = "", otxt_BankKN.Text, olbl_BankKJ.Text)
            ' The master record uses the kanji bank name unless it is blank, in which case it
            ' falls back to the kana name. The branch name below follows the same rule.
            CDZ_BANK.pfss_BankTouroku(otxt_BankCD.Text, otxt_BankKN.Text, vls_BankName)

            vls_BranchName = IIf(Trim(olbl_BranchKJ.Text) = "", otxt_BranchKN.Text, olbl_BranchKJ.Text)
            CDZ_BANK.pfss_BranchTouroku(otxt_BankCD.Text, otxt_BankKN.Text, otxt_BranchCD.Text, otxt_BranchKN.Text, vls_BranchName)

            ' The requery happens after the commit, so the recordset includes the inserted or
            ' changed row before it is re-sorted.
            vmo_RS_Meisai.Requery()

            '2005/01/11 DB項目名変更[ソートフラグ]->[ソート順]
            Select Case vmo_RS_Head.Fields("ソート順").Value
                Case 0 'BillInfo順
                    vmo_RS_Meisai.Sort = "[ID]"
                Case 1 '取引先順
                    vmo_RS_Meisai.Sort = "[被仕向銀行コード],[被仕向支店コード],[預金者名ソートカナ],[ID]"
                Case 2 '社員コード順
                    vmo_RS_Meisai.Sort = "[被仕向銀行コード],[被仕向支店コード],[社員コード],[ID]"
                Case 3 '預金者名ソートカナ順
                    vmo_RS_Meisai.Sort = "[預金者名ソートカナ],[ID]"
                Case 4 '社員コード順
                    vmo_RS_Meisai.Sort = "[社員コード],[ID]"
            End Select

            ' Searches by ID for the row that was just saved so that the redisplay shows it rather
            ' than whichever row the requery left current.
            Call vmo_RS_Meisai.Find("ID = " & KY_Common.vgs_MeisaiNo, 0, FTRLibrary.mdlEnum.SearchDirectionEnum.Downward)
            vli_MyRecNo = vmo_RS_Meisai.RecordPostion

            ' The redisplay also refreshes the search fields and clears vms_ChangeFlag. If Find
            ' ended at EOF, it clears the form instead.
            pfss_DispMeisai_KYM21()

            '新規明細フラグをOFF
            KY_Common.vgs_NewMeisaiFlag = 0

            '給賞D情報IF変更フラグをクリア
            vms_ChangeFlag = False

            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        Catch ex As Exception
            TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            ' Errors are only logged and shown here, not rethrown, so the caller carries on after
            ' a failed save.
            MsgBox(ErrorToString)
        End Try
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

End Class
