''' <summary>
''' Sealed exception whose default message comes from ResourceStringResolver, or else from the
''' caller.
''' </summary>
Public NotInheritable Class OperationException
    Inherits Exception


    Public Sub New()
        MyBase.New(ResourceStringResolver.GetString(358754410))
    End Sub

    Public Sub New(ByVal message As String)
        MyBase.New(message)
    End Sub
End Class
