Namespace Global.CALTEVEX.COM.dati
    ''' <summary>
    ''' Stores a payment or instalment entry on a document, linking a docTes and a payment type. It
    ''' holds the amounts due, received and paid, an instalment number, and flags for unpaid,
    ''' residual and settled. idParent lets one entry point at another movimento, and the customer
    ''' is reached through the document instead of being stored.
    ''' </summary>
    Public Class movimento
        Inherits BASE_ALL

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property idParent As movimento
        <Association("docTes-movimenti")>
        Public Property docTes As docTes
        Public Property importoRicevuto As Decimal
        <Association("tipoPagamento-conti")>
        Public Property tipoPagamento As tipoPagamento
        Public Property importoDovuto As Decimal
        Public Property dataMovimento As Date
        Public Property insoluto As Boolean
        Public Property residuo As Boolean
        Public Property nScadenza As Short
        Public Property pagato As Decimal
        Public Property saldato As Boolean

        ''' <summary>
        ''' Both aliases read docTes.idCliente, so the customer always follows the document and has
        ''' no column of its own.
        ''' </summary>
        <PersistentAlias("docTes.idCliente")> Public ReadOnly Property idCliente As cliente
        <PersistentAlias("docTes.idCliente")> Public ReadOnly Property cliente As cliente
    End Class
End Namespace
