' Stand-in for the commercial GrapeCity ActiveReports: a plain section report that lays its data source out as text, and a viewer that shows that text.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Text

Namespace GrapeCity.ActiveReports.SectionReportModel

    Public Enum LineStyle
        Solid
        Dash
        Dot
        DashDot
        DashDotDot
        Transparent
    End Enum

    ''' <summary>レポート上の部品の基底（位置はインチ）</summary>
    Public MustInherit Class ARControl
        Public Property Name As String = ""
        Public Property Left As Single
        Public Property Top As Single
        Public Property Width As Single
        Public Property Height As Single
        Public Property AnchorBottom As Boolean
        Public Property Visible As Boolean = True

        ''' <summary>行 1 件分の文字列（文字を持たない部品は Nothing）</summary>
        Friend Overridable Function RenderText(objRow As Object) As String
            Return Nothing
        End Function
    End Class

    ''' <summary>
    ''' ActiveReports draws lines on the page, but in this stub a Line keeps its settings and adds
    ''' nothing to the output.
    ''' </summary>
    Public Class Line
        Inherits ARControl
        Public Property LineWeight As Single = 1.0F
        Public Property LineColor As Color = Color.Black
        Public Property LineStyle As LineStyle
        Public Property X1 As Single
        Public Property X2 As Single
        Public Property Y1 As Single
        Public Property Y2 As Single
    End Class

    Public Class Label
        Inherits ARControl
        Public Property Text As String = ""
        Friend Overrides Function RenderText(objRow As Object) As String
            Return Text
        End Function
    End Class

    ''' <summary>データの列（DataField）か固定文字（Text）を出す</summary>
    Public Class TextBox
        Inherits ARControl
        Public Property DataField As String = ""
        Public Property Text As String = ""
        Public Property OutputFormat As String = ""

        Friend Overrides Function RenderText(objRow As Object) As String
            If DataField = "" OrElse objRow Is Nothing Then Return Text
            Dim pd = TypeDescriptor.GetProperties(objRow).Find(DataField, True)
            If pd Is Nothing Then Return Text
            Dim v = pd.GetValue(objRow)
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return ""
            If OutputFormat <> "" AndAlso TypeOf v Is IFormattable Then Return CType(v, IFormattable).ToString(OutputFormat, Nothing)
            Return v.ToString()
        End Function
    End Class

    Public Class ARControlCollection
        Inherits List(Of ARControl)
    End Class

    ''' <summary>帯（セクション）</summary>
    Public MustInherit Class Section
        Public Property Name As String = ""
        Public Property Height As Single
        Public Property Visible As Boolean = True
        Public ReadOnly Property Controls As New ARControlCollection

        ''' <summary>部品を左上から順に並べた 1 行の文字列</summary>
        Friend Function RenderLine(objRow As Object) As String
            Dim lst = Controls.Where(Function(c) c.Visible).OrderBy(Function(c) c.Top).ThenBy(Function(c) c.Left).
                               Select(Function(c) c.RenderText(objRow)).Where(Function(s) s IsNot Nothing).ToList()
            Return If(lst.Count = 0, Nothing, String.Join(vbTab, lst))
        End Function
    End Class

    Public Class ReportHeader
        Inherits Section
    End Class

    Public Class PageHeader
        Inherits Section
    End Class

    Public Class Detail
        Inherits Section
    End Class

    Public Class PageFooter
        Inherits Section
    End Class

    Public Class ReportFooter
        Inherits Section
    End Class

    Public Class SectionCollection
        Inherits Collection(Of Section)

        ''' <summary>名前で探す（無ければ Nothing）</summary>
        Default Public Overloads ReadOnly Property Item(strName As String) As Section
            Get
                Return Me.FirstOrDefault(Function(s) s.Name = strName)
            End Get
        End Property
    End Class

End Namespace

Namespace GrapeCity.ActiveReports

    ''' <summary>出来上がったレポート（文字列）</summary>
    Public Class SectionDocument
        Public ReadOnly Property Lines As New List(Of String)

        Public ReadOnly Property Text As String
            Get
                Return String.Join(Environment.NewLine, Lines)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' セクションレポート。Run で ReportHeader・PageHeader、データ 1 行ごとの Detail、PageFooter・ReportFooter の順に
    ''' 各部品の文字をタブ区切りで並べた文書を作る。Detail に文字の部品が無ければデータの全列を出す。
    ''' </summary>
    Public Class SectionReport
        Inherits Component

        Public ReadOnly Property Sections As New SectionReportModel.SectionCollection
        Public Property DataSource As Object
        Public Property DataMember As String = ""
        Public Property Document As SectionDocument
        Public Property Name As String = ""

        Public Sub New()
            Sections.Add(New SectionReportModel.ReportHeader With {.Name = "ReportHeader"})
            Sections.Add(New SectionReportModel.PageHeader With {.Name = "PageHeader"})
            Sections.Add(New SectionReportModel.Detail With {.Name = "Detail"})
            Sections.Add(New SectionReportModel.PageFooter With {.Name = "PageFooter"})
            Sections.Add(New SectionReportModel.ReportFooter With {.Name = "ReportFooter"})
        End Sub

        ''' <summary>
        ''' ActiveReports lays the report out into drawn, paginated pages. This stub builds plain
        ''' text lines with no page breaks.
        ''' </summary>
        Public Sub Run()
            Dim doc As New SectionDocument
            Dim rows = GetRows().ToList()
            For Each sec In Sections
                If Not sec.Visible Then Continue For
                If TypeOf sec Is SectionReportModel.Detail Then
                    For Each objRow In rows
                        Dim str = sec.RenderLine(objRow)
                        ' When Detail has no text controls, this stub writes every property of the
                        ' row, tab-separated. ActiveReports would print an empty Detail band.
                        If str Is Nothing Then str = String.Join(vbTab, TypeDescriptor.GetProperties(objRow).Cast(Of PropertyDescriptor)().Select(Function(pd) Convert.ToString(pd.GetValue(objRow))))
                        doc.Lines.Add(str)
                    Next
                Else
                    ' This stub renders headers and footers once, against the first row.
                    ' ActiveReports repeats PageHeader and PageFooter on every page.
                    Dim str = sec.RenderLine(If(rows.Count > 0, rows(0), Nothing))
                    If str IsNot Nothing Then doc.Lines.Add(str)
                End If
            Next
            Document = doc
        End Sub

        ''' <summary>データソースの行（DataTable・DataSet・一覧のどれでも）</summary>
        Private Iterator Function GetRows() As IEnumerable(Of Object)
            Dim src = DataSource
            If TypeOf src Is DataSet Then
                Dim ds = CType(src, DataSet)
                src = If(DataMember <> "" AndAlso ds.Tables.Contains(DataMember), ds.Tables(DataMember), If(ds.Tables.Count > 0, ds.Tables(0), Nothing))
            End If
            If TypeOf src Is DataTable Then src = CType(src, DataTable).DefaultView
            If TypeOf src Is IEnumerable AndAlso Not TypeOf src Is String Then
                For Each objRow In CType(src, IEnumerable)
                    Yield objRow
                Next
            End If
        End Function
    End Class

End Namespace

Namespace GrapeCity.ActiveReports.Viewer.Win

    Public Class PanelInfo
        Public Property ContextMenu As ContextMenu
        Public Property Text As String = ""
        Public Property Width As Integer
        Public Property Zoom As Double
        Public Property Expanded As Boolean
        Public Property Visible As Boolean = True
    End Class

    Public Class SidebarInfo
        Public ReadOnly Property ParametersPanel As New PanelInfo
        Public ReadOnly Property SearchPanel As New PanelInfo
        Public ReadOnly Property ThumbnailsPanel As New PanelInfo
        Public ReadOnly Property TocPanel As New PanelInfo
        Public Property Width As Integer
        Public Property Visible As Boolean
    End Class

    ''' <summary>レポートの文書を文字列として表示する</summary>
    Public Class Viewer
        Inherits UserControl

        Private ReadOnly m_tbx As New System.Windows.Forms.TextBox With {
            .Multiline = True, .ReadOnly = True, .Dock = DockStyle.Fill, .ScrollBars = ScrollBars.Both,
            .WordWrap = False, .Font = New Font(FontFamily.GenericMonospace, 10.0F), .BackColor = SystemColors.Window}

        Public Sub New()
            Controls.Add(m_tbx)
        End Sub

        ''' <summary>
        ''' CurrentPage, PreviewPages and Sidebar are only stored here and change nothing on screen.
        ''' In the ActiveReports viewer, they control the shown page and the side panels.
        ''' </summary>
        Public Property CurrentPage As Integer
        Public Property PreviewPages As Integer
        Public ReadOnly Property Sidebar As New SidebarInfo
        Public ReadOnly Property Document As SectionDocument

        ''' <summary>レポート（未実行なら実行する）か文書を表示する</summary>
        Public Sub LoadDocument(objReport As Object)
            Dim doc As SectionDocument = Nothing
            If TypeOf objReport Is SectionReport Then
                Dim rpt = CType(objReport, SectionReport)
                If rpt.Document Is Nothing Then rpt.Run()
                doc = rpt.Document
            ElseIf TypeOf objReport Is SectionDocument Then
                doc = CType(objReport, SectionDocument)
            Else
                Throw New ArgumentException("SectionReport か SectionDocument を指定してください。", NameOf(objReport))
            End If
            _Document = doc
            m_tbx.Text = doc.Text
        End Sub
    End Class

End Namespace
