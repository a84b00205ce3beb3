Imports System.Globalization
Imports DevExpress.Spreadsheet
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Controls
Imports CaltevexCom.memMaps
Imports CALTEVEX.COM.dati

''' <summary>
''' This dialog maps supplier sheet columns to import fields in an in-memory XPO store and matches
''' rows to stored articles by supplier code. It passes the price pairs to ArticlePriceUpdateForm
''' and ends with OK after a run, or Abort when the file or the description mapping is missing.
''' </summary>
Public NotInheritable Class SupplierPriceImportForm

#Region "variables"

    ''' <summary>
    ''' colonna per il riferimento al fornitore
    ''' </summary>
    ''' <remarks></remarks>
    Private supplierColumn As Integer

    ''' <summary>
    ''' Chiave primaria del produttore che si ha selezionato in precedenza
    ''' </summary>
    ''' <remarks></remarks>
    Private supplierId As System.Guid

    ''' <summary>
    ''' 22/06/2015
    ''' nome del file excel da caricare
    ''' </summary>
    ''' <remarks></remarks>
    Private filePath As String

    ''' <summary>
    ''' database di dati in memoria
    ''' </summary>
    ''' <remarks></remarks>
    Private memoryDataLayer As IDataLayer = Nothing

    ''' <summary>
    ''' Lista delle colonne che sono presenti nel file excel
    ''' </summary>
    ''' <remarks></remarks>
    Private fileColumns As List(Of String)

    ''' <summary>
    ''' lista delle colonne da importare
    ''' </summary>
    ''' <remarks></remarks>
    Private importColumns As List(Of String)

    ''' <summary>
    ''' elenco delle righe nelle quali è presente il codice articolo
    ''' </summary>
    ''' <remarks></remarks>
    Private rowsWithoutCode As List(Of Row)

    Private importArticles As XPCollection(Of impArticolo) = Nothing

    ''' <summary>
    ''' tabella dei bozzetti degli articoli che successivamente verranno inseriti nella tabella vera
    ''' </summary>
    ''' <remarks></remarks>
    Private modifiedArticles As XPCollection(Of modArt) = Nothing

    ''' <summary>
    ''' conteggio per la variazione percentuale del listino attuale
    ''' </summary>
    ''' <remarks></remarks>
    Private priceMultiplier As Decimal = 1

#End Region

#Region "construction and destruction"

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

#End Region

#Region "metodi di servizio"

    ''' <summary>
    ''' carica il file pacchetto excel nella schermata
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        '
        ' carica il file e concludi qui
        '
        LoadSpreadsheet()

        OptionsComboBox.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' filePath must be set through SetFilePath before the form loads. If loading fails, the dialog
    ''' closes with Abort.
    ''' </summary>
    Private Sub LoadSpreadsheet()
        Try
            'importa il documento excel nella schermata
            Spreadsheet.LoadDocument(filePath)

            ' Only the first 21 columns (0 to 20) are auto-fitted.
            Spreadsheet.ActiveWorksheet.Columns.AutoFit(0, 20)

        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show("Attenzione, si è verificato un problema per aprire il file; assicurarsi che il file NON sia già aperto con un altro programma", "Importa listino")
            Me.DialogResult = System.Windows.Forms.DialogResult.Abort
        End Try

    End Sub

#End Region

#Region "caricamento degli elementi"

    ''' <summary>
    ''' 27/06/2015
    ''' controlla le colonne che sono presenti
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Spreadsheet_DocumentLoaded(ByVal sender As Object, ByVal e As System.EventArgs) Handles Spreadsheet.DocumentLoaded
        'inizializza gli oggetti 
        InitializeMemorySession()

        'trova il numero di colonne
        Dim columnIndex As Integer
        Dim columnName As String

        Dim usedRange As Range = Spreadsheet.ActiveWorksheet.GetUsedRange()
        Dim columnCount As Integer = usedRange.ColumnCount

        'trova la riga che contiene i descrittivi
        Dim headerRow As Row = Spreadsheet.ActiveWorksheet.Rows.Item(0)

        'elenco delle colonne presenti
        fileColumns = New List(Of String)

        'imposta il campo che si usa come codice articolo, sara l'unico che ha valore fisso
        AddField(ResourceStringResolver.GetString(358760522), -9)

        For columnIndex = 0 To columnCount - 1
            columnName = headerRow.Item(columnIndex).Value.ToString
            ' A column with a blank header is kept only when the first data row has a value there.
            ' It is then named from its zero-based index, so column C becomes "Colonna 2".
            If String.IsNullOrWhiteSpace(columnName) Then
                If String.IsNullOrWhiteSpace(Spreadsheet.ActiveWorksheet.Rows.Item(1).Item(columnIndex).Value.ToString) Then
                    Continue For
                Else
                    columnName = "Colonna " & columnIndex
                End If
            End If

            'inserimento dell'elemento
            fileColumns.Add(columnName)

            ' The index stored here is the column position in the sheet. The grid's lookup uses it
            ' as its value, and rows are later read through Source.indice.
            AddField(columnName, columnIndex)

        Next

        'ora che sono state inserite le proprieta del file excel, si possono inserire nuove righe per ciascun campo dell'oggetto da importare
        AddImportRows()

    End Sub

    ''' <summary>
    ''' 30/06/2015
    ''' inizializza gli oggetti che servono per fare l'import dei prezzi
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitializeMemorySession()
        ' A new in-memory store is built on each document load, so maps and fields from an earlier
        ' load are dropped. The schema covers every persistent type in the assembly of
        ' ClientFieldMap.
        memoryDataLayer = New SimpleDataLayer(New DevExpress.Xpo.DB.InMemoryDataStore())
        Dim schemaSession As New DevExpress.Xpo.Session(memoryDataLayer)

        Try
            schemaSession.UpdateSchema(GetType(ClientFieldMap).Assembly)
            schemaSession.CreateObjectTypeRecords()

            ' The designer's session is replaced by one on the in-memory store. Both collections
            ' must be rebound to it before Reload, or they would keep reading from the disposed
            ' session.
            Session.Dispose()
            Session = Nothing
            Session = New DevExpress.Xpo.Session(memoryDataLayer)

            Session.Connect()
            MapCollection.Session = Session
            FieldCollection.Session = Session
            MapCollection.Reload()

            FieldCollection.Reload()

        Finally
            schemaSession.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' aggiunge un campo specifico a uno degli elementi da importare
    ''' </summary>
    ''' <param name="fieldName"></param>
    ''' <param name="fieldIndex"></param>
    ''' <remarks></remarks>
    Private Sub AddField(ByVal fieldName As String, ByVal fieldIndex As Integer)
        Dim field As New campiDaImportare(Session)
        field.descrizione = fieldName
        field.indice = fieldIndex
        field.Save()

        FieldCollection.Add(field)
    End Sub

    ''' <summary>
    ''' 01/07/2015
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub AddImportRows()
        'elenco dei campi da importare
        importColumns = New List(Of String)

        'ora trova le colonne che sono da importare
        Dim fieldNames() As String = {ResourceStringResolver.GetString(358632968), "descrizione", ResourceStringResolver.GetString(358691825), ResourceStringResolver.GetString(358681135), ResourceStringResolver.GetString(358681115)}
        Dim fieldMap As ClientFieldMap
        For Each fieldName As String In fieldNames
            fieldMap = New ClientFieldMap(Session)
            importColumns.Add(fieldName)

            'imposta l'elemento
            fieldMap.importaIn = fieldName
            fieldMap.Save()

            MapCollection.Add(fieldMap)
        Next

    End Sub

    ''' <summary>
    ''' restituisce il nome del file excel da cui sono presenti gli elementi
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetFilePath() As String
        Return filePath
    End Function

    ''' <summary>
    ''' imposta il nome del file excel da importare
    ''' </summary>
    ''' <param name="value"></param>
    ''' <remarks></remarks>
    Public Sub SetFilePath(ByVal value As String)
        filePath = value
    End Sub

    ''' <summary>
    ''' restituisce la guid del produttore 
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetSupplierId() As Guid
        Return supplierId
    End Function

    Public Sub SetSupplierId(ByVal value As Guid)
        supplierId = value
    End Sub

#End Region

#Region "lavoro"

    ''' <summary>
    ''' 07/02/2017
    ''' controllo l'input che è stato inserito dall'operatore
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ValidateInput() As Boolean
        ' The index is -1 when the user clears the combo.
        If OptionsComboBox.SelectedIndex < 0 Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Occorre selezionare un tipo di variazione percentuale", "Associa prodotti", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        'verifica che il valore della percentuale che si è immesso sia corretto
        Try
            ' ParseEditValue normally leaves a Decimal in EditValue. CStr and Decimal.Parse both
            ' use the current culture, so the value round-trips. An empty value fails to parse and
            ' shows the format message.
            priceMultiplier = Decimal.Parse(CStr(MultiplierEdit.EditValue))
            ' Any multiplier other than exactly 1 needs confirmation.
            If Math.Abs(priceMultiplier - 1) > 0 Then
                If DevExpress.XtraEditors.XtraMessageBox.Show(String.Format("La percentuale scelta è {0}, il che modificherà del {0} % il prezzo di listino, continuare?", priceMultiplier, ResourceStringResolver.GetString(358635765)), "Associa prodotti", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then
                    Return False
                End If
            End If
        Catch
            DevExpress.XtraEditors.XtraMessageBox.Show(String.Format("Formato inserito non è corretto ({0}), occorre immettere un formato valido (esempio: 1,5, -1,5 oppure 1.5, -1.5)", MultiplierEdit.Text), "Associa prodotti", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End Try

        ' Zero is refused outright. Any other value below 1, including fractions such as 0.9 and
        ' negatives, continues only if the user answers Yes.
        If priceMultiplier = 0 Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Percentuale errata, impossibile dividere il prezzo per 0", "Associa prodotti", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        ElseIf priceMultiplier < 1 Then
            If DevExpress.XtraEditors.XtraMessageBox.Show("Percentuale negativa, impossibile trovare prezzi", "Associa prodotti", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = System.Windows.Forms.DialogResult.No Then
                Return False
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' 09/02/2017 esegue il processo di aggiornamento dei prezzi
    ''' apre la finestra di dialogo per salvare il file
    ''' 24/08/2017
    ''' svuota la tabella dei dati prima dei dati di importazione
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ProcessButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ProcessButton.Click
        'controlla l'input inserito
        If ValidateInput() = False Then
            Exit Sub
        End If

        Dim tooMuchItems As New XPCollection(Of tooMuch)(Session)
        Dim usedRange As Range = Spreadsheet.ActiveWorksheet.GetUsedRange()
        Dim rowCount As Integer = usedRange.RowCount

        'ottiene la lista di elementi da importare dalla memoria , se tutti sono stati completati con il valore fisso + trasformazione allora prosegue
        For Each fieldMap As ClientFieldMap In MapCollection
            ' The -9 entry has no spreadsheet column. Any map pointing to it needs a fixed value,
            ' and the first one without a fixed value stops the whole run.
            If fieldMap.Source IsNot Nothing AndAlso fieldMap.Source.indice = -9 AndAlso String.IsNullOrWhiteSpace(fieldMap.valoreFisso) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358764101) & fieldMap.importaIn, ResourceStringResolver.GetString(358763947), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        Next

#Region "trova i puntatori al tipo di listino"

        Dim descriptionMap As ClientFieldMap = MapCollection.Session.FindObject(Of ClientFieldMap)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358681252), "descrizione"))
        ' Without a mapped description column no row can be checked, so the dialog closes with
        ' Abort.
        If descriptionMap.Source Is Nothing Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358763919))
            Me.DialogResult = System.Windows.Forms.DialogResult.Abort
            Exit Sub
        End If

        Dim descriptionColumn As Integer = descriptionMap.Source.indice

        MapCollection.Session.FindObject(Of ClientFieldMap)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358681252), ResourceStringResolver.GetString(358619109)))
        Dim netPriceMap As ClientFieldMap = MapCollection.Session.FindObject(Of ClientFieldMap)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358681252), ResourceStringResolver.GetString(358681135)))
        Dim grossPriceMap As ClientFieldMap = MapCollection.Session.FindObject(Of ClientFieldMap)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358681252), ResourceStringResolver.GetString(358681115)))

#End Region

        'inizializza alcuni oggetti di chiave primaria
        rowsWithoutCode = New List(Of Row)
        importArticles = New XPCollection(Of impArticolo)(MapCollection.Session)
        modifiedArticles = New XPCollection(Of modArt)(MapCollection.Session)

        'cancella dal database le righe già inserite in precedenza 
        MapCollection.Session.Delete(importArticles)
        MapCollection.Session.Delete(modifiedArticles)

#Region "analisi delle righe"
        'inizializza la lista delle righe senza risultati per il fornitore che si è specificato
        Dim missingRows As List(Of Integer) = New List(Of Integer)

        ' A Session created without a data layer uses the default XPO data layer, not the
        ' in-memory store. The Finally disposes it on every exit, including Exit Sub.
        Dim dataSession As New DevExpress.Xpo.Session()
        Try

            'si dovrebbe prendere per ciascun valore la riga corrispondente, e copiare al suo interno gli elementi che sono presenti nel titolo che svolge il ruolo da trasformare
            Dim supplier As produttori = dataSession.GetObjectByKey(Of produttori)(supplierId)

            If supplier Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Produttore non più disponibile", "Preparazione prodotti per sito internet", MessageBoxButtons.OK, MessageBoxIcon.[Error])
                If AppPaths.IsDebugMode() Then
                    System.Diagnostics.Debugger.Break()
                Else
                    ' Leaving here keeps DialogResult unchanged, so the form stays open.
                    Exit Sub
                End If
            End If

            Startup.GetMainForm().ShowWaitForm()
            Startup.GetMainForm().SetWaitCaption(ResourceStringResolver.GetString(358763785))
            '
            ' ciclo analizza codici presenti all'interno del file
            '
            For rowIndex As Integer = 1 To rowCount - 1
                Startup.GetMainForm().SetWaitDescription(rowIndex & ResourceStringResolver.GetString(358661422) & rowCount)
                Dim row As Row = Spreadsheet.ActiveWorksheet.Rows.Item(rowIndex)

                Dim descriptionText As [String] = [String].Empty

                Try
                    ' TextValue is Nothing for numeric and empty cells, so Trim throws and the
                    ' catch treats the description as empty. A purely numeric description
                    ' therefore marks the row as having no code.
                    descriptionText = row(descriptionColumn).Value.TextValue.Trim()
                Catch
                    'non so perche ma certe volte va in errore nonostante sia fatto per bene il controllo, doppia verifica
                    descriptionText = [String].Empty
                End Try

                ' Rows without a description are colored in the loaded sheet and skipped. They are
                ' neither matched nor written to the workbook of unmatched rows.
                If [String].IsNullOrWhiteSpace(descriptionText) Then
                    '
                    ' la riga non ha il codice, va segnalata
                    '
                    row(descriptionColumn).FillColor = System.Drawing.Color.FromArgb(153, 0, 0)
                    row(descriptionColumn).Font.Color = System.Drawing.Color.White
                    rowsWithoutCode.Add(row)
                    Continue For
                End If

                'trova l'elemento corrispondente nel file excel
                Dim codeMap As ClientFieldMap = MapCollection.Session.FindObject(Of ClientFieldMap)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358681252), ResourceStringResolver.GetString(358632968)))
                Dim supplierCode As String = [String].Empty

                ' When the code field is unmapped or points to the -9 entry, supplierCode stays
                ' empty and the lookups below run with an empty code.
                If Not (codeMap.Source Is Nothing) AndAlso codeMap.Source.indice <> -9 Then
                    Try
                        'converte dalla colonna del file (alfabetica) alla colonna dell'oggetto (sempre alfabetica) e trova l'elemento corrispondente nel file excel
                        If row(codeMap.Source.indice).Value.TextValue Is Nothing Then
                            'il codice non è testuale, ma è numerico
                            supplierCode = row(codeMap.Source.indice).Value.NumericValue.ToString()
                        Else
                            supplierCode = row(codeMap.Source.indice).Value.TextValue
                        End If

                    Catch
                        'in caso non faccio niente
                        supplierCode = [String].Empty
                    End Try
                End If

                Dim articleCount As Object = dataSession.Evaluate(Of articolo)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358680534)), CriteriaOperator.Parse(ResourceStringResolver.GetString(358763883), supplierCode, supplier))

                ' When more than one stored article has the same code and supplier, the row is
                ' only reported. It gets no update and is not listed as unmatched.
                If articleCount IsNot Nothing AndAlso CInt(articleCount) > 1 Then
                    'arriva subito al punto in cui deve correggere 
                    Startup.GetMainForm().CloseWaitForm()
                    DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358763710), supplierCode, ResourceStringResolver.GetString(358635765)), ResourceStringResolver.GetString(358763733), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Startup.GetMainForm().ShowWaitForm()
                    Startup.GetMainForm().SetWaitCaption(ResourceStringResolver.GetString(358763785))
                Else
                    'ottiene l'articolo
                    Dim article As articolo = dataSession.FindObject(Of articolo)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358763883), supplierCode, supplier))

                    ' Only rows whose code matches no article go to the workbook of unmatched
                    ' rows.
                    If article Is Nothing Then
                        'aggiorna le righe dei codici che non sono stati trovati
                        missingRows.Add(rowIndex)
                    Else
                        '
                        ' codice articolo esistente presso questo fornitore
                        '
                        Dim netPrice As Decimal = New Decimal(-1, -1, -1, True, 0)
                        Dim grossPrice As Decimal = New Decimal(-1, -1, -1, True, 0)

                        If netPriceMap.Source Is Nothing AndAlso grossPriceMap.Source Is Nothing Then
                            Continue For
                        End If

                        ' A mapped net column takes precedence; the gross column is used to derive
                        ' the net only when no net column is mapped.
                        If netPriceMap.Source IsNot Nothing Then
                            'il valore è esistente, assegna il valore dalla colonna designata
                            netPrice = CDec(row(netPriceMap.Source.indice).Value.NumericValue)
                        ElseIf Not (grossPriceMap.Source Is Nothing) Then
                            grossPrice = CDec(row(grossPriceMap.Source.indice).Value.NumericValue)
                            netPrice = PriceMath.RemoveVat(grossPrice, article.idCodiceIVA.Percentuale)
                        End If

                        If grossPriceMap.Source Is Nothing Then
                            If netPrice > 0 Then
                                grossPrice = PriceMath.AddVatRounded(netPrice, article.idCodiceIVA.Percentuale)
                            End If
                        Else
                            grossPrice = CDec(row(grossPriceMap.Source.indice).Value.NumericValue)
                        End If

                        'aggiorna il valore con quello definito dall'utente
                        netPrice *= priceMultiplier

                        ' The gross price is always recomputed from the scaled net price,
                        ' replacing whatever was read or derived above. It is rounded to two
                        ' decimals with midpoints away from zero, so 13.425 becomes 13.43 rather
                        ' than 13.42.
                        grossPrice = [Math].Round(PriceMath.AddVatRounded(netPrice, article.idCodiceIVA.Percentuale), 2, MidpointRounding.AwayFromZero)

                        'manipola il valore in base ai controlli effettuati
                        Dim roundedGrossPrice As Decimal = PriceMath.RoundToStep(grossPrice, CType(OptionsComboBox.SelectedIndex, PriceMath.RoundingMode))

                        ' The stored net price is derived back from the rounded gross, so the two
                        ' prices saved below agree with each other rather than with netPrice.
                        Dim roundedNetPrice As Decimal = PriceMath.RemoveVat(roundedGrossPrice, article.idCodiceIVA.Percentuale)

                        'carica i valori di listino dal file che si sta importando e imposta il prodotto in memoria
                        Dim fileArticle As modArt = New modArt(Session)
                        fileArticle.gid = article.gid
                        fileArticle.idArticolo = article.idArticolo
                        fileArticle.descrizione = descriptionText
                        fileArticle.codFornitore = supplierCode
                        fileArticle.listino = roundedNetPrice
                        fileArticle.listinoIvato = roundedGrossPrice
                        fileArticle.origine = "excel"
                        fileArticle.Save()

                        modifiedArticles.Add(fileArticle)

                        'trova anche il prodotto attualmente presente nell'archivio
                        Dim dbArticle As modArt = New modArt(Session)
                        dbArticle.idArticolo = article.idArticolo
                        dbArticle.descrizione = article.descrizione
                        dbArticle.codFornitore = article.codiceFornitore
                        dbArticle.listino = article.listinoVendita
                        dbArticle.listinoIvato = article.listinoVenditaIvato
                        dbArticle.origine = "DB"
                        dbArticle.Save()

                        modifiedArticles.Add(dbArticle)

                        'aggiunge i messaggi specifici per chi sta usando la funzione
                        If dbArticle.listino + dbArticle.listino * 50 / 100 < fileArticle.listino Then
                            'inizializza l'oggetto che verra' mostrato all'utente
                            Dim priceWarning As tooMuch = New tooMuch(Session)
                            priceWarning.gid = article.gid
                            priceWarning.idArticolo = article.idArticolo
                            priceWarning.descrizione = article.descrizione
                            priceWarning.codFornitore = article.codiceFornitore
                            ' Prices are kept here as text formatted in the current culture.
                            priceWarning.listinoXLS = CStr(fileArticle.listino)
                            priceWarning.listinoDB = CStr(dbArticle.listino)

                            'inserisce l'oggetto che verra' mostrato all'utente
                            priceWarning.Save()
                            tooMuchItems.Add(priceWarning)
                        End If
                        '
                        ' fine codice articolo esistente
                        '
                    End If
                    '
                    ' fine ciclo analizza codici presenti all'interno del file
                    '
                End If
            Next

            'ora che si dispone della lista di articoli che sono da vedere con l'utente apre una finestra che mostra i risultati
            'e interagisce con l'utente
            Startup.GetMainForm().CloseWaitForm()

            If tooMuchItems.Count > 0 Then
                'ora apri una griglia di controllo con i prodotti che hanno una variazione maggiore del 50 % per controllo da parte dell'utente
                Using selection As New SelectionForm(tooMuchItems)
                    selection.ShowDialog()
                    If selection.GetCheckedGids().Count > 0 Then
                        'elimina le associazioni per l'utente che vengono scelti
                        For Each selectedGid As String In selection.GetCheckedGids()
                            ' Only the "excel" entry gets gid set when it is created, and the
                            ' filter matches on that field.
                            modifiedArticles.Filter = CriteriaOperator.Parse("gid = ?", selectedGid)
                            'rimuove dalla griglia
                            For index As Integer = modifiedArticles.Count - 1 To 0 Step -1
                                modifiedArticles(index).Delete()
                            Next
                        Next

                        ' The filter must be cleared before the count below and before the update
                        ' form receives the collection, or only the entries matching the last gid
                        ' would be seen.
                        modifiedArticles.Filter = Nothing
                    End If
                End Using

            End If

            'controlla quali elementi sono stati processati
            If modifiedArticles.Count > 0 Then
                Using priceUpdate As New ArticlePriceUpdateForm()
                    priceUpdate.LoadArticles(modifiedArticles)
                    priceUpdate.ShowDialog(Me)
                End Using
            End If

            If missingRows.Count > 0 Then
                Dim outputPath As String = String.Empty
                ' The loop repeats until a path is chosen or the user answers Yes. A Yes leaves
                ' the path empty, and no workbook is written.
                Do While String.IsNullOrWhiteSpace(outputPath)
                    If SaveDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                        outputPath = SaveDialog.FileName
                    End If
                    If String.IsNullOrWhiteSpace(outputPath) AndAlso DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358763566), ResourceStringResolver.GetString(358763627), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                        Exit Do
                    End If

                Loop

                If String.IsNullOrWhiteSpace(outputPath) = False Then
                    'crea un nuovo documento excel
                    Using workbook As New Workbook()
                        'crea una nuova tabella
                        Dim sheet As Worksheet = workbook.Worksheets(0)
                        sheet.Name = ResourceStringResolver.GetString(358763586)

                        'copia la riga del titolo
                        Dim headerRow As Row = sheet.Rows.Item(0)
                        headerRow.CopyFrom(Spreadsheet.ActiveWorksheet.Rows.Item(0))

                        'ora aggiungi le righe 
                        Dim targetIndex As Integer = 1

                        Startup.GetMainForm().ShowWaitForm()
                        Startup.GetMainForm().SetWaitCaption(ResourceStringResolver.GetString(358763455))

                        ' Unmatched rows are written one after another from row 1, in the order
                        ' they were found. Source rows 3, 7 and 12 land in rows 1, 2 and 3.
                        For Each sourceIndex As Integer In missingRows
                            Dim targetRow As Row = sheet.Rows.Item(targetIndex)
                            Try
                                ' When copying the whole row throws, the cells are copied one by
                                ' one and failures on single cells are ignored. The workbook is
                                ' then saved as it stands before moving on.
                                targetRow.CopyFrom(Spreadsheet.ActiveWorksheet.Rows.Item(sourceIndex))
                            Catch
                                'imposta le righe correttamente, in questo caso copia riga a riga
                                For columnIndex As Integer = 0 To usedRange.ColumnCount - 1
                                    Try
                                        'prende la colonna dal file originale
                                        targetRow(columnIndex).CopyFrom(Spreadsheet.ActiveWorksheet.Rows.Item(sourceIndex)(columnIndex))
                                    Catch
                                    End Try
                                Next
                                '
                                ' salva il file intermedio per evitare un crash dell'istanza nonostante tutto
                                '
                                workbook.SaveDocument(outputPath)
                            End Try

                            targetIndex += 1
                        Next

                        '
                        ' salvataggio del file
                        '
                        workbook.SaveDocument(outputPath)

                        Startup.GetMainForm().CloseWaitForm()

                    End Using

                End If
            End If

        Finally
            dataSession.Dispose()
        End Try

#End Region

        Startup.GetMainForm().CloseWaitForm()

        'conclude l'operazione OK
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub Form_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Startup.GetMainForm().CloseWaitForm()
    End Sub

    Private Sub MultiplierEdit_ParseEditValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ConvertEditValueEventArgs) Handles MultiplierEdit.ParseEditValue

        If e.Value Is Nothing Or e.Value Is DBNull.Value Or String.IsNullOrWhiteSpace(e.Value & String.Empty) Then
            Exit Sub
        End If

        'converte il valore con eventualmente il separatore che è personalizzato
        Dim valueText As String = e.Value.ToString
        ' If the text lacks the configured separator, dots are replaced only when the configured
        ' separator equals the resource string. Otherwise that resource string is replaced by the
        ' configured separator.
        If valueText.Contains(AppPaths.GetCurrencySeparator()) = False Then
            'converte il separatore
            If AppPaths.GetCurrencySeparator() = ResourceStringResolver.GetString(358693353) Then valueText = valueText.Replace(".", AppPaths.GetCurrencySeparator())
        Else
            'converte il separatore
            valueText = valueText.Replace(ResourceStringResolver.GetString(358693353), AppPaths.GetCurrencySeparator())
        End If

        ' NumberStyles.Currency also accepts currency symbols, thousands separators and
        ' parentheses. Text that still fails to parse throws from this handler.
        e.Value = Decimal.Parse(valueText, Globalization.NumberStyles.Currency)

        ' Setting Handled makes the editor keep the converted Decimal as EditValue.
        e.Handled = True
    End Sub

#End Region

End Class
