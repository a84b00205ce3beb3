Imports CaltevexCom, CALTEVEX.COM.dati
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors

''' <summary>
''' Shared helpers only; the class is not meant to be instantiated or inherited.
''' </summary>
Public NotInheritable Class CryptoUtil

#Region "Trasforma Timestamp"
    ''' <summary>
    ''' Trasforma in stringa il DateTime corrente nel numero long del tempo Unix (secondi trascorsi dalle 1/1/1970)
    ''' </summary>
    ''' <param name="milliSeconds">indica se restituire anche i millisecondi</param>
    Public Shared Function UnixTimeStamp(ByVal milliSeconds As Boolean) As String

        Dim dateNow As DateTime = DateTime.UtcNow
        Dim dateFrom As New DateTime(1970, 1, 1, 0, 0, 0, 0)
        ' Ticks are 100 ns units, so the tick count is the Unix seconds followed by seven
        ' sub-second digits. While it has 17 digits, its first ten digits are the whole seconds.
        Dim unixTicks As Long = (dateNow - dateFrom).Ticks

        ' With milliSeconds, the six sub-second digits come first and the seconds after: ticks
        ' 17000000001234567 give "1234561700000000". Without it the result is "1700000000".
        If milliSeconds Then
            'ritorno anche i millesecondi
            Return String.Format("{0}{1}", unixTicks.ToString.Substring(10, 6), unixTicks.ToString.Substring(0, 10))
        Else
            'non voglio i millisecondi
            Return unixTicks.ToString.Substring(0, 10)
        End If

    End Function
#End Region


#Region "Criptazioni"

#Region "Cripta con SHA 1"
    Public Shared Function Sha1Hex(ByVal plainText As String) As String
        Dim sb As String = String.Empty
        Using sHA1CryptoServiceProvider As New System.Security.Cryptography.SHA1CryptoServiceProvider
            ' ASCII encoding turns every non-ASCII character into "?", so texts differing only in
            ' such characters hash the same. A null text throws. The result is 40 lowercase hex
            ' characters.
            Dim convbyte As Byte() = System.Text.Encoding.ASCII.GetBytes(plainText)
            convbyte = sHA1CryptoServiceProvider.ComputeHash(convbyte)
            'restituisce un array di byte
            For Each b As Byte In convbyte
                'trasforma in esadecimale
                sb += b.ToString("x2")
            Next
        End Using

        'ritorna la stringa esadecimale
        Return sb
    End Function
#End Region

#Region "Cripta con HMAC con hash SHA 256"
    Public Shared Function HmacSha256Base64(ByVal kkey As String,
                           ByVal kmessage As String) As String
        Dim hash As String

        ' Initialize the keyed hash object using the secret key as the key
        Dim byteKeySecret As Byte() = System.Text.Encoding.UTF8.GetBytes(kkey)
        ' Key and message are read as UTF-8. The result is the 32-byte digest as a 44-character
        ' Base64 string.
        Dim byteMessage As Byte() = System.Text.Encoding.UTF8.GetBytes(kmessage)

        Using hmacsha256 = New System.Security.Cryptography.HMACSHA256(byteKeySecret)

            ' Create the hash
            Dim byteHashMessage As Byte() = hmacsha256.ComputeHash(byteMessage)
            ' Get the result bytes as a Base64 string
            hash = Convert.ToBase64String(byteHashMessage)

        End Using

        Return hash
    End Function
#End Region

#End Region

End Class

''' <summary>
''' Issues repair documents for one repair, starting from that repair's session and customer.
''' </summary>
Public NotInheritable Class RepairInvoicing : Inherits RepairDataContext

    Private ReadOnly tmpRiparazione As riparazione

    Friend Sub New(ByVal sender As riparazione)
        Me.DataSession = sender.Session

        Me.tmpRiparazione = sender
        ' Later methods reload the customer by key only when this is Nothing.
        Me.CurrentCustomer = sender.cliente

    End Sub

#Region "numero progressivo"
    ''' <summary>
    ''' ritorna la prossima stringa del numero progressivo da utilizzare. Assicura la non esistenza di codici duplicati.
    ''' </summary>
    Friend Shared Function NextDocumentNumber(ByVal Sess As DevExpress.Xpo.Session, ByVal data As Date) As String
        ' Counter shared by every repair number, whatever the date.
        Dim ndb As New SequenceCounter(Sess.DataLayer,
                                            "Riparazione",
                                            "numeroProgressivo",
                                            Guid.Empty)
        Dim tmpProg As Integer
        tmpProg = ndb.GetValuePlusOne(False)

        ' The counter key holds no date, so the number keeps running across days and only the
        ' yyMMdd prefix changes. "0000" pads to at least four digits: 42 gives RIP_<yyMMdd>_0042,
        ' while 12345 stays 12345.
        Dim res As String = String.Format("RIP_{0:yyMMdd}_{1:0000}", data, tmpProg)

        'visto che potrebbe cambiare da utente ad utente, incremento il numero progressivo se già esiste
        Dim tmp = Sess.FindObject(Of riparazione)(CriteriaOperator.Parse("codice = ?", res))

        ' A taken code moves the stored counter past it and retries. Each consecutive taken code
        ' costs one save and one recursion level until a free code is found.
        If tmp IsNot Nothing Then
            'esiste un documento con quel numero, devo incrementare il progressivo
            ndb.SetValue(tmpProg + 1)
            ndb.Save()

            'ripeto la logica se ho dovuto incrementare il numero
            Return NextDocumentNumber(Sess, data)
        End If

        'ritorno il numero concatenato
        Return res
    End Function

    ''' <summary>
    ''' ritorna la prossima stringa del numero progressivo da utilizzare. Assicura la non esistenza di codici duplicati.
    ''' </summary>
    Friend Shared Function NextTodayDocumentNumber(sess As DevExpress.Xpo.Session) As String
        Return NextDocumentNumber(sess, DateTime.Today)
    End Function

    Friend Shared Function FormatDocumentNumber(progressivo As Integer) As String
        ' Builds the same pattern as NextDocumentNumber, but always with today's date and without
        ' checking that the code is free. Keep both patterns identical.
        Return String.Format("RIP_{0:yyMMdd}_{1:0000}", DateTime.Today, progressivo)
    End Function

#End Region

#Region "logiche per gli stati delle riparazioni"
    ''' <summary>
    ''' restituisce le GID predefinite per gli stati delle riparazioni
    ''' in ordine:
    ''' 1. inviata laboratorio
    ''' 2. da ritirare
    ''' 3. in riparazione
    ''' 4. riparazione conclusa
    ''' 5. pezzi di ricambio in attesa
    ''' 6. preventivo in attesa
    ''' </summary>
    Friend Shared Function RepairStatusKeys() As System.Guid()
        ' Same order as listed above. These keys must stay equal to the ones SeedRepairStatuses
        ' creates.
        Return New Guid() {New Guid("{6cea7d19-87f6-4a98-80d0-c2050cfde8f0}"),
                           New Guid("{34f8928d-c379-4a08-a311-2d133c9911e3}"),
                           New Guid("{7f452cf6-f2eb-4a8b-b333-813a7eb97db3}"),
                           New Guid("{fb9f50ea-a04d-48c8-a1c9-2ddf0c4f61a7}"),
                           New Guid("{4d0b549f-3f46-4f49-afb0-bc6e420c55a2}"),
                           New Guid("{8407eafd-b623-42bb-a324-e8d6762d8b76}")}
    End Function

    ''' <summary>
    ''' inserisce gli stati delle riparazioni
    ''' </summary>
    Friend Shared Sub SeedRepairStatuses(ByVal Sess As DevExpress.Xpo.Session)
        'verifico se ci sono, altrimenti li creo
        Dim ris = Sess.GetObjectByKey(Of riparazioneStato)(New Guid("{34f8928d-c379-4a08-a311-2d133c9911e3}"))
        ' Each status is looked up by its fixed key and created only when missing. Running this
        ' again adds nothing and leaves existing descriptions untouched.
        If ris Is Nothing Then
            ris = New riparazioneStato(Sess) With {.gid = New Guid("{34f8928d-c379-4a08-a311-2d133c9911e3}"),
                                               .dataCreazione = Date.Now,
                                               .dataUltimaModifica = Date.Now,
                                               .descrizione = "Da ritirare"}
            ris.Save()
        End If

        ris = Sess.GetObjectByKey(Of riparazioneStato)(New Guid("{6cea7d19-87f6-4a98-80d0-c2050cfde8f0}"))
        If ris Is Nothing Then
            ris = New riparazioneStato(Sess) With {.gid = New Guid("{6cea7d19-87f6-4a98-80d0-c2050cfde8f0}"),
                                                   .descrizione = "Inviata a laboratorio",
                                                   .dataCreazione = Date.Now,
                                                   .dataUltimaModifica = Date.Now}
            ris.Save()
        End If

        ris = Sess.GetObjectByKey(Of riparazioneStato)(New Guid("{7f452cf6-f2eb-4a8b-b333-813a7eb97db3}"))
        If ris Is Nothing Then
            ris = New riparazioneStato(Sess) With {.gid = New Guid("{7f452cf6-f2eb-4a8b-b333-813a7eb97db3}"),
                                                   .descrizione = "In riparazione",
                                                   .dataCreazione = Date.Now,
                                                   .dataUltimaModifica = Date.Now}
            ris.Save()
        End If

        ris = Sess.GetObjectByKey(Of riparazioneStato)(New Guid("{fb9f50ea-a04d-48c8-a1c9-2ddf0c4f61a7}"))
        If ris Is Nothing Then
            ris = New riparazioneStato(Sess) With {.gid = New Guid("{fb9f50ea-a04d-48c8-a1c9-2ddf0c4f61a7}"),
                                                   .descrizione = "Riparazione conclusa",
                                                   .dataCreazione = Date.Now,
                                                   .dataUltimaModifica = Date.Now}
            ris.Save()
        End If

        ris = Sess.GetObjectByKey(Of riparazioneStato)(New Guid("{4d0b549f-3f46-4f49-afb0-bc6e420c55a2}"))
        If ris Is Nothing Then
            ris = New riparazioneStato(Sess) With {.gid = New Guid("{4d0b549f-3f46-4f49-afb0-bc6e420c55a2}"),
                                                   .descrizione = "Pezzi di ricambio in attesa",
                                                   .dataCreazione = Date.Now,
                                                   .dataUltimaModifica = Date.Now}
            ris.Save()
        End If

        ris = Sess.GetObjectByKey(Of riparazioneStato)(New Guid("{8407eafd-b623-42bb-a324-e8d6762d8b76}"))
        If ris Is Nothing Then
            ris = New riparazioneStato(Sess) With {.gid = New Guid("{8407eafd-b623-42bb-a324-e8d6762d8b76}"),
                                                   .descrizione = "Preventivo in attesa",
                                                   .dataCreazione = Date.Now,
                                                   .dataUltimaModifica = Date.Now}
            ris.Save()
        End If

    End Sub

#End Region

#Region "configurazione per le stampe"
    Friend Shared Function GetDocumentFolderSetting() As String
        '1. verificare se nelle preferenze di NF è presente il file selezionato da utilizzare per le stampe
        With SettingsProvider.GetSettings()
            Dim templateFolder As String
            templateFolder = System.IO.Path.Combine(AppPaths.GetEffectiveDataPath(), ResourceStringResolver.GetString(358705109), ResourceStringResolver.GetString(358705091))
            Return .getValue(ResourceStringResolver.GetString(358704946), templateFolder, ResourceStringResolver.GetString(358640926))

        End With
    End Function

    Friend Shared Sub SetDocumentFolderSetting(pathFolder As String)
        With SettingsProvider.GetSettings()
            ' Key and third argument must match those read in GetDocumentFolderSetting, or the
            ' stored folder is never found again.
            .setValue(ResourceStringResolver.GetString(358704946), pathFolder, ResourceStringResolver.GetString(358640926))
        End With
    End Sub

    ''' <summary>
    ''' ritorna il path in cui si trova la cartella dei template
    ''' </summary>
    Friend Shared Function GetDocumentRootFolder() As String
        ' Uses only the first folder segment of the path built in GetDocumentFolderSetting, so
        ' this is its parent folder. It is derived from the data path without reading the stored
        ' setting.
        Return System.IO.Path.Combine(AppPaths.GetEffectiveDataPath(), ResourceStringResolver.GetString(358705109))
    End Function

    Friend Shared Function CombineWithDocumentRoot(fileName As String) As String
        ' Path.Combine returns fileName unchanged when it is already rooted, so an absolute name
        ' bypasses the template root.
        Return System.IO.Path.Combine(RepairInvoicing.GetDocumentRootFolder, fileName)
    End Function

    Friend Shared Function GetDocumentFilePath(doc As riparazioneDocumento) As String
        ' Same rule as CombineWithDocumentRoot: a rooted nomeFile is returned as is.
        Return System.IO.Path.Combine(RepairInvoicing.GetDocumentRootFolder, doc.nomeFile)
    End Function

#End Region

#Region "emissione doc per acconto riparazione"

    ''' <summary>
    ''' inserisce una riga nella fattura. Utilizzato per iniziare pre acconto riparazione
    ''' </summary>
    ''' <param name="rip">riparazione per la quale viene versato l'acconto</param>
    ''' <param name="prezzoIvato">il prezzo di acconto ivato indicato dal'utente</param>
    ''' <param name="descrizione">descrizione dell'acconto</param>
    ''' <param name="idCodiceIVA">codice id IVA</param>
    ''' <param name="idDipartimento">codice id Dipartimento</param>
    ''' <param name="tipoDoc">tipo di documento da emettere</param>
    ''' <param name="modalitaPagamento">modalità di pagamento ricevuta. Valorizzare solo se tipo documento è = SCONTRINO</param>
    ''' <param name="listaPagamenti">lista dei pagamenti</param>
    Friend Function AddRepairPayment(ByRef rip As riparazione,
                        ByVal prezzoIvato As Decimal, ByRef descrizione As String,
                        idCodiceIVA As Guid,
                        idDipartimento As Guid,
                        tipoDoc As DocumentBuilder.eTipoDocumento,
                        modalitaPagamento As DocumentBuilder.PaymentType,
                        listaPagamenti As List(Of clsPagamentoScontrino)) As Boolean

        'verifico sess
        InitializeDataLayer()

        ' Adds a deposit row for rip and emits it. It returns False when a required article, VAT
        ' code or department is missing, or when the invoice dialog is cancelled. A new Session is
        ' created only if InitializeDataLayer left none.
        If DataSession Is Nothing Then DataSession = New DevExpress.Xpo.Session

        'recupero l'articolo, il codiceIva e il dipartimento

        Dim tmpArt = DataSession.FindObject(Of articolo)(CriteriaOperator.Parse("codice = ?", "RACCONTO"))

        Dim tmpIVA = DataSession.GetObjectByKey(Of codiciIVA)(idCodiceIVA)
        Dim tmpDip = DataSession.GetObjectByKey(Of Dipartimenti)(idDipartimento)

        Dim tmpRip = DataSession.GetObjectByKey(Of riparazione)(rip.gid)

        If CurrentCustomer Is Nothing Then CurrentCustomer = DataSession.GetObjectByKey(Of cliente)(rip.cliente.gid)

        ' Checks run in this order, and each stops emission with a warning before anything is
        ' added to the document.
        If tmpArt Is Nothing Then
            'non esiste l'articolo "RACCONTO" che devo usare per inserire la riga con l'acconto
            Startup.GetMainForm().CloseWaitForm()
            XtraMessageBox.Show("Configurare l'articolo con codice ""RACCONTO"" sul quale verrà inserito l'importo dell'acconto", "Articoli", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        If tmpIVA Is Nothing Then
            'importante che ci sia il codice IVA
            Startup.GetMainForm().CloseWaitForm()
            XtraMessageBox.Show("Non è associato un codice IVA al soggetto acconto riparazione" & vbNewLine & "Emissione non consentita.", "codice IVA", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False

        End If

        ' The department is required only for SCONTRINO. For other types tmpDip may be Nothing and
        ' is still assigned to the article.
        If tmpDip Is Nothing And tipoDoc = DocumentBuilder.eTipoDocumento.SCONTRINO Then
            'importante che ci sia il dipartimento per definire come stornare
            Startup.GetMainForm().CloseWaitForm()
            XtraMessageBox.Show("Non è associato un dipartimento al soggetto acconto riparazione" & vbNewLine & "Emissione non consentita.", "Dipartimento", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False

        End If

        ' The single RACCONTO article is reused as a carrier. Its VAT, department, prices and
        ' descriptions are overwritten with this deposit before it is added with 1, while
        ' SettleRepair adds it with -1 for earlier documents.
        tmpArt.idCodiceIVA = tmpIVA
        tmpArt.idDipartimento = tmpDip
        ' Rounded to two decimals away from zero, so 10.005 becomes 10.01.
        tmpArt.listinoVenditaIvato = Math.Round(prezzoIvato, 2, MidpointRounding.AwayFromZero)
        tmpArt.listinoVendita = PriceMath.RemoveVat(prezzoIvato, tmpIVA.Percentuale)
        tmpArt.descrizione = descrizione
        tmpArt.descrizioneCassa = "Acconto riparazione " & rip.codice
        tmpArt.sconto = 0D

        '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
        '■■■■■ inserisco la riga in documento
        '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
        DocumentBuilder.ToTmpDoc(tmpArt, ConnectedSession, 1D)

        ' FATTURA goes through the invoice dialog. Every other type goes to CreateDocument, which
        ' prints and awards points only for SCONTRINO.
        If tipoDoc = DocumentBuilder.eTipoDocumento.FATTURA Then
            '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
            '■■■■ emetto direttamente la fattura
            '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
            Startup.GetMainForm().CloseWaitForm()
            ' The invoice form starts with an empty entry list and shares ConnectedSession with
            ' the row added above.
            Dim frmDocR = New DataEntryForm3(CurrentCustomer, ConnectedSession, New List(Of DocumentEntry), 0, Guid.Empty, DocumentBuilder.eTipoDocumento.FATTURA, Nothing)
            Try

                frmDocR.SetIsCancelled(True)
                frmDocR.SetIsDirty(True)

                'dialog fiscale
                If frmDocR.ShowDialog(Startup.GetMainForm()) = Windows.Forms.DialogResult.OK Then
                    'salvo il documento e lo stampo
                    Dim rd = DataSession.GetObjectByKey(Of docTes)(frmDocR.GetDocumentGid())
                    ' The invoice is linked to the repair only when the dialog closes with OK.
                    rd.riparazione = tmpRip
                    rd.Save()

                    Dim resXX As DocumentBuilder.DialogAction = frmDocR.GetCurrentKind()

                    ' Printing here happens only for res_CORRETTO_SENZA_STAMPA. Other kinds are
                    ' not printed by this method.
                    If resXX = DocumentBuilder.DialogAction.res_CORRETTO_SENZA_STAMPA Then
                        InvoiceController.PrintInvoice(DataSession, frmDocR.GetDocumentGid(), String.Empty, False)
                    End If

                Else
                    Return False
                End If

            Finally
                ' Disposed in Finally so the form is released even when saving or printing throws.
                frmDocR.Dispose()
            End Try

            Startup.GetMainForm().ShowWaitForm()
        Else

            'emetto lo scontrino o documento non fiscale, qui non c'è problema
            CreateDocument(tipoDoc, modalitaPagamento, tmpRip, listaPagamenti)

        End If

        'associo la riga alla riparazione
        tmpRip.accontoVersato += prezzoIvato

        tmpRip.Save()

        Return True

    End Function

#End Region

#Region "emissione documento per preventivo riparazione"
    ''' <summary>
    ''' EMETTE DEL DOCUMENTO PER IL PREVENTIVO DELLA RIPARAZIONE
    ''' </summary>
    ''' <param name="tipoDoc">specificare il tipo documento da emettere. Gestiti solo fattura e documento fiscale</param>
    ''' <param name="listaPagamenti">SE LA FATTURA è pagata in contanti o altro, inserire il metodo di pagamento scelto da utilizzare nello scontrino</param>
    Friend Function SettleRepair(ByVal tipoDoc As DocumentBuilder.eTipoDocumento,
                        modalitaPagamento As DocumentBuilder.PaymentType,
                        listaPagamenti As List(Of clsPagamentoScontrino)) As Boolean

        ' Builds the final document: repair rows first, then negative rows for earlier receipts,
        ' then the invoice dialog or a receipt.
        InitializeDataLayer()

        If DataSession Is Nothing Then DataSession = New DevExpress.Xpo.Session

        Dim emesso As Boolean = False

        Try
            ' The sort is added only when none is set, so an existing sort is kept. Any failure
            ' here is swallowed and the rows keep the collection's current order.
            If tmpRiparazione.riparazioneRighe.Sorting.Count = 0 Then
                'VALORIZZO IL SORTING PER OTTENERE LE RGHE NELKLO STESSO ORDINE DI INSERIMENTO
                tmpRiparazione.riparazioneRighe.Sorting.Add(New DevExpress.Xpo.SortProperty("ID", DevExpress.Xpo.DB.SortingDirection.Ascending))
                tmpRiparazione.riparazioneRighe.Reload()
            End If
        Catch

        End Try

        Dim tmpScontrinoSingolo As docTes = Nothing
        ' Holds only the total of earlier "Doc.Non Fiscale" documents. It is passed to the invoice
        ' form and subtracted from the new document's total at the end.
        Dim totalePrecedenteDoc As Decimal = 0D

        Try
            '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
            '■■■■■■ PER IL PRECEDENTE DOCUMENTO DOVREBBE ESSERE GIà STATO INSERITO UN ACCONTO DI X
            '■■■■■■ per cui la fattura la dovrei emettere come SALDO ovvero, detraendo gli acconti pagati
            '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
            If tipoDoc = DocumentBuilder.eTipoDocumento.FATTURA Then

                'devo inserire una riga con il totale degli acconti già versati in passato
                DocumentBuilder.AddTextRow(String.Format("Totale acconto preventivo: {0}", ResourceStringResolver.GetString(358705014), tmpRiparazione.codice, tmpRiparazione.dataIngresso), ConnectedSession)

            End If
            '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■


            For Each riga In tmpRiparazione.riparazioneRighe
                ProcessRepairRow(riga)
            Next

            '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
            '■■■■■■■■■ INSERISCO I DOC FINO AD ORA EMESSI, DEVO TRASFORMARLI DA SCONTRINO O DOC PRECEDENTI IN ARTICOLI
            '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
            If tmpRiparazione.docTesCollection.Count > 0 Then
                Dim descrx As String
                ' Scontrino and the other resource-named type become negative offsetting rows.
                ' "Doc.Non Fiscale" documents add no row and are summed into totalePrecedenteDoc
                ' instead. Any other type is skipped.
                For Each doc In tmpRiparazione.docTesCollection

                    descrx = String.Empty
                    If doc.tipoDoc = "Scontrino" Then
                        descrx = "Scontrino "
                    ElseIf doc.tipoDoc = ResourceStringResolver.GetString(358647565) Then
                        descrx = "Doc. non fisc."
                    ElseIf doc.tipoDoc = "Doc.Non Fiscale" Then
                        totalePrecedenteDoc += doc.totDocIvato
                    End If

                    If Not String.IsNullOrWhiteSpace(descrx) Then

                        Dim tmpArt = DataSession.FindObject(Of articolo)(CriteriaOperator.Parse("codice = ?", "RACCONTO"))

                        ' VAT and department for the offsetting row come from the last row of the
                        ' earlier document.
                        Dim tmpIVA = DataSession.GetObjectByKey(Of codiciIVA)(doc.docRigs.Object(doc.docRigs.Count - 1).idIVA.gid)
                        Dim tmpDip = DataSession.GetObjectByKey(Of Dipartimenti)(doc.docRigs.Object(doc.docRigs.Count - 1).idDipartimento.gid)

                        'controlli
                        If CurrentCustomer Is Nothing Then CurrentCustomer = DataSession.GetObjectByKey(Of cliente)(tmpRiparazione.cliente.gid)

                        If tmpArt Is Nothing Then
                            'non esiste l'articolo "RACCONTO" che devo usare per inserire la riga con l'acconto

                            XtraMessageBox.Show("Configurare l'articolo con codice ""RACCONTO"" sul quale verrà inserito l'importo dell'acconto", "Articoli", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            ' Returning inside Try still runs ReleaseDataLayer in Finally.
                            Return False
                        End If

                        If tmpIVA Is Nothing Then
                            'importante che ci sia il codice IVA
                            XtraMessageBox.Show("Non è associato un codice IVA al soggetto acconto riparazione" & vbNewLine & "Emissione non consentita.", "codice IVA", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Return False

                        End If

                        If tmpDip Is Nothing And tipoDoc = DocumentBuilder.eTipoDocumento.SCONTRINO Then
                            'importante che ci sia il dipartimento per definire come stornare
                            XtraMessageBox.Show("Non è associato un dipartimento al soggetto acconto riparazione" & vbNewLine & "Emissione non consentita.", "Dipartimento", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Return False

                        End If


                        tmpArt.idCodiceIVA = tmpIVA
                        tmpArt.idDipartimento = tmpDip
                        ' Example: an earlier receipt of 30.00 becomes a RACCONTO row priced
                        ' 30.00, added with -1 in place of 1, so it subtracts 30.00 from the new
                        ' document.
                        tmpArt.listinoVenditaIvato = Math.Round(doc.totDocIvato, 2, MidpointRounding.AwayFromZero)
                        tmpArt.listinoVendita = PriceMath.RemoveVat(tmpArt.listinoVenditaIvato, tmpIVA.Percentuale)
                        ' Produces "<tipo> - <data> - <numDoc>".
                        tmpArt.descrizione = String.Format("{2} - {1} - {0}", doc.numDoc, doc.data, descrx)
                        tmpArt.descrizioneCassa = "Doc. storico riparazione"
                        tmpArt.sconto = 0D

                        '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
                        '■■■■■ inserisco la riga in documento
                        '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
                        DocumentBuilder.ToTmpDoc(tmpArt, ConnectedSession, -1D)

                    End If
                Next

            End If

            '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
            '■■■■■■■■ fatturo
            '■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■■
            If tipoDoc = DocumentBuilder.eTipoDocumento.FATTURA Then
                'verifico che il cliente abbia un indirizzo di fatturazione valido
                Dim err As String = String.Empty
                ' Billing data is checked before the dialog opens. An invalid customer stops the
                ' settlement with the error text from ValidateClient.
                If Not InvoiceController.ValidateClient(CurrentCustomer, err) Then
                    XtraMessageBox.Show(err, "Impossibile inserire un documento!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return False
                End If

                Dim asd As New DataEntryForm3(CurrentCustomer, ConnectedSession, New List(Of DocumentEntry), 0, Guid.Empty, DocumentBuilder.eTipoDocumento.FATTURA, Nothing)
                Try

                    asd.SetSavedGid(tmpRiparazione.gid)

                    ' Only a positive total of earlier non-fiscal documents is passed to the form.
                    If totalePrecedenteDoc > 0 Then
                        asd.SetTotalAmount(totalePrecedenteDoc)
                    End If

                    asd.SetIsCancelled(True)
                    asd.SetIsDirty(False)

                    If asd.ShowDialog(Startup.GetMainForm()) = Windows.Forms.DialogResult.OK Then
                        'salvo il documento e lo stampo
                        Dim resR = asd.GetCurrentKind()

                        If resR = DocumentBuilder.DialogAction.res_CORRETTO_SENZA_STAMPA Then
                            InvoiceController.PrintInvoice(DataSession, asd.GetDocumentGid(), String.Empty, False)
                        End If

                        emesso = True
                        ' Stays Nothing if the dialog is cancelled, which keeps the repair
                        ' unsettled.
                        tmpScontrinoSingolo = DataSession.GetObjectByKey(Of docTes)(asd.GetDocumentGid())
                    End If

                Finally
                    asd.Dispose()
                End Try
            Else
                ' Any tipoDoc other than FATTURA is emitted as SCONTRINO here.
                tmpScontrinoSingolo = CreateDocument(DocumentBuilder.eTipoDocumento.SCONTRINO, modalitaPagamento, tmpRiparazione, listaPagamenti)
                emesso = True

            End If

        Catch ex As Exception
            ' Errors are shown, not rethrown. The method then returns whatever emesso holds.
            Dim errore As New ErrorReporter("Errore manutenzione riparazioni", ex, "rev 16.052016")

            errore.ShowErrorDialog(True)
        Finally
            ReleaseDataLayer()
        End Try

        ' The repair is marked settled only when a document was emitted and loaded. The amount
        ' added excludes earlier non-fiscal totals: an invoice of 150.00 after 50.00 of non-fiscal
        ' documents adds 100.00 to accontoVersato.
        If emesso AndAlso tmpScontrinoSingolo IsNot Nothing Then
            'aggiungo il prezzo dell'acconto
            tmpRiparazione.accontoVersato += tmpScontrinoSingolo.totDocIvato - totalePrecedenteDoc
            tmpRiparazione.Saldata = True
            tmpRiparazione.Save()
        End If

        Return emesso

    End Function

    ''' <summary>
    ''' emette scontrino per inserimento mdvp o acconto
    ''' </summary>
    ''' <param name="Mdvp">modalità di pagamento usata</param>
    Friend Function CreateDocument(ByVal tipoDoc As DocumentBuilder.eTipoDocumento,
                        Mdvp As DocumentBuilder.PaymentType,
                        tmpRiparazione As riparazione,
                        listaPagamenti As List(Of clsPagamentoScontrino)) As docTes

        ' Emits a document for whatever is currently in ConnectedSession and links it to the
        ' repair when one is given. Returns the created document.
        Dim tmpRit As docTes = Nothing


        Dim doc As New DocumentBuilder(Me.DataSession)

        'stampo uno scontrino dell'importo di acconto
        Dim descrizione = "Scontrino"
        ' Only NON_FISCALE changes the description; every other type is issued as "Scontrino".
        If tipoDoc = DocumentBuilder.eTipoDocumento.NON_FISCALE Then
            descrizione = "Doc.Non Fiscale"
        End If

        tmpRit = Nothing

        Dim xpc1 As New DevExpress.Xpo.XPCollection(Of CaltevexCom.tmp.tmpDoc)(ConnectedSession)
        Dim tot As Decimal

        Try
            ' Sum of all entry amounts in ConnectedSession. If the evaluation gives Nothing, CDec
            ' yields 0.
            tot = CDec(ConnectedSession.Evaluate(GetType(CaltevexCom.tmp.tmpDoc), CriteriaOperator.Parse("Sum(immissioni.importoCifra)"), CriteriaOperator.Parse(String.Empty)))

            ' Without a payment list, a single payment of the whole total in Mdvp is used. A
            ' supplied list is used as given.
            If listaPagamenti Is Nothing Then
                listaPagamenti = New List(Of clsPagamentoScontrino) From {New clsPagamentoScontrino(Mdvp, tot)}
            End If

            tmpRit = doc.IssueDocument(xpc1, Mdvp, listaPagamenti, descrizione, CurrentCustomer, Guid.Empty, Guid.Empty, String.Empty, Nothing, False, False, Nothing)

            'metto anche l'id della riparazione al doc
            If tmpRiparazione IsNot Nothing Then
                ' The repair is reloaded by key in DataSession before being linked.
                Dim tmpRipext = DataSession.GetObjectByKey(Of riparazione)(tmpRiparazione.gid)
                tmpRit.riparazione = tmpRipext
                tmpRit.Save()
            End If

            Dim tmpMDP2 As clsDatiPagamento = Nothing

            ' Loyalty points, printing and affiliate commission happen only for SCONTRINO. A
            ' non-fiscal document is created and linked but not printed here.
            If tipoDoc = DocumentBuilder.eTipoDocumento.SCONTRINO Then
                If LoyaltyPoints.GetFlagSetting() Then
                    tmpMDP2 = CreateLoyaltyEntry(tmpRit.gid,
                             tmpRit.tipoDoc,
                             tmpRit.dataDoc)
                End If
                ctlEmissioneDocumento.PrintDocument(tmpRit, tmpMDP2, listaPagamenti, Mdvp, ctlEmissioneDocumento.LoadPrintFormat(), Startup.GetMainForm(), LicenseManager.IsLicensed())

                If AffiliateCommissions.ReadBoolSetting() Then
                    ' presentatoDa is read only when commissions are enabled.
                    If CurrentCustomer.presentatoDa IsNot Nothing Then
                        AffiliateCommissions.RecordAffiliateCommission(tmpRit)
                    End If
                End If
            End If

        Finally
            ' Disposed in Finally, also when IssueDocument or printing throws.
            xpc1.Dispose()
        End Try

        Return tmpRit

    End Function

#Region "logiche per inserimento dati fidelity"

    ''' <summary>
    ''' inserisce direttamente il punto fidelity per il documento indicato
    ''' </summary>
    ''' <param name="idDocumento"></param>
    ''' <param name="tipoDoc"></param>
    Private Function CreateLoyaltyEntry(ByVal idDocumento As Guid,
                         ByVal tipoDoc As String,
                         ByVal dataDoc As Date) As clsDatiPagamento

        ' Returns Nothing whenever no points are awarded. CreateDocument passes that on to
        ' PrintDocument.
        Dim dateChanged As Date?

        ' No customer or no customer type means no points. Only the missing type shows a warning.
        If CurrentCustomer Is Nothing Then
            Return Nothing
        End If

        If CurrentCustomer.idTipoCliente Is Nothing Then
            XtraMessageBox.Show("Assicurarsi di aver inserito il Modello Fidelity, altrimenti modificare la scheda cliente per continuare questa attività.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return Nothing
        End If

        'verifica del check della licenza
        If LicenseManager.GetLicenseStatus() <> LicenseManager.LicenseStatus.LICENSE_OK Then

            'controllo che non abbia raggiunto i punti modado versione
            Using xpc As New DevExpress.Xpo.XPCollection(Of fidelityPunto)(DataSession)
                ' Counts all fidelityPunto rows, not only this customer's. Without a valid license
                ' no points are awarded once more than 10 exist, so with 10 rows an 11th can still
                ' be added.
                If xpc.Count > 10 Then
                    XtraMessageBox.Show(
"Il modo Versione richiede l'aggiornamento del programma." & vbNewLine &
"Per informazioni vedi la scheda del tuo programma NF selezionando il pulsante sotto il tuo logo in basso a sinistra, oppure chiama lo 0123 - 4567890 e chiedi se il tuo codice licenza è ancora valido.",
                                    "Informazioni",
                                    MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return Nothing
                End If
            End Using

        End If

        Dim _fid As New LoyaltyPoints(CurrentCustomer.idCliente, CurrentCustomer.idTipoCliente.gid, CurrentCustomer.tessera)

        ' An ineligible customer gets Nothing without a message.
        If _fid.IsEligible() Then
            '■■■■■■■■ OTTIMO, ALLORA PROCEDO 
            'devo assegnare i punti
            Dim skhj = New clsDatiPagamento

            skhj.SetPreviousBalance(LoyaltyPoints.GetCustomerPoints(CurrentCustomer, dateChanged))
            skhj.SetAssignedPoints(_fid.AssignPoints(idDocumento))
            skhj.SetDeductedPoints(0)
            skhj.SetCouponPoints(0)

            _fid.AddPoints(idDocumento, skhj.GetRedeemedPoints())
            Return skhj

        End If

        '■■■■■■■■ cliente senza tessera, ritorno
        Return Nothing

    End Function

#End Region


#End Region


End Class
