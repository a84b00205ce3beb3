' Stand-in for the DevExpress tree list (a TreeView of the rows linked by key/parent fields) and pivot grid
' (row, column and data fields summed from the data source, shown in a DataGridView).

Namespace DevExpress.XtraTreeList.Columns
    Public Class TreeListColumn
        Public Property FieldName As String
        Public Property Name As String
        Public Property Caption As String
        Public Property Width As Integer
        Public Property Visible As Boolean
        Public Property VisibleIndex As Integer = -1
        Public Property AllowIncrementalSearch As Boolean
        Public ReadOnly Property OptionsColumn As New XtraGrid.Columns.OptionsColumn()
    End Class
End Namespace

Namespace DevExpress.XtraTreeList.Nodes
    ''' <summary>A node showing one row; indexed by field name or column.</summary>
    Public Class TreeListNode
        Inherits TreeNode
        Friend ReadOnly Row As Object
        Friend Sub New(row As Object, text As String)
            MyBase.New(text)
            Me.Row = row
        End Sub
        Default Public ReadOnly Property Item(field As Object) As Object
            Get
                Return ColumnView.GetFieldValue(Row, If(TypeOf field Is TreeListColumn, DirectCast(field, TreeListColumn).FieldName, CStr(field)))
            End Get
        End Property
    End Class
End Namespace

Namespace DevExpress.XtraTreeList
    ''' <summary>
    ''' Rows are shown as a WinForms TreeView whose node text is the visible columns' values joined
    ''' by "  |  ", not as cells under column headers as in the DevExpress tree list.
    ''' </summary>
    Public Class TreeList
        Inherits TreeView
        Implements ISupportInitialize
        Private _dataSource As Object, _keyField As String, _parentField As String
        Public ReadOnly Property Columns As New List(Of TreeListColumn)
        Public ReadOnly Property OptionsBehavior As New ViewOptions()

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value : Build()
            End Set
        End Property

        Public Property KeyFieldName As String
            Get
                Return _keyField
            End Get
            Set(value As String)
                _keyField = value : Build()
            End Set
        End Property

        Public Property ParentFieldName As String
            Get
                Return _parentField
            End Get
            Set(value As String)
                _parentField = value : Build()
            End Set
        End Property

        Public Property FocusedNode As TreeListNode
            Get
                Return TryCast(SelectedNode, TreeListNode)
            End Get
            Set(value As TreeListNode)
                SelectedNode = value
            End Set
        End Property

        ''' <summary>Makes a node of each row, under the node whose key is the row's parent value.</summary>
        Private Sub Build()
            Nodes.Clear()
            Dim rows = TryCast(ListBindingHelper.GetList(_dataSource), IEnumerable)
            If rows Is Nothing OrElse String.IsNullOrEmpty(_keyField) Then Return
            Dim cols = Columns.Where(Function(c) c.Visible).OrderBy(Function(c) c.VisibleIndex).ToList()
            Dim byKey As New Dictionary(Of Object, TreeListNode)
            Dim all As New List(Of TreeListNode)
            For Each row In rows
                Dim text = String.Join("  |  ", cols.Select(Function(c) Convert.ToString(ColumnView.GetFieldValue(row, c.FieldName))))
                Dim node As New TreeListNode(row, text)
                Dim key = ColumnView.GetFieldValue(row, _keyField)
                If key IsNot Nothing AndAlso Not byKey.ContainsKey(key) Then byKey(key) = node
                all.Add(node)
            Next
            For Each node In all
                Dim parentKey = If(String.IsNullOrEmpty(_parentField), Nothing, ColumnView.GetFieldValue(node.Row, _parentField))
                Dim parent As TreeListNode = Nothing
                If parentKey IsNot Nothing AndAlso byKey.TryGetValue(parentKey, parent) AndAlso parent IsNot node Then parent.Nodes.Add(node) Else Nodes.Add(node)
            Next
        End Sub

        ''' <summary>
        ''' Empty here, so each DataSource, KeyFieldName and ParentFieldName setter rebuilds the
        ''' nodes at once, whereas the DevExpress control defers loading its data until EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Build()
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraPivotGrid
    Public Enum PivotArea
        RowArea
        ColumnArea
        FilterArea
        DataArea
    End Enum

    Public Enum PivotFilterType
        Excluded
        Included
    End Enum

    Public Enum PivotSortMode
        [Default]
        Value
        DisplayText
        Custom
    End Enum

    Public Class PivotFieldOptions
        Public Property ShowTotals As Boolean = True
        Public Property [ReadOnly] As Boolean
        Public Property ShowInCustomizationForm As Boolean = True
        Public Property ShowFilterHeaders As Boolean = True
        Public Property ShowColumnHeaders As Boolean = True
        Public Property ShowDataHeaders As Boolean = True
    End Class

    Public Class PivotGridFieldFilterValues
        Inherits List(Of Object)
        Public Property FilterType As PivotFilterType = PivotFilterType.Excluded

        Friend Function Fits(value As Object) As Boolean
            Dim found = Me.Any(Function(v) Equals(v, value) OrElse Convert.ToString(v) = Convert.ToString(value))
            Return If(FilterType = PivotFilterType.Excluded, Not found, Count = 0 OrElse found)
        End Function
    End Class

    Public Class PivotGridField
        Inherits Component
        Public Property Area As PivotArea
        Public Property AreaIndex As Integer
        Public Property Name As String
        Public Property FieldName As String
        Public Property Caption As String
        Public Property Visible As Boolean = True
        Public Property Width As Integer
        Public Property SortMode As PivotSortMode
        Public Property UnboundExpression As String
        Public Property UnboundFieldName As String
        Public Property UnboundType As UnboundColumnType
        Public Property GrandTotalText As String
        Public Property EmptyCellText As String = ""
        Public ReadOnly Property CellFormat As New FormatInfo()
        Public ReadOnly Property ValueFormat As New FormatInfo()
        Public ReadOnly Property Options As New PivotFieldOptions()
        Public ReadOnly Property FilterValues As New PivotGridFieldFilterValues()
    End Class

    Public Class PivotFieldDisplayTextEventArgs
        Inherits EventArgs
        Public Sub New(field As PivotGridField, value As Object, displayText As String)
            Me.Field = field : Me.Value = value : Me.DisplayText = displayText
        End Sub
        Public ReadOnly Property Field As PivotGridField
        Public ReadOnly Property Value As Object
        Public Property DisplayText As String
    End Class

    Public Class PivotGridCustomFieldSortEventArgs
        Inherits EventArgs
        Private ReadOnly _rows As IList
        Friend Sub New(field As PivotGridField, rows As IList, index1 As Integer, index2 As Integer)
            Me.Field = field : _rows = rows : ListSourceRowIndex1 = index1 : ListSourceRowIndex2 = index2
        End Sub
        Public ReadOnly Property Field As PivotGridField
        Public ReadOnly Property ListSourceRowIndex1 As Integer
        Public ReadOnly Property ListSourceRowIndex2 As Integer
        Public Property Result As Integer
        Public Property Handled As Boolean
        Public Function GetListSourceColumnValue(rowIndex As Integer, fieldName As String) As Object
            Return ColumnView.GetFieldValue(_rows(rowIndex), fieldName)
        End Function
    End Class

    ''' <summary>Sums the data fields of the rows by the values of the row and column fields, in a table.</summary>
    Public Class PivotGridControl
        Inherits UserControl
        Implements ISupportInitialize
        Private ReadOnly _table As New DataGridView() With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .RowHeadersVisible = False}
        Private _dataSource As Object, _lock As Integer
        Public ReadOnly Property Fields As New List(Of PivotGridField)
        Public ReadOnly Property OptionsView As New PivotFieldOptions()
        Public Event CustomFieldSort As EventHandler(Of PivotGridCustomFieldSortEventArgs)
        Public Event FieldValueDisplayText As EventHandler(Of PivotFieldDisplayTextEventArgs)

        Public Sub New()
            Controls.Add(_table)
        End Sub

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value : RefreshData()
            End Set
        End Property

        ''' <summary>
        ''' A fixed True in this stub, whereas the DevExpress pivot grid reports whether its
        ''' printing library can be loaded.
        ''' </summary>
        Public ReadOnly Property IsPrintingAvailable As Boolean
            Get
                Return True
            End Get
        End Property

        Public Sub BeginUpdate()
            _lock += 1
        End Sub

        Public Sub EndUpdate()
            _lock -= 1
            RefreshData()
        End Sub

        Private Function Value(row As Object, f As PivotGridField) As Object
            If Not String.IsNullOrEmpty(f.UnboundExpression) Then Return XtraGrid.CriteriaEvaluator.Evaluate(f.UnboundExpression, row)
            Return ColumnView.GetFieldValue(row, f.FieldName)
        End Function

        Private Function FieldText(f As PivotGridField, v As Object) As String
            Dim e As New PivotFieldDisplayTextEventArgs(f, v, f.ValueFormat.GetDisplayText(v))
            RaiseEvent FieldValueDisplayText(Me, e)
            Return e.DisplayText
        End Function

        ''' <summary>Orders the groups of rows by their fields' values (or the code's custom sort).</summary>
        Private Function Ordered(groups As IEnumerable(Of IGrouping(Of String, Integer)), fields As List(Of PivotGridField), rows As IList) As List(Of IGrouping(Of String, Integer))
            Dim list = groups.ToList()
            list.Sort(Function(a, b)
                          For Each f In fields
                              Dim r As Integer
                              Dim e As New PivotGridCustomFieldSortEventArgs(f, rows, a.First(), b.First())
                              If f.SortMode = PivotSortMode.Custom Then RaiseEvent CustomFieldSort(Me, e)
                              If e.Handled Then
                                  r = e.Result
                              Else
                                  Dim va = Value(rows(a.First()), f), vb = Value(rows(b.First()), f)
                                  r = If(f.SortMode = PivotSortMode.DisplayText, String.Compare(FieldText(f, va), FieldText(f, vb)), Comparer.Default.Compare(If(TypeOf va Is IComparable, va, Convert.ToString(va)), If(TypeOf vb Is IComparable, vb, Convert.ToString(vb))))
                              End If
                              If r <> 0 Then Return r
                          Next
                          Return 0
                      End Function)
            Return list
        End Function

        Public Sub RefreshData()
            If _lock > 0 Then Return
            _table.Columns.Clear()
            Dim rows = TryCast(ListBindingHelper.GetList(_dataSource), IEnumerable)?.Cast(Of Object)().ToList()
            If rows Is Nothing Then Return
            Dim visible = Fields.Where(Function(f) f.Visible).OrderBy(Function(f) f.AreaIndex).ToList()
            Dim rowFields = visible.Where(Function(f) f.Area = PivotArea.RowArea).ToList()
            Dim colFields = visible.Where(Function(f) f.Area = PivotArea.ColumnArea).ToList()
            Dim dataFields = visible.Where(Function(f) f.Area = PivotArea.DataArea).ToList()
            Dim used = Enumerable.Range(0, rows.Count).Where(Function(i) Fields.All(Function(f) f.FilterValues.Fits(Value(rows(i), f)))).ToList()
            Dim keyOf = Function(i As Integer, fs As List(Of PivotGridField)) String.Join(" | ", fs.Select(Function(f) FieldText(f, Value(rows(i), f))))
            Dim rowGroups = Ordered(used.GroupBy(Function(i) keyOf(i, rowFields)), rowFields, rows)
            Dim colGroups = If(colFields.Count = 0, New List(Of IGrouping(Of String, Integer)), Ordered(used.GroupBy(Function(i) keyOf(i, colFields)), colFields, rows))
            ' Every data field is summed, and a non-numeric value counts as 0; there is no summary
            ' type to choose a count, average, maximum and so on, as a DevExpress pivot field
            ' offers.
            Dim sum = Function(indexes As IEnumerable(Of Integer), f As PivotGridField) indexes.Sum(Function(i)
                                                                                                       Dim v = Value(rows(i), f)
                                                                                                       Return If(TypeOf v Is IConvertible AndAlso Not TypeOf v Is String, Convert.ToDecimal(v), 0D)
                                                                                                   End Function)
            ' Every row field shares one header and one key cell, joined by " | ", instead of each
            ' field having its own header level as in the DevExpress pivot grid.
            _table.Columns.Add("row", String.Join(" | ", rowFields.Select(Function(f) f.Caption)))
            For Each cg In colGroups
                For Each df In dataFields
                    _table.Columns.Add("", If(dataFields.Count > 1, cg.Key & " - " & df.Caption, cg.Key))
                Next
            Next
            For Each df In dataFields
                _table.Columns.Add("", df.Caption)
            Next
            ' A grand total row and one total column per data field are always added, with no
            ' option read to hide them, unlike the DevExpress pivot grid.
            For Each rg In rowGroups.Concat({Nothing})
                Dim cells As New List(Of Object) From {If(rg Is Nothing, rowFields.Select(Function(f) f.GrandTotalText).FirstOrDefault(), rg.Key)}
                Dim inRow = If(rg Is Nothing, used, rg.ToList())
                For Each cg In colGroups
                    Dim both = inRow.Intersect(cg).ToList()
                    cells.AddRange(dataFields.Select(Function(df) CObj(If(both.Count = 0, df.EmptyCellText, df.CellFormat.GetDisplayText(sum(both, df))))))
                Next
                cells.AddRange(dataFields.Select(Function(df) CObj(df.CellFormat.GetDisplayText(sum(inRow, df)))))
                _table.Rows.Add(cells.ToArray())
            Next
        End Sub

        Public Sub ShowRibbonPrintPreview()
            Dim table As New List(Of Object()) From {_table.Columns.Cast(Of DataGridViewColumn)().Select(Function(c) CObj(c.HeaderText)).ToArray()}
            table.AddRange(_table.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells.Cast(Of DataGridViewCell)().Select(Function(c) c.Value).ToArray()))
            TablePrinter.Preview(Name, table)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            BeginUpdate()
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            EndUpdate()
        End Sub
    End Class
End Namespace
