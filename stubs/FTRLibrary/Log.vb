' Stand-in for the maker's trace log: one line per call (time, level, user, caller, text) in a daily file in LogFolder.
Imports System.Diagnostics
Imports System.IO
Namespace Global.FTRLibrary.PCBank.FBWCommon
    ''' <summary>
    ''' Every log call goes through Write, which builds a tab-separated line of timestamp, level,
    ''' user, first caller outside TraceLog and text, appends it under a lock to a per-program,
    ''' per-day UTF-8 file in LogFolder, and swallows any failure.
    ''' </summary>
    Public Class TraceLog
        ' ログの置き場所 (cdz_Common.LogStart が設定から決める)。既定は実行ファイルの隣の Log フォルダ。
        Public Shared LogFolder As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Log")
        Private Shared ReadOnly s_Lock As New Object()

        Public Shared Sub DebugLog(ByVal userId As String, ByVal msg As String)
            Write("DEBUG", userId, msg)
        End Sub
        Public Shared Sub InfoLog(ByVal userId As String, ByVal msg As String)
            Write("INFO", userId, msg)
        End Sub
        Public Shared Sub ErrorLog(ByVal userId As String, ByVal msg As String)
            Write("ERROR", userId, msg)
        End Sub
        Public Shared Sub ErrorLog(ByVal userId As String, ByVal ex As Exception)
            Write("ERROR", userId, If(ex Is Nothing, "", ex.ToString()))
        End Sub
        Public Shared Sub ErrorLog(ByVal msg As String)
            Write("ERROR", CommonUtil.LoginUserId, msg)
        End Sub

        ' LogFolder のファイルに 1 行を足す (フォルダが無ければ作る)。
        Friend Shared Sub AppendLine(ByVal fileName As String, ByVal line As String)
            SyncLock s_Lock
                Directory.CreateDirectory(LogFolder)
                File.AppendAllText(Path.Combine(LogFolder, fileName), line & vbCrLf, New System.Text.UTF8Encoding(False))
            End SyncLock
        End Sub

        ' ログの失敗で業務を止めない: 例外は外へ出さない。
        Private Shared Sub Write(ByVal level As String, ByVal userId As String, ByVal text As String)
            Try
                Dim now As Date = Date.Now
                Dim line As String = String.Join(vbTab, now.ToString("yyyy/MM/dd HH:mm:ss.fff", Globalization.CultureInfo.InvariantCulture),
                                                 level, userId, CallerName(), text)
                AppendLine(AppName() & "_" & now.ToString("yyyyMMdd", Globalization.CultureInfo.InvariantCulture) & ".log", line)
            Catch
            End Try
        End Sub

        ' TraceLog の外で最初に見つかる呼び出し元 (クラス.メソッド)
        Private Shared Function CallerName() As String
            Dim st As New StackTrace(2, False)
            For i As Integer = 0 To st.FrameCount - 1
                Dim m As Reflection.MethodBase = st.GetFrame(i).GetMethod()
                If m IsNot Nothing AndAlso m.DeclaringType IsNot GetType(TraceLog) Then
                    Return If(m.DeclaringType Is Nothing, "", m.DeclaringType.Name & ".") & m.Name
                End If
            Next
            Return ""
        End Function
    End Class
End Namespace
