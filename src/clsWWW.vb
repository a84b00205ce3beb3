' Converts local XPO business objects (web category, article, bank, and a reduced article stock
' and price record) into flat objects that Newtonsoft.Json serializes and sends to a remote
' service. Each class follows the same path: a constructor copies fields from the persisted
' object, replacing referenced objects with their gid; then a send method sets the inherited
' ServerAddress, HttpMethod and BaseUrl, builds a signed query, and posts the JSON body. The
' category and bank classes can also rebuild XPO objects from a received instance, using a Session
' that the caller supplies.
Imports DevExpress.Xpo
Imports CALTEVEX.COM.dati
Imports Newtonsoft.Json

''' <summary>
''' Two-way mapping for a web category: the constructor reads a categoriaWeb into this object,
''' deserialize writes it back into a session, and sendToServer posts it.
''' </summary>
Public Class clsS_CategoriaWeb
    Inherits ServiceClientBase
#Region "Properties"
    Public Property gid As Guid
    Public Property dataCreazione As Date
    Public Property dataUltimaModifica As Date
    Public Property image As Byte()
    Public Property descrizione As String

    '#Client only 
    Public Property id As Integer
    Public Property slug As String
    Public Property parent As Integer
    Public Property display As Int16
    Public Property menu_order As Integer
    ''' <summary>
    ''' Holds only the parent's gid, not the parent object. Guid.Empty means no parent, and
    ''' deserialize depends on that.
    ''' </summary>
    Public Property parent_gid As Guid

    'added 2019
    Private _desEstesa As String
    ''' <summary>
    ''' Serialized as "desEstesa". It is read from categoriaWeb in the constructor and written
    ''' back by deserialize.
    ''' </summary>
    Property desEstesa As String
        Get
            Return _desEstesa
        End Get
        Set(value As String)
            _desEstesa = value
        End Set
    End Property

    'aggiunti 201903
    Private _idWC As Integer
    ''' <summary>
    ''' The JsonProperty attributes rename the keys to idWC and idPS, the same names as the
    ''' categoriaWeb fields they are copied from.
    ''' </summary>
    <JsonProperty("idWC")>
    Property WooCommerceId As Integer
        Get
            Return _idWC
        End Get
        Set(value As Integer)
            _idWC = value
        End Set
    End Property
    Private _idPS As Integer
    <JsonProperty("idPS")>
    Property PrestaShopId As Integer
        Get
            Return _idPS
        End Get
        Set(value As Integer)
            _idPS = value
        End Set
    End Property
    Private _imageFileName As String
    Property imageFileName As String
        Get
            Return _imageFileName
        End Get
        Set(value As String)
            _imageFileName = value
        End Set
    End Property
#End Region

    'serve per il client 
    Public Sub New()
    End Sub
    ''' <summary>
    ''' The image is turned into bytes through ImageToBytes, so the JSON carries it as an array. id
    ''' is never filled here, so it stays 0 unless a caller sets it.
    ''' </summary>
    Public Sub New(ByRef w As categoriaWeb)
        Me.gid = w.gid
        Me.dataCreazione = w.dataCreazione
        Me.dataUltimaModifica = w.dataUltimaModifica
        Me.image = ImageToBytes(w.image)
        Me.imageFileName = w.imageFileName
        Me.descrizione = w.descrizione
        Me.slug = w.slug
        Me.parent = w.parent
        Me.display = w.display
        Me.menu_order = w.menu_order
        Me.desEstesa = w.desEstesa


        ' Without this check, a category with no parent would throw when .gid is read. parent_gid
        ' then keeps its default Guid.Empty.
        If Not IsNothing(w.parent_gid) Then
            Me.parent_gid = w.parent_gid.gid
        End If


        Me.WooCommerceId = w.idWC
        Me.PrestaShopId = w.idPS

    End Sub
    ''' <summary>
    ''' Always creates a new categoriaWeb in session s and never looks up an existing one with the
    ''' same gid. The caller decides whether to commit it. The image bytes go back through
    ''' BytesToImage.
    ''' </summary>
    Protected Friend Function deserialize(ByVal s As Session) As categoriaWeb
        Dim ret As New categoriaWeb(s)
        ret.gid = Me.gid
        ret.dataCreazione = Me.dataCreazione
        ret.dataUltimaModifica = Me.dataUltimaModifica
        ret.image = BytesToImage(Me.image)
        ret.imageFileName = Me.imageFileName
        ret.descrizione = Me.descrizione
        ret.slug = Me.slug
        ret.parent = Me.parent
        ret.display = Me.display
        ret.menu_order = Me.menu_order
        ret.desEstesa = Me.desEstesa
        ' The parent is looked up by key in the same session. If no object has that key,
        ' GetObjectByKey returns Nothing, so the new object ends up without a parent and no error
        ' is raised.
        If Me.parent_gid <> Guid.Empty Then
            Dim f = s.GetObjectByKey(Of categoriaWeb)(Me.parent_gid)
            ret.parent_gid = f
        End If

        ret.idWC = Me.WooCommerceId
        ret.idPS = Me.PrestaShopId
        Return ret
    End Function
    ''' <summary>
    ''' The order matters: ServerAddress and HttpMethod must be set before BaseUrl is built and
    ''' before BuildSignedQuery reads them. The return value is whatever SendRequestWithBody gives
    ''' back.
    ''' </summary>
    Friend Function sendToServer() As String
        ServerAddress = ResourceStringResolver.GetString(358706496)
        HttpMethod = ResourceStringResolver.GetString(358703607)
        BaseUrl = EndpointProvider.GetHost() & ServerAddress
        Dim ret = BuildSignedQuery(BaseUrl, HttpMethod)
        ' Serializes the whole object with the shared settings, including the JsonProperty renames
        ' (idWC, idPS).
        Dim post As String = JsonConvert.SerializeObject(Me, CreateJsonSettings())
        Return SendRequestWithBody(ret, post)
    End Function
End Class
''' <summary>
''' Flat copy of an articolo for sending. References become gids, the web category and extra image
''' collections become gid lists, and the main image is read from disk. The family id chooses which
''' endpoint sendToServer posts to.
''' </summary>
Public Class clsS_Articolo
    Inherits ServiceClientBase

    'aggiunti 201706
    Private _attributiNonVariabili As List(Of clsWebAttributiNonVariabili)
    Property attributiNonVariabili As List(Of clsWebAttributiNonVariabili)
        Get
            Return _attributiNonVariabili
        End Get
        Set(value As List(Of clsWebAttributiNonVariabili))
            _attributiNonVariabili = value
        End Set
    End Property
    Private _featured As Boolean
    Property featured As Boolean
        Get
            Return _featured
        End Get
        Set(value As Boolean)
            _featured = value
        End Set
    End Property
    Private _listinoWebIvato As Decimal
    Property listinoWebIvato As Decimal
        Get
            Return _listinoWebIvato
        End Get
        Set(value As Decimal)
            _listinoWebIvato = value
        End Set
    End Property
    Private _listinoWeb As Decimal
    Property listinoWeb As Decimal
        Get
            Return _listinoWeb
        End Get
        Set(value As Decimal)
            _listinoWeb = value
        End Set
    End Property
    '#Client only 
    Public Property immagine As Byte()

    ''' <summary>
    ''' Stays Nothing, not an empty list, when the article has no web categories. So the JSON holds
    ''' null rather than [].
    ''' </summary>
    Private _categorieWeb As List(Of Guid)
    ''' <summary>
    ''' <b>Non memorizzabili su xpo per quanto predisposti, non sono stati implementati su xpo.</b>
    ''' </summary>
    ''' <returns></returns>

    Public Property categorieWeb As List(Of Guid)
        Get
            Return _categorieWeb
        End Get
        Set(value As List(Of Guid))
            _categorieWeb = value
        End Set
    End Property

    ''' <summary>
    ''' Same rule as categorieWeb: Nothing when the article has no extra images.
    ''' </summary>
    Private _immaginiAggiuntive As List(Of Guid)

    ''' <summary>
    ''' <b>Non memorizzabili su xpo per quanto predisposti, non sono stati implementati su xpo.</b>
    ''' </summary>
    ''' <returns></returns>
    Public Property immaginiAggiuntive As List(Of Guid)
        Get
            Return _immaginiAggiuntive
        End Get
        Set(value As List(Of Guid))
            _immaginiAggiuntive = value
        End Set
    End Property

    Private _desWebBreve As String
    ''' <summary>
    ''' Descrizione da utilizzare sul sito web
    ''' Si differenzia dalla descrizione in quanto deve essere breve
    ''' </summary>
    ''' <value>_desWebBreve</value>
    ''' <returns>_desWebBreve</returns>
    ''' <remarks></remarks>
    Public Property desWebBreve As String
        Get
            Return _desWebBreve
        End Get
        Set(value As String)
            _desWebBreve = value
        End Set
    End Property


#Region "Properties"
    Public Property dataCreazione As Date
    Public Property dataUltimaModifica As Date

    Public Property gid As Guid
    Public Property descrizione As String
    Public Property idArticolo As String
    Public Property descrizioneCassa As String
    Public Property idProduttore As Guid

    'sposto sia idCodiceIVA che idCodiceIVA2 di livello
    Public Property idCodiceIVA As Guid

    'aggiunti su xpo 30/5/2011
    Public Property idDipartimento As Guid
    Public Property idMerceologica As Guid

    'su xpo
    Public Property listinoVendita As Decimal
    Public Property listinoVenditaIvato As Decimal

    Public Property prezzoAcquisto As Decimal
    Public Property prezzoAcquistoIvato As Decimal
    Public Property prezzoAcquistoMedio As Decimal
    Public Property prezzoAcquistoMedioIvato As Decimal


    Public Property carico As Decimal
    Public Property scarico As Decimal
    Public Property giacenza As Decimal
    Public Property scortaMinima As Decimal
    Public Property ordinato As Decimal
    Public Property impegnato As Decimal

    Public Property codiceFornitore As String
    Public Property fornitore As Guid

    Public Property movimentaMagazzino As Boolean

    Public Property applicaSconto As Boolean
    Public Property sconto As Nullable(Of Decimal)
    Public Property confezione As Boolean
    Public Property prezzoScontato As Nullable(Of Decimal)

    Public Property taglia As Guid

    'aggiuntoTagliaM
    Public Property prezzoScontatoIvato As Nullable(Of Decimal)

    Public Property fuoriAssortimento As Boolean

    Public Property ivaSuListino As Boolean

    Public Property scade As Boolean


    Public Property tgSistema As Guid

    Public Property colore As Guid
    Public Property famiglia As Guid
    Public Property stagione As Guid

    Public Property genere As Guid

    Public Property coppa As Guid

    Public Property pzPerConfezione As Decimal ' .ini quantita per confezioni Articolo padre


    Public Property articoloSingolo As Guid

    Public Property riordinoMinimo As Decimal
    Public Property composizione As String

    Public Property unitaDiMisura As Guid

    'v 1.5
    Public Property qtaRelativa As Decimal

    'v 1.6
    Public Property noleggiabile As Boolean

    Public Property chiediSN As Boolean '.021

    Public Property listinoNoleggio As Decimal
    Public Property listinoNoleggioIvato As Decimal


    Public Property tImg As Byte() ' thumb
    Public Property imgFileName As String

    ''' <summary>
    ''' The short JSON keys CL, CH, CP and CD match the articolo field names the constructor copies
    ''' from.
    ''' </summary>
    <JsonProperty("CL")>
    Public Property CartonLength As Nullable(Of Decimal)
    <JsonProperty("CH")>
    Public Property CartonHeight As Nullable(Of Decimal)
    <JsonProperty("CP")>
    Public Property CartonPieces As Nullable(Of Decimal)
    <JsonProperty("CD")>
    Public Property CartonDepth As Nullable(Of Decimal)
    Public Property nColli As Nullable(Of Integer)

    ''' <summary>
    ''' Width is serialized as P and filled from articolo.P. These four dimensions are strings,
    ''' unlike the Decimal carton sizes.
    ''' </summary>
    <JsonProperty("L")>
    Public Property Length As String
    <JsonProperty("H")>
    Public Property Height As String
    <JsonProperty("P")>
    Public Property Width As String
    <JsonProperty("D")>
    Public Property Depth As String

    Public Property PesoLordo As Nullable(Of Decimal)
    Public Property PesoNetto As Nullable(Of Decimal)


    Public Property desEstesa As String

    Public Property stampaBuonoRitiro As Boolean

    'aggiunti 201903
    <JsonProperty("idWC")>
    Public Property WooCommerceId As Integer
    <JsonProperty("idPS")>
    Public Property PrestaShopId As Integer

#End Region
    ''' <summary>
    ''' Not a public property, so it is left out of the JSON. It only picks the endpoint path. The
    ''' default -1, and also 0, keep the generic path.
    ''' </summary>
    Private _idF As Integer = -1
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Copies scalars straight across. For each reference, If(IsNothing(x), Nothing, x.gid) gives
    ''' Guid.Empty when the reference is missing, so a null reference never throws.
    ''' </summary>
    Public Sub New(ByRef w As articolo, ByVal idFamiglia As Integer)
        _idF = idFamiglia
        Me.dataCreazione = w.dataCreazione
        Me.dataUltimaModifica = w.dataUltimaModifica
        Me.gid = w.gid
        Me.descrizione = w.descrizione
        Me.idArticolo = w.idArticolo
        Me.descrizioneCassa = w.descrizioneCassa

        Me.idProduttore = If(IsNothing(w.idProduttore), Nothing, w.idProduttore.gid)

        Me.idCodiceIVA = If(IsNothing(w.idCodiceIVA), Nothing, w.idCodiceIVA.gid)

        Me.idDipartimento = If(IsNothing(w.idDipartimento), Nothing, w.idDipartimento.gid)

        Me.idMerceologica = If(IsNothing(w.idMerceologica), Nothing, w.idMerceologica.gid)

        'su xpo 
        If w.categorieWeb.Count > 0 Then
            ' Each entry is the gid of the linked categoriaWeb, reached through the link object's
            ' categoriaWeb property.
            Me.categorieWeb = New List(Of Guid)
            For Each c In w.categorieWeb
                Me.categorieWeb.Add(c.categoriaWeb.gid)

            Next
        End If


        Me.listinoVendita = w.listinoVendita
        Me.listinoVenditaIvato = w.listinoVenditaIvato

        Me.prezzoAcquisto = w.prezzoAcquisto
        Me.prezzoAcquistoIvato = w.prezzoAcquistoIvato
        Me.prezzoAcquistoMedio = w.prezzoAcquistoMedio
        Me.prezzoAcquistoMedioIvato = w.prezzoAcquistoMedioIvato


        Me.carico = w.carico
        Me.scarico = w.scarico
        Me.giacenza = w.giacenza
        Me.scortaMinima = w.scortaMinima
        Me.ordinato = w.ordinato
        Me.impegnato = w.impegnato

        Me.codiceFornitore = w.codiceFornitore
        Me.fornitore = If(IsNothing(w.fornitore), Nothing, w.fornitore.gid)

        Me.movimentaMagazzino = w.movimentaMagazzino

        Me.applicaSconto = w.applicaSconto
        Me.sconto = w.sconto
        Me.confezione = w.confezione
        Me.prezzoScontato = w.prezzoScontato 'COM NET: attenzione... prezzo scontato è senza IVA (ipotesi)
        Me.taglia = If(IsNothing(w.taglia), Nothing, w.taglia.gid)

        Me.prezzoScontatoIvato = w.prezzoScontatoIvato

        Me.fuoriAssortimento = w.fuoriAssortimento

        Me.ivaSuListino = w.ivaSuListino

        Me.scade = w.scade


        ' When tgSistema is set but its rid is Guid.Empty, a message box is shown and the gid is
        ' not copied. So this constructor can open UI and must run on a thread that allows that.
        If Not IsNothing(w.tgSistema) Then
            If w.tgSistema.rid = Guid.Empty Then
                [DevExpress].XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358706807))
            Else
                Me.tgSistema = w.tgSistema.gid
            End If

        End If

        Me.colore = If(IsNothing(w.colore), Nothing, w.colore.gid)

        Me.famiglia = If(IsNothing(w.famiglia), Nothing, w.famiglia.gid)

        Me.stagione = If(IsNothing(w.stagione), Nothing, w.stagione.gid)

        Me.genere = If(IsNothing(w.genere), Nothing, w.genere.gid)

        Me.coppa = If(IsNothing(w.coppa), Nothing, w.coppa.gid)

        Me.pzPerConfezione = w.pzPerConfezione

        Me.articoloSingolo = If(IsNothing(w.articoloSingolo), Nothing, w.articoloSingolo.gid)

        Me.riordinoMinimo = w.riordinoMinimo
        Me.composizione = w.composizione

        Me.unitaDiMisura = If(IsNothing(w.unitaDiMisura), Nothing, w.unitaDiMisura.gid)

        Me.qtaRelativa = w.qtaRelativa

        Me.noleggiabile = w.noleggiabile
        Me.chiediSN = w.chiediSN

        Me.listinoNoleggio = w.listinoNoleggio
        Me.listinoNoleggioIvato = w.listinoNoleggioIvato


        Me.imgFileName = w.imgFileName
        ' tImg is the stored thumbnail. The full image in immagine comes from the file below, not
        ' from the database.
        Me.tImg = DateFormatter.ImageToBytes(w.tImg)

        ' 2019
        If Not String.IsNullOrWhiteSpace(w.imgFileName) Then
            ' The default location for the image file is the app folder combined with imgFileName.
            Dim dr = System.IO.Path.Combine(ImageHelper.GetAppFolder(), w.imgFileName)

            Dim vpc As Boolean = False
            ' The data folder path is tried only when LoadBool returns True. It replaces the app
            ' folder path only if the file really exists there. vpc is not read afterwards.
            If ValueStore.LoadBool(ResourceStringResolver.GetString(358706603), vpc) Then
                Dim dl As String = System.IO.Path.Combine(ImageHelper.GetDataFolder(), w.imgFileName)
                If IO.File.Exists(dl) Then
                    dr = dl
                End If
            End If

            ' If neither file exists, immagine stays Nothing with no error. The Using block
            ' releases the Bitmap's file lock after the conversion.
            If IO.File.Exists(dr) Then
                Using bmp As New Bitmap(dr)
                    Me.immagine = DateFormatter.ImageToBytes(bmp)
                End Using
            End If

        End If

        If w.immagini.Count > 0 Then
            ' Each entry is the gid of the image object linked through the immagini collection.
            Me.immaginiAggiuntive = New List(Of Guid)
            For Each im In w.immagini
                Me.immaginiAggiuntive.Add(im.immagine.gid)
            Next
        End If

        Me.CartonLength = w.CL
        Me.CartonHeight = w.CH
        Me.CartonPieces = w.CP
        Me.CartonDepth = w.CD
        Me.nColli = w.nColli
        Me.Length = w.L
        Me.Height = w.H
        Me.Width = w.P
        Me.Depth = w.D
        Me.PesoLordo = w.PesoLordo
        Me.PesoNetto = w.PesoNetto

        Me.desEstesa = w.desEstesa
        Me.stampaBuonoRitiro = w.stampaBuonoRitiro

        Me.desWebBreve = w.desWebBreve

        Me.WooCommerceId = w.idWC
        Me.PrestaShopId = w.idPS

        Me.listinoWeb = w.listinoWeb
        Me.listinoWebIvato = w.listinoWebIvato

        Me.featured = w.featured


        If Not String.IsNullOrWhiteSpace(w.attributiNonVariabili) Then

            Try

                ' attributiNonVariabili is stored on the articolo as a JSON string. It is parsed
                ' here into a list so it is sent as structured JSON.
                Me.attributiNonVariabili = JsonConvert.DeserializeObject(Of List(Of clsWebAttributiNonVariabili))(w.attributiNonVariabili)

            Catch ex As Exception

                ' A parse failure is reported but not rethrown. The property stays Nothing and
                ' construction goes on.
                Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358706585), ex, ResourceStringResolver.GetString(358706642))
                reporter.SendReport()
            End Try


        End If

    End Sub
    ''' <summary>
    ''' Serialized as tipo. The constructor never sets it, so it is 0 unless the caller assigns it
    ''' before sendToServer.
    ''' </summary>
    <JsonProperty("tipo")>
    Public Property ArticleType As Int16

    Friend Function sendToServer() As String
        ServerAddress = ResourceStringResolver.GetString(358706632)
        ' A positive family id switches to a second path with the id appended as text. For
        ' example, _idF = 12 gives that resource string followed by "12".
        If _idF > 0 Then
            ServerAddress = ResourceStringResolver.GetString(358706479) & _idF
        End If
        HttpMethod = ResourceStringResolver.GetString(358703607)
        BaseUrl = EndpointProvider.GetHost() & ServerAddress

        Dim ret = BuildSignedQuery(BaseUrl, HttpMethod)
        Dim json = JsonConvert.SerializeObject(Me, CreateJsonSettings())
        Dim rs = SendRequestWithBody(ret, json)

        Return rs
    End Function

End Class
''' <summary>
''' Bank record. The constructor copies from banca, getXpoObject writes back into a session, and
''' sendToServer posts it.
''' </summary>
Public Class clsS_Banca
    Inherits ServiceClientBase
#Region "Properties"
    ''' <summary>
    ''' viene xpo.BaseObject.gid
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property dataCreazione As Date
    Public Property dataUltimaModifica As Date
    Public Property gid As Guid
    Public Property rid As Guid
    Public Property descrizione As String
    ''' <summary>
    ''' BankCode is serialized under the key ABI, the same name as the banca field it comes from.
    ''' </summary>
    <JsonProperty("ABI")>
    Public Property BankCode As String
#End Region
    Public Sub New()

    End Sub
    Public Sub New(ByRef w As banca)
        Me.dataCreazione = w.dataCreazione
        Me.dataUltimaModifica = w.dataUltimaModifica
        Me.gid = w.gid
        Me.rid = w.rid
        Me.descrizione = w.descrizione
        Me.BankCode = w.ABI
    End Sub

    ''' <summary>
    ''' Unlike categoriaWeb's deserialize, this reuses an existing banca with the same gid if the
    ''' session has one, and only creates a new one otherwise. Every field is then overwritten, so
    ''' calling it twice with the same data updates the same object.
    ''' </summary>
    Public Function getXpoObject(ByVal s As Session) As banca
        Dim ret = s.GetObjectByKey(Of banca)(Me.gid)
        If IsNothing(ret) Then
            ret = New banca(s)
        End If
        ret.dataCreazione = Me.dataCreazione
        ret.dataUltimaModifica = Me.dataUltimaModifica
        ret.gid = Me.gid
        ret.rid = Me.rid
        ret.descrizione = Me.descrizione
        ret.ABI = Me.BankCode
        Return ret
    End Function

    ''' <summary>
    ''' Same sequence as the other send methods, but with its own endpoint string.
    ''' </summary>
    Friend Function sendToServer() As String
        ServerAddress = ResourceStringResolver.GetString(358706536)
        HttpMethod = ResourceStringResolver.GetString(358703607)
        BaseUrl = EndpointProvider.GetHost() & ServerAddress
        Dim ret = BuildSignedQuery(BaseUrl, HttpMethod)
        Dim post As String = JsonConvert.SerializeObject(Me, CreateJsonSettings())

        Return SendRequestWithBody(ret, post)
    End Function
End Class


''' <summary>
''' Reduced article record that carries only stock movements and the four prices, sent by aggiorna
''' to a path keyed by the article's gid.
''' </summary>
Public Class clsS_Articolo_MiniUpdate
    Inherits ServiceClientBase
    Public Property gid As Guid
    Public Property carico As Decimal
    Public Property scarico As Decimal
    Public Property giacenza As Decimal
    Public Property listinoWeb As Decimal
    Public Property listinoWebIvato As Decimal
    Public Property listino As Decimal
    Public Property listinoIvato As Decimal
    Private _idF As Integer = -1
    ''' <summary>
    ''' Unlike _idF in clsS_Articolo, this is a public property, so the family id is sent in the
    ''' JSON body. It is -1 when the parameterless constructor is used.
    ''' </summary>
    Public Property idFamiglia As Integer
        Get
            Return _idF
        End Get
        Set(value As Integer)
            _idF = value
        End Set
    End Property
    Public Sub New()
    End Sub
    ''' <summary>
    ''' idFamiglia is copied here, so the serialized idFamiglia carries the value passed in unless
    ''' the property is set afterwards.
    ''' </summary>
    Public Sub New(ByVal a As articolo, ByVal idFamiglia As Integer)
        _idF = idFamiglia
        Me.gid = a.gid
        Me.carico = a.carico
        Me.giacenza = a.giacenza
        Me.scarico = a.scarico
        Me.listinoWeb = a.listinoWeb
        Me.listinoWebIvato = a.listinoWebIvato
        ' listino and listinoIvato are filled from listinoVendita and listinoVenditaIvato, not
        ' from the web prices.
        Me.listino = a.listinoVendita
        Me.listinoIvato = a.listinoVenditaIvato

    End Sub
    Friend Function aggiorna() As String
        ' The gid becomes part of the URL, so the target record is chosen by the path and not only
        ' by the body.
        ServerAddress = ResourceStringResolver.GetString(358706433) & Me.gid.ToString
        ' Uses a different method resource from the sendToServer methods, which all share
        ' 358703607.
        HttpMethod = ResourceStringResolver.GetString(358706530)
        BaseUrl = EndpointProvider.GetHost() & ServerAddress

        Dim ret = BuildSignedQuery(BaseUrl, HttpMethod)
        Dim json = JsonConvert.SerializeObject(Me, CreateJsonSettings())
        Dim rs = SendRequestWithBody(ret, json)

        Return rs
    End Function
End Class
