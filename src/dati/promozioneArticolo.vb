Namespace Global.CALTEVEX.COM.dati
    ''' <summary>
    ''' Stores one article row inside a promotion, with its own price, VAT-inclusive price,
    ''' discount, fidelity points and group code string.
    ''' </summary>
    Public Class promozioneArticolo
        Inherits BASE_ALL

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        <Association("articolo-promozioneArticoloes")>
        Public Property idArticolo As articolo
        ''' <summary>
        ''' Aliases idArticolo for queries. idArticolo sits on articolo-promozioneArticoloes, and
        ''' idPromozione sits on promozione-articoli.
        ''' </summary>
        <PersistentAlias("idArticolo")> Public ReadOnly Property articolo As articolo
        Public Property prezzoIvato As Decimal
        <Association("promozione-articoli")>
        Public Property idPromozione As promozione
        Public Property sconto As Decimal
        Public Property prezzo As Decimal
        Public Property idGruppoOmogeneo As String
        Public Property puntiFidelity As Decimal
    End Class
End Namespace
