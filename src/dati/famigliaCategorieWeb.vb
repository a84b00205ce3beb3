Namespace Global.CALTEVEX.COM.dati
    Public Class famigliaCategorieWeb
        Inherits BASE_ALL

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        ''' <summary>
        ''' XPO calls AfterConstruction only for newly created objects, so a fresh link gets a new
        ''' gid while loaded rows keep their stored one.
        ''' </summary>
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction() : gid = Guid.NewGuid()
        End Sub

        Public Property categoriaWeb As categoriaWeb
        <Association("famiglia-categorieWeb")>
        Public Property famiglia As famiglia
    End Class
End Namespace
