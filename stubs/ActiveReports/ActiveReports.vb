' Stand-in for GrapeCity ActiveReports (commercial report engine): section reports run over their
' DataSource (a DataTable, read through its DefaultView: the filter and sort the recordset set) record
' by record, raising the sections' events in the engine's order, and lay the visible labels and text
' boxes out on pages as plain text. Print writes the pages' text to a file in SectionDocument.PrintFolder;
' PreviewForm shows it. Page settings, styles, borders, lines, shapes and pictures are kept as
' properties and not drawn. Only the members the programs use.
Imports System.Linq
Imports GrapeCity.ActiveReports.Document
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.SectionReportModel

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
        Public ReadOnly Property Margins As New PageMargins
        Public Property PaperHeight As Single = 11.69!
        Public Property PaperWidth As Single = 8.27!
        Public Property Orientation As PageOrientation
        Public Property PaperKind As System.Drawing.Printing.PaperKind

        ''' <summary>印字できる高さ（インチ）。横向きなら用紙の短い辺を縦に使う。</summary>
        Friend Function PrintableHeight() As Single
            Dim h As Single = PaperHeight
            If Orientation = PageOrientation.Landscape Then h = Math.Min(PaperHeight, PaperWidth)
            Return h - Margins.Top - Margins.Bottom
        End Function
    End Class
    Public Class SectionCollection
        Inherits List(Of Section)
    End Class
    Public Class StyleSheetCollection
        Inherits List(Of DDCssLib.StyleSheetRule)
    End Class

    Public Class SectionReport
        Inherits System.ComponentModel.Component
        Implements System.ComponentModel.ISupportInitialize

        Public Property MasterReport As Boolean
        Public ReadOnly Property PageSettings As New PageSettings
        Public Property PrintWidth As Single
        Public Property ScriptLanguage As String
        Public ReadOnly Property Sections As New SectionCollection
        Public ReadOnly Property StyleSheet As New StyleSheetCollection
        ''' <summary>明細のデータ（DataTable）。</summary>
        Public Property DataSource As Object
        Public ReadOnly Property Document As New SectionDocument
        Public Property Tag As Object
        Public Event ReportStart As EventHandler

        Private mb_Stop As Boolean
        Private mi_TotalPages As Integer
        Private mo_Page As Page
        Private mf_Y As Single
        Private mb_PageBreak As Boolean
        Private mo_Row As DataRow

        ''' <summary>
        ''' レポートを実行してDocument.Pagesを作り直す。総ページ数（非累計のPageCount）を使う
        ''' テキストボックスがあれば、一度ページ数を数えてから本番のレイアウトを行う。
        ''' </summary>
        Public Sub Run(Optional ByVal syncDocument As Boolean = False)
            mi_TotalPages = 0
            Dim needTotal As Boolean = Sections.Any(Function(s) s.Controls.OfType(Of TextBox)().Any(
                Function(t) t.SummaryType = SummaryType.PageCount AndAlso t.SummaryRunning = SummaryRunning.None))
            If needTotal Then
                Layout()
                mi_TotalPages = Document.Pages.Count
            End If
            Layout()
            Document.Name = Me.GetType().Name
            Document.RaiseChanged()
        End Sub

        ''' <summary>実行中のレポートを止める（次のイベントの後でレイアウトを打ち切る）。</summary>
        Public Sub [Stop]()
            mb_Stop = True
        End Sub

        Private Function SectionOf(Of T As Section)() As T
            Return Sections.OfType(Of T)().FirstOrDefault()
        End Function

        Private Sub Layout()
            Document.Pages.Clear()
            mb_Stop = False
            mo_Page = Nothing
            mb_PageBreak = False
            mo_Row = Nothing
            RaiseEvent ReportStart(Me, EventArgs.Empty)
            If mb_Stop Then Return

            Dim rows As New List(Of DataRow)
            Dim table As DataTable = TryCast(DataSource, DataTable)
            If table IsNot Nothing Then rows.AddRange(table.DefaultView.Cast(Of DataRowView)().Select(Function(v) v.Row))
            If rows.Count > 0 Then SetRow(rows(0))

            If Not PrintSection(SectionOf(Of ReportHeader)()) Then Return
            If mo_Page Is Nothing Then StartPage()
            ' The group header and footer each print once, before and after all rows, whereas
            ' ActiveReports repeats them at every change of the group's data field; this stub's
            ' GroupHeader has no such field.
            If mb_Stop OrElse Not PrintSection(SectionOf(Of GroupHeader)()) Then Return
            Dim detail As Detail = SectionOf(Of Detail)()
            For Each row As DataRow In rows
                SetRow(row)
                If mb_PageBreak Then
                    ' 改ページ（NewPage.After）：次のページのヘッダーはこのレコードで作る
                    EndPage()
                    StartPage()
                    If mb_Stop Then Return
                End If
                If detail IsNot Nothing Then
                    Bind(detail)
                    detail.OnFormat()
                    If mb_Stop Then Return
                    If (detail.NewPage = NewPage.Before OrElse detail.NewPage = NewPage.BeforeAfter) AndAlso mo_Page IsNot Nothing AndAlso mo_Page.HasBody Then
                        mb_PageBreak = True
                    End If
                    If Not Place(detail) Then Return
                    If detail.NewPage = NewPage.After OrElse detail.NewPage = NewPage.BeforeAfter Then mb_PageBreak = True
                End If
            Next
            If Not PrintSection(SectionOf(Of GroupFooter)()) Then Return
            If Not PrintSection(SectionOf(Of ReportFooter)()) Then Return
            If mo_Page Is Nothing Then StartPage()
            EndPage()
        End Sub

        ''' <summary>レコードを読んだら、どのセクションの欄もそのレコードの値を持つ（各セクションのFormatより前）。</summary>
        Private Sub SetRow(ByVal row As DataRow)
            mo_Row = row
            For Each sec As Section In Sections.OfType(Of Section)()
                Bind(sec)
            Next
        End Sub

        ''' <summary>データを結び付け、Formatを起こして置く。止められたらFalse。</summary>
        Private Function PrintSection(ByVal sec As Section) As Boolean
            If sec Is Nothing Then Return True
            Bind(sec)
            sec.OnFormat()
            If mb_Stop Then Return False
            Return Place(sec)
        End Function

        ''' <summary>必要なら改ページしてから、BeforePrintを起こし、現在のページに置く。</summary>
        Private Function Place(ByVal sec As Section) As Boolean
            If Not sec.Visible Then Return True
            Dim footer As PageFooter = SectionOf(Of PageFooter)()
            Dim bottom As Single = PageSettings.PrintableHeight() - If(footer IsNot Nothing AndAlso footer.Visible, footer.Height, 0!)
            ' Section heights are fixed here: CanGrow and KeepTogether are kept but never read,
            ' whereas ActiveReports grows a CanGrow section to fit its content and moves a
            ' KeepTogether section whole onto the next page.
            If mo_Page IsNot Nothing AndAlso (mb_PageBreak OrElse (mo_Page.HasBody AndAlso mf_Y + sec.Height > bottom)) Then
                EndPage()
                If mb_Stop Then Return False
            End If
            If mo_Page Is Nothing Then
                StartPage()
                If mb_Stop Then Return False
                SetPageNumbers(sec)
            End If
            sec.OnBeforePrint()
            If mb_Stop Then Return False
            Render(sec, mf_Y)
            mf_Y += sec.Height
            If sec.Height > 0 Then mo_Page.HasBody = True
            Return True
        End Function

        Private Sub StartPage()
            mo_Page = New Page
            Document.Pages.Add(mo_Page)
            mb_PageBreak = False
            mf_Y = 0
            Dim header As PageHeader = SectionOf(Of PageHeader)()
            If header Is Nothing Then Return
            Bind(header)
            header.OnFormat()
            If mb_Stop OrElse Not header.Visible Then Return
            header.OnBeforePrint()
            Render(header, 0)
            mf_Y = header.Height
        End Sub

        Private Sub EndPage()
            Dim footer As PageFooter = SectionOf(Of PageFooter)()
            If footer IsNot Nothing Then
                Bind(footer)
                footer.OnFormat()
                If footer.Visible AndAlso Not mb_Stop Then
                    footer.OnBeforePrint()
                    Render(footer, PageSettings.PrintableHeight() - footer.Height)
                End If
            End If
            mo_Page = Nothing
        End Sub

        ''' <summary>DataFieldのあるテキストボックスに現在のレコードの値を、PageCountの集計欄にページ数を入れる。</summary>
        Private Sub Bind(ByVal sec As Section)
            SetPageNumbers(sec)
            For Each t As TextBox In sec.Controls.OfType(Of TextBox)()
                ' Only PageCount summaries get a computed value; GrandTotal, SubTotal and
                ' PageTotal boxes just show the current record's field, whereas ActiveReports sums
                ' that field over the report, group or page.
                If t.SummaryType <> SummaryType.PageCount AndAlso Not String.IsNullOrEmpty(t.DataField) Then
                    If mo_Row IsNot Nothing AndAlso mo_Row.Table.Columns.Contains(t.DataField) Then
                        t.Value = mo_Row(t.DataField)
                    Else
                        t.Value = Nothing
                    End If
                End If
            Next
        End Sub

        ''' <summary>PageCountの集計欄：累計（All）なら現在のページ番号、累計なし（None）なら総ページ数。</summary>
        Private Sub SetPageNumbers(ByVal sec As Section)
            Dim pageNo As Integer = Document.Pages.Count + If(mo_Page Is Nothing, 1, 0)
            For Each t As TextBox In sec.Controls.OfType(Of TextBox)()
                If t.SummaryType = SummaryType.PageCount Then
                    t.Value = If(t.SummaryRunning = SummaryRunning.None AndAlso mi_TotalPages > 0, mi_TotalPages, pageNo)
                End If
            Next
        End Sub

        ''' <summary>
        ''' Only the text of visible labels and text boxes reaches the page; lines, shapes,
        ''' pictures, borders and styles are not drawn, whereas ActiveReports renders all of them.
        ''' </summary>
        Private Sub Render(ByVal sec As Section, ByVal top As Single)
            For Each c As ARControl In sec.Controls
                If Not c.Visible Then Continue For
                Dim text As String = Nothing
                If TypeOf c Is Label Then text = DirectCast(c, Label).Text
                If TypeOf c Is TextBox Then text = DirectCast(c, TextBox).Text
                If Not String.IsNullOrEmpty(text) Then mo_Page.Items.Add(New PageItem(top + c.Top, c.Left, text))
            Next
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    Public Module PrintExtension
        ''' <summary>ページの文字をPrintFolderに1ジョブ1ファイル（レポート名＋日時）で書き出す。</summary>
        <System.Runtime.CompilerServices.Extension>
        Public Function Print(ByVal doc As SectionDocument, ByVal showPrintDialog As Boolean, ByVal showPrintProgressDialog As Boolean, ByVal usePrintingThread As Boolean) As Boolean
            Dim folder As String = SectionDocument.PrintFolder
            System.IO.Directory.CreateDirectory(folder)
            Dim file As String
            Dim n As Integer = 0
            Do
                file = System.IO.Path.Combine(folder, doc.Name & "_" & Now.ToString("yyyyMMdd_HHmmss_fff") & If(n > 0, "_" & n, "") & ".txt")
                n += 1
            Loop While System.IO.File.Exists(file)
            System.IO.File.WriteAllText(file, doc.AllText(), System.Text.Encoding.UTF8)
            Return True
        End Function
    End Module
End Namespace

Namespace GrapeCity.ActiveReports.Controls
    Public Structure CornersRadius
        Public ReadOnly Property Radius As Single
        Public Sub New(ByVal r As Single)
            Radius = r
        End Sub
    End Structure
End Namespace

Namespace GrapeCity.ActiveReports.Document
    Public Class SectionDocument
        ''' <summary>印刷ファイルを書くフォルダー（プログラムが設定から入れる。既定は実行ファイルの隣の Print）。</summary>
        Public Shared PrintFolder As String = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Print")
        ''' <summary>レポートを実行するたびに作り直されるページ。</summary>
        Public ReadOnly Property Pages As New List(Of Page)
        ''' <summary>最後に実行したレポートのクラス名。</summary>
        Public Property Name As String = "Report"
        Friend Event Changed As EventHandler

        Friend Sub RaiseChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        ''' <summary>全ページの文字（ページごとに区切り行）。</summary>
        Friend Function AllText() As String
            Dim sb As New System.Text.StringBuilder
            For i As Integer = 0 To Pages.Count - 1
                sb.Append("---- ").Append(i + 1).Append(" / ").Append(Pages.Count).Append(" ----").Append(vbCrLf)
                sb.Append(Pages(i).Text).Append(vbCrLf)
            Next
            Return sb.ToString()
        End Function
    End Class
End Namespace

Namespace GrapeCity.ActiveReports.Document.Section
    Public Enum PageOrientation
        [Default] = 0
        Portrait = 1
        Landscape = 2
    End Enum

    ''' <summary>ページに置かれた1つの文字（位置はページ上端・印字域左端からのインチ）。</summary>
    Public Class PageItem
        Public ReadOnly Property Top As Single
        Public ReadOnly Property Left As Single
        Public ReadOnly Property Text As String
        Public Sub New(ByVal top As Single, ByVal left As Single, ByVal text As String)
            Me.Top = top
            Me.Left = left
            Me.Text = text
        End Sub
    End Class

    Public Class Page
        Public ReadOnly Property Items As New List(Of PageItem)
        Friend Property HasBody As Boolean

        ''' <summary>ページの文字：上から下へ、同じ行（上端の差が0.05インチ未満）は左から右へ空白で区切る。</summary>
        Public ReadOnly Property Text As String
            Get
                Dim lines As New List(Of String)
                Dim sorted = Items.OrderBy(Function(i) i.Top).ToList()
                Dim k As Integer = 0
                While k < sorted.Count
                    Dim lineTop As Single = sorted(k).Top
                    Dim line = sorted.Skip(k).TakeWhile(Function(i) i.Top - lineTop < 0.05!).ToList()
                    lines.Add(String.Join(" ", line.OrderBy(Function(i) i.Left).Select(Function(i) i.Text)))
                    k += line.Count
                End While
                Return String.Join(vbCrLf, lines)
            End Get
        End Property
    End Class
End Namespace

Namespace DDCssLib
    Public Class StyleSheetRule
        Public ReadOnly Property Text As String
        Public ReadOnly Property Name As String
        Public ReadOnly Property Parent As String
        Public Sub New(ByVal text As String, ByVal name As String)
            Me.New(text, name, Nothing)
        End Sub
        Public Sub New(ByVal text As String, ByVal name As String, ByVal parent As String)
            Me.Text = text
            Me.Name = name
            Me.Parent = parent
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
        Implements System.ComponentModel.ISupportInitialize
        Public ReadOnly Property Border As New Border
        Public Property Name As String
        Public Property Left As Single
        Public Property Top As Single
        Public Property Width As Single
        Public Property Height As Single
        Public Property Visible As Boolean = True
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
    Public Class Label
        Inherits ARControl
        Public Property HyperLink As String
        Public Property MultiLine As Boolean
        Public Property Style As String
        Public Property Text As String
        ''' <summary>値を入れると文字として表示する（cdz_AcRp が作成日時を入れる）。</summary>
        Public Property Value As Object
            Get
                Return Text
            End Get
            Set(ByVal v As Object)
                Text = If(v Is Nothing OrElse IsDBNull(v), "", CStr(v))
            End Set
        End Property
    End Class
    Public Class TextBox
        Inherits ARControl
        Private mo_Value As Object
        Private ms_Text As String
        Public Property CanGrow As Boolean
        Public Property DataField As String
        Public Property MultiLine As Boolean
        Public Property OutputFormat As String
        Public Property Style As String
        Public Property SummaryRunning As SummaryRunning
        Public Property SummaryType As SummaryType
        ''' <summary>表示する文字。入れた文字は値にもなる。</summary>
        Public Property Text As String
            Get
                Return ms_Text
            End Get
            Set(ByVal v As String)
                ms_Text = v
                mo_Value = v
            End Set
        End Property
        ''' <summary>値。表示する文字は OutputFormat で編集する（DBNull・Nothing は空）。</summary>
        Public Property Value As Object
            Get
                Return mo_Value
            End Get
            Set(ByVal v As Object)
                mo_Value = v
                If v Is Nothing OrElse IsDBNull(v) Then
                    ms_Text = ""
                ElseIf Not String.IsNullOrEmpty(OutputFormat) Then
                    ms_Text = Microsoft.VisualBasic.Strings.Format(v, OutputFormat)
                Else
                    ms_Text = CStr(v)
                End If
            End Set
        End Property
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
        Inherits List(Of ARControl)
    End Class
    Public Class Section
        Inherits System.ComponentModel.Component
        Public ReadOnly Property Controls As New ControlCollection
        Public Property Height As Single
        Public Property Name As String
        Public Property Visible As Boolean = True
        Public Property CanGrow As Boolean
        Public Property KeepTogether As Boolean
        Public Event Format As EventHandler
        Public Event BeforePrint As EventHandler
        Friend Sub OnFormat()
            RaiseEvent Format(Me, EventArgs.Empty)
        End Sub
        Friend Sub OnBeforePrint()
            RaiseEvent BeforePrint(Me, EventArgs.Empty)
        End Sub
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
    ''' <summary>プレビュー画面：ページの文字を読み取り専用のテキストボックスに出す。レポートを実行し直すと表示も替わる。</summary>
    Public Class PreviewForm
        Inherits System.Windows.Forms.Form
        Private ReadOnly mo_Doc As SectionDocument
        Private ReadOnly mo_Text As New System.Windows.Forms.TextBox With {
            .Multiline = True, .ReadOnly = True, .ScrollBars = System.Windows.Forms.ScrollBars.Both,
            .WordWrap = False, .Dock = System.Windows.Forms.DockStyle.Fill}

        Public Sub New(ByVal doc As Object)
            mo_Doc = DirectCast(doc, SectionDocument)
            Text = "プレビュー"
            Size = New System.Drawing.Size(900, 700)
            Controls.Add(mo_Text)
            AddHandler mo_Doc.Changed, AddressOf Doc_Changed
            Doc_Changed(Nothing, EventArgs.Empty)
        End Sub

        Private Sub Doc_Changed(ByVal sender As Object, ByVal e As EventArgs)
            mo_Text.Text = mo_Doc.AllText()
        End Sub

        Protected Overrides Sub OnFormClosed(ByVal e As System.Windows.Forms.FormClosedEventArgs)
            RemoveHandler mo_Doc.Changed, AddressOf Doc_Changed
            MyBase.OnFormClosed(e)
        End Sub
    End Class
End Namespace
