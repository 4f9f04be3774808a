' Event and button handlers for the FM_SIM13 screen. Load prepares the detail grid and control
' arrays and sets the send and inquiry buttons from permission flags. pfss_Start5 fills the total
' and date labels from the report and detail recordsets, then binds the detail data. Each
' navigation button calls pnss_End5 to clear the work table, hides or disposes this form and its
' sibling screens, and opens the target form. The visibleEvent flag stops the VisibleChanged
' handler from setting focus while Load toggles visibility.
Imports Microsoft.VisualBasic.Compatibility
Imports FTRLibrary.PCBank.FBWCommon.DB
Imports PCBank.FBWCommon

Partial Friend Class FM_SIM13
	Inherits PCBank.FBWCommon.BaseForm

	''' <summary>
	''' Sets focus only when the form is being shown and visibleEvent is True, so the hide and show
	''' steps inside Load are skipped.
	''' </summary>
	Private Sub FM_SIM13_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
		TraceLog.InfoLog(vgs_UserID, "開始")
		
		If Me.Visible = False Then
			TraceLog.InfoLog(vgs_UserID, "終了")
			Exit Sub
		End If
		
		If visibleEvent = False Then
			TraceLog.InfoLog(vgs_UserID, "終了")
			Exit Sub
		End If
		
		Call ossc_TotalReport(0).Focus()
		
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	
	Private Sub FM_SIM13_Load(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Load
		TraceLog.InfoLog(vgs_UserID, "開始")
		Dim HeaderStyle As Integer
		'DataGridViewのヘッダーの配置を列の配置に合わせる
		For i As Integer = 0 To odbg_Meisai.ColumnCount - 1
			' The cell alignment is read as an Integer and assigned back, so a right-aligned
			' numeric column also gets a right-aligned header.
			HeaderStyle = odbg_Meisai.Columns(i).DefaultCellStyle.Alignment
			odbg_Meisai.Columns(i).HeaderCell.Style.Alignment = HeaderStyle
		Next
		' visibleEvent stays False until after Me.Visible = True, so neither visibility change in
		' Load moves the focus.
		visibleEvent = False
		Me.Visible = False
		pfss_Magic(Me)   '画面移動制御
		' Slot 0 of each control array points to its designer control, so index-based handlers
		' such as ossc_TotalReport(0).Focus() reach a real control; the Help slot is left Nothing.
		ocsc_End(0) = ocsc_End_0
		ocsc_Help(0) = Nothing
		ossc_ToIchiran(0) = ossc_ToIchiran_0
		ossc_ToSyokai(0) = ossc_ToSyokai_0
		ossc_TotalReport(0) = ossc_TotalReport_0
		
		'送信／照会権が無い場合は送信／照会を使用不可
		If vgs_Sec_Soushin = "1" Then
			ocmd_Sosin.Enabled = True
		Else
			ocmd_Sosin.Enabled = False
		End If
		If vgs_Sec_Syoukai = "1" Then
			ocmd_Syokai.Enabled = True
		Else
			ocmd_Syokai.Enabled = False
		End If
		
		Me.Visible = True
		visibleEvent = True
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	
	Private Sub FM_SIM13_FormClosing(ByVal eventSender As Object, ByVal eventArgs As FormClosingEventArgs) Handles Me.FormClosing
		TraceLog.InfoLog(vgs_UserID, "開始")
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
		' A user close is cancelled and sent to pfss_UnloadMSG; other reasons, such as the
		' Application.Exit call in ocsc_End_Click, keep the original Cancel value and close.
		If UnloadMode = System.Windows.Forms.CloseReason.UserClosing Then
			pfss_UnloadMSG()   'アンロード処理
			Cancel = True
		End If
		eventArgs.Cancel = Cancel
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	Public Sub m_Exit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Exit.Click
		TraceLog.InfoLog(vgs_UserID, "開始")
		ocsc_End_Click(0)
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	
	Public Sub m_Print_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Print.Click
		TraceLog.InfoLog(vgs_UserID, "開始")
		ossc_TotalReport_Click(0)
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	
	Private Sub ocmd_Sosin_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_Sosin.Click
		TraceLog.InfoLog(vgs_UserID, "開始")
		' Order is clear the work table, hide and dispose this form, dispose FM_SIM10 and
		' FM_SIM11, close FM_SIM09, then show the target; the other two navigation handlers use
		' the same order.
		Call pnss_End5()   'ワークテーブル累積ファイル消込
		Me.Hide()
		Me.Dispose()
		FM_SIM10.Dispose()
		FM_SIM11.Dispose()
		FM_SIM09.Close()
		FM_SIM05.Show()
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	
	Private Sub ocmd_Syokai_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_Syokai.Click
		TraceLog.InfoLog(vgs_UserID, "開始")
		Call pnss_End5()   'ワークテーブル累積ファイル消込
		Me.Hide()
		Me.Dispose()
		FM_SIM10.Dispose()
		FM_SIM11.Dispose()
		FM_SIM09.Close()
		FM_SIM06.Show()
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	
	Private Sub ocmd_Syukin_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_Syukin.Click
		TraceLog.InfoLog(vgs_UserID, "開始")
		Call pnss_End5()   'ワークテーブル累積ファイル消込
		Me.Hide()
		Me.Dispose()
		FM_SIM10.Dispose()
		FM_SIM11.Dispose()
		FM_SIM09.Close()
		' FM_SIM01 is re-enabled before it is shown, unlike the other targets.
		FM_SIM01.Enabled = True
		FM_SIM01.Show()
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub

	Private Sub ossc_ToIchiran_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ossc_ToIchiran_0.Click
		TraceLog.InfoLog(vgs_UserID, "開始")
		Call ossc_ToIchiran_Click(0)
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	Private Sub ossc_ToIchiran_Click(ByRef Index As Integer)
		TraceLog.DebugLog(vgs_UserID, "開始")
		' When the grid has rows the form is disposed; with an empty grid it is only hidden.
		If odbg_Meisai.Rows.Count <> 0 Then
			Me.Dispose()
		End If
		Call pnss_End5()   'ワークテーブル累積ファイル消込
		Me.Hide()
		' FM_SIM10 is restarted with pfss_Start2 before it is shown again.
		FM_SIM10.pfss_Start2()
		FM_SIM10.Show()
		TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub

	Private Sub ocsc_End_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_End_0.Click
		TraceLog.InfoLog(vgs_UserID, "開始")
		Call ocsc_End_Click(0)
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	Private Sub ocsc_End_Click(ByRef Index As Integer)
		TraceLog.DebugLog(vgs_UserID, "開始")
		TraceLog.DebugLog(vgs_UserID, "終了")
		Application.Exit()
	End Sub

	Public Sub pfss_Start5()
		TraceLog.DebugLog(vgs_UserID, "開始")
		olbl_KaisyaCd.Text = vgu_GouMei.KaisyaCd
		olbl_Furikomi.Text = "［" & vgs_FuriSyu & "］"
		Call pnfs_MakeQuery() '押下指示書用のSQL文の作成
		' If filling the details fails, both recordsets are closed and the exception is rethrown
		' to the caller.
		Try
			Call pnfs_AddMeisai()
		Catch
			vmo_rsGouMei.Close()
			vmo_rsHokoku.Close()
			Throw
		End Try
		With vmo_rsHokoku
			' Labels default to "0", so a status with no row shows zero. Status 0 fills the Misumi
			' labels, 1 fills the Sumi labels, and other values are ignored; for example, 12345 is
			' shown as "12,345".
			olbl_MisumiKen.Text = "0"
			olbl_MisumiYen.Text = "0"
			olbl_SumiKen.Text = "0"
			olbl_SumiYen.Text = "0"
			Do Until .EOF
				Select Case .Fields("報告状況").Value
					Case 0
						olbl_MisumiKen.Text = VB6.Format(.Fields("合計報告件数の合計").Value, "#,##0")
						olbl_MisumiYen.Text = VB6.Format(.Fields("合計報告金額の合計").Value, "#,##0")
					Case 1
						olbl_SumiKen.Text = VB6.Format(.Fields("合計報告件数の合計").Value, "#,##0")
						olbl_SumiYen.Text = VB6.Format(.Fields("合計報告金額の合計").Value, "#,##0")
				End Select
				Call .MoveNext()
			Loop
		End With
		vmo_rsGouMei.Close()
		vmo_rsHokoku.Close()
		
		' データバインド設定
		vmo_Meisai.Requery()
		vmo_Meisai.MoveFirst()
		odat_TmpDB.DataSource = vmo_Meisai.DataSource
		'--------------------------------------------------
		'送信日・振込指定日の設定
		With vmo_Meisai
			olbl_SosinTuki.Text = VB6.Format(vmo_Meisai.Fields("送信年").Value & "年" & vmo_Meisai.Fields("送信日").Value, "m")
			olbl_SosinBi.Text = VB6.Format(vmo_Meisai.Fields("送信年").Value & "年" & vmo_Meisai.Fields("送信日").Value, "d")
			olbl_KigenNen.Text = VB6.Format(vmo_Meisai.Fields("振込指定年").Value)
			' Bytes 1–2 of 振込指定日 give the month and bytes 3–4 give the day; for example, "0425"
			' becomes "04" and "25".
			olbl_KigenTuki.Text = VB6.Format(AnsiUtils.AnsiMidB(vmo_Meisai.Fields("振込指定日").Value, 1, 2))
			olbl_KigenBi.Text = VB6.Format(AnsiUtils.AnsiMidB(vmo_Meisai.Fields("振込指定日").Value, 3, 2))
		End With
		
		'ボタンの制御
		Select Case vgu_GouMei.CallForm
			Case "FM_SIM09"   '一覧ボタンを使用不可
				ossc_ToIchiran_0.Enabled = False
				m_Ichiran.Enabled = False
			Case "FM_SIM10"   '一覧ボタンを使用可
				ossc_ToIchiran_0.Enabled = True
				m_Ichiran.Enabled = True
			Case Else
		End Select
		TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub
End Class
