Namespace Global.CALTEVEX.COM.dati
    Public Class tipoCliente
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        <Association("listino-tipoClientes")>
        Public Property listino As listino

        ''' <summary>
        ''' denominazione is a PersistentAlias of descrizione with no column of its own, so queries
        ''' on it run on descrizione.
        ''' </summary>
        <PersistentAlias("descrizione")> Public ReadOnly Property denominazione As String
    End Class
End Namespace
