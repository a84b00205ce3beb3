' Captures an article's current purchase, sale and web prices alongside proposed new values and
' their differences. The constructors form a chain: the one-argument form copies the article's
' fields, and each longer overload calls the previous one and then applies its extra price only
' when it is greater than zero. Differences are the new value minus the current one. The
' percentage is rounded to two decimals away from zero and is computed only when the current price
' is positive. The two settable new-price properties redo that arithmetic; changing a current
' price alone does not.
Imports CALTEVEX.COM.dati

Public Class clsMassEditPreviewItem
    Private _listinoWebIvatoNuovo As Decimal
    Private _differenzaPercentualeWeb As Decimal
    Private _differenzaWeb As Decimal
    Private _listinoWebNetto As Decimal
    Private _listinoWebIvato As Decimal
    Private _pervIva As Decimal
    Private _descrizione As String
    Private _venditaIvatoNuovo As Decimal
    Private _acquistoNettoNuovo As Decimal
    Private _venditaIvato As Decimal
    Private _venditaNetto As Decimal
    Private _acquistoIvato As Decimal
    Private _acquistoNetto As Decimal
    Private _gidArticolo As Guid
    Private _codiceFornitore As String
    Private _idArticolo As String
    Private _differenzaVendita As Decimal
    Private _differenzaPercentualeVendita As Decimal

    Public Sub New(a As articolo)
        _gidArticolo = a.gid
        _idArticolo = a.idArticolo
        _codiceFornitore = a.codiceFornitore
        _descrizione = a.descrizione
        _acquistoNetto = a.prezzoAcquisto
        _acquistoIvato = a.prezzoAcquistoIvato
        _acquistoNettoNuovo = _acquistoIvato
        _venditaNetto = a.listinoVendita
        _venditaIvato = a.listinoVenditaIvato
        _venditaIvatoNuovo = _venditaIvato
        ' An article without a VAT code leaves pervIva at zero instead of failing.
        If Not a.idCodiceIVA Is Nothing Then
            _pervIva = a.idCodiceIVA.Percentuale
        End If
        _listinoWebIvato = a.listinoWebIvato
        _listinoWebNetto = a.listinoWeb
        ' Web differences start at zero; listinoWebIvatoNuovo is not set here, so it also stays
        ' zero unless a web price is passed or assigned later.
        _differenzaPercentualeWeb = 0
        _differenzaWeb = 0
    End Sub

    ''' <summary>
    ''' A purchase price of zero or less is treated as not given and keeps the starting value of
    ''' acquistoNettoNuovo.
    ''' </summary>
    Public Sub New(a As articolo, pAcquistoNetto As Decimal)
        Me.New(a)
        If pAcquistoNetto > 0 Then
            _acquistoNettoNuovo = pAcquistoNetto
        End If
    End Sub

    ''' <summary>
    ''' For a sale price above zero, the difference and percentage follow: a current 80 and a new
    ''' 100 give differenzaVendita 20 and 20 / 80 * 100 = 25.00 percent. With a current price of 0
    ''' the percentage stays 0.
    ''' </summary>
    Public Sub New(a As articolo, pAcquistoNetto As Decimal, pVenditaIvato As Decimal)
        Me.New(a, pAcquistoNetto)
        If pVenditaIvato > 0 Then
            _venditaIvatoNuovo = pVenditaIvato
            _differenzaVendita = _venditaIvatoNuovo - _venditaIvato
            If _venditaIvato > 0 Then
                _differenzaPercentualeVendita = Math.Round((_differenzaVendita / _venditaIvato * 100), 2, MidpointRounding.AwayFromZero)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The web price uses the same arithmetic: a current 3 and a new 4 give differenzaWeb 1 and 1 /
    ''' 3 * 100 = 33.333…, rounded to 33.33.
    ''' </summary>
    Public Sub New(a As articolo, pAcquistoNetto As Decimal, pVenditaIvato As Decimal, pWebIvato As Decimal)
        Me.New(a, pAcquistoNetto, pVenditaIvato)
        If pWebIvato > 0 Then
            _listinoWebIvatoNuovo = pWebIvato
            _differenzaWeb = _listinoWebIvatoNuovo - _listinoWebIvato
            If _listinoWebIvato > 0 Then
                _differenzaPercentualeWeb = Math.Round((_differenzaWeb / _listinoWebIvato * 100), 2, MidpointRounding.AwayFromZero)
            End If
        End If
    End Sub

    Public Property idArticolo() As String
        Get
            Return _idArticolo
        End Get
        Set(value As String)
            _idArticolo = value
        End Set
    End Property

    Public Property codiceFornitore() As String
        Get
            Return _codiceFornitore
        End Get
        Set(value As String)
            _codiceFornitore = value
        End Set
    End Property

    Public Property descrizione() As String
        Get
            Return _descrizione
        End Get
        Set(value As String)
            _descrizione = value
        End Set
    End Property

    Public Property gidArticolo() As Guid
        Get
            Return _gidArticolo
        End Get
        Set(value As Guid)
            _gidArticolo = value
        End Set
    End Property

    Public Property acquistoNetto() As Decimal
        Get
            Return _acquistoNetto
        End Get
        Set(value As Decimal)
            _acquistoNetto = value
        End Set
    End Property

    Public Property acquistoIvato() As Decimal
        Get
            Return _acquistoIvato
        End Get
        Set(value As Decimal)
            _acquistoIvato = value
        End Set
    End Property

    Public Property venditaNetto() As Decimal
        Get
            Return _venditaNetto
        End Get
        Set(value As Decimal)
            _venditaNetto = value
        End Set
    End Property

    ''' <summary>
    ''' Assigning a new current sale price does not recompute differenzaVendita or its percentage;
    ''' they change only through venditaIvatoNuovo or a constructor.
    ''' </summary>
    Public Property venditaIvato() As Decimal
        Get
            Return _venditaIvato
        End Get
        Set(value As Decimal)
            _venditaIvato = value
        End Set
    End Property

    Public Property acquistoNettoNuovo() As Decimal
        Get
            Return _acquistoNettoNuovo
        End Get
        Set(value As Decimal)
            _acquistoNettoNuovo = value
        End Set
    End Property

    ''' <summary>
    ''' Setting this recomputes the sale difference every time; when venditaIvato is 0 the
    ''' percentage keeps its previous value while the difference changes.
    ''' </summary>
    Public Property venditaIvatoNuovo() As Decimal
        Get
            Return _venditaIvatoNuovo
        End Get
        Set(value As Decimal)
            _venditaIvatoNuovo = value
            _differenzaVendita = _venditaIvatoNuovo - _venditaIvato
            If _venditaIvato > 0 Then
                _differenzaPercentualeVendita = Math.Round((_differenzaVendita / _venditaIvato * 100), 2, MidpointRounding.AwayFromZero)
            End If
        End Set
    End Property

    Public Property pervIva() As Decimal
        Get
            Return _pervIva
        End Get
        Set(value As Decimal)
            _pervIva = value
        End Set
    End Property

    Public ReadOnly Property differenzaVendita() As Decimal
        Get
            Return _differenzaVendita
        End Get
    End Property
    Public ReadOnly Property differenzaPercentualeVendita() As Decimal
        Get
            Return _differenzaPercentualeVendita
        End Get
    End Property

    Public Property listinoWebIvato() As Decimal
        Get
            Return _listinoWebIvato
        End Get
        Set(value As Decimal)
            _listinoWebIvato = value
        End Set
    End Property

    Public Property listinoWebNetto() As Decimal
        Get
            Return _listinoWebNetto
        End Get
        Set(value As Decimal)
            _listinoWebNetto = value
        End Set
    End Property

    ''' <summary>
    ''' Recomputes differenzaWeb and its percentage as venditaIvatoNuovo does, with the same rule
    ''' when listinoWebIvato is 0.
    ''' </summary>
    Public Property listinoWebIvatoNuovo() As Decimal
        Get
            Return _listinoWebIvatoNuovo
        End Get
        Set(value As Decimal)
            _listinoWebIvatoNuovo = value
            _differenzaWeb = _listinoWebIvatoNuovo - _listinoWebIvato
            If _listinoWebIvato > 0 Then
                _differenzaPercentualeWeb = Math.Round((_differenzaWeb / _listinoWebIvato * 100), 2, MidpointRounding.AwayFromZero)
            End If
        End Set
    End Property

    Public ReadOnly Property differenzaWeb() As Decimal
        Get
            Return _differenzaWeb
        End Get
    End Property

    ''' <summary>
    ''' Returns the rounded web percentage computed by the constructor or by the
    ''' listinoWebIvatoNuovo setter.
    ''' </summary>
    Public ReadOnly Property variazionePercentualeWeb() As Decimal
        Get
            Return _differenzaPercentualeWeb
        End Get
    End Property
End Class
