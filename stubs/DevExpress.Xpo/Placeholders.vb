' Stand-in for XPO (DevExpress.Xpo): the program hides many member names from a reader, so a
' binding may name a member (a hidden-string placeholder) that neither the record nor the control
' holds. Such a name is found as a property that keeps its value beside the object: the binding
' connects, the window opens, and what is bound under that name is kept but reaches no field. A criterion that names it reads it there.
' A member marked PersistentAlias is bound through its expression (AliasProperty).

Namespace DevExpress.Xpo
    ''' <summary>Properties for binding: a name that none of them holds is found as a placeholder property.</summary>
    Friend Class PlaceholderProperties
        Inherits PropertyDescriptorCollection
        Private ReadOnly onlyPlaceholders As Boolean

        Public Sub New(properties As PropertyDescriptorCollection, Optional onlyPlaceholders As Boolean = False)
            MyBase.New(properties.Cast(Of PropertyDescriptor)().Select(Function(p) If(p.Attributes(GetType(PersistentAliasAttribute)) Is Nothing, p, New AliasProperty(p))).ToArray())
            Me.onlyPlaceholders = onlyPlaceholders
        End Sub

        ''' <summary>With onlyPlaceholders, only a placeholder name (the number of a hidden string) is found as a placeholder property.</summary>
        Public Overrides Function Find(name As String, ignoreCase As Boolean) As PropertyDescriptor
            Dim found = MyBase.Find(name, ignoreCase)
            If found Is Nothing AndAlso (Not onlyPlaceholders OrElse PlaceholderProperty.IsPlaceholder(name)) Then found = New PlaceholderProperty(name)
            Return found
        End Function
    End Class

    ''' <summary>A persistent alias member, read (and, naming one member, written) through its expression.</summary>
    Friend Class AliasProperty
        Inherits PropertyDescriptor
        Private ReadOnly inner As PropertyDescriptor

        Public Sub New(inner As PropertyDescriptor)
            MyBase.New(inner)
            Me.inner = inner
        End Sub

        Public Overrides ReadOnly Property ComponentType As Type
            Get
                Return inner.ComponentType
            End Get
        End Property

        Public Overrides ReadOnly Property IsReadOnly As Boolean
            Get
                Return Metadata.XPDictionary.Default.GetClassInfo(ComponentType).GetMember(Name).IsReadOnly
            End Get
        End Property

        Public Overrides ReadOnly Property PropertyType As Type
            Get
                Return inner.PropertyType
            End Get
        End Property

        Public Overrides Function CanResetValue(component As Object) As Boolean
            Return False
        End Function

        Public Overrides Function GetValue(component As Object) As Object
            Return If(component Is Nothing, Nothing, Metadata.XPDictionary.Default.GetClassInfo(component).GetMember(Name).GetValue(component))
        End Function

        Public Overrides Sub ResetValue(component As Object)
        End Sub

        Public Overrides Sub SetValue(component As Object, value As Object)
            Metadata.XPDictionary.Default.GetClassInfo(component).GetMember(Name).SetValue(component, value)
            OnValueChanged(component, EventArgs.Empty)
        End Sub

        Public Overrides Function ShouldSerializeValue(component As Object) As Boolean
            Return False
        End Function
    End Class

    Friend Class PlaceholderProperty
        Inherits PropertyDescriptor
        Private Shared ReadOnly values As New ConditionalWeakTable(Of Object, Dictionary(Of String, Object))

        Public Sub New(name As String)
            MyBase.New(name, {New BrowsableAttribute(False)})
        End Sub

        ''' <summary>Whether a name is a hidden-string placeholder (the number of a hidden string, or the XML name the resolver makes of it: the number behind an underscore).</summary>
        Friend Shared Function IsPlaceholder(name As String) As Boolean
            If name IsNot Nothing AndAlso name.StartsWith("_") Then name = name.Substring(1)
            Return name <> "" AndAlso name.All(AddressOf Char.IsDigit)
        End Function

        Public Overrides ReadOnly Property ComponentType As Type
            Get
                Return GetType(Object)
            End Get
        End Property

        Public Overrides ReadOnly Property IsReadOnly As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overrides ReadOnly Property PropertyType As Type
            Get
                Return GetType(Object)
            End Get
        End Property

        Public Overrides Function CanResetValue(component As Object) As Boolean
            Return False
        End Function

        Public Overrides Function GetValue(component As Object) As Object
            Dim value As Object = Nothing
            If component IsNot Nothing Then values.GetOrCreateValue(component).TryGetValue(Name, value)
            Return value
        End Function

        Public Overrides Sub ResetValue(component As Object)
        End Sub

        Public Overrides Sub SetValue(component As Object, value As Object)
            If component Is Nothing Then Return
            values.GetOrCreateValue(component)(Name) = value
            OnValueChanged(component, EventArgs.Empty)
        End Sub

        Public Overrides Function ShouldSerializeValue(component As Object) As Boolean
            Return False
        End Function
    End Class

    ''' <summary>Type description for controls whose bindings may name a placeholder property.</summary>
    Friend Class PlaceholderPropertiesProvider
        Inherits TypeDescriptionProvider

        Private ReadOnly onlyPlaceholders As Boolean

        Public Sub New()
            Me.New(False)
        End Sub

        Protected Sub New(onlyPlaceholders As Boolean)
            MyBase.New(TypeDescriptor.GetProvider(GetType(Object)))
            Me.onlyPlaceholders = onlyPlaceholders
        End Sub

        Public Overrides Function GetTypeDescriptor(objectType As Type, instance As Object) As ICustomTypeDescriptor
            Return New Descriptor(MyBase.GetTypeDescriptor(objectType, instance), onlyPlaceholders)
        End Function

        Private Class Descriptor
            Inherits CustomTypeDescriptor
            Private ReadOnly onlyPlaceholders As Boolean

            Public Sub New(parent As ICustomTypeDescriptor, onlyPlaceholders As Boolean)
                MyBase.New(parent)
                Me.onlyPlaceholders = onlyPlaceholders
            End Sub

            Public Overrides Function GetProperties() As PropertyDescriptorCollection
                Return New PlaceholderProperties(MyBase.GetProperties(), onlyPlaceholders)
            End Function

            Public Overrides Function GetProperties(attributes As Attribute()) As PropertyDescriptorCollection
                Return New PlaceholderProperties(MyBase.GetProperties(attributes), onlyPlaceholders)
            End Function
        End Class
    End Class

    ''' <summary>Type description for records: Mono's binding looks the bound member up on the record itself, so a placeholder name is found there too.</summary>
    Friend Class PlaceholderRecordPropertiesProvider
        Inherits PlaceholderPropertiesProvider

        Public Sub New()
            MyBase.New(True)
        End Sub
    End Class
End Namespace
