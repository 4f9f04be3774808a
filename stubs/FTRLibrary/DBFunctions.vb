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

        ''' <summary>Jet の Format は VB6 の Format と同じ（Null は Null のまま）。</summary>
        Friend Function VbFormat(ByVal v As Object, ByVal mask As String) As Object
            If IsNul(v) Then Return DBNull.Value
            Return Microsoft.VisualBasic.Compatibility.VB6.Support.Format(v, mask)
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
            ' Val in VB always returns a Double, but here Num hands back a 64-bit integer whenever
            ' the result is whole and smaller than 9.0E+18 in size: Val("12") comes back as the
            ' Long 12, while Val("1.5") stays the Double 1.5.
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
