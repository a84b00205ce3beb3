' Stand-in for XPO (DevExpress.Xpo): sessions and units of work (identity map, change tracking) over the SQLite store.

Namespace DevExpress.Xpo
    Public Class Session
        Inherits Component
        Implements ISupportInitialize
        <ThreadStatic> Private Shared _loading As Integer

        Private _dataLayer As IDataLayer
        Private _connectionString As String
        Private _autoCreate As AutoCreateOption?
        Private ReadOnly _map As New Dictionary(Of String, Dictionary(Of Object, PersistentBase))(StringComparer.OrdinalIgnoreCase)
        Friend ReadOnly NewObjects As New List(Of PersistentBase)
        Friend ReadOnly ToSave As New List(Of PersistentBase)
        Friend ReadOnly ToDelete As New List(Of PersistentBase)
        Private _disposeOnDisconnect As IDisposable()

        Public Property IsObjectModifiedOnNonPersistentPropertyChange As Boolean?
        Public Property TrackPropertiesModifications As Boolean?

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub

        Public Sub New(dataLayer As IDataLayer, ParamArray disposeOnDisconnect As IDisposable())
            _dataLayer = dataLayer
            _disposeOnDisconnect = disposeOnDisconnect
        End Sub

        Friend Shared ReadOnly Property LoadingObject As Boolean
            Get
                Return _loading > 0
            End Get
        End Property

        Public Property DataLayer As IDataLayer
            Get
                If _dataLayer Is Nothing Then
                    If _connectionString IsNot Nothing Then
                        _dataLayer = XpoDefault.GetDataLayer(_connectionString, If(_autoCreate, AutoCreateOption.SchemaAlreadyExists))
                    Else
                        If XpoDefault.DataLayer Is Nothing Then XpoDefault.DataLayer = New SimpleDataLayer(New InMemoryDataStore())
                        _dataLayer = XpoDefault.DataLayer
                    End If
                End If
                Return _dataLayer
            End Get
            Set(value As IDataLayer)
                _dataLayer = value
            End Set
        End Property

        Public Property ConnectionString As String
            Get
                Return If(_connectionString, Store.ConnectionString)
            End Get
            Set(value As String)
                _connectionString = value
                _dataLayer = Nothing
            End Set
        End Property

        Public Property AutoCreateOption As AutoCreateOption
            Get
                Return If(_autoCreate, Store.AutoCreateOption)
            End Get
            Set(value As AutoCreateOption)
                _autoCreate = value
            End Set
        End Property

        Friend ReadOnly Property Store As InMemoryDataStore
            Get
                Return DirectCast(DataLayer, SimpleDataLayer).Store
            End Get
        End Property

        Public ReadOnly Property Dictionary As XPDictionary
            Get
                ' The stub always returns XPDictionary.Default, whatever the data layer holds,
                ' whereas XPO takes a session's dictionary from its data layer.
                Return XPDictionary.Default
            End Get
        End Property

        Private ReadOnly Property InTransaction As Boolean
            Get
                Return TypeOf Me Is UnitOfWork
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Public Sub Connect()
            Dim dl = DataLayer
        End Sub

        Public Sub Disconnect()
            If _disposeOnDisconnect IsNot Nothing Then
                For Each d In _disposeOnDisconnect
                    d?.Dispose()
                Next
                _disposeOnDisconnect = Nothing
            End If
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Disconnect()
            MyBase.Dispose(disposing)
        End Sub

        Public Function GetClassInfo(Of T)() As XPClassInfo
            Return XPDictionary.Default.GetClassInfo(GetType(T))
        End Function

        Public Function GetClassInfo(theObject As Object) As XPClassInfo
            Return XPDictionary.Default.GetClassInfo(theObject)
        End Function

        Public Function Query(Of T)() As XPQuery(Of T)
            Return New XPQuery(Of T)(Me)
        End Function

        Public Function BeginNestedUnitOfWork() As NestedUnitOfWork
            Return New NestedUnitOfWork(Me)
        End Function

        Public Sub UpdateSchema(ParamArray types As Type())
            Dim infos = If(types IsNot Nothing AndAlso types.Length > 0, types.Select(Function(t) XPDictionary.Default.GetClassInfo(t)),
                           XPDictionary.Default.ClassesOf(AppDomain.CurrentDomain.GetAssemblies().Where(Function(a) Not a.IsDynamic AndAlso a.GetReferencedAssemblies().Any(Function(r) r.Name = "DevExpress.Xpo")).ToArray()))
            For Each ci In infos
                If ci.IsPersistent AndAlso ci.KeyProperty IsNot Nothing Then Store.EnsureTable(ci)
            Next
        End Sub

        Public Sub UpdateSchema(ParamArray assemblies As Reflection.Assembly())
            UpdateSchema(assemblies.SelectMany(Function(a) XPDictionary.Default.ClassesOf(a)).Select(Function(ci) ci.ClassType).ToArray())
        End Sub

        ''' <summary>
        ''' Empty here, so no type records are ever written, unlike XPO, which writes a record for
        ''' each persistent class type to the store.
        ''' </summary>
        Public Sub CreateObjectTypeRecords()
        End Sub

        ''' <summary>
        ''' Empty here, whereas XPO physically removes the rows of objects marked deleted. Write in
        ''' this stub already deletes rows outright, so no marked rows are left to purge.
        ''' </summary>
        Public Sub PurgeDeletedObjects()
        End Sub

        ' ---- identity map and loading ----

        Friend Shared Function NormKey(v As Object) As Object
            v = InMemoryDataStore.ToDb(v)
            If TypeOf v Is Integer OrElse TypeOf v Is Short OrElse TypeOf v Is Byte Then Return Convert.ToInt64(v)
            If TypeOf v Is String Then Return CStr(v).ToLowerInvariant()
            Return v
        End Function

        Private Function MapOf(ci As XPClassInfo) As Dictionary(Of Object, PersistentBase)
            Dim m As Dictionary(Of Object, PersistentBase) = Nothing
            If Not _map.TryGetValue(ci.TableName, m) Then
                m = New Dictionary(Of Object, PersistentBase)
                _map(ci.TableName) = m
            End If
            Return m
        End Function

        Private Sub Register(obj As PersistentBase)
            Dim ci = obj.ClassInfo
            MapOf(ci)(NormKey(ci.KeyProperty.GetValue(obj))) = obj
        End Sub

        Friend Sub RegisterNew(obj As PersistentBase)
            NewObjects.Add(obj)
        End Sub

        ' The object of a row: the one already in the identity map, or a new one filled from the row.
        Private Function Materialize(ci As XPClassInfo, row As Object(), Optional refill As Boolean = False) As PersistentBase
            Dim cols = ci.Columns
            Dim key = NormKey(row(Array.IndexOf(cols, ci.KeyProperty)))
            Dim map = MapOf(ci)
            Dim obj As PersistentBase = Nothing
            If map.TryGetValue(key, obj) AndAlso Not refill AndAlso Not Outdated(obj, row) Then Return obj
            If obj Is Nothing Then
                _loading += 1
                Try
                    If ci.ClassType.GetConstructor({GetType(Session)}) IsNot Nothing Then
                        obj = DirectCast(Activator.CreateInstance(ci.ClassType, Me), PersistentBase)
                    Else
                        obj = DirectCast(Activator.CreateInstance(ci.ClassType), PersistentBase)
                        obj.Attach(Me)
                    End If
                Finally
                    _loading -= 1
                End Try
                obj.IsNew = False
                map(key) = obj
            End If
            Fill(obj, row)
            Return obj
        End Function

        ' An unchanged object of the identity map whose stored version moved on is read again, as XPO does by its optimistic
        ' lock field (lite objects have none); the stand-in keeps no version: a row unlike the one the object holds tells (a
        ' REAL column reads back as Single, so the two are compared at that precision).
        Private Shared Function Outdated(obj As PersistentBase, row As Object()) As Boolean
            If TypeOf obj Is XPLiteObject OrElse obj.Stored Is Nothing OrElse IsModified(obj) Then Return False
            Dim cols = obj.ClassInfo.Columns
            For i = 0 To cols.Length - 1
                Dim v = InMemoryDataStore.ToDb(row(i)), was = obj.Stored(i)
                If TypeOf v Is Single AndAlso CriteriaOperator.IsNumber(was) Then was = Convert.ToSingle(was)
                If cols(i).Converter Is Nothing AndAlso Not If(CriteriaOperator.IsNumber(v) AndAlso CriteriaOperator.IsNumber(was), CriteriaOperator.Compare(v, was) = 0, SameValue(v, was)) Then Return True
            Next
            Return False
        End Function

        Private Sub Fill(obj As PersistentBase, row As Object())
            Dim cols = obj.ClassInfo.Columns
            _loading += 1
            Try
                For i = 0 To cols.Length - 1
                    Dim m = cols(i), v = row(i)
                    If m.ReferenceType IsNot Nothing Then
                        v = If(v Is Nothing OrElse TypeOf v Is DBNull, Nothing, GetObjectByKey(m.ReferenceType, v))
                    ElseIf m.Converter IsNot Nothing AndAlso Not m.MemberType.IsInstanceOfType(v) Then
                        v = m.Converter.ConvertFromStorageType(v)
                    ElseIf m.MemberType Is GetType(Object) Then
                        v = XPMemberInfo.FromTagged(v)
                    End If
                    m.SetValue(obj, v)
                Next
            Finally
                _loading -= 1
            End Try
            obj.Stored = Snapshot(obj)
        End Sub

        Private Shared Function Snapshot(obj As PersistentBase) As Object()
            Return obj.ClassInfo.Columns.Select(Function(m) ColumnValue(m, obj)).ToArray()
        End Function

        ' A column's value as the store keeps it; a converted one stays as it is until written, and is compared by identity.
        Private Shared Function ColumnValue(m As XPMemberInfo, obj As PersistentBase) As Object
            Dim v = m.GetValue(obj)
            Return If(m.Converter IsNot Nothing, v, InMemoryDataStore.ToDb(If(m.MemberType Is GetType(Object), XPMemberInfo.ToTagged(v), v)))
        End Function

        Private Shared Function ToStore(m As XPMemberInfo, v As Object) As Object
            Return If(m.Converter IsNot Nothing, InMemoryDataStore.ToDb(m.Converter.ConvertToStorageType(v)), v)
        End Function

        Private Shared Function SameValue(a As Object, b As Object) As Boolean
            If TypeOf a Is Byte() AndAlso TypeOf b Is Byte() Then Return DirectCast(a, Byte()).SequenceEqual(DirectCast(b, Byte()))
            Return Object.Equals(a, b)
        End Function

        Friend Shared Function IsStored(ci As XPClassInfo) As Boolean
            Return ci.IsPersistent AndAlso ci.KeyProperty IsNot Nothing
        End Function

        Public Function GetObjectByKey(classInfo As XPClassInfo, id As Object) As Object
            If id Is Nothing Then Return Nothing
            Dim key = NormKey(id)
            For Each ci In classInfo.StoredClasses()
                Dim obj As PersistentBase = Nothing
                If MapOf(ci).TryGetValue(key, obj) Then Return If(obj.DeletedFlag, Nothing, obj)
            Next
            For Each n In NewObjects
                If classInfo.ClassType.IsInstanceOfType(n) AndAlso n.ClassInfo.KeyProperty IsNot Nothing AndAlso Object.Equals(NormKey(n.ClassInfo.KeyProperty.GetValue(n)), key) Then Return n
            Next
            For Each ci In classInfo.StoredClasses()
                Dim rows = Store.SelectRows(ci, InMemoryDataStore.ToDb(id))
                If rows.Count > 0 Then Return Materialize(ci, rows(0))
            Next
            Return Nothing
        End Function

        Public Function GetObjectByKey(classType As Type, id As Object) As Object
            Return GetObjectByKey(XPDictionary.Default.GetClassInfo(classType), id)
        End Function

        Public Function GetObjectByKey(Of T)(id As Object) As T
            Return DirectCast(GetObjectByKey(GetType(T), id), T)
        End Function

        Public Function GetObjectByKey(Of T)(id As Object, alwaysGetFromStore As Boolean) As T
            Dim o = GetObjectByKey(Of T)(id)
            If alwaysGetFromStore AndAlso o IsNot Nothing Then Reload(o)
            Return o
        End Function

        ' The objects of a class (its table and those of the classes deriving from it, plus those the session holds; a new
        ' object only once saved, unless the session is a unit of work) that fit the criterion.
        Friend Function GetObjects(ci As XPClassInfo, criteria As CriteriaOperator, Optional selectDeleted As Boolean = False) As List(Of PersistentBase)
            Dim result As New List(Of PersistentBase)
            For Each sc In ci.StoredClasses()
                For Each row In Store.SelectRows(sc, Nothing, Equalities(criteria, sc))
                    result.Add(Materialize(sc, row))
                Next
            Next
            Dim seen As New HashSet(Of PersistentBase)(result)
            result.AddRange(InMemoryObjects(ci).Where(Function(n) Not seen.Contains(n) AndAlso (InTransaction OrElse Not n.IsNew)))
            Return result.Where(Function(o) (selectDeleted OrElse Not o.DeletedFlag) AndAlso CriteriaOperator.Fit(criteria, o)).ToList()
        End Function

        ' The objects of a class that the session holds in memory, without asking the store.
        Friend Function InMemoryObjects(ci As XPClassInfo) As IEnumerable(Of PersistentBase)
            Return ci.StoredClasses().SelectMany(Function(sc) MapOf(sc).Values).Concat(NewObjects.Where(Function(n) ci.ClassType.IsInstanceOfType(n) AndAlso IsStored(n.ClassInfo))).Distinct()
        End Function

        ' The parts of a criterion "[column] = value" that the store can check itself; the criterion is still applied to what it returns.
        Private Shared Function Equalities(criteria As CriteriaOperator, ci As XPClassInfo) As List(Of KeyValuePair(Of XPMemberInfo, Object))
            Dim result As New List(Of KeyValuePair(Of XPMemberInfo, Object))
            Dim g = TryCast(criteria, GroupOperator)
            Dim parts = If(g IsNot Nothing AndAlso g.OperatorType = GroupOperatorType.And, g.Operands, New List(Of CriteriaOperator) From {criteria})
            For Each b In parts.OfType(Of BinaryOperator)().Where(Function(x) x.OperatorType = BinaryOperatorType.Equal)
                Dim p = TryCast(b.LeftOperand, OperandProperty), v = TryCast(b.RightOperand, OperandValue)
                If p Is Nothing OrElse v Is Nothing Then Continue For
                Dim m = ci.FindMember(p.PropertyName)
                Dim t = v.Value?.GetType()
                If m Is Nothing OrElse Not m.IsPersistent OrElse m.Converter IsNot Nothing OrElse m.MemberType Is GetType(Object) OrElse InMemoryDataStore.ToDb(v.Value) Is DBNull.Value OrElse Not (t.IsPrimitive OrElse t.IsEnum OrElse t Is GetType(String) OrElse
                    t Is GetType(Decimal) OrElse t Is GetType(Date) OrElse t Is GetType(Guid) OrElse TypeOf v.Value Is PersistentBase AndAlso m.ReferenceType IsNot Nothing) Then Continue For
                result.Add(New KeyValuePair(Of XPMemberInfo, Object)(m, v.Value))
            Next
            Return result
        End Function

        Public Function FindObject(classType As Type, criteria As CriteriaOperator) As Object
            Return GetObjects(XPDictionary.Default.GetClassInfo(classType), criteria).FirstOrDefault()
        End Function

        Public Function FindObject(Of T)(criteria As CriteriaOperator) As T
            Return DirectCast(FindObject(GetType(T), criteria), T)
        End Function

        ''' <summary>
        ''' The stub ignores selectDeleted, so objects marked deleted are never returned. In XPO,
        ''' passing True includes them.
        ''' </summary>
        Public Function FindObject(Of T)(criteria As CriteriaOperator, selectDeleted As Boolean) As T
            Return FindObject(Of T)(criteria)
        End Function

        Public Function Evaluate(classType As Type, expression As CriteriaOperator, criteria As CriteriaOperator) As Object
            Dim objs = GetObjects(XPDictionary.Default.GetClassInfo(classType), criteria)
            Dim agg = TryCast(expression, AggregateOperand)
            If agg IsNot Nothing AndAlso agg.CollectionProperty Is Nothing Then Return agg.Over(objs)
            If TypeOf expression Is UnknownOperator Then Return Nothing ' a hidden expression has no value
            Return If(objs.Count = 0 OrElse expression Is Nothing, Nothing, expression.Eval(objs(0)))
        End Function

        Public Function Evaluate(Of T)(expression As CriteriaOperator, criteria As CriteriaOperator) As Object
            Return Evaluate(GetType(T), expression, criteria)
        End Function

        ' ---- saving and deleting ----

        Public Function GetObjectsToSave() As ICollection
            Return Changed().ToList()
        End Function

        ' The objects whose stored form differs from what was loaded, and those asked to be saved.
        Private Function Changed() As IEnumerable(Of PersistentBase)
            Dim objs = NewObjects.Concat(ToSave).Concat(_map.Values.SelectMany(Function(m) m.Values)).Distinct().ToList()
            Return objs.Where(Function(o) Not o.DeletedFlag AndAlso IsStored(o.ClassInfo) AndAlso (o.IsNew OrElse IsModified(o)))
        End Function

        Private Shared Function IsModified(o As PersistentBase) As Boolean
            If o.Stored Is Nothing Then Return True
            Dim now = Snapshot(o)
            Return Enumerable.Range(0, now.Length).Any(Function(i) Not SameValue(now(i), o.Stored(i)))
        End Function

        Public Sub Save(theObject As Object)
            Dim o = TryCast(theObject, PersistentBase)
            If o Is Nothing OrElse o.DeletedFlag Then Return
            If InTransaction Then
                If Not ToSave.Contains(o) Then ToSave.Add(o)
                Return
            End If
            Write({o}, New PersistentBase() {})
        End Sub

        Public Sub Save(objects As ICollection)
            For Each o In objects.Cast(Of Object)().ToList()
                Save(o)
            Next
        End Sub

        ''' <summary>
        ''' Once written, the object's row is gone from the table. XPO instead keeps the row and
        ''' marks it deleted for classes with deferred deletion, which is the default for XPObject
        ''' and XPCustomObject.
        ''' </summary>
        Public Sub Delete(theObject As Object)
            Dim o = TryCast(theObject, PersistentBase)
            If o Is Nothing OrElse o.DeletedFlag Then Return
            o.RaiseDeleting()
            For Each m In o.ClassInfo.Members.Where(Function(x) x.IsAssociationList AndAlso x.IsAggregated)
                Delete(DirectCast(m.GetValue(o), ICollection))
            Next
            o.DeletedFlag = True
            If InTransaction Then
                If Not ToDelete.Contains(o) Then ToDelete.Add(o)
                Return
            End If
            Write(New PersistentBase() {}, {o})
        End Sub

        Public Sub Delete(objects As ICollection)
            If objects Is Nothing Then Return
            For Each o In objects.Cast(Of Object)().ToList()
                Delete(o)
            Next
        End Sub

        ' Writes objects to the store in one transaction: keys first, then rows.
        Friend Sub Write(saves As IEnumerable(Of PersistentBase), deletes As IEnumerable(Of PersistentBase))
            Dim toWrite = saves.Where(Function(o) IsStored(o.ClassInfo)).Distinct().ToList()
            Dim written As New HashSet(Of PersistentBase)(toWrite)
            ' New objects referenced by those saved are saved with them.
            Dim i = 0
            While i < toWrite.Count
                For Each m In toWrite(i).ClassInfo.Columns.Where(Function(c) c.ReferenceType IsNot Nothing)
                    Dim r = TryCast(m.GetValue(toWrite(i)), PersistentBase)
                    If r IsNot Nothing AndAlso r.IsNew AndAlso Not r.DeletedFlag AndAlso IsStored(r.ClassInfo) AndAlso written.Add(r) Then toWrite.Add(r)
                Next
                i += 1
            End While
            For Each o In toWrite
                o.RaiseSaving()
            Next
            For Each o In toWrite.Where(Function(x) x.IsNew)
                Dim k = o.ClassInfo.KeyProperty
                Dim kv = k.GetValue(o)
                If k.MemberType Is GetType(Guid) AndAlso k.IsAutoGenerate AndAlso CType(kv, Guid) = Guid.Empty Then
                    k.SetValue(o, Guid.NewGuid())
                ElseIf k.IsAutoGenerate AndAlso CriteriaOperator.IsNumber(kv) AndAlso Convert.ToInt64(kv) <= 0 Then
                    k.SetValue(o, Store.NextKey(o.ClassInfo))
                End If
            Next
            Dim dels = deletes.Where(Function(o) Not o.IsNew AndAlso IsStored(o.ClassInfo)).ToList()
            Store.BeginTransaction()
            Try
                For Each o In toWrite
                    Dim ci = o.ClassInfo
                    Dim now = Snapshot(o)
                    If o.IsNew Then
                        Store.Insert(ci, now.Select(Function(v, c) ToStore(ci.Columns(c), v)).ToArray())
                    Else
                        Dim cols As New List(Of String), vals As New List(Of Object)
                        For c = 0 To now.Length - 1
                            If o.Stored Is Nothing OrElse Not SameValue(now(c), o.Stored(c)) Then cols.Add(ci.Columns(c).MappingField) : vals.Add(ToStore(ci.Columns(c), now(c)))
                        Next
                        ' Neither this update nor the delete below checks an optimistic lock
                        ' version, so a row changed in the store meanwhile is simply overwritten.
                        ' XPO throws LockingException in that case.
                        If cols.Count > 0 Then Store.Update(ci, now(Array.IndexOf(ci.Columns, ci.KeyProperty)), cols, vals)
                    End If
                Next
                For Each o In dels
                    Store.Delete(o.ClassInfo, InMemoryDataStore.ToDb(o.ClassInfo.KeyProperty.GetValue(o)))
                Next
                Store.EndTransaction(True)
            Catch
                Store.EndTransaction(False)
                Throw
            End Try
            Dim gone As New HashSet(Of PersistentBase)(deletes)
            gone.UnionWith(toWrite)
            NewObjects.RemoveAll(AddressOf gone.Contains)
            ToSave.RemoveAll(AddressOf gone.Contains)
            ToDelete.RemoveAll(AddressOf gone.Contains)
            For Each o In toWrite
                o.Stored = Snapshot(o)
                o.IsNew = False
                Register(o)
                o.RaiseSaved()
            Next
            For Each o In deletes
                If Not o.IsNew AndAlso IsStored(o.ClassInfo) Then MapOf(o.ClassInfo).Remove(NormKey(o.ClassInfo.KeyProperty.GetValue(o)))
            Next
        End Sub

        Friend Sub CommitTransaction()
            Dim saves = Changed().ToList()
            Dim dels = ToDelete.ToList()
            Write(saves, dels)
            AfterCommit(saves.Concat(dels))
        End Sub

        Friend Overridable Sub AfterCommit(objects As IEnumerable(Of PersistentBase))
        End Sub

        Public Sub RollbackTransaction()
            For Each o In _map.Values.SelectMany(Function(m) m.Values).ToList()
                o.DeletedFlag = False
                If o.Stored IsNot Nothing AndAlso IsModified(o) Then Fill(o, o.Stored)
            Next
            NewObjects.Clear()
            ToSave.Clear()
            ToDelete.Clear()
        End Sub

        Public Sub Reload(theObject As Object)
            Dim o = TryCast(theObject, PersistentBase)
            If o Is Nothing OrElse o.IsNew OrElse Not IsStored(o.ClassInfo) Then Return
            Dim rows = Store.SelectRows(o.ClassInfo, InMemoryDataStore.ToDb(o.ClassInfo.KeyProperty.GetValue(o)))
            If rows.Count > 0 Then Materialize(o.ClassInfo, rows(0), True)
        End Sub

        ''' <summary>
        ''' The stub ignores forceAggregatesReload. In XPO, True also reloads the object's
        ''' aggregated objects.
        ''' </summary>
        Public Sub Reload(theObject As Object, forceAggregatesReload As Boolean)
            Reload(theObject)
        End Sub

        Public Sub DropIdentityMap()
            _map.Clear()
        End Sub

        ' ---- the store's own SQL ----

        Public Function ExecuteNonQuery(sql As String) As Integer
            Return Store.Execute(sql)
        End Function

        Public Function ExecuteNonQuery(sql As String, parameterNames As String(), parameterValues As Object()) As Integer
            Return Store.Execute(sql, parameterNames, parameterValues)
        End Function

        Public Function ExecuteScalar(sql As String) As Object
            Return Store.Scalar(sql)
        End Function

        Public Function ExecuteScalar(sql As String, parameterNames As String(), parameterValues As Object()) As Object
            Return Store.Scalar(sql, parameterNames, parameterValues)
        End Function

        Public Function ExecuteQuery(sql As String) As SelectedData
            Return Store.Query(sql, Nothing, Nothing, False)
        End Function

        Public Function ExecuteQuery(sql As String, parameterNames As String(), parameterValues As Object()) As SelectedData
            Return Store.Query(sql, parameterNames, parameterValues, False)
        End Function

        Public Function ExecuteQueryWithMetadata(sql As String) As SelectedData
            Return Store.Query(sql, Nothing, Nothing, True)
        End Function

        Public Function ExecuteQueryWithMetadata(sql As String, parameterNames As String(), parameterValues As Object()) As SelectedData
            Return Store.Query(sql, parameterNames, parameterValues, True)
        End Function
    End Class

    Public Class UnitOfWork
        Inherits Session

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub

        Public Sub New(dataLayer As IDataLayer, ParamArray disposeOnDisconnect As IDisposable())
            MyBase.New(dataLayer, disposeOnDisconnect)
        End Sub

        Public Sub CommitChanges()
            CommitTransaction()
        End Sub
    End Class

    ' Works on the store of its parent; what it commits is reloaded into the parent's objects.
    Public Class NestedUnitOfWork
        Inherits UnitOfWork
        Private ReadOnly _parent As Session

        Friend Sub New(parent As Session)
            ' In XPO, a nested unit of work commits into its parent session, and nothing reaches
            ' the store until the parent commits. This one shares the parent's data layer, so its
            ' commit writes to the store at once.
            MyBase.New(parent.DataLayer)
            _parent = parent
        End Sub

        Friend Overrides Sub AfterCommit(objects As IEnumerable(Of PersistentBase))
            For Each o In objects
                Dim p = TryCast(_parent.GetObjectByKey(o.ClassInfo, o.ClassInfo.KeyProperty.GetValue(o)), PersistentBase)
                If p IsNot Nothing AndAlso o.DeletedFlag Then p.DeletedFlag = True Else If p IsNot Nothing Then _parent.Reload(p)
            Next
        End Sub
    End Class

    ' A unit of work that can write its changes before its commit; the store gets them at once.
    Public Class ExplicitUnitOfWork
        Inherits UnitOfWork

        Public Sub New(dataLayer As IDataLayer, ParamArray disposeOnDisconnect As IDisposable())
            MyBase.New(dataLayer, disposeOnDisconnect)
        End Sub

        ''' <summary>
        ''' Each flush here runs and commits its own store transaction, so a later
        ''' RollbackTransaction cannot undo rows already flushed. XPO's explicit unit of work keeps
        ''' one database transaction open until CommitChanges.
        ''' </summary>
        Public Sub FlushChanges()
            CommitTransaction()
        End Sub
    End Class

    Public Interface IDataLayer
        Inherits IDisposable
        ReadOnly Property Dictionary As XPDictionary
    End Interface

    Public Class SimpleDataLayer
        Implements IDataLayer
        Friend ReadOnly Store As InMemoryDataStore

        Public Sub New(provider As IDataStore)
            Store = DirectCast(provider, InMemoryDataStore)
        End Sub

        Public Sub New(dictionary As XPDictionary, provider As IDataStore)
            ' The dictionary argument is dropped, and the provider must be this stub's
            ' InMemoryDataStore or the cast throws. XPO's SimpleDataLayer uses the dictionary it
            ' is given and accepts any IDataStore.
            Me.New(provider)
        End Sub

        Public ReadOnly Property Dictionary As XPDictionary Implements IDataLayer.Dictionary
            Get
                Return XPDictionary.Default
            End Get
        End Property

        Public Sub Dispose() Implements IDisposable.Dispose
            Store.Dispose()
        End Sub
    End Class

    Public NotInheritable Class XpoDefault
        Private Shared _session As Session
        Public Shared Property DataLayer As IDataLayer

        Public Shared Property Session As Session
            Get
                If _session Is Nothing Then _session = New Session()
                Return _session
            End Get
            Set(value As Session)
                _session = value
            End Set
        End Property

        Public Shared Function GetConnectionProvider(connectionString As String, autoCreateOption As AutoCreateOption) As IDataStore
            ' This always opens a SQLite store from the string's Data Source, whatever provider
            ' the string names. XPO picks the provider that the connection string's XpoProvider
            ' part names.
            Return New InMemoryDataStore(connectionString, autoCreateOption)
        End Function

        Public Shared Function GetConnectionProvider(connectionString As String, autoCreateOption As AutoCreateOption, ByRef objectsToDisposeOnDisconnect As IDisposable()) As IDataStore
            Dim store = New InMemoryDataStore(connectionString, autoCreateOption)
            objectsToDisposeOnDisconnect = {store}
            Return store
        End Function

        Public Shared Function GetDataLayer(connectionString As String, autoCreateOption As AutoCreateOption) As IDataLayer
            Return New SimpleDataLayer(GetConnectionProvider(connectionString, autoCreateOption))
        End Function

        Public Shared Function GetDataLayer(connectionString As String, dictionary As XPDictionary, autoCreateOption As AutoCreateOption) As IDataLayer
            Return GetDataLayer(connectionString, autoCreateOption)
        End Function

        Public Shared Function GetDataLayer(provider As IDataStore) As IDataLayer
            Return New SimpleDataLayer(provider)
        End Function
    End Class
End Namespace
