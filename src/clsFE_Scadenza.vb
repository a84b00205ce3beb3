''' <summary>
''' Holds one payment installment read from a DettaglioPagamento block: the method code, the due
''' date as text, the amount, the bank and the IBAN. The due date is parsed only when dataPagamento
''' or Scadenza is read, and the method description is looked up from the stored code on every read.
''' </summary>
Public Class clsFE_Scadenza
    Private _IBAN As String
    Private _IstitutoFinanziario As String
    Private _importoPagamento As Decimal
    Private _strDataScadenza As String
    Private _modalitaPagamento As String

    Public Property modalitaPagamento() As String
        Get
            Return Me._modalitaPagamento
        End Get
        Set(value As String)
            Me._modalitaPagamento = value
        End Set
    End Property

    Public ReadOnly Property desModalitaPagamento() As String
        Get
            Return ElectronicInvoiceExporter.GetPaymentMethodDescription(Me._modalitaPagamento)
        End Get

    End Property

    Public Property strDataScadenza() As String
        Get
            Return Me._strDataScadenza
        End Get
        Set(value As String)
            Me._strDataScadenza = value
        End Set

    End Property

    ''' <summary>
    ''' Accepts only a four-digit year, two-digit month and two-digit day joined by hyphens. A
    ''' missing value, a slash-separated date or one with a time part returns Date.MinValue, which
    ''' callers must treat as no date.
    ''' </summary>
    Public ReadOnly Property dataPagamento() As Date
        Get
            Dim appodate As Date
            If (System.DateTime.TryParseExact(_strDataScadenza, "yyyy-MM-dd", System.Globalization.CultureInfo.InvariantCulture, System.Globalization.DateTimeStyles.None, appodate)) Then
                Return appodate
            Else
                Return Date.MinValue
            End If
        End Get
    End Property

    Public Property importoPagamento() As Decimal
        Get
            Return Me._importoPagamento
        End Get
        Set(value As Decimal)
            Me._importoPagamento = value
        End Set
    End Property

    Public Property IstitutoFinanziario() As String
        Get
            Return Me._IstitutoFinanziario
        End Get
        Set(value As String)
            Me._IstitutoFinanziario = value
        End Set
    End Property

    Public Property IBAN() As String
        Get
            Return Me._IBAN
        End Get
        Set(value As String)
            Me._IBAN = value
        End Set
    End Property

    Public ReadOnly Property Scadenza As Date
        Get
            Return dataPagamento
        End Get
    End Property
    ''' <summary>
    ''' The loader in clsFE_Document does not set this, so installments built there keep 0.
    ''' </summary>
    Public Property Id As Integer
End Class
