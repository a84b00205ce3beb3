''' <summary>
''' Passes one fixed resource string to the AppException2 base constructor and adds nothing else.
''' </summary>
Public NotInheritable Class MainView
    Inherits AppException2

    Public Sub New()
        MyBase.New(ResourceStringResolver.GetString(358629986))
    End Sub
End Class
