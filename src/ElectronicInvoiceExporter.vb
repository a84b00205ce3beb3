' Builds an electronic invoice XML file from a stored sales document, and holds the lookup tables,
' seeding routines and settings that the export relies on. ExportInvoiceXml takes the next
' progressive number from a SequenceCounter and names the file from the seller's country code, tax
' code and that number. It writes the header through WriteHeader and the body inline, sending
' every leaf value through WriteElement. The counter is saved, and the document stamped with file
' name and code, only after the file is closed. ValidateCustomerForInvoice is meant to run before
' export, and the Seed routines fill the type tables.
Imports CALTEVEX.COM.dati
Imports System.IO
Imports System.Text
Imports System.Xml
Imports System.Globalization
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class ElectronicInvoiceExporter

    ''' <summary>
    ''' Fiscal regime codes with their descriptions, one row per regime; column 0 is the code stored
    ''' in sigla and column 1 the description. SeedFiscalRegimes inserts every row that is not yet
    ''' in the database, so a row added here becomes a record on the next seeding run.
    ''' </summary>
    Friend Shared FiscalRegimes As String(,) = {
        {"RF01", "Ordinario"},
        {"RF02", "Contribuenti minimi (art.1,c.96-117, L. 244/2007)"},
        {"RF04", "Agricoltura e attività connesse e pesca (artt.34 e 34-bis, DPR n.633/1972)"},
        {"RF05", "Vendita sali e tabacchi (art.74, c.1, DPR. n.633/1972)"},
        {"RF06", "Commercio dei fiammiferi (art.74, c.1, DPR n.633/1972)"},
        {"RF07", "Editoria (art.74, c.1, DPR n.633/1972)"},
        {"RF08", "Gestione servizi telefonia pubblica (art.74, c.1, DPR n.633/1972)"},
        {"RF09", "Rivendita documenti di trasporto pubblico e di sosta (art.74, c.1, DPR n.633/1972)"},
        {"RF10", "Intrattenimenti, giochi e altre attività di cui alla tariffa allegata al DPR n.640/72 (art.74, c.6, DPR n.633/1972)"},
        {"RF11", "Agenzie viaggi e turismo (art.74-ter, DPR n.633/1972)"},
        {"RF12", "Agriturismo (art.5, c.2, L. n.413/1991)"},
        {"RF13", "Vendite a domicilio (art.25-bis, c.6, DPR n.600/1973)"},
        {"RF14", "Rivendita di beni usati, di oggetti da collezione o d'antiquariato (art.36 DL n.41/1995)"},
        {"RF15", "Agenzie di vendite all'asta di oggetti d'arte, antiquariato o da collezione (art.40-bis DL n.41/1995)"},
        {"RF16", "IVA per cassa P.A. (art.6, c.5, DPR n.633/1972)"},
        {"RF17", "IVA per cassa (art.32-bis DL n.83/2012)"},
        {"RF18", "Altro"},
        {"RF19", "Regime forfettario (art.1, c.54-89, L. n.190/2014)"}}

    ''' <summary>
    ''' Invoice document type codes and descriptions. GetInvoiceTypeDescription searches all seven
    ''' rows, while SeedInvoiceTypes only inserts the rows whose code also appears in
    ''' InvoiceTypeCodes.
    ''' </summary>
    Friend Shared InvoiceTypes As String(,) = {
        {"TD01", "Fattura"},
        {"TD02", "Acconto/anticipo su fattura"},
        {"TD03", "Acconto/anticipo su parcella"},
        {"TD04", "Nota di credito"},
        {"TD05", "Nota di debito"},
        {"TD06", "Parcella"},
        {"TD16", "Integrazione fattura reverse charge interno"}}

    ''' <summary>
    ''' Subset of InvoiceTypes that SeedInvoiceTypes creates; with these four codes, TD03, TD05 and
    ''' TD06 are never seeded but can still be described by GetInvoiceTypeDescription.
    ''' </summary>
    Friend Shared InvoiceTypeCodes As String() = {"TD01", "TD02", "TD04", "TD16"}

    ''' <summary>
    ''' Display names indexed by eDOC_COLLEGATI value, so their order must match the enum: index 5
    ''' pairs with ProgressStatement and index 6 with DeliveryNote. LoadLinkedDocumentKinds reads
    ''' LinkedDocumentNames(value) directly, so an enum member without an entry here raises an index
    ''' error.
    ''' </summary>
    Friend Shared LinkedDocumentNames As String() =
        {"Ordine acquisto", "Contratto", "Convenzione", "Ricezione", "Fatture Collegate", "SAL", "Documento di trasporto (D.D.T.)"}

    ''' <summary>
    ''' Chargeability labels indexed by eESIGIBILITA_IVA (0 to 2). The export keeps only the first
    ''' character of a label and writes that character as the chargeability code in each summary
    ''' entry.
    ''' </summary>
    Public Shared VatChargeabilityLabels As String() = {
        ResourceStringResolver.GetString(358663105),
        ResourceStringResolver.GetString(358662961),
        ResourceStringResolver.GetString(358662945)}

    ''' <summary>
    ''' Nature codes indexed by eNATURA_OPERAZIONE_IVA, eight entries for eight members. Entry 0
    ''' belongs to NESSUNA and is never written, because every export path tests natura &gt; 0
    ''' before reading this array.
    ''' </summary>
    Public Shared VatNatureCodes As String() = {
        ResourceStringResolver.GetString(358618115),
        ResourceStringResolver.GetString(358671550),
        ResourceStringResolver.GetString(358671527),
        ResourceStringResolver.GetString(358671532),
        ResourceStringResolver.GetString(358671509),
        ResourceStringResolver.GetString(358671514),
        ResourceStringResolver.GetString(358671491),
        ResourceStringResolver.GetString(358671496)}

    ''' <summary>
    ''' Descriptions paired index by index with VatNatureCodes and read together with it in
    ''' LoadVatNatures; entry 0 uses the same resource as the code array's entry 0.
    ''' </summary>
    Public Shared VatNatureDescriptions As String() = {
        ResourceStringResolver.GetString(358618115),
        ResourceStringResolver.GetString(358671601),
        ResourceStringResolver.GetString(358671574),
        ResourceStringResolver.GetString(358671557),
        ResourceStringResolver.GetString(358671422),
        ResourceStringResolver.GetString(358671395),
        ResourceStringResolver.GetString(358671485),
        ResourceStringResolver.GetString(358671425)}

    ''' <summary>
    ''' Four rows of code and description pairs. The export reads only column 0, from row 2 when the
    ''' document has a single instalment and from row 1 when it has two or more.
    ''' </summary>
    Public Shared PaymentConditions As String(,) = {
        {ResourceStringResolver.GetString(358618115), ResourceStringResolver.GetString(358671277)},
        {ResourceStringResolver.GetString(358671239), ResourceStringResolver.GetString(358671242)},
        {ResourceStringResolver.GetString(358671333), ResourceStringResolver.GetString(358671336)},
        {ResourceStringResolver.GetString(358671297), ResourceStringResolver.GetString(358671156)}}

    ''' <summary>
    ''' Payment method codes and descriptions. Row c is seeded with the fixed identifier
    ''' PaymentMethodGuids(c), so reordering rows changes which identifier a code receives on any
    ''' database where it is seeded afterwards.
    ''' </summary>
    Public Shared PaymentMethods As String(,) = {
        {"MP01", "Contanti"},
        {"MP02", "Assegno"},
        {"MP03", "Assegno circolare"},
        {"MP04", "Contanti presso Tesoreria"},
        {"MP05", "Bonifico"},
        {"MP06", "Vaglia cambiario"},
        {"MP07", "Bollettino bancario"},
        {"MP08", "Carta di credito"},
        {"MP09", "RID"},
        {"MP10", "RID utenze"},
        {"MP11", "RID veloce"},
        {"MP12", "Riba"},
        {"MP13", "MAV"},
        {"MP14", "Quietanza erario"},
        {"MP15", "Giroconto su conti di contabilità speciale"},
        {"MP16", "Domiciliazione bancaria"},
        {"MP17", "Domiciliazione postale"},
        {"MP18", "Bollettino di c/c postale"},
        {"MP19", "SEPA Direct Debit"},
        {"MP20", "SEPA Direct Debit CORE"},
        {"MP21", "SEPA Direct Debit B2B"},
        {"MP22", "Trattenuta su somme già riscosse"}}

    ''' <summary>
    ''' Codes accepted by IsPaymentMethodCode; only five of the 22 methods are listed.
    ''' </summary>
    Public Shared PaymentMethodCodes As String() = {"MP01", "MP02", "MP03", "MP08", "MP22"}

    ''' <summary>
    ''' Fixed identifiers for seeded payment types, aligned row for row with PaymentMethods (22
    ''' entries each). Because they are constants rather than Guid.NewGuid values, a code gets the
    ''' same key on every database it is seeded into.
    ''' </summary>
    Friend Shared PaymentMethodGuids As String() = {
        "2ace89bb-0f78-4095-8541-c58cfba88da2",
        "8e8c5862-aaf0-4178-9eca-17774f0f2fbf",
        "97e178a5-d80f-4f58-b764-99b4fe13beec",
        "8f2101d5-8a41-40da-9969-f8f65df636dd",
        "eea3f36c-ac2f-41e0-b01b-49e040c38411",
        "95165c6c-2aaa-4e13-afed-47283ac258d9",
        "997c0ea5-1a8d-442c-85a5-6b7abdf411b0",
        "74fd7279-37a3-4ab1-93fb-090639adc4ab",
        "0ca6e93c-be76-441a-af5b-bdae09297364",
        "b4e8a28c-207d-4f87-9780-2b5384e7b92f",
        "aa981afe-9325-4a35-b055-7ff57f40898e",
        "749b3b81-0ffc-4ee6-baa8-24d5b011e467",
        "3a1e08b8-9f18-4883-bdf7-a280b57955ee",
        "b7679645-103d-40ea-81f6-c0a95d16883f",
        "d32d561a-a1cb-45c2-add9-d2dd1d918b86",
        "69fbf2ac-a594-4cfc-a872-7c65cc7ac5a4",
        "1c026093-32b0-4406-9fea-ec2b0bd30394",
        "79af2ead-30e4-44f8-8d43-8c2a6c5339fb",
        "627d4eaf-9515-4552-bae7-60bfc4f1f328",
        "b2fed3b4-8dbd-4a91-b053-2ebddb16d476",
        "09deb441-334c-4bf6-badd-7ef24de83d21",
        "7d9fe4f4-d067-4576-841d-c11a18b3d7f5"}

    ''' <summary>
    ''' Kinds of linked document; values 0 to 6 index LinkedDocumentNames and are compared with
    ''' tipoDoc of each entry deserialized from docTes.documentiCollegati.
    ''' </summary>
    Enum eDOC_COLLEGATI
        ORDINE_ACQUISTO
        CONTRATTO
        CONVENZIONE
        RICEZIONE
        FATTURE_COLLEGATE
        ''' <summary>
        ''' Skipped entirely during export, and removed together with DeliveryNote by
        ''' GetLinkedDocumentKinds.
        ''' </summary>
        ProgressStatement
        ''' <summary>
        ''' Exported with its own number and date element names instead of the set shared by the
        ''' other kinds.
        ''' </summary>
        DeliveryNote
    End Enum

    ''' <summary>
    ''' VAT chargeability options; values 0 to 2 index VatChargeabilityLabels and match what a VAT
    ''' code's esigibilita holds.
    ''' </summary>
    Enum eESIGIBILITA_IVA
        IMMEDIATA
        DIFFERITA
        SPLIT_PAYMENT
    End Enum

    ''' <summary>
    ''' Nature of a special or exempt VAT operation; NESSUNA (0) means none, which is why the export
    ''' emits a nature element only for values above zero.
    ''' </summary>
    Enum eNATURA_OPERAZIONE_IVA
        NESSUNA
        Article15
        N2_NON_SOGGETTE
        N3_NON_IMPONIBILI
        N4_ESENTI
        N5_REG_MARGINE
        N6_REVERSE_CHARGE
        N7_ASSOLTA_ALTRO_STATO_UE
    End Enum

    ''' <summary>
    ''' Case-sensitive membership test against the five-code PaymentMethodCodes list, not the full
    ''' PaymentMethods table; Nothing or an unlisted code gives False.
    ''' </summary>
    Friend Shared Function IsPaymentMethodCode(code As String) As Boolean
        Return PaymentMethodCodes.Contains(code)
    End Function

    ''' <summary>
    ''' Runs the checks in a fixed order: current company, company loadable in the session, its
    ''' country code, tax code and fiscal regime, then the customer's recipient code, nation and
    ''' identifiers. The first hard failure shows a warning and returns False; two soft checks ask a
    ''' yes or no question and stop only on No. True means every check passed or was accepted.
    ''' </summary>
    Friend Shared Function ValidateCustomerForInvoice(xpSession As DevExpress.Xpo.Session, customer As cliente) As Boolean
        If Startup.GetCurrentCompany() Is Nothing Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358673651), ResourceStringResolver.GetString(358673425), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        ' The seller is loaded through the caller's session by the current company's gid; Nothing
        ' here means that key was not found in it.
        Dim seller As Company = xpSession.GetObjectByKey(Of Company)(Startup.GetCurrentCompany().gid)
        If seller Is Nothing Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358673506), ResourceStringResolver.GetString(358673425), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        ' Country code and tax code both go into the export file name and the sender id, so a
        ' blank value stops validation here.
        If String.IsNullOrWhiteSpace(seller.siglaNazione) Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358673289), ResourceStringResolver.GetString(358673425), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        If String.IsNullOrWhiteSpace(seller.cf) Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358673269), ResourceStringResolver.GetString(358673425), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        If seller.regimeFiscale Is Nothing Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358672953), ResourceStringResolver.GetString(358673425), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        ' Only Nothing fails here; an empty recipient code passes this check. The message is
        ' formatted with the customer's RagioneSociale.
        If customer.codiceDestinatario Is Nothing Then
            XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358672879), customer.RagioneSociale), ResourceStringResolver.GetString(358673425), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        ' Short-circuit AndAlso shows the question only when the recipient code equals this
        ' specific resource value and no PEC address is set. WriteTransmissionData tests the same
        ' value, so continuing produces a file without the PEC element.
        If customer.codiceDestinatario = ResourceStringResolver.GetString(358672681) AndAlso String.IsNullOrWhiteSpace(customer.PEC) AndAlso XtraMessageBox.Show(ResourceStringResolver.GetString(358672667), ResourceStringResolver.GetString(358684603), MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.No Then
            Return False
        End If

        ' WriteHeader and WriteCustomerPersonalData read idNazione.sigla without a Nothing test,
        ' so this check has to pass before any export of the customer.
        If customer.idNazione Is Nothing Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358684562), ResourceStringResolver.GetString(358673425), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        ' A company customer without a VAT number is a soft warning: the user may continue, and
        ' the next check still decides whether a tax code alone is enough.
        If String.IsNullOrWhiteSpace(customer.PIVA) AndAlso Not customer.personaFisica AndAlso XtraMessageBox.Show(ResourceStringResolver.GetString(358684475), ResourceStringResolver.GetString(358684386), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            Return False
        End If

        ' Hard stop regardless of the earlier answer: a customer with neither a tax code nor a VAT
        ' number cannot pass.
        If String.IsNullOrWhiteSpace(customer.CF) AndAlso String.IsNullOrWhiteSpace(customer.PIVA) Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358684382), ResourceStringResolver.GetString(358684224), MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Accepts a recipient code of exactly six or seven characters. Length counts every character,
    ''' spaces included, since the value is not trimmed: "ABC1234" gives True, "12345" gives False,
    ''' Nothing or blank gives False.
    ''' </summary>
    Friend Shared Function IsValidRecipientCode(code As String) As Boolean
        If String.IsNullOrWhiteSpace(code) Then
            Return False
        End If
        If code.Length = 7 Then
            Return True
        End If
        If code.Length = 6 Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Writes the invoice file for doc and returns its full path, or String.Empty when the first
    ''' prompt is declined or the document type is missing. Elements are written in strict nesting
    ''' order, so each WriteStartElement below is paired with a WriteEndElement further down in the
    ''' same branch.
    ''' </summary>
    Friend Shared Function ExportInvoiceXml(doc As docTes) As String
        ' The question is asked only when LoadElectronicInvoicing returns False and the document
        ' has no series; in every other case export goes on without asking.
        If Not InvoiceController.LoadElectronicInvoicing() AndAlso doc.serie Is Nothing AndAlso XtraMessageBox.Show(ResourceStringResolver.GetString(358684052), ResourceStringResolver.GetString(358683991), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            Return String.Empty
        End If

        ' Startup.GetCurrentCompany() is dereferenced directly, so a current company must exist;
        ' ValidateCustomerForInvoice is the check that rejects a missing one.
        Dim seller As Company = doc.Session.GetObjectByKey(Of Company)(Startup.GetCurrentCompany().gid)
        ' Lines are sorted by a fixed property and reloaded, so the line loop below, and with it
        ' the order in which summary entries are added, follows that sort rather than load order.
        doc.docRigs.Sorting.Add(New SortProperty(ResourceStringResolver.GetString(358646766), SortingDirection.Ascending))
        doc.docRigs.Reload()
        Dim filePath As String = String.Empty

        ' The counter key is two fixed names plus Guid.Empty, the same key
        ' GetNextProgressiveNumber and SetProgressiveNumber use, so those functions read and
        ' change the number this export consumes. Saving it is deferred until the file has been
        ' written.
        Using counter As New SequenceCounter(doc.Session.DataLayer, ResourceStringResolver.GetString(358683827), ResourceStringResolver.GetString(358683833), Guid.Empty)
            Dim progressive As Integer = counter.Increment(False)
            ' The formatted progressive code goes into both the file name and the transmission
            ' data, so the two always carry the same value.
            Dim progressiveCode As String = String.Format(ResourceStringResolver.GetString(358683789), progressive)
            ' The file name depends only on the seller's country code, tax code and progressive
            ' code, so a repeated progressive code for the same seller maps to the same path.
            Dim fileName As String = String.Format(ResourceStringResolver.GetString(358683902), seller.siglaNazione, seller.cf, progressiveCode)
            filePath = Path.Combine(GetInvoiceOutputFolder(), fileName)

            ' False for append means an existing file with that name is overwritten; Encoding.UTF8
            ' writes a byte order mark before the XML declaration.
            Using sw As New StreamWriter(filePath, False, Encoding.UTF8)
                Using writer As New XmlTextWriter(sw)
                    ' True writes standalone="yes" in the XML declaration; the indentation
                    ' settings only affect layout.
                    writer.WriteStartDocument(True)
                    writer.Formatting = System.Xml.Formatting.Indented
                    writer.Indentation = 3
                    writer.WriteStartElement(ResourceStringResolver.GetString(358683883))

                    ' The root version defaults to one value and switches to the other when the
                    ' recipient code is six characters long. WriteTransmissionData applies the
                    ' same six-character test to pick its format value from the same two
                    ' resources, so both places have to change together to stay in agreement.
                    Dim version As String = ResourceStringResolver.GetString(358662988)
                    If Not String.IsNullOrWhiteSpace(doc.idCliente.codiceDestinatario) AndAlso doc.idCliente.codiceDestinatario.Length = 6 Then
                        version = ResourceStringResolver.GetString(358662832)
                    End If
                    ' Root attributes must be written right after the root start element and
                    ' before WriteHeader adds a child, since XmlTextWriter raises an error for
                    ' attributes once element content has started.
                    WriteRootAttributes(writer, version)
                    WriteHeader(doc, seller, progressiveCode, writer)

                    ' Three nested elements open here: the outer body, a general data block and,
                    ' inside it, the document data block. The third closes after the note, the
                    ' second after linked documents and carrier data, and the first near the end
                    ' of the method.
                    writer.WriteStartElement(ResourceStringResolver.GetString(358683854))
                    writer.WriteStartElement(ResourceStringResolver.GetString(358683683))
                    writer.WriteStartElement(ResourceStringResolver.GetString(358683678))

                    ' A missing document type stops the export. The return comes before
                    ' counter.Save and doc.Save, so neither the progressive number nor the
                    ' document's export fields are stored.
                    If doc.eTipoDoc Is Nothing Then
                        XtraMessageBox.Show(ResourceStringResolver.GetString(358683762), ResourceStringResolver.GetString(358683644), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return String.Empty
                    End If

                    WriteElement(writer, ResourceStringResolver.GetString(358683611), doc.eTipoDoc.sigla)
                    WriteElement(writer, ResourceStringResolver.GetString(358683447), ResourceStringResolver.GetString(358683448))
                    WriteElement(writer, ResourceStringResolver.GetString(358683438), doc.dataDoc.ToString(ResourceStringResolver.GetString(358618186)))
                    ' Without a series, the stored number string sNumDoc is written as is; with a
                    ' series, numDoc and the series code are combined through a format resource.
                    If doc.serie Is Nothing Then
                        WriteElement(writer, ResourceStringResolver.GetString(358683413), doc.sNumDoc)
                    Else
                        WriteElement(writer, ResourceStringResolver.GetString(358683413), String.Format(ResourceStringResolver.GetString(358667572), doc.numDoc, doc.serie.serie))
                    End If

                    ' The stamp block is added only for a positive amount. InvariantCulture keeps
                    ' a period as the decimal separator whatever the machine's regional settings.
                    If doc.importoBollo > 0 Then
                        writer.WriteStartElement(ResourceStringResolver.GetString(358683398))
                        WriteElement(writer, ResourceStringResolver.GetString(358683510), ResourceStringResolver.GetString(358683490))
                        WriteElement(writer, ResourceStringResolver.GetString(358683499), doc.importoBollo.ToString(ResourceStringResolver.GetString(358669822), CultureInfo.InvariantCulture))
                        writer.WriteEndElement()
                    End If

                    ' The total comes from the stored totDocIvato, not from the lines below, so it
                    ' reflects whatever the document record holds.
                    WriteElement(writer, ResourceStringResolver.GetString(358683462), doc.totDocIvato.ToString(ResourceStringResolver.GetString(358669822), CultureInfo.InvariantCulture))
                    If Not String.IsNullOrWhiteSpace(doc.note) Then
                        WriteElement(writer, ResourceStringResolver.GetString(358683323), doc.note)
                    End If
                    writer.WriteEndElement()

                    ' documentiCollegati holds a JSON array of clsDocCollegato entries, and each
                    ' entry opens one element named after its kind. A parse error, or any other
                    ' exception in the loop, is caught and shown through ErrorReporter, and the
                    ' export goes on with the carrier section.
                    If Not String.IsNullOrWhiteSpace(doc.documentiCollegati) Then
                        Dim linkedDocs As List(Of clsDocCollegato) = Nothing
                        Try
                            linkedDocs = Newtonsoft.Json.JsonConvert.DeserializeObject(Of List(Of clsDocCollegato))(doc.documentiCollegati)
                            For Each linked As clsDocCollegato In linkedDocs
                                Select Case linked.tipoDoc
                                    Case eDOC_COLLEGATI.ORDINE_ACQUISTO
                                        writer.WriteStartElement(ResourceStringResolver.GetString(358683309))
                                    Case eDOC_COLLEGATI.CONTRATTO
                                        writer.WriteStartElement(ResourceStringResolver.GetString(358683266))
                                    Case eDOC_COLLEGATI.CONVENZIONE
                                        writer.WriteStartElement(ResourceStringResolver.GetString(358683390))
                                    Case eDOC_COLLEGATI.RICEZIONE
                                        writer.WriteStartElement(ResourceStringResolver.GetString(358683368))
                                    Case eDOC_COLLEGATI.FATTURE_COLLEGATE
                                        writer.WriteStartElement(ResourceStringResolver.GetString(358683332))
                                    ' Continue For leaves before any element is opened, so the
                                    ' WriteEndElement below is skipped for this kind as well.
                                    Case eDOC_COLLEGATI.ProgressStatement
                                        Continue For
                                    Case eDOC_COLLEGATI.DeliveryNote
                                        writer.WriteStartElement(ResourceStringResolver.GetString(358683195))
                                End Select

                                ' Every kind except delivery notes shares the same children:
                                ' number, date, and the convention, CUP and CIG values, each
                                ' written only when not blank.
                                If linked.tipoDoc <> eDOC_COLLEGATI.DeliveryNote Then
                                    WriteElement(writer, ResourceStringResolver.GetString(358683181), linked.numDoc)
                                    WriteElement(writer, ResourceStringResolver.GetString(358683438), linked.dataDoc.ToString(ResourceStringResolver.GetString(358618186)))
                                    If Not String.IsNullOrWhiteSpace(linked.convenzione) Then
                                        WriteElement(writer, ResourceStringResolver.GetString(358683163), linked.convenzione)
                                    End If
                                    If Not String.IsNullOrWhiteSpace(linked.CUP) Then
                                        WriteElement(writer, ResourceStringResolver.GetString(358683259), linked.CUP)
                                    End If
                                    If Not String.IsNullOrWhiteSpace(linked.CIG) Then
                                        WriteElement(writer, ResourceStringResolver.GetString(358683243), linked.CIG)
                                    End If
                                Else
                                    ' Delivery notes use their own number and date element names
                                    ' and carry no convention, CUP or CIG.
                                    WriteElement(writer, ResourceStringResolver.GetString(358683227), linked.numDoc)
                                    WriteElement(writer, ResourceStringResolver.GetString(358683211), linked.dataDoc.ToString(ResourceStringResolver.GetString(358618186)))
                                End If
                                writer.WriteEndElement()
                            Next
                        Catch ex As Exception
                            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358683069), ex, ResourceStringResolver.GetString(358683123))
                            reporter.ShowErrorDialog(True)
                        End Try
                    End If

                    ' The transport block appears only when the document has a carrier. Its VAT id
                    ' goes through WriteVatId, which omits the whole element when the carrier has
                    ' no VAT number, while the name block is always written.
                    If doc.idVettore IsNot Nothing Then
                        writer.WriteStartElement(ResourceStringResolver.GetString(358682880))
                        writer.WriteStartElement(ResourceStringResolver.GetString(358683004))
                        ' idVettore.idNazione is read without a Nothing test, so the carrier needs
                        ' a nation for the export to get past this line.
                        WriteVatId(writer, doc.idVettore.idNazione.sigla, doc.idVettore.PIVA)
                        writer.WriteStartElement(ResourceStringResolver.GetString(358682960))
                        WriteElement(writer, ResourceStringResolver.GetString(358682945), doc.idVettore.descrizione)
                        writer.WriteEndElement()
                        writer.WriteEndElement()

                        ' The first datiFatt entry supplies transport reason, appearance, weight
                        ' text and alternate destination, so a document with a carrier needs at
                        ' least one such entry.
                        If Not String.IsNullOrWhiteSpace(doc.datiFatt.Object(0).causaleTrasporto) Then
                            WriteElement(writer, ResourceStringResolver.GetString(358682813), doc.datiFatt.Object(0).causaleTrasporto)
                        End If
                        If Not String.IsNullOrWhiteSpace(doc.nColli) Then
                            WriteElement(writer, ResourceStringResolver.GetString(358682772), doc.nColli)
                        End If
                        If Not String.IsNullOrWhiteSpace(doc.datiFatt.Object(0).aspettoBeni) Then
                            WriteElement(writer, ResourceStringResolver.GetString(358682754), doc.datiFatt.Object(0).aspettoBeni)
                        End If
                        ' The weight text only decides whether weight data is written; the value
                        ' written is the numeric dPESO, preceded by the unit of measure when uma
                        ' is set.
                        If Not String.IsNullOrWhiteSpace(doc.datiFatt.Object(0).peso) Then
                            If Not String.IsNullOrWhiteSpace(doc.uma) Then
                                WriteElement(writer, ResourceStringResolver.GetString(358682864), doc.uma)
                            End If
                            WriteElement(writer, ResourceStringResolver.GetString(358682858), doc.dPESO.ToString(ResourceStringResolver.GetString(358669822), CultureInfo.InvariantCulture))
                        End If
                        ' A default Date has zero ticks, so this leaves out a transport start date
                        ' that was never set.
                        If doc.dataInizioTrasporto.Ticks > 10L Then
                            WriteElement(writer, ResourceStringResolver.GetString(358682842), doc.dataInizioTrasporto.ToString(ResourceStringResolver.GetString(358682678)))
                        End If

                        ' Delivery address: the alternate destination from the first datiFatt
                        ' entry when it is filled in, otherwise the customer's own address; the
                        ' province is uppercased in both cases.
                        writer.WriteStartElement(ResourceStringResolver.GetString(358682668))
                        If Not String.IsNullOrWhiteSpace(doc.datiFatt.Object(0).destinazioneAlt2) Then
                            WriteElement(writer, ResourceStringResolver.GetString(358682648), doc.datiFatt.Object(0).destinazioneAlt1)
                            WriteElement(writer, ResourceStringResolver.GetString(358682632), doc.datiFatt.Object(0).dCAP)
                            WriteElement(writer, ResourceStringResolver.GetString(358682750), doc.datiFatt.Object(0).dCity)
                            If Not String.IsNullOrWhiteSpace(doc.datiFatt.Object(0).dProv) Then
                                WriteElement(writer, ResourceStringResolver.GetString(358682723), doc.datiFatt.Object(0).dProv.ToUpper())
                            End If
                            ' The stored nation value is looked up in nazione through a criteria
                            ' resource; when no record or no code is found, a fixed fallback code
                            ' is written so the element is still present.
                            If doc.datiFatt.Object(0).Nazione IsNot Nothing Then
                                Dim country As nazione = doc.Session.FindObject(Of nazione)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358682707), doc.datiFatt.Object(0).Nazione))
                                If country IsNot Nothing AndAlso Not String.IsNullOrWhiteSpace(country.sigla) Then
                                    WriteElement(writer, ResourceStringResolver.GetString(358682703), country.sigla)
                                Else
                                    WriteElement(writer, ResourceStringResolver.GetString(358682703), ResourceStringResolver.GetString(358675001))
                                End If
                            End If
                        Else
                            WriteElement(writer, ResourceStringResolver.GetString(358682648), doc.idCliente.indirizzo)
                            WriteElement(writer, ResourceStringResolver.GetString(358682632), doc.idCliente.CAP)
                            WriteElement(writer, ResourceStringResolver.GetString(358682750), doc.idCliente.city)
                            If Not String.IsNullOrWhiteSpace(doc.idCliente.provincia) Then
                                WriteElement(writer, ResourceStringResolver.GetString(358682723), doc.idCliente.provincia.ToUpper())
                            End If
                            If doc.idCliente.idNazione IsNot Nothing Then
                                WriteElement(writer, ResourceStringResolver.GetString(358682703), doc.idCliente.idNazione.sigla)
                            End If
                        End If
                        writer.WriteEndElement()
                        writer.WriteEndElement()
                    End If
                    ' Closes the second body block; the sections below go directly inside the
                    ' outer body element.
                    writer.WriteEndElement()

                    ' Opens the goods and services block, which holds one element per document
                    ' line followed by one element per summary entry.
                    writer.WriteStartElement(ResourceStringResolver.GetString(358686641))
                    Dim summary As New clsRiepilogoFattura()
                    For Each row As docRig In doc.docRigs
                        writer.WriteStartElement(ResourceStringResolver.GetString(358686635))
                        WriteElement(writer, ResourceStringResolver.GetString(358686596), row.nRiga.ToString(ResourceStringResolver.GetString(358686706), CultureInfo.InvariantCulture))
                        writer.WriteStartElement(ResourceStringResolver.GetString(358686715))
                        ' Lines without an article get the same placeholder value for both code
                        ' type and code value.
                        If row.idArticolo Is Nothing Then
                            WriteElement(writer, ResourceStringResolver.GetString(358686676), ResourceStringResolver.GetString(358686661))
                            WriteElement(writer, ResourceStringResolver.GetString(358686515), ResourceStringResolver.GetString(358686661))
                        Else
                            ' The barcode is preferred when the article has at least one and the
                            ' first is not blank; otherwise the internal article code is written
                            ' with its own code type. Only the first barcode is ever considered.
                            Dim useInternalCode As Boolean = row.idArticolo.CodiciABarres.Count = 0
                            If row.idArticolo.CodiciABarres.Count > 0 AndAlso String.IsNullOrWhiteSpace(row.idArticolo.CodiciABarres.Object(0).codiceABarre) Then
                                useInternalCode = True
                            End If
                            If useInternalCode Then
                                WriteElement(writer, ResourceStringResolver.GetString(358686676), ResourceStringResolver.GetString(358686510))
                                WriteElement(writer, ResourceStringResolver.GetString(358686515), row.idArticolo.idArticolo)
                            Else
                                WriteElement(writer, ResourceStringResolver.GetString(358686676), ResourceStringResolver.GetString(358686490))
                                WriteElement(writer, ResourceStringResolver.GetString(358686515), row.idArticolo.CodiciABarres.Object(0).codiceABarre)
                            End If
                        End If
                        writer.WriteEndElement()

                        WriteElement(writer, ResourceStringResolver.GetString(358682754), row.descrizione)
                        WriteElement(writer, ResourceStringResolver.GetString(358686464), row.Qta.ToString(ResourceStringResolver.GetString(358669822), CultureInfo.InvariantCulture))
                        WriteElement(writer, ResourceStringResolver.GetString(358686579), row.listinoNetto.ToString(ResourceStringResolver.GetString(358686572), CultureInfo.InvariantCulture))

                        ' Line amount is net list price times quantity before discount, e.g. 12.50
                        ' × 4 = 50.00. Unit price and line total use a different number format
                        ' resource from quantity and rates.
                        Dim lineTotal As Decimal = row.listinoNetto * row.Qta
                        ' A positive sconto is written as one discount type and a negative one as
                        ' the other, always as an absolute value; the line total is then adjusted
                        ' by PriceMath.SubtractPercent using the signed value.
                        If row.sconto <> 0 Then
                            writer.WriteStartElement(ResourceStringResolver.GetString(358686558))
                            WriteElement(writer, ResourceStringResolver.GetString(358686388), IIf(row.sconto > 0, ResourceStringResolver.GetString(358686395), ResourceStringResolver.GetString(358686368)))
                            WriteElement(writer, ResourceStringResolver.GetString(358686377), Math.Abs(row.sconto).ToString(ResourceStringResolver.GetString(358669822), CultureInfo.InvariantCulture))
                            writer.WriteEndElement()
                            lineTotal = PriceMath.SubtractPercent(lineTotal, row.sconto)
                        End If
                        WriteElement(writer, ResourceStringResolver.GetString(358686343), lineTotal.ToString(ResourceStringResolver.GetString(358686572), CultureInfo.InvariantCulture))

                        ' Each line builds a clsRigaFattura holding the VAT code gid, rate,
                        ' discounted net amount, first character of the chargeability label and
                        ' nature when above zero. It is passed to summary.add, and
                        ' summary.riepilogo later yields the entries written after the loop.
                        Dim line As New clsRigaFattura()
                        If row.idIVA IsNot Nothing Then
                            WriteElement(writer, ResourceStringResolver.GetString(358686450), row.idIVA.Percentuale.ToString(ResourceStringResolver.GetString(358669822), CultureInfo.InvariantCulture))
                            line.gidIVA = row.idIVA.gid
                            line.aliquotaIVA = row.idIVA.Percentuale
                            line.importoNettoIva = lineTotal
                            ' esigibilita indexes VatChargeabilityLabels directly, so a stored
                            ' value outside 0 to 2 raises an index error.
                            line.esigibilita = VatChargeabilityLabels(row.idIVA.esigibilita).Substring(0, 1)
                            If row.idIVA.natura > 0 Then
                                WriteElement(writer, ResourceStringResolver.GetString(358686432), VatNatureCodes(row.idIVA.natura))
                                line.natura = row.idIVA.natura
                            End If
                            If Not String.IsNullOrWhiteSpace(row.idIVA.riferimentoNormativo) Then
                                line.riferimentoNormativo = row.idIVA.riferimentoNormativo
                            End If
                            summary.add(line)
                        Else
                            ' A line without its own VAT code falls back to a code found by a
                            ' fixed criterion, whose data is then used exactly as a line's own
                            ' code would be.
                            Dim defaultVat As codiciIVA = doc.Session.FindObject(Of codiciIVA)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358686421)))
                            If defaultVat IsNot Nothing Then
                                WriteElement(writer, ResourceStringResolver.GetString(358686450), defaultVat.Percentuale.ToString(ResourceStringResolver.GetString(358669822), CultureInfo.InvariantCulture))
                                line.gidIVA = defaultVat.gid
                                line.aliquotaIVA = defaultVat.Percentuale
                                line.importoNettoIva = lineTotal
                                line.esigibilita = VatChargeabilityLabels(defaultVat.esigibilita).Substring(0, 1)
                                If defaultVat.natura > 0 Then
                                    WriteElement(writer, ResourceStringResolver.GetString(358686432), VatNatureCodes(defaultVat.natura))
                                    line.natura = defaultVat.natura
                                End If
                                If Not String.IsNullOrWhiteSpace(defaultVat.riferimentoNormativo) Then
                                    line.riferimentoNormativo = defaultVat.riferimentoNormativo
                                End If
                                summary.add(line)
                            Else
                                ' With no fallback code either, a fixed rate value is written and
                                ' no summary entry is added, so this line's amount appears in no
                                ' summary block.
                                WriteElement(writer, ResourceStringResolver.GetString(358686450), ResourceStringResolver.GetString(358686414))
                            End If
                        End If
                        writer.WriteEndElement()
                    Next

                    ' One summary element per entry from riepilogo; imposta is read from the entry
                    ' rather than computed here, and the rate uses its own format resource.
                    For Each summaryLine As clsRigaFattura In summary.riepilogo
                        writer.WriteStartElement(ResourceStringResolver.GetString(358686258))
                        WriteElement(writer, ResourceStringResolver.GetString(358686450), summaryLine.aliquotaIVA.ToString(ResourceStringResolver.GetString(358686254), CultureInfo.InvariantCulture))
                        If summaryLine.natura > 0 Then
                            WriteElement(writer, ResourceStringResolver.GetString(358686432), VatNatureCodes(summaryLine.natura))
                        End If
                        WriteElement(writer, ResourceStringResolver.GetString(358686231), summaryLine.importoNettoIva.ToString(ResourceStringResolver.GetString(358669822), CultureInfo.InvariantCulture))
                        WriteElement(writer, ResourceStringResolver.GetString(358686223), summaryLine.imposta.ToString(ResourceStringResolver.GetString(358669822), CultureInfo.InvariantCulture))
                        WriteElement(writer, ResourceStringResolver.GetString(358686321), summaryLine.esigibilita)
                        If Not String.IsNullOrWhiteSpace(summaryLine.riferimentoNormativo) Then
                            WriteElement(writer, ResourceStringResolver.GetString(358686314), summaryLine.riferimentoNormativo)
                        End If
                        writer.WriteEndElement()
                    Next
                    writer.WriteEndElement()

                    ' Payment data is written only when the document has a payment condition and
                    ' at least one instalment; one instalment selects PaymentConditions row 2, two
                    ' or more select row 1.
                    If doc.idPagamento IsNot Nothing AndAlso doc.pagamenti.Count > 0 Then
                        writer.WriteStartElement(ResourceStringResolver.GetString(358686273))
                        If doc.pagamenti.Count < 2 Then
                            WriteElement(writer, ResourceStringResolver.GetString(358686141), PaymentConditions(2, 0))
                        Else
                            WriteElement(writer, ResourceStringResolver.GetString(358686141), PaymentConditions(1, 0))
                        End If
                        For Each payment As docTesPagamento In doc.pagamenti
                            writer.WriteStartElement(ResourceStringResolver.GetString(358686099))
                            If payment.idTipoPagamento IsNot Nothing Then
                                WriteElement(writer, ResourceStringResolver.GetString(358686088), payment.idTipoPagamento.sigla)
                            End If
                            ' Due date and amount are always written; the method code only when
                            ' the instalment has a payment type, and bank and IBAN only when
                            ' present.
                            WriteElement(writer, ResourceStringResolver.GetString(358686176), payment.dataScadenza.ToString(ResourceStringResolver.GetString(358618186)))
                            WriteElement(writer, ResourceStringResolver.GetString(358686148), payment.importo.ToString(ResourceStringResolver.GetString(358669822), CultureInfo.InvariantCulture))
                            If payment.banca IsNot Nothing Then
                                ' The bank name is passed through DateFormatter.Truncate with a
                                ' limit of 80.
                                WriteElement(writer, ResourceStringResolver.GetString(358686015), DateFormatter.Truncate(payment.banca.descrizione, 80))
                            End If
                            If Not String.IsNullOrWhiteSpace(payment.IBAN) Then
                                ' The IBAN is passed through IbanValidator.StripSeparators before
                                ' being written.
                                WriteElement(writer, ResourceStringResolver.GetString(358685973), IbanValidator.StripSeparators(payment.IBAN))
                            End If
                            writer.WriteEndElement()
                        Next
                        writer.WriteEndElement()
                    End If

                    ' Closes the outer body element and then the root; WriteEndDocument closes any
                    ' element still open, and Flush pushes buffered output to the StreamWriter
                    ' before the Using blocks dispose.
                    writer.WriteEndElement()
                    writer.WriteEndElement()
                    writer.WriteEndDocument()
                    writer.Flush()
                End Using

                ' Runs after the XML writer has been disposed, which closes the file; with the
                ' flag at its default of True, the folder containing the new file is opened.
                If IsAutoSendEnabled() Then
                    FileUtilities.OpenContainingFolder(filePath, True)
                End If
            End Using

            ' Counter and document are saved only when writing ended without an exception, so a
            ' failed write leaves the progressive number unsaved. FE_Status is reset to 0, and
            ' FE_FName and FE_PI record this export's file name and progressive code.
            counter.Save()
            doc.FE_Status = CShort(0)
            doc.FE_FName = fileName
            doc.FE_PI = progressiveCode
            doc.Save()
        End Using

        Return filePath
    End Function

    ''' <summary>
    ''' Writes one leaf element with the given name and value. Any exception is caught and shown in
    ''' a dialog naming the element and giving either a null marker or the value, then the export
    ''' continues with the next element.
    ''' </summary>
    Private Shared Sub WriteElement(ByRef writer As XmlTextWriter, name As String, value As Object)
        Try
            writer.WriteStartElement(name)
            writer.WriteValue(value)
            writer.WriteEndElement()
        Catch ex As Exception
            Dim reporter As ErrorReporter
            reporter = New ErrorReporter(ResourceStringResolver.GetString(358685976), ex, ResourceStringResolver.GetString(358686059))
            reporter.SetDetails(String.Format(ResourceStringResolver.GetString(358685883), name))
            If value Is Nothing Then
                With reporter
                    .SetDetails(.GetDetails() & ResourceStringResolver.GetString(358685864))
                End With
            Else
                With reporter
                    .SetDetails(.GetDetails() & String.Format(ResourceStringResolver.GetString(358685825), value))
                End With
            End If
            reporter.ShowErrorDialog(True)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the root attributes: the version chosen by the caller, one prefixed attribute through
    ''' the four-string overload (prefix, local name, no namespace URI, value), and three fixed
    ''' attributes.
    ''' </summary>
    Private Shared Sub WriteRootAttributes(ByRef writer As XmlTextWriter, version As String)
        writer.WriteAttributeString(ResourceStringResolver.GetString(358685949), version)
        writer.WriteAttributeString(ResourceStringResolver.GetString(358685932), ResourceStringResolver.GetString(358685904), Nothing, ResourceStringResolver.GetString(358685913))
        writer.WriteAttributeString(ResourceStringResolver.GetString(358685742), ResourceStringResolver.GetString(358685712))
        writer.WriteAttributeString(ResourceStringResolver.GetString(358685788), ResourceStringResolver.GetString(358685772))
        writer.WriteAttributeString(ResourceStringResolver.GetString(358685596), ResourceStringResolver.GetString(358685685))
    End Sub

    ''' <summary>
    ''' Writes the transmission block: sender id from the seller's country code and tax code, the
    ''' progressive code, the format value, the recipient code and, when applicable, the PEC
    ''' address. The parameters are ByRef but none is reassigned.
    ''' </summary>
    Private Shared Sub WriteTransmissionData(ByRef doc As docTes, ByRef seller As Company, ByRef progressiveCode As String, ByRef writer As XmlTextWriter)
        writer.WriteStartElement(ResourceStringResolver.GetString(358685519))
        writer.WriteStartElement(ResourceStringResolver.GetString(358685350))
        writer.WriteStartElement(ResourceStringResolver.GetString(358685331))
        writer.WriteValue(seller.siglaNazione)
        writer.WriteEndElement()
        writer.WriteStartElement(ResourceStringResolver.GetString(358685317))
        writer.WriteValue(seller.cf)
        writer.WriteEndElement()
        writer.WriteEndElement()

        writer.WriteStartElement(ResourceStringResolver.GetString(358685428))
        writer.WriteValue(progressiveCode)
        writer.WriteEndElement()

        writer.WriteStartElement(ResourceStringResolver.GetString(358685423))
        ' Same six-character rule as the root version in ExportInvoiceXml: a blank code, or a code
        ' of any other length, takes the default format value, so a seven-character code gives the
        ' default and a six-character code the alternate.
        If String.IsNullOrWhiteSpace(doc.idCliente.codiceDestinatario) Then
            writer.WriteValue(ResourceStringResolver.GetString(358662988))
        ElseIf doc.idCliente.codiceDestinatario.Length = 6 Then
            writer.WriteValue(ResourceStringResolver.GetString(358662832))
        Else
            writer.WriteValue(ResourceStringResolver.GetString(358662988))
        End If
        writer.WriteEndElement()

        writer.WriteStartElement(ResourceStringResolver.GetString(358685381))
        ' The recipient code is written as stored, with no trimming or length check.
        writer.WriteValue(doc.idCliente.codiceDestinatario)
        writer.WriteEndElement()

        ' PEC is written only when the recipient code is the specific value also tested in
        ' ValidateCustomerForInvoice and an address is present.
        If doc.idCliente.codiceDestinatario = ResourceStringResolver.GetString(358672681) AndAlso Not String.IsNullOrWhiteSpace(doc.idCliente.PEC) Then
            writer.WriteStartElement(ResourceStringResolver.GetString(358685242))
            writer.WriteValue(doc.idCliente.PEC)
            writer.WriteEndElement()
        End If
        writer.WriteEndElement()
    End Sub

    ''' <summary>
    ''' Writes a country code and identifier pair; a blank identifier skips the whole element, so
    ''' callers get no VAT id block at all rather than an empty one.
    ''' </summary>
    Private Shared Sub WriteVatId(writer As XmlTextWriter, countryCode As String, vatNumber As String)
        If String.IsNullOrWhiteSpace(vatNumber) Then
            Return
        End If
        writer.WriteStartElement(ResourceStringResolver.GetString(358685204))
        WriteElement(writer, ResourceStringResolver.GetString(358685331), countryCode)
        WriteElement(writer, ResourceStringResolver.GetString(358685317), vatNumber)
        writer.WriteEndElement()
    End Sub

    ''' <summary>
    ''' Each address part is optional and left out when blank, and the province is uppercased. The
    ''' element names are shared with the carrier's delivery address in ExportInvoiceXml.
    ''' </summary>
    Private Shared Sub WriteAddress(writer As XmlTextWriter, street As String, streetNumber As String, cap As String, city As String, province As String, countryCode As String)
        writer.WriteStartElement(ResourceStringResolver.GetString(358685187))
        If Not String.IsNullOrWhiteSpace(street) Then
            WriteElement(writer, ResourceStringResolver.GetString(358682648), street)
        End If
        If Not String.IsNullOrWhiteSpace(streetNumber) Then
            WriteElement(writer, ResourceStringResolver.GetString(358685302), streetNumber)
        End If
        If Not String.IsNullOrWhiteSpace(cap) Then
            WriteElement(writer, ResourceStringResolver.GetString(358682632), cap)
        End If
        If Not String.IsNullOrWhiteSpace(city) Then
            WriteElement(writer, ResourceStringResolver.GetString(358682750), city)
        End If
        If Not String.IsNullOrWhiteSpace(province) Then
            WriteElement(writer, ResourceStringResolver.GetString(358682723), province.ToUpper())
        End If
        If Not String.IsNullOrWhiteSpace(countryCode) Then
            WriteElement(writer, ResourceStringResolver.GetString(358682703), countryCode)
        End If
        writer.WriteEndElement()
    End Sub

    ''' <summary>
    ''' Seller identification: VAT id from piva (left out when blank), tax code cf, name from
    ''' descrizione, and the fiscal regime code when one is set.
    ''' </summary>
    Private Shared Sub WriteSellerPersonalData(seller As Company, ByRef writer As XmlTextWriter)
        writer.WriteStartElement(ResourceStringResolver.GetString(358685285))
        WriteVatId(writer, seller.siglaNazione, seller.piva)
        If Not String.IsNullOrWhiteSpace(seller.cf) Then
            WriteElement(writer, ResourceStringResolver.GetString(358685278), seller.cf)
        End If
        writer.WriteStartElement(ResourceStringResolver.GetString(358682960))
        WriteElement(writer, ResourceStringResolver.GetString(358682945), seller.descrizione)
        writer.WriteEndElement()
        If seller.regimeFiscale IsNot Nothing Then
            WriteElement(writer, ResourceStringResolver.GetString(358685258), seller.regimeFiscale.sigla)
        End If
        writer.WriteEndElement()
    End Sub

    ''' <summary>
    ''' Identification follows one of three paths: a private person without a VAT number gets only
    ''' the tax code, anyone with a VAT number gets the VAT id, and everyone else gets the tax code.
    ''' A company gets RagioneSociale as one name; a private person gets two name elements from
    ''' descrizione2 and descrizione.
    ''' </summary>
    Private Shared Sub WriteCustomerPersonalData(customer As cliente, ByRef writer As XmlTextWriter)
        writer.WriteStartElement(ResourceStringResolver.GetString(358685285))
        If customer.personaFisica AndAlso String.IsNullOrWhiteSpace(customer.PIVA) Then
            WriteElement(writer, ResourceStringResolver.GetString(358685278), customer.CF)
        ElseIf Not String.IsNullOrWhiteSpace(customer.PIVA) Then
            ' idNazione is dereferenced without a test; ValidateCustomerForInvoice rejects
            ' customers without a nation.
            WriteVatId(writer, customer.idNazione.sigla, customer.PIVA)
        Else
            WriteElement(writer, ResourceStringResolver.GetString(358685278), customer.CF)
        End If
        writer.WriteStartElement(ResourceStringResolver.GetString(358682960))
        If Not customer.personaFisica Then
            WriteElement(writer, ResourceStringResolver.GetString(358682945), customer.RagioneSociale)
        Else
            WriteElement(writer, ResourceStringResolver.GetString(358685094), customer.descrizione2)
            WriteElement(writer, ResourceStringResolver.GetString(358685101), customer.descrizione)
        End If
        writer.WriteEndElement()
        writer.WriteEndElement()
    End Sub

    ''' <summary>
    ''' Seller block: personal data, then address with an empty street number, then a registry block
    ''' written only when numeroREA is set.
    ''' </summary>
    Private Shared Sub WriteSeller(seller As Company, ByRef writer As XmlTextWriter)
        writer.WriteStartElement(ResourceStringResolver.GetString(358685087))
        WriteSellerPersonalData(seller, writer)
        WriteAddress(writer, seller.via, String.Empty, seller.cap, seller.city, seller.prov, seller.siglaNazione)
        If Not String.IsNullOrWhiteSpace(seller.numeroREA) Then
            writer.WriteStartElement(ResourceStringResolver.GetString(358685175))
            WriteElement(writer, ResourceStringResolver.GetString(358685155), seller.siglaUfficio)
            WriteElement(writer, ResourceStringResolver.GetString(358685141), seller.numeroREA)
            ' capitaleSociale appears only when above zero; socioUnico and inLiquidazione each map
            ' 1 and 2 to fixed values, and any other number leaves that element out.
            If seller.capitaleSociale > 0 Then
                WriteElement(writer, ResourceStringResolver.GetString(358685125), seller.capitaleSociale.ToString(ResourceStringResolver.GetString(358669822), CultureInfo.InvariantCulture))
            End If
            If seller.socioUnico = 1 Then
                WriteElement(writer, ResourceStringResolver.GetString(358684991), ResourceStringResolver.GetString(358684972))
            ElseIf seller.socioUnico = 2 Then
                WriteElement(writer, ResourceStringResolver.GetString(358684991), ResourceStringResolver.GetString(358684949))
            End If
            If seller.inLiquidazione = 1 Then
                WriteElement(writer, ResourceStringResolver.GetString(358684954), ResourceStringResolver.GetString(358685042))
            ElseIf seller.inLiquidazione = 2 Then
                WriteElement(writer, ResourceStringResolver.GetString(358684954), ResourceStringResolver.GetString(358685051))
            End If
            writer.WriteEndElement()
        End If
        writer.WriteEndElement()
    End Sub

    ''' <summary>
    ''' Writes the header in a fixed order inside one element: transmission data, seller, then the
    ''' customer with personal data and address.
    ''' </summary>
    Private Shared Sub WriteHeader(doc As docTes, seller As Company, progressiveCode As String, ByRef writer As XmlTextWriter)
        writer.WriteStartElement(ResourceStringResolver.GetString(358685024))
        WriteTransmissionData(doc, seller, progressiveCode, writer)
        WriteSeller(seller, writer)
        writer.WriteStartElement(ResourceStringResolver.GetString(358684995))
        WriteCustomerPersonalData(doc.idCliente, writer)
        WriteAddress(writer, doc.idCliente.indirizzo, doc.idCliente.numeroCivico, doc.idCliente.CAP, doc.idCliente.city, doc.idCliente.provincia, doc.idCliente.idNazione.sigla)
        writer.WriteEndElement()
        writer.WriteEndElement()
    End Sub

    ''' <summary>
    ''' Creates missing invoice type records for the codes in InvoiceTypeCodes, matching on sigla.
    ''' Existing records are left untouched, so a second run adds nothing and does not refresh
    ''' descriptions; each new record gets a random gid and both timestamps set to now.
    ''' </summary>
    Friend Shared Sub SeedInvoiceTypes(ByRef xpSession As DevExpress.Xpo.Session)

        For c As Integer = 0 To InvoiceTypes.GetUpperBound(0)
            Dim codice As String = InvoiceTypes(c, 0)
            ' Rows whose code is not in InvoiceTypeCodes are skipped, so only four of the seven
            ' InvoiceTypes rows can be created.
            If InvoiceTypeCodes.Contains(codice) = False Then Continue For

            Dim trovato As fatturaTipi = xpSession.FindObject(Of fatturaTipi)(New BinaryOperator("sigla", codice))
            If trovato Is Nothing Then
                trovato = New fatturaTipi(xpSession)
                DirectCast(trovato, BASE_ALL).gid = Guid.NewGuid()
                DirectCast(trovato, BASE_ALL).dataCreazione = Date.Now()
                DirectCast(trovato, BASE_ALL).dataUltimaModifica = Date.Now()
                DirectCast(trovato, BASE_ALL_DESC).descrizione = InvoiceTypes(c, 1)
                trovato.sigla = codice
                DirectCast(trovato, PersistentBase).Save()
            End If
        Next

    End Sub

    ''' <summary>
    ''' Same insert-if-missing pattern for every FiscalRegimes row, matched on sigla; a repeat run
    ''' only adds rows appended to the table since the last run.
    ''' </summary>
    Friend Shared Sub SeedFiscalRegimes(ByRef xpSession As DevExpress.Xpo.Session)

        For c As Integer = 0 To FiscalRegimes.GetUpperBound(0)

            Dim trovato As regimeFiscale = xpSession.FindObject(Of regimeFiscale)(New BinaryOperator("sigla", FiscalRegimes(c, 0)))

            If trovato Is Nothing Then

                trovato = New regimeFiscale(xpSession)
                DirectCast(trovato, BASE_ALL).gid = Guid.NewGuid()
                DirectCast(trovato, BASE_ALL).dataCreazione = Date.Now()
                DirectCast(trovato, BASE_ALL).dataUltimaModifica = Date.Now()
                trovato.sigla = FiscalRegimes(c, 0)
                trovato.descrizione = FiscalRegimes(c, 1)

                DirectCast(trovato, PersistentBase).Save()

            End If

        Next

    End Sub

    ''' <summary>
    ''' Creates each missing payment type with its fixed gid and, in that same iteration, moves
    ''' payments from an older type to it. A code that already exists skips the whole iteration,
    ''' move included, so the move happens only on the run that first creates the code.
    ''' </summary>
    Friend Shared Sub SeedPaymentTypes(ByRef xpSession As DevExpress.Xpo.Session)

        For c As Integer = 0 To PaymentMethods.GetUpperBound(0)

            ' The older type is looked up with the method's description as the criteria parameter,
            ' before the new record exists.
            Dim vecchio As tipoPagamento = xpSession.FindObject(Of tipoPagamento)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358682707), PaymentMethods(c, 1)))
            Dim trovato As tipoPagamento = Nothing
            trovato = xpSession.FindObject(Of tipoPagamento)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358674963), PaymentMethods(c, 0)))
            If trovato Is Nothing = False Then Continue For

            trovato = New tipoPagamento(xpSession)
            ' The gid comes from PaymentMethodGuids at the same index c, tying each code to one
            ' fixed key.
            DirectCast(trovato, BASE_ALL).gid = New Guid(PaymentMethodGuids(c))
            DirectCast(trovato, BASE_ALL).dataCreazione = Date.Now()
            DirectCast(trovato, BASE_ALL).dataUltimaModifica = Date.Now()
            DirectCast(trovato, BASE_ALL_DESC).descrizione = PaymentMethods(c, 1)
            trovato.sigla = PaymentMethods(c, 0)
            DirectCast(trovato, PersistentBase).Save()

            If vecchio Is Nothing = False Then
                ' Payment keys are copied into a list first, so the loop that reassigns
                ' idTipoPagamento does not enumerate the older type's association while those
                ' reassignments change it.
                Dim myPagamenti As New Generic.List(Of Guid)
                For Each s In vecchio.pagamenti
                    myPagamenti.Add(s.gid)
                Next
                For Each aGid In myPagamenti
                    Dim xx As pagamento = xpSession.GetObjectByKey(Of pagamento)(aGid)
                    If xx Is Nothing = False Then
                        xx.idTipoPagamento = trovato
                        xx.dataUltimaModifica = Date.Now
                        DirectCast(xx, PersistentBase).Save()
                    End If
                Next
            End If

            ' Only for the first row (MP01): payments of a type found with the fixed parameter
            ' "ell01" are moved to the new type, using the same copy-then-reassign steps.
            If c = 0 Then

                Dim aa As tipoPagamento = xpSession.FindObject(Of tipoPagamento)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358682707), "ell01"))
                If aa Is Nothing = False Then
                    Dim myIds1 As New Generic.List(Of Guid)
                    For Each s In aa.pagamenti
                        myIds1.Add(s.gid)
                    Next
                    For Each rr In myIds1
                        Dim xx As pagamento = xpSession.GetObjectByKey(Of pagamento)(rr)
                        If xx Is Nothing = False Then
                            xx.idTipoPagamento = trovato
                            xx.dataUltimaModifica = Date.Now
                            xx.Save()
                        End If
                    Next
                End If

            End If
        Next

    End Sub

    ''' <summary>
    ''' Returns the kinds without ProgressStatement and DeliveryNote. The first RemoveAt(5) drops
    ''' ProgressStatement, which shifts DeliveryNote from index 6 to 5, so the second RemoveAt(5)
    ''' drops it; of seven kinds, five remain.
    ''' </summary>
    Friend Shared Function GetLinkedDocumentKinds() As List(Of clsTipoDocCollegati)
        Dim kinds As List(Of clsTipoDocCollegati) = LoadLinkedDocumentKinds()
        kinds.RemoveAt(5)
        kinds.RemoveAt(5)
        Return kinds
    End Function

    ''' <summary>
    ''' Builds one entry per eDOC_COLLEGATI member in enum order, pairing each value with
    ''' LinkedDocumentNames at that index.
    ''' </summary>
    Friend Shared Function LoadLinkedDocumentKinds() As List(Of clsTipoDocCollegati)
        Dim kinds As New List(Of clsTipoDocCollegati)
        For Each value As Short In [Enum].GetValues(GetType(eDOC_COLLEGATI))
            kinds.Add(New clsTipoDocCollegati(value, LinkedDocumentNames(value)))
        Next
        Return kinds
    End Function

    ''' <summary>
    ''' One entry per eESIGIBILITA_IVA value, with its label from VatChargeabilityLabels at the same
    ''' index.
    ''' </summary>
    Friend Shared Function LoadVatChargeabilities() As List(Of clsEsigibilitaIVA)
        Dim items As New List(Of clsEsigibilitaIVA)
        For Each value As Short In [Enum].GetValues(GetType(eESIGIBILITA_IVA))
            items.Add(New clsEsigibilitaIVA(value, VatChargeabilityLabels(value)))
        Next
        Return items
    End Function

    ''' <summary>
    ''' One entry per eNATURA_OPERAZIONE_IVA value, NESSUNA at 0 included, with code and description
    ''' read from both arrays at the same index.
    ''' </summary>
    Friend Shared Function LoadVatNatures() As List(Of clsNaturaIVA)
        Dim items As New List(Of clsNaturaIVA)
        For Each value As Short In [Enum].GetValues(GetType(eNATURA_OPERAZIONE_IVA))
            items.Add(New clsNaturaIVA(value, VatNatureCodes(value), VatNatureDescriptions(value)))
        Next
        Return items
    End Function

    ''' <summary>
    ''' The custom data path is used only when LicenseManager.HasFeature32 is true and that path is
    ''' set; otherwise the default data path is used. Both get the same subfolder appended.
    ''' </summary>
    Friend Shared Function GetDefaultStoragePath() As String
        If LicenseManager.HasFeature32() AndAlso Not String.IsNullOrWhiteSpace(AppPaths.GetCustomDataPath()) Then
            Return Path.Combine(AppPaths.GetCustomDataPath(), ResourceStringResolver.GetString(358684802))
        End If
        Return Path.Combine(AppPaths.GetDefaultDataPath(), ResourceStringResolver.GetString(358684802))
    End Function

    ''' <summary>
    ''' Case-insensitive lookup in InvoiceTypes: "td04" returns the TD04 description, while an
    ''' unknown code such as "TD99" is returned unchanged.
    ''' </summary>
    Friend Shared Function GetInvoiceTypeDescription(code As String) As String
        For c As Integer = 0 To InvoiceTypes.GetUpperBound(0)
            If String.Compare(InvoiceTypes(c, 0), code, True) = 0 Then
                Return InvoiceTypes(c, 1)
            End If
        Next
        Return code
    End Function

    ''' <summary>
    ''' Same case-insensitive lookup over PaymentMethods; an unknown code comes back as is.
    ''' </summary>
    Friend Shared Function GetPaymentMethodDescription(code As String) As String
        For c As Integer = 0 To PaymentMethods.GetUpperBound(0)
            If String.Compare(PaymentMethods(c, 0), code, True) = 0 Then
                Return PaymentMethods(c, 1)
            End If
        Next
        Return code
    End Function

    ''' <summary>
    ''' Returns True for kinds 1 to 6, which is every ResultKind member except OK, and False for OK
    ''' or any value outside that range.
    ''' </summary>
    Friend Shared Function IsExemptionReferenceRequired(kind As ResultKind) As Boolean
        Select Case kind
            Case 1, 2, 3, 4, 5, 6
                Return True
            Case Else
                Return False
        End Select
    End Function

    ''' <summary>
    ''' Reads the flag from the settings store, with True as the default when nothing is stored;
    ''' ExportInvoiceXml uses it to decide whether to open the output folder.
    ''' </summary>
    Friend Shared Function IsAutoSendEnabled() As Boolean
        Dim settings As DNSettings = SettingsProvider.GetSettings()
        Dim enabled As Boolean = settings.getValue(ResourceStringResolver.GetString(358684921), True, ResourceStringResolver.GetString(358684885))
        settings = Nothing
        Return enabled
    End Function

    ''' <summary>
    ''' Stores the flag as text through CStr, under the same key and section that IsAutoSendEnabled
    ''' reads.
    ''' </summary>
    Friend Shared Sub SetAutoSendEnabled(enabled As Boolean)
        Dim settings As DNSettings = SettingsProvider.GetSettings()
        settings.setValue(ResourceStringResolver.GetString(358684921), CStr(enabled), ResourceStringResolver.GetString(358684885))
        settings = Nothing
    End Sub

    ''' <summary>
    ''' Reads the configured output folder, defaulting to GetDefaultStoragePath, and creates it when
    ''' missing so the export can create its file there; CreateDirectory also creates any missing
    ''' parent folders.
    ''' </summary>
    Friend Shared Function GetInvoiceOutputFolder() As String
        Dim settings As DNSettings = SettingsProvider.GetSettings()
        Dim folder As String = settings.getValue(ResourceStringResolver.GetString(358684869), GetDefaultStoragePath(), ResourceStringResolver.GetString(358684885))
        settings = Nothing
        If Not Directory.Exists(folder) Then
            Directory.CreateDirectory(folder)
        End If
        Return folder
    End Function

    ''' <summary>
    ''' Stores the folder exactly as given; it is neither checked nor created until
    ''' GetInvoiceOutputFolder next runs.
    ''' </summary>
    Friend Shared Sub SetInvoiceOutputFolder(folder As String)
        Dim settings As DNSettings = SettingsProvider.GetSettings()
        settings.setValue(ResourceStringResolver.GetString(358684869), folder, ResourceStringResolver.GetString(358684885))
        settings = Nothing
    End Sub

    ''' <summary>
    ''' Reads the current counter value without incrementing it, through a new default Session,
    ''' using the same counter key as ExportInvoiceXml.
    ''' </summary>
    Friend Shared Function GetNextProgressiveNumber() As Integer
        Using xpSession As New DevExpress.Xpo.Session()
            Using counter As New SequenceCounter(xpSession.DataLayer, ResourceStringResolver.GetString(358683827), ResourceStringResolver.GetString(358683833), Guid.Empty)
                Return counter.GetValue(False)
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Overwrites the counter and saves it at once, so the next export's Increment starts from this
    ''' value.
    ''' </summary>
    Friend Shared Sub SetProgressiveNumber(value As Integer)
        Using xpSession As New DevExpress.Xpo.Session()
            Using counter As New SequenceCounter(xpSession.DataLayer, ResourceStringResolver.GetString(358683827), ResourceStringResolver.GetString(358683833), Guid.Empty)
                counter.SetValue(value)
                counter.Save()
            End Using
        End Using
    End Sub


    ''' <summary>
    ''' Outcome codes; within this class only IsExemptionReferenceRequired reads them, and it treats
    ''' every member after OK as True.
    ''' </summary>
    Public Enum ResultKind
        OK
        L_OK
        TRIES_PASS
        TRIES_USER
        BLOCKED_USER
        BLOCKED_DAY
        CHANGE_PASSWORD
    End Enum
End Class
