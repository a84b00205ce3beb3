Namespace Global.CALTEVEX.COM.dati
    ''' <summary>
    ''' Defines a repair status with an ordering number and a parent status Guid. id aliases gid for
    ''' queries.
    ''' </summary>
    Public Class riparazioneStato
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        <PersistentAlias("gid")> Public ReadOnly Property id As Guid
        Public Property gidGenitore As Guid
        Public Property progressivo As Integer
    End Class
End Namespace
