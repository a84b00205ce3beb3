' Loyalty-points support for fiscal documents, built on DevExpress XPO sessions. LoyaltyPoints
' reads a per-customer-type points/euro rule in its constructor. ComputePoints and AssignPoints
' turn a document's eligible VAT-inclusive total into a fidelityPunto movement.
' ProcessDocumentArticles records point deductions and stock unloads for redeemed articles. Shared
' getters and setters persist the fidelity settings through ValueStore, and IsEligible combines
' those flags with the loaded rule to decide whether points apply at all.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports CALTEVEX.COM.dati

''' <summary>
''' Builds a Chilkat RSA object holding only a public key, loaded from an embedded PEM resource, so
''' callers can work with RSA without a private key.
''' </summary>
Public NotInheritable Class RsaKeyFactory
    ''''''''''''''''''''''''''''''''''''''
    ''Prende l'oggetto PublicKey RSA
    ''''''''''''''''''''''''''''''''''''''
    Friend Shared Function BuildPublicRsa() As Chilkat.Rsa
        Dim chiaveRsa = New Chilkat.Rsa()
        Dim chiavePubblica = New Chilkat.PublicKey()

        ' The resource bytes are decoded as UTF-8 text before PEM parsing; a resource that is not
        ' valid PEM makes LoadOpenSslPem return False and the method throw.
        Dim caricata As Boolean = chiavePubblica.LoadOpenSslPem(System.Text.Encoding.UTF8.GetString(ImageResources.aaep))
        If caricata = False Then
            Throw New Exception(ResourceStringResolver.GetString(358705007))
        End If

        ' The encoding mode is set on the Rsa object before the key is imported, so every later
        ' call on the returned object uses it.
        chiaveRsa.EncodingMode = ResourceStringResolver.GetString(358687649)

        ' Chilkat.Rsa takes the key as XML, so the parsed PEM key is converted with GetXml; a
        ' failed import throws rather than returning a keyless object.
        Dim importata As Boolean = chiaveRsa.ImportPublicKey(chiavePubblica.GetXml())
        If Not importata Then
            Throw New Exception(ResourceStringResolver.GetString(358704807))
        End If

        Return chiaveRsa
    End Function

End Class

''' <summary>
''' Maps a three-state direction value to a resource label and a status image, keeping the text and
''' the icon for the same state together.
''' </summary>
Public NotInheritable Class StatusPresenter
    Public Enum StatusKind
        Down
        Up
        Undefined
    End Enum
    Public Shared Function GetStatusLabel(PointsTipoDirezione As StatusKind) As String
        Select Case PointsTipoDirezione
            Case StatusKind.Down
                Return ResourceStringResolver.GetString(358698861)
            Case StatusKind.Up
                Return ResourceStringResolver.GetString(358698832)
            Case StatusKind.Undefined
                Return ResourceStringResolver.GetString(358698816)
            ' Reached only when an integer outside the three enum members is cast to StatusKind; a
            ' fourth resource label is returned instead of failing.
            Case Else
                Return ResourceStringResolver.GetString(358698674)
        End Select
    End Function

    Public Shared Function GetStatusImage(PointsTipoDirezione As StatusKind) As Image
        Select Case PointsTipoDirezione
            Case StatusKind.Down
                Return ImageResources.aahj
            Case StatusKind.Up
                Return ImageResources.aahk
            Case StatusKind.Undefined
                Return ImageResources.aahi
            ' For the same out-of-range values no image is returned, so callers must accept
            ' Nothing.
            Case Else
                Return Nothing
        End Select
    End Function
End Class

Public NotInheritable Class LoyaltyPoints
    ''' <summary>
    ''' Minimum euro/point factor checked by IsEligible; any value below 100 disables the
    ''' calculation.
    ''' </summary>
    Private conversionFactor As Integer
    Private favoredCustomerTypeId As Guid
    ''' <summary>
    ''' Treatment flag text; IsEligible rejects it when blank and the second flag setting is on.
    ''' </summary>
    Private favoredTreatment As String = String.Empty
    ''' <summary>
    ''' Points granted per favoredEuro step, read from the matched fidelityPuntiTipoCliente; Nothing
    ''' when no rule was found.
    ''' </summary>
    Private favoredPoints As System.Nullable(Of Integer)
    Private favoredEuro As System.Nullable(Of Integer)
    Private reservedValue As Integer = 0

    ''' <summary>
    ''' Ricarica con punti fidelity ultimo spostamento di stato documento fiscale
    ''' </summary>
    ''' <param name="PuntiFattoreDiConversione">Fattore di conversione euro/punto -- 
    ''' la condizione espressa dal fidelity é un numero di euro che genera un punto. 
    ''' Es: 50 implica euro/punto 50 a 1</param>
    ''' <param name="PuntiGidTipoClienteATrattamentoAgevolato">Gid del tipo cliente che ha trattamento agevolato</param>
    ''' <param name="TrattamentoAgevolato">Flag cliente con trattamento agevolato</param>
    Public Sub New(PuntiFattoreDiConversione As Integer, PuntiGidTipoClienteATrattamentoAgevolato As Guid,
                   TrattamentoAgevolato As String)
        Me.conversionFactor = PuntiFattoreDiConversione
        Me.favoredCustomerTypeId = PuntiGidTipoClienteATrattamentoAgevolato
        Me.favoredTreatment = TrattamentoAgevolato
        '''''''''''''''''''''''''''''''''''''''''''''''''
        '' Cerca il trattamento agevolato 
        ' - prima il tipo cliente passato (se non passato sarebbe corretto che in condizione fosse 0)
        ' - dopo, se non trovato, quello di default
        '''''''''''''''''''''''''''''''''''''''''''''''''
        Dim puntiTipoCliente As fidelityPuntiTipoCliente
        ' The first lookup filters by the given customer-type id; the second query has no
        ' parameter and serves as the fallback rule when the type has no row of its own.
        Using appSession = New Session()
            puntiTipoCliente = appSession.FindObject(Of fidelityPuntiTipoCliente)(
                CriteriaOperator.Parse(ResourceStringResolver.GetString(358679816), Me.favoredCustomerTypeId))
            If puntiTipoCliente Is Nothing Then
                puntiTipoCliente = appSession.FindObject(Of fidelityPuntiTipoCliente)(
                    CriteriaOperator.Parse(ResourceStringResolver.GetString(358679904)))
            End If
        End Using
        ' With no rule found both values stay Nothing, which later makes IsEligible return False
        ' and ComputePoints return 0.
        If puntiTipoCliente Is Nothing Then
            Me.favoredPoints = Nothing
            Me.favoredEuro = Nothing
            Exit Sub
        End If
        Me.favoredPoints = puntiTipoCliente.punti
        Me.favoredEuro = puntiTipoCliente.euro
    End Sub

    ''' <summary>
    ''' Se è attivo il calcolo punti tramite documenti e config.ini lo consente, esegue calcolo punti effettuato col documento
    ''' </summary>
    Friend Function IsEligible() As Boolean
        '   Se fidelity in generale disabilitato esci
        '''''''''''''''''''''''''''''''''''''''''''''''''''
        If Not GetFlagSetting() Then Return False
        '''''''''''''''''''''''''''''''''''''''''''''''''''
        '   Se fattore di conversione inferiore a 100 esci
        '''''''''''''''''''''''''''''''''''''''''''''''''''
        If Me.conversionFactor < 100 Then Return False
        '''''''''''''''''''''''''''''''''''''''''''''''''''''
        '   Se valori trattamento agevolato non letti esci
        '''''''''''''''''''''''''''''''''''''''''''''''''''''
        If (Me.favoredPoints Is Nothing) Or (Me.favoredEuro Is Nothing) Then Return False

        ' The checks run from cheapest to most specific: global enable flag, factor at least 100
        ' (for example 50 fails, 100 passes), both rule values loaded, then a non-blank treatment
        ' flag when the second flag requires one.
        If GetSecondFlagSetting() AndAlso String.IsNullOrWhiteSpace(Me.favoredTreatment) Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Legge punti cliente in scheda cliente
    ''' </summary>
    Friend Shared Function GetCustomerPoints(cliente As cliente, DataRifScheda As System.Nullable(Of Date)) As Integer
        '''''''''''''''''''''''''''''''''''''''''''
        '' Legge punti cumulativo in scheda
        '''''''''''''''''''''''''''''''''''''''''''
        Dim totalePunti As Object
        ' Evaluate computes an aggregate expression over the customer's fidelityPunto rows,
        ' filtered by the customer gid; the total comes back as Object.
        Using appSession = New Session
            totalePunti = appSession.Evaluate(Of fidelityPunto)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358679878)),
                                                CriteriaOperator.Parse(ResourceStringResolver.GetString(358637867), cliente.gid))
            ' Evaluate yields Nothing when the customer has no rows, so that case reads as 0
            ' points rather than failing in CInt.
            If (totalePunti Is Nothing) Then Return 0
            Return CInt(totalePunti)
        End Using
    End Function

    '''''''''''''''''''''''''''''''''''''''''''''''''''
    '' Estrae l'importo oggetto di punti Fidelity
    '''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Function GetFidelityAmount(docTes As docTes) As Decimal
        ' The amount is the document's VAT-inclusive total minus the lines whose article is marked
        ' NOFidelity. For example, a total of 100 with one excluded line at price 15 and quantity
        ' 2 leaves 70.
        Dim totaleEscluso As Decimal = 0

        '''''''''''''''''''''''''''''''''''''''''
        '' Estrae totali da articoli con trattamento fidelity abilitati
        '''''''''''''''''''''''''''''''''''''''''
        For Each docRig In docTes.docRigs
            ' Lines without an article, such as free-text lines, are never excluded, so their
            ' value stays in the eligible amount.
            If (docRig.idArticolo Is Nothing) Then Continue For
            If docRig.idArticolo.NOFidelity Then
                totaleEscluso += docRig.listinoIvato * docRig.Qta
            End If
        Next
        ' The result can be zero or negative when excluded lines or negative totals outweigh the
        ' rest; ComputePoints handles the sign.
        Dim importo As Decimal = docTes.totDocIvato - totaleEscluso
        Return importo
    End Function

    ''' <summary>
    ''' Effettua calcolo punti e li assgna all'entità cliente
    ''' </summary>
    Public Function AssignPoints(IdDocTes As Guid) As Integer
        ' Each call opens its own session, so the points row saved below is persisted
        ' independently of any caller's session.
        Using appSession = New Session
            Dim documento As docTes = appSession.GetObjectByKey(Of docTes)(IdDocTes)
            If (documento Is Nothing) Then
                ' A missing document shows a blocking error dialog and credits nothing.
                Dim segnalazione As New ErrorReporter(ResourceStringResolver.GetString(358679565), Nothing, ResourceStringResolver.GetString(358679644))
                segnalazione.ShowErrorDialog(True)
                Return 0
            End If
            '''''''''''''''''''''''''''''''''''''
            '' Esci se documento... 
            '''''''''''''''''''''''''''''''''''''
            If (documento.totDocIvato <= 0) And (documento.tipoDoc <> ResourceStringResolver.GetString(358647629)) Then
                ' A total of zero or less is only processed for the one document type compared
                ' above; for that type ComputePoints may return 0 or negative points because
                ' truncation goes toward zero.
                Return 0
            End If

            '''''''''''''''''''''''''''''''''''''''''''''''''''
            '' Cerca il trattamento agevolato 
            '''''''''''''''''''''''''''''''''''''''''''''''''''
            Dim importo As Decimal = Me.GetFidelityAmount(documento)
            ' Amount and points depend on the rule loaded in the constructor; 0 points, from a
            ' missing rule or an amount below one euro step, stops before any row is written.
            Dim punti As Integer = Me.ComputePoints(importo)
            If (punti = 0) Then
                Return 0
            End If
            '''''''''''''''''''''''''''''''''''''''''''''''''''
            '' Punti da accreditare su cliente
            '''''''''''''''''''''''''''''''''''''''''''''''''''
            If (documento.idCliente Is Nothing) Then
                ' Points are computed before this check, but nothing is recorded for a document
                ' without a customer.
                Return 0
            End If

            ' The new movement links customer, document, points and the first movement type, and
            ' is stamped with the point-of-sale code from ReportCompanyData.
            Try
                Dim fidPunto As New fidelityPunto(appSession)
                fidPunto.gid = Guid.NewGuid
                fidPunto.dataCreazione = Date.Now
                fidPunto.dataUltimaModifica = Date.Now

                ' The customer is reloaded by gid inside this session so that the saved row
                ' references an object owned by appSession.
                fidPunto.cliente = appSession.GetObjectByKey(Of cliente)(documento.idCliente.gid)
                fidPunto.punti = punti
                fidPunto.docTes = documento
                fidPunto.tipoMovimento = appSession.GetObjectByKey(Of fidelityTipiMovimento)(FidelityMovementSeeder.GetFirstMovementTypeId())
                fidPunto.siglaPV = ReportCompanyData.GetSiglaPv()
                fidPunto.Save()
            Catch ex As Exception
                ' Any failure while building or saving shows a dialog naming the point count, and
                ' 0 is returned so callers do not count points that were not stored.
                Dim segnalazione As New ErrorReporter(ResourceStringResolver.GetString(358679586), ex, ResourceStringResolver.GetString(358679735) & CStr(punti) & ResourceStringResolver.GetString(358679750))
                segnalazione.ShowErrorDialog(True)
                Return 0
            End Try
            Return punti
        End Using
    End Function

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '' Creazione movimento di punti semplice su database
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub CreatePointsMovement(GidDocumento As Guid, GidFidelityTipoMovimento As Guid,
                         Punti As Integer)
        ''''''''''''''''''''''''''''''''''''''''
        '  Esci se valore movimento punti nullo        
        '''''''''''''''''''''''''''''''''''''''
        If (Punti = 0) Then Exit Sub
        ' A zero amount has already returned, so no empty movements are written; positive and
        ' negative amounts are both stored as given.
        Using appSession = New Session
            Dim documento As docTes = appSession.GetObjectByKey(Of docTes)(GidDocumento)
            If (documento Is Nothing) Then
                Dim segnalazione As New ErrorReporter(ResourceStringResolver.GetString(358679565), Nothing, ResourceStringResolver.GetString(358679644))
                segnalazione.ShowErrorDialog(True)
                Exit Sub
            End If
            ' Same construction as in AssignPoints, except that the movement type is supplied by
            ' the caller, so one routine serves both the end-of-operation credit and the
            ' deductions.
            Try
                Dim fidPunto As New fidelityPunto(appSession)
                fidPunto.gid = Guid.NewGuid
                fidPunto.dataCreazione = Date.Now
                fidPunto.dataUltimaModifica = Date.Now

                fidPunto.cliente = appSession.GetObjectByKey(Of cliente)(documento.idCliente.gid)
                fidPunto.punti = Punti
                fidPunto.docTes = documento

                fidPunto.tipoMovimento = appSession.GetObjectByKey(Of fidelityTipiMovimento)(GidFidelityTipoMovimento)
                fidPunto.siglaPV = ReportCompanyData.GetSiglaPv()
                fidPunto.Save()
            Catch ex As Exception
                Dim segnalazione As New ErrorReporter(ResourceStringResolver.GetString(358679586), ex, ResourceStringResolver.GetString(358679735) & CStr(Punti) & ResourceStringResolver.GetString(358679750))
                segnalazione.ShowErrorDialog(True)
            End Try
        End Using
    End Sub
    ''''''''''''''''''''''''''''''''''''
    '   Punti da ricalcolo di fine operazione
    ''''''''''''''''''''''''''''''''''''
    Public Sub AddPoints(IdDocTes As Guid, Punti As Integer)
        ' End-of-operation points use the third movement type; a zero amount writes nothing, as in
        ' CreatePointsMovement.
        CreatePointsMovement(IdDocTes, FidelityMovementSeeder.GetThirdMovementTypeId(), Punti)
    End Sub
    ''' <summary>
    ''' Crea un nuovo movimento fidelityArticoloScaricato che conterrà le
    ''' info degli articoli del buono caricati nella destinazione
    ''' </summary>
    ''' <returns>Eventuali punti decurtati per scarico documento</returns>
    Friend Function ProcessDocumentArticles(GidDocumento As Guid, ListaArticoliScaricati As List(Of DocumentEntry)) As Integer
        ''''''''''''''''''''''''''''''''
        '' Esci se lista articoli non fornita
        ''''''''''''''''''''''''''''''''
        If (ListaArticoliScaricati Is Nothing) Then Return 0
        ' Running total of deducted points, kept positive; the movements themselves are stored
        ' with a negative sign.
        Dim puntiDecurtati = 0

        Using appSession = New Session()
            Dim documento = appSession.GetObjectByKey(Of docTes)(GidDocumento)
            ' A missing document is reported, and no article is processed.
            If (documento Is Nothing) Then
                ' Unlike the other methods, a missing document is sent as a report with the
                ' document id in its details instead of showing a dialog, and no item is
                ' processed.
                Dim segnalazione As New ErrorReporter(ResourceStringResolver.GetString(358679499), Nothing, ResourceStringResolver.GetString(358679328))
                segnalazione.SetDetails(ResourceStringResolver.GetString(358679393) & GidDocumento.ToString)
                segnalazione.SendReport()
                Return 0
            End If
            '''''''''''''''''''''''''''''''''''
            '' Aggiunge movimenti su documento per ogni punto decurtato nello scarico
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            Dim articolo As articolo

            ' Each item first gets its own deduction movement. For example, positions 30 and -20
            ' produce movements of -30 and -20 and a return value of 50. The deduction is written
            ' even when the item is later skipped for stock handling.
            For Each itm In ListaArticoliScaricati
                ' CreatePointsMovement opens its own session, so each deduction is saved at once
                ' and is not undone if a later step in this loop throws.
                Me.CreatePointsMovement(GidDocumento, FidelityMovementSeeder.GetSecondMovementTypeId(), -Math.Abs(itm.GetPosition()))
                puntiDecurtati += Math.Abs(itm.GetPosition())

                '''''''''''''''''''''''''''''''''''''''''''''''''
                ' Di seguito operazioni di scarico effettivo degli articoli
                '''''''''''''''''''''''''''''''''''''''''''''''''
                If itm.GetDocumentId() = Guid.Empty Then Continue For

                ' Items with an empty article id, an unknown article or an excluded code keep
                ' their point deduction but get no stock unload and no fidelityArticoloScaricato
                ' row.
                articolo = appSession.GetObjectByKey(Of articolo)(itm.GetDocumentId())
                If articolo Is Nothing Then Continue For
                If ArticleStock.IsExcludedCode(articolo.idArticolo) Then Continue For

                Dim lotto As lotto = Nothing
                ' Only stock-moving articles are unloaded. Expiring articles with a lot id go
                ' through the lot service; all other stock-moving articles go through
                ' ArticleStock.
                If articolo.movimentaMagazzino Then
                    '''''''''''''''''''''''''''''''''''''''
                    '' Lotto con scadenze
                    ''''''''''''''''''''''''''''''''''''''''''''''''''''
                    If articolo.scade AndAlso itm.GetOtherId() <> Guid.Empty Then
                        ' When the lot id does not resolve, neither the lot service nor
                        ' ArticleStock is called, so that item moves no stock.
                        lotto = appSession.GetObjectByKey(Of lotto)(itm.GetOtherId())
                        If lotto IsNot Nothing Then
                            '''''''''''''''''''''''''''''''
                            '' Scarica per articolo con scadenze...
                            '''''''''''''''''''''''''''''''
                            LotStockService.ApplyStockChange(lotto, itm.GetAmount(), False, ResourceStringResolver.GetString(358679379), Nothing)
                        End If
                    Else
                        ' Non-expiring articles, and expiring ones without a lot id, are unloaded
                        ' on the article itself by the item amount.
                        ArticleStock.RemoveStockMovement(articolo, itm.GetAmount(), ResourceStringResolver.GetString(358679202))
                    End If
                End If

                '''''''''''''''''''''''''''''''''''''''''
                '   Aggiunta lista articoli scaricati alla destinazione
                '''''''''''''''''''''''''''''''''''''''''
                Dim artScar As New fidelityArticoloScaricato(appSession)
                ' A detail row is written for every article that passed the checks, including ones
                ' that do not move stock, linking article, document and quantity.
                artScar.articolo = articolo
                artScar.docTes = documento
                artScar.qta = itm.GetAmount()
                ' The lot is attached only when it was actually found above.
                If lotto IsNot Nothing Then
                    artScar.lotto = lotto
                End If
                artScar.Save()
            Next
        End Using
        Return puntiDecurtati
    End Function

    ''' <summary>
    ''' Calcola punti Fidelity da assegnare su cliente o garante salvati in documento
    ''' </summary>
    ''' <param name="importo">Valore (totale documento) da utilizzare per il calcolo dei punti</param>
    Friend Function ComputePoints(importo As Decimal) As Integer
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'No punti assegnabili se coeff o facto di conversione non caricati
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        If (Me.favoredPoints Is Nothing) Or (Me.favoredEuro Is Nothing) Then
            ' A rule missing either value yields no points.
            Return 0
        End If
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        '' Cerca punti per trattamento agevolato
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Dim valoreNullo = 0
        ' A rule granting zero points per step disables earning without dividing.
        If (Me.favoredPoints = valoreNullo) Then Return 0
        ' Whole euro steps are counted by truncating toward zero. For example, 57.80 with
        ' favoredEuro 10 gives 5.78, truncated to 5, times favoredPoints 2 gives 10; -57.80 gives
        ' -10.
        Dim quoziente As Decimal = Math.Truncate(importo / CInt(Me.favoredEuro))
        ' The Decimal product is converted to Integer on return.
        Dim puntiCalcolati = quoziente * CInt(Me.favoredPoints)
        Return puntiCalcolati
    End Function

    ''' <summary>
    ''' Returns the longest of four stored setting strings; the HashSet only merges equal lengths,
    ''' which does not change the maximum. For example, lengths 3, 5, 5 and 2 give the set {3, 5, 2}
    ''' and the result 5.
    ''' </summary>
    Friend Shared Function GetMaxSettingLength() As Integer
        Dim lunghezze As New HashSet(Of Integer)()
        lunghezze.Add(GetSecondarySetting().Length)
        lunghezze.Add(GetTertiarySetting().Length)
        lunghezze.Add(GetSenarySetting().Length)
        lunghezze.Add(GetQuinarySetting().Length)
        ' The start value of -1 is below any real length, so the first length always replaces it.
        Dim massimo As Integer = -1

        For Each lunghezza In lunghezze
            If lunghezza > massimo Then
                massimo = lunghezza
            End If
        Next

        Return massimo
    End Function
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '' Imposta/Crea la configurazione globale programma
    ' per impostazioni in config.ini su fidelity
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Friend Shared Function GetPrimarySetting() As String
        ' Each getter reads its key from ValueStore and falls back to a resource default; the
        ' matching setter writes under the same resource key, so a saved value replaces the
        ' default on the next read.
        Dim val As String = ResourceStringResolver.GetString(358679285)
        Dim def As String = ResourceStringResolver.GetString(358679278)
        Dim Ret As String = ValueStore.LoadString(val, def)
        Return Ret
    End Function

    ''' <summary>
    ''' The value is passed to ValueStore.SaveString unchanged under the key read by
    ''' GetPrimarySetting.
    ''' </summary>
    Friend Shared Sub SetPrimarySetting(test As String)
        ValueStore.SaveString(ResourceStringResolver.GetString(358679285), test)
    End Sub

    Friend Shared Function GetSecondarySetting() As String
        Dim val As String = ResourceStringResolver.GetString(358679259)
        Dim def As String = ResourceStringResolver.GetString(358679088)
        Dim Ret As String = ValueStore.LoadString(val, def)
        Return Ret
    End Function

    Friend Shared Sub SetSecondarySetting(test As String)
        ValueStore.SaveString(ResourceStringResolver.GetString(358679259), test)
    End Sub

    Friend Shared Function GetTertiarySetting() As String
        Dim val As String = ResourceStringResolver.GetString(358679086)
        Dim def As String = ResourceStringResolver.GetString(358679066)
        Dim Ret As String = ValueStore.LoadString(val, def)
        Return Ret
    End Function

    Friend Shared Sub SetTertiarySetting(test As String)
        ValueStore.SaveString(ResourceStringResolver.GetString(358679086), test)
    End Sub

    Friend Shared Function GetQuaternarySetting() As String
        Dim val As String = ResourceStringResolver.GetString(358679055)
        Dim def As String = ResourceStringResolver.GetString(358679136)
        Dim Ret As String = ValueStore.LoadString(val, def)
        Return Ret
    End Function

    Friend Shared Sub SetQuaternarySetting(test As String)
        ValueStore.SaveString(ResourceStringResolver.GetString(358679055), test)
    End Sub

    Friend Shared Function GetQuinarySetting() As String
        Dim val As String = ResourceStringResolver.GetString(358679134)
        Dim def As String = ResourceStringResolver.GetString(358679114)
        Dim Ret As String = ValueStore.LoadString(val, def)
        Return Ret
    End Function

    Friend Shared Sub SetQuinarySetting(test As String)
        ValueStore.SaveString(ResourceStringResolver.GetString(358679134), test)
    End Sub

    Friend Shared Function GetSenarySetting() As String
        Dim val As String = ResourceStringResolver.GetString(358678975)
        Dim def As String = ResourceStringResolver.GetString(358678932)
        Dim Ret As String = ValueStore.LoadString(val, def)
        Return Ret
    End Function

    Friend Shared Sub SetSenarySetting(test As String)
        ValueStore.SaveString(ResourceStringResolver.GetString(358678975), test)
    End Sub
    ''''''''''''''''''''''''''''''''''''''''''
    '' ABILITA PUNTI FIDELITY 
    ''''''''''''''''''''''''''''''''''''''''''
    Friend Shared Function GetFlagSetting() As Boolean
        ' Master switch checked first by IsEligible; when nothing is stored it is False, so points
        ' are off by default.
        Dim val As String = ResourceStringResolver.GetString(358678937)
        Dim def As Boolean = False
        Dim Ret As Boolean = ValueStore.LoadBool(val, def)
        Return Ret
    End Function

    Friend Shared Sub SetFlagSetting(test As Boolean)
        ValueStore.SaveBool(ResourceStringResolver.GetString(358678937), test)
    End Sub

    ''' <summary>
    ''' When on, IsEligible also requires a non-blank treatment flag; it defaults to False when
    ''' nothing is stored.
    ''' </summary>
    Friend Shared Function GetSecondFlagSetting() As Boolean
        Dim val As String = ResourceStringResolver.GetString(358678921)
        Dim def As Boolean = False
        Dim Ret As Boolean = ValueStore.LoadBool(val, def)
        Return Ret
    End Function

    Friend Shared Sub SetSecondFlagSetting(test As Boolean)
        ValueStore.SaveBool(ResourceStringResolver.GetString(358678921), test)
    End Sub

End Class
