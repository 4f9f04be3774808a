' Shows, in a grid, the transfer header rows whose processing state is 9, with deposit-type names
' joined in. On load it aligns each column header with its cells, centers the form, runs the query
' through vgo_DB and binds the result to odat_ichiran_KYS42. The binding is refreshed whenever the
' form becomes visible. A user close is allowed only through the button handler, which raises
' vmb_ButtonClosing around Me.Close; other user closes show a message and are cancelled.
Option Strict Off
Option Explicit On

Imports FTRLibrary.PCBank.FBWCommon.DB

Friend Partial Class FM_KYS05
    Inherits PCBank.FBWCommon.BaseForm

    Private vms_ToolButtonIndex As Integer
    ''' <summary>
    ''' True only while CSCmdBtn1_Click is inside Me.Close, so FormClosing can tell a button close
    ''' from a system-menu close.
    ''' </summary>
    Private vmb_ButtonClosing As Boolean
    ''' <summary>
    ''' Filled by the load query; RowEnter checks its EOF before selecting a row.
    ''' </summary>
    Private rec_ichiran_KYS42 As Recordset = New Recordset

	'UPGRADE_WARNING: イベント CSCmdBtn1_0.Click は、フォーム初期化中にトリガーされることがあります。 詳しくは、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"' をクリックしてください。
	Private Sub CSCmdBtn1_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CSCmdBtn1_0.Click
        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

		CSCmdBtn1_Click(0)
        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	
	''' <summary>
	''' Index is not read, so every button index closes the form the same way.
	''' </summary>
	Private Sub CSCmdBtn1_Click(ByRef Index As Integer)
		
        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")

        vms_ToolButtonIndex = 999
        ' The flag is raised before Close because FormClosing runs inside that call. It is lowered
        ' afterwards so a later system-menu close is refused again.
        vmb_ButtonClosing = True
		Me.Close()
        vmb_ButtonClosing = False

        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub
	
	
	'UPGRADE_WARNING: イベント FM_KYS05.VisibleChanged は、フォーム初期化中にトリガーされることがあります。 詳しくは、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"' をクリックしてください。
	Private Sub FM_KYS05_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")
        ' While the form is hidden, the handler logs and returns without rebinding.
        If Visible = False Then PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了") : Exit Sub

        ' Passing False rereads item values only, not the list's schema.
        odat_ichiran_KYS42.ResetBindings(False)
        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub


    'フォームロード
    Private Sub FM_KYS05_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        Dim KeyStr As String
        Dim i As Integer
        Dim j As Integer

        ' Each header copies its column's default cell alignment, so a right-aligned amount column
        ' gets a right-aligned header.
        For i = 0 To odbg_ichiran_KYS42.ColumnCount - 1
            j = odbg_ichiran_KYS42.Columns(i).DefaultCellStyle.Alignment
            odbg_ichiran_KYS42.Columns(i).HeaderCell.Style.Alignment = j
        Next

        'フォームの中央配置
        pfss_Centering(Me)
        vms_ToolButtonIndex = 999

        ' Jet SQL: kanji names fall back to kana when null. '@@' pads month and day to two
        ' characters, so 5 March gives " 3/ 5".
        KeyStr = "SELECT DISTINCTROW "
        KeyStr = KeyStr & "Left([種別名],2) AS 種別, "
        KeyStr = KeyStr & "振込ＨＴTBL.ファイル内容, "
        KeyStr = KeyStr & "Format(Month([取組日]),'@@') & '/' & Format(Day([取組日]),'@@') AS 振込日,"
        KeyStr = KeyStr & "IIf([依頼人名漢字] Is Null,"
        KeyStr = KeyStr & "   [依頼人名カナ],"
        KeyStr = KeyStr & "    [依頼人名漢字]) AS 依頼人名, "
        KeyStr = KeyStr & "振込ＨＴTBL.依頼人コード, "
        KeyStr = KeyStr & "振込ＨＴTBL.仕向銀行コード, "
        KeyStr = KeyStr & "IIf([仕向銀行名漢字] Is Null,"
        KeyStr = KeyStr & "   [仕向銀行名カナ],"
        KeyStr = KeyStr & "   [仕向銀行名漢字]) AS 銀行名, "
        KeyStr = KeyStr & "振込ＨＴTBL.仕向支店コード, "
        KeyStr = KeyStr & "IIf([仕向支店名漢字] Is Null,"
        KeyStr = KeyStr & "   [仕向支店名カナ],"
        KeyStr = KeyStr & "   [仕向支店名漢字]) AS 支店名, "
        KeyStr = KeyStr & "CS預金種目.内容, "
        KeyStr = KeyStr & "Format(振込ＨＴTBL.口座番号,'0') as 口座番号 , "
        KeyStr = KeyStr & "振込ＨＴTBL.データ送信件数, "
        KeyStr = KeyStr & "振込ＨＴTBL.合計金額, "
        KeyStr = KeyStr & "振込ＨＴTBL.処理状態 "
        KeyStr = KeyStr & "FROM 振込ＨＴTBL "
        ' The inner join drops header rows whose deposit type has no matching code.
        KeyStr = KeyStr & "INNER JOIN CS預金種目 "
        KeyStr = KeyStr & "            ON 振込ＨＴTBL.預金種目 = CS預金種目.コード "
        KeyStr = KeyStr & "WHERE (((振込ＨＴTBL.処理状態)=9));"

        rec_ichiran_KYS42 = vgo_DB.Execute(KeyStr)
        odat_ichiran_KYS42.DataSource = rec_ichiran_KYS42.DataSource

        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")

        Exit Sub

    End Sub


    '------------------------------
    'フォームのアンロード処理
    '------------------------------
    '                   【引数】
    '<cancel> Integer
    '                   【戻値】
    '↑と同じ
    Private Sub FM_KYS05_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")
        ' Cancel starts from the incoming value, so a cancel set before this handler is kept.
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason

        Select Case UnloadMode

            '///// フォームのシステムメニューから終了処理  閉じるボタンでの終了(厳禁です！！！！) /////
            'フォームのシステムメニューから終了処理
            Case System.Windows.Forms.CloseReason.UserClosing

                If vmb_ButtonClosing = False Then
                    '終了メッセージの表示
                    pfss_UnloadMSG()

                    ' A user close that did not come from the close button on the form shows the
                    ' message and is then refused. Every other close goes ahead.
                    Cancel = True
                End If

        End Select

        eventArgs.Cancel = Cancel
        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub


    '一覧のカーソル移動時
    Private Sub odbg_ichiran_KYS42_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles odbg_ichiran_KYS42.RowEnter
        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        ' A row is marked selected only while the recordset is not at EOF.
        If rec_ichiran_KYS42.EOF = False Then
            odbg_ichiran_KYS42.Rows(e.RowIndex).Selected = True
        End If
        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

End Class
