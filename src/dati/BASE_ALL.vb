Namespace Global.CALTEVEX.COM.dati
    ''' <summary>
    ''' XPO does not map this class to a table of its own. Its gid, rid and date columns are stored
    ''' in the table of each class that derives from it.
    ''' </summary>
    <NonPersistent>
    Public Class BASE_ALL
        Inherits XPCustomObject

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        ''' <summary>
        ''' gid is the primary key, and XPCustomObject does not generate it. affiliazioniRisultato
        ''' and articoliCollegati assign it themselves in AfterConstruction.
        ''' </summary>
        <Key>
        Public Property gid As Guid
        Public Property rid As Guid
        Public Property dataCreazione As Date
        Public Property dataUltimaModifica As Date

        ''' <summary>
        ''' oid is a read-only alias that evaluates to gid, so criteria and bindings can refer to
        ''' the key by either name.
        ''' </summary>
        <PersistentAlias("gid")> Public ReadOnly Property oid As Guid
    End Class
End Namespace
