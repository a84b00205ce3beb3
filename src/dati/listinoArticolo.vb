Namespace Global.CALTEVEX.COM.dati
    ''' <summary>
    ''' Stores one price row that joins an article to a price list, with net and VAT-inclusive
    ''' prices, VAT code, till department, gross discount and a preferred flag. Setting idListino or
    ''' idArticolo places the row in the matching collection on the other side. The read-only
    ''' members alias related values so queries can filter on them.
    ''' </summary>
    Public Class listinoArticolo
        Inherits BASE_ALL

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property idIva As codiciIVA
        Public Property netto As Decimal
        Public Property ivato As Decimal
        <Association("articolo-listini")>
        Public Property idArticolo As articolo
        Public Property idRepartoCassa As Dipartimenti
        <Association("listino-listinoArticoli")>
        Public Property idListino As listino

        <PersistentAlias("idArticolo")> Public ReadOnly Property articolo As articolo
        ''' <summary>
        ''' prezzolistino reads the VAT-inclusive ivato, not netto.
        ''' </summary>
        <PersistentAlias("ivato")> Public ReadOnly Property prezzolistino As Decimal
        Public Property scontoLordo As Decimal
        ''' <summary>
        ''' Navigates through idArticolo, so it yields null in queries when no article is set.
        ''' </summary>
        <PersistentAlias("idArticolo.idProduttore")> Public ReadOnly Property idproduttore As produttori
        <PersistentAlias("idRepartoCassa")> Public ReadOnly Property iddipartimento As Dipartimenti
        Public Property articoloPreferito As Boolean
        ''' <summary>
        ''' Despite its name, this aliases the article's Merceologiche category, while
        ''' iddipartimento above aliases the till department.
        ''' </summary>
        <PersistentAlias("idArticolo.idMerceologica")> Public ReadOnly Property IdDipartimenti As Merceologiche
    End Class
End Namespace
