' Stand-in: the program's hidden-string table is not part of this source. GetString returns the
' number it is given as text, so captions, messages and criteria built from it are placeholders.
' It holds no table and decodes nothing.
' Where the program's own code reads a hidden string in a fixed format, the number as text would
' not parse, so for those ids (listed below, with where they are read) GetString returns a
' placeholder of that format made from the id alone.
Friend NotInheritable Class ResourceStringResolver

    ''' <summary>
    ''' Read by New Guid: a Guid whose last group is the id's digits. AppHelpers.DefaultGuid and
    ''' GetReservedGuids (Hidden.vb), AppPaths.GetAppGuid, ColorGuidCatalog.GetAllGuids' two extra
    ''' types, the fidelity movement types (FidelityMovementSeeder.vb), Startup's default staff and
    ''' the repair status that RepairEditForm.Lookups looks up.
    ''' </summary>
    Private Shared ReadOnly GuidIds As Integer() = {
        358645964, 358645779, 358645860, 358645833, 358649754, 358649839, 358649648, 358649605, 358649686, 358649531,
        358681549, 358712331, 358712412, 358702640, 358709585,
        358678910, 358678712, 358678777, 358678590, 358678630, 358682528, 358682592, 358682412}

    ''' <summary>
    ''' Read by Version.Parse: the version 0.0. VersionStore.BuildVersionString and
    ''' ShortVersionString format the build's version with 358714773 and 358714767, and Startup's
    ''' upgrade block compares that version, the stored one, and the bounds below. Every one is the
    ''' same 0.0, so the stored version is never older than the build and the upgrade steps (and
    ''' their bounds) never run again on a database this build created.
    ''' </summary>
    Private Shared ReadOnly VersionIds As Integer() = {
        358714773, 358714767,
        358700107, 358699962, 358699949, 358699932, 358699919, 358700030, 358699860, 358699847, 358699849,
        358699435, 358699421, 358699404, 358699281, 358699382, 358699387, 358699199}

    ''' <summary>Read by TimeSpan.Parse: TimeSpan.Zero's text. The work day and lunch times of ScheduleForm.</summary>
    Private Shared ReadOnly TimeSpanIds As Integer() = {358761432, 358761275, 358761332, 358761310}

    ''' <summary>
    ''' Read by Convert.FromBase64String as a Rijndael key: the Base-64 of the id's digits, padded
    ''' with zeros to a 256-bit key. The ten keys of CryptoHelper.GetKeyMaterial.
    ''' </summary>
    Private Shared ReadOnly KeyIds As Integer() = {
        358659185, 358659148, 358658971, 358659030, 358658853, 358658928, 358658895, 358658714, 358658793, 358658596}

    ''' <summary>
    ''' Formats a text that CryptoHelper.DecryptWithRandomKey reads back: 358659365 lays out
    ''' EncryptWithRandomKey's result as that reader takes it apart (two digits of key index, the
    ''' IV's Base-64, "|", the cipher text), so what is saved encrypted loads again.
    ''' </summary>
    Private Const EncryptedLayoutId As Integer = 358659365

    ''' <summary>
    ''' Used as XML element or attribute names: the id behind an underscore, a valid XML name. The
    ''' electronic invoice (ElectronicInvoiceExporter), XmlSettings' file (MailParameters.vb, read
    ''' back at every start), the receipt file (ctlEmissioneDocumento.CustomerAndOptions), the parked receipt's root
    ''' (ctlEmissioneDocumento.ReceiptActions, read back by ImportXmlDocument), the saved document's export
    ''' (SavedDocumentService.ExportDocumentToXml, read back by the till's file import), and the
    ''' purchase import's element names.
    ''' </summary>
    Private Shared ReadOnly XmlNameIds As Integer() = {
        358683883, 358683854, 358683683, 358683678, 358683611, 358683447, 358683438, 358683413, 358683398, 358683510,
        358683499, 358683462, 358683323, 358683309, 358683266, 358683390, 358683368, 358683332, 358683195, 358683181,
        358683163, 358683259, 358683243, 358683227, 358683211, 358682880, 358683004, 358682960, 358682945, 358682813,
        358682772, 358682754, 358682864, 358682858, 358682842, 358682668, 358682648, 358682632, 358682750, 358682723,
        358682703, 358686641, 358686635, 358686596, 358686715, 358686676, 358686515, 358686464, 358686579, 358686558,
        358686388, 358686377, 358686343, 358686450, 358686432, 358686258, 358686231, 358686223, 358686321, 358686314,
        358686273, 358686141, 358686099, 358686088, 358686176, 358686148, 358686015, 358685973, 358685949, 358685904,
        358685742, 358685788, 358685596, 358685519, 358685350, 358685331, 358685317, 358685428, 358685423, 358685381,
        358685242, 358685204, 358685187, 358685302, 358685285, 358685278, 358685258, 358685094, 358685101, 358685087,
        358685175, 358685155, 358685141, 358685125, 358684991, 358684954, 358685024, 358684995,
        358652009, 358641128, 358651996, 358651968, 358647735, 358647741, 358647715, 358647721, 358647711,
        358660502, 358751569, 358751554, 358739509,
        358661583, 358661397, 358619135, 358618934, 358661380}

    ''' <summary>
    ''' Used as the prefix of an attribute written with no namespace (ElectronicInvoiceExporter's
    ''' root attributes): "xml", the prefix every XML document declares.
    ''' </summary>
    Private Const XmlPrefixId As Integer = 358685932

    ''' <summary>
    ''' Read by a file dialog as its filter, pairs of "description|pattern": the id as the description of the pattern *.*
    ''' (every file). The e-invoice file of ExpenseDocumentsForm, the attachment of ExpenseDocumentForm (formatted first),
    ''' the XML export of DocumentsControl, the files of PriceUpdateView, SupplierImportWizard, SpreadsheetImportForm2 and
    ''' TaxCodeValidator.
    ''' </summary>
    Private Shared ReadOnly FileFilterIds As Integer() = {359005288, 358835188, 359000608, 358824271, 358754776}

    ''' <summary>
    ''' Read as the address ConfigClient posts its portal requests to (the supplier invoices' download) and RemoteVerifier
    ''' its service status check to: an http address named by the id under the reserved domain .invalid, which no name
    ''' server resolves.
    ''' </summary>
    Private Shared ReadOnly ServiceUrlIds As Integer() = {358718984, 358704880}
    ''' <summary>
    ''' Read by a DataView as its RowFilter expression: the id's digits compared with the empty text, which no row passes
    ''' (a hidden filter selects nothing). The label layouts listed by ArticlePrintForm.
    ''' </summary>
    Private Const RowFilterId As Integer = 358956197
    ''' <summary>
    ''' Read by Integer.ToString as a numeric format: "0", the number's own digits. ConfigurationForm's
    ''' CreateInvoiceSeries formats the new series' number with it into its counter's key, so each series has its own.
    ''' </summary>
    Private Const NumberFormatId As Integer = 358954555

    Public Shared Function GetString(id As Integer) As String
        Dim number As String = id.ToString(Globalization.CultureInfo.InvariantCulture)
        If GuidIds.Contains(id) Then Return "00000000-0000-0000-0000-" & number.PadLeft(12, "0"c)
        If VersionIds.Contains(id) Then Return New Version(0, 0).ToString()
        If TimeSpanIds.Contains(id) Then Return TimeSpan.Zero.ToString()
        If KeyIds.Contains(id) Then Return Convert.ToBase64String(Text.Encoding.ASCII.GetBytes(number.PadLeft(32, "0"c)))
        If id = EncryptedLayoutId Then Return "{0:00}{1}|{2}"
        If XmlNameIds.Contains(id) Then Return "_" & number
        If id = XmlPrefixId Then Return "xml"
        If FileFilterIds.Contains(id) Then Return number & "|*.*"
        If ServiceUrlIds.Contains(id) Then Return "http://" & number & ".invalid/"
        If id = RowFilterId Then Return "'" & number & "' = ''"
        If id = NumberFormatId Then Return "0"
        Return number
    End Function

End Class
