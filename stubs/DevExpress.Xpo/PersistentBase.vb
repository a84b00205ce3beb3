' Stand-in for XPO (DevExpress.Xpo): the persistent object base classes.

Namespace DevExpress.Xpo
    Public Class PersistentBase
        Implements IDisposable, INotifyPropertyChanged

        Private _session As Session
        Private _collections As Dictionary(Of String, Object)
        Friend Stored As Object()
        Friend IsNew As Boolean = True
        Friend DeletedFlag As Boolean

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        Public Sub New()
            Me.New(Nothing)
        End Sub

        Public Sub New(session As Session)
            _session = If(session, XpoDefault.Session)
            If Not Global.DevExpress.Xpo.Session.LoadingObject Then
                Dim key = ClassInfo.KeyProperty
                If key IsNot Nothing AndAlso key.MemberType Is GetType(Guid) AndAlso key.IsAutoGenerate Then key.SetValue(Me, Guid.NewGuid())
                _session.RegisterNew(Me)
                AfterConstruction()
            End If
        End Sub

        <Browsable(False)>
        Public ReadOnly Property Session As Session
            Get
                Return _session
            End Get
        End Property

        Friend Sub Attach(session As Session)
            _session = session
        End Sub

        <Browsable(False)>
        Public ReadOnly Property ClassInfo As XPClassInfo
            Get
                Return XPDictionary.Default.GetClassInfo(Me.GetType())
            End Get
        End Property

        <Browsable(False)>
        Public ReadOnly Property IsDeleted As Boolean
            Get
                Return DeletedFlag
            End Get
        End Property

        <Browsable(False)>
        Public ReadOnly Property IsLoading As Boolean
            Get
                ' Reads a flag held on the Session type rather than a loading state kept for this
                ' object, as XPO keeps it.
                Return Global.DevExpress.Xpo.Session.LoadingObject
            End Get
        End Property

        Public Overridable Sub AfterConstruction()
        End Sub

        Protected Overridable Sub OnSaving()
        End Sub

        Protected Overridable Sub OnSaved()
        End Sub

        Protected Overridable Sub OnDeleting()
        End Sub

        Friend Sub RaiseSaving()
            OnSaving()
        End Sub

        Friend Sub RaiseSaved()
            OnSaved()
        End Sub

        Friend Sub RaiseDeleting()
            OnDeleting()
        End Sub

        Protected Overridable Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
            ' Only PropertyChanged is raised here, whereas XPO's OnChanged also records the change
            ' with the object's session.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub

        Protected Function SetPropertyValue(Of T)(propertyName As String, ByRef propertyValueHolder As T, newValue As T) As Boolean
            If Object.Equals(propertyValueHolder, newValue) Then Return False
            Dim old As T = propertyValueHolder
            propertyValueHolder = newValue
            If Not Global.DevExpress.Xpo.Session.LoadingObject Then OnChanged(propertyName, old, newValue)
            Return True
        End Function

        Protected Function GetCollection(Of T)(propertyName As String) As XPCollection(Of T)
            If _collections Is Nothing Then _collections = New Dictionary(Of String, Object)
            Dim c As Object = Nothing
            If Not _collections.TryGetValue(propertyName, c) Then
                c = New XPCollection(Of T)(Session, Me, ClassInfo.GetMember(propertyName))
                _collections(propertyName) = c
            End If
            Return DirectCast(c, XPCollection(Of T))
        End Function

        Protected Function GetCollection(propertyName As String) As XPCollection
            If _collections Is Nothing Then _collections = New Dictionary(Of String, Object)
            Dim c As Object = Nothing
            If Not _collections.TryGetValue(propertyName, c) Then
                Dim m = ClassInfo.GetMember(propertyName)
                c = New XPCollection(Session, m.CollectionElementType, Me, m)
                _collections(propertyName) = c
            End If
            Return DirectCast(c, XPCollection)
        End Function

        Public Function GetMemberValue(propertyName As String) As Object
            Dim m = ClassInfo.FindMember(propertyName)
            If m IsNot Nothing Then Return m.GetValue(Me)
            Return Global.DevExpress.Data.Filtering.CriteriaOperator.GetPath(Me, propertyName)
        End Function

        Public Sub SetMemberValue(propertyName As String, newValue As Object)
            ClassInfo.GetMember(propertyName).SetValue(Me, newValue)
        End Sub

        Public Sub Save()
            Session.Save(Me)
        End Sub

        Public Sub Delete()
            Session.Delete(Me)
        End Sub

        Public Sub Reload()
            Session.Reload(Me)
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    <TypeDescriptionProvider(GetType(PlaceholderRecordPropertiesProvider))>
    Public Class XPBaseObject
        Inherits PersistentBase
        Implements IEditableObject

        Public Sub New()
        End Sub
        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Private Sub BeginEdit() Implements IEditableObject.BeginEdit
        End Sub

        ''' <summary>
        ''' The body is empty, so a grid's cancel keeps the edited values, whereas XPO's CancelEdit
        ''' restores the values held since BeginEdit.
        ''' </summary>
        Private Sub CancelEdit() Implements IEditableObject.CancelEdit
        End Sub

        ' A row that a grid posts is saved: at once in a plain session, with the commit in a unit of work.
        Private Sub EndEdit() Implements IEditableObject.EndEdit
            Save()
        End Sub
    End Class

    Public Class XPCustomObject
        Inherits XPBaseObject
        Public Sub New()
        End Sub
        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub
    End Class

    Public Class XPLiteObject
        Inherits XPBaseObject
        Public Sub New()
        End Sub
        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub
    End Class

    Public Class XPObject
        Inherits XPCustomObject
        Private _oid As Integer = -1
        Public Sub New()
        End Sub
        ''' <summary>
        ''' The classInfo argument is ignored, and the class info always comes from the object's own
        ''' type, whereas XPO uses the one passed.
        ''' </summary>
        Public Sub New(session As Session, classInfo As XPClassInfo)
            MyBase.New(session)
        End Sub
        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub
        <Key(True)>
        Public Property Oid As Integer
            Get
                Return _oid
            End Get
            Set(value As Integer)
                _oid = value
            End Set
        End Property
    End Class
End Namespace
