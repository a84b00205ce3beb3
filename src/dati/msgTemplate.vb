Namespace Global.CALTEVEX.COM.dati
    ''' <summary>
    ''' Stores a message template as a name, a type string and the template text, with no behaviour
    ''' of its own.
    ''' </summary>
    Public Class msgTemplate
        Inherits BASE_ALL

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property name As String
        Public Property type As String
        Public Property text As String
    End Class
End Namespace
