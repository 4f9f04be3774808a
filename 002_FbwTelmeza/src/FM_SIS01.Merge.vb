' Merges the detail rows of the files selected in FM_SIM01's list into one target file, recomputes
' that file's header totals, and builds a text summary of the selected files. pnss_Marge_Update
' copies 個税ＤTBL rows under the target ファイル識別番号 inside one transaction, then fills the target's
' 個税ＨＴTBL header from two aggregate queries. pnss_Marge_Sum reads each selected file's header and
' writes a per-file table with grand totals into otxt_sum. pnss_Marge_Goukei shows or hides that
' box and locks or unlocks the edit controls to match. The 作成者 box's KeyPress handler applies a
' length check to each typed key.
Option Strict Off
Option Explicit On
Imports FTRLibrary.PCBank.FBWCommon
Partial Friend Class FM_SIS01
	Inherits PCBank.FBWCommon.BaseForm
	

	'2016-03-09 START
	'2016-03-09 END
	'*******************************************************************************
	'*  機能     : マージ更新
	'*******************************************************************************
	Private Sub pnss_Marge_Update(ByRef vmo_Marge_FNo As Integer)
		
		' Copies the detail rows of every selected file into the file numbered vmo_Marge_FNo and
		' refreshes that file's header. All of this runs in one transaction, so a failure at any
		' step rolls back every copy made so far. vmo_Marge_FNo is declared ByRef but is only read
		' here.
		PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
		
		Dim wstr_Sql As String
		Dim wdata_rec As New DB.Recordset
		Dim wdata_rec2 As New DB.Recordset
		'2016/01/14 START
		Dim wcmd1 As New DB.Command
		'2016/01/14 END
		Dim wdata_rec3 As New DB.Recordset
		Dim wcmd2 As New DB.Command
		Dim wdata_rec5 As New DB.Recordset
		
		Dim vri As Integer
		Dim vrj As Integer
		
		Try
			'--- 変更ファイルの退避 ------------------------------------------------------
			'2016/01/14 START
			cdz_Common.vgo_DB.BeginTrans()
			'2016/01/14 END
			
			'2016/02/22 START
			'   Don't Use VFG
			
			Dim Records As Integer
			Records = Fbw_Telmeza.FM_SIM01.odbg_Ichiran.SelectedRows.Count
			
			Dim r As System.Windows.Forms.DataGridViewRow
			' Each selected grid row supplies one source file number from its ファイル識別番号 cell, and
			' rows are processed in SelectedRows order.
			For Each r In Fbw_Telmeza.FM_SIM01.odbg_Ichiran.SelectedRows
				'    ファイルコントロール保存
				
				'UPGRADE_WARNING: オブジェクト r.Cells("ファイル識別番号").Value の既定プロパティを解決できませんでした。
				vri = r.Cells("ファイル識別番号").Value
				'--- マージ元レコードコピー
				'2016/01/14 START
				wstr_Sql = "SELECT DISTINCTROW "
				wstr_Sql = wstr_Sql & "個税ＤTBL.ファイル識別番号, "
				wstr_Sql = wstr_Sql & "個税ＤTBL.ID, "
				wstr_Sql = wstr_Sql & "個税ＤTBL.データ区分２, "
				wstr_Sql = wstr_Sql & "個税ＤTBL.市町村コード, "
				wstr_Sql = wstr_Sql & "個税ＤTBL.市町村名漢字, "
				wstr_Sql = wstr_Sql & "個税ＤTBL.市町村名カナ, "
				wstr_Sql = wstr_Sql & "個税ＤTBL.指定番号, "
				wstr_Sql = wstr_Sql & "個税ＤTBL.給与所得者異動コード, "
				wstr_Sql = wstr_Sql & "個税ＤTBL.給与件数, "
				wstr_Sql = wstr_Sql & "個税ＤTBL.給与金額, "
				wstr_Sql = wstr_Sql & "個税ＤTBL.退職者件数, "
				wstr_Sql = wstr_Sql & "個税ＤTBL.退職者金額, "
				wstr_Sql = wstr_Sql & "個税ＤTBL.合計件数, "
				wstr_Sql = wstr_Sql & "個税ＤTBL.合計金額, "
				wstr_Sql = wstr_Sql & "個税ＤTBL.人員, "
				wstr_Sql = wstr_Sql & "個税ＤTBL.支払金額, "
				wstr_Sql = wstr_Sql & "個税ＤTBL.市町村民税, "
				wstr_Sql = wstr_Sql & "個税ＤTBL.都道府県民税, "
				wstr_Sql = wstr_Sql & "個税ＤTBL.明細作成日, "
				wstr_Sql = wstr_Sql & "個税ＤTBL.通番 "
				wstr_Sql = wstr_Sql & "From 個税ＤTBL "
				wstr_Sql = wstr_Sql & "WHERE (((個税ＤTBL.ファイル識別番号)=" & vri & "));"
				
				' This query only tests whether the source file has any detail rows. Only EOF is
				' checked; the actual copy is done by the INSERT below.
				wdata_rec = cdz_Common.vgo_DB.Execute(wstr_Sql)
				'2016/01/14 END
				
				If wdata_rec.EOF = False Then
					
					'2016/01/14 START
					wdata_rec.MoveLast()
					Records = wdata_rec.RecordCount
					wdata_rec.MoveFirst()
					'2016/01/14 END
					
					'--- マージ先取得
					'2016/01/14 START
					wstr_Sql = "INSERT INTO 個税ＤTBL "
					wstr_Sql = wstr_Sql & "( "
					wstr_Sql = wstr_Sql & "ファイル識別番号, "
					wstr_Sql = wstr_Sql & "データ区分２, "
					wstr_Sql = wstr_Sql & "市町村コード, "
					wstr_Sql = wstr_Sql & "市町村名漢字, "
					wstr_Sql = wstr_Sql & "市町村名カナ, "
					wstr_Sql = wstr_Sql & "指定番号, "
					wstr_Sql = wstr_Sql & "給与所得者異動コード, "
					wstr_Sql = wstr_Sql & "給与件数, "
					wstr_Sql = wstr_Sql & "給与金額, "
					wstr_Sql = wstr_Sql & "退職者件数, "
					wstr_Sql = wstr_Sql & "退職者金額, "
					wstr_Sql = wstr_Sql & "合計件数, "
					wstr_Sql = wstr_Sql & "合計金額, "
					wstr_Sql = wstr_Sql & "人員, "
					wstr_Sql = wstr_Sql & "支払金額, "
					wstr_Sql = wstr_Sql & "市町村民税, "
					wstr_Sql = wstr_Sql & "都道府県民税, "
					wstr_Sql = wstr_Sql & "明細作成日, "
					wstr_Sql = wstr_Sql & "通番 )"
					' INSERT ... SELECT copies the rows inside the database and replaces ファイル識別番号
					' with the target number. ID is left out of both column lists, so copied rows
					' do not keep the source ID. For example, selecting files 5 and 7 with target
					' 9 appends 5's and 7's rows under file 9 and leaves the source rows in place.
					wstr_Sql = wstr_Sql & "SELECT DISTINCTROW "
					wstr_Sql = wstr_Sql & vmo_Marge_FNo & ","
					wstr_Sql = wstr_Sql & "個税ＤTBL.データ区分２, "
					wstr_Sql = wstr_Sql & "個税ＤTBL.市町村コード, "
					wstr_Sql = wstr_Sql & "個税ＤTBL.市町村名漢字, "
					wstr_Sql = wstr_Sql & "個税ＤTBL.市町村名カナ, "
					wstr_Sql = wstr_Sql & "個税ＤTBL.指定番号, "
					wstr_Sql = wstr_Sql & "個税ＤTBL.給与所得者異動コード, "
					wstr_Sql = wstr_Sql & "個税ＤTBL.給与件数, "
					wstr_Sql = wstr_Sql & "個税ＤTBL.給与金額, "
					wstr_Sql = wstr_Sql & "個税ＤTBL.退職者件数, "
					wstr_Sql = wstr_Sql & "個税ＤTBL.退職者金額, "
					wstr_Sql = wstr_Sql & "個税ＤTBL.合計件数, "
					wstr_Sql = wstr_Sql & "個税ＤTBL.合計金額, "
					wstr_Sql = wstr_Sql & "個税ＤTBL.人員, "
					wstr_Sql = wstr_Sql & "個税ＤTBL.支払金額, "
					wstr_Sql = wstr_Sql & "個税ＤTBL.市町村民税, "
					wstr_Sql = wstr_Sql & "個税ＤTBL.都道府県民税, "
					wstr_Sql = wstr_Sql & "個税ＤTBL.明細作成日, "
					wstr_Sql = wstr_Sql & "個税ＤTBL.通番 "
					wstr_Sql = wstr_Sql & "From 個税ＤTBL "
					'2016/01/14 END
					
					'2016/02/22 START
					wstr_Sql = wstr_Sql & "WHERE 個税ＤTBL.ファイル識別番号=" & vri & ";"
					cdz_Common.vgo_DB.ExecuteNonQuery(wstr_Sql, True)
					'2016/02/22 END
					
					
				End If
				
				
				' Closed on every pass, even when the source file had no rows, because the same
				' variable is reassigned for the next selected row.
				wdata_rec.Close()
			Next 
			'--- マージ元レコードコピー（個税_D） -----------------------------------
			'2016/01/14 START
			
			'--- マージ元レコードコピー（個税_HT） ------------------------------
			'2016/01/14 END
			'2016/01/14 START
			wstr_Sql = "SELECT DISTINCTROW "
			' Opens the target file's header row. Its fields are overwritten from the aggregates
			' below and saved by Update, so the header must already exist for the target number.
			wstr_Sql = wstr_Sql & "個税ＨＴTBL.ファイル識別番号, "
			wstr_Sql = wstr_Sql & "個税ＨＴTBL.種別名, "
			wstr_Sql = wstr_Sql & "個税ＨＴTBL.ファイル内容, "
			wstr_Sql = wstr_Sql & "個税ＨＴTBL.作成者, "
			wstr_Sql = wstr_Sql & "個税ＨＴTBL.作成日, "
			wstr_Sql = wstr_Sql & "個税ＨＴTBL.銀行センター確認コード, "
			wstr_Sql = wstr_Sql & "個税ＨＴTBL.処理状態, "
			wstr_Sql = wstr_Sql & "個税ＨＴTBL.データ区分１, "
			wstr_Sql = wstr_Sql & "個税ＨＴTBL.種別コード, "
			wstr_Sql = wstr_Sql & "個税ＨＴTBL.ＣＤ区分, "
			wstr_Sql = wstr_Sql & "個税ＨＴTBL.委託者コード, "
			wstr_Sql = wstr_Sql & "個税ＨＴTBL.取引支店コード, "
			wstr_Sql = wstr_Sql & "個税ＨＴTBL.納期限, "
			wstr_Sql = wstr_Sql & "個税ＨＴTBL.納付月分, "
			wstr_Sql = wstr_Sql & "個税ＨＴTBL.委託者名漢字, "
			wstr_Sql = wstr_Sql & "個税ＨＴTBL.委託者名カナ, "
			wstr_Sql = wstr_Sql & "個税ＨＴTBL.住所漢字, "
			wstr_Sql = wstr_Sql & "個税ＨＴTBL.住所カナ, "
            wstr_Sql = wstr_Sql & "個税ＨＴTBL.データ区分８, "
			wstr_Sql = wstr_Sql & "個税ＨＴTBL.給与合計件数, "
			wstr_Sql = wstr_Sql & "個税ＨＴTBL.給与合計金額, "
			wstr_Sql = wstr_Sql & "個税ＨＴTBL.退職合計件数, "
			wstr_Sql = wstr_Sql & "個税ＨＴTBL.退職合計金額, "
			wstr_Sql = wstr_Sql & "個税ＨＴTBL.合計件数, "
			wstr_Sql = wstr_Sql & "個税ＨＴTBL.データ送信件数, "
			wstr_Sql = wstr_Sql & "個税ＨＴTBL.データ合計件数, "
			wstr_Sql = wstr_Sql & "個税ＨＴTBL.合計金額, "
			wstr_Sql = wstr_Sql & "個税ＨＴTBL.銀行コード, "
			wstr_Sql = wstr_Sql & "個税ＨＴTBL.銀行名漢字, "
			wstr_Sql = wstr_Sql & "個税ＨＴTBL.銀行名カナ, "
			wstr_Sql = wstr_Sql & "個税ＨＴTBL.支店コード, "
			wstr_Sql = wstr_Sql & "個税ＨＴTBL.支店名漢字, "
			wstr_Sql = wstr_Sql & "個税ＨＴTBL.支店名カナ, "
			wstr_Sql = wstr_Sql & "個税ＨＴTBL.預金種目, "
			wstr_Sql = wstr_Sql & "個税ＨＴTBL.口座番号, "
			wstr_Sql = wstr_Sql & "個税ＨＴTBL.ソート順, "
			wstr_Sql = wstr_Sql & "個税ＨＴTBL.当方センター確認コード "
			wstr_Sql = wstr_Sql & "FROM 個税ＨＴTBL "
			wstr_Sql = wstr_Sql & "WHERE (((個税ＨＴTBL.ファイル識別番号)=" & vmo_Marge_FNo & "));"
			
			wdata_rec3 = cdz_Common.vgo_DB.Execute(wstr_Sql)
			'2016/01/14 END
			
			
			
			
			'--- 集計 ----------------------------------------------------------------
			'2016/01/14 START
			wstr_Sql = "SELECT DISTINCTROW "
			' This first aggregate covers every detail row of the target, including the rows just
			' inserted in this transaction. Sum over zero rows gives Null, which the IsDBNull
			' checks below turn into 0.
			wstr_Sql = wstr_Sql & "Count(*) AS 件数, "
			wstr_Sql = wstr_Sql & "Sum([給与件数]) AS 給与件数1, "
			wstr_Sql = wstr_Sql & "Sum([給与金額]) AS 給与金額1, "
			wstr_Sql = wstr_Sql & "Sum([退職者件数]) AS 退職者件数1, "
			wstr_Sql = wstr_Sql & "Sum([退職者金額]) AS 退職者金額1, "
			wstr_Sql = wstr_Sql & "Sum([合計件数]) AS 合計件数1, "
			wstr_Sql = wstr_Sql & "Sum([合計金額]) AS 合計金額1, "
			wstr_Sql = wstr_Sql & "Sum([人員]) AS 人員1, "
			wstr_Sql = wstr_Sql & "Sum([支払金額]) AS 支払金額1, "
			wstr_Sql = wstr_Sql & "Sum([市町村民税]) AS 市町村民税1, "
			wstr_Sql = wstr_Sql & "Sum([都道府県民税]) AS 都道府県民税1 "
			wstr_Sql = wstr_Sql & "From 個税ＤTBL "
			wstr_Sql = wstr_Sql & "WHERE (((個税ＤTBL.ファイル識別番号)=" & vmo_Marge_FNo & "));"
			
			wdata_rec5 = cdz_Common.vgo_DB.Execute(wstr_Sql)
			'2016/01/14 END
			
			
			' 2016/02/02  給与金額,退職者金額のRUNTIMEエラー修正
			If IsDBNull(wdata_rec5.Fields("給与金額1").Value) = True Then
				' Amount totals and データ合計件数 come from this all-rows aggregate; the count totals
				' below come from the nonzero-only aggregate.
				wdata_rec3.Fields("給与合計金額").Value = 0
			Else
				wdata_rec3.Fields("給与合計金額").Value = wdata_rec5.Fields("給与金額1").Value
			End If
			
			If IsDBNull(wdata_rec5.Fields("退職者金額1").Value) = True Then
				wdata_rec3.Fields("退職合計金額").Value = 0
			Else
				wdata_rec3.Fields("退職合計金額").Value = wdata_rec5.Fields("退職者金額1").Value
			End If
			
			If IsDBNull(wdata_rec5.Fields("合計金額1").Value) = True Then
				wdata_rec3.Fields("合計金額").Value = 0
			Else
				wdata_rec3.Fields("合計金額").Value = wdata_rec5.Fields("合計金額1").Value
			End If
			
			If IsDBNull(wdata_rec5.Fields("件数").Value) = True Then
				wdata_rec3.Fields("データ合計件数").Value = 0
			Else
				wdata_rec3.Fields("データ合計件数").Value = wdata_rec5.Fields("件数").Value
			End If
			
			wdata_rec5.Close()
			
			
			'2016/01/14 START
			wstr_Sql = "SELECT DISTINCTROW "
			wstr_Sql = wstr_Sql & "Count(*) AS 件数, "
			wstr_Sql = wstr_Sql & "Sum([給与件数]) AS 給与件数1, "
			wstr_Sql = wstr_Sql & "Sum([退職者件数]) AS 退職者件数1, "
			wstr_Sql = wstr_Sql & "Sum([合計件数]) AS 合計件数1, "
			wstr_Sql = wstr_Sql & "Sum([人員]) AS 人員1 "
			wstr_Sql = wstr_Sql & "From 個税ＤTBL "
			' This second aggregate counts only rows whose 合計金額 is nonzero. Example: rows with
			' amounts 1000, 0 and 2500 give データ合計件数 3, データ送信件数 2 and 合計金額 3500. A row with 給与件数 4
			' but 合計金額 0 adds nothing to 給与合計件数.
			wstr_Sql = wstr_Sql & "WHERE (((個税ＤTBL.ファイル識別番号)=" & vmo_Marge_FNo & ") AND ((個税ＤTBL.合計金額)<>0));"
			
			wdata_rec5 = cdz_Common.vgo_DB.Execute(wstr_Sql)
			'2016/01/14 END
			
			If IsDBNull(wdata_rec5.Fields("件数").Value) = True Then
				wdata_rec3.Fields("データ送信件数").Value = 0
			Else
				wdata_rec3.Fields("データ送信件数").Value = wdata_rec5.Fields("件数").Value
			End If
			
			If IsDBNull(wdata_rec5.Fields("給与件数1").Value) = True Then
				wdata_rec3.Fields("給与合計件数").Value = 0
			Else
				wdata_rec3.Fields("給与合計件数").Value = wdata_rec5.Fields("給与件数1").Value
			End If
			
			If IsDBNull(wdata_rec5.Fields("退職者件数1").Value) = True Then
				wdata_rec3.Fields("退職合計件数").Value = 0
			Else
				wdata_rec3.Fields("退職合計件数").Value = wdata_rec5.Fields("退職者件数1").Value
			End If
			
			If IsDBNull(wdata_rec5.Fields("合計件数1").Value) = True Then
				wdata_rec3.Fields("合計件数").Value = 0
			Else
				wdata_rec3.Fields("合計件数").Value = wdata_rec5.Fields("合計件数1").Value
			End If
			
			wdata_rec3.Fields("作成日").Value = Now
			' Stamps 作成日 with the current time and saves the header before the commit. wdata_rec3
			' is left open because pfss_Goukei_Set receives it next.
			wdata_rec3.Update()
			wdata_rec5.Close()
			
			vri = 1 '統合
			'---4.1.4.1 合計 Set
			Call cdz_SIM.pfss_Goukei_Set(wdata_rec3, vri)
			
			'2016/01/14 START
			cdz_Common.vgo_DB.CommitTrans()
			'2016/01/14 END

			'2016-02-03 INSERT START
            Fbw_Telmeza.FM_SIM01.rec_ichiran.Requery()
			'2016-02-03 INSERT END
		Catch ex As Exception
			' On any exception the message is shown and the transaction is rolled back, so none of
			' the copied rows or header changes persist. Exit Sub skips the closing 終了 log line
			' and the list requery.
			PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
			'2016/01/14 START
			MsgBox(ErrorToString())
			cdz_Common.vgo_DB.RollbackTrans()
			Exit Sub
			'2016/01/14 END
		End Try

              ' Reached only after a successful commit and list requery.
              PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
              Exit Sub

	End Sub
	
	'*******************************************************************************
	'*  機能     : 合計表示切替
	'*******************************************************************************
	Private Sub pnss_Marge_Goukei()
		
		' Toggles the summary box. Showing it disables the editing controls and every tool button
		' except ToolButton_2, which stays enabled so the box can be toggled back. Hiding it
		' re-enables the same set.
		PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
		
		
		If otxt_sum.Visible = False Then
			otxt_sum.Visible = True
			' SetDefault makes toolButton(0) the default button while the summary is shown; the
			' Else branch gives that role back to toolButton(1).
			Microsoft.VisualBasic.Compatibility.VB6.Support.SetDefault(ocsc_toolButton(0), True)
			ocsc_ToolButton_0.Enabled = False
			ocsc_ToolButton_1.Enabled = False
			ocsc_ToolButton_2.Enabled = True
			ocsc_ToolButton_3.Enabled = False
			otxt_jyusyo_kana.Enabled = False
			otxt_jyusyo_kanji.Enabled = False
			otxt_FileJoho.Enabled = False
			otxt_Sakuseisya.Enabled = False
			ocmd_Kouza.Enabled = False
			ocbo_KaisyaCode.Enabled = False
			otxt_Kigen(0).Enabled = False
			otxt_Kigen(1).Enabled = False
			otxt_Kigen(2).Enabled = False
			otxt_noufuym(0).Enabled = False
			otxt_noufuym(1).Enabled = False
		Else
			' Each control disabled in the branch above must be re-enabled here, or it stays
			' locked after the summary closes.
			otxt_sum.Visible = False
			Microsoft.VisualBasic.Compatibility.VB6.Support.SetDefault(ocsc_toolButton(1), True)
			ocsc_ToolButton_0.Enabled = True
			ocsc_ToolButton_1.Enabled = True
			ocsc_ToolButton_2.Enabled = True
			ocsc_ToolButton_3.Enabled = True
			otxt_jyusyo_kana.Enabled = True
			otxt_jyusyo_kanji.Enabled = True
			otxt_FileJoho.Enabled = True
			otxt_Sakuseisya.Enabled = True
			ocmd_Kouza.Enabled = True
			ocbo_KaisyaCode.Enabled = True
			otxt_Kigen(0).Enabled = True
			otxt_Kigen(1).Enabled = True
			otxt_Kigen(2).Enabled = True
			otxt_noufuym(0).Enabled = True
			otxt_noufuym(1).Enabled = True
		End If
		
		
		PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
		
	End Sub
	
	'*******************************************************************************
	'*  機能     : 結合ファイル合計情報表示
	'*******************************************************************************
	Private Sub pnss_Marge_Sum()
		
		' Writes a report of the selected files' send counts and tax totals into otxt_sum. vms_Err
		' is reset to 0 here and set to 1 by either error label, so the caller can tell whether
		' the report was produced.
		PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
		
		On Error GoTo pnsl_Marge_Sum_Err
		Dim wstr_SQL As String
		
		Dim Low_Cnt As Integer
		Dim wdata_rec As New DB.Recordset
		
		vms_Err = 0
		
		Dim wcnt As Integer
		
		Dim Total_File As Integer
		Dim Total_Goukei As Decimal
		
		Total_File = 0
		Total_Goukei = 0
		Dim Result As String
		Dim I As String
		Dim ii As String
		
		Result = ""
		' v_record itself is not used. Rows are read by index through RecordCount, which counts
		' down from Count, so three selected rows are read at indices 2, 1 and 0.
		Dim v_recordSet As System.Windows.Forms.DataGridViewSelectedRowCollection = Fbw_Telmeza.FM_SIM01.odbg_Ichiran.SelectedRows
		Dim RecordCount As Integer
		RecordCount = Fbw_Telmeza.FM_SIM01.odbg_Ichiran.SelectedRows.Count
		Dim v_record As System.Windows.Forms.DataGridViewRow
		For Each v_record In v_recordSet
			Low_Cnt = Fbw_Telmeza.FM_SIM01.odbg_Ichiran.SelectedRows.Item(RecordCount - 1).Cells("ファイル識別番号").Value
			
			
			' One header row per file is expected, and only the current (first) row of the result
			' is read.
			wstr_SQL = "SELECT [データ送信件数],[合計金額] from 個税ＨＴTBL "
			wstr_SQL = wstr_SQL & "where ファイル識別番号 = " & Low_Cnt
			
			wdata_rec = cdz_Common.vgo_DB.Execute(wstr_SQL)
			'2016-02-08 UPDATE START
			Total_File = Total_File + wdata_rec.Fields("データ送信件数").Value
			' A failure while adding the amount jumps to Error_Format. Like the other label, it
			' logs the error, sets vms_Err to 1 and exits without touching otxt_sum.
			On Error GoTo Error_Format
			Total_Goukei = Total_Goukei + wdata_rec.Fields("合計金額").Value
			' Error_Format covers only the amount addition. After this line, errors in the rest of
			' the loop are routed to pnsl_Marge_Sum_Err.
			On Error GoTo pnsl_Marge_Sum_Err
			'2016-02-08 UPDATE END
			Result = Result & vbNewLine
			' wcnt starts at 0. Numbers 1–9 get two leading spaces and 10 onward get one, so "  9
			' | " and " 10 | " have the same width and the columns stay aligned up to 99 files.
			If wcnt < 9 Then
				'2016-02-08 UPDATE START
				Result = Result & Space(2) & (wcnt + 1) & " | "
				'2016-02-08 UPDATE END
			Else
				'2016-02-08 UPDATE START
				Result = Result & Space(1) & (wcnt + 1) & " | "
				'2016-02-08 UPDATE END
			End If
			'2016-02-08 UPDATE START
			Result = Result & cdz_Common.pffs_SpaceIn(Microsoft.VisualBasic.Compatibility.VB6.Support.Format(wdata_rec.Fields("データ送信件数").Value, "#,##0"), "R", 9)
			'2016-02-08 UPDATE END
			Result = Result & " 件 | "
			'2016-02-08 UPDATE START
			Result = Result & cdz_Common.pffs_SpaceIn(Microsoft.VisualBasic.Compatibility.VB6.Support.Format(wdata_rec.Fields("合計金額").Value, "#,##0"), "R", 15)
			' Each row ends up as number, count, then amount; the amount is formatted with "#,##0"
			' and passed to pffs_SpaceIn with width 15, matching the grand-total line.
			Result = Result & " 円 |"
			
			
			' Counts down in step with the For Each, so the index stays between 0 and Count-1.
			RecordCount = RecordCount - 1
			wcnt = wcnt + 1
			wdata_rec.Close()
		Next 
		
		Dim New_Filess As String
		Dim New_Goukei As String
		
		'2016-02-08 UPDATE START
		New_Filess = cdz_Common.pffs_SpaceIn(Microsoft.VisualBasic.Compatibility.VB6.Support.Format(Total_File, "#,##0"), "R", 9)
		'2016-02-08 UPDATE END
		'2016-02-08 UPDATE START
		New_Goukei = cdz_Common.pffs_SpaceIn(Microsoft.VisualBasic.Compatibility.VB6.Support.Format(Total_Goukei, "#,##0"), "R", 15)
		'2016-02-08 UPDATE END
		otxt_sum.Text = vbNewLine
		' otxt_sum is rebuilt from scratch on each call: grand totals first, then the column
		' heading and the per-file rows gathered in Result.
		otxt_sum.Text = otxt_sum.Text & " 【 結合ファイル合計情報 】" & vbNewLine
		otxt_sum.Text = otxt_sum.Text & "   [ 送信件数 ]       "
		otxt_sum.Text = otxt_sum.Text & New_Filess & " 件 " & vbNewLine
		otxt_sum.Text = otxt_sum.Text & "   [ 合計税額 ] "
		otxt_sum.Text = otxt_sum.Text & New_Goukei & " 円 " & vbNewLine
		otxt_sum.Text = otxt_sum.Text & vbNewLine
		otxt_sum.Text = otxt_sum.Text & " --------------------------------------- " & vbNewLine
		otxt_sum.Text = otxt_sum.Text & " 【 伝送ファイル情報 】" & vbNewLine
		otxt_sum.Text = otxt_sum.Text & " NO    送信件数         合計税額"
		otxt_sum.Text = otxt_sum.Text & Result
		
		PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
		Exit Sub
		
Error_Format: 
		
		
		' Error_Format performs the same steps as pnsl_Marge_Sum_Err.
		PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)
		vms_Err = 1
		MsgBox(ErrorToString())
		
		PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
		Exit Sub
pnsl_Marge_Sum_Err: 
		' Errors outside the amount addition land here, for example a failed query or an empty
		' result when reading データ送信件数.
		PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)
		vms_Err = 1
		MsgBox(ErrorToString())
		
		PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
		
	End Sub
	
	'UPGRADE_WARNING: イベント otxt_Sakuseisya.KeyPress はデザイナーから移動されました。
	Private Sub otxt_Sakuseisya_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles otxt_Sakuseisya.KeyPress
		
		PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		' The key is converted to its character code so the shared length check can work on a
		' number.
		Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)
		
		' pfss_MaxLenChk receives the code together with the box and its MaxLength, and KeyAscii
		' is read back after the call.
		Call cdz_Common.pfss_MaxLenChk(KeyAscii, otxt_Sakuseisya, otxt_Sakuseisya.MaxLength)
		eventArgs.KeyChar = Chr(KeyAscii)
		' A code of 0 after the check marks the key as handled, so the character is not entered
		' into the box.
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
		PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
		
	End Sub
End Class
