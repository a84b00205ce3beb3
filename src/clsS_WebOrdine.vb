' Converts web orders, their lines and web customers between DevExpress XPO persistent objects in
' the dati namespace and plain property classes that Newtonsoft.Json can serialise, and fetches
' order data from a remote service. Each constructor that takes a dati object copies its fields
' and reduces references to other persistent objects to their gid, with Guid.Empty standing for
' Nothing. Each getXpoObject method goes the other way: it looks up the object with the same gid
' in the given Session or creates one, copies the fields back and turns each non-empty Guid back
' into a persistent object. clsS_WebOrdine.getXpoObject drives the whole graph, also creating the
' web customer and any order lines not yet present.
Imports Newtonsoft.Json
Imports CALTEVEX.COM

''' <summary>
''' Order snapshot that also calls the remote service, setting the request members ServerAddress,
''' HttpMethod and BaseUrl on each call before sending.
''' </summary>
Public Class clsS_WebOrdine
    Inherits ServiceClientBase
    Public Property dataCreazione As Date
    Public Property dataUltimaModifica As Date
    Public Property gid As Guid
    Public Property rid As Guid
    Public Property origine As String
    Public Property id As Integer
    Public Property stato As Int16
    Public Property riferimento As String
    Public Property speseTrasporto As Decimal
    Public Property totale As Decimal
    Public Property totaleIvato As Decimal
    Public Property clienteWeb As Guid
    Public Property cliente As Guid
    Public Property note As String
    Public Property nome As String
    Public Property cognome As String
    Public Property azienda As String
    Public Property indirizzo_1 As String
    Public Property indirizzo_2 As String
    Public Property city As String
    Public Property cap As String
    Public Property provincia As String
    Public Property nazione As String
    Public Property idPagamento As String
    Public Property pagamento As String
    Public Property statoPagamento As String
    Public Property idTransazione As String
    Public Property dataPagamento As Date
    Public Property dataInvio As Date
    Public Property rawData As String
    Public Property ipAdd As String

    ''' <summary>
    ''' Stays Nothing, not an empty list, when the source order has no lines or the parameterless
    ''' constructor was used; getXpoObject checks for Nothing before looping.
    ''' </summary>
    Public Property righe As List(Of clsS_WebOrdineRig)
    ''' <summary>
    ''' Full copy of the web customer, carried alongside the clienteWeb gid so getXpoObject can
    ''' create the customer in a Session where that gid does not exist yet.
    ''' </summary>
    Public Property jWebCliente As clsS_webCliente
    Public Sub New()

    End Sub
    ''' <summary>
    ''' Builds a serialisable snapshot of w, turning references into Guids so they can be resolved
    ''' again later in another Session.
    ''' </summary>
    Public Sub New(ByRef w As dati.webOrdine)
        With w
            dataCreazione = .dataCreazione
            dataUltimaModifica = .dataUltimaModifica
            gid = .gid
            rid = .rid
            origine = .origine
            id = .id
            stato = .stato
            riferimento = .riferimento
            speseTrasporto = .speseTrasporto
            totale = .totale
            totaleIvato = .totaleIvato
            clienteWeb = If(IsNothing(.clienteWeb), Guid.Empty, .clienteWeb.gid)
            cliente = If(IsNothing(.cliente), Guid.Empty, .cliente.gid)
            note = .note
            nome = .nome
            cognome = .cognome
            azienda = .azienda
            indirizzo_1 = .indirizzo_1
            indirizzo_2 = .indirizzo_2
            city = .city
            cap = .cap
            provincia = .provincia
            nazione = .nazione
            idPagamento = .idPagamento
            pagamento = .pagamento
            statoPagamento = .statoPagamento
            idTransazione = .idTransazione
            dataPagamento = .dataPagamento
            dataInvio = .dataInvio
            rawData = .rawData
            ipAdd = .ipAdd

            If .righe.Count > 0 Then
                righe = New List(Of clsS_WebOrdineRig)
                For Each r In .righe
                    Me.righe.Add(New clsS_WebOrdineRig(r))
                Next
            End If

            ' The customer is embedded in full here as well as referenced by gid in clienteWeb.
            If Not .clienteWeb Is Nothing Then
                Me.jWebCliente = New clsS_webCliente(.clienteWeb)
            End If

        End With

    End Sub

    ''' <summary>
    ''' Upserts this order into Session s: it reuses the object with the same gid or creates one,
    ''' overwrites the scalar fields, links the customers, saves, then adds any missing lines.
    ''' Returns the order object.
    ''' </summary>
    Public Function getXpoObject(s As DevExpress.Xpo.Session) As dati.webOrdine

        ' GetObjectByKey gives Nothing when no object has this gid, which selects the create path.
        Dim oW As dati.webOrdine = s.GetObjectByKey(Of dati.webOrdine)(gid)
        If oW Is Nothing Then
            oW = New dati.webOrdine(s)
        End If

        With oW
            .dataCreazione = dataCreazione
            .dataUltimaModifica = dataUltimaModifica
            ' Assigning gid gives a newly created object the same key as the snapshot, so a later
            ' call finds it by key.
            .gid = Me.gid
            .rid = Me.rid
            .origine = Me.origine
            .id = Me.id
            .stato = Me.stato
            .riferimento = Me.riferimento
            .speseTrasporto = Me.speseTrasporto
            .totale = Me.totale
            .totaleIvato = Me.totaleIvato

            ' With Guid.Empty the existing clienteWeb link is left unchanged rather than cleared.
            If clienteWeb <> Guid.Empty Then
                Dim oWeb As dati.webCliente = s.GetObjectByKey(Of dati.webCliente)(clienteWeb)
                ' The embedded customer is used only when the gid is unknown in s; an existing
                ' customer is not updated from jWebCliente. If the gid is unknown and jWebCliente
                ' is Nothing, clienteWeb is set to Nothing.
                If oWeb Is Nothing AndAlso Not jWebCliente Is Nothing Then
                    oWeb = jWebCliente.getXpoObject(s)
                    ' The new customer is saved before the order's own Save.
                    oWeb.Save()
                End If
                .clienteWeb = oWeb
            End If

            If cliente <> Guid.Empty Then
                ' No fallback here: a cliente gid not found in s sets the order's cliente to
                ' Nothing.
                Dim oClienteS As dati.cliente = s.GetObjectByKey(Of dati.cliente)(cliente)
                .cliente = oClienteS
            End If

            .note = Me.note
            .nome = Me.nome
            .cognome = Me.cognome
            .azienda = Me.azienda
            .indirizzo_1 = Me.indirizzo_1
            .indirizzo_2 = Me.indirizzo_2
            .city = Me.city
            .cap = Me.cap
            .provincia = Me.provincia
            .nazione = Me.nazione
            .idPagamento = Me.idPagamento
            .pagamento = Me.pagamento
            .statoPagamento = Me.statoPagamento
            .idTransazione = Me.idTransazione
            .dataPagamento = Me.dataPagamento
            .dataInvio = Me.dataInvio
            .rawData = Me.rawData
            .ipAdd = Me.ipAdd

            ' The order is saved before its lines are processed, so each new line can point at it
            ' through ordineWeb.
            .Save()

            Dim oRg As dati.webOrdineRig
            ' Only lines whose gid is absent from s are created; lines already stored are not
            ' rewritten from righe.
            If Not righe Is Nothing AndAlso righe.Count > 0 Then
                For Each rig In righe
                    oRg = s.GetObjectByKey(Of dati.webOrdineRig)(rig.gid)
                    If oRg Is Nothing Then
                        oRg = rig.getXpoObject(s)
                        ' Replaces whatever ordineWeb the line itself resolved, so each new line
                        ' points at this order even if its own ordineWeb gid was empty or unknown.
                        oRg.ordineWeb = oW
                        oRg.Save()
                    End If

                Next
            End If
        End With

        Return oW

    End Function


    ''' <summary>
    ''' Calls the dated overload with a fixed early starting date.
    ''' </summary>
    Friend Function getOrders() As List(Of Guid)
        Return getOrders(New Date(2000, 1, 1))
    End Function

    ''' <summary>
    ''' Asks the remote service for order gids from the given starting date on; the date goes into
    ''' the path as its Ticks count, a long integer rather than formatted text.
    ''' </summary>
    Friend Function getOrders(daData As Date) As List(Of Guid)
        ServerAddress = ResourceStringResolver.GetString(358705786) & daData.Ticks
        HttpMethod = ResourceStringResolver.GetString(358705897)
        BaseUrl = EndpointProvider.GetHost() & ServerAddress
        Dim query As String = BuildSignedQuery(BaseUrl, HttpMethod)
        Dim esito As String = SendRequest(query)
        ' The response body must be a JSON array of Guids, for example a single-element array
        ' gives a one-item list; a JSON null body gives Nothing.
        Dim Lista As List(Of Guid) = JsonConvert.DeserializeObject(Of List(Of Guid))(esito)

        Return Lista
    End Function
    ''' <summary>
    ''' Fetches one order by gid and returns the response text unparsed, leaving deserialisation to
    ''' the caller.
    ''' </summary>
    Friend Function getOrdine(gid As Guid) As String
        ServerAddress = String.Format(ResourceStringResolver.GetString(358705745), gid)
        HttpMethod = ResourceStringResolver.GetString(358705897)
        BaseUrl = EndpointProvider.GetHost() & ServerAddress
        Dim query As String = BuildSignedQuery(BaseUrl, HttpMethod)
        Dim esito As String = SendRequest(query)
        Return esito
    End Function

End Class

''' <summary>
''' Snapshot of one order line; the order, article and VAT code references travel as Guids.
''' </summary>
Public Class clsS_WebOrdineRig
    Public Property dataCreazione As Date
    Public Property dataUltimaModifica As Date
    Public Property gid As Guid
    Public Property rid As Guid
    Public Property descrizione As String
    Public Property ordineWeb As Guid
    Public Property nRig As Integer
    Public Property sku As String
    Public Property idArticolo As Guid
    Public Property qta As Integer
    Public Property idIva As Guid
    Public Property listino As Decimal
    Public Property listinoIvato As Decimal
    Public Property listinoNetto As Decimal
    Public Property listinoNettoIvato As Decimal
    Public Sub New()

    End Sub
    Public Sub New(ByRef w As dati.webOrdineRig)
        With w
            dataCreazione = .dataCreazione
            dataUltimaModifica = .dataUltimaModifica
            gid = .gid
            rid = .rid
            descrizione = .descrizione
            ordineWeb = If(IsNothing(.ordineWeb), Guid.Empty, .ordineWeb.gid)
            nRig = .nRig
            sku = .sku
            idArticolo = If(IsNothing(.idArticolo), Guid.Empty, .idArticolo.gid)
            qta = .qta
            idIva = If(IsNothing(.idIva), Guid.Empty, .idIva.gid)
            listino = .listino
            listinoIvato = .listinoIvato
            listinoNetto = .listinoNetto
            listinoNettoIvato = .listinoNettoIvato
        End With

    End Sub

    ''' <summary>
    ''' Upserts this line into s by gid without saving it; clsS_WebOrdine.getXpoObject calls it only
    ''' for lines missing from s, then sets ordineWeb and saves.
    ''' </summary>
    Public Function getXpoObject(s As DevExpress.Xpo.Session) As dati.webOrdineRig

        Dim oRig As dati.webOrdineRig = s.GetObjectByKey(Of dati.webOrdineRig)(gid)
        If oRig Is Nothing Then
            oRig = New dati.webOrdineRig(s)
        End If

        With oRig
            .dataCreazione = Me.dataCreazione
            .dataUltimaModifica = Me.dataUltimaModifica
            .gid = Me.gid
            .rid = Me.rid
            .descrizione = Me.descrizione
            ' Guid.Empty leaves ordineWeb unchanged; an unknown gid sets it to Nothing.
            If ordineWeb <> Guid.Empty Then
                Dim oSW As dati.webOrdine = s.GetObjectByKey(Of dati.webOrdine)(ordineWeb)
                .ordineWeb = oSW
            End If
            .nRig = Me.nRig
            .sku = Me.sku

            If idArticolo <> Guid.Empty Then
                Dim oArt As dati.articolo = s.GetObjectByKey(Of dati.articolo)(idArticolo)
                ' When the article gid is unknown in s, the article is searched for by a parsed
                ' criteria with sku as its parameter; if that also finds nothing, idArticolo
                ' becomes Nothing.
                If oArt Is Nothing Then
                    oArt = s.FindObject(Of dati.articolo)(DevExpress.Data.Filtering.CriteriaOperator.Parse(ResourceStringResolver.GetString(358650635), Me.sku))
                End If

                .idArticolo = oArt
            End If
            .qta = Me.qta
            If idIva <> Guid.Empty Then
                Dim oIva As dati.codiciIVA = s.GetObjectByKey(Of dati.codiciIVA)(idIva)
                .idIva = oIva
            End If
            .listino = Me.listino
            .listinoIvato = Me.listinoIvato
            .listinoNetto = Me.listinoNetto
            .listinoNettoIvato = Me.listinoNettoIvato
        End With

        Return oRig

    End Function
End Class

''' <summary>
''' Snapshot of a web customer; the link to the internal customer travels as the idCliente Guid.
''' </summary>
Public Class clsS_webCliente
    Public Property dataCreazione As Date
    Public Property dataUltimaModifica As Date
    Public Property gid As Guid
    Public Property rid As Guid
    Public Property descrizione As String
    Public Property idCliente As Guid
    Public Property idWC As Integer
    Public Property nome As String
    Public Property azienda As String
    Public Property indirizzo_1 As String
    Public Property indirizzo_2 As String
    Public Property city As String
    Public Property cap As String
    Public Property provincia As String
    Public Property nazione As String
    Public Property email As String
    Public Property telefono As String
    Public Sub New()

    End Sub
    Public Sub New(ByRef w As dati.webCliente)
        dataCreazione = w.dataCreazione
        dataUltimaModifica = w.dataUltimaModifica
        gid = w.gid
        rid = w.rid
        descrizione = w.descrizione
        idCliente = If(IsNothing(w.idCliente), Guid.Empty, w.idCliente.gid)
        idWC = w.idWC
        nome = w.nome
        azienda = w.azienda
        indirizzo_1 = w.indirizzo_1
        indirizzo_2 = w.indirizzo_2
        city = w.city
        cap = w.cap
        provincia = w.provincia
        nazione = w.nazione
        email = w.email
        telefono = w.telefono
    End Sub

    ''' <summary>
    ''' Upserts this customer by gid in s without saving; clsS_WebOrdine.getXpoObject saves it.
    ''' Guid.Empty leaves idCliente unchanged, while an unknown gid sets it to Nothing.
    ''' </summary>
    Public Function getXpoObject(s As DevExpress.Xpo.Session) As dati.webCliente

        Dim CliWeb As dati.webCliente = s.GetObjectByKey(Of dati.webCliente)(gid)
        If CliWeb Is Nothing Then
            CliWeb = New dati.webCliente(s)
        End If

        With CliWeb
            .dataCreazione = Me.dataCreazione
            .dataUltimaModifica = Me.dataUltimaModifica
            .gid = Me.gid
            .rid = Me.rid
            .descrizione = Me.descrizione
            If idCliente <> Guid.Empty Then
                Dim oc As dati.cliente = s.GetObjectByKey(Of dati.cliente)(idCliente)
                .idCliente = oc
            End If
            .idWC = Me.idWC
            .nome = Me.nome
            .azienda = Me.azienda
            .indirizzo_1 = Me.indirizzo_1
            .indirizzo_2 = Me.indirizzo_2
            .city = Me.city
            .cap = Me.cap
            .provincia = Me.provincia
            .nazione = Me.nazione
            .email = Me.email
            .telefono = Me.telefono
        End With
        Return CliWeb
    End Function
End Class
