Namespace Global.CALTEVEX.COM.dati
    Public Class tINI
        Inherits BASE_ALL

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property nome As String
        ''' <summary>
        ''' Typed Object, so every reader must cast or convert valore to the type it expects.
        ''' </summary>
        Public Property valore As Object
        Public Property postazione As postazioni
    End Class
End Namespace
