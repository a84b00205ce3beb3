Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata

Namespace Global.CALTEVEX.COM.dati
    Public Class categoriaWeb
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property parent_gid As categoriaWeb
        Public Property slug As String
        Public Property idWC As Integer
        Public Property idPS As Integer
        <Size(SizeAttribute.Unlimited), ValueConverter(GetType(ImageValueConverter))>
        Public Property image As Image
        Public Property imageFileName As String
        <Size(SizeAttribute.Unlimited), ValueConverter(GetType(ImageValueConverter))>
        Public Property imgThumb As Image
        Public Property parent As Integer
        Public Property display As Short
        Public Property menu_order As Integer
        Public Property desEstesa As String
        Public Property reparto As Guid
        Public Property visibile_in_menu As Integer
        Public Property visualizzazione As String
    End Class
End Namespace
