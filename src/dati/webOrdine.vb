Namespace Global.CALTEVEX.COM.dati
    Public Class webOrdine
        Inherits BASE_ALL

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        ''' <summary>
        ''' The order has two buyer links, cliente and clienteWeb, and the nome, cognome and address
        ''' fields below are separate String columns of the order, not read from either record.
        ''' </summary>
        Public Property cliente As cliente
        Public Property dataPagamento As Date
        Public Property clienteWeb As webCliente
        Public Property id As Integer
        Public Property gidDocGenerato As Guid
        Public Property stato As Short
        Public Property dataInvio As Date
        Public Property origine As String
        Public Property riferimento As String
        Public Property speseTrasporto As Decimal
        Public Property totale As Decimal
        Public Property totaleIvato As Decimal
        Public Property note As String
        Public Property nome As String
        Public Property cognome As String
        Public Property azienda As String
        Public Property indirizzo_1 As String
        Public Property indirizzo_2 As String
        Public Property city As String
        Public Property cap As String
        Public Property provincia As String
        Public Property nazione As String
        Public Property idPagamento As String
        Public Property pagamento As String
        Public Property statoPagamento As String
        Public Property idTransazione As String
        Public Property rawData As String
        Public Property ipAdd As String
        Public Property tipoDocGenerato As String

        ''' <summary>
        ''' This collection is paired with webOrdineRig.ordineWeb by the name webOrdine-righe, so
        ''' assigning a row's ordineWeb adds the row here, and the GetCollection string must equal
        ''' the property name.
        ''' </summary>
        <Association("webOrdine-righe")>
        Public ReadOnly Property righe As XPCollection(Of webOrdineRig)
            Get
                Return GetCollection(Of webOrdineRig)("righe")
            End Get
        End Property

        ''' <summary>
        ''' Every property from here on that carries PersistentAlias, down to _dettaglio, is a
        ''' second name for the field in its attribute and has no column, while those without it,
        ''' such as _dati_azienda or carrier_name, are stored columns of their own.
        ''' </summary>
        <PersistentAlias("gid")> Public ReadOnly Property _gid As Guid
        <PersistentAlias("dataInvio")> Public ReadOnly Property _data_ordine As Date
        <PersistentAlias("ipAdd")> Public ReadOnly Property _ip_address As String
        <PersistentAlias("stato")> Public ReadOnly Property _current_state As Short
        <PersistentAlias("pagamento")> Public ReadOnly Property payment As String
        <PersistentAlias("totaleIvato")> Public ReadOnly Property total_paid_tax_incl As Decimal
        <PersistentAlias("speseTrasporto")> Public ReadOnly Property total_shipping As Decimal
        ''' <summary>
        ''' The alias follows the reference, so with clienteWeb set to a webCliente whose idWC is
        ''' 42, _id_customer evaluates to 42, and with clienteWeb Nothing the path yields no value.
        ''' </summary>
        <PersistentAlias("clienteWeb.idWC")> Public ReadOnly Property _id_customer As Integer
        <PersistentAlias("clienteWeb.email")> Public ReadOnly Property _email_cliente As String
        <PersistentAlias("nome")> Public ReadOnly Property _title_cliente As String
        <PersistentAlias("azienda")> Public ReadOnly Property _business_name As String
        <PersistentAlias("tipoDocGenerato")> Public ReadOnly Property _document_type As String
        <PersistentAlias("gidDocGenerato")> Public ReadOnly Property _document_gid As Guid
        <PersistentAlias("rawData")> Public ReadOnly Property dati As String
        Public Property _dati_azienda As String
        Public Property _order_detail_list_rowprice As String
        ''' <summary>
        ''' total_discounts_tax_incl, _total_paid_real and total_products_tax_incl are stored on
        ''' their own, and nothing in this class keeps them in step with totale, totaleIvato or
        ''' speseTrasporto.
        ''' </summary>
        Public Property total_discounts_tax_incl As Decimal
        Public Property _total_paid_real As Decimal
        Public Property carrier_name As String
        Public Property _data_dislocamento As Date
        Public Property total_products_tax_incl As Decimal
        Public Property _date_add As Date
        Public Property _media_gid As Guid
        Public Property _mime_type As String
        <PersistentAlias("righe")> Public ReadOnly Property _dettaglio As XPCollection(Of webOrdineRig)
    End Class
End Namespace
