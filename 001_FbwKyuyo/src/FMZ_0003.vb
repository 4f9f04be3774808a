' Shows the rows of 口座名義TBL joined to CS預金種目 in the grid odbg_koza, and copies the row the user
' picks into the shared vgu_Com_K fields. Each time the form becomes visible, GridRequery runs the
' query again, rebinds the result, locks the columns and shows or hides the OK button. Both tool
' buttons go through ocsc_ToolButton_Click: index 0 saves the current row and sets vgs_Kouza_Flg
' to 1, and index 1 cancels. Both paths make the first row current again, close vmo_RS1 and hide
' the form instead of closing it, so the next showing queries again.
Option Explicit On
Partial Friend Class FMZ_0003
    Inherits PCBank.FBWCommon.BaseForm

    ''' <summary>
    ''' After each requery this refers to the same recordset as rec_koza, so closing it on save or
    ''' cancel closes the current result.
    ''' </summary>
    Private vmo_RS1 As New FTRLibrary.PCBank.FBWCommon.DB.Recordset
	Private vms_ToolButtonIndex As Integer	'押されたコマンドボタン

	Private rec_koza As New FTRLibrary.PCBank.FBWCommon.DB.Recordset
	''' <summary>
	''' Has slots 0 to 2, but Load fills only 0 and 1; GridRequery switches the visibility of slot
	''' 0.
	''' </summary>
	Private ocsc_ToolButton(2) As Button
	Private Sub FMZ_0003_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged


        '-------------------------------------------------------------------------------
        ' 機能      : 口座選択画面のVisibleChangedイベント
        '
        ' 返り値    : なし
        '-------------------------------------------------------------------------------
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ' Hide() in save and cancel also raises this event, so this exit stops a hide from running
        ' the query again.
        If Me.Visible = False Then
            PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        '口座一覧表画面に口座を表示する
        Call GridRequery()

        ' When there are no rows, the OK button is hidden, so focus goes to cancel instead.
        If odbg_koza.Rows.Count = 0 Then
            ocsc_ToolButton_1.Select()
        Else
            ocsc_ToolButton_0.Select()
        End If

        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub
	
    Private Sub GridRequery()

        '-------------------------------------------------------------------------------
        ' 機能      : 全レコードを取得する
        '
        ' 返り値    : なし
        '-------------------------------------------------------------------------------
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        ' GridRequery is only reached from VisibleChanged after its own visibility check, so this
        ' guard matters only if another caller is added.
        If Me.Visible = False Then
            PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        Dim vls_i As Integer

        '選択変更SQL文作成
        Dim vls_strSQL As String

        ' DISTINCTROW, IIf, IsNull and Format are Access SQL. Each IIf falls back to the kana name
        ' when the kanji name is null, e.g. a null 銀行名漢字 shows 銀行名カナ as 銀行名.
        vls_strSQL = "SELECT DISTINCTROW "
        vls_strSQL = vls_strSQL & "口座名義TBL.口座登録番号, "
        vls_strSQL = vls_strSQL & "口座名義TBL.銀行コード, "
        vls_strSQL = vls_strSQL & "IIf(IsNull([銀行名漢字]),"
        vls_strSQL = vls_strSQL & "            [銀行名カナ],"
        vls_strSQL = vls_strSQL & "            [銀行名漢字]) AS 銀行名, "
        vls_strSQL = vls_strSQL & "口座名義TBL.銀行名漢字, "
        vls_strSQL = vls_strSQL & "口座名義TBL.銀行名カナ, "
        vls_strSQL = vls_strSQL & "口座名義TBL.支店コード, "
        vls_strSQL = vls_strSQL & "IIf(IsNull([支店名漢字]),"
        vls_strSQL = vls_strSQL & "            [支店名カナ],"
        vls_strSQL = vls_strSQL & "            [支店名漢字]) AS 支店名, "
        vls_strSQL = vls_strSQL & "口座名義TBL.支店名漢字, "
        vls_strSQL = vls_strSQL & "口座名義TBL.支店名カナ, "
        vls_strSQL = vls_strSQL & "口座名義TBL.科目コード, "
        ' Format(...,"0") returns the account number as text without padding, and save pads it to
        ' 10 digits later.
        vls_strSQL = vls_strSQL & "Format(口座名義TBL.口座番号,""0"") As 口座番号, "
        vls_strSQL = vls_strSQL & "IIf(IsNull([口座名漢字]),"
        vls_strSQL = vls_strSQL & "            [口座名カナ],"
        vls_strSQL = vls_strSQL & "            [口座名漢字]) AS 口座名, "
        vls_strSQL = vls_strSQL & "口座名義TBL.口座名漢字, "
        vls_strSQL = vls_strSQL & "口座名義TBL.口座名カナ, "
        vls_strSQL = vls_strSQL & "口座名義TBL.銀行センター確認コード, "
        vls_strSQL = vls_strSQL & "CS預金種目.内容, "
        vls_strSQL = vls_strSQL & "口座名義TBL.当方センター確認コード AS 当方確認コード "
        vls_strSQL = vls_strSQL & "FROM 口座名義TBL "
        vls_strSQL = vls_strSQL & "INNER JOIN CS預金種目 "
        ' With an inner join, an account whose 科目コード has no match in CS預金種目 is left out of the
        ' list.
        vls_strSQL = vls_strSQL & "            ON 口座名義TBL.科目コード = CS預金種目.コード;"

        '選択変更SQL実行
        rec_koza = cdz_Common.vgo_DB.Execute(vls_strSQL)

        ' Every requery replaces the data source with the new result.
        odat_koza.DataSource = rec_koza.DataSource

        vmo_RS1 = rec_koza

        '項目を非入力にする
        For vls_i = 0 To 13
            ' Indexes 0 to 13 are fixed, so the grid must have at least 14 columns or Item throws.
            odbg_koza.Columns.Item(vls_i).ReadOnly = True
        Next

        'レコードが無いときはボタンを使用不能に、フォーカス設定
        If odbg_koza.Rows.Count = 0 Then
            ' Hiding OK on an empty list keeps save from reading CurrentRow when there is no row.
            ocsc_ToolButton(0).Visible = False
            ocsc_ToolButton_1.Focus()
        Else
            ocsc_ToolButton(0).Visible = True
            'フォーカス設定
            odbg_koza.Focus()
        End If

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    Private Sub FMZ_0003_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try
            PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

            '口座選択一覧のヘッダの位置をデータと合わせる
            Dim vls_TextAlign As Integer
            Dim vls_i As Integer
            ' Copies each column's cell alignment to its header so that headers line up with the
            ' data below them.
            For vls_i = 0 To odbg_koza.ColumnCount - 1
                vls_TextAlign = CInt(odbg_koza.Columns(vls_i).DefaultCellStyle.Alignment)
                odbg_koza.Columns(vls_i).HeaderCell.Style.Alignment = CType(vls_TextAlign, DataGridViewContentAlignment)

            Next

            ' The array is filled only here, so GridRequery needs Load to have run before it uses
            ' ocsc_ToolButton(0).
            ocsc_ToolButton(0) = ocsc_ToolButton_0
            ocsc_ToolButton(1) = ocsc_ToolButton_1

            Call pfss_Centering(Me)

            PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

            '押されたコマンドボタン
            vms_ToolButtonIndex = 999

        Catch ex As Exception

            'ログ出力
            PCBank.FBWCommon.TraceLog.ErrorLog(PCBank.FBWCommon.SystemException.Message(ex, cdz_Common.vgs_UserID))

        End Try

    End Sub

    Private Sub ocsc_ToolButton_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_0.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Call ocsc_ToolButton_Click(0)

        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    Private Sub ocsc_ToolButton_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_1.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Call ocsc_ToolButton_Click(1)

        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    ''' <summary>
    ''' Index 0 saves and 1 cancels; any other value does nothing apart from logging.
    ''' </summary>
    Private Sub ocsc_ToolButton_Click(ByRef Index As Integer)

        '-------------------------------------------------------------------------------
        ' 機能      : ボタンが押されたときの動作
        '
        ' 返り値    : なし
        '-------------------------------------------------------------------------------
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Select Case Index

            Case 0                       'OK or 新規モード
                Call pnss_Koza_Save()

            Case 1                       'キャンセル
                Call pnss_Koza_Cancel()

        End Select

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub
	
    Private Sub pnss_Koza_Cancel()

        '-------------------------------------------------------------------------------
        ' 機能      : キャンセルボタンが押されたときの動作
        '
        ' 返り値    : なし
        '-------------------------------------------------------------------------------
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        ' The guard avoids an index error on an empty grid. Setting CurrentCell to row 0 makes the
        ' first row current for the next display, with column 1 as the final cell.
        If odbg_koza.Rows.Count <> 0 Then
            '選択行を先頭行にする
            odbg_koza.Rows(0).Selected = True
            odbg_koza.CurrentCell = odbg_koza.Rows(0).Cells(2)
            odbg_koza.CurrentCell = odbg_koza.Rows(0).Cells(1)
        End If
        ' Closing here is safe to repeat, because the next showing builds a new recordset through
        ' GridRequery.
        vmo_RS1.Close()
        Me.Hide()

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    ''' <summary>
    ''' Returns 1 and shows message 7018 only when more than one row is selected. It returns 0
    ''' otherwise, including when no row is selected.
    ''' </summary>
    Private Function pnfs_SelectRow_Check() As Integer

        '-------------------------------------------------------------------------------
        ' 機能      : 選択行が２行の物を判断する
        '
        ' 返り値    : 1:エラー 0:正常
        '-------------------------------------------------------------------------------
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        If odbg_koza.SelectedRows.Count > 1 Then
            Call pfss_ErrMsg(7018)
            pnfs_SelectRow_Check = 1
        Else
            pnfs_SelectRow_Check = 0
        End If

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Function
	
    Private Sub pnss_Koza_Save()

        '-------------------------------------------------------------------------------
        ' 機能      : 確定ボタンが押されたときの動作
        '
        ' 返り値    : なし
        '-------------------------------------------------------------------------------
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        '選択行が２行の物を判断する
        If pnfs_SelectRow_Check() = 1 Then
            PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        ' Only the save path sets this flag, so a cancel leaves its earlier value unchanged.
        vgs_Kouza_Flg = 1
        ' Values come from CurrentRow by column name, so these names must match the query's
        ' aliases.
        vgu_Com_K.vgs_KouzaTourokuNo = CType(odbg_koza.CurrentRow.Cells("口座登録番号").Value, Integer)
        vgu_Com_K.vgs_BankCd = CType(odbg_koza.CurrentRow.Cells("銀行コード").Value, String)
        ' A null kanji name becomes "" through IsDBNull. The kana fields get the same result by
        ' appending "", which turns DBNull into "". Code columns are cast directly, so a null
        ' there would throw.
        vgu_Com_K.vgs_BankNmKanji = CType(IIf(IsDBNull(odbg_koza.CurrentRow.Cells("銀行名漢字").Value), "", odbg_koza.CurrentRow.Cells("銀行名漢字").Value), String)
        vgu_Com_K.vgs_BankNmKana = CType(odbg_koza.CurrentRow.Cells("銀行名カナ").Value & "", String)
        vgu_Com_K.vgs_SitenCd = CType(odbg_koza.CurrentRow.Cells("支店コード").Value, String)
        vgu_Com_K.vgs_SitenNmKanji = CType(IIf(IsDBNull(odbg_koza.CurrentRow.Cells("支店名漢字").Value), "", odbg_koza.CurrentRow.Cells("支店名漢字").Value), String)
        vgu_Com_K.vgs_SitenNmKana = CType(odbg_koza.CurrentRow.Cells("支店名カナ").Value & "", String)
        vgu_Com_K.vgs_KamokuCd = CType(odbg_koza.CurrentRow.Cells("科目コード").Value, Integer)
        ' Pads the formatted number on the left to 10 characters, e.g. "1234567" becomes
        ' "0001234567"; a value already 10 or more characters long is unchanged.
        vgu_Com_K.vgs_KouzaNo = CType(odbg_koza.CurrentRow.Cells("口座番号").Value.PadLeft(10, "0"), String)
        vgu_Com_K.vgs_KouzaNmKanji = CType(IIf(IsDBNull(odbg_koza.CurrentRow.Cells("口座名漢字").Value), "", odbg_koza.CurrentRow.Cells("口座名漢字").Value), String)
        vgu_Com_K.vgs_KouzaNmKana = CType(odbg_koza.CurrentRow.Cells("口座名カナ").Value & "", String)
        vgu_Com_K.vgs_BankKakuninCd = CType(odbg_koza.CurrentRow.Cells("銀行センター確認コード").Value, String)
        vgu_Com_K.vgs_kamokuNaiyo = CType(odbg_koza.CurrentRow.Cells("内容").Value, String)
        vgu_Com_K.vgs_TohoKakuninCd = CType(odbg_koza.CurrentRow.Cells("当方確認コード").Value & "", String)

        '選択行を先頭行にする
        If odbg_koza.Rows.Count <> 0 Then
            odbg_koza.Rows(0).Selected = True
            odbg_koza.CurrentCell = odbg_koza.Rows(0).Cells(2)
            odbg_koza.CurrentCell = odbg_koza.Rows(0).Cells(1)
        End If
        vmo_RS1.Close()
        Me.Hide()

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub
	
    Private Sub odbg_koza_RowEnter(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles odbg_koza.RowEnter

        '-------------------------------------------------------------------------------
        ' 機能      : グリッドビュー行充填（ボタンイベント）
        '
        ' 返り値    : なし
        '-------------------------------------------------------------------------------
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ' When some row is already selected, the entered row e.RowIndex is selected too. With no
        ' selection, nothing changes.
        If odbg_koza.SelectedRows.Count = 0 Then
        Else
            odbg_koza.Rows(e.RowIndex).Selected = True
        End If

        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub

End Class
