' Lists received salary and bonus transfer headers in a grid, lets the user print them, open the
' detail screen for the chosen record, or move to other screens. Load reads the header table into
' vpo_RS_Ichiran and binds it to the grid. RowEnter and the detail button keep the selected
' record's ID in KY_Common.vgs_FileNO_Receive, which GridRequery uses to reselect that row
' whenever the form is shown again. The hidden otxt_CallStatus text acts as a one-shot flag: the
' print button sets it to 1 so that the next GridRequery clears it instead of requerying. hideFlg
' and ReceiveFlag control when grid row changes may overwrite the stored ID.
Option Strict Off
Option Explicit On
Imports FTRLibrary.PCBank.FBWCommon.DB
Imports PCBank.FBWCommon
Friend Class FM_KYM07
    Inherits PCBank.FBWCommon.BaseForm
	'-------------------------------------------------------------------------------
	' プロジェクト名　: 給料・賞与振込（フレームSP）部分
	' ドメイン名　　　: KYUYO
	'
	' フォームコントロール
	Private vms_ToolButtonIndex As Integer
	''' <summary>
	''' Six slots, but Load fills only 0 to 3; GridRequery shows or hides slot 0.
	''' </summary>
	Dim ocsc_ToolButton(5) As System.Windows.Forms.Button
	''' <summary>
	''' Seven slots, of which Load fills 0 to 5; slots 3 and 5 are enabled by security flags.
	''' </summary>
	Dim ocmd_GamenStatus(6) As System.Windows.Forms.Button
	''' <summary>
	''' Stays False until Load finishes, so the VisibleChanged events that Load raises by hiding and
	''' showing the form do not requery the grid.
	''' </summary>
	Dim visibleEvent As Boolean
	''' <summary>
	''' Replaced in Load by the result of the header query; also supplies the grid's data source.
	''' </summary>
	Private vpo_RS_Ichiran As Recordset = New Recordset
	''' <summary>
	''' True while the form is hidden for the detail screen, so RowEnter leaves the stored ID alone;
	''' GridRequery sets it back to False.
	''' </summary>
	Dim hideFlg As Boolean
    ''' <summary>
    ''' False right after RowEnter has stored an ID; the detail button then keeps that ID once and
    ''' sets this to True, and later clicks read the ID from the current row.
    ''' </summary>
    Dim ReceiveFlag As Boolean
	'-------------------------------------------------------------------------------
	Private Sub pnss_print()
		'-------------------------------------------------------------------------------
		' 機能      : 一覧を印字する

		' 返り値    : なし

		' 機能説明  : 一覧を印字する

		' 備考      :  
		'-------------------------------------------------------------------------------
		Dim wlng_ID As Integer
		Dim wlng_row As Integer
		Dim wls_Where As String
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

		' An empty list ends here and clears the call status set by the print button, because
		' GridRequery is not reached to clear it.
		If vpo_RS_Ichiran.EOF = True Then
			otxt_CallStatus.Text = 0
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
			Exit Sub
		End If
        ' Passes 1 to the print selection dialog through its label text before showing it modally.
        FMZ_0004.olbl_Param.Text = 1
        FMZ_0004.ShowDialog()
		' When the call status is still 1, this only resets it to 0 and returns without
		' requerying.
		Call GridRequery()
        ' Any value other than 1 in the dialog's result label ends without printing.
        If CDbl(FMZ_0004.olbl_Select.Text) <> 1 Then
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
			Exit Sub
		End If
        ' With "all" unchecked, only the stored ID is printed; for example an ID of 5 gives "WHERE
        ' ID = 5" for target 0 and "WHERE Ｗ振込ＨＴTBL.ID = 5" for other targets.
        If FMZ_0004.ochk_All.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            If FMZ_0004.ocbo_Target.SelectedIndex = 0 Then
                wls_Where = "WHERE ID = " & KY_Common.vgs_FileNO_Receive
                Call cdz_PrintOut.pfss_KY2_print2(Me, wls_Where)
            Else
                wls_Where = "WHERE Ｗ振込ＨＴTBL.ID = " & KY_Common.vgs_FileNO_Receive
                Call cdz_PrintOut.pfss_KY3_print2(Me, wls_Where)
            End If
        Else
            ' With "all" checked, target 0 prints every record in one call using an empty WHERE
            ' clause.
            If FMZ_0004.ocbo_Target.SelectedIndex = 0 Then
				wls_Where = ""
                Call cdz_PrintOut.pfss_KY2_print2(Me, wls_Where)
			Else
                ' Other targets print one call per record, in the ID order of the query,
                ' highlighting each grid row before it is printed.
                vpo_RS_Ichiran.MoveFirst()
                Dim i As Integer = 0
                Do While vpo_RS_Ichiran.EOF <> True
                    wlng_ID = vpo_RS_Ichiran.Fields("ID").Value
                    wls_Where = "WHERE Ｗ振込ＨＴTBL.ID = " & wlng_ID
                    ' The recordset position is used directly as the grid row index.
                    wlng_row = vpo_RS_Ichiran.RecordPostion
                    odbg_Ichiran_KYM51.Rows(wlng_row).Selected = True
                    Call cdz_PrintOut.pfss_KY3_print2(Me, wls_Where)
                    vpo_RS_Ichiran.MoveNext()
                Loop
                ' Returns to the first record so that later Find calls in GridRequery begin from a
                ' known position.
                vpo_RS_Ichiran.MoveFirst()
			End If
		End If

		Call FMZ_0004.Dispose()
		Me.Enabled = True

		Me.Cursor = System.Windows.Forms.Cursors.Default
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
	End Sub

	Private Sub FM_KYM07_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
		' --------------------------------------------------------------------------------
		' 機能      : 
		'             
		' 返り値    : なし
		'             
		' 機能説明  : なし
		'             
		' 備考      : なし
		' --------------------------------------------------------------------------------
        Dim wenb As Boolean
		TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		' Hiding the form also raises this event, so it is ignored here.
		If Me.Visible = False Then
            TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
			Exit Sub
		End If
		If visibleEvent = False Then
            TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
			Exit Sub
		End If
		' Requeries and reselects the stored ID each time the form becomes visible again, for
		' example after returning from the detail screen.
		Call GridRequery()
		If Me.Visible = True And visibleEvent = True Then
			wenb = Me.Enabled
			Me.Enabled = False
			' Lets queued window messages be processed while the form is disabled, then restores
			' the Enabled state it had before.
			System.Windows.Forms.Application.DoEvents()
			Me.Enabled = wenb
		End If

		TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub
	Private Sub GridRequery()
		Dim wlng_RecNo As Integer

		TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

		' Unused start value; the reselect below uses the recordset position.
		wlng_RecNo = -1
		' A status of 1 means the print button is in progress; the flag is consumed here and the
		' requery is skipped.
		If CDbl(otxt_CallStatus.Text) = 1 Then
			otxt_CallStatus.Text = 0
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
			Exit Sub
		End If

        vpo_RS_Ichiran.Requery()

		If vpo_RS_Ichiran.RecordCount > 0 Then
			' Searches forward from the first record for the stored ID; if it is not found the
			' recordset ends at EOF and no row is selected.
			vpo_RS_Ichiran.Find("ID=" & KY_Common.vgs_FileNO_Receive, 0, FTRLibrary.mdlEnum.SearchDirectionEnum.adSearchForward)
			If vpo_RS_Ichiran.EOF = False Then
				odbg_Ichiran_KYM51.Rows(vpo_RS_Ichiran.RecordPostion()).Selected = True
				' Makes the found row current, since the detail button reads the ID from
				' CurrentRow.
				odbg_Ichiran_KYM51.CurrentCell = odbg_Ichiran_KYM51.Rows(vpo_RS_Ichiran.RecordPostion()).Cells(0)
			End If
		End If

        ' Tool button 0, the detail button, is hidden when otxt_How holds "0" and shown otherwise.
        If otxt_How.Text = "0" Then
			ocsc_ToolButton(0).Visible = False
        Else
            ocsc_ToolButton(0).Visible = True
        End If

		' Moves focus to the grid only when this form is the active one, so that focus is not
		' taken from another window.
		If System.Windows.Forms.Form.ActiveForm Is Nothing = False Then
			If System.Windows.Forms.Form.ActiveForm.Name = "FM_KYM07" Then
				odbg_Ichiran_KYM51.Focus()
			End If
		End If

		hideFlg = False
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
	End Sub

    Private Sub FM_KYM07_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' --------------------------------------------------------------------------------
        ' 機能      : 
        '             
        ' 返り値    : なし
        '             
        ' 機能説明  : なし
        '             
        ' 備考      : なし
        ' --------------------------------------------------------------------------------
        Dim i As Integer
        Dim intAliment As Integer
        Dim strSQL As String
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        'リストの列毎にフィールドのセット
        For i = 0 To odbg_Ichiran_KYM51.ColumnCount - 1
            ' Copies each column's cell alignment to its header so headers line up with their
            ' data.
            intAliment = odbg_Ichiran_KYM51.Columns(i).DefaultCellStyle.Alignment
            odbg_Ichiran_KYM51.Columns(i).HeaderCell.Style.Alignment = intAliment
        Next i

        visibleEvent = False
        ' Stays hidden while loading; visibleEvent is False, so VisibleChanged ignores this
        ' change.
        Me.Visible = False

        ocsc_ToolButton(0) = ocsc_ToolButton_0
        ocsc_ToolButton(1) = ocsc_ToolButton_1
        ocsc_ToolButton(2) = ocsc_ToolButton_2
        ocsc_ToolButton(3) = ocsc_ToolButton_3

        ocmd_GamenStatus(0) = ocmd_GamenStatus_0
        ocmd_GamenStatus(1) = ocmd_GamenStatus_1
        ocmd_GamenStatus(2) = ocmd_GamenStatus_2
        ocmd_GamenStatus(3) = ocmd_GamenStatus_3
        ocmd_GamenStatus(4) = ocmd_GamenStatus_4
        ocmd_GamenStatus(5) = ocmd_GamenStatus_5

        ' pfss_Magic is applied to this form before the security flags set the buttons.
        Call pfss_Magic(Me)
        vms_ToolButtonIndex = 999
        ' Screen button 3 is usable only when the send permission flag is "1".
        If cdz_Common.vgs_Sec_Soushin = "1" Then
            ocmd_GamenStatus(3).Enabled = True
        Else
            ocmd_GamenStatus(3).Enabled = False
        End If

        ' Screen button 5 is usable only when the report permission flag is "1".
        If cdz_Common.vgs_Sec_Houkoku = "1" Then
            ocmd_GamenStatus(5).Enabled = True
        Else
            ocmd_GamenStatus(5).Enabled = False
        End If

        '給与振込受信TBL読み込み
        strSQL = "SELECT DISTINCTROW "
        ' Builds the transfer date from the first four characters of 取組日: Val drops leading zeros
        ' and '@@' pads each part to two characters, so "0325" becomes " 3/25".
        strSQL = strSQL & "Format(Val(Left([取組日],2)),'@@') & '/' & Format(Val(Mid([取組日],3,2)),'@@') "
        strSQL = strSQL & "AS 振込日, "
        ' Type code 11 shows '給与'; any other code shows '賞与'.
        strSQL = strSQL & "IIf(種別コード=11,'給与','賞与') AS 種別名, "
        strSQL = strSQL & "Ｗ振込ＨＴTBL.ID, Ｗ振込ＨＴTBL.依頼人名カナ, "
        strSQL = strSQL & "Ｗ振込ＨＴTBL.依頼人コード, Ｗ振込ＨＴTBL.データ合計件数, "
        strSQL = strSQL & "Ｗ振込ＨＴTBL.合計金額, "
        strSQL = strSQL & "Ｗ振込ＨＴTBL.種別コード "
        strSQL = strSQL & "FROM Ｗ振込ＨＴTBL "
        ' Sorting by ID fixes the order of the grid rows and of the per-record print loop.
        strSQL = strSQL & "ORDER BY Ｗ振込ＨＴTBL.ID"
        vpo_RS_Ichiran = cdz_Common.vgo_DB.Execute(strSQL)

        odat_Ichiran_KYM51.DataSource = vpo_RS_Ichiran.DataSource
        ' Starts with no pending print, so the first GridRequery performs a real requery.
        otxt_CallStatus.Text = 0
        ' Raises VisibleChanged while visibleEvent is still False, so the grid is not requeried
        ' again during Load.
        Me.Visible = True
        visibleEvent = True
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

	Private Sub FM_KYM07_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
		' --------------------------------------------------------------------------------
		' 機能      : 
		'             
		' 返り値    : なし
		'             
		' 機能説明  : なし
		'             
		' 備考      : なし
		' --------------------------------------------------------------------------------
		TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		'X 閉じるボタンが押されたら終了確認
        If KY_Common.closeBtn = False AndAlso UnloadMode = System.Windows.Forms.CloseReason.UserClosing Then
			Call cdz_Common.pfss_UnloadMSG()
			Cancel = True
		End If
        ' The local copy must be written back, because changing Cancel alone has no effect on the
        ' event.
        eventArgs.Cancel = Cancel
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub

    Public Sub m_Exit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Exit.Click
        ' --------------------------------------------------------------------------------
        ' 機能      : 
        '             
        ' 返り値    : なし
        '             
        ' 機能説明  : なし
        '             
        ' 備考      : なし
        ' --------------------------------------------------------------------------------
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        ' Menu exit shares tool button 3's path, which ends the application.
        ocsc_ToolButton_Click(3)
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

	Private Sub m_HelpShow_Click()
		' --------------------------------------------------------------------------------
		' 機能      : 
		'             
		' 返り値    : なし
		'             
		' 機能説明  : なし
		'             
		' 備考      : なし
		' --------------------------------------------------------------------------------
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
		' ocsc_ToolButton_Click has no branch for index 4, so the call ends after its logging.
		ocsc_ToolButton_Click(4)

		TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
	End Sub

    Public Sub m_Print_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Print.Click
        ' --------------------------------------------------------------------------------
        ' 機能      : 
        '             
        ' 返り値    : なし
        '             
        ' 機能説明  : なし
        '             
        ' 備考      : なし
        ' --------------------------------------------------------------------------------
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ' The print menu takes the same path as tool button 2, including setting the call status.
        ocsc_ToolButton_Click(2)
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub ocmd_GamenStatus_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_0.Click
        ' --------------------------------------------------------------------------------
        ' 機能      : 
        '             
        ' 返り値    : なし
        '             
        ' 機能説明  : なし
        '             
        ' 備考      : なし
        ' --------------------------------------------------------------------------------
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        ' Each screen button handler passes its own index to the shared screen switcher below.
        ocmd_GamenStatus_Click(0)
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub ocmd_GamenStatus_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_1.Click
        ' --------------------------------------------------------------------------------
        ' 機能      : 
        '             
        ' 返り値    : なし
        '             
        ' 機能説明  : なし
        '             
        ' 備考      : なし
        ' --------------------------------------------------------------------------------
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        ocmd_GamenStatus_Click(1)
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub ocmd_GamenStatus_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_2.Click
        ' --------------------------------------------------------------------------------
        ' 機能      : 
        '             
        ' 返り値    : なし
        '             
        ' 機能説明  : なし
        '             
        ' 備考      : なし
        ' --------------------------------------------------------------------------------
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        ocmd_GamenStatus_Click(2)
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub ocmd_GamenStatus_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_3.Click
        ' --------------------------------------------------------------------------------
        ' 機能      : 
        '             
        ' 返り値    : なし
        '             
        ' 機能説明  : なし
        '             
        ' 備考      : なし
        ' --------------------------------------------------------------------------------
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        ocmd_GamenStatus_Click(3)
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub ocmd_GamenStatus_4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_4.Click
        ' --------------------------------------------------------------------------------
        ' 機能      : 
        '             
        ' 返り値    : なし
        '             
        ' 機能説明  : なし
        '             
        ' 備考      : なし
        ' --------------------------------------------------------------------------------
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        ocmd_GamenStatus_Click(4)
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub ocmd_GamenStatus_5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_5.Click
        ' --------------------------------------------------------------------------------
        ' 機能      : 
        '             
        ' 返り値    : なし
        '             
        ' 機能説明  : なし
        '             
        ' 備考      : なし
        ' --------------------------------------------------------------------------------
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        ocmd_GamenStatus_Click(5)
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub ocmd_GamenStatus_Click(ByRef vms_Index As Integer)
        ' --------------------------------------------------------------------------------
        ' 機能      : 
        '             
        ' 返り値    : なし
        '             
        ' 機能説明  : なし
        '             
        ' 備考      : なし
        ' --------------------------------------------------------------------------------
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        ' Index 4 returns without changing screens; every other index is passed to
        ' KY_Common.pfss_MoveScreen with this form.
        If vms_Index = 4 Then
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        Call KY_Common.pfss_MoveScreen(vms_Index, Me)

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_ToolButton_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_0.Click
        ' --------------------------------------------------------------------------------
        ' 機能      : 
        '             
        ' 返り値    : なし
        '             
        ' 機能説明  : なし
        '             
        ' 備考      : なし
        ' --------------------------------------------------------------------------------
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        ' Each tool button handler passes its own index to the shared dispatcher below.
        ocsc_ToolButton_Click(0)
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_ToolButton_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_1.Click
        ' --------------------------------------------------------------------------------
        ' 機能      : 
        '             
        ' 返り値    : なし
        '             
        ' 機能説明  : なし
        '             
        ' 備考      : なし
        ' --------------------------------------------------------------------------------
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        ocsc_ToolButton_Click(1)
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_ToolButton_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_2.Click
        ' --------------------------------------------------------------------------------
        ' 機能      : 
        '             
        ' 返り値    : なし
        '             
        ' 機能説明  : なし
        '             
        ' 備考      : なし
        ' --------------------------------------------------------------------------------
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        ocsc_ToolButton_Click(2)
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_ToolButton_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_3.Click
        ' --------------------------------------------------------------------------------
        ' 機能      : 
        '             
        ' 返り値    : なし
        '             
        ' 機能説明  : なし
        '             
        ' 備考      : なし
        ' --------------------------------------------------------------------------------
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        ocsc_ToolButton_Click(3)
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_ToolButton_Click(ByRef vms_Index As Integer)
        ' --------------------------------------------------------------------------------
        ' 機能      : 
        '             
        ' 返り値    : なし
        '             
        ' 機能説明  : なし
        '             
        ' 備考      : なし
        ' --------------------------------------------------------------------------------
        Dim fc As Form
        Dim listFocus As Boolean

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        ' Reset on every tool button click.
        vms_ToolButtonIndex = 999
        Select Case vms_Index
            Case 0 '明細
                ' When RowEnter has just stored an ID, that ID is kept for this click; otherwise
                ' the ID comes from the grid's current row, if the list has records.
                If ReceiveFlag Then
                    If vpo_RS_Ichiran.RecordCount > 0 Then
                        KY_Common.vgs_FileNO_Receive = odbg_Ichiran_KYM51.CurrentRow.Cells("ID").Value
                    End If
                Else
                    ReceiveFlag = True
                End If
                ' Set before hiding so that row events raised while the form is hidden cannot
                ' change the stored ID.
                hideFlg = True
                Me.Hide()
                FM_KYM13.Show()
                ' Requeries the detail screen's recordset after it is shown, each time the detail
                ' button is used.
                FM_KYM13.vmo_RS_Meisai.Requery()

            Case 1 '元に戻る
                ' Closes this list by disposing it and returns to FM_KYM06.
                Me.Dispose()
                Me.Hide()
                FM_KYM06.Show()

            Case 2 'プリント
                ' Marks a print in progress so that the GridRequery inside pnss_print skips its
                ' requery.
                otxt_CallStatus.Text = 1
                Call pnss_print()

            Case 3
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                ' Ends the whole application; the closing form sees a close reason other than
                ' UserClosing, so no confirmation is asked.
                System.Windows.Forms.Application.Exit()
        End Select

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub


    Private Sub odbg_Ichiran_KYM51_CellMouseDown(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles odbg_Ichiran_KYM51.CellMouseDown
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
                '左クリック
            Case Windows.Forms.MouseButtons.Right
                '右クリック
                If e.RowIndex >= 0 Then
                    odbg_Ichiran_KYM51.Rows(e.RowIndex).Selected = True
                End If
        End Select
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub odbg_Ichiran_KYM51_RowEnter(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles odbg_Ichiran_KYM51.RowEnter
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        ' While the form is hidden for the detail screen, row changes are ignored so the stored ID
        ' stays as it was.
        If hideFlg = True Then
        Else
            If vpo_RS_Ichiran.RecordCount > 0 Then
                odbg_Ichiran_KYM51.Rows(e.RowIndex).Selected = True
                ' Stores the entered row's ID as the current record and clears ReceiveFlag so the
                ' detail button will use this ID as it is.
                KY_Common.vgs_FileNO_Receive = odbg_Ichiran_KYM51.Rows(e.RowIndex).Cells("ID").Value
                ReceiveFlag = False
            End If
        End If
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

	Private Sub olbl_ToolTip_Click()
		' --------------------------------------------------------------------------------
		' 機能      : 
		'             
		' 返り値    : なし
		'             
		' 機能説明  : なし
		'             
		' 備考      : なし
		' --------------------------------------------------------------------------------
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
		' Only the start and end are logged.
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
	End Sub

	Private Sub opit_Print_Click()
		' --------------------------------------------------------------------------------
		' 機能      : 
		'             
		' 返り値    : なし
		'             
		' 機能説明  : なし
		'             
		' 備考      : なし
		' --------------------------------------------------------------------------------
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
		' Only the start and end are logged.
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
	End Sub

End Class
