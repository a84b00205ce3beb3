''' <summary>
''' One payment entry: amount, due date, payment type and bank ids, IBAN, payment reference, a paid
''' flag and an optional payment date. Properties only store and return their fields, with no checks
''' or derived values.
''' </summary>
Public Class clsDettagliPagamento
    Sub New()
    End Sub
    Private _pagata As Boolean
    Private _riferimentoPagamento As String
    Private _IBAN As String
    ''' <summary>
    ''' Set explicitly to Guid.Empty, the same as a Guid's default.
    ''' </summary>
    Private _gid As Guid = Guid.Empty
    Private _gidBanca As Guid
    ''' <summary>
    ''' Nullable so a missing payment date can be Nothing, unlike dataScadenza, whose unset value is
    ''' the Date minimum.
    ''' </summary>
    Private _dataPagamento As Nullable(Of Date)
    Private _dataScadenza As Date
    Private _gidTipoPagamento As Guid
    Private _importo As Decimal
    Property gid() As Guid
        Get
            Return _gid
        End Get
        Set(ByVal value As Guid)
            _gid = value
        End Set
    End Property
    Property importo() As Decimal
        Get
            Return _importo
        End Get
        Set(ByVal value As Decimal)
            _importo = value
        End Set
    End Property
    Property gidTipoPagamento() As Guid
        Get
            Return _gidTipoPagamento
        End Get
        Set(ByVal value As Guid)
            _gidTipoPagamento = value
        End Set
    End Property
    Property dataScadenza() As Date
        Get
            Return _dataScadenza
        End Get
        Set(ByVal value As Date)
            _dataScadenza = value
        End Set
    End Property
    ''' <summary>
    ''' Independent of dataPagamento; nothing here sets one when the other changes, so callers must
    ''' keep the two in step.
    ''' </summary>
    Property pagata() As Boolean
        Get
            Return _pagata
        End Get
        Set(ByVal value As Boolean)
            _pagata = value
        End Set
    End Property
    Property dataPagamento() As Nullable(Of Date)
        Get
            Return _dataPagamento
        End Get
        Set(ByVal value As Nullable(Of Date))
            _dataPagamento = value
        End Set
    End Property
    Property gidBanca() As Guid
        Get
            Return _gidBanca
        End Get
        Set(ByVal value As Guid)
            _gidBanca = value
        End Set
    End Property
    ''' <summary>
    ''' Stored as given, without format or checksum checks.
    ''' </summary>
    Property IBAN() As String
        Get
            Return _IBAN
        End Get
        Set(ByVal value As String)
            _IBAN = value
        End Set
    End Property
    Property riferimentoPagamento() As String
        Get
            Return _riferimentoPagamento
        End Get
        Set(ByVal value As String)
            _riferimentoPagamento = value
        End Set
    End Property
End Class
