Namespace Global.CALTEVEX.COM.dati
    ''' <summary>
    ''' One line of a docTes. Most read-only members are PersistentAlias names, so criteria and
    ''' sorting on them resolve to the stored column or path they name.
    ''' </summary>
    Public Class docRig
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        ''' <summary>
        ''' Pairs with a collection on articolo through "articolo-docRigs"; the string must match on
        ''' both ends.
        ''' </summary>
        <Association("articolo-docRigs")>
        Public Property idArticolo As articolo
        Public Property Qta As Decimal
        Public Property desCassa As String
        Public Property listinoIvato As Decimal
        Public Property idDipartimento As Dipartimenti
        Public Property listinoNettoIvato As Decimal
        ''' <summary>
        ''' Text article code stored apart from the idArticolo reference. Nothing here keeps the two
        ''' in step, and Codice aliases this field, not the reference.
        ''' </summary>
        Public Property idArt As String
        Public Property idIVA As codiciIVA
        Public Property NOScontrino As Boolean
        Public Property sconto As Decimal
        Public Property listinoNetto As Decimal
        Public Property noleggio As Boolean
        Public Property idLotto As lotto
        Public Property serial As String
        Public Property nRiga As Integer
        ''' <summary>
        ''' Pairs with docTes.docRigs; assigning it places the line in that document's collection.
        ''' </summary>
        <Association("docTes-docRigs")>
        Public Property idDocTes As docTes

        <PersistentAlias("idDocTes")> Public ReadOnly Property docTes As docTes
        ''' <summary>
        ''' Alias paths through idDocTes or idArticolo evaluate to null when that reference is not
        ''' set.
        ''' </summary>
        <PersistentAlias("idArticolo.idProduttore")> Public ReadOnly Property oidproduttore As produttori
        <PersistentAlias("idDocTes.dataDoc")> Public ReadOnly Property datarif As Date
        ''' <summary>
        ''' Resolves to the document's modalitaPagamento, not its tipoDoc or eTipoDoc.
        ''' </summary>
        <PersistentAlias("idDocTes.modalitaPagamento")> Public ReadOnly Property tipoDOC As String
        Public Property ImportoLire As Decimal
        Public Property prezzoListino As Decimal
        Public Property prezzoRiduzione As Decimal
        Public Property SconFinPerc As Decimal

        ''' <summary>
        ''' Sorting by ordinamento orders by nRiga, so lines follow their stored row numbers.
        ''' </summary>
        <PersistentAlias("nRiga")> Public ReadOnly Property ordinamento As Integer
        <PersistentAlias("idIVA.Percentuale")> Public ReadOnly Property aliquotaIVA As Decimal
        ''' <summary>
        ''' prezzoUnitario resolves to listinoNetto and quotaSconto to sconto; the price and
        ''' discount fields declared above are the only storage.
        ''' </summary>
        <PersistentAlias("listinoNetto")> Public ReadOnly Property prezzoUnitario As Decimal
        <PersistentAlias("sconto")> Public ReadOnly Property quotaSconto As Decimal
        ''' <summary>
        ''' These totals are stored values; no code in this class computes them from Qta, listino or
        ''' sconto.
        ''' </summary>
        Public Property totImpostaRigo As Decimal
        Public Property totRigoNetto As Decimal
        Public Property totRigoIva As Decimal
        <PersistentAlias("descrizione")> Public ReadOnly Property desArticolo As String
        <PersistentAlias("idDocTes")> Public ReadOnly Property idDocumento As docTes
        <PersistentAlias("dataCreazione")> Public ReadOnly Property dataOraInserimento As Date
        <PersistentAlias("idDocTes.numDoc")> Public ReadOnly Property numeroDocumento As Integer
        Public Property ivaTesto_line As String
        Public Property totRigoIvato As Decimal
        Public Property acconto As Decimal
        Public Property percSconto As Decimal
        Public Property prezzoUnitarioScontato As Decimal
        Public Property dataConsegna As Date
        Public Property desRESO As String
        Public Property prezzoSingolo As Decimal
        Public Property codicebarre As String
        Public Property imprimibile As Boolean
        Public Property tipo As String
        <PersistentAlias("idArt")> Public ReadOnly Property Codice As String
    End Class
End Namespace
