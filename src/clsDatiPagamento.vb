''' <summary>
''' The fidelity-card figures of a sale that the receipt prints under the five LoyaltyPoints labels
''' (secondary to senary): the customer's points before the sale, the points the sale assigns, the
''' points deducted for discharged articles, the coupon points credited, and the resulting balance.
''' It is only built for a customer whose card takes part, so it is always enabled.
''' </summary>
Public Class clsDatiPagamento
    Private _previous, _assigned, _deducted, _coupon As Integer

    Public Function IsFidelityEnabled() As Boolean
        Return True
    End Function

    Public Function GetPreviousBalance() As Integer
        Return _previous
    End Function
    Public Sub SetPreviousBalance(value As Integer)
        _previous = value
    End Sub

    Public Function GetEarnedPoints() As Integer
        Return _assigned
    End Function
    Public Sub SetAssignedPoints(value As Integer)
        _assigned = value
    End Sub

    Public Function GetRedeemedPoints() As Integer
        Return _deducted
    End Function
    Public Sub SetDeductedPoints(value As Integer)
        _deducted = value
    End Sub

    Public Function GetCouponPoints() As Integer
        Return _coupon
    End Function
    Public Sub SetCouponPoints(value As Integer)
        _coupon = value
    End Sub

    ''' <summary>The balance after the sale: before + assigned - deducted + coupon.</summary>
    Public Function GetCurrentBalance() As Integer
        Return _previous + _assigned - _deducted + _coupon
    End Function
End Class
