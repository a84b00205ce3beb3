Namespace Global.CALTEVEX.COM.dati
    Public Class fattureSerie
        Inherits BASE_ALL

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property costante As Costanti
        ''' <summary>
        ''' Nothing in this class ensures that only one series has predefinito set; docTes.serie
        ''' references these rows.
        ''' </summary>
        Public Property predefinito As Boolean
        Public Property fatturaElettronica As Boolean
        Public Property serie As String
        Public Property formato As String
    End Class
End Namespace
