' Stages spreadsheet rows from the active worksheet of a SpreadsheetControl as XPO import objects,
' with one public Import method per kind of record plus one for articles. Each method reads
' ClientFieldMap records from the session of the XPCollection given to the constructor to learn
' which column, or which fixed valoreFisso, feeds each field. It then deletes the previously
' staged objects, walks the rows from index 1, deduplicates values in dictionaries and searches
' existing records through the private _Session. New values are saved as imp* objects and handed
' to a review dialog, whose message and count are kept in fields for GetMessage, BuildSummary and
' the row-list getters.
Imports DevExpress.Data.Filtering
Imports DevExpress.Spreadsheet
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSpreadsheet
Imports CALTEVEX.COM.dati
Imports CaltevexCom.memMaps
Imports System.Text

''' <summary>
''' Holds state across calls. A caller sets the limit options, runs the Import methods, then reads
''' GetMessage, BuildSummary and the unmatched-row lists. Every Import method returns a
''' DialogResult. Abort comes either with a text in _ErrMex or after a message box. Ignore means the
''' relevant mapping has no source or a feature is off. OK is also returned when nothing was staged
''' and no dialog opened.
''' </summary>
Public NotInheritable Class SpreadsheetImporter

#Region "Variables"
    ''' <summary>
    ''' False until SetLimitEnabled is called. When True, ImportArticles stops after _RowLimit rows
    ''' and ImportSuppliers handles at most one row, refusing to run at all when more than one
    ''' supplier already exists. ImportSizes, ImportColors and ImportCoppe abort after a message
    ''' box.
    ''' </summary>
    Private _LimitEnabled As Boolean
    ''' <summary>
    ''' Set from the constructor's srcRow or from SetRowLimit. Only ImportArticles reads it,
    ''' comparing it with the loop index, so it counts data rows after the header row.
    ''' </summary>
    Private _RowLimit As Integer
    ''' <summary>
    ''' Message of the last import: either an error text set before returning Abort, or whatever the
    ''' review dialog's GetResultMessage returned. ImportProducers does not clear it on entry, so an
    ''' older message survives its early OK returns.
    ''' </summary>
    Private _ErrMex As String
    Private _SheetControl As SpreadsheetControl = Nothing
    ''' <summary>
    ''' Only its Session is used. ClientFieldMap records are read there, and every imp* staging
    ''' object is created, deleted and saved there.
    ''' </summary>
    Private _XPColl As XPCollection = Nothing
    ''' <summary>
    ''' A Session of its own, separate from _XPColl.Session. It is used to look up the existing
    ''' records that rows are matched against, and it is passed to the ArticleStock code-generation
    ''' calls.
    ''' </summary>
    Private _Session As Session = Nothing
    ''' <summary>
    ''' One staging collection per Import method, rebuilt on each call. Its old contents are
    ''' deleted, and it then gathers the objects staged in that run for the review dialog.
    ''' </summary>
    Private _StagColl As XPCollection(Of impCollezione) = Nothing
    Private _CoppColl As XPCollection(Of impCoppa) = Nothing
    Private _ForColl As XPCollection(Of impFornitore) = Nothing
    Private _GenColl As XPCollection(Of impGenere) = Nothing
    Private _SistColl As XPCollection(Of impTaglia) = Nothing
    Private _ColColl As XPCollection(Of impColore) = Nothing
    Private _ProdColl As XPCollection(Of impProduttori) = Nothing
    Private _MerceColl As XPCollection(Of impMerceologiche) = Nothing
    Private _ArtColl As XPCollection(Of impArticolo) = Nothing
    ''' <summary>
    ''' Either -1 or the next identifier from Get_ID_PRODUTTORE or
    ''' MerceologicaOperations.NextMerceologicaId, passed to the producer or merceologia dialog.
    ''' Both Import methods reset it to -1 first, so a value from the other one does not carry over.
    ''' </summary>
    Private _IDvaluation As Integer = -1
    ''' <summary>
    ''' Same role for suppliers: filled by Get_ID_FORNITORE and passed to ImportSupplierForm.
    ''' </summary>
    Private _IDvaluation1 As Integer = -1
    ''' <summary>
    ''' Parent window for every review dialog shown with ShowDialog.
    ''' </summary>
    Private ReadOnly _Owner As Form
    ''' <summary>
    ''' Rows that could not be matched, kept so callers can show them. ImportProducers,
    ''' ImportMerceologiche, ImportSuppliers and ImportSizes replace their own list at start.
    ''' l_NotFoundArticoli is created only in the constructor, so it keeps rows from every
    ''' ImportArticles call on the same instance.
    ''' </summary>
    Private l_NotFoundProduttore As List(Of Row)
    Private l_NotFoundMerceologia As List(Of Row)
    Private l_NotFoundArticoli As List(Of Row)
    Private l_NotFoundFornitori As List(Of Row)
    Private l_NotFoundTaglie As List(Of Row)
    ''' <summary>
    ''' Counts returned by each review dialog's GetImportedCount or GetSavedCount, read by
    ''' BuildSummary. An import that returns before its dialog opens leaves its count at the
    ''' previous value, which is 0 at first.
    ''' </summary>
    Private _ErrArt As Integer = 0
    Private _ErrProd As Integer = 0
    Private _ErrMerc As Integer = 0
    Private _ErrForn As Integer = 0
    Private _ErrTagl As Integer = 0
    Private _ErrColo As Integer = 0
    Private _ErrGene As Integer = 0
    Private _ErrCop As Integer = 0
    Private _ErrStag As Integer = 0
#End Region
#Region "Dictionaries"
    ''' <summary>
    ''' Dictionaries keyed by description text. Guid.Empty marks a text staged as new in this run;
    ''' any other Guid is the gid of the matching existing record. They let repeated rows be
    ''' skipped, and each Import method rebuilds its own.
    ''' </summary>
    Private _Produttori As Dictionary(Of String, Guid)
    ''' <summary>
    ''' Maps a numeric id to a gid for merceologie that ImportMerceologiche found by id, so a
    ''' repeated id is looked up once.
    ''' </summary>
    Private _MerceologicheById As Dictionary(Of Integer, Guid)
    Private _Merceologiche As Dictionary(Of String, Guid)
    Private _Forni As Dictionary(Of String, Guid)
    Private _Taglie As Dictionary(Of String, Guid)
    ''' <summary>
    ''' _Taglie keys combine the size system's sigla and the size text as "sigla;text".
    ''' _SistemiTaglia maps the system text read from the sheet to the gid of the tgSistema that was
    ''' found.
    ''' </summary>
    Private _SistemiTaglia As Dictionary(Of String, Guid)
    Private _Colori As Dictionary(Of String, Guid)
    Private _Coppe As Dictionary(Of String, Guid)
    Private _Generi As Dictionary(Of String, Guid)
    Private _Collezioni As Dictionary(Of String, Guid)
#End Region
#Region "Constructor"
    ''' <summary>
    ''' srcRow becomes the row limit, while _LimitEnabled is left at False. A new _Session is opened
    ''' for record lookups. All five unmatched-row lists start empty, so the getters never return
    ''' Nothing.
    ''' </summary>
    Public Sub New(ByVal sheet As SpreadsheetControl, ByVal XPC As XPCollection, ByVal owner As Form, ByVal srcRow As Integer)
        _SheetControl = sheet
        _XPColl = XPC
        _Session = New Session()
        _Owner = owner
        _RowLimit = srcRow
        l_NotFoundArticoli = New List(Of Row)
        l_NotFoundProduttore = New List(Of Row)
        l_NotFoundMerceologia = New List(Of Row)
        l_NotFoundFornitori = New List(Of Row)
        l_NotFoundTaglie = New List(Of Row)
    End Sub
#End Region
    ''' <summary>
    ''' Computes the next producer number. A Costanti record with codice ID_PRODUTTORE wins and
    ''' yields its valore plus 1. Without it, the result is the Maximum of codiceAlfa over
    ''' produttori plus 1, or 1 when that maximum is Nothing. Example: valore 41 gives 42; with no
    ''' Costanti record and a highest codiceAlfa of 17, the result is 18. A short-lived Session is
    ''' opened and disposed for the query.
    ''' </summary>
    Private Function Get_ID_PRODUTTORE() As Integer
        Using sess As New Session()
            Dim obj = sess.FindObject(Of Costanti)(CriteriaOperator.Parse("codice=?", "ID_PRODUTTORE"))
            If obj Is Nothing Then
                Dim ris = sess.Evaluate(Of produttori)(CriteriaOperator.Parse("Maximum(codiceAlfa)"), Nothing)
                If ris Is Nothing Then Return 1

                Return CInt(ris) + 1
            Else
                Return obj.valore + 1
            End If
        End Using
    End Function
    ''' <summary>
    ''' Stages producers by description. With a producer column or fixed value mapped, each
    ''' description not found among existing producers becomes an impProduttori. With only the
    ''' default mapping, rows are matched by indiceProduttore and highlighted when missing, but
    ''' nothing is staged, which ends in the info message. The staged set goes to ProducerDialog,
    ''' whose result is returned.
    ''' </summary>
    Public Function ImportProducers() As DialogResult


        _Produttori = New Dictionary(Of String, Guid)()
        ' Both mappings are found by api keys from ResourceStringResolver. ImportArticles uses the
        ' same keys, so both methods read the same column assignments.
        Dim API_PRODUTTORE As ClientFieldMap = _XPColl.Session.FindObject(Of ClientFieldMap)(CriteriaOperator.Parse("api=?", ResourceStringResolver.GetString(358680715)))

        Dim DEFAULT_PRODUTTORI As ClientFieldMap = _XPColl.Session.FindObject(Of ClientFieldMap)(CriteriaOperator.Parse("api=?", ResourceStringResolver.GetString(358632942)))
        Dim InsProduttore As impProduttori

        ' With neither mapping bound to a source there is nothing to read, so the method aborts
        ' with a message the caller gets through GetMessage.
        If API_PRODUTTORE.Source Is Nothing AndAlso DEFAULT_PRODUTTORI.Source Is Nothing Then
            _ErrMex = "Nessun Campo Associato alla mappa!"
            Return DialogResult.Abort
        End If
        ' A default producer given as a fixed value is not handled here. The wait form is closed,
        ' the user is pointed to the producer management window, and OK is returned without
        ' staging anything.
        If DEFAULT_PRODUTTORI.Source IsNot Nothing AndAlso DEFAULT_PRODUTTORI.Source.indice = -9 Then

            Startup.GetMainForm().CloseWaitForm()
            XtraMessageBox.Show("Per inserire un produttore generico usare l'apposita finestra di gestione produttori", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return DialogResult.OK
        End If
        _IDvaluation = -1

        ' autoGenerate requires a mapped producer column, because new producers are created only
        ' from descriptions read through that mapping. The first candidate number is computed
        ' here.
        If DEFAULT_PRODUTTORI IsNot Nothing AndAlso DEFAULT_PRODUTTORI.autoGenerate Then
            If API_PRODUTTORE.Source Is Nothing Then
                _ErrMex = "E' stato richiesto di associare automaticamente l'ID produttore ma non è stato mappato alcun campo per il codice produttore"
                Return DialogResult.Abort
            End If
            _IDvaluation = Get_ID_PRODUTTORE()
        End If
        ' Optional mapping for the codiceAlfa of new producers. It is read from a column when its
        ' index is 0 or more, or from valoreFisso.
        Dim API_PRODUTTORE_CODICE_ALFA As ClientFieldMap = _XPColl.Session.FindObject(Of ClientFieldMap)(CriteriaOperator.Parse("api=?", ResourceStringResolver.GetString(358692856)))


        ' Rows are read by absolute index from 1 to RowCount - 1, so row 0 is treated as the
        ' header. Example: a used range of 11 rows gives data rows 1 to 10. Every Import method
        ' uses this scheme, which lines up only when the used range begins at the sheet's first
        ' row.
        Dim used As Range = _SheetControl.ActiveWorksheet.GetUsedRange() ' used range
        Dim nRowTot As Integer = used.RowCount
        ' A fresh collection loads the impProduttori already in the session, and Delete removes
        ' them all, so each run starts from an empty staging set. The same collection then
        ' receives the new objects.
        _ProdColl = New XPCollection(Of impProduttori)(_XPColl.Session)
        _XPColl.Session.Delete(_ProdColl)

        l_NotFoundProduttore = New List(Of Row)()

        Dim indice As Integer
        For nRow As Integer = 1 To nRowTot - 1
            ' Progress text goes to the main form's wait form on every row. The total shown is
            ' RowCount, one more than the number of rows processed.
            Startup.GetMainForm().SetWaitDescription(String.Format("Elaborazione produttori: {0}/{1}", nRow, nRowTot))
            Dim prod As produttori = Nothing
            Dim r As Row = _SheetControl.ActiveWorksheet.Rows(nRow)
            Dim prodDescr As String = String.Empty

            ' Default-mapping path: the cell, or valoreFisso, is matched against indiceProduttore
            ' of existing producers. A match only records the description in _Produttori. A miss
            ' paints the cell dark red with white text and keeps the row in l_NotFoundProduttore.
            If API_PRODUTTORE.Source Is Nothing Then
                If DEFAULT_PRODUTTORI.Source.indice = -9 Then
                    prod = _Session.FindObject(Of produttori)(CriteriaOperator.Parse("indiceProduttore=?", DEFAULT_PRODUTTORI.valoreFisso))
                Else
                    prod = _Session.FindObject(Of produttori)(CriteriaOperator.Parse("indiceProduttore=?", r(DEFAULT_PRODUTTORI.Source.indice).Value.NumericValue))
                End If

                If prod Is Nothing Then
                    r(DEFAULT_PRODUTTORI.Source.indice).FillColor = System.Drawing.Color.FromArgb(153, 0, 0)
                    r(DEFAULT_PRODUTTORI.Source.indice).Font.Color = System.Drawing.Color.White
                    l_NotFoundProduttore.Add(r)
                Else

                    prodDescr = prod.descrizione
                    If Not _Produttori.ContainsKey(prod.descrizione) Then
                        _Produttori.Add(prod.descrizione, prod.gid)
                    End If
                End If
            Else

                ' Column path: the description comes from the cell or from valoreFisso and is
                ' trimmed. A cell with no text, such as an empty or purely numeric cell, skips the
                ' row without listing it.
                indice = API_PRODUTTORE.Source.indice

                If indice = -9 Then
                    prodDescr = API_PRODUTTORE.valoreFisso.Trim()
                Else
                    If r(indice).Value.TextValue Is Nothing Then Continue For
                    prodDescr = r(indice).Value.TextValue.Trim()
                End If

                ' A whitespace-only text is highlighted and listed as unmatched instead of being
                ' skipped.
                If String.IsNullOrWhiteSpace(prodDescr) Then

                    r(indice).FillColor = System.Drawing.Color.FromArgb(153, 0, 0)
                    r(indice).Font.Color = System.Drawing.Color.White
                    l_NotFoundProduttore.Add(r)
                Else
                    ' A description already seen in this run, whether new or existing, is skipped.
                    ' Each distinct text is therefore looked up and staged at most once.
                    If _Produttori.ContainsKey(prodDescr) Then
                        Continue For
                    End If
                    ' Exact match on descrizione among existing producers. Only a miss stages a
                    ' new impProduttori.
                    prod = _Session.FindObject(Of produttori)(CriteriaOperator.Parse("descrizione=?", prodDescr))
                    If prod Is Nothing Then
                        ' Guid.Empty is stored before staging, so later rows with the same text
                        ' are caught by the duplicate check above.
                        _Produttori.Add(prodDescr, Guid.Empty)
                        InsProduttore = New impProduttori(_XPColl.Session)
                        InsProduttore.gid = System.Guid.NewGuid()
                        InsProduttore.descrizione = prodDescr

                        ' _IDvaluation is recomputed for every staged producer, and the last value
                        ' computed is the one ProducerDialog receives.
                        _IDvaluation = Get_ID_PRODUTTORE()
                        ' codiceAlfa is copied from a mapped column only when the cell holds text,
                        ' or from valoreFisso when the mapping is fixed. Otherwise it is left
                        ' unset.
                        If API_PRODUTTORE_CODICE_ALFA.Source IsNot Nothing Then
                            If API_PRODUTTORE_CODICE_ALFA.Source.indice >= 0 Then
                                If r(API_PRODUTTORE_CODICE_ALFA.Source.indice).Value.TextValue IsNot Nothing Then
                                    InsProduttore.codiceAlfa = r(API_PRODUTTORE_CODICE_ALFA.Source.indice).Value.TextValue
                                End If
                            Else
                                If API_PRODUTTORE_CODICE_ALFA.Source.indice = -9 Then
                                    InsProduttore.codiceAlfa = API_PRODUTTORE_CODICE_ALFA.valoreFisso
                                End If

                            End If
                        End If
                        ' Saved in _XPColl.Session as a staging object and added to _ProdColl for
                        ' the dialog.
                        InsProduttore.Save()
                        _ProdColl.Add(InsProduttore)
                    Else
                        _Produttori.Add(prodDescr, prod.gid)
                    End If
                End If
            End If
        Next
        ' When nothing was staged, the method shows the info message and returns OK without
        ' opening the dialog. This happens when every description already existed or only the
        ' default mapping was used.
        If _ProdColl.Count = 0 Then
            Startup.GetMainForm().CloseWaitForm()
            XtraMessageBox.Show("Per inserire un produttore generico usare l'apposita finestra di gestione produttori", "Info", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Return DialogResult.OK
        End If
        ' ProducerDialog receives the starting number and the staged list. After it closes, its
        ' message and imported count are kept for GetMessage and BuildSummary, and its
        ' DialogResult is returned. Using disposes the dialog.
        Using XDLG As New ProducerDialog(_IDvaluation)

            XDLG.BindProducers(_ProdColl)

            Dim dlgRes As DialogResult = XDLG.ShowDialog(_Owner)
            _ErrMex = XDLG.GetResultMessage()

            _ErrProd = XDLG.GetImportedCount()
            Return dlgRes
        End Using


    End Function
    ''' <summary>
    ''' Stages merceologie in the same shape as ImportProducers. API_MERCE supplies the description
    ''' and API_MERCE1 the numeric idMerceologica. With only API_MERCE1 mapped, rows are matched by
    ''' id and nothing is staged.
    ''' </summary>
    Public Function ImportMerceologiche() As DialogResult
        ' Cleared first, so a message from an earlier import is not returned for this one.
        _ErrMex = String.Empty
        _Merceologiche = New Dictionary(Of String, Guid)()

        Dim API_MERCE As ClientFieldMap = _XPColl.Session.FindObject(Of ClientFieldMap)(CriteriaOperator.Parse("api=?", ResourceStringResolver.GetString(358692654)))
        Dim API_MERCE1 As ClientFieldMap = _XPColl.Session.FindObject(Of ClientFieldMap)(CriteriaOperator.Parse("api=?", ResourceStringResolver.GetString(358692637)))
        Dim InsMerce As impMerceologiche
        ' With both mappings missing, neither a description nor an id can be read, so the method
        ' aborts.
        If API_MERCE.Source Is Nothing AndAlso API_MERCE1.Source Is Nothing Then
            _ErrMex = "Quando si importa l'anagrafica Merceologia, è necessario associare alla mappa il campo che verrà usato come codice!"
            Return DialogResult.Abort
        End If

        _IDvaluation = -1

        ' autoGenerate on the id mapping needs a description mapping, because new merceologie are
        ' created only from descriptions. The next id comes from
        ' MerceologicaOperations.NextMerceologicaId through a short-lived Session.
        If API_MERCE1 IsNot Nothing AndAlso API_MERCE1.autoGenerate Then
            If API_MERCE.Source Is Nothing Then
                _ErrMex = "E' stato richiesto di associare automaticamente l'ID merceologia ma non è stato mappato alcun campo per il codice merceologica"
                Return DialogResult.Abort
            End If
            Using sess As New Session()
                _IDvaluation = MerceologicaOperations.NextMerceologicaId(sess)
            End Using
        End If

        ' A fixed id is not imported here. The user is sent to the merceologia management window
        ' and OK is returned. This check runs after the next id has been computed.
        If API_MERCE1.Source IsNot Nothing AndAlso API_MERCE1.Source.indice = -9 Then

            Startup.GetMainForm().CloseWaitForm()
            XtraMessageBox.Show("Per inserire una merceologia generica usare l'apposita finestra di gestione merceologia", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return DialogResult.OK
        End If

        Dim used As Range = _SheetControl.ActiveWorksheet.GetUsedRange() ' used range
        Dim nRowTot As Integer = used.RowCount
        ' Existing impMerceologiche in the session are deleted before new ones are added, as for
        ' producers.
        _MerceColl = New XPCollection(Of impMerceologiche)(_XPColl.Session)
        _XPColl.Session.Delete(_MerceColl)
        l_NotFoundMerceologia = New List(Of Row)()
        _MerceologicheById = New Dictionary(Of Integer, Guid)()
        For nRow As Integer = 1 To nRowTot - 1
            Startup.GetMainForm().SetWaitDescription(String.Format("Elaborazione produttori: {0}/{1}", nRow, nRowTot))

            Dim merce As Merceologiche = Nothing
            Dim r As Row = _SheetControl.ActiveWorksheet.Rows(nRow)
            Dim merceDescr As String = String.Empty


            If API_MERCE.Source Is Nothing Then
                If API_MERCE1.Source.indice = -9 Then
                    merce = _Session.FindObject(Of Merceologiche)(CriteriaOperator.Parse("idMerceologica=?", API_MERCE1.valoreFisso))
                Else
                    ' An id already seen in this run skips the row. CInt rounds a non-integer cell
                    ' to the nearest integer, with halves going to the even neighbour: 2.5 gives 2
                    ' and 3.5 gives 4.
                    If _MerceologicheById.ContainsKey(CInt(r(API_MERCE1.Source.indice).Value.NumericValue)) Then
                        Continue For
                    End If
                    merce = _Session.FindObject(Of Merceologiche)(CriteriaOperator.Parse("idMerceologica=?", r(API_MERCE1.Source.indice).Value.NumericValue))
                    ' Only found records enter _MerceologicheById. A missing id is therefore
                    ' looked up again, and listed again, on every row that repeats it.
                    If merce IsNot Nothing Then
                        _MerceologicheById.Add(merce.idMerceologica, merce.gid)
                    End If
                End If

                ' A miss paints the id cell dark red with white text and lists the row. A match
                ' records its description and gid.
                If merce Is Nothing Then

                    r(API_MERCE1.Source.indice).FillColor = System.Drawing.Color.FromArgb(153, 0, 0)
                    r(API_MERCE1.Source.indice).Font.Color = System.Drawing.Color.White
                    l_NotFoundMerceologia.Add(r)
                Else
                    merceDescr = merce.descrizione

                    If Not _Merceologiche.ContainsKey(merce.descrizione) Then
                        _Merceologiche.Add(merce.descrizione, merce.gid)
                    End If
                End If

            Else

                ' Description path: a fixed valoreFisso is used untrimmed, while cell text is
                ' trimmed. A cell without text makes Trim throw, becomes empty in the Catch, and
                ' the row is skipped silently.
                Dim indice As Integer = API_MERCE.Source.indice
                If indice = -9 Then
                    merceDescr = API_MERCE.valoreFisso
                Else
                    Try
                        merceDescr = r(indice).Value.TextValue.Trim()
                    Catch
                        merceDescr = String.Empty
                    End Try
                End If
                If String.IsNullOrWhiteSpace(merceDescr) Then
                    Continue For
                End If
                If _Merceologiche.ContainsKey(merceDescr) Then
                    Continue For
                End If
                ' Exact descrizione match. A miss stages an impMerceologiche; a hit only records
                ' the existing gid.
                merce = _Session.FindObject(Of Merceologiche)(CriteriaOperator.Parse("descrizione=?", merceDescr))
                If merce Is Nothing Then
                    _Merceologiche.Add(merceDescr, Guid.Empty)
                    InsMerce = New impMerceologiche(_XPColl.Session)
                    InsMerce.gid = System.Guid.NewGuid()
                    InsMerce.descrizione = merceDescr
                    ' idMerceologica for a new entry comes from the id column through CInt, or
                    ' from valoreFisso, falling back to 0 when valoreFisso does not convert. With
                    ' no id mapping it is left unset.
                    If API_MERCE1.Source IsNot Nothing AndAlso API_MERCE1.Source.indice >= 0 Then
                        InsMerce.idMerceologica = CInt(r(API_MERCE1.Source.indice).Value.NumericValue)
                    ElseIf API_MERCE1.Source IsNot Nothing AndAlso API_MERCE1.Source.indice = -9 Then
                        Try
                            InsMerce.idMerceologica = CInt(API_MERCE1.valoreFisso)
                        Catch
                            InsMerce.idMerceologica = 0
                        End Try
                    End If
                    InsMerce.Save()
                    _MerceColl.Add(InsMerce)
                Else
                    _Merceologiche.Add(merceDescr, merce.gid)
                End If
            End If

        Next
        ' When nothing was staged, the method shows the info message and returns OK without
        ' opening the dialog.
        If _MerceColl.Count = 0 Then
            Startup.GetMainForm().CloseWaitForm()
            XtraMessageBox.Show("Per inserire una merceologia generica usare l'apposita finestra di gestione merceologia", "Info", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Return DialogResult.OK
        End If
        ' MerceologicheImportForm receives the next id, or -1, and the staged rows. Its message,
        ' count and result are kept as for producers.
        Using XDLG As New MerceologicheImportForm(_IDvaluation)

            XDLG.BindMerceologiche(_MerceColl)

            Dim dlgRes As DialogResult = XDLG.ShowDialog(_Owner)
            _ErrMex = XDLG.GetResultMessage()

            _ErrMerc = XDLG.GetImportedCount()
            Return dlgRes
        End Using


    End Function
    ''' <summary>
    ''' Builds one impArticolo per row with a non-empty description. Each row must resolve an
    ''' existing producer and merceologia, and needs a VAT code to be staged. Supplier, size,
    ''' colour, cup, gender, season and till department are optional. The exception is a fixed size
    ''' system, size, colour, cup, gender or season that cannot be found, which rejects the row. The
    ''' staged articles go to ArticleDialog.
    ''' </summary>
    Public Function ImportArticles() As DialogResult
        ' Declared outside the loop. prezzoAcq stays 0 for every row when no purchase-price column
        ' is mapped, since it is then never assigned.
        Dim ivaIndex As Integer
        Dim prezzoAcq As Decimal
        Dim numValue As Double

        _ErrMex = String.Empty

        _Merceologiche = New Dictionary(Of String, Guid)()

        ' The article description mapping is mandatory. Its column gives descrizione and, unless a
        ' separate till column is mapped, the till description too.
        Dim DescrArt_map As ClientFieldMap = _XPColl.Session.FindObject(Of ClientFieldMap)(CriteriaOperator.Parse("api=?", ResourceStringResolver.GetString(358618943)))
        If DescrArt_map.Source Is Nothing Then
            _ErrMex = "Nessun campo associato alla descrizione articolo"
            Return DialogResult.Abort
        End If

        Dim descrIndex As Integer = DescrArt_map.Source.indice
        Dim ArtCod_map As ClientFieldMap = _XPColl.Session.FindObject(Of ClientFieldMap)(CriteriaOperator.Parse("api=?", ResourceStringResolver.GetString(358619109)))
        Dim API_DES_ARTICOLO As ClientFieldMap = _XPColl.Session.FindObject(Of ClientFieldMap)(CriteriaOperator.Parse("api=?", ResourceStringResolver.GetString(358692258)))

        ' Producer and merceologia mappings follow the same precedence as in their own Import
        ' methods: the description mapping wins, and the id or default mapping is read only when
        ' it has no source.
        Dim API_PRODUTTORE As ClientFieldMap = _XPColl.Session.FindObject(Of ClientFieldMap)(CriteriaOperator.Parse("api=?", ResourceStringResolver.GetString(358680715)))
        Dim DEFAULT_PRODUTTORI As ClientFieldMap = Nothing
        If API_PRODUTTORE.Source Is Nothing Then
            DEFAULT_PRODUTTORI = _XPColl.Session.FindObject(Of ClientFieldMap)(CriteriaOperator.Parse("api=?", ResourceStringResolver.GetString(358632942)))
        End If

        Dim API_MERCE As ClientFieldMap = _XPColl.Session.FindObject(Of ClientFieldMap)(CriteriaOperator.Parse("api=?", ResourceStringResolver.GetString(358692654)))
        Dim API_MERCE1 As ClientFieldMap = Nothing
        If API_MERCE.Source Is Nothing Then
            API_MERCE1 = _XPColl.Session.FindObject(Of ClientFieldMap)(CriteriaOperator.Parse("api=?", ResourceStringResolver.GetString(358692637)))
        End If

        ' Net and gross price mappings; either, both or neither may be bound to a source.
        Dim MAP_PRICE_NETTO As ClientFieldMap = _XPColl.Session.FindObject(Of ClientFieldMap)(CriteriaOperator.Parse("api=?", ResourceStringResolver.GetString(358681135)))
        Dim MAP_PRICE_IVATO As ClientFieldMap = _XPColl.Session.FindObject(Of ClientFieldMap)(CriteriaOperator.Parse("api=?", ResourceStringResolver.GetString(358681115)))

        ' Per-call caches from a key read in the sheet to the record found, so repeated values
        ' cost one query. Only hits are cached, so a value that is never found is queried again on
        ' every row.
        Dim ProdottiById As Dictionary(Of Integer, produttori) = New Dictionary(Of Integer, produttori)()
        Dim ProdottiGuidAL As Dictionary(Of String, produttori) = New Dictionary(Of String, produttori)()
        Dim MerceById As Dictionary(Of Integer, Merceologiche) = New Dictionary(Of Integer, Merceologiche)()
        Dim MerceologicheGuidAL As Dictionary(Of String, Merceologiche) = New Dictionary(Of String, Merceologiche)()
        Dim FornitoriById As Dictionary(Of Integer, fornitore) = New Dictionary(Of Integer, fornitore)()
        Dim FornitoriGuidAL As Dictionary(Of String, fornitore) = New Dictionary(Of String, fornitore)()
        Dim IvaById As Dictionary(Of Integer, codiciIVA) = New Dictionary(Of Integer, codiciIVA)()
        Dim Repcass As Dictionary(Of Integer, Dipartimenti) = New Dictionary(Of Integer, Dipartimenti)()

        ' String-keyed caches for the optional attributes. TaglieDict uses "sigla;size" keys so
        ' that equal size texts in different systems stay apart, for example "IT;42" and "US;42".
        Dim SistemiDict As Dictionary(Of String, tgSistema) = New Dictionary(Of String, tgSistema)()
        Dim TaglieDict As Dictionary(Of String, taglia) = New Dictionary(Of String, taglia)()
        Dim ColoriDict As Dictionary(Of String, colore) = New Dictionary(Of String, colore)()
        Dim CoppeDict As Dictionary(Of String, coppa) = New Dictionary(Of String, coppa)()
        Dim GeneriDict As Dictionary(Of String, genere) = New Dictionary(Of String, genere)()
        Dim CollezioniDict As Dictionary(Of String, stagione) = New Dictionary(Of String, stagione)()

        ' Last progressive number handed out in this run, -1 until the first generated code. Later
        ' rows increment it in memory instead of asking ArticleStock again.
        Dim idart1 As Integer = -1

        Dim used As Range = _SheetControl.ActiveWorksheet.GetUsedRange() ' used range
        Dim nRowTot As Integer = used.RowCount
        _ArtColl = New XPCollection(Of impArticolo)(_XPColl.Session)
        ' Old impArticolo staging objects are deleted before this run's rows are added.
        _XPColl.Session.Delete(_ArtColl)

        ' For each code prefix, holds the next number to use in category mode. Rows sharing a
        ' prefix thus get consecutive numbers after a single GetLastCodeNumber query.
        Dim dict_articoli As Dictionary(Of String, Integer) = New Dictionary(Of String, Integer)()

        ' Only sheets with more than 200 used rows open the wait form here, with a warning
        ' caption.
        If nRowTot > 200 Then
            Startup.GetMainForm().ShowWaitForm()
            Startup.GetMainForm().SetWaitCaption("Attenzione! Il file xls contiene un elevato numero di articoli e la procedura di import potrebbe richiedere molto molto tempo! Attendere prego!")
        End If

        For nRow As Integer = 1 To nRowTot - 1


            Startup.GetMainForm().SetWaitDescription(String.Format("Elaborazione articoli: {0}/{1}", nRow, nRowTot))
            ' With the limit on, the loop stops once the row index passes _RowLimit, and the
            ' articles already staged still reach the dialog. Example: _RowLimit 50 processes rows
            ' 1 to 50, shows the box at row 51 and leaves the loop.
            If _LimitEnabled AndAlso nRow > _RowLimit Then
                Startup.GetMainForm().CloseWaitForm()
                XtraMessageBox.Show("Operazione annullata, articoli inseriti: ", "Attenzione! Il file xls contiene un elevato numero di articoli e la procedura di import potrebbe richiedere molto molto tempo! Attendere prego!", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Exit For
            End If

            Dim r As Row = _SheetControl.ActiveWorksheet.Rows(nRow)
            Dim strId_art As String = String.Empty

            ' The description cell decides whether a row counts. An empty, whitespace-only or
            ' non-text cell (Trim on Nothing throws) skips the row without listing it.
            Try
                strId_art = r(descrIndex).Value.TextValue.Trim()
                If String.IsNullOrWhiteSpace(strId_art) Then

                    Continue For
                End If
            Catch
                Continue For
            End Try

            Dim strDesc As String = String.Empty
            ' The till description comes from its own column when mapped, otherwise from the
            ' article description. Both pass through DateFormatter.Truncate with the default label
            ' count.
            If (API_DES_ARTICOLO.Source IsNot Nothing) Then
                strDesc = DateFormatter.Truncate(r(API_DES_ARTICOLO.Source.indice).Value.TextValue, ArticleStock.GetDefaultLabelCount())

            Else
                strDesc = DateFormatter.Truncate(strId_art, ArticleStock.GetDefaultLabelCount())
            End If

            '==================================================== 
            Dim BASEIudFour As produttori = Nothing
            ' Default path: a fixed valoreFisso, or the row's numeric cell converted with CInt, is
            ' matched against indiceProduttore and cached in ProdottiById.
            If API_PRODUTTORE.Source Is Nothing Then
                If DEFAULT_PRODUTTORI.Source.indice = -9 Then
                    If ProdottiById.ContainsKey(CInt(DEFAULT_PRODUTTORI.valoreFisso)) Then
                        BASEIudFour = ProdottiById(CInt(DEFAULT_PRODUTTORI.valoreFisso))
                    Else
                        BASEIudFour = _Session.FindObject(Of produttori)(CriteriaOperator.Parse("indiceProduttore=?", DEFAULT_PRODUTTORI.valoreFisso))
                        If BASEIudFour IsNot Nothing Then
                            ProdottiById.Add(CInt(DEFAULT_PRODUTTORI.valoreFisso), BASEIudFour)
                        End If
                    End If
                Else
                    Dim iFor As Integer = CInt(r(DEFAULT_PRODUTTORI.Source.indice).Value.NumericValue)

                    If ProdottiById.ContainsKey(iFor) Then
                        BASEIudFour = ProdottiById(iFor)
                    Else
                        BASEIudFour = _Session.FindObject(Of produttori)(CriteriaOperator.Parse("indiceProduttore=?", iFor))
                        If BASEIudFour IsNot Nothing Then
                            ProdottiById.Add(iFor, BASEIudFour)
                        End If
                    End If
                End If
            Else
                ' Description path: valoreFisso or the cell text is used, with a cell lacking text
                ' turned into an empty string. The text is matched exactly on descrizione and
                ' cached in ProdottiGuidAL. Unlike ImportProducers it is not trimmed, so a cell
                ' with trailing spaces matches only a description carrying the same spaces.
                Dim codice As String
                If API_PRODUTTORE.Source.indice = -9 Then
                    codice = API_PRODUTTORE.valoreFisso
                Else
                    codice = If(r(API_PRODUTTORE.Source.indice).Value.TextValue, String.Empty)
                End If

                If ProdottiGuidAL.ContainsKey(codice) Then
                    BASEIudFour = ProdottiGuidAL(codice)
                Else
                    BASEIudFour = _Session.FindObject(Of produttori)(CriteriaOperator.Parse("descrizione=?", codice))
                    If BASEIudFour IsNot Nothing Then
                        ProdottiGuidAL.Add(codice, BASEIudFour)
                    End If
                End If

            End If
            If BASEIudFour Is Nothing Then

                r(used.ColumnCount + 1).Value = "Produttore non trovato"
                l_NotFoundArticoli.Add(r)
                Continue For
            End If
            '=========================================================
            Dim MERCEOLOGICA As Merceologiche = Nothing

            ' Merceologia resolution mirrors the producer one. On the id path, valoreFisso or the
            ' cell via CInt is matched on idMerceologica and cached in MerceById. Otherwise the
            ' untrimmed description text is matched on descrizione and cached in
            ' MerceologicheGuidAL.
            If API_MERCE.Source Is Nothing Then
                If API_MERCE1.Source.indice = -9 Then
                    If MerceById.ContainsKey(CInt(API_MERCE1.valoreFisso)) Then
                        MERCEOLOGICA = MerceById(CInt(API_MERCE1.valoreFisso))
                    Else
                        MERCEOLOGICA = _Session.FindObject(Of Merceologiche)(CriteriaOperator.Parse("idMerceologica=?", API_MERCE1.valoreFisso))
                        If MERCEOLOGICA IsNot Nothing Then
                            MerceById.Add(CInt(API_MERCE1.valoreFisso), MERCEOLOGICA)
                        End If
                    End If
                Else

                    Dim iMerce As Integer = CInt(r(API_MERCE1.Source.indice).Value.NumericValue)
                    If MerceById.ContainsKey(iMerce) Then
                        MERCEOLOGICA = MerceById(iMerce)
                    Else
                        MERCEOLOGICA = _Session.FindObject(Of Merceologiche)(CriteriaOperator.Parse("idMerceologica=?", iMerce))
                        If MERCEOLOGICA IsNot Nothing Then
                            MerceById.Add(iMerce, MERCEOLOGICA)
                        End If
                    End If
                End If

            Else
                Dim merceo As String = String.Empty
                If API_MERCE.Source.indice = -9 Then
                    merceo = API_MERCE.valoreFisso
                Else
                    merceo = If(r(API_MERCE.Source.indice).Value.TextValue, String.Empty)
                End If

                If MerceologicheGuidAL.ContainsKey(merceo) Then
                    MERCEOLOGICA = MerceologicheGuidAL(merceo)
                Else
                    MERCEOLOGICA = _Session.FindObject(Of Merceologiche)(CriteriaOperator.Parse("descrizione=?", merceo))
                    If MERCEOLOGICA IsNot Nothing Then
                        MerceologicheGuidAL.Add(merceo, MERCEOLOGICA)
                    End If
                End If

            End If

            ' A missing merceologia lists the row without writing a reason into the sheet.
            If MERCEOLOGICA Is Nothing Then

                l_NotFoundArticoli.Add(r)
                Continue For
            End If


            '------------------------------------------------------------------------------
            Dim IUD_FORNITORI As fornitore = Nothing
            ' Supplier mappings are read from the database again on every row, as are the optional
            ' mappings below. A supplier is optional, so a miss leaves the article without one
            ' instead of rejecting the row.
            Dim FOR_ID As ClientFieldMap = _XPColl.Session.FindObject(Of ClientFieldMap)(CriteriaOperator.Parse("api=?", ResourceStringResolver.GetString(358692206)))
            Dim FOR_DEFAULT As ClientFieldMap = Nothing
            If FOR_ID.Source Is Nothing Then
                FOR_DEFAULT = _XPColl.Session.FindObject(Of ClientFieldMap)(CriteriaOperator.Parse("api=?", ResourceStringResolver.GetString(358632925)))
            End If

            ' Default path: a fixed or numeric code is matched on fornitore.codice and cached by
            ' its integer value. When the default mapping has no source either, nothing is looked
            ' up.
            If FOR_ID.Source Is Nothing Then
                If FOR_DEFAULT.Source IsNot Nothing Then
                    If FOR_DEFAULT.Source.indice = -9 Then
                        If FornitoriById.ContainsKey(CInt(FOR_DEFAULT.valoreFisso)) Then
                            IUD_FORNITORI = FornitoriById(CInt(FOR_DEFAULT.valoreFisso))
                        Else
                            IUD_FORNITORI = _Session.FindObject(Of fornitore)(CriteriaOperator.Parse("codice=?", FOR_DEFAULT.valoreFisso))
                            If IUD_FORNITORI IsNot Nothing Then
                                FornitoriById.Add(CInt(FOR_DEFAULT.valoreFisso), IUD_FORNITORI)
                            End If
                        End If
                    Else
                        Dim iFor As Integer = CInt(r(FOR_DEFAULT.Source.indice).Value.NumericValue)
                        If FornitoriById.ContainsKey(iFor) Then
                            IUD_FORNITORI = FornitoriById(iFor)
                        Else
                            IUD_FORNITORI = _Session.FindObject(Of fornitore)(CriteriaOperator.Parse("codice=?", iFor))
                            If IUD_FORNITORI IsNot Nothing Then
                                FornitoriById.Add(iFor, IUD_FORNITORI)
                            End If
                        End If
                    End If
                End If
            Else
                ' Description path: blank or unreadable text gives no supplier. Otherwise the text
                ' is matched exactly on descrizione and cached in FornitoriGuidAL.
                Dim strFornitore As String
                If FOR_ID.Source.indice = -9 Then
                    strFornitore = FOR_ID.valoreFisso
                Else
                    Try
                        strFornitore = r(FOR_ID.Source.indice).Value.TextValue
                    Catch
                        strFornitore = String.Empty
                    End Try
                End If
                If String.IsNullOrWhiteSpace(strFornitore) Then
                    IUD_FORNITORI = Nothing
                ElseIf FornitoriGuidAL.ContainsKey(strFornitore) Then
                    IUD_FORNITORI = FornitoriGuidAL(strFornitore)
                Else
                    IUD_FORNITORI = _Session.FindObject(Of fornitore)(CriteriaOperator.Parse("descrizione=?", strFornitore))
                    If IUD_FORNITORI IsNot Nothing Then
                        FornitoriGuidAL.Add(strFornitore, IUD_FORNITORI)
                    End If
                End If
            End If
            '------------------------------------------------------------------------------
            Dim st As tgSistema = Nothing
            Dim IUD_TAGLIE As taglia = Nothing

            ' Size system: with a fixed valoreFisso, a system that cannot be found rejects the row
            ' with a note. From a column, an empty or unknown text only leaves the article without
            ' size data. The match uses a criteria string from ResourceStringResolver.
            Dim mapSistema As ClientFieldMap = _XPColl.Session.FindObject(Of ClientFieldMap)(CriteriaOperator.Parse("api=?", ResourceStringResolver.GetString(358692169)))
            If mapSistema IsNot Nothing AndAlso mapSistema.Source IsNot Nothing Then

                If mapSistema.Source.indice = -9 Then
                    If SistemiDict.ContainsKey(mapSistema.valoreFisso) Then
                        st = SistemiDict(mapSistema.valoreFisso)
                    Else
                        st = _Session.FindObject(Of tgSistema)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358674963), mapSistema.valoreFisso))
                        If st Is Nothing Then
                            r(used.ColumnCount + 1).Value = "Sistema taglia non trovato"
                            l_NotFoundArticoli.Add(r)
                            Continue For
                        End If
                        SistemiDict.Add(mapSistema.valoreFisso, st)
                    End If
                Else
                    Dim strSistema As String
                    Try
                        strSistema = r(mapSistema.Source.indice).Value.TextValue
                    Catch
                        strSistema = String.Empty
                    End Try

                    If Not String.IsNullOrWhiteSpace(strSistema) Then
                        If SistemiDict.ContainsKey(strSistema) Then
                            st = SistemiDict(strSistema)
                        Else
                            st = _Session.FindObject(Of tgSistema)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358674963), strSistema))
                            If st IsNot Nothing Then
                                SistemiDict.Add(strSistema, st)
                            End If
                        End If
                    Else
                        st = Nothing

                    End If
                End If

                ' A size is looked up only once a system is known, and always within that system,
                ' by descrizione plus gidSistema. A missing fixed size rejects the row; a missing
                ' column value leaves the size unset.
                If st IsNot Nothing Then
                    Dim taglie1 As ClientFieldMap = _XPColl.Session.FindObject(Of ClientFieldMap)(CriteriaOperator.Parse("api=?", ResourceStringResolver.GetString(358691982)))
                    If taglie1.Source IsNot Nothing Then

                        If taglie1.Source.indice = -9 Then
                            If TaglieDict.ContainsKey(String.Format("{0};{1}", st.sigla, taglie1.valoreFisso)) Then
                                IUD_TAGLIE = TaglieDict(String.Format("{0};{1}", st.sigla, taglie1.valoreFisso))
                            Else
                                IUD_TAGLIE = _Session.FindObject(Of taglia)(CriteriaOperator.Parse("(descrizione=? And gidSistema=?)", taglie1.valoreFisso, st))

                                If IUD_TAGLIE Is Nothing Then
                                    r(used.ColumnCount + 1).Value = "Taglia non trovata"
                                    l_NotFoundArticoli.Add(r)
                                    Continue For
                                End If
                                TaglieDict.Add(String.Format("{0};{1}", st.sigla, taglie1.valoreFisso), IUD_TAGLIE)
                            End If
                        Else
                            ' A numeric size cell has no text, so its NumericValue is turned into
                            ' text under the current culture. Example: 42 becomes "42".
                            Dim idTg1 As String = String.Empty
                            Try
                                If String.IsNullOrWhiteSpace(r(taglie1.Source.indice).Value.TextValue) Then
                                    numValue = r(taglie1.Source.indice).Value.NumericValue
                                    idTg1 = numValue.ToString()
                                Else
                                    idTg1 = r(taglie1.Source.indice).Value.TextValue
                                End If
                            Catch
                                idTg1 = String.Empty
                            End Try

                            If String.IsNullOrWhiteSpace(idTg1) Then
                                IUD_TAGLIE = Nothing
                            ElseIf TaglieDict.ContainsKey(String.Format("{0};{1}", st.sigla, idTg1)) Then
                                IUD_TAGLIE = TaglieDict(String.Format("{0};{1}", st.sigla, idTg1))
                            Else
                                IUD_TAGLIE = _Session.FindObject(Of taglia)(CriteriaOperator.Parse("(descrizione=? And gidSistema=?)", idTg1, st))

                                If IUD_TAGLIE IsNot Nothing Then
                                    TaglieDict.Add(String.Format("{0};{1}", st.sigla, idTg1), IUD_TAGLIE)
                                End If
                            End If
                        End If
                    End If
                End If
            End If

            '------------------------------------------------------------------------------
            Dim IudColore As colore = Nothing
            Dim SrtColore As String = String.Empty

            ' Colour, cup, gender and season share one pattern. A fixed valoreFisso that matches
            ' nothing rejects the row with a note in the extra column, while an empty or unknown
            ' column value only leaves that attribute unset.
            Dim mapcolor As ClientFieldMap = _XPColl.Session.FindObject(Of ClientFieldMap)(CriteriaOperator.Parse("api=?", ResourceStringResolver.GetString(358691896)))
            If mapcolor IsNot Nothing AndAlso mapcolor.Source IsNot Nothing Then

                If mapcolor.Source.indice = -9 Then
                    If ColoriDict.ContainsKey(mapcolor.valoreFisso) Then
                        IudColore = ColoriDict(mapcolor.valoreFisso)
                    Else
                        IudColore = _Session.FindObject(Of colore)(CriteriaOperator.Parse("descrizione=?", mapcolor.valoreFisso))
                        If IudColore Is Nothing Then
                            r(used.ColumnCount + 1).Value = "Colore non trovato"
                            l_NotFoundArticoli.Add(r)
                            Continue For
                        End If
                        ColoriDict.Add(mapcolor.valoreFisso, IudColore)

                    End If
                Else

                    Try
                        SrtColore = r(mapcolor.Source.indice).Value.TextValue
                    Catch
                        SrtColore = String.Empty
                    End Try
                    If Not String.IsNullOrWhiteSpace(SrtColore) Then
                        If ColoriDict.ContainsKey(SrtColore) Then
                            IudColore = ColoriDict(SrtColore)
                        Else
                            ' The query trims the text but the cache key does not, so "Red " and
                            ' "Red" are separate keys that can resolve to the same colour.
                            IudColore = _Session.FindObject(Of colore)(CriteriaOperator.Parse("descrizione=?", Trim(SrtColore)))
                            If IudColore IsNot Nothing Then
                                ColoriDict.Add(SrtColore, IudColore)
                            End If
                        End If
                    Else
                        IudColore = Nothing

                    End If
                End If
            End If

            '------------------------------------------------------------------------------
            Dim IudCoppa As coppa = Nothing
            Dim SrtCoppa As String = String.Empty

            ' Cups follow the colour handling, without trimming the text in the query.
            Dim mapcoppa As ClientFieldMap = _XPColl.Session.FindObject(Of ClientFieldMap)(CriteriaOperator.Parse("api=?", ResourceStringResolver.GetString(358691842)))
            If mapcoppa IsNot Nothing AndAlso mapcoppa.Source IsNot Nothing Then

                If mapcoppa.Source.indice = -9 Then
                    If CoppeDict.ContainsKey(mapcoppa.valoreFisso) Then
                        IudCoppa = CoppeDict(mapcoppa.valoreFisso)
                    Else
                        IudCoppa = _Session.FindObject(Of coppa)(CriteriaOperator.Parse("descrizione=?", mapcoppa.valoreFisso))
                        If IudCoppa Is Nothing Then
                            r(used.ColumnCount + 1).Value = "Coppa non trovata"
                            l_NotFoundArticoli.Add(r)
                            Continue For
                        End If
                        CoppeDict.Add(mapcoppa.valoreFisso, IudCoppa)
                    End If
                Else

                    Try
                        SrtCoppa = r(mapcoppa.Source.indice).Value.TextValue
                    Catch
                        SrtCoppa = String.Empty
                    End Try
                    If Not String.IsNullOrWhiteSpace(SrtCoppa) Then
                        If CoppeDict.ContainsKey(SrtCoppa) Then
                            IudCoppa = CoppeDict(SrtCoppa)
                        Else
                            IudCoppa = _Session.FindObject(Of coppa)(CriteriaOperator.Parse("descrizione=?", SrtCoppa))
                            If IudCoppa IsNot Nothing Then
                                CoppeDict.Add(SrtCoppa, IudCoppa)
                            End If
                        End If
                    Else
                        IudCoppa = Nothing

                    End If
                End If
            End If

            '------------------------------------------------------------------------------
            Dim IudGender As genere = Nothing
            Dim SrtGender As String = String.Empty

            ' Genders follow the same handling, with the text used as read for both the cache and
            ' the query.
            Dim mapGenere As ClientFieldMap = _XPColl.Session.FindObject(Of ClientFieldMap)(CriteriaOperator.Parse("api=?", ResourceStringResolver.GetString(358614614)))
            If mapGenere IsNot Nothing AndAlso mapGenere.Source IsNot Nothing Then

                If mapGenere.Source.indice = -9 Then
                    If GeneriDict.ContainsKey(mapGenere.valoreFisso) Then
                        IudGender = GeneriDict(mapGenere.valoreFisso)
                    Else
                        IudGender = _Session.FindObject(Of genere)(CriteriaOperator.Parse("descrizione=?", mapGenere.valoreFisso))
                        If IudGender Is Nothing Then
                            r(used.ColumnCount + 1).Value = "Genere non trovato"
                            l_NotFoundArticoli.Add(r)
                            Continue For
                        End If
                        GeneriDict.Add(mapGenere.valoreFisso, IudGender)
                    End If
                Else

                    Try
                        SrtGender = r(mapGenere.Source.indice).Value.TextValue
                    Catch
                        SrtGender = String.Empty
                    End Try
                    If Not String.IsNullOrWhiteSpace(SrtGender) Then
                        If GeneriDict.ContainsKey(SrtGender) Then
                            IudGender = GeneriDict(SrtGender)
                        Else
                            IudGender = _Session.FindObject(Of genere)(CriteriaOperator.Parse("descrizione=?", SrtGender))
                            If IudGender IsNot Nothing Then
                                GeneriDict.Add(SrtGender, IudGender)
                            End If
                        End If
                    Else
                        IudGender = Nothing

                    End If
                End If
            End If

            '------------------------------------------------------------------------------
            Dim IudSeason As stagione = Nothing
            Dim SrtSeason As String = String.Empty

            ' Seasons follow the same handling, except that the cell text is trimmed before both
            ' the cache and the query. A cell without text becomes empty through the Catch.
            Dim mapStagione As ClientFieldMap = _XPColl.Session.FindObject(Of ClientFieldMap)(CriteriaOperator.Parse("api=?", ResourceStringResolver.GetString(358691911)))
            If mapStagione IsNot Nothing AndAlso mapStagione.Source IsNot Nothing Then

                If mapStagione.Source.indice = -9 Then
                    If CollezioniDict.ContainsKey(mapStagione.valoreFisso) Then
                        IudSeason = CollezioniDict(mapStagione.valoreFisso)
                    Else
                        IudSeason = _Session.FindObject(Of stagione)(CriteriaOperator.Parse("descrizione=?", mapStagione.valoreFisso))
                        If IudSeason Is Nothing Then
                            r(used.ColumnCount + 1).Value = "Stagione non trovata"
                            l_NotFoundArticoli.Add(r)
                            Continue For
                        End If
                        CollezioniDict.Add(mapStagione.valoreFisso, IudSeason)
                    End If
                Else

                    Try
                        SrtSeason = r(mapStagione.Source.indice).Value.TextValue.Trim()
                    Catch
                        SrtSeason = String.Empty
                    End Try
                    If Not String.IsNullOrWhiteSpace(SrtSeason) Then
                        If CollezioniDict.ContainsKey(SrtSeason) Then
                            IudSeason = CollezioniDict(SrtSeason)
                        Else
                            IudSeason = _Session.FindObject(Of stagione)(CriteriaOperator.Parse("descrizione=?", SrtSeason))
                            If IudSeason IsNot Nothing Then
                                CollezioniDict.Add(SrtSeason, IudSeason)
                            End If
                        End If
                    Else
                        IudSeason = Nothing

                    End If
                End If
            End If

            ' Article code: taken from the code column when one is mapped. Otherwise it is
            ' generated when autoGenerate is set, and left empty when it is not.
            Dim strCodice As String = String.Empty

            If ArtCod_map Is Nothing OrElse ArtCod_map.Source Is Nothing Then

                If ArtCod_map.autoGenerate Then
                    Dim codePrefix As String = String.Empty
                    ' Progressive mode: the first row asks ArticleStock.GenerateNextCode and
                    ' parses the digits that follow the separator into idart1. Later rows add 1
                    ' and rebuild the code from the separator and the padded number, without
                    ' another query.
                    If ArticleStock.GetStockMode() = ArticleStock.StockMode.Progressivo Then
                        If idart1 < 0 Then
                            strCodice = ArticleStock.GenerateNextCode(_Session)
                            idart1 = CInt(strCodice.Substring(ArticleStock.GetCodeSeparator().Length))
                        Else
                            idart1 = idart1 + 1
                            ' The format is "D" followed by the digit count, for example "D6",
                            ' which pads with leading zeros: 126 becomes "000126".
                            Dim formato As String = String.Concat("D", CStr(CInt(ArticleStock.GetCodeDigits())))
                            strCodice = String.Concat(ArticleStock.GetCodeSeparator(), idart1.ToString(formato))

                        End If
                    Else
                        ' Category mode: a template from ResourceStringResolver is filled with
                        ' GetCategoryCodeLengthSetting copies of another resource string. The
                        ' result is then used as a format for the producer's codiceAlfa and the
                        ' merceologia id, which gives the prefix.
                        Dim total As String = String.Format(ResourceStringResolver.GetString(358691753), StrDup(CInt(ArticleStock.GetCategoryCodeLengthSetting()), ResourceStringResolver.GetString(358647789)))
                        codePrefix = String.Format(total, BASEIudFour.codiceAlfa, MERCEOLOGICA.idMerceologica)

                        Dim numb As Integer
                        ' The first use of a prefix asks GetLastCodeNumber; later uses take the
                        ' counter in dict_articoli, which is always stored as the number used plus
                        ' 1. Example: GetLastCodeNumber returns 7, so the row gets prefix + "7"
                        ' and the counter becomes 8; the next row with that prefix gets prefix +
                        ' "8".
                        If dict_articoli.ContainsKey(codePrefix) Then
                            numb = dict_articoli(codePrefix)
                            strCodice = String.Format("{0}{1}", codePrefix, numb)
                        Else
                            numb = ArticleStock.GetLastCodeNumber(codePrefix, _Session)
                        End If

                        strCodice = String.Format("{0}{1}", codePrefix, numb)
                        dict_articoli(codePrefix) = numb + 1

                    End If
                End If
            Else

                ' A numeric code cell is turned into text through NumericValue.ToString, so 1001
                ' gives "1001". A text cell is taken as written.
                If r(ArtCod_map.Source.indice).Value.IsNumeric Then
                    strCodice = r(ArtCod_map.Source.indice).Value.NumericValue.ToString()
                Else
                    strCodice = r(ArtCod_map.Source.indice).Value.TextValue
                End If
            End If
            '=========================================================
            Dim PercIVAArticolo As ClientFieldMap = _XPColl.Session.FindObject(Of ClientFieldMap)(CriteriaOperator.Parse("api=?", ResourceStringResolver.GetString(358691825)))
            Dim BaseCodIVA As codiciIVA = Nothing
            ' The VAT code comes from valoreFisso or from the row's numeric cell via CInt. It is
            ' matched on IdIva and cached in IvaById.
            If PercIVAArticolo.Source IsNot Nothing Then
                ivaIndex = PercIVAArticolo.Source.indice
                If ivaIndex = -9 Then
                    If IvaById.ContainsKey(CInt(PercIVAArticolo.valoreFisso)) Then
                        BaseCodIVA = IvaById(CInt(PercIVAArticolo.valoreFisso))
                    Else
                        BaseCodIVA = _Session.FindObject(Of codiciIVA)(CriteriaOperator.Parse("IdIva=?", PercIVAArticolo.valoreFisso))
                        If BaseCodIVA IsNot Nothing Then
                            IvaById.Add(CInt(PercIVAArticolo.valoreFisso), BaseCodIVA)
                        End If
                    End If
                Else

                    Dim tmp_int As Integer = CInt(r(PercIVAArticolo.Source.indice).Value.NumericValue)

                    If IvaById.ContainsKey(tmp_int) Then
                        BaseCodIVA = IvaById(tmp_int)
                    Else
                        BaseCodIVA = _Session.FindObject(Of codiciIVA)(CriteriaOperator.Parse("IdIva=?", tmp_int))
                        If BaseCodIVA IsNot Nothing Then
                            IvaById.Add(tmp_int, BaseCodIVA)
                        End If
                    End If
                End If
            End If
            ' Without a VAT code the row cannot be priced, so the user is asked. No aborts the
            ' whole import before any dialog. Yes reopens the wait form and moves on, leaving this
            ' row out, because staging happens only in the Else branch. The first message shows
            ' valoreFisso, the second the cell's number.
            If BaseCodIVA Is Nothing Then
                Dim strrmex As String = String.Empty
                If PercIVAArticolo.Source Is Nothing OrElse ivaIndex = -9 Then
                    strrmex = String.Format("Non è stata trovata nessuna percentuale per il codice IVA {0}. Selezionarne un'altra?", PercIVAArticolo.valoreFisso, ResourceStringResolver.GetString(358635765))

                Else
                    strrmex = String.Format("Non è stata trovata nessuna percentuale per il codice IVA {0}. Selezionarne un'altra?", r(PercIVAArticolo.Source.indice).Value.NumericValue, ResourceStringResolver.GetString(358635765))

                End If
                Startup.GetMainForm().CloseWaitForm()
                If XtraMessageBox.Show(strrmex, "???", MessageBoxButtons.YesNo, MessageBoxIcon.Error) = DialogResult.No Then
                    Return DialogResult.Abort
                End If
                Startup.GetMainForm().ShowWaitForm()
                '==========================================================================
            Else
                ' Till department: optional, matched on idDipartimento from valoreFisso or from
                ' the cell via CInt, and cached in Repcass. A miss leaves repCassa unset.
                Dim rcm_prension As ClientFieldMap = _XPColl.Session.FindObject(Of ClientFieldMap)(CriteriaOperator.Parse("api=?", ResourceStringResolver.GetString(358691699)))
                Dim BaseReparto_Cassa As Dipartimenti = Nothing
                If rcm_prension.Source IsNot Nothing Then
                    Dim repIndex As Integer = rcm_prension.Source.indice
                    If repIndex = -9 Then
                        If Repcass.ContainsKey(CInt(rcm_prension.valoreFisso)) Then
                            BaseReparto_Cassa = Repcass(CInt(rcm_prension.valoreFisso))
                        Else
                            BaseReparto_Cassa = _Session.FindObject(Of Dipartimenti)(CriteriaOperator.Parse("idDipartimento=?", rcm_prension.valoreFisso))
                            If BaseReparto_Cassa IsNot Nothing Then
                                Repcass.Add(CInt(rcm_prension.valoreFisso), BaseReparto_Cassa)
                            End If
                        End If
                    Else

                        Dim val As Integer = CInt(r(rcm_prension.Source.indice).Value.NumericValue)
                        If Repcass.ContainsKey(val) Then
                            BaseReparto_Cassa = Repcass(val)
                        Else
                            BaseReparto_Cassa = _Session.FindObject(Of Dipartimenti)(CriteriaOperator.Parse("idDipartimento=?", val))
                            If BaseReparto_Cassa IsNot Nothing Then
                                Repcass.Add(val, BaseReparto_Cassa)
                            End If
                        End If
                    End If
                End If

                ' Decimal.MinValue stands for "no price" in both variables. It is written to the
                ' article as is when no price column is mapped.
                Dim tmp_netto As Decimal = Decimal.MinValue
                Dim pend1 As Decimal = Decimal.MinValue

                'PREZZO NETTO ESISTENTE--------------------------------------------
                If MAP_PRICE_NETTO.Source IsNot Nothing Then
                    ' Net price comes from the net column when mapped. Otherwise it is derived
                    ' from the gross column and the VAT percentage through PriceMath.RemoveVat. With
                    ' neither column mapped it stays Decimal.MinValue.
                    tmp_netto = CDec(r(MAP_PRICE_NETTO.Source.indice).Value.NumericValue)
                ElseIf MAP_PRICE_IVATO.Source IsNot Nothing Then
                    'PREZZO LORDO ESISTENTE--------------------------------------------
                    pend1 = CDec(r(MAP_PRICE_IVATO.Source.indice).Value.NumericValue)
                    ' BaseCodIVA is always set at this point, because this branch runs only after
                    ' a VAT code was found.
                    tmp_netto = PriceMath.RemoveVat(pend1, BaseCodIVA.Percentuale)
                End If

                ' Gross price comes from its column when mapped. Otherwise it is computed from a
                ' positive net price with PriceMath.AddVatRounded, and stays Decimal.MinValue when
                ' the net price is not positive.
                If MAP_PRICE_IVATO.Source Is Nothing Then
                    If tmp_netto > 0 Then
                        pend1 = PriceMath.AddVatRounded(tmp_netto, BaseCodIVA.Percentuale)
                    End If
                Else
                    pend1 = CDec(r(MAP_PRICE_IVATO.Source.indice).Value.NumericValue)
                End If
                '========================================================================
                Dim qexs As ClientFieldMap = _XPColl.Session.FindObject(Of ClientFieldMap)(CriteriaOperator.Parse("api=?", ResourceStringResolver.GetString(358691695)))
                ' Purchase price, read from its column when one is mapped.
                If qexs.Source IsNot Nothing Then
                    prezzoAcq = CDec(r(qexs.Source.indice).Value.NumericValue)
                End If
                '========================================================================

                Dim TMP_FOR As ClientFieldMap = _XPColl.Session.FindObject(Of ClientFieldMap)(CriteriaOperator.Parse("api=?", ResourceStringResolver.GetString(358632968)))
                Dim cco As String = String.Empty
                ' Supplier code text: a cell with no text is read as its number (1234 becomes
                ' "1234"), and a text cell is taken as written. A fixed value is not used here,
                ' and read errors give an empty string.
                If TMP_FOR.Source IsNot Nothing AndAlso TMP_FOR.Source.indice <> -9 Then
                    Try
                        If r(TMP_FOR.Source.indice).Value.TextValue Is Nothing Then
                            numValue = r(TMP_FOR.Source.indice).Value.NumericValue
                            cco = numValue.ToString()
                        Else
                            cco = r(TMP_FOR.Source.indice).Value.TextValue
                        End If
                    Catch
                        cco = String.Empty
                    End Try
                End If
                '========================================================================


                Dim CDF As ClientFieldMap = _XPColl.Session.FindObject(Of ClientFieldMap)(CriteriaOperator.Parse("api=?", ResourceStringResolver.GetString(358691673)))
                ' valg is written to esistenza. It defaults to 0 and stays 0 when reading the cell
                ' throws.
                Dim valg As Decimal = 0

                If CDF.Source IsNot Nothing AndAlso CDF.Source.indice >= 0 Then
                    Try
                        valg = CDec(r(CDF.Source.indice).Value.NumericValue)
                    Catch
                    End Try
                End If

                '------------------------------------------------------------------------------
                Dim barc As ClientFieldMap = _XPColl.Session.FindObject(Of ClientFieldMap)(CriteriaOperator.Parse("api=?", ResourceStringResolver.GetString(358691657)))
                ' Barcode follows the supplier-code rule: a numeric cell becomes its number's
                ' text, for example 12345 gives "12345", and errors leave an empty string.
                Dim strBarcode As String = String.Empty

                If barc.Source IsNot Nothing AndAlso barc.Source.indice >= 0 Then
                    Try
                        If r(barc.Source.indice).Value.TextValue Is Nothing Then
                            numValue = r(barc.Source.indice).Value.NumericValue
                            strBarcode = numValue.ToString()
                        Else
                            strBarcode = r(barc.Source.indice).Value.TextValue
                        End If
                    Catch
                    End Try

                End If
                '------------------------------------------------------------------------------
                Dim IudArticolo As New impArticolo(_XPColl.Session)

                ' Each staged row carries both the gid and the description of its producer,
                ' merceologia, supplier and attributes, copied from the records found above.
                IudArticolo.gid = System.Guid.NewGuid()
                IudArticolo.idArticolo = strCodice
                IudArticolo.descrizione = strId_art

                IudArticolo.descrizioneCassa = strDesc
                IudArticolo.gidProduttore = BASEIudFour.gid
                IudArticolo.desProduttore = BASEIudFour.descrizione
                IudArticolo.gidMerceologica = MERCEOLOGICA.gid
                IudArticolo.desMerceologica = MERCEOLOGICA.descrizione

                IudArticolo.listinoNetto = tmp_netto
                IudArticolo.listinoIvato = pend1
                IudArticolo.prezzoAcquisto = prezzoAcq
                ' idIVA is the VAT record's IdIva converted with CInt, stored next to its gid.
                IudArticolo.idIVA = CInt(BaseCodIVA.IdIva)
                IudArticolo.gidIVA = BaseCodIVA.gid

                If BaseReparto_Cassa IsNot Nothing Then
                    IudArticolo.repCassa = BaseReparto_Cassa.idDipartimento
                    IudArticolo.repCassaGid = BaseReparto_Cassa.gid
                End If

                If IUD_FORNITORI IsNot Nothing Then
                    IudArticolo.gidFornitore = IUD_FORNITORI.gid
                    IudArticolo.desFornitore = IUD_FORNITORI.descrizione
                End If

                IudArticolo.codFornitore = cco
                IudArticolo.esistenza = valg
                IudArticolo.codiceABarre = strBarcode

                ' Size data is written only when both the system and the size were found. A system
                ' found without a size is dropped.
                If st IsNot Nothing AndAlso IUD_TAGLIE IsNot Nothing Then
                    IudArticolo.gidSistemaTaglia = st.gid
                    IudArticolo.desSistemaTaglia = st.sigla
                    IudArticolo.gidTaglia = IUD_TAGLIE.gid
                    IudArticolo.desTaglia = IUD_TAGLIE.descrizione
                End If

                If IudColore IsNot Nothing Then
                    IudArticolo.gidColore = IudColore.gid
                    IudArticolo.desColore = IudColore.descrizione
                End If

                If IudCoppa IsNot Nothing Then
                    IudArticolo.gidCoppa = IudCoppa.gid
                    IudArticolo.desCoppa = IudCoppa.descrizione
                End If
                If IudGender IsNot Nothing Then
                    IudArticolo.gidGenere = IudGender.gid
                    IudArticolo.desGenere = IudGender.descrizione
                End If
                If IudSeason IsNot Nothing Then
                    IudArticolo.gidCollezione = IudSeason.gid
                    IudArticolo.desCollezione = IudSeason.descrizione
                End If
                ' A failing Save lists the row as unmatched instead of stopping the import.
                Try
                    IudArticolo.Save()
                    _ArtColl.Add(IudArticolo)
                Catch
                    l_NotFoundArticoli.Add(r)
                End Try
            End If
        Next nRow
        ' When nothing was staged, the method shows the info box and returns OK. The dialog is not
        ' opened, and _ErrArt keeps its previous value.
        If _ArtColl.Count = 0 Then
            Startup.GetMainForm().CloseWaitForm()
            XtraMessageBox.Show("Non ci sono articoli da importare in questo file CSV!", " ", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Return DialogResult.OK
        End If
        ' ArticleDialog receives the staged articles. Only its imported count and result are kept,
        ' so _ErrMex stays as it was cleared at the start of this method.
        Using XDLG As New ArticleDialog()

            XDLG.BindArticles(_ArtColl)
            Dim dlgRes As DialogResult = XDLG.ShowDialog(_Owner)

            _ErrArt = XDLG.GetImportedCount()
            Return dlgRes
        End Using
    End Function
#Region "Fornitori"
    ''' <summary>
    ''' Same scheme as Get_ID_PRODUTTORE, for suppliers. A Costanti record whose codice comes from
    ''' StringLookup.FetchTextOne gives its valore plus 1; otherwise the Maximum of fornitore.codice
    ''' plus 1; otherwise 1.
    ''' </summary>
    Private Function Get_ID_FORNITORE() As Integer
        Using sess As New Session()
            Dim obj = sess.FindObject(Of Costanti)(CriteriaOperator.Parse("codice=?", StringLookup.FetchTextOne()))
            If obj Is Nothing Then
                Dim ris = sess.Evaluate(Of fornitore)(CriteriaOperator.Parse("Maximum(codice)"), Nothing)
                If ris Is Nothing Then Return 1

                Return CInt(ris) + 1
            Else
                Return obj.valore + 1
            End If
        End Using
    End Function

    ''' <summary>
    ''' Stages suppliers by description, in the same shape as ImportProducers. rowStart is used only
    ''' in the limit check inside the loop.
    ''' </summary>
    Public Function ImportSuppliers(rowStart As Integer) As DialogResult

        ' With the limit on, a database that already holds more than one supplier stops the import
        ' with a message and DialogResult.None, before any mapping is read.
        If _LimitEnabled Then
            Using sess As New Session()
                Using coll As New XPCollection(Of fornitore)(sess)
                    If coll.Count > 1 Then
                        XtraMessageBox.Show(ResourceStringResolver.GetString(358691554), "Info", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                        Return DialogResult.None
                    End If
                End Using
            End Using
        End If

        _Forni = New Dictionary(Of String, Guid)()

        Dim FOR_ID As ClientFieldMap = _XPColl.Session.FindObject(Of ClientFieldMap)(CriteriaOperator.Parse("api=?", ResourceStringResolver.GetString(358692206)))
        Dim FOR_DEFAULT As ClientFieldMap = _XPColl.Session.FindObject(Of ClientFieldMap)(CriteriaOperator.Parse("api=?", ResourceStringResolver.GetString(358632925)))

        ' When neither supplier mapping has a source, the method returns Ignore without setting a
        ' message.
        If FOR_ID.Source Is Nothing AndAlso FOR_DEFAULT.Source Is Nothing Then
            Return DialogResult.Ignore
        End If

        _IDvaluation1 = -1
        ' autoGenerate on the default mapping requires the description mapping. The first
        ' candidate code comes from Get_ID_FORNITORE.
        If FOR_DEFAULT IsNot Nothing AndAlso FOR_DEFAULT.autoGenerate Then
            If FOR_ID.Source Is Nothing Then
                _ErrMex = "E' stato richiesto di associare automaticamente l'ID Fornitore ma non è stato mappato alcun campo!"
                Return DialogResult.Abort
            End If
            _IDvaluation1 = Get_ID_FORNITORE()
        End If
        Dim used As Range = _SheetControl.ActiveWorksheet.GetUsedRange() ' used range
        Dim nRowTot As Integer = used.RowCount
        _ForColl = New XPCollection(Of impFornitore)(_XPColl.Session)
        _XPColl.Session.Delete(_ForColl)
        l_NotFoundFornitori = New List(Of Row)()

        For nRow As Integer = 1 To nRowTot - 1

            ' With the limit on, the loop stops once rowStart + nRow exceeds 1. Example: rowStart
            ' 0 processes row 1 and stops at row 2, while rowStart 1 stops before row 1.
            If _LimitEnabled AndAlso rowStart + nRow > 1 Then
                Startup.GetMainForm().CloseWaitForm()
                XtraMessageBox.Show("Operazione annullata, fornitori inseriti: ", "Info", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Exit For
            End If

            Startup.GetMainForm().SetWaitDescription(String.Format("Elaborazione produttori: {0}/{1}", nRow, nRowTot))
            Dim forn As fornitore = Nothing
            Dim r As Row = _SheetControl.ActiveWorksheet.Rows(nRow)
            Dim FornDescr As String = String.Empty


            ' Default path: rows are matched on fornitore.codice, using valoreFisso or the cell's
            ' number. Misses are listed without highlighting, and nothing is staged on this path.
            If FOR_ID.Source Is Nothing Then
                If FOR_DEFAULT.Source IsNot Nothing Then
                    If FOR_DEFAULT.Source.indice = -9 Then
                        forn = _Session.FindObject(Of fornitore)(CriteriaOperator.Parse("codice=?", FOR_DEFAULT.valoreFisso))
                    Else
                        forn = _Session.FindObject(Of fornitore)(CriteriaOperator.Parse("codice=?", r(FOR_DEFAULT.Source.indice).Value.NumericValue))
                    End If
                End If

                If forn Is Nothing Then
                    l_NotFoundFornitori.Add(r)
                Else
                    FornDescr = forn.descrizione
                    If Not _Forni.ContainsKey(forn.descrizione) Then
                        _Forni.Add(forn.descrizione, forn.gid)
                    End If
                End If
            Else

                ' Description path: trimmed text from valoreFisso or the cell. Blank or unreadable
                ' text skips the row, and so does a text already seen in this run.
                Dim indice As Integer = FOR_ID.Source.indice

                If indice = -9 Then
                    FornDescr = FOR_ID.valoreFisso.Trim()
                Else
                    Try
                        FornDescr = r(indice).Value.TextValue.Trim()
                    Catch
                        FornDescr = String.Empty
                    End Try
                End If
                If String.IsNullOrWhiteSpace(FornDescr) Then
                    Continue For
                End If
                If _Forni.ContainsKey(FornDescr) Then
                    Continue For
                End If
                ' Exact descrizione match. A miss stages an impFornitore and recomputes
                ' _IDvaluation1; a hit only records the existing gid.
                forn = _Session.FindObject(Of fornitore)(CriteriaOperator.Parse("descrizione=?", FornDescr))
                If forn Is Nothing Then
                    _Forni.Add(FornDescr, Guid.Empty)
                    Dim InsFornitore As New impFornitore(_XPColl.Session)
                    InsFornitore.gid = System.Guid.NewGuid()
                    InsFornitore.descrizione = FornDescr
                    _IDvaluation1 = Get_ID_FORNITORE()
                    InsFornitore.Save()
                    _ForColl.Add(InsFornitore)
                Else
                    _Forni.Add(FornDescr, forn.gid)
                End If

            End If


        Next


        ' When nothing was staged, the method shows the info box and returns OK without opening
        ' the dialog.
        If _ForColl.Count = 0 Then
            Startup.GetMainForm().CloseWaitForm()
            XtraMessageBox.Show("Attenzione! Non ci sono fornitori da importare in questo file XLS!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Return DialogResult.OK
        End If
        ' ImportSupplierForm receives the starting code and the staged suppliers. Its message,
        ' count and result are kept as in the other imports.
        Using XDLG As New ImportSupplierForm(_IDvaluation1)

            XDLG.BindSuppliers(_ForColl)

            Dim dlgRes As DialogResult = XDLG.ShowDialog(_Owner)
            _ErrMex = XDLG.GetResultMessage()

            _ErrForn = XDLG.GetImportedCount()

            Return dlgRes
        End Using


    End Function
#End Region
#Region "Taglie"
    ''' <summary>
    ''' Stages sizes per size system. A size row needs both a size value and a resolvable size
    ''' system, and an empty or unknown system aborts the whole import. Returns Ignore when
    ''' TagliaService.IsSizeManagementEnabled() is False or no size column is mapped.
    ''' </summary>
    Public Function ImportSizes() As DialogResult
        _ErrMex = String.Empty
        If TagliaService.IsSizeManagementEnabled() = False Then
            Return DialogResult.Ignore
        End If

        _Taglie = New Dictionary(Of String, Guid)()
        _SistemiTaglia = New Dictionary(Of String, Guid)()
        Dim IdTaglieAPI As ClientFieldMap = _XPColl.Session.FindObject(Of ClientFieldMap)(CriteriaOperator.Parse("api=?", ResourceStringResolver.GetString(358691982)))
        Dim sistAPI As ClientFieldMap = _XPColl.Session.FindObject(Of ClientFieldMap)(CriteriaOperator.Parse("api=?", ResourceStringResolver.GetString(358692169)))

        If IdTaglieAPI Is Nothing Then
            Return DialogResult.Ignore
        End If
        If IdTaglieAPI.Source Is Nothing Then
            Return DialogResult.Ignore
        End If
        ' With the limit on, or when HasFeature16 returns False, the wait form is closed and the
        ' import aborts after the same message box. These checks run only after a size mapping was
        ' found.
        If _LimitEnabled Then

            Startup.GetMainForm().CloseWaitForm()
            XtraMessageBox.Show("La configurazione supporta in multiutenza non è possibile condividere i dati in questa maniera, utilizzare lo script SQL messo a disposizione dal supporto tecnico!", "ERRORE", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return DialogResult.Abort
        End If

        If LicenseManager.HasFeature16() = False Then
            Startup.GetMainForm().CloseWaitForm()
            XtraMessageBox.Show("La configurazione supporta in multiutenza non è possibile condividere i dati in questa maniera, utilizzare lo script SQL messo a disposizione dal supporto tecnico!", "ERRORE", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return DialogResult.Abort
        End If


        Dim used As Range = _SheetControl.ActiveWorksheet.GetUsedRange() ' used range
        Dim nRowTot As Integer = used.RowCount
        ' Earlier impTaglia staging objects are deleted first.
        _SistColl = New XPCollection(Of impTaglia)(_XPColl.Session)
        _XPColl.Session.Delete(_SistColl)
        l_NotFoundTaglie = New List(Of Row)()
        ' Gives staged sizes increasing sort values in sheet order: 15 for the first new size,
        ' then 25, 35 and so on. Sizes that already exist do not use up a value.
        Dim ordinamento As Integer = 15

        For nRow As Integer = 1 To nRowTot - 1
            Startup.GetMainForm().SetWaitDescription(String.Format("Elaborazione produttori: {0}/{1}", nRow, nRowTot))
            Dim tg As taglia = Nothing

            Dim r As Row = _SheetControl.ActiveWorksheet.Rows(nRow)
            Dim strId_tg As String = String.Empty

            If IdTaglieAPI.Source IsNot Nothing Then
                Dim iCol As Integer = IdTaglieAPI.Source.indice
                If iCol = -9 Then
                    strId_tg = IdTaglieAPI.valoreFisso.Trim()
                Else
                    ' A text cell is trimmed. A cell without text makes Trim throw, and the text
                    ' of its NumericValue is used instead (38 becomes "38"). If that fails too,
                    ' the row is skipped as blank.
                    Try
                        strId_tg = r(iCol).Value.TextValue.Trim()
                    Catch
                        Try
                            strId_tg = r(iCol).Value.NumericValue.ToString()
                        Catch
                            strId_tg = String.Empty
                        End Try
                    End Try
                End If
                If String.IsNullOrWhiteSpace(strId_tg) Then
                    Continue For
                End If

                Dim sist As tgSistema = Nothing
                Dim strSist As String = String.Empty
                ' With no size-system mapping, sist stays Nothing and the checks below drop the
                ' row silently. With a mapping, an empty system cell aborts the whole import and
                ' reports the zero-based row index r.Index.
                If sistAPI.Source IsNot Nothing Then
                    iCol = sistAPI.Source.indice

                    If iCol = -9 Then
                        strSist = sistAPI.valoreFisso.Trim()
                    Else
                        Try
                            strSist = r(iCol).Value.TextValue.Trim()
                        Catch
                            strSist = String.Empty
                        End Try
                    End If
                    If String.IsNullOrWhiteSpace(strSist) Then

                        sist = Nothing
                        Startup.GetMainForm().CloseWaitForm()
                        XtraMessageBox.Show(String.Format("La cella {0} del sistema taglia risulta vuota!", r.Index), "Errore Excel", MessageBoxButtons.OK, MessageBoxIcon.[Stop])

                        l_NotFoundTaglie.Add(r)
                        Return DialogResult.Abort
                    End If
                    ' A known system text is reloaded by gid through GetObjectByKey. An unknown
                    ' one is searched with the criteria from ResourceStringResolver, cached on
                    ' success, and aborts the import when it is missing.
                    If _SistemiTaglia.ContainsKey(strSist) Then
                        sist = _Session.GetObjectByKey(Of tgSistema)(_SistemiTaglia(strSist))

                        If sist Is Nothing Then
                            Startup.GetMainForm().CloseWaitForm()
                            XtraMessageBox.Show("Impossibile trovare il sistema taglia " & r.Index, "Err.", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                            l_NotFoundTaglie.Add(r)
                            Return DialogResult.Abort
                        End If
                    Else

                        sist = _Session.FindObject(Of tgSistema)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358674963), strSist))
                        If sist IsNot Nothing Then
                            _SistemiTaglia.Add(strSist, sist.gid)
                        Else
                            Startup.GetMainForm().CloseWaitForm()
                            XtraMessageBox.Show("Impossibile trovare il sistema taglia " & r.Index, "Err.", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                            Return DialogResult.Abort
                        End If
                    End If
                End If

                ' The "sigla;size" key deduplicates per system: "M" under two systems is staged
                ' twice, but under one system only once.
                If sist IsNot Nothing AndAlso _Taglie.ContainsKey(String.Format("{0};{1}", sist.sigla, strId_tg)) Then
                    Continue For
                End If

                If sist IsNot Nothing Then
                    ' Exact descrizione match within the system. A miss stages an impTaglia
                    ' carrying the system's gid and sigla and the next sort value.
                    tg = _Session.FindObject(Of taglia)(CriteriaOperator.Parse("(descrizione=? And gidSistema=?)", strId_tg, sist))
                    If tg Is Nothing Then
                        _Taglie.Add(String.Format("{0};{1}", sist.sigla, strId_tg), Guid.Empty)
                        Dim InsTaglia As New impTaglia(_XPColl.Session)
                        InsTaglia.gid = System.Guid.NewGuid()
                        InsTaglia.descrizione = strId_tg
                        InsTaglia.gidSistema = sist.gid
                        InsTaglia.sistema = sist.sigla
                        InsTaglia.ordinamento = ordinamento
                        ordinamento += 10

                        InsTaglia.Save()
                        _SistColl.Add(InsTaglia)
                    Else
                        _Taglie.Add(String.Format("{0};{1}", sist.sigla, strId_tg), tg.gid)
                    End If
                End If
            End If
        Next

        ' When nothing was staged, the method shows the box and returns OK without opening the
        ' dialog.
        If _SistColl.Count = 0 Then
            Startup.GetMainForm().CloseWaitForm()
            XtraMessageBox.Show("Attenzione! Non ci sono Taglie da importare in questo file XLS!", "Err.", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Return DialogResult.OK
        End If
        ' SizeImportForm reports a saved count rather than an imported count, and that is what
        ' becomes _ErrTagl.
        Using XDLG As New SizeImportForm()

            XDLG.LoadSizes(_SistColl)

            Dim dlgRes As DialogResult = XDLG.ShowDialog(_Owner)
            _ErrMex = XDLG.GetResultMessage()

            _ErrTagl = XDLG.GetSavedCount()
            Return dlgRes
        End Using


    End Function
#End Region
#Region "Colori"
    ''' <summary>
    ''' Stages colours by description. The gates run in this order: size management enabled, colour
    ''' mapping present, limit off, HasFeature16. The first two return Ignore silently; the last two
    ''' return Abort after a message box.
    ''' </summary>
    Public Function ImportColors() As DialogResult
        If TagliaService.IsSizeManagementEnabled() = False Then
            Return DialogResult.Ignore
        End If

        _ErrMex = String.Empty
        _Colori = New Dictionary(Of String, Guid)()

        Dim API_COLORE As ClientFieldMap = _XPColl.Session.FindObject(Of ClientFieldMap)(CriteriaOperator.Parse("api=?", ResourceStringResolver.GetString(358691896)))

        If API_COLORE Is Nothing OrElse API_COLORE.Source Is Nothing Then
            Return DialogResult.Ignore
        End If

        If _LimitEnabled Then
            XtraMessageBox.Show("La configurazione supporta in multiutenza non è possibile condividere i dati in questa maniera, utilizzare lo script SQL messo a disposizione dal supporto tecnico!", "ERRORE", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return DialogResult.Abort
        End If

        If LicenseManager.HasFeature16() = False Then
            XtraMessageBox.Show("La configurazione supporta in multiutenza non è possibile condividere i dati in questa maniera, utilizzare lo script SQL messo a disposizione dal supporto tecnico!", "ERRORE", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return DialogResult.Abort
        End If


        Dim used As Range = _SheetControl.ActiveWorksheet.GetUsedRange() ' used range
        Dim nRowTot As Integer = used.RowCount
        ' Earlier impColore staging objects are deleted before the new run.
        _ColColl = New XPCollection(Of impColore)(_XPColl.Session)
        _XPColl.Session.Delete(_ColColl)
        ' Replaces the list that GetUnmatchedRows returns. To see supplier misses, read
        ' GetUnmatchedRows after ImportSuppliers and before this method.
        l_NotFoundFornitori = New List(Of Row)()
        For nRow As Integer = 1 To nRowTot - 1
            Startup.GetMainForm().SetWaitDescription(String.Format("Elaborazione produttori: {0}/{1}", nRow, nRowTot))
            Dim col As colore = Nothing
            Dim r As Row = _SheetControl.ActiveWorksheet.Rows(nRow)
            Dim strDescr As String = String.Empty

            ' Trimmed text comes from valoreFisso or the cell; blank, unreadable or already-seen
            ' text skips the row. With a fixed value every row yields the same text, so only the
            ' first row does any work.
            If API_COLORE.Source IsNot Nothing Then
                Dim ista As Integer = API_COLORE.Source.indice
                If ista = -9 Then
                    strDescr = API_COLORE.valoreFisso.Trim()
                Else
                    Try
                        strDescr = r(ista).Value.TextValue.Trim()
                    Catch
                        strDescr = String.Empty
                    End Try
                End If

                If String.IsNullOrWhiteSpace(strDescr) Then
                    Continue For
                End If
                If _Colori.ContainsKey(strDescr) Then
                    Continue For
                End If
                ' Exact descrizione match. A miss stages an impColore; a hit only records its gid.
                col = _Session.FindObject(Of colore)(CriteriaOperator.Parse("descrizione=?", strDescr))
                If col Is Nothing Then
                    _Colori.Add(strDescr, Guid.Empty)
                    Dim InsColore As New impColore(_XPColl.Session)
                    InsColore.gid = System.Guid.NewGuid()
                    InsColore.descrizione = strDescr
                    InsColore.Save()
                    _ColColl.Add(InsColore)
                Else
                    _Colori.Add(strDescr, col.gid)
                End If
            End If

        Next

        ' When nothing was staged, the method shows the info box and returns OK without opening
        ' the dialog.
        If _ColColl.Count = 0 Then
            Startup.GetMainForm().CloseWaitForm()
            XtraMessageBox.Show("Attenzione! Non ci sono colori da importare in questo file XLS!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Return DialogResult.OK
        End If
        ' ColorImportForm's message, imported count and result are kept as in the other imports.
        Using XDLG As New ColorImportForm()

            XDLG.LoadColors(_ColColl)

            Dim dlgRes As DialogResult = XDLG.ShowDialog(_Owner)
            _ErrMex = XDLG.GetResultMessage()

            _ErrColo = XDLG.GetImportedCount()
            Return dlgRes
        End Using


    End Function
#End Region
#Region "Coppa"

    ''' <summary>
    ''' Same flow as ImportColors, for cups, gated on TagliaService.IsCupManagementEnabled().
    ''' </summary>
    Public Function ImportCoppe() As DialogResult
        If TagliaService.IsCupManagementEnabled() = False Then
            Return DialogResult.Ignore
        End If

        Dim API_COPPA As ClientFieldMap = _XPColl.Session.FindObject(Of ClientFieldMap)(CriteriaOperator.Parse("api=?", ResourceStringResolver.GetString(358691842)))

        If API_COPPA Is Nothing OrElse API_COPPA.Source Is Nothing Then
            Return DialogResult.Ignore
        End If
        If _LimitEnabled Then
            XtraMessageBox.Show("La configurazione supporta in multiutenza non è possibile condividere i dati in questa maniera, utilizzare lo script SQL messo a disposizione dal supporto tecnico!", "ERRORE", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return DialogResult.Abort
        End If
        If LicenseManager.HasFeature16() = False Then
            XtraMessageBox.Show("La configurazione supporta in multiutenza non è possibile condividere i dati in questa maniera, utilizzare lo script SQL messo a disposizione dal supporto tecnico!", "ERRORE", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return DialogResult.Abort
        End If

        ' _ErrMex is cleared only after the gates, so the Ignore and Abort returns above leave the
        ' previous message in place.
        _ErrMex = String.Empty
        _Coppe = New Dictionary(Of String, Guid)()

        Dim used As Range = _SheetControl.ActiveWorksheet.GetUsedRange() ' used range
        Dim nRowTot As Integer = used.RowCount
        _CoppColl = New XPCollection(Of impCoppa)(_XPColl.Session)
        _XPColl.Session.Delete(_CoppColl)
        ' Replaces the same list as ImportColors does, which empties whatever ImportSuppliers left
        ' there.
        l_NotFoundFornitori = New List(Of Row)()
        For nRow As Integer = 1 To nRowTot - 1
            Startup.GetMainForm().SetWaitDescription(String.Format("Elaborazione produttori: {0}/{1}", nRow, nRowTot))
            Dim cop As coppa = Nothing
            Dim r As Row = _SheetControl.ActiveWorksheet.Rows(nRow)
            Dim strDescr As String = String.Empty

            If API_COPPA.Source IsNot Nothing Then
                Dim ista As Integer = API_COPPA.Source.indice
                If ista = -9 Then
                    strDescr = API_COPPA.valoreFisso.Trim()
                Else
                    Try
                        strDescr = r(ista).Value.TextValue.Trim()
                    Catch
                        strDescr = String.Empty
                    End Try
                End If

                If String.IsNullOrWhiteSpace(strDescr) Then
                    Continue For
                End If
                If _Coppe.ContainsKey(strDescr) Then
                    Continue For
                End If
                ' Exact descrizione match. A miss stages an impCoppa; a hit only records its gid.
                cop = _Session.FindObject(Of coppa)(CriteriaOperator.Parse("descrizione=?", strDescr))
                If cop Is Nothing Then
                    _Coppe.Add(strDescr, Guid.Empty)
                    Dim InsCoppa As New impCoppa(_XPColl.Session)
                    InsCoppa.gid = System.Guid.NewGuid()
                    InsCoppa.descrizione = strDescr
                    InsCoppa.Save()
                    _CoppColl.Add(InsCoppa)
                Else
                    _Coppe.Add(strDescr, cop.gid)
                End If
            End If

        Next

        ' When nothing was staged, the method shows the info box and returns OK without opening
        ' the dialog.
        If _CoppColl.Count = 0 Then
            Startup.GetMainForm().CloseWaitForm()
            XtraMessageBox.Show("Attenzione! Non ci sono coppe da importare in questo file XLS!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Return DialogResult.OK
        End If
        Using XDLG As New CoppaImportForm()

            XDLG.BindRecords(_CoppColl)

            Dim dlgRes As DialogResult = XDLG.ShowDialog(_Owner)
            _ErrMex = XDLG.GetResultMessage()

            _ErrCop = XDLG.GetImportedCount()
            Return dlgRes
        End Using


    End Function
#End Region
#Region "Genere"

    ''' <summary>
    ''' Same flow for genders, without the feature or limit checks. Staged genders also get
    ''' abbreviazione from DateFormatter.Truncate with 5 as its second argument.
    ''' </summary>
    Public Function ImportGenders() As DialogResult
        _ErrMex = String.Empty
        _Generi = New Dictionary(Of String, Guid)()

        Dim API_GENERE As ClientFieldMap = _XPColl.Session.FindObject(Of ClientFieldMap)(CriteriaOperator.Parse("api=?", ResourceStringResolver.GetString(358614614)))

        If API_GENERE Is Nothing OrElse API_GENERE.Source Is Nothing Then
            Return DialogResult.Ignore
        End If

        Dim used As Range = _SheetControl.ActiveWorksheet.GetUsedRange() ' used range
        Dim nRowTot As Integer = used.RowCount
        _GenColl = New XPCollection(Of impGenere)(_XPColl.Session)
        _XPColl.Session.Delete(_GenColl)
        ' Replaces the list that GetUnmatchedRows returns, as ImportColors does.
        l_NotFoundFornitori = New List(Of Row)()
        For nRow As Integer = 1 To nRowTot - 1
            Startup.GetMainForm().SetWaitDescription(String.Format("Elaborazione produttori: {0}/{1}", nRow, nRowTot))
            Dim gdr As genere = Nothing
            Dim r As Row = _SheetControl.ActiveWorksheet.Rows(nRow)
            Dim strDescr As String = String.Empty

            If API_GENERE.Source IsNot Nothing Then
                Dim ista As Integer = API_GENERE.Source.indice
                If ista = -9 Then
                    strDescr = API_GENERE.valoreFisso.Trim()
                Else
                    Try
                        strDescr = r(ista).Value.TextValue.Trim()
                    Catch
                        strDescr = String.Empty
                    End Try
                End If

                If String.IsNullOrWhiteSpace(strDescr) Then
                    Continue For
                End If
                If _Generi.ContainsKey(strDescr) Then
                    Continue For
                End If
                gdr = _Session.FindObject(Of genere)(CriteriaOperator.Parse("descrizione=?", strDescr))
                If gdr Is Nothing Then
                    _Generi.Add(strDescr, Guid.Empty)
                    Dim InsGenere As New impGenere(_XPColl.Session)
                    InsGenere.gid = System.Guid.NewGuid()
                    InsGenere.descrizione = strDescr
                    ' abbreviazione takes DateFormatter.Truncate of the description with 5 as its
                    ' argument, while the full text stays in descrizione.
                    InsGenere.abbreviazione = DateFormatter.Truncate(strDescr, 5)
                    InsGenere.Save()
                    _GenColl.Add(InsGenere)
                Else
                    _Generi.Add(strDescr, gdr.gid)
                End If
            End If

        Next

        ' When nothing was staged, the method shows the info box and returns OK without opening
        ' the dialog.
        If _GenColl.Count = 0 Then
            Startup.GetMainForm().CloseWaitForm()
            XtraMessageBox.Show("Attenzione! Non ci sono generi da importare in questo file XLS!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Return DialogResult.OK
        End If
        Using XDLG As New GenreImportForm()

            XDLG.LoadGenres(_GenColl)

            Dim dlgRes As DialogResult = XDLG.ShowDialog(_Owner)
            _ErrMex = XDLG.GetResultMessage()

            ' GenreImportForm reports a saved count, which becomes _ErrGene.
            _ErrGene = XDLG.GetSavedCount()
            Return dlgRes
        End Using


    End Function
#End Region
#Region "Collezione"

    ''' <summary>
    ''' Stages stagione values as impCollezione objects by description. The flow matches
    ''' ImportGenders, with no feature or limit gates.
    ''' </summary>
    Public Function ImportCollections() As DialogResult
        _ErrMex = String.Empty
        _Collezioni = New Dictionary(Of String, Guid)()

        Dim API_STAGIONE As ClientFieldMap = _XPColl.Session.FindObject(Of ClientFieldMap)(CriteriaOperator.Parse("api=?", ResourceStringResolver.GetString(358691911)))

        If API_STAGIONE Is Nothing OrElse API_STAGIONE.Source Is Nothing Then
            Return DialogResult.Ignore
        End If

        Dim used As Range = _SheetControl.ActiveWorksheet.GetUsedRange() ' used range
        Dim nRowTot As Integer = used.RowCount
        _StagColl = New XPCollection(Of impCollezione)(_XPColl.Session)
        _XPColl.Session.Delete(_StagColl)
        ' Replaces the list that GetUnmatchedRows returns, as the colour, cup and gender imports
        ' do.
        l_NotFoundFornitori = New List(Of Row)()
        For nRow As Integer = 1 To nRowTot - 1
            Startup.GetMainForm().SetWaitDescription(String.Format("Elaborazione produttori: {0}/{1}", nRow, nRowTot))
            Dim stag As stagione = Nothing
            Dim r As Row = _SheetControl.ActiveWorksheet.Rows(nRow)
            Dim strDescr As String = String.Empty

            If API_STAGIONE.Source IsNot Nothing Then
                Dim ista As Integer = API_STAGIONE.Source.indice
                If ista = -9 Then
                    strDescr = API_STAGIONE.valoreFisso.Trim()
                Else
                    Try
                        strDescr = r(ista).Value.TextValue.Trim()
                    Catch
                        strDescr = String.Empty
                    End Try
                End If

                If String.IsNullOrWhiteSpace(strDescr) Then
                    Continue For
                End If
                ' A repeated text read from a column only skips the row. With a fixed valoreFisso
                ' every row repeats the first one, so the loop ends at the second row instead of
                ' reading the rest.
                If _Collezioni.ContainsKey(strDescr) Then
                    If ista <> -9 Then
                        Continue For
                    End If
                    Exit For
                End If
                ' Exact descrizione match. A miss stages an impCollezione; a hit only records its
                ' gid.
                stag = _Session.FindObject(Of stagione)(CriteriaOperator.Parse("descrizione=?", strDescr))
                If stag Is Nothing Then
                    _Collezioni.Add(strDescr, Guid.Empty)
                    Dim InsCollezione As New impCollezione(_XPColl.Session)
                    InsCollezione.gid = System.Guid.NewGuid()
                    InsCollezione.descrizione = strDescr
                    InsCollezione.Save()
                    _StagColl.Add(InsCollezione)
                Else
                    _Collezioni.Add(strDescr, stag.gid)
                End If
            End If

        Next

        ' When nothing was staged, the method shows the info box and returns OK without opening
        ' the dialog.
        If _StagColl.Count = 0 Then
            Startup.GetMainForm().CloseWaitForm()
            XtraMessageBox.Show("Attenzione! Non ci sono collezioni da importare in questo file XLS!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Return DialogResult.OK
        End If
        ' SeasonImportForm's message, imported count and result are kept as in the other imports.
        Using XDLG As New SeasonImportForm()

            XDLG.LoadCollections(_StagColl)

            Dim dlgRes As DialogResult = XDLG.ShowDialog(_Owner)
            _ErrMex = XDLG.GetResultMessage()

            _ErrStag = XDLG.GetImportedCount()
            Return dlgRes
        End Using


    End Function
#End Region
    ''' <summary>
    ''' Returns the message of the most recent import that set one, or the text given to SetMessage.
    ''' It is Nothing until one of them runs.
    ''' </summary>
    Public Function GetMessage() As String
        Return _ErrMex
    End Function

    ''' <summary>
    ''' Overwrites the same field the Import methods write, so a later import replaces this text.
    ''' </summary>
    Public Sub SetMessage(txt As String)
        _ErrMex = txt
    End Sub
    Public Function GetRowLimit() As Integer
        Return _RowLimit
    End Function

    ''' <summary>
    ''' Takes effect on the next ImportArticles call, and only while the limit is enabled.
    ''' </summary>
    Public Sub SetRowLimit(value As Integer)
        _RowLimit = value
    End Sub
    Public Function IsLimitEnabled() As Boolean
        Return _LimitEnabled
    End Function

    ''' <summary>
    ''' Controls the row cap in ImportArticles, the one-row rule in ImportSuppliers and the aborts
    ''' in ImportSizes, ImportColors and ImportCoppe.
    ''' </summary>
    Public Sub SetLimitEnabled(value As Boolean)
        _LimitEnabled = value
    End Sub
    ''' <summary>
    ''' Rows that ImportProducers listed as unmatched during its last run, with their producer cell
    ''' painted dark red.
    ''' </summary>
    Public Function GetUnmatchedProducerRows() As List(Of Row)
        Return l_NotFoundProduttore
    End Function
    Public Function GetUnmatchedSupplierRows() As List(Of Row)
        Return l_NotFoundMerceologia
    End Function
    ''' <summary>
    ''' Rows rejected by ImportArticles, accumulated over every call on this instance, since the
    ''' list is created only in the constructor.
    ''' </summary>
    Public Function GetUnmatchedArticleRows() As List(Of Row)
        Return l_NotFoundArticoli
    End Function
    ''' <summary>
    ''' Returns l_NotFoundFornitori, which ImportSuppliers fills and which ImportColors,
    ''' ImportCoppe, ImportGenders and ImportCollections each replace with an empty list.
    ''' </summary>
    Public Function GetUnmatchedRows() As List(Of Row)
        Return l_NotFoundFornitori
    End Function

    ''' <summary>
    ''' Builds the text shown after importing. The article count is always listed; every other kind
    ''' appears only when its dialog reported more than 0. Example: 12 articles and 3 colours give
    ''' "Righe inserite:", "Articoli: 12" and "Colori: 3" on separate lines.
    ''' </summary>
    Public Function BuildSummary() As String
        Dim sb As StringBuilder = New StringBuilder("Righe inserite:")
        sb.AppendLine()

        sb.Append(String.Format("Articoli: {0}" & vbCrLf, _ErrArt))

        ' The remaining kinds follow a fixed order that does not depend on the order in which the
        ' imports ran.
        If _ErrMerc > 0 Then
            sb.Append(String.Format("Merceologia: {0}" & vbCrLf, _ErrMerc))
        End If
        If _ErrProd > 0 Then
            sb.Append(String.Format("Produttori: {0}" & vbCrLf, _ErrProd))
        End If
        If _ErrForn > 0 Then
            sb.Append(String.Format("Fornitori: {0}" & vbCrLf, _ErrForn))
        End If
        If _ErrTagl > 0 Then
            sb.Append(String.Format("Taglie: {0}" & vbCrLf, _ErrTagl))
        End If
        If _ErrColo > 0 Then
            sb.Append(String.Format("Colori: {0}" & vbCrLf, _ErrColo))
        End If
        If _ErrCop > 0 Then
            sb.Append(String.Format("Coppa: {0}" & vbCrLf, _ErrCop))
        End If
        If _ErrGene > 0 Then
            sb.Append(String.Format("Generi: {0}" & vbCrLf, _ErrGene))
        End If

        If _ErrStag > 0 Then
            sb.AppendLine(String.Format("Collezione: {0}", _ErrStag))
        End If

        Return sb.ToString()
    End Function
End Class
