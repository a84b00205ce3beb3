Namespace Global.CALTEVEX.COM.dati
    ''' <summary>
    ''' Product family that groups articolo records and carries default prices, classification
    ''' references, web attributes and images for them.
    ''' </summary>
    Public Class famiglia
        Inherits BASE_ALL_DESC

        Public Sub New(session As Session)
            MyBase.New(session)
        End Sub

        ''' <summary>
        ''' Each Association name here must match the collection on the referenced class exactly, or
        ''' XPO cannot pair the two ends.
        ''' </summary>
        <Association("codiciIVA-famiglie")>
        Public Property idCodiceIVA As codiciIVA
        <Association("tgSistema-famiglie")>
        Public Property tgSistema As tgSistema
        <Association("produttori-famiglie")>
        Public Property idProduttore As produttori
        <Association("Merceologiche-famiglie")>
        Public Property idMerceologica As Merceologiche
        ''' <summary>
        ''' Each price and its Ivato counterpart are stored as separate fields; nothing in this
        ''' class derives one from the other.
        ''' </summary>
        Public Property listinoVendita As Decimal
        Public Property listinoVenditaIvato As Decimal
        <Association("Dipartimenti-famiglie")>
        Public Property idDipartimento As Dipartimenti
        Public Property imgFileName As String
        <Association("fornitore-famiglie")>
        Public Property fornitore As fornitore
        Public Property scade As Boolean
        Public Property listinoWeb As Decimal
        Public Property listinoWebIvato As Decimal
        ''' <summary>
        ''' The genere, stagione and unitaDiMisura references carry no association, so those classes
        ''' list no famiglie.
        ''' </summary>
        Public Property genere As genere
        Public Property prezzoAcquisto As Decimal
        Public Property prezzoAcquistoIvato As Decimal
        Public Property ivaSuListino As Boolean
        Public Property sincronizzaArticoli As Boolean
        Public Property stagione As stagione
        Public Property attributiNonVariabili As String
        Public Property desEstesa As String
        Public Property nomeVarianteColore As String
        Public Property nomeVarianteCoppa As String
        Public Property unitaDiMisura As unitaDiMisura
        ''' <summary>
        ''' ImageValueConverter turns the Image into bytes for an unlimited-size column. With no
        ''' Delayed attribute, those bytes are read each time the family is loaded.
        ''' </summary>
        <Size(SizeAttribute.Unlimited), ValueConverter(GetType(ImageValueConverter))>
        Public Property imgThumb As Image
        Public Property idWC As Integer
        Public Property qtaRelativa As Decimal
        Public Property L As String
        Public Property H As String
        Public Property P As String
        Public Property D As String
        Public Property webArticoliSingoli As Boolean
        Public Property idPS As Integer
        Public Property desWebBreve As String
        Public Property featured As Boolean
        <Size(SizeAttribute.Unlimited), ValueConverter(GetType(ImageValueConverter))>
        Public Property image As Image
        Public Property CH As Decimal?
        Public Property CL As Decimal?
        Public Property CP As Decimal?
        Public Property CD As Decimal?
        ''' <summary>
        ''' Nullable, so Nothing marks a value never entered, as distinct from zero.
        ''' </summary>
        Public Property PesoLordo As Decimal?
        Public Property PesoNetto As Decimal?
        ''' <summary>
        ''' An Integer? here, while docTes and datiFattura keep nColli as a String.
        ''' </summary>
        Public Property nColli As Integer?

        ''' <summary>
        ''' Holds famigliaCategorieWeb link objects; each categoriaWeb is reached through the link's
        ''' categoriaWeb property.
        ''' </summary>
        <Association("famiglia-categorieWeb")>
        Public ReadOnly Property categorieWeb As XPCollection(Of famigliaCategorieWeb)
            Get
                Return GetCollection(Of famigliaCategorieWeb)("categorieWeb")
            End Get
        End Property

        ''' <summary>
        ''' Holds famigliaImmagine links. Because immagine on the link has no association, one
        ''' immaginiArticolo can be linked from several families.
        ''' </summary>
        <Association("famiglia-immagini")>
        Public ReadOnly Property immagini As XPCollection(Of famigliaImmagine)
            Get
                Return GetCollection(Of famigliaImmagine)("immagini")
            End Get
        End Property

        <Association("famiglia-articoli")>
        Public ReadOnly Property articoli As XPCollection(Of articolo)
            Get
                Return GetCollection(Of articolo)("articoli")
            End Get
        End Property

        ''' <summary>
        ''' Level1 aliases the articoli association and resolves to the same articles.
        ''' </summary>
        <PersistentAlias("articoli")> Public ReadOnly Property Level1 As XPCollection(Of articolo)
    End Class
End Namespace
