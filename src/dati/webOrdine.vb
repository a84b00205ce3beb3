Imports DevExpress.Xpo

Namespace Global.CALTEVEX.COM.dati
    Public Class webOrdine
        Inherits BASE_ALL

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property cliente As cliente
        Public Property dataPagamento As Date
        Public Property clienteWeb As webCliente
        Public Property id As Integer
        Public Property gidDocGenerato As Guid
        Public Property stato As Short
        Public Property dataInvio As Date
        Public Property origine As String
        Public Property riferimento As String
        Public Property speseTrasporto As Decimal
        Public Property totale As Decimal
        Public Property totaleIvato As Decimal
        Public Property note As String
        Public Property nome As String
        Public Property cognome As String
        Public Property azienda As String
        Public Property indirizzo_1 As String
        Public Property indirizzo_2 As String
        Public Property city As String
        Public Property cap As String
        Public Property provincia As String
        Public Property nazione As String
        Public Property idPagamento As String
        Public Property pagamento As String
        Public Property statoPagamento As String
        Public Property idTransazione As String
        Public Property rawData As String
        Public Property ipAdd As String
        Public Property tipoDocGenerato As String

        <Association("webOrdine-righe")>
        Public ReadOnly Property righe As XPCollection(Of webOrdineRig)
            Get
                Return GetCollection(Of webOrdineRig)("righe")
            End Get
        End Property
    End Class
End Namespace
