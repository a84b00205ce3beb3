''' <summary>
''' Exception whose message is a resolved resource string by default, the caller's text, or a
''' resource template formatted with an article's idArticolo and descrizione.
''' </summary>
Public NotInheritable Class ArticleException
    Inherits Exception

    Public Sub New()
        MyBase.New(ResourceStringResolver.GetString(358617537))
    End Sub
    Public Sub New(ByVal msg As String)
        MyBase.New(msg)
    End Sub
    Public Sub New(ByVal articolo As CALTEVEX.COM.dati.articolo)
        MyBase.New(String.Format(ResourceStringResolver.GetString(358617351), articolo.idArticolo, articolo.descrizione))
    End Sub
End Class
