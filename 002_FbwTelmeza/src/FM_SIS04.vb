' Shows the details of one file's header record. On load it reads the header row whose file
' identification number matches vgs_Fileno_S, joined with three code tables that supply the
' status, type and deposit-type text, and copies its fields into the form's labels. Closing is
' coordinated through vms_UnloadFlg. The toolbar button sets the flag and closes the recordset
' itself before calling Close. A user close without the flag runs pfss_UnloadMSG and is cancelled.
' The FormClosing handler closes the recordset only when neither of these has happened.
Imports FTRLibrary.PCBank.FBWCommon.DB
Imports Microsoft.VisualBasic.Compatibility
Imports PCBank.FBWCommon
Imports VB = Microsoft.VisualBasic

Partial Friend Class FM_SIS04
	Inherits PCBank.FBWCommon.BaseForm
	'------------------------------------------------------------------------------ 
	' プロジェクト名 : 画面制御
	' クラス名       : FM_SIS04
	' 処理概要       : 納付ファイル詳細画面
	'==============================================================================
	Private vms_i As Integer
	''' <summary>
	''' Holds the single header row; Load replaces this instance with the result of vgo_DB.Execute,
	''' and every label is filled from it.
	''' </summary>
	Private vmo_RS_Head As New FTRLibrary.PCBank.FBWCommon.DB.Recordset 'ADOのRecordSet部品
	Private vmo_Qd_Head As New FTRLibrary.PCBank.FBWCommon.DB.Command 'ADOのCommand部品
	Private vmo_save_index As Integer
	''' <summary>
	''' True only while a close started by the toolbar button is in progress; it stops FormClosing
	''' from prompting and from closing the recordset a second time.
	''' </summary>
	Private vms_UnloadFlg As Boolean = False 'フォームを閉じる設定
	
	Private Sub FM_SIS04_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		TraceLog.InfoLog(vgs_UserID,"開始")
		Dim vol_SQLStr As String
		pfss_Centering(Me) 'フォーム中央位置
		' DISTINCTROW is Access/Jet SQL. Because all three joins are inner joins, a header whose
		' status, type or deposit-type code is missing from its code table returns no row.
		vol_SQLStr = "SELECT DISTINCTROW "
		vol_SQLStr = vol_SQLStr + "個税ＨＴTBL.ファイル識別番号, "
		vol_SQLStr = vol_SQLStr + "個税ＨＴTBL.種別名, "
		vol_SQLStr = vol_SQLStr + "個税ＨＴTBL.ファイル内容, "
		vol_SQLStr = vol_SQLStr + "個税ＨＴTBL.作成者, "
		vol_SQLStr = vol_SQLStr + "個税ＨＴTBL.作成日, "
		vol_SQLStr = vol_SQLStr + "個税ＨＴTBL.銀行センター確認コード, "
        vol_SQLStr = vol_SQLStr + "個税ＨＴTBL.処理状態, "
		vol_SQLStr = vol_SQLStr + "個税ＨＴTBL.データ区分１, "
		vol_SQLStr = vol_SQLStr + "個税ＨＴTBL.種別コード, "
		vol_SQLStr = vol_SQLStr + "個税ＨＴTBL.ＣＤ区分, "
		vol_SQLStr = vol_SQLStr + "個税ＨＴTBL.委託者コード, "
		vol_SQLStr = vol_SQLStr + "個税ＨＴTBL.取引支店コード, "
		vol_SQLStr = vol_SQLStr + "個税ＨＴTBL.納期限, "
		vol_SQLStr = vol_SQLStr + "個税ＨＴTBL.納付月分, "
		vol_SQLStr = vol_SQLStr + "個税ＨＴTBL.委託者名漢字, "
		vol_SQLStr = vol_SQLStr + "個税ＨＴTBL.委託者名カナ, "
		vol_SQLStr = vol_SQLStr + "個税ＨＴTBL.住所漢字, "
		vol_SQLStr = vol_SQLStr + "個税ＨＴTBL.住所カナ, "
		vol_SQLStr = vol_SQLStr + "個税ＨＴTBL.データ区分８, "
		vol_SQLStr = vol_SQLStr + "個税ＨＴTBL.給与合計件数, "
		vol_SQLStr = vol_SQLStr + "個税ＨＴTBL.給与合計金額, "
		vol_SQLStr = vol_SQLStr + "個税ＨＴTBL.退職合計件数, "
		vol_SQLStr = vol_SQLStr + "個税ＨＴTBL.退職合計金額, "
		vol_SQLStr = vol_SQLStr + "個税ＨＴTBL.合計件数, "
		vol_SQLStr = vol_SQLStr + "個税ＨＴTBL.データ送信件数, "
		vol_SQLStr = vol_SQLStr + "個税ＨＴTBL.データ合計件数, "
		vol_SQLStr = vol_SQLStr + "個税ＨＴTBL.合計金額, "
		vol_SQLStr = vol_SQLStr + "個税ＨＴTBL.銀行コード, "
		vol_SQLStr = vol_SQLStr + "個税ＨＴTBL.銀行名漢字, "
		vol_SQLStr = vol_SQLStr + "個税ＨＴTBL.銀行名カナ, "
		vol_SQLStr = vol_SQLStr + "個税ＨＴTBL.支店コード, "
		vol_SQLStr = vol_SQLStr + "個税ＨＴTBL.支店名漢字, "
		vol_SQLStr = vol_SQLStr + "個税ＨＴTBL.支店名カナ, "
		vol_SQLStr = vol_SQLStr + "個税ＨＴTBL.預金種目, "
		vol_SQLStr = vol_SQLStr + "個税ＨＴTBL.口座番号, "
		vol_SQLStr = vol_SQLStr + "個税ＨＴTBL.ソート順, "
		vol_SQLStr = vol_SQLStr + "CS処理状態.内容, "
		vol_SQLStr = vol_SQLStr + "CS種別.内容, "
		vol_SQLStr = vol_SQLStr + "CS預金種目.内容, "
		vol_SQLStr = vol_SQLStr + "個税ＨＴTBL.当方センター確認コード "
		vol_SQLStr = vol_SQLStr + "FROM ((個税ＨＴTBL INNER JOIN CS処理状態 "
		vol_SQLStr = vol_SQLStr + "ON 個税ＨＴTBL.処理状態 = CS処理状態.コード) "
		vol_SQLStr = vol_SQLStr + "INNER JOIN CS種別 ON "
        vol_SQLStr = vol_SQLStr + "個税ＨＴTBL.種別コード = CS種別.コード) "
		vol_SQLStr = vol_SQLStr + "INNER JOIN CS預金種目 ON "
		vol_SQLStr = vol_SQLStr + "個税ＨＴTBL.預金種目 = CS預金種目.コード "
		vol_SQLStr = vol_SQLStr + "WHERE (((個税ＨＴTBL.ファイル識別番号)="
		' Val turns the file number text into a number before it is inserted as a numeric literal,
		' so "0012" becomes 12 and non-numeric text becomes 0.
		vol_SQLStr = vol_SQLStr & CStr(Val(vgs_Fileno_S))
		vol_SQLStr = vol_SQLStr + "));"
		vmo_RS_Head = vgo_DB.Execute(vol_SQLStr)
		'合計レコード作成
		Call pfss_Goukei_Set(vmo_RS_Head, 1)
		' The three joined code tables each have a 内容 column, so the table-qualified name selects
		' the status text.
		olbl_Syori.Text = vmo_RS_Head.Fields("CS処理状態.内容").Value
        ' Concatenating "" turns a Null field into an empty string before it is assigned to Text.
        olbl_Jyusyo_Kana.Text = vmo_RS_Head.Fields("住所カナ").Value & ""
        olbl_Jyusyo_Kanji.Text = vmo_RS_Head.Fields("住所漢字").Value & ""
		' Format "m" gives the month without a leading zero, so a March creation date shows 3.
		olbl_MM.Text = Val(VB6.Format(vmo_RS_Head.Fields("作成日").Value,"m"))
		olbl_DD.Text = Val(VB6.Format(vmo_RS_Head.Fields("作成日").Value,"d"))
        olbl_File_Naiyo.Text = vmo_RS_Head.Fields("ファイル内容").Value & ""
		olbl_Sakuseisya.Text = vmo_RS_Head.Fields("作成者").Value & ""
		olbl_BankNm_Kanji.Text = vmo_RS_Head.Fields("銀行名漢字").Value & ""
        ' Falls back to the kana bank name when the kanji name is empty; the branch name below
        ' uses the same rule.
        If olbl_BankNm_Kanji.Text = "" Then
            olbl_BankNm_Kanji.Text = vmo_RS_Head.Fields("銀行名カナ").Value & ""
        End If
		olbl_BankCd.Text = vmo_RS_Head.Fields("銀行コード").Value & ""
		olbl_Kamoku.Text = vmo_RS_Head.Fields("CS預金種目.内容").Value
        olbl_SitenNm_Kanji.Text = vmo_RS_Head.Fields("支店名漢字").Value & ""
        If olbl_SitenNm_Kanji.Text = "" Then
            olbl_SitenNm_Kanji.Text = vmo_RS_Head.Fields("支店名カナ").Value & ""
        End If
		olbl_SitenCd.Text = vmo_RS_Head.Fields("支店コード").Value & ""
		' Val drops leading zeros, so account number "0001234" is shown as 1234.
		olbl_KouzaNo.Text = Val(vmo_RS_Head.Fields("口座番号").Value)
		olbl_Itakusya_Kana.Text = vmo_RS_Head.Fields("委託者名カナ").Value & ""
		olbl_Itakusya_Kanji.Text = vmo_RS_Head.Fields("委託者名漢字").Value & ""
		olbl_KaisyaCd.Text = vmo_RS_Head.Fields("委託者コード").Value & ""
		' The due date is read as six characters split into three two-character pairs. Val strips
		' any leading zero and "@@" right-aligns the result in two places, so "050731" becomes "
		' 5/ 7/31".
		olbl_Noufu_Kigen.Text = VB6.Format(Val(Mid(vmo_RS_Head.Fields("納期限").Value, 1, 2)), "@@") & "/" & VB6.Format(Val(Mid(vmo_RS_Head.Fields("納期限").Value, 3, 2)), "@@") & "/" & VB6.Format(Val(Mid(vmo_RS_Head.Fields("納期限").Value, 5, 2)), "@@")
        ' Same treatment with two pairs from four characters: "0412" becomes " 4/12".
        olbl_Noufu_Nendo.Text = VB6.Format(Val(Mid(vmo_RS_Head.Fields("納付月分").Value, 1, 2)), "@@") & "/" & VB6.Format(Val(Mid(vmo_RS_Head.Fields("納付月分").Value, 3, 2)), "@@")
		' "#,##0" adds thousands separators and shows zero as "0", for example 1234567 becomes
		' "1,234,567".
		olbl_Ken1.Text = VB6.Format(vmo_RS_Head.Fields("給与合計件数").Value, "#,##0")
		olbl_Kin1.Text = VB6.Format(vmo_RS_Head.Fields("給与合計金額").Value, "#,##0")
		olbl_Ken2.Text = VB6.Format(vmo_RS_Head.Fields("退職合計件数").Value, "#,##0")
		olbl_Kin2.Text = VB6.Format(vmo_RS_Head.Fields("退職合計金額").Value, "#,##0")
		olbl_Ken3.Text = VB6.Format(vmo_RS_Head.Fields("合計件数").Value, "#,##0")
		olbl_Kin3.Text = VB6.Format(vmo_RS_Head.Fields("合計金額").Value, "#,##0")
		olbl_Ken5.Text = VB6.Format(vmo_RS_Head.Fields("データ送信件数").Value, "#,##0")
		TraceLog.InfoLog(vgs_UserID,"終了")
	End Sub
	
	Private Sub FM_SIS04_FormClosing(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		TraceLog.InfoLog(vgs_UserID,"開始")
		' Works on a local copy of Cancel and writes it back to eventArgs after both Select
		' blocks.
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
		Select Case UnloadMode
			Case System.Windows.Forms.CloseReason.UserClosing
				If Not vms_UnloadFlg Then
					pfss_UnloadMSG() 'フォームを閉じる処理
					Cancel = True
				End If
		End Select
		' pfss_UnloadForm runs for every UserClosing close, including one that the block above has
		' just cancelled.
		Select Case UnloadMode
			Case System.Windows.Forms.CloseReason.UserClosing
				pfss_UnloadForm()
		End Select
		eventArgs.Cancel = Cancel
		' The button path has already closed the recordset, so it is closed here only when the
		' close goes ahead and the flag is not set.
		If Not Cancel AndAlso Not vms_UnloadFlg Then
			vmo_RS_Head.Close()
		End If
		' Clears the flag so that the next close attempt is judged afresh.
		vms_UnloadFlg = False
		TraceLog.InfoLog(vgs_UserID,"終了")
	End Sub
	
	Private Sub ocsc_toolButton_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_toolButton_0.Click
		TraceLog.InfoLog(vgs_UserID,"開始")
		ocsc_ToolButton_Click(0)
		TraceLog.InfoLog(vgs_UserID,"終了")
	End Sub
	
	'------------------------------------------------------------------------------ 
	'機能 :ツールバーイベント
	'------------------------------------------------------------------------------ 
	'在り方　：
	'   ■引き数  vms_Index As Integer : [IN] ボタンインデックス
	'==============================================================================
	Private Sub ocsc_ToolButton_Click(ByRef vms_Index As Integer)
		TraceLog.DebugLog(vgs_UserID, "開始")
		' Sets the flag before Me.Close so that FormClosing neither prompts nor closes the
		' recordset again.
		vmo_save_index = 99
		vms_UnloadFlg = True
		Select Case vms_Index
			Case 0
				' The recordset is closed here for a close through this button; any other close
				' that goes ahead closes it in the FormClosing handler.
				vmo_RS_Head.Close()
				Me.Close()
		End Select
		TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub
	
	Private Sub ossc_toolButton_Click(ByRef vms_Index As Integer)
		TraceLog.DebugLog(vgs_UserID, "開始")
		Select Case vms_Index
			Case 0
				Me.Hide()
			Case 1
				MsgBox("ヘルプ")
		End Select
		TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub
End Class
