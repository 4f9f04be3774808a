' SEED (from the member list): bodies to be written.
Namespace Microsoft.VisualBasic.PowerPacks
    Public Class Shape
        Inherits System.ComponentModel.Component
        Public Property Name As String
        Public Property Visible As Boolean
        Public Property BorderColor As System.Drawing.Color
    End Class
    Public Class LineShape
        Inherits Shape
        Public Property X1 As Integer
        Public Property X2 As Integer
        Public Property Y1 As Integer
        Public Property Y2 As Integer
    End Class
    Public Class ShapeCollection
        Public Sub AddRange(ByVal shapes() As Shape)
        End Sub
    End Class
    Public Class ShapeContainer
        Inherits System.Windows.Forms.UserControl
        Public ReadOnly Property Shapes As ShapeCollection
            Get
                Return Nothing
            End Get
        End Property
    End Class
End Namespace
