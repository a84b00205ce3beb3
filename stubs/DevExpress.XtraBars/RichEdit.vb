' Stand-in for DevExpress.XtraRichEdit (+ .API.Native, .Export, .Export.Html): a RichTextBox whose Document keeps the HTML that code inserts (text and tables) and exports the whole as HTML.

Namespace DevExpress.XtraRichEdit

    Public Class BeforeExportEventArgs
        Inherits EventArgs
        Public Sub New(options As Object)
            Me.Options = options
        End Sub
        Public ReadOnly Property Options As Object
    End Class

    Public Delegate Sub BeforeExportEventHandler(sender As Object, e As BeforeExportEventArgs)

    ''' <summary>
    ''' The control derives from the WinForms RichTextBox in this stub. The DevExpress
    ''' RichEditControl is a separate control and does not inherit RichTextBox.
    ''' </summary>
    Public Class RichEditControl
        Inherits RichTextBox
        Public Sub New()
            Document = New API.Native.Document(Me)
        End Sub
        Public ReadOnly Property Document As API.Native.Document
        Public Event BeforeExport As BeforeExportEventHandler
        Public Property HtmlText As String
            Get
                Return Document.HtmlText
            End Get
            Set(value As String)
                Document.HtmlText = value
            End Set
        End Property
        Friend Sub RaiseBeforeExport(options As Object)
            RaiseEvent BeforeExport(Me, New BeforeExportEventArgs(options))
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraRichEdit.Export.Html
    Public Enum CssPropertiesExportType
        Style
        Link
        Inline
    End Enum
End Namespace

Namespace DevExpress.XtraRichEdit.Export
    Public Class HtmlDocumentExporterOptions
        Public Property Encoding As Text.Encoding = Text.Encoding.UTF8
        Public Property CssPropertiesExportType As Html.CssPropertiesExportType
    End Class
End Namespace

Namespace DevExpress.XtraRichEdit.API.Native

    Public Enum AutoFitBehaviorType
        AutoFitToContents
        AutoFitToWindow
        FixedColumnWidth
    End Enum

    Public Enum TableBorderLineStyle
        None
        [Single]
        [Double]
        Dotted
        Dashed
    End Enum

    Public Class DocumentPosition
        Friend ReadOnly Offset As Integer
        Friend ReadOnly Cell As TableCell
        Friend Sub New(offset As Integer, Optional cell As TableCell = Nothing)
            Me.Offset = offset : Me.Cell = cell
        End Sub
    End Class

    Public Class DocumentRange
        Friend Sub New(start As DocumentPosition, [end] As DocumentPosition)
            Me.Start = start : Me.End = [end]
        End Sub
        Public ReadOnly Property Start As DocumentPosition
        Public ReadOnly Property [End] As DocumentPosition
    End Class

    Public Class TableCellBorder
        Public Property LineStyle As TableBorderLineStyle = TableBorderLineStyle.Single
    End Class

    Public Class TableCellBorders
        Public ReadOnly Property Left As New TableCellBorder
        Public ReadOnly Property Top As New TableCellBorder
        Public ReadOnly Property Right As New TableCellBorder
        Public ReadOnly Property Bottom As New TableCellBorder
    End Class

    Public Class TableCell
        Friend ReadOnly Table As Table
        Friend Html As String = ""
        Friend Sub New(table As Table)
            Me.Table = table
        End Sub
        Public ReadOnly Property Borders As New TableCellBorders
        Public ReadOnly Property Range As DocumentRange
            Get
                Dim p As New DocumentPosition(Table.Run.Offset + Table.Run.Length, Me)
                Return New DocumentRange(p, p)
            End Get
        End Property
        Friend Function ToHtml() As String
            ' Every border that is not None is written as 1px solid black, so Double, Dotted and
            ' Dashed look alike here. DevExpress exports each line style as it is.
            Dim css = String.Join(";", {("left", Borders.Left), ("top", Borders.Top), ("right", Borders.Right), ("bottom", Borders.Bottom)}.
                Select(Function(b) "border-" & b.Item1 & ":" & If(b.Item2.LineStyle = TableBorderLineStyle.None, "none", "1px solid black")))
            Return "<td style=""" & css & """>" & Html & "</td>"
        End Function
    End Class

    Public Delegate Sub TableCellProcessorDelegate(cell As TableCell, rowIndex As Integer, cellIndex As Integer)

    Public Class Table
        Friend ReadOnly Run As HtmlRun
        Private ReadOnly _cells As TableCell(,)
        Friend Sub New(run As HtmlRun, rows As Integer, columns As Integer, fit As AutoFitBehaviorType)
            Me.Run = run
            ReDim _cells(rows - 1, columns - 1)
            For r = 0 To rows - 1
                For c = 0 To columns - 1
                    _cells(r, c) = New TableCell(Me)
                Next
            Next
            ' Only AutoFitToWindow changes the output, by adding width 100%. FixedColumnWidth
            ' produces the same markup as AutoFitToContents in this stub.
            run.Html = Function() "<table" & If(fit = AutoFitBehaviorType.AutoFitToWindow, " style=""width:100%""", "") & ">" &
                String.Concat(Enumerable.Range(0, rows).Select(Function(r) "<tr>" & String.Concat(Enumerable.Range(0, columns).Select(Function(c) _cells(r, c).ToHtml())) & "</tr>")) & "</table>"
        End Sub
        Default Public ReadOnly Property Item(row As Integer, column As Integer) As TableCell
            Get
                Return _cells(row, column)
            End Get
        End Property
        Public Sub ForEachCell(processor As TableCellProcessorDelegate)
            For r = 0 To _cells.GetLength(0) - 1
                For c = 0 To _cells.GetLength(1) - 1
                    processor(_cells(r, c), r, c)
                Next
            Next
        End Sub
    End Class

    Public Class TableCollection
        Inherits List(Of Table)
        Private ReadOnly _doc As SubDocument
        Friend Sub New(doc As SubDocument)
            _doc = doc
        End Sub
        Public Overloads Function Add(pos As DocumentPosition, rows As Integer, columns As Integer, Optional fit As AutoFitBehaviorType = AutoFitBehaviorType.AutoFitToContents) As Table
            Dim t As New Table(_doc.AddRun(pos.Offset), rows, columns, fit)
            MyBase.Add(t)
            Return t
        End Function
    End Class

    ''' <summary>A stretch of the shown text that stands for HTML (an inserted fragment or a table).</summary>
    Friend Class HtmlRun
        Public Offset As Integer
        Public Length As Integer
        Public Html As Func(Of String)
    End Class

    ''' <summary>The text is the RichTextBox's; stretches that code filled with HTML keep their HTML for export.</summary>
    Public Class SubDocument
        Private ReadOnly _box As RichEditControl
        Private ReadOnly _runs As New List(Of HtmlRun)

        Friend Sub New(box As RichEditControl)
            _box = box
            Tables = New TableCollection(Me)
        End Sub

        Public ReadOnly Property Tables As TableCollection
        Public ReadOnly Property Range As DocumentRange
            Get
                Return New DocumentRange(New DocumentPosition(0), New DocumentPosition(_box.TextLength))
            End Get
        End Property
        Public Property Text As String
            Get
                Return _box.Text
            End Get
            Set(value As String)
                _runs.Clear()
                Tables.Clear()
                _box.Text = value
            End Set
        End Property
        Public Property HtmlText As String
            Get
                Return GetHtmlText(Range, Nothing)
            End Get
            Set(value As String)
                Text = ""
                InsertHtmlText(Range.Start, value)
            End Set
        End Property

        ''' <summary>
        ''' This only suspends the box's WinForms layout, so document edits still show at once. In
        ''' DevExpress, edits made between BeginUpdate and EndUpdate are not shown until EndUpdate.
        ''' </summary>
        Public Sub BeginUpdate()
            _box.SuspendLayout()
        End Sub
        Public Sub EndUpdate()
            _box.ResumeLayout()
        End Sub

        Public Function AppendParagraph() As DocumentRange
            Dim p = _box.TextLength
            InsertText(p, vbLf)
            Return New DocumentRange(New DocumentPosition(p), New DocumentPosition(p + 1))
        End Function

        ''' <summary>Shows the HTML's text at the position and keeps the HTML for export; in a table cell it becomes the cell's content.</summary>
        Public Function InsertHtmlText(pos As DocumentPosition, html As String) As DocumentRange
            ' Tags are stripped and only the text is shown, with br, closing p and closing tr
            ' turned into line breaks. DevExpress parses the HTML into formatted document content
            ' instead.
            Dim shown = WebUtility.HtmlDecode(Regex.Replace(Regex.Replace(If(html, ""), "<br\s*/?>|</p>|</tr>", vbLf, RegexOptions.IgnoreCase), "<[^>]+>", ""))
            If pos.Cell IsNot Nothing Then
                pos.Cell.Html &= html
                Dim run = pos.Cell.Table.Run
                InsertText(run.Offset + run.Length, shown)
                run.Length += shown.Length
            Else
                Dim run = AddRun(pos.Offset)
                InsertText(pos.Offset, shown)
                run.Length = shown.Length
                run.Html = Function() html
            End If
            Return New DocumentRange(pos, New DocumentPosition(pos.Offset + shown.Length))
        End Function

        Friend Function AddRun(offset As Integer) As HtmlRun
            Dim r As New HtmlRun With {.Offset = offset, .Html = Function() ""}
            _runs.Add(r)
            Return r
        End Function

        Private Sub InsertText(offset As Integer, text As String)
            For Each r In _runs.Where(Function(x) x.Offset >= offset AndAlso Not (x.Offset = offset AndAlso x.Length = 0))
                r.Offset += text.Length
            Next
            _box.Select(Math.Min(offset, _box.TextLength), 0)
            _box.SelectedText = text
        End Sub

        ''' <summary>The range as HTML: plain text is escaped, HTML stretches are written as they were inserted.</summary>
        Public Function GetHtmlText(range As DocumentRange, uriProvider As Object) As String
            ' The uriProvider argument is ignored, and CssPropertiesExportType has no effect
            ' because cell styles are always inline. Only Encoding reaches the output, in the meta
            ' tag. DevExpress uses the provider for image and file URIs and honours the CSS export
            ' type.
            Dim options As New HtmlDocumentExporterOptions
            _box.RaiseBeforeExport(options)
            Dim text = _box.Text
            Dim sb As New Text.StringBuilder
            Dim p = range.Start.Offset
            Dim last = Math.Min(text.Length, range.End.Offset)
            For Each r In _runs.Where(Function(x) x.Offset >= p AndAlso x.Offset <= last).OrderBy(Function(x) x.Offset)
                sb.Append(Escape(text.Substring(p, r.Offset - p)))
                sb.Append(r.Html())
                p = Math.Min(last, r.Offset + r.Length)
            Next
            If p < last Then sb.Append(Escape(text.Substring(p, last - p)))
            Return "<html><head><meta http-equiv=""Content-Type"" content=""text/html; charset=" & options.Encoding.WebName & """></head><body>" & sb.ToString() & "</body></html>"
        End Function

        Private Shared Function Escape(s As String) As String
            Return WebUtility.HtmlEncode(s).Replace(vbCrLf, vbLf).Replace(vbLf, "<br>" & vbCrLf)
        End Function
    End Class

    Public Class Document
        Inherits SubDocument
        Friend Sub New(box As RichEditControl)
            MyBase.New(box)
        End Sub
    End Class
End Namespace

Namespace DevExpress.Sparkline
    Public Class SparklineViewBase
        Public Property Color As Color
    End Class

    Public Class WinLossSparklineView
        Inherits SparklineViewBase
    End Class
End Namespace
