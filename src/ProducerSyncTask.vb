''' <summary>
''' Exception type whose message is a fixed text from the resource strings.
''' </summary>
Public NotInheritable Class ProducerSyncTask
    Inherits AppException2

    Public Sub New()
        MyBase.New(ResourceStringResolver.GetString(358617773))
    End Sub

End Class
