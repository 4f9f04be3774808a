' Decides whether one fixed-width data record should be printed, using amount fields read at fixed
' positions that depend on the record's type code. When a record is printed, its count and amounts
' are added to the module-level running totals vms_Ttl_Kensu and vms_Ttl_Kingaku. This code only
' ever adds to those arrays and never clears them, so the totals build up as successive records
' pass through. Option Strict Off is what lets the String fields below be compared directly with
' numbers; each comparison converts the text to Double.
Option Strict Off
Option Explicit On

Imports PCBank.FBWCommon
Imports System
Imports System.Data.OleDb
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section

Partial Module CDZ_FLC

    '------------------------------------------------------------------------------------------------------
    '   内国信託集計表
    '------------------------------------------------------------------------------------------------------

    '------------------------------------------------------------------------------------------------------
    '　機能      : データレコード印字可否の設定
    '　返り値    : True   ：印字対象
    '　　　      : False  ：印字対象外
    '------------------------------------------------------------------------------------------------------
    Private Function pnfs_DataRecPrintOK(ByRef vrs_SyubetsuCD As Integer, ByRef vrs_Rec As String) As Boolean
        Const C_MODULE_NAME As String = "pnfs_DataRecPrintOK"

        Dim w_Item() As String
        Dim w_ss() As String
        Dim w_i As Integer

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        ' w_Item gets indices 0 to 3 and w_ss gets 0 to 14. That covers the three count fields of
        ' code 99 and the fourteen amount fields of code 86, the widest layout here.
        ReDim w_Item(3)
        ReDim w_Ss(14)

        ' Set to False first, so every Exit Function below and every type code not listed in the
        ' Select returns False without touching the totals.
        pnfs_DataRecPrintOK = False

        Select Case vrs_SyubetsuCD
            ' Payment-type codes carry one 10-character amount at position 81. A positive amount
            ' such as "0000012345" prints the record, adds 1 to Kensu(0) and adds 12345 to
            ' Kingaku(0). A zero or negative amount suppresses the record and changes no totals.
            Case 11, 12, 21, 24, 91                 '種別コード='11':定期性預金
                '払戻
                w_Ss(0) = AnsiUtils.AnsiMidB(vrs_Rec, 81, 10)
                If IsNumeric(w_ss(0)) Then
                    If w_ss(0) > 0 Then
                        pnfs_DataRecPrintOK = True
                        vms_Ttl_Kensu(0) = vms_Ttl_Kensu(0) + 1
                        vms_Ttl_Kingaku(0) = vms_Ttl_Kingaku(0) + CDec(w_ss(0))
                    End If
                Else
                    ' A non-numeric field still prints and is counted but adds no amount, so
                    ' Kensu(0) can exceed the number of records summed into Kingaku(0).
                    pnfs_DataRecPrintOK = True
                    vms_Ttl_Kensu(0) = vms_Ttl_Kensu(0) + 1
                End If

            Case 76                                 '種別コード='76':貸付
                ' Eleven 11-character fields sit end to end from position 17. Field k starts at 17
                ' + 11k, so field 10 starts at 127.
                w_Ss(0) = AnsiUtils.AnsiMidB(vrs_Rec, 17, 11)
                w_Ss(1) = AnsiUtils.AnsiMidB(vrs_Rec, 28, 11)
                w_Ss(2) = AnsiUtils.AnsiMidB(vrs_Rec, 39, 11)
                w_Ss(3) = AnsiUtils.AnsiMidB(vrs_Rec, 50, 11)
                w_Ss(4) = AnsiUtils.AnsiMidB(vrs_Rec, 61, 11)
                w_Ss(5) = AnsiUtils.AnsiMidB(vrs_Rec, 72, 11)
                w_Ss(6) = AnsiUtils.AnsiMidB(vrs_Rec, 83, 11)
                w_Ss(7) = AnsiUtils.AnsiMidB(vrs_Rec, 94, 11)
                w_Ss(8) = AnsiUtils.AnsiMidB(vrs_Rec, 105, 11)
                w_Ss(9) = AnsiUtils.AnsiMidB(vrs_Rec, 116, 11)
                w_Ss(10) = AnsiUtils.AnsiMidB(vrs_Rec, 127, 11)
                ' Fields 3, 9 and 10 are outside this numeric check and the nonzero test below,
                ' yet they are still added to the totals when numeric. VB's And does not
                ' short-circuit, so every IsNumeric call runs.
                If IsNumeric(w_ss(0)) And IsNumeric(w_ss(1)) And IsNumeric(w_ss(2)) And
                   IsNumeric(w_ss(4)) And IsNumeric(w_ss(5)) And IsNumeric(w_ss(6)) And
                   IsNumeric(w_ss(7)) And IsNumeric(w_ss(8)) Then
                    ' Fields 0 and 4 print the record when nonzero, even if negative; the other
                    ' fields print it only when positive. A record whose tested fields are all
                    ' zero is suppressed and adds nothing.
                    If w_ss(0) <> 0 Or w_ss(1) > 0 Or w_ss(2) > 0 Or
                       w_ss(4) <> 0 Or w_ss(5) > 0 Or w_ss(6) > 0 Or
                       w_ss(7) > 0 Or w_ss(8) > 0 Then
                        pnfs_DataRecPrintOK = True
                        vms_Ttl_Kensu(0) = vms_Ttl_Kensu(0) + 1
                        ' Each numeric field k is added into Kingaku(k), so vms_Ttl_Kingaku needs
                        ' at least 11 elements for this code.
                        For w_i = 0 To 10
                            If IsNumeric(w_ss(w_i)) Then
                                vms_Ttl_Kingaku(w_i) = vms_Ttl_Kingaku(w_i) + CDec(w_ss(w_i))
                            End If
                        Next
                    End If
                Else
                    pnfs_DataRecPrintOK = True
                    vms_Ttl_Kensu(0) = vms_Ttl_Kensu(0) + 1
                End If

            ' Fourteen 11-character fields start at position 17 with the same stride as code 76,
            ' ending with the year-end balance at position 160.
            Case 86                                 '種別コード='86':代理貸付
                w_ss(0) = AnsiUtils.AnsiMidB(vrs_Rec, 17, 11)           '本年中の新規貸付金額（累計）
                w_ss(1) = AnsiUtils.AnsiMidB(vrs_Rec, 28, 11)           '本年中の貸戻し金額（累計）
                w_ss(2) = AnsiUtils.AnsiMidB(vrs_Rec, 39, 11)           '前年末貸付残高
                w_ss(3) = AnsiUtils.AnsiMidB(vrs_Rec, 50, 11)           '預り内訳：現金
                w_ss(4) = AnsiUtils.AnsiMidB(vrs_Rec, 61, 11)           '預り内訳：当座預金
                w_ss(5) = AnsiUtils.AnsiMidB(vrs_Rec, 72, 11)           '預り内訳：定期預金等
                w_ss(6) = AnsiUtils.AnsiMidB(vrs_Rec, 83, 11)           '預り内訳：銀行等への預入
                w_ss(7) = AnsiUtils.AnsiMidB(vrs_Rec, 94, 11)           '預り内訳：公社債等
                w_ss(8) = AnsiUtils.AnsiMidB(vrs_Rec, 105, 11)          '預り内訳：上場株式
                w_ss(9) = AnsiUtils.AnsiMidB(vrs_Rec, 116, 11)          '預り内訳：不動産
                w_ss(10) = AnsiUtils.AnsiMidB(vrs_Rec, 127, 11)         '預り内訳：その他
                w_ss(11) = AnsiUtils.AnsiMidB(vrs_Rec, 138, 11)         '預り内訳：有価証券
                w_ss(12) = AnsiUtils.AnsiMidB(vrs_Rec, 149, 11)         '預り内訳：合計
                w_ss(13) = AnsiUtils.AnsiMidB(vrs_Rec, 160, 11)         '年末貸付残高

                ' The year-end balance gate comes first. If the balance is negative or not
                ' numeric, the function returns False at once, skipping the fallback that prints
                ' non-numeric records. The end log line keeps start and end entries paired.
                If IsNumeric(w_ss(13)) Then                             '代理貸付残高が数字の場合
                    If w_ss(13) < 0 Then
                        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                        Exit Function
                    End If
                Else
                    TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                    Exit Function
                End If

                ' Fields 3, 12 and 13 are left out of this check and of the nonzero test. Any
                ' other tested field that differs from zero, positive or negative, prints the
                ' record.
                If IsNumeric(w_ss(0)) And IsNumeric(w_ss(1)) And IsNumeric(w_ss(2)) And
                   IsNumeric(w_ss(4)) And IsNumeric(w_ss(5)) And IsNumeric(w_ss(6)) And
                   IsNumeric(w_ss(7)) And IsNumeric(w_ss(8)) And IsNumeric(w_ss(9)) And
                   IsNumeric(w_ss(10)) And IsNumeric(w_ss(11)) Then
                    If w_ss(0) <> 0 Or w_ss(1) <> 0 Or w_ss(2) <> 0 Or
                       w_ss(4) <> 0 Or w_ss(5) <> 0 Or w_ss(6) <> 0 Or
                       w_ss(7) <> 0 Or w_ss(8) <> 0 Or w_ss(9) <> 0 Or
                       w_ss(10) <> 0 Or w_ss(11) <> 0 Then
                        pnfs_DataRecPrintOK = True
                        vms_Ttl_Kensu(0) = vms_Ttl_Kensu(0) + 1
                        ' Sums fields 0 through 13 into Kingaku(0..13), so vms_Ttl_Kingaku needs
                        ' at least 14 elements for this code.
                        For w_i = 0 To 13
                            If IsNumeric(w_ss(w_i)) Then
                                vms_Ttl_Kingaku(w_i) = vms_Ttl_Kingaku(w_i) + CDec(w_ss(w_i))
                            End If
                        Next
                    End If
                Else
                    pnfs_DataRecPrintOK = True
                    vms_Ttl_Kensu(0) = vms_Ttl_Kensu(0) + 1
                End If

            ' Uses the same positions as the first five fields of code 86, with the year-end
            ' balance moved to field 4 at position 61.
            Case 87                                 '種別コード='87':代理貸付-末残
                w_ss(0) = AnsiUtils.AnsiMidB(vrs_Rec, 17, 11)           '本年中の新規貸付金額（累計）
                w_ss(1) = AnsiUtils.AnsiMidB(vrs_Rec, 28, 11)           '本年中の貸戻し金額（累計）
                w_ss(2) = AnsiUtils.AnsiMidB(vrs_Rec, 39, 11)           '前年末貸付残高
                w_ss(3) = AnsiUtils.AnsiMidB(vrs_Rec, 50, 11)           '現金
                w_ss(4) = AnsiUtils.AnsiMidB(vrs_Rec, 61, 11)           '年末貸付残高


                ' Applies the same negative or non-numeric gate as code 86, here to field 4.
                If IsNumeric(w_ss(4)) Then                             '代理貸付残高が数字の場合
                    If w_ss(4) < 0 Then
                        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                        Exit Function
                    End If
                Else
                    TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                    Exit Function
                End If

                If IsNumeric(w_ss(0)) And IsNumeric(w_ss(1)) And IsNumeric(w_ss(2)) And
                   IsNumeric(w_ss(3)) Then
                    If w_ss(0) <> 0 Or w_ss(1) <> 0 Or w_ss(2) <> 0 Or
                       w_ss(3) <> 0 Then
                        pnfs_DataRecPrintOK = True
                        vms_Ttl_Kensu(0) = vms_Ttl_Kensu(0) + 1
                        ' Field 4, the balance, is summed even though it is not in the nonzero
                        ' test, so Kingaku(4) collects the balance of every printed code 87
                        ' record.
                        For w_i = 0 To 4
                            If IsNumeric(w_ss(w_i)) Then
                                vms_Ttl_Kingaku(w_i) = vms_Ttl_Kingaku(w_i) + CDec(w_ss(w_i))
                            End If
                        Next
                    End If
                Else
                    pnfs_DataRecPrintOK = True
                    vms_Ttl_Kensu(0) = vms_Ttl_Kensu(0) + 1
                End If

            ' Same five-field layout as code 87 but with no balance gate. Field 4 is neither
            ' checked nor tested, and is only summed when numeric.
            Case 77
                w_ss(0) = AnsiUtils.AnsiMidB(vrs_Rec, 17, 11)           '１等１相当額
                w_ss(1) = AnsiUtils.AnsiMidB(vrs_Rec, 28, 11)           '２等１相当額
                w_ss(2) = AnsiUtils.AnsiMidB(vrs_Rec, 39, 11)           '３等１相当額
                w_ss(3) = AnsiUtils.AnsiMidB(vrs_Rec, 50, 11)           '合計額
                w_ss(4) = AnsiUtils.AnsiMidB(vrs_Rec, 61, 11)

                If IsNumeric(w_ss(0)) And IsNumeric(w_ss(1)) And IsNumeric(w_ss(2)) And
                   IsNumeric(w_ss(3)) Then
                    ' As with code 76, the first field counts when nonzero and the others only
                    ' when positive.
                    If w_ss(0) <> 0 Or w_ss(1) > 0 Or w_ss(2) > 0 Or
                        w_ss(3) > 0 Then
                        pnfs_DataRecPrintOK = True
                        vms_Ttl_Kensu(0) = vms_Ttl_Kensu(0) + 1
                        For w_i = 0 To 4
                            If IsNumeric(w_ss(w_i)) Then
                                vms_Ttl_Kingaku(w_i) = vms_Ttl_Kingaku(w_i) + CDec(w_ss(w_i))
                            End If
                        Next
                    End If
                Else
                    pnfs_DataRecPrintOK = True
                    vms_Ttl_Kensu(0) = vms_Ttl_Kensu(0) + 1
                End If

            ' In this total record, pairs of a 5-character count and a 9-character amount are
            ' interleaved with a stride of 14, at positions 39/44, 53/58 and 67/72.
            Case 99                                 '種別コード='99':データレコード合計レコード
                w_Item(0) = AnsiUtils.AnsiMidB(vrs_Rec, 39, 5)     '件数
                w_Item(1) = AnsiUtils.AnsiMidB(vrs_Rec, 53, 5)     '件数
                w_Item(2) = AnsiUtils.AnsiMidB(vrs_Rec, 67, 5)     '件数
                w_Ss(0) = AnsiUtils.AnsiMidB(vrs_Rec, 44, 9)       '金額
                w_Ss(1) = AnsiUtils.AnsiMidB(vrs_Rec, 58, 9)       '金額
                w_Ss(2) = AnsiUtils.AnsiMidB(vrs_Rec, 72, 9)       '金額
                ' Only the third amount decides printing. When it is positive, the three counts go
                ' into Kensu(0..2) and the three amounts into Kingaku(0..2); for example, count
                ' "00003" adds 3. Unlike the data codes, no 1 is added for the record itself.
                If IsNumeric(w_ss(2)) Then
                    If w_ss(2) > 0 Then
                        pnfs_DataRecPrintOK = True
                        For w_i = 0 To 2
                            If IsNumeric(w_Item(w_i)) Then
                                vms_Ttl_Kensu(w_i) = vms_Ttl_Kensu(w_i) + CInt(w_Item(w_i))
                            End If
                            If IsNumeric(w_ss(w_i)) Then
                                vms_Ttl_Kingaku(w_i) = vms_Ttl_Kingaku(w_i) + CDec(w_ss(w_i))
                            End If
                        Next
                    End If
                Else
                    ' A non-numeric third amount prints the record but leaves every total
                    ' unchanged.
                    pnfs_DataRecPrintOK = True
                End If

        End Select

        ' Reached on every path except the early exits for codes 86 and 87, which log their own
        ' end line.
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Function

End Module
