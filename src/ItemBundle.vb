''' <summary>
''' Holds an array of Bundle items plus a title and subtitle, set and read through paired Get and
''' Set methods.
''' </summary>
Public NotInheritable Class ItemBundle

    Private _items() As Bundle
    Private _title As String
    Private _subtitle As String

    Public Function GetItems() As Bundle()

        ' Returns the stored array reference itself, so caller edits to its elements change this
        ' bundle's items.
        Return _items

    End Function

    Public Sub SetItems(ByVal value As Bundle())

        ' Keeps the given reference as is, so Nothing is accepted and later returned by GetItems.
        _items = value

    End Sub

    Public Function GetTitle() As String

        Return _title

    End Function

    Public Sub SetTitle(ByVal value As String)

        _title = value

    End Sub

    Public Function GetSubtitle() As String

        Return _subtitle

    End Function

    Public Sub SetSubtitle(ByVal value As String)

        _subtitle = value

    End Sub

End Class
