''' <summary>
''' Exception whose message comes from resources through a fixed numeric identifier.
''' </summary>
Public NotInheritable Class AlternateItem
    Inherits AppException2

    Public Sub New()

        MyBase.New(ResourceStringResolver.GetString(358630643))

    End Sub

End Class
