' Event handlers for a form that edits the header row selected by vgs_FileNO, joined to three code
' tables, plus the company code tied to the chosen account. Load either clears the screen when
' vgs_jyotai_10 is 1, or copies the header row into vgu_Com_K, the labels and the text boxes, and
' fills the company-code combo through pnss_KaisyaCdLoad. The account button opens FMZ_0003
' modally and, when vgs_Kouza_Flg comes back as 1, redraws the account labels and reloads the
' combo. Every tool button goes through ocsc_ToolButton_Click, which remaps indexes when
' vgs_jyotai_10 is 3. vgs_Kousin_flg records whether the screen still matches stored data and
' decides whether closing asks to save; vgs_Kouza_Flg carries state between this form, the dialog
' and VisibleChanged.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class FM_SIS01
	Inherits PCBank.FBWCommon.BaseForm
	
	''' <summary>
	''' Appends one combo item per company code joined to the account that matches bank, branch,
	''' subject code and the last seven characters of the account number. It never clears the combo,
	''' so callers clear it first or rows pile up.
	''' </summary>
	Private Sub pnss_KaisyaCdLoad(ByVal vrs_BankCD As String, ByVal vrs_BranchCD As String, ByVal vrs_Kamoku As Integer, ByVal vrs_KouzaNo As String)
		
		PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
		
		Dim vbo_DB As New FTRLibrary.PCBank.FBWCommon.DB.Database
		Dim vbo_DBCommand As New FTRLibrary.PCBank.FBWCommon.DB.Command
		Dim vbo_RS As New FTRLibrary.PCBank.FBWCommon.DB.Recordset
		Dim vls_sql As String
		
		vls_sql = "SELECT DISTINCTROW "
		vls_sql = vls_sql & "口座名義TBL.口座登録番号, "
		vls_sql = vls_sql & "口座名義TBL.銀行コード, "
		vls_sql = vls_sql & "口座名義TBL.銀行名漢字, "
		vls_sql = vls_sql & "口座名義TBL.銀行名カナ, "
		vls_sql = vls_sql & "口座名義TBL.支店コード, "
		vls_sql = vls_sql & "口座名義TBL.支店名漢字, "
		vls_sql = vls_sql & "口座名義TBL.支店名カナ, "
		vls_sql = vls_sql & "口座名義TBL.科目コード, "
		' Only the last seven characters of the stored number are compared. A stored "0001234567"
		' gives "1234567", so vrs_KouzaNo must be exactly that seven-character string to match.
		vls_sql = vls_sql & "Right([口座番号],7) AS 口座番号１, "
		vls_sql = vls_sql & "口座名義TBL.口座名漢字, "
		vls_sql = vls_sql & "口座名義TBL.口座名カナ, "
		vls_sql = vls_sql & "口座名義TBL.銀行センター確認コード, "
		vls_sql = vls_sql & "会社コードTBL.会社コード, "
		vls_sql = vls_sql & "会社コードTBL.メモ情報 "
		vls_sql = vls_sql & "FROM 口座名義TBL "
		vls_sql = vls_sql & "INNER JOIN 会社コードTBL ON "
		vls_sql = vls_sql & "口座名義TBL.口座登録番号 = 会社コードTBL.口座登録番号 "
		vls_sql = vls_sql & "WHERE (((口座名義TBL.銀行コード)='" & Replace(vrs_BankCD, "'", "''") & "') "
		vls_sql = vls_sql & "AND ((口座名義TBL.支店コード)='" & Replace(vrs_BranchCD, "'", "''") & "') "
		vls_sql = vls_sql & "AND ((口座名義TBL.科目コード)=" & vrs_Kamoku & ") "
		vls_sql = vls_sql & "AND ((Right([口座番号],7))='" & Replace(vrs_KouzaNo, "'", "''") & "'));"
		
		vbo_RS = vgo_DB.Execute(vls_sql)
		' Puts the first row's company code into the combo text before the loop. When no row
		' matches, the text stays as it was.
		If Not vbo_RS.EOF Then
			ocbo_KaisyaCode.Text = vbo_RS.Fields("会社コード").Value
		End If
		Do Until vbo_RS.EOF
			With ocbo_KaisyaCode
				' The display text is the company code and the item data is 口座登録番号.
				' ocbo_KaisyaCode_SelectedIndexChanged reads that item data back through
				' GetItemData.
				.Items.Add(New VB6.ListBoxItem(vbo_RS.Fields("会社コード").Value, vbo_RS.Fields("口座登録番号").Value))
			End With
			vbo_RS.MoveNext()
		Loop 
		vbo_RS.Close()
		PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
		
	End Sub
	
	'UPGRADE_WARNING: イベント FM_SIS01.VisibleChanged は、フォームの表示または非表示時に発生します。 を参照してください。
	Private Sub FM_SIS01_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
		
		PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		
        ' VisibleChanged also fires when the form is hidden, so the hidden case returns at once.
        If Not Visible Then
            PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        ' Any value other than 2 is reset to 0 here. Only 2, which the close paths of tool button
        ' 1 set, survives and moves focus to the kana address box.
        If cdz_SIM.vgs_Kouza_Flg <> 2 Then
            cdz_SIM.vgs_Kouza_Flg = 0
            PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub

        End If

        otxt_jyusyo_kana.Focus()
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
		
	End Sub
	
	'ページロード
	'UPGRADE_WARNING: イベント FM_SIS01.Load は、フォームが最初に表示される前に発生します。 を参照してください。
	Private Sub FM_SIS01_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		
		' The control arrays are filled from the individual controls. This must happen before any
		' indexed access such as otxt_Kigen(vms_i) below or in ocsc_ToolButton_Click.
		ocsc_toolButton(0) = ocsc_ToolButton_0
		ocsc_toolButton(1) = ocsc_ToolButton_1
		ocsc_toolButton(2) = ocsc_ToolButton_2
		ocsc_toolButton(3) = ocsc_ToolButton_3
		
		ocsc_ToolButtonM(0) = ocsc_ToolButtonM_0
		ocsc_ToolButtonM(1) = ocsc_ToolButtonM_1
		ocsc_ToolButtonM(2) = ocsc_ToolButtonM_2
		
		olbl_MargeTitle(0) = olbl_MargeTitle_0
		olbl_MargeTitle(1) = olbl_MargeTitle_1
		
		otxt_Kigen(0) = otxt_Kigen_0
		otxt_Kigen(1) = otxt_Kigen_1
		otxt_Kigen(2) = otxt_Kigen_2
		
		otxt_noufuym(0) = otxt_noufuym_0
		otxt_noufuym(1) = otxt_noufuym_1
		
		Dim vls_Sql As String
		Dim vls_KaisyaCode As String
		
		pfss_Centering(Me)
		
		' Mode 1 opens the table by name, shows today's month and day without leading zeros (March
		' gives "3"), clears the items and skips loading any header row.
		If vgs_jyotai_10 = 1 Then
			vmo_RS_Head = vgo_DB.Execute("個税ＨＴTBL")
			olbl_MM.Text = VB6.Format(Today, "m")
			olbl_DD.Text = VB6.Format(Today, "d")
			
			'項目のクリア
			pnfs_SIS11_Gamen_Clear()
			PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
			Exit Sub
			
		End If
		'個税HTため全取得
        vls_Sql = "SELECT DISTINCTROW "
        vls_Sql = vls_Sql & "個税ＨＴTBL.ファイル識別番号, "
        vls_Sql = vls_Sql & "個税ＨＴTBL.種別名, "
        vls_Sql = vls_Sql & "個税ＨＴTBL.ファイル内容, "
        vls_Sql = vls_Sql & "個税ＨＴTBL.作成者, "
        vls_Sql = vls_Sql & "個税ＨＴTBL.作成日, "
        vls_Sql = vls_Sql & "個税ＨＴTBL.銀行センター確認コード, "
        vls_Sql = vls_Sql & "個税ＨＴTBL.処理状態, "
        vls_Sql = vls_Sql & "個税ＨＴTBL.データ区分１, "
        vls_Sql = vls_Sql & "個税ＨＴTBL.種別コード, "
        vls_Sql = vls_Sql & "個税ＨＴTBL.ＣＤ区分, "
        vls_Sql = vls_Sql & "個税ＨＴTBL.委託者コード, "
        vls_Sql = vls_Sql & "個税ＨＴTBL.取引支店コード, "
        vls_Sql = vls_Sql & "個税ＨＴTBL.納期限, "
        vls_Sql = vls_Sql & "個税ＨＴTBL.納付月分, "
        vls_Sql = vls_Sql & "個税ＨＴTBL.委託者名漢字, "
        vls_Sql = vls_Sql & "個税ＨＴTBL.委託者名カナ, "
        vls_Sql = vls_Sql & "個税ＨＴTBL.住所漢字, "
        vls_Sql = vls_Sql & "個税ＨＴTBL.住所カナ, "
        vls_Sql = vls_Sql & "個税ＨＴTBL.データ区分８, "
        vls_Sql = vls_Sql & "個税ＨＴTBL.給与合計件数, "
        vls_Sql = vls_Sql & "個税ＨＴTBL.給与合計金額, "
        vls_Sql = vls_Sql & "個税ＨＴTBL.退職合計件数, "
        vls_Sql = vls_Sql & "個税ＨＴTBL.退職合計金額, "
        vls_Sql = vls_Sql & "個税ＨＴTBL.合計件数, "
        vls_Sql = vls_Sql & "個税ＨＴTBL.データ送信件数, "
        vls_Sql = vls_Sql & "個税ＨＴTBL.データ合計件数, "
        vls_Sql = vls_Sql & "個税ＨＴTBL.合計金額, "
        vls_Sql = vls_Sql & "個税ＨＴTBL.銀行コード, "
        vls_Sql = vls_Sql & "個税ＨＴTBL.銀行名漢字, "
        vls_Sql = vls_Sql & "個税ＨＴTBL.銀行名カナ, "
        vls_Sql = vls_Sql & "個税ＨＴTBL.支店コード, "
        vls_Sql = vls_Sql & "個税ＨＴTBL.支店名漢字, "
        vls_Sql = vls_Sql & "個税ＨＴTBL.支店名カナ, "
        vls_Sql = vls_Sql & "個税ＨＴTBL.預金種目, "
        vls_Sql = vls_Sql & "個税ＨＴTBL.口座番号, "
        vls_Sql = vls_Sql & "個税ＨＴTBL.ソート順, "
        vls_Sql = vls_Sql & "CS処理状態.内容, "
        vls_Sql = vls_Sql & "CS種別.内容, "
        vls_Sql = vls_Sql & "CS預金種目.内容, "
        vls_Sql = vls_Sql & "個税ＨＴTBL.当方センター確認コード "
        vls_Sql = vls_Sql & "FROM ((個税ＨＴTBL INNER JOIN CS処理状態 "
        vls_Sql = vls_Sql & "ON 個税ＨＴTBL.処理状態 = CS処理状態.コード) "
        vls_Sql = vls_Sql & "INNER JOIN CS種別 ON "
        vls_Sql = vls_Sql & "個税ＨＴTBL.種別コード = CS種別.コード) "
        vls_Sql = vls_Sql & "INNER JOIN CS預金種目 ON "
        vls_Sql = vls_Sql & "個税ＨＴTBL.預金種目 = CS預金種目.コード "
        ' vgs_FileNO goes in unquoted, so it must be a numeric literal.
        vls_Sql = vls_Sql & "WHERE (((個税ＨＴTBL.ファイル識別番号)=" & vgs_FileNO & "));"

        ' All later reads use the recordset's current, first row, and no EOF check guards them.
        vmo_RS_Head = vgo_DB.Execute(vls_Sql)
		
		' In mode 3, Enter triggers tool button 0.
		If vgs_jyotai_10 = 3 Then
			VB6.SetDefault(ocsc_toolButton(0), True)
		End If
		
		'口座情報
		vgs_Kouza_Flg = 0
		
		With ocbo_KaisyaCode
			.Items.Clear()
		End With
		
		' The header's account number becomes the seven-character key of pnss_KaisyaCdLoad, so it
		' matches only when it equals the last seven characters of the stored one.
		vls_KaisyaCode = vmo_RS_Head.Fields("口座番号").Value
		
		'コンボセット
		pnss_KaisyaCdLoad(vmo_RS_Head.Fields("銀行コード").Value, vmo_RS_Head.Fields("支店コード").Value, vmo_RS_Head.Fields("預金種目").Value, vls_KaisyaCode)
		
		'会社コード
		ocbo_KaisyaCode.Text = vmo_RS_Head.Fields("委託者コード").Value
		
		Call pnss_MemoSetInit()
		
		' Appending "" turns a Null field value into an empty string before it is stored in
		' vgu_Com_K.
		vgu_Com_K.vgs_BankCd = vmo_RS_Head.Fields("銀行コード").Value & ""
		vgu_Com_K.vgs_BankNmKanji = vmo_RS_Head.Fields("銀行名漢字").Value & ""
		vgu_Com_K.vgs_BankNmKana = vmo_RS_Head.Fields("銀行名カナ").Value & ""
		vgu_Com_K.vgs_SitenCd = vmo_RS_Head.Fields("支店コード").Value & ""
		vgu_Com_K.vgs_SitenNmKanji = vmo_RS_Head.Fields("支店名漢字").Value & ""
		vgu_Com_K.vgs_SitenNmKana = vmo_RS_Head.Fields("支店名カナ").Value & ""
		vgu_Com_K.vgs_KamokuCd = vmo_RS_Head.Fields("預金種目").Value
		vgu_Com_K.vgs_KouzaNo = vmo_RS_Head.Fields("口座番号").Value & ""
		vgu_Com_K.vgs_KouzaNmKanji = vmo_RS_Head.Fields("委託者名漢字").Value & ""
		vgu_Com_K.vgs_KouzaNmKana = vmo_RS_Head.Fields("委託者名カナ").Value & ""
		vgu_Com_K.vgs_BankKakuninCd = vmo_RS_Head.Fields("銀行センター確認コード").Value & ""
		vgu_Com_K.vgs_kamokuNaiyo = vmo_RS_Head.Fields("CS預金種目.内容").Value & ""
		vgu_Com_K.vgs_TohoKakuninCd = vmo_RS_Head.Fields("当方センター確認コード").Value & ""
		
		otxt_jyusyo_kana.Text = vmo_RS_Head.Fields("住所カナ").Value & ""
		otxt_jyusyo_kanji.Text = vmo_RS_Head.Fields("住所漢字").Value & ""
		otxt_FileJoho.Text = vmo_RS_Head.Fields("ファイル内容").Value & ""
		otxt_Sakuseisya.Text = vmo_RS_Head.Fields("作成者").Value & ""
		' Val turns the formatted text into a number; a creation date in March gives "3" and then
		' 3.
		olbl_MM.Text = Val(VB6.Format(vmo_RS_Head.Fields("作成日").Value, "m"))
		olbl_DD.Text = Val(VB6.Format(vmo_RS_Head.Fields("作成日").Value, "d"))
		' The kanji name is shown when present, and the kana name when the kanji name is empty.
		' The branch and entrustor labels follow the same rule.
		If vgu_Com_K.vgs_BankNmKanji = "" Then
			olbl_Bank.Text = vgu_Com_K.vgs_BankNmKana
		Else
			olbl_Bank.Text = vgu_Com_K.vgs_BankNmKanji
		End If
		If vgu_Com_K.vgs_SitenNmKanji = "" Then
			olbl_Branch.Text = vgu_Com_K.vgs_SitenNmKana
		Else
			olbl_Branch.Text = vgu_Com_K.vgs_SitenNmKanji
		End If
		olbl_Kamoku.Text = vgu_Com_K.vgs_kamokuNaiyo & ""
		' Val drops leading zeros, so "0012345" is shown as 12345.
		olbl_Kouza_no.Text = Val(vgu_Com_K.vgs_KouzaNo)
		If vgu_Com_K.vgs_KouzaNmKanji = "" Then
			olbl_Itakusya.Text = vgu_Com_K.vgs_KouzaNmKana
		Else
			olbl_Itakusya.Text = vgu_Com_K.vgs_KouzaNmKanji & ""
		End If
		
		'納期限
		For vms_i = 0 To 2
			' Splits the stored value into two-character pieces at positions 1, 3 and 5. "050331"
			' fills the three boxes with 5, 3 and 31.
			otxt_Kigen(vms_i).Text = Val(Mid(vmo_RS_Head.Fields("納期限").Value, 1 + (vms_i * 2), 2))
		Next 
		
		'納付月分
		For vms_i = 0 To 1
			' Same split with two pieces: "0504" gives 5 and 4.
			otxt_noufuym(vms_i).Text = Val(Mid(vmo_RS_Head.Fields("納付月分").Value, 1 + (vms_i * 2), 2))
		Next 
		
		' True marks the screen as matching stored data. Selecting a company code sets it back to
		' False, and tool button 1 then asks before closing.
		vgs_Kousin_flg = True
		
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub
	
	'UPGRADE_WARNING: イベント FM_SIS01.FormClosing はフォームが閉じられるときに発生します。 を参照してください。
	Private Sub FM_SIS01_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		
		PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		
		' The Cancel value is copied and written back at the end. CloseReason.None shows
		' pfss_UnloadMSG and cancels the close, UserClosing runs pfss_UnloadForm and keeps Cancel,
		' and other reasons pass through unchanged.
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
		Select Case UnloadMode
			Case System.Windows.Forms.CloseReason.None
				pfss_UnloadMSG()
				Cancel = True
			Case System.Windows.Forms.CloseReason.UserClosing
				pfss_UnloadForm()
		End Select
		eventArgs.Cancel = Cancel
		
		PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
		
	End Sub
	
	'UPGRADE_WARNING: イベント ocbo_KaisyaCode.TextChanged はコントロールの内容が変更した後に発生します。 を参照してください。
	Private Sub ocbo_KaisyaCode_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocbo_KaisyaCode.TextChanged
		
		PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		' Any text change, whether typed or set in code, clears the memo. SelectedIndexChanged
		' fills it again when an item is chosen.
		olbl_Memo.Text = ""
		PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
		
	End Sub
	
	'UPGRADE_WARNING: イベント ocbo_KaisyaCode.SelectedIndexChanged はコントロールの選択が変わった後に発生します。 を参照してください。
	Private Sub ocbo_KaisyaCode_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocbo_KaisyaCode.SelectedIndexChanged
		
		Dim vls_KaisyaCode As String
		
		PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		' Choosing another company code marks the screen as changed, so closing prompts to save.
		vgs_Kousin_flg = False
		With ocbo_KaisyaCode
			If .SelectedIndex <> - 1 Then
				' The item data is the 口座登録番号 stored by pnss_KaisyaCdLoad. It is passed with the
				' displayed code to pnfs_MemoGet.
				vls_KaisyaCode = VB6.GetItemData(ocbo_KaisyaCode, .SelectedIndex)
				olbl_Memo.Text = pnfs_MemoGet(vls_KaisyaCode, (.Text))
			Else
				olbl_Memo.Text = ""
			End If
		End With
		PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
		
	End Sub
	
	'口座ボタン
	Private Sub ocmd_Kouza_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_Kouza.Click
		
		PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		
		' In mode 3 the sum box is hidden before the dialog opens.
		If vgs_jyotai_10 = 3 Then
			If otxt_sum.Visible = True Then
				otxt_sum.Visible = False
			End If
		End If
		FMZ_0003.ShowDialog()
		' A value of 1 after the modal dialog is taken to mean an account was chosen and that
		' vgu_Com_K holds its details.
		If vgs_Kouza_Flg = 1 Then
			
			If vgu_Com_K.vgs_BankNmKanji = "" Then
				olbl_Bank.Text = vgu_Com_K.vgs_BankNmKana
			Else
				olbl_Bank.Text = vgu_Com_K.vgs_BankNmKanji
			End If
			If vgu_Com_K.vgs_SitenNmKanji = "" Then
				olbl_Branch.Text = vgu_Com_K.vgs_SitenNmKana
			Else
				olbl_Branch.Text = vgu_Com_K.vgs_SitenNmKanji
			End If
			olbl_Kamoku.Text = vgu_Com_K.vgs_kamokuNaiyo
			olbl_Kouza_no.Text = Val(vgu_Com_K.vgs_KouzaNo)
			If vgu_Com_K.vgs_KouzaNmKanji = "" Then
				olbl_Itakusya.Text = vgu_Com_K.vgs_KouzaNmKana
			Else
				olbl_Itakusya.Text = vgu_Com_K.vgs_KouzaNmKanji
			End If
			With ocbo_KaisyaCode
				' The combo is cleared here because pnss_KaisyaCdLoad only appends.
				.Items.Clear()
			End With
			pnss_KaisyaCdLoad(vgu_Com_K.vgs_BankCd, vgu_Com_K.vgs_SitenCd, vgu_Com_K.vgs_KamokuCd, vgu_Com_K.vgs_KouzaNo)
			olbl_Memo.Text = ""
			If ocbo_KaisyaCode.Items.Count > 0 Then
				' Selecting item 0 raises SelectedIndexChanged, which loads that item's memo and
				' sets vgs_Kousin_flg to False.
				ocbo_KaisyaCode.SelectedIndex = 0
			End If
		End If
		ocbo_KaisyaCode.Focus()
		PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
		
	End Sub
	
	'データ更新
	Private Sub ocsc_toolButton_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_0.Click
		
		PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		ocsc_ToolButton_Click(0)
		PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
		
	End Sub
	
	'終了
	Private Sub ocsc_toolButton_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_1.Click
		
		PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		ocsc_ToolButton_Click(1)
		PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
		
	End Sub
	
	'商品名取消
	Private Sub ocsc_ToolButton_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ocsc_ToolButton_2.Click
		
		PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		ocsc_ToolButton_Click(2)
		PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
		
	End Sub
	
	'カレンダー
	Private Sub ocsc_toolButton_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_3.Click
		
		PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		ocsc_ToolButton_Click(3)
		PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
		
	End Sub
	
	''' <summary>
	''' Routes tool-button indexes to actions. In mode 3, index 2 becomes 4 and runs
	''' pnss_Marge_Goukei. In other modes index 2 matches no Case and does nothing.
	''' </summary>
	Private Sub ocsc_ToolButton_Click(ByRef vms_Index As Integer)
		
		PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
		
		Dim vls_Year As String
		Dim vls_Month As String
		Dim vls_Day As String
		Dim vld_Date As Date
		
		' vmo_save_index is reset to 99 on every button press.
		vmo_save_index = 99
		
		Dim intIndex As Integer
		If vgs_jyotai_10 = 3 Then
			If vms_Index = 0 Then
				intIndex = 0
			ElseIf vms_Index = 1 Then 
				intIndex = 1
			ElseIf vms_Index = 2 Then 
				intIndex = 4
			Else
				intIndex = vms_Index
			End If
		Else
			intIndex = vms_Index
		End If
		
		Select Case intIndex
			Case 0
				Call pnss_data_update()
				' After a save, FM_SIM01 is flagged through its hidden label.
				FM_SIM01.olbl_wk_flg.Text = "1"
				
			Case 1
				
				' In mode 3 the screen counts as saved, so button 1 closes without asking.
				If vgs_jyotai_10 = 3 Then
					vgs_Kousin_flg = True
				End If
				
				If vgs_Kousin_flg = True Then
					' vgs_Kouza_Flg is set to 2 before Close, so the VisibleChanged check keeps it
					' at 2.
					vgs_Kouza_Flg = 2
					Me.Close()
					FM_SIM01.olbl_wk_flg.Text = "1"
					FM_SIM01.vms_UnCancel = False
				Else
					' Yes saves and stops if vms_Err is 1, but the form stays open either way. No
					' closes and discards the changes. Cancel keeps the form open and only sets
					' vgs_Kouza_Flg to 2.
					Select Case PCBank.FBWCommon.MessageService.DispMsg(4107, "")
						Case MsgBoxResult.Yes
							Call pnss_data_update()
							If vms_Err = 1 Then
								PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
								Exit Sub
							Else
								FM_SIM01.olbl_wk_flg.Text = "1"
							End If
						Case MsgBoxResult.No
							vgs_Kouza_Flg = 2
							Me.Close()
							FM_SIM01.olbl_wk_flg.Text = "1"
							FM_SIM01.vms_UnCancel = False
						Case MsgBoxResult.Cancel
							vgs_Kouza_Flg = 2
					End Select
				End If
				
			Case 3
				' Today's year, month and day are passed as strings as the calendar's starting
				' date.
				vls_Year = Year(Today)
				vls_Month = Month(Today)
				vls_Day = DateAndTime.Day(Today)
				
				vld_Date = pffs_Calendar(vls_Year, vls_Month, vls_Day)
				' Only a ButtonResult of 1 copies the picked month and day into boxes 1 and 2; box
				' 0 is never touched.
				If PCBank.FBWCommon.FMZ_0002.Instance.ButtonResult = 1 Then
					otxt_Kigen(1).Text = VB6.Format(vld_Date, "m")
					otxt_Kigen(2).Text = VB6.Format(vld_Date, "d")
				End If
			Case 4
				Call pnss_Marge_Goukei()
		End Select
		PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
		
	End Sub
	
	''' <summary>
	''' Setting vgs_Kousin_flg to False makes tool button 1 show message 4107 before closing.
	''' </summary>
	Private Sub olbl_Bank_Change()
		
		PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
		'銀行名を変更した場合の処理
		vgs_Kousin_flg = False
		PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
		
	End Sub
	
	''' <summary>
	''' Same effect as olbl_Bank_Change: the next close through button 1 asks to save.
	''' </summary>
	Private Sub olbl_Branch_Change()
		
		PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
		'支店名を変更した場合の処理
		vgs_Kousin_flg = False
		PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
		
	End Sub
	
	''' <summary>
	''' Same effect: the next close through button 1 asks to save.
	''' </summary>
	Private Sub olbl_Itakusya_Change()
		
		PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
		'委託者名を変更した場合の処理
		vgs_Kousin_flg = False
		PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
		
	End Sub
	
	''' <summary>
	''' Same effect: the next close through button 1 asks to save.
	''' </summary>
	Private Sub olbl_Kamoku_Change()
		
		PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
		'科目を変更した場合の処理
		vgs_Kousin_flg = False
		PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
		
	End Sub
End Class
