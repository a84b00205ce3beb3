' Holds one payment row in memory, marked NonPersistent: document type and date, payment type,
' movement date, amount due and amount received. Each setter passes its backing field by reference
' to SetPropertyValue, which stores the new value and raises a change notification under the given
' name.
Imports DevExpress.Xpo

<NonPersistent()>
Public NotInheritable Class PaymentRecord
    Inherits XPLiteObject

    ''' <summary>
    ''' Backs importoRicevuto, the amount received.
    ''' </summary>
    Dim AmountValue As Decimal
    ''' <summary>
    ''' Backs importoDovuto, the amount due.
    ''' </summary>
    Dim ImportoValue As Decimal
    Dim DataMovimentoValue As DateTime


    Dim _TipoDoc As String
    Dim _DataDoc As DateTime
    Public Sub New()

    End Sub
    <Size(100)>
    Public Property tipoDoc As String
        Get
            Return _TipoDoc
        End Get
        Set(ByVal value As String)
            ' The name string must match the property name, or change notifications report the
            ' wrong member.
            SetPropertyValue("tipoDoc", _TipoDoc, value)
        End Set
    End Property
    Public Property dataDoc As DateTime
        Get
            Return _DataDoc
        End Get
        Set(ByVal value As DateTime)
            SetPropertyValue("dataDoc", _DataDoc, value)
        End Set
    End Property


    Dim _TipoPagamento As String
    <Size(100)> _
    Public Property tipoPagamento() As String
        Get
            Return _TipoPagamento
        End Get
        Set(value As String)
            SetPropertyValue("tipoPagamento", _TipoPagamento, value)
        End Set
    End Property

    Public Property dataMovimento() As DateTime
        Get
            Return DataMovimentoValue
        End Get
        Set(ByVal Value As DateTime)
            SetPropertyValue("dataMovimento", DataMovimentoValue, Value)
        End Set
    End Property

    Public Property importoDovuto() As Decimal
        Get
            Return ImportoValue
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("importoDovuto", ImportoValue, Value)
        End Set
    End Property

    ''' <summary>
    ''' Reads and writes AmountValue, not ImportoValue.
    ''' </summary>
    Public Property importoRicevuto() As Decimal
        Get
            Return AmountValue
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("importoRicevuto", AmountValue, Value)
        End Set
    End Property

End Class
