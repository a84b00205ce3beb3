Imports DevExpress.Xpo

Namespace Global.CALTEVEX.COM.dati
    Public Class msgTemplate
        Inherits BASE_ALL

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub
    End Class
End Namespace
