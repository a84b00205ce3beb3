Namespace Global.CALTEVEX.COM.dati
    ''' <summary>
    ''' Header of a documentoDiSpesa, owning its lines through righe and its installments through
    ''' scadenze.
    ''' </summary>
    Public Class documentoDiSpesa_Tes
        Inherits BASE_ALL

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property allegato As String
        ''' <summary>
        ''' This reference carries no Association, so fornitore has no collection listing these
        ''' documents.
        ''' </summary>
        Public Property idFornitore As fornitore
        ''' <summary>
        ''' importoIvato and importoNetto are stored totals that no code here sums from righe;
        ''' totBrutto and totale both alias importoIvato.
        ''' </summary>
        Public Property importoIvato As Decimal
        Public Property dataDocumento As Date
        Public Property numProtocollo As Integer
        ''' <summary>
        ''' A string, separate from the integers numProtocollo and idInterno; numero aliases it.
        ''' </summary>
        Public Property numDocumento As String
        Public Property idInterno As Integer
        Public Property dataRegistrazione As Date
        Public Property tipoDocumento As Integer
        Public Property pagamento As pagamento
        Public Property importoNetto As Decimal
        Public Property SDI_ID As String
        Public Property sezionale As String
        Public Property TT_Registrata As Boolean
        Public Property codice As String
        Public Property numero_fatturaCliente As String
        Public Property tipo_spesa As Short
        Public Property spostamento_iva As Decimal
        Public Property fuoriScadenza As Decimal

        ''' <summary>
        ''' Pairs with documentoDiSpesa_Rig.idDocumentoDiSpesa; adding a line here sets that
        ''' reference.
        ''' </summary>
        <Association("documentoDiSpesa_Tes-righe")>
        Public ReadOnly Property righe As XPCollection(Of documentoDiSpesa_Rig)
            Get
                Return GetCollection(Of documentoDiSpesa_Rig)("righe")
            End Get
        End Property

        ''' <summary>
        ''' Pairs with documentoDiSpesa_Scadenza.idDocumentoDiSpesa.
        ''' </summary>
        <Association("documentoDiSpesa_Tes-scadenze")>
        Public ReadOnly Property scadenze As XPCollection(Of documentoDiSpesa_Scadenza)
            Get
                Return GetCollection(Of documentoDiSpesa_Scadenza)("scadenze")
            End Get
        End Property

        Public Property categoria As Integer
        Public Property documentoFE As String
        <PersistentAlias("importoIvato")> Public ReadOnly Property totBrutto As Decimal
        <PersistentAlias("numDocumento")> Public ReadOnly Property numero As String
        <PersistentAlias("importoIvato")> Public ReadOnly Property totale As Decimal
    End Class
End Namespace
