' Stand-in for the DevExpress grid: the grid control (a host of its views' DataGridViews), columns, summaries and levels.

Namespace DevExpress.XtraGrid
    Public Enum ColumnSortMode
        [Default]
        Value
        DisplayText
        Custom
    End Enum

    Public Enum FormatConditionEnum
        None
        Equal
        NotEqual
        Between
        NotBetween
        Less
        Greater
        GreaterOrEqual
        LessOrEqual
        Expression
    End Enum

    ''' <summary>Shows its main view's table, and below it the detail views of the focused master row.</summary>
    Public Class GridControl
        Inherits UserControl
        Implements ISupportInitialize

        Public Const InvalidRowHandle As Integer = -2147483648
        Private _dataSource As Object, _dataMember As String, _mainView As BaseView
        ''' <summary>
        ''' Detail views are shown as tabs docked below the main table, one tab per relation of the
        ''' focused master row, unlike DevExpress, which expands detail views inside the master row.
        ''' </summary>
        Friend ReadOnly DetailTabs As New TabControl() With {.Dock = DockStyle.Bottom, .Height = 180, .Visible = False}
        Public ReadOnly Property ViewCollection As New List(Of BaseView)
        Public ReadOnly Property RepositoryItems As New List(Of RepositoryItem)
        Public ReadOnly Property LevelTree As New GridLevelNode()
        ''' <summary>
        ''' A plain Control that is never added to the grid, so settings on it show nothing;
        ''' DevExpress shows a record navigator here when UseEmbeddedNavigator is set.
        ''' </summary>
        Public ReadOnly Property EmbeddedNavigator As New Control()
        Public Property ShowOnlyPredefinedDetails As Boolean
        Public Property MenuManager As Object

        Public Sub New()
            Controls.Add(DetailTabs)
        End Sub

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                _mainView?.SetSource(value, _dataMember)
            End Set
        End Property

        Public Property DataMember As String
            Get
                Return _dataMember
            End Get
            Set(value As String)
                _dataMember = value
                _mainView?.SetSource(_dataSource, value)
            End Set
        End Property

        Public Property MainView As BaseView
            Get
                Return _mainView
            End Get
            Set(value As BaseView)
                If _mainView IsNot Nothing Then Controls.Remove(_mainView.Table)
                _mainView = value
                If value Is Nothing Then Return
                If Not ViewCollection.Contains(value) Then ViewCollection.Add(value)
                value.GridControl = Me
                value.Table.Dock = DockStyle.Fill
                Controls.Add(value.Table)
                value.Table.BringToFront()
                AddHandler value.Table.PreviewKeyDown, Sub(sender, e) If _mainView Is value Then OnPreviewKeyDown(e)
                value.SetSource(_dataSource, _dataMember)
            End Set
        End Property

        Public ReadOnly Property IsPrintingAvailable As Boolean
            Get
                Return _mainView IsNot Nothing
            End Get
        End Property

        Public Sub ShowRibbonPrintPreview()
            _mainView?.ShowRibbonPrintPreview()
        End Sub

        ''' <summary>
        ''' Opens the same preview as ShowRibbonPrintPreview; in DevExpress this method shows the
        ''' standard toolbar preview rather than the ribbon one.
        ''' </summary>
        Public Sub ShowPrintPreview()
            _mainView?.ShowRibbonPrintPreview()
        End Sub

        Public Sub ExportToXlsx(fileName As String, Optional options As Object = Nothing)
            _mainView?.ExportToXlsx(fileName, options)
        End Sub

        Public Sub ForceInitialize()
            _mainView?.RefreshData()
        End Sub

        Public Sub RefreshDataSource()
            _mainView?.RefreshData()
        End Sub

        Public Sub BeginUpdate()
            _mainView?.BeginUpdate()
        End Sub

        Public Sub EndUpdate()
            _mainView?.EndUpdate()
        End Sub

        ''' <summary>Shows the detail lists of a master row, one tab a relation, each in its level's view.</summary>
        Friend Sub ShowDetails(details As List(Of KeyValuePair(Of String, IEnumerable)))
            If details.Count = 0 AndAlso DetailTabs.TabPages.Count = 0 Then Return
            For Each page As TabPage In DetailTabs.TabPages
                page.Controls.Clear()
            Next
            DetailTabs.TabPages.Clear()
            For Each d In details
                Dim node = LevelTree.Nodes.FirstOrDefault(Function(n) n.RelationName = d.Key)
                Dim view = TryCast(node?.LevelTemplate, ColumnView)
                If view Is Nothing Then Continue For
                view.GridControl = Me
                view.SetSource(d.Value, Nothing)
                Dim page As New TabPage(d.Key)
                view.Table.Dock = DockStyle.Fill
                page.Controls.Add(view.Table)
                DetailTabs.TabPages.Add(page)
            Next
            DetailTabs.Visible = DetailTabs.TabPages.Count > 0
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Filters and unbound expressions, evaluated by the criteria stand-in.</summary>
    Friend NotInheritable Class CriteriaEvaluator
        Private Shared ReadOnly Parsed As New Dictionary(Of String, CriteriaOperator)

        Friend Shared Function Fit(criteria As CriteriaOperator, row As Object) As Boolean
            Try
                Return CriteriaOperator.Fit(criteria, row)
            Catch ex As Exception
                Return True ' a criteria that can't be evaluated on this row filters nothing out
            End Try
        End Function

        Friend Shared Function Evaluate(expression As String, row As Object) As Object
            Dim c As CriteriaOperator = Nothing
            If Not Parsed.TryGetValue(expression, c) Then
                Try
                    c = CriteriaOperator.Parse(expression)
                Catch ex As CriteriaParseException
                End Try
                Parsed(expression) = c
            End If
            Try
                Return If(c Is Nothing, Nothing, c.Eval(row))
            Catch ex As Exception
                Return Nothing
            End Try
        End Function
    End Class

    ''' <summary>A level of master-detail: the view that shows the relation of that name.</summary>
    Public Class GridLevelNode
        Public Property RelationName As String
        Public Property LevelTemplate As BaseView
        Public ReadOnly Property Nodes As New List(Of GridLevelNode)
    End Class

    Public Class GridSummaryItem
        Public Sub New()
        End Sub
        Public Sub New(summaryType As SummaryItemType, fieldName As String, displayFormat As String)
            Me.SummaryType = summaryType : Me.FieldName = fieldName : Me.DisplayFormat = displayFormat
        End Sub
        Public Property SummaryType As SummaryItemType
        Public Property FieldName As String
        Public Property DisplayFormat As String
        Public Property Tag As Object
        Public Property ShowInGroupColumnFooter As GridColumn
        Public Property SummaryValue As Object

        ''' <summary>Computes the summary over the given values and returns its text.</summary>
        Friend Function Compute(values As IEnumerable(Of Object)) As String
            Dim nums = values.Where(Function(v) v IsNot Nothing AndAlso v IsNot DBNull.Value).ToList()
            Select Case SummaryType
                Case SummaryItemType.Count : SummaryValue = nums.Count
                Case SummaryItemType.Sum : SummaryValue = nums.Sum(Function(v) Convert.ToDecimal(v))
                Case SummaryItemType.Average : SummaryValue = If(nums.Count = 0, 0D, nums.Average(Function(v) Convert.ToDecimal(v)))
                Case SummaryItemType.Min : SummaryValue = nums.Min()
                Case SummaryItemType.Max : SummaryValue = nums.Max()
                ' Custom and None give an empty text and leave SummaryValue as it was; DevExpress
                ' computes Custom summaries through the view's CustomSummaryCalculate event, which
                ' this stub never raises.
                Case Else : Return ""
            End Select
            Return If(String.IsNullOrEmpty(DisplayFormat), Convert.ToString(SummaryValue), String.Format(If(DisplayFormat.Contains("{"), DisplayFormat, "{0:" & DisplayFormat & "}"), SummaryValue))
        End Function
    End Class

    Public Class GridColumnSummaryItem
        Inherits GridSummaryItem
        Public Sub New()
        End Sub
        Public Sub New(summaryType As SummaryItemType, fieldName As String, displayFormat As String)
            MyBase.New(summaryType, fieldName, displayFormat)
        End Sub
    End Class

    Public Class GridGroupSummaryItem
        Inherits GridSummaryItem
        Public Sub New()
        End Sub
        Public Sub New(summaryType As SummaryItemType, fieldName As String, showInColumn As GridColumn, displayFormat As String)
            MyBase.New(summaryType, fieldName, displayFormat)
            ShowInGroupColumnFooter = showInColumn
        End Sub
    End Class

    Public Class StyleFormatCondition
        Public Property Appearance As New AppearanceObject()
        Public Property ApplyToRow As Boolean
        Public Property Condition As FormatConditionEnum
        Public Property Expression As String
        Public Property Column As GridColumn
        Public Property Value1 As Object
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Columns
    Public Class OptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property [ReadOnly] As Boolean
        Public Property AllowSort As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowFocus As Boolean = True
        Public Property ShowInCustomizationForm As Boolean = True
        Public Property ShowInExpressionEditor As Boolean = True
        Public Property AllowIncrementalSearch As Boolean = True
        Public Property Printable As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowGroup As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowFilter As Boolean = True
        Public Property AllowAutoFilter As Boolean = True
        Public Property Visible As DefaultBoolean = DefaultBoolean.Default
    End Class

    ''' <summary>A column of a view, showing the field of that name (or unbound data).</summary>
    Public Class GridColumn
        Inherits Component
        Private _visibleIndex As Integer = -1, _caption As String, _width As Integer = 75, _sortOrder As ColumnSortOrder, _edit As RepositoryItem
        Public Property Name As String
        Public Property FieldName As String = ""
        Public Property FieldNameSortGroup As String
        Public Property UnboundExpression As String
        Public Property UnboundType As UnboundColumnType
        Public Property SortMode As ColumnSortMode
        Public Property GroupIndex As Integer = -1
        Public Property ToolTip As String
        Public Property Tag As Object
        Public ReadOnly Property DisplayFormat As New FormatInfo()
        Public ReadOnly Property OptionsColumn As New OptionsColumn()
        Public ReadOnly Property OptionsFilter As New OptionsColumn()
        Public ReadOnly Property OptionsEditForm As New OptionsColumn()
        Public ReadOnly Property AppearanceCell As New AppearanceObject()
        Public ReadOnly Property AppearanceHeader As New AppearanceObject()
        Public ReadOnly Property Summary As New List(Of GridSummaryItem)
        Public Property View As ColumnView

        Public Property Caption As String
            Get
                Return If(String.IsNullOrEmpty(_caption), FieldName, _caption)
            End Get
            Set(value As String)
                _caption = value : View?.LayoutChanged()
            End Set
        End Property

        Public Function GetTextCaption() As String
            Return Caption
        End Function

        Public Property ColumnEdit As RepositoryItem
            Get
                Return _edit
            End Get
            Set(value As RepositoryItem)
                _edit = value : View?.LayoutChanged()
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return _width
            End Get
            Set(value As Integer)
                _width = value : View?.LayoutChanged()
            End Set
        End Property

        Public Property VisibleIndex As Integer
            Get
                Return _visibleIndex
            End Get
            Set(value As Integer)
                _visibleIndex = value : View?.LayoutChanged()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visibleIndex >= 0
            End Get
            Set(value As Boolean)
                If value = Visible Then Return
                VisibleIndex = If(Not value, -1, If(View Is Nothing, 0, View.Columns.Where(Function(c) c.Visible).Count()))
            End Set
        End Property

        Public Property SortOrder As ColumnSortOrder
            Get
                Return _sortOrder
            End Get
            Set(value As ColumnSortOrder)
                _sortOrder = value : View?.SortChanged(Me)
            End Set
        End Property

        ''' <summary>
        ''' Does nothing here; DevExpress resizes the column to fit its header and cell texts.
        ''' </summary>
        Public Sub BestFit()
        End Sub
    End Class

    Public Class GridColumnCollection
        Inherits Collection(Of GridColumn)
        Private ReadOnly _view As ColumnView
        Friend Sub New(view As ColumnView)
            _view = view
        End Sub

        ''' <summary>The column of the field; for a field that no column shows (a hidden-string placeholder, or a name the data lacks), a column of no view.</summary>
        Default Public Overloads ReadOnly Property Item(fieldName As String) As GridColumn
            Get
                ' An unknown field gives a new GridColumn that belongs to no view and is not
                ' added, so setting its properties changes nothing shown, whereas DevExpress
                ' returns null for a field with no column; field names here match ignoring case.
                Return If(ColumnByFieldName(fieldName), New GridColumn() With {.FieldName = fieldName})
            End Get
        End Property

        Friend Function ColumnByFieldName(fieldName As String) As GridColumn
            Return Me.FirstOrDefault(Function(c) String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase))
        End Function

        Friend Function ColumnByName(name As String) As GridColumn
            Return Me.FirstOrDefault(Function(c) c.Name = name)
        End Function

        Public Sub AddRange(columns As IEnumerable(Of GridColumn))
            For Each c In columns
                Add(c)
            Next
        End Sub

        Public Function AddField(fieldName As String) As GridColumn
            Dim c As New GridColumn() With {.FieldName = fieldName}
            Add(c)
            Return c
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As GridColumn)
            item.View = _view
            MyBase.InsertItem(index, item)
            _view.LayoutChanged()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Item(index).View = Nothing
            MyBase.RemoveItem(index)
            _view.LayoutChanged()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            _view.LayoutChanged()
        End Sub
    End Class

    Public Class GridColumnSortInfo
        Public Sub New(column As GridColumn, sortOrder As ColumnSortOrder)
            Me.Column = column : Me.SortOrder = sortOrder
        End Sub
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property SortOrder As ColumnSortOrder
    End Class
End Namespace
