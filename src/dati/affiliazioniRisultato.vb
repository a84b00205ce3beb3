Namespace Global.CALTEVEX.COM.dati
    Public Class affiliazioniRisultato
        Inherits BASE_ALL

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        ''' <summary>
        ''' XPO calls AfterConstruction only for newly created objects, not for objects loaded from
        ''' the database. Each new row therefore gets a fresh Guid key, while loaded rows keep their
        ''' stored one.
        ''' </summary>
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction() : gid = Guid.NewGuid()
        End Sub

        Public Property cliente As cliente
        Public Property documento As docTes
        Public Property importo As Decimal
        Public Property affiliato As cliente
        Public Property data As Date

        <PersistentAlias("data")> Public ReadOnly Property QUERYdata As Date
        ''' <summary>
        ''' Mese is evaluated with the GetMonth criteria function and yields a value from 1 to 12.
        ''' For example, a data of 15 March gives 3.
        ''' </summary>
        <PersistentAlias("GetMonth([data])")> Public ReadOnly Property Mese As Integer
        ''' <summary>
        ''' Rounds importo to zero decimal places. For example, 12.6 becomes 13.
        ''' </summary>
        <PersistentAlias("Round([importo], 0)")> Public ReadOnly Property PagamentoArrotondato As Decimal
        ''' <summary>
        ''' Follows the documento reference to that document's totDocIvato and rounds it to a whole
        ''' number.
        ''' </summary>
        <PersistentAlias("Round([documento.totDocIvato], 0)")> Public ReadOnly Property FatturatoArrotondato As Decimal
        ''' <summary>
        ''' puntoVendita is the postazione of the linked document, not a value stored on this row.
        ''' </summary>
        <PersistentAlias("documento.postazione")> Public ReadOnly Property puntoVendita As postazioni
    End Class
End Namespace
