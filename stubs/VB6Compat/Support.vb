' Stand-in for Microsoft.VisualBasic.Compatibility.VB6 (VB6 upgrade support library): VB6's Format,
' ItemData of list items, twips/pixels, default buttons, control arrays, the drive list box and
' fixed-length strings. Only the members the programs use.
Imports System.Linq

Namespace Global.Microsoft.VisualBasic.Compatibility.VB6
    Public Enum FormShowConstants
        Modeless = 0
        Modal = 1
    End Enum

    Public Module Support
        ''' <summary>VB6のFormat。日付書式（m=月、n=分、hの後のm=分）、@@/!@@（空白で幅を埋める）、数値書式。</summary>
        Public Function Format(ByVal expression As Object, Optional ByVal style As String = "") As String
            If expression Is Nothing OrElse IsDBNull(expression) Then Return ""
            If String.IsNullOrEmpty(style) Then Return CStr(expression)
            If style.IndexOfAny("@&".ToCharArray()) >= 0 Then Return FormatText(CStr(expression), style)
            ' A style counts as a date pattern whenever it has y, m, d, h, n or s and no 0 or #.
            ' Named formats such as "Long Date" are therefore read letter by letter here: n gives
            ' minutes, d gives the day, and other letters are copied. VB6 instead expands them to
            ' the system's date and time formats.
            If IsDateStyle(style) Then
                Dim d As Date
                If TypeOf expression Is Date Then
                    d = CDate(expression)
                ElseIf TypeOf expression Is String AndAlso IsDate(expression) Then
                    d = CDate(expression)
                ElseIf IsNumeric(expression) Then
                    d = Date.FromOADate(CDbl(expression))
                Else
                    Return CStr(expression)
                End If
                Return FormatDate(d, style)
            End If
            If TypeOf expression Is String Then
                ' 数字の文字列は数として編集し、それ以外はそのまま返す（VB6と同じ）
                If Not IsNumeric(expression) Then Return CStr(expression)
                expression = CDec(expression)
            End If
            Return Microsoft.VisualBasic.Strings.Format(expression, style)
        End Function

        Private Function IsDateStyle(ByVal style As String) As Boolean
            If style.IndexOfAny("0#".ToCharArray()) >= 0 Then Return False
            Return style.ToLowerInvariant().IndexOfAny("ymdhns".ToCharArray()) >= 0
        End Function

        ''' <summary>文字書式：@ は1文字（足りなければ空白）、既定は右から埋める。先頭の ! で左から埋める。</summary>
        Private Function FormatText(ByVal text As String, ByVal style As String) As String
            ' Only @, & and a leading ! are special here. A < or > is copied as a literal
            ' character, whereas VB6 uses them to force the text to lower or upper case.
            Dim fromLeft As Boolean = style.StartsWith("!")
            If fromLeft Then style = style.Substring(1)
            Dim slots As Integer = style.Count(Function(c) c = "@"c OrElse c = "&"c)
            Dim sb As New System.Text.StringBuilder
            If fromLeft Then
                Dim k As Integer = 0
                For Each c As Char In style
                    If c = "@"c OrElse c = "&"c Then
                        If k < text.Length Then
                            sb.Append(text(k))
                        ElseIf c = "@"c Then
                            sb.Append(" "c)
                        End If
                        k += 1
                    Else
                        sb.Append(c)
                    End If
                Next
                If k < text.Length Then sb.Append(text.Substring(k))
            Else
                Dim k As Integer = text.Length - 1
                For i As Integer = style.Length - 1 To 0 Step -1
                    Dim c As Char = style(i)
                    If c = "@"c OrElse c = "&"c Then
                        If k >= 0 Then
                            sb.Insert(0, text(k))
                        ElseIf c = "@"c Then
                            sb.Insert(0, " "c)
                        End If
                        k -= 1
                    Else
                        sb.Insert(0, c)
                    End If
                Next
                If k >= 0 Then sb.Insert(0, text.Substring(0, k + 1))
            End If
            Return sb.ToString()
        End Function

        ''' <summary>日付書式：yyyy yy mm m dd d hh h nn n ss s、hの後の m/mm は分。/ と他の文字はそのまま。</summary>
        Private Function FormatDate(ByVal d As Date, ByVal style As String) As String
            Dim sb As New System.Text.StringBuilder
            Dim afterHour As Boolean = False
            Dim i As Integer = 0
            While i < style.Length
                Dim c As Char = Char.ToLowerInvariant(style(i))
                Dim n As Integer = 1
                While i + n < style.Length AndAlso Char.ToLowerInvariant(style(i + n)) = c
                    n += 1
                End While
                Select Case c
                    ' A run of y shorter than four always gives the two-digit year, and long runs
                    ' of m or d still give numbers. So "y" gives no day of the year, and "mmm" or
                    ' "dddd" give no month or weekday names as in VB6: on day 5, "dddd" gives "05"
                    ' here.
                    Case "y"c
                        sb.Append(If(n >= 4, d.Year.ToString("0000"), (d.Year Mod 100).ToString("00")))
                    Case "m"c
                        Dim v As Integer = If(afterHour, d.Minute, d.Month)
                        sb.Append(If(n >= 2, v.ToString("00"), v.ToString()))
                        afterHour = False
                    Case "d"c
                        sb.Append(If(n >= 2, d.Day.ToString("00"), d.Day.ToString()))
                    Case "h"c
                        sb.Append(If(n >= 2, d.Hour.ToString("00"), d.Hour.ToString()))
                        afterHour = True
                    Case "n"c
                        sb.Append(If(n >= 2, d.Minute.ToString("00"), d.Minute.ToString()))
                        afterHour = False
                    Case "s"c
                        sb.Append(If(n >= 2, d.Second.ToString("00"), d.Second.ToString()))
                    Case Else
                        sb.Append(style, i, n)
                End Select
                i += n
            End While
            Return sb.ToString()
        End Function

        Private Function ItemsOf(ByVal list As Control) As IList
            If TypeOf list Is ListBox Then Return DirectCast(list, ListBox).Items
            Return DirectCast(list, ComboBox).Items
        End Function

        ''' <summary>項目のItemData（ListBoxItemでなければ0）。</summary>
        Public Function GetItemData(ByVal list As Control, ByVal index As Integer) As Integer
            Dim item As ListBoxItem = TryCast(ItemsOf(list)(index), ListBoxItem)
            Return If(item Is Nothing, 0, item.ItemData)
        End Function

        Public Function GetItemString(ByVal list As Control, ByVal index As Integer) As String
            Return ItemsOf(list)(index).ToString()
        End Function

        ''' <summary>項目にItemDataを付ける（ただの文字の項目はListBoxItemに替える）。</summary>
        Public Sub SetItemData(ByVal list As Control, ByVal index As Integer, ByVal itemData As Integer)
            Dim items As IList = ItemsOf(list)
            Dim item As ListBoxItem = TryCast(items(index), ListBoxItem)
            If item Is Nothing Then
                items(index) = New ListBoxItem(items(index).ToString(), itemData)
            Else
                item.ItemData = itemData
            End If
        End Sub

        ' 画面は96dpiで作られている：1ピクセル = 1440/96 = 15 twip
        Private Const TwipsPerPixel As Double = 15

        ''' <summary>
        ''' Uses a fixed 15 twips per pixel whatever the display's DPI, whereas the library reads
        ''' the screen's DPI. At 120 dpi the library uses 1440 / 120 = 12, so 100 pixels give 1200
        ''' twips there but 1500 here.
        ''' </summary>
        Public Function PixelsToTwipsX(ByVal x As Double) As Double
            Return x * TwipsPerPixel
        End Function
        Public Function PixelsToTwipsY(ByVal y As Double) As Double
            Return y * TwipsPerPixel
        End Function
        Public Function TwipsToPixelsX(ByVal x As Double) As Double
            Return x / TwipsPerPixel
        End Function
        Public Function TwipsToPixelsY(ByVal y As Double) As Double
            Return y / TwipsPerPixel
        End Function

        ''' <summary>ボタンをフォームの既定ボタン（AcceptButton）にする／外す。</summary>
        Public Sub SetDefault(ByVal btn As Button, ByVal value As Boolean)
            Dim frm As Form = btn.FindForm()
            If frm Is Nothing Then Return
            If value Then
                frm.AcceptButton = btn
            ElseIf frm.AcceptButton Is btn Then
                frm.AcceptButton = Nothing
            End If
        End Sub
    End Module

    ''' <summary>VB6のデータバインド用（宣言だけで使われない）。</summary>
    Public Class MBindingCollection
    End Class

    ''' <summary>固定長文字列：入れた文字は長さに合わせて空白で埋めるか切る。初めは Chr(0) で埋まっている。</summary>
    Public Class FixedLengthString
        Private ReadOnly mi_Len As Integer
        Private ms_Value As String
        Public Sub New(ByVal length As Integer)
            mi_Len = length
            ms_Value = New String(ChrW(0), length)
        End Sub
        Public Property Value As String
            Get
                Return ms_Value
            End Get
            Set(ByVal v As String)
                If v Is Nothing Then v = ""
                ms_Value = If(v.Length >= mi_Len, v.Substring(0, mi_Len), v.PadRight(mi_Len))
            End Set
        End Property
    End Class

    ''' <summary>リストの項目：表示する文字とItemData。</summary>
    Public Class ListBoxItem
        Public Property ItemString As String
        Public Property ItemData As Integer
        Public Sub New(ByVal text As Object, ByVal data As Object)
            ItemString = If(text Is Nothing OrElse IsDBNull(text), "", CStr(text))
            ItemData = If(data Is Nothing OrElse IsDBNull(data), 0, CInt(data))
        End Sub
        Public Overrides Function ToString() As String
            Return ItemString
        End Function
    End Class

    ''' <summary>ドライブ一覧：Windowsでは "c:" など、それ以外ではマウント先（"/" など）。</summary>
    Public Class DriveListBox
        Inherits ComboBox
        Public Sub New()
            DropDownStyle = ComboBoxStyle.DropDownList
            For Each di As System.IO.DriveInfo In System.IO.DriveInfo.GetDrives()
                Select Case di.DriveType
                    Case System.IO.DriveType.Fixed, System.IO.DriveType.Network, System.IO.DriveType.Removable, System.IO.DriveType.CDRom
                        Items.Add(If(System.IO.Path.DirectorySeparatorChar = "\"c, di.Name.Substring(0, 2).ToLowerInvariant(), di.Name))
                End Select
            Next
            If Items.Count > 0 Then SelectedIndex = 0
        End Sub
        ''' <summary>選ばれているドライブ。入れると、その名前で始まる項目を選ぶ。</summary>
        Public Property Drive As String
            Get
                Return If(SelectedItem Is Nothing, "", SelectedItem.ToString())
            End Get
            Set(ByVal v As String)
                For i As Integer = 0 To Items.Count - 1
                    If Items(i).ToString().StartsWith(v, StringComparison.OrdinalIgnoreCase) Then
                        SelectedIndex = i
                        Return
                    End If
                Next
            End Set
        End Property
    End Class

    ''' <summary>ラベルのコントロール配列。</summary>
    Public Class LabelArray
        Inherits System.ComponentModel.Component
        Implements System.ComponentModel.ISupportInitialize
        Private ReadOnly mo_Items As New Dictionary(Of Short, Label)
        ' The designers bracket the array's set-up with BeginInit/EndInit; members are joined as SetIndex comes.
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
        Public Sub New(ByVal container As System.ComponentModel.IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        ''' <summary>
        ''' Labels are only recorded: this array has no indexer, GetIndex or events, unlike the
        ''' library's LabelArray.
        ''' </summary>
        Public Sub SetIndex(ByVal lbl As Label, ByVal index As Short)
            mo_Items(index) = lbl
        End Sub
    End Class

    ''' <summary>テキストボックスのコントロール配列：メンバーのイベントを、そのテキストボックスを sender にして起こす。</summary>
    Public Class TextBoxArray
        Inherits System.ComponentModel.Component
        Implements System.ComponentModel.ISupportInitialize
        Private ReadOnly mo_Items As New Dictionary(Of Short, TextBox)
        ' The designers bracket the array's set-up with BeginInit/EndInit; members are joined as SetIndex comes.
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
        ''' <summary>
        ''' Only these four events are relayed; the library's TextBoxArray also relays other TextBox
        ''' events such as Click, KeyDown and Validating.
        ''' </summary>
        Public Event TextChanged As EventHandler
        Public Event Enter As EventHandler
        Public Event Leave As EventHandler
        Public Event KeyPress As KeyPressEventHandler
        Public Sub New(ByVal container As System.ComponentModel.IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public Sub SetIndex(ByVal tb As TextBox, ByVal index As Short)
            mo_Items(index) = tb
            AddHandler tb.TextChanged, Sub(s, e) RaiseEvent TextChanged(s, e)
            AddHandler tb.Enter, Sub(s, e) RaiseEvent Enter(s, e)
            AddHandler tb.Leave, Sub(s, e) RaiseEvent Leave(s, e)
            AddHandler tb.KeyPress, Sub(s, e) RaiseEvent KeyPress(s, e)
        End Sub
        Public Function GetIndex(ByVal tb As TextBox) As Short
            Return mo_Items.First(Function(p) p.Value Is tb).Key
        End Function
        Default Public ReadOnly Property Item(ByVal index As Short) As TextBox
            Get
                Return mo_Items(index)
            End Get
        End Property
    End Class
End Namespace
