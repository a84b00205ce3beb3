' Converts document rows, a customer, and voucher keys to and from XML, and publishes product
' families to a web portal. On the XML side, WriteElement writes every leaf element, and each
' reader expects the names its writer produces: "righe"/"riga" for rows, "cliente" with "gid" for
' the customer, and "buoni"/"buono"/"gid" for vouchers. ReadDocsFromXml rebuilds tmpDoc objects by
' matching each child element's name to a persistent member and converting the text to that
' member's type. FamilyPublisher copies family fields onto its articles and validates a family. It
' then pushes the family's not-yet-synced related records, sends the family, stores the returned
' server keys locally, and syncs each article as a variant.
Imports System.Xml
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports CALTEVEX.COM.dati
Imports CaltevexCom.tmp

Friend Module DocumentXml
    ''' <summary>
    ''' Writes one "riga" per tmpDoc inside a single "righe" element, with one child per persistent
    ''' property minus ExcludedFieldNames. Rows whose idArticolo equals either marker text are
    ''' skipped. The caller owns the writer and any document start or end.
    ''' </summary>
    Public Sub WriteDocsToXml(ByVal docs As XPCollection(Of tmpDoc), ByVal writer As XmlTextWriter)
        ' Class metadata comes from the first item, so an empty collection fails here before
        ' anything is written.
        Dim classInfo As XPClassInfo = docs.Session.Dictionary.GetClassInfo(docs.Object(0))
        writer.WriteStartElement("righe")
        For Each doc As tmpDoc In docs
            If doc.idArticolo <> "SPESE DI SPEDIZIONE" Then
                If doc.idArticolo <> "Errore in applicazione sconto/maggiorazione" Then

                    writer.WriteStartElement("riga")
                    For Each member As XPMemberInfo In classInfo.PersistentProperties
                        If ExcludedFieldNames().Contains(member.Name) Then
                            Continue For
                        End If
                        ' Values go through WriteElement, so Nothing becomes an empty element;
                        ' ReadDocsFromXml skips it, leaving that member at its default.
                        WriteElement(writer, member.Name, doc.GetMemberValue(member.Name))
                    Next

                    writer.WriteEndElement()
                End If
            End If
        Next
        writer.WriteEndElement()
    End Sub

    ''' <summary>
    ''' Creates, saves and adds a new tmpDoc for every "riga" element anywhere in the document.
    ''' Items already in docs are left as they are.
    ''' </summary>
    Public Sub ReadDocsFromXml(ByVal docs As XPCollection(Of tmpDoc), ByVal xmlDoc As XmlDocument)
        Dim rows As XmlNodeList = xmlDoc.GetElementsByTagName("riga")
        ' This extra tmpDoc is created in the session only to obtain the class metadata.
        Dim classInfo As XPClassInfo = docs.Session.Dictionary.GetClassInfo(New tmpDoc(docs.Session))
        For Each rowElement As XmlElement In rows
            Dim doc As New tmpDoc(docs.Session)
            For Each node As XmlNode In rowElement
                ' The key is skipped case-insensitively, so each new object keeps its own key.
                If node.Name.ToUpper = "OID" Then Continue For
                Dim memberType = classInfo.GetMember(node.Name).MemberType
                ' Blank text leaves the member at its default instead of attempting a conversion.
                If Not String.IsNullOrWhiteSpace(node.InnerText) Then
                    If memberType Is GetType(Guid) Then
                        doc.SetMemberValue(node.Name, New Guid(node.InnerText))
                    ElseIf memberType Is GetType(Decimal) Then
                        ' Invariant culture matches the XML form WriteElement writes for decimals,
                        ' so "12.50" reads as 12.5 whatever the machine's decimal separator.
                        doc.SetMemberValue(node.Name, Decimal.Parse(node.InnerText, System.Globalization.CultureInfo.InvariantCulture))

                    Else
                        ' Other types use Visual Basic's runtime conversion to memberType. Text
                        ' that cannot convert throws and ends the import; rows handled before it
                        ' are already saved and added.
                        doc.SetMemberValue(node.Name, CTypeDynamic(node.InnerText, memberType))
                    End If
                End If
            Next
            doc.Save()
            docs.Add(doc)
        Next
    End Sub

    ''' <summary>
    ''' Writes a complete UTF-8 file with one "riga" per saved row, holding the article's gid, its
    ''' code and the quantity.
    ''' </summary>
    Public Sub SaveDocumentFile(ByVal savedDoc As savedDocTes, ByVal fileName As String)
        Using writer As New XmlTextWriter(fileName, System.Text.Encoding.UTF8)
            writer.WriteStartDocument()
            writer.Formatting = Formatting.Indented
            writer.WriteStartElement("righe")
            For Each row In savedDoc.savedDocRigs
                ' Rows without an article are left out, which also keeps the idArticolo reads
                ' below from dereferencing Nothing.
                If row.idArticolo Is Nothing Then Continue For
                writer.WriteStartElement("riga")
                WriteElement(writer, "gidArticolo", row.idArticolo.gid)
                WriteElement(writer, "idArticolo", row.idArticolo.idArticolo)
                WriteElement(writer, "Qta", row.Qta)
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()
            writer.WriteEndDocument()
        End Using
    End Sub

    ''' <summary>
    ''' ReadGuid takes the first "gid" in document order. This element must therefore come before
    ''' any vouchers for the customer's key to be the one read back.
    ''' </summary>
    Public Sub WriteCustomerXml(ByVal customer As cliente, ByVal writer As XmlTextWriter)

        writer.WriteStartElement("cliente")
        WriteElement(writer, "idCliente", customer.idCliente)
        WriteElement(writer, "gid", customer.gid)
        writer.WriteEndElement()
    End Sub

    Public Function ReadInteger(ByVal xmlDoc As XmlDocument) As Integer
        ' Only a root element named "oid" matches. Its text is implicitly converted to Integer, so
        ' "42" gives 42 and non-numeric text throws.
        Return xmlDoc.SelectSingleNode("oid").InnerText
    End Function

    ''' <summary>
    ''' The first "gid" element of the document, the customer's that WriteCustomerXml writes before the vouchers and
    ''' rows; it must hold Guid text.
    ''' </summary>
    Public Function ReadGuid(ByVal xmlDoc As XmlDocument) As Guid
        ' With no gid element, SelectSingleNode returns Nothing and reading InnerText throws.
        Dim gid As New Guid(xmlDoc.SelectSingleNode("//gid").InnerText)
        Return gid
    End Function

    Public Sub WriteVouchersXml(ByVal vouchers As List(Of buoni), ByVal writer As XmlTextWriter)
        ' An empty list still produces an empty "buoni" element, which ReadGuidList reads back as
        ' an empty list.
        writer.WriteStartElement("buoni")
        For Each voucher As buoni In vouchers
            writer.WriteStartElement("buono")
            ' Keys are written as Guid text, the form New Guid(text) parses back in ReadGuidList.
            WriteElement(writer, "gid", voucher.gid.ToString)
            writer.WriteEndElement()
        Next
        writer.WriteEndElement()
    End Sub

    Public Function ReadGuidList(ByVal xmlDoc As XmlDocument) As List(Of Guid)
        ' The vouchers' keys, as WriteVouchersXml writes them.
        Dim nodes As XmlNodeList = xmlDoc.SelectNodes("//buoni/buono/gid")
        Dim guids As New List(Of Guid)
        For Each node As XmlNode In nodes
            ' Every matched node must hold Guid text, or the constructor throws and no list is
            ' returned.
            guids.Add(New Guid(node.InnerText))
        Next
        Return guids
    End Function

    ''' <summary>
    ''' Each call writes exactly one element, so a reader always finds the name even when the value
    ''' is missing. Nothing becomes an empty element.
    ''' </summary>
    Public Sub WriteElement(ByVal writer As XmlTextWriter, ByVal elementName As String, ByVal value As Object)
        writer.WriteStartElement(elementName)
        If value Is Nothing Then
            writer.WriteValue(String.Empty)
        Else
            If value.GetType Is GetType(Guid) Then
                ' Guids are written through ToString, giving the hyphenated form the readers parse
                ' with New Guid.
                writer.WriteValue(value.ToString)
            Else
                ' Typed WriteValue writes XML-standard forms, e.g. Decimal 3.5 as "3.5" and
                ' Boolean as "true", independent of the current culture.
                writer.WriteValue(value)
            End If
        End If
        writer.WriteEndElement()
    End Sub

    ''' <summary>
    ''' Names are matched case-sensitively by Contains in WriteDocsToXml. Members listed here are
    ''' not exported, so reimported rows keep their defaults for them.
    ''' </summary>
    Friend Function ExcludedFieldNames() As String()
        Dim names As New List(Of String)
        names.Add("oid")
        names.Add("unApplicato")
        names.Add("unResi")
        Return names.ToArray
    End Function
End Module

Public NotInheritable Class FamilyPublisher
    ''' <summary>
    ''' Overwrites each article's producer, VAT code, classifications, prices, supplier, sizing,
    ''' package data and weights with the family's values. It then stamps the modification time and
    ''' saves each article on its own.
    ''' </summary>
    Friend Shared Sub CopyFamilyToArticles(ByVal family As dati.famiglia)
        For Each article As dati.articolo In family.articoli
            article.idProduttore = family.idProduttore
            article.idCodiceIVA = family.idCodiceIVA
            article.idDipartimento = family.idDipartimento
            article.idMerceologica = family.idMerceologica
            article.listinoVendita = family.listinoVendita
            article.listinoVenditaIvato = family.listinoVenditaIvato
            article.prezzoAcquisto = family.prezzoAcquisto
            article.prezzoAcquistoIvato = family.prezzoAcquistoIvato
            article.listinoWeb = family.listinoWeb
            article.listinoWebIvato = family.listinoWebIvato
            article.fornitore = family.fornitore

            article.ivaSuListino = family.ivaSuListino

            article.scade = family.scade
            article.tgSistema = family.tgSistema
            article.stagione = family.stagione
            article.genere = family.genere

            article.CL = family.CL
            article.CH = family.CH
            article.CP = family.CP
            article.CD = family.CD
            article.nColli = family.nColli
            article.L = family.L
            article.H = family.H
            article.P = family.P
            article.D = family.D

            article.PesoLordo = family.PesoLordo
            article.PesoNetto = family.PesoNetto
            article.listinoWeb = family.listinoWeb
            article.listinoWebIvato = family.listinoWebIvato
            article.dataUltimaModifica = Date.Now
            ' The family thumbnail is copied only when one exists, the barcode-printing setting is
            ' on, and the article has no image file name of its own.
            If family.imgThumb IsNot Nothing AndAlso ArticleStock.GetPrintBarcodesSetting AndAlso String.IsNullOrWhiteSpace(article.imgFileName) Then article.tImg = family.imgThumb
            article.Save()
        Next

    End Sub

    ''' <summary>
    ''' Fails only when the family has no linked web categories. The message goes into portalResult
    ''' and is also logged as a warning.
    ''' </summary>
    Friend Shared Function ValidateCategories(ByRef family As dati.famiglia) As clsRisultatoOperazione 'validazione dati
        Dim validation As New clsRisultatoOperazione

        If family.categorieWeb.Count = 0 Then
            validation.portalResult = "La Famiglia non è associata a nessuna Categoria Web"
            Startup.WriteLogWithResult("La Famiglia non è associata a nessuna Categoria Web", clsWLog.LogLevel.Warning)
            validation.validationResult = False
            Return validation
        End If

        validation.validationResult = True
        Return validation
    End Function

    ''' <summary>
    ''' Returns ValidateCategories' result unchanged and adds an error-level log line naming the
    ''' family and the reason when it fails.
    ''' </summary>
    Friend Shared Function ValidateFamily(ByRef family As dati.famiglia) As clsRisultatoOperazione 'validazione dati
        Dim validation As clsRisultatoOperazione = ValidateCategories(family)
        If Not validation.validationResult Then
            Startup.WriteLogWithResult(String.Format("Validazione della famiglia `{0}` fallita: `{1}`", family.descrizione, validation.portalResult), clsWLog.LogLevel.Errore)
            Return validation
        End If
        Return validation
    End Function

    ''' <summary>
    ''' Order: reload, validate, sync related records, build the web family, send it, parse the
    ''' reply, write the keys back, then sync variants. With requireWebId, any related sync
    ''' returning idWC &lt;= 0 stops the publish and returns that sub-result, so the family is never
    ''' sent with an unsynced reference.
    ''' </summary>
    Friend Shared Function PublishFamily(ByVal family As dati.famiglia, ByVal skipVariants As Boolean, ByVal requireWebId As Boolean) As clsRisultatoOperazione 'crea oppure aggiorna
        Dim result As clsRisultatoOperazione = Nothing


        Dim familySession As Session = family.Session
        ' The reload picks up the stored idWC, which decides below whether the log messages say
        ' create or update.
        familySession.Reload(family) 'creo oppure aggiorno il portale


        Dim serverResponse, sendingMessage, savedMessage As String 'messaggi

        ' A positive idWC means the family already exists on the portal.
        If family.idWC > 0 Then
            sendingMessage = "Aggiorno Famiglia `{0}` sul portale WordPress"
            savedMessage = "Famiglia `{0}` aggiornata sul server. ID: {1}"
        Else
            sendingMessage = "Creo Famiglia `{0}` sul portale WordPress"
            savedMessage = "Famiglia `{0}` creata sul server. ID: {1}"
        End If
        'validazione dell'articolo
        result = ValidateFamily(family)
        If Not result.validationResult Then
            Return result
        End If

        Startup.WriteLogWithResult("Cominciamo a sincronizzare tutti gli anagrafici collegati a questa famiglia", clsWLog.LogLevel.Info)

        'sincronizzo tutti gli anagrafici da attaccare alla Famiglia

        'codice IVA *
        If family.idCodiceIVA IsNot Nothing AndAlso family.idCodiceIVA.rid = Guid.Empty Then
            ' An empty rid marks a record never synced; only those are pushed. The same test
            ' guards every related record below.
            result = VatCodeSync.PublishVatCode(family.idCodiceIVA) 'ok
            If requireWebId AndAlso result.idWC <= 0 Then
                Startup.WriteLogWithResult("Ho appena creato un nuovo anagrafico sul server ma è necessaria una sincronizzazione per procedere", clsWLog.LogLevel.Errore)
                Return result
            End If
        End If

        'dipartimento
        If family.idDipartimento IsNot Nothing AndAlso family.idDipartimento.rid = Guid.Empty Then DepartmentSync.SendDepartmentToServer(family.idDipartimento) 'ok

        'merceologica
        If family.idMerceologica IsNot Nothing AndAlso family.idMerceologica.rid = Guid.Empty Then MerceologicaOperations.SendMerceologica(family.idMerceologica) 'ok

        'Categorie
        If family.categorieWeb.Count > 0 Then
            ' The link collection is reloaded so the loop sees the currently stored category
            ' links.
            family.categorieWeb.Reload()
            For Each categoryLink As dati.famigliaCategorieWeb In family.categorieWeb
                If categoryLink.categoriaWeb.rid = Guid.Empty Then
                    result = WebCategorySync.SyncWebCategory(categoryLink.categoriaWeb) 'ok
                    If requireWebId AndAlso result.idWC <= 0 Then
                        Startup.WriteLogWithResult("Ho appena creato un nuovo anagrafico sul server ma è necessaria una sincronizzazione per procedere", clsWLog.LogLevel.Errore)
                        Return result
                    End If
                End If
            Next
        End If
        'produttore
        If family.idProduttore IsNot Nothing AndAlso family.idProduttore.rid = Guid.Empty Then ProducerSyncService.SyncProducerToServer(family.idProduttore) 'ok

        If family.immagini.Count > 0 Then
            For Each familyImage As dati.famigliaImmagine In family.immagini
                ' Images already synced are skipped. Image sync results are not checked, so they
                ' never stop the publish.
                If familyImage.immagine.rid <> Guid.Empty Then Continue For
                ProductImageService.SaveProductImage(familyImage.immagine)
            Next
        End If


        'tipo genera sistema
        If family.tgSistema IsNot Nothing AndAlso family.tgSistema.rid = Guid.Empty Then
            result = WebCatalogSync.SyncWithWebCatalog(family.tgSistema) 'sistema vario
            If requireWebId AndAlso result.idWC <= 0 Then
                Startup.WriteLogWithResult("Ho appena creato un tgSistema sul server ma è necessaria una sincronizzazione per procedere", clsWLog.LogLevel.Errore)
                Return result
            End If
        End If

        ' The web family is built only after every related record has had its chance to sync.
        Dim webFamily As New clsS_Famiglia(family)


        'in questo momento sono sicuro ceh tutti i miei anagrafici sono sincronizzati
        If Not family.webArticoliSingoli Then
            familySession.Reload(family)
            ' The sets drop duplicate descriptions. For example, articles Red/S, Red/M and Blue/M
            ' give colours {Red, Blue} and sizes {S, M}.
            Dim colors As New HashSet(Of String) 'colori
            Dim sizes As New HashSet(Of String) 'taglie
            Dim cups As New HashSet(Of String) 'coppe
            For Each article As dati.articolo In family.articoli
                If article.colore IsNot Nothing Then colors.Add(article.colore.descrizione)
                If article.colore IsNot Nothing AndAlso article.colore.rid = Guid.Empty Then
                    result = ColorServerSync.SyncColor(article.colore)
                    If requireWebId AndAlso result.idWC <= 0 Then
                        Startup.WriteLogWithResult("Ho appena creato un nuovo anagrafico sul server ma è necessaria una sincronizzazione per procedere", clsWLog.LogLevel.Errore)
                        Return result
                    End If
                    ' Reloading brings the synced values into this session. A later article
                    ' sharing the same colour object then skips the sync once its rid is set;
                    ' sizes and cups follow the same pattern.
                    familySession.Reload(article.colore)
                End If
                If article.taglia IsNot Nothing Then sizes.Add(article.taglia.descrizione)
                If article.taglia IsNot Nothing AndAlso article.taglia.rid = Guid.Empty Then
                    result = TagliaService.syncTaglieOne(article.taglia)
                    If requireWebId AndAlso result.idWC <= 0 Then
                        Startup.WriteLogWithResult("Ho appena creato un nuovo anagrafico sul server ma è necessaria una sincronizzazione per procedere", clsWLog.LogLevel.Errore)
                        Return result
                    End If
                    familySession.Reload(article.taglia)
                End If
                If article.coppa IsNot Nothing Then cups.Add(article.coppa.descrizione)
                If article.coppa IsNot Nothing AndAlso article.coppa.rid = Guid.Empty Then
                    result = CupResultSync.SyncCupWithServer(article.coppa)
                    If requireWebId AndAlso result.idWC <= 0 Then
                        Startup.WriteLogWithResult("Ho appena creato un nuovo anagrafico sul server ma è necessaria una sincronizzazione per procedere", clsWLog.LogLevel.Errore)
                        Return result
                    End If
                    familySession.Reload(article.coppa)
                End If
            Next
            ' The attribute lists are set only when the family is not published as single
            ' articles.
            webFamily.colori = colors.ToList
            webFamily.taglie = sizes.ToList
            webFamily.coppe = cups.ToList
        End If
        Startup.WriteLogWithResult(String.Format(sendingMessage, family.descrizione), clsWLog.LogLevel.Info)

        ' The raw reply text is parsed below.
        serverResponse = webFamily.sendToServer()
        Try
            ' If the response is not valid JSON, a failed result holding the response is returned.
            result = Newtonsoft.Json.JsonConvert.DeserializeObject(Of clsRisultatoOperazione)(serverResponse)
        Catch
            result = New clsRisultatoOperazione
            result.validationResult = False
            result.portalResult = serverResponse
            Dim logRecord As New clsWLog
            ' A reply starting with "Errore in importazione" returns the failed result without an
            ' extra log entry; any other unparsable reply is logged as unexpected.
            If serverResponse.StartsWith("Errore in importazione") Then
                Return result
            End If

            logRecord.result = clsWLog.LogLevel.Errore
            logRecord.logEntry = "Server has returned an unexpected string"
            Startup.WriteLogEntry(logRecord)
            Return result
        End Try

        ' A reply such as "null" or an empty string deserializes to Nothing. A default result is
        ' then returned instead.
        If result Is Nothing Then
            Startup.WriteLogWithResult("Risposta NULLA dal server al comando Crea Aggiorna Famiglia", clsWLog.LogLevel.Errore)
            Return New clsRisultatoOperazione
        End If
        ' Only a reply carrying a rid leads to the local write-back and the variant sync.
        ' Otherwise the parsed result is returned as is.
        If result.rid <> Guid.Empty Then
            familySession.Reload(family)
            Using uow As New UnitOfWork
                Startup.WriteLogWithResult("Elaborazione della risposta dal server", clsWLog.LogLevel.Info)
                'Se nell'oggetto non è presente il rid siamo a cavallo: sul localdb non è presente il rid. In questo caso non ci resta che trovare dei riscontri incrociati (gid) in sede di sincronizzazione
                Dim savedFamily As dati.famiglia = uow.GetObjectByKey(Of dati.famiglia)(family.gid)
                If savedFamily IsNot Nothing Then
                    savedFamily.rid = result.rid
                    ' idWC and idPS are overwritten only when the server sends positive values, so
                    ' a 0 keeps the stored ids.
                    If result.idWC > 0 Then savedFamily.idWC = result.idWC
                    If result.idPS > 0 Then savedFamily.idPS = result.idPS
                    savedFamily.Save()
                    uow.CommitChanges()
                Else
                    ' When the gid is not found, an error report is sent and the result is
                    ' returned before any variant is synced.
                    Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358674601), Nothing, "Famiglia_gidNonTrovato")
                    reporter.SendReport()
                    Startup.WriteLogWithResult("Errore nella sincronizzazione della famiglia: Non posso sovrascrivere le informazioni poiché il gid è nullo", clsWLog.LogLevel.Errore)
                    Return result
                End If
            End Using

            If result Is Nothing Then
                Startup.WriteLogWithResult("Risposta NULLA dal server al comando Crea Aggiorna Famiglia", clsWLog.LogLevel.Errore)
                Return result
            Else
                ' Variant sync goes ahead only when portalResult is exactly "Errore in
                ' importazione" and idWC is positive. Any other reply returns here, with the rid
                ' already stored locally.
                If result.portalResult = "Errore in importazione" Then
                    Startup.WriteLogWithResult("Errore in importazione (Famiglia soggetta alla politica sizzle/react): la famiglia potrebbe essere o stata creata senza che ve ne accorgiate", clsWLog.LogLevel.Successo)
                    If result.idWC > 0 Then
                        Startup.WriteLogWithResult(String.Format(savedMessage, family.descrizione, result.idWC), clsWLog.LogLevel.Successo)
                    Else
                        Startup.WriteLogWithResult("La procedura di aggiornamento della famiglia è difettosa: " & result.WCmessage, clsWLog.LogLevel.Errore)
                        Return result
                    End If
                Else
                    Startup.WriteLogWithResult("La risposta inviata da sizzle/react non è standardizzata", clsWLog.LogLevel.Warning)
                    Return result
                End If
            End If

            'creo le varianti
            familySession.Reload(family)
            ' Each article is synced under the family's idWC. The result is replaced only by a
            ' variant that reports creation; otherwise the family's own result is returned. The
            ' counter is 1-based for the log, e.g. "1 su 4".
            If Not skipVariants Then
                Dim variantIndex As Integer = 1

                Dim variantCount As Integer = family.articoli.Count

                For Each article As dati.articolo In family.articoli
                    Startup.WriteLogWithResult(String.Format("Aggiorno la variante n° {0} su {1}", variantIndex, variantCount), clsWLog.LogLevel.Info)
                    Dim variantResult As clsRisultatoOperazione = ArticleStock.SynchronizeArticleToWeb(article, family.idWC, True, True)
                    If variantResult.portalResult = "Creazione Variazione completata" Then result = variantResult
                    variantIndex += 1
                Next
            End If
        End If
        Return result
    End Function

    ''' <summary>
    ''' Returns -1 when the family and image are already linked, so no duplicate is made. Otherwise
    ''' it returns the new link's Oid, or 1 when the saved Oid is not positive.
    ''' </summary>
    Friend Shared Function AddFamilyImage(ByVal family As dati.famiglia, ByVal image As immaginiArticolo) As Integer
        Dim familySession As Session = family.Session
        Dim link As dati.famigliaImmagine = familySession.FindObject(Of dati.famigliaImmagine)(CriteriaOperator.Parse("famiglia=? And immagine=?", family, image))
        If link Is Nothing Then
            link = New dati.famigliaImmagine(familySession)
            link.famiglia = family
            link.immagine = image
            link.Save()
            If link.Oid <= 0 Then Return 1
            Return link.Oid
        Else
            Return -1
        End If

    End Function

    ''' <summary>
    ''' Does nothing when no link exists. Otherwise the link is deleted, then saved so the deletion
    ''' is recorded in its session.
    ''' </summary>
    Friend Shared Sub RemoveFamilyImage(ByVal family As dati.famiglia, ByVal image As immaginiArticolo)
        Dim familySession As Session = family.Session
        Dim link As dati.famigliaImmagine = familySession.FindObject(Of dati.famigliaImmagine)(CriteriaOperator.Parse("famiglia=? And immagine=?", family, image))
        If link IsNot Nothing Then
            link.Delete()
            link.Save()
        End If
    End Sub
End Class
