''' <summary>
''' Holds a title, a description and an array of TextHolder items behind plain get and set methods.
''' The setters store what they receive without checks, so the array reference is shared with the
''' caller.
''' </summary>
Public NotInheritable Class Bundle

    Private _title As String
    Private _items As TextHolder()
    Private _description As String

    Public Function GetTitle() As String
        Return _title
    End Function

    Public Sub SetTitle(value As String)
        _title = value
    End Sub

    Public Function GetItems() As TextHolder()
        Return _items
    End Function

    Public Sub SetItems(value As TextHolder())
        _items = value
    End Sub

    Public Function GetDescription() As String
        Return _description
    End Function

    Public Sub SetDescription(value As String)
        _description = value
    End Sub

End Class
