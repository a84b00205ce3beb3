Namespace Global.CALTEVEX.COM.dati
    ''' <summary>
    ''' Derives from XPObject rather than BASE_ALL, so its key is the integer Oid that XPObject
    ''' supplies.
    ''' </summary>
    Public Class famigliaImmagine
        Inherits XPObject

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property immagine As immaginiArticolo
        <Association("famiglia-immagini")>
        Public Property famiglia As famiglia
    End Class
End Namespace
