''' <summary>
''' Two sealed exception types, each with the usual four constructors, including a protected
''' serialization constructor that rebuilds an instance from SerializationInfo. They differ only in
''' the parameterless case: FaultException takes its default message from a resource string, while
''' SimpleException leaves the default message to Exception.
''' </summary>
Public NotInheritable Class FaultException
    Inherits Exception

    Public Sub New()
        MyBase.New(ResourceStringResolver.GetString(358766579))
    End Sub
    Public Sub New(ByVal message As String)
        MyBase.New(message)
    End Sub
    Public Sub New(ByVal message As String, ByVal innerException As Exception)
        MyBase.New(message, innerException)
    End Sub
    Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

End Class
Public NotInheritable Class SimpleException
    Inherits Exception
    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal message As String)
        MyBase.New(message)
    End Sub
    Public Sub New(ByVal message As String, ByVal innerException As Exception)
        MyBase.New(message, innerException)
    End Sub
    Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub

End Class
