' Computes the transfer fee shown on the form, checks the entry fields, and fills the header
' labels from the header recordset vmo_RS_Head. pnss_DispHead sets vmd_TorikumiDate from the
' header's 取組日, and pnss_CalcCharge compares a branch group's start date with that value, so the
' header must be displayed before the fee is calculated for the comparison to use the current
' header. pnss_CalcCharge picks one of three fee columns from 手数料TBL for the sending bank,
' depending on how the entered bank and branch relate to it, and raises vms_ChangeFlag when the
' displayed fee changes. pnss_Check runs the field checks in screen order and stops at the first
' failure.
Imports Microsoft.VisualBasic.Compatibility
Imports PCBank.FBWCommon

Partial Friend Class FM_KYM03
    Inherits PCBank.FBWCommon.BaseForm

#Region " 算定手数料計算"
    ''' <summary>
    ''' Chooses the fee by comparing the header's sending bank and branch with the entered ones. The
    ''' same branch uses 給賞当行. The same bank with a different branch uses 給賞本支 or 給賞当行, depending on
    ''' 支店グループ被仕向店TBL. Different banks use 給賞本支 when 銀行グループ情報TBL puts both in one group, and 給賞他行
    ''' otherwise. A NULL fee column counts as 0.
    ''' </summary>
    Private Sub pnss_CalcCharge()

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        '手数料計算処理
        Dim lco_Command As New FTRLibrary.PCBank.FBWCommon.DB.Command
        Dim lco_Recordset As New FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim ls_Insert As String
        Dim ls_Select As String
        Dim li_GroupID As Integer
        Dim li_GroupID2 As Integer
        Dim lho_Group As New FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim lho_Tesuryo As New FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim ldcm_Caltesu As Decimal

        ' The fee shown before recalculation is kept so the end of the method can tell whether it
        ' changed. The label must hold numeric text here, which the "#,##0" format written below
        ' satisfies.
        ldcm_Caltesu = CDec(olbl_tesuryo.Text)

        ' When the amount or the bank code is not numeric, the label is left as it was, so no fee
        ' is recalculated and the change flag stays untouched.
        If IsNumeric(otxt_Furikomi.Text) And IsNumeric(otxt_BankCD.Text) Then
            ' A zero amount carries no fee, and the fee table is not queried.
            If otxt_Furikomi.Text = "" OrElse CDbl(otxt_Furikomi.Text) = 0 Then
                olbl_tesuryo.Text = CStr(0)
            Else
                '給振手数料マスタより、自行手数料と他行手数料の取得
                ls_Select = "SELECT DISTINCTROW 手数料TBL.銀行コード," & vbCr
                ls_Select = ls_Select & "手数料TBL.給賞当行,手数料TBL.給賞本支, 手数料TBL.給賞他行" & vbCr
                ls_Select = ls_Select & "From 手数料TBL" & vbCr
                ' Only the sending bank's row of the fee table is read; its three columns are the
                ' candidate fees for every case below.
                ls_Select = ls_Select & "WHERE (((手数料TBL.銀行コード)=""" & vmo_RS_Head.Fields("仕向銀行コード").Value & """))"
                lco_Recordset = cdz_Common.vgo_DB.Execute(ls_Select)

                If vmo_RS_Head.Fields("仕向銀行コード").Value = otxt_BankCD.Text Then
                    If vmo_RS_Head.Fields("仕向支店コード").Value = otxt_BranchCD.Text Then
                        '仕向銀行 = 被仕向銀行 かつ
                        '仕向支店 = 被仕向支店
                        ls_Insert = IIf(IsDBNull(lco_Recordset.Fields("給賞当行").Value), 0, lco_Recordset.Fields("給賞当行").Value)
                    Else
                        '被仕向店TBLを参照して、相手先の支店が本支店の支店かチェックする
                        ls_Select = "SELECT * FROM 支店グループ被仕向店TBL "
                        ' Looks for a row linking the sending branch to the entered receiving
                        ' branch. Quotes in the entered branch code are doubled so they stay
                        ' inside the SQL literal.
                        ls_Select = ls_Select & "WHERE 銀行コード = '" & vmo_RS_Head.Fields("仕向銀行コード").Value & "'"
                        ls_Select = ls_Select & " AND   仕向支店コード = '" & vmo_RS_Head.Fields("仕向支店コード").Value & "'"
                        ls_Select = ls_Select & " AND   被仕向支店コード = '" & Replace(otxt_BranchCD.Text, "'", "''") & "'"
                        lho_Tesuryo = cdz_Common.vgo_DB.Execute(ls_Select)
                        ' Only exactly one matching row counts as a group entry; zero or several
                        ' rows fall back to the 給賞本支 fee.
                        If lho_Tesuryo.RecordCount = 1 Then
                            lho_Tesuryo.MoveFirst()
                            '支店グループ被仕向店TBLレコード有り
                            If lho_Tesuryo.Fields("手数料計算適用有無").Value <> "1" Then
                                '手数料対象外
                                ls_Insert = IIf(IsDBNull(lco_Recordset.Fields("給賞本支").Value), 0, lco_Recordset.Fields("給賞本支").Value)
                            ElseIf Trim(CStr(IIf(IsDBNull(lho_Tesuryo.Fields("適用開始振込指定日").Value), "", lho_Tesuryo.Fields("適用開始振込指定日").Value))) = "" Then
                                ls_Insert = IIf(IsDBNull(lco_Recordset.Fields("給賞当行").Value), 0, lco_Recordset.Fields("給賞当行").Value)
                            ElseIf Not (CLng(Format(lho_Tesuryo.Fields("適用開始振込指定日").Value, "yyyyMMdd")) > vmd_TorikumiDate) Then
                                ls_Insert = IIf(IsDBNull(lco_Recordset.Fields("給賞当行").Value), 0, lco_Recordset.Fields("給賞当行").Value)
                            Else
                                ls_Insert = IIf(IsDBNull(lco_Recordset.Fields("給賞本支").Value), 0, lco_Recordset.Fields("給賞本支").Value)
                            End If
                        Else
                            ls_Insert = IIf(IsDBNull(lco_Recordset.Fields("給賞本支").Value), 0, lco_Recordset.Fields("給賞本支").Value)
                        End If
                        lho_Tesuryo.Close()
                    End If
                Else
                    ls_Select = ""
                    ls_Select = "SELECT * FROM 銀行グループ情報TBL "
                    ls_Select = ls_Select & "WHERE 銀行コード = '" & vmo_RS_Head.Fields("仕向銀行コード").Value & "'"
                    ' One query fetches the group rows of both the sending bank and the entered
                    ' bank.
                    ls_Select = ls_Select & " OR   銀行コード = '" & Replace(otxt_BankCD.Text, "'", "''") & "'"
                    lho_Group = cdz_Common.vgo_DB.Execute(ls_Select)
                    ' Only a count of exactly two rows is compared; any other count gives the
                    ' other-bank fee 給賞他行. Row order does not matter because only the equality of
                    ' the two group IDs is tested.
                    If lho_Group.RecordCount = 2 Then
                        lho_Group.MoveFirst()
                        li_GroupID = CInt(lho_Group.Fields("グループID").Value)
                        lho_Group.MoveNext()
                        li_GroupID2 = CInt(lho_Group.Fields("グループID").Value)
                        If li_GroupID = li_GroupID2 Then
                            ls_Insert = IIf(IsDBNull(lco_Recordset.Fields("給賞本支").Value), 0, lco_Recordset.Fields("給賞本支").Value)
                        Else
                            ls_Insert = IIf(IsDBNull(lco_Recordset.Fields("給賞他行").Value), 0, lco_Recordset.Fields("給賞他行").Value)
                        End If
                    Else
                        ls_Insert = IIf(IsDBNull(lco_Recordset.Fields("給賞他行").Value), 0, lco_Recordset.Fields("給賞他行").Value)
                    End If
                    lho_Group.Close()
                End If
                lco_Recordset.Close()
                ' ls_Insert holds the fee as a string, and it is shown with thousands separators,
                ' so 1000 becomes "1,000".
                olbl_tesuryo.Text = VB6.Format(ls_Insert, "#,##0")
            End If
        End If

        ' The fee before and after is compared. This method sets vms_ChangeFlag but never clears
        ' it.
        If ldcm_Caltesu <> CDbl(olbl_tesuryo.Text) Then
            vms_ChangeFlag = True
        End If

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
#End Region

#Region " 入力チェック"
    ''' <summary>
    ''' Checks the fields in screen order and returns True only when every check passes. At the
    ''' first failure it shows an error by message number, moves focus to the field, logs the end
    ''' and returns False.
    ''' </summary>
    Private Function pnss_Check() As Boolean

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        pnss_Check = False

        '受取人名
        If otxt_Uketori_kana.Text = "" Then
            cdz_Common.pfss_ErrMsg(7078)
            otxt_Uketori_kana.Focus()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

        '全角入力チェック
        If JString1.IsZenkaku(otxt_Uketori_kana.Text) = True Then
            cdz_Common.pfss_ErrMsg(7113)
            otxt_Uketori_kana.Focus()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

        '受取人名 バイト数チェック
        If AnsiUtils.AnsiLenB(otxt_Uketori_kan.Text) > otxt_Uketori_kan.MaxLength Then
            cdz_Common.pfss_ErrMsg(7064)
            otxt_Uketori_kan.Focus()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

        '社員コード
        otxt_Shain_No_Leave(otxt_Shain_No, New System.EventArgs())
        If vms_ErrorFLG = 1 Then
            otxt_Shain_No.Focus()
            ' After focus returns to the field, its Enter handler is run again as if the user had
            ' entered it.
            otxt_Shain_No_Enter(otxt_Shain_No, New System.EventArgs())
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

        '所属コード
        otxt_Shozoku_No_Leave(otxt_Shozoku_No, New System.EventArgs())
        If vms_ErrorFLG = 1 Then
            otxt_Shozoku_No.Focus()
            otxt_Shozoku_No_Enter(otxt_Shain_No, New System.EventArgs())
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

        '金融機関コード未入力チェック
        If otxt_BankCD.Text = "" Then
            cdz_Common.pfss_ErrMsg(7078)
            otxt_BankCD.Focus()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

        otxt_BankCD_Leave(otxt_BankCD, New System.EventArgs())
        If vms_ErrorFLG = 1 Then
            otxt_BankCD.Focus()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

        '金融機関名数値名チェック
        If Trim(otxt_BankKN.Text) <> "" Then
            If JString1.IsZenkaku(otxt_BankKN.Text) = True Then
                cdz_Common.pfss_ErrMsg(7113)
                otxt_BankKN.Focus()
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Function
            End If
        End If

        '支店名未入力チェック
        If otxt_BranchCD.Text = "" Then
            cdz_Common.pfss_ErrMsg(7078)
            otxt_BranchCD.Focus()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

        ' Like the bank code, the branch code is first checked for emptiness and then handed to
        ' its Leave handler.
        otxt_BranchCD_Leave(otxt_BranchCD, New System.EventArgs())
        If vms_ErrorFLG = 1 Then
            otxt_BranchCD.Focus()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If


        '支店名数値名チェック
        If Trim(otxt_BranchKN.Text) <> "" Then
            If JString1.IsZenkaku(otxt_BranchKN.Text) = True Then
                cdz_Common.pfss_ErrMsg(7113)
                otxt_BranchKN.Focus()
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Function
            End If
        End If

        '科目未入力チェック
        If ocbo_Kamoku.SelectedIndex < 0 Then
            cdz_Common.pfss_ErrMsg(7078)
            ocbo_Kamoku.Focus()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

        '口座番号未入力チェック
        If otxt_Kouza_No.Text = "" Then
            cdz_Common.pfss_ErrMsg(7078)
            otxt_Kouza_No.Focus()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

        ' The digits-only check runs before the full-width check on the same text.
        If cdz_Common.pffs_ChkOnlyNumber(otxt_Kouza_No.Text) = False Then
            cdz_Common.pfss_ErrMsg(7113)
            otxt_Kouza_No.Focus()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

        '全角入力チェック
        If JString1.IsZenkaku(otxt_Kouza_No.Text) = True Then
            cdz_Common.pfss_ErrMsg(7113)
            otxt_Kouza_No.Focus()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

        '給与額数値チェック
        If otxt_Furikomi.Text = "" Then
            otxt_Furikomi.Text = CStr(0)
        End If

        otxt_Furikomi_Leave(otxt_Furikomi, New System.EventArgs())
        If vms_ErrorFLG = 1 Then
            otxt_Furikomi.Focus()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

        '全角入力チェック
        If JString1.IsZenkaku(otxt_Furikomi.Text) = True Then
            cdz_Common.pfss_ErrMsg(7113)
            otxt_Furikomi.Focus()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

        pnss_Check = True
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Function
#End Region

#Region " ヘッダー項目設定"
    ''' <summary>
    ''' Fills the header labels from vmo_RS_Head and sets vmd_TorikumiDate, which pnss_CalcCharge
    ''' later compares with branch group start dates.
    ''' </summary>
    Private Sub pnss_DispHead()

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        '一般項目の設定をする。

        If IsDBNull(vmo_RS_Head.Fields("ファイル内容").Value) = True Then
            ' A NULL file content is shown as blank.
            olbl_furikomi.Text = ""
        Else
            olbl_furikomi.Text = vmo_RS_Head.Fields("ファイル内容").Value
        End If

        '種別
        olbl_shubetu.Text = Microsoft.VisualBasic.Left(CStr(vmo_RS_Head.Fields("種別名").Value), 2)

        '取込日付
        olbl_siteibi.Text = VB6.Format(Month(CDate(vmo_RS_Head.Fields("取組日").Value)), "@@") & "/" & VB6.Format(DateAndTime.Day(CDate(vmo_RS_Head.Fields("取組日").Value)), "@@")

        Dim li_Date2 As String
        Dim li_Date3 As String

        li_Date2 = CStr(IIf(IsDBNull(vmo_RS_Head.Fields("取組日").Value), "", Format(CDate(vmo_RS_Head.Fields("取組日").Value), "yyyyMMdd")))

        If Trim(li_Date2) = "" Then
            ' With no 取組日, today's date in yyyyMMdd form is used.
            vmd_TorikumiDate = CLng((Format(Now.Date, "yyyyMMdd")))
        Else
            ' Keeps only the MMdd part of yyyyMMdd; the stored year is discarded.
            li_Date3 = li_Date2.Substring(4)

            ' If today's month-day is already past the stored month-day, the next year is used,
            ' otherwise the current year. The result is the next occurrence of that month-day from
            ' today onward. Both values are compared as integers, so an MMdd with a leading zero
            ' still orders correctly.
            If CInt(Now.ToString("MMdd")) > CInt(li_Date3) Then
                li_Date2 = CStr(CInt(Now.ToString("yyyy")) + 1) & li_Date3
            Else
                li_Date2 = Now.ToString("yyyy") & li_Date3
            End If

            vmd_TorikumiDate = CLng(li_Date2)
        End If

        '口座番号
        olbl_Kouza_no.Text = VB6.Format(vmo_RS_Head.Fields("口座番号").Value, "#0")

        '合計件数
        olbl_meisai_Sum.Text = VB6.Format(vmo_RS_Head.Fields("データ合計件数").Value, "###,##0")

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub
#End Region

End Class
