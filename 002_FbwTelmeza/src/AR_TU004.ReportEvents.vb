' Event handlers for the AR_TU004 section report, which shows one transmission-history record per
' detail row. ReportStart sets A4 portrait paper and binds each text box to a column of the record
' set that cdz_aout.pfss_AutoPrint passes in through cdz_AcRp.pfss_PrintReport, so the DataField
' names must match that query's column aliases. PageHeader_Format shows or hides a header shape
' and label based on otxt_Shikibetsu. Detail_Format cleans the account number and shortens the
' designated date for each record. Failures in ReportStart and PageHeader_BeforePrint go to
' cdz_AcRp.pfss_PrintError, which stops the report and sets the shared error flag.
Option Strict Off
Option Explicit On
Imports PCBank.FBWCommon

Partial Public Class AR_TU004
    Inherits GrapeCity.ActiveReports.SectionReport

#Region " 宣言 "

    ''' <summary>
    ''' Holds the string that cdz_AcRp.pfss_PrintReport assigns when it is given a non-empty title;
    ''' with an empty title the property is left unchanged.
    ''' </summary>
    Public Property Tag() As String
        Get
            Return _tag
        End Get
        Set(ByVal value As String)
            _tag = value
        End Set
    End Property

#End Region

    '==============================================================================
    '   機能： AR_TU004_ReportStart
    '   概要：
    '
    '   備考：
    '　　引数： （I/ )   sender As Object
    '　　　　   （I/ )   e     As EventArgs
    '　　戻値：           なし
    '==============================================================================
    Private Sub AR_TU004_ReportStart(ByVal sender As Object, ByVal e As EventArgs) Handles Me.ReportStart
        TraceLog.InfoLog(vgs_UserID, "開始")

        ' On success the handler logs its end and exits inside the Try, so the log line after End
        ' Try runs only after an exception has been handled.
        Try

            '---- Reportプロパティ操作 -----------------------------------------
            With PageSettings
                .PaperKind = Printing.PaperKind.A4                                  '出力用紙に関する情報:A4
                .Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Portrait    '出力用紙に関する情報:[印刷の向き]
            End With

            '---- フィールド定義の設定 -----------------------------------------
            otxt_SendDate.DataField = "通信日"          'TextBox 通信日付
            ' Each name here must equal a column alias from the detail query in
            ' cdz_aout.pfss_AutoPrint; that query builds 取扱店 from branch code and name, or leaves
            ' it blank for service 257.
            otxt_Shiten.DataField = "取扱店"        'TextBox 支店名
            otxt_KaisyaCD.DataField = "会社コード"    'TextBox 会社コード
            otxt_Syurui.DataField = "振込種類"        'TextBox 種類
            otxt_Date.DataField = "指定日"          'TextBox 指定日
            otxt_Kensu.DataField = "総合計件数"        'TextBox 総合計件数
            otxt_Kingaku.DataField = "総合計金額"        'TextBox 総合計金額
            otxt_Kamoku.DataField = "内容"        'TextBox 内容
            otxt_KozaNo.DataField = "口座番号"        'TextBox 口座番号

            TraceLog.InfoLog(vgs_UserID, "終了")
            Exit Sub

        Catch ex As Exception
            TraceLog.ErrorLog(vgs_UserID, ex)
            ' Stops the running report and sets vgs_PrintErr, which makes pfss_PrintReport skip
            ' both preview and printing.
            cdz_AcRp.pfss_PrintError(Me)                                'ユーザー定義関数：プレビューエラー処理
        End Try

        TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub

    '==============================================================================
    '   機能： PageHeader_BeforePrint
    '   概要：
    '
    '   備考：
    '　　引数： （I/ )   sender As Object
    '　　　　   （I/ )   e     As EventArgs
    '　　戻値：           なし
    '==============================================================================
    Private Sub PageHeader_BeforePrint(ByVal sender As Object, ByVal e As EventArgs) Handles PageHeader.BeforePrint

        TraceLog.InfoLog(vgs_UserID, "開始")

        ' The Try body only logs, so the Catch here is reached only if logging itself throws.
        Try

            TraceLog.InfoLog(vgs_UserID, "終了")
            Exit Sub

        Catch ex As Exception
            TraceLog.ErrorLog(vgs_UserID, ex)
            cdz_AcRp.pfss_PrintError(Me)                            'ユーザー定義関数：印刷エラー処理
        End Try

        TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub

    '==============================================================================
    '   機能： PageHeader_Format
    '   概要：
    '
    '   備考：
    '　　引数： （I/ )   sender As Object
    '　　　　   （I/ )   e     As EventArgs
    '　　戻値：           なし
    '==============================================================================
    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As EventArgs) Handles PageHeader.Format

        TraceLog.DebugLog(vgs_UserID, "開始")


        ' The shape and label are shown only when the trimmed text equals 6; with Option Strict
        ' Off the string is compared as a number, so "6" and "06" both show them.
        If Trim(otxt_Shikibetsu.Text) = 6 Then
            oshp_H001.Visible = True
            olbl_H010.Visible = True
        Else
            oshp_H001.Visible = False
            olbl_H010.Visible = False
        End If


        TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub

    '==============================================================================
    '   機能： Detail_Format
    '   概　要：
    '
    '   備　考：
    '　    引数： （I/ )   sender As Object
    '       　　（I/ )   e     As EventArgs
    '　    戻値：           なし
    '==============================================================================
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As EventArgs) Handles Detail.Format

        TraceLog.InfoLog(vgs_UserID, "開始")

        '口座番号がNULLの場合
        If IsDBNull(otxt_KozaNo.Value) Then
            ' A null account number is printed blank.
            otxt_KozaNo.Value = ""
        ElseIf Trim(otxt_KozaNo.Value) <> "" Then
            If IsNumeric(otxt_KozaNo.Value) Then
                ' Converting to Long drops leading zeros, e.g. "0012345" prints as 12345; text
                ' that is not numeric is left as it is.
                otxt_KozaNo.Value = CType(otxt_KozaNo.Value, Long)
            End If
        End If

        Dim i As Integer

        ' Finds the first 年 and keeps only the text after it, so a value shaped YYYY年MM月DD日 prints
        ' as MM月DD日. A value without 年 is unchanged, and passing the full length to Mid returns
        ' the rest of the string.
        For i = 1 To Len(otxt_Date.Value)
            If Mid(otxt_Date.Value, i, 1) = "年" Then
                otxt_Date.Value = Mid(otxt_Date.Value, i + 1, Len(otxt_Date.Value))
                Exit For
            End If
        Next


        TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub


End Class
