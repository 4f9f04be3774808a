' Shows the totals of the transfer header row for the current file number: the sent-data count,
' the total amount and the total transfer fee. The totals are read again each time the form
' becomes visible. A close by the user is cancelled after the exit message while vms_UnloadFlg is
' False. The END button only hides the form, so it is never closed that way.
Imports FTRLibrary.PCBank.FBWCommon
Imports Microsoft.VisualBasic.Compatibility

Friend Class FM_KYS08
	Inherits PCBank.FBWCommon.BaseForm

	Private vms_DBName As String 'データベース名
	
	Dim vmo_DB_Head As New DB.Database
	Dim vms_SQL_Head As String
	''' <summary>
	''' Replaced by the Execute result on each show and closed once the labels are filled.
	''' </summary>
	Dim vmo_RS_Head As New DB.Recordset
	
	Private vms_ToolButtonIndex As Integer
	
	''' <summary>
	''' While False, any close started by the user is cancelled in FM_KYS08_FormClosing.
	''' </summary>
	Dim vms_UnloadFlg As Boolean = False


    ''' <summary>
    ''' Fires on both show and hide; a hide exits at once, so the query runs only when the form
    ''' appears.
    ''' </summary>
    Private Sub FM_KYS08_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        'データベースアクセス

        '処理開始ログ
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        '表示でない場合は抜ける
        If Not Me.Visible Then
            '処理終了ログ
            PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        '振込ＨＴＴＢＬ
        vms_SQL_Head = "SELECT DISTINCTROW "
        vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.ファイル識別番号, "
        vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.データ送信件数, "
        vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.合計金額, "
        vms_SQL_Head = vms_SQL_Head & "振込ＨＴTBL.振込手数料合計 "
        vms_SQL_Head = vms_SQL_Head & "From 振込HTTBL "
        ' The file number is placed into the SQL text as it stands, with no quotes, so the filter
        ' selects the header row for that file.
        vms_SQL_Head = vms_SQL_Head & "WHERE (((振込ＨＴTBL.ファイル識別番号)=" & KY_Common.vgs_FileNO & "));"
        vmo_RS_Head = cdz_Common.vgo_DB.Execute(vms_SQL_Head)
        
        ' Reads the current row's fields; "###,##0" adds thousands separators, so 1234567 becomes
        ' "1,234,567" and 0 stays "0".
        Me.olbl_Kensu.Text = VB6.Format(vmo_RS_Head.Fields("データ送信件数").Value, "###,##0")       'データ送信件数
        Me.olbl_Kingaku.Text = VB6.Format(vmo_RS_Head.Fields("合計金額").Value, "###,##0")            '合計金額
        Me.olbl_Tesuryo.Text = VB6.Format(vmo_RS_Head.Fields("振込手数料合計").Value, "###,##0")       '振込手数料合計

        '終了処理
        vmo_RS_Head.Close()
        
        '処理終了ログ
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub FM_KYS08_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        '処理開始
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        '中央に表示
        pfss_Centering(Me)

        vms_ToolButtonIndex = 999

        '処理終了ログ
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub FM_KYS08_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        '処理開始
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ' Starts from the incoming Cancel value, so a cancel already set earlier is kept.
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason

        '×ボタン
        If UnloadMode = System.Windows.Forms.CloseReason.UserClosing Then
            If Not vms_UnloadFlg Then
                'ログ過程で変数「UnloadFlg」が更新前に参照されようとしてFalseの場合に、
                '×だったらメニューに戻るという処理が正しく動作しないため、Unloadイベントに移動します。
                '終了しますか処理

                cdz_Common.pfss_UnloadMSG()

                ' Other close reasons, such as application exit, are left unchanged.
                Cancel = True
            End If
        End If

        eventArgs.Cancel = Cancel
        '処理終了ログ
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_ToolButton_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_0.Click
        '処理開始
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Dim Index As Integer = 0
        ' Index is passed ByRef but the shared handler never reads it.
        ocsc_ToolButton_Click(Index)

        '処理終了ログ
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
	
	'********************************************************************************
	'*	処理概要	：「END」ボタン（ocsc_ToolButton_Click）
	'*	引数		：Index As Integer
	'*	戻り値		：なし
	'*	備考		：
	'********************************************************************************
	Private Sub ocsc_ToolButton_Click(ByRef Index As Integer)
        '処理開始ログ
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        '終了しますか処理
        vms_ToolButtonIndex = 999
        ' Hides instead of closing, so FormClosing is not raised and this instance stays in
        ' memory.
        Me.Hide()

        '処理終了
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
End Class
