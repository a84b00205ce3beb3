Namespace Global.CALTEVEX.COM.dati
    Public Class categoriaWeb
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        ''' <summary>
        ''' parent_gid is an object reference to the parent category, while parent is a separate
        ''' integer; both are stored independently, so changing one leaves the other as it was.
        ''' </summary>
        Public Property parent_gid As categoriaWeb
        Public Property slug As String
        Public Property idWC As Integer
        Public Property idPS As Integer
        ''' <summary>
        ''' Unlimited size lets the image exceed the default column length, and ImageValueConverter
        ''' turns the Image into a storable value and back; imgThumb is stored the same way.
        ''' </summary>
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

        ''' <summary>
        ''' categoria_parent and id_padre both alias parent, while wdal1do1 and chiave_genitore both
        ''' resolve through parent_gid to the parent's slug, which is null in queries for a category
        ''' with no parent_gid.
        ''' </summary>
        <PersistentAlias("parent")> Public ReadOnly Property categoria_parent As Integer
        Public Property etichetta As String
        <PersistentAlias("parent_gid.slug")> Public ReadOnly Property wdal1do1 As String
        Public Property wdal1do2 As String
        <PersistentAlias("descrizione")> Public ReadOnly Property datiIntestatario As String
        Public Property corrispettivi As String
        Public Property idExt As String
        Public Property note As String
        ''' <summary>
        ''' chiave aliases the inherited gid, and datiIntestatario and titolo alias descrizione;
        ''' none of them adds a column.
        ''' </summary>
        <PersistentAlias("gid")> Public ReadOnly Property chiave As Guid
        <PersistentAlias("parent_gid.slug")> Public ReadOnly Property chiave_genitore As String
        <PersistentAlias("parent")> Public ReadOnly Property id_padre As Integer
        <PersistentAlias("descrizione")> Public ReadOnly Property titolo As String
        Public Property tag_categoria As String
        Public Property meta_title As String
        Public Property meta_description As String
        Public Property meta_keywords As String
        Public Property locale As String
    End Class
End Namespace
