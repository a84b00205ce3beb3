Namespace Global.CALTEVEX.COM.dati
    Public Class articoloUpsell
        Inherits BASE_ALL

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction() : gid = Guid.NewGuid()
        End Sub

        ''' <summary>
        ''' Both ends are articolo: parent belongs to the "articolo-upsells" association, while
        ''' upsellItem is a plain reference outside any association.
        ''' </summary>
        <Association("articolo-upsells")>
        Public Property parent As articolo
        Public Property upsellItem As articolo
    End Class
End Namespace
