''' <summary>
''' The fidelity-card figures of a sale that the receipt prints under the five LoyaltyPoints labels
''' (secondary to senary): the customer's points before the sale, the points the sale assigns, the
''' points deducted for discharged articles, the coupon points credited, and the resulting balance.
''' The code reaches it under several names, each caller with its own names for the same figures.
''' It is only built for a customer whose card takes part, so it is always enabled.
''' </summary>
Public Class clsDatiPagamento
    Private _previous, _assigned, _deducted, _coupon As Integer

    Public Function ylc() As Boolean
        Return True
    End Function
    Public Function IsFidelityEnabled() As Boolean
        Return True
    End Function
    Public Function IsEnabled() As Boolean
        Return True
    End Function
    Public Function IsFiscal() As Boolean
        Return True
    End Function
    Public Function HasData() As Boolean
        Return True
    End Function
    Public Function HasLoyaltyCard() As Boolean
        Return True
    End Function
    Public Function IsValid() As Boolean
        Return True
    End Function
    Public Function HasDetails() As Boolean
        Return True
    End Function
    Public Function HaDipartimento() As Boolean
        Return True
    End Function
    Public Function CalcolaTOTdocPerEmailCondominiale() As Boolean
        Return True
    End Function
    Public Function HasTotalDiscount() As Boolean
        Return True
    End Function

    Public Function yld() As Integer
        Return _previous
    End Function
    Public Function GetCardNumber() As Integer
        Return _previous
    End Function
    Public Function GetDate() As Integer
        Return _previous
    End Function
    Public Function GetPreviousBalance() As Integer
        Return _previous
    End Function
    Public Function GetReceiptPoints() As Integer
        Return _previous
    End Function
    Public Function GetSecondaryValue() As Integer
        Return _previous
    End Function
    Public Function GetTotale() As Integer
        Return _previous
    End Function
    Public Function totPerEmailCondominiale() As Integer
        Return _previous
    End Function
    Public Function GetGrossTotal() As Integer
        Return _previous
    End Function
    Public Sub yle(value As Integer)
        _previous = value
    End Sub
    Public Sub SetPointsValue(value As Integer)
        _previous = value
    End Sub
    Public Sub SetDocumentNumber(value As Integer)
        _previous = value
    End Sub
    Public Sub SetFidelityCode(value As Integer)
        _previous = value
    End Sub
    Public Property descrizione As Integer
        Get
            Return _previous
        End Get
        Set(value As Integer)
            _previous = value
        End Set
    End Property

    Public Function ylf() As Integer
        Return _assigned
    End Function
    Public Function GetPointsBefore() As Integer
        Return _assigned
    End Function
    Public Function GetTime() As Integer
        Return _assigned
    End Function
    Public Function GetEarnedPoints() As Integer
        Return _assigned
    End Function
    Public Function GetSectorPoints() As Integer
        Return _assigned
    End Function
    Public Function GetTertiaryValue() As Integer
        Return _assigned
    End Function
    Public Function GetSemplice() As Integer
        Return _assigned
    End Function
    Public Function totPerEmailCondominialeFisso() As Integer
        Return _assigned
    End Function
    Public Function GetDiscountAmount() As Integer
        Return _assigned
    End Function
    Public Sub ylg(value As Integer)
        _assigned = value
    End Sub
    Public Sub SetPreviousPoints(value As Integer)
        _assigned = value
    End Sub
    Public Sub SetAssignedPoints(value As Integer)
        _assigned = value
    End Sub
    Public Property transactionID As Integer
        Get
            Return _assigned
        End Get
        Set(value As Integer)
            _assigned = value
        End Set
    End Property

    Public Function ylj() As Integer
        Return _deducted
    End Function
    Public Function GetPointsEarned() As Integer
        Return _deducted
    End Function
    Public Function GetRedeemedPoints() As Integer
        Return _deducted
    End Function
    Public Function GetBancomatPoints() As Integer
        Return _deducted
    End Function
    Public Function GetQuaternaryValue() As Integer
        Return _deducted
    End Function
    Public Function GetAliquotaX() As Integer
        Return _deducted
    End Function
    Public Function totPerEmailCondominialeVarVariabile() As Integer
        Return _deducted
    End Function
    Public Function GetExtraDiscount() As Integer
        Return _deducted
    End Function
    Public Function GetAvailableIncoming() As Integer
        Return _deducted
    End Function
    Public Sub yli(value As Integer)
        _deducted = value
    End Sub
    Public Sub SetDeductedPoints(value As Integer)
        _deducted = value
    End Sub
    Public Sub SetArticlePoints(value As Integer)
        _deducted = value
    End Sub
    Public Property importo As Integer
        Get
            Return _deducted
        End Get
        Set(value As Integer)
            _deducted = value
        End Set
    End Property

    Public Function ylh() As Integer
        Return _coupon
    End Function
    Public Function GetPointsRedeemed() As Integer
        Return _coupon
    End Function
    Public Function GetPointsUsed() As Integer
        Return _coupon
    End Function
    Public Function GetBonusPoints() As Integer
        Return _coupon
    End Function
    Public Function GetCreditCardPoints() As Integer
        Return _coupon
    End Function
    Public Function GetQuinaryValue() As Integer
        Return _coupon
    End Function
    Public Function GetAliquotaA() As Integer
        Return _coupon
    End Function
    Public Function totPerEmailCondominialeVarFisso() As Integer
        Return _coupon
    End Function
    Public Function GetRoundingAmount() As Integer
        Return _coupon
    End Function
    Public Function GetUsedPoints() As Integer
        Return _coupon
    End Function
    Public Function GetCouponPoints() As Integer
        Return _coupon
    End Function
    Public Sub ylk(value As Integer)
        _coupon = value
    End Sub
    Public Sub SetCreditPoints(value As Integer)
        _coupon = value
    End Sub
    Public Sub SetCouponPoints(value As Integer)
        _coupon = value
    End Sub
    Public Property punti As Integer
        Get
            Return _coupon
        End Get
        Set(value As Integer)
            _coupon = value
        End Set
    End Property

    ''' <summary>The balance after the sale: before + assigned - deducted + coupon.</summary>
    Public Function ylb() As Integer
        Return _previous + _assigned - _deducted + _coupon
    End Function
    Public Function GetPointsTotal() As Integer
        Return _previous + _assigned - _deducted + _coupon
    End Function
    Public Function GetPointsBalance() As Integer
        Return _previous + _assigned - _deducted + _coupon
    End Function
    Public Function GetCurrentBalance() As Integer
        Return _previous + _assigned - _deducted + _coupon
    End Function
    Public Function GetTotalPoints() As Integer
        Return _previous + _assigned - _deducted + _coupon
    End Function
    Public Function GetSenaryValue() As Integer
        Return _previous + _assigned - _deducted + _coupon
    End Function
    Public Function GetIva() As Integer
        Return _previous + _assigned - _deducted + _coupon
    End Function
    Public Function totUnaTantumPerEmailCondominiale() As Integer
        Return _previous + _assigned - _deducted + _coupon
    End Function
    Public Function GetNetTotal() As Integer
        Return _previous + _assigned - _deducted + _coupon
    End Function
End Class
