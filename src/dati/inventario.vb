Imports DevExpress.Xpo

Namespace Global.CALTEVEX.COM.dati
    Public Class inventario
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property correzione As Decimal
        Public Property gidArticolo As articolo
        Public Property esi As Decimal
        Public Property scade As Boolean
        Public Property gidLotto As lotto
        Public Property idProduttore As produttori
        Public Property dataScadenza As Date
        Public Property idArticolo As String
        Public Property idLotto As String
    End Class
End Namespace
