' SEED (from the member list): bodies to be written.
Namespace Global.Microsoft.VisualBasic.Compatibility.VB6
    Public Enum FormShowConstants
        Modeless = 0
        Modal = 1
    End Enum
    Public Module Support
        Public Function Format(ByVal expression As Object, Optional ByVal style As String = "") As String
            Return Microsoft.VisualBasic.Strings.Format(expression, style)
        End Function
        Public Function GetItemData(ByVal list As Control, ByVal index As Integer) As Integer
            Return 0
        End Function
        Public Function GetItemString(ByVal list As Control, ByVal index As Integer) As String
            Return ""
        End Function
        Public Sub SetItemData(ByVal list As Control, ByVal index As Integer, ByVal itemData As Integer)
        End Sub
        Public Function PixelsToTwipsX(ByVal x As Double) As Double
            Return x * 15
        End Function
        Public Function PixelsToTwipsY(ByVal y As Double) As Double
            Return y * 15
        End Function
        Public Function TwipsToPixelsX(ByVal x As Double) As Double
            Return x / 15
        End Function
        Public Function TwipsToPixelsY(ByVal y As Double) As Double
            Return y / 15
        End Function
        Public Sub SetDefault(ByVal btn As Button, ByVal value As Boolean)
        End Sub
    End Module
    Public Class MBindingCollection
    End Class
    Public Class FixedLengthString
        Public Sub New(ByVal length As Integer)
        End Sub
        Public Property Value As String
    End Class
    Public Class ListBoxItem
        Public Sub New(ByVal text As Object, ByVal data As Object)
        End Sub
    End Class
    Public Class DriveListBox
        Inherits ComboBox
        Public Property Drive As String
    End Class
    Public Class LabelArray
        Inherits System.ComponentModel.Component
        Public Sub New(ByVal container As System.ComponentModel.IContainer)
        End Sub
        Public Sub SetIndex(ByVal lbl As Label, ByVal index As Short)
        End Sub
    End Class
    Public Class TextBoxArray
        Inherits System.ComponentModel.Component
        Public Event TextChanged As EventHandler
        Public Event Enter As EventHandler
        Public Event Leave As EventHandler
        Public Event KeyPress As KeyPressEventHandler
        Public Sub New(ByVal container As System.ComponentModel.IContainer)
        End Sub
        Public Sub SetIndex(ByVal tb As TextBox, ByVal index As Short)
        End Sub
        Public Function GetIndex(ByVal tb As TextBox) As Short
            Return 0
        End Function
        Default Public ReadOnly Property Item(ByVal index As Short) As TextBox
            Get
                Return Nothing
            End Get
        End Property
    End Class
End Namespace
