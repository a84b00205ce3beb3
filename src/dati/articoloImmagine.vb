Namespace Global.CALTEVEX.COM.dati
    ''' <summary>
    ''' Inherits XPObject rather than BASE_ALL, so it has no gid and is keyed by XPObject's integer
    ''' Oid.
    ''' </summary>
    Public Class articoloImmagine
        Inherits XPObject

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property immagine As immaginiArticolo
        <Association("articolo-immagini")>
        Public Property articolo As articolo
    End Class
End Namespace
