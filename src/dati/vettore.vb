Imports DevExpress.Xpo

Namespace Global.CALTEVEX.COM.dati
    Public Class vettore
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property idNazione As nazione
        Public Property PIVA As String
    End Class
End Namespace
