' Stand-in for the VB runtime's file functions (Microsoft.VisualBasic.FileSystem: FileOpen, Print, LineInput, ...).
' Mono's runtime writes and reads these files in UTF-8 whatever the locale; on Windows they use the system ANSI code
' page (Shift_JIS), and the programs rely on it: 120-byte Zengin records with half-width kana, byte counts, Seek in bytes.
' Linked into each program without a Namespace line, so the module lies in the program's root namespace and the
' programs' unqualified calls bind here before the project-level Imports Microsoft.VisualBasic.
' Only the members the programs call; Kill/Dir/FileCopy/MkDir stay with the VB runtime.
Imports System.IO
Imports System.Text

Friend Module VBFileIO
    Private Class Channel
        Public Stream As FileStream
        ''' <summary>
        ''' Mode is stored but never read, so no call in this stub checks the open mode; the VB
        ''' runtime raises a bad file mode error for, say, LineInput on a file opened for Output,
        ''' while here only the FileStream access chosen in FileOpen can refuse it.
        ''' </summary>
        Public Mode As OpenMode
    End Class

    ' システムのコードページ (ja_JP.SJIS ロケールでは Shift_JIS)
    Private ReadOnly Ansi As Encoding = Encoding.Default
    Private ReadOnly Files As New Dictionary(Of Integer, Channel)

    Public Function FreeFile() As Integer
        For n As Integer = 1 To 255
            If Not Files.ContainsKey(n) Then Return n
        Next
        Throw New IOException("Too many files")
    End Function

    ' RecordLength は順次ファイルでは読み書きのバッファの大きさなので、結果には効かない。
    Public Sub FileOpen(ByVal FileNumber As Integer, ByVal FileName As String, ByVal Mode As OpenMode,
                        Optional ByVal Access As OpenAccess = OpenAccess.Default,
                        Optional ByVal Share As OpenShare = OpenShare.Default,
                        Optional ByVal RecordLength As Integer = -1)
        If Files.ContainsKey(FileNumber) Then Throw New IOException("File already open")
        Dim fm As FileMode, fa As FileAccess
        Select Case Mode
            Case OpenMode.Input
                fm = FileMode.Open : fa = FileAccess.Read
            Case OpenMode.Output
                fm = FileMode.Create : fa = FileAccess.Write
            Case OpenMode.Append
                fm = FileMode.Append : fa = FileAccess.Write
            ' Random and Binary both end here and RecordLength is ignored, so positions here are
            ' always bytes, unlike the VB runtime, where Seek and FileGet on a Random file count
            ' records of RecordLength bytes.
            Case Else
                fm = If(Access = OpenAccess.Read, FileMode.Open, FileMode.OpenOrCreate)
                fa = If(Access = OpenAccess.Read, FileAccess.Read, If(Access = OpenAccess.Write, FileAccess.Write, FileAccess.ReadWrite))
        End Select
        Dim fs As FileShare
        Select Case Share
            Case OpenShare.Shared : fs = FileShare.ReadWrite
            Case OpenShare.LockRead : fs = FileShare.Write
            Case OpenShare.LockWrite : fs = FileShare.Read
            Case OpenShare.LockReadWrite : fs = FileShare.None
            Case Else : fs = If(fa = FileAccess.Read, FileShare.ReadWrite, FileShare.Read)
        End Select
        Files.Add(FileNumber, New Channel With {.Stream = New FileStream(FileName, fm, fa, fs), .Mode = Mode})
    End Sub

    ' 番号なしなら開いている全部を閉じる。開いていない番号は何もしない。
    Public Sub FileClose(ByVal ParamArray FileNumbers() As Integer)
        Dim nums As New List(Of Integer)(If(FileNumbers.Length = 0, Files.Keys.ToArray(), FileNumbers))
        For Each n As Integer In nums
            Dim ch As Channel = Nothing
            If Files.TryGetValue(n, ch) Then
                Files.Remove(n)
                ch.Stream.Dispose()
            End If
        Next
    End Sub

    Private Function Stream(ByVal FileNumber As Integer) As FileStream
        Dim ch As Channel = Nothing
        If Not Files.TryGetValue(FileNumber, ch) Then Throw New IOException("Bad file name or number")
        Return ch.Stream
    End Function

    Public Function EOF(ByVal FileNumber As Integer) As Boolean
        Dim s As FileStream = Stream(FileNumber)
        Return s.Position >= s.Length
    End Function

    Public Function LOF(ByVal FileNumber As Integer) As Long
        Return Stream(FileNumber).Length
    End Function

    ' 次に読み書きするバイトの位置 (1 始まり)
    Public Function Seek(ByVal FileNumber As Integer) As Long
        Return Stream(FileNumber).Position + 1
    End Function

    Public Sub Seek(ByVal FileNumber As Integer, ByVal Position As Long)
        Stream(FileNumber).Position = Position - 1
    End Sub

    ' 引数を続けて書く (SPC(n) は空白 n 個)。呼び出し元は文字列か文字列と SPC しか渡さないので、式と式の間の
    ' 印字区域 (14 桁) 揃えは持たない。
    Public Sub Print(ByVal FileNumber As Integer, ByVal ParamArray Output() As Object)
        Dim s As FileStream = Stream(FileNumber)
        Dim sb As New StringBuilder()
        For Each o As Object In Output
            If TypeOf o Is SpcInfo Then
                sb.Append(" "c, DirectCast(o, SpcInfo).Count)
            ElseIf o IsNot Nothing Then
                sb.Append(CStr(o))
            End If
        Next
        Dim b() As Byte = Ansi.GetBytes(sb.ToString())
        s.Write(b, 0, b.Length)
    End Sub

    Public Sub PrintLine(ByVal FileNumber As Integer, ByVal ParamArray Output() As Object)
        Print(FileNumber, Output)
        Print(FileNumber, vbCrLf)
    End Sub

    ' 1 文字読む (1 バイトずつ復号するので、位置はいつも文字の切れ目のバイト)。終わりなら -1。
    Private Function ReadChar(ByVal s As FileStream) As Integer
        Dim dec As Decoder = Ansi.GetDecoder()
        Dim one(0) As Byte, c(1) As Char
        Do
            Dim b As Integer = s.ReadByte()
            If b < 0 Then Return -1
            one(0) = CByte(b)
            If dec.GetChars(one, 0, 1, c, 0, False) > 0 Then Return AscW(c(0))
        Loop
    End Function

    ' CR、LF、CRLF のどれかまでを読み、区切りは返さない。
    Public Function LineInput(ByVal FileNumber As Integer) As String
        Dim s As FileStream = Stream(FileNumber)
        If s.Position >= s.Length Then Throw New EndOfStreamException("Input past end of file")
        Dim sb As New StringBuilder()
        Do
            Dim c As Integer = ReadChar(s)
            If c < 0 OrElse c = 10 Then Exit Do
            If c = 13 Then
                Dim nx As Integer = s.ReadByte()
                If nx >= 0 AndAlso nx <> 10 Then s.Position -= 1
                Exit Do
            End If
            sb.Append(ChrW(c))
        Loop
        Return sb.ToString()
    End Function

    ' CharCount 文字を読む (全角は 2 バイト、半角カナは 1 バイト)。
    Public Function InputString(ByVal FileNumber As Integer, ByVal CharCount As Integer) As String
        Dim s As FileStream = Stream(FileNumber)
        Dim sb As New StringBuilder()
        For i As Integer = 1 To CharCount
            Dim c As Integer = ReadChar(s)
            If c < 0 Then Throw New EndOfStreamException("Input past end of file")
            sb.Append(ChrW(c))
        Next
        Return sb.ToString()
    End Function

    ' Binary: 構造体の外の可変長文字列は長さ記述子なしで、いま入っている文字数と同じバイト数を読む。
    ' RecordNumber はバイト位置 (1 始まり、-1 は今の位置)。
    Public Sub FileGet(ByVal FileNumber As Integer, ByRef Value As String, Optional ByVal RecordNumber As Long = -1,
                       Optional ByVal StringIsFixedLength As Boolean = False)
        Dim s As FileStream = Stream(FileNumber)
        If RecordNumber <> -1 Then s.Position = RecordNumber - 1
        Dim b(Len(Value) - 1) As Byte
        Dim got As Integer = 0
        Do While got < b.Length
            Dim n As Integer = s.Read(b, got, b.Length - got)
            If n = 0 Then Exit Do
            got += n
        Loop
        Value = Ansi.GetString(b, 0, got)
    End Sub
End Module
