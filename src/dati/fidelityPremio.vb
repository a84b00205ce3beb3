Imports DevExpress.Xpo

Namespace Global.CALTEVEX.COM.dati
    Public Class fidelityPremio
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property articolo As articolo
        Public Property codiceIVA As codiciIVA
        Public Property repCassa As Dipartimenti
        Public Property tipo As Integer
        Public Property desCassa As String
        Public Property contributo As Decimal
        Public Property fcf As Decimal
    End Class
End Namespace
