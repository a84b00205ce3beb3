''' <summary>
''' Riga di un documento rappresentato nella memoria di scambio.
''' </summary>
Public NotInheritable Class DocumentEntry
    ''' <summary>
    ''' Starts as Guid.Empty in both constructors and changes only through SetOtherId.
    ''' </summary>
    Private _otherId As Guid
    ''' <summary>
    ''' Stays at the Decimal default of zero when the two-argument constructor is used.
    ''' </summary>
    Private _amount As Decimal
    Private _document As CaltevexCom.tmp.tmpDoc
    ''' <summary>
    ''' Guid.Empty here means no document id has been assigned yet.
    ''' </summary>
    Private _documentId As Guid
    Private _position As Integer

    ''' <summary>
    ''' Costruttore.
    ''' </summary>
    Friend Sub New(ByVal document As CaltevexCom.tmp.tmpDoc, ByVal position As Integer)
        ' Both ids start as Guid.Empty so callers can test for an unassigned id, while the amount
        ' keeps its zero default.
        _document = document
        _position = position
        _documentId = Guid.Empty
        _otherId = Guid.Empty
    End Sub

    Friend Sub New(ByVal document As CaltevexCom.tmp.tmpDoc, ByVal position As Integer, ByVal documentId As Guid, ByVal amount As Decimal)
        ' Delegates to the two-argument constructor first, so _otherId stays Guid.Empty and only
        ' the document id and amount are then overwritten.
        Me.New(document, position)
        _documentId = documentId
        _amount = amount
    End Sub

    ''' <summary>
    ''' The accessors below read and write the fields with no checks, so any position, id or amount
    ''' is accepted.
    ''' </summary>
    Public Function GetPosition() As Integer
        Return _position
    End Function
    Public Sub SetPosition(ByVal a As Integer)
        _position = a
    End Sub

    Public Function GetDocumentId() As Guid
        Return _documentId
    End Function
    Public Sub SetDocumentId(ByVal a As Guid)
        _documentId = a
    End Sub

    Public Function GetOtherId() As Guid
        Return _otherId
    End Function
    Public Sub SetOtherId(ByVal a As Guid)
        _otherId = a
    End Sub

    Public Function GetAmount() As Decimal
        Return _amount
    End Function
    Public Sub SetAmount(ByVal a As Decimal)
        _amount = a
    End Sub

    Public Function GetDocument() As CaltevexCom.tmp.tmpDoc
        Return _document
    End Function
    Public Sub SetDocument(ByVal a As CaltevexCom.tmp.tmpDoc)
        _document = a
    End Sub
End Class
