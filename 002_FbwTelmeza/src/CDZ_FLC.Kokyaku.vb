' Builds two ten-character Kokyaku values from a recordset row, redistributes a row's 受取人番号 fields
' into the other number and detail fields by its 識別コード, and strips a bracketed part from text used
' as a sort key. pnfs_makeKokyaku only reads the row and hands back its pair through two ByRef
' strings, shaped by a type flag. pnfs_makeKokyaku2 rewrites, in place, the same five fields that
' pnfs_makeKokyaku tests, along with 付加位置 and 識別コード.
Option Strict Off
Option Explicit On

Imports FTRLibrary.TelveNex.FBWCommon
Imports TelveNex.FBWCommon

Partial Module CDZ_FLC

    ''' <summary>
    ''' Picks the first branch whose pattern of null and non-null fields matches, among 受取人番号１,
    ''' 受取人番号２, 依頼人番号, 依頼人明細 and ＥＤＩ明細. For 依頼人明細 it also tests the length and 付加位置, then reshapes
    ''' both outputs by vrs_Type.
    ''' </summary>
    Private Sub pnfs_makeKokyaku(ByRef vro_RS As DB.Recordset, ByRef vrs_Type As Integer, ByRef vrs_Kokyaku1 As String, ByRef vrs_Kokyaku2 As String)

        ' These ten-space defaults survive whenever no branch matches. Examples are a 付加位置 other
        ' than 0 or 1, or both 依頼人番号 and 依頼人明細 being set.
        vrs_Kokyaku1 = "          "
        vrs_Kokyaku2 = "          "

        If IsDBNull(vro_RS.Fields("受取人番号１").Value) AndAlso _
        IsDBNull(vro_RS.Fields("受取人番号２").Value) AndAlso _
        IsDBNull(vro_RS.Fields("依頼人番号").Value) AndAlso _
        IsDBNull(vro_RS.Fields("依頼人明細").Value) AndAlso _
        IsDBNull(vro_RS.Fields("ＥＤＩ明細").Value) Then

            ' With all five source fields null, both halves become ten zeros rather than blanks.
            vrs_Kokyaku1 = "0000000000"
            vrs_Kokyaku2 = "0000000000"

        ElseIf IsDBNull(vro_RS.Fields("受取人番号１").Value) AndAlso _
        IsDBNull(vro_RS.Fields("受取人番号２").Value) AndAlso _
        IsDBNull(vro_RS.Fields("依頼人番号").Value) AndAlso _
        Not IsDBNull(vro_RS.Fields("依頼人明細").Value) AndAlso _
        Len(vro_RS.Fields("依頼人明細").Value) <= 10 AndAlso _
        vro_RS.Fields("付加位置").Value = 0 AndAlso _
        IsDBNull(vro_RS.Fields("ＥＤＩ明細").Value) Then

            ' A 依頼人明細 of at most 10 characters goes whole into the second value. The 付加位置 = 1
            ' branch below yields the same pair.
            vrs_Kokyaku1 = "0000000000"
            vrs_Kokyaku2 = vro_RS.Fields("依頼人明細").Value

        ElseIf IsDBNull(vro_RS.Fields("受取人番号１").Value) AndAlso _
        IsDBNull(vro_RS.Fields("受取人番号２").Value) AndAlso _
        IsDBNull(vro_RS.Fields("依頼人番号").Value) AndAlso _
        Not IsDBNull(vro_RS.Fields("依頼人明細").Value) AndAlso _
        Len(vro_RS.Fields("依頼人明細").Value) <= 10 AndAlso _
        vro_RS.Fields("付加位置").Value = 1 AndAlso _
        IsDBNull(vro_RS.Fields("ＥＤＩ明細").Value) Then

            vrs_Kokyaku1 = "0000000000"
            vrs_Kokyaku2 = vro_RS.Fields("依頼人明細").Value

        ElseIf IsDBNull(vro_RS.Fields("受取人番号１").Value) AndAlso _
        IsDBNull(vro_RS.Fields("受取人番号２").Value) AndAlso _
        IsDBNull(vro_RS.Fields("依頼人番号").Value) AndAlso _
        Not IsDBNull(vro_RS.Fields("依頼人明細").Value) AndAlso _
        Len(vro_RS.Fields("依頼人明細").Value) > 10 AndAlso _
        vro_RS.Fields("付加位置").Value = 0 AndAlso _
        IsDBNull(vro_RS.Fields("ＥＤＩ明細").Value) Then

            ' A longer 依頼人明細 is split at character 10. For example, "ABCDEFGHIJKLM" gives
            ' "ABCDEFGHIJ" and "KLM", and the type 0 step then pads the second to "KLM       ".
            vrs_Kokyaku1 = Left(vro_RS.Fields("依頼人明細").Value, 10)
            vrs_Kokyaku2 = Mid(vro_RS.Fields("依頼人明細").Value, 11)

        ElseIf IsDBNull(vro_RS.Fields("受取人番号１").Value) AndAlso _
        IsDBNull(vro_RS.Fields("受取人番号２").Value) AndAlso _
        IsDBNull(vro_RS.Fields("依頼人番号").Value) AndAlso _
        Not IsDBNull(vro_RS.Fields("依頼人明細").Value) AndAlso _
        Len(vro_RS.Fields("依頼人明細").Value) > 10 AndAlso _
        vro_RS.Fields("付加位置").Value = 1 AndAlso _
        IsDBNull(vro_RS.Fields("ＥＤＩ明細").Value) Then

            vrs_Kokyaku1 = Left(vro_RS.Fields("依頼人明細").Value, 10)
            vrs_Kokyaku2 = Mid(vro_RS.Fields("依頼人明細").Value, 11)

        ElseIf IsDBNull(vro_RS.Fields("受取人番号１").Value) AndAlso _
        IsDBNull(vro_RS.Fields("受取人番号２").Value) AndAlso _
        Not IsDBNull(vro_RS.Fields("依頼人番号").Value) AndAlso _
        IsDBNull(vro_RS.Fields("依頼人明細").Value) AndAlso _
        IsDBNull(vro_RS.Fields("ＥＤＩ明細").Value) Then

            ' A lone 依頼人番号 fills only the second value, and the first becomes zeros.
            vrs_Kokyaku1 = "0000000000"
            vrs_Kokyaku2 = vro_RS.Fields("依頼人番号").Value

        ElseIf IsDBNull(vro_RS.Fields("受取人番号１").Value) AndAlso _
        Not IsDBNull(vro_RS.Fields("受取人番号２").Value) AndAlso _
        IsDBNull(vro_RS.Fields("依頼人番号").Value) AndAlso _
        IsDBNull(vro_RS.Fields("依頼人明細").Value) AndAlso _
        IsDBNull(vro_RS.Fields("ＥＤＩ明細").Value) Then

            vrs_Kokyaku1 = "0000000000"
            ' A lone 受取人番号２ likewise goes to the second value behind a zero first half.
            vrs_Kokyaku2 = vro_RS.Fields("受取人番号２").Value

        ElseIf Not IsDBNull(vro_RS.Fields("受取人番号１").Value) AndAlso _
        IsDBNull(vro_RS.Fields("受取人番号２").Value) AndAlso _
        IsDBNull(vro_RS.Fields("依頼人番号").Value) AndAlso _
        IsDBNull(vro_RS.Fields("依頼人明細").Value) AndAlso _
        IsDBNull(vro_RS.Fields("ＥＤＩ明細").Value) Then

            ' A lone 受取人番号１ fills the first value, and the second becomes zeros.
            vrs_Kokyaku1 = vro_RS.Fields("受取人番号１").Value
            vrs_Kokyaku2 = "0000000000"

        ElseIf Not IsDBNull(vro_RS.Fields("受取人番号１").Value) AndAlso _
        IsDBNull(vro_RS.Fields("受取人番号２").Value) AndAlso _
        IsDBNull(vro_RS.Fields("依頼人番号").Value) AndAlso _
        Not IsDBNull(vro_RS.Fields("依頼人明細").Value) AndAlso vro_RS.Fields("付加位置").Value = 0 AndAlso _
        IsDBNull(vro_RS.Fields("ＥＤＩ明細").Value) Then

            ' The length of 依頼人明細 is not checked in this branch or the next one. A detail longer
            ' than 10 characters therefore passes whole into the second value, and type 0 only
            ' pads and never shortens it.
            vrs_Kokyaku1 = vro_RS.Fields("受取人番号１").Value
            vrs_Kokyaku2 = vro_RS.Fields("依頼人明細").Value

        ElseIf Not IsDBNull(vro_RS.Fields("受取人番号１").Value) AndAlso _
        IsDBNull(vro_RS.Fields("受取人番号２").Value) AndAlso _
        IsDBNull(vro_RS.Fields("依頼人番号").Value) AndAlso _
        Not IsDBNull(vro_RS.Fields("依頼人明細").Value) AndAlso vro_RS.Fields("付加位置").Value = 1 AndAlso _
        IsDBNull(vro_RS.Fields("ＥＤＩ明細").Value) Then

            vrs_Kokyaku1 = vro_RS.Fields("受取人番号１").Value
            vrs_Kokyaku2 = vro_RS.Fields("依頼人明細").Value

        ElseIf Not IsDBNull(vro_RS.Fields("受取人番号１").Value) AndAlso _
        IsDBNull(vro_RS.Fields("受取人番号２").Value) AndAlso _
        Not IsDBNull(vro_RS.Fields("依頼人番号").Value) AndAlso _
        IsDBNull(vro_RS.Fields("依頼人明細").Value) AndAlso _
        IsDBNull(vro_RS.Fields("ＥＤＩ明細").Value) Then

            ' 受取人番号１ paired with 依頼人番号 fills the two halves in that order.
            vrs_Kokyaku1 = vro_RS.Fields("受取人番号１").Value
            vrs_Kokyaku2 = vro_RS.Fields("依頼人番号").Value

        ElseIf Not IsDBNull(vro_RS.Fields("受取人番号１").Value) AndAlso _
        Not IsDBNull(vro_RS.Fields("受取人番号２").Value) AndAlso _
        IsDBNull(vro_RS.Fields("依頼人番号").Value) AndAlso _
        IsDBNull(vro_RS.Fields("依頼人明細").Value) AndAlso _
        IsDBNull(vro_RS.Fields("ＥＤＩ明細").Value) Then

            ' Both 受取人番号 fields set, with the rest null, map straight onto the two halves.
            vrs_Kokyaku1 = vro_RS.Fields("受取人番号１").Value
            vrs_Kokyaku2 = vro_RS.Fields("受取人番号２").Value

        ElseIf IsDBNull(vro_RS.Fields("受取人番号１").Value) AndAlso _
        IsDBNull(vro_RS.Fields("受取人番号２").Value) AndAlso _
        IsDBNull(vro_RS.Fields("依頼人番号").Value) AndAlso _
        IsDBNull(vro_RS.Fields("依頼人明細").Value) AndAlso _
        Not IsDBNull(vro_RS.Fields("ＥＤＩ明細").Value) Then
            ' ＥＤＩ明細 is split at character 10 whatever its length. When it has 10 characters or
            ' fewer, Mid from 11 returns an empty second value, which type 0 pads to ten spaces.
            vrs_Kokyaku1 = Left(vro_RS.Fields("ＥＤＩ明細").Value, 10)
            vrs_Kokyaku2 = Mid(vro_RS.Fields("ＥＤＩ明細").Value, 11)

        End If

        '-----------------------------------------
        '項目長調整
        If vrs_Type = 0 Then
            ' Type 0 gives fixed-width output by right-padding each value to 10 characters with
            ' spaces. Longer values are left as they are.
            If Len(vrs_Kokyaku1) < 10 Then vrs_Kokyaku1 = vrs_Kokyaku1 & New String(" "c, 10 - Len(vrs_Kokyaku1))
            If Len(vrs_Kokyaku2) < 10 Then vrs_Kokyaku2 = vrs_Kokyaku2 & New String(" "c, 10 - Len(vrs_Kokyaku2))

        ElseIf vrs_Type = 1 Then
            ' Type 1 gives a quoted CSV field with a trailing comma. For example, the ten-space
            ' default becomes "", and "KLM" becomes "KLM",.
            vrs_Kokyaku1 = """" & RTrim(vrs_Kokyaku1) & ""","
            vrs_Kokyaku2 = """" & RTrim(vrs_Kokyaku2) & ""","

        Else
            ' Any other type gives an unquoted, right-trimmed field followed by a comma. The
            ' ten-space default becomes just a comma.
            vrs_Kokyaku1 = RTrim(vrs_Kokyaku1) & ","
            vrs_Kokyaku2 = RTrim(vrs_Kokyaku2) & ","
        End If
    End Sub

    ''' <summary>
    ''' Moves the two 受取人番号 values of the current row into the fields named by 識別コード. It may
    ''' downgrade 識別コード, then zero-pads the remaining number fields to 10 characters.
    ''' </summary>
    Private Sub pnfs_makeKokyaku2(ByRef vro_RS As DB.Recordset)

        Dim vr_TORI1 As Object
        Dim vr_TORI2 As Object

        ' Each 受取人番号 is read and right-trimmed before its field is cleared, so that only the
        ' Select below decides what is written back. An all-blank value becomes Nothing.
        vr_TORI1 = RTrim(vro_RS.Fields("受取人番号１").Value)
        vro_RS.Fields("受取人番号１").Value = Nothing
        If vr_TORI1 = "" Then
            vr_TORI1 = Nothing
        End If

        vr_TORI2 = RTrim(vro_RS.Fields("受取人番号２").Value)
        vro_RS.Fields("受取人番号２").Value = Nothing
        If vr_TORI2 = "" Then
            vr_TORI2 = Nothing
        End If

        Dim vl_Moji As String
        Dim vl_LenB As Integer

        Select Case vro_RS.Fields("識別コード").Value
            Case "A"
                ' A value of ten zeros is not written back, which leaves 受取人番号１ cleared.
                If vr_TORI1 <> "0000000000" Then
                    vro_RS.Fields("受取人番号１").Value = vr_TORI1
                End If
                vro_RS.Fields("依頼人明細").Value = vr_TORI2
                vro_RS.Fields("付加位置").Value = 0

                ' With no second value there is no detail to carry, so 識別コード falls back to a
                ' blank.
                If vr_TORI2 Is Nothing Then
                    vro_RS.Fields("識別コード").Value = " "
                End If

            Case "B"
                If vr_TORI1 <> "0000000000" Then
                    vro_RS.Fields("受取人番号１").Value = vr_TORI1
                End If
                vro_RS.Fields("依頼人明細").Value = vr_TORI2
                vro_RS.Fields("付加位置").Value = 1

                ' Unlike A, B also resets 付加位置 to 0 when it falls back to a blank code.
                If vr_TORI2 Is Nothing Then
                    vro_RS.Fields("識別コード").Value = " "
                    vro_RS.Fields("付加位置").Value = 0
                End If

            Case "C"
                ' Both values are joined into 依頼人明細, and Nothing counts as empty. For example,
                ' "ABC" and "DE" give "ABCDE", whose length of 5 turns code C into A. A length
                ' over 10 keeps C.
                vro_RS.Fields("依頼人明細").Value = vr_TORI1 & vr_TORI2
                vro_RS.Fields("付加位置").Value = 0
                vl_Moji = vr_TORI1 & vr_TORI2 & ""
                vl_LenB = AnsiUtils.AnsiLenB(vl_Moji)

                ' A zero length means both numbers were empty, so the code becomes blank. A length
                ' of 1 to 10 downgrades C to A.
                If vl_LenB = 0 Then
                    vro_RS.Fields("識別コード").Value = " "
                ElseIf vl_LenB <= 10 Then
                    vro_RS.Fields("識別コード").Value = "A"
                End If

            Case "D"
                vro_RS.Fields("依頼人明細").Value = vr_TORI1 & vr_TORI2
                vro_RS.Fields("付加位置").Value = 1
                vl_Moji = vr_TORI1 & vr_TORI2 & ""
                vl_LenB = AnsiUtils.AnsiLenB(vl_Moji)

                ' D mirrors C with 付加位置 1. An empty result resets it to 0, and a length of 1 to 10
                ' downgrades D to B.
                If vl_LenB = 0 Then
                    vro_RS.Fields("識別コード").Value = " "
                    vro_RS.Fields("付加位置").Value = 0
                ElseIf vl_LenB <= 10 Then
                    vro_RS.Fields("識別コード").Value = "B"
                End If

            ' X keeps 受取人番号１ unless it is all zeros, and moves the second value into 依頼人番号.
            Case "X"
                If vr_TORI1 <> "0000000000" Then
                    vro_RS.Fields("受取人番号１").Value = vr_TORI1
                End If
                vro_RS.Fields("依頼人番号").Value = vr_TORI2
                vro_RS.Fields("付加位置").Value = 0

            ' Y joins both values into ＥＤＩ明細 and leaves both 受取人番号 fields cleared.
            Case "Y"
                vro_RS.Fields("ＥＤＩ明細").Value = vr_TORI1 & vr_TORI2
                vro_RS.Fields("付加位置").Value = 0

            ' Any other code is blanked, and each number goes back to its own field unless it is
            ' ten zeros.
            Case Else
                vro_RS.Fields("識別コード").Value = " "
                If vr_TORI1 <> "0000000000" Then
                    vro_RS.Fields("受取人番号１").Value = vr_TORI1
                End If
                If vr_TORI2 <> "0000000000" Then
                    vro_RS.Fields("受取人番号２").Value = vr_TORI2
                End If
                vro_RS.Fields("付加位置").Value = 0

        End Select

        '受取人番号を1,右詰文字列へ、0補完
        If Not IsDBNull(vro_RS.Fields("受取人番号１").Value) Then
            ' Left-pads with "0" characters. The count is 10 minus the AnsiUtils.AnsiLenB of the
            ' field's ToString() result.
            vro_RS.Fields("受取人番号１").Value = New String("0"c, 10 - AnsiUtils.AnsiLenB(vro_RS.Fields("受取人番号１").ToString())) & vro_RS.Fields("受取人番号１").Value
        End If
        If Not IsDBNull(vro_RS.Fields("受取人番号２").Value) Then
            vro_RS.Fields("受取人番号２").Value = New String("0"c, 10 - AnsiUtils.AnsiLenB(vro_RS.Fields("受取人番号２").ToString())) & vro_RS.Fields("受取人番号２").Value
        End If

        '依頼人番号を1,右詰文字列へ、0補完
        If Not IsDBNull(vro_RS.Fields("依頼人番号").Value) Then
            vro_RS.Fields("依頼人番号").Value = New String("0"c, 10 - AnsiUtils.AnsiLenB(vro_RS.Fields("依頼人番号").ToString())) & vro_RS.Fields("依頼人番号").Value
        End If
    End Sub

    '-----------------------------------------------------------------------------
    ' 機能:括弧付きの表記だとソート時に半角と全角との区別ができないため、()を
    '      取り除き、表記通りのソート順にする
    ' 引数: vrs_SrcText    : 検索文字列
    '
    ' 戻値:取り除いた文字列
    '-----------------------------------------------------------------------------
    Private Function pnfs_MakeSortKana(ByRef vrs_SrcText As String)

        Dim vrl_Idx1 As Integer
        Dim vrl_Idx2 As Integer

        ' InStr gives the 1-based position of the first occurrence, or 0 when the character is
        ' absent. Only the first "(" and the first ")" are considered.
        vrl_Idx1 = InStr(vrs_SrcText, "(")
        If IsDBNull(vrl_Idx1) Then
            vrl_Idx1 = 0
        End If
        vrl_Idx2 = InStr(vrs_SrcText, ")")
        If IsDBNull(vrl_Idx2) Then
            vrl_Idx2 = 0
        End If

        ' Text without brackets is returned with only its leading spaces removed.
        If vrl_Idx1 = 0 And vrl_Idx2 = 0 Then
            pnfs_MakeSortKana = LTrim(vrs_SrcText)
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

        ' With only ")" present, everything after it is kept.
        If vrl_Idx1 = 0 Then
            pnfs_MakeSortKana = LTrim(Mid(vrs_SrcText, vrl_Idx2 + 1))
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

        ' With only "(" present, everything before it is kept.
        If vrl_Idx2 = 0 Then
            pnfs_MakeSortKana = LTrim(Mid(vrs_SrcText, 1, vrl_Idx1 - 1))
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

        ' A ")" that comes before "(" keeps the text after ")". For example, ")AB(C" gives "AB(C".
        If vrl_Idx1 > vrl_Idx2 Then
            pnfs_MakeSortKana = LTrim(Mid(vrs_SrcText, vrl_Idx2 + 1))
        Else
            ' Otherwise the text before "(" is kept. For example, "ABC(DEF)" gives "ABC", while
            ' "(AB)CD" gives an empty string because "(" is at position 1.
            pnfs_MakeSortKana = LTrim(Mid(vrs_SrcText, 1, vrl_Idx1 - 1))
        End If
    End Function

End Module
