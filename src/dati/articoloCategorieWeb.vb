Namespace Global.CALTEVEX.COM.dati
    Public Class articoloCategorieWeb
        Inherits BASE_ALL

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        ''' <summary>
        ''' XPO runs AfterConstruction only for objects newly created in a session, not for rows
        ''' loaded from storage, so each new link gets a fresh gid and stored links keep theirs.
        ''' </summary>
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction() : gid = Guid.NewGuid()
        End Sub

        Public Property categoriaWeb As categoriaWeb
        ''' <summary>
        ''' Each row links one articolo to one categoriaWeb.
        ''' </summary>
        <Association("articolo-categorieWeb")>
        Public Property articolo As articolo
    End Class
End Namespace
