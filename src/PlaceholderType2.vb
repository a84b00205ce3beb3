''' <summary>
''' Sealed class with no members beyond a public parameterless constructor.
''' </summary>
Public NotInheritable Class PlaceholderType2
    Public Sub New()
    End Sub
End Class
