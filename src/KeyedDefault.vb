''' <summary>
''' Sealed AppException2 subtype whose constructor passes ResourceStringResolver.GetString's result
''' to the base constructor.
''' </summary>
Public NotInheritable Class KeyedDefault
    Inherits AppException2

    Public Sub New()
        MyBase.New(ResourceStringResolver.GetString(358617485))
    End Sub

End Class
