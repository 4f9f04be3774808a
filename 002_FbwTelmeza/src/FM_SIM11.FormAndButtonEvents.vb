Option Strict Off
Option Explicit On

Imports FTRLibrary
Imports PCBank.FBWCommon
Imports PCBank.FBWCommon.Controls
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Class FM_SIM11
	Inherits PCBank.FBWCommon.BaseForm

#Region "Windows フォーム デザイナーで必要です。"
	'odbg_Meisai はWindows フォーム デザイナーで必要です。
	'odat_TmpDB はWindows フォーム デザイナーで必要です。
	'番号 はWindows フォーム デザイナーで必要です。
	'合計口数 はWindows フォーム デザイナーで必要です。
	'合計金額 はWindows フォーム デザイナーで必要です。
	'承認状況 はWindows フォーム デザイナーで必要です。
	'振込指定日 はWindows フォーム デザイナーで必要です。
	'送信日 はWindows フォーム デザイナーで必要です。
	'振込依頼人名 はWindows フォーム デザイナーで必要です。
	'銀行名 はWindows フォーム デザイナーで必要です。
	'支店名 はWindows フォーム デザイナーで必要です。
	'預金種目 はWindows フォーム デザイナーで必要です。
	'口座番号 はWindows フォーム デザイナーで必要です。
	'振込金額 はWindows フォーム デザイナーで必要です。
	'振込口数 はWindows フォーム デザイナーで必要です。
	'会社コード はWindows フォーム デザイナーで必要です。
	'印刷時刻 はWindows フォーム デザイナーで必要です。
	'照会内容 はWindows フォーム デザイナーで必要です。
	'振込指定年 はWindows フォーム デザイナーで必要です。
	'送信年 はWindows フォーム デザイナーで必要です。
	'銀行コード はWindows フォーム デザイナーで必要です。
	'支店コード はWindows フォーム デザイナーで必要です。
	'口座番号2 はWindows フォーム デザイナーで必要です。
	'振込指定月日 はWindows フォーム デザイナーで必要です。
	'送信月日 はWindows フォーム デザイナーで必要です。
	'納付期限 はWindows フォーム デザイナーで必要です。
#End Region

	Private Sub FM_SIM11_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        TraceLog.InfoLog(vgs_UserID, "開始")

		' Load sets visibleEvent to False around its own Visible toggling, so both of those
		' changes leave here without moving focus.
		If Me.Visible = False OrElse visibleEvent = False Then
            TraceLog.InfoLog(vgs_UserID, "終了")
            Exit Sub
        End If
		
		' vms_acflg is set after a failed check or request. In that case the current focus is kept
		' instead of being moved to otxt_Tusin, and the flag is cleared so this applies only once.
		If vms_acflg = False Then


            otxt_Tusin.Focus()

		Else
			
			vms_acflg = False
		End If
        TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub

    ''' <summary>
    ''' FM_SIM11_Load(イベント)
    ''' </summary>
    ''' <param name="eventSender"></param>
    ''' <param name="eventArgs"></param>
    ''' <remarks></remarks>
	Private Sub FM_SIM11_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        TraceLog.InfoLog(vgs_UserID, "開始")
        Dim alradio1 As Integer
        Dim i As Integer

        '１．シートバック初期化
        For i = 0 To Me.odbg_Meisai.ColumnCount - 1
            ' Header alignment is copied from the cell alignment so that headers line up with
            ' their data.
            alradio1 = Me.odbg_Meisai.Columns(i).DefaultCellStyle.Alignment
            Me.odbg_Meisai.Columns(i).HeaderCell.Style.Alignment = alradio1
        Next

        '非表示イベント抑止
        visibleEvent = False

        Me.Visible = False

        '画面の初期設(タイトル/ボタン名称/位置/イメージ/ラベル)
        pfss_Magic(Me)

        'アクセスプロシジャ用挙動フラグ
        vms_acflg = False
		
		'非活性ボタンの制御
		ocsc_Access(0) = ocsc_Access_0
		' The Click handlers always pass index 0, so only slot 0 of each array is filled.
		ocsc_End(0) = ocsc_End_0
		ossc_ToIchiran(0) = ossc_ToIchiran_0
		ossc_ToSyokai(0) = ossc_ToSyokai_0
		
		'アクセスメニュー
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
		
		'シートバック初期化
		Me.Visible = True
		
		'非表示イベント抑止の解除
        visibleEvent = True
        TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub

    ''' <summary>
    ''' FM_SIM11_FormClosing(イベント)
    ''' </summary>
    ''' <param name="eventSender"></param>
    ''' <param name="eventArgs"></param>
    ''' <remarks></remarks>
	Private Sub FM_SIM11_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        TraceLog.InfoLog(vgs_UserID, "開始")
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason

        '閉じるボタン制御
        Select Case UnloadMode
            Case System.Windows.Forms.CloseReason.UserClosing  'メニューより閉じる
                Call pfss_UnloadMSG()
                ' A user close is always cancelled and handed to pfss_UnloadMSG. Other close
                ' reasons, such as the Application.Exit call in ocsc_End_Click, are not cancelled.
                Cancel = True

        End Select
        eventArgs.Cancel = Cancel
        TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	
	
	'ダミーボタン  ptts_MsgBox で呼ぶ。
	Public Sub m_Exit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Exit.Click
		Dim Index As Integer
        TraceLog.InfoLog(vgs_UserID, "開始")
        ' Ends the program through the same path as the end button.
        Index = 0
        Call ocsc_End_Click(Index)
        TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	'UPGRADE_WARNING: イベント ocmd_Sosin.Click をハンドルするデリゲート Sub ocmd_Sosin_Click に変更されました。 ヘルプ 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"' をクリックしてください。
	Private Sub ocmd_Sosin_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_Sosin.Click
        TraceLog.InfoLog(vgs_UserID, "開始")

		Call pnss_End3()
		
		If vgu_GouMei.CallForm = "FM_SIM10" Then
            ' pnss_End2 must run on FM_SIM10 before FM_SIM10 is disposed below.
            FM_SIM10.pnss_End2()
		End If
		
		Me.Hide()
		Me.Dispose()

        FM_SIM10.Dispose()
        FM_SIM13.Dispose()
        FM_SIM09.Close()
        FM_SIM05.Show()
        TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	'UPGRADE_WARNING: イベント ocmd_Syokai.Click をハンドルするデリゲート Sub ocmd_Syokai_Click に変更されました。 ヘルプ 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"' をクリックしてください。
	Private Sub ocmd_Syokai_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_Syokai.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
		
        Call pnss_End3()
		
		If vgu_GouMei.CallForm = "FM_SIM10" Then
            FM_SIM10.pnss_End2()
		End If

        Me.Hide()
        Me.Dispose()
        FM_SIM10.Dispose()
        FM_SIM13.Dispose()
		FM_SIM09.Close()
		FM_SIM06.Show()
        TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	
	'入力 CHECK
	Private Function pnfs_SyoninCheck() As Boolean
        TraceLog.DebugLog(vgs_UserID, "開始")

        ' 返り値無し
        pnfs_SyoninCheck = False
		
		'DB よりデータの取り出し
        With rec_TmpDB
            If .DataSource Is "" Then      '///// NGゲート ↓
                TraceLog.DebugLog(vgs_UserID, "終了")
                Exit Function
            End If

            '画面データの取り出し
            Call .Find(" 承認状況 = '未済'", 0, FTRLibrary.mdlEnum.SearchDirectionEnum.adSearchForward)

            ' EOF means no row with 承認状況 '未済' was found, so there is nothing to request.
            If .EOF = True Then
                '   該当データがありませんでした。
                Call pfss_ErrMsg(9466)

                TraceLog.DebugLog(vgs_UserID, "終了")
                Exit Function
            End If
        End With
		
		'１．通し番号
        ' チェック
        If pffs_CheackTusin(otxt_Tusin.Text, True) = False Then
            ' The caller disables the whole form before the check. It is re-enabled here so the
            ' failing text box can take focus.
            Enabled = True
            otxt_Tusin.Focus()
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Function
        End If

        ' The approval number is checked only after the serial number passes, and focus goes to
        ' whichever field failed.
        If pffs_CheackShonin(otxt_Syonin.Text, True) = False Then
            Enabled = True
            otxt_Syonin.Focus()
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Function
        End If

        pnfs_SyoninCheck = True

        TraceLog.DebugLog(vgs_UserID, "終了")
	End Function
	
	Private Sub ocsc_Access_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_Access_0.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
		Dim Index As Integer
        ' The button and form stay disabled for the whole request to block repeated clicks. They
        ' are enabled again once ocsc_Access_Click returns.
        ocsc_Access_0.Enabled = False
		Enabled = False
        Index = 0
        Call ocsc_Access_Click(Index)
		Enabled = True
        ocsc_Access_0.Enabled = True
        TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	
	Private Sub ocsc_Access_Click(ByRef Index As Integer)
        TraceLog.DebugLog(vgs_UserID, "開始")

        Dim alRtn As Integer

        ' The history record is filled before any check so that every outcome is logged with the
        ' same data and only ResultID differs: "9" on failure, "0" on success.
        With RirekiInfo
            '履歴出力
            .UseDateTime = Now
            .UserID = vgs_UserID

            .ProgramID = "FM_SIM11"

            .OperateID = "140"

            ' CDate, CInt and CDec throw on empty or malformed label text, and this happens before
            ' the check, so a bad label stops the request without writing any history.
            .FurikomiDate = CDate(VB6.Format(olbl_KigenNen.Text + "/" + olbl_KigenTuki.Text + "/" + olbl_KigenBi.Text))
            .TotalCount = CInt(olbl_MisumiKen.Text)
            .TotalValue = CDec(olbl_MisumiYen.Text)
            ' Joins bank code, the last three characters of the branch code, deposit type, account
            ' number 2 and company code with commas. For example, branch code "0123" becomes
            ' "123". It is skipped when the grid has no current row.
            If odbg_Meisai.CurrentRow IsNot Nothing Then
                .OtherInfo = odbg_Meisai.CurrentRow.Cells("銀行コード").Value & "," & Strings.Right(odbg_Meisai.CurrentRow.Cells("支店コード").Value, 3) & "," & odbg_Meisai.CurrentRow.Cells("預金種目").Value & "," & odbg_Meisai.CurrentRow.Cells("口座番号2").Value & "," & odbg_Meisai.CurrentRow.Cells("会社コード").Value
            End If
        End With


        'チェック
        If pnfs_SyoninCheck() = False Then

            'シートバック初期化
            vms_acflg = True

            '実施結果   "9" : 異常（規定回数リトライ失敗）
            RirekiInfo.ResultID = "9"

            '履歴出力
            Call RirekiLog.pfss_RirekiJoho(RirekiInfo)
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If

		'合計報告
        With vgu_GouIch
            ' Nothing reads OtherInfo again after this point, so the history keeps the bank,
            ' branch, account and company of the row that was current before MoveFirst.
            odat_TmpDB.MoveFirst()

            .KaisyaCd = odbg_Meisai.CurrentRow.Cells("会社コード").Value
            .Irainin = odbg_Meisai.CurrentRow.Cells("振込依頼人名").Value
            .KouGin = odbg_Meisai.CurrentRow.Cells("銀行名").Value
            .Siten = odbg_Meisai.CurrentRow.Cells("支店名").Value
            .KouGinCd = odbg_Meisai.CurrentRow.Cells("銀行コード").Value
            .SitenCd = odbg_Meisai.CurrentRow.Cells("支店コード").Value
            .Yokin = pffs_GetYokinCode(CStr(odbg_Meisai.CurrentRow.Cells("預金種目").Value))
            .NofuKigen = odbg_Meisai.CurrentRow.Cells("振込指定年").Value & odbg_Meisai.CurrentRow.Cells("振込指定日").Value
            .SosinBi = odbg_Meisai.CurrentRow.Cells("送信日").Value
            .SosinNen = odbg_Meisai.CurrentRow.Cells("送信年").Value
            .KozaNo = odbg_Meisai.CurrentRow.Cells("口座番号").Value
            .GouKosu = odbg_Meisai.CurrentRow.Cells("合計口数").Value
            .GouKingaku = odbg_Meisai.CurrentRow.Cells("合計金額").Value

            ' Marks this screen as the caller for the screen that follows.
            .CallForm = "FM_SIM11"
        End With

        ' 承認依頼（新）

        '関数内で「exit function」の際no_updateにておきる
		'事前登録
		'UPGRADE_WARNING: オブジェクト alRtn の既定プロパティを解決できませんでした。 ヘルプ 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
		If pnss_SyoninIrai3(alRtn) = False Then
			
			'UPGRADE_WARNING: オブジェクト alRtn の既定プロパティを解決できませんでした。 ヘルプ 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
			If alRtn = 1 Then
                ' A result of 1 leaves without writing history and without setting vms_acflg.
                ' Every other failure below logs "9" and sets the flag.
                TraceLog.DebugLog(vgs_UserID, "終了")
                Exit Sub
			End If
			
			'実施結果   "9" : 異常（規定回数リトライ失敗）
            RirekiInfo.ResultID = "9"

            '履歴出力
            Call RirekiLog.pfss_RirekiJoho(RirekiInfo)

            vms_acflg = True
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
		End If
        ' Success history is written before the list update and the move to FM_SIM13.
        RirekiInfo.ResultID = "0"

        '履歴出力
        Call RirekiLog.pfss_RirekiJoho(RirekiInfo)

        Call pnss_IchiUpdate()

		'画面移動
		If vgu_GouMei.CallForm = "FM_SIM10" Then
            FM_SIM10.pnss_End2()
		End If
		
		If Not rec_TmpDB.EOF Then
			'合計部分が消去される対策
			odbg_Meisai.Rows.Item(0).Selected = True

            ' これによって初めてグリッドの染色が行われる
            odbg_Meisai.CurrentCell = odbg_Meisai.Rows(odbg_Meisai.CurrentRow.Index).Cells(1)
			'100%で選択したい
            odbg_Meisai.CurrentCell = odbg_Meisai.Rows(odbg_Meisai.CurrentRow.Index).Cells(0)
		End If
		
		Call pnss_End3()
		
		Me.Hide()
        ' Lets the hide be processed before FM_SIM13 starts its own work.
        System.Windows.Forms.Application.DoEvents()
        With FM_SIM13
            Call .pfss_Start5()
            .Show()
        End With
        TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub
	
	Private Sub ocmd_Syukin_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_Syukin.Click
        TraceLog.InfoLog(vgs_UserID, "開始")

        Call pnss_End3()
		
		If vgu_GouMei.CallForm = "FM_SIM10" Then
			
			Call FM_SIM10.pnss_End2()
		End If
		
		Me.Hide()
		Me.Dispose()
        FM_SIM10.Dispose()
        FM_SIM13.Dispose()
		FM_SIM09.Close()
        ' FM_SIM01 is enabled explicitly before it is shown so that it accepts input.
        FM_SIM01.Enabled = True
        FM_SIM01.Show()
        TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	
	Private Sub ocsc_End_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_End_0.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        Dim Index As Integer
		
        Index = 0
        Call ocsc_End_Click(Index)
        TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	
	Private Sub ocsc_End_Click(ByRef Index As Integer)
        TraceLog.DebugLog(vgs_UserID, "開始")

        TraceLog.DebugLog(vgs_UserID, "終了")
        ' Application.Exit closes forms with CloseReason ApplicationExitCall, so the FormClosing
        ' handler does not cancel it.
        System.Windows.Forms.Application.Exit()
	End Sub
End Class
