' Builds a list of total-report lots, one per consignor code, payment deadline and data
' transmission date, from 合計報告TBL. It lets the user pick a lot by its two-character number, builds
' and sends a report parameter file, and marks that lot's unsent rows as sent. pfss_Start2 must
' run first: it runs pnfs_MakeQuery, then pnss_AddIchiran, then pnss_SyoninHanbetu, and binds the
' grid. The send button then runs pnfs_SyoninCheck, copies the chosen row into cdz_GSM.vgu_GouIch
' and calls pnss_SyoninIrai2, which calls pnfs_SetHokoku2 and pnfs_SetTusin2 before
' pnss_IchiUpdate runs. The grid's current row and the number box both position the shared
' recordset vmo_Ichiran, and pnss_End2 closes it before every move to another form.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Imports FTRLibrary
Imports FTRLibrary.mdlEnum
Imports FTRLibrary.PCBank.FBWCommon
Imports FTRLibrary.PCBank.FBWCommon.DB
Imports PCBank.FBWCommon

''' <summary>
''' The form's state lives in the recordset fields below. vmo_rsGoukei and vmo_rsSumi exist only
''' while pfss_Start2 builds the list, while vmo_Ichiran stays open until pnss_End2 closes it.
''' </summary>
Friend Class FM_SIM10
	Inherits PCBank.FBWCommon.BaseForm
	'**********************************************************************************
	'　処理名　：合計報告：送信内容の照会（一覧表示）
	'
	'　処理内容：本モードにおける主な処理を行う。
	'　　　　　　１．データ一覧の作成
	'　　　　－（上記処理による状態）－
	'　　　　　　２．承認・取り消し選択処理
	'　　　　　　３．送信（FM_SIM12へ）
	'　　　　　　４．照会要求（FM_SIM13へ通信開始扱い）
	'*************************************************************************************
	
	'汎用Recordset(データ一覧表)
	Private vmo_Ichiran As New Recordset
	'汎用Recordset(合計報告TBLから一覧を作るために使用)
	Private vmo_rsGoukei As New Recordset
	'汎用Recordset(承認済状況を調べるのに使用)
	Private vmo_rsSumi As New Recordset
	'テンポラリ用Recordset(一覧表示に必要なデータを入れるテーブル)
	Private rec_TmpDB As Recordset
	'Find用のクエリーを作成する変数定義
	Private vms_SqlStr As String
	'一覧表示にカウントする
	Private vms_Cnt As Integer
	''' <summary>
	''' Set to True when the send button's check or transmission fails. The next VisibleChanged then
	''' clears it instead of focusing the grid, so the focus the failing step placed on a text box
	''' is kept.
	''' </summary>
	Private vms_acflg As Boolean
	'承認時に合計金額にセットする
	Private vms_SumiKen As Integer
	Private vms_MisumiKen As Integer
	Private vms_SumiKin As Decimal
	Private vms_MisumiKin As Decimal
	
	'UPGRADE_NOTE: オブジェクト ocsc_Access をコントロール配列から除外するコード。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="1EED3C96-D1DA-426E-998D-79148D8A03E4"' をクリックしてください。
	Private ocsc_Access(1) As System.Windows.Forms.Button
	'UPGRADE_NOTE: オブジェクト ocsc_End をコントロール配列から除外するコード。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="1EED3C96-D1DA-426E-998D-79148D8A03E4"' をクリックしてください。
	Private ocsc_End(1) As System.Windows.Forms.Button
	'UPGRADE_NOTE: オブジェクト ocsc_Help をコントロール配列から除外するコード。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="1EED3C96-D1DA-426E-998D-79148D8A03E4"' をクリックしてください。
	Private ocsc_Help(1) As System.Windows.Forms.Button
	'UPGRADE_NOTE: オブジェクト ossc_ToMeisai をコントロール配列から除外するコード。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="1EED3C96-D1DA-426E-998D-79148D8A03E4"' をクリックしてください。
	Private ossc_ToMeisai(1) As System.Windows.Forms.Button
	'UPGRADE_NOTE: オブジェクト ossc_ToSyokai をコントロール配列から除外するコード。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="1EED3C96-D1DA-426E-998D-79148D8A03E4"' をクリックしてください。
	Private ossc_ToSyokai(1) As System.Windows.Forms.Button
    ''' <summary>
    ''' Stays False until Load has finished. This keeps VisibleChanged from acting on the hide and
    ''' show done during setup.
    ''' </summary>
    Private visibleEvent As Boolean

    ''' <summary>
    ''' History record for one send attempt. ocsc_Access_Click fills it and hands it to
    ''' RirekiLog.pfss_RirekiJoho with ResultID "0" on success or "9" on failure.
    ''' </summary>
    Private RirekiInfo As PCBank.FBWCommon.RirekiLog.strRirekiInfo

    ''' <summary>
    ''' Each time the form becomes visible after Load, it moves focus to the grid, or skips that
    ''' once after a failed send.
    ''' </summary>
    Private Sub FM_SIM10_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        ' Load sets Visible = True before it sets visibleEvent = True. The first showing therefore
        ' exits here and does not focus the grid.
        If Visible = False OrElse visibleEvent = False Then
            TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        ' Each failed send consumes the flag once, so the form shown after it keeps the text-box
        ' focus, and later showings focus the grid again.
        If vms_acflg = False Then
            'フォーカスをセット
            odbg_Ichiran.Focus()
        Else
            vms_acflg = False
        End If


        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    ''' <summary>
    ''' Only writes the start and end trace entries.
    ''' </summary>
    Private Sub FM_SIM10_Deactivate(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Deactivate

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    ''' <summary>
    ''' Prepares the form while it is hidden, fills slot 0 of the button arrays, and enables the
    ''' send and inquiry buttons from the security settings.
    ''' </summary>
    Private Sub FM_SIM10_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Dim al As Integer
        Dim i As Integer
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ' Gives each column header the same alignment as its cells, so headers line up with the
        ' values under them.
        For i = 0 To odbg_Ichiran.ColumnCount - 1
            al = odbg_Ichiran.Columns(i).DefaultCellStyle.Alignment
            odbg_Ichiran.Columns(i).HeaderCell.Style.Alignment = al
        Next

        '全てのコントロールを不可視にする
        visibleEvent = False
        ' The form is hidden while pfss_Magic initialises it, and it is shown again only after the
        ' buttons are configured.
        Visible = False
        '初期化処理の実行
        pfss_Magic(Me)

        '承認フラグの初期化
        vms_acflg = False

        ' Only index 0 of these arrays is used. Each *_0_Click handler passes Index 0 to the
        ' shared handler.
        ocsc_Access(0) = ocsc_Access_0
        ocsc_End(0) = ocsc_End_0
        ossc_ToMeisai(0) = ossc_ToMeisai_0
        ossc_ToSyokai(0) = ossc_ToSyokai_0

        ' The button is enabled only when the setting is exactly "1"; any other value disables it.
        ' The inquiry button below follows the same rule.
        If cdz_Common.vgs_Sec_Soushin = "1" Then
            ocmd_Sosin.Enabled = True
        Else
            ocmd_Sosin.Enabled = False
        End If

        If cdz_Common.vgs_Sec_Syoukai = "1" Then
            ocmd_Syokai.Enabled = True
        Else
            ocmd_Syokai.Enabled = False
        End If

        '表示
        Visible = True
        visibleEvent = True

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    ''' <summary>
    ''' When the user closes the window, this asks through pfss_UnloadMSG and always cancels the
    ''' close. Other close reasons, such as Application.Exit, keep the Cancel value they came with.
    ''' </summary>
    Private Sub FM_SIM10_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        If UnloadMode = CloseReason.UserClosing Then
            cdz_Common.pfss_UnloadMSG()
            Cancel = True
        End If

        eventArgs.Cancel = Cancel
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    '**********************************************************************************
    '処理概要：ファイルメニュー選択処理
    '引数　　：なし
    '戻り値　：なし
    '**********************************************************************************
    Public Sub m_Exit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Exit.Click

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ' The menu exit follows the same path as the End button, which ends the application.
        Dim Index As Integer = 0
        ocsc_End_Click(Index)

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    '**********************************************************************************
    'クラス名　　：FM_SIM10
    '
    '処理概要　　：送信ボタン押下時処理
    '
    '引数　　　　：なし
    '
    '戻り値　　　：なし
    '**********************************************************************************
    Private Sub ocmd_Sosin_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_Sosin.Click

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ' The list recordset is closed before this form is disposed. FM_SIM11 and FM_SIM13 are
        ' disposed and FM_SIM09 is closed, so only FM_SIM05 stays open.
        pnss_End2()
        Hide()
        Dispose()
        
        FM_SIM11.Dispose()
        FM_SIM13.Dispose()
        FM_SIM09.Close()

        FM_SIM05.Show()

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    '**********************************************************************************
    'クラス名　　：FM_SIM10
    '
    '処理概要　　：照会ボタン押下時処理
    '
    '引数　　　　：なし
    '
    '戻り値　　　：なし
    '**********************************************************************************
    Private Sub ocmd_Syokai_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_Syokai.Click

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ' Runs the same teardown as the send button, but opens FM_SIM06.
        pnss_End2()
        Hide()
        Dispose()

        FM_SIM11.Dispose()
        FM_SIM13.Dispose()
        FM_SIM09.Close()
        FM_SIM06.Show()

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    '**********************************************************************************
    '処理概要　：照会ボタン押下処理
    '引数　　　：無し
    '戻り値　　：無し
    '機能　　　：FM_SIM09を表示する
    '**********************************************************************************
    Private Sub ossc_ToSyokai_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ossc_ToSyokai_0.Click

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ' Forwards to the shared handler with Index 0, the only button in the array.
        Dim Index As Integer = 0
        ossc_ToSyokai_Click(Index)

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    Private Sub ossc_ToSyokai_Click(ByRef Index As Integer)

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        ' Also disposes FM_SIM12, and shows FM_SIM09 instead of closing it.
        pnss_End2()
        Hide()
        Dispose()

        FM_SIM11.Dispose()
        FM_SIM13.Dispose()
        FM_SIM12.Dispose()
        FM_SIM09.Show()

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    '**********************************************************************************
    '処理名　：承認取消し時の入力チェック
    '
    '機能　　：入力された内容のチェックを行う
    '
    '戻り値　：正常：True　異常:False
    '**********************************************************************************
    Private Function pnfs_SyoninCheck() As Boolean

        ' Returns False on the first failing check, after focusing the control to correct. On
        ' success, vmo_Ichiran is left on the matching row, which ocsc_Access_Click reads.
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        pnfs_SyoninCheck = False

        'データ項目クリア
        Select Case Len(otxt_DataNo.text)

            Case Is > 0
            Case Else
                Enabled = True
                otxt_DataNo.Focus()
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Function
        End Select

        With odat_TmpDB

            ' No grid data source means pfss_Start2 has not bound a list yet, so nothing can be
            ' chosen.
            If .DataSource Is Nothing Then
                Enabled = True
                odbg_Ichiran.Focus()
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Function
            End If

            If otxt_DataNo.text = "" Then
                otxt_DataNo.Focus()
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Function
            End If

            '2008.09.02 追加
            vmo_Ichiran.Find(" 番号 = '" & Replace(AnsiUtils.AnsiRightB("00" & otxt_DataNo.text, 2), "'", "''") & "'", 0, SearchDirectionEnum.adSearchForward)

            ' The Find above pads the typed number to two bytes. "3" becomes "003", then "03";
            ' "12" becomes "0012", then "12"; "123" becomes "00123", then "23". Quotes are doubled
            ' before matching. EOF after the Find means no row has that number.
            If vmo_Ichiran.EOF Then
                cdz_Common.pfss_ErrMsg(9467)
                Enabled = True
                odbg_Ichiran.Focus()
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Function
            End If

            '承認済の場合チェックを行う
            If Not IsDBNull(vmo_Ichiran.Fields("承認状況").Value) Then
                ' A lot whose status is "済" is rejected. "一部済", "未済" and a null status all pass.
                If vmo_Ichiran.Fields("承認状況").Value = "済" Then
                    cdz_Common.pfss_ErrMsg(9466)
                    Enabled = True
                    odbg_Ichiran.Focus()
                    TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                    Exit Function
                End If
            End If

        End With

        '通信電文情１チェック
        If cdz_Common.pffs_CheackTusin(otxt_Tusin.text, True) = False Then
            ' The message password and then the approval password are each checked by cdz_Common;
            ' a failure moves focus to the box that failed.
            Enabled = True
            otxt_Tusin.Focus()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

        If cdz_Common.pffs_CheackShonin(otxt_Syonin.Text, True) = False Then
            Enabled = True
            'UPGRADE_WARNING: コントロール otxt_Syonin のデフォルト プロパティに整数を指定すると、キャストが必要になる場合があります。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="37713783-D33C-41D8-92E9-4E7873EACA36"' をクリックしてください。
            otxt_Syonin.Focus()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

        ' Reached only when every check above has passed.
        pnfs_SyoninCheck = True

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Function


    ''' <summary>
    ''' The button and the whole form are disabled while the send runs, so a second click cannot
    ''' start another send. Both are re-enabled when the handler returns.
    ''' </summary>
    Private Sub ocsc_Access_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_Access_0.Click

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        ocsc_Access_0.Enabled = False
        Me.Enabled = False

        Dim Index As Integer = 0
        ocsc_Access_Click(Index)

        Me.Enabled = True
        ocsc_Access_0.Enabled = True

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    '**********************************************************************************
    '処理概要：通信開始ボタン押下処理
    '引数　　：なし
    '戻り値　：なし
    '**********************************************************************************
    Private Sub ocsc_Access_Click(ByRef Index As Integer)

        ' Runs the full send for the selected lot. The order is: check input, copy the row to
        ' shared data, send, write history, mark the rows sent, close the list, and open FM_SIM12.
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim RetCode As Integer

        ' The history header is filled before the check, but it is written only if the send itself
        ' is attempted.
        With RirekiInfo
            .UseDateTime = Now
            .UserID = cdz_Common.vgs_UserID
            .ProgramID = "FM_SIM10"
            .OperateID = "140" ' 2008/10/25 合計報告
        End With

        '承認・取り消し時入力チェック
        If pnfs_SyoninCheck() = False Then
            ' A failed check writes no history and sets the flag that keeps focus on the box the
            ' check chose.
            vms_acflg = True
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        ' Copies the row found by pnfs_SyoninCheck into cdz_GSM.vgu_GouIch, which pnfs_SetHokoku2
        ' and pnfs_SetTusin2 read. NofuKigen joins 振込指定年 and 振込指定日 again, which rebuilds the
        ' original 納付期限 string that pnss_AddIchiran split, e.g. "AB" & "CDEF" = "ABCDEF".
        With cdz_GSM.vgu_GouIch
            .KaisyaCd = vmo_Ichiran.Fields("会社コード").Value
            .Irainin = vmo_Ichiran.Fields("振込依頼人名").Value
            .KouGin = vmo_Ichiran.Fields("銀行名").Value
            .Siten = vmo_Ichiran.Fields("支店名").Value
            .KouGinCd = vmo_Ichiran.Fields("銀行コード").Value
            .SitenCd = vmo_Ichiran.Fields("支店コード").Value
            .Yokin = cdz_GSM.pffs_GetYokinCode(CStr(vmo_Ichiran.Fields("預金種目").Value))
            .NofuKigen = CStr(vmo_Ichiran.Fields("振込指定年").Value & vmo_Ichiran.Fields("振込指定日").Value)
            .SosinBi = CStr(vmo_Ichiran.Fields("送信日").Value)
            .SosinNen = CStr(vmo_Ichiran.Fields("送信年").Value)
            .KozaNo = CStr(vmo_Ichiran.Fields("口座番号").Value)
            .GouKosu = CStr(vmo_Ichiran.Fields("合計口数").Value)
            .GouKingaku = CStr(vmo_Ichiran.Fields("合計金額").Value)
            .No = CStr(vmo_Ichiran.Fields("番号").Value)
            .CallForm = "FM_SIM10"
            ' A null status becomes an empty string, so IsSyoninZumi is never DBNull.
            .IsSyoninZumi = IIf(IsDBNull(vmo_Ichiran.Fields("承認状況").Value), "", vmo_Ichiran.Fields("承認状況").Value)
        End With

        With RirekiInfo
            .FurikomiDate = CDate(vmo_Ichiran.Fields("納付期限").Value)
            .TotalCount = CInt(vmo_Ichiran.Fields("合計口数").Value)
            .TotalValue = CDec(vmo_Ichiran.Fields("合計金額").Value)
            ' OtherInfo is a comma-joined string of the bank code, the last three characters of
            ' the branch code, the deposit type text, the account number through Val (leading
            ' zeros dropped, e.g. "0012345" gives 12345), and the company code.
            .OtherInfo = CStr(vmo_Ichiran.Fields("銀行コード").Value & "," & Strings.Right(vmo_Ichiran.Fields("支店コード").Value, 3) & "," & vmo_Ichiran.Fields("預金種目").Value & "," & Val(vmo_Ichiran.Fields("口座番号").Value) & "," & vmo_Ichiran.Fields("会社コード").Value)

        End With
        '承認または承認取り消しの処理
        If pnss_SyoninIrai2(RetCode) = False Then
            ' RetCode other than 1 writes a history entry with ResultID "9" and sets the focus
            ' flag. If pnfs_SetHokoku2 fails, the transmission never runs and RetCode stays 0, so
            ' this branch is taken. RetCode 1 exits without history.
            If RetCode <> 1 Then
                RirekiInfo.ResultID = "9"
                PCBank.FBWCommon.RirekiLog.pfss_RirekiJoho(RirekiInfo)
                vms_acflg = True
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Sub
            End If
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        ' Success path. pnss_IchiUpdate must run before pnss_End2, because it reads the key fields
        ' of the current vmo_Ichiran row, which pnss_End2 closes.
        RirekiInfo.ResultID = "0"
        PCBank.FBWCommon.RirekiLog.pfss_RirekiJoho(RirekiInfo)

        pnss_IchiUpdate()
        pnss_End2()
        ' Lets pending window messages be processed before FM_SIM12 is prepared and shown.
        Application.DoEvents()
        With FM_SIM12
            .pfss_Start4()
            .Show()
        End With
        Hide()

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    '**********************************************************************************
    'クラス名　　：FM_SIM10
    '
    '処理概要　　：出金口座情報照会ボタン押下時処理
    '
    '引数　　　　：なし
    '
    '戻り値　　　：なし
    '**********************************************************************************
    Private Sub ocmd_Syukin_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_Syukin.Click

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ' Returns to FM_SIM01. The list recordset and FM_SIM09 are closed, and FM_SIM01 is
        ' re-enabled and shown before this form is hidden and disposed.
        Call pnss_End2()
        FM_SIM09.Close()
        FM_SIM01.Enabled = True
        FM_SIM01.Show()
        Hide()
        Dispose()

        FM_SIM11.Dispose()
        FM_SIM13.Dispose()

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    '**********************************************************************************
    '処理概要　：明細ボタン押下処理
    '引数　　　：なし
    '戻り値　　：なし
    '機能　　　：FM_SIM11(別ウィンドウ)を表示する
    '**********************************************************************************
    Private Sub ossc_ToMeisai_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ossc_ToMeisai_0.Click

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ' Forwards to the shared handler with Index 0.
        Dim Index As Integer = 0
        ossc_ToMeisai_Click(Index)

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    Private Sub ossc_ToMeisai_Click(ByRef Index As Integer)

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        ' Reads the grid's current row rather than vmo_Ichiran, and passes those values and the
        ' query text to FM_SIM11 through cdz_GSM.vgu_GouMei. The query takes consignor code,
        ' payment deadline and transmission date as parameters and returns the matching 合計報告TBL
        ' rows in ID order.
        With cdz_GSM.vgu_GouMei
            .KaisyaCd = CType(odbg_Ichiran.CurrentRow.Cells("会社コード").Value, String)
            .Irainin = CType(odbg_Ichiran.CurrentRow.Cells("振込依頼人名").Value, String)
            .KouGin = CType(odbg_Ichiran.CurrentRow.Cells("銀行名").Value, String)
            .Siten = CType(odbg_Ichiran.CurrentRow.Cells("支店名").Value, String)
            .Yokin = cdz_GSM.pffs_GetYokinCode(CType(odbg_Ichiran.CurrentRow.Cells("預金種目").Value, String))
            .NofuKigen = CType(odbg_Ichiran.CurrentRow.Cells("振込指定年").Value & odbg_Ichiran.CurrentRow.Cells("振込指定日").Value, String)
            .SosinBi = CType(odbg_Ichiran.CurrentRow.Cells("送信日").Value, String)
            .SosinNen = CType(odbg_Ichiran.CurrentRow.Cells("送信年").Value, String)
            .KozaNo = CType(odbg_Ichiran.CurrentRow.Cells("口座番号").Value, String)
            .No = CType(odbg_Ichiran.CurrentRow.Cells("番号").Value, String)
            .CallForm = "FM_SIM10"
            .QueryName = "PARAMETERS 委託者コード Text, 納付期限 Text, データ伝送日 DateTime; SELECT DISTINCTROW 合計報告TBL.依頼人名, 合計報告TBL.仕向銀行コード, 合計報告TBL.仕向銀行名, 合計報告TBL.仕向支店コード, 合計報告TBL.仕向支店名, 合計報告TBL.預金種目, 合計報告TBL.口座番号, 合計報告TBL.報告状況, 合計報告TBL.合計報告件数, 合計報告TBL.合計報告金額, 合計報告TBL.委託者コード, 合計報告TBL.データ伝送日, 合計報告TBL.納付期限 From 合計報告TBL Where (((合計報告TBL.委託者コード) = [委託者コード]) And ((合計報告TBL.データ伝送日) = [データ伝送日]) And ((合計報告TBL.納付期限) = [納付期限])) ORDER BY 合計報告TBL.ID"
        End With

        Hide()
        ' Moving the current cell to column 1 and back to column 0 on the same row raises
        ' CurrentCellChanged twice. This re-syncs the number box, the labels and the vmo_Ichiran
        ' position to that row before FM_SIM11 opens.
        If odbg_Ichiran.Rows.Count <> 0 Then
            odbg_Ichiran.CurrentCell = odbg_Ichiran.Rows(odbg_Ichiran.CurrentRow.Index).Cells(1)
            odbg_Ichiran.CurrentCell = odbg_Ichiran.Rows(odbg_Ichiran.CurrentRow.Index).Cells(0)
        End If

        With FM_SIM11
            .pfss_Start3()
            .Show()
        End With

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    '**********************************************************************************
    '処理概要　：終わるボタン押下処理
    '引数　　　：なし
    '戻り値　　：なし
    '機能　　　：ALLアンロード
    '**********************************************************************************
    Private Sub ocsc_End_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_End_0.Click

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Dim Index As Integer = 0
        ocsc_End_Click(Index)

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    ''' <summary>
    ''' Application.Exit raises FormClosing with a reason other than UserClosing, so
    ''' FM_SIM10_FormClosing neither prompts nor cancels.
    ''' </summary>
    Private Sub ocsc_End_Click(ByRef Index As Integer)

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        'UPGRADE_NOTE: End ステートメントはアップグレードされませんでした。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"' をクリックしてください。
        Application.Exit()
    End Sub

    'UPGRADE_WARNING: イベント odbg_Ichiran.CurrentCellChanged はコントロール配列への変換中に変更されており、場合によってはデフォルト プロパティの変更が必要です。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="0F1C9BE1-8FB2-4F94-8F43-6DBD8CAE2C7A"' をクリックしてください。
    Private Sub odbg_Ichiran_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles odbg_Ichiran.CurrentCellChanged

        ' Keeps the number box, the six detail labels and the vmo_Ichiran position in step with
        ' the grid's current row.
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ' The current row can be Nothing, for example while the grid has no rows, so nothing is
        ' updated then.
        If odbg_Ichiran.CurrentRow Is Nothing Then
            TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        ' RecordPostion is set from the grid row index. This relies on the grid and vmo_Ichiran,
        ' both read from Ｗ合計報告表示TBL, listing the rows in the same order.
        If CBool(odbg_Ichiran.RowCount) Then
            odbg_Ichiran.CurrentRow.Selected = True
            otxt_DataNo.text = CStr(odbg_Ichiran.CurrentRow.Cells("番号").Value)
            vmo_Ichiran.RecordPostion = odbg_Ichiran.CurrentRow.Index
        End If

        ' A DBNull cell leaves its label empty rather than failing CStr. The account label uses
        ' 口座番号2, the copy stored without leading zeros.
        If Not IsDBNull(odbg_Ichiran.CurrentRow.Cells("会社コード").Value) Then
            olbl_KaisyaCd.Text = CStr(odbg_Ichiran.CurrentRow.Cells("会社コード").Value)
        Else
            olbl_KaisyaCd.Text = ""
        End If

        If Not IsDBNull(odbg_Ichiran.CurrentRow.Cells("振込依頼人名").Value) Then
            olbl_IraiNin.Text = CStr(odbg_Ichiran.CurrentRow.Cells("振込依頼人名").Value)
        Else
            olbl_IraiNin.Text = ""
        End If

        If Not IsDBNull(odbg_Ichiran.CurrentRow.Cells("銀行名").Value) Then
            olbl_KouGin.Text = CStr(odbg_Ichiran.CurrentRow.Cells("銀行名").Value)
        Else
            olbl_KouGin.Text = ""
        End If

        If Not IsDBNull(odbg_Ichiran.CurrentRow.Cells("支店名").Value) Then
            olbl_Siten.Text = CStr(odbg_Ichiran.CurrentRow.Cells("支店名").Value)
        Else
            olbl_Siten.Text = ""
        End If

        If Not IsDBNull(odbg_Ichiran.CurrentRow.Cells("口座番号2").Value) Then
            olbl_KozaNo.Text = CStr(odbg_Ichiran.CurrentRow.Cells("口座番号2").Value)
        Else
            olbl_KozaNo.Text = ""
        End If

        If Not IsDBNull(odbg_Ichiran.CurrentRow.Cells("預金種目").Value) Then
            olbl_Yokin.Text = CStr(odbg_Ichiran.CurrentRow.Cells("預金種目").Value)
        Else
            olbl_Yokin.Text = ""
        End If

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    '**********************************************************************************
    '処理名　：データ番号got foucs時処理
    '
    '機能　　：データ番号got foucs時の処理を行う
    '**********************************************************************************
    Private Sub otxt_DataNo_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_DataNo.Enter

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ' Selects the whole number on entry, so typing replaces it instead of appending to it.
        otxt_DataNo.selectionStart = 0

        otxt_DataNo.selectionLength = Len(otxt_DataNo.text)

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    ''' <summary>
    ''' Public entry point that rebuilds the list. pnfs_MakeQuery must run first, because
    ''' pnss_AddIchiran and pnss_SyoninHanbetu both read the two recordsets it opens. Those
    ''' recordsets are closed once the list is built.
    ''' </summary>
    Public Sub pfss_Start2()

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        otxt_Syonin.Text = ""
        otxt_Tusin.Text = ""
        olbl_Furikomi.Text = "［" & cdz_GSM.vgs_FuriSyu & "］"

        'クエリーを作る関数
        Call pnfs_MakeQuery()

        '一覧を作る関数
        Call pnss_AddIchiran()

        '承認済状況をセットする
        Call pnss_SyoninHanbetu()

        ' pnss_SyoninHanbetu writes 承認状況 through its own recordset, so vmo_Ichiran is requeried to
        ' see those values.
        vmo_Ichiran.Requery()
        vmo_rsGoukei.Close()
        vmo_rsSumi.Close()

        ' The grid is bound to a separate recordset on the same work table. A non-null
        ' odat_TmpDB.DataSource is what pnfs_SyoninCheck tests as "list loaded".
        Dim rsGrid As Recordset = cdz_Common.vgo_DB.Execute("Ｗ合計報告表示TBL")

        odat_TmpDB.DataSource = rsGrid.DataSource
        rsGrid.Requery()

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub


    '**********************************************************************************
    '処理概要：クエリーを定義する関数
    '引数　　：なし
    '戻り値　：正常終了：True　出力データ無し：False　異常終了：エラーはスロー
    '**********************************************************************************
    Private Function pnfs_MakeQuery() As Boolean

        ' Reaching the end always returns True, and errors from Execute pass up to the caller. For
        ' example, three rows for one key with statuses 0, 0 and 1 give one vmo_rsGoukei row
        ' holding all three sums, but two vmo_rsSumi rows, one for each status.
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim rsc_Command As New Command '変換処理に使用するCommand

        Dim rsc_Command3 As New Command '変換処理に使用するCommand

        With cdz_Common.vgo_DB

            ' Both recordsets are sorted by their grouping keys. pnss_SyoninHanbetu's second Find
            ' relies on rows with the same key being next to each other.
            vmo_rsGoukei = cdz_Common.vgo_DB.Execute("SELECT DISTINCTROW 合計報告TBL.委託者コード, 合計報告TBL.納付期限, 合計報告TBL.データ伝送日, Sum(合計報告TBL.合計報告件数) AS 合計報告件数の合計, Sum(合計報告TBL.合計報告金額) AS 合計報告金額の合計 From 合計報告TBL GROUP BY 合計報告TBL.委託者コード, 合計報告TBL.納付期限, 合計報告TBL.データ伝送日 ORDER BY 合計報告TBL.委託者コード, 合計報告TBL.納付期限, 合計報告TBL.データ伝送日;")
            vmo_rsSumi = cdz_Common.vgo_DB.Execute("SELECT DISTINCTROW 合計報告TBL.納付期限, 合計報告TBL.データ伝送日, 合計報告TBL.委託者コード, 合計報告TBL.報告状況 From 合計報告TBL GROUP BY 合計報告TBL.納付期限, 合計報告TBL.データ伝送日, 合計報告TBL.委託者コード, 合計報告TBL.報告状況 ORDER BY 合計報告TBL.納付期限, 合計報告TBL.データ伝送日, 合計報告TBL.委託者コード, 合計報告TBL.報告状況;")

        End With

        '正常終了
        pnfs_MakeQuery = True

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Function

    '**********************************************************************************
    '処理概要　：一覧を作るための関数(各ロットの合計金額しか出ないもの)
    '引数　　　：なし
    '戻り値　　：なし
    '**********************************************************************************
    Private Sub pnss_AddIchiran()

        ' Rebuilds Ｗ合計報告表示TBL in two transactions. The first takes a snapshot of the detail rows
        ' and empties the work table; the second adds one display row per vmo_rsGoukei group. Any
        ' error rolls back the open transaction and is rethrown.
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim rec_SourceDB As New Recordset
        Dim rectmp As Recordset
        Dim svalYouNouhuKigen As String
        Dim svalItakuCode As String
        Dim valSoushinTukiHi As String
        Dim svalSoushinBi As String
        Dim sval月 As String
        Dim sval日 As String

        Dim dt As System.Data.DataTable = Nothing

        Try

            cdz_Common.vgo_DB.BeginTrans()

            ''''作成済みのTBLをセット
            rec_SourceDB = cdz_Common.vgo_DB.Execute("SELECT DISTINCTROW 合計報告TBL.委託者コード, 合計報告TBL.納付期限, 合計報告TBL.データ伝送日, 合計報告TBL.依頼人名, 合計報告TBL.仕向銀行名, 合計報告TBL.仕向銀行コード, 合計報告TBL.仕向支店名, 合計報告TBL.仕向支店コード, 合計報告TBL.預金種目, 合計報告TBL.口座番号, 合計報告TBL.報告状況 From 合計報告TBL ORDER BY 合計報告TBL.委託者コード, 合計報告TBL.納付期限, 合計報告TBL.データ伝送日, 合計報告TBL.依頼人名, 合計報告TBL.仕向銀行名, 合計報告TBL.仕向支店名, 合計報告TBL.預金種目, 合計報告TBL.口座番号, 合計報告TBL.報告状況;")

            ' The DataTable copy lets dt.Select filter with the same criterion string used for
            ' Find.
            dt = rec_SourceDB.DataSource.Copy()

            ''''一覧表示用テーブルの削除
            Dim sqlstr As String = "DELETE FROM Ｗ合計報告表示TBL"
            cdz_Common.vgo_DB.ExecuteNonQuery(sqlstr, True)

            cdz_Common.vgo_DB.CommitTrans()

            'Cnt==1は一覧表示数に関連される
            vms_Cnt = 1

            ' Numbering restarts at 1, and vmo_Ichiran is reopened over the now empty work table.
            ' rectmp refers to that same recordset, so AddNew and Update write to vmo_Ichiran.
            vmo_Ichiran = cdz_Common.vgo_DB.Execute("Ｗ合計報告表示TBL")

            cdz_Common.vgo_DB.BeginTrans()
            With vmo_rsGoukei
                Do Until .EOF

                    rectmp = vmo_Ichiran

                    With rectmp
                        svalYouNouhuKigen = vmo_rsGoukei.Fields("納付期限").Value
                        svalItakuCode = vmo_rsGoukei.Fields("委託者コード").Value

                        ' The date is written as a #mm/dd/yyyy# literal. The criterion string is
                        ' used both for rec_SourceDB.Find and for dt.Select.
                        sqlstr = "納付期限='" & svalYouNouhuKigen & " '"
                        sqlstr = sqlstr & "and データ伝送日=#" & VB6.Format(vmo_rsGoukei.Fields("データ伝送日").Value, "mm/dd/yyyy") & "#"
                        sqlstr = sqlstr & "and 委託者コード='" & svalItakuCode & "'"
                        'rec_SourceDBをFindする次も使うRecord位置を保存
                        rec_SourceDB.Find(sqlstr, 0, SearchDirectionEnum.adSearchForward)

                        ' Only the first matching detail row, cpySouce(0), supplies the depositor,
                        ' bank, branch, account and deposit type for the group. If none match,
                        ' indexing the empty array throws, and the Catch rolls everything back.
                        Dim cpySouce() As System.Data.DataRow = dt.Select(sqlstr)

                        '合計口数
                        .AddNew() 'ID等の変数にセットする
                        '' 2008.08.28 追加 Ver 1.25
                        .Fields("番号").Value = Strings.Right("00" & CStr(vms_Cnt), 2)
                        ' 番号 keeps the last two digits of the counter: 1 gives "01", 10 gives
                        ' "10", 100 gives "00". The count and amount are stored as "#,##0" text,
                        ' e.g. 1234567 gives "1,234,567".
                        .Fields("合計口数").Value = VB6.Format(vmo_rsGoukei.Fields("合計報告件数の合計").Value, "#,##0")
                        .Fields("合計金額").Value = VB6.Format(vmo_rsGoukei.Fields("合計報告金額の合計").Value, "#,##0")

                        ' 納付期限 is split by bytes: 振込指定年 holds bytes 1-2 and 振込指定日 holds byte 3 to
                        ' the end. 送信日 is stored as "m月d日" and 送信年 as a four-digit year.
                        .Fields("振込指定日").Value = AnsiUtils.AnsiMidB(CStr(svalYouNouhuKigen), 3)
                        .Fields("送信日").Value = VB6.Format(vmo_rsGoukei.Fields("データ伝送日").Value, "m月d日")

                        .Fields("振込指定年").Value = AnsiUtils.AnsiLeftB(CStr(svalYouNouhuKigen), 2)
                        .Fields("送信年").Value = VB6.Format(vmo_rsGoukei.Fields("データ伝送日").Value, "yyyy")

                        .Fields("会社コード").Value = CStr(svalItakuCode)
                        ' Each two-byte piece of 納付期限 is right-aligned in two characters, padded
                        ' with spaces. "123456" gives "12/34/56", and a one-character piece "7"
                        ' becomes " 7".
                        sval月 = Strings.Right(Space(2) & CStr(VB6.Format(AnsiUtils.AnsiMidB(CStr(svalYouNouhuKigen), 3, 2))), 2)
                        sval日 = Strings.Right(Space(2) & CStr(VB6.Format(AnsiUtils.AnsiMidB(CStr(svalYouNouhuKigen), 5, 2))), 2)
                        svalYouNouhuKigen = Strings.Right(Space(2) & CStr(VB6.Format(AnsiUtils.AnsiMidB(CStr(svalYouNouhuKigen), 1, 2))), 2)
                        .Fields("納付期限").Value = svalYouNouhuKigen & "/" & sval月 & "/" & sval日

                        ' 送信月日 is built the same way from the transmission date's month and day
                        ' without leading zeros. A single-digit month becomes " m", so the result
                        ' is always five characters.
                        svalSoushinBi = Strings.Right(Space(2) & CStr(VB6.Format(vmo_rsGoukei.Fields("データ伝送日").Value, "m")), 2)
                        valSoushinTukiHi = Strings.Right(Space(2) & CStr(VB6.Format(vmo_rsGoukei.Fields("データ伝送日").Value, "d")), 2)
                        .Fields("送信月日").Value = svalSoushinBi & "/" & valSoushinTukiHi

                        .Fields("振込依頼人名").Value = cpySouce(0).Item("依頼人名")
                        .Fields("銀行名").Value = cpySouce(0).Item("仕向銀行名")
                        .Fields("支店名").Value = cpySouce(0).Item("仕向支店名")
                        .Fields("銀行コード").Value = cpySouce(0).Item("仕向銀行コード")
                        .Fields("支店コード").Value = cpySouce(0).Item("仕向支店コード")
                        .Fields("口座番号").Value = cpySouce(0).Item("口座番号")
                        ' 口座番号2 is the account number as an integer, without leading zeros:
                        ' "0012345" gives "12345". A non-numeric account fails CInt and rolls back
                        ' the batch.
                        .Fields("口座番号2").Value = CStr(CInt(cpySouce(0).Item("口座番号")))
                        ' The deposit type is stored as display text; ocsc_Access_Click turns it
                        ' back into a code with pffs_GetYokinCode.
                        .Fields("預金種目").Value = cdz_GSM.pffs_GetYokinNaiyo(cpySouce(0).Item("預金種目"))
                        .Update()

                    End With

                    ' One display row is added for each vmo_rsGoukei group, so 番号 follows that
                    ' recordset's key order.
                    vms_Cnt = vms_Cnt + 1
                    vmo_rsGoukei.MoveNext()

                Loop
            End With

            ' The display rows are committed only after every group has been added.
            rec_SourceDB.Close()
            cdz_Common.vgo_DB.CommitTrans()

        Catch ex As Exception
            'ロールバックのオープン
            TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            cdz_Common.vgo_DB.RollbackTrans()
            Throw ex
        End Try

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        '抜ける

    End Sub

    '**********************************************************************************
    '処理概要　：承認済の項目をセットする
    '引数　　　：なし
    '戻り値　　：なし
    '**********************************************************************************
    Private Sub pnss_SyoninHanbetu()

        ' Sets 承認状況 on each work-table row from the 報告状況 values found for its key in vmo_rsSumi.
        ' Any error rolls back and is rethrown.
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")


        Dim rsCheck As New Recordset 'FTRのレコードセット


        Dim SyoninFlag As Integer

        Try

            cdz_Common.vgo_DB.BeginTrans()

            rsCheck = cdz_Common.vgo_DB.Execute("SELECT * FROM Ｗ合計報告表示TBL")

            With rsCheck

                Do Until .EOF

                    '---------------------------------------------------'
                    '作成済み一覧表：振込指定日、送信日、依頼人コードをキーにして
                    '承認済合計報告TBLをサーチ
                    '承認済合計報告テーブルには該当する依頼人コードのレコードが1件
                    '存在するか、存在しないかの2つのケース.
                    '報告状況は両ケースとも"未送信"の状態にある.
                    '1.レコードが存在しないケース
                    'この場合、一覧表＝未済、但し、作成日時が存在しない
                    '2.レコードが存在するケース
                    '依頼人コードが1件のみヒットする条件でサーチ
                    'し、ヒットした該当レコードの報告状況を得る.
                    '"未送信"、"一部済"の2つがある.
                    '未送信状況にある場合、   済、
                    '一部送信の状況にある時　一部済
                    '---------------------------------------------------'

                    vms_SqlStr = "納付期限 = '" & .Fields("振込指定年").Value & .Fields("振込指定日").Value & "'"
                    vms_SqlStr = vms_SqlStr & " and データ伝送日 = " & cdz_GSM.pffs_GetHenkan(.Fields("送信年").Value & "年" & .Fields("送信日").Value)
                    vms_SqlStr = vms_SqlStr & " and 委託者コード = '" & .Fields("会社コード").Value & "'"

                    ' The key is rebuilt from the row: 振込指定年 & 振込指定日 gives the original 納付期限, and
                    ' pffs_GetHenkan converts "yyyy年m月d日" for データ伝送日. The first Find lands on the
                    ' lowest status for that key.
                    vmo_rsSumi.Find(vms_SqlStr, 0, SearchDirectionEnum.adSearchForward)

                    SyoninFlag = vmo_rsSumi.Fields("報告状況").Value

                    ' Because vmo_rsSumi is sorted by key and then status, a second match found
                    ' after skipping one row means the key has more than one status. Statuses 0
                    ' and 1 give "一部済". A single status 1 gives "済", a single 0 gives "未済", and
                    ' any other value leaves the column unset.
                    vmo_rsSumi.Find(vms_SqlStr, 1, SearchDirectionEnum.adSearchForward)

                    If Not vmo_rsSumi.EOF Then
                        .Fields("承認状況").Value = "一部済"
                    Else

                        Select Case SyoninFlag

                            Case 1
                                .Fields("承認状況").Value = "済"
                                '一覧表示ファイルの承認未済欄に"済"をセット
                            Case 0
                                .Fields("承認状況").Value = "未済"
                            Case Else
                                '一覧表示ファイルの承認未済欄になにもセット無し
                        End Select

                    End If

                    ' Written through rsCheck, which is why pfss_Start2 requeries vmo_Ichiran
                    ' afterwards.
                    .Update()
                    .MoveNext()

                Loop

            End With
            rsCheck.Close()
            cdz_Common.vgo_DB.CommitTrans()

        Catch ex As Exception
            'ロールバックのオープン
            TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            cdz_Common.vgo_DB.RollbackTrans()
            Throw ex
        End Try

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        '抜ける
    End Sub

    '**********************************************************************************
    '関数名　：合計報告：送信内容の照会（一覧表示）の解放
    '
    '機能　　：Close処理を行う
    '**********************************************************************************
    Public Sub pnss_End2()

        ' Only vmo_Ichiran is closed here. After this call its fields cannot be read until
        ' pfss_Start2 reopens it through pnss_AddIchiran.
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        '一覧表示用レコードセットの解放
        vmo_Ichiran.Close()

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    ''' <summary>
    ''' Marks the selected lot as sent. It rebuilds the three keys from the current vmo_Ichiran row
    ''' and sets 報告状況 to 1 only where it is 0, so rows already at 1 are left unchanged. Errors roll
    ''' back and are rethrown.
    ''' </summary>
    Private Sub pnss_IchiUpdate()

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim str納付期限 As Object
        Dim str合計作成日時 As Object

        ' 振込指定年 & 振込指定日 gives back the stored 納付期限 text. The date literal is "#" & year & "/" &
        ' mm/dd & "#".
        str納付期限 = vmo_Ichiran.Fields("振込指定年").Value & vmo_Ichiran.Fields("振込指定日").Value
        str合計作成日時 = "#" & vmo_Ichiran.Fields("送信年").Value & "/" & VB6.Format(vmo_Ichiran.Fields("送信日").Value, "mm/dd") & "#"

        Try

            cdz_Common.vgo_DB.BeginTrans()

            'FM_SIM14で承認した送信予約済の作成済み合計報告TBL（納付期限と合計作成日時をキーにする）のレコードを送信済に更新
            Dim sqlstr As String
            sqlstr = "UPDATE "
            sqlstr = sqlstr & "合計報告TBL "
            sqlstr = sqlstr & "SET "
            sqlstr = sqlstr & "合計報告TBL.報告状況 = 1"

            '' 2008.08.30 変更 送信済み以外を選択するもの
            sqlstr = sqlstr & " WHERE (((合計報告TBL.報告状況)=0"

            sqlstr = sqlstr & ") AND ((合計報告TBL.委託者コード)= '"
            ' Single quotes in the company code and deadline are doubled so they stay inside the
            ' SQL string literals.
            sqlstr = sqlstr & Replace(vmo_Ichiran.Fields("会社コード").Value & "", "'", "''")
            sqlstr = sqlstr & "') AND ((合計報告TBL.納付期限)= '"
            sqlstr = sqlstr & Replace(str納付期限 & "", "'", "''")
            sqlstr = sqlstr & "') AND ((合計報告TBL.データ伝送日)="
            sqlstr = sqlstr & str合計作成日時
            sqlstr = sqlstr & "));"

            cdz_Common.vgo_DB.ExecuteNonQuery(sqlstr, True)

            cdz_Common.vgo_DB.CommitTrans()

        Catch ex As Exception
            'ロールバックのオープン
            TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            cdz_Common.vgo_DB.RollbackTrans()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Throw ex
        End Try

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    '**********************************************************************************
    '処理名　：承認処理(送信)
    '
    '機能　　：選択データを承認して送信する処理
    '
    '戻り値　：正常：True  異常：False
    '**********************************************************************************
    Private Function pnss_SyoninIrai2(ByRef RetCode As Integer) As Boolean

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        ' Old request, message and status files are removed before the report file is built and
        ' sent. A missing old file is no failure; a failed report file stops the send. RetCode comes
        ' from the transmission step.
        Dim Bret As Boolean '関数戻り値

        '依頼テキストファイルのデリート
        Bret = cdz_GSM.pffs_DeleteIraiFile()
        '通信電文ファイルのデリート
        Bret = cdz_GSM.pffs_DeleteTusinFile()
        'ステータスファイルのデリート
        Bret = cdz_GSM.pffs_DeleteStatusFile()

        ' The deletion results are overwritten here. Only the report file result decides whether
        ' pnfs_SetTusin2 runs; if it fails, RetCode keeps the caller's value.
        Bret = pnfs_SetHokoku2()
        '正常終了

        If Bret Then Bret = pnfs_SetTusin2(RetCode)

        ' On any failure, focus goes to the approval password box.
        If Bret = False Then
            otxt_Syonin.Focus()
        End If

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

        Return Bret

    End Function

    '**********************************************************************************
    '処理名　：通信処理
    '
    '機能　　：通信処理を行う
    '
    '戻り値　：正常：True  異常：False
    '**********************************************************************************

    Private Function pnfs_SetTusin2(ByRef RetCode As Integer) As Boolean

        ' Fills cdz_GSM.vgu_Tusin from the shared lot data and the two password boxes, runs
        ' FileSend with this form as owner, then re-activates the form. pffs_TusinRetCdChk turns
        ' RetCode into the Boolean result. RetCode is also passed back to the caller, which treats
        ' 1 separately.
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim Bret As Boolean '戻り値
        Dim lpw_Shonin As String 'パスワード

        lpw_Shonin = otxt_Syonin.Text

        With cdz_GSM.vgu_Tusin

            .ServiceNum = cdz_GSM.pffs_SyoninService()
            .date3 = CType(VB6.Format(cdz_GSM.vgu_GouIch.NofuKigen, "yyyy") & VB6.Format(cdz_GSM.vgu_GouIch.NofuKigen, "mmdd"), Char())
            .date2 = CType(VB6.Format(cdz_GSM.vgu_GouIch.SosinBi, "mmdd"), Char())
            .PassWord1 = otxt_Tusin.Text
            ' Only the first six bytes of the approval password are sent.
            .PassWord2 = AnsiUtils.AnsiLeftB(lpw_Shonin, 6)
            .ItakuCode = CType("", Char())

            RetCode = FileSend.pffs_FileSend(Me, cdz_GSM.vgu_Tusin)
            Activate()

            'リターンコードチェック&エラー表示
            Bret = cdz_GSM.pffs_TusinRetCdChk(RetCode)

        End With

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

        Return Bret

    End Function


    '**********************************************************************************
    '処理名　：報告用パラメータファイルのセット
    '
    '機能　　：報告用パラメータファイルのセット
    '
    '戻り値　：正常：True  異常：False
    '**********************************************************************************

    Public Function pnfs_SetHokoku2() As Boolean

        ' Builds the fixed-width HOKOKU_HOST record for the selected lot and passes it to
        ' pffs_CngAnsyo with the path vgs_Path & "FSEND".
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim Bret As Boolean '戻り値

        'MOVE　文に変わってずらっとMAP定義からコピー
        Dim Bdat As HOKOKU_HOST 'ホストデータ
        Dim gkaisu As Integer '個数
        Dim gkingaku As Decimal '金額
        Dim nofukigen As String '納付期限
        Dim sakuseibi As String '作成日

        Dim su As SUM_SYONIN

        With vgu_GouIch
            ' GouKosu and GouKingaku hold "#,##0" text, which CInt and CDec parse back, e.g.
            ' "1,234" gives 1234. sakuseibi joins the year with "m月d日" into "yyyy年m月d日".
            gkaisu = CInt(.GouKosu)
            gkingaku = CDec(.GouKingaku)
            nofukigen = .NofuKigen
            sakuseibi = .SosinNen & "年" & .SosinBi
        End With

        ' su carries the lot key to pnns_SumSyonin2, which returns the sent and unsent totals in
        ' the same structure.
        With su

            .ItakuCd = cdz_GSM.vgu_GouIch.KaisyaCd
            .NofuKigen = nofukigen
            .SosinBi = sakuseibi

        End With
        '送信済、未送信済件数、金額の算出処理
        Call pnns_SumSyonin2(su)

        With Bdat

            .DataKu = "1"
            .SoDataSyu = cdz_GSM.pffs_SyoninDataSyu()
            .CodeKu = "0"
            ' Text fields are left-aligned, space-padded and cut to a byte width, e.g. company
            ' code "1234" gives "1234" plus six spaces. The cut counts bytes, so a double-byte
            ' character takes two positions.
            .ItakuCode = AnsiUtils.AnsiLeftB(cdz_GSM.vgu_GouIch.KaisyaCd & Space(10), 10)
            .NofuKigen = nofukigen
            .Dumy2 = Space(2)
            .DataTenBi = VB6.Format(sakuseibi, "yyyymmdd")
            .IraiMei = AnsiUtils.AnsiLeftB(cdz_GSM.vgu_GouIch.Irainin & Space(40), 40)
            .GinkoCode = AnsiUtils.AnsiLeftB(cdz_GSM.vgu_GouIch.KouGinCd & Space(4), 4)
            .GinkoName = AnsiUtils.AnsiLeftB(cdz_GSM.vgu_GouIch.KouGin & Space(15), 15)
            .SitenCode = AnsiUtils.AnsiLeftB(cdz_GSM.vgu_GouIch.SitenCd & Space(4), 4)
            .SitenName = AnsiUtils.AnsiLeftB(cdz_GSM.vgu_GouIch.Siten & Space(15), 15)
            .YokinSyu = AnsiUtils.AnsiLeftB(cdz_GSM.vgu_GouIch.Yokin & Space(1), 1)
            .KozaNo = AnsiUtils.AnsiLeftB(cdz_GSM.vgu_GouIch.KozaNo & Space(8), 8)

            ' Number fields are right-aligned with zeros: 35 items gives "0000035" in 7 positions,
            ' and amounts fill 15. A value longer than the field keeps only its rightmost bytes.
            .GoukeiKen = AnsiUtils.AnsiRightB(New String("0"c, 7) & gkaisu, 7)
            .GoukeiKin = AnsiUtils.AnsiRightB(New String("0"c, 15) & gkingaku, 15)

            .SudeGoukeiKen = AnsiUtils.AnsiRightB(New String("0"c, 7) & CStr(su.SumiKen), 7)
            .SudeGoukeiKin = AnsiUtils.AnsiRightB(New String("0"c, 15) & CStr(su.SumiKin), 15)
            .TuikaGoukeiKen = AnsiUtils.AnsiRightB(New String("0"c, 7) & CStr(su.MisumiKen), 7)
            .TuikaGoukeiKin = AnsiUtils.AnsiRightB(New String("0"c, 15) & CStr(su.MisumiKin), 15)

            .HokokuJo = Space(1)
            .OldAnsyu = Space(6)
            .NewAnsyo = Space(6)

            .Dumy = Space(4)

        End With

        Bret = cdz_GSM.pffs_CngAnsyo(Bdat, cdz_Common.vgs_Path & "FSEND")

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

        Return Bret

    End Function


    '**********************************************************************************
    '処理名　：送信済、未送信済件数、金額の算出処理
    '
    '機能　　：送信済、未送信済件数、金額の算出処理
    '**********************************************************************************

    Private Sub pnns_SumSyonin2(ByRef vvu_SumSyonin As SUM_SYONIN)

        ' Totals one lot's rows by 報告状況. Status 0 goes to MisumiKen and MisumiKin, status 1 to
        ' SumiKen and SumiKin, and other statuses are ignored. With no rows, all four stay 0. For
        ' example, status 0 rows with 3 and 2 items give MisumiKen 5.
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim rec_SourceDB As Recordset 'FTRのレコードセット

        rec_SourceDB = New Recordset

        '初期化
        vvu_SumSyonin.SumiKen = 0
        vvu_SumSyonin.SumiKin = 0
        vvu_SumSyonin.MisumiKen = 0
        vvu_SumSyonin.MisumiKin = 0

        'Buf変数に日付を合わせる
        Dim str作成日 As String = VB6.Format(vvu_SumSyonin.SosinBi, "yyyy/m/d")

        Dim sqlstr As String

        sqlstr = "SELECT DISTINCTROW "
        sqlstr = sqlstr & "合計報告TBL.報告状況, "
        sqlstr = sqlstr & "Sum(合計報告TBL.合計報告件数"
        sqlstr = sqlstr & ") AS 合計報告件数の合計, "
        sqlstr = sqlstr & "Sum(合計報告TBL.合計報告金額 "
        sqlstr = sqlstr & ") AS 合計報告金額の合計 "
        sqlstr = sqlstr & "FROM 合計報告TBL "
        sqlstr = sqlstr & "WHERE (((合計報告TBL.委託者コード)= '"
        sqlstr = sqlstr & Replace(vvu_SumSyonin.ItakuCd, "'", "''")
        sqlstr = sqlstr & "') AND ((合計報告TBL.納付期限)= '"
        sqlstr = sqlstr & Replace(vvu_SumSyonin.NofuKigen, "'", "''")
        '' 2008.09.02 変数にすり変える
        sqlstr = sqlstr & "') AND ((合計報告TBL.データ伝送日)="
        sqlstr = sqlstr & "#" & str作成日 & "#"
        sqlstr = sqlstr & ")) "

        sqlstr = sqlstr & "GROUP BY 合計報告TBL.報告状況 "
        sqlstr = sqlstr & "ORDER BY 合計報告TBL.報告状況 ;"
        rec_SourceDB = cdz_Common.vgo_DB.Execute(sqlstr)

        With rec_SourceDB
            Do Until .EOF

                Select Case .Fields("報告状況").Value

                    '未送信の件数、金額の取得処理
                    Case 0
                        '' 2008.08.30 追加　未送信の件数を標準とする
                        vvu_SumSyonin.MisumiKen = CInt(.Fields("合計報告件数の合計").Value)
                        vvu_SumSyonin.MisumiKin = CDec(.Fields("合計報告金額の合計").Value)
                    Case 1
                        ''送信済の件数、金額の取得処理
                        vvu_SumSyonin.SumiKen = CInt(.Fields("合計報告件数の合計").Value)
                        vvu_SumSyonin.SumiKin = CDec(.Fields("合計報告金額の合計").Value)
                    Case Else
                        '一覧報告状況の内容がない場合　正常終了で抜ける
                End Select

                .MoveNext()

            Loop

            .Close()

        End With

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    ''' <summary>
    ''' Selects all text on entry, so a retyped approval password replaces the old one.
    ''' </summary>
    Private Sub otxt_Syonin_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_Syonin.Enter

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        otxt_Syonin.SelectionStart = 0
        otxt_Syonin.SelectionLength = Len(otxt_Syonin.Text)

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    ''' <summary>
    ''' Selects all text on entry, so a retyped message password replaces the old one.
    ''' </summary>
    Private Sub otxt_Tusin_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_Tusin.Enter

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        otxt_Tusin.SelectionStart = 0
        otxt_Tusin.SelectionLength = Len(otxt_Tusin.Text)

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub
End Class
