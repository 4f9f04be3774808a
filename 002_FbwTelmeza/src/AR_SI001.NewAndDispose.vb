' Builds and tears down the AR_SI001 section report: the constructor runs InitializeComponent, and
' Dispose brackets the base class release with start and end debug log entries tagged with
' vgs_UserID.
Option Explicit On

Imports PCBank
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document
Imports PCBank.cdz_Common
Imports PCBank.FBWCommon
Imports PCBank.FTRLibrary

Partial Public Class AR_SI001
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' Each new instance runs InitializeComponent here, before any other code can use the report.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    '_______________________________________________________________________________________
    '　名　称　：　Dispose()
    '　機　能　：　クリア処理
    '　引　数　：　 disposing        マネージリソースを解放するかどうか
    '　戻り値　：　なし
    '_______________________________________________________________________________________
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        TraceLog.DebugLog(vgs_UserID, "開始")
        If (disposing) Then

        End If
        ' The base release runs whether disposing is true or false, and the end log entry is
        ' written only if it returns without throwing.
        MyBase.Dispose(disposing)
        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

End Class
'------------------------------------------------------------------------------------------
'                                End Of File
'------------------------------------------------------------------------------------------
