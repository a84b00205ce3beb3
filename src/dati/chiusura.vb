Imports DevExpress.Xpo

Namespace Global.CALTEVEX.COM.dati
    Public Class chiusura
        Inherits BASE_ALL

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property dataRif As Date
    End Class
End Namespace
