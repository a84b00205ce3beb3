Namespace Global.CALTEVEX.COM.dati
    ''' <summary>
    ''' Stores an order header with supplier, company, carrier, four totals (net and VAT-inclusive,
    ''' at order and at list prices), notes, delivery date and print options. Its lines are the
    ''' ordineRig objects on the ordineTes-ordineRigs association, and each line reaches back
    ''' through ordineRig.ordine. Many read-only members alias numOrdine, dataCreazione, note or the
    ''' lines collection under other names for queries and reports. The _residuo fields are plain
    ''' stored columns on the header.
    ''' </summary>
    Public Class ordineTes
        Inherits BASE_ALL

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property chiuso As Boolean
        Public Property fornitore As fornitore
        Public Property azienda As Company
        Public Property numOrdine As Integer
        ''' <summary>
        ''' The totals are stored values. Nothing in this class recomputes them from ordineRigs, so
        ''' they change only when assigned.
        ''' </summary>
        Public Property totaleIvato As Decimal
        Public Property totaleNetto As Decimal
        Public Property totaleListinoIvato As Decimal
        Public Property totaleListinoNetto As Decimal
        Public Property note As String
        Public Property commessa As String
        Public Property data_emissione As Date
        Public Property eSerie As String
        Public Property IsLoading As Boolean

        <Association("ordineTes-ordineRigs")>
        Public ReadOnly Property ordineRigs As XPCollection(Of ordineRig)
            Get
                Return GetCollection(Of ordineRig)("ordineRigs")
            End Get
        End Property

        ''' <summary>
        ''' dataOrdine, DATA and orderDate all alias dataCreazione, not data_emissione or
        ''' DataConsegna.
        ''' </summary>
        <PersistentAlias("dataCreazione")> Public ReadOnly Property dataOrdine As Date

        <PersistentAlias("numOrdine")> Public ReadOnly Property NUMERO As Integer
        <PersistentAlias("dataCreazione")> Public ReadOnly Property DATA As Date
        Public Property codice As String
        Public Property DataConsegna As Date
        Public Property Nabma As Decimal
        Public Property cliente_residuo As String
        Public Property SPEDIZIONE_residuo As String
        Public Property data_agenda_residuo As Date
        Public Property stampaDatiRig_residuo As Boolean
        Public Property includeRigheNote_residuo As Boolean
        Public Property excludeZero_residuo As Boolean
        Public Property isProformaClienti As Boolean
        <PersistentAlias("numOrdine")> Public ReadOnly Property numord As Integer
        <PersistentAlias("dataCreazione")> Public ReadOnly Property orderDate As Date
        ''' <summary>
        ''' Company and supplier fields navigate the azienda and fornitore references, so they read
        ''' as null in queries when those are unset.
        ''' </summary>
        <PersistentAlias("azienda.descrizione")> Public ReadOnly Property companyragsoc As String
        <PersistentAlias("azienda.piva")> Public ReadOnly Property companyPIva As String
        <PersistentAlias("azienda")> Public ReadOnly Property company As Company
        <PersistentAlias("fornitore.descrizione")> Public ReadOnly Property Nome As String
        Public Property totaleSpedizione As Decimal
        ''' <summary>
        ''' ordineRigas and ordineRig alias the ordineRigs collection under other names.
        ''' </summary>
        <PersistentAlias("ordineRigs")> Public ReadOnly Property ordineRigas As XPCollection(Of ordineRig)
        <PersistentAlias("note")> Public ReadOnly Property annotazioni As String
        Public Property descrizione As String
        Public Property oggetto As String
        Public Property vettore As vettore
        <PersistentAlias("ordineRigs")> Public ReadOnly Property ordineRig As XPCollection(Of ordineRig)
    End Class
End Namespace
