''' <summary>
''' Exception for bank sync errors. The parameterless constructor takes its message from a resource
''' lookup, and the others pass the message, inner exception or serialized data to System.Exception.
''' </summary>
Public NotInheritable Class BankSyncException
    Inherits System.Exception

    Public Sub New()
        MyBase.New(ResourceStringResolver.GetString(358766522))
    End Sub


    Public Sub New(message As String)
        MyBase.New(message)
    End Sub

    Public Sub New(messaggio As String, inner As Exception)
        MyBase.New(messaggio, inner)
    End Sub

    Protected Sub New(info As System.Runtime.Serialization.SerializationInfo, context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context)
    End Sub
End Class
