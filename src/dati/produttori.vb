Namespace Global.CALTEVEX.COM.dati
    ''' <summary>
    ''' Stores a producer with numeric and alphanumeric codes, external ids, image, extended
    ''' description, notes and address. It owns discounts, articles and families through three
    ''' associations. Many read-only members alias idProduttore or descrizione under other names so
    ''' that queries can use them.
    ''' </summary>
    Public Class produttori
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        Public Property idProduttore As Integer
        Public Property codiceAlfa As String
        Public Property idWC As Integer
        ''' <summary>
        ''' The image is stored as unlimited-size data, and ImageValueConverter converts between the
        ''' Image and the stored value on save and load.
        ''' </summary>
        <Size(SizeAttribute.Unlimited), ValueConverter(GetType(ImageValueConverter))>
        Public Property immagine As Image
        Public Property idPS As String
        Public Property desEstesa As String
        Public Property note As String

        ''' <summary>
        ''' Each of these three collections holds the objects whose reference uses the same
        ''' association name. A mismatch in the name leaves the collection unlinked.
        ''' </summary>
        <Association("produttori-sconti")>
        Public ReadOnly Property sconti As XPCollection(Of sconto)
            Get
                Return GetCollection(Of sconto)("sconti")
            End Get
        End Property

        <Association("produttori-Articoli")>
        Public ReadOnly Property Articoli As XPCollection(Of articolo)
            Get
                Return GetCollection(Of articolo)("Articoli")
            End Get
        End Property

        <Association("produttori-famiglie")>
        Public ReadOnly Property famiglie As XPCollection(Of famiglia)
            Get
                Return GetCollection(Of famiglia)("famiglie")
            End Get
        End Property

        ''' <summary>
        ''' Denominazione, produttore and nome read descrizione. Codice, id_produttore,
        ''' indiceProduttore and id_anagraficheFornitori all read the numeric idProduttore, not
        ''' codiceAlfa.
        ''' </summary>
        <PersistentAlias("descrizione")> Public ReadOnly Property Denominazione As String
        Public Property Indirizzo As String
        <PersistentAlias("idProduttore")> Public ReadOnly Property Codice As Integer
        <PersistentAlias("idProduttore")> Public ReadOnly Property id_produttore As Integer
        <PersistentAlias("descrizione")> Public ReadOnly Property produttore As String
        Public Property eme As String
        <PersistentAlias("idProduttore")> Public ReadOnly Property indiceProduttore As Integer
        <PersistentAlias("descrizione")> Public ReadOnly Property nome As String
        <PersistentAlias("idProduttore")> Public ReadOnly Property id_anagraficheFornitori As Integer
    End Class
End Namespace
