' Defines an exception type whose message comes from a resource string, and a PaymentEntry holder
' with get/set pairs for kind, description, quantity, position and amount. It also defines the
' verification status enum that the kind uses.
Imports CALTEVEX.COM.dati

''' <summary>
''' Despite its name, this is an exception, and its message is fixed at construction.
''' </summary>
Public NotInheritable Class KeyedBaseObject
    Inherits AppException2
    Sub New()
        MyBase.New(ResourceStringResolver.GetString(358632726))
    End Sub
End Class

Partial Public NotInheritable Class PaymentEntry
    ''' <summary>
    ''' Until set, kind is NonValidata, description is Nothing, and the numbers are zero.
    ''' </summary>
    Private _kind As PaymentEntry.VerificationStatus
    Private _description As String
    Private _quantity As Integer
    Private _position As Integer
    Private _amount As Decimal

    Friend Function GetAmount() As Decimal
        Return _amount
    End Function

    Friend Sub SetAmount(value As Decimal)
        _amount = value
    End Sub

    Friend Function GetPosition() As Integer
        Return _position
    End Function

    Friend Sub SetPosition(value As Integer)
        _position = value
    End Sub

    Friend Function GetQuantity() As Integer
        Return _quantity
    End Function

    Friend Sub SetQuantity(value As Integer)
        _quantity = value
    End Sub

    Friend Function GetDescription() As String
        Return _description
    End Function

    Friend Sub SetDescription(value As String)
        _description = value
    End Sub

    Friend Function GetKind() As PaymentEntry.VerificationStatus
        Return _kind
    End Function

    Friend Sub SetKind(value As PaymentEntry.VerificationStatus)
        _kind = value
    End Sub

    Public Enum VerificationStatus
        ''' <summary>
        ''' NonValidata is 0, so an entry whose kind was never set reads as not validated.
        ''' </summary>
        NonValidata
        Valida
        ' The verifier reports a valid payment as Valida; callers test it as Success.
        Success = Valida
    End Enum
End Class
