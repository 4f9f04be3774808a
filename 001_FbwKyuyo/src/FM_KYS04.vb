' Shows the details of one transfer file in read-only labels. Each time the form becomes visible,
' GridRequery runs a Jet-style SQL query for the file number held in vgs_FileNO_Send and copies
' fields from the current row into the labels. Closing is gated by the closeBtn flag. Only the
' tool button sets it, after closing the recordset. A user-initiated close without it shows
' pfss_UnloadMSG and is cancelled.
Option Strict Off
Option Explicit On

Imports System.Windows.Forms
Imports Microsoft.VisualBasic.Compatibility
Imports PCBank.FBWCommon
Imports FTRLibrary.PCBank.FBWCommon.DB

Partial Friend Class FM_KYS04
	Inherits PCBank.FBWCommon.BaseForm
	'*==========================================================================================
	'*
	'* ＤＬＬ名 ：振込データ詳細
	'* 処理概要 ：振込データの詳細を表示する
	'*==========================================================================================
	
	Private vms_SQL_Syosai As String
    ''' <summary>
    ''' Holds the result of the last GridRequery. Each query replaces it, and the tool button closes
    ''' it before the form closes.
    ''' </summary>
    Private vmo_RS_Syosai As New Recordset
	''' <summary>
	''' Load and the tool button both set this to the same value; nothing else in this form reads
	''' it.
	''' </summary>
	Private vms_ToolButtonIndex As Integer
	
	''' <summary>
	''' Set to True only by the tool button, so FormClosing can tell that close apart from a user
	''' close.
	''' </summary>
	Private closeBtn As Boolean
	
	''' <summary>
	''' This event fires on both show and hide. The query runs only when the form becomes visible,
	''' so it picks up whatever file number is current at each show.
	''' </summary>
	Private Sub FM_KYS04_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
		TraceLog.InfoLog(vgs_UserID, "開始")
		If (Me.Visible = False) Then
			TraceLog.InfoLog(vgs_UserID, "終了")
			Exit Sub
		End If
		
		GridRequery()
		
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	
	'''**********************************************************************************
	'''* クラス名     : GridRequery()
	'''* 
	'''* 機能         :振込データの詳細を表示する
	'''**********************************************************************************
    Private Sub GridRequery()
        TraceLog.DebugLog(vgs_UserID, "開始")
        '** ｳｲﾝﾄﾞｳ内のﾌｫｰﾑでは使用しません **
        If (Me.Visible = False) Then
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If

        ' The query joins the header row to the communication table and to two code tables that
        ' supply display text for deposit type and processing state. The inner joins drop the row
        ' if any lookup has no match.
        vms_SQL_Syosai = "SELECT DISTINCTROW "
        vms_SQL_Syosai = vms_SQL_Syosai & "振込ＨＴTBL.ファイル識別番号, "
        vms_SQL_Syosai = vms_SQL_Syosai & "振込ＨＴTBL.種別名, "
        vms_SQL_Syosai = vms_SQL_Syosai & "振込ＨＴTBL.ファイル内容, "
        vms_SQL_Syosai = vms_SQL_Syosai & "振込ＨＴTBL.作成者, "
        vms_SQL_Syosai = vms_SQL_Syosai & "振込ＨＴTBL.作成日, "
        vms_SQL_Syosai = vms_SQL_Syosai & "振込ＨＴTBL.銀行センター確認コード, "
        vms_SQL_Syosai = vms_SQL_Syosai & "振込ＨＴTBL.処理状態, "
        vms_SQL_Syosai = vms_SQL_Syosai & "振込ＨＴTBL.種別コード, "
        vms_SQL_Syosai = vms_SQL_Syosai & "振込ＨＴTBL.依頼人コード, "
        vms_SQL_Syosai = vms_SQL_Syosai & "振込ＨＴTBL.取組日, "
        vms_SQL_Syosai = vms_SQL_Syosai & "振込ＨＴTBL.預金種目, "
        vms_SQL_Syosai = vms_SQL_Syosai & "振込ＨＴTBL.口座番号, "
        vms_SQL_Syosai = vms_SQL_Syosai & "振込ＨＴTBL.データ送信件数, "
        vms_SQL_Syosai = vms_SQL_Syosai & "振込ＨＴTBL.データ合計件数, "
        vms_SQL_Syosai = vms_SQL_Syosai & "振込ＨＴTBL.合計金額, "
        vms_SQL_Syosai = vms_SQL_Syosai & "振込ＨＴTBL.振込手数料合計, "
        vms_SQL_Syosai = vms_SQL_Syosai & "振込ＨＴTBL.ソート順, "
        vms_SQL_Syosai = vms_SQL_Syosai & "CS預金種目.内容, "
        vms_SQL_Syosai = vms_SQL_Syosai & "CS処理状態.内容, "
        vms_SQL_Syosai = vms_SQL_Syosai & "通信情報TBL.銀行センター確認コード, "
        vms_SQL_Syosai = vms_SQL_Syosai & "通信情報TBL.使用電話番号, "
        ' The Jet IIf expressions return the kana name when the kanji name is Null, for requester,
        ' bank and branch.
        vms_SQL_Syosai = vms_SQL_Syosai & "IIf([依頼人名漢字] Is Null,"
        vms_SQL_Syosai = vms_SQL_Syosai & "   [依頼人名カナ],"
        vms_SQL_Syosai = vms_SQL_Syosai & "   [依頼人名漢字]) AS 依頼人名, "
        vms_SQL_Syosai = vms_SQL_Syosai & "振込ＨＴTBL.仕向銀行コード, "
        vms_SQL_Syosai = vms_SQL_Syosai & "IIf([仕向銀行名漢字] Is Null,"
        vms_SQL_Syosai = vms_SQL_Syosai & "   [仕向銀行名カナ],"
        vms_SQL_Syosai = vms_SQL_Syosai & "   [仕向銀行名漢字]) AS 銀行名, "
        vms_SQL_Syosai = vms_SQL_Syosai & "振込ＨＴTBL.仕向支店コード, "
        vms_SQL_Syosai = vms_SQL_Syosai & "IIf([仕向支店名漢字] Is Null,"
        vms_SQL_Syosai = vms_SQL_Syosai & "   [仕向支店名カナ],"
        vms_SQL_Syosai = vms_SQL_Syosai & "   [仕向支店名漢字]) AS 支店名 "
        vms_SQL_Syosai = vms_SQL_Syosai & "FROM ((振込ＨＴTBL "
        vms_SQL_Syosai = vms_SQL_Syosai & "INNER JOIN 通信情報TBL "
        vms_SQL_Syosai = vms_SQL_Syosai & "            ON 振込ＨＴTBL.銀行センター確認コード = 通信情報TBL.銀行センター確認コード) "
        vms_SQL_Syosai = vms_SQL_Syosai & "INNER JOIN CS預金種目 "
        vms_SQL_Syosai = vms_SQL_Syosai & "            ON 振込ＨＴTBL.預金種目 = CS預金種目.コード) "
        vms_SQL_Syosai = vms_SQL_Syosai & "INNER JOIN CS処理状態 "
        vms_SQL_Syosai = vms_SQL_Syosai & "            ON 振込ＨＴTBL.処理状態 = CS処理状態.コード "
        ' CLng makes the file number numeric before it is concatenated into the SQL. A value that
        ' cannot convert raises an error before the query runs.
        vms_SQL_Syosai = vms_SQL_Syosai & "WHERE (((振込ＨＴTBL.ファイル識別番号)=" & CLng(vgs_FileNO_Send) & ")); "
        vmo_RS_Syosai = vgo_DB.Execute(vms_SQL_Syosai)

        '項目の設定
        olbl_shubetu.Text = Microsoft.VisualBasic.Left(vmo_RS_Syosai.Fields("種別名").Value, 2)
        If IsDBNull(vmo_RS_Syosai.Fields("ファイル内容").Value) = True Then
            olbl_FileContents.Text = ""
        Else
            olbl_FileContents.Text = vmo_RS_Syosai.Fields("ファイル内容").Value
        End If
        olbl_Bankcode.Text = vmo_RS_Syosai.Fields("仕向銀行コード").Value
        olbl_Branchcode.Text = vmo_RS_Syosai.Fields("仕向支店コード").Value
        ' Concatenating with an empty string turns a Null name into empty text instead of failing
        ' the assignment.
        olbl_Bank.Text = vmo_RS_Syosai.Fields("銀行名").Value & ""
        olbl_Branch.Text = vmo_RS_Syosai.Fields("支店名").Value & ""
        olbl_Kamoku.Text = vmo_RS_Syosai.Fields("CS預金種目.内容").Value
        ' The account number is formatted with "#0", so a numeric value prints as plain digits
        ' without separators.
        olbl_KouzaNo.Text = VB6.Format(vmo_RS_Syosai.Fields("口座番号").Value, "#0")
        olbl_FurikomiNin.Text = vmo_RS_Syosai.Fields("依頼人名").Value
        olbl_CompanyCD.Text = vmo_RS_Syosai.Fields("依頼人コード").Value
        ' The "@@" format pads to two characters with leading spaces. Month 3 and day 5 display as
        ' " 3/ 5".
        olbl_FurikomiBi.Text = VB6.Format(Month(vmo_RS_Syosai.Fields("取組日").Value), "@@") & "/" & VB6.Format(DateAndTime.Day(vmo_RS_Syosai.Fields("取組日").Value), "@@")
        olbl_Month.Text = Month(vmo_RS_Syosai.Fields("作成日").Value)
        olbl_Day.Text = DateAndTime.Day(vmo_RS_Syosai.Fields("作成日").Value)
        If IsDBNull(vmo_RS_Syosai.Fields("作成者").Value) = True Then
            olbl_Sakuseisya.Text = ""
        Else
            olbl_Sakuseisya.Text = vmo_RS_Syosai.Fields("作成者").Value
        End If
        ' The "###,##0" format groups thousands and shows zero as "0". For example, 1234567
        ' displays as "1,234,567".
        olbl_Kensu.Text = VB6.Format(vmo_RS_Syosai.Fields("データ送信件数").Value, "###,##0")
        olbl_FurikomiGaku.Text = VB6.Format(vmo_RS_Syosai.Fields("合計金額").Value, "###,##0")
        olbl_Tesu.Text = VB6.Format(vmo_RS_Syosai.Fields("振込手数料合計").Value, "###,##0")
        olbl_Status.Text = vmo_RS_Syosai.Fields("CS処理状態.内容").Value

        TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub
	
	Private Sub FM_KYS04_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		TraceLog.InfoLog(vgs_UserID, "開始")
		
		pfss_Centering(Me)
		
		vms_ToolButtonIndex = 999
		
		closeBtn = False
		
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	
	''' <summary>
	''' The local Cancel starts from eventArgs.Cancel, so a cancel requested elsewhere is kept.
	''' Closes caused by anything other than the user are not blocked here.
	''' </summary>
	Private Sub FM_KYS04_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
		TraceLog.InfoLog(vgs_UserID, "開始")
		
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
		' A user close (for example, the window's close box) is refused unless the tool button set
		' closeBtn first.
		If closeBtn = False And UnloadMode = CloseReason.UserClosing Then
			pfss_UnloadMSG()
			Cancel = True
		End If
		eventArgs.Cancel = Cancel
		
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	
	Private Sub ocsc_ToolButton_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_0.Click
		TraceLog.InfoLog(vgs_UserID, "開始")
		
		' Routes the click to the shared handler with index 0.
		ocsc_ToolButton_Click(0)
		
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	
	'''**********************************************************************************
	'''* クラス名     : ocsc_ToolButton_Click(Index As Integer)
	'''**********************************************************************************
	Private Sub ocsc_ToolButton_Click(ByRef vms_Index As Integer)
		TraceLog.DebugLog(vgs_UserID, "開始")
		
		vms_ToolButtonIndex = 999
        ' Closes the recordset from the last GridRequery before the form goes away.
        vmo_RS_Syosai.Close()
		
		' The flag must be set before Me.Close, because Close raises FormClosing, which would
		' otherwise cancel.
		closeBtn = True
		Me.Close()
		
		TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub
End Class
