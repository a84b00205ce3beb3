''' <summary>
''' Holds one payment line of a receipt: a DocumentBuilder.PaymentType, an amount, an optional gift
''' card Guid and a display text for the type. The text comes from ViewHelpers.PaymentTypeToText
''' when the two-argument constructor runs or when eTipoPagamento is set. tipo can also be written
''' directly, and then it no longer matches the type.
''' </summary>
Friend Class clsPagamentoScontrino
    Private _giftCardGid As Guid
    Private _eTipoPagamento As DocumentBuilder.PaymentType
    Private _importo As Decimal
    Private _tipo As String
    ''' <summary>
    ''' Leaves the amount at 0, the Guid empty, the type at the enum's default value and tipo as
    ''' Nothing.
    ''' </summary>
    Public Sub New()

    End Sub

    Public Sub New(tipo As DocumentBuilder.PaymentType, importo As Decimal)
        Me._importo = importo
        Me._eTipoPagamento = tipo
        _tipo = ViewHelpers.PaymentTypeToText(_eTipoPagamento)
    End Sub
    Public Property tipo As String
        Get
            Return _tipo
        End Get
        Set(value As String)
            _tipo = value
        End Set
    End Property
    Public Property importo As Decimal
        Get
            Return _importo
        End Get
        Set(value As Decimal)
            _importo = value
        End Set
    End Property
    Friend Property eTipoPagamento As DocumentBuilder.PaymentType
        Get
            Return _eTipoPagamento
        End Get
        Set(value As DocumentBuilder.PaymentType)
            _eTipoPagamento = value
            _tipo = ViewHelpers.PaymentTypeToText(value)
        End Set
    End Property

    Public Property giftCardGid As Guid
        Get
            Return _giftCardGid
        End Get
        Set(value As Guid)
            _giftCardGid = value
        End Set
    End Property
End Class
