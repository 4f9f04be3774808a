' Rebuilds a trailer totals record from the totals held in the vms_Ttl_Kensu and vms_Ttl_Kingaku
' arrays, and checks the original record's count and amount fields against those totals. The type
' code picks the layout: field widths, byte offsets, trailing padding and which cross-sum rules
' apply. The rebuilt record replaces the caller's string through the ByRef parameter whether or
' not the check passes, and the Boolean result reports the outcome. Nothing here computes the
' totals, so the arrays must already hold the accumulated figures before this is called.
Option Strict Off
Option Explicit On

Imports PCBank.FBWCommon
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Module CDZ_FLC

    '********************************************************************************
    '*    機能       : 集計フォーマットの値の一致チェック（ただし計算は行っていない）
    '*    返り値     : 正常＝FALSE、異常＝TRUE
    '*    機能説明   :
    '*    備考       : なし
    '********************************************************************************
    Private Function pnfs_TrailRecRecalcAndChk(ByRef vrs_SyubetsuCD As Integer, ByRef vrs_Rec As String) As Boolean
        ' Returns True when an extracted field is not numeric, differs from its total, or breaks a
        ' cross-sum rule. A type code that matches no Case leaves vrs_Rec unchanged and returns
        ' False. Start and end are logged under the current user ID.
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        ' Starts False and is only ever set to True, so any failing check in the chosen branch
        ' decides the result.
        Dim Error_Renamed As Boolean

        Dim strTemp As String
        ' strFix holds the extracted count fields and strFlex the extracted amount fields, both as
        ' raw text from the original record. strKin holds the Format mask chosen for each amount
        ' by its sign.
        Dim strFix(3) As String
        Dim strFlex(14) As String
        Dim wcnt As Integer
        Dim strKin(14) As String

        Error_Renamed = False
        ' Copy of the incoming record. vrs_Rec is overwritten before the fields are extracted, so
        ' every check must read strTemp. Reading vrs_Rec instead would compare the totals with
        ' themselves.
        strTemp = vrs_Rec

        ' vrs_SyubetsuCD selects the layout; the cases mix named constants with the literal codes
        ' 76, 77, 86 and 87.
        Select Case vrs_SyubetsuCD

            ' 国庫地方
            Case FTRConstWrite.cns_SYUBETUCODE_KOKKO_CHI_DR, FTRConstWrite.cns_SYUBETUCODE_KOKKO_CHI_CR, FTRConstWrite.cns_SYUBETUCODE_ADHOC, FTRConstWrite.cns_SYUBETUCODE_SOKIN_CHI 'TtlRec
                ' Byte 1 is copied from the original, followed by a 6-digit count, a 12-digit
                ' amount and 101 spaces: 1 + 6 + 12 + 101 = 120 bytes.
                vrs_Rec = AnsiUtils.AnsiMidB(strTemp, 1, 1) & VB6.Format(vms_Ttl_Kensu(0), "000000") & VB6.Format(vms_Ttl_Kingaku(0), "000000000000") & New String(" ", 101)

                ' The original count sits at bytes 2-7 and the amount at bytes 8-19, the same
                ' positions the rebuilt layout uses.
                strFix(0) = AnsiUtils.AnsiMidB(strTemp, 2, 6)       '件数トレイラ件数
                strFlex(0) = AnsiUtils.AnsiMidB(strTemp, 8, 12)     '件数トレイラ金額
                ' Both fields must parse as numbers first, because CInt/CDbl would throw on other
                ' text. Unparsable text is reported as an error instead.
                If IsNumeric(strFix(0)) And IsNumeric(strFlex(0)) Then
                    If (CInt(strFix(0)) <> vms_Ttl_Kensu(0) Or CDbl(strFlex(0)) <> vms_Ttl_Kingaku(0)) Then
                        Error_Renamed = True
                    End If
                Else
                    Error_Renamed = True
                End If

            ' Case 76 has eleven amount fields with subtotal relationships, which are checked
            ' below.
            Case 76

                ' An amount below zero gets an 11-zero mask, because VB6.Format prefixes the minus
                ' sign and the field stays 12 bytes wide. For example, -500 gives "-00000000500",
                ' while 500 with the 12-zero mask gives "000000000500". In this case only amounts
                ' 0, 3, 4 and 9 get the sign-dependent mask.
                If vms_Ttl_Kingaku(0) < 0 Then
                    strKin(0) = New String("0", 11)
                Else
                    strKin(0) = New String("0", 12)
                End If
                If vms_Ttl_Kingaku(3) < 0 Then
                    strKin(1) = New String("0", 11)
                Else
                    strKin(1) = New String("0", 12)
                End If
                If vms_Ttl_Kingaku(4) < 0 Then
                    strKin(2) = New String("0", 11)
                Else
                    strKin(2) = New String("0", 12)
                End If
                If vms_Ttl_Kingaku(9) < 0 Then
                    strKin(3) = New String("0", 11)
                Else
                    strKin(3) = New String("0", 12)
                End If

                ' 1 + 6 + 11 x 12 = 139 bytes of data plus 61 spaces gives a 200-byte record.
                vrs_Rec = AnsiUtils.AnsiMidB(strTemp, 1, 1) & VB6.Format(vms_Ttl_Kensu(0), "000000") & VB6.Format(vms_Ttl_Kingaku(0), strKin(0)) & VB6.Format(vms_Ttl_Kingaku(1), "000000000000") & VB6.Format(vms_Ttl_Kingaku(2), "000000000000") & VB6.Format(vms_Ttl_Kingaku(3), strKin(1)) & VB6.Format(vms_Ttl_Kingaku(4), strKin(2)) & VB6.Format(vms_Ttl_Kingaku(5), "000000000000") & VB6.Format(vms_Ttl_Kingaku(6), "000000000000") & VB6.Format(vms_Ttl_Kingaku(7), "000000000000") & VB6.Format(vms_Ttl_Kingaku(8), "000000000000") & VB6.Format(vms_Ttl_Kingaku(9), strKin(3)) & VB6.Format(vms_Ttl_Kingaku(10), "000000000000") & New String(" ", 61)

                ' The amount fields follow the count in 12-byte steps, starting at bytes 8, 20, 32
                ' and so on up to 128.
                strFix(0) = AnsiUtils.AnsiMidB(strTemp, 2, 6)       '件数トレイラ件数
                strFlex(0) = AnsiUtils.AnsiMidB(strTemp, 8, 12)     '件数トレイラ金額
                strFlex(1) = AnsiUtils.AnsiMidB(strTemp, 20, 12)    '件数トレイラ金額
                strFlex(2) = AnsiUtils.AnsiMidB(strTemp, 32, 12)    '件数トレイラ金額
                strFlex(3) = AnsiUtils.AnsiMidB(strTemp, 44, 12)    '件数トレイラ金額
                strFlex(4) = AnsiUtils.AnsiMidB(strTemp, 56, 12)    '件数トレイラ金額
                strFlex(5) = AnsiUtils.AnsiMidB(strTemp, 68, 12)    '件数トレイラ金額
                strFlex(6) = AnsiUtils.AnsiMidB(strTemp, 80, 12)    '件数トレイラ金額
                strFlex(7) = AnsiUtils.AnsiMidB(strTemp, 92, 12)    '件数トレイラ金額
                strFlex(8) = AnsiUtils.AnsiMidB(strTemp, 104, 12)   '件数トレイラ金額
                strFlex(9) = AnsiUtils.AnsiMidB(strTemp, 116, 12)   '件数トレイラ金額
                strFlex(10) = AnsiUtils.AnsiMidB(strTemp, 128, 12)  '件数トレイラ金額
                ' And does not short-circuit, so every IsNumeric call runs. The CInt/CDbl
                ' conversions only happen in the nested If, once all twelve fields have passed.
                If IsNumeric(strFix(0)) And IsNumeric(strFlex(0)) And IsNumeric(strFlex(1)) And _
                        IsNumeric(strFlex(2)) And IsNumeric(strFlex(3)) And IsNumeric(strFlex(4)) And _
                        IsNumeric(strFlex(5)) And IsNumeric(strFlex(6)) And IsNumeric(strFlex(7)) And _
                        IsNumeric(strFlex(8)) And IsNumeric(strFlex(9)) And IsNumeric(strFlex(10)) Then

                    ' Besides field-by-field equality, three cross-sum rules apply to the totals:
                    ' amounts 0+1+2 equal 3, amounts 4 through 8 sum to 9, and 3+9 equal 10. For
                    ' example, 100, 20 and 5 require 125 in amount 3. Each field must already
                    ' equal its total, so checking the totals amounts to checking the record.
                    If (CInt(strFix(0)) <> vms_Ttl_Kensu(0) Or CDbl(strFlex(0)) <> vms_Ttl_Kingaku(0) _
                    Or CDbl(strFlex(1)) <> vms_Ttl_Kingaku(1) Or CDbl(strFlex(2)) <> vms_Ttl_Kingaku(2) _
                    Or CDbl(strFlex(3)) <> vms_Ttl_Kingaku(3) Or CDbl(strFlex(4)) <> vms_Ttl_Kingaku(4) _
                    Or CDbl(strFlex(5)) <> vms_Ttl_Kingaku(5) Or CDbl(strFlex(6)) <> vms_Ttl_Kingaku(6) _
                    Or CDbl(strFlex(7)) <> vms_Ttl_Kingaku(7) Or CDbl(strFlex(8)) <> vms_Ttl_Kingaku(8) _
                    Or CDbl(strFlex(9)) <> vms_Ttl_Kingaku(9) Or CDbl(strFlex(10)) <> vms_Ttl_Kingaku(10)) _
                     Or ((vms_Ttl_Kingaku(0) + vms_Ttl_Kingaku(1) + vms_Ttl_Kingaku(2)) <> vms_Ttl_Kingaku(3)) _
                     Or ((vms_Ttl_Kingaku(4) + vms_Ttl_Kingaku(5) + vms_Ttl_Kingaku(6) + vms_Ttl_Kingaku(7) + vms_Ttl_Kingaku(8)) <> vms_Ttl_Kingaku(9)) _
                     Or ((vms_Ttl_Kingaku(3) + vms_Ttl_Kingaku(9)) <> vms_Ttl_Kingaku(10)) Then
                        Error_Renamed = True
                    End If
                Else
                    Error_Renamed = True
                End If

            ' Case 77 has five amounts, where 0+1+2+3 must equal 4. Only amount 0 gets the
            ' sign-dependent mask; the rest use the fixed 12-zero mask.
            Case 77

                If vms_Ttl_Kingaku(0) < 0 Then
                    strKin(0) = New String("0", 11)
                Else
                    strKin(0) = New String("0", 12)
                End If

                ' 1 + 6 + 5 x 12 = 67 bytes of data plus 133 spaces gives 200 bytes.
                vrs_Rec = AnsiUtils.AnsiMidB(strTemp, 1, 1) & VB6.Format(vms_Ttl_Kensu(0), "000000") & VB6.Format(vms_Ttl_Kingaku(0), strKin(0)) & VB6.Format(vms_Ttl_Kingaku(1), "000000000000") & VB6.Format(vms_Ttl_Kingaku(2), "000000000000") & VB6.Format(vms_Ttl_Kingaku(3), "000000000000") & VB6.Format(vms_Ttl_Kingaku(4), "000000000000") & New String(" ", 133)

                strFix(0) = AnsiUtils.AnsiMidB(strTemp, 2, 6)       '件数トレイラ件数
                strFlex(0) = AnsiUtils.AnsiMidB(strTemp, 8, 12)     '件数トレイラ金額
                strFlex(1) = AnsiUtils.AnsiMidB(strTemp, 20, 12)    '件数トレイラ金額
                strFlex(2) = AnsiUtils.AnsiMidB(strTemp, 32, 12)    '件数トレイラ金額
                strFlex(3) = AnsiUtils.AnsiMidB(strTemp, 44, 12)    '件数トレイラ金額
                strFlex(4) = AnsiUtils.AnsiMidB(strTemp, 56, 12)    '件数トレイラ金額
                If IsNumeric(strFix(0)) And IsNumeric(strFlex(0)) And IsNumeric(strFlex(1)) And _
                        IsNumeric(strFlex(2)) And IsNumeric(strFlex(3)) And IsNumeric(strFlex(4)) Then

                    ' For example, amounts of 10, 20, 30 and 40 pass only if amount 4 is 100.
                    If (CInt(strFix(0)) <> vms_Ttl_Kensu(0) Or CDbl(strFlex(0)) <> vms_Ttl_Kingaku(0) _
                    Or CDbl(strFlex(1)) <> vms_Ttl_Kingaku(1) Or CDbl(strFlex(2)) <> vms_Ttl_Kingaku(2) _
                    Or CDbl(strFlex(3)) <> vms_Ttl_Kingaku(3) Or CDbl(strFlex(4)) <> vms_Ttl_Kingaku(4)) _
                     Or ((vms_Ttl_Kingaku(0) + vms_Ttl_Kingaku(1) + vms_Ttl_Kingaku(2) + vms_Ttl_Kingaku(3)) <> vms_Ttl_Kingaku(4)) Then
                        Error_Renamed = True
                    End If
                Else
                    Error_Renamed = True
                End If

            ' Case 87 uses the same layout, offsets and sum rule as case 77, but all five amounts
            ' (0-4) get the sign-dependent mask.
            Case 87

                For wcnt = 0 To 4
                    If vms_Ttl_Kingaku(wcnt) < 0 Then
                        strKin(wcnt) = New String("0", 11)
                    Else
                        strKin(wcnt) = New String("0", 12)
                    End If
                Next wcnt

                ' Same 200-byte layout as case 77, with every amount formatted through its own
                ' strKin mask.
                vrs_Rec = AnsiUtils.AnsiMidB(strTemp, 1, 1) & VB6.Format(vms_Ttl_Kensu(0), "000000") & VB6.Format(vms_Ttl_Kingaku(0), strKin(0)) & VB6.Format(vms_Ttl_Kingaku(1), strKin(1)) & VB6.Format(vms_Ttl_Kingaku(2), strKin(2)) & VB6.Format(vms_Ttl_Kingaku(3), strKin(3)) & VB6.Format(vms_Ttl_Kingaku(4), strKin(4)) & New String(" ", 133)

                strFix(0) = AnsiUtils.AnsiMidB(strTemp, 2, 6)       '件数トレイラ件数
                strFlex(0) = AnsiUtils.AnsiMidB(strTemp, 8, 12)     '件数トレイラ金額
                strFlex(1) = AnsiUtils.AnsiMidB(strTemp, 20, 12)    '件数トレイラ金額
                strFlex(2) = AnsiUtils.AnsiMidB(strTemp, 32, 12)    '件数トレイラ金額
                strFlex(3) = AnsiUtils.AnsiMidB(strTemp, 44, 12)    '件数トレイラ金額
                strFlex(4) = AnsiUtils.AnsiMidB(strTemp, 56, 12)    '件数トレイラ金額
                If IsNumeric(strFix(0)) And IsNumeric(strFlex(0)) And IsNumeric(strFlex(1)) And _
                        IsNumeric(strFlex(2)) And IsNumeric(strFlex(3)) And IsNumeric(strFlex(4)) Then

                    If (CInt(strFix(0)) <> vms_Ttl_Kensu(0) Or CDbl(strFlex(0)) <> vms_Ttl_Kingaku(0) _
                    Or CDbl(strFlex(1)) <> vms_Ttl_Kingaku(1) Or CDbl(strFlex(2)) <> vms_Ttl_Kingaku(2) _
                    Or CDbl(strFlex(3)) <> vms_Ttl_Kingaku(3) Or CDbl(strFlex(4)) <> vms_Ttl_Kingaku(4)) _
                     Or ((vms_Ttl_Kingaku(0) + vms_Ttl_Kingaku(1) + vms_Ttl_Kingaku(2) + vms_Ttl_Kingaku(3)) <> vms_Ttl_Kingaku(4)) Then
                        Error_Renamed = True
                    End If
                Else
                    Error_Renamed = True
                End If

            ' Rebuilds the count and amount, then copies the original record's bytes 20-55 (36
            ' bytes) through unchanged and ends with 65 spaces, for 120 bytes. The copied bytes
            ' are not checked.
            Case FTRConstWrite.cns_SYUBETUCODE_SOHURI_CR

                vrs_Rec = AnsiUtils.AnsiMidB(strTemp, 1, 1) & VB6.Format(vms_Ttl_Kensu(0), "000000") & VB6.Format(vms_Ttl_Kingaku(0), "000000000000") & AnsiUtils.AnsiMidB(strTemp, 20, 36) & New String(" ", 65)

                strFix(0) = AnsiUtils.AnsiMidB(strTemp, 2, 6)       '件数トレイラ件数
                strFlex(0) = AnsiUtils.AnsiMidB(strTemp, 8, 12)     '件数トレイラ金額
                If IsNumeric(strFix(0)) And IsNumeric(strFlex(0)) Then
                    If (CInt(strFix(0)) <> vms_Ttl_Kensu(0) Or CDbl(strFlex(0)) <> vms_Ttl_Kingaku(0)) Then
                        Error_Renamed = True
                    End If
                Else
                    Error_Renamed = True
                End If

            ' Case 86 has fourteen amounts, all with sign-dependent masks: 1 + 6 + 14 x 12 = 175
            ' bytes plus 25 spaces gives 200 bytes.
            Case 86

                ' The loop covers all fourteen amounts, indices 0-13, which is within strKin's
                ' bounds of 0-14.
                For wcnt = 0 To 13
                    If vms_Ttl_Kingaku(wcnt) < 0 Then
                        strKin(wcnt) = New String("0", 11)
                    Else
                        strKin(wcnt) = New String("0", 12)
                    End If
                Next wcnt

                vrs_Rec = AnsiUtils.AnsiMidB(strTemp, 1, 1) & VB6.Format(vms_Ttl_Kensu(0), "000000") & VB6.Format(vms_Ttl_Kingaku(0), strKin(0)) & VB6.Format(vms_Ttl_Kingaku(1), strKin(1)) & VB6.Format(vms_Ttl_Kingaku(2), strKin(2)) & VB6.Format(vms_Ttl_Kingaku(3), strKin(3)) & VB6.Format(vms_Ttl_Kingaku(4), strKin(4)) & VB6.Format(vms_Ttl_Kingaku(5), strKin(5)) & VB6.Format(vms_Ttl_Kingaku(6), strKin(6)) & VB6.Format(vms_Ttl_Kingaku(7), strKin(7)) & VB6.Format(vms_Ttl_Kingaku(8), strKin(8)) & VB6.Format(vms_Ttl_Kingaku(9), strKin(9)) & VB6.Format(vms_Ttl_Kingaku(10), strKin(10)) & VB6.Format(vms_Ttl_Kingaku(11), strKin(11)) & VB6.Format(vms_Ttl_Kingaku(12), strKin(12)) & VB6.Format(vms_Ttl_Kingaku(13), strKin(13)) & New String(" ", 25)

                ' The amounts run from byte 8 to byte 175 in 12-byte steps, with the last one
                ' starting at 164.
                strFix(0) = AnsiUtils.AnsiMidB(strTemp, 2, 6)       '件数トレイラ件数
                strFlex(0) = AnsiUtils.AnsiMidB(strTemp, 8, 12)     '件数トレイラ金額
                strFlex(1) = AnsiUtils.AnsiMidB(strTemp, 20, 12)    '件数トレイラ金額
                strFlex(2) = AnsiUtils.AnsiMidB(strTemp, 32, 12)    '件数トレイラ金額
                strFlex(3) = AnsiUtils.AnsiMidB(strTemp, 44, 12)    '件数トレイラ金額
                strFlex(4) = AnsiUtils.AnsiMidB(strTemp, 56, 12)    '件数トレイラ金額
                strFlex(5) = AnsiUtils.AnsiMidB(strTemp, 68, 12)    '件数トレイラ金額
                strFlex(6) = AnsiUtils.AnsiMidB(strTemp, 80, 12)    '件数トレイラ金額
                strFlex(7) = AnsiUtils.AnsiMidB(strTemp, 92, 12)    '件数トレイラ金額
                strFlex(8) = AnsiUtils.AnsiMidB(strTemp, 104, 12)   '件数トレイラ金額
                strFlex(9) = AnsiUtils.AnsiMidB(strTemp, 116, 12)   '件数トレイラ金額
                strFlex(10) = AnsiUtils.AnsiMidB(strTemp, 128, 12)  '件数トレイラ金額
                strFlex(11) = AnsiUtils.AnsiMidB(strTemp, 140, 12)  '件数トレイラ金額
                strFlex(12) = AnsiUtils.AnsiMidB(strTemp, 152, 12)  '件数トレイラ金額
                strFlex(13) = AnsiUtils.AnsiMidB(strTemp, 164, 12)  '件数トレイラ金額
                If IsNumeric(strFix(0)) And IsNumeric(strFlex(0)) And IsNumeric(strFlex(1)) And _
                    IsNumeric(strFlex(2)) And IsNumeric(strFlex(3)) And IsNumeric(strFlex(4)) And _
                    IsNumeric(strFlex(5)) And IsNumeric(strFlex(6)) And IsNumeric(strFlex(7)) And _
                    IsNumeric(strFlex(8)) And IsNumeric(strFlex(9)) And IsNumeric(strFlex(10)) And _
                    IsNumeric(strFlex(11)) And IsNumeric(strFlex(12)) And IsNumeric(strFlex(13)) Then
                    ' The cross-sum rules here are: 0+1+2 equal 3, amounts 4 through 11 sum to 12,
                    ' and 3+12 equal 13.
                    If (CInt(strFix(0)) <> vms_Ttl_Kensu(0) Or CDbl(strFlex(0)) <> vms_Ttl_Kingaku(0) _
                    Or CDbl(strFlex(1)) <> vms_Ttl_Kingaku(1) Or CDbl(strFlex(2)) <> vms_Ttl_Kingaku(2) _
                    Or CDbl(strFlex(3)) <> vms_Ttl_Kingaku(3) Or CDbl(strFlex(4)) <> vms_Ttl_Kingaku(4) _
                    Or CDbl(strFlex(5)) <> vms_Ttl_Kingaku(5) Or CDbl(strFlex(6)) <> vms_Ttl_Kingaku(6) _
                    Or CDbl(strFlex(7)) <> vms_Ttl_Kingaku(7) Or CDbl(strFlex(8)) <> vms_Ttl_Kingaku(8) _
                    Or CDbl(strFlex(9)) <> vms_Ttl_Kingaku(9) Or CDbl(strFlex(10)) <> vms_Ttl_Kingaku(10) _
                    Or CDbl(strFlex(11)) <> vms_Ttl_Kingaku(11) Or CDbl(strFlex(12)) <> vms_Ttl_Kingaku(12) Or CDbl(strFlex(13)) <> vms_Ttl_Kingaku(13)) _
                     Or ((vms_Ttl_Kingaku(0) + vms_Ttl_Kingaku(1) + vms_Ttl_Kingaku(2)) <> vms_Ttl_Kingaku(3)) _
                     Or ((vms_Ttl_Kingaku(4) + vms_Ttl_Kingaku(5) + vms_Ttl_Kingaku(6) + vms_Ttl_Kingaku(7) + vms_Ttl_Kingaku(8) + vms_Ttl_Kingaku(9) + vms_Ttl_Kingaku(10) + vms_Ttl_Kingaku(11)) <> vms_Ttl_Kingaku(12)) _
                     Or ((vms_Ttl_Kingaku(3) + vms_Ttl_Kingaku(12)) <> vms_Ttl_Kingaku(13)) Then
                        Error_Renamed = True
                    End If
                Else
                    Error_Renamed = True
                End If

            ' 従合ﾌｧｲﾙ
            Case FTRConstWrite.cns_SYUBETUCODE_JYUGORUEI_ALL

                ' Three count/amount pairs, each a 7-digit count and an 11-digit amount (18 bytes
                ' per pair): 1 + 3 x 18 = 55 bytes plus 65 spaces gives 120 bytes.
                vrs_Rec = AnsiUtils.AnsiMidB(strTemp, 1, 1) & VB6.Format(vms_Ttl_Kensu(0), "0000000") & VB6.Format(vms_Ttl_Kingaku(0), "00000000000") & VB6.Format(vms_Ttl_Kensu(1), "0000000") & VB6.Format(vms_Ttl_Kingaku(1), "00000000000") & VB6.Format(vms_Ttl_Kensu(2), "0000000") & VB6.Format(vms_Ttl_Kingaku(2), "00000000000") & New String(" ", 65)

                ' The pair offsets follow the 18-byte step: counts start at bytes 2, 20 and 38,
                ' and amounts at bytes 9, 27 and 45.
                strFix(0) = AnsiUtils.AnsiMidB(strTemp, 2, 7)
                strFix(1) = AnsiUtils.AnsiMidB(strTemp, 20, 7)
                strFix(2) = AnsiUtils.AnsiMidB(strTemp, 38, 7)
                strFlex(0) = AnsiUtils.AnsiMidB(strTemp, 9, 11)
                strFlex(1) = AnsiUtils.AnsiMidB(strTemp, 27, 11)
                strFlex(2) = AnsiUtils.AnsiMidB(strTemp, 45, 11)

                If IsNumeric(strFix(0)) And IsNumeric(strFlex(0)) And IsNumeric(strFix(1)) And IsNumeric(strFlex(1)) And IsNumeric(strFix(2)) And IsNumeric(strFlex(2)) Then
                    ' The third pair must be the sum of the first two for both count and amount.
                    ' For example, counts of 3 and 4 require 7.
                    If (CInt(strFix(0)) <> vms_Ttl_Kensu(0) Or CDbl(strFlex(0)) <> vms_Ttl_Kingaku(0) _
                    Or CInt(strFix(1)) <> vms_Ttl_Kensu(1) Or CDbl(strFlex(1)) <> vms_Ttl_Kingaku(1) _
                    Or CInt(strFix(2)) <> vms_Ttl_Kensu(2) Or CDbl(strFlex(2)) <> vms_Ttl_Kingaku(2) _
                    Or (vms_Ttl_Kensu(0) + vms_Ttl_Kensu(1)) <> vms_Ttl_Kensu(2) _
                    Or (vms_Ttl_Kingaku(0) + vms_Ttl_Kingaku(1)) <> vms_Ttl_Kingaku(2)) Then
                        Error_Renamed = True
                    End If
                Else
                    Error_Renamed = True
                End If
        End Select

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

        ' True means a mismatch or an unparsable field. The rebuilt record in vrs_Rec is returned
        ' to the caller either way.
        pnfs_TrailRecRecalcAndChk = Error_Renamed

    End Function

End Module
