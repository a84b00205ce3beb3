''' <summary>
''' Sealed exception whose only constructor gives AppException2 a message resolved from a different
''' fixed resource key.
''' </summary>
Public NotInheritable Class SecondaryRecord
    Inherits AppException2

    Sub New()
        MyBase.New(ResourceStringResolver.GetString(358617844))
    End Sub

End Class
