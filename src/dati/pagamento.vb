Namespace Global.CALTEVEX.COM.dati
    ''' <summary>
    ''' Stores a payment condition: a payment type, a down payment, an instalment count and up to
    ''' six instalment slots. Each slot pairs an sN Short with a matching FMN flag. It links to a
    ''' tipoPagamento and owns the customers that use it through pagamento-clienti. The moraRataN
    ''' and riportoN members only alias sN and FMN, so both naming sets read the same six stored
    ''' pairs.
    ''' </summary>
    Public Class pagamento
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        <Association("tipoPagamento-pagamenti")>
        Public Property idTipoPagamento As tipoPagamento
        Public Property acconto As Decimal
        Public Property risorsa As aziRisorse
        ''' <summary>
        ''' Slot N is read as sN with FMN, also exposed as moraRataN with riportoN. For example, s3
        ''' and FM3 surface as moraRata3 and riporto3.
        ''' </summary>
        Public Property s1 As Short
        Public Property FM1 As Boolean
        Public Property s2 As Short
        Public Property FM2 As Boolean
        Public Property s3 As Short
        Public Property FM3 As Boolean
        Public Property s4 As Short
        Public Property FM4 As Boolean
        Public Property s5 As Short
        Public Property FM5 As Boolean
        Public Property s6 As Short
        Public Property FM6 As Boolean
        ''' <summary>
        ''' nRate is stored on its own, and nothing here ties it to how many of the six slots hold
        ''' values.
        ''' </summary>
        Public Property nRate As Short

        <Association("pagamento-clienti")>
        Public ReadOnly Property clienti As XPCollection(Of cliente)
            Get
                Return GetCollection(Of cliente)("clienti")
            End Get
        End Property

        ''' <summary>
        ''' id aliases gid for callers that bind by that name.
        ''' </summary>
        <PersistentAlias("gid")> Public ReadOnly Property id As Guid
        Public Property descrizione_piv As String
        <PersistentAlias("FM1")> Public ReadOnly Property riporto1 As Boolean
        <PersistentAlias("FM2")> Public ReadOnly Property riporto2 As Boolean
        <PersistentAlias("FM3")> Public ReadOnly Property riporto3 As Boolean
        <PersistentAlias("FM4")> Public ReadOnly Property riporto4 As Boolean
        <PersistentAlias("FM5")> Public ReadOnly Property riporto5 As Boolean
        <PersistentAlias("FM6")> Public ReadOnly Property riporto6 As Boolean
        <PersistentAlias("s1")> Public ReadOnly Property moraRata1 As Short
        <PersistentAlias("s2")> Public ReadOnly Property moraRata2 As Short
        <PersistentAlias("s3")> Public ReadOnly Property moraRata3 As Short
        <PersistentAlias("s4")> Public ReadOnly Property moraRata4 As Short
        <PersistentAlias("s5")> Public ReadOnly Property moraRata5 As Short
        <PersistentAlias("s6")> Public ReadOnly Property moraRata6 As Short
        Public Property percentuale As Decimal
    End Class
End Namespace
