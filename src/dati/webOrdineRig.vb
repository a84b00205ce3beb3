Namespace Global.CALTEVEX.COM.dati
    Public Class webOrdineRig
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property idArticolo As articolo
        ''' <summary>
        ''' This is the reference end of webOrdine-righe, so assigning ordineWeb puts this row into
        ''' the righe collection of that webOrdine.
        ''' </summary>
        <Association("webOrdine-righe")>
        Public Property ordineWeb As webOrdine
        Public Property idIva As codiciIVA
        Public Property nRig As Integer
        Public Property sku As String
        Public Property qta As Integer
        Public Property listino As Decimal
        Public Property listinoIvato As Decimal
        Public Property listinoNetto As Decimal
        Public Property listinoNettoIvato As Decimal

        ''' <summary>
        ''' codice_oppure_barcode, prezzo_base and prezzo_applicato are aliases of sku, listinoIvato
        ''' and listinoNetto, with no columns of their own.
        ''' </summary>
        <PersistentAlias("sku")> Public ReadOnly Property codice_oppure_barcode As String
        ''' <summary>
        ''' The alias follows the idIva reference to its Percentuale, so with idIva Nothing the path
        ''' yields no value.
        ''' </summary>
        <PersistentAlias("idIva.Percentuale")> Public ReadOnly Property iva_perc As Decimal
        <PersistentAlias("listinoIvato")> Public ReadOnly Property prezzo_base As Decimal
        <PersistentAlias("listinoNetto")> Public ReadOnly Property prezzo_applicato As Decimal
        Public Property sconto_perc As Decimal
        Public Property _prodianid As String
    End Class
End Namespace
