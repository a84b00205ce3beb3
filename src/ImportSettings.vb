''' <summary>
''' Stores three import settings, an enabled flag, a label text and a default label, each read and
''' written through its own Get/Set pair. The constructor starts the label text empty and loads the
''' default label from a resource string, while the flag starts False.
''' </summary>
Public NotInheritable Class ImportSettings
    Public Sub New()
        labelText = String.Empty
        defaultLabel = ResourceStringResolver.GetString(358663867)
    End Sub
    Public Function GetIsEnabled() As Boolean
        Return isEnabled
    End Function
    Public Sub SetIsEnabled(ByVal value As Boolean)
        isEnabled = value
    End Sub
    Public Function GetDefaultLabel() As String
        Return defaultLabel
    End Function
    Public Sub SetDefaultLabel(ByVal value As String)
        defaultLabel = value
    End Sub
    Private defaultLabel As String
    Public Function GetLabelText() As String
        Return labelText
    End Function
    Public Sub SetLabelText(ByVal value As String)
        labelText = value
    End Sub
    Private labelText As String
    Private isEnabled As Boolean
End Class
