''' <summary>
''' Sealed exception whose only constructor gives AppException2 a message resolved from a fixed
''' resource key.
''' </summary>
Public NotInheritable Class PrimaryRecord
    Inherits AppException2

    Sub New()
        MyBase.New(ResourceStringResolver.GetString(358630841))
    End Sub

End Class
