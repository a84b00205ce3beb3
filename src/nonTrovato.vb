''' <summary>
''' Pairs an integer riga with an idArticolo string; the constructor fills both protected fields,
''' and the properties read or overwrite them unchecked, so Nothing and negative values are
''' accepted.
''' </summary>
Public Class nonTrovato
    Protected _riga As Integer
    Protected _idArticolo As String
    Public Sub New(ByVal nRiga As Integer, ByVal idArticolo As String)
        _riga = nRiga
        _idArticolo = idArticolo
    End Sub
    Property idArticolo As String
        Get
            Return _idArticolo
        End Get
        Set(value As String)
            _idArticolo = value
        End Set
    End Property
    Property riga As Integer
        Get
            Return _riga
        End Get
        Set(value As Integer)
            _riga = value
        End Set
    End Property
End Class
