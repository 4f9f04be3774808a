' Builds the section report through the designer's setup, and on disposal writes debug trace
' entries for vgs_UserID before and after the base cleanup.
Imports GrapeCity.ActiveReports
Imports PCBank.FBWCommon
Partial Public Class AR_SI004
    Inherits SectionReport
    Public Sub New()
        MyBase.New()
        '
        ' この呼び出しは、Active Report デザイナで必要です。
        '
        InitializeComponent()
        '
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        '
    End Sub

    ''' <summary>
    ''' <para>　リソースをクリーンアップします。　</para>
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        TraceLog.DebugLog(vgs_UserID, "開始")

        If disposing Then
            ' デザイナのリソースをクリーンアップします
        End If
        ' The base cleanup runs even when disposing is False.
        MyBase.Dispose(disposing)

        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

End Class
