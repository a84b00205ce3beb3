' Shows a spreadsheet file, lets the user map its header columns onto a fixed list of import
' targets, validates that mapping and then drives a SpreadsheetImporter through its import stages.
' Loading the file raises DocumentLoaded, which rebuilds an in-memory XPO data layer and fills two
' collections. CampiCollection holds the spreadsheet headers plus one extra entry with index -9,
' and MapCollection holds one ClientFieldMap per target. ImportButton_Click checks the mappings
' first, works out an import limit, and then runs the importer stage by stage, letting the user
' stop or go on after each stage. Last, it offers to export the article rows that could not be
' matched.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo
Imports CaltevexCom.memMaps
Imports CALTEVEX.COM.dati

Public Class SpreadsheetImportForm2


#Region "Data Members"
    Private ricezioneMerce As Integer
    Private fattureVendita As Integer
    Private righeFattureVendita As Integer
    Private articoliinArchivio As Integer
    Private percorsoFile As String = String.Empty
    Private dataLayer As IDataLayer = Nothing
    ''' <summary>
    ''' Header texts read from the first worksheet row, in column order, filled on every
    ''' DocumentLoaded.
    ''' </summary>
    Dim campiFile As List(Of String)
    ''' <summary>
    ''' Target names in the same order as the ClientFieldMap rows created by valorizzaMappatura.
    ''' </summary>
    Dim mappaturaCampi As List(Of String)
    Dim listaTrasf As List(Of String)
    Dim XPocollection As DevExpress.Xpo.XPCollection(Of ClientFieldMap)
#End Region

#Region "Init form"
    ''' <summary>
    ''' costruttore
    ''' </summary>
    ''' <param name="filepath">percorso del file da importare</param>
    Public Sub New(ByVal filepath As String)
        InitializeComponent()
        ' The path must be stored before caricaFile, which loads from percorsoFile;
        ' InitializeComponent must run first so the Spreadsheet control exists.
        percorsoFile = filepath
        Me.caricaFile()
        ' Built on Session as it stands once caricaFile has returned, so it uses the session that
        ' connDB set up.
        XPocollection = New XPCollection(Of ClientFieldMap)(Session)
    End Sub
#End Region

#Region "Apertura File"

    ''' <summary>
    ''' Loads the document into the Spreadsheet control; the mapping tables are built by the
    ''' DocumentLoaded handler, not here.
    ''' </summary>
    Private Sub caricaFile()
        Try
            Spreadsheet.LoadDocument(percorsoFile)
            ' Autofits the widths of the first 21 columns (0 through 20) so headers are readable;
            ' columns past that keep their width.
            Spreadsheet.ActiveWorksheet.Columns.AutoFit(0, 20)
        Catch
            ' Any load or autofit failure is caught, shown as an error, and the form's
            ' DialogResult is set to Abort so the caller can tell the file was not opened.
            XtraMessageBox.Show(ResourceStringResolver.GetString(358760478), ResourceStringResolver.GetString(358693639), MessageBoxButtons.OK, MessageBoxIcon.Error)
            DialogResult = Windows.Forms.DialogResult.Abort
        End Try

    End Sub

#End Region

#Region "Genera e popola tabella campi da importare e mappatrura campi"

    ''' <summary>
    ''' Runs on every document load, so it first drops any earlier in-memory store; mapping rows
    ''' from a previous file therefore never survive into the new one.
    ''' </summary>
    Private Sub Spreadsheet_DocumentLoaded(sender As Object, e As EventArgs) Handles Spreadsheet.DocumentLoaded

        ' On the first load dataLayer is still Nothing, so there is nothing to tear down.
        If dataLayer IsNot Nothing Then
            removeDBConn()
        End If

        ' connDB must run before any campiDaImportare or ClientFieldMap is created, because both
        ' are built on the Session it replaces.
        connDB()

        Dim Irow As Row
        ' Only the column count of the used range is taken; the headers are still read from
        ' worksheet row 0 starting at column A.
        Dim usedRange As Range = Spreadsheet.ActiveWorksheet.GetUsedRange()
        Dim columns As Integer = usedRange.ColumnCount

        Irow = Spreadsheet.ActiveWorksheet.Rows(0)

        'elenco dei campi originali
        campiFile = New List(Of String)()

        'scrittura valore originale
        scriviTabellaCampi(ResourceStringResolver.GetString(358760522), -9)

        'elenco dei campi originali
        For x As Integer = 0 To columns - 1
            ' Example: headers "Code", "Desc", "Price" give campiFile = {Code, Desc, Price} and
            ' CampiCollection entries with indici -9, 0, 1, 2. Each header's indice is its column
            ' position.
            campiFile.Add(Irow(x).Value.ToString())
            scriviTabellaCampi(Irow(x).Value.ToString(), x)
        Next

        'valorizza tabella dei campi in mappatura
        valorizzaMappatura()

    End Sub

    ''' <summary>
    ''' Persists one selectable source entry in the in-memory store and adds it to the grid's
    ''' CampiCollection. indice is the column number, or -9 for the entry that is not tied to a
    ''' column.
    ''' </summary>
    Private Sub scriviTabellaCampi(ByVal str As String, ByVal indice As Integer)
        Dim campimappatura As New campiDaImportare(Session)
        campimappatura.descrizione = str
        campimappatura.indice = indice
        campimappatura.Save()
        CampiCollection.Add(campimappatura)
    End Sub

    ''' <summary>
    ''' Builds a fresh in-memory XPO store and rebinds both grid collections to it. A throwaway
    ''' session creates the schema for every persistent type in ClientFieldMap's assembly and the
    ''' object-type records. Only then is the form's Session replaced, so the collections reload
    ''' against a ready schema.
    ''' </summary>
    Private Sub connDB()
        dataLayer = New SimpleDataLayer(New InMemoryDataStore())
        Dim conn As DevExpress.Xpo.Session = New DevExpress.Xpo.Session(dataLayer)
        Try
            conn.UpdateSchema(GetType(ClientFieldMap).Assembly)
            conn.CreateObjectTypeRecords()
            ' Any previous Session is disposed before the new one is assigned, so the collections
            ' never point at two sessions at once.
            If Session IsNot Nothing Then Session.Dispose()
            Session = Nothing
            Session = New DevExpress.Xpo.Session(dataLayer)
            Session.Connect()
            MapCollection.Session = Session
            CampiCollection.Session = Session
            ' Reload empties both collections against the new, still empty store, ready for
            ' scriviTabellaCampi and valorizzaMappatura to fill them.
            MapCollection.Reload()
            CampiCollection.Reload()
        Finally
            ' Only the schema session is disposed here; dataLayer stays open because the new
            ' Session keeps using it until removeDBConn.
            conn.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Tears down the Session and then the data layer, each in its own Try, so a failure disposing
    ''' one still lets the other be released. Errors are swallowed.
    ''' </summary>
    Private Sub removeDBConn()
        Try
            Session.Disconnect()
            Session.Dispose()
            Session = Nothing
        Catch
        End Try

        Try
            If dataLayer IsNot Nothing Then
                dataLayer.Dispose()
                dataLayer = Nothing
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Creates one ClientFieldMap per import target, in a fixed order. There are 20 base targets,
    ''' three more when TagliaService.HasOutlet() is true and one more when StandAloneEnabled() is
    ''' true, so 20 to 24 rows. The controllo* checks find these rows by the same resource strings.
    ''' </summary>
    Private Sub valorizzaMappatura()
        mappaturaCampi = New List(Of String)()
        Dim lista As New List(Of String)
        lista.Add(ResourceStringResolver.GetString(358619109))
        lista.Add(ResourceStringResolver.GetString(358618943))
        lista.Add(ResourceStringResolver.GetString(358692258))
        lista.Add(ResourceStringResolver.GetString(358632942))
        lista.Add(ResourceStringResolver.GetString(358680715))
        lista.Add(ResourceStringResolver.GetString(358692856))
        lista.Add(ResourceStringResolver.GetString(358692637))
        lista.Add(ResourceStringResolver.GetString(358692654))
        lista.Add(ResourceStringResolver.GetString(358691825))
        lista.Add(ResourceStringResolver.GetString(358691699))
        lista.Add(ResourceStringResolver.GetString(358681135))
        lista.Add(ResourceStringResolver.GetString(358681115))
        lista.Add(ResourceStringResolver.GetString(358691695))
        lista.Add(ResourceStringResolver.GetString(358632925))
        lista.Add(ResourceStringResolver.GetString(358692206))
        lista.Add(ResourceStringResolver.GetString(358632968))
        lista.Add(ResourceStringResolver.GetString(358691673))
        lista.Add(ResourceStringResolver.GetString(358691657))
        lista.Add(ResourceStringResolver.GetString(358614614))
        lista.Add(ResourceStringResolver.GetString(358691911))

        ' These three targets are the ones controlloColore looks up as m, m1 and m3; without
        ' outlet support those rows do not exist.
        If TagliaService.HasOutlet() Then
            lista.AddRange({ResourceStringResolver.GetString(358692169), ResourceStringResolver.GetString(358691982), ResourceStringResolver.GetString(358691896)})
        End If

        ' This target is looked up as m5 in controlloColore, so it exists only when stand-alone
        ' mode is enabled.
        If TagliaService.StandAloneEnabled() Then
            lista.AddRange({ResourceStringResolver.GetString(358691842)})
        End If

        Dim lTrasf As String() = lista.ToArray()

        For Each z As String In lTrasf
            ' Each map starts with only importaIn set; Source, valoreFisso and autoGenerate are
            ' filled in later through the grid.
            Dim mm As New ClientFieldMap(Session)
            mappaturaCampi.Add(z)
            mm.importaIn = z
            mm.Save()
            MapCollection.Add(mm)
        Next
    End Sub

#End Region

#Region "Controlli sulla scelta della mappatura"
    ''' <summary>
    ''' Sets res to True when the import must stop; False lets the caller continue. If both targets
    ''' use the -9 entry, the second one is switched to autoGenerate with its source and fixed value
    ''' cleared. If only the second uses a fixed value while the first is unmapped, that value must
    ''' match an existing produttori record.
    ''' </summary>
    Private Sub controlloCommessa(ByRef res As Boolean)
        res = False
        ' Both targets are looked up in the mapping session by the criterion string, with the
        ' target name from valorizzaMappatura as its parameter.
        Dim m As ClientFieldMap = MapCollection.Session.FindObject(Of ClientFieldMap)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358681252), ResourceStringResolver.GetString(358680715)))
        Dim m1 As ClientFieldMap = MapCollection.Session.FindObject(Of ClientFieldMap)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358681252), ResourceStringResolver.GetString(358632942)))
        Try
            If m1.Source IsNot Nothing AndAlso m.Source IsNot Nothing AndAlso m.Source.indice = -9 AndAlso m1.Source.indice = -9 Then
                XtraMessageBox.Show(ResourceStringResolver.GetString(358881674), ResourceStringResolver.GetString(358881630), MessageBoxButtons.OK, MessageBoxIcon.Information)
                m1.Source = Nothing
                m1.valoreFisso = Nothing
                m1.autoGenerate = True
                m1.Save()
            End If
        Catch ex As Exception
            ' Exceptions from the first check are reported and then execution falls through to the
            ' produttori check below.
            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358881449), ex, ResourceStringResolver.GetString(358881507))
            reporter.ShowErrorDialog(True)
        End Try
        If m.Source Is Nothing AndAlso m1.Source IsNot Nothing AndAlso m1.Source.indice = -9 Then
            ' A parameterless Session goes through XPO's default data layer, so the lookup reaches
            ' the application database rather than the in-memory mapping store.
            Dim unitOfWork As New DevExpress.Xpo.Session()
            Try
                Dim m2 As produttori = unitOfWork.FindObject(Of produttori)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358692661), m1.valoreFisso))
                If m2 Is Nothing Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358881388), m1.valoreFisso), ResourceStringResolver.GetString(358708337), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    res = True
                    Return
                End If
            Finally
                unitOfWork.Dispose()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Returns False only when the first product target is unmapped and the second uses the -9
    ''' entry whose valoreFisso matches no Merceologiche record. Every other combination passes.
    ''' </summary>
    Private Function controlloProdotto() As Boolean
        Dim m As ClientFieldMap = MapCollection.Session.FindObject(Of ClientFieldMap)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358681252), ResourceStringResolver.GetString(358692654)))
        Dim m1 As ClientFieldMap = MapCollection.Session.FindObject(Of ClientFieldMap)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358681252), ResourceStringResolver.GetString(358692637)))
        If m.Source Is Nothing AndAlso m1.Source IsNot Nothing AndAlso m1.Source.indice = -9 Then
            Dim unitOfWork As New DevExpress.Xpo.Session()
            Try
                Dim m2 As Merceologiche = unitOfWork.FindObject(Of Merceologiche)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358692452), m1.valoreFisso))
                If m2 Is Nothing Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358877101), m1.valoreFisso), ResourceStringResolver.GetString(358877150), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
            Finally
                unitOfWork.Dispose()
            End Try
        End If
        Return True
    End Function

    ''' <summary>
    ''' Same two-step rule as controlloCommessa, applied to the supplier targets. When both use the
    ''' -9 entry, the second is reset to autoGenerate. When only the second is fixed and the first
    ''' is unmapped, its value must exist as a fornitore.
    ''' </summary>
    Private Function controlloFornitore() As Boolean
        Dim m As ClientFieldMap = MapCollection.Session.FindObject(Of ClientFieldMap)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358681252), ResourceStringResolver.GetString(358692206)))
        Dim m1 As ClientFieldMap = MapCollection.Session.FindObject(Of ClientFieldMap)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358681252), ResourceStringResolver.GetString(358632925)))
        If m1.Source IsNot Nothing AndAlso m.Source IsNot Nothing AndAlso m.Source.indice = -9 AndAlso m1.Source.indice = -9 Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358876977), ResourceStringResolver.GetString(358881630), MessageBoxButtons.OK, MessageBoxIcon.Information)
            m1.Source = Nothing
            m1.valoreFisso = Nothing
            m1.autoGenerate = True
            m1.Save()
        End If
        If m.Source Is Nothing AndAlso m1.Source IsNot Nothing AndAlso m1.Source.indice = -9 Then
            Dim unitOfWork As New DevExpress.Xpo.Session()
            Try
                Dim m2 As fornitore = unitOfWork.FindObject(Of fornitore)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358692189), m1.valoreFisso))
                If m2 Is Nothing Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358876807), m1.valoreFisso), ResourceStringResolver.GetString(358876871), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
            Finally
                unitOfWork.Dispose()
            End Try
        End If
        Return True
    End Function

    ''' <summary>
    ''' Skipped entirely without outlet support, since those targets are not created then. The
    ''' checks run only when the second outlet target is mapped.
    ''' </summary>
    Private Function controlloColore() As Boolean
        If Not TagliaService.HasOutlet() Then
            Return True
        End If
        Dim m As ClientFieldMap = MapCollection.Session.FindObject(Of ClientFieldMap)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358681252), ResourceStringResolver.GetString(358692169)))
        Dim m1 As ClientFieldMap = MapCollection.Session.FindObject(Of ClientFieldMap)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358681252), ResourceStringResolver.GetString(358691982)))
        Dim m3 As ClientFieldMap = MapCollection.Session.FindObject(Of ClientFieldMap)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358681252), ResourceStringResolver.GetString(358691896)))
        Dim m5 As ClientFieldMap = MapCollection.Session.FindObject(Of ClientFieldMap)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358681252), ResourceStringResolver.GetString(358691842)))
        If m1 IsNot Nothing AndAlso m1.Source IsNot Nothing Then

            ' Without the licensed feature, the sources of the four related targets are cleared in
            ' memory and the import is refused.
            If Not LicenseManager.HasFeature16() Then
                XtraMessageBox.Show(ResourceStringResolver.GetString(358876731), ResourceStringResolver.GetString(358876739), MessageBoxButtons.OK, MessageBoxIcon.Information)
                m.Source = Nothing
                m1.Source = Nothing
                m3.Source = Nothing
                m5.Source = Nothing
                Return False
            End If

            ' Once the second target is mapped, the first becomes mandatory.
            If m.Source Is Nothing Then
                XtraMessageBox.Show(ResourceStringResolver.GetString(358876587), ResourceStringResolver.GetString(358876658), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End If

            Dim u2 As DevExpress.Xpo.Session
            ' A fixed value on the first target must exist as a tgSistema record.
            If m.Source.indice = -9 Then
                u2 = New DevExpress.Xpo.Session

                Try
                    Dim m2 As tgSistema = u2.FindObject(Of tgSistema)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358674963), m.valoreFisso))
                    If (m2 Is Nothing) Then
                        XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358876628), m.valoreFisso), ResourceStringResolver.GetString(358876479), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return False
                    End If
                Finally
                    u2.Dispose()
                End Try
            End If
            ' The m3 fixed value must name an existing colore; when m3 is mapped to a real column
            ' nothing is checked here.
            If m3 IsNot Nothing AndAlso m3.Source IsNot Nothing AndAlso m3.Source.indice = -9 Then
                Dim u1 As DevExpress.Xpo.Session = New DevExpress.Xpo.Session()
                Try
                    Dim m4 As colore = u1.FindObject(Of colore)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358682707), m3.valoreFisso))
                    If (m4 Is Nothing) Then
                        XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358876439), m3.valoreFisso), ResourceStringResolver.GetString(358876424), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return False
                    End If
                Finally
                    u1.Dispose()
                End Try
            End If
            ' StandAloneEnabled is tested first so m5, which only exists in stand-alone mode, is
            ' touched only when its row was created.
            If TagliaService.StandAloneEnabled() AndAlso m5.Source IsNot Nothing AndAlso m5.Source.indice = -9 Then
                Dim u1 As DevExpress.Xpo.Session = New DevExpress.Xpo.Session()
                Try
                    Dim m4 As coppa = u1.FindObject(Of coppa)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358682707), m5.valoreFisso))
                    If (m4 Is Nothing) Then
                        XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358876513), m5.valoreFisso), ResourceStringResolver.GetString(358876485), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return False
                    End If
                Finally
                    u1.Dispose()
                End Try
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' The VAT target is mandatory. A fixed value must match a codiciIVA record, and the error
    ''' message wraps valoreFisso between two resource strings.
    ''' </summary>
    Private Function controlloIVA() As Boolean
        Dim mIva As ClientFieldMap = MapCollection.Session.FindObject(Of ClientFieldMap)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358681252), ResourceStringResolver.GetString(358691825)))
        If mIva.Source Is Nothing Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358876349), ResourceStringResolver.GetString(358720189), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
        If mIva.Source.indice = -9 Then
            Dim u1 As DevExpress.Xpo.Session = New DevExpress.Xpo.Session()
            Try
                Dim m2 As codiciIVA = u1.FindObject(Of codiciIVA)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358691809), mIva.valoreFisso))
                If (m2 Is Nothing) Then
                    XtraMessageBox.Show(ResourceStringResolver.GetString(358876285) & mIva.valoreFisso & ResourceStringResolver.GetString(358876242), ResourceStringResolver.GetString(358695769), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
            Finally
                u1.Dispose()
            End Try
        End If
        Return True
    End Function

    ''' <summary>
    ''' Passes when at least one of the two targets has a Source; their values are not inspected.
    ''' </summary>
    Private Function controlloCampiAlternativi() As Boolean
        Dim m As ClientFieldMap = MapCollection.Session.FindObject(Of ClientFieldMap)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358681252), ResourceStringResolver.GetString(358681135)))
        Dim m1 As ClientFieldMap = MapCollection.Session.FindObject(Of ClientFieldMap)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358681252), ResourceStringResolver.GetString(358681115)))
        If m.Source Is Nothing AndAlso m1.Source Is Nothing Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358876225), ResourceStringResolver.GetString(358825410), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' The department target is mandatory and a fixed value must match an existing Dipartimenti
    ''' record.
    ''' </summary>
    Private Function controlloDipartimento() As Boolean
        Dim m As ClientFieldMap = MapCollection.Session.FindObject(Of ClientFieldMap)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358681252), ResourceStringResolver.GetString(358691699)))
        If m.Source Is Nothing Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358876041), ResourceStringResolver.GetString(358876005), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
        If m.Source.indice = -9 Then
            Dim u1 As DevExpress.Xpo.Session = New DevExpress.Xpo.Session()
            Try
                Dim m2 As Dipartimenti = u1.FindObject(Of Dipartimenti)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358667065), m.valoreFisso))
                If (m2 Is Nothing) Then
                    XtraMessageBox.Show(ResourceStringResolver.GetString(358875969) & m.valoreFisso & ResourceStringResolver.GetString(358876242), ResourceStringResolver.GetString(358765712), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
            Finally
                u1.Dispose()
            End Try
        End If
        Return True
    End Function

#End Region

#Region "Processo di importazione dati"
    ''' <summary>
    ''' Validates every mapping, sets the import limit, and runs the importer in this order:
    ''' producers, merceologiche, suppliers, sizes, colors, coppe, genders, collections, articles.
    ''' Producers and merceologiche are presumably imported before articles so articles can refer to
    ''' them. After each stage, Cancel ends the import. Abort shows SF.GetMessage() and lets the
    ''' user choose to continue or stop.
    ''' </summary>
    Private Sub ImportButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImportButton.Click

        Dim usedRange As Range = Spreadsheet.ActiveWorksheet.GetUsedRange()
        Dim rowCounts As Integer = usedRange.RowCount
        'se un campo personalizzato presenta un valore fisso valorizzato allora deve esserci la traduzione del valore fisso
        For Each m As ClientFieldMap In MapCollection
            ' Any map sourced from the -9 entry with a blank or whitespace-only valoreFisso blocks
            ' the import and names the target in the warning.
            If m.Source IsNot Nothing AndAlso m.Source.indice = -9 AndAlso String.IsNullOrWhiteSpace(m.valoreFisso) Then
                XtraMessageBox.Show(ResourceStringResolver.GetString(358764101) & m.importaIn, ResourceStringResolver.GetString(358763947), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            End If
        Next
        'se i campi collegati alla commessa presentano valori fissi, bisogna verificare se sono esistenti
        Dim ris As Boolean
        ' Check order matters: each check shows its own message and the first failure returns, so
        ' the user sees only one problem per click.
        controlloCommessa(ris)
        If ris Then
            Return
        End If

        'controllo prodotto se e' da valore fisso allora bisogna verificare se esistente
        If Not controlloProdotto() Then
            Return
        End If

        'controllo fornitore se e' da valore fisso allora bisogna verificare se esistente
        If Not controlloFornitore() Then
            Return
        End If

        'controllo colore se da valore fisso bisogna verificare se e' esistente
        If Not controlloColore() Then
            Return
        End If

        'controllo iva se da valore fisso bisogna verificare se e' esistente
        If Not controlloIVA() Then
            Return
        End If

        'almeno uno dei due campi deve essere mappato
        If Not controlloCampiAlternativi() Then
            Return
        End If

        'controllo  dipartimento se da valore fisso bisogna verificare se e' esistente
        If Not controlloDipartimento() Then
            Return
        End If

        ' esitoTipicoAzione decides whether the article limit applies. It is True when the status
        ' check throws, when the state is not allowed, or when the clock check reports expiry. It
        ' is False only for an allowed state with an unexpired clock.
        Dim esitoTipicoAzione As Boolean = True
        Dim stato As LicenseStatus
        Try
            stato = LicenseService.CheckStatus(20UI, 14UI, True, False)
        Catch
            stato = LicenseStatus.Invalid
            esitoTipicoAzione = True
        End Try
        If AppPaths.IsStateAllowed(stato) Then
            If AppPaths.IsClockExpired() Then
                esitoTipicoAzione = True
            Else
                esitoTipicoAzione = False
            End If
        Else
            esitoTipicoAzione = True
        End If
        Dim dataImpli As Integer = 0
        Dim dataFornitori As Integer = 0
        If esitoTipicoAzione Then
            Using uow As New DevExpress.Xpo.Session()
                ' Both Evaluate calls use the same criterion string, once over articolo and once
                ' over fornitore. A Nothing result means the criterion produced no value.
                Dim maxValue As Object = uow.Evaluate(Of articolo)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358875813)), Nothing)
                If maxValue Is Nothing Then
                    dataImpli = 100
                Else
                    ' Example: an evaluated 40 gives dataImpli = 100 - 40 - 1 = 59. A value of 98
                    ' gives 1 and the import still runs. A value of 99 or more gives 0 or less and
                    ' the import is refused below.
                    dataImpli = 100 - CInt(maxValue) - 1
                End If
                maxValue = uow.Evaluate(Of fornitore)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358875813)), Nothing)
                If maxValue Is Nothing Then
                    dataFornitori = 0
                Else
                    ' dataFornitori is handed to ImportSuppliers unchanged; it stays 0 when the
                    ' limit is off or nothing was evaluated.
                    dataFornitori = CInt(maxValue)
                End If
            End Using

            If dataImpli < 1 Then
                Startup.GetMainForm().CloseWaitForm()
                XtraMessageBox.Show(ResourceStringResolver.GetString(358875817), ResourceStringResolver.GetString(358875680), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If
        End If

        ' When the limit is off, dataImpli is still 0 here, and SetLimitEnabled(False) tells the
        ' importer not to apply it.
        Dim SF As SpreadsheetImporter = New SpreadsheetImporter(Spreadsheet, MapCollection, Me, dataImpli)
        SF.SetLimitEnabled(esitoTipicoAzione)
        Dim resul As DialogResult

        'inizio inserimento produttori
        Try
            ' The wait form is closed before each new caption is set so every stage starts with a
            ' fresh wait form.
            Startup.GetMainForm().CloseWaitForm()
            Startup.GetMainForm().SetWaitCaption(ResourceStringResolver.GetString(358680700))
            resul = SF.ImportProducers()
        Catch ex As Exception
            Startup.GetMainForm().CloseWaitForm()
            XtraMessageBox.Show(ResourceStringResolver.GetString(358875656) & ex.Message, ResourceStringResolver.GetString(358867889), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End Try
        Startup.GetMainForm().CloseWaitForm()
        'controlli per vedere se prosegue o si ferma
        If resul = Windows.Forms.DialogResult.Cancel Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358875568), ResourceStringResolver.GetString(358875527), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        ElseIf resul = Windows.Forms.DialogResult.Abort Then
            Dim response As DialogResult
            response = XtraMessageBox.Show(ResourceStringResolver.GetString(358875642) & SF.GetMessage() & ResourceStringResolver.GetString(358875599), ResourceStringResolver.GetString(358875486), MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
            If response = DialogResult.No Then
                Return
            End If
        End If
        'fine inserimento produttori

        'inizio inserimento merceologiche
        Try
            Startup.GetMainForm().CloseWaitForm()
            Startup.GetMainForm().SetWaitCaption(ResourceStringResolver.GetString(358692359))

        Catch
        End Try

        Try
            resul = SF.ImportMerceologiche()
        Catch ex As Exception
            Startup.GetMainForm().CloseWaitForm()
            Dim lt1 As New ErrorReporter(ResourceStringResolver.GetString(358875316), ex, String.Format(ResourceStringResolver.GetString(358875305), ResourceStringResolver.GetString(358635765), ex.Message))
            lt1.ShowErrorDialog(True)
            Return
        End Try
        Startup.GetMainForm().CloseWaitForm()
        'controlli per vedere se prosegue o si ferma
        If resul = Windows.Forms.DialogResult.Cancel Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358875568), ResourceStringResolver.GetString(358875527), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        ElseIf resul = Windows.Forms.DialogResult.Abort Then
            Dim response As DialogResult
            response = XtraMessageBox.Show(ResourceStringResolver.GetString(358875340) & SF.GetMessage() & ResourceStringResolver.GetString(358875148), ResourceStringResolver.GetString(358875486), MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
            If response = DialogResult.No Then
                Return
            End If
        End If
        'fine inserimento merceologiche

        'inizio inserimento fornitori
        Try
            Startup.GetMainForm().CloseWaitForm()
            Startup.GetMainForm().SetWaitCaption(ResourceStringResolver.GetString(358691074))
            resul = SF.ImportSuppliers(dataFornitori)
        Catch ex As Exception
            Startup.GetMainForm().CloseWaitForm()
            ' From suppliers onward an exception is turned into Abort, so after the error dialog
            ' the user can still choose to continue.
            resul = Windows.Forms.DialogResult.Abort
            Dim lt1 As New ErrorReporter(ResourceStringResolver.GetString(358879128), ex, ResourceStringResolver.GetString(358634157))
            lt1.ShowErrorDialog(True)
        End Try
        Startup.GetMainForm().CloseWaitForm()
        'controlli per vedere se prosegue o si ferma
        If resul = Windows.Forms.DialogResult.Cancel Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358875568), ResourceStringResolver.GetString(358875527), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        ElseIf resul = Windows.Forms.DialogResult.Abort Then
            Dim response As DialogResult
            response = XtraMessageBox.Show(ResourceStringResolver.GetString(358879173) & SF.GetMessage() & ResourceStringResolver.GetString(358879001), ResourceStringResolver.GetString(358875486), MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
            If response = DialogResult.No Then
                Return
            End If
        End If
        'fine inserimento fornitori

        'inizio inserimento taglie
        Try
            Startup.GetMainForm().CloseWaitForm()
            Startup.GetMainForm().SetWaitCaption(ResourceStringResolver.GetString(358690850))
            resul = SF.ImportSizes()
        Catch ex As Exception
            Startup.GetMainForm().CloseWaitForm()
            resul = Windows.Forms.DialogResult.Abort
            Dim lt1 As New ErrorReporter(ResourceStringResolver.GetString(358878891), ex, ResourceStringResolver.GetString(358634157))
            lt1.ShowErrorDialog(True)
        End Try
        Startup.GetMainForm().CloseWaitForm()
        'controlli per vedere se prosegue o si ferma
        If resul = Windows.Forms.DialogResult.Cancel Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358875568), ResourceStringResolver.GetString(358875527), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        ElseIf resul = Windows.Forms.DialogResult.Abort Then
            Dim response As DialogResult
            response = XtraMessageBox.Show(ResourceStringResolver.GetString(358878935) & SF.GetMessage() & ResourceStringResolver.GetString(358878764), ResourceStringResolver.GetString(358875486), MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
            If response = DialogResult.No Then
                Return
            End If
        End If
        'fine inserimento taglie

        'inizio inserimento colori
        Try
            Startup.GetMainForm().CloseWaitForm()
            Startup.GetMainForm().SetWaitCaption(ResourceStringResolver.GetString(358694880))
            resul = SF.ImportColors()
        Catch ex As Exception
            Startup.GetMainForm().CloseWaitForm()
            resul = Windows.Forms.DialogResult.Abort
            Dim lt1 As New ErrorReporter(ResourceStringResolver.GetString(358878643), ex, ResourceStringResolver.GetString(358634157))
            lt1.ShowErrorDialog(True)
        End Try
        Startup.GetMainForm().CloseWaitForm()

        'controlli per vedere se prosegue o si ferma
        If resul = Windows.Forms.DialogResult.Cancel Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358875568), ResourceStringResolver.GetString(358875527), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        ElseIf resul = Windows.Forms.DialogResult.Abort Then
            Dim response As DialogResult
            response = XtraMessageBox.Show(ResourceStringResolver.GetString(358878705) & SF.GetMessage() & ResourceStringResolver.GetString(358878518), ResourceStringResolver.GetString(358875486), MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
            If response = DialogResult.No Then
                Return
            End If
        End If
        'fine inserimento colori

        'inizio inserimento coppe
        Try
            Startup.GetMainForm().CloseWaitForm()
            Startup.GetMainForm().SetWaitCaption(ResourceStringResolver.GetString(358694720))
            resul = SF.ImportCoppe()
        Catch ex As Exception
            Startup.GetMainForm().CloseWaitForm()
            resul = Windows.Forms.DialogResult.Abort
            Dim lt1 As New ErrorReporter(ResourceStringResolver.GetString(358878557), ex, ResourceStringResolver.GetString(358634157))
            lt1.ShowErrorDialog(True)
        End Try
        Startup.GetMainForm().CloseWaitForm()

        'controlli per vedere se prosegue o si ferma
        If resul = Windows.Forms.DialogResult.Cancel Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358875568), ResourceStringResolver.GetString(358875527), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        ElseIf resul = Windows.Forms.DialogResult.Abort Then
            Dim response As DialogResult
            response = XtraMessageBox.Show(ResourceStringResolver.GetString(358878345) & SF.GetMessage() & ResourceStringResolver.GetString(358878401), ResourceStringResolver.GetString(358875486), MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
            If response = DialogResult.No Then
                Return
            End If
        End If
        'fine inserimento coppe

        'inizio inserimento generi
        Try
            Startup.GetMainForm().CloseWaitForm()
            Startup.GetMainForm().SetWaitCaption(ResourceStringResolver.GetString(358694528))
            resul = SF.ImportGenders()
        Catch ex As Exception
            Startup.GetMainForm().CloseWaitForm()
            resul = Windows.Forms.DialogResult.Abort
            Dim lt1 As New ErrorReporter(ResourceStringResolver.GetString(358878295), ex, ResourceStringResolver.GetString(358634157))
            lt1.ShowErrorDialog(True)
        End Try
        Startup.GetMainForm().CloseWaitForm()

        'controlli per vedere se prosegue o si ferma
        If resul = Windows.Forms.DialogResult.Cancel Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358875568), ResourceStringResolver.GetString(358875527), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        ElseIf resul = Windows.Forms.DialogResult.Abort Then
            Dim response As DialogResult
            response = XtraMessageBox.Show(ResourceStringResolver.GetString(358878080) & SF.GetMessage() & ResourceStringResolver.GetString(358878169), ResourceStringResolver.GetString(358875486), MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
            If response = DialogResult.No Then
                Return
            End If
        End If
        'fine inserimento generi

        'inizio inserimento collezioni
        Try
            Startup.GetMainForm().CloseWaitForm()
            Startup.GetMainForm().SetWaitCaption(ResourceStringResolver.GetString(358878060))
            resul = SF.ImportCollections()
        Catch ex As Exception
            Startup.GetMainForm().CloseWaitForm()
            resul = Windows.Forms.DialogResult.Abort
            Dim lt1 As New ErrorReporter(ResourceStringResolver.GetString(358878030), ex, ResourceStringResolver.GetString(358634157))
            lt1.ShowErrorDialog(True)
        End Try
        Startup.GetMainForm().CloseWaitForm()
        'controlli per vedere se prosegue o si ferma
        If resul = Windows.Forms.DialogResult.Cancel Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358875568), ResourceStringResolver.GetString(358875527), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        ElseIf resul = Windows.Forms.DialogResult.Abort Then
            Dim response As DialogResult
            response = XtraMessageBox.Show(ResourceStringResolver.GetString(358877927) & SF.GetMessage() & ResourceStringResolver.GetString(358877752), ResourceStringResolver.GetString(358875486), MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
            If response = DialogResult.No Then
                Return
            End If
        End If
        'fine inserimento collezioni

        'inizio inserimento articoli
        Try
            Startup.GetMainForm().CloseWaitForm()
            Startup.GetMainForm().SetWaitCaption(ResourceStringResolver.GetString(358691470))
            resul = SF.ImportArticles()
        Catch ex As Exception
            Startup.GetMainForm().CloseWaitForm()
            Dim lt1 As New ErrorReporter(ResourceStringResolver.GetString(358877771), ex, ResourceStringResolver.GetString(358877574))
            lt1.ShowErrorDialog(True)
        End Try
        'fine inserimento articoli


        Dim listaErrori As List(Of DevExpress.Spreadsheet.Row) = SF.GetUnmatchedArticleRows()
        If listaErrori.Count <> 0 Then
            Dim messaggio As String = ResourceStringResolver.GetString(358868278)
            ' The message carries the count only when there are several rows; a single row uses
            ' its own wording.
            If listaErrori.Count > 1 Then
                messaggio = messaggio & CStr(listaErrori.Count) & ResourceStringResolver.GetString(358877565)
            Else
                messaggio &= ResourceStringResolver.GetString(358877506)
            End If
            messaggio &= ResourceStringResolver.GetString(358868156)
            Startup.GetMainForm().CloseWaitForm()
            If XtraMessageBox.Show(messaggio, ResourceStringResolver.GetString(358868121), MessageBoxButtons.YesNo, MessageBoxIcon.Error) = Windows.Forms.DialogResult.Yes Then
                SaveDialog.Filter = ResourceStringResolver.GetString(358824271)
                SaveDialog.FileName = ResourceStringResolver.GetString(358877355)
                SaveDialog.AddExtension = True
                SaveDialog.DefaultExt = ResourceStringResolver.GetString(358868020)
                If SaveDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Using wb As Workbook = New Workbook()
                        wb.CreateNewDocument()
                        Dim sheet As Worksheet = wb.Worksheets(0)
                        Dim i As Integer = 0
                        For Each riga As Row In SF.GetUnmatchedArticleRows()
                            ' The column count is taken from the first unmatched row and applied
                            ' to every row; each cell is copied as its text form, not its typed
                            ' value.
                            For zx As Integer = 0 To SF.GetUnmatchedArticleRows()(0).ColumnCount - 1
                                Dim v As CellValue = riga(zx).Value
                                sheet(i, zx).Value = v.ToString()
                            Next
                            i += 1
                        Next
                        ' Saved as OpenXml to the chosen path, and the containing folder is then
                        ' opened.
                        wb.SaveDocument(SaveDialog.FileName, DocumentFormat.OpenXml)
                        ViewHelpers.OpenFolder(SaveDialog.FileName, True)
                    End Using
                End If
            End If
        End If

        Try
            Startup.GetMainForm().CloseWaitForm()
        Catch

        End Try

        ' The summary is always shown once the articles stage has been reached, even when rows
        ' were left unmatched.
        XtraMessageBox.Show(SF.BuildSummary(), ResourceStringResolver.GetString(358877321), MessageBoxButtons.OK, MessageBoxIcon.Information, DefaultBoolean.True)

        ' Closing is optional, so the user can adjust the mapping and run the import again on the
        ' same loaded file.
        If XtraMessageBox.Show(ResourceStringResolver.GetString(358867973), ResourceStringResolver.GetString(358868091), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Close()
        End If
    End Sub

#End Region

#Region "gestione modifica celle della mappatura"
    ''' <summary>
    ''' Restricts grid editing. The CaptionColumn cell can be edited only on five targets, including
    ''' the second target of the commessa, product and supplier checks. The IndexColumn cell can be
    ''' edited only when the row's ValueColumn converts to 1; a value that cannot be converted
    ''' cancels the edit as well.
    ''' </summary>
    Private Sub GridView_ShowingEditor(ByVal sender As Object, ByVal e As CancelEventArgs) Handles GridView.ShowingEditor
        If GridView.FocusedColumn.Name = CaptionColumn.Name Then
            Dim name As String = CStr(DirectCast(sender, DevExpress.XtraGrid.Views.Grid.GridView).GetFocusedRowCellValue(NameColumn))
            Select Case name
                Case ResourceStringResolver.GetString(358619109), ResourceStringResolver.GetString(358632942), ResourceStringResolver.GetString(358692258), ResourceStringResolver.GetString(358692637), ResourceStringResolver.GetString(358632925)
                    'consenti la scelta
                Case Else
                    'nega la scelta
                    e.Cancel = True
            End Select
        ElseIf GridView.FocusedColumn.Name = IndexColumn.Name Then
            Try
                Dim efv As Integer = CInt(DirectCast(sender, DevExpress.XtraGrid.Views.Grid.GridView).GetFocusedRowCellValue(ValueColumn))
                If efv <> 1 Then
                    e.Cancel = True
                End If
            Catch
                e.Cancel = True
            End Try
        End If
    End Sub
#End Region

    Private Sub CloseButton_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
        ' Closing asks for confirmation; No keeps the form and its current mapping open.
        If XtraMessageBox.Show(ResourceStringResolver.GetString(358868049), ResourceStringResolver.GetString(358867889), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Close()
        End If
    End Sub
    ''' <summary>
    ''' Closes the main form's wait form once this form is on screen.
    ''' </summary>
    Private Sub SpreadsheetImportForm2_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Startup.GetMainForm().CloseWaitForm()

    End Sub


End Class
