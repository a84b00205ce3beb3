Namespace Global.CALTEVEX.COM.dati
    Public Class articoloGruppoStatistico
        Inherits BASE_ALL

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        ''' <summary>
        ''' The group is an association, but the article is only a bare Guid in gidArticolo, with no
        ''' navigable reference.
        ''' </summary>
        <Association("gruppoStatistico-articoli")>
        Public Property gruppoStatistico As gruppoStatistico
        Public Property gidArticolo As Guid
    End Class
End Namespace
