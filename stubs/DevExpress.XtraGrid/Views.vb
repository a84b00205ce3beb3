' Stand-in for the DevExpress grid views: a view shows its rows in a DataGridView (virtual mode) and does the
' filtering, sorting, focus, selection, editing with the repository items' editors, and the events.

Namespace DevExpress.XtraGrid.Views.Base
    Public Enum ScrollVisibility
        Never
        Always
        Auto
    End Enum

    ''' <summary>Option flags of the views (look options have no effect).</summary>
    Public Class ViewOptions
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowFooter As Boolean
        Public Property ShowColumnHeaders As Boolean = True
        Public Property ShowAutoFilterRow As Boolean
        Public Property ShowDetailButtons As Boolean = True
        Public Property ShowChildrenInGroupPanel As Boolean
        Public Property ShowBands As Boolean = True
        Public Property RowAutoHeight As Boolean
        Public Property ColumnAutoWidth As Boolean = True
        Public Property HeaderFilterButtonShowMode As FilterButtonShowMode
        Private _readOnly As Boolean, _editable As Boolean = True
        ''' <summary>Raised when ReadOnly or Editable change, so a view shown already takes them at once.</summary>
        Friend Event EditingChanged As EventHandler
        Public Property [ReadOnly] As Boolean
            Get
                Return _readOnly
            End Get
            Set(value As Boolean)
                _readOnly = value
                RaiseEvent EditingChanged(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property Editable As Boolean
            Get
                Return _editable
            End Get
            Set(value As Boolean)
                _editable = value
                RaiseEvent EditingChanged(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property AllowDeleteRows As DefaultBoolean
        Public Property AllowAddRows As DefaultBoolean
        Public Property EnableMasterViewMode As Boolean = True
        Public Property ShowDetailTabs As Boolean = True
        Public Property AllowExpandEmptyDetails As Boolean
        Public Property SmartDetailExpandButtonMode As DetailExpandButtonMode
        Public Property AllowOnlyOneMasterRowExpanded As Boolean
        Public Property EnableDetailToolTip As Boolean
        Public Property SmartDetailExpand As Boolean = True
        Public Property AllowSort As Boolean = True
        Public Property AllowColumnMoving As Boolean = True
        Public Property AllowFilter As Boolean = True
        Public Property AllowGroup As Boolean = True
        Public Property AllowQuickHideColumns As Boolean = True
        Public Property AllowFilterEditor As Boolean = True
        Public Property AllowAutoFilter As Boolean = True
        Public Property AlwaysVisible As Boolean
        Public Property FindFilterColumns As String = "*"
        Public Property StoreDataSettings As Boolean = True
        Public Property PrintSelectedRowsOnly As Boolean
        Public Property AutoFocusNewRow As Boolean
        Public Property Visible As DefaultBoolean
    End Class

    Public Class ColumnViewOptionsSelection
        Inherits ViewOptions
        Public Property MultiSelect As Boolean
        Public Property MultiSelectMode As GridMultiSelectMode
        Public Property EnableAppearanceFocusedCell As Boolean = True
        Public Property ShowCheckBoxSelectorInPrintExport As DefaultBoolean
        Public Property CheckBoxSelectorColumnWidth As Integer
        Public Property ResetSelectionClickOutsideCheckboxSelector As Boolean = True
    End Class

    Public Class ViewAppearances
        Public ReadOnly Property HeaderPanel As New AppearanceObject()
        Public ReadOnly Property Row As New AppearanceObject()
        Public ReadOnly Property ViewCaption As New AppearanceObject()
        Public ReadOnly Property Empty As New AppearanceObject()
        Public ReadOnly Property Card As New AppearanceObject()
        Public ReadOnly Property FieldValue As New AppearanceObject()
    End Class

    Public Class FocusedRowChangedEventArgs
        Inherits EventArgs
        Public Sub New(prevFocusedRowHandle As Integer, focusedRowHandle As Integer)
            Me.PrevFocusedRowHandle = prevFocusedRowHandle : Me.FocusedRowHandle = focusedRowHandle
        End Sub
        Public ReadOnly Property PrevFocusedRowHandle As Integer
        Public ReadOnly Property FocusedRowHandle As Integer
    End Class

    Public Class CellValueChangedEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer, column As GridColumn, value As Object)
            Me.RowHandle = rowHandle : Me.Column = column : Me.Value = value
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Value As Object
    End Class

    Public Class RowObjectEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer, row As Object)
            Me.RowHandle = rowHandle : Me.Row = row
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Row As Object
    End Class

    Public Class CustomColumnDataEventArgs
        Inherits EventArgs
        Public Sub New(column As GridColumn, row As Object, value As Object, isGetData As Boolean)
            Me.Column = column : Me.Row = row : Me.Value = value : Me.IsGetData = isGetData
        End Sub
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Row As Object
        Public Property Value As Object
        Public ReadOnly Property IsGetData As Boolean
        Public ReadOnly Property IsSetData As Boolean
            Get
                Return Not IsGetData
            End Get
        End Property
    End Class

    Public Class RowCellCustomDrawEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer, column As GridColumn, cell As GridCellInfo, bounds As Rectangle, graphics As Graphics, displayText As String)
            Me.RowHandle = rowHandle : Me.Column = column : Me.Cell = cell : Me.Bounds = bounds : Me.Graphics = graphics : Me.DisplayText = displayText
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Cell As Object
        Public ReadOnly Property Bounds As Rectangle
        Public ReadOnly Property Graphics As Graphics
        Public Property DisplayText As String
        Public Property Handled As Boolean
        Public ReadOnly Property Appearance As New AppearanceObject()
    End Class

    ''' <summary>Base of the views: the table that shows them.</summary>
    Public MustInherit Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Friend ReadOnly Table As New DataGridView()
        Public Property Name As String
        Public Property GridControl As GridControl
        Public Property Tag As Object
        Public Property ViewCaption As String
        Public ReadOnly Property Appearance As New ViewAppearances()

        Friend MustOverride Sub SetSource(dataSource As Object, dataMember As String)
        Public MustOverride Sub RefreshData()
        Public MustOverride Sub BeginUpdate()
        Public MustOverride Sub EndUpdate()
        Public MustOverride Sub ShowRibbonPrintPreview()
        Public MustOverride Sub ExportToXlsx(fileName As String, Optional options As Object = Nothing)

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            BeginUpdate()
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            EndUpdate()
        End Sub

        Public Sub BeginDataUpdate()
            BeginUpdate()
        End Sub

        Public Sub EndDataUpdate()
            EndUpdate()
        End Sub
    End Class

    ''' <summary>A view of rows and columns: all the data work of the grid's views.</summary>
    Public Class ColumnView
        Inherits BaseView

        Private Const NoRow As Integer = -2147483648
        Private _list As IList
        Private _rows As New List(Of Object)
        Private ReadOnly _sortColumns As New List(Of GridColumn)
        Private _filter As CriteriaOperator
        Private _findText As String = ""
        Private _lock As Integer, _refreshing As Boolean, _autoColumns As Boolean
        Private _focused As Integer = NoRow
        Private _dirtyRow As Integer = NoRow
        Private _editor As BaseEdit, _editRow As Integer, _editColumn As GridColumn
        Private ReadOnly _viewInfos As New Dictionary(Of RepositoryItem, Object)
        Private ReadOnly _footer As New Label() With {.Dock = DockStyle.Bottom, .Height = 20, .Visible = False}

        Public ReadOnly Property OptionsView As New ViewOptions()
        Public ReadOnly Property OptionsBehavior As New ViewOptions()
        Public ReadOnly Property OptionsSelection As New ColumnViewOptionsSelection()
        Public ReadOnly Property OptionsDetail As New ViewOptions()
        Public ReadOnly Property OptionsCustomization As New ViewOptions()
        Public ReadOnly Property OptionsFilter As New ViewOptions()
        Public ReadOnly Property OptionsFind As New ViewOptions()
        Public ReadOnly Property OptionsLayout As New ViewOptions()
        Public ReadOnly Property OptionsPrint As New ViewOptions()
        Public ReadOnly Property OptionsNavigation As New ViewOptions()
        Public ReadOnly Property OptionsEditForm As New ViewOptions()
        Public ReadOnly Property Columns As GridColumnCollection
        Public ReadOnly Property DataController As New ViewDataController(Me)
        Public ReadOnly Property SortInfo As New GridColumnSortInfoCollection(Me)
        Public ReadOnly Property GroupSummary As New List(Of GridSummaryItem)
        Public ReadOnly Property FormatConditions As New List(Of StyleFormatCondition)
        Public Property FocusRectStyle As DrawFocusRectStyle
        Public Property RowHeight As Integer
        Public Property ChildGridLevelName As String
        Public Property DefaultRelationIndex As Integer
        Public Property CustomizationFormBounds As Rectangle
        Public Property FocusedCardTopFieldIndex As Integer
        Public Property VertScrollVisibility As ScrollVisibility

        Public Event FocusedRowChanged As EventHandler(Of FocusedRowChangedEventArgs)
        Public Event CellValueChanged As EventHandler(Of CellValueChangedEventArgs)
        Public Event CustomUnboundColumnData As EventHandler(Of CustomColumnDataEventArgs)
        Public Event RowUpdated As EventHandler(Of RowObjectEventArgs)
        Public Event ShowingEditor As CancelEventHandler
        Public Event ShownEditor As EventHandler
        Public Event HiddenEditor As EventHandler
        Public Event ValidatingEditor As BaseContainerValidateEditorEventHandler
        Public Event InvalidValueException As InvalidValueExceptionEventHandler
        Public Event CustomRowCellEdit As EventHandler(Of CustomRowCellEditEventArgs)
        Public Event RowCellStyle As EventHandler(Of RowCellStyleEventArgs)
        Public Event RowStyle As EventHandler(Of RowStyleEventArgs)
        Public Event CustomDrawCell As EventHandler(Of RowCellCustomDrawEventArgs)
        Public Event ColumnFilterChanged As EventHandler
        Public Event HideCustomizationForm As EventHandler
        Public Event MasterRowEmpty As EventHandler(Of MasterRowEmptyEventArgs)
        Public Event MasterRowExpanded As EventHandler(Of CustomMasterRowEventArgs)
        Public Event MasterRowGetChildList As EventHandler(Of MasterRowGetChildListEventArgs)
        Public Event MasterRowGetRelationCount As EventHandler(Of MasterRowGetRelationCountEventArgs)
        Public Event MasterRowGetRelationName As EventHandler(Of MasterRowGetRelationNameEventArgs)
        Public Event MasterRowGetRelationDisplayCaption As EventHandler(Of MasterRowGetRelationNameEventArgs)
        Public Event KeyDown As KeyEventHandler
        Public Event KeyUp As KeyEventHandler
        Public Event KeyPress As KeyPressEventHandler
        Public Event MouseDown As MouseEventHandler
        Public Event Click As EventHandler
        Public Event DoubleClick As EventHandler

        Public Sub New()
            Columns = New GridColumnCollection(Me)
            AddHandler OptionsBehavior.EditingChanged, Sub(s, e) LayoutChanged()
            With Table
                .VirtualMode = True
                .AutoGenerateColumns = False
                .AllowUserToAddRows = False
                .AllowUserToDeleteRows = False
                .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                .MultiSelect = False
                .RowHeadersWidth = 24
                .BackgroundColor = SystemColors.Window
                .Controls.Add(_footer)
                AddHandler .CellValueNeeded, Sub(s, e) e.Value = GetRowCellValue(e.RowIndex, ColumnAt(e.ColumnIndex))
                AddHandler .CellValuePushed, Sub(s, e) SetRowCellValue(e.RowIndex, ColumnAt(e.ColumnIndex), e.Value)
                AddHandler .CellFormatting, AddressOf OnCellFormatting
                AddHandler .CellPainting, AddressOf OnCellPainting
                AddHandler .CellBeginEdit, AddressOf OnCellBeginEdit
                AddHandler .CellValidating, AddressOf OnCellValidating
                AddHandler .CellEndEdit, Sub(s, e) RaiseEvent HiddenEditor(Me, EventArgs.Empty)
                AddHandler .EditingControlShowing, Sub(s, e) RaiseEvent ShownEditor(Me, EventArgs.Empty)
                AddHandler .RowValidated, Sub(s, e) PostRow()
                AddHandler .DataError, Sub(s, e) e.ThrowException = False
                AddHandler .CurrentCellChanged, Sub(s, e) If .CurrentCell IsNot Nothing AndAlso Not _refreshing Then SetFocused(.CurrentCell.RowIndex)
                AddHandler .ColumnHeaderMouseClick, AddressOf OnHeaderClick
                AddHandler .KeyDown, Sub(s, e) RaiseEvent KeyDown(Me, e)
                AddHandler .KeyUp, Sub(s, e) RaiseEvent KeyUp(Me, e)
                AddHandler .KeyPress, Sub(s, e) RaiseEvent KeyPress(Me, e)
                AddHandler .MouseDown, Sub(s, e) RaiseEvent MouseDown(Me, DXMouseEventArgs.GetMouseArgs(e))
                AddHandler .MouseClick, Sub(s, e) RaiseEvent Click(Me, DXMouseEventArgs.GetMouseArgs(e))
                AddHandler .MouseDoubleClick, Sub(s, e) RaiseEvent DoubleClick(Me, DXMouseEventArgs.GetMouseArgs(e))
            End With
        End Sub

        ' ---- data ----

        Friend Overrides Sub SetSource(dataSource As Object, dataMember As String)
            Dim bl = TryCast(_list, IBindingList)
            If bl IsNot Nothing Then RemoveHandler bl.ListChanged, AddressOf OnListChanged
            _list = Nothing
            If dataSource IsNot Nothing Then
                Dim l = ListBindingHelper.GetList(dataSource, dataMember)
                _list = If(TryCast(l, IList), TryCast(l, IEnumerable)?.Cast(Of Object)().ToList())
            End If
            bl = TryCast(_list, IBindingList)
            If bl IsNot Nothing Then AddHandler bl.ListChanged, AddressOf OnListChanged
            ' Columns made from an earlier list whose fields this one lacks (a DataSet's tables, before its DataMember
            ' names one) give way to this list's own.
            If _autoColumns AndAlso _list IsNot Nothing AndAlso Columns.Any(Function(c) ListProperties().Find(c.FieldName, True) Is Nothing) Then
                _autoColumns = False
                Columns.Clear()
            End If
            LayoutChanged()
            RefreshData()
        End Sub

        Private Sub OnListChanged(sender As Object, e As ListChangedEventArgs)
            If e.ListChangedType = ListChangedType.ItemChanged Then Table.Invalidate() Else RefreshData()
        End Sub

        Public ReadOnly Property DataSource As Object
            Get
                Return _list
            End Get
        End Property

        Private Function ListProperties() As PropertyDescriptorCollection
            Dim props = ListBindingHelper.GetListItemProperties(_list)
            If props.Count = 0 AndAlso _list.Count > 0 Then props = TypeDescriptor.GetProperties(_list(0))
            Return props
        End Function

        Private Sub PopulateColumns()
            _lock += 1
            For Each pd As PropertyDescriptor In ListProperties()
                Columns.Add(New GridColumn() With {.FieldName = pd.Name, .Name = "col" & pd.Name, .VisibleIndex = Columns.Count})
            Next
            _lock -= 1
            _autoColumns = True
            LayoutChanged()
        End Sub

        Private Function FieldType(fieldName As String) As Type
            If _list Is Nothing OrElse String.IsNullOrEmpty(fieldName) Then Return Nothing
            Return ListBindingHelper.GetListItemProperties(_list).Find(fieldName, True)?.PropertyType
        End Function

        ''' <summary>The value of a field (a property path like "a.b") of a row object.</summary>
        Friend Shared Function GetFieldValue(row As Object, fieldName As String) As Object
            If String.IsNullOrEmpty(fieldName) Then Return Nothing
            For Each part In fieldName.Split("."c)
                If row Is Nothing OrElse row Is DBNull.Value Then Return Nothing
                Dim pd = TypeDescriptor.GetProperties(row).Find(part, True)
                If pd Is Nothing Then Return Nothing
                row = pd.GetValue(row)
            Next
            Return row
        End Function

        Private Shared Sub SetFieldValue(row As Object, fieldName As String, value As Object)
            Dim parts = fieldName.Split("."c)
            For i = 0 To parts.Length - 2
                row = GetFieldValue(row, parts(i))
            Next
            If row Is Nothing Then Return
            Dim pd = TypeDescriptor.GetProperties(row).Find(parts.Last(), True)
            If pd Is Nothing OrElse pd.IsReadOnly Then Return
            Dim t = If(Nullable.GetUnderlyingType(pd.PropertyType), pd.PropertyType)
            If value Is Nothing OrElse value Is DBNull.Value OrElse (TypeOf value Is String AndAlso value.ToString() = "" AndAlso t IsNot GetType(String)) Then
                value = If(TypeOf row Is DataRowView, DBNull.Value, If(t Is pd.PropertyType AndAlso t.IsValueType, Activator.CreateInstance(t), Nothing))
            ElseIf Not t.IsInstanceOfType(value) Then
                value = If(t.IsEnum, [Enum].ToObject(t, value), Convert.ChangeType(value, t))
            End If
            pd.SetValue(row, value)
        End Sub

        Private Function CellValue(row As Object, column As GridColumn) As Object
            If column Is Nothing OrElse row Is Nothing Then Return Nothing
            If column.UnboundType = UnboundColumnType.Bound Then Return GetFieldValue(row, column.FieldName)
            If Not String.IsNullOrEmpty(column.UnboundExpression) Then Return CriteriaEvaluator.Evaluate(column.UnboundExpression, row)
            Dim e As New CustomColumnDataEventArgs(column, row, Nothing, True)
            RaiseEvent CustomUnboundColumnData(Me, e)
            Return e.Value
        End Function

        Private Function Fits(row As Object) As Boolean
            If _filter IsNot Nothing AndAlso Not CriteriaEvaluator.Fit(_filter, row) Then Return False
            If String.IsNullOrWhiteSpace(_findText) Then Return True
            Dim fields = If(OptionsFind.FindFilterColumns, "*")
            Dim cols = Columns.Where(Function(c) c.Visible AndAlso (fields = "*" OrElse fields.Split(";"c).Contains(c.FieldName))).ToList()
            ' Each space-separated word must appear in the display text of some searched visible
            ' column; the quoted phrases and column-name prefixes that the DevExpress find panel
            ' understands are not parsed here.
            Return _findText.Split({" "c}, StringSplitOptions.RemoveEmptyEntries).All(
                Function(w) cols.Any(Function(c) GetDisplayText(row, c).IndexOf(w, StringComparison.CurrentCultureIgnoreCase) >= 0))
        End Function

        Private Function GetDisplayText(row As Object, column As GridColumn) As String
            Dim v = CellValue(row, column)
            If column.ColumnEdit IsNot Nothing Then Return column.ColumnEdit.GetDisplayText(v)
            Return column.DisplayFormat.GetDisplayText(v)
        End Function

        Private Shared ReadOnly ValueComparer As IComparer(Of Object) = Comparer(Of Object).Create(
            Function(a, b)
                If a Is DBNull.Value Then a = Nothing
                If b Is DBNull.Value Then b = Nothing
                If a Is Nothing OrElse b Is Nothing Then Return If(a Is Nothing, If(b Is Nothing, 0, -1), 1)
                Try
                    Return Comparer.Default.Compare(a, b)
                Catch ex As ArgumentException
                    Return String.Compare(a.ToString(), b.ToString(), StringComparison.CurrentCulture)
                End Try
            End Function)

        Public Overrides Sub RefreshData()
            If _lock > 0 Then Return
            If Columns.Count = 0 AndAlso _list IsNot Nothing Then PopulateColumns()
            Dim focusedRow = GetFocusedRow()
            Dim rows = If(_list Is Nothing, New List(Of Object), _list.Cast(Of Object)().Where(AddressOf Fits).ToList())
            ' Group columns only order the rows here, ahead of the sort columns. No group rows are
            ' made, so IsGroupRow is always False and ExpandAllGroups does nothing, unlike the
            ' DevExpress grid, which inserts group rows with negative handles.
            Dim keys = Columns.Where(Function(c) c.GroupIndex >= 0).OrderBy(Function(c) c.GroupIndex).Concat(_sortColumns.Where(Function(c) c.SortOrder <> ColumnSortOrder.None)).Distinct().ToList()
            Dim ordered As IOrderedEnumerable(Of Object) = Nothing
            For Each c In keys
                Dim col = c
                Dim key As Func(Of Object, Object) = Function(r) CellValue(r, col)
                Dim desc = col.SortOrder = ColumnSortOrder.Descending
                If ordered Is Nothing Then
                    ordered = If(desc, rows.OrderByDescending(key, ValueComparer), rows.OrderBy(key, ValueComparer))
                Else
                    ordered = If(desc, ordered.ThenByDescending(key, ValueComparer), ordered.ThenBy(key, ValueComparer))
                End If
            Next
            If ordered IsNot Nothing Then rows = ordered.ToList()
            HideEditor()
            ApplyOptions()
            _rows = rows
            _refreshing = True
            Table.RowCount = 0
            If Table.Columns.Count > 0 Then Table.RowCount = rows.Count
            _refreshing = False
            Table.Invalidate()
            Dim index = If(focusedRow Is Nothing, 0, Math.Max(rows.IndexOf(focusedRow), 0))
            SetFocused(If(rows.Count = 0, NoRow, index))
            SyncCurrentCell()
            UpdateFooter()
        End Sub

        Private Sub UpdateFooter()
            Dim parts As New List(Of String)
            For Each c In Columns
                For Each s In c.Summary
                    Dim field = If(String.IsNullOrEmpty(s.FieldName), c.FieldName, s.FieldName)
                    Dim text = s.Compute(_rows.Select(Function(r) If(field = c.FieldName, CellValue(r, c), GetFieldValue(r, field))))
                    If text <> "" Then parts.Add(c.Caption & ": " & text)
                Next
            Next
            _footer.Text = String.Join("    ", parts)
            _footer.Visible = OptionsView.ShowFooter AndAlso parts.Count > 0
        End Sub

        ' ---- columns of the table ----

        Private Function ColumnAt(index As Integer) As GridColumn
            Return If(index >= 0 AndAlso index < Table.Columns.Count, TryCast(Table.Columns(index).Tag, GridColumn), Nothing)
        End Function

        Friend Sub LayoutChanged()
            If _lock > 0 Then Return
            Table.Columns.Clear()
            For Each c In Columns.Where(Function(x) x.Visible).OrderBy(Function(x) x.VisibleIndex).ToList()
                Dim check = TypeOf c.ColumnEdit Is RepositoryItemCheckEdit OrElse (c.ColumnEdit Is Nothing AndAlso FieldType(c.FieldName) Is GetType(Boolean))
                Dim dc As DataGridViewColumn = If(check, New DataGridViewCheckBoxColumn(), New DataGridViewTextBoxColumn())
                dc.Tag = c
                dc.HeaderText = c.Caption
                dc.Width = Math.Max(c.Width, 20)
                dc.SortMode = DataGridViewColumnSortMode.Programmatic
                dc.ReadOnly = Not CanEdit(c)
                If c.DisplayFormat.FormatType <> FormatType.None Then dc.DefaultCellStyle.Format = c.DisplayFormat.FormatString.Replace("{0:", "").Replace("}", "")
                Table.Columns.Add(dc)
            Next
            ApplyOptions()
            _refreshing = True
            If Table.Columns.Count > 0 AndAlso Table.RowCount <> _rows.Count Then Table.RowCount = _rows.Count
            _refreshing = False
            SyncCurrentCell()
        End Sub

        Private Sub ApplyOptions()
            Table.MultiSelect = OptionsSelection.MultiSelect
            Table.ColumnHeadersVisible = OptionsView.ShowColumnHeaders
            Table.AutoSizeColumnsMode = If(OptionsView.ColumnAutoWidth, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
            Table.ReadOnly = OptionsBehavior.ReadOnly OrElse Not OptionsBehavior.Editable
        End Sub

        Private Function CanEdit(c As GridColumn) As Boolean
            Return OptionsBehavior.Editable AndAlso Not OptionsBehavior.ReadOnly AndAlso c.OptionsColumn.AllowEdit AndAlso Not c.OptionsColumn.ReadOnly
        End Function

        Private Sub OnHeaderClick(sender As Object, e As DataGridViewCellMouseEventArgs)
            Dim c = ColumnAt(e.ColumnIndex)
            If c Is Nothing OrElse Not OptionsCustomization.AllowSort OrElse c.OptionsColumn.AllowSort = DefaultBoolean.False Then Return
            ' Each header click sorts by this column alone, toggling between Ascending and
            ' Descending; the DevExpress grid's Shift-click to add a sort column and Ctrl-click to
            ' clear one are not handled.
            Dim order = If(c.SortOrder = ColumnSortOrder.Ascending, ColumnSortOrder.Descending, ColumnSortOrder.Ascending)
            ClearSorting()
            c.SortOrder = order
        End Sub

        Friend Sub SortChanged(c As GridColumn)
            _sortColumns.Remove(c)
            If c.SortOrder <> ColumnSortOrder.None Then _sortColumns.Add(c)
            RefreshData()
        End Sub

        Friend Sub ClearSorting()
            _lock += 1
            For Each c In _sortColumns.ToList()
                c.SortOrder = ColumnSortOrder.None
            Next
            _lock -= 1
            RefreshData()
        End Sub

        Private Sub OnCellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs)
            Dim c = ColumnAt(e.ColumnIndex)
            If c Is Nothing OrElse e.RowIndex < 0 Then Return
            If c.ColumnEdit IsNot Nothing AndAlso Not TypeOf Table.Columns(e.ColumnIndex) Is DataGridViewCheckBoxColumn Then
                e.Value = c.ColumnEdit.GetDisplayText(e.Value)
                e.FormattingApplied = True
            End If
            Dim rs As New RowStyleEventArgs(e.RowIndex)
            RaiseEvent RowStyle(Me, rs)
            Dim cs As New RowCellStyleEventArgs(e.RowIndex, c, GetRowCellValue(e.RowIndex, c))
            RaiseEvent RowCellStyle(Me, cs)
            ' Only BackColor and ForeColor of the RowStyle and RowCellStyle appearances reach the
            ' cell, with the cell style applied last. Fonts and other appearance settings are
            ' ignored, unlike the DevExpress grid.
            For Each a In {rs.Appearance, cs.Appearance}
                If Not a.BackColor.IsEmpty Then e.CellStyle.BackColor = a.BackColor
                If Not a.ForeColor.IsEmpty Then e.CellStyle.ForeColor = a.ForeColor
            Next
        End Sub

        Private Sub OnCellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs)
            Dim c = ColumnAt(e.ColumnIndex)
            If c Is Nothing OrElse e.RowIndex < 0 Then Return
            If CustomDrawCellEvent Is Nothing Then Return
            Dim cell As New GridCellInfo(c.ColumnEdit)
            If TypeOf c.ColumnEdit Is RepositoryItemButtonEdit Then
                If Not _viewInfos.TryGetValue(c.ColumnEdit, cell.ViewInfo) Then
                    cell.ViewInfo = New XtraEditors.ViewInfo.ButtonEditViewInfo(CType(c.ColumnEdit.CreateEditor(), ButtonEdit))
                    _viewInfos(c.ColumnEdit) = cell.ViewInfo
                End If
            End If
            Dim a As New RowCellCustomDrawEventArgs(e.RowIndex, c, cell, e.CellBounds, e.Graphics, Convert.ToString(e.FormattedValue))
            RaiseEvent CustomDrawCell(Me, a)
            e.Handled = a.Handled
        End Sub

        ' ---- values ----

        Public Function GetRow(rowHandle As Integer) As Object
            Return If(IsValidRowHandle(rowHandle), _rows(rowHandle), Nothing)
        End Function

        Public Function GetFocusedRow() As Object
            Return GetRow(_focused)
        End Function

        Public Function GetDataRow(rowHandle As Integer) As DataRow
            Return TryCast(GetRow(rowHandle), DataRowView)?.Row
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, column As GridColumn) As Object
            Return CellValue(GetRow(rowHandle), column)
        End Function

        Public Function GetRowCellValue(rowHandle As Integer, fieldName As String) As Object
            Dim c = Columns.ColumnByFieldName(fieldName)
            Return If(c Is Nothing, GetFieldValue(GetRow(rowHandle), fieldName), CellValue(GetRow(rowHandle), c))
        End Function

        Public Function GetFocusedRowCellValue(column As GridColumn) As Object
            Return GetRowCellValue(_focused, column)
        End Function

        Public Function GetFocusedRowCellValue(fieldName As String) As Object
            Return GetRowCellValue(_focused, fieldName)
        End Function

        Public Sub SetRowCellValue(rowHandle As Integer, column As GridColumn, value As Object)
            Dim row = GetRow(rowHandle)
            If row Is Nothing OrElse column Is Nothing Then Return
            If column.UnboundType = UnboundColumnType.Bound Then
                SetFieldValue(row, column.FieldName, value)
            Else
                RaiseEvent CustomUnboundColumnData(Me, New CustomColumnDataEventArgs(column, row, value, False))
            End If
            _dirtyRow = rowHandle
            If rowHandle < Table.RowCount Then Table.InvalidateRow(rowHandle)
            RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(rowHandle, column, value))
        End Sub

        Public Sub SetRowCellValue(rowHandle As Integer, fieldName As String, value As Object)
            Dim c = Columns.ColumnByFieldName(fieldName)
            If c Is Nothing Then
                SetFieldValue(GetRow(rowHandle), fieldName, value)
                Table.Invalidate()
            Else
                SetRowCellValue(rowHandle, c, value)
            End If
        End Sub

        ''' <summary>Ends the edit of the row whose cells were changed (an editable record takes it, a persistent one is saved) and raises RowUpdated.</summary>
        Private Sub PostRow()
            If _dirtyRow = NoRow Then Return
            Dim h = _dirtyRow
            _dirtyRow = NoRow
            If Not IsValidRowHandle(h) Then Return
            TryCast(_rows(h), IEditableObject)?.EndEdit()
            RaiseEvent RowUpdated(Me, New RowObjectEventArgs(h, _rows(h)))
        End Sub

        Public Sub DeleteRow(rowHandle As Integer)
            Dim row = GetRow(rowHandle)
            If row Is Nothing Then Return
            _list.Remove(row)
            If Not TypeOf _list Is IBindingList Then RefreshData()
        End Sub

        ' ---- rows, focus and selection ----

        Public ReadOnly Property RowCount As Integer
            Get
                Return _rows.Count
            End Get
        End Property

        Friend Function IsValidRowHandle(rowHandle As Integer) As Boolean
            Return rowHandle >= 0 AndAlso rowHandle < _rows.Count
        End Function

        Public Function IsGroupRow(rowHandle As Integer) As Boolean
            Return False
        End Function

        Public Function GetDataSourceRowIndex(rowHandle As Integer) As Integer
            Return If(IsValidRowHandle(rowHandle) AndAlso _list IsNot Nothing, _list.IndexOf(_rows(rowHandle)), -1)
        End Function

        Public Property FocusedRowHandle As Integer
            Get
                Return _focused
            End Get
            Set(value As Integer)
                SetFocused(value)
            End Set
        End Property

        Private Sub SetFocused(handle As Integer)
            If handle = _focused Then Return
            PostRow()
            Dim prev = _focused
            _focused = handle
            SyncCurrentCell()
            RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(prev, handle))
            UpdateDetails()
        End Sub

        Private Sub SyncCurrentCell()
            If Not IsValidRowHandle(_focused) OrElse _focused >= Table.RowCount OrElse Table.Columns.Count = 0 Then Return
            If Table.CurrentCell IsNot Nothing AndAlso Table.CurrentCell.RowIndex = _focused Then Return
            Try
                _refreshing = True
                Table.CurrentCell = Table.Rows(_focused).Cells(If(Table.CurrentCell?.ColumnIndex, 0))
            Catch ex As InvalidOperationException
            Finally
                _refreshing = False
            End Try
        End Sub

        Public Property FocusedColumn As GridColumn
            Get
                Return If(ColumnAt(If(Table.CurrentCell?.ColumnIndex, -1)), Columns.FirstOrDefault(Function(c) c.Visible))
            End Get
            Set(value As GridColumn)
                Dim i = Enumerable.Range(0, Table.Columns.Count).FirstOrDefault(Function(x) Table.Columns(x).Tag Is value)
                If IsValidRowHandle(_focused) AndAlso i < Table.Columns.Count Then Table.CurrentCell = Table.Rows(_focused).Cells(i)
            End Set
        End Property

        Public Sub MoveBy(delta As Integer)
            If _rows.Count > 0 Then FocusedRowHandle = Math.Max(0, Math.Min(_rows.Count - 1, _focused + delta))
        End Sub

        Public Sub MoveNext()
            MoveBy(1)
        End Sub

        Public Sub MovePrev()
            MoveBy(-1)
        End Sub

        Public Sub MoveFirst()
            If _rows.Count > 0 Then FocusedRowHandle = 0
        End Sub

        Public Sub MoveLast()
            If _rows.Count > 0 Then FocusedRowHandle = _rows.Count - 1
        End Sub

        Public Function GetSelectedRows() As Integer()
            Dim sel = Table.SelectedRows.Cast(Of DataGridViewRow)().Select(Function(r) r.Index).OrderBy(Function(i) i).ToArray()
            If sel.Length = 0 AndAlso IsValidRowHandle(_focused) Then Return {_focused}
            Return sel
        End Function

        ' The column's values in the selected rows, or in all the view's rows (the sales-by-supplier screen reads them by reflection).
        Private Function GetSelectedDataRows(column As GridColumn, selectedOnly As Boolean, unused As Object) As Object()
            Return If(selectedOnly, GetSelectedRows(), Enumerable.Range(0, RowCount).ToArray()).Select(Function(h) GetRowCellValue(h, column)).ToArray()
        End Function

        Public ReadOnly Property SelectedRowsCount As Integer
            Get
                Return GetSelectedRows().Length
            End Get
        End Property

        Public Sub SelectRow(rowHandle As Integer)
            Table.MultiSelect = OptionsSelection.MultiSelect
            If IsValidRowHandle(rowHandle) Then Table.Rows(rowHandle).Selected = True
        End Sub

        Public Sub UnselectRow(rowHandle As Integer)
            If IsValidRowHandle(rowHandle) Then Table.Rows(rowHandle).Selected = False
        End Sub

        Public Function IsRowSelected(rowHandle As Integer) As Boolean
            Return IsValidRowHandle(rowHandle) AndAlso Table.Rows(rowHandle).Selected
        End Function

        Public Sub SelectAll()
            Table.SelectAll()
        End Sub

        Public Sub ClearSelection()
            Table.ClearSelection()
        End Sub

        ' ---- filter ----

        Public Property ActiveFilterCriteria As CriteriaOperator
            Get
                Return _filter
            End Get
            Set(value As CriteriaOperator)
                _filter = value
                RefreshData()
                RaiseEvent ColumnFilterChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property FindFilterText As String
            Get
                Return _findText
            End Get
            Set(value As String)
                _findText = If(value, "")
                RefreshData()
            End Set
        End Property

        Public Sub ApplyFindFilter(text As String)
            FindFilterText = text
        End Sub

        ' ---- editing with the columns' repository items ----

        Public ReadOnly Property ActiveEditor As BaseEdit
            Get
                Return _editor
            End Get
        End Property

        Private Sub OnCellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs)
            Dim c = ColumnAt(e.ColumnIndex)
            Dim ce As New CancelEventArgs(c Is Nothing OrElse Not CanEdit(c))
            If Not ce.Cancel Then RaiseEvent ShowingEditor(Me, ce)
            e.Cancel = ce.Cancel
            If ce.Cancel OrElse TypeOf Table.Columns(e.ColumnIndex) Is DataGridViewCheckBoxColumn Then Return
            Dim ee As New CustomRowCellEditEventArgs(e.RowIndex, c, c.ColumnEdit)
            RaiseEvent CustomRowCellEdit(Me, ee)
            If ee.RepositoryItem Is Nothing Then Return
            e.Cancel = True
            _editor = ee.RepositoryItem.CreateEditor()
            _editRow = e.RowIndex : _editColumn = c
            _editor.Bounds = Table.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, False)
            Table.Controls.Add(_editor)
            _editor.EditValue = GetRowCellValue(e.RowIndex, c)
            Dim ed = _editor
            AddHandler ed.KeyDown, Sub(s, k)
                                       If k.KeyCode = Keys.Enter Then CloseEditor() Else If k.KeyCode = Keys.Escape Then HideEditor()
                                   End Sub
            AddHandler ed.Leave, Sub() If ed Is _editor Then CloseEditor()
            ed.Focus()
            RaiseEvent ShownEditor(Me, EventArgs.Empty)
        End Sub

        Private Sub OnCellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs)
            If Not Table.IsCurrentCellInEditMode Then Return
            Dim v As New BaseContainerValidateEditorEventArgs(e.FormattedValue)
            RaiseEvent ValidatingEditor(Me, v)
            Table.Rows(e.RowIndex).ErrorText = If(v.Valid, "", v.ErrorText)
            e.Cancel = Not v.Valid
        End Sub

        ''' <summary>Validates the active editor's value and writes it to the row.</summary>
        Public Sub CloseEditor()
            If _editor Is Nothing Then
                If Table.IsCurrentCellInEditMode Then Table.EndEdit()
                Return
            End If
            Dim v As New BaseContainerValidateEditorEventArgs(_editor.EditValue)
            RaiseEvent ValidatingEditor(Me, v)
            If Not v.Valid Then
                Dim ie As New InvalidValueExceptionEventArgs(v.ErrorText, v.Value)
                RaiseEvent InvalidValueException(Me, ie)
                If ie.ExceptionMode = ExceptionMode.DisplayError Then MessageBox.Show(ie.ErrorText, ie.WindowCaption)
                If ie.ExceptionMode <> ExceptionMode.Ignore Then Return
            End If
            Dim row = _editRow, col = _editColumn
            HideEditor()
            If v.Valid Then SetRowCellValue(row, col, v.Value)
        End Sub

        Public Sub HideEditor()
            If _editor Is Nothing Then
                If Table.IsCurrentCellInEditMode Then Table.CancelEdit()
                Return
            End If
            Dim ed = _editor
            _editor = Nothing
            Table.Controls.Remove(ed)
            ed.Dispose()
            Table.Focus()
            RaiseEvent HiddenEditor(Me, EventArgs.Empty)
        End Sub

        ' ---- master-detail ----

        ''' <summary>Shows the detail lists of the focused row in the grid's detail views.</summary>
        Private Sub UpdateDetails()
            If GridControl Is Nothing OrElse GridControl.MainView IsNot Me Then Return
            Dim details As New List(Of KeyValuePair(Of String, IEnumerable))
            Dim row = GetFocusedRow()
            Dim nodes = GridControl.LevelTree.Nodes
            If row IsNot Nothing AndAlso OptionsDetail.EnableMasterViewMode Then
                Dim ce As New MasterRowGetRelationCountEventArgs(_focused) With {.RelationCount = nodes.Count}
                RaiseEvent MasterRowGetRelationCount(Me, ce)
                For i = 0 To ce.RelationCount - 1
                    Dim ne As New MasterRowGetRelationNameEventArgs(_focused, i) With {.RelationName = If(i < nodes.Count, nodes(i).RelationName, Nothing)}
                    RaiseEvent MasterRowGetRelationName(Me, ne)
                    Dim ee As New MasterRowEmptyEventArgs(_focused, i)
                    RaiseEvent MasterRowEmpty(Me, ee)
                    If ee.IsEmpty AndAlso Not OptionsDetail.AllowExpandEmptyDetails Then Continue For
                    Dim le As New MasterRowGetChildListEventArgs(_focused, i) With {.ChildList = TryCast(GetFieldValue(row, ne.RelationName), IEnumerable)}
                    RaiseEvent MasterRowGetChildList(Me, le)
                    If le.ChildList IsNot Nothing Then details.Add(New KeyValuePair(Of String, IEnumerable)(ne.RelationName, le.ChildList))
                Next
            End If
            GridControl.ShowDetails(details)
            If details.Count > 0 Then RaiseEvent MasterRowExpanded(Me, New CustomMasterRowEventArgs(_focused, 0))
        End Sub

        Public Function GetDetailView(rowHandle As Integer, relationIndex As Integer) As BaseView
            ' Only the focused row has a detail view here, shown in the grid's detail tabs rather
            ' than expanded under the row; any other handle gives Nothing.
            If GridControl Is Nothing OrElse rowHandle <> _focused OrElse relationIndex >= GridControl.DetailTabs.TabPages.Count Then Return Nothing
            Dim table = GridControl.DetailTabs.TabPages(relationIndex).Controls.OfType(Of DataGridView)().FirstOrDefault()
            Return GridControl.LevelTree.Nodes.Select(Function(n) n.LevelTemplate).FirstOrDefault(Function(v) v IsNot Nothing AndAlso v.Table Is table)
        End Function

        ' ---- updates, hit tests, layout, printing ----

        Public Overrides Sub BeginUpdate()
            _lock += 1
        End Sub

        Public Overrides Sub EndUpdate()
            _lock = Math.Max(0, _lock - 1)
            If _lock = 0 Then
                LayoutChanged()
                RefreshData()
            End If
        End Sub

        ''' <summary>
        ''' Empty in this stub, since no group rows exist to expand.
        ''' </summary>
        Public Sub ExpandAllGroups()
        End Sub

        Public Sub BestFitColumns(Optional applyAutoWidth As Boolean = False)
            ' The applyAutoWidth argument is ignored; columns are only sized to fit their
            ' displayed cells.
            Table.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.DisplayedCells)
        End Sub

        Public Function CalcHitInfo(pt As Point) As GridHitInfo
            If GridControl IsNot Nothing Then pt = Table.PointToClient(GridControl.PointToScreen(pt))
            Dim ht = Table.HitTest(pt.X, pt.Y)
            Return New GridHitInfo(If(ht.RowIndex >= 0, ht.RowIndex, NoRow), ColumnAt(ht.ColumnIndex), ht.Type)
        End Function

        Public Function GetViewInfo() As Object
            ' RowsInfo holds one Nothing entry per displayed row, so callers can count the visible
            ' rows but get no per-row layout, unlike the DevExpress view info.
            Return New GridViewInfo(Table.DisplayedRowCount(False))
        End Function

        ''' <summary>Shows a list of the columns to show or hide, beside the grid (callers then wait for HideCustomizationForm).</summary>
        Public Sub ShowCustomization()
            ' The checked list is read only when the form closes, so the Visible changes apply
            ' then, unlike the DevExpress customization form, where columns are dragged in and out
            ' while it stays open.
            Dim f As New Form() With {.Text = If(ViewCaption, Name), .FormBorderStyle = FormBorderStyle.SizableToolWindow, .StartPosition = FormStartPosition.CenterParent, .Size = New Size(260, 360)}
            If Not CustomizationFormBounds.IsEmpty Then f.StartPosition = FormStartPosition.Manual : f.Bounds = CustomizationFormBounds
            Dim list As New CheckedListBox() With {.Dock = DockStyle.Fill, .CheckOnClick = True}
            Dim cols = Columns.Where(Function(c) c.OptionsColumn.ShowInCustomizationForm).ToList()
            For Each c In cols
                list.Items.Add(c.Caption, c.Visible)
            Next
            f.Controls.Add(list)
            AddHandler f.FormClosed, Sub()
                                         BeginUpdate()
                                         For i = 0 To cols.Count - 1
                                             cols(i).Visible = list.GetItemChecked(i)
                                         Next
                                         EndUpdate()
                                         RaiseEvent HideCustomizationForm(Me, EventArgs.Empty)
                                     End Sub
            f.Show()
        End Sub

        Public Sub SaveLayoutToXml(fileName As String)
            ' Writes one tab-separated line per column (name, field name, visible index, width,
            ' sort order), not the XML layout of the DevExpress grid. RestoreLayoutFromXml reads
            ' only this form, and nothing else of the view, such as filters, is saved.
            IO.File.WriteAllLines(fileName, Columns.Select(Function(c) String.Join(vbTab, c.Name, c.FieldName, c.VisibleIndex, c.Width, CInt(c.SortOrder))))
        End Sub

        Public Sub RestoreLayoutFromXml(fileName As String)
            If Not IO.File.Exists(fileName) Then Return
            BeginUpdate()
            For Each parts In IO.File.ReadAllLines(fileName).Select(Function(l) l.Split(ControlChars.Tab)).Where(Function(p) p.Length = 5)
                Dim c = If(Columns.ColumnByName(parts(0)), Columns.ColumnByFieldName(parts(1)))
                If c Is Nothing Then Continue For
                c.VisibleIndex = CInt(parts(2)) : c.Width = CInt(parts(3)) : c.SortOrder = CType(CInt(parts(4)), ColumnSortOrder)
            Next
            EndUpdate()
        End Sub

        ''' <summary>The "registry" key names a file of the user's application data.</summary>
        Friend Shared Function LayoutFile(key As String) As String
            Dim dir = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "GridLayouts")
            IO.Directory.CreateDirectory(dir)
            Using md5 = Security.Cryptography.MD5.Create()
                Return IO.Path.Combine(dir, BitConverter.ToString(md5.ComputeHash(Text.Encoding.UTF8.GetBytes(key))).Replace("-", "") & ".layout")
            End Using
        End Function

        Public Sub SaveLayoutToRegistry(key As String)
            ' The layout goes to a file under the local application data folder, named by the MD5
            ' hash of the key followed by the view's Name, not to the Windows registry.
            SaveLayoutToXml(LayoutFile(key & Name))
        End Sub

        Public Sub RestoreLayoutFromRegistry(key As String)
            RestoreLayoutFromXml(LayoutFile(key & Name))
        End Sub

        Private Function VisibleTable(selectedOnly As Boolean) As List(Of Object())
            Dim cols = Columns.Where(Function(c) c.Visible AndAlso c.OptionsColumn.Printable <> DefaultBoolean.False).OrderBy(Function(c) c.VisibleIndex).ToList()
            Dim rowHandles = If(selectedOnly, GetSelectedRows(), Enumerable.Range(0, _rows.Count).ToArray())
            Dim result As New List(Of Object()) From {cols.Select(Function(c) CObj(c.Caption)).ToArray()}
            result.AddRange(rowHandles.Select(Function(h) cols.Select(Function(c) CObj(GetDisplayText(_rows(h), c))).ToArray()))
            Return result
        End Function

        Public Overrides Sub ShowRibbonPrintPreview()
            TablePrinter.Preview(If(ViewCaption, Name), VisibleTable(OptionsPrint.PrintSelectedRowsOnly))
        End Sub

        Public Sub ShowPrintPreview()
            ShowRibbonPrintPreview()
        End Sub

        Public Overrides Sub ExportToXlsx(fileName As String, Optional options As Object = Nothing)
            ' The options argument is ignored, and every row's display text is written as plain
            ' text, without the typed values and formats that the DevExpress export keeps.
            TablePrinter.ExportToXlsx(fileName, VisibleTable(False))
        End Sub
    End Class

    Public Class ViewDataController
        Private ReadOnly _view As ColumnView
        Friend Sub New(view As ColumnView)
            _view = view
        End Sub
        Public Function GetAllFilteredAndSortedRows() As IList
            Return New ArrayList(Enumerable.Range(0, _view.RowCount).Select(Function(h) _view.GetRow(h)).ToArray())
        End Function
    End Class

    ''' <summary>Prints or exports a view's table of texts.</summary>
    Friend NotInheritable Class TablePrinter
        ''' <summary>Shows the table in the report stand-in's preview: a line a row, each column as wide as its widest text.</summary>
        Friend Shared Sub Preview(title As String, table As List(Of Object()))
            Dim texts = table.Select(Function(r) r.Select(Function(v) Convert.ToString(v)).ToArray()).ToList()
            Dim widths = Enumerable.Range(0, texts(0).Length).Select(Function(i) texts.Max(Function(r) r(i).Length)).ToArray()
            Dim ps As New XtraPrinting.PrintingSystem With {.Source = Function() texts.Select(Function(r) String.Join("  ", r.Select(Function(t, i) t.PadRight(widths(i)))).TrimEnd()).ToList()}
            XtraPrinting.TextOutput.Show(title, ps, False)
        End Sub

        Friend Shared Sub ExportToXlsx(fileName As String, table As List(Of Object()))
            Using wb As New ClosedXML.Excel.XLWorkbook()
                Dim ws = wb.Worksheets.Add("Sheet1")
                For r = 0 To table.Count - 1
                    For c = 0 To table(r).Length - 1
                        ws.Cell(r + 1, c + 1).Value = ClosedXML.Excel.XLCellValue.FromObject(table(r)(c))
                    Next
                Next
                wb.SaveAs(fileName)
            End Using
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Grid
    Public Enum DrawFocusRectStyle
        None
        CellFocus
        RowFocus
        RowFullFocus
    End Enum

    Public Enum GridMultiSelectMode
        RowSelect
        CellSelect
        CheckBoxRowSelect
    End Enum

    Public Enum DetailExpandButtonMode
        [Default]
        AlwaysEnabled
        CheckDefaultDetail
        CheckAllDetails
    End Enum

    Public Class GridView
        Inherits Base.ColumnView
    End Class

    Public Class RowStyleEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer)
            Me.RowHandle = rowHandle
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Appearance As New AppearanceObject() With {.Font = Nothing}
    End Class

    Public Class RowCellStyleEventArgs
        Inherits RowStyleEventArgs
        Public Sub New(rowHandle As Integer, column As GridColumn, cellValue As Object)
            MyBase.New(rowHandle)
            Me.Column = column : Me.CellValue = cellValue
        End Sub
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property CellValue As Object
    End Class

    Public Class CustomRowCellEditEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer, column As GridColumn, repositoryItem As RepositoryItem)
            Me.RowHandle = rowHandle : Me.Column = column : Me.RepositoryItem = repositoryItem
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public Property RepositoryItem As RepositoryItem
    End Class

    Public Class CustomMasterRowEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer, relationIndex As Integer)
            Me.RowHandle = rowHandle : Me.RelationIndex = relationIndex
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property RelationIndex As Integer
    End Class

    Public Class MasterRowEmptyEventArgs
        Inherits CustomMasterRowEventArgs
        Public Sub New(rowHandle As Integer, relationIndex As Integer)
            MyBase.New(rowHandle, relationIndex)
        End Sub
        Public Property IsEmpty As Boolean
    End Class

    Public Class MasterRowGetChildListEventArgs
        Inherits CustomMasterRowEventArgs
        Public Sub New(rowHandle As Integer, relationIndex As Integer)
            MyBase.New(rowHandle, relationIndex)
        End Sub
        Public Property ChildList As IEnumerable
    End Class

    Public Class MasterRowGetRelationNameEventArgs
        Inherits CustomMasterRowEventArgs
        Public Sub New(rowHandle As Integer, relationIndex As Integer)
            MyBase.New(rowHandle, relationIndex)
        End Sub
        Public Property RelationName As String
    End Class

    Public Class MasterRowGetRelationCountEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer)
            Me.RowHandle = rowHandle
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public Property RelationCount As Integer
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Grid.ViewInfo
    Public Class GridHitInfo
        Public Sub New(rowHandle As Integer, column As GridColumn, type As DataGridViewHitTestType)
            Me.RowHandle = rowHandle : Me.Column = column
            InRow = rowHandle >= 0
            InRowCell = InRow AndAlso column IsNot Nothing
            InColumnPanel = type = DataGridViewHitTestType.ColumnHeader
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property InRow As Boolean
        Public ReadOnly Property InRowCell As Boolean
        Public ReadOnly Property InColumnPanel As Boolean
    End Class

    Public Class GridViewInfo
        Public Sub New(displayedRows As Integer)
            RowsInfo = New List(Of Object)(Enumerable.Repeat(Of Object)(Nothing, displayedRows))
        End Sub
        Public ReadOnly Property RowsInfo As List(Of Object)
    End Class

    Public Class GridCellInfo
        Public Sub New(item As RepositoryItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As RepositoryItem
        Public Property ViewInfo As Object
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.BandedGrid
    Public Class BandedGridColumn
        Inherits GridColumn
        Public Property RowIndex As Integer
    End Class

    Public Class GridBand
        Public Property Caption As String
        Public Property Name As String
        Public Property VisibleIndex As Integer
        Public Property Width As Integer
        Public Property Visible As Boolean = True
        Public ReadOnly Property Columns As New List(Of BandedGridColumn)
        Public ReadOnly Property AppearanceHeader As New AppearanceObject()
    End Class

    ''' <summary>
    ''' The Bands list is kept, but LayoutChanged lays out only the view's Columns, so no band
    ''' headers appear, unlike the DevExpress banded view.
    ''' </summary>
    Public Class AdvBandedGridView
        Inherits GridView
        Public ReadOnly Property Bands As New List(Of GridBand)
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Card
    ''' <summary>
    ''' Shown as the same table of rows and columns as a GridView, not as cards.
    ''' </summary>
    Public Class CardView
        Inherits Base.ColumnView
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Columns
    Public Class GridColumnSortInfoCollection
        Inherits List(Of GridColumnSortInfo)
        Private ReadOnly _view As Views.Base.ColumnView
        Friend Sub New(view As Views.Base.ColumnView)
            _view = view
        End Sub
        Public Overloads Sub AddRange(items As IEnumerable(Of GridColumnSortInfo))
            For Each i In items
                Add(i)
            Next
        End Sub
        Public Overloads Sub Add(item As GridColumnSortInfo)
            MyBase.Add(item)
            item.Column.SortOrder = item.SortOrder
        End Sub
        Public Overloads Sub Clear()
            MyBase.Clear()
            _view.ClearSorting()
        End Sub
    End Class
End Namespace
