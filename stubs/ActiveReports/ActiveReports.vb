' SEED (from the member list): bodies to be written.
Namespace GrapeCity.ActiveReports
    Public Enum BorderLineStyle
        None = 0
        Solid = 1
    End Enum
    Public Class PageMargins
        Public Property Top As Single
        Public Property Bottom As Single
        Public Property Left As Single
        Public Property Right As Single
    End Class
    Public Class PageSettings
        Public ReadOnly Property Margins As PageMargins
            Get
                Return Nothing
            End Get
        End Property
        Public Property PaperHeight As Single
        Public Property PaperWidth As Single
        Public Property Orientation As GrapeCity.ActiveReports.Document.Section.PageOrientation
        Public Property PaperKind As System.Drawing.Printing.PaperKind
    End Class
    Public Class SectionCollection
        Public Sub Add(ByVal s As GrapeCity.ActiveReports.SectionReportModel.Section)
        End Sub
    End Class
    Public Class StyleSheetCollection
        Public Sub Add(ByVal r As DDCssLib.StyleSheetRule)
        End Sub
    End Class
    Public Class SectionReport
        Inherits System.ComponentModel.Component
        Public Property MasterReport As Boolean
        Public ReadOnly Property PageSettings As PageSettings
            Get
                Return Nothing
            End Get
        End Property
        Public Property PrintWidth As Single
        Public Property ScriptLanguage As String
        Public ReadOnly Property Sections As SectionCollection
            Get
                Return Nothing
            End Get
        End Property
        Public ReadOnly Property StyleSheet As StyleSheetCollection
            Get
                Return Nothing
            End Get
        End Property
        Public Property DataSource As Object
        Public ReadOnly Property Document As GrapeCity.ActiveReports.Document.SectionDocument
            Get
                Return Nothing
            End Get
        End Property
        Public Property Tag As Object
        Public Sub Run(Optional ByVal syncDocument As Boolean = False)
        End Sub
        Public Sub [Stop]()
        End Sub
        Public Event ReportStart As EventHandler
    End Class
    Public Module PrintExtension
        <System.Runtime.CompilerServices.Extension>
        Public Function Print(ByVal doc As GrapeCity.ActiveReports.Document.SectionDocument, ByVal showPrintDialog As Boolean, ByVal showPrintProgressDialog As Boolean, ByVal usePrintingThread As Boolean) As Boolean
            Return True
        End Function
    End Module
End Namespace
Namespace GrapeCity.ActiveReports.Controls
    Public Structure CornersRadius
        Public Sub New(ByVal r As Single)
        End Sub
    End Structure
End Namespace
Namespace GrapeCity.ActiveReports.Document
    Public Class SectionDocument
    End Class
End Namespace
Namespace GrapeCity.ActiveReports.Document.Section
    Public Enum PageOrientation
        [Default] = 0
        Portrait = 1
        Landscape = 2
    End Enum
End Namespace
Namespace DDCssLib
    Public Class StyleSheetRule
        Public Sub New(ByVal text As String, ByVal name As String)
        End Sub
        Public Sub New(ByVal text As String, ByVal name As String, ByVal parent As String)
        End Sub
    End Class
End Namespace
Namespace GrapeCity.ActiveReports.SectionReportModel
    Public Enum LineStyle
        Transparent = 0
        Solid = 1
    End Enum
    Public Enum NewPage
        None = 0
        Before = 1
        After = 2
        BeforeAfter = 3
    End Enum
    Public Enum ShapeType
        Rectangle = 0
        Ellipse = 1
        RoundRect = 2
    End Enum
    Public Enum SizeModes
        Clip = 0
        Stretch = 1
        Zoom = 2
    End Enum
    Public Enum SummaryRunning
        None = 0
        Group = 1
        All = 2
    End Enum
    Public Enum SummaryType
        None = 0
        GrandTotal = 1
        SubTotal = 2
        PageCount = 3
        PageTotal = 4
    End Enum
    Public Class Border
        Public Property BottomColor As System.Drawing.Color
        Public Property BottomStyle As GrapeCity.ActiveReports.BorderLineStyle
        Public Property LeftColor As System.Drawing.Color
        Public Property LeftStyle As GrapeCity.ActiveReports.BorderLineStyle
        Public Property RightColor As System.Drawing.Color
        Public Property RightStyle As GrapeCity.ActiveReports.BorderLineStyle
        Public Property TopColor As System.Drawing.Color
        Public Property TopStyle As GrapeCity.ActiveReports.BorderLineStyle
    End Class
    Public Class ARControl
        Inherits System.ComponentModel.Component
        Public ReadOnly Property Border As Border
            Get
                Return Nothing
            End Get
        End Property
        Public Property Name As String
        Public Property Left As Single
        Public Property Top As Single
        Public Property Width As Single
        Public Property Height As Single
        Public Property Visible As Boolean
    End Class
    Public Class Label
        Inherits ARControl
        Public Property HyperLink As String
        Public Property MultiLine As Boolean
        Public Property Style As String
        Public Property Text As String
    End Class
    Public Class TextBox
        Inherits ARControl
        Public Property CanGrow As Boolean
        Public Property DataField As String
        Public Property MultiLine As Boolean
        Public Property OutputFormat As String
        Public Property Style As String
        Public Property SummaryRunning As SummaryRunning
        Public Property SummaryType As SummaryType
        Public Property Text As String
        Public Property Value As Object
    End Class
    Public Class Line
        Inherits ARControl
        Public Property LineWeight As Single
        Public Property X1 As Single
        Public Property X2 As Single
        Public Property Y1 As Single
        Public Property Y2 As Single
    End Class
    Public Class Shape
        Inherits ARControl
        Public Property LineColor As System.Drawing.Color
        Public Property LineStyle As LineStyle
        Public Property LineWeight As Single
        Public Property RoundingRadius As GrapeCity.ActiveReports.Controls.CornersRadius
        Public Property Style As ShapeType
    End Class
    Public Class Picture
        Inherits ARControl
        Public Property HyperLink As String
        Public Property Image As System.Drawing.Image
        Public Property ImageData As System.IO.Stream
        Public Property LineColor As System.Drawing.Color
        Public Property LineWeight As Single
        Public Property SizeMode As SizeModes
    End Class
    Public Class ControlCollection
        Public Sub AddRange(ByVal controls() As ARControl)
        End Sub
    End Class
    Public Class Section
        Inherits System.ComponentModel.Component
        Public ReadOnly Property Controls As ControlCollection
            Get
                Return Nothing
            End Get
        End Property
        Public Property Height As Single
        Public Property Name As String
        Public Property Visible As Boolean
        Public Property CanGrow As Boolean
        Public Property KeepTogether As Boolean
        Public Event Format As EventHandler
        Public Event BeforePrint As EventHandler
    End Class
    Public Class PageHeader
        Inherits Section
    End Class
    Public Class PageFooter
        Inherits Section
    End Class
    Public Class Detail
        Inherits Section
        Public Property ColumnSpacing As Single
        Public Property NewPage As NewPage
    End Class
    Public Class GroupHeader
        Inherits Section
    End Class
    Public Class GroupFooter
        Inherits Section
    End Class
    Public Class ReportHeader
        Inherits Section
    End Class
    Public Class ReportFooter
        Inherits Section
    End Class
End Namespace
Namespace Global.GrapeCity.ActiveReports.Design
    Public Class PreviewForm
        Inherits System.Windows.Forms.Form
        Public Sub New(ByVal doc As Object)
        End Sub
    End Class
End Namespace
