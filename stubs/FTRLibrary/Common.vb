' Stand-in for the maker's common library (FTRLibrary): enums, byte-wise strings, files, history, security.
Imports System.IO
Imports System.Windows.Forms
Namespace Global.FTRLibrary
    Public Module mdlEnum
        Public Enum SearchDirectionEnum
            adSearchForward = 1
            adSearchBackward = -1
            AdForward = 1
            Forward = 1
            Downward = 1
            SearchForward = 1
            lgsdef_Find_Next = 1
            DB_SEARCH_FORWORD = 1
            DB_SEARCH_PREVIOUS = -1
        End Enum
    End Module
End Namespace
Namespace Global.FTRLibrary.PCBank.FBWCommon
    ' Byte-wise string functions in Shift_JIS: a full-width character counts two bytes.
    Public Class AnsiUtils
        Private Shared ReadOnly Sjis As System.Text.Encoding = System.Text.Encoding.GetEncoding(932)
        Public Shared Function AnsiLenB(ByVal s As String) As Integer
            If s Is Nothing Then Return 0
            Return Sjis.GetByteCount(s)
        End Function
        Public Shared Function AnsiLeftB(ByVal s As String, ByVal n As Integer) As String
            Return AnsiMidB(s, 1, n)
        End Function
        Public Shared Function AnsiRightB(ByVal s As String, ByVal n As Integer) As String
            Dim len As Integer = AnsiLenB(s)
            If n >= len Then Return If(s, "")
            Return AnsiMidB(s, len - n + 1, n)
        End Function
        ' 1-based start; a length below 0 takes the rest. A character cut in half is dropped.
        Public Shared Function AnsiMidB(ByVal s As String, ByVal start As Integer, Optional ByVal n As Integer = -1) As String
            If String.IsNullOrEmpty(s) OrElse start < 1 Then Return ""
            Dim total As Integer = Sjis.GetByteCount(s)
            If start > total Then Return ""
            If n < 0 OrElse start - 1 + n > total Then n = total - start + 1
            Dim sb As New System.Text.StringBuilder()
            Dim pos As Integer = 0
            For Each ch As Char In s
                Dim w As Integer = Sjis.GetByteCount(ch.ToString())
                If pos >= start - 1 AndAlso pos + w <= start - 1 + n Then sb.Append(ch)
                pos += w
            Next
            Return sb.ToString()
        End Function
    End Class
    ' ファイルをバイト列で読み、Shift_JIS のレコードに切り出す。
    Public Class FileUtils
        Private Shared ReadOnly Sjis As System.Text.Encoding = System.Text.Encoding.GetEncoding(932)
        ' startPos (1 始まり) から recordByteLen バイト (残りが少なければ残り全部) を文字列にし、読んだバイト数を返す。
        Public Shared Function AnsiInputBytes(ByVal totalSize As Long, ByVal bytes() As Byte, ByVal startPos As Integer, ByVal recordByteLen As Integer, ByRef outText As String) As Integer
            Dim from As Integer = startPos - 1
            Dim rest As Integer = CInt(Math.Min(totalSize, bytes.Length)) - from
            If from < 0 OrElse rest <= 0 Then
                outText = ""
                Return 0
            End If
            Dim n As Integer = If(recordByteLen <= 0 OrElse recordByteLen > rest, rest, recordByteLen)
            outText = Sjis.GetString(bytes, from, n)
            Return n
        End Function
        ' Binary で開いたファイル番号 fileNo のファイルの中身を全部読む。size にはファイルのバイト数が返る。
        ' 番号は呼び出し元のプログラムのものなので、ファイルは名前で (読み取り共有で) 開き直して読む。
        Public Shared Function FileGetBytes(ByVal fileNo As Integer, ByVal fileName As String, ByRef size As Long) As Byte()
            Using fs As New FileStream(fileName, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                size = fs.Length
                Dim b(CInt(size) - 1) As Byte
                Dim got As Integer = 0
                Do While got < b.Length
                    Dim n As Integer = fs.Read(b, got, b.Length - got)
                    If n = 0 Then Throw New EndOfStreamException(fileName)
                    got += n
                Loop
                Return b
            End Using
        End Function
    End Class
    ' 操作履歴: 1 回の呼び出しで LogFolder の Rireki.log にタブ区切りの 1 行を足す。
    Public Class RirekiLog
        Public Structure strRirekiInfo
            Public UseDateTime As Object
            Public UserID As String
            Public ProgramID As String
            Public OperateID As String
            Public ResultID As String
            Public FurikomiDate As Object
            Public TotalCount As Object
            Public TotalValue As Object
            Public OtherInfo As String
        End Structure
        Public Const FileName As String = "Rireki.log"
        Public Shared Sub pfss_RirekiJoho(ByVal info As strRirekiInfo)
            Try
                Dim line As String = String.Join(vbTab, Text(info.UseDateTime), info.UserID, info.ProgramID, info.OperateID,
                                                 info.ResultID, Text(info.FurikomiDate), Text(info.TotalCount), Text(info.TotalValue), info.OtherInfo)
                TraceLog.AppendLine(FileName, line)
            Catch ex As Exception
                TraceLog.ErrorLog(info.UserID, ex)
            End Try
        End Sub
        Private Shared Function Text(ByVal v As Object) As String
            If v Is Nothing OrElse IsDBNull(v) Then Return ""
            If TypeOf v Is Date Then Return CDate(v).ToString("yyyy/MM/dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture)
            Return CStr(v)
        End Function
    End Class
    Public Class CommonUtil
        ' ログインした利用者 (利用者を渡されないログの記録にも使う)
        Public Shared Property LoginUserId As String
    End Class
    Public Class Security
        ' 保存された管理者キーの復号。復号の鍵はコードに隠されていて持たないので、値は使えない空文字にする
        ' (管理者キーの照合はこれでは決して通らない)。
        Public Shared Sub Decrypt(ByRef text As String, ByVal key As String)
            text = ""
        End Sub
    End Class
    Public Class SystemException
        ' 例外をログ用の 1 件の文にする。
        Public Shared Function Message(ByVal ex As Exception, ByVal userId As String) As String
            If ex Is Nothing Then Return "User=" & userId
            Return "User=" & userId & " " & ex.GetType().FullName & ": " & ex.Message & vbCrLf & ex.StackTrace
        End Function
    End Class
    Friend Module mdlApp
        ' 実行中のプログラム名 (ログのファイル名、２重起動防止の印に使う)
        Friend Function AppName() As String
            Dim asm As Reflection.Assembly = Reflection.Assembly.GetEntryAssembly()
            If asm Is Nothing Then Return "FBW"
            Return asm.GetName().Name
        End Function
    End Module
End Namespace
