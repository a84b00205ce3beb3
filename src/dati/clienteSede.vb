Namespace Global.CALTEVEX.COM.dati
    Public Class clienteSede
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        ''' <summary>
        ''' idCliente is the child end of "cliente-clienteSedes"; gidAzienda is a String and nazione
        ''' a bare Guid, so neither is a navigable reference.
        ''' </summary>
        <Association("cliente-clienteSedes")>
        Public Property idCliente As cliente
        Public Property citta As String
        Public Property CAP As String
        Public Property prov As String
        Public Property gidAzienda As String
        Public Property nazione As Guid
    End Class
End Namespace
