Namespace Global.CALTEVEX.COM.dati
    Public Class giftCardsMovimento
        Inherits BASE_ALL

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        ''' <summary>
        ''' A signed amount summed by giftCard.bilancio; the card association must keep the name
        ''' "giftCard-giftCardsMovimenti".
        ''' </summary>
        Public Property valore As Decimal
        <Association("giftCard-giftCardsMovimenti")>
        Public Property giftCard As giftCard
    End Class
End Namespace
