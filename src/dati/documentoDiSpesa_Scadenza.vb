Namespace Global.CALTEVEX.COM.dati
    ''' <summary>
    ''' One due installment of a documentoDiSpesa_Tes; many of its read-only members are alternative
    ''' names for the same few stored columns.
    ''' </summary>
    Public Class documentoDiSpesa_Scadenza
        Inherits BASE_ALL

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        ''' <summary>
        ''' gidTipoPagamento is a plain Guid next to the tipoPagamento reference; nothing here keeps
        ''' the two in step.
        ''' </summary>
        Public Property gidTipoPagamento As Guid
        <Association("tipoPagamento-FattureFornitori")>
        Public Property tipoPagamento As tipoPagamento
        Public Property dataScadenza As Date
        Public Property nScadenza As Short
        Public Property importoIvato As Decimal
        Public Property note As String
        ''' <summary>
        ''' Not nullable, unlike docTesPagamento.dataPagamento, so an unpaid installment still holds
        ''' a Date value; dataUltimoPagamento aliases it.
        ''' </summary>
        Public Property dataPagamento As Date
        <Association("documentoDiSpesa_Tes-scadenze")>
        Public Property idDocumentoDiSpesa As documentoDiSpesa_Tes
        Public Property bancaDestinazione As banca
        Public Property ibanDestinazione As String
        Public Property idDocumentoDiSpesa_Scadenza As String
        ''' <summary>
        ''' checkpagata and pagato both alias this flag.
        ''' </summary>
        Public Property pagata As Boolean

        <PersistentAlias("idDocumentoDiSpesa")> Public ReadOnly Property fattura As documentoDiSpesa_Tes
        <PersistentAlias("pagata")> Public ReadOnly Property checkpagata As Boolean
        <PersistentAlias("idDocumentoDiSpesa.dataDocumento")> Public ReadOnly Property dataEmissione As Date
        Public Property dataVerificaChk As Date
        Public Property infoPagamento As String
        ''' <summary>
        ''' Reads the header's importoIvato, not this installment's own amount; postSaldo is stored
        ''' separately and not computed here.
        ''' </summary>
        <PersistentAlias("idDocumentoDiSpesa.importoIvato")> Public ReadOnly Property totaleDSD As Decimal
        Public Property postSaldo As Decimal
        <PersistentAlias("dataPagamento")> Public ReadOnly Property dataUltimoPagamento As Date
        <PersistentAlias("tipoPagamento.descrizione")> Public ReadOnly Property descrizionePagamento As String
        <PersistentAlias("idDocumentoDiSpesa")> Public ReadOnly Property idDocumentoDiSpesa_Testata As documentoDiSpesa_Tes
        <PersistentAlias("gid")> Public ReadOnly Property id As Guid
        <PersistentAlias("tipoPagamento")> Public ReadOnly Property idPagamento_r As tipoPagamento
        <PersistentAlias("pagata")> Public ReadOnly Property pagato As Boolean
        <PersistentAlias("idDocumentoDiSpesa.numDocumento")> Public ReadOnly Property numero_documento As String
        ''' <summary>
        ''' Aliases the tipoPagamento reference itself, so it yields the object rather than text;
        ''' descrizionePagamento gives the description.
        ''' </summary>
        <PersistentAlias("tipoPagamento")> Public ReadOnly Property descrizione_conto_anagrafica As tipoPagamento
        Public Property idExternal As String
        Public Property cognome As String
        ''' <summary>
        ''' prezzoNetto and importo both alias importoIvato, so criteria on either use the same
        ''' column.
        ''' </summary>
        <PersistentAlias("importoIvato")> Public ReadOnly Property prezzoNetto As Decimal
        Public Property aliquota As Decimal
        ''' <summary>
        ''' numero aliases nScadenza.
        ''' </summary>
        <PersistentAlias("nScadenza")> Public ReadOnly Property numero As Short
        <PersistentAlias("importoIvato")> Public ReadOnly Property importo As Decimal
    End Class
End Namespace
