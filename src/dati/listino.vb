Imports DevExpress.Xpo

Namespace Global.CALTEVEX.COM.dati
    Public Class listino
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property tipoListino As Integer

        <Association("listino-listinoArticoli")>
        Public ReadOnly Property listinoArticoli As XPCollection(Of listinoArticolo)
            Get
                Return GetCollection(Of listinoArticolo)("listinoArticoli")
            End Get
        End Property

        <Association("listino-tipoClientes")>
        Public ReadOnly Property tipoClientes As XPCollection(Of tipoCliente)
            Get
                Return GetCollection(Of tipoCliente)("tipoClientes")
            End Get
        End Property
    End Class
End Namespace
