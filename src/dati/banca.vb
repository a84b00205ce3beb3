Imports DevExpress.Xpo

Namespace Global.CALTEVEX.COM.dati
    Public Class banca
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property ABI As String
        Public Property localita As String
    End Class
End Namespace
