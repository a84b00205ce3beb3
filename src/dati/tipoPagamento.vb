Namespace Global.CALTEVEX.COM.dati
    Public Class tipoPagamento
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property sigla As String

        <Association("tipoPagamento-pagamenti")>
        Public ReadOnly Property pagamenti As XPCollection(Of pagamento)
            Get
                Return GetCollection(Of pagamento)("pagamenti")
            End Get
        End Property

        ''' <summary>
        ''' conti holds movimento objects, and GetCollection finds the member by the string conti,
        ''' which must match the property name.
        ''' </summary>
        <Association("tipoPagamento-conti")>
        Public ReadOnly Property conti As XPCollection(Of movimento)
            Get
                Return GetCollection(Of movimento)("conti")
            End Get
        End Property

        <Association("tipoPagamento-FattureFornitori")>
        Public ReadOnly Property FattureFornitori As XPCollection(Of documentoDiSpesa_Scadenza)
            Get
                Return GetCollection(Of documentoDiSpesa_Scadenza)("FattureFornitori")
            End Get
        End Property

        ''' <summary>
        ''' id, nome_tabella and codice are PersistentAlias names for gid, descrizione and sigla, so
        ''' they add no columns, and a query on codice runs on sigla.
        ''' </summary>
        <PersistentAlias("gid")> Public ReadOnly Property id As Guid
        <PersistentAlias("descrizione")> Public ReadOnly Property nome_tabella As String
        <PersistentAlias("sigla")> Public ReadOnly Property codice As String
        Public Property descrizione_breve As String
        Public Property non_sistema As Boolean
    End Class
End Namespace
