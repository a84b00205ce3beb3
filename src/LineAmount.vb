''' <summary>
''' Holds a decimal amount identified by a Guid key, with an optional parent key and visible and
''' enabled flags, all read and written through Get and Set method pairs. The setters overwrite the
''' fields without any checks.
''' </summary>
Public NotInheritable Class LineAmount

    Public Sub New()
        _key = Guid.Empty
        ' Nothing assigned to a Decimal gives 0, so a default instance has amount 0 and both keys
        ' Guid.Empty.
        _amount = Nothing
        _parentKey = Guid.Empty
    End Sub

    Public Sub New(key As Guid, amount As Decimal)
        _key = key
        _amount = amount
    End Sub

    Public Sub New(key As Guid, amount As Decimal, parentKey As Guid)
        ' The two-argument constructor runs first, so the parent key here keeps its default
        ' Guid.Empty until the next line sets it.
        Me.New(key, amount)
        _parentKey = parentKey
    End Sub

    Private _isEnabled As Boolean = False

    Private _isVisible As Boolean

    Public Function GetIsVisible() As Boolean
        Return _isVisible
    End Function

    Public Sub SetIsVisible(value As Boolean)
        _isVisible = value
    End Sub

    Private _key As Guid

    Private _amount As Decimal

    Public Function GetAmount() As Decimal
        Return _amount
    End Function

    Public Sub SetAmount(value As Decimal)
        _amount = value
    End Sub

    Public Function GetKey() As Guid
        Return _key
    End Function

    Public Sub SetKey(value As Guid)
        _key = value
    End Sub

    Private _parentKey As Guid

    Public Function GetParentKey() As Guid
        Return _parentKey
    End Function

    Public Sub SetParentKey(value As Guid)
        _parentKey = value
    End Sub

    Public Function GetIsEnabled() As Boolean
        Return _isEnabled
    End Function

    Public Sub SetIsEnabled(value As Boolean)
        _isEnabled = value
    End Sub

End Class
