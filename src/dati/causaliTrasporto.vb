Namespace Global.CALTEVEX.COM.dati
    Public Class causaliTrasporto
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        ''' <summary>
        ''' Adds one string field, database, to what BASE_ALL_DESC provides.
        ''' </summary>
        Public Property database As String
    End Class
End Namespace
