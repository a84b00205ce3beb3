Imports DevExpress.Xpo

Namespace Global.CALTEVEX.COM.dati
    Public Class sconto
        Inherits BASE_ALL

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property merceologica As Merceologiche
        <Association("produttori-sconti")>
        Public Property produttore As produttori
        Public Property sconto1 As Integer
        Public Property sconto2 As Integer
        Public Property sconto3 As Integer
        Public Property sconto4 As Integer
        Public Property sconto5 As Integer
        Public Property sconto6 As Integer
        Public Property sconto7 As Integer
        Public Property sconto8 As Integer
        Public Property sconto9 As Integer
        Public Property sconto10 As Integer
    End Class
End Namespace
