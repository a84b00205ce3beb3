' Carries a product-family record between the local XPO database and the remote service as a flat
' object that can be serialized to JSON. The constructor copies an XPO famiglia into the
' auto-property backing fields. Along the way it turns each related object into its gid, loads the
' main image from disk, and flattens the category and image links into Guid lists. getXpoObject
' goes the other way inside a caller's Session, resolving those Guids back into objects.
' sendToServer posts the current values as JSON.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports Newtonsoft.Json

''' <summary>
''' Inherits the request members that sendToServer relies on: ServerAddress, HttpMethod, BaseUrl,
''' BuildSignedQuery and SendRequestWithBody.
''' </summary>
Public Class clsS_Famiglia
    Inherits ServiceClientBase

    ''' <summary>
    ''' Leaves every property at its default, so categorieWeb, attributiNonVariabili and
    ''' immaginiAggiuntive stay Nothing.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Writes straight to the compiler-generated backing fields (_Name for each auto-property)
    ''' rather than through the properties. w is only read and never reassigned, so ByRef has no
    ''' effect on the caller's variable.
    ''' </summary>
    Public Sub New(ByRef w As CALTEVEX.COM.dati.famiglia)
        _dataCreazione = w.dataCreazione
        _dataUltimaModifica = w.dataUltimaModifica
        _GlobalId = w.gid
        _RecordId = w.rid
        _descrizione = w.descrizione
        ' Nothing assigned to a Guid is Guid.Empty, so a missing producer becomes Guid.Empty.
        ' getXpoObject treats Guid.Empty as "leave this reference alone", and every reference
        ' below follows the same pattern.
        _idProduttore = If(IsNothing(w.idProduttore), Nothing, w.idProduttore.gid)
        _idCodiceIVA = If(IsNothing(w.idCodiceIVA), Nothing, w.idCodiceIVA.gid)
        _idDipartimento = If(IsNothing(w.idDipartimento), Nothing, w.idDipartimento.gid)
        _idMerceologica = If(IsNothing(w.idMerceologica), Nothing, w.idMerceologica.gid)
        _listinoVendita = w.listinoVendita
        _listinoVenditaIvato = w.listinoVenditaIvato
        _prezzoAcquisto = w.prezzoAcquisto
        _prezzoAcquistoIvato = w.prezzoAcquistoIvato
        _fornitore = If(IsNothing(w.fornitore), Nothing, w.fornitore.gid)
        _ivaSuListino = w.ivaSuListino
        _scade = w.scade
        _tgSistema = If(IsNothing(w.tgSistema), Nothing, w.tgSistema.gid)
        _stagione = If(IsNothing(w.stagione), Nothing, w.stagione.gid)
        _sincronizzaArticoli = w.sincronizzaArticoli
        _unitaDiMisura = If(IsNothing(w.unitaDiMisura), Nothing, w.unitaDiMisura.gid)
        _qtaRelativa = w.qtaRelativa
        _genere = If(IsNothing(w.genere), Nothing, w.genere.gid)
        _webArticoliSingoli = w.webArticoliSingoli
        ' The full image is read from disk rather than from w. The file name is combined with the
        ' application subfolder. When the ValueStore boolean setting (default False) is on, a file
        ' with the same name in the backup folder takes precedence if it exists.
        If Not String.IsNullOrWhiteSpace(w.imgFileName) Then
            Dim cImg As String = System.IO.Path.Combine(ImageHelper.GetAppSubfolder(), w.imgFileName)
            If ValueStore.LoadBool(ResourceStringResolver.GetString(358706603), False) Then
                Dim cNewImg As String = System.IO.Path.Combine(ImageHelper.GetBackupFolder(), w.imgFileName)
                If System.IO.File.Exists(cNewImg) Then cImg = cNewImg
            End If
            ' If neither candidate file exists, _image stays Nothing and no error is raised.
            If System.IO.File.Exists(cImg) Then
                ' Disposing the Bitmap right after conversion releases the lock GDI+ holds on the
                ' source file.
                Using bmp As New Bitmap(cImg)
                    _image = DateFormatter.ImageToBytes(bmp)
                End Using
            End If
        End If

        ' Unlike the main image, the thumbnail comes from the in-memory value on w.
        _imgThumb = DateFormatter.ImageToBytes(w.imgThumb)
        _imgFileName = w.imgFileName
        ' The JsonProperty names keep the XPO letter codes. Note that CP maps to CartonWidth and P
        ' maps to Width.
        _CartonLength = w.CL
        _CartonHeight = w.CH
        _CartonWidth = w.CP
        _CartonDepth = w.CD
        _nColli = w.nColli
        ' Null text dimensions become empty strings, so the JSON carries "" rather than null for
        ' L, H, P and D.
        _Length = If(w.L Is Nothing, String.Empty, w.L)
        _Height = If(w.H Is Nothing, String.Empty, w.H)
        _Width = If(w.P Is Nothing, String.Empty, w.P)
        _Depth = If(w.D Is Nothing, String.Empty, w.D)
        _PesoLordo = w.PesoLordo
        _PesoNetto = w.PesoNetto
        _desEstesa = w.desEstesa
        _desWebBreve = w.desWebBreve
        _WooCommerceId = w.idWC
        _PrestaShopId = w.idPS
        ' With no linked categories the list stays Nothing and is serialized as null, not as an
        ' empty array. Each link row adds its categoriaWeb gid, duplicates included.
        If w.categorieWeb.Count > 0 Then
            _categorieWeb = New List(Of Guid)
            For Each cc As CALTEVEX.COM.dati.famigliaCategorieWeb In w.categorieWeb
                _categorieWeb.Add(cc.categoriaWeb.gid)
            Next
        End If
        _listinoWeb = w.listinoWeb
        _listinoWebIvato = w.listinoWebIvato
        _featured = w.featured
        _nomeVarianteColore = w.nomeVarianteColore
        _nomeVarianteCoppa = w.nomeVarianteCoppa
        If Not String.IsNullOrWhiteSpace(w.attributiNonVariabili) Then
            Try
                ' On malformed JSON the error is reported and _attributiNonVariabili stays
                ' Nothing; construction still completes.
                _attributiNonVariabili = JsonConvert.DeserializeObject(Of List(Of clsWebAttributiNonVariabili))(w.attributiNonVariabili)
            Catch ex As Exception
                Dim er As New ErrorReporter("JsonConvert.DeserializeObject error: ", (ex), ResourceStringResolver.GetString(358706223))
                er.SendReport()
            End Try

        End If

        ' Same rule as categorieWeb: the list exists only when w has at least one image link.
        If w.immagini.Count > 0 Then
            _immaginiAggiuntive = New List(Of Guid)
            For Each ii As CALTEVEX.COM.dati.famigliaImmagine In w.immagini
                _immaginiAggiuntive.Add(ii.immagine.gid)
            Next
        End If
    End Sub

    Public Property dataCreazione As Date
    Public Property dataUltimaModifica As Date
    ''' <summary>
    ''' JsonProperty renames the property in the payload to the short name the XPO object itself
    ''' uses.
    ''' </summary>
    <JsonProperty("gid")>
    Public Property GlobalId As Guid
    <JsonProperty("rid")>
    Public Property RecordId As Guid
    Public Property descrizione As String
    Public Property idProduttore As Guid
    Public Property idCodiceIVA As Guid
    Public Property idDipartimento As Guid
    Public Property idMerceologica As Guid
    Public Property listinoVendita As Decimal
    Public Property listinoVenditaIvato As Decimal
    Public Property prezzoAcquisto As Decimal
    Public Property prezzoAcquistoIvato As Decimal
    Public Property fornitore As Guid
    Public Property ivaSuListino As Boolean
    Public Property scade As Boolean
    Public Property tgSistema As Guid
    Public Property stagione As Guid
    Public Property sincronizzaArticoli As Boolean
    Public Property unitaDiMisura As Guid
    Public Property qtaRelativa As Decimal
    Public Property genere As Guid
    Public Property webArticoliSingoli As Boolean
    Public Property image As Byte()
    Public Property imgThumb As Byte()
    Public Property imgFileName As String
    <JsonProperty("CL")>
    Public Property CartonLength As Decimal?
    <JsonProperty("CH")>
    Public Property CartonHeight As Decimal?
    <JsonProperty("CP")>
    Public Property CartonWidth As Decimal?
    <JsonProperty("CD")>
    Public Property CartonDepth As Decimal?
    Public Property nColli As Integer?
    <JsonProperty("L")>
    Public Property Length As String
    <JsonProperty("H")>
    Public Property Height As String
    <JsonProperty("P")>
    Public Property Width As String
    <JsonProperty("D")>
    Public Property Depth As String
    Public Property PesoLordo As Decimal?
    Public Property PesoNetto As Decimal?
    Public Property desEstesa As String
    Public Property desWebBreve As String
    <JsonProperty("idWC")>
    Public Property WooCommerceId As Integer
    <JsonProperty("idPS")>
    Public Property PrestaShopId As Integer
    Public Property categorieWeb As List(Of Guid) = Nothing
    Public Property listinoWeb As Decimal
    Public Property listinoWebIvato As Decimal
    Public Property featured As Boolean
    Public Property nomeVarianteColore As String
    Public Property nomeVarianteCoppa As String
    Public Property attributiNonVariabili As List(Of clsWebAttributiNonVariabili)
    Public Property immaginiAggiuntive As List(Of Guid)

    ''' <summary>
    ''' Reuses the object in s whose key equals GlobalId, or creates a new one in s. The object is
    ''' returned without being saved, so committing is up to the caller's session. Only newly
    ''' created category links are saved here.
    ''' </summary>
    Public Function getXpoObject(s As Session) As CALTEVEX.COM.dati.famiglia
        Dim _fam As CALTEVEX.COM.dati.famiglia = s.GetObjectByKey(Of CALTEVEX.COM.dati.famiglia)(_GlobalId)
        If IsNothing(_fam) Then _fam = New CALTEVEX.COM.dati.famiglia(s)
        _fam.dataCreazione = _dataCreazione
        _fam.dataUltimaModifica = _dataUltimaModifica
        _fam.gid = _GlobalId
        _fam.rid = _RecordId
        _fam.descrizione = _descrizione
        ' References are resolved only for non-empty Guids. Guid.Empty leaves a reused object's
        ' current reference untouched, and a new object's reference stays Nothing. A non-empty
        ' Guid that the session cannot find assigns the Nothing returned by GetObjectByKey.
        If _idProduttore <> Guid.Empty Then
            Dim p As CALTEVEX.COM.dati.produttori = s.GetObjectByKey(Of CALTEVEX.COM.dati.produttori)(_idProduttore)
            _fam.idProduttore = p
        End If
        If _idCodiceIVA <> Guid.Empty Then
            Dim cIVA As CALTEVEX.COM.dati.codiciIVA = s.GetObjectByKey(Of CALTEVEX.COM.dati.codiciIVA)(_idCodiceIVA)
            _fam.idCodiceIVA = cIVA
        End If
        If _idDipartimento <> Guid.Empty Then
            Dim d As CALTEVEX.COM.dati.Dipartimenti = s.GetObjectByKey(Of CALTEVEX.COM.dati.Dipartimenti)(_idDipartimento)
            _fam.idDipartimento = d
        End If
        If _idMerceologica <> Guid.Empty Then
            Dim m As CALTEVEX.COM.dati.Merceologiche = s.GetObjectByKey(Of CALTEVEX.COM.dati.Merceologiche)(_idMerceologica)
            _fam.idMerceologica = m
        End If
        _fam.listinoVendita = _listinoVendita
        _fam.listinoVenditaIvato = _listinoVenditaIvato
        _fam.prezzoAcquisto = _prezzoAcquisto
        _fam.prezzoAcquistoIvato = _prezzoAcquistoIvato
        If _fornitore <> Guid.Empty Then
            Dim f As CALTEVEX.COM.dati.fornitore = s.GetObjectByKey(Of CALTEVEX.COM.dati.fornitore)(_fornitore)
            _fam.fornitore = f
        End If
        _fam.ivaSuListino = _ivaSuListino
        _fam.scade = _scade
        If _tgSistema <> Guid.Empty Then
            Dim t As CALTEVEX.COM.dati.tgSistema = s.GetObjectByKey(Of CALTEVEX.COM.dati.tgSistema)(_tgSistema)
            _fam.tgSistema = t
        End If
        If _stagione <> Guid.Empty Then
            Dim st As CALTEVEX.COM.dati.stagione = s.GetObjectByKey(Of CALTEVEX.COM.dati.stagione)(_stagione)
            _fam.stagione = st
        End If
        _fam.sincronizzaArticoli = _sincronizzaArticoli
        If _unitaDiMisura <> Guid.Empty Then
            Dim um As CALTEVEX.COM.dati.unitaDiMisura = s.GetObjectByKey(Of CALTEVEX.COM.dati.unitaDiMisura)(_unitaDiMisura)
            _fam.unitaDiMisura = um
        End If
        _fam.qtaRelativa = _qtaRelativa
        If _genere <> Guid.Empty Then
            Dim g As CALTEVEX.COM.dati.genere = s.GetObjectByKey(Of CALTEVEX.COM.dati.genere)(_genere)
            _fam.genere = g
        End If
        _fam.webArticoliSingoli = _webArticoliSingoli
        ' BytesToImage reverses the ImageToBytes conversion done in the constructor, so the image
        ' round-trips as bytes in JSON.
        _fam.image = DateFormatter.BytesToImage(_image)
        _fam.imgThumb = DateFormatter.BytesToImage(_imgThumb)
        _fam.imgFileName = _imgFileName
        _fam.CL = _CartonLength
        _fam.CH = _CartonHeight
        _fam.CP = _CartonWidth
        _fam.CD = _CartonDepth
        _fam.nColli = _nColli
        _fam.L = _Length
        _fam.H = _Height
        _fam.P = _Width
        _fam.D = _Depth
        _fam.PesoLordo = _PesoLordo
        _fam.PesoNetto = _PesoNetto
        _fam.desEstesa = _desEstesa
        _fam.desWebBreve = _desWebBreve
        _fam.idWC = _WooCommerceId
        _fam.idPS = _PrestaShopId
        ' Category links are only added, never removed. For each Guid that resolves to a
        ' categoriaWeb, a famigliaCategorieWeb row is created and saved unless one already pairs
        ' this family with that category. Example: existing links {A} with list {A, B} gives {A,
        ' B}, and list {B} also gives {A, B}.
        If _categorieWeb IsNot Nothing AndAlso _categorieWeb.Count > 0 Then
            For Each cId As Guid In _categorieWeb
                Dim cw As CALTEVEX.COM.dati.categoriaWeb = s.GetObjectByKey(Of CALTEVEX.COM.dati.categoriaWeb)(cId)
                If Not IsNothing(cw) Then
                    ' Looking up the pair first keeps repeated calls from creating duplicate link
                    ' rows.
                    Dim fmCat As CALTEVEX.COM.dati.famigliaCategorieWeb = s.FindObject(Of CALTEVEX.COM.dati.famigliaCategorieWeb)(CriteriaOperator.Parse("[famiglia] = ? and [categoriaWeb] = ?", _fam, cw))

                    If IsNothing(fmCat) Then
                        fmCat = New CALTEVEX.COM.dati.famigliaCategorieWeb(s)
                        fmCat.famiglia = _fam
                        fmCat.categoriaWeb = cw
                        fmCat.Save()
                    End If
                End If
            Next
        End If
        _fam.listinoWeb = _listinoWeb
        _fam.listinoWebIvato = _listinoWebIvato
        _fam.featured = _featured
        _fam.nomeVarianteColore = _nomeVarianteColore
        _fam.nomeVarianteCoppa = _nomeVarianteCoppa
        ' A non-empty attribute list is stored as a JSON string, while a null or empty list clears
        ' the column to String.Empty. If serialization throws, the failure is reported and the
        ' column keeps its previous value.
        If _attributiNonVariabili IsNot Nothing AndAlso _attributiNonVariabili.Count > 0 Then
            Try
                _fam.attributiNonVariabili = JsonConvert.SerializeObject(_attributiNonVariabili)
            Catch ex As Exception
                Dim er As New ErrorReporter("JsonConvert.SerializeObject error.", (ex), ResourceStringResolver.GetString(358634157))
                er.SendReport()
            End Try

        Else
            _fam.attributiNonVariabili = String.Empty
        End If

        Return _fam
    End Function

    ''' <summary>
    ''' Posts this object as JSON to the family endpoint and returns the response text from
    ''' SendRequestWithBody. ServerAddress, HttpMethod and BaseUrl are set first because the signed
    ''' query is computed from that URL and method.
    ''' </summary>
    Friend Function sendToServer() As String
        ' The relative path is appended to the host as is, so the host must already end with a
        ' slash.
        ServerAddress = "q/fam/"
        HttpMethod = ResourceStringResolver.GetString(358703607)
        BaseUrl = EndpointProvider.GetHost() & ServerAddress
        Dim aut As String = BuildSignedQuery(BaseUrl, HttpMethod)
        ' Properties go out under their JsonProperty names (gid, rid, CL, idWC and so on), using
        ' the settings from CreateJsonSettings.
        Dim postData As String = JsonConvert.SerializeObject(Me, CreateJsonSettings())
        Return SendRequestWithBody(aut, postData)
    End Function

    Public Property colori As List(Of String)
    Public Property taglie As List(Of String)
    Public Property coppe As List(Of String)

End Class
