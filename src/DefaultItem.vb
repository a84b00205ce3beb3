''' <summary>
''' Exception whose message is read from resources by a fixed identifier.
''' </summary>
Public NotInheritable Class DefaultItem
    Inherits AppException2

    Public Sub New()

        MyBase.New(ResourceStringResolver.GetString(358630571))

    End Sub

End Class
