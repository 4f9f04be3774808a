' Handles keyboard and focus events for one name text box and four amount text boxes on the
' FM_SIM03 form, and logs the start and end of each handler through TraceLog. Each amount-box
' handler passes its fixed index, 0 to 3, to a shared routine that works on the otxt_Zei array.
' Editing any amount box clears vgs_Kousin_flg, entering a box selects its text, and the Enter key
' is kept out of the boxes. Leaving a box reformats it and checks the byte length of all four
' amounts. It then writes two totals: olbl_taisyoku_Zei from boxes 2 and 3, and olbl_Gou_Zei as
' that sum plus box 0. Both labels are set to 0 when a check fails.
Option Strict Off
Option Explicit On

Partial Friend Class FM_SIM03
    Inherits TelveNex.FBWCommon.BaseForm

#Region "Windows フォーム デザイナで生成されたコード "
#End Region

    Private Sub otxt_SityoNm_Kanji_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles otxt_SityoNm_Kanji.KeyPress
        Call TelveNex.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        ' The character is turned into a code for pfss_MaxLenChk, which also gets the box and its
        ' MaxLength. Whatever code remains after the call is written back to the event. A code of
        ' 0 marks the key handled, so the box never receives it.
        Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)
        Call pfss_MaxLenChk(KeyAscii, otxt_SityoNm_Kanji, otxt_SityoNm_Kanji.MaxLength)
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

        Call TelveNex.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub
    Private Sub otxt_Zei_0_TextChanged(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles otxt_Zei_0.TextChanged
        Call TelveNex.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        Call otxt_Zei_Change(0)

        Call TelveNex.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub
    Private Sub otxt_Zei_1_TextChanged(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles otxt_Zei_1.TextChanged
        Call TelveNex.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        Call otxt_Zei_Change(1)

        Call TelveNex.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub
    Private Sub otxt_Zei_2_TextChanged(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles otxt_Zei_2.TextChanged
        Call TelveNex.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        Call otxt_Zei_Change(2)

        Call TelveNex.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub
    Private Sub otxt_Zei_3_TextChanged(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles otxt_Zei_3.TextChanged
        Call TelveNex.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        Call otxt_Zei_Change(3)

        Call TelveNex.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub
    ''' <summary>
    ''' Every edit to any of the four boxes clears vgs_Kousin_flg. Text set by code also raises
    ''' TextChanged, so when otxt_Zei_LostFocus changes a box's text while reformatting it, the flag
    ''' is cleared even though the user typed nothing.
    ''' </summary>
    Private Sub otxt_Zei_Change(ByRef Index As Integer)
        Call TelveNex.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")

        vgs_Kousin_flg = False

        Call TelveNex.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub
    Private Sub otxt_Zei_0_Enter(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles otxt_Zei_0.Enter
        Call TelveNex.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        Call otxt_Zei_GotFocus(0)

        Call TelveNex.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub
    Private Sub otxt_Zei_1_Enter(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles otxt_Zei_1.Enter
        Call TelveNex.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        Call otxt_Zei_GotFocus(1)

        Call TelveNex.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub
    Private Sub otxt_Zei_2_Enter(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles otxt_Zei_2.Enter
        Call TelveNex.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        Call otxt_Zei_GotFocus(2)

        Call TelveNex.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub
    Private Sub otxt_Zei_3_Enter(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles otxt_Zei_3.Enter
        Call TelveNex.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        Call otxt_Zei_GotFocus(3)

        Call TelveNex.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub
    Private Sub otxt_Zei_GotFocus(ByRef Index As Integer)
        Call TelveNex.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")

        ' Selecting from position 0 highlights the amount, so the next keystroke replaces it
        ' rather than appending to it. The longest amount the length checks allow, ten digits with
        ' three commas, is 13 characters, which fits within the 14 selected.
        otxt_Zei(Index).SelectionStart = 0
        otxt_Zei(Index).SelectionLength = 14

        Call TelveNex.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub
    Private Sub otxt_Zei_0_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles otxt_Zei_0.KeyPress
        Call TelveNex.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        ' This uses the same wrapper pattern as the name box. The shared routine may set the code
        ' to 0, and a 0 means the key is suppressed.
        Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)
        Call otxt_Zei_KeyPress(0, KeyAscii)
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

        Call TelveNex.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub
    Private Sub otxt_Zei_1_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles otxt_Zei_1.KeyPress
        Call TelveNex.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)
        Call otxt_Zei_KeyPress(1, KeyAscii)
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

        Call TelveNex.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub
    Private Sub otxt_Zei_2_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles otxt_Zei_2.KeyPress
        Call TelveNex.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)
        Call otxt_Zei_KeyPress(2, KeyAscii)
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

        Call TelveNex.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub
    Private Sub otxt_Zei_3_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles otxt_Zei_3.KeyPress
        Call TelveNex.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)
        Call otxt_Zei_KeyPress(3, KeyAscii)
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

        Call TelveNex.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub
    Private Sub otxt_Zei_KeyPress(ByRef Index As Integer, ByRef KeyAscii As Integer)
        Call TelveNex.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")

        ' Only carriage return (13) is changed. It becomes 0, so the caller marks the key handled
        ' and no Enter reaches the box. Every other key comes back unchanged.
        If KeyAscii = 13 Then
            KeyAscii = 0
        End If

        Call TelveNex.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub
    Private Sub otxt_Zei_0_Leave(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles otxt_Zei_0.Leave
        Call TelveNex.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        Call otxt_Zei_LostFocus(0)

        Call TelveNex.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub
    Private Sub otxt_Zei_1_Leave(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles otxt_Zei_1.Leave
        Call TelveNex.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        Call otxt_Zei_LostFocus(1)

        Call TelveNex.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub
    Private Sub otxt_Zei_2_Leave(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles otxt_Zei_2.Leave
        Call TelveNex.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        Call otxt_Zei_LostFocus(2)

        Call TelveNex.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub
    Private Sub otxt_Zei_3_Leave(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles otxt_Zei_3.Leave
        Call TelveNex.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        Call otxt_Zei_LostFocus(3)

        Call TelveNex.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub
    ''' <summary>
    ''' Works in three stages. First it normalises and reformats the box being left. Then it checks
    ''' that all four boxes hold numbers within their byte limits. Only after that does it recompute
    ''' the two total labels.
    ''' </summary>
    Private Sub otxt_Zei_LostFocus(ByRef vms_Index As Integer)
        Dim vmc_Work As String '作業用文字列
        Dim vmd_Tai_Goukei As Decimal

        Call TelveNex.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")

        ' An emptied box counts as zero, so it passes the numeric checks below instead of making
        ' them set the totals to 0.
        If otxt_Zei(vms_Index).Text = "" Then
            otxt_Zei(vms_Index).Text = "0"
        End If

        If IsNumeric(otxt_Zei(vms_Index).Text) = True Then
            ' The ###0 format removes group separators, so AnsiLenB counts only the characters of
            ' the number. For example, 1,234,567 becomes 1234567, which is seven bytes.
            vmc_Work = VB6.Format(otxt_Zei(vms_Index).Text, "###0")
            ' Box 1 allows up to 10 bytes and the other boxes up to 9. When box 1 is over its
            ' limit, the routine returns at once. It does not reformat the box and does not touch
            ' either label.
            If vms_Index = 1 Then '国税の場合
                If (TelveNex.FBWCommon.AnsiUtils.AnsiLenB(vmc_Work) > 10) Then '11バイト以上の場合
                    ' Every early return writes 終了 first, so the trace shows a matching end for
                    ' each start.
                    Call TelveNex.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
                    Exit Sub
                End If
            Else
                ' When a box other than 1 is too long, both labels are set to 0 and the routine
                ' returns, leaving that box's text unformatted.
                If (TelveNex.FBWCommon.AnsiUtils.AnsiLenB(vmc_Work) > 9) Then '10バイト以上の場合
                    'UPGRADE_WARNING: オブジェクト olbl_taisyoku_Zei.Text の既定プロパティが新しい値を設定する必要があります。'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"' をクリックしてください。
                    olbl_taisyoku_Zei.Text = 0
                    'UPGRADE_WARNING: オブジェクト olbl_Gou_Zei.Text の既定プロパティが新しい値を設定する必要があります。'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"' をクリックしてください。
                    olbl_Gou_Zei.Text = 0
                    Call TelveNex.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
                    Exit Sub
                End If
            End If
            ' Only a box that passed its limit gets thousands separators, so 1234567 is shown as
            ' 1,234,567. Text that is not numeric skips this block unchanged and is caught by the
            ' loop below.
            otxt_Zei(vms_Index).Text = VB6.Format(otxt_Zei(vms_Index).Text, "#,##0")
        End If
        ' All four boxes are rechecked, not only the one being left, because the totals depend on
        ' all of them. Any box that is not numeric or is over its limit sets both labels to 0 and
        ' ends the routine. So totals are written only when all four boxes pass.
        For LopCount As Integer = 0 To 3
            If IsNumeric(otxt_Zei(LopCount).Text) = True Then
                vmc_Work = VB6.Format(otxt_Zei(LopCount).Text, "###0")
                If LopCount = 1 Then '国税の場合
                    ' When field 1 is too long, this sets both labels to 0 and exits.
                    If (TelveNex.FBWCommon.AnsiUtils.AnsiLenB(vmc_Work) > 10) Then '11バイト以上の場合
                        olbl_taisyoku_Zei.Text = 0
                        olbl_Gou_Zei.Text = 0
                        Call TelveNex.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
                        Exit Sub
                    End If
                Else
                    ' These are the same limits as the first check, now applied to each box in
                    ' turn. This is how a bad value left earlier in another box still blocks the
                    ' totals.
                    If (TelveNex.FBWCommon.AnsiUtils.AnsiLenB(vmc_Work) > 9) Then '10バイト以上の場合
                        'UPGRADE_WARNING: オブジェクト olbl_taisyoku_Zei.Text の既定プロパティが新しい値を設定する必要があります。'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"' をクリックしてください。
                        olbl_taisyoku_Zei.Text = 0
                        'UPGRADE_WARNING: オブジェクト olbl_Gou_Zei.Text の既定プロパティが新しい値を設定する必要があります。'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"' をクリックしてください。
                        olbl_Gou_Zei.Text = 0
                        Call TelveNex.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
                        Exit Sub
                    End If
                End If
            Else
                'UPGRADE_WARNING: オブジェクト olbl_taisyoku_Zei.Text の既定プロパティが新しい値を設定する必要があります。'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"' をクリックしてください。
                olbl_taisyoku_Zei.Text = 0
                'UPGRADE_WARNING: オブジェクト olbl_Gou_Zei.Text の既定プロパティが新しい値を設定する必要があります。'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"' をクリックしてください。
                olbl_Gou_Zei.Text = 0
                Call TelveNex.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
                Exit Sub
            End If
        Next LopCount

        '退職消費税の計算
        If IsNumeric(otxt_Zei(vms_Index).Text) = True Then
            otxt_Zei(vms_Index).Text = VB6.Format(otxt_Zei(vms_Index).Text, "#,##0")
            ' Box 1 is checked but takes no part in either total. For example, if boxes 2, 3 and 0
            ' hold 1,200, 300 and 5,000, olbl_taisyoku_Zei shows 1,500 and olbl_Gou_Zei shows
            ' 6,500.
            vmd_Tai_Goukei = otxt_Zei(2).Text
            vmd_Tai_Goukei = CDec(vmd_Tai_Goukei) + CDbl(otxt_Zei(3).Text)
            'UPGRADE_WARNING: オブジェクト olbl_taisyoku_Zei.Text の既定プロパティが新しい値を設定する必要があります。'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"' をクリックしてください。
            olbl_taisyoku_Zei.Text = VB6.Format(vmd_Tai_Goukei, "#,##0")

            ' vmd_Tai_Goukei still holds the subtotal of boxes 2 and 3, so adding box 0 builds the
            ' grand total on top of it. Moving this step before the first label is written would
            ' change what olbl_taisyoku_Zei shows.
            vmd_Tai_Goukei = CDec(vmd_Tai_Goukei) + CDbl(otxt_Zei(0).Text)
            'UPGRADE_WARNING: オブジェクト olbl_Gou_Zei.Text の既定プロパティが新しい値を設定する必要があります。'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"' をクリックしてください。
            olbl_Gou_Zei.Text = VB6.Format(vmd_Tai_Goukei, "#,##0")

        End If

        Call TelveNex.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub
End Class
