Namespace Global.CALTEVEX.COM.dati
    ''' <summary>
    ''' One payment installment of a docTes, linked through the "docTes-pagamenti" association that
    ''' fills docTes.pagamenti.
    ''' </summary>
    Public Class docTesPagamento
        Inherits BASE_ALL

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property importo As Decimal
        ''' <summary>
        ''' idTipoPagamento is a reference and tipoPagamento a separate Integer. testo follows the
        ''' reference to its descrizione and is null when the reference is unset.
        ''' </summary>
        Public Property idTipoPagamento As tipoPagamento
        Public Property dataScadenza As Date
        Public Property banca As banca
        Public Property IBAN As String
        <Association("docTes-pagamenti")>
        Public Property docTes As docTes
        ''' <summary>
        ''' Nullable, so it is Nothing until a payment date is stored; pagato is kept independently.
        ''' </summary>
        Public Property dataPagamento As Date?
        Public Property pagato As Boolean
        Public Property tipoPagamento As Integer

        <PersistentAlias("docTes")> Public ReadOnly Property IdTes As docTes

        <PersistentAlias("idTipoPagamento.descrizione")> Public ReadOnly Property testo As String
    End Class
End Namespace
