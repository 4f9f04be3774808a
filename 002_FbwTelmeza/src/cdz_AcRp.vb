' Shared ActiveReports helpers. pfss_PrintReport binds a record set to a report, stamps the print
' time, and then previews or prints it; pfss_PrintError is called from report event handlers when
' they fail. The two work together through vgs_PrintErr: pfss_PrintReport clears it before
' running, pfss_PrintError sets it and stops the report, and pfss_PrintReport checks it after each
' run to abandon output. The two editing functions turn an amount or a count into display text
' with an optional unit suffix, and replace it with asterisks when it is wider than allowed.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Design
Imports Microsoft.VisualBasic.Compatibility.VB6
Imports PCBank.FBWCommon

Module cdz_AcRp
    ''' <summary>
    ''' Set by pfss_PrintError during a report run and cleared at the start of each pfss_PrintReport
    ''' call.
    ''' </summary>
    Public vgs_PrintErr As Boolean
    ''****************************************************************************************************
    ''*
    ''*        ActiveReports用共通関数 一括取込
    ''*
    ''****************************************************************************************************
    '----------------------------------------------------------------------------------------------------
    '   グローバル変数
    '----------------------------------------------------------------------------------------------------
    Public cgs_Modal As FormShowConstants = FormShowConstants.Modal
    Public cgs_Modeless As FormShowConstants = FormShowConstants.Modeless

    '----------------------------------------------------------------------------------------------------
    '   ユーザー定義関数
    '----------------------------------------------------------------------------------------------------

    '==============================================================================
    '   機能： pfss_PrintReport
    '   概　要： 帳票表示
    '
    '   備　考：
    '　    引数：   vro_ArObj As Object             (I)   対象のレポートオブジェクト
    '　    引数：   vro_RS As Recordset             (I)   バインドするレコードセット
    '　    引数：   vrs_StrAr As String = ""        (I)   タイトルバーに出力するタイトル
    '       　　省略可：型 Integer                      既定値
    '　    戻値：ST 無し
    '==============================================================================
    Public Sub pfss_PrintReport(ByRef vro_ArObj As Object, ByRef vro_RS As FTRLibrary.PCBank.FBWCommon.DB.Recordset, Optional ByRef vrs_StrAr As String = "", Optional ByRef vrs_VBModal As Integer = 0)
        TraceLog.DebugLog(vgs_UserID, "開始")

        '' レポートオブジェクトにレコードセットをバインディングさせる
        vro_ArObj.DataSource = vro_RS.DataSource
        ''レポートオブジェクトの　Tagプロパティに値を設定（必要に応じて）
        If vrs_StrAr <> "" Then
            vro_ArObj.Tag = vrs_StrAr
        End If

        Dim ldt_Calc As Date
        ldt_Calc = Now
        ' Builds the print date as yyyy/mm/dd hh:nn. The @@ pattern pads month, day and hour to
        ' two characters with leading spaces, while minutes are zero-padded; e.g. hour 9 and
        ' minute 5 give " 9:05". The report object must have an olbl_PrintDate control, because it
        ' is reached late-bound through Object.
        vro_ArObj.olbl_PrintDate.Value = Support.Format(Year(ldt_Calc), "0") & "/" & Support.Format(Month(ldt_Calc), "@@") & "/" & Support.Format(DateAndTime.Day(ldt_Calc), "@@") & " " & Support.Format(Hour(ldt_Calc), "@@") & ":" & Support.Format(Minute(ldt_Calc), "00")

        ' Cleared here so that an error flagged by an earlier report does not cancel this one.
        vgs_PrintErr = False

        Try
            ' The first run generates the document. If a report event handler fails, it calls
            ' pfss_PrintError, and that shows up here as vgs_PrintErr. DoEvents processes pending
            ' window messages before the flag is read.
            vro_ArObj.Run(False)
            Application.DoEvents()

            If vgs_PrintErr = True Then
                TraceLog.DebugLog(vgs_UserID, "終了")
                Exit Sub
            End If

            ' vgs_PreviewReport decides between showing the document in a PreviewForm and sending
            ' it straight to the printer.
            If vgs_PreviewReport = True Then
                Dim olfrm_Preview As PreviewForm
                olfrm_Preview = New PreviewForm(vro_ArObj.Document)
                olfrm_Preview.Show()
                ' Runs the report again after the preview form has been created with its Document.
                vro_ArObj.Run(True)
            Else
                ' The print path runs the report a second time and checks the error flag again, so
                ' an error in this run also prevents printing.
                vro_ArObj.Run(False)
                Application.DoEvents()
                If vgs_PrintErr = True Then
                    TraceLog.DebugLog(vgs_UserID, "終了")
                    Exit Sub
                End If
                Dim document As GrapeCity.ActiveReports.Document.SectionDocument
                document = vro_ArObj.Document
                GrapeCity.ActiveReports.PrintExtension.Print(document, False, False, False)
            End If

        Catch ex As Exception
            ' Any exception from running, previewing or printing is logged and reported with
            ' message 1109; it is not passed to the caller.
            TraceLog.ErrorLog(vgs_UserID, ex)
            MessageService.DispMsg(1109) '帳票プレビュー中にエラーが発生しました。
        End Try

        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    ''==============================================================================
    ''   機能： pfss_PrintError
    ''   概要：
    ''
    ''   備考：
    ''　　引数：   vro_ArObj As SectionReport          (I/ )  対象のレポートオブジェクト
    ''　　戻値：   無し
    ''==============================================================================
    Public Sub pfss_PrintError(ByRef vro_ArObj As GrapeCity.ActiveReports.SectionReport)
        TraceLog.DebugLog(vgs_UserID, "開始")

        Dim ls_MainMsg As String
        Dim i As Short

        ' The message is built from the current Err number and description, i.e. the error the
        ' calling Catch block is handling.
        ls_MainMsg = "コード：" & Err.Number & vbCrLf & vbCrLf & "予期せぬエラーが発生しました。" & vbCrLf & "（" & _
                    Err.Description & "）"

        ' From here on, errors are ignored, so a failing Stop still lets the flag be set and the
        ' message be shown.
        On Error Resume Next
        vro_ArObj.Stop()
        ' pfss_PrintReport reads this flag after Run returns and then skips preview and printing.
        vgs_PrintErr = True

        MessageService.DispMsg(ls_MainMsg, vbOKOnly + vbCritical + vbApplicationModal)

        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    '------------------------------------------------------------------------------------------------
    '   関数名  : pfss_Set_金額編集2
    '   機能    : Rptに出力する金額の編集２
    '   返り値  : String : (RTN) 金額　（**********                  '   作成日  : 2007/06/29
    '------------------------------------------------------------------------------------------------
    Public Function pfss_Set_金額編集2(ByRef Wk_Moto As Decimal, ByRef Wk_Len As Integer, ByRef Wk_RightFlg As Integer) As String
        TraceLog.DebugLog(vgs_UserID, "開始")

        Dim Wk_Buff As String           '作業用
        Dim Wk_Long As Integer          '作業用

        ' Formats the amount with thousands separators, then Wk_RightFlg picks the suffix: 0
        ' always appends 円; 1 adds nothing; 2 appends 円 but blanks a zero amount; 3 blanks a zero
        ' amount with no suffix. Any other flag value keeps the plain number.
        Wk_Buff = Support.Format(Wk_Moto, "#,##0")
        Select Case Wk_RightFlg
            Case 0
                Wk_Buff = Wk_Buff + "円"
            Case 1
            Case 2
                If Wk_Moto <> 0 Then
                    Wk_Buff = Wk_Buff + "円"
                Else
                    Wk_Buff = ""
                End If
            Case 3
                If Wk_Moto = 0 Then Wk_Buff = ""
        End Select
        ' Width is measured with AnsiLenB rather than as a character count, then compared with
        ' Wk_Len. For example, 1234567 with flag 1 gives "1,234,567", which is 9 bytes, so a
        ' Wk_Len of 8 returns "********". An empty result fits any non-negative width.
        Wk_Long = AnsiUtils.AnsiLenB(Wk_Buff)
        If Wk_Long > Wk_Len Then
            pfss_Set_金額編集2 = New String("*"c, Wk_Len)
        Else
            pfss_Set_金額編集2 = Wk_Buff
        End If

        TraceLog.DebugLog(vgs_UserID, "終了")
    End Function

    '------------------------------------------------------------------------------------------------
    '   関数名  : pfss_Set_件数編集2
    '   機能    : Rptに出力する件数の編集２
    '   返り値  : String : (RTN) 件数　（**********                  '   作成日  : 2007/06/29
    '------------------------------------------------------------------------------------------------
    Public Function pfss_Set_件数編集2(ByRef Wk_Moto As Integer, ByRef Wk_Len As Integer, ByRef Wk_RightFlg As Integer) As String
        TraceLog.DebugLog(vgs_UserID, "開始")

        Dim Wk_Buff As String           '作業用
        Dim Wk_Long As Integer          '作業用

        ' Follows the same suffix and blanking rules as pfss_Set_金額編集2, with 件 as the unit,
        ' applied to an Integer count.
        Wk_Buff = Support.Format(Wk_Moto, "#,##0")
        Select Case Wk_RightFlg
            Case 0
                Wk_Buff = Wk_Buff & "件"
            Case 1
            Case 2
                If Wk_Moto <> 0 Then
                    Wk_Buff = Wk_Buff & "件"
                Else
                    Wk_Buff = ""
                End If
            Case 3
                If Wk_Moto = 0 Then Wk_Buff = ""
        End Select
        ' A count of 12345 with flag 0 gives "12,345件"; it is replaced by Wk_Len asterisks once
        ' its AnsiLenB width exceeds Wk_Len.
        Wk_Long = AnsiUtils.AnsiLenB(Wk_Buff)
        If Wk_Long > Wk_Len Then
            pfss_Set_件数編集2 = New String("*"c, Wk_Len)
        Else
            pfss_Set_件数編集2 = Wk_Buff
        End If
        TraceLog.DebugLog(vgs_UserID, "終了")
    End Function


End Module
