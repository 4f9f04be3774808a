' Shows one transfer file selected by the ID in vgs_FileNO_Receive: header values from W振込HTTBL
' fill the labels, and its Ｗ給賞ＤTBL detail rows fill the list. Load sets visibleEvent to False,
' fills the button array and applies permission flags, then sets visibleEvent to True, so only a
' VisibleChanged raised after Load runs GridRequery. otxt_CallStatus acts as a one-shot flag: "1"
' makes the next GridRequery skip the reload and reset the flag to 0. Tool buttons and menus all
' go through ocsc_ToolButton_Click: 0 returns to FM_KYM07, 1 prints the same ID, 2 ends the
' application.
#Region " Option & Using "

Option Strict Off
Option Explicit On

Imports FTRLibrary.PCBank.FBWCommon.DB
Imports PCBank.FBWCommon
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

#End Region

Partial Friend Class FM_KYM13
    Inherits PCBank.FBWCommon.BaseForm

#Region "　変数領域　"

    ''' <summary>振込先明細Head取得SQL文</summary>
    Private vms_SQL_Head As String

    ''' <summary>振込先明細Head用レコードセット</summary>
    Private vmo_RS_Head As New Recordset

    ''' <summary>振込先明細取得SQL文</summary>
    Private vms_SQL_Meisai As String

    ''' <summary>振込先明細用レコードセット</summary>
    Public vmo_RS_Meisai As New Recordset

    ''' <summary>ツールボタン判別用変数</summary>
    Private vms_ToolButtonIndex As Integer

    ''' <summary>
    ''' The VB bound of 6 gives seven slots; Load fills slots 0 to 5 from the designer buttons, and
    ''' the permission code and click handlers index only those.
    ''' </summary>
    Private ocmd_GamenStatus(6) As System.Windows.Forms.Button

#End Region

    ''' <summary>
    ''' Stays False while Load toggles Visible, so VisibleChanged exits early then; True afterwards
    ''' lets a visibility change reload the grid.
    ''' </summary>
    Private visibleEvent As Boolean		'VisibleChangedイベント用(v/F防止)

#Region "FM_KYM13_VisibleChanged（Visibleプロパティイベント）"
    Private Sub FM_KYM13_VisibleChanged(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles MyBase.VisibleChanged
        Call TraceLog.InfoLog(vgs_UserID, "開始")
        ' The early exit covers both hiding and any event raised during Load before visibleEvent
        ' is set.
        If Visible = False Or visibleEvent = False Then

            ' With Option Strict Off the text is compared numerically. The head recordset is
            ' closed only when no skipped reload is pending (status 0).
            If visibleEvent AndAlso otxt_CallStatus.Text = 0 Then
                vmo_RS_Head.Close()
            End If


            Call TraceLog.InfoLog(vgs_UserID, "終了")
            Exit Sub
        End If
        ' Reached only when the form is visible and Load has finished.
        Call GridRequery()    'GridのSource設定及びSizing変更
        If Me.Visible And visibleEvent Then
            Dim blo_Enabled As Boolean = Me.Enabled
            ' Pending messages are pumped while the form is disabled, so queued input is not
            ' handled by it, and then the earlier Enabled state is restored.
            Me.Enabled = False : System.Windows.Forms.Application.DoEvents() : Me.Enabled = blo_Enabled
        End If


        Call TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub
#End Region

    Private Sub GridRequery()
        Call TraceLog.DebugLog(vgs_UserID, "開始")

        ' A status of "1" skips this one reload and is reset to 0, so the next visibility change
        ' queries again.
        If otxt_CallStatus.Text = 1 Then	'再実行
            otxt_CallStatus.Text = 0
            Call TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If

        'ヘッダーレコードセットの取得

        'vms_SQL_Head（指定条件での最終SQL文）の作成
        vms_SQL_Head = "SELECT DISTINCTROW "
        vms_SQL_Head = vms_SQL_Head & "Ｗ振込ＨＴTBL.ID, "
        ' 種別コード 11 gives '給与'; any other value, including Null, gives '賞与'.
        vms_SQL_Head = vms_SQL_Head & "IIf([種別コード]=11,"
        vms_SQL_Head = vms_SQL_Head & "'給与',"
        vms_SQL_Head = vms_SQL_Head & "'賞与') AS 種別名, "
        vms_SQL_Head = vms_SQL_Head & "Ｗ振込ＨＴTBL.依頼人コード, "
        vms_SQL_Head = vms_SQL_Head & "Ｗ振込ＨＴTBL.依頼人名カナ, "
        ' Characters 1 to 2 and 3 to 4 of 取組日 become right-aligned two-character fields. For
        ' example, "0525" gives Val 5 and Val 25, which format as " 5/25".
        vms_SQL_Head = vms_SQL_Head & "Format(Val(Left([取組日],2)),'@@') & '/' & Format(Val(Mid([取組日],3,2)),'@@') AS 振込日, "
        vms_SQL_Head = vms_SQL_Head & "Ｗ振込ＨＴTBL.データ合計件数, "
        vms_SQL_Head = vms_SQL_Head & "Ｗ振込ＨＴTBL.合計金額 "
        vms_SQL_Head = vms_SQL_Head & "From W振込HTTBL "
        ' The ID is concatenated without quotes, so vgs_FileNO_Receive must hold numeric text.
        vms_SQL_Head = vms_SQL_Head & "WHERE (((Ｗ振込ＨＴTBL.ID)=" & vgs_FileNO_Receive & "));"

        ' The labels below read the current record of this result, which is the first one after
        ' Execute.
        vmo_RS_Head = vgo_DB.Execute(vms_SQL_Head)

        'vms_SQL_Meisai（指定条件での最終SQL文）の作成
        vms_SQL_Meisai = "SELECT DISTINCTROW CS預金種目.内容, Ｗ給賞ＤTBL.DID, Ｗ給賞ＤTBL.ID, "
        vms_SQL_Meisai = vms_SQL_Meisai & "Ｗ給賞ＤTBL.被仕向銀行コード, Ｗ給賞ＤTBL.被仕向銀行名カナ, "
        vms_SQL_Meisai = vms_SQL_Meisai & "Ｗ給賞ＤTBL.被仕向支店コード, Ｗ給賞ＤTBL.被仕向支店名カナ, "
        ' The account number is formatted with the '0' pattern, so the grid gets it as digits.
        vms_SQL_Meisai = vms_SQL_Meisai & "Ｗ給賞ＤTBL.預金種目, Format(Ｗ給賞ＤTBL.口座番号,'0') as 口座番号 , Ｗ給賞ＤTBL.預金者名カナ, "
        vms_SQL_Meisai = vms_SQL_Meisai & "Ｗ給賞ＤTBL.振込金額, "
        ' The '##########' pattern returns the codes without leading zeros.
        vms_SQL_Meisai = vms_SQL_Meisai & "FORMAT([Ｗ給賞ＤTBL].[社員コード],'##########') AS 社員コード , "
        vms_SQL_Meisai = vms_SQL_Meisai & "FORMAT([Ｗ給賞ＤTBL].[所属コード],'##########') AS 所属コード "
        vms_SQL_Meisai = vms_SQL_Meisai & "FROM Ｗ給賞ＤTBL LEFT JOIN CS預金種目 ON Ｗ給賞ＤTBL.預金種目 = CS預金種目.コード "
        ' The detail rows are matched to the header through DID, using the ID just read from the
        ' head recordset. GridRequery therefore must run after vmo_RS_Head is filled.
        vms_SQL_Meisai = vms_SQL_Meisai & "Where ((W給賞DTBL.DID = " & vmo_RS_Head.Fields("ID").Value & ")) "
        ' Detail rows are sorted by their own ID column.
        vms_SQL_Meisai = vms_SQL_Meisai & "ORDER BY Ｗ給賞ＤTBL.ID;"

        vmo_RS_Meisai = vgo_DB.Execute(vms_SQL_Meisai)

        ' vmo_RS_Meisai stays a field because RowEnter checks its RecordCount and pnss_print
        ' checks its EOF.
        odat_Ichiran_KYS52.DataSource = vmo_RS_Meisai.DataSource

        '種別
        If IsDBNull(vmo_RS_Head.Fields("種別名").Value) Then
            olbl_Shubetu.Text = ""
        Else
            olbl_Shubetu.Text = vmo_RS_Head.Fields("種別名").Value
        End If

        '依頼人名カナ
        If IsDBNull(vmo_RS_Head.Fields("依頼人名カナ").Value) Then
            olbl_FurikomiNin.Text = ""
        Else
            olbl_FurikomiNin.Text = vmo_RS_Head.Fields("依頼人名カナ").Value
        End If

        '会社コード
        If IsDBNull(vmo_RS_Head.Fields("依頼人コード").Value) Then
            olbl_CompanyCD.Text = ""
        Else
            olbl_CompanyCD.Text = vmo_RS_Head.Fields("依頼人コード").Value
        End If

        '振込日
        If IsDBNull(vmo_RS_Head.Fields("振込日").Value) Then
            olbl_FurikomiBi.Text = ""
        Else
            olbl_FurikomiBi.Text = vmo_RS_Head.Fields("振込日").Value
        End If

        'データ合計件数
        If IsDBNull(vmo_RS_Head.Fields("データ合計件数").Value) Then
            olbl_Kensu.Text = ""
        Else
            ' "###,##0" adds thousands separators and keeps one digit for zero. For example,
            ' 1234567 gives "1,234,567" and 0 gives "0".
            olbl_Kensu.Text = VB6.Format(vmo_RS_Head.Fields("データ合計件数").Value, "###,##0")
        End If

        '合計金額
        If IsDBNull(vmo_RS_Head.Fields("合計金額").Value) Then
            olbl_FurikomiGaku.Text = ""
        Else
            olbl_FurikomiGaku.Text = VB6.Format(vmo_RS_Head.Fields("合計金額").Value, "###,##0")
        End If

        ' Focus moves to the grid only when this form is the active one, so a reload does not take
        ' focus from another window.
        If Form.ActiveForm IsNot Nothing Then
            If Form.ActiveForm.Name = "FM_KYM13" Then
                odbg_Ichiran_KYS52.Focus()
            End If
        End If
        Call TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

#Region "FM_KYM13_Deactivate（Deactivateイベント）"
    Private Sub FM_KYM13_Deactivate(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Deactivate
        Call TraceLog.InfoLog(vgs_UserID, "開始")

        Call TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub
#End Region

#Region "FM_KYM13_Load（Loadイベント）"
    Private Sub FM_KYM13_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim i As Integer, vms_FaceId As Integer

        Call TraceLog.InfoLog(vgs_UserID, "開始")

        ' Each column's header alignment is copied from its cell alignment, so header text lines
        ' up with the values below it.
        For i = 0 To odbg_Ichiran_KYS52.ColumnCount - 1
            'ヘッダーセルの文字の位置をコラムの文字と同じ位置にする
            vms_FaceId = odbg_Ichiran_KYS52.Columns(i).DefaultCellStyle.Alignment
            odbg_Ichiran_KYS52.Columns(i).HeaderCell.Style.Alignment = vms_FaceId
        Next

        visibleEvent = False
        Visible = False
        ocmd_GamenStatus(0) = ocmd_GamenStatus_0
        ocmd_GamenStatus(1) = ocmd_GamenStatus_1
        ocmd_GamenStatus(2) = ocmd_GamenStatus_2
        ocmd_GamenStatus(3) = ocmd_GamenStatus_3
        ocmd_GamenStatus(4) = ocmd_GamenStatus_4
        ocmd_GamenStatus(5) = ocmd_GamenStatus_5
        Call pfss_Magic(Me)
        ' The same value that ocsc_ToolButton_Click stores before each tool action.
        vms_ToolButtonIndex = 999

        ' Starts at 0, so the first GridRequery after Load runs the queries.
        otxt_CallStatus.Text = 0
        '使用管理番号="31" 権限設定区分="03" (1(参照)/0(参照不可))
        '画面権限を設定する。
        If vgs_Sec_Soushin = "1" Then
            ocmd_GamenStatus(3).Enabled = True
        Else
            ocmd_GamenStatus(3).Enabled = False
        End If

        '使用管理番号="31" 権限設定区分="04" (1(参照)/0(参照不可))
        '画面権限を設定する。
        If vgs_Sec_Houkoku = "1" Then
            ocmd_GamenStatus(5).Enabled = True
        Else
            ocmd_GamenStatus(5).Enabled = False
        End If

        Visible = True
        visibleEvent = True


        Call TraceLog.InfoLog(vgs_UserID, "終了")
        Exit Sub
    End Sub
#End Region

#Region "FM_KYM13_FormClosing(CloseQueryイベント"
    Private Sub FM_KYM13_FormClosing(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Call TraceLog.InfoLog(vgs_UserID, "開始")
        '**************************************
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        ' Only a user-initiated close is stopped while closeBtn is False: pfss_UnloadMSG runs and
        ' the close is cancelled. Other close reasons, such as Application.Exit, go through.
        If closeBtn = False AndAlso UnloadMode = System.Windows.Forms.CloseReason.UserClosing Then pfss_UnloadMSG() : eventArgs.Cancel = True
        '**************************************
        Call TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub
#End Region

#Region "終了ﾒﾆｭｰ クリック時の処理"

    Public Sub m_Exit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Exit.Click
        Call TraceLog.InfoLog(vgs_UserID, "開始")
        ' Index 2 ends the whole application, not just this form.
        ocsc_ToolButton_Click(2)
        Call TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

#End Region

#Region "ヘルプ表示ﾒﾆｭｰ クリック時の処理"

    Private Sub m_HelpShow_Click()
        Call TraceLog.DebugLog(vgs_UserID, "開始")
        ocsc_ToolButton_Click(3)
        Call TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

#End Region

#Region "印刷ﾒﾆｭｰ クリック時の処理"

    Public Sub m_Print_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Print.Click
        Call TraceLog.InfoLog(vgs_UserID, "開始")
        ' Index 1 runs pnss_print.
        Call ocsc_ToolButton_Click(1)
        Call TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

#End Region

#Region "口座情報ボタン処理"

    Private Sub ocmd_GamenStatus_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_0.Click
        Call TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocmd_GamenStatus_Click(0)
        Call TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub


    Private Sub ocmd_GamenStatus_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_1.Click
        Call TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocmd_GamenStatus_Click(1)
        Call TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocmd_GamenStatus_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_2.Click
        Call TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocmd_GamenStatus_Click(2)
        Call TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocmd_GamenStatus_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_3.Click
        Call TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocmd_GamenStatus_Click(3)
        Call TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocmd_GamenStatus_4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_4.Click
        Call TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocmd_GamenStatus_Click(4)
        Call TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocmd_GamenStatus_5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_5.Click
        Call TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocmd_GamenStatus_Click(5)
        Call TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Shared by the six button handlers. Index 4 is not passed on; every other index goes to
    ''' pfss_MoveScreen together with this form.
    ''' </summary>
    Private Sub ocmd_GamenStatus_Click(ByRef vms_Index As Integer)
        Call TraceLog.DebugLog(vgs_UserID, "開始")

        If vms_Index = 4 Then
        Else
            Call pfss_MoveScreen(vms_Index, Me)
        End If


        Call TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

#End Region

#Region "ツールボタン処理"

    Private Sub ocsc_ToolButton_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_0.Click
        Call TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(0)
        Call TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_ToolButton_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_1.Click
        Call TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(1)
        Call TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_ToolButton_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_2.Click
        Call TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(2)
        Call TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' The menu items and the three tool buttons all come here; indices other than 0 to 2 only
    ''' reset vms_ToolButtonIndex.
    ''' </summary>
    Private Sub ocsc_ToolButton_Click(ByRef vms_Index As Integer)
        Call TraceLog.DebugLog(vgs_UserID, "開始")
        vms_ToolButtonIndex = 999

        Select Case vms_Index
            Case 0 ' Tool_0クリック時
                ' The form is disposed and hidden before FM_KYM07 is shown.
                Call Me.Dispose()
                Me.Hide()
                FM_KYM07.Show()
            Case 1 ' Tool_1クリック時
                Call pnss_print()
            Case 2 ' Tool_2クリック時
                Call TraceLog.DebugLog(vgs_UserID, "終了")
                ' Application.Exit closes forms with CloseReason.ApplicationExitCall, so
                ' FM_KYM13_FormClosing does not cancel it.
                System.Windows.Forms.Application.Exit()
        End Select
        Call TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

#End Region

    Private Sub odbg_Ichiran_KYS52_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles odbg_Ichiran_KYS52.CellMouseDown
        Call TraceLog.InfoLog(vgs_UserID, "開始")

        ' A left click keeps the grid's default behaviour. A right click also selects the row
        ' under the pointer.
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
            Case Windows.Forms.MouseButtons.Right
                ' Header clicks have RowIndex -1 and are skipped, so Rows is never indexed with a
                ' negative value.
                If Not e.RowIndex < 0 Then
                    CType(Me.odbg_Ichiran_KYS52.Rows(e.RowIndex), System.Windows.Forms.DataGridViewRow).Selected = True
                End If
        End Select

        Call TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub
    Private Sub odbg_Ichiran_KYS52_RowEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles odbg_Ichiran_KYS52.RowEnter
        'データグリッドコントロールの行の選択時

        Call TraceLog.InfoLog(vgs_UserID, "開始")
        ' The entered row is selected only when the detail query returned records.
        If vmo_RS_Meisai.RecordCount > 0 Then
            CType(Me.odbg_Ichiran_KYS52.Rows(e.RowIndex), System.Windows.Forms.DataGridViewRow).Selected = True

        End If

        Call TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub pnss_print()
        Call TraceLog.DebugLog(vgs_UserID, "開始")

        ' Nothing is printed when the detail recordset is at EOF, for example when the file has no
        ' detail rows.
        If vmo_RS_Meisai.EOF Then
            Call TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If

        Dim vms_Joken As String
        ' The print condition uses the same ID as the header query in GridRequery, so the printout
        ' covers the file shown on screen.
        vms_Joken = "WHERE Ｗ振込ＨＴTBL.ID = " & vgs_FileNO_Receive
        Call pfss_KY3_print2(Me, vms_Joken)
        Call TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

End Class
