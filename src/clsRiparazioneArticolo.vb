' Models one item line of a repair, filled either from a stored riparazioneRiga or from an
' articolo plus a quantity. The riparazioneRiga path copies the saved gid, VAT rate, serial,
' visibility flag and last-modified date. The articolo path takes prices from the item's sale
' list, VAT from its VAT code and repCassa from its department, and uses an empty gid and the
' current time. After construction every field can be set freely through its property.
Imports CALTEVEX.COM.dati

Public Class clsRiparazioneArticolo
    Private _repCassa As Guid

    Private _dataModifica As DateTime
    Private _desCassa As String
    Private _idArticolo As String

    Private _gid As Guid

    Private _mostraInDocumento As Boolean
    Private _serial As String

    Private _desArticolo As String
    Private _percIva As Decimal

    Private _gidIva As Guid
    Private _qta As Decimal
    Private _listinoNettoIvato As Decimal

    Private _listino As Decimal
    Private _listinoIvato As Decimal

    Private _listinoNetto As Decimal
    Private _gidArticolo As Guid

    ''' <summary>
    ''' Copies a saved row; repCassa is not read here, so it stays Guid.Empty.
    ''' </summary>
    Public Sub New(rr As riparazioneRiga)
        _gidArticolo = rr.gidArticolo
        _idArticolo = rr.idArticolo
        _desArticolo = rr.descrizione
        _desCassa = rr.desCassa
        _listinoNetto = rr.listinoNetto
        _listinoNettoIvato = rr.listinoNettoIvato
        _listino = rr.listino
        _listinoIvato = rr.listinoIvato
        _qta = rr.qta
        ' Without a VAT code, gidIva and percIva keep their defaults, Guid.Empty and 0; the rate
        ' is read from the row itself, not from the VAT code object.
        If (rr.idIva IsNot Nothing) Then
            _gidIva = rr.idIva.gid
            _percIva = rr.percIva
        End If
        _serial = rr.serial
        _mostraInDocumento = rr.mostraInDocumento
        _gid = rr.gid
        _dataModifica = rr.dataUltimaModifica
    End Sub

    Public Sub New(a As articolo, qty As Decimal)
        _gidArticolo = a.gid
        _idArticolo = a.idArticolo
        _desArticolo = a.descrizione
        _desCassa = a.descrizioneCassa
        ' Net and gross prices both start equal to the list prices, so listinoNetto equals listino
        ' and listinoNettoIvato equals listinoIvato until one of them is changed.
        _listinoNetto = a.listinoVendita
        _listinoNettoIvato = a.listinoVenditaIvato
        _listino = a.listinoVendita
        _listinoIvato = a.listinoVenditaIvato
        ' qty is taken as given, with no check for zero or negative values.
        _qta = qty

        If (a.idCodiceIVA IsNot Nothing) Then
            _gidIva = a.idCodiceIVA.gid
            _percIva = a.idCodiceIVA.Percentuale
        End If

        ' Without a department, repCassa stays Guid.Empty.
        If (a.idDipartimento IsNot Nothing) Then
            _repCassa = a.idDipartimento.gid
        End If
        ' serial and mostraInDocumento aren't set on this path, so they stay Nothing and False.
        _gid = Guid.Empty
        ' Date.Now gives local time, while a stored row keeps the date copied from it.
        _dataModifica = Date.Now
    End Sub

    Public Sub New(a As articolo)
        ' Sets the quantity to 1.
        Me.New(a, 1)
    End Sub

    Public Property gid As Guid
        Get
            Return _gid
        End Get
        Set(value As Guid)
            _gid = value
        End Set
    End Property

    Public Property gidArticolo As Guid
        Get
            Return _gidArticolo
        End Get
        Set(value As Guid)
            _gidArticolo = value
        End Set
    End Property

    Public Property idArticolo As String
        Get
            Return _idArticolo
        End Get
        Set(value As String)
            _idArticolo = value
        End Set
    End Property


    Public Property desArticolo As String
        Get
            Return _desArticolo
        End Get
        Set(value As String)
            _desArticolo = value
        End Set
    End Property

    Public Property desCassa As String
        Get
            Return _desCassa
        End Get
        Set(value As String)
            _desCassa = value
        End Set
    End Property

    Public Property listinoNetto As Decimal
        Get
            Return _listinoNetto
        End Get
        Set(value As Decimal)
            _listinoNetto = value
        End Set
    End Property

    Public Property listinoIvato As Decimal
        Get
            Return _listinoIvato
        End Get
        Set(value As Decimal)
            _listinoIvato = value
        End Set
    End Property

    Public Property listino As Decimal
        Get
            Return _listino
        End Get
        Set(value As Decimal)
            _listino = value
        End Set
    End Property

    Public Property listinoNettoIvato As Decimal
        Get
            Return _listinoNettoIvato
        End Get
        Set(value As Decimal)
            _listinoNettoIvato = value
        End Set
    End Property

    Public Property qta As Decimal
        Get
            Return _qta
        End Get
        Set(value As Decimal)
            _qta = value
        End Set
    End Property

    Public Property gidIva As Guid
        Get
            Return _gidIva
        End Get
        Set(value As Guid)
            _gidIva = value
        End Set
    End Property

    Public Property percIva As Decimal
        Get
            Return _percIva
        End Get
        Set(value As Decimal)
            _percIva = value
        End Set
    End Property

    Public Property repCassa As Guid
        Get
            Return _repCassa
        End Get
        Set(value As Guid)
            _repCassa = value
        End Set
    End Property

    Public Property serial As String
        Get
            Return _serial
        End Get
        Set(value As String)
            _serial = value
        End Set
    End Property

    Public Property mostraInDocumento As Boolean
        Get
            Return _mostraInDocumento
        End Get
        Set(value As Boolean)
            _mostraInDocumento = value
        End Set
    End Property

    ''' <summary>
    ''' Every property is a plain get/set with no validation; dataModifica is not updated when other
    ''' properties change.
    ''' </summary>
    Public Property dataModifica As DateTime
        Get
            Return _dataModifica
        End Get
        Set(value As DateTime)
            _dataModifica = value
        End Set
    End Property
End Class
