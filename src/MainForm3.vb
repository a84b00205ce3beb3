''' <summary>
''' Declares a sealed class that has no members, state or behavior.
''' </summary>
Public NotInheritable Class MainForm3

End Class
