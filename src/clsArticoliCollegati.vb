''' <summary>
''' Rappresenta gli articoli CASSA che possono essere collegati ad altri articoli di tipo ITEM (offerte speciali)
''' </summary>
Friend Class clsArticoliCollegati

    ''' <summary>
    ''' Keeps the source article; the other fields are values read from it once, in the constructor.
    ''' </summary>
    Private _art As CALTEVEX.COM.dati.articolo
    Private _quantità As Decimal
    Private _descrizione As String
    Private _idArticolo As String
    Private _gid As Guid

    ''' <summary>
    ''' Reads gid, descrizione and idArticolo from the article and starts the quantity at 1. These
    ''' are separate fields, so later changes to the article do not reach them, and changes to them
    ''' do not reach the article.
    ''' </summary>
    Friend Sub New(ByVal articolo As CALTEVEX.COM.dati.articolo)

        _art = articolo
        _gid = articolo.gid
        _quantità = 1
        _descrizione = articolo.descrizione
        _idArticolo = articolo.idArticolo

    End Sub

    Public Property gid() As Guid
        Get
            Return _gid
        End Get
        Set(ByVal value As Guid)
            _gid = value
        End Set
    End Property
    Public Property idArticolo() As String
        Get
            Return _idArticolo
        End Get
        Set(ByVal value As String)
            _idArticolo = value
        End Set
    End Property
    Public Property descrizione() As String
        Get
            Return _descrizione
        End Get
        Set(ByVal value As String)
            _descrizione = value
        End Set
    End Property
    Public Property quantità() As Decimal
        Get
            Return _quantità
        End Get
        Set(ByVal value As Decimal)
            _quantità = value
        End Set
    End Property
    ''' <summary>
    ''' Replacing the article here does not refresh gid, idArticolo or descrizione, which still hold
    ''' the values from the constructor or from their own setters.
    ''' </summary>
    Public Property art() As CALTEVEX.COM.dati.articolo
        Get
            Return _art
        End Get
        Set(ByVal value As CALTEVEX.COM.dati.articolo)
            _art = value
        End Set
    End Property

End Class
