' Stand-in for Microsoft.VisualBasic.PowerPacks (line shapes on forms): a ShapeContainer control
' that draws the line shapes put in it. Only the members the programs use.
Namespace Microsoft.VisualBasic.PowerPacks
    Public Class Shape
        Inherits System.ComponentModel.Component
        Private mb_Visible As Boolean = True
        Friend Container As ShapeContainer
        Public Property Name As String
        Public Property BorderColor As System.Drawing.Color = System.Drawing.SystemColors.WindowText
        Public Property Visible As Boolean
            Get
                Return mb_Visible
            End Get
            Set(ByVal v As Boolean)
                mb_Visible = v
                If Container IsNot Nothing Then Container.Invalidate()
            End Set
        End Property
    End Class

    Public Class LineShape
        Inherits Shape
        Public Property X1 As Integer
        Public Property X2 As Integer
        Public Property Y1 As Integer
        Public Property Y2 As Integer
    End Class

    Public Class ShapeCollection
        Inherits List(Of Shape)
        Private ReadOnly mo_Owner As ShapeContainer
        Friend Sub New(ByVal owner As ShapeContainer)
            mo_Owner = owner
        End Sub
        ''' <summary>
        ''' Only this AddRange sets the owner and repaints. Shapes put in through the inherited Add
        ''' or Insert get no container, so later Visible changes do not redraw them, unlike
        ''' PowerPacks, where any shape added to the collection gets the container as its parent.
        ''' </summary>
        Public Shadows Sub AddRange(ByVal shapes() As Shape)
            For Each s As Shape In shapes
                s.Container = mo_Owner
            Next
            MyBase.AddRange(shapes)
            mo_Owner.Invalidate()
        End Sub
    End Class

    ''' <summary>図形の入れ物：見えている線を BorderColor で描く。</summary>
    Public Class ShapeContainer
        Inherits System.Windows.Forms.UserControl
        Public ReadOnly Property Shapes As ShapeCollection
        Public Sub New()
            Shapes = New ShapeCollection(Me)
        End Sub
        Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
            MyBase.OnPaint(e)
            For Each l As LineShape In Shapes.OfType(Of LineShape)()
                If Not l.Visible Then Continue For
                Using pen As New System.Drawing.Pen(l.BorderColor)
                    e.Graphics.DrawLine(pen, l.X1, l.Y1, l.X2, l.Y2)
                End Using
            Next
        End Sub
    End Class
End Namespace
