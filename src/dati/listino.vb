Namespace Global.CALTEVEX.COM.dati
    ''' <summary>
    ''' Stores a price list with a type, code, alternate description and two flags (restaurant
    ''' service, VAT-inclusive prices). Its article price rows and its customer types are filled
    ''' through two associations.
    ''' </summary>
    Public Class listino
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property tipoListino As Integer

        ''' <summary>
        ''' Holds the listinoArticolo rows whose idListino points at this list. The association name
        ''' must match the one on listinoArticolo.idListino exactly.
        ''' </summary>
        <Association("listino-listinoArticoli")>
        Public ReadOnly Property listinoArticoli As XPCollection(Of listinoArticolo)
            Get
                Return GetCollection(Of listinoArticolo)("listinoArticoli")
            End Get
        End Property

        <Association("listino-tipoClientes")>
        Public ReadOnly Property tipoClientes As XPCollection(Of tipoCliente)
            Get
                Return GetCollection(Of tipoCliente)("tipoClientes")
            End Get
        End Property

        ''' <summary>
        ''' nome and Key only alias the descrizione and gid members in criteria and sorting. They
        ''' add no stored columns.
        ''' </summary>
        <PersistentAlias("descrizione")> Public ReadOnly Property nome As String
        <PersistentAlias("gid")> Public ReadOnly Property Key As Guid
        Public Property codice As String
        Public Property descrizioneAlt As String
        Public Property servizioRist As Boolean
        Public Property usaPrezziIvati As Boolean
    End Class
End Namespace
