Imports DevExpress.Xpo

Namespace Global.CALTEVEX.COM.dati
    Public Class clienteSede
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        <Association("cliente-clienteSedes")>
        Public Property idCliente As cliente
    End Class
End Namespace
