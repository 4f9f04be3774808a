' テスト用データベースの作成: db/*.sql を sqlite3 CLI で読み込ませ、新しい一時フォルダにファイルを作る。
Imports System.Diagnostics
Imports System.IO

Public Module TestDb

    ''' <summary>db/main.sql から作ったメインデータベースのパス（新しい一時フォルダ内）。</summary>
    Public Function NewMainDb() As String
        Return NewDb("main")
    End Function

    ''' <summary>db/&lt;script&gt;.sql から作ったデータベースのパス（"main", "box", "kinyu"）。</summary>
    Public Function NewDb(ByVal script As String) As String
        ' Each call makes a new folder named with a GUID, so the databases of different tests
        ' never share a file.
        Dim folder As String = Path.Combine(Path.GetTempPath(), "fbwtest_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Dim file As String = Path.Combine(folder, script & ".db")
        ' The command line is "file" ".read 'script'": sqlite3 creates the database file and runs
        ' the whole script inside it.
        Dim psi As New ProcessStartInfo("sqlite3", """" & file & """ "".read '" & ScriptPath(script) & "'""")
        psi.UseShellExecute = False
        psi.RedirectStandardError = True
        Using p As Process = Process.Start(psi)
            ' Standard error is read to the end before WaitForExit so a full pipe cannot stall the
            ' child. Any text on it counts as failure, even with exit code 0.
            Dim err As String = p.StandardError.ReadToEnd()
            p.WaitForExit()
            If p.ExitCode <> 0 OrElse err <> "" Then Throw New InvalidOperationException("sqlite3: " & err)
        End Using
        Return file
    End Function

    ' テストの出力フォルダから上へたどって db/ を探す
    Private Function ScriptPath(ByVal script As String) As String
        Dim dir As String = AppDomain.CurrentDomain.BaseDirectory
        Do While dir IsNot Nothing
            Dim candidate As String = Path.Combine(dir, "db", script & ".sql")
            If File.Exists(candidate) Then Return candidate
            ' TrimEnd drops the trailing separator so GetDirectoryName goes up one level. At the
            ' root it returns Nothing, the loop ends, and the throw below reports the missing
            ' script.
            dir = Path.GetDirectoryName(dir.TrimEnd(Path.DirectorySeparatorChar))
        Loop
        Throw New FileNotFoundException("db/" & script & ".sql")
    End Function

End Module
