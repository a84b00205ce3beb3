''' <summary>
''' Sealed exception whose parameterless constructor takes its default message from a resource
''' string; the other two constructors pass message and inner exception straight to Exception.
''' </summary>
Friend NotInheritable Class InternalException
    Inherits Exception
    Public Sub New(ByVal message As String)
        MyBase.New(message)
    End Sub
    Public Sub New()
        MyBase.New(ResourceStringResolver.GetString(358710884))
    End Sub
    Public Sub New(ByVal message As String, ByVal innerException As Exception)
        MyBase.New(message, innerException)
    End Sub
End Class
