Namespace Global.CALTEVEX.COM.dati
    ''' <summary>
    ''' Gift card whose balance is derived from its movement records rather than stored.
    ''' </summary>
    Public Class giftCard
        Inherits BASE_ALL

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property bCode As String
        Public Property intestatario As String
        Public Property dataRilascio As Date
        Public Property validaAl As Date
        Public Property importoIniziale As Decimal
        Public Property descrizione As String
        Public Property categoria As String
        Public Property note As String

        <Association("giftCard-giftCardsMovimenti")>
        Public ReadOnly Property giftCardsMovimenti As XPCollection(Of giftCardsMovimento)
            Get
                Return GetCollection(Of giftCardsMovimento)("giftCardsMovimenti")
            End Get
        End Property

        ''' <summary>
        ''' Not stored: each read loads giftCardsMovimenti and adds up valore. For example,
        ''' movements of +50 and -20 give 30, and an empty list gives 0. importoIniziale is not part
        ''' of the sum.
        ''' </summary>
        <NonPersistent>
        Public ReadOnly Property bilancio As Decimal
            Get
                Return giftCardsMovimenti.Sum(Function(m) m.valore)
            End Get
        End Property

        Public Property cardType As String
        Public Property _activeText As String
        Public Property attiva As Boolean
        Public Property tipoDiTask As String
        ''' <summary>
        ''' nome aliases intestatario and codice aliases bCode.
        ''' </summary>
        <PersistentAlias("intestatario")> Public ReadOnly Property nome As String
        <PersistentAlias("bCode")> Public ReadOnly Property codice As String
    End Class
End Namespace
