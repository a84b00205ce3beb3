Imports DevExpress.Xpo

Namespace Global.CALTEVEX.COM.dati
    Public Class tmpObj
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property xmlData As String
        Public Property postazione As postazioni
        Public Property myType As String
    End Class
End Namespace
