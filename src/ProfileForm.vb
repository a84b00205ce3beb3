''' <summary>
''' Sealed class whose constructor only calls InitializeComponent to set up each new instance.
''' </summary>
Friend NotInheritable Class ProfileForm

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
