''' <summary>
''' Plain holder for one article's movement figures: ordered, sold and esi amounts as Decimal, plus
''' the description and the taglia, colore, genere and coppa attributes as strings. Every property
''' just stores and returns its field, with no validation or derived values, so callers fill it in
''' and read it back.
''' </summary>
Public Class clsArticoliMovimentato

    Private _descrizione As String
    ''' <summary>
    ''' The three Decimal figures start at zero and the strings at Nothing until a caller sets them.
    ''' </summary>
    Private _ordinato As Decimal
    Private _venduto As Decimal
    Private _esi As Decimal
    Private _idArticolo As String
    Private _coppa As String
    Private _genere As String
    Private _colore As String
    Private _taglia As String

    Public Property idArticolo() As String
        Get
            Return _idArticolo
        End Get
        Set(ByVal value As String)
            _idArticolo = value
        End Set
    End Property
    ''' <summary>
    ''' Stored as given; nothing here ties esi to ordinato or venduto, so any relation between them
    ''' is up to the code that fills the object.
    ''' </summary>
    Public Property esi() As Decimal
        Get
            Return _esi
        End Get
        Set(ByVal value As Decimal)
            _esi = value
        End Set
    End Property
    Public Property venduto() As Decimal
        Get
            Return _venduto
        End Get
        Set(ByVal value As Decimal)
            _venduto = value
        End Set
    End Property
    Public Property ordinato() As Decimal
        Get
            Return _ordinato
        End Get
        Set(ByVal value As Decimal)
            _ordinato = value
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
    Public Property taglia() As String
        Get
            Return _taglia
        End Get
        Set(ByVal value As String)
            _taglia = value
        End Set
    End Property
    Public Property colore() As String
        Get
            Return _colore
        End Get
        Set(ByVal value As String)
            _colore = value
        End Set
    End Property
    Public Property genere() As String
        Get
            Return _genere
        End Get
        Set(ByVal value As String)
            _genere = value
        End Set
    End Property
    Public Property coppa() As String
        Get
            Return _coppa
        End Get
        Set(ByVal value As String)
            _coppa = value
        End Set
    End Property
End Class
