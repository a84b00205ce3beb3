Namespace Global.CALTEVEX.COM.dati
    ''' <summary>
    ''' Stores a country with a short code, EU, default and mail flags and a percentage. It owns the
    ''' customers and agents that reference it through two associations.
    ''' </summary>
    Public Class nazione
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property isDefault As Boolean
        Public Property sigla As String
        Public Property eu As Boolean

        ''' <summary>
        ''' Contains the cliente objects on the nazione-clienti association. The name must match the
        ''' attribute on the cliente side.
        ''' </summary>
        <Association("nazione-clienti")>
        Public ReadOnly Property clienti As XPCollection(Of cliente)
            Get
                Return GetCollection(Of cliente)("clienti")
            End Get
        End Property

        <Association("nazione-agenti")>
        Public ReadOnly Property agenti As XPCollection(Of agente)
            Get
                Return GetCollection(Of agente)("agenti")
            End Get
        End Property

        Public Property invioPosta As Boolean
        Public Property percentuale As Decimal
        ''' <summary>
        ''' des and idDoc alias descrizione and gid for queries and add no stored columns.
        ''' </summary>
        <PersistentAlias("descrizione")> Public ReadOnly Property des As String
        <PersistentAlias("gid")> Public ReadOnly Property idDoc As Guid
    End Class
End Namespace
