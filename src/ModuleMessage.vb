''' <summary>
''' Holds a message tied to a field name and a severity, set once by a constructor callable only
''' inside the assembly and read back through getter functions.
''' </summary>
<Serializable()> _
Public NotInheritable Class ModuleMessage
    Private ReadOnly _fieldName As String = String.Empty
    Private ReadOnly _message As String = String.Empty
    Private ReadOnly _severity As Severity
    ''' <summary>
    ''' Arguments are stored as given, so passing Nothing replaces the String.Empty defaults.
    ''' </summary>
    Friend Sub New(fieldName As String, severity As Severity, message As String)
        _fieldName = fieldName
        _severity = severity
        _message = message
    End Sub
    Public Function GetFieldName() As String
        Return _fieldName
    End Function
    Public Function GetMessage() As String
        Return _message
    End Function
    Public Function GetSeverity() As Severity
        Return _severity
    End Function

    ''' <summary>
    ''' Values rise with seriousness, from Info at 0 to Critical at 3, so severities compare
    ''' numerically.
    ''' </summary>
    Public Enum Severity As Integer
        Info = 0
        Warning = 1
        [Error] = 2
        Critical = 3
    End Enum
End Class
