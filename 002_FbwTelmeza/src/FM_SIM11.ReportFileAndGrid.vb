' Builds a one-record report send file from the totals in 合計報告TBL, and keeps the detail labels on
' this form in step with the grid. pnfs_SetHokoku3 reads the shared vgu_GouIch and calls
' pnns_SumSyonin3 to total counts and amounts by report status. It then packs a fixed-width
' HOKOKU_HOST record and passes it to pffs_CngAnsyo with the path vgs_Path & "FSEND". The grid
' events copy the selected row into the labels, and the navigation buttons run pnss_End3 before
' hiding or disposing forms and showing another screen.
Option Strict Off
Option Explicit On

Imports PCBank.FBWCommon
Imports FTRLibrary.PCBank.FBWCommon.DB
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Class FM_SIM11
    Inherits PCBank.FBWCommon.BaseForm

    ''' <summary>
    ''' 合計報告TBLをもとに報告送信ファイルを作成する
    ''' </summary>
    ''' <returns>復帰値（True：正常終了、False：異常終了）</returns>
    Public Function pnfs_SetHokoku3() As Boolean
        TraceLog.DebugLog(vgs_UserID, "開始")

        Dim vlb_Ret As Boolean '復帰値
        Dim vlu_UnchinIriData As HOKOKU_HOST
        Dim vll_SosinBi As String
        Dim vll_NofuKigen As String
        Dim vlu_SumSyonin As SUM_SYONIN
        Dim vll_SumiKen As Integer '全体の件数
        Dim vll_SumiKin As Decimal '全体の金額

        With vgu_GouIch '合計報告TBL

            '報告送信対象期間を取得する
            vll_NofuKigen = .NofuKigen
            ' The send year is joined to the send-day text with "年" so that the result can be read
            ' as a date, both by Format "yyyymmdd" below and by the date literal in
            ' pnns_SumSyonin3.
            vll_SosinBi = .SosinNen & "年" & .SosinBi

            ' The consignor code comes from the label that the grid's CurrentCellChanged handler
            ' fills from 会社コード, so the selected grid row decides which rows are totalled when the
            ' filtered query runs.
            vlu_SumSyonin.ItakuCd = olbl_KaisyaCd.Text
            vlu_SumSyonin.NofuKigen = vll_NofuKigen
            vlu_SumSyonin.SosinBi = vll_SosinBi

            '合計報告TBLの件数、金額を合計する
            Call pnns_SumSyonin3(vlu_SumSyonin)

            ' The overall totals are done plus not-yet-done; pnns_SumSyonin3 keeps only statuses 0
            ' and 1, so rows with any other status add nothing here.
            vll_SumiKen = vlu_SumSyonin.SumiKen + vlu_SumSyonin.MisumiKen '全体の件数を求める
            vll_SumiKin = vlu_SumSyonin.SumiKin + vlu_SumSyonin.MisumiKin '全体の金額を求める

            'レコードを作成する
            vlu_UnchinIriData.DataKu = "1"
            vlu_UnchinIriData.SoDataSyu = pffs_SyoninDataSyu()
            vlu_UnchinIriData.CodeKu = "0"
            ' Text fields are padded with spaces and then cut to a fixed byte width by AnsiLeftB,
            ' so each is left-justified; a value longer than 10 bytes loses its tail.
            vlu_UnchinIriData.ItakuCode = AnsiLeftB(olbl_KaisyaCd.Text & Space(10), 10) '委託者コード
            vlu_UnchinIriData.NofuKigen = vll_NofuKigen '納付期限
            vlu_UnchinIriData.Dumy2 = Space(2) 'ダミー
            vlu_UnchinIriData.DataTenBi = VB6.Format(vll_SosinBi, "yyyymmdd") '配信日時
            vlu_UnchinIriData.IraiMei = AnsiLeftB(vgu_GouIch.Irainin & Space(40), 40) '依頼人名
            vlu_UnchinIriData.GinkoCode = AnsiLeftB(vgu_GouIch.KouGinCd & Space(4), 4) '銀行CODE
            vlu_UnchinIriData.GinkoName = AnsiLeftB(vgu_GouIch.KouGin & Space(15), 15) '銀行名
            vlu_UnchinIriData.SitenCode = AnsiLeftB(vgu_GouIch.SitenCd & Space(4), 4) '支店CODE
            vlu_UnchinIriData.SitenName = AnsiLeftB(vgu_GouIch.Siten & Space(15), 15) '支店名
            ' CStr turns the deposit type into text, and only its first byte is kept in the
            ' one-byte field.
            vlu_UnchinIriData.YokinSyu = AnsiLeftB(CStr(vgu_GouIch.Yokin) & Space(1), 1) '預金種目
            vlu_UnchinIriData.KozaNo = AnsiLeftB(vgu_GouIch.KozaNo & Space(8), 8) '口座番号
            ' Numeric fields are right-justified with zeros: seven zeros are put in front and the
            ' rightmost 7 bytes are kept, so 42 becomes "0000042". A count with more than 7 digits
            ' would keep only its low digits.
            vlu_UnchinIriData.GoukeiKen = AnsiRightB(New String("0", 7) & CStr(vll_SumiKen), 7) '合計件数
            vlu_UnchinIriData.GoukeiKin = AnsiRightB(New String("0", 15) & CStr(vll_SumiKin), 15) '合計金額
            ' The done and not-done subtotals use the same zero-padding as the grand totals, at 7
            ' bytes for counts and 15 for amounts.
            vlu_UnchinIriData.SudeGoukeiKen = AnsiRightB(New String("0", 7) & CStr(vlu_SumSyonin.SumiKen), 7) '済件数計
            vlu_UnchinIriData.SudeGoukeiKin = AnsiRightB(New String("0", 15) & CStr(vlu_SumSyonin.SumiKin), 15) '済金額計
            vlu_UnchinIriData.TuikaGoukeiKen = AnsiRightB(New String("0", 7) & CStr(vlu_SumSyonin.MisumiKen), 7) '未済件数計
            vlu_UnchinIriData.TuikaGoukeiKin = AnsiRightB(New String("0", 15) & CStr(vlu_SumSyonin.MisumiKin), 15) '未済金額計
            ' The status and the old and new code fields are sent as blanks of their fixed widths,
            ' so the record length stays the same.
            vlu_UnchinIriData.HokokuJo = Space(1) '報告状況
            vlu_UnchinIriData.OldAnsyu = Space(6)       '旧暗証
            vlu_UnchinIriData.NewAnsyo = Space(6)       '新暗証
            vlu_UnchinIriData.Dumy = Space(4)           'ダミー

            'ファイル作成
            vlb_Ret = pffs_CngAnsyo(vlu_UnchinIriData, vgs_Path & "FSEND")

        End With

        Call TraceLog.DebugLog(vgs_UserID, "終了")
        ' The result is whatever pffs_CngAnsyo returned; nothing else in this function changes it.
        Return vlb_Ret

    End Function

    '------------------------------------------------------------------------------------------
    ' 機能              ：合計報告TBLから件数、金額情報を合計する
    ' 返 送 値          ：NONE
    '------------------------------------------------------------------------------------------
    Private Sub pnns_SumSyonin3(ByRef vvu_SumSyonin As SUM_SYONIN)
        TraceLog.DebugLog(vgs_UserID, "開始")

        ' The recordset is filled by one of the two queries below and closed after its rows are
        ' read.
        Dim vlo_SumSyonin As New Recordset '作業用RECSET

        '件数と金額を初期化
        vvu_SumSyonin.SumiKen = 0
        vvu_SumSyonin.SumiKin = 0
        vvu_SumSyonin.MisumiKen = 0
        vvu_SumSyonin.MisumiKin = 0

        Dim strSQL As String

        ' When the caller is the list screen, the totals are limited to one consignor code, due
        ' date and transmission date; otherwise the whole table is grouped by status.
        If vgu_GouMei.CallForm = "FM_SIM10" Then

            strSQL = "SELECT DISTINCTROW "
            strSQL = strSQL & "合計報告TBL.報告状況, "
            strSQL = strSQL & "Sum(合計報告TBL.合計報告件数"
            strSQL = strSQL & ") AS 合計報告件数の合計, "
            strSQL = strSQL & "Sum(合計報告TBL.合計報告金額 "
            strSQL = strSQL & ") AS 合計報告金額の合計 "
            strSQL = strSQL & "FROM 合計報告TBL "
            strSQL = strSQL & "WHERE (((合計報告TBL.委託者コード)= '"
            ' Single quotes are doubled so that a quote in the value stays inside the SQL string
            ' literal.
            strSQL = strSQL & Replace(vvu_SumSyonin.ItakuCd, "'", "''")
            strSQL = strSQL & "') AND ((合計報告TBL.納付期限)= '"
            strSQL = strSQL & Replace(vvu_SumSyonin.NofuKigen, "'", "''")
            strSQL = strSQL & "') AND ((合計報告TBL.データ伝送日)="
            ' The send date is written as a #y/m/d# date literal so that it compares as a date
            ' with the transmission-date column.
            strSQL = strSQL & "#" & VB6.Format(vvu_SumSyonin.SosinBi, "yyyy/m/d") & "#"
            strSQL = strSQL & ")) GROUP BY 合計報告TBL.報告状況 "
            strSQL = strSQL & "ORDER BY 合計報告TBL.報告状況 ;"

            vlo_SumSyonin = vgo_DB.Execute(strSQL)

        Else
            '全ての条件を対象に合計を取得する
            vlo_SumSyonin = vgo_DB.Execute("SELECT DISTINCTROW 報告状況, Sum(合計報告件数) AS 合計報告件数の合計, Sum(合計報告金額) AS 合計報告金額の合計 From 合計報告TBL GROUP BY 報告状況 ORDER BY 報告状況;")
        End If

        With vlo_SumSyonin
            ' GROUP BY returns at most one row per status, so each Case below is assigned once; if
            ' no rows come back, the totals stay at zero.
            While Not .EOF '最後になるまで
                '報告状況で処理を分岐する
                Select Case .Fields("報告状況").Value
                    Case 0 '未送信データの合計
                        vvu_SumSyonin.MisumiKen = .Fields("合計報告件数の合計").Value
                        vvu_SumSyonin.MisumiKin = .Fields("合計報告金額の合計").Value
                    Case 1 '送信完了データの合計
                        vvu_SumSyonin.SumiKen = .Fields("合計報告件数の合計").Value
                        vvu_SumSyonin.SumiKin = .Fields("合計報告金額の合計").Value
                    Case Else
                End Select
                Call .MoveNext()
            End While

            Call .Close()
        End With

        Call TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub


    ''' <summary>
    ''' The labels are filled from the grid's current row each time the current cell moves, and
    ''' ossc_ToIchiran_Click relies on this. The handler returns early when there is no current row,
    ''' for example while the grid is empty.
    ''' </summary>
    Private Sub odbg_Meisai_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles odbg_Meisai.CurrentCellChanged

        'ログ出力
        TraceLog.InfoLog(vgs_UserID, "開始")

        If odbg_Meisai.CurrentRow Is Nothing Then
            Call TraceLog.InfoLog(vgs_UserID, "終了")
            Exit Sub
        End If
        '会社コード
        If IsDBNull(odbg_Meisai.CurrentRow.Cells("会社コード").Value()) = False Then
            olbl_KaisyaCd.Text = odbg_Meisai.CurrentRow.Cells("会社コード").Value
        Else
            olbl_KaisyaCd.Text = ""
        End If

        '振込依頼人名
        If IsDBNull(odbg_Meisai.CurrentRow.Cells("振込依頼人名").Value()) = False Then
            olbl_IraiNin.Text = odbg_Meisai.CurrentRow.Cells("振込依頼人名").Value
        Else
            olbl_IraiNin.Text = ""
        End If

        '銀行名
        If IsDBNull(odbg_Meisai.CurrentRow.Cells("銀行名").Value()) = False Then
            olbl_KouGin.Text = odbg_Meisai.CurrentRow.Cells("銀行名").Value
        Else
            olbl_KouGin.Text = ""
        End If
        '支店名
        If IsDBNull(odbg_Meisai.CurrentRow.Cells("支店名").Value()) = False Then
            olbl_Siten.Text = odbg_Meisai.CurrentRow.Cells("支店名").Value
        Else
            olbl_Siten.Text = ""
        End If
        '口座番号
        If IsDBNull(odbg_Meisai.CurrentRow.Cells("口座番号2").Value()) = False Then
            ' The account-number label is read from the column 口座番号2.
            olbl_KozaNo.Text = odbg_Meisai.CurrentRow.Cells("口座番号2").Value
        Else
            olbl_KozaNo.Text = ""
        End If
        '預金種目
        If IsDBNull(odbg_Meisai.CurrentRow.Cells("預金種目").Value()) = False Then
            olbl_Yokin.Text = odbg_Meisai.CurrentRow.Cells("預金種目").Value
        Else
            olbl_Yokin.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Moves vmo_Meisai to the entered row and shows its send month and day and its transfer-due
    ''' year, month and day.
    ''' </summary>
    Private Sub odbg_Meisai_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles odbg_Meisai.RowEnter
        TraceLog.DebugLog(vgs_UserID, "開始")
        With vmo_Meisai
            '選択した行を行を選択状態にする
            odbg_Meisai.Rows(e.RowIndex).Selected = True
            ' The position is set before the Fields reads below; without it, the labels would show
            ' the previous record. This assumes that grid row indexes match recordset positions.
            vmo_Meisai.RecordPostion = e.RowIndex
            'データグリッドにセットされている現在の行をVmo_Meisaiのカレント行にする
            '送信月
            olbl_SosinTuki.Text = VB6.Format(.Fields("送信年").Value & "年" & .Fields("送信日").Value, "m")
            '送信日
            olbl_SosinBi.Text = VB6.Format(.Fields("送信年").Value & "年" & .Fields("送信日").Value, "d")
            '期限年
            olbl_KigenNen.Text = VB6.Format(.Fields("振込指定年").Value, "")
            '期限月
            olbl_KigenTuki.Text = VB6.Format(AnsiMidB(.Fields("振込指定日").Value, 1, 2), "")
            '期限日
            olbl_KigenBi.Text = VB6.Format(AnsiMidB(.Fields("振込指定日").Value, 3), "")
        End With
        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub


    '------------------------------------------------------------------------------------------
    ' 機能説明          ：一覧へボタンの処理
    ' 特例              ：なし
    '------------------------------------------------------------------------------------------
    Private Sub ossc_ToIchiran_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ossc_ToIchiran_0.Click
        ' The button passes index 0 to the shared click logic.
        TraceLog.InfoLog(vgs_UserID, "開始")
        Dim Index As Integer = 0
        ossc_ToIchiran_Click(Index)
        TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub
    ''' <summary>
    ''' If there are records, the selection is moved to row 0 and the current cell is set to column
    ''' 1 and then to column 0. The two moves force CurrentCellChanged to fire even when column 0
    ''' was already current, so the labels are refilled from the first row before the form is hidden
    ''' and the list is shown.
    ''' </summary>
    Private Sub ossc_ToIchiran_Click(ByRef Index As Integer)
        TraceLog.DebugLog(vgs_UserID, "開始")
        'レコードセットが内容を保持しているならば
        If rec_TmpDB.EOF = False Then
            'DataGridView1の1行目を選択する
            Me.odbg_Meisai.Rows(0).Selected = True
            'DataGridView1の2列目を選択する
            Me.odbg_Meisai.CurrentCell = Me.odbg_Meisai.Rows(Me.odbg_Meisai.CurrentRow.Index).Cells(1)
            'DataGridView1の1列目を選択する
            Me.odbg_Meisai.CurrentCell = Me.odbg_Meisai.Rows(Me.odbg_Meisai.CurrentRow.Index).Cells(0)
        End If
        '終了処理
        pnss_End3()
        'フォームを隠す
        Me.Hide()
        '一覧画面を表示
        FM_SIM10.Show()
        TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub

    '------------------------------------------------------------------------------------------
    ' 機能説明          ：照会へボタンの処理
    ' 特例              ：なし
    '------------------------------------------------------------------------------------------
    Private Sub ossc_ToSyokai_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ossc_ToSyokai_0.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        Dim Index As Integer = 0
        ossc_ToSyokai_Click(Index)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub
    ''' <summary>
    ''' Returns to FM_SIM09 after end processing. This form and the FM_SIM10, FM_SIM13 and FM_SIM12
    ''' screens are disposed, not just hidden.
    ''' </summary>
    Private Sub ossc_ToSyokai_Click(ByRef Index As Integer)
        TraceLog.DebugLog(vgs_UserID, "開始")

        '終了処理
        pnss_End3()
        'フォームを隠す
        Me.Hide()
        Me.Dispose()
        '一覧画面を終了
        FM_SIM10.Dispose()

        FM_SIM13.Dispose()
        FM_SIM12.Dispose()
        '初期画面を表示
        FM_SIM09.Show()
        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' All existing text is selected on entry, so typing replaces the old value instead of adding
    ''' to it.
    ''' </summary>
    Private Sub otxt_Syonin_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_Syonin.Enter
        TraceLog.InfoLog(vgs_UserID, "開始")
        With otxt_Syonin
            .SelectionStart = 0
            .SelectionLength = Len(.Text)
        End With
        TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub
    ''' <summary>
    ''' All existing text is selected on entry, as in otxt_Syonin.
    ''' </summary>
    Private Sub otxt_Tusin_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_Tusin.Enter
        TraceLog.InfoLog(vgs_UserID, "開始")
        With otxt_Tusin
            .SelectionStart = 0
            .SelectionLength = Len(.Text)
        End With
        TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub
End Class
