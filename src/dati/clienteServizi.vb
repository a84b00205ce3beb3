Namespace Global.CALTEVEX.COM.dati
    ''' <summary>
    ''' Inherits XPObject with an integer Oid key, and links an articolo through
    ''' "articolo-clienteServizi" and a cliente through a plain reference, with the dataFruizione
    ''' date.
    ''' </summary>
    Public Class clienteServizi
        Inherits XPObject

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property dataFruizione As Date
        <Association("articolo-clienteServizi")>
        Public Property articolo As articolo
        Public Property cliente As cliente
    End Class
End Namespace
