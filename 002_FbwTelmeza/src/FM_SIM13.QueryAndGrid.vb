' Loads report rows and per-status totals from 合計報告TBL into two recordsets, then copies each
' report row into the work table Ｗ合計報告表示TBL as a formatted display record. pnfs_MakeQuery must run
' before pnfs_AddMeisai, because pnfs_AddMeisai reads vmo_rsGouMei to EOF and leaves it there. The
' grid handlers keep the form's labels and the vmo_Meisai position in step with the selected row.
' Leaving for FM_SIM09 closes vmo_Meisai through pnss_End5 before the forms are disposed.
Option Strict Off
Option Explicit On
Imports FTRLibrary.PCBank.FBWCommon.DB
Imports PCBank.FBWCommon
Imports PCBank.FBWCommon.AnsiUtils
Imports Microsoft.VisualBasic.Compatibility
Imports System.Windows.Forms

Partial Friend Class FM_SIM13
	Inherits PCBank.FBWCommon.BaseForm

#Region "Windows フォーム デザイナで生成されたコード "
#End Region

	' レコードセット


	Private Function pnfs_MakeQuery() As Boolean
        ' Returns True on every path. When QueryName matches neither case, both recordsets keep
        ' whatever they held before the call.
        TraceLog.DebugLog(vgs_UserID, "開始")

		Dim lo_Cmd1 As New Command
		Dim lo_Cmd2 As New Command
		
		Dim ls_Sql1 As String
		Dim ls_Sql2 As String
		Dim ls_HizukeMd As String
		
		' QueryName is compared against the full SQL text. The first case runs its query as
		' written, with no filter. The second case rebuilds its parameterized query with literal
		' values from vgu_GouMei.
		Select Case vgu_GouMei.QueryName
			Case "SELECT DISTINCTROW 合計報告TBL.依頼人名, 合計報告TBL.仕向銀行コード, 合計報告TBL.仕向銀行名, 合計報告TBL.仕向支店コード, 合計報告TBL.仕向支店名, 合計報告TBL.預金種目, 合計報告TBL.口座番号, 合計報告TBL.合計報告件数, 合計報告TBL.合計報告金額, 合計報告TBL.報告状況, 合計報告TBL.納付期限, 合計報告TBL.データ伝送日, 合計報告TBL.委託者コード From 合計報告TBL ORDER BY 合計報告TBL.ID,合計報告TBL.仕向銀行コード, 合計報告TBL.仕向支店コード, 合計報告TBL.口座番号, 合計報告TBL.納付期限, 合計報告TBL.データ伝送日, 合計報告TBL.委託者コード;"
				
				vmo_rsGouMei = vgo_DB.Execute("SELECT DISTINCTROW 合計報告TBL.依頼人名, 合計報告TBL.仕向銀行コード, 合計報告TBL.仕向銀行名, 合計報告TBL.仕向支店コード, 合計報告TBL.仕向支店名, 合計報告TBL.預金種目, 合計報告TBL.口座番号, 合計報告TBL.合計報告件数, 合計報告TBL.合計報告金額, 合計報告TBL.報告状況, 合計報告TBL.納付期限, 合計報告TBL.データ伝送日, 合計報告TBL.委託者コード From 合計報告TBL ORDER BY 合計報告TBL.ID,合計報告TBL.仕向銀行コード, 合計報告TBL.仕向支店コード, 合計報告TBL.口座番号, 合計報告TBL.納付期限, 合計報告TBL.データ伝送日, 合計報告TBL.委託者コード;")
				
				' Groups by 報告状況, giving one row per status with the summed counts and summed
				' amounts.
				vmo_rsHokoku = vgo_DB.Execute("SELECT DISTINCTROW 報告状況, Sum(合計報告件数) AS 合計報告件数の合計, Sum(合計報告金額) AS 合計報告金額の合計 From 合計報告TBL GROUP BY 報告状況 ORDER BY 報告状況;")
				
			Case "PARAMETERS 委託者コード Text, 納付期限 Text, データ伝送日 DateTime; SELECT DISTINCTROW 合計報告TBL.依頼人名, 合計報告TBL.仕向銀行コード, 合計報告TBL.仕向銀行名, 合計報告TBL.仕向支店コード, 合計報告TBL.仕向支店名, 合計報告TBL.預金種目, 合計報告TBL.口座番号, 合計報告TBL.報告状況, 合計報告TBL.合計報告件数, 合計報告TBL.合計報告金額, 合計報告TBL.委託者コード, 合計報告TBL.データ伝送日, 合計報告TBL.納付期限 From 合計報告TBL Where (((合計報告TBL.委託者コード) = [委託者コード]) And ((合計報告TBL.データ伝送日) = [データ伝送日]) And ((合計報告TBL.納付期限) = [納付期限])) ORDER BY 合計報告TBL.ID"
				
				ls_HizukeMd = VB6.Format(vgu_GouMei.SosinBi, "m/d")
				
				ls_Sql1 = "SELECT DISTINCTROW "
				ls_Sql1 = ls_Sql1 & "合計報告TBL.依頼人名, "
				ls_Sql1 = ls_Sql1 & "合計報告TBL.仕向銀行コード, "
				ls_Sql1 = ls_Sql1 & "合計報告TBL.仕向銀行名, "
				ls_Sql1 = ls_Sql1 & "合計報告TBL.仕向支店コード,  "
				ls_Sql1 = ls_Sql1 & "合計報告TBL.仕向支店名, "
				ls_Sql1 = ls_Sql1 & "合計報告TBL.預金種目, "
				ls_Sql1 = ls_Sql1 & "合計報告TBL.口座番号, "
				ls_Sql1 = ls_Sql1 & "合計報告TBL.報告状況, "
				ls_Sql1 = ls_Sql1 & "合計報告TBL.合計報告件数, "
				ls_Sql1 = ls_Sql1 & "合計報告TBL.合計報告金額, "
				ls_Sql1 = ls_Sql1 & "合計報告TBL.委託者コード, "
				ls_Sql1 = ls_Sql1 & "合計報告TBL.データ伝送日, "
				ls_Sql1 = ls_Sql1 & "合計報告TBL.納付期限 "
				ls_Sql1 = ls_Sql1 & "FROM 合計報告TBL "
				
				ls_Sql1 = ls_Sql1 & "WHERE (((合計報告TBL.委託者コード)= '"
				' Single quotes are doubled so the value stays inside the quoted literal, e.g. a'b
				' becomes a''b.
				ls_Sql1 = ls_Sql1 & Replace(vgu_GouMei.KaisyaCd, "'", "''")
				ls_Sql1 = ls_Sql1 & "') AND ((合計報告TBL.納付期限)= '"
				ls_Sql1 = ls_Sql1 & Replace(vgu_GouMei.NofuKigen, "'", "''")
				ls_Sql1 = ls_Sql1 & "') AND ((合計報告TBL.データ伝送日)="
				ls_Sql1 = ls_Sql1 & "#" & vgu_GouMei.SosinNen & "/" & ls_HizukeMd & "#"
				ls_Sql1 = ls_Sql1 & ")) ORDER BY 合計報告TBL.ID ; "
				
				vmo_rsGouMei = vgo_DB.Execute(ls_Sql1)
				
				' Uses the same WHERE clause as ls_Sql1, so the status totals cover exactly the
				' rows listed in vmo_rsGouMei. A filter change in one query needs the same change
				' in the other.
				ls_Sql2 = "SELECT DISTINCTROW "
				ls_Sql2 = ls_Sql2 & "合計報告TBL.報告状況, "
				ls_Sql2 = ls_Sql2 & "Sum(合計報告TBL.合計報告件数"
				ls_Sql2 = ls_Sql2 & ") AS 合計報告件数の合計, "
				ls_Sql2 = ls_Sql2 & "Sum(合計報告TBL.合計報告金額 "
				ls_Sql2 = ls_Sql2 & ") AS 合計報告金額の合計 "
				ls_Sql2 = ls_Sql2 & "FROM 合計報告TBL "
				ls_Sql2 = ls_Sql2 & "WHERE (((合計報告TBL.委託者コード)= '"
				ls_Sql2 = ls_Sql2 & Replace(vgu_GouMei.KaisyaCd, "'", "''")
				ls_Sql2 = ls_Sql2 & "') AND ((合計報告TBL.納付期限)= '"
				ls_Sql2 = ls_Sql2 & Replace(vgu_GouMei.NofuKigen, "'", "''")
				ls_Sql2 = ls_Sql2 & "') AND ((合計報告TBL.データ伝送日)="
				ls_Sql2 = ls_Sql2 & "#" & vgu_GouMei.SosinNen & "/" & ls_HizukeMd & "#"
				ls_Sql2 = ls_Sql2 & ")) GROUP BY 合計報告TBL.報告状況 "
				ls_Sql2 = ls_Sql2 & "ORDER BY 合計報告TBL.報告状況 ;"
				
				vmo_rsHokoku = vgo_DB.Execute(ls_Sql2)
				
			Case Else
				
		End Select
		
		pnfs_MakeQuery = True
		
        TraceLog.DebugLog(vgs_UserID, "終了")
	End Function

	
	Private Sub pnfs_AddMeisai()
        TraceLog.DebugLog(vgs_UserID, "開始")

        ' Empties the work table in its own transaction so the display holds only rows from the
        ' current query. On failure the delete is rolled back and the exception is rethrown.
        Try
            vgo_DB.BeginTrans()
            Dim ls_Sql As String
            ls_Sql = "DELETE FROM Ｗ合計報告表示TBL"
            vgo_DB.ExecuteNonQuery(ls_Sql, True)
            vgo_DB.CommitTrans()
        Catch ex As Exception
            TraceLog.ErrorLog(vgs_UserID, ex)
            vgo_DB.RollbackTrans()
            Throw ex
        End Try

        ' Reopens the work table by name so that rows can be appended to it with AddNew.
        vmo_Meisai = vgo_DB.Execute("Ｗ合計報告表示TBL")

        Try
            vgo_DB.BeginTrans()
            Dim lo_DstFld As Field
			' 明細への登録
			vms_Cnt = 1
			' Inserts every row inside a single transaction, so an exception on any field rolls
			' back all rows added by this loop.
			While Not vmo_rsGouMei.EOF
				With vmo_Meisai
					.AddNew(False)
					
					lo_DstFld = .Fields("番号")
					' Keeps the last two characters: count 7 gives "007", which becomes "07".
					' Count 123 gives "23", so numbers above 99 wrap.
					lo_DstFld.Value = Microsoft.VisualBasic.Right("00" & vms_Cnt, 2)
					
					lo_DstFld = .Fields("会社コード")
					lo_DstFld.Value = vmo_rsGouMei.Fields("委託者コード").Value
					
					lo_DstFld = .Fields("振込口数")
					lo_DstFld.Value = vmo_rsGouMei.Fields("合計報告件数").Value
					
					lo_DstFld = .Fields("振込金額")
					lo_DstFld.Value = vmo_rsGouMei.Fields("合計報告金額").Value
					
					lo_DstFld = .Fields("合計口数")
					lo_DstFld.Value = VB6.Format(vmo_rsGouMei.Fields("合計報告件数").Value, "#,##0")
					
					lo_DstFld = .Fields("合計金額")
					lo_DstFld.Value = VB6.Format(vmo_rsGouMei.Fields("合計報告金額").Value, "#,##0")
					
					lo_DstFld = .Fields("振込指定日")
					lo_DstFld.Value = (AnsiMidB(vmo_rsGouMei.Fields("納付期限").ToString, 3))
					
					lo_DstFld = .Fields("送信日")
					' 送信日 is stored as text such as "3月5日". RowEnter later joins it with 送信年 and
					' parses the result back into a date.
					lo_DstFld.Value = VB6.Format(vmo_rsGouMei.Fields("データ伝送日").Value, "m月d日")
					
					lo_DstFld = .Fields("振込指定年")
					lo_DstFld.Value = (AnsiLeftB(vmo_rsGouMei.Fields("納付期限").ToString, 2))
					
					lo_DstFld = .Fields("送信年")
					lo_DstFld.Value = (AnsiLeftB(VB6.Format(vmo_rsGouMei.Fields("データ伝送日").Value, "yyyy"), 4))
					
					Dim tmpYear As String = AnsiMidB(vmo_rsGouMei.Fields("納付期限").ToString, 3, 2)
					Dim tmpMonth As String = AnsiMidB(vmo_rsGouMei.Fields("納付期限").ToString, 5, 2)
					lo_DstFld = .Fields("振込指定月日")
					lo_DstFld.Value = tmpYear & "/" & tmpMonth
					tmpMonth = Microsoft.VisualBasic.Right(Space(2) & VB6.Format(vmo_rsGouMei.Fields("データ伝送日").Value, "m"), 2)
					tmpYear = Microsoft.VisualBasic.Right(Space(2) & VB6.Format(vmo_rsGouMei.Fields("データ伝送日").Value, "d"), 2)
					lo_DstFld = .Fields("送信月日")
					lo_DstFld.Value = tmpMonth & "/" & tmpYear
					
					lo_DstFld = .Fields("振込依頼人名")
					lo_DstFld.Value = vmo_rsGouMei.Fields("依頼人名").Value
					
					lo_DstFld = .Fields("銀行名")
					lo_DstFld.Value = vmo_rsGouMei.Fields("仕向銀行名").Value
					
					lo_DstFld = .Fields("支店名")
					lo_DstFld.Value = vmo_rsGouMei.Fields("仕向支店名").Value
					
					lo_DstFld = .Fields("口座番号")
					lo_DstFld.Value = vmo_rsGouMei.Fields("口座番号").Value
					
					lo_DstFld = .Fields("口座番号2")
					' CInt drops leading zeros, so "0012345" becomes "12345". A value that is not
					' numeric or is outside Integer range throws, which rolls back the whole load.
					lo_DstFld.Value = CStr(CInt(vmo_rsGouMei.Fields("口座番号").Value))
					
					lo_DstFld = .Fields("預金種目")
					lo_DstFld.Value = pffs_GetYokinNaiyo(vmo_rsGouMei.Fields("預金種目").Value)
					
					lo_DstFld = .Fields("印刷時刻")
					' Current time is taken per row, so rows can differ if the minute changes
					' during the loop.
					lo_DstFld.Value = VB6.Format(Now, "hh:nn")

					lo_DstFld = .Fields("照会内容")
                    lo_DstFld.Value = pffs_SyokaiNaiyo()
					
					' A status of 0 maps to 未済 and 1 maps to 済. Any other value leaves 承認状況 unset.
					Select Case vmo_rsGouMei.Fields("報告状況").Value
						Case 0
							.Fields("承認状況").Value = "未済"
						Case 1
							.Fields("承認状況").Value = "済"
						Case Else
							
					End Select
					
					.Update()
				End With
				
                vms_Cnt += 1
                vmo_rsGouMei.MoveNext()
            End While
            vgo_DB.CommitTrans()
        Catch ex As Exception
            TraceLog.ErrorLog(vgs_UserID, ex)
            vgo_DB.RollbackTrans()
            Throw ex
        End Try

        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub
	
	Private Sub pnss_End5()
		
        TraceLog.DebugLog(vgs_UserID, "開始")
		
		' クローズ
		vmo_Meisai.Close()
		
        TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub

    Private Sub odbg_Meisai_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles odbg_Meisai.CurrentCellChanged
        ' Copies six cell values of the current row into labels and shows DBNull as blank. When
        ' the grid has no current row, the method exits without changing the labels.
        TraceLog.InfoLog(vgs_UserID, "開始")

        '真のカレント行を反映
        If (Me.odbg_Meisai.CurrentRow Is Nothing) Then
            ' 選択行なし(データなし)→何もしない
            TraceLog.InfoLog(vgs_UserID, "終了")
            Exit Sub
        End If

        If IsDBNull(Me.odbg_Meisai.CurrentRow.Cells("会社コード").Value) = False Then
            olbl_KaisyaCd.Text = CStr(Me.odbg_Meisai.CurrentRow.Cells("会社コード").Value)
        Else
            olbl_KaisyaCd.Text = ""
        End If

        If IsDBNull(Me.odbg_Meisai.CurrentRow.Cells("振込依頼人名").Value) = False Then
            olbl_IraiNin.Text = CStr(Me.odbg_Meisai.CurrentRow.Cells("振込依頼人名").Value)
        Else
            olbl_IraiNin.Text = ""
        End If

        If IsDBNull(Me.odbg_Meisai.CurrentRow.Cells("銀行名").Value) = False Then
            olbl_KouGin.Text = CStr(Me.odbg_Meisai.CurrentRow.Cells("銀行名").Value)
        Else
            olbl_KouGin.Text = ""
        End If

        If IsDBNull(Me.odbg_Meisai.CurrentRow.Cells("支店名").Value) = False Then
            olbl_Siten.Text = CStr(Me.odbg_Meisai.CurrentRow.Cells("支店名").Value)
        Else
            olbl_Siten.Text = ""
        End If

        If IsDBNull(Me.odbg_Meisai.CurrentRow.Cells("口座番号2").Value) = False Then
            olbl_KozaNo.Text = CStr(Me.odbg_Meisai.CurrentRow.Cells("口座番号2").Value)
        Else
            olbl_KozaNo.Text = ""
        End If


        If IsDBNull(Me.odbg_Meisai.CurrentRow.Cells("預金種目").Value) = False Then
            olbl_Yokin.Text = CStr(Me.odbg_Meisai.CurrentRow.Cells("預金種目").Value)
        Else
            olbl_Yokin.Text = ""
        End If

        TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub

    Private Sub odbg_Meisai_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles odbg_Meisai.RowEnter
        ' Moves vmo_Meisai to the grid's row index, which assumes grid rows are in the same order
        ' as the recordset's records. The date labels are then read from that record.
        TraceLog.DebugLog(vgs_UserID, "開始")

        With vmo_Meisai
            odbg_Meisai.Rows(e.RowIndex).Selected = True
            vmo_Meisai.RecordPostion = e.RowIndex
            ' Joins year and text such as "3月5日" into one string, which VB6.Format parses as a
            ' date. Format "m" then yields "3", and format "d" on the next line yields "5".
            olbl_SosinTuki.Text = VB6.Format(.Fields("送信年").Value & "年" & .Fields("送信日").Value, "m")
            olbl_SosinBi.Text = VB6.Format(.Fields("送信年").Value & "年" & .Fields("送信日").Value, "d")

            olbl_KigenNen.Text = VB6.Format((.Fields("振込指定年").Value), "")
            ' The first two bytes of 振込指定日 become the month label and the next two become the day
            ' label. An empty format string returns the text unchanged.
            olbl_KigenTuki.Text = VB6.Format(AnsiMidB(.Fields("振込指定日").Value, 1, 2), "")
            olbl_KigenBi.Text = VB6.Format(AnsiMidB(.Fields("振込指定日").Value, 3, 2), "")
        End With

        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    Private Sub ossc_ToSyokai_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ossc_ToSyokai_0.Click
        TraceLog.InfoLog(vgs_UserID, "開始")

        Dim Index As Integer = 0
        ossc_ToSyokai_Click(Index)

        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub
	
	Private Sub ossc_ToSyokai_Click(ByRef Index As Integer)
		
        ' Order matters here. The work recordset is closed before this form is disposed, and the
        ' other step forms are disposed before FM_SIM09 is shown again.
        TraceLog.DebugLog(vgs_UserID, "開始")
		
		' 送信入力明細へ遷移
		Call pnss_End5() ' 終了処理
		
		Me.Hide() ' 画面を消す
		Me.Dispose()
		
		FM_SIM10.Dispose()
		FM_SIM11.Dispose()
		FM_SIM12.Dispose()
		FM_SIM09.Show() ' 遷移元画面を再表示する
		
        TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub

    Private Sub ossc_TotalReport_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ossc_TotalReport_0.Click
        TraceLog.InfoLog(vgs_UserID, "開始")

        Dim Index As Integer = 0
        ossc_TotalReport_Click(Index)

        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

	Private Sub ossc_TotalReport_Click(ByRef Index As Integer)
        TraceLog.DebugLog(vgs_UserID, "開始")

		Call pfss_GSM_Update(Me)
		
        TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub

    Public Sub pfss_KekkaButtonEnabled(ByRef vvo_fm As System.Windows.Forms.Form, ByRef vvs_flg As Boolean)

        TraceLog.DebugLog(vgs_UserID, "開始")


        'vvo_fmのコントロール制御
        With vvo_fm
            ' One flag enables or disables all seven action buttons together, e.g. to block input
            ' while processing runs.
            ocmd_Syukin.Enabled = vvs_flg
            ocmd_Sosin.Enabled = vvs_flg
            ocmd_Syokai.Enabled = vvs_flg
            ossc_ToSyokai_0.Enabled = vvs_flg
            ossc_ToIchiran_0.Enabled = vvs_flg
            ocsc_End_0.Enabled = vvs_flg
            ossc_TotalReport_0.Enabled = vvs_flg
        End With

        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

End Class
