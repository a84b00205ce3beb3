' Sets up an edit form for one repair record, tied to that record's XPO session. The constructor
' points every lookup collection at the same session and reloads it, then branches on whether the
' repair is new. A new repair gets today's next document number and an entry date. An existing one
' gets its status selected and its lines and files wrapped into row objects. Both row lists are
' then bound to the two grids.
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.Helpers

Imports DevExpress.Xpo.Metadata.Helpers
Imports CALTEVEX.COM.dati
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class RepairEditForm
    Inherits ToolbarForm

    Private _components As System.ComponentModel.IContainer

    Private _fileNameColumn As DevExpress.XtraGrid.Columns.GridColumn
    Private QuantityColumn As DevExpress.XtraGrid.Columns.GridColumn

    Private _isLoaded As Boolean
    Private _categoryChanged As Boolean
    Private _isInitializing As Boolean
    ''' <summary>
    ''' Because this is ReadOnly, it is set only in the constructor and always refers to the record
    ''' passed in.
    ''' </summary>
    Private ReadOnly Repair As riparazione = Nothing
    Dim ArticleRows As List(Of clsRiparazioneArticolo)
    Dim FileRows As List(Of clsRiparazioneFile)
    ''' <summary>
    ''' This list is created only for existing repairs, so for a new repair it stays Nothing.
    ''' </summary>
    Dim _deletedArticleIds As List(Of Guid)
    Dim _deletedFileIds As List(Of Guid)
    Dim UnitOfWork As Object
    Dim UnitCost As Decimal

    Friend Sub New(ByVal repairRecord As riparazione, ByVal checkHandler As ToolbarForm.RecordCheckHandler)
        MyBase.New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        DataSession = repairRecord.Session
        ' The repairs collection must share the repair's session before the repair is added to it.
        ' Mixing sessions in XPO raises an error.
        GetRepairsCollection().Session = repairRecord.Session

        Repair = repairRecord
        Validator = checkHandler
        GetRepairsCollection().Add(repairRecord)

        GetCustomersCollection().Session = DataSession
        GetStatusesCollection().Session = DataSession

        GetCategoriesCollection().Session = DataSession
        GetCategoriesCollection().Reload()
        GetProducersCollection().Session = DataSession
        GetProducersCollection().Reload()

        GetStatusesCollection().Reload()
        GetCustomersCollection().Reload()
        GetLabsCollection().Session = DataSession
        GetLabsCollection().Reload()

        ArticleRows = New List(Of clsRiparazioneArticolo)
        FileRows = New List(Of clsRiparazioneFile)

        ' An empty gid is treated as a repair not yet saved, which takes the new-record path.
        If repairRecord.gid = Guid.Empty Then
            Text = "Nuova riparazione..."

            ' Numbering is computed from DataSession, so DataSession must be assigned above before
            ' this call.
            Repair.codice = RepairInvoicing.NextTodayDocumentNumber(DataSession)

            SetDateCaptions(Date.Now, Date.Now)
            Repair.dataIngresso = Date.Now
        Else
            _deletedArticleIds = New List(Of Guid)
            _deletedFileIds = New List(Of Guid)

            SetDateCaptions(repairRecord.dataCreazione, repairRecord.dataUltimaModifica)
            Text = String.Format("Riparazione [{0}]: {1}", Repair.codice, Repair.descrizione)
            Try
                ' If the repair has no status, the nested access throws and the empty Catch leaves
                ' the lookup unset.
                GetStatusLookup().EditValue = Repair.stato.stato.gid
            Catch
            End Try


            ' Each stored line and document is wrapped, so the grids bind to these wrapper lists
            ' rather than to the XPO collections.
            For Each rigaRiparazione As riparazioneRiga In Repair.riparazioneRighe
                ArticleRows.Add(New clsRiparazioneArticolo(rigaRiparazione))
            Next
            For Each rigaFile As riparazioneDocumento In Repair.files
                FileRows.Add(New clsRiparazioneFile(rigaFile))
            Next


        End If

        GetTabGroup().SelectedTabPageIndex = 0
        ' Finally pairs each BeginDataUpdate with EndDataUpdate so the view is not left in update
        ' mode. Here a binding error is swallowed, while the files grid below lets it propagate.
        Try
            GetRecordsGridView().BeginDataUpdate()
            GetGridHost().DataSource = ArticleRows
        Catch
        Finally
            GetRecordsGridView().EndDataUpdate()
        End Try

        Try
            GetFilesGridView().BeginDataUpdate()
            GetFilesGrid().DataSource = FileRows
        Finally
            GetFilesGridView().EndDataUpdate()
        End Try

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Designer components are released only on an explicit Dispose, not from a finalizer.
        If disposing AndAlso (Not (Me._components) Is Nothing) Then
            _components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
