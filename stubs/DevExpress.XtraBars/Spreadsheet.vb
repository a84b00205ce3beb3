' Stand-in for DevExpress.Spreadsheet and DevExpress.XtraSpreadsheet: workbooks, sheets, rows and cells hand on to ClosedXML; SpreadsheetControl shows the active sheet in a grid.

Namespace DevExpress.Spreadsheet

    Public Enum DocumentFormat
        Undefined
        OpenXml
        Xlsx
        Xlsm
    End Enum

    ''' <summary>A cell's value: text, number, date, boolean or empty.</summary>
    Public Class CellValue
        Private ReadOnly _v As XLCellValue
        Friend Sub New(v As XLCellValue)
            _v = v
        End Sub
        Friend ReadOnly Property Raw As XLCellValue
            Get
                Return _v
            End Get
        End Property
        Public ReadOnly Property IsText As Boolean
            Get
                Return _v.IsText
            End Get
        End Property
        Public ReadOnly Property IsNumeric As Boolean
            Get
                Return _v.IsNumber
            End Get
        End Property
        Public ReadOnly Property IsDateTime As Boolean
            Get
                Return _v.IsDateTime
            End Get
        End Property
        ''' <summary>The text of a text cell; Nothing for any other kind.</summary>
        Public ReadOnly Property TextValue As String
            Get
                Return If(_v.IsText, _v.GetText(), Nothing)
            End Get
        End Property
        ''' <summary>The number of a numeric (or date) cell; 0 for any other kind.</summary>
        Public ReadOnly Property NumericValue As Double
            Get
                If _v.IsNumber Then Return _v.GetNumber()
                If _v.IsDateTime Then Return _v.GetDateTime().ToOADate()
                If _v.IsTimeSpan Then Return _v.GetTimeSpan().TotalDays
                Return 0
            End Get
        End Property
        Public ReadOnly Property DateTimeValue As DateTime
            Get
                Return If(_v.IsDateTime, _v.GetDateTime(), If(_v.IsNumber, DateTime.FromOADate(_v.GetNumber()), DateTime.MinValue))
            End Get
        End Property
        Public Overrides Function ToString() As String
            Return _v.ToString()
        End Function
        Public Shared Widening Operator CType(v As String) As CellValue
            Return New CellValue(If(v Is Nothing, Blank.Value, CType(v, XLCellValue)))
        End Operator
        Public Shared Widening Operator CType(v As Double) As CellValue
            Return New CellValue(v)
        End Operator
        Public Shared Widening Operator CType(v As Decimal) As CellValue
            Return New CellValue(CDbl(v))
        End Operator
        Public Shared Widening Operator CType(v As Integer) As CellValue
            Return New CellValue(CDbl(v))
        End Operator
        Public Shared Widening Operator CType(v As DateTime) As CellValue
            Return New CellValue(v)
        End Operator
        Public Shared Widening Operator CType(v As Boolean) As CellValue
            Return New CellValue(v)
        End Operator
    End Class

    Public Class SpreadsheetFont
        Private ReadOnly _f As Func(Of IEnumerable(Of IXLStyle))
        Friend Sub New(styles As Func(Of IEnumerable(Of IXLStyle)))
            _f = styles
        End Sub
        Public Property Color As Color
            Get
                Dim s = _f().FirstOrDefault()
                Return If(s Is Nothing OrElse Not s.Font.FontColor.HasValue OrElse s.Font.FontColor.ColorType <> XLColorType.Color, Color.Empty, s.Font.FontColor.Color)
            End Get
            Set(value As Color)
                For Each s In _f()
                    s.Font.FontColor = XLColor.FromColor(value)
                Next
            End Set
        End Property
    End Class

    ''' <summary>Fill and font of a range, applied to every cell of it.</summary>
    Public MustInherit Class Formatting
        Friend MustOverride ReadOnly Property XlRange As IXLRangeBase
        Public ReadOnly Property Font As SpreadsheetFont
            Get
                Return New SpreadsheetFont(Function() {XlRange.Style})
            End Get
        End Property
        Public Property FillColor As Color
            Get
                Dim c = XlRange.Style.Fill.BackgroundColor
                Return If(c.HasValue AndAlso c.ColorType = XLColorType.Color, c.Color, Color.Empty)
            End Get
            Set(value As Color)
                XlRange.Style.Fill.BackgroundColor = XLColor.FromColor(value)
            End Set
        End Property
    End Class

    Public Class Range
        Inherits Formatting
        Private ReadOnly _r As IXLRangeBase
        Friend Sub New(r As IXLRangeBase)
            _r = r
        End Sub
        Friend Overrides ReadOnly Property XlRange As IXLRangeBase
            Get
                Return _r
            End Get
        End Property
        Public ReadOnly Property RowCount As Integer
            Get
                Return _r.RangeAddress.RowSpan
            End Get
        End Property
        Public ReadOnly Property ColumnCount As Integer
            Get
                Return _r.RangeAddress.ColumnSpan
            End Get
        End Property
        ''' <summary>Copies the values and formats of the source, from its top left cell to this range's.</summary>
        Public Sub CopyFrom(source As Range)
            If TypeOf source Is Row Then
                Dim first = _r.FirstCell()
                For Each c In source.XlRange.CellsUsed()
                    first.CellRight(c.Address.ColumnNumber - 1).CopyFrom(c.AsRange())
                Next
            Else
                _r.FirstCell().CopyFrom(source.XlRange)
            End If
        End Sub
    End Class

    Public Class Cell
        Inherits Range
        Private ReadOnly _c As IXLCell
        Friend Sub New(c As IXLCell)
            MyBase.New(c.AsRange())
            _c = c
        End Sub
        Public Property Value As CellValue
            Get
                Return New CellValue(_c.Value)
            End Get
            Set(v As CellValue)
                _c.Value = If(v Is Nothing, Blank.Value, v.Raw)
            End Set
        End Property
        Friend ReadOnly Property DisplayText As String
            Get
                Return _c.GetFormattedString()
            End Get
        End Property
    End Class

    Public Class Row
        Inherits Range
        Implements IEnumerable(Of Cell)
        Private ReadOnly _row As IXLRow
        Friend Sub New(r As IXLRow)
            MyBase.New(r.AsRange())
            _row = r
        End Sub
        Public ReadOnly Property Index As Integer
            Get
                Return _row.RowNumber() - 1
            End Get
        End Property
        ''' <summary>The cell in the given zero-based column.</summary>
        Default Public ReadOnly Property Item(column As Integer) As Cell
            Get
                Return New Cell(_row.Cell(column + 1))
            End Get
        End Property
        Public Overloads ReadOnly Property ColumnCount As Integer
            Get
                Return _row.Worksheet.ColumnCount()
            End Get
        End Property
        ''' <summary>The cells from column A to the row's last used one.</summary>
        Public Function GetEnumerator() As IEnumerator(Of Cell) Implements IEnumerable(Of Cell).GetEnumerator
            Dim last = If(_row.LastCellUsed()?.Address.ColumnNumber, 0)
            Return Enumerable.Range(0, last).Select(Function(c) Me(c)).GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class RowCollection
        Private ReadOnly _ws As IXLWorksheet
        Friend Sub New(ws As IXLWorksheet)
            _ws = ws
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As Row
            Get
                Return New Row(_ws.Row(index + 1))
            End Get
        End Property
    End Class

    Public Class ColumnCollection
        Private ReadOnly _ws As IXLWorksheet
        Friend Sub New(ws As IXLWorksheet)
            _ws = ws
        End Sub
        Public Sub AutoFit(first As Integer, last As Integer)
            Try
                _ws.Columns(first + 1, last + 1).AdjustToContents()
            Catch
                ' Measuring text needs fonts; without them the widths stay as they are.
            End Try
        End Sub
    End Class

    Public Class Worksheet
        Friend ReadOnly Xl As IXLWorksheet
        Friend Sub New(ws As IXLWorksheet)
            Xl = ws
        End Sub
        Public Property Name As String
            Get
                Return Xl.Name
            End Get
            Set(value As String)
                Xl.Name = value
            End Set
        End Property
        Public ReadOnly Property Rows As RowCollection
            Get
                Return New RowCollection(Xl)
            End Get
        End Property
        Public ReadOnly Property Columns As ColumnCollection
            Get
                Return New ColumnCollection(Xl)
            End Get
        End Property
        Default Public ReadOnly Property Item(row As Integer, column As Integer) As Cell
            Get
                Return New Cell(Xl.Cell(row + 1, column + 1))
            End Get
        End Property
        ''' <summary>From A1 to the last used row and column (A1 alone on an empty sheet).</summary>
        Public Function GetUsedRange() As Range
            Dim lastRow = If(Xl.LastRowUsed()?.RowNumber(), 1)
            Dim lastCol = If(Xl.LastColumnUsed()?.ColumnNumber(), 1)
            Return New Range(Xl.Range(1, 1, lastRow, lastCol))
        End Function
    End Class

    Public Class WorksheetCollection
        Implements IEnumerable(Of Worksheet)
        Private ReadOnly _wb As Workbook
        Friend Sub New(wb As Workbook)
            _wb = wb
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As Worksheet
            Get
                Return New Worksheet(_wb.Xl.Worksheet(index + 1))
            End Get
        End Property
        Default Public ReadOnly Property Item(name As String) As Worksheet
            Get
                Dim ws As IXLWorksheet = Nothing
                Return If(_wb.Xl.TryGetWorksheet(name, ws), New Worksheet(ws), Nothing)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return _wb.Xl.Worksheets.Count
            End Get
        End Property
        Public Function Add(name As String) As Worksheet
            Return New Worksheet(_wb.Xl.AddWorksheet(name))
        End Function
        Public Function GetEnumerator() As IEnumerator(Of Worksheet) Implements IEnumerable(Of Worksheet).GetEnumerator
            Return _wb.Xl.Worksheets.Select(Function(w) New Worksheet(w)).GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    ''' <summary>An .xlsx workbook held by ClosedXML; a new one has one empty sheet.</summary>
    Public Class Workbook
        Implements IDisposable
        Friend Xl As XLWorkbook

        Public Sub New()
            CreateNewDocument()
        End Sub

        Public ReadOnly Property Worksheets As WorksheetCollection
            Get
                Return New WorksheetCollection(Me)
            End Get
        End Property

        Public Sub CreateNewDocument()
            Xl?.Dispose()
            Xl = New XLWorkbook()
            Xl.AddWorksheet("Sheet1")
        End Sub

        ' Read and written as an OpenXml workbook whatever the file's extension (the price update keeps its unmatched rows under a random name).
        Public Function LoadDocument(fileName As String, Optional format As DocumentFormat = DocumentFormat.Undefined) As Boolean
            Using file = IO.File.OpenRead(fileName)
                Return Load(New XLWorkbook(file))
            End Using
        End Function

        Public Function LoadDocument(stream As IO.Stream, Optional format As DocumentFormat = DocumentFormat.Undefined) As Boolean
            Return Load(New XLWorkbook(stream))
        End Function

        Private Function Load(wb As XLWorkbook) As Boolean
            Xl?.Dispose()
            Xl = wb
            If Xl.Worksheets.Count = 0 Then Xl.AddWorksheet("Sheet1")
            Return True
        End Function

        Public Sub SaveDocument(fileName As String, Optional format As DocumentFormat = DocumentFormat.Undefined)
            Using file = IO.File.Create(fileName)
                Xl.SaveAs(file)
            End Using
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Xl?.Dispose()
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraSpreadsheet

    ''' <summary>Shows the active sheet's cells in a virtual-mode grid that reads and writes the workbook directly.</summary>
    Public Class SpreadsheetControl
        Inherits Panel
        Implements ISupportInitialize

        Private ReadOnly _grid As New DataGridView With {.Dock = DockStyle.Fill, .VirtualMode = True, .AllowUserToAddRows = False,
            .AllowUserToDeleteRows = False, .RowHeadersWidth = 60}

        Public Sub New()
            Controls.Add(_grid)
            AddHandler _grid.CellValueNeeded, Sub(s, e) e.Value = ActiveWorksheet(e.RowIndex, e.ColumnIndex).DisplayText
            AddHandler _grid.CellValuePushed, AddressOf OnCellValuePushed
            AddHandler _grid.CellFormatting, AddressOf OnCellFormatting
            ShowSheet()
        End Sub

        Public ReadOnly Property Document As New Workbook
        ''' <summary>
        ''' In this stub the active sheet is always the first worksheet, and there is no setter. In
        ''' DevExpress it is whichever sheet is currently active and can be changed.
        ''' </summary>
        Public ReadOnly Property ActiveWorksheet As Worksheet
            Get
                Return Document.Worksheets(0)
            End Get
        End Property
        Public Event DocumentLoaded As EventHandler

        Public Function LoadDocument(fileName As String, Optional format As DevExpress.Spreadsheet.DocumentFormat = DevExpress.Spreadsheet.DocumentFormat.Undefined) As Boolean
            Document.LoadDocument(fileName, format)
            ShowSheet()
            RaiseEvent DocumentLoaded(Me, EventArgs.Empty)
            Return True
        End Function

        Public Function LoadDocument(stream As IO.Stream, Optional format As DevExpress.Spreadsheet.DocumentFormat = DevExpress.Spreadsheet.DocumentFormat.Undefined) As Boolean
            Document.LoadDocument(stream, format)
            ShowSheet()
            RaiseEvent DocumentLoaded(Me, EventArgs.Empty)
            Return True
        End Function

        Public Sub CreateNewDocument()
            Document.CreateNewDocument()
            ShowSheet()
        End Sub

        Public Sub SaveDocument(fileName As String, Optional format As DevExpress.Spreadsheet.DocumentFormat = DevExpress.Spreadsheet.DocumentFormat.Undefined)
            Document.SaveDocument(fileName, format)
        End Sub

        ''' <summary>
        ''' The grid covers only the used range plus one spare column and row. For a used range of
        ''' A1:C5, ColumnCount is 3, so the loop adds columns A to D, and RowCount becomes 6.
        ''' DevExpress instead shows the whole sheet grid, whatever is used.
        ''' </summary>
        Private Sub ShowSheet()
            Dim used = ActiveWorksheet.GetUsedRange()
            _grid.Columns.Clear()
            For c = 0 To used.ColumnCount
                _grid.Columns.Add("c" & c, XLHelper.GetColumnLetterFromNumber(c + 1))
            Next
            _grid.RowCount = used.RowCount + 1
            For r = 0 To _grid.RowCount - 1
                _grid.Rows(r).HeaderCell.Value = CStr(r + 1)
            Next
        End Sub

        ''' <summary>
        ''' Input becomes a number if Double.TryParse accepts it under the current culture;
        ''' otherwise it is stored as text. Unlike the DevExpress control, a leading equals sign
        ''' enters no formula here, and dates or TRUE/FALSE also stay text.
        ''' </summary>
        Private Sub OnCellValuePushed(sender As Object, e As DataGridViewCellValueEventArgs)
            Dim text = Convert.ToString(e.Value)
            Dim d As Double
            ActiveWorksheet(e.RowIndex, e.ColumnIndex).Value = If(Double.TryParse(text, d), CType(d, CellValue), CType(text, CellValue))
        End Sub

        Private Sub OnCellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim c = ActiveWorksheet(e.RowIndex, e.ColumnIndex)
            If c.FillColor <> Color.Empty Then e.CellStyle.BackColor = c.FillColor
            If c.Font.Color <> Color.Empty Then e.CellStyle.ForeColor = c.Font.Color
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
