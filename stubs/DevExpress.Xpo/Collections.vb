' Stand-in for XPO (DevExpress.Xpo): collections, views and queries of persistent objects, bindable to grids.

Namespace DevExpress.Xpo
    Public Enum SortDirection
        None
        Ascending
        Descending
    End Enum

    Public Class SortProperty
        Public Property [Property] As CriteriaOperator
        Public Property Direction As SortingDirection

        Public Sub New()
        End Sub

        Public Sub New(propertyName As String, direction As SortingDirection)
            Me.New(CriteriaOperator.Parse(propertyName), direction)
        End Sub

        Public Sub New([property] As CriteriaOperator, direction As SortingDirection)
            Me.Property = [property]
            Me.Direction = direction
        End Sub

        Public Property PropertyName As String
            Get
                Dim p = TryCast([Property], OperandProperty)
                Return If(p IsNot Nothing, p.PropertyName, [Property]?.ToString())
            End Get
            Set(value As String)
                [Property] = CriteriaOperator.Parse(value)
            End Set
        End Property

        ' Orders items by the given sort properties, each read by evaluate(item, sort property).
        Friend Shared Function Sort(Of T)(items As IEnumerable(Of T), sorting As IEnumerable(Of SortProperty), value As Func(Of T, SortProperty, Object)) As List(Of T)
            Dim list = items.ToList()
            Dim keys = sorting.Where(Function(s) s?.Property IsNot Nothing).ToList()
            If keys.Count = 0 Then Return list
            Dim cmp As Comparison(Of T) =
                Function(a, b)
                    For Each s In keys
                        Dim c = CriteriaOperator.Compare(value(a, s), value(b, s))
                        Dim r = If(c.HasValue, c.Value, If(value(a, s) Is Nothing, -1, 1))
                        If r <> 0 Then Return If(s.Direction = SortingDirection.Descending, -r, r)
                    Next
                    Return 0
                End Function
            Return list.Select(Function(x, i) (x, i)).OrderBy(Function(p) p.x, Comparer(Of T).Create(cmp)).ThenBy(Function(p) p.i).Select(Function(p) p.x).ToList()
        End Function
    End Class

    Public Class SortingCollection
        Inherits ObjectModel.Collection(Of SortProperty)
        Friend Changed As Action

        Public Sub AddRange(sortProperties As SortProperty())
            For Each s In sortProperties
                Add(s)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As SortProperty)
            MyBase.InsertItem(index, item)
            Changed?.Invoke()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            Changed?.Invoke()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Changed?.Invoke()
        End Sub
    End Class

    Friend Interface IRecord
        Function GetValue(name As String) As Object
    End Interface

    Public Delegate Sub AsyncLoadObjectsCallback(result As Object(), ex As Exception)

    ' The list behind collections and views: loads on first use, filters, and tells bound grids of its changes.
    Public MustInherit Class XPBaseCollection
        Inherits Component
        Implements IBindingList, ITypedList, ISupportInitialize

        Private _items As List(Of Object)
        Private _view As List(Of Object)
        Private _session As Session
        Private _criteria, _filter As CriteriaOperator
        Private _objectType As Type
        Public Property TopReturnedObjects As Integer
        Public Property SelectDeleted As Boolean
        Public Property DeleteObjectOnRemove As Boolean
        Public ReadOnly Property Sorting As New SortingCollection
        Public Event ListChanged As ListChangedEventHandler Implements IBindingList.ListChanged
        Private _loadingEnabled As Boolean = True

        Protected Sub New()
            Sorting.Changed = AddressOf Reset
        End Sub

        Public Property LoadingEnabled As Boolean
            Get
                Return _loadingEnabled
            End Get
            Set(value As Boolean)
                _loadingEnabled = value
                If value AndAlso _items IsNot Nothing AndAlso _items.Count = 0 Then Reset()
            End Set
        End Property

        Public Property Session As Session
            Get
                If _session Is Nothing Then _session = XpoDefault.Session
                Return _session
            End Get
            Set(value As Session)
                _session = value
                Reset()
            End Set
        End Property

        Public Overridable Property ObjectType As Type
            Get
                Return _objectType
            End Get
            Set(value As Type)
                _objectType = value
                Reset()
            End Set
        End Property

        Public Property Criteria As CriteriaOperator
            Get
                Return _criteria
            End Get
            Set(value As CriteriaOperator)
                _criteria = value
                Reset()
            End Set
        End Property

        Public Property CriteriaString As String
            Get
                Return CriteriaOperator.ToString(_criteria)
            End Get
            Set(value As String)
                Criteria = CriteriaOperator.Parse(value)
            End Set
        End Property

        Public Property Filter As CriteriaOperator
            Get
                Return _filter
            End Get
            Set(value As CriteriaOperator)
                _filter = value
                _view = Nothing
                OnListChanged(ListChangedType.Reset, -1)
            End Set
        End Property

        ' The items as the store gives them; collections and views say how.
        Friend MustOverride Function Fetch() As List(Of Object)

        Friend Overridable Function ItemProperties() As PropertyDescriptorCollection
            Return If(ObjectType Is Nothing, New PropertyDescriptorCollection(Nothing), TypeDescriptor.GetProperties(ObjectType, {BrowsableAttribute.Yes}))
        End Function

        Friend Overridable Sub OnAdded(item As Object)
        End Sub

        Friend Overridable Sub OnRemoved(item As Object)
        End Sub

        ' Brings loaded items up to date before they are counted or enumerated; associations say how.
        Friend Overridable Sub Sync(items As List(Of Object))
        End Sub

        Friend Overridable Function CreateItem() As Object
            Throw New NotSupportedException()
        End Function

        Friend ReadOnly Property Items As List(Of Object)
            Get
                If _items Is Nothing Then
                    _items = Fetch()
                    _view = Nothing
                End If
                Return _items
            End Get
        End Property

        Friend Sub SetItems(items As List(Of Object))
            _items = items
            _view = Nothing
            OnListChanged(ListChangedType.Reset, -1)
        End Sub

        Private ReadOnly Property View As List(Of Object)
            Get
                Dim all = Items
                If _view Is Nothing Then _view = If(_filter Is Nothing, all, all.Where(Function(o) CriteriaOperator.Fit(_filter, o)).ToList())
                Return _view
            End Get
        End Property

        Private Sub Reset()
            _items = Nothing
            _view = Nothing
            OnListChanged(ListChangedType.Reset, -1)
        End Sub

        Protected Sub OnListChanged(type As ListChangedType, index As Integer)
            RaiseEvent ListChanged(Me, New ListChangedEventArgs(type, index))
        End Sub

        Public Sub Load()
            Dim i = Items
        End Sub

        ''' <summary>Loads at once, then hands the loaded objects to the callback.</summary>
        Public Sub LoadAsync(Optional callback As AsyncLoadObjectsCallback = Nothing)
            ' XPO loads on a background thread and calls back later; here both the load and the
            ' callback finish on the calling thread before LoadAsync returns.
            Load()
            callback?.Invoke(Items.ToArray(), Nothing)
        End Sub

        Public Sub Reload()
            Reset()
        End Sub

        Public ReadOnly Property Count As Integer Implements ICollection.Count
            Get
                SyncItems()
                Return View.Count
            End Get
        End Property

        Default Public Property Item(index As Integer) As Object Implements IList.Item
            Get
                If index = 0 Then SyncItems() ' a pass over the items starts here
                Return View(index)
            End Get
            Set(value As Object)
                Throw New NotSupportedException()
            End Set
        End Property

        Public Function [Object](index As Integer) As Object
            Return Item(index)
        End Function

        ''' <summary>The collection's object whose key equals the given one, or Nothing.</summary>
        Public Function Lookup(key As Object) As Object
            SyncItems()
            Dim k = XPDictionary.Default.GetClassInfo(ObjectType).KeyProperty
            Return Items.FirstOrDefault(Function(o) Equals(k.GetValue(o), key))
        End Function

        Public Function Add(newObject As Object) As Integer Implements IList.Add
            Dim i = IndexOf(newObject)
            If i >= 0 Then Return i
            Items.Add(newObject)
            OnAdded(newObject)
            _view = Nothing
            i = IndexOf(newObject)
            OnListChanged(ListChangedType.ItemAdded, i)
            Return i
        End Function

        Public Sub AddRange(objects As ICollection)
            For Each o In objects
                Add(o)
            Next
        End Sub

        Public Sub Remove(theObject As Object) Implements IList.Remove
            Dim i = IndexOf(theObject)
            If Not Items.Remove(theObject) Then Return
            _view = Nothing
            OnRemoved(theObject)
            If DeleteObjectOnRemove AndAlso TypeOf theObject Is PersistentBase Then DirectCast(theObject, PersistentBase).Delete()
            OnListChanged(ListChangedType.ItemDeleted, i)
        End Sub

        Public Sub RemoveAt(index As Integer) Implements IList.RemoveAt
            Remove(Item(index))
        End Sub

        Public Function Contains(value As Object) As Boolean Implements IList.Contains
            Return View.Contains(value)
        End Function

        Public Function IndexOf(value As Object) As Integer Implements IList.IndexOf
            Return View.IndexOf(value)
        End Function

        Public Sub Clear() Implements IList.Clear
            For Each o In Items.ToList()
                Remove(o)
            Next
        End Sub

        Private Sub Insert(index As Integer, value As Object) Implements IList.Insert
            Add(value)
        End Sub

        Private Sub SyncItems()
            If _items Is Nothing Then Return
            Dim before = _items.Count
            Sync(_items)
            _view = Nothing
            If _items.Count <> before Then OnListChanged(ListChangedType.Reset, -1)
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            SyncItems()
            Return View.ToList().GetEnumerator()
        End Function

        Private Sub CopyTo(array As Array, index As Integer) Implements ICollection.CopyTo
            DirectCast(View, ICollection).CopyTo(array, index)
        End Sub

        Private ReadOnly Property IsSynchronized As Boolean Implements ICollection.IsSynchronized
            Get
                Return False
            End Get
        End Property

        Private ReadOnly Property SyncRoot As Object Implements ICollection.SyncRoot
            Get
                Return Me
            End Get
        End Property

        Private ReadOnly Property IsReadOnly As Boolean Implements IList.IsReadOnly
            Get
                Return False
            End Get
        End Property

        Private ReadOnly Property IsFixedSize As Boolean Implements IList.IsFixedSize
            Get
                Return False
            End Get
        End Property

        Private Function AddNew() As Object Implements IBindingList.AddNew
            Dim o = CreateItem()
            Add(o)
            Return o
        End Function

        Private ReadOnly Property AllowNew As Boolean Implements IBindingList.AllowNew
            Get
                Return TypeOf Me Is XPCollection
            End Get
        End Property

        Private ReadOnly Property AllowEdit As Boolean Implements IBindingList.AllowEdit
            Get
                Return True
            End Get
        End Property

        Private ReadOnly Property AllowRemove As Boolean Implements IBindingList.AllowRemove
            Get
                Return True
            End Get
        End Property

        Private ReadOnly Property SupportsChangeNotification As Boolean Implements IBindingList.SupportsChangeNotification
            Get
                Return True
            End Get
        End Property

        Private ReadOnly Property SupportsSearching As Boolean Implements IBindingList.SupportsSearching
            Get
                Return False
            End Get
        End Property

        Private ReadOnly Property SupportsSorting As Boolean Implements IBindingList.SupportsSorting
            Get
                Return False
            End Get
        End Property

        Private ReadOnly Property IsSorted As Boolean Implements IBindingList.IsSorted
            Get
                Return False
            End Get
        End Property

        Private ReadOnly Property SortProperty As PropertyDescriptor Implements IBindingList.SortProperty
            Get
                Return Nothing
            End Get
        End Property

        Private ReadOnly Property SortDirection As ListSortDirection Implements IBindingList.SortDirection
            Get
                Return ListSortDirection.Ascending
            End Get
        End Property

        Private Sub AddIndex([property] As PropertyDescriptor) Implements IBindingList.AddIndex
        End Sub

        Private Sub ApplySort([property] As PropertyDescriptor, direction As ListSortDirection) Implements IBindingList.ApplySort
            Throw New NotSupportedException()
        End Sub

        Private Function Find([property] As PropertyDescriptor, key As Object) As Integer Implements IBindingList.Find
            Throw New NotSupportedException()
        End Function

        Private Sub RemoveIndex([property] As PropertyDescriptor) Implements IBindingList.RemoveIndex
        End Sub

        Private Sub RemoveSort() Implements IBindingList.RemoveSort
        End Sub

        Private Function GetItemProperties(listAccessors As PropertyDescriptor()) As PropertyDescriptorCollection Implements ITypedList.GetItemProperties
            Return New PlaceholderProperties(ItemProperties())
        End Function

        Private Function GetListName(listAccessors As PropertyDescriptor()) As String Implements ITypedList.GetListName
            Return If(ObjectType?.Name, "")
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ' Objects of one class from the session: criteria, sorting, top count; or the objects of an association.
    Public Class XPCollection
        Inherits XPBaseCollection
        Private ReadOnly _owner As PersistentBase
        Private ReadOnly _reference As XPMemberInfo

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub

        Public Sub New(session As Session, objType As Type, Optional loadingEnabled As Boolean = True)
            Me.Session = session
            ObjectType = objType
            Me.LoadingEnabled = loadingEnabled
        End Sub

        Public Sub New(session As Session, objType As Type, criteria As CriteriaOperator, ParamArray sortProperties As SortProperty())
            Me.New(session, objType)
            Me.Criteria = criteria
            Sorting.AddRange(sortProperties)
        End Sub

        Friend Sub New(session As Session, objType As Type, owner As PersistentBase, collectionMember As XPMemberInfo)
            Me.New(session, objType)
            _owner = owner
            Dim ci = XPDictionary.Default.GetClassInfo(objType)
            Dim refs = ci.Columns.Where(Function(m) m.ReferenceType IsNot Nothing AndAlso m.MemberType.IsInstanceOfType(owner)).ToList()
            _reference = If(refs.FirstOrDefault(Function(m) collectionMember?.AssociationName IsNot Nothing AndAlso m.AssociationName = collectionMember.AssociationName), refs.FirstOrDefault())
        End Sub

        Friend Overrides Function Fetch() As List(Of Object)
            If Not LoadingEnabled OrElse ObjectType Is Nothing OrElse (_owner IsNot Nothing AndAlso _reference Is Nothing) Then Return New List(Of Object)
            Dim crit = Criteria
            If _owner IsNot Nothing Then crit = GroupOperator.Combine(GroupOperatorType.And, New OwnerCriterion(_reference, _owner), crit)
            Dim objs = Session.GetObjects(XPDictionary.Default.GetClassInfo(ObjectType), crit, SelectDeleted)
            Dim sorted = SortProperty.Sort(objs, Sorting, Function(o, s) s.Property.Eval(o))
            If TopReturnedObjects > 0 Then sorted = sorted.Take(TopReturnedObjects).ToList()
            Return sorted.Cast(Of Object)().ToList()
        End Function

        ' The objects in memory whose reference now points at the owner join the association; those moved elsewhere leave it.
        ' Any collection drops the objects deleted since it loaded them, unless it selects deleted ones.
        Friend Overrides Sub Sync(items As List(Of Object))
            If Not SelectDeleted Then items.RemoveAll(Function(o) TypeOf o Is PersistentBase AndAlso DirectCast(o, PersistentBase).DeletedFlag)
            If _owner Is Nothing OrElse _reference Is Nothing Then Return
            items.RemoveAll(Function(o) TypeOf o Is PersistentBase AndAlso (DirectCast(o, PersistentBase).DeletedFlag OrElse _reference.GetValue(o) IsNot _owner))
            Dim present As New HashSet(Of Object)(items)
            items.AddRange(Session.InMemoryObjects(XPDictionary.Default.GetClassInfo(ObjectType)).Where(Function(o) Not o.DeletedFlag AndAlso Not present.Contains(o) AndAlso
                _reference.Owner.ClassType.IsInstanceOfType(o) AndAlso _reference.GetValue(o) Is _owner AndAlso CriteriaOperator.Fit(Criteria, o)))
        End Sub

        Friend Overrides Sub OnAdded(item As Object)
            If _reference IsNot Nothing Then _reference.SetValue(item, _owner)
        End Sub

        Friend Overrides Sub OnRemoved(item As Object)
            If _reference IsNot Nothing AndAlso _reference.GetValue(item) Is _owner Then _reference.SetValue(item, Nothing)
        End Sub

        Friend Overrides Function CreateItem() As Object
            Return XPDictionary.Default.GetClassInfo(ObjectType).CreateNewObject(Session)
        End Function

        ' The objects of an association: those whose reference points at the owner.
        Private Class OwnerCriterion
            Inherits CriteriaOperator
            Private ReadOnly _m As XPMemberInfo, _owner As Object
            Public Sub New(m As XPMemberInfo, owner As Object)
                _m = m
                _owner = owner
            End Sub
            Friend Overrides Function Eval(obj As Object) As Object
                Return _m.Owner.ClassType.IsInstanceOfType(obj) AndAlso _m.GetValue(obj) Is _owner
            End Function
        End Class
    End Class

    Public Class XPCollection(Of T)
        Inherits XPCollection
        Implements IEnumerable(Of T)

        Public Sub New()
            MyBase.New(Nothing, GetType(T))
        End Sub

        Public Sub New(session As Session, Optional loadingEnabled As Boolean = True)
            MyBase.New(session, GetType(T), loadingEnabled)
        End Sub

        Public Sub New(session As Session, criteria As CriteriaOperator, ParamArray sortProperties As SortProperty())
            MyBase.New(session, GetType(T), criteria, sortProperties)
        End Sub

        Friend Sub New(session As Session, owner As PersistentBase, collectionMember As XPMemberInfo)
            MyBase.New(session, GetType(T), owner, collectionMember)
        End Sub

        Default Public Shadows ReadOnly Property Item(index As Integer) As T
            Get
                Return DirectCast(MyBase.Item(index), T)
            End Get
        End Property

        Public Shadows Function [Object](index As Integer) As T
            Return Item(index)
        End Function

        Public Shadows Function GetEnumerator() As IEnumerator(Of T) Implements IEnumerable(Of T).GetEnumerator
            Return MyBase.GetEnumerator().Cast(Of T)().GetEnumerator()
        End Function
    End Class

    Friend Module EnumeratorExtensions
        <Runtime.CompilerServices.Extension>
        Function Cast(Of T)(e As IEnumerator) As IEnumerable(Of T)
            Dim list As New List(Of T)
            While e.MoveNext()
                list.Add(DirectCast(e.Current, T))
            End While
            Return list
        End Function
    End Module

    ' A record of a view: values by position or by name.
    <TypeDescriptionProvider(GetType(ViewRecordProvider))>
    Public Class ViewRecord
        Implements IRecord
        Friend ReadOnly Names As String()
        Friend ReadOnly Values As Object()

        Friend Sub New(names As String(), values As Object())
            Me.Names = names
            Me.Values = values
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As Object
            Get
                Return Values(index)
            End Get
        End Property

        Default Public ReadOnly Property Item(name As String) As Object
            Get
                Return GetValue(name)
            End Get
        End Property

        Friend Function GetValue(name As String) As Object Implements IRecord.GetValue
            Dim i = Array.FindIndex(Names, Function(n) String.Equals(n, name, StringComparison.OrdinalIgnoreCase))
            If i < 0 AndAlso PlaceholderProperty.IsPlaceholder(name) Then Return New PlaceholderProperty(name).GetValue(Me) ' a hidden name, as on a persistent record
            If i < 0 Then Throw New InvalidPropertyPathException("No property " & name & " in the view")
            Return Values(i)
        End Function
    End Class

    Public Class ViewProperty
        Public Property Name As String
        Public Property Sorting As SortDirection
        Public Property [Property] As CriteriaOperator
        Public Property Group As Boolean
        Public Property Fetch As Boolean = True

        Public Sub New()
        End Sub

        Public Sub New(name As String, sorting As SortDirection, [property] As String, group As Boolean, fetch As Boolean)
            Me.New(name, sorting, CriteriaOperator.Parse([property]), group, fetch)
        End Sub

        Public Sub New(name As String, sorting As SortDirection, [property] As CriteriaOperator, group As Boolean, fetch As Boolean)
            Me.Name = name
            Me.Sorting = sorting
            Me.Property = [property]
            Me.Group = group
            Me.Fetch = fetch
        End Sub
    End Class

    Public Class ViewPropertiesCollection
        Inherits List(Of ViewProperty)
        Public Shadows Sub AddRange(properties As ViewProperty())
            MyBase.AddRange(properties)
        End Sub
    End Class

    ' Rows computed from the objects of a class: one per object, or one per group with aggregates.
    Public Class XPView
        Inherits XPBaseCollection
        Public ReadOnly Property Properties As New ViewPropertiesCollection
        Public Property TopReturnedRecords As Integer

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub

        Public Sub New(session As Session, objType As Type)
            Me.Session = session
            ObjectType = objType
        End Sub

        Friend Overrides Function Fetch() As List(Of Object)
            If ObjectType Is Nothing OrElse Not LoadingEnabled Then Return New List(Of Object)
            Dim objs = Session.GetObjects(XPDictionary.Default.GetClassInfo(ObjectType), Criteria)
            Dim names = Properties.Select(Function(p) p.Name).ToArray()
            Dim groups = Properties.Where(Function(p) p.Group).ToList()
            Dim hasAggregate = Properties.Any(Function(p) TypeOf p.Property Is AggregateOperand AndAlso DirectCast(p.Property, AggregateOperand).CollectionProperty Is Nothing)
            Dim rows As New List(Of ViewRecord)
            If groups.Count = 0 AndAlso Not hasAggregate Then
                rows = objs.Select(Function(o) New ViewRecord(names, Properties.Select(Function(p) p.Property?.Eval(o)).ToArray())).ToList()
            Else
                For Each g In objs.GroupBy(Function(o) String.Join(ChrW(1), groups.Select(Function(p) CriteriaOperator.Text(p.Property?.Eval(o)))))
                    Dim first = g.First()
                    rows.Add(New ViewRecord(names, Properties.Select(Function(p) ValueOver(p.Property, g.ToList(), first)).ToArray()))
                Next
            End If
            Dim sorts = Properties.Select(Function(p, i) (p, i)).Where(Function(x) x.p.Sorting <> SortDirection.None).
                Select(Function(x) New SortProperty(New OperandValue(x.i), If(x.p.Sorting = SortDirection.Descending, SortingDirection.Descending, SortingDirection.Ascending))).ToList()
            rows = SortProperty.Sort(rows, sorts, Function(r, s) r.Values(CInt(DirectCast(s.Property, OperandValue).Value)))
            If TopReturnedRecords > 0 Then rows = rows.Take(TopReturnedRecords).ToList()
            Return rows.Cast(Of Object)().ToList()
        End Function

        Private Shared Function ValueOver(p As CriteriaOperator, group As List(Of PersistentBase), first As PersistentBase) As Object
            Dim agg = TryCast(p, AggregateOperand)
            If agg IsNot Nothing AndAlso agg.CollectionProperty Is Nothing Then Return agg.Over(group)
            Return p?.Eval(first)
        End Function

        Friend Overrides Function ItemProperties() As PropertyDescriptorCollection
            Return New PropertyDescriptorCollection(Properties.Select(Function(p) New RecordProperty(p.Name, GetType(Object))).ToArray())
        End Function
    End Class

    Public Class DataViewRecord
        Inherits ViewRecord
        Friend Sub New(names As String(), values As Object())
            MyBase.New(names, values)
        End Sub
    End Class

    Public Class DataViewProperty
        Public Property Name As String
        Public Property ValueType As Type

        Public Sub New()
        End Sub

        Public Sub New(name As String, valueType As Type)
            Me.Name = name
            Me.ValueType = valueType
        End Sub
    End Class

    Public Class DataViewPropertiesCollection
        Inherits List(Of DataViewProperty)
        Public Shadows Sub AddRange(properties As DataViewProperty())
            MyBase.AddRange(properties)
        End Sub
    End Class

    ' Rows of a query's result, typed by its properties; the alias members of the class it was populated from follow its
    ' stored columns, each computed from the row's values.
    Public Class XPDataView
        Inherits XPBaseCollection
        Public ReadOnly Property Properties As New DataViewPropertiesCollection
        Private ReadOnly _aliases As New List(Of XPMemberInfo)

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub

        Public Sub AddProperty(name As String, valueType As Type)
            Properties.Add(New DataViewProperty(name, valueType))
        End Sub

        Public Sub PopulateProperties(classInfo As XPClassInfo)
            Properties.Clear()
            _aliases.Clear()
            For Each m In classInfo.Columns
                AddProperty(m.Name, If(m.ReferenceType?.KeyProperty?.MemberType, m.MemberType))
            Next
            _aliases.AddRange(classInfo.Members.Where(Function(m) m.IsAlias))
            For Each m In _aliases
                AddProperty(m.Name, m.MemberType)
            Next
        End Sub

        Public Sub LoadData(data As SelectedData)
            Dim names = Properties.Select(Function(p) p.Name).ToArray()
            Dim rows As New List(Of Object)
            For Each r In If(data?.ResultSet?.LastOrDefault()?.Rows, New SelectStatementResultRow() {})
                Dim vals(names.Length - 1) As Object
                For i = 0 To Math.Min(names.Length, r.Values.Length) - 1
                    vals(i) = If(r.Values(i) Is Nothing, Nothing, XPMemberInfo.ConvertTo(r.Values(i), If(Properties(i).ValueType, GetType(Object))))
                Next
                Dim rec As New DataViewRecord(names, vals)
                For Each m In _aliases
                    vals(Array.IndexOf(names, m.Name)) = m.GetValue(rec)
                Next
                rows.Add(rec)
            Next
            SetItems(rows)
        End Sub

        Friend Overrides Function Fetch() As List(Of Object)
            Return New List(Of Object)
        End Function

        Friend Overrides Function ItemProperties() As PropertyDescriptorCollection
            Return New PropertyDescriptorCollection(Properties.Select(Function(p) New RecordProperty(p.Name, If(p.ValueType, GetType(Object)))).ToArray())
        End Function
    End Class

    ' Type description of view records: their columns are their properties, so a row is read by name (lookups, grid cells).
    Friend Class ViewRecordProvider
        Inherits TypeDescriptionProvider

        Public Sub New()
            MyBase.New(TypeDescriptor.GetProvider(GetType(Object)))
        End Sub

        Public Overrides Function GetTypeDescriptor(objectType As Type, instance As Object) As ICustomTypeDescriptor
            Dim parent = MyBase.GetTypeDescriptor(objectType, instance)
            Dim rec = TryCast(instance, ViewRecord)
            Return If(rec Is Nothing, parent, New Descriptor(parent, rec))
        End Function

        Private Class Descriptor
            Inherits CustomTypeDescriptor
            Private ReadOnly _rec As ViewRecord

            Public Sub New(parent As ICustomTypeDescriptor, rec As ViewRecord)
                MyBase.New(parent)
                _rec = rec
            End Sub

            Public Overrides Function GetProperties() As PropertyDescriptorCollection
                Return New PropertyDescriptorCollection(_rec.Names.Select(Function(n, i) New RecordProperty(n, If(_rec.Values(i)?.GetType(), GetType(Object)))).ToArray())
            End Function

            Public Overrides Function GetProperties(attributes As Attribute()) As PropertyDescriptorCollection
                Return GetProperties()
            End Function
        End Class
    End Class

    ' A column of view records, for binding.
    Friend Class RecordProperty
        Inherits PropertyDescriptor
        Private ReadOnly _type As Type

        Public Sub New(name As String, type As Type)
            MyBase.New(name, Nothing)
            _type = If(Nullable.GetUnderlyingType(type), type)
        End Sub

        Public Overrides ReadOnly Property ComponentType As Type
            Get
                Return GetType(ViewRecord)
            End Get
        End Property

        Public Overrides ReadOnly Property IsReadOnly As Boolean
            Get
                Return True
            End Get
        End Property

        Public Overrides ReadOnly Property PropertyType As Type
            Get
                Return _type
            End Get
        End Property

        Public Overrides Function CanResetValue(component As Object) As Boolean
            Return False
        End Function

        Public Overrides Function GetValue(component As Object) As Object
            Return DirectCast(component, IRecord).GetValue(Name)
        End Function

        Public Overrides Sub ResetValue(component As Object)
        End Sub

        Public Overrides Sub SetValue(component As Object, value As Object)
            Throw New NotSupportedException()
        End Sub

        Public Overrides Function ShouldSerializeValue(component As Object) As Boolean
            Return False
        End Function
    End Class

    ' LINQ over the objects of a class, loaded from the session.
    Public Class XPQuery(Of T)
        Implements IQueryable(Of T)
        Private ReadOnly _session As Session
        Private _q As IQueryable(Of T)

        Public Sub New(session As Session)
            _session = session
        End Sub

        Private ReadOnly Property Q As IQueryable(Of T)
            Get
                ' XPO translates the query into criteria run by the store; here every object of
                ' the class is loaded once and LINQ to Objects runs over that cached list, so
                ' objects saved or deleted afterwards are not seen by this query.
                If _q Is Nothing Then _q = _session.GetObjects(XPDictionary.Default.GetClassInfo(GetType(T)), Nothing).Cast(Of T)().ToList().AsQueryable()
                Return _q
            End Get
        End Property

        Public ReadOnly Property ElementType As Type Implements IQueryable.ElementType
            Get
                Return GetType(T)
            End Get
        End Property

        Public ReadOnly Property Expression As Linq.Expressions.Expression Implements IQueryable.Expression
            Get
                Return Q.Expression
            End Get
        End Property

        Public ReadOnly Property Provider As IQueryProvider Implements IQueryable.Provider
            Get
                Return Q.Provider
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator(Of T) Implements IEnumerable(Of T).GetEnumerator
            Return Q.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Q.GetEnumerator()
        End Function
    End Class

    ' A grid source over the objects of a class, from the default session.
    Public Class XPInstantFeedbackSource
        Inherits Component
        Implements IListSource
        Public Property ObjectType As Type

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub

        Public ReadOnly Property ContainsListCollection As Boolean Implements IListSource.ContainsListCollection
            Get
                Return False
            End Get
        End Property

        Public Function GetList() As IList Implements IListSource.GetList
            ' XPO's source loads in the background through sessions handed out by its
            ' ResolveSession event; here each call returns a new, ordinary XPCollection over the
            ' default session.
            Return New XPCollection(XpoDefault.Session, ObjectType)
        End Function
    End Class
End Namespace
