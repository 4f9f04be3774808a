' Shows one header record and its detail rows for the ID held in vgs_Fileno_S, and routes the user
' to other screens, printing or application exit. Load fills the button arrays, enables two status
' buttons from permission flags, and toggles Visible while visibleEvent is False. The
' VisibleChanged handler does the real work: each time the form becomes visible it runs both
' queries, binds the detail grid and fills the summary labels. Toolbar, menu and status buttons
' all funnel into two index-based dispatch methods. A user close is cancelled with a message while
' vms_UnloadFlg is False.
Imports FTRLibrary.PCBank.FBWCommon.DB
Imports Microsoft.VisualBasic.Compatibility
Imports PCBank.FBWCommon

Partial Friend Class FM_SIM08
    Inherits PCBank.FBWCommon.BaseForm

    'DBヘッダー用
    Dim vmo_RS_Head As New Recordset
    ''' <summary>
    ''' Holds the header recordset; VisibleChanged replaces it on every show, and the labels read
    ''' the current row's fields.
    ''' </summary>
    Dim vmo_Qd_Head As New Command

    '明細データ用
    Public vmo_RS_Data As New Recordset
    ''' <summary>
    ''' Public so other code can reach the detail recordset whose DataSource feeds odbg_Ichiran.
    ''' </summary>
    Dim vmo_Qd_Data As New Command

    ''' <summary>
    ''' Both dispatch methods set this to 99 on entry.
    ''' </summary>
    Dim vmo_save_index As Integer

    ''' <summary>
    ''' Upper bound 6 gives seven slots; Load fills indexes 0 to 5, and the permission checks use 3
    ''' and 5.
    ''' </summary>
    Dim ocmd_GamenStatus(6) As Button
    ''' <summary>
    ''' Load fills indexes 0 to 2 and sets 3 to Nothing.
    ''' </summary>
    Dim ocsc_toolButton(4) As Button

    ''' <summary>
    ''' While False, a close started by the user shows pfss_UnloadMSG and is cancelled.
    ''' </summary>
    Dim vms_UnloadFlg As Boolean = False 'CP3312
    ''' <summary>
    ''' VisibleChanged skips its queries while this is False, which covers the Visible toggles
    ''' inside Load. It becomes True only at the end of Load, so later changes to visible rerun the
    ''' queries.
    ''' </summary>
    Private visibleEvent As Boolean

    Private Sub FM_SIM08_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        Call TraceLog.InfoLog(vgs_UserID, "開始")
        ' Hiding the form or the toggles during Load end the handler here; any other change to
        ' visible reloads from the database.
        If Visible = False OrElse visibleEvent = False Then
            Call TraceLog.InfoLog(vgs_UserID, "終了")
            Return
        End If

        'ヘッダー文字列
        Dim stSQL1 As String
        ' The inner join to CS種別 on 種別コード adds the category text 内容, and drops a header whose code
        ' has no CS種別 row. vgs_Fileno_S is concatenated bare, so the ID is compared as a number,
        ' not a quoted string.
        stSQL1 = "SELECT DISTINCTROW "
        stSQL1 = stSQL1 & "Ｗ個税ＨＴTBL.ID, "
        stSQL1 = stSQL1 & "Ｗ個税ＨＴTBL.データ区分１, "
        stSQL1 = stSQL1 & "Ｗ個税ＨＴTBL.種別コード, "
        stSQL1 = stSQL1 & "Ｗ個税ＨＴTBL.ＣＤ区分, "
        stSQL1 = stSQL1 & "Ｗ個税ＨＴTBL.委託者コード, "
        stSQL1 = stSQL1 & "Ｗ個税ＨＴTBL.取引支店コード, "
        stSQL1 = stSQL1 & "Ｗ個税ＨＴTBL.納期限, "
        stSQL1 = stSQL1 & "Ｗ個税ＨＴTBL.納付月分, "
        stSQL1 = stSQL1 & "Ｗ個税ＨＴTBL.委託者名カナ, "
        stSQL1 = stSQL1 & "Ｗ個税ＨＴTBL.住所, "
        stSQL1 = stSQL1 & "Ｗ個税ＨＴTBL.データ区分８, "
        stSQL1 = stSQL1 & "Ｗ個税ＨＴTBL.給与合計件数, "
        stSQL1 = stSQL1 & "Ｗ個税ＨＴTBL.給与合計金額, "
        stSQL1 = stSQL1 & "Ｗ個税ＨＴTBL.退職合計件数, "
        stSQL1 = stSQL1 & "Ｗ個税ＨＴTBL.退職合計金額, "

        stSQL1 = stSQL1 & "Ｗ個税ＨＴTBL.データ合計件数, "
        stSQL1 = stSQL1 & "Ｗ個税ＨＴTBL.合計金額, "
        stSQL1 = stSQL1 & "CS種別.内容, "
        stSQL1 = stSQL1 & "Ｗ個税ＨＴTBL.明細件数 "
        stSQL1 = stSQL1 & "FROM Ｗ個税ＨＴTBL INNER JOIN "
        stSQL1 = stSQL1 & "CS種別 ON Ｗ個税ＨＴTBL.種別コード = CS種別.コード "
        stSQL1 = stSQL1 & "WHERE (((Ｗ個税ＨＴTBL.ID)="
        stSQL1 = stSQL1 & vgs_Fileno_S
        stSQL1 = stSQL1 & "));"

        vmo_RS_Head = vgo_DB.Execute(stSQL1)

        Call pfss_Goukei_Set(vmo_RS_Head, 0)

        '明細データ
        Dim stSQL3 As String
        ' The detail query filters on DID rather than ID, which the header query uses, and sorts
        ' by ID. The inner join to CS異動 adds 内容 and drops detail rows whose 給与所得者異動コード has no
        ' match.
        stSQL3 = "SELECT DISTINCTROW "
        stSQL3 = stSQL3 & "Ｗ個税ＤTBL.DID, "
        stSQL3 = stSQL3 & "Ｗ個税ＤTBL.ID, "
        stSQL3 = stSQL3 & "Ｗ個税ＤTBL.市町村コード, "
        stSQL3 = stSQL3 & "Ｗ個税ＤTBL.市町村名, "
        stSQL3 = stSQL3 & "Ｗ個税ＤTBL.指定番号, "
        stSQL3 = stSQL3 & "Ｗ個税ＤTBL.給与所得者異動コード, "
        stSQL3 = stSQL3 & "Ｗ個税ＤTBL.給与件数, "
        stSQL3 = stSQL3 & "Ｗ個税ＤTBL.給与金額, "
        stSQL3 = stSQL3 & "Ｗ個税ＤTBL.退職者件数, "
        stSQL3 = stSQL3 & "Ｗ個税ＤTBL.退職者金額, "
        stSQL3 = stSQL3 & "Ｗ個税ＤTBL.合計件数, "
        stSQL3 = stSQL3 & "Ｗ個税ＤTBL.合計金額, "
        stSQL3 = stSQL3 & "Ｗ個税ＤTBL.人員, "
        stSQL3 = stSQL3 & "Ｗ個税ＤTBL.支払金額, "
        stSQL3 = stSQL3 & "Ｗ個税ＤTBL.市町村民税, "
        stSQL3 = stSQL3 & "Ｗ個税ＤTBL.都道府県民税, "
        stSQL3 = stSQL3 & "CS異動.内容 "
        stSQL3 = stSQL3 & "FROM Ｗ個税ＤTBL "
        stSQL3 = stSQL3 & "INNER JOIN CS異動 ON "
        stSQL3 = stSQL3 & "Ｗ個税ＤTBL.給与所得者異動コード = CS異動.コード "
        stSQL3 = stSQL3 & "Where (((Ｗ個税ＤTBL.DID) = "
        stSQL3 = stSQL3 & vgs_Fileno_S
        stSQL3 = stSQL3 & ")) "
        stSQL3 = stSQL3 & "ORDER BY Ｗ個税ＤTBL.ID;"
        vmo_RS_Data = vgo_DB.Execute(stSQL3)

        '流し込み
        odbg_Ichiran.DataSource = vmo_RS_Data.DataSource

        ' Appending "" turns a DBNull field into an empty string before it is assigned to Text.
        Me.olbl_Jyusyo.Text = vmo_RS_Head.Fields("住所").Value & ""
        Me.olbl_Itaku.Text = vmo_RS_Head.Fields("委託者名カナ").Value & ""
        Me.olbl_KaisyaCd.Text = vmo_RS_Head.Fields("委託者コード").Value & ""

        ' 納期限 is treated as six characters split into three 2-character parts. Val drops leading
        ' zeros, and "@@" right-aligns each part in two places, so "250131" displays as "25/
        ' 1/31".
        Me.olbl_Noufu_Kigen.Text = VB6.Format(Val(Mid(vmo_RS_Head.Fields("納期限").Value, 1, 2)), "@@") & "/" & _
                          VB6.Format(Val(Mid(vmo_RS_Head.Fields("納期限").Value, 3, 2)), "@@") & "/" & _
                          VB6.Format(Val(Mid(vmo_RS_Head.Fields("納期限").Value, 5, 2)), "@@")

        ' 納付月分 is split the same way into two parts, so "2504" displays as "25/ 4".
        Me.olbl_Noufu_Nendo.Text = VB6.Format(Val(Mid(vmo_RS_Head.Fields("納付月分").Value, 1, 2)), "@@") & "/" & _
                         VB6.Format(Val(Mid(vmo_RS_Head.Fields("納付月分").Value, 3, 2)), "@@")

        Me.odbg_Ichiran.Focus()

        ' "#,##0" adds thousands separators and shows zero as "0"; for example 1234567 becomes
        ' "1,234,567".
        Me.olbl_ken1.Text = VB6.Format(vmo_RS_Head.Fields("給与合計件数").Value, "#,##0")
        Me.olbl_ken2.Text = VB6.Format(vmo_RS_Head.Fields("退職合計件数").Value, "#,##0")
        Me.olbl_ken3.Text = VB6.Format(vmo_RS_Head.Fields("データ合計件数").Value, "#,##0")
        Me.olbl_ken4.Text = VB6.Format(vmo_RS_Head.Fields("明細件数").Value, "#,##0")

        Me.olbl_zei1.Text = VB6.Format(vmo_RS_Head.Fields("給与合計金額").Value, "#,##0")
        Me.olbl_zei2.Text = VB6.Format(vmo_RS_Head.Fields("退職合計金額").Value, "#,##0")
        Me.olbl_zei3.Text = VB6.Format(vmo_RS_Head.Fields("合計金額").Value, "#,##0")
        Call TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub FM_SIM08_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Call TraceLog.InfoLog(vgs_UserID, "開始") '2015/04/09 Add
        'ヘッダー右寄せ
        Dim i As Integer
        ' Each header cell takes the same alignment as its column's data cells, so for example
        ' right-aligned amounts have right-aligned headings.
        For i = 0 To Me.odbg_Ichiran.ColumnCount - 1
            Dim alignment As Integer = Me.odbg_Ichiran.Columns(i).DefaultCellStyle.Alignment
            Me.odbg_Ichiran.Columns(i).HeaderCell.Style.Alignment = alignment

        Next i

        ' Clearing the guard first keeps the two Visible assignments below from starting the
        ' queries in VisibleChanged.
        visibleEvent = False
        Visible = False

        Call pfss_Magic(Me)

        ocsc_toolButton(0) = ocsc_ToolButton_0
        ocsc_toolButton(1) = ocsc_ToolButton_1
        ocsc_toolButton(2) = ocsc_ToolButton_2
        ' Slot 3 is left empty, so only buttons 0 to 2 are usable through this array.
        ocsc_toolButton(3) = Nothing

        ocmd_GamenStatus(0) = ocmd_GamenStatus_0
        ocmd_GamenStatus(1) = ocmd_GamenStatus_1
        ocmd_GamenStatus(2) = ocmd_GamenStatus_2
        ocmd_GamenStatus(3) = ocmd_GamenStatus_3
        ocmd_GamenStatus(4) = ocmd_GamenStatus_4
        ocmd_GamenStatus(5) = ocmd_GamenStatus_5

        ' The flag must be exactly "1" to enable the button; any other value, including empty,
        ' disables it.
        If vgs_Sec_Soushin = "1" Then
            ocmd_GamenStatus(3).Enabled = True
        Else
            ocmd_GamenStatus(3).Enabled = False
        End If

        If vgs_Sec_Houkoku = "1" Then
            ocmd_GamenStatus(5).Enabled = True
        Else
            ocmd_GamenStatus(5).Enabled = False
        End If

        Visible = True
        visibleEvent = True
        Call TraceLog.InfoLog(vgs_UserID, "終了") '2015/04/09 Add
    End Sub

    Private Sub FM_SIM08_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Call TraceLog.InfoLog(vgs_UserID, "開始") '2015/04/09 Add
        ' Starts from the incoming Cancel value, so a cancel set earlier is kept unless the branch
        ' below sets it.
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        'アプリケーションの終了
        If UnloadMode = System.Windows.Forms.CloseReason.UserClosing And vms_UnloadFlg = False Then
            Call pfss_UnloadMSG()
            Cancel = True
        End If
        If UnloadMode = System.Windows.Forms.CloseReason.UserClosing Then
            ' Runs for every user close, after the message, even when Cancel was just set to True.
            Call pfss_UnloadForm()
        End If
        eventArgs.Cancel = Cancel
        Call TraceLog.InfoLog(vgs_UserID, "終了") '2015/04/09 Add
    End Sub

    Public Sub m_Exit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Exit.Click
        Call TraceLog.InfoLog(vgs_UserID, "開始") '2015/04/09 Add
        ' The Exit menu uses toolbar index 2, which ends the application; the Print menu below
        ' uses index 1.
        Call ocsc_ToolButton_Click(2)
        Call TraceLog.InfoLog(vgs_UserID, "終了") '2015/04/09 Add
    End Sub
    Public Sub m_Print_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Print.Click
        Call TraceLog.InfoLog(vgs_UserID, "開始") '2015/04/09 Add
        Call ocsc_ToolButton_Click(1)
        Call TraceLog.InfoLog(vgs_UserID, "終了") '2015/04/09 Add
    End Sub
    Private Sub ocmd_GamenStatus_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_0.Click
        Call TraceLog.InfoLog(vgs_UserID, "開始") '2015/04/09 Add
        ' Each status button passes its fixed index, 0 to 5, to the shared dispatcher.
        Call ocmd_GamenStatus_Click(0)
        Call TraceLog.InfoLog(vgs_UserID, "終了") '2015/04/09 Add
    End Sub
    Private Sub ocmd_GamenStatus_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_1.Click
        Call TraceLog.InfoLog(vgs_UserID, "開始") '2015/04/09 Add
        Call ocmd_GamenStatus_Click(1)
        Call TraceLog.InfoLog(vgs_UserID, "終了") '2015/04/09 Add
    End Sub
    Private Sub ocmd_GamenStatus_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_2.Click
        Call TraceLog.InfoLog(vgs_UserID, "開始") '2015/04/09 Add
        Call ocmd_GamenStatus_Click(2)
        Call TraceLog.InfoLog(vgs_UserID, "終了") '2015/04/09 Add
    End Sub
    Private Sub ocmd_GamenStatus_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_3.Click
        Call TraceLog.InfoLog(vgs_UserID, "開始") '2015/04/09 Add
        Call ocmd_GamenStatus_Click(3)
        Call TraceLog.InfoLog(vgs_UserID, "終了") '2015/04/09 Add
    End Sub
    Private Sub ocmd_GamenStatus_4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_4.Click
        Call TraceLog.InfoLog(vgs_UserID, "開始") '2015/04/09 Add
        Call ocmd_GamenStatus_Click(4)
        Call TraceLog.InfoLog(vgs_UserID, "終了") '2015/04/09 Add
    End Sub
    Private Sub ocmd_GamenStatus_5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_5.Click
        Call TraceLog.InfoLog(vgs_UserID, "開始") '2015/04/09 Add
        Call ocmd_GamenStatus_Click(5)
        Call TraceLog.InfoLog(vgs_UserID, "終了") '2015/04/09 Add
    End Sub

    ''' <summary>
    ''' Index 4 only resets vmo_save_index. Any other index disposes this form if its grid has rows,
    ''' and FM_SIM07 if its grid has rows, then passes Me and the index to pfss_Gamen_Status.
    ''' </summary>
    Private Sub ocmd_GamenStatus_Click(ByRef vms_Index As Integer)
        Call TraceLog.DebugLog(vgs_UserID, "開始") '2015/04/09 Add
        vmo_save_index = 99

        If vms_Index <> 4 Then
            If odbg_Ichiran.RowCount <> 0 Then
                Me.Dispose()
            End If

            If FM_SIM07.odbg_Ichiran.Rows.Count <> 0 Then
                FM_SIM07.Dispose()
            End If

            Call pfss_Gamen_Status(Me, vms_Index)
        End If
        Call TraceLog.DebugLog(vgs_UserID, "終了") '2015/04/09 Add
    End Sub

    Private Sub olbl_furikomi_gaku_Click()
        Call TraceLog.DebugLog(vgs_UserID, "開始") '2015/04/09 Add

        Call TraceLog.DebugLog(vgs_UserID, "終了") '2015/04/09 Add
    End Sub
    Private Sub olbl_meisai_cnt_Click()
        Call TraceLog.DebugLog(vgs_UserID, "開始") '2015/04/09 Add

        Call TraceLog.DebugLog(vgs_UserID, "終了") '2015/04/09 Add
    End Sub
    Private Sub ossc_End_Click()
        Call TraceLog.DebugLog(vgs_UserID, "開始") '2015/04/09 Add

        Call TraceLog.DebugLog(vgs_UserID, "終了") '2015/04/09 Add
    End Sub
    Private Sub ossc_FileIchiran_Click()
        Call TraceLog.DebugLog(vgs_UserID, "開始") '2015/04/09 Add

        Call TraceLog.DebugLog(vgs_UserID, "終了") '2015/04/09 Add
    End Sub
    Private Sub ossc_Help_Click()
        Call TraceLog.DebugLog(vgs_UserID, "開始") '2015/04/09 Add

        Call TraceLog.DebugLog(vgs_UserID, "終了") '2015/04/09 Add
    End Sub
    Private Sub ossc_Print_Click()
        Call TraceLog.DebugLog(vgs_UserID, "開始") '2015/04/09 Add

        Call TraceLog.DebugLog(vgs_UserID, "終了") '2015/04/09 Add
    End Sub

    Private Sub ocsc_toolButton_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_0.Click
        Call TraceLog.InfoLog(vgs_UserID, "開始") '2015/04/09 Add
        Call ocsc_ToolButton_Click(0)
        Call TraceLog.InfoLog(vgs_UserID, "終了") '2015/04/09 Add
    End Sub
    Private Sub ocsc_toolButton_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_1.Click
        Call TraceLog.InfoLog(vgs_UserID, "開始") '2015/04/09 Add
        Call ocsc_ToolButton_Click(1)
        Call TraceLog.InfoLog(vgs_UserID, "終了") '2015/04/09 Add
    End Sub
    Private Sub ocsc_toolButton_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_2.Click
        Call TraceLog.InfoLog(vgs_UserID, "開始") '2015/04/09 Add
        Call ocsc_ToolButton_Click(2)
        Call TraceLog.InfoLog(vgs_UserID, "終了") '2015/04/09 Add
    End Sub
    ''' <summary>
    ''' Index 0 hides this form and shows FM_SIM07, index 1 prints, and index 2 exits the
    ''' application. Any other value just logs.
    ''' </summary>
    Private Sub ocsc_ToolButton_Click(ByRef vms_Index As Integer)
        Call TraceLog.DebugLog(vgs_UserID, "開始") '2015/04/09 Add
        vmo_save_index = 99

        Select Case vms_Index
            Case 0
                Hide()

                ' A DataGridView cannot make a cell in a hidden row current, so row 0 is made
                ' visible first. Setting cell 1 and then cell 0 leaves the current cell at row 0,
                ' column 0, which needs at least two columns.
                If odbg_Ichiran.RowCount <> 0 Then
                    odbg_Ichiran.Rows(0).Visible = True
                    Me.odbg_Ichiran.CurrentCell = Me.odbg_Ichiran.Rows(0).Cells(1)
                    Me.odbg_Ichiran.CurrentCell = Me.odbg_Ichiran.Rows(0).Cells(0)
                End If

                FM_SIM07.Show()

            Case 1
                Call pnss_print_SIM52()

            Case 2

                ' Application.Exit closes forms with ApplicationExitCall and then returns, so the
                ' closing prompt is not shown and the end log below still runs.
                Call TraceLog.DebugLog(vgs_UserID, "終了") '2015/04/09 Add
                System.Windows.Forms.Application.Exit()
        End Select
        Call TraceLog.DebugLog(vgs_UserID, "終了") '2015/04/09 Add
    End Sub

    Private Sub odbg_Ichiran_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles odbg_Ichiran.CellMouseDown

        Call TraceLog.DebugLog(vgs_UserID, "開始") '2015/04/09 Add
        ' A left click needs no handling. A right click selects the clicked row, and header
        ' clicks, which have RowIndex -1, are ignored.
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left

            Case Windows.Forms.MouseButtons.Right
                If e.RowIndex >= 0 Then
                    Me.odbg_Ichiran.Rows(e.RowIndex).Selected = True
                End If
        End Select
        Call TraceLog.DebugLog(vgs_UserID, "終了") '2015/04/09 Add

    End Sub

    Private Sub odbg_Ichiran_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles odbg_Ichiran.RowEnter
        Call TraceLog.DebugLog(vgs_UserID, "開始") '2015/04/09 Add
        ' When no row is selected the handler returns at once; otherwise the row being entered is
        ' selected too.
        If Me.odbg_Ichiran.SelectedRows.Count = 0 Then  '2017/06/01 Add
            Call TraceLog.InfoLog(vgs_UserID, "終了") '2015/04/09 Add
            Exit Sub
        End If

        Me.odbg_Ichiran.Rows(e.RowIndex).Selected = True
        Call TraceLog.DebugLog(vgs_UserID, "終了") '2015/04/09 Add
    End Sub

End Class
