' Stand-in for XPO (DevExpress.Xpo): the mapping attributes of persistent classes.

Namespace DevExpress.Xpo
    <AttributeUsage(AttributeTargets.Property Or AttributeTargets.Field)>
    Public NotInheritable Class KeyAttribute
        Inherits Attribute
        Public ReadOnly Property AutoGenerate As Boolean
        Public Sub New(Optional autoGenerate As Boolean = False)
            Me.AutoGenerate = autoGenerate
        End Sub
    End Class

    <AttributeUsage(AttributeTargets.Class Or AttributeTargets.Property Or AttributeTargets.Field)>
    Public NotInheritable Class PersistentAttribute
        Inherits Attribute
        Public ReadOnly Property MapTo As String
        Public Sub New(Optional mapTo As String = Nothing)
            Me.MapTo = mapTo
        End Sub
    End Class

    <AttributeUsage(AttributeTargets.Class Or AttributeTargets.Property Or AttributeTargets.Field)>
    Public NotInheritable Class NonPersistentAttribute
        Inherits Attribute
    End Class

    <AttributeUsage(AttributeTargets.Property Or AttributeTargets.Field, AllowMultiple:=True)>
    Public NotInheritable Class AssociationAttribute
        Inherits Attribute
        Public ReadOnly Property Name As String
        ''' <summary>
        ''' elementType is ignored here; in XPO it names the element type of the association's
        ''' collection.
        ''' </summary>
        Public Sub New(Optional name As String = Nothing, Optional elementType As Type = Nothing)
            Me.Name = name
        End Sub
    End Class

    ''' <summary>A member whose value is that of an expression over the object's other members (read by criteria, sorting and binding).</summary>
    <AttributeUsage(AttributeTargets.Property Or AttributeTargets.Field)>
    Public NotInheritable Class PersistentAliasAttribute
        Inherits Attribute
        Public ReadOnly Property AliasExpression As String
        Public Sub New(aliasExpression As String)
            Me.AliasExpression = aliasExpression
        End Sub
    End Class

    <AttributeUsage(AttributeTargets.Property Or AttributeTargets.Field)>
    Public NotInheritable Class AggregatedAttribute
        Inherits Attribute
    End Class

    <AttributeUsage(AttributeTargets.Property Or AttributeTargets.Field)>
    Public NotInheritable Class SizeAttribute
        Inherits Attribute
        Public Const Unlimited As Integer = -1
        Public ReadOnly Property Size As Integer
        Public Sub New(size As Integer)
            Me.Size = size
        End Sub
    End Class

    <AttributeUsage(AttributeTargets.Property Or AttributeTargets.Field)>
    Public NotInheritable Class IndexedAttribute
        Inherits Attribute
        Public Property Name As String
        Public Property Unique As Boolean
        ''' <summary>
        ''' additionalFields is ignored, so no composite index is described as in XPO.
        ''' </summary>
        Public Sub New(ParamArray additionalFields As String())
        End Sub
    End Class

    <AttributeUsage(AttributeTargets.Property Or AttributeTargets.Field)>
    Public NotInheritable Class ValueConverterAttribute
        Inherits Attribute
        Public ReadOnly Property ConverterType As Type
        Public Sub New(converterType As Type)
            Me.ConverterType = converterType
        End Sub
    End Class

    <AttributeUsage(AttributeTargets.Class)>
    Public NotInheritable Class OptimisticLockingAttribute
        Inherits Attribute
        Public Sub New(Optional enabled As Boolean = True)
        End Sub
    End Class

    <AttributeUsage(AttributeTargets.Class)>
    Public NotInheritable Class DeferredDeletionAttribute
        Inherits Attribute
        ''' <summary>
        ''' enabled is ignored; in XPO false turns deferred deletion off.
        ''' </summary>
        Public Sub New(Optional enabled As Boolean = True)
        End Sub
    End Class

    <AttributeUsage(AttributeTargets.Property Or AttributeTargets.Field)>
    Public NotInheritable Class MemberDesignTimeVisibilityAttribute
        Inherits Attribute
        Public Sub New(Optional visible As Boolean = True)
        End Sub
    End Class
End Namespace
