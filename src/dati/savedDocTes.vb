Namespace Global.CALTEVEX.COM.dati
    ''' <summary>
    ''' Stores a saved document header for a customer, with type, number, dates, quote status,
    ''' payment, carrier, totals, paid and invoiced flags, and notes. It owns header snapshots,
    ''' lines and linked docTes headers through three associations. Read-only aliases follow
    ''' idCliente to expose the customer's tax codes and payment description. Its lines read
    ''' tipoDoc, numDoc and totDocIvato back through their own aliases.
    ''' </summary>
    Public Class savedDocTes
        Inherits BASE_ALL

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        ''' <summary>
        ''' Sits on cliente-DDT, so the header appears in the customer's collection for that
        ''' association name.
        ''' </summary>
        <Association("cliente-DDT")>
        Public Property idCliente As cliente
        Public Property statoPreventivo As Integer
        Public Property numDoc As Integer
        Public Property dataDoc As Date
        Public Property data As Date
        Public Property tipoDoc As String
        Public Property acconto As Decimal
        Public Property totDocIvato As Decimal
        Public Property dataConferma As Date
        Public Property documentiCollegati As String
        Public Property modalitaPagamento As String
        Public Property pagato As Boolean
        Public Property note As String
        Public Property noteInterne As String
        Public Property totDoc As Decimal
        ''' <summary>
        ''' dtOrigine is a bare Guid with no reference to any class.
        ''' </summary>
        Public Property dtOrigine As Guid
        Public Property idAzienda As Company
        Public Property idPagamento As pagamento
        Public Property idVettore As vettore
        Public Property fatturato As Boolean

        <Association("savedDocTes-savedDocDatis")>
        Public ReadOnly Property savedDocDatis As XPCollection(Of savedDocDati)
            Get
                Return GetCollection(Of savedDocDati)("savedDocDatis")
            End Get
        End Property

        <Association("savedDocTes-savedDocRigs")>
        Public ReadOnly Property savedDocRigs As XPCollection(Of savedDocRig)
            Get
                Return GetCollection(Of savedDocRig)("savedDocRigs")
            End Get
        End Property

        <Association("savedDocTes-docTesCollection")>
        Public ReadOnly Property docTesCollection As XPCollection(Of docTes)
            Get
                Return GetCollection(Of docTes)("docTesCollection")
            End Get
        End Property

        ''' <summary>
        ''' savedDocRig aliases the savedDocRigs collection under another name.
        ''' </summary>
        <PersistentAlias("savedDocRigs")> Public ReadOnly Property savedDocRig As XPCollection(Of savedDocRig)
        <PersistentAlias("idCliente.CF")> Public ReadOnly Property codFiscale As String
        <PersistentAlias("idCliente.PIVA")> Public ReadOnly Property piva As String
        ''' <summary>
        ''' Navigates idCliente and then its idPagamento, so it reads the customer's payment
        ''' condition, not idPagamento on this header.
        ''' </summary>
        <PersistentAlias("idCliente.idPagamento.descrizione")> Public ReadOnly Property descrCondPagamento As String
        Public Property indirizzoDest As String
        Public Property localitaDest As String
        Public Property tipoAziendaCliente As String
        Public Property articolo As String
        Public Property codice1 As String
        Public Property oggetto As String
        Public Property descrizione1 As String
        Public Property prezzoCalcolato As Decimal
        ''' <summary>
        ''' totale aliases totDocIvato, not totDoc.
        ''' </summary>
        <PersistentAlias("totDocIvato")> Public ReadOnly Property totale As Decimal
        Public Property importoMetriQuadri As Decimal
        Public Property tipoProvvigione As String
        Public Property descrizione6 As String
    End Class
End Namespace
