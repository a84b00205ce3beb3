''' <summary>
''' Holds a sequence number, an issue time and a token identifier, all set together by the
''' constructor and each replaceable afterwards through its own setter. No method checks or links
''' the values, so any combination can be stored.
''' </summary>
Public NotInheritable Class SessionTicket
    Private tokenId As Guid
    Private issuedAt As DateTime
    Private sequence As Integer
    Public Sub New(sequenceValue As Integer, issuedAtValue As DateTime, tokenIdValue As Guid)
        tokenId = tokenIdValue
        issuedAt = issuedAtValue
        sequence = sequenceValue
    End Sub

    Public Function GetSequence() As Integer
        Return sequence
    End Function

    Public Sub SetSequence(value As Integer)
        sequence = value
    End Sub

    Public Function GetIssuedAt() As DateTime
        Return issuedAt
    End Function

    Public Sub SetIssuedAt(value As DateTime)
        issuedAt = value
    End Sub

    Public Function GetTokenId() As Guid
        Return tokenId
    End Function

    Public Sub SetTokenId(value As Guid)
        tokenId = value
    End Sub
End Class
