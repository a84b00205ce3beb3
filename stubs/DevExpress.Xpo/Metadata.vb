' Stand-in for XPO (DevExpress.Xpo.Metadata): class and member information read by reflection.

Namespace DevExpress.Xpo.Metadata
    Public Class XPDictionary
        Friend Shared ReadOnly [Default] As New ReflectionDictionary()
        ''' <summary>
        ''' Being Shared, this one cache serves every dictionary instance, so all of them return the
        ''' same XPClassInfo for a type, unlike XPO, where each dictionary keeps its own class
        ''' infos.
        ''' </summary>
        Private Shared ReadOnly Cache As New Dictionary(Of Type, XPClassInfo)

        Public Function GetClassInfo(type As Type) As XPClassInfo
            SyncLock Cache
                Dim ci As XPClassInfo = Nothing
                If Not Cache.TryGetValue(type, ci) Then
                    ci = New XPClassInfo(type)
                    Cache(type) = ci
                    ci.Init()
                End If
                Return ci
            End SyncLock
        End Function

        Public Function GetClassInfo(obj As Object) As XPClassInfo
            If TypeOf obj Is Type Then Return GetClassInfo(DirectCast(obj, Type))
            Return GetClassInfo(obj.GetType())
        End Function

        Public Function CollectClassInfos(ParamArray types As Type()) As XPClassInfo()
            Return types.Select(Function(t) GetClassInfo(t)).ToArray()
        End Function

        Friend Function ClassesOf(ParamArray assemblies As Assembly()) As XPClassInfo()
            Return (From a In assemblies From t In SafeTypes(a) Where GetType(PersistentBase).IsAssignableFrom(t) AndAlso Not t.IsAbstract AndAlso Not t.ContainsGenericParameters Select GetClassInfo(t)).ToArray()
        End Function

        Friend Shared Function SafeTypes(a As Assembly) As Type()
            Try
                Return a.GetTypes()
            Catch ex As ReflectionTypeLoadException
                Return ex.Types.Where(Function(t) t IsNot Nothing).ToArray()
            End Try
        End Function
    End Class

    Public Class ReflectionDictionary
        Inherits XPDictionary
    End Class

    Public Class XPClassInfo
        Private ReadOnly _members As New List(Of XPMemberInfo)
        Private _subclasses As List(Of XPClassInfo)
        Private _columns As XPMemberInfo()
        Public ReadOnly Property ClassType As Type
        Public ReadOnly Property TableName As String
        Public ReadOnly Property IsPersistent As Boolean
        Public Property KeyProperty As XPMemberInfo

        Friend Sub New(type As Type)
            ClassType = type
            Dim p = type.GetCustomAttribute(Of PersistentAttribute)(False)
            TableName = If(p IsNot Nothing AndAlso p.MapTo IsNot Nothing, p.MapTo, type.Name)
            IsPersistent = type.GetCustomAttribute(Of NonPersistentAttribute)(False) Is Nothing AndAlso GetType(PersistentBase).IsAssignableFrom(type)
        End Sub

        Friend Sub Init()
            Dim bases = {GetType(PersistentBase), GetType(XPBaseObject), GetType(XPCustomObject), GetType(XPLiteObject), GetType(Object)}
            For Each pi In ClassType.GetProperties(BindingFlags.Public Or BindingFlags.Instance)
                If pi.GetIndexParameters().Length > 0 OrElse bases.Contains(pi.DeclaringType) Then Continue For
                If _members.Any(Function(m) String.Equals(m.Name, pi.Name, StringComparison.OrdinalIgnoreCase)) Then Continue For
                Dim mi As New XPMemberInfo(Me, pi)
                _members.Add(mi)
                If mi.IsKey AndAlso KeyProperty Is Nothing Then KeyProperty = mi
            Next
        End Sub

        Public ReadOnly Property FullName As String
            Get
                Return ClassType.FullName
            End Get
        End Property

        Public ReadOnly Property Members As ICollection(Of XPMemberInfo)
            Get
                Return _members
            End Get
        End Property

        Public ReadOnly Property PersistentProperties As ICollection(Of XPMemberInfo)
            Get
                Return Columns
            End Get
        End Property

        ' The persistent members, in the order of the table's columns.
        Friend ReadOnly Property Columns As XPMemberInfo()
            Get
                If _columns Is Nothing Then _columns = _members.Where(Function(m) m.IsPersistent).ToArray()
                Return _columns
            End Get
        End Property

        Public Function FindMember(name As String) As XPMemberInfo
            Return _members.FirstOrDefault(Function(m) String.Equals(m.Name, name, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Function GetMember(name As String) As XPMemberInfo
            Dim m = FindMember(name)
            ' An unknown member name throws ArgumentException here, where XPO throws its
            ' PropertyMissingException.
            If m Is Nothing Then Throw New ArgumentException("No member " & name & " in " & FullName)
            Return m
        End Function

        ' The persistent classes that derive from this one (or are it) and so may hold its objects.
        Friend Function StoredClasses() As List(Of XPClassInfo)
            If _subclasses Is Nothing Then
                Dim found As New List(Of XPClassInfo)
                For Each a In AppDomain.CurrentDomain.GetAssemblies()
                    If a.IsDynamic OrElse Not a.GetReferencedAssemblies().Any(Function(r) r.Name = GetType(PersistentBase).Assembly.GetName().Name) AndAlso a IsNot ClassType.Assembly Then Continue For
                    For Each t In XPDictionary.SafeTypes(a)
                        If ClassType.IsAssignableFrom(t) AndAlso Not t.IsAbstract AndAlso Not t.ContainsGenericParameters Then
                            Dim ci = XPDictionary.Default.GetClassInfo(t)
                            If ci.IsPersistent AndAlso ci.KeyProperty IsNot Nothing Then found.Add(ci)
                        End If
                    Next
                Next
                _subclasses = found
            End If
            Return _subclasses
        End Function

        Friend Function CreateNewObject(session As Session) As Object
            Return Activator.CreateInstance(ClassType, session)
        End Function
    End Class

    Public Class XPMemberInfo
        Private ReadOnly _pi As PropertyInfo
        Private _refType As XPClassInfo
        Public ReadOnly Property Owner As XPClassInfo
        Public ReadOnly Property Name As String
        Public ReadOnly Property MappingField As String
        Public ReadOnly Property IsKey As Boolean
        Public ReadOnly Property IsAutoGenerate As Boolean
        Public ReadOnly Property IsPersistent As Boolean
        Public ReadOnly Property IsAssociationList As Boolean
        Public ReadOnly Property AssociationName As String
        Public ReadOnly Property Converter As ValueConverter
        Public ReadOnly Property CollectionElementType As Type
        Friend ReadOnly Indexed As IndexedAttribute
        Friend ReadOnly IsAggregated As Boolean
        Private ReadOnly _alias As Global.DevExpress.Data.Filtering.CriteriaOperator

        Friend Sub New()
        End Sub

        Friend Sub New(owner As XPClassInfo, pi As PropertyInfo)
            Me.Owner = owner
            _pi = pi
            Name = pi.Name
            Dim p = pi.GetCustomAttribute(Of PersistentAttribute)(True)
            MappingField = If(p IsNot Nothing AndAlso p.MapTo IsNot Nothing, p.MapTo, pi.Name)
            Dim k = pi.GetCustomAttribute(Of KeyAttribute)(True)
            IsKey = k IsNot Nothing
            IsAutoGenerate = k IsNot Nothing AndAlso k.AutoGenerate
            Dim a = pi.GetCustomAttribute(Of AssociationAttribute)(True)
            AssociationName = a?.Name
            Indexed = pi.GetCustomAttribute(Of IndexedAttribute)(True)
            IsAggregated = pi.GetCustomAttribute(Of AggregatedAttribute)(True) IsNot Nothing
            Dim pa = pi.GetCustomAttribute(Of PersistentAliasAttribute)(True)
            If pa IsNot Nothing Then _alias = Global.DevExpress.Data.Filtering.CriteriaOperator.Parse(pa.AliasExpression)
            Dim vc = pi.GetCustomAttribute(Of ValueConverterAttribute)(True)
            If vc IsNot Nothing Then Converter = DirectCast(Activator.CreateInstance(vc.ConverterType), ValueConverter)
            If GetType(XPBaseCollection).IsAssignableFrom(pi.PropertyType) Then
                IsAssociationList = True
                CollectionElementType = If(pi.PropertyType.IsGenericType, pi.PropertyType.GetGenericArguments()(0), GetType(Object))
            ElseIf pi.CanWrite AndAlso pi.GetSetMethod() IsNot Nothing AndAlso pi.GetCustomAttribute(Of NonPersistentAttribute)(True) Is Nothing Then
                IsPersistent = Converter IsNot Nothing OrElse IsStorable(pi.PropertyType)
            End If
        End Sub

        Private Shared Function IsStorable(t As Type) As Boolean
            t = If(Nullable.GetUnderlyingType(t), t)
            Return t.IsPrimitive OrElse t.IsEnum OrElse t Is GetType(String) OrElse t Is GetType(Decimal) OrElse t Is GetType(Date) OrElse
                t Is GetType(Guid) OrElse t Is GetType(Byte()) OrElse t Is GetType(TimeSpan) OrElse t Is GetType(Color) OrElse t Is GetType(Object) OrElse GetType(PersistentBase).IsAssignableFrom(t)
        End Function

        Public ReadOnly Property MemberType As Type
            Get
                Return _pi.PropertyType
            End Get
        End Property

        Public ReadOnly Property ReferenceType As XPClassInfo
            Get
                If _refType Is Nothing AndAlso GetType(PersistentBase).IsAssignableFrom(_pi.PropertyType) Then _refType = XPDictionary.Default.GetClassInfo(_pi.PropertyType)
                Return _refType
            End Get
        End Property

        Public ReadOnly Property IsReadOnly As Boolean
            Get
                If _alias IsNot Nothing Then Return AliasTarget Is Nothing
                Return Not _pi.CanWrite
            End Get
        End Property

        Friend ReadOnly Property IsAlias As Boolean
            Get
                Return _alias IsNot Nothing
            End Get
        End Property

        ' An alias member gives its expression's value; set, it sets the member its expression names.
        Public Function GetValue(theObject As Object) As Object
            If _alias IsNot Nothing Then Return ConvertTo(_alias.Eval(theObject), _pi.PropertyType)
            Return _pi.GetValue(theObject)
        End Function

        Public Sub SetValue(theObject As Object, theValue As Object)
            If AliasTarget IsNot Nothing Then Owner.GetMember(AliasTarget).SetValue(theObject, theValue) : Return
            _pi.SetValue(theObject, ConvertTo(theValue, _pi.PropertyType))
        End Sub

        ' The one member an alias names, if it names one.
        Private ReadOnly Property AliasTarget As String
            Get
                Dim p = TryCast(_alias, Global.DevExpress.Data.Filtering.OperandProperty)
                Return If(p Is Nothing OrElse p.PropertyName.Contains("."), Nothing, p.PropertyName)
            End Get
        End Property

        Friend Shared Function ConvertTo(v As Object, t As Type) As Object
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return If(t.IsValueType, Activator.CreateInstance(t), Nothing)
            If t.IsInstanceOfType(v) Then Return v
            Dim u = If(Nullable.GetUnderlyingType(t), t)
            If u Is GetType(Guid) Then Return New Guid(v.ToString())
            If u.IsEnum Then Return [Enum].ToObject(u, Convert.ToInt64(v))
            If u Is GetType(Boolean) AndAlso TypeOf v Is String Then Return v.ToString() <> "0" AndAlso Not v.ToString().Equals("False", StringComparison.OrdinalIgnoreCase)
            If u Is GetType(Date) AndAlso TypeOf v Is String Then Return Date.Parse(v.ToString(), Globalization.CultureInfo.InvariantCulture)
            If u Is GetType(TimeSpan) Then Return TimeSpan.FromTicks(Convert.ToInt64(v))
            If u Is GetType(Color) Then Return Color.FromArgb(Convert.ToInt32(v))
            Return Convert.ChangeType(v, u, Globalization.CultureInfo.InvariantCulture)
        End Function

        ' An Object property's column holds its value with its type, e.g. "System.Int16:5"; a byte array is kept as its bytes.
        Friend Shared Function ToTagged(v As Object) As Object
            If v Is Nothing OrElse TypeOf v Is Byte() Then Return v
            Return v.GetType().FullName & ":" & Convert.ToString(v, Globalization.CultureInfo.InvariantCulture)
        End Function

        Friend Shared Function FromTagged(v As Object) As Object
            Dim s = TryCast(v, String), i = If(s Is Nothing, -1, s.IndexOf(":"c))
            Dim t = If(i > 0, Type.GetType(s.Substring(0, i)), Nothing)
            If t Is Nothing Then Return v
            Return ConvertTo(s.Substring(i + 1), t)
        End Function

        Public Overrides Function ToString() As String
            Return Name
        End Function
    End Class

    Public MustInherit Class ValueConverter
        Public MustOverride ReadOnly Property StorageType As Type
        Public MustOverride Function ConvertToStorageType(value As Object) As Object
        Public MustOverride Function ConvertFromStorageType(value As Object) As Object
    End Class

    Public Class ImageValueConverter
        Inherits ValueConverter

        Public Overrides ReadOnly Property StorageType As Type
            Get
                Return GetType(Byte())
            End Get
        End Property

        Public Overrides Function ConvertToStorageType(value As Object) As Object
            If value Is Nothing Then Return Nothing
            Using ms As New MemoryStream()
                DirectCast(value, Image).Save(ms, Imaging.ImageFormat.Png)
                Return ms.ToArray()
            End Using
        End Function

        Public Overrides Function ConvertFromStorageType(value As Object) As Object
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return Nothing
            Return Image.FromStream(New MemoryStream(DirectCast(value, Byte())))
        End Function
    End Class
End Namespace

Namespace DevExpress.Xpo.Metadata.Helpers
    Public Class ServiceField
        Inherits XPMemberInfo
        Friend Sub New()
        End Sub
    End Class

    Public NotInheritable Class GCRecordField
        Inherits ServiceField
        Public Const StaticName As String = "GCRecord"
    End Class
End Namespace
