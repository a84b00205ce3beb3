''' <summary>
''' Holds four values for a batch operation: a text value, two Guid keys and a Decimal. Each value
''' sits in its own private field and is reached only through a matching Get and Set method pair. A
''' value is returned exactly as stored, with no validation and with the type's default until it is
''' set.
''' </summary>
Public NotInheritable Class BatchParameters

    Private _scadenzaImpostata As Decimal
    Private _idComponentePrincipale As Guid
    Private _id As Guid
    Private _tipoTestata As String
    Public Function GetValueText() As String
        Return _tipoTestata
    End Function

    Public Sub SetValueText(value As String)
        _tipoTestata = value

    End Sub
    Public Function GetTargetId() As Guid
        Return _id
    End Function

    Public Sub SetTargetId(value As Guid)
        _id = value
    End Sub
    Public Function GetCategoryId() As Guid
        Return _idComponentePrincipale
    End Function

    Public Sub SetCategoryId(value As Guid)
        _idComponentePrincipale = value
    End Sub
    Public Function GetPriceValue() As Decimal
        Return _scadenzaImpostata
    End Function

    Public Sub SetPriceValue(value As Decimal)
        _scadenzaImpostata = value
    End Sub


End Class
