''' <summary>
''' Sealed class whose only constructor calls InitializeComponent before anything else.
''' </summary>
Friend NotInheritable Class ImageSelectionForm2

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
