' Stand-in for the maker's DB layer: the VB functions that the Jet SQL calls, as SQLite functions (vb_ + 名前).
' 日付は 'yyyy-MM-dd HH:mm:ss' の文字列で受け渡す。照合順序 JET: Jet の文字列比較（末尾の空白と大小文字を区別しない）。Null を受けたら Null を返す（IIf/IsNull/Space/Now/Time を除く）。
Imports System.Globalization
Imports Mono.Data.Sqlite

Namespace Global.FTRLibrary.PCBank.FBWCommon.DB

    Friend Module JetFunctions
        Private _registered As Boolean

        Friend Sub Register()
            If _registered Then Return
            For Each t As Type In {GetType(FnFormat), GetType(FnIIf), GetType(FnIsNull), GetType(FnVal), GetType(FnMid),
                                   GetType(FnLeft), GetType(FnRight), GetType(FnSpace), GetType(FnCStr), GetType(FnStr), GetType(FnMonth),
                                   GetType(FnDay), GetType(FnYear), GetType(FnHour), GetType(FnMinute), GetType(FnTime),
                                   GetType(FnNow), GetType(FnFirst), GetType(JetCollation)}
                SqliteFunction.RegisterFunction(t)
            Next
            _registered = True
        End Sub

        Friend Function IsNul(ByVal v As Object) As Boolean
            Return v Is Nothing OrElse TypeOf v Is DBNull
        End Function

        Friend Function Iso(ByVal d As DateTime) As String
            Return d.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
        End Function

        ' SQLite へ返す数: 整数なら Long
        Friend Function Num(ByVal d As Double) As Object
            If d = Math.Floor(d) AndAlso Math.Abs(d) < 9.0E+18 Then Return CLng(d)
            Return d
        End Function

        ''' <summary>VB6 の Format（書式 @ / 日付 / 数値）。</summary>
        Friend Function VbFormat(ByVal v As Object, ByVal mask As String) As Object
            If IsNul(v) Then Return DBNull.Value
            If String.IsNullOrEmpty(mask) Then Return CStr(v)
            If mask.IndexOf("@"c) >= 0 Then
                ' @ は右から 1 文字ずつ埋め、足りない分は空白。余った文字は先頭に付ける
                Dim s As String = CStr(v)
                Dim chars As Char() = mask.ToCharArray()
                Dim p As Integer = s.Length - 1
                For i As Integer = chars.Length - 1 To 0 Step -1
                    If chars(i) = "@"c Then
                        chars(i) = If(p >= 0, s(p), " "c)
                        p -= 1
                    End If
                Next
                Return If(p >= 0, s.Substring(0, p + 1), "") & New String(chars)
            End If
            If IsDateMask(mask) Then
                Return CDate(v).ToString(NetDateMask(mask), CultureInfo.InvariantCulture)
            End If
            If IsNumeric(v) Then
                Return CDec(v).ToString(mask, CultureInfo.InvariantCulture)
            End If
            Return CStr(v)
        End Function

        Private Function IsDateMask(ByVal mask As String) As Boolean
            Dim hasPart As Boolean = False
            For Each c As Char In mask.ToLowerInvariant()
                If "ymdhns".IndexOf(c) >= 0 Then
                    hasPart = True
                ElseIf "/:-. 年月日時分秒".IndexOf(c) < 0 Then
                    Return False
                End If
            Next
            Return hasPart
        End Function

        ' VB6 の日付書式 → .NET（n は分、h の後の m も分）
        Private Function NetDateMask(ByVal mask As String) As String
            Dim sb As New System.Text.StringBuilder
            Dim afterHour As Boolean = False
            Dim i As Integer = 0
            While i < mask.Length
                Dim c As Char = Char.ToLowerInvariant(mask(i))
                Dim n As Integer = 1
                While i + n < mask.Length AndAlso Char.ToLowerInvariant(mask(i + n)) = c
                    n += 1
                End While
                Select Case c
                    Case "y"c
                        sb.Append(If(n >= 3, "yyyy", "yy"))
                    Case "m"c
                        If afterHour AndAlso n <= 2 Then
                            sb.Append(New String("m"c, n))
                        Else
                            sb.Append(New String("M"c, Math.Min(n, 4)))
                        End If
                    Case "d"c
                        sb.Append(New String("d"c, Math.Min(n, 4)))
                    Case "h"c
                        sb.Append(New String("H"c, Math.Min(n, 2)))
                    Case "n"c
                        sb.Append(New String("m"c, Math.Min(n, 2)))
                    Case "s"c
                        sb.Append(New String("s"c, Math.Min(n, 2)))
                    Case Else
                        For j As Integer = 1 To n
                            sb.Append("\").Append(mask(i))
                        Next
                End Select
                If "ymdhns".IndexOf(c) >= 0 Then afterHour = (c = "h"c)
                i += n
            End While
            Dim r As String = sb.ToString()
            Return If(r.Length = 1, "%" & r, r)
        End Function

        Friend Function Truth(ByVal v As Object) As Boolean
            If IsNul(v) Then Return False
            If TypeOf v Is String Then
                Dim b As Boolean
                If Boolean.TryParse(CStr(v), b) Then Return b
                Return IsNumeric(v) AndAlso CDbl(v) <> 0
            End If
            Return CDbl(v) <> 0
        End Function
    End Module

    <SqliteFunction(Name:="vb_FORMAT", Arguments:=-1, FuncType:=FunctionType.Scalar)>
    Friend Class FnFormat
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Return VbFormat(args(0), If(args.Length > 1 AndAlso Not IsNul(args(1)), CStr(args(1)), ""))
        End Function
    End Class

    <SqliteFunction(Name:="vb_IIF", Arguments:=3, FuncType:=FunctionType.Scalar)>
    Friend Class FnIIf
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Return If(Truth(args(0)), args(1), args(2))
        End Function
    End Class

    <SqliteFunction(Name:="vb_ISNULL", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class FnIsNull
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Return If(IsNul(args(0)), -1L, 0L)
        End Function
    End Class

    <SqliteFunction(Name:="vb_VAL", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class FnVal
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If IsNul(args(0)) Then Return DBNull.Value
            Return Num(Conversion.Val(CStr(args(0))))
        End Function
    End Class

    <SqliteFunction(Name:="vb_MID", Arguments:=-1, FuncType:=FunctionType.Scalar)>
    Friend Class FnMid
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If IsNul(args(0)) Then Return DBNull.Value
            If args.Length > 2 Then Return Strings.Mid(CStr(args(0)), CInt(args(1)), CInt(args(2)))
            Return Strings.Mid(CStr(args(0)), CInt(args(1)))
        End Function
    End Class

    <SqliteFunction(Name:="vb_LEFT", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend Class FnLeft
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If IsNul(args(0)) Then Return DBNull.Value
            Return Strings.Left(CStr(args(0)), CInt(args(1)))
        End Function
    End Class

    <SqliteFunction(Name:="vb_RIGHT", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend Class FnRight
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If IsNul(args(0)) Then Return DBNull.Value
            Return Strings.Right(CStr(args(0)), CInt(args(1)))
        End Function
    End Class

    <SqliteFunction(Name:="vb_SPACE", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class FnSpace
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Return Strings.Space(CInt(args(0)))
        End Function
    End Class

    <SqliteFunction(Name:="vb_CSTR", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class FnCStr
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If IsNul(args(0)) Then Return DBNull.Value
            Return CStr(args(0))
        End Function
    End Class

    ' Str: 正の数は先頭に空白（Str(1234) → " 1234"）
    <SqliteFunction(Name:="vb_STR", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class FnStr
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If IsNul(args(0)) Then Return DBNull.Value
            Return Conversion.Str(CDec(args(0)))
        End Function
    End Class

    <SqliteFunction(Name:="vb_MONTH", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class FnMonth
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If IsNul(args(0)) Then Return DBNull.Value
            Return CLng(CDate(args(0)).Month)
        End Function
    End Class

    <SqliteFunction(Name:="vb_DAY", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class FnDay
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If IsNul(args(0)) Then Return DBNull.Value
            Return CLng(CDate(args(0)).Day)
        End Function
    End Class

    <SqliteFunction(Name:="vb_YEAR", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class FnYear
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If IsNul(args(0)) Then Return DBNull.Value
            Return CLng(CDate(args(0)).Year)
        End Function
    End Class

    <SqliteFunction(Name:="vb_HOUR", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class FnHour
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If IsNul(args(0)) Then Return DBNull.Value
            Return CLng(CDate(args(0)).Hour)
        End Function
    End Class

    <SqliteFunction(Name:="vb_MINUTE", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class FnMinute
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If IsNul(args(0)) Then Return DBNull.Value
            Return CLng(CDate(args(0)).Minute)
        End Function
    End Class

    <SqliteFunction(Name:="vb_TIME", Arguments:=0, FuncType:=FunctionType.Scalar)>
    Friend Class FnTime
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Return Iso(New DateTime(1899, 12, 30).Add(DateTime.Now.TimeOfDay))
        End Function
    End Class

    <SqliteFunction(Name:="vb_NOW", Arguments:=0, FuncType:=FunctionType.Scalar)>
    Friend Class FnNow
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Return Iso(DateTime.Now)
        End Function
    End Class

    <SqliteFunction(Name:="JET", FuncType:=FunctionType.Collation)>
    Friend Class JetCollation
        Inherits SqliteFunction
        Public Overrides Function Compare(ByVal param1 As String, ByVal param2 As String) As Integer
            Return String.Compare(param1.TrimEnd(" "c), param2.TrimEnd(" "c), StringComparison.OrdinalIgnoreCase)
        End Function
    End Class

    ' Jet の First(): 群の最初の行の値
    <SqliteFunction(Name:="vb_FIRST", Arguments:=1, FuncType:=FunctionType.Aggregate)>
    Friend Class FnFirst
        Inherits SqliteFunction
        Public Overrides Sub [Step](ByVal args() As Object, ByVal stepNumber As Integer, ByRef contextData As Object)
            If stepNumber = 1 Then contextData = args(0)
        End Sub
        Public Overrides Function Final(ByVal contextData As Object) As Object
            Return If(contextData, DBNull.Value)
        End Function
    End Class

End Namespace
