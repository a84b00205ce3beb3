Namespace Global.CALTEVEX.COM.dati
    Public Class webCliente
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        ''' <summary>
        ''' idCliente holds a cliente object, not a number, and with no association here a cliente
        ''' keeps no list of its webCliente records.
        ''' </summary>
        Public Property idCliente As cliente
        Public Property azienda As String
        Public Property nome As String
        Public Property nazione As String
        Public Property indirizzo_1 As String
        Public Property indirizzo_2 As String
        Public Property cap As String
        Public Property city As String
        Public Property provincia As String
        Public Property telefono As String
        Public Property email As String
        ''' <summary>
        ''' webOrdine reads this value as _id_customer through the path clienteWeb.idWC.
        ''' </summary>
        Public Property idWC As Integer
    End Class
End Namespace
