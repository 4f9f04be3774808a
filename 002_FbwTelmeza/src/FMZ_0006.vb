' Search dialog that finds a municipality in the record set behind one of two other screens and
' moves that screen to the match. The user picks a key (code, kanji name or kana name) and types a
' pattern. The four toolbar buttons route into ocsc_ToolButton_Click with index 0 for first, 1 for
' previous, 2 for next and 3 for close. That method validates the pattern, escapes it into a
' filter and searches the recordset of FM_SIM02 or FM_SIM03, chosen by the shared flag vgs_kensak.
' It then selects the found row or has the child screen redisplay. The key is saved to
' vgs_save_kenflg on every change and the pattern to vgs_save_naiyou on closing by button 3, and
' Load restores both.
Option Strict Off
Option Explicit On

Imports FTRLibrary.PCBank.FBWCommon.DB
Imports PCBank.FBWCommon
Friend Class FMZ_0006
	Inherits PCBank.FBWCommon.BaseForm
	Private vmo_save_index As Integer
    ''' <summary>
    ''' True only between the close button and the FormClosing handler, telling that handler the
    ''' close came from the toolbar, so the end message is skipped and the close is not cancelled.
    ''' </summary>
    Private vms_UnloadFlg As Boolean = False
	
    ''' <summary>
    ''' Returns False as soon as a double quote is found anywhere in the text, and True otherwise,
    ''' including for empty text; for example ab"c fails at position 3.
    ''' </summary>
    Function pfss_KensakuChk(ByRef i_Wk As String) As Boolean
        Call DebugLog(vgs_UserID, "開始")

        pfss_KensakuChk = True
        Dim vli_IdxLen As Integer = Len(i_Wk)
        Dim vli_loopNo As Integer
        For vli_loopNo = 1 To vli_IdxLen
            If Mid(i_Wk, vli_loopNo, 1) = """" Then
                pfss_KensakuChk = False
                Call DebugLog(vgs_UserID, "終了")
                Exit Function
            End If
        Next


        Call DebugLog(vgs_UserID, "終了")
    End Function

	
	'UPGRADE_WARNING: VisibleChanged イベントが Form.Visible を更新できるようになりました。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="4892E1AC-B859-47E0-8D5D-28E149DB6A8A"' をクリックしてください。
	Private Sub FMZ_0006_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
		Call InfoLog(vgs_UserID, "開始")
        ' Runs on hide as well as show, and only a show moves focus to the key list.
        If Me.Visible = False Then
            Call InfoLog(vgs_UserID, "終了")
            Exit Sub
        End If
		
		ocbo_jyoken.Focus()

	End Sub
	
    Private Sub FMZ_0006_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim Myform As System.Windows.Forms.Form
        Call InfoLog(vgs_UserID, "開始")
        Myform = Me
        Call Me.pfss_Centering(Myform)

        ' Item order fixes the index used in every other method: 0 is code, 1 is kanji name, 2 is
        ' kana name.
        ocbo_jyoken.Items.Clear()
        ocbo_jyoken.Items.Add("市町村コード")
        ocbo_jyoken.Items.Add("市町村名（漢字）")
        ocbo_jyoken.Items.Add("市町村名（カナ）")

        ' Setting the index after Clear fires SelectedIndexChanged, which blanks the pattern, so
        ' the saved pattern must be restored after this line, not before.
        ocbo_jyoken.SelectedIndex = vgs_save_kenflg
        otxt_Pattern.Text = vgs_save_naiyou

        Call InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub FMZ_0006_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Call InfoLog(vgs_UserID, "開始")

        ' Starts from the incoming Cancel value so a cancel already requested is kept.
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        ' A user close not made through the close button shows the end message and cancels this
        ' close, while a close from the button leaves Cancel as it was; pfss_UnloadForm runs for
        ' every user close either way.
        If UnloadMode = System.Windows.Forms.CloseReason.UserClosing And vms_UnloadFlg = False Then
            Call pfss_UnloadMSG()       '終了メッセージ
            Cancel = True
        End If
        If UnloadMode = System.Windows.Forms.CloseReason.UserClosing Then
            Call pfss_UnloadForm()      'ツールバーの状態制御および終了画面
        End If
        eventArgs.Cancel = Cancel
        ' Reset on every closing attempt so a later close by the window frame goes through the end
        ' message again.
        vms_UnloadFlg = False   '**********
        Call InfoLog(vgs_UserID, "終了")
    End Sub
	
	Private Sub ocbo_jyoken_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocbo_jyoken.SelectedIndexChanged

        Call InfoLog(vgs_UserID, "開始")
        ' Changing the key always blanks the pattern, and the IME mode follows the key: off for
        ' numeric codes, half-width katakana for kana, hiragana for kanji input.
        otxt_Pattern.Text = ""

        Select Case ocbo_jyoken.SelectedIndex
            Case 0
                otxt_Pattern.ImeMode = System.Windows.Forms.ImeMode.Disable
            Case 2
                otxt_Pattern.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
            Case 1
                otxt_Pattern.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        End Select

        ' Kept in a shared variable so the next Load selects the same key.
        vgs_save_kenflg = ocbo_jyoken.SelectedIndex

        Call InfoLog(vgs_UserID, "終了")
		
	End Sub

    Private Sub ocsc_ToolButton_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_0.Click
        Call InfoLog(vgs_UserID, "開始")

        Call ocsc_ToolButton_Click(0)   '先頭処理

        Call InfoLog(vgs_UserID, "終了")

    End Sub

    Private Sub ocsc_ToolButton_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_1.Click
        Call InfoLog(vgs_UserID, "開始")

        Call ocsc_ToolButton_Click(1)   '前処理

        Call InfoLog(vgs_UserID, "終了")

    End Sub

    Private Sub ocsc_ToolButton_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_2.Click
        Call InfoLog(vgs_UserID, "開始")

        Call ocsc_ToolButton_Click(2)   '次処理

        Call InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_ToolButton_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_3.Click

        Call InfoLog(vgs_UserID, "開始")

        Call ocsc_ToolButton_Click(3)   '終了

        Call InfoLog(vgs_UserID, "終了")

    End Sub


    ''' <summary>
    ''' Index 3 saves the pattern and closes. Indexes 0, 1 and 2 run the checks below in order, and
    ''' each failing check shows its message, focuses the offending control and returns before any
    ''' search is made.
    ''' </summary>
    Private Sub ocsc_ToolButton_Click(ByRef Index As Integer)
        Call DebugLog(vgs_UserID, "開始")


        Dim vls_wkWhereStr As String
        Dim vlo_Kensaku As New Recordset
        Dim vli_Wk As Integer
        Dim vls_KenStr As String
        vmo_save_index = 99

        If Index = 3 Then                           '終了
            ' Set before Close so FormClosing lets this close through without the end message.
            vms_UnloadFlg = True
            vgs_save_naiyou = otxt_Pattern.Text

            Call Me.Close()

            Call DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If

        '*******************
        ' *** チェック処理
        '*******************
        '必須チェック
        If ocbo_jyoken.Text = "" Then '検索キー
            Call pfss_ErrMsg(7033)
            Call ocbo_jyoken.Focus()

            Call DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If

        If otxt_Pattern.Text = "" Then '検索条件
            Call pfss_ErrMsg(7111)
            Call otxt_Pattern.Focus()

            Call DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If
        '市町村コードの場合のみの処理
        If ocbo_jyoken.SelectedIndex = 0 Then
            ' Only the code key must pass IsNumeric, because that value goes into the filter
            ' without quotes.
            If IsNumeric(otxt_Pattern.Text) = False Then
                Call pfss_ErrMsg(7127)          '数字を入力してください
                Call otxt_Pattern.Focus()

                Call DebugLog(vgs_UserID, "終了")

                Exit Sub
            End If
        End If

        '検索パターンの中にダブルコーテーションがないか？
        If pfss_KensakuChk(otxt_Pattern.Text) = False Then
            Call pfss_ErrMsg(7113)
            Call otxt_Pattern.Focus()

            Call DebugLog(vgs_UserID, "終了")

            Exit Sub
        End If


        '****************
        '検索文字内の「%」の置き換え
        '****************
        vls_KenStr = Replace(otxt_Pattern.Text, "%", "[%]")
        ' A literal % is first wrapped in brackets, then single quotes are doubled, so the text
        ' matches literally inside the quoted like pattern; for example 50%'s becomes 50[%]'s and
        ' then 50[%]''s.
        vls_KenStr = Replace(vls_KenStr, "'", "''")


        '**********
        '条件の生成
        '**********
        Select Case ocbo_jyoken.SelectedIndex
            Case 0											'市町村コード
                vls_wkWhereStr = "市町村コード = " & vls_KenStr
            Case 2											'市町村カナ
                ' The name keys match names that start with the pattern through the appended %; a
                ' kana pattern ｱｲ gives 市町村名カナ like 'ｱｲ%'.
                vls_wkWhereStr = "市町村名カナ like '" & vls_KenStr & "%'"
            Case 1											'市町村漢字
                vls_wkWhereStr = "市町村名漢字 like '" & vls_KenStr & "%'"
        End Select

        '**********************
        '*** SQL文実行処理  ***
        '**********************

        '当て込みレコードセット設定
        If vgs_kensak = 0 Then                   '親
            ' vgs_kensak 0 searches the parent screen's recordset, and any other value searches
            ' the child's.
            vlo_Kensaku = FM_SIM02.vmo_RS_Orign
        Else                                                            '子
            vlo_Kensaku = FM_SIM03.vmo_RS_Orign
        End If


        'カーソル位置記憶 01/02/07
        Dim SIMCursorsec As Object
        ' Position before the search; it is written back if nothing is found, so a failed search
        ' leaves the screen's cursor where it was.
        SIMCursorsec = vlo_Kensaku.RecordPostion
        Select Case Index
            Case 0                                 '先頭
                ' First searches forward passing 0, next searches forward passing 1, and previous
                ' searches backward passing 1.
                Call vlo_Kensaku.Find(vls_wkWhereStr, 0, FTRLibrary.mdlEnum.SearchDirectionEnum.DB_SEARCH_FORWORD)
            Case 1                                         '前
                Call vlo_Kensaku.Find(vls_wkWhereStr, 1, FTRLibrary.mdlEnum.SearchDirectionEnum.DB_SEARCH_PREVIOUS)
            Case 2                                         '次
                Call vlo_Kensaku.Find(vls_wkWhereStr, 1, FTRLibrary.mdlEnum.SearchDirectionEnum.DB_SEARCH_FORWORD)
        End Select

        ' EOF after Find means no match, so message 7112 is shown and the saved position is put
        ' back on the same screen's recordset.
        If vlo_Kensaku.EOF = True Then
            vli_Wk = DispMsg(7112, "")
            'カーソル位置戻し 01/02/07
            If vgs_kensak = 0 Then                               '親
                FM_SIM02.vmo_RS_Orign.RecordPostion = SIMCursorsec
            Else                                                            '子
                FM_SIM03.vmo_RS_Orign.RecordPostion = SIMCursorsec
            End If


            Call DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If

        If vgs_kensak = 0 Then                     '親
            ' Clears every existing selection so only the found row stays selected. It then uses
            ' the recordset position directly as the grid row index, selecting that row and making
            ' its first cell current.
            If FM_SIM02.odbg_Meisai.SelectedRows.Count Then
                For Each SelectedRow As DataGridViewRow In FM_SIM02.odbg_Meisai.SelectedRows
                    SelectedRow.Selected = False
                Next

            End If
            FM_SIM02.odbg_Meisai.Rows(vlo_Kensaku.RecordPostion).Selected = True
            FM_SIM02.odbg_Meisai.CurrentCell = FM_SIM02.odbg_Meisai.Rows(vlo_Kensaku.RecordPostion).Cells(0)
        Else
            ' The child screen redisplays itself through pnfs_Gamen_Set, and vgs_Kousin_flg is
            ' set.
            Call FM_SIM03.pnfs_Gamen_Set()
            vgs_Kousin_flg = True
        End If


        Call DebugLog(vgs_UserID, "終了")


    End Sub

    Private Sub ossc_OK_Click()
        Call DebugLog(vgs_UserID, "開始")

        Call Me.Hide()

        Call DebugLog(vgs_UserID, "終了")

    End Sub

    ''' <summary>
    ''' Variant of the search that puts the pattern unescaped into a double-quoted filter with * as
    ''' the suffix, and takes the recordset from the screens' DataSource.
    ''' </summary>
    Private Sub ossc_ToolButton_sub_Click(ByRef Index As Integer)
        Call DebugLog(vgs_UserID, "開始")


        Dim vls_wkWhereStr As String
        Dim vlo_Kensaku As New Recordset

        '**********
        '条件の生成
        '**********
        Select Case ocbo_jyoken.SelectedIndex
            Case 0											'市町村コード
                vls_wkWhereStr = "市町村コード = " & otxt_Pattern.Text
            Case 1											'市町村カナ
                vls_wkWhereStr = "市町村名カナ like """ & otxt_Pattern.Text & "*"""
            Case 2											'市町村漢字
                vls_wkWhereStr = "市町村名漢字 like """ & otxt_Pattern.Text & "*"""
        End Select

        '**********************
        '*** SQL文実行処理  ***
        '**********************

        '当て込みレコードセット設定
        If vgs_kensak = 0 Then                                      '親
            vlo_Kensaku = FM_SIM02.odbg_Meisai.DataSource
        Else                                                                        '子
            vlo_Kensaku = FM_SIM03.odat_Meisai.DataSource
        End If

        Select Case Index
            Case 0                                 '先頭
                Call vlo_Kensaku.Find(vls_wkWhereStr, 0, FTRLibrary.mdlEnum.SearchDirectionEnum.DB_SEARCH_FORWORD)
            Case 1                                         '前
                Call vlo_Kensaku.Find(vls_wkWhereStr, 1, FTRLibrary.mdlEnum.SearchDirectionEnum.DB_SEARCH_FORWORD)
            Case 2                                         '次
                Call vlo_Kensaku.Find(vls_wkWhereStr, 1, FTRLibrary.mdlEnum.SearchDirectionEnum.DB_SEARCH_PREVIOUS)
        End Select


        ' On no match this variant shows error 7112 through pfss_ErrMsg and does not touch the
        ' cursor position.
        If vlo_Kensaku.EOF = True Then
            Call pfss_ErrMsg(7112)
            Call DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If

        If vgs_kensak = 0 Then                     '親
            If FM_SIM02.odbg_Meisai.SelectedRows.Count Then
                FM_SIM02.odbg_Meisai.Rows(0).Selected = True
            End If
            FM_SIM02.odbg_Meisai.Rows(FM_SIM02.odbg_Meisai.RowCount).Selected = True
        Else
            Call FM_SIM03.pnfs_Gamen_Set()
        End If


        Call DebugLog(vgs_UserID, "終了")

    End Sub

    Private Sub otxt_Pattern_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_Pattern.Enter
        Call InfoLog(vgs_UserID, "開始")

        ' Selecting all text on entry lets new typing replace the previous pattern.
        otxt_Pattern.SelectionStart = 0
        otxt_Pattern.SelectionLength = Len(otxt_Pattern.Text)

        Call InfoLog(vgs_UserID, "終了")
    End Sub

End Class
