' SEED (from the member list): bodies to be written.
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
    Public Class BaseForm
        Inherits System.Windows.Forms.Form
        Public Sub pfss_Magic(ByVal frm As Form)
        End Sub
        Public Sub pfss_Centering(ByVal frm As Form)
        End Sub
    End Class
    Public Class TraceLog
        Public Shared Sub DebugLog(ByVal userId As String, ByVal msg As String)
        End Sub
        Public Shared Sub InfoLog(ByVal userId As String, ByVal msg As String)
        End Sub
        Public Shared Sub ErrorLog(ByVal userId As String, ByVal msg As String)
        End Sub
        Public Shared Sub ErrorLog(ByVal userId As String, ByVal ex As Exception)
        End Sub
        Public Shared Sub ErrorLog(ByVal msg As String)
        End Sub
    End Class
    Public Class MessageService
        Public Shared Sub MsgInit()
        End Sub
        Public Shared Sub MsgEnd()
        End Sub
        Public Shared Function GetMsg(ByVal id As Integer, ByVal ParamArray args() As String) As String
            Return ""
        End Function
        Public Shared Function DispMsg(ByVal id As Integer, ByVal ParamArray args() As String) As Integer
            Return 0
        End Function
        Public Shared Function DispMsg(ByVal text As String, ByVal style As Microsoft.VisualBasic.MsgBoxStyle) As Integer
            Return 0
        End Function
        Public Shared Function DispMsg(ByVal text As String, ByVal style As Integer) As Integer
            Return 0
        End Function
    End Class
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
    Public Class FileUtils
        Public Shared Function AnsiInputBytes(ByVal totalSize As Long, ByVal bytes() As Byte, ByVal startPos As Integer, ByVal recordByteLen As Integer, ByRef outText As String) As Integer
            Return 0
        End Function
        Public Shared Function FileGetBytes(ByVal fileNo As Integer, ByVal fileName As String, ByVal size As Long) As Byte()
            Return Nothing
        End Function
    End Class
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
        Public Shared Sub pfss_RirekiJoho(ByVal info As strRirekiInfo)
        End Sub
    End Class
    Public Class CommonUtil
        Public Shared Property LoginUserId As String
    End Class
    Public Class Security
        Public Shared Sub Decrypt(ByRef text As String, ByVal key As String)
        End Sub
    End Class
    Public Class SystemException
        Public Shared Function Message(ByVal ex As Exception, ByVal userId As String) As String
            Return ""
        End Function
    End Class
    Public Class FMZ_0001
        Inherits BaseForm
        Public Sub ShowOpeningScreen()
        End Sub
        Public Sub HideOpeningScreen()
        End Sub
    End Class
    Public Class FMZ_0002
        Inherits BaseForm
        Public Shared ReadOnly Property Instance As FMZ_0002
            Get
                Return Nothing
            End Get
        End Property
        Public Sub ShowCalendarInput()
        End Sub
        Public Property SelectedDate As Date
        Public Property ButtonResult As Integer
    End Class
    Public Class FMZ_0005
        Inherits BaseForm
        Public Sub New(ByVal kind As Integer)
        End Sub
        Public Sub ShowSort()
        End Sub
        Public Property SortIndex As Integer
        Public Property ButtonResult As Integer
    End Class
    Public Class FMZ_0007
        Inherits BaseForm
        Public Sub New()
        End Sub
        Public Sub New(ByVal a As Integer, ByVal b As Integer, ByVal c As Object)
        End Sub
        Public Shared ReadOnly Property Instance As FMZ_0007
            Get
                Return Nothing
            End Get
        End Property
        Public Sub ShowSelectBankBranch()
        End Sub
        Public Property ButtonResult As Integer
        Public Property BankCode As String
        Public Property BankNameKana As String
        Public Property BankNameKanji As String
        Public Property BranchCode As String
        Public Property BranchNameKana As String
        Public Property BranchNameKanji As String
    End Class
    Public Class FMZ_0012
        Inherits BaseForm
        Public Enum ButtonResultType
            OK = 1
            Cancel = 2
        End Enum
        Public Shared ReadOnly Property Instance As FMZ_0012
            Get
                Return Nothing
            End Get
        End Property
        Public Sub ShowKanriKeyInput()
        End Sub
        Public Property KanriKey As String
        Public Property ButtonResult As ButtonResultType
    End Class
End Namespace
Namespace Global.FTRLibrary.PCBank.FBWCommon.Controls
    Public Class ftrLabel
        Inherits System.Windows.Forms.Label
    End Class
    Public Class ftrTextBox
        Inherits System.Windows.Forms.TextBox
        Public Property DisabledChangeColor As Boolean
        Public Property Offset As System.Drawing.Point
    End Class
    Public Class ftrComboBox
        Inherits System.Windows.Forms.ComboBox
        Public Property ComboReadOnly As Boolean
    End Class
End Namespace
