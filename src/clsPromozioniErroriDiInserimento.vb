''' <summary>
''' Plain holder of three independent strings (an item code, a description and a reason), with no
''' validation or behaviour.
''' </summary>
Friend Class clsPromozioniErroriDiInserimento
    Private _motivo As String
    Private _descrizione As String
    Private _idArticolo As String

    ''' <summary>
    ''' All three values start as Nothing until they are set.
    ''' </summary>
    Public Sub New()

    End Sub
    Public Property idArticolo As String
        Get
            Return _idArticolo
        End Get
        Set(value As String)
            _idArticolo = value
        End Set
    End Property
    Public Property descrizione As String
        Get
            Return _descrizione
        End Get
        Set(value As String)
            _descrizione = value
        End Set
    End Property

    Public Property motivo As String
        Get
            Return _motivo
        End Get
        Set(value As String)
            _motivo = value
        End Set
    End Property

End Class
