' Downloads supplier electronic invoices through UpdateService, saves each file to storage and
' lists them in a grid for import. The download button fetches a JSON payload and deserializes it
' into clsExport. For each entry it builds a clsFE_Da_Importare from the entry's metadata, then
' looks up the SDI_ID in Session1 for a pending TT_FP_TMP record and an existing
' documentoDiSpesa_Tes. listaFatture is bound to the grid once at load and refilled in place on
' every download. A row's button opens the saved file in ElectronicInvoiceForm, and an accepted
' dialog marks the row as imported.
Imports CALTEVEX.COM.dati
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports System.IO
Imports System.Windows.Forms
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

''' <summary>
''' Scarica le fatture dei fornitori da TeamSystem e cerca di analizzarle e importarle in nExo
''' </summary>
''' <remarks></remarks>
Public Class frmTTScaricaFattureFornitori
    Inherits MainForm

#Region "Proprietà"
    ''' <summary>
    ''' Set only when an import dialog returns OK, so a caller can read it after the form closes to
    ''' know whether anything was imported.
    ''' </summary>
    Private _fatturaAggiunta As Boolean = False
    Public Property fatturaAggiunta As Boolean
        Get
            Return _fatturaAggiunta
        End Get
        Set(value As Boolean)
            _fatturaAggiunta = value
        End Set
    End Property

    ''' <summary>
    ''' Created in the constructor and bound as the grid's DataSource at load, so it must be cleared
    ''' and refilled rather than replaced.
    ''' </summary>
    Private listaFatture As List(Of clsFE_Da_Importare)


#End Region

#Region "Costruttore"
    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        listaFatture = New List(Of clsFE_Da_Importare)

    End Sub
#End Region


    ''' <summary>
    ''' Scarica i file dei fornitori
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ' Scarica i dati
        Dim C As New UpdateService
        ' The service is given the portal session before the export call that depends on it.
        C.SetName(ConfigClient.GetPortalSession())

        ' Estrae eventuali errori
        Dim err As String = String.Empty
        Try
            Startup.GetMainForm().ShowWaitForm()
            Startup.GetMainForm().SetWaitCaption("Scarico file....")
            Startup.GetMainForm().SetWaitDescription("Scarico il file xml...")
            ' Despite its name, err receives the exported JSON text, not an error message.
            err = C.ExportTextFormatted(True)
        Catch ex As FaultException

            Startup.GetMainForm().CloseWaitForm()
            ' A FaultException is read as "no request made yet or made too recently", so the user
            ' is only offered the manual.
            If XtraMessageBox.Show("Prima di scaricare è necessario effettuare una richiesta!" & Environment.NewLine & "Devi attendere un po prima di poter effettuare una nuova richiesta" & Environment.NewLine & "Vuoi aprire il manuale?", "Attenzione!", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Process.Start("https://manuale.example/index.php/ciclo-attivo/fatture")
            End If

            Exit Sub
        End Try

        ' An empty export means nothing to process, so the grid and list are left as they were.
        If String.IsNullOrWhiteSpace(err) Then Exit Sub

        'Deserializza
        Dim export As clsExport = Nothing

        Try
            ' A parse failure shows the raw text as details, so the payload can be inspected.
            export = Newtonsoft.Json.JsonConvert.DeserializeObject(Of clsExport)(err)
        Catch ex As Exception
            Startup.GetMainForm().CloseWaitForm()
            Dim reporter As New ErrorReporter("Errore", ex, "Errore durante la conversione del file")
            reporter.SetDetails(err)
            reporter.ShowErrorDialog(True)
            Exit Sub
        End Try


        Try
            ' The list is the grid's data source, so updates are suspended while it is cleared and
            ' refilled; the Finally resumes them even after an error.
            GridView1.BeginDataUpdate()
            listaFatture.Clear()
            ' Tracks whether the raw payload was already attached, so only the first "already
            ' registered" report carries the details.
            Dim daniente As Boolean = False
            If export IsNot Nothing Then
                ' Mostra il totale delle fatture scaricate
                BarStaticItem1.Caption = export.message.Count & " fatture scaricate..."


                ' Each invoice has its own catch, so one failing invoice does not stop the ones
                ' after it.
                For Each FA As FAmetadata In export.message
                  Try
                    Dim sv3 As New UpdateService
                    For Each dictz In FA.metadata
                        ' Each metadata dictionary is applied in turn to a fresh service instance,
                        ' so values from one invoice never carry over to the next.
                        sv3.ApplySettings(dictz)
                    Next
                    sv3.SetEncodedContent(FA.file)


                    ' Importa i dati nelle tabelle di parcheggio se esiste la fattura la evidenzia
                    Dim FE As New clsFE_Da_Importare
                    FE.dataEmissione = sv3.GetStartDateValue()
                    FE.FileName = sv3.GetFileName()
                    FE.fornitore = sv3.GetSupplierName()
                    ' The invoice number comes from GetCategory and the SDI id from
                    ' GetDescription, and the same description is the key for both lookups below.
                    FE.numFat = sv3.GetCategory()
                    FE.SDI_ID = sv3.GetDescription()


                    'Calcola il path
                    Try
                        ' If the file name is rejected, fullPath stays unset but the invoice is
                        ' still listed, and its row button later stops at the missing-file check.
                        FE.fullPath = sv3.SaveEncodedFileToStorage(True)
                    Catch ex As SimpleException
                        ' The wait form is closed before each dialog and reopened after, so the
                        ' dialog is not hidden behind it.
                        Startup.GetMainForm().CloseWaitForm()
                        Dim reporter As New ErrorReporter("Attenzione!", ex, "Nome file non valido")
                        reporter.SetDetails($"{UpdateService.GetStoragePath()}\{sv3.GetFileName()}")
                        reporter.ShowErrorDialog(True)
                        Startup.GetMainForm().ShowWaitForm()
                    End Try

                    'Controlla se è  da importare
                    Dim fppDaImportare As TT_FP_TMP = Session1.FindObject(Of TT_FP_TMP)(CriteriaOperator.Parse("SDI_ID = ?", sv3.GetDescription()))

                    ' An invoice is importable only when no parked TT_FP_TMP record has its
                    ' SDI_ID.
                    If fppDaImportare Is Nothing Then FE.daImportare = True

                    ' Controlla se è già stata registrata
                    Dim TT_Doc_Start As documentoDiSpesa_Tes = Session1.FindObject(Of documentoDiSpesa_Tes)(CriteriaOperator.Parse("SDI_ID = ?", sv3.GetDescription()))

                    If TT_Doc_Start IsNot Nothing Then
                        If TT_Doc_Start.TT_Registrata Then
                            Startup.GetMainForm().CloseWaitForm()
                            Dim reporter As New ErrorReporter("Attenzione!", Nothing, $"Uno o più fatture (es. {sv3.GetCategory()} del {sv3.GetStartDateValue().ToShortDateString}) sono già state registrate in TeamSystem, le fatture non verranno mostrate in elenco per evitare duplicazioni.")
                            If Not daniente Then reporter.SetDetails(err)
                            daniente = True
                            reporter.ShowErrorDialog(True)
                            Startup.GetMainForm().ShowWaitForm()
                        End If

                        ' Any existing expense document, registered or not, clears daImportare and
                        ' sets daRegistrare, overriding the result above.
                        FE.daRegistrare = True
                        FE.daImportare = False

                    End If

                    ' The list is cleared before each download, so invoices are not appended twice.
                    listaFatture.Add(FE)

                  Catch exFa As Exception
                    ' One failing invoice is reported and skipped, and the loop continues with the
                    ' next one.
                    Startup.GetMainForm().CloseWaitForm()
                    Dim reporter As New ErrorReporter("Attenzione", exFa, "Elaborazione fattura non riuscita")
                    reporter.ShowErrorDialog(True)
                    Startup.GetMainForm().ShowWaitForm()
                  End Try
                Next
            End If
        Catch ex As Exception
            Dim reporter As New ErrorReporter("Attenzione", ex, "Elaborazione dati non riuscita")
            reporter.ShowErrorDialog(True)

        Finally
            ' Runs on success and on failure, so the grid always reflects whatever was added
            ' before an error.
            GridView1.RefreshData()
            GridView1.EndDataUpdate()
        End Try
        ' Closes the wait form after the grid has been refreshed.
        Startup.GetMainForm().CloseWaitForm()
    End Sub

    Private Sub frmTTScaricaFattureFornitori_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        GridControl1.DataSource = listaFatture
    End Sub

    Private Sub RepositoryItemButtonEdit1_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemButtonEdit1.ButtonClick

        ' The row under the pressed button is the focused row, so it is read from the view instead
        ' of from the event arguments.
        Dim _element As clsFE_Da_Importare = ViewHelpers.GetFocusedRow(Of clsFE_Da_Importare)(GridView1)
        Dim doc As clsFE_Document

        'Controlli
        'Esiste la fattura?
        If _element Is Nothing Then
            XtraMessageBox.Show("Nessuna fattura selezionata!", "Attenzione!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        'Esiste il file?
        If Not File.Exists(_element.fullPath) Then
            XtraMessageBox.Show("Transazione Nexo non trovata con il download", "Attenzione!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Dim reporter As New ErrorReporter("Attenzione!", Nothing, "Transazione Nexo non trovata con il download")
            reporter.SetDetails("File non trovato: " & _element.fullPath)
            reporter.ShowErrorDialog(True)
            Exit Sub
        End If

        ' Ha l'estensione?
        If String.IsNullOrWhiteSpace(Path.GetExtension(_element.fullPath)) Then
            ' The file is renamed on disk and fullPath is updated, so later clicks on the same row
            ' find the renamed file.
            File.Move(_element.fullPath, _element.fullPath & ".xml")
            _element.fullPath = _element.fullPath & ".xml"
        End If

        ' The SDI_ID travels with the document so the import dialog can tie the record to this
        ' invoice.
        doc = New clsFE_Document(_element.fullPath, _element.SDI_ID)


        Dim ff As New ElectronicInvoiceForm(doc)
        Try

            If ff.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                _fatturaAggiunta = True
                ' The row is marked as imported and the grid refreshed, so column 9 switches
                ' editor on the next draw.
                _element.daImportare = False
                Try
                    GridView1.BeginDataUpdate()
                    GridView1.RefreshData()
                Finally
                    GridView1.EndDataUpdate()
                End Try

            End If
        Finally
            ' The dialog is disposed in Finally, whatever the result or any error.
            ff.Dispose()
        End Try
    End Sub


    Private Sub gridview1_CustomRowCellEdit(sender As Object, e As CustomRowCellEditEventArgs) Handles GridView1.CustomRowCellEdit
        ' Column 9's editor depends on the boolean in column 10: False gives
        ' RepositoryItemButtonEdit2, True gives RepositoryItemButtonEdit1, which is the editor
        ' wired to the import handler.
        If e.Column Is GridColumn9 Then
            Dim val As Boolean = CBool(GridView1.GetRowCellValue(e.RowHandle, GridColumn10))
            If val = False Then
                e.RepositoryItem = RepositoryItemButtonEdit2
            Else
                e.RepositoryItem = RepositoryItemButtonEdit1
            End If
        End If
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Me.Close()
    End Sub


End Class
