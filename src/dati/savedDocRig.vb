Namespace Global.CALTEVEX.COM.dati
    ''' <summary>
    ''' Stores one saved document line with article, lot, quantity, list and net prices, discount
    ''' percent, line totals, and discounted taxable and VAT amounts. It belongs to a savedDocTes
    ''' through savedDocTes-savedDocRigs. It reads the header's type, number and total through
    ''' aliases.
    ''' </summary>
    Public Class savedDocRig
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        <Association("articolo-savedDocRigs")>
        Public Property idArticolo As articolo
        Public Property Qta As Decimal
        Public Property idLotto As lotto
        <Association("savedDocTes-savedDocRigs")>
        Public Property idSavedDocTes As savedDocTes

        ''' <summary>
        ''' documento and idDocumento both alias idSavedDocTes, and qtaDichiarata aliases Qta.
        ''' </summary>
        <PersistentAlias("idSavedDocTes")> Public ReadOnly Property documento As savedDocTes
        <PersistentAlias("idSavedDocTes")> Public ReadOnly Property idDocumento As savedDocTes
        <PersistentAlias("Qta")> Public ReadOnly Property qtaDichiarata As Decimal
        <PersistentAlias("idSavedDocTes.tipoDoc")> Public ReadOnly Property tipoDocumento As String
        ''' <summary>
        ''' Line amounts are stored as assigned. Nothing here derives the totRigo values from Qta
        ''' and the prices.
        ''' </summary>
        Public Property importoIvato As Decimal
        Public Property importoNetto As Decimal
        Public Property listinoIvato As Decimal
        Public Property listinoNetto As Decimal
        Public Property perSconto As Decimal
        Public Property totRigoIvato As Decimal
        Public Property totRigoNetto As Decimal
        Public Property anno As Integer
        Public Property registroPreventivi As String
        ''' <summary>
        ''' numDoc and totaleDocumento read the header's numDoc and totDocIvato, so they follow that
        ''' header, not any value on the line.
        ''' </summary>
        <PersistentAlias("idSavedDocTes.numDoc")> Public ReadOnly Property numDoc As Integer
        <PersistentAlias("idSavedDocTes.totDocIvato")> Public ReadOnly Property totaleDocumento As Decimal
        Public Property imponibileScontato As Decimal
        Public Property ivaScontato As Decimal
    End Class
End Namespace
