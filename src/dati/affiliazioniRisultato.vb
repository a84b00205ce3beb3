Imports DevExpress.Xpo

Namespace Global.CALTEVEX.COM.dati
    Public Class affiliazioniRisultato
        Inherits BASE_ALL

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property cliente As cliente
        Public Property documento As docTes
        Public Property importo As Decimal
        Public Property affiliato As cliente
        Public Property data As Date
    End Class
End Namespace
