Namespace Global.CALTEVEX.COM.dati
    ''' <summary>
    ''' Stores one order line that links an order header to an article, with ordered and delivered
    ''' quantities, a row number, flags and the lots loaded against it. It sits on the many side of
    ''' ordineTes-ordineRigs and articolo-ordineRigs, and it owns ordineLotto rows through
    ''' ordineRig-ordineLotti. Most read-only members are aliases that expose the same article code,
    ''' article description or header fields under several names. This lets queries and reports bind
    ''' to whichever name they expect.
    ''' </summary>
    Public Class ordineRig
        Inherits BASE_ALL

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        <Association("articolo-ordineRigs")>
        Public Property articolo As articolo
        Public Property qtaConsegnata As Decimal
        Public Property qtaOrdinata As Decimal
        <Association("ordineTes-ordineRigs")>
        Public Property ordine As ordineTes
        Public Property nRiga As Integer
        Public Property caricato As Boolean
        Public Property labels As Boolean

        ''' <summary>
        ''' Each ordineLotto here holds its own lot code and caricato quantity for this line.
        ''' </summary>
        <Association("ordineRig-ordineLotti")>
        Public ReadOnly Property ordineLotti As XPCollection(Of ordineLotto)
            Get
                Return GetCollection(Of ordineLotto)("ordineLotti")
            End Get
        End Property

        ''' <summary>
        ''' eCodiceArticolo, sku and codice all read articolo.idArticolo. eTesto, Description, Nome
        ''' and descrizione all read articolo.descrizione.
        ''' </summary>
        <PersistentAlias("articolo.idArticolo")> Public ReadOnly Property eCodiceArticolo As String
        <PersistentAlias("articolo.descrizione")> Public ReadOnly Property eTesto As String
        <PersistentAlias("nRiga")> Public ReadOnly Property cmp_riga As Integer
        Public Property replaceGID As Guid
        Public Property replaceCodice As String
        Public Property replaceRevisione As String
        Public Property updateStorico As Boolean
        ''' <summary>
        ''' Header fields come through the ordine reference: the number from numOrdine and the date
        ''' from the header's dataCreazione.
        ''' </summary>
        <PersistentAlias("ordine")> Public ReadOnly Property ORDINE_GID As ordineTes
        <PersistentAlias("ordine.numOrdine")> Public ReadOnly Property NDOCUMENTO As Integer
        <PersistentAlias("ordine.dataCreazione")> Public ReadOnly Property DTDOCUMENTO As Date
        Public Property TIPODOCUMENTO As String
        <PersistentAlias("articolo.idArticolo")> Public ReadOnly Property sku As String
        <PersistentAlias("articolo.descrizione")> Public ReadOnly Property Description As String
        <PersistentAlias("articolo.descrizione")> Public ReadOnly Property Nome As String
        ''' <summary>
        ''' qty aliases qtaOrdinata, not qtaConsegnata. Total and price are stored separately, and
        ''' nothing here derives them from qty.
        ''' </summary>
        <PersistentAlias("qtaOrdinata")> Public ReadOnly Property qty As Decimal
        Public Property Total As Decimal
        Public Property price As Decimal
        <PersistentAlias("articolo.idArticolo")> Public ReadOnly Property codice As String
        <PersistentAlias("articolo.descrizione")> Public ReadOnly Property descrizione As String
        <PersistentAlias("articolo.idProduttore")> Public ReadOnly Property produttore As produttori
        Public Property note As String
        Public Property costo_formated As String
    End Class
End Namespace
