Namespace Global.CALTEVEX.COM.dati
    ''' <summary>
    ''' Document header that owns its lines, billing details, payment schedule, stock movements and
    ''' fidelity records through six associations. Each association name must match the reference on
    ''' the child class.
    ''' </summary>
    Public Class docTes
        Inherits BASE_ALL

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        <Association("cliente-documenti")>
        Public Property idCliente As cliente
        Public Property tipoDoc As String
        Public Property totDocIvato As Decimal
        Public Property modalitaPagamento As String
        Public Property dataDoc As Date
        Public Property serie As fattureSerie
        Public Property datiCliente As String
        ''' <summary>
        ''' numDoc is the integer number and sNumDoc a separate string. idDoc and numeroRiferimento
        ''' both alias numDoc, and nothing here keeps sNumDoc in step with it.
        ''' </summary>
        Public Property numDoc As Integer
        Public Property mostraInScheda As Boolean
        Public Property eTipoDoc As fatturaTipi
        ''' <summary>
        ''' dtOrigine, sdt_collegato and gidOrdineWeb are plain Guid values, not references, so XPO
        ''' neither loads nor checks the objects they identify.
        ''' </summary>
        Public Property dtOrigine As Guid
        Public Property documentiCollegati As String
        ''' <summary>
        ''' Separate from dataDoc; regDatDoc and dataDocumento alias dataDoc, not this field.
        ''' </summary>
        Public Property data As Date
        Public Property importoBollo As Integer
        Public Property idPagamento As pagamento
        <Association("riparazione-docTesCollection")>
        Public Property riparazione As riparazione
        Public Property importoRicevuto As Decimal
        Public Property fatturato As Integer
        Public Property pagato As Boolean
        Public Property sNumDoc As String
        Public Property FE_Status As Short
        Public Property idVettore As vettore
        Public Property idAzienda As Company
        Public Property note As String
        Public Property uma As String
        Public Property dPESO As Decimal
        Public Property dtOrigine_MP As Short
        Public Property sdt_collegato As Guid
        Public Property isAcconto As Boolean
        Public Property FE_FName As String
        Public Property nColli As String
        Public Property dataInizioTrasporto As Date
        <Association("savedDocTes-docTesCollection")>
        Public Property riferimento As savedDocTes
        Public Property gidOrdineWeb As Guid
        Public Property totDoc As Decimal
        Public Property postazione As postazioni
        Public Property noteInterne As String
        Public Property FE_DataInvio As Date
        Public Property TT_SEZIONALE As String
        Public Property TT_SDI_ID As String
        Public Property FE_PI As String
        Public Property FE_MetodoInvio As String
        Public Property idUtente As staff
        ''' <summary>
        ''' Nullable, unlike the other dates here, so it can be Nothing while no settlement date is
        ''' recorded. pagato is a separate flag and is not derived from it.
        ''' </summary>
        Public Property dataSaldo As Date?

        ''' <summary>
        ''' GetCollection loads the lines lazily on first access. Adding a docRig here sets its
        ''' idDocTes, and removing it clears that reference.
        ''' </summary>
        <Association("docTes-docRigs")>
        Public ReadOnly Property docRigs As XPCollection(Of docRig)
            Get
                Return GetCollection(Of docRig)("docRigs")
            End Get
        End Property

        <Association("docTes-datiFatt")>
        Public ReadOnly Property datiFatt As XPCollection(Of datiFattura)
            Get
                Return GetCollection(Of datiFattura)("datiFatt")
            End Get
        End Property

        ''' <summary>
        ''' The reference property on movimento must carry the same "docTes-movimenti" name for XPO
        ''' to pair the ends.
        ''' </summary>
        <Association("docTes-movimenti")>
        Public ReadOnly Property movimenti As XPCollection(Of movimento)
            Get
                Return GetCollection(Of movimento)("movimenti")
            End Get
        End Property

        ''' <summary>
        ''' Each docTesPagamento points back through its docTes property.
        ''' </summary>
        <Association("docTes-pagamenti")>
        Public ReadOnly Property pagamenti As XPCollection(Of docTesPagamento)
            Get
                Return GetCollection(Of docTesPagamento)("pagamenti")
            End Get
        End Property

        <Association("docTes-fidelityArticoloScaricatoes")>
        Public ReadOnly Property fidelityArticoloScaricatoes As XPCollection(Of fidelityArticoloScaricato)
            Get
                Return GetCollection(Of fidelityArticoloScaricato)("fidelityArticoloScaricatoes")
            End Get
        End Property

        <Association("docTes-fidelityPuntoes")>
        Public ReadOnly Property fidelityPuntoes As XPCollection(Of fidelityPunto)
            Get
                Return GetCollection(Of fidelityPunto)("fidelityPuntoes")
            End Get
        End Property

        ''' <summary>
        ''' All four names resolve to modalitaPagamento, so filtering on idTipoDoc or Tipo_Doc
        ''' filters the payment mode field, not tipoDoc or eTipoDoc.
        ''' </summary>
        <PersistentAlias("modalitaPagamento")> Public ReadOnly Property tipo As String
        <PersistentAlias("modalitaPagamento")> Public ReadOnly Property csdTipoDoc As String
        <PersistentAlias("modalitaPagamento")> Public ReadOnly Property idTipoDoc As String
        <PersistentAlias("modalitaPagamento")> Public ReadOnly Property Tipo_Doc As String
        <PersistentAlias("dataDoc")> Public ReadOnly Property regDatDoc As Date
        <PersistentAlias("dataDoc")> Public ReadOnly Property dataDocumento As Date
        <PersistentAlias("eTipoDoc")> Public ReadOnly Property documentoTipo As fatturaTipi

        <PersistentAlias("numDoc")> Public ReadOnly Property idDoc As Integer
        <PersistentAlias("idCliente.RagioneSociale")> Public ReadOnly Property ragSoc As String
        ''' <summary>
        ''' totFinValuta, totaleFinale and totale all alias totDocIvato; totDoc is a separate stored
        ''' value.
        ''' </summary>
        <PersistentAlias("totDocIvato")> Public ReadOnly Property totFinValuta As Decimal
        <PersistentAlias("numDoc")> Public ReadOnly Property numeroRiferimento As Integer
        <PersistentAlias("idCliente.RagioneSociale")> Public ReadOnly Property clfName As String
        <PersistentAlias("totDocIvato")> Public ReadOnly Property totaleFinale As Decimal
        <PersistentAlias("idCliente")> Public ReadOnly Property cliente As cliente
        ''' <summary>
        ''' merce, colore, taglia, articolo, descrizione1, Qta and prezzoCalcolato are stored on the
        ''' header itself and are not taken from its lines.
        ''' </summary>
        Public Property merce As String
        Public Property colore As String
        Public Property taglia As String
        ''' <summary>
        ''' Both names alias the docRigs association, so they resolve to the same lines.
        ''' </summary>
        <PersistentAlias("docRigs")> Public ReadOnly Property docRig As XPCollection(Of docRig)
        <PersistentAlias("docRigs")> Public ReadOnly Property documentiRig As XPCollection(Of docRig)
        <PersistentAlias("idCliente.RagioneSociale")> Public ReadOnly Property nominativo As String
        Public Property articolo As String
        Public Property descrizione1 As String
        Public Property Qta As Decimal
        Public Property prezzoCalcolato As Decimal
        <PersistentAlias("totDocIvato")> Public ReadOnly Property totale As Decimal
    End Class
End Namespace
