' Sets up a section report of resident tax payment detail data. When the report starts, it uses
' Tag to pick the count column and the title, binds each text box to a named data column and sets
' A4 landscape paper. Before each page header prints, the page label is built from the current and
' total page text boxes. An error in either handler is logged and passed with this report to
' pfss_PrintError.
Option Strict Off
Option Explicit On

Imports GrapeCity.ActiveReports
Imports PCBank.FBWCommon

Partial Public Class AR_SI001
    Inherits GrapeCity.ActiveReports.SectionReport

    Public WithEvents olbl_PrintDate As GrapeCity.ActiveReports.SectionReportModel.Label

#Region "変数定義"

#End Region

#Region "フィールド"
    ''' <summary>
    ''' ReportStart reads Tag, so the caller sets it before the report runs. "0" selects the
    ''' amount-entry variant; any other value, including Nothing, selects the all-details variant.
    ''' </summary>
    Public Property Tag() As String
        Set(ByVal Value As String)
            _tag = Value
        End Set
        Get
            Return _tag
        End Get

    End Property
#End Region

#Region "イベントプロシージャ"

    Private Sub AR_SI001_ReportStart(ByVal sender As Object, ByVal e As EventArgs) Handles Me.ReportStart
        'デバッグ開始ログ＆オペレーションログ出力
        TraceLog.InfoLog(vgs_UserID, "開始")

        Try

            'Tagが0のときは金額入力分それ以外は全明細
            If Tag = "0" Then
                ' The count column and the title switch together, so the count printed matches the
                ' heading.
                otxt_M_Kensuu.DataField = "データ送信件数2"
                olbl_Title.Text = "納付明細データ ＜個人地方税＞ （金額入力分）"
            Else
                otxt_M_Kensuu.DataField = "データ合計件数2"
                olbl_Title.Text = "納付明細データ ＜個人地方税＞ （全明細）"
            End If

            'データコントロール設定
            otxt_N_Memo.DataField = "ファイル内容"
            otxt_Sakuseisya.DataField = "作成者"
            otxt_Jyuusyo_Kana.DataField = "住所カナ"
            otxt_Jyuusyo_Kanji.DataField = "住所漢字"
            otxt_Itaku_Name_Kana.DataField = "委託者名カナ"
            otxt_Itaku_Name_Kanji.DataField = "委託者名漢字"
            otxt_Corp_Cord.DataField = "委託者コード"
            otxt_N_Kigen.DataField = "納期限2"
            otxt_N_Tuki.DataField = "納付月2"
            otxt_S_Cord.DataField = "市町村CD"
            otxt_S_Name_Kana.DataField = "市町村名カナ"
            otxt_S_Name_Kanji.DataField = "市町村名漢字"
            otxt_Shitei_No.DataField = "指定番号"
            otxt_Idou.DataField = "異動"
            otxt_Sum_kensuu.DataField = "合計件数2"
            otxt_Sum_Zeigaku.DataField = "合計金額2"
            otxt_K_Kensuu.DataField = "給与件数2"
            otxt_K_Zeigaku.DataField = "給与金額2"
            otxt_T_Kennsuu.DataField = "退職者件数2"
            otxt_T_Zeigaku.DataField = "退職者金額2"
            otxt_Jinin.DataField = "人員2"
            otxt_Shiharai.DataField = "支払金額2"
            otxt_S_Zei.DataField = "市町村民税2"
            otxt_D_Zei.DataField = "都道府県民税2"

            ' These three bindings and the three below feed the grand-total fields, kept apart
            ' from the per-row count and amount fields above.
            otxt_K_Kensuu2.DataField = "給与合計件数2"
            otxt_T_Kensuu2.DataField = "退職合計件数2"
            otxt_Sum_Kensuu2.DataField = "総計件数2"

            otxt_K_Zeigaku2.DataField = "給与合計金額2"
            otxt_T_Zeigaku2.DataField = "退職合計金額2"
            otxt_Sum_Zeigaku2.DataField = "総計金額2"

            ' Paper size and orientation are set at report start, before any page is laid out.
            With PageSettings
                .PaperKind = Printing.PaperKind.A4
                .Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Landscape
            End With

            Return

        Catch ex As Exception
            'エラーログ出力
            TraceLog.ErrorLog(vgs_UserID, ex)
            Call pfss_PrintError(Me)
        End Try

        'デバッグ終了ログ＆オペレーションログ出力
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub PageHeader_BeforePrint(ByVal sender As Object, ByVal e As EventArgs) Handles PageHeader.BeforePrint
        'デバッグ開始ログ＆オペレーションログ出力
        TraceLog.InfoLog(vgs_UserID, "開始")

        Try
            ' For example, current page 3 and total 10 gives "3/10 頁".
            olbl_PageCount.Text = otxt_CurPage.Text & "/" & otxt_TotalPage.Text & " 頁"

            'デバッグ終了ログ＆オペレーションログ出力
            TraceLog.InfoLog(vgs_UserID, "終了")

        Catch ex As Exception
            'エラーログ出力
            TraceLog.ErrorLog(vgs_UserID, ex)
            Call pfss_PrintError(Me)
            ' The end log is written here as well, because the one inside Try is skipped when an
            ' error is thrown.
            TraceLog.InfoLog(vgs_UserID, "終了")
        End Try

    End Sub

#End Region

End Class
