' Stand-in for DevExpress.XtraReports.UI reports and bands: CreateDocument computes the report's text from its data source.

Namespace DevExpress.XtraReports
    Public Enum ScriptLanguage
        CSharp
        VisualBasic
    End Enum
End Namespace

Namespace DevExpress.XtraReports.Parameters
    Public Class Parameter
        Inherits Component
        Public Property Name As String
        Public Property Description As String
        Public Property Visible As Boolean = True
        Public Property Type As Type = GetType(String)
        Public Property Value As Object
        Public Property ValueInfo As String
    End Class

    ''' <summary>A report's parameters; a name none of them has (a hidden-string placeholder) finds one of its own, which keeps its value and prints nowhere.</summary>
    Public Class ParameterCollection
        Inherits UI.XRCollection(Of Parameter)
        Private ReadOnly _unknown As New Dictionary(Of String, Parameter)
        Default Public Overloads ReadOnly Property Item(name As String) As Parameter
            Get
                Dim p = Me.FirstOrDefault(Function(x) x.Name = name)
                If p Is Nothing AndAlso Not _unknown.TryGetValue(name, p) Then
                    p = New Parameter With {.Name = name}
                    _unknown(name) = p
                End If
                Return p
            End Get
        End Property
    End Class
End Namespace

Namespace DevExpress.XtraReports.UI

    Public Enum BandKind
        TopMargin
        ReportHeader
        PageHeader
        GroupHeader
        Detail
        DetailReport
        GroupFooter
        ReportFooter
        PageFooter
        BottomMargin
    End Enum

    Public Enum ReportUnit
        HundredthsOfAnInch
        TenthsOfAMillimeter
    End Enum

    Public Enum XRColumnSortOrder
        None
        Ascending
        Descending
    End Enum

    Public Enum MultiColumnMode
        None
        UseColumnCount
        UseColumnWidth
    End Enum

    Public Enum PrintOnPages
        AllPages
        NotWithReportHeader
        NotWithReportFooter
    End Enum

    Public Class GroupField
        Public Sub New()
        End Sub
        Public Sub New(fieldName As String, sortOrder As XRColumnSortOrder)
            Me.FieldName = fieldName : Me.SortOrder = sortOrder
        End Sub
        Public Property FieldName As String
        Public Property SortOrder As XRColumnSortOrder = XRColumnSortOrder.Ascending
    End Class

    Public Class MultiColumn
        Public Property ColumnCount As Integer
        Public Property ColumnWidth As Single
        Public Property Layout As ColumnLayout
        Public Property Mode As MultiColumnMode
    End Class

    Public Class ReportPrintOptions
        Public Property PrintOnEmptyDataSource As Boolean = True
        Public Property BlankDetailCount As Integer
    End Class

    Public Class ReportDesignerOptions
        Public Property ShowExportWarnings As Boolean = True
    End Class

    Public Class GetValueEventArgs
        Inherits EventArgs
        Public Property Value As Object
    End Class

    ''' A field computed from Expression on the current row; GetValue may set its value.
    Public Class CalculatedField
        Inherits Component
        Public Property Name As String
        Public Property Expression As String
        Public Property DataMember As String
        Public Property DataSource As Object
        Public Event GetValue As EventHandler(Of GetValueEventArgs)
        Friend Computing As Boolean

        ''' The value for the current row; an expression that does not evaluate gives no value.
        Friend Function Compute(report As XtraReportBase) As Object
            Dim e As New GetValueEventArgs()
            Computing = True
            Try
                e.Value = report.Evaluate(Expression)
            Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException
                e.Value = Nothing
            Finally
                Computing = False
            End Try
            RaiseEvent GetValue(Me, e)
            Return e.Value
        End Function
    End Class

    Public Class BandCollection
        Inherits XRCollection(Of Band)
        Default Public Overloads ReadOnly Property Item(kind As BandKind) As Band
            Get
                Return Me.FirstOrDefault(Function(b) b.Kind = kind)
            End Get
        End Property
    End Class

    ''' A band: its controls print as lines, those at one height side by side.
    Public MustInherit Class Band
        Inherits XRControl
        Public MustOverride ReadOnly Property Kind As BandKind
        Public Property Level As Integer
        Public Property RepeatEveryPage As Boolean
        Public Property PrintAtBottom As Boolean
        Public Property PrintOn As PrintOnPages
        Public ReadOnly Property SortFields As New XRCollection(Of GroupField)

        ''' <summary>
        ''' Controls become text lines rather than being drawn at their coordinates as in
        ''' DevExpress. They are grouped by Y truncated to an integer and ordered by X. For example,
        ''' two labels at Y 10, X 0 and X 200, each giving one line "A" and "B", print as "A  B". If
        ''' any control in that row gives several lines, the outputs are stacked one after another
        ''' instead.
        ''' </summary>
        Friend Shared Function Layout(controls As IEnumerable(Of XRControl), report As XtraReportBase) As List(Of String)
            Dim lines As New List(Of String)
            For Each row In controls.GroupBy(Function(c) CInt(c.LocationFloat.Y)).OrderBy(Function(g) g.Key)
                Dim parts = row.OrderBy(Function(c) c.LocationFloat.X).Select(Function(c) c.Output(report)).Where(Function(l) l.Count > 0).ToList()
                If parts.Count = 1 OrElse parts.All(Function(l) l.Count = 1) Then
                    If parts.Count > 1 Then lines.Add(String.Join("  ", parts.Select(Function(l) l(0)))) Else lines.AddRange(parts.SelectMany(Function(l) l))
                Else
                    lines.AddRange(parts.SelectMany(Function(l) l))
                End If
            Next
            Return lines
        End Function
    End Class

    Public Class DetailBand
        Inherits Band
        Public ReadOnly Property MultiColumn As New MultiColumn
        Public Overrides ReadOnly Property Kind As BandKind = BandKind.Detail
    End Class
    Public Class TopMarginBand
        Inherits Band
        Public Overrides ReadOnly Property Kind As BandKind = BandKind.TopMargin
    End Class
    Public Class BottomMarginBand
        Inherits Band
        Public Overrides ReadOnly Property Kind As BandKind = BandKind.BottomMargin
    End Class
    Public Class ReportHeaderBand
        Inherits Band
        Public Overrides ReadOnly Property Kind As BandKind = BandKind.ReportHeader
    End Class
    Public Class ReportFooterBand
        Inherits Band
        Public Overrides ReadOnly Property Kind As BandKind = BandKind.ReportFooter
    End Class
    Public Class PageHeaderBand
        Inherits Band
        Public Overrides ReadOnly Property Kind As BandKind = BandKind.PageHeader
    End Class
    Public Class PageFooterBand
        Inherits Band
        Public Overrides ReadOnly Property Kind As BandKind = BandKind.PageFooter
    End Class
    Public Class GroupHeaderBand
        Inherits Band
        Public ReadOnly Property GroupFields As New XRCollection(Of GroupField)
        Public Overrides ReadOnly Property Kind As BandKind = BandKind.GroupHeader
    End Class
    Public Class GroupFooterBand
        Inherits Band
        Public Overrides ReadOnly Property Kind As BandKind = BandKind.GroupFooter
    End Class

    ''' A report level over a data source: header, groups, a detail band per row, nested detail reports, footer.
    Public MustInherit Class XtraReportBase
        Inherits Band
        Public Property DataSource As Object
        Public Property DataMember As String = ""
        Public Property FilterString As String
        Public ReadOnly Property Bands As New BandCollection
        Public ReadOnly Property CalculatedFields As New XRCollection(Of CalculatedField)
        Friend CurrentRow As Object
        Friend Master As XtraReportBase
        Private _all As New List(Of Object)
        Private ReadOnly _parents As New Dictionary(Of Object, Object)(New DataAccess.SameRow())
        Private ReadOnly _groups As New Stack(Of List(Of Object))

        Public Function GetCurrentRow() As Object
            Return CurrentRow
        End Function

        Public Function GetCurrentColumnValue(name As String) As Object
            Dim v = GetFieldValue(name)
            Return If(v Is DataAccess.NotFound, Nothing, v)
        End Function

        Friend Overridable ReadOnly Property Root As XtraReport
            Get
                Return Master?.Root
            End Get
        End Property

        Friend Function Evaluate(expression As String) As Object
            Return Evaluator.Eval(expression, AddressOf GetFieldValue)
        End Function

        ''' A field of the current row: a parameter, a calculated field, a dotted path; else the master report's.
        Friend Function GetFieldValue(name As String) As Object
            If String.IsNullOrEmpty(name) Then Return CurrentRow
            If name.StartsWith("Parameters.", StringComparison.OrdinalIgnoreCase) AndAlso Root IsNot Nothing Then Return Root.Parameters(name.Substring(11))?.Value
            Dim field = CalculatedFields.FirstOrDefault(Function(f) Not f.Computing AndAlso (String.Equals(f.Name, name, StringComparison.OrdinalIgnoreCase) OrElse String.Equals(f.DataMember & "." & f.Name, name, StringComparison.OrdinalIgnoreCase)))
            If field IsNot Nothing Then Return field.Compute(Me)
            Dim v = DataAccess.ListValue(CurrentRow, DataSource, DataMember, name)
            Dim parent As Object = Nothing
            Dim row = CurrentRow
            While v Is DataAccess.NotFound AndAlso row IsNot Nothing AndAlso _parents.TryGetValue(row, parent)
                v = DataAccess.ListValue(parent, DataSource, DataMember, name)
                row = parent
            End While
            If v Is DataAccess.NotFound AndAlso Master IsNot Nothing Then Return Master.GetFieldValue(name)
            Return v
        End Function

        ''' The rows of a summary's range: the group printing (for a group summary, or one with no range set), else all rows.
        Friend Function SummaryRows(running As SummaryRunning) As List(Of Object)
            Return If((running = SummaryRunning.Group OrElse running = SummaryRunning.None) AndAlso _groups.Count > 0, _groups.Peek(), _all)
        End Function

        ''' Raises SummaryReset of the summaries of these bands whose range is one of these, as that range begins.
        Private Shared Sub ResetSummaries(bands As IEnumerable(Of Band), ranges As SummaryRunning())
            Dim within As Func(Of XRControl, IEnumerable(Of XRControl)) = Nothing
            within = Function(c) {c}.Concat(c.Parts().SelectMany(within))
            For Each c In bands.Where(Function(b) b IsNot Nothing AndAlso Not TypeOf b Is XtraReportBase).SelectMany(within)
                If c.Summary IsNot Nothing AndAlso ranges.Contains(c.Summary.Running) Then c.ResetSummary()
            Next
        End Sub

        Private Function SourceRows() As List(Of Object)
            If Master IsNot Nothing AndAlso (DataSource Is Nothing OrElse DataSource Is Master.DataSource) Then
                Dim member = DataMember
                If Master.DataMember <> "" AndAlso member.StartsWith(Master.DataMember & ".", StringComparison.OrdinalIgnoreCase) Then member = member.Substring(Master.DataMember.Length + 1)
                Return DataAccess.Rows(Master.CurrentRow, member, _parents)
            End If
            Return DataAccess.Rows(DataSource, DataMember, _parents)
        End Function

        ''' The lines this level prints for all its rows.
        Friend Sub Render(lines As List(Of String))
            _parents.Clear()
            _all = SourceRows()
            If Not String.IsNullOrWhiteSpace(FilterString) Then _all = _all.Where(Function(r) Test(r, FilterString)).ToList()
            If _all.Count = 0 AndAlso Me Is Root AndAlso Not Root.ReportPrintOptions.PrintOnEmptyDataSource Then Return
            Dim headers = Bands.OfType(Of GroupHeaderBand).OrderByDescending(Function(b) b.Level).ToList()
            Dim keys = headers.SelectMany(Function(h) h.GroupFields).Concat(Bands.OfType(Of DetailBand).SelectMany(Function(d) d.SortFields)).Where(Function(f) f.SortOrder <> XRColumnSortOrder.None).ToList()
            If keys.Count > 0 Then
                _all = _all.OrderBy(Function(r) r, Comparer(Of Object).Create(
                    Function(a, b)
                        For Each k In keys
                            Dim c = DataAccess.Compare(ValueOf(a, k.FieldName), ValueOf(b, k.FieldName))
                            If c <> 0 Then Return If(k.SortOrder = XRColumnSortOrder.Descending, -c, c)
                        Next
                        Return 0
                    End Function)).ToList()
            End If
            CurrentRow = _all.FirstOrDefault()
            ResetSummaries(Bands, {SummaryRunning.Report, SummaryRunning.Page, SummaryRunning.None})
            Print(Bands(BandKind.ReportHeader), lines)
            ' The page header prints once here, and the page footer once at the end, and
            ' page-range summaries reset only at the start, because this stub lays out no pages;
            ' DevExpress repeats these bands on every page. Top and bottom margin bands are never
            ' printed by this stub.
            Print(Bands(BandKind.PageHeader), lines)
            RenderGroups(headers, 0, _all, lines)
            CurrentRow = _all.LastOrDefault()
            Print(Bands(BandKind.ReportFooter), lines)
            Print(Bands(BandKind.PageFooter), lines)
        End Sub

        Private Function ValueOf(row As Object, field As String) As Object
            CurrentRow = row
            Return GetFieldValue(field)
        End Function

        Private Function Test(row As Object, criteria As String) As Boolean
            CurrentRow = row
            Return CBool(If(Evaluate(criteria), False))
        End Function

        Private Sub RenderGroups(headers As List(Of GroupHeaderBand), index As Integer, rows As List(Of Object), lines As List(Of String))
            If index = headers.Count Then
                For Each row In rows
                    CurrentRow = row
                    Print(Bands(BandKind.Detail), lines)
                    For Each detail In Bands.OfType(Of DetailReportBand).OrderBy(Function(d) d.Level)
                        detail.Master = Me
                        detail.Render(lines)
                    Next
                Next
                Return
            End If
            Dim header = headers(index)
            Dim footer = Bands.OfType(Of GroupFooterBand).FirstOrDefault(Function(f) f.Level = header.Level)
            For Each group In rows.GroupBy(Function(r) GroupKey(header, r), New SameKey()).Select(Function(g) g.ToList()).ToList()
                _groups.Push(group)
                ResetSummaries({header, footer}, {SummaryRunning.Group, SummaryRunning.None})
                CurrentRow = group(0)
                Print(header, lines)
                RenderGroups(headers, index + 1, group, lines)
                CurrentRow = group(group.Count - 1)
                Print(footer, lines)
                _groups.Pop()
            Next
        End Sub

        Private Function GroupKey(header As GroupHeaderBand, row As Object) As Object()
            Return header.GroupFields.Select(Function(f) ValueOf(row, f.FieldName)).ToArray()
        End Function

        ''' Rows are of one group when each of their group values is equal: a record is its own value, whatever its text.
        Private Class SameKey
            Implements IEqualityComparer(Of Object())
            Public Shadows Function Equals(x As Object(), y As Object()) As Boolean Implements IEqualityComparer(Of Object()).Equals
                Return x.SequenceEqual(y)
            End Function
            Public Shadows Function GetHashCode(key As Object()) As Integer Implements IEqualityComparer(Of Object()).GetHashCode
                Return key.Aggregate(0, Function(h, v) (h << 5) Xor If(v?.GetHashCode(), 0))
            End Function
        End Class

        Private Sub Print(band As Band, lines As List(Of String))
            If band IsNot Nothing Then lines.AddRange(band.Output(Me))
        End Sub
    End Class

    Public Class DetailReportBand
        Inherits XtraReportBase
        Public Overrides ReadOnly Property Kind As BandKind = BandKind.DetailReport
    End Class

    ''' A report: its text is computed on demand and shown, printed or exported as plain text.
    Public Class XtraReport
        Inherits XtraReportBase
        Private ReadOnly _ps As New PrintingSystem With {.Source = AddressOf DocumentLines}
        Public Overrides ReadOnly Property Kind As BandKind = BandKind.Detail
        Public ReadOnly Property Parameters As New Parameters.ParameterCollection
        Public ReadOnly Property FormattingRuleSheet As New XRCollection(Of FormattingRule)
        Public ReadOnly Property CrossBandControls As New XRCollection(Of XRCrossBandControl)
        Public ReadOnly Property Pages As New List(Of Page)
        Public Property Margins As New Margins(100, 100, 100, 100)
        Public Property PageHeight As Integer = 1100
        Public Property PageWidth As Integer = 850
        Public Property PaperKind As PaperKind = PaperKind.A4
        Public Property ReportUnit As ReportUnit
        Public Property ScriptLanguage As ScriptLanguage
        Public Property Version As String
        Public Property ShowPrintMarginsWarning As Boolean = True
        Public Property ShowPrintStatusDialog As Boolean = True
        Public Property RequestParameters As Boolean = True
        Public ReadOnly Property ReportPrintOptions As New ReportPrintOptions
        Public ReadOnly Property DesignerOptions As New ReportDesignerOptions

        Friend Overrides ReadOnly Property Root As XtraReport
            Get
                Return Me
            End Get
        End Property

        Public ReadOnly Property PrintingSystem As PrintingSystem
            Get
                Return _ps
            End Get
        End Property

        Friend Function DocumentLines() As List(Of String)
            ' BlankDetailCount becomes that many empty lines ahead of the text, whatever the data.
            ' In DevExpress it counts blank detail bands printed when the report has no data
            ' source.
            Dim lines As New List(Of String)(Enumerable.Repeat("", ReportPrintOptions.BlankDetailCount))
            Render(lines)
            Return lines
        End Function

        ''' Computes the text and lays it out as one page of line bricks (in 1/300 inch).
        Public Sub CreateDocument()
            ' All lines go onto this single page however many there are, each 50 units high and
            ' three times PageWidth wide. DevExpress instead splits a document into as many pages
            ' as its height needs.
            Dim page As New Page()
            Dim lines = DocumentLines()
            For i = 0 To lines.Count - 1
                page.InnerBricks.Add(New VisualBrick With {.Text = lines(i), .Rect = New RectangleF(0, i * 50, PageWidth * 3, 50)})
            Next
            Pages.Clear()
            Pages.Add(page)
        End Sub

        Public Sub ExportToPdf(path As String, Optional options As PdfExportOptions = Nothing)
            ' The PDF holds the plain text lines, not the report's visual layout. Of the options,
            ' only the document Author, Title and Subject are used.
            TextOutput.WritePdf(path, DocumentLines(), options)
        End Sub

        Public Sub ShowRibbonPreviewDialog()
            TextOutput.Show(Name, _ps, True)
        End Sub

        Public Sub Print(Optional printerName As String = Nothing)
            _ps.PrintLines(printerName)
        End Sub

        ''' The layout file: the text and bindings of the named controls, band by band.
        Public Sub SaveLayout(path As String)
            ' The only things written are each calculated field's name and expression and, for
            ' each control, its name, text, first binding's member and format, and position.
            ' LoadLayout reads back just these attributes, whereas DevExpress saves the whole
            ' report definition.
            Dim doc As New XElement("Report", CalculatedFields.Select(Function(f) New XElement("Field", New XAttribute("Name", If(f.Name, "")), New XAttribute("Expression", If(f.Expression, "")))), Bands.Select(Function(b) New XElement("Band", New XAttribute("Kind", b.Kind),
                b.Controls.Select(Function(c) New XElement("Control", New XAttribute("Name", If(c.Name, "")), New XAttribute("Text", If(c.Text, "")),
                    New XAttribute("DataMember", If(c.DataBindings.FirstOrDefault()?.DataMember, "")), New XAttribute("Format", If(c.DataBindings.FirstOrDefault()?.FormatString, "")), New XAttribute("Y", c.LocationFloat.Y), New XAttribute("X", c.LocationFloat.X))))))
            doc.Save(path)
        End Sub

        Public Sub LoadLayout(path As String)
            Dim doc = XElement.Load(path)
            For Each f In doc.Elements("Field")
                Dim field = CalculatedFields.FirstOrDefault(Function(c) c.Name = f.@Name)
                If field Is Nothing Then
                    field = New CalculatedField With {.Name = f.@Name}
                    CalculatedFields.Add(field)
                End If
                field.Expression = f.@Expression
            Next
            For Each b In doc.Elements("Band")
                Dim kind = CType([Enum].Parse(GetType(BandKind), b.@Kind), BandKind)
                Dim band = Bands(kind)
                If band Is Nothing Then
                    band = If(kind = BandKind.DetailReport, New DetailBand(), CType(Activator.CreateInstance(Type.GetType(GetType(Band).Namespace & "." & kind.ToString() & "Band")), Band))
                    Bands.Add(band)
                End If
                For Each c In b.Elements("Control")
                    Dim control = If(c.@Name = "", Nothing, band.FindControl(c.@Name, False))
                    If control Is Nothing Then
                        control = New XRLabel With {.Name = c.@Name, .LocationFloat = New Utils.PointFloat(CSng(Val(c.@X)), CSng(Val(c.@Y)))}
                        band.Controls.Add(control)
                    End If
                    control.Text = c.@Text
                    control.DataBindings.Clear()
                    If c.@DataMember <> "" Then control.DataBindings.Add(New XRBinding("Text", Nothing, c.@DataMember, c.@Format))
                Next
            Next
        End Sub

        Public Shared Function FromFile(path As String, loadState As Boolean) As XtraReport
            Dim report As New XtraReport()
            report.LoadLayout(path)
            Return report
        End Function
    End Class

    ''' Shows, prints or exports a report.
    Public Class ReportPrintTool
        Implements IDisposable
        Private ReadOnly _report As XtraReport
        Public Sub New(report As XtraReport)
            _report = report
        End Sub
        Public ReadOnly Property PreviewRibbonForm As New Preview.PrintPreviewRibbonFormEx
        Public ReadOnly Property PrintingSystem As PrintingSystem
            Get
                Return _report.PrintingSystem
            End Get
        End Property
        Public Property AutoShowParametersPanel As Boolean
        Public Sub ShowRibbonPreviewDialog(Optional owner As IWin32Window = Nothing, Optional lookAndFeel As Object = Nothing)
            ' owner and lookAndFeel are ignored here. In DevExpress the given look and feel is
            ' applied to the preview.
            TextOutput.Show(_report.Name, PrintingSystem, True, PreviewRibbonForm)
        End Sub
        Public Sub Print(Optional printerName As String = Nothing)
            _report.Print(printerName)
        End Sub
        Public Function PrintDialog(Optional owner As IWin32Window = Nothing) As Boolean?
            Using dialog As New System.Windows.Forms.PrintDialog() With {.UseEXDialog = True}
                If dialog.ShowDialog(owner) <> DialogResult.OK Then Return False
                _report.Print(dialog.PrinterSettings.PrinterName)
                Return True
            End Using
        End Function
        Public Sub Dispose() Implements IDisposable.Dispose
            PreviewRibbonForm.Dispose()
        End Sub
    End Class

End Namespace
