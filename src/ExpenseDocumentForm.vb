' Builds an expense-document form around a single header record. The constructor adds the header
' to the form's record collection using the header's session, binds the line grid, and reloads the
' account and payment lookups from that same session. Items and lines get their own session over
' an in-memory store. An empty gid marks a new document, which gets an editable grid and
' current-date captions; otherwise CopyChildRecords runs and the grid becomes read-only. Dispose
' releases the components, the in-memory data layer and its session.
Imports CALTEVEX.COM.dati
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class ExpenseDocumentForm
    Inherits ToolbarForm

    Private _components As System.ComponentModel.IContainer
    Private _extraColumn As DevExpress.XtraGrid.Columns.GridColumn
    Private _currencyLookUp As DevExpress.XtraEditors.LookUpEdit
    Private _currencyItem As DevExpress.XtraLayout.LayoutControlItem
    Private _currenciesCollection As DevExpress.Xpo.XPCollection
    Private _currencyColumn As DevExpress.XtraGrid.Columns.GridColumn
    Private _currencyRepository As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Private _currencyView As DevExpress.Xpo.XPView
    Private _categoriesCollection As DevExpress.Xpo.XPCollection
    Private _cancelItem As DevExpress.XtraLayout.LayoutControlItem
    Private _discountEdit As DevExpress.XtraEditors.SpinEdit
    Private _buttonSpacer As DevExpress.XtraLayout.EmptySpaceItem

    Private Shared _dialogTitle As String
    Private Shared _dialogSubtitle As String
    ''' <summary>
    ''' Created in the constructor together with _session, and both are owned and disposed by this
    ''' form.
    ''' </summary>
    Private ReadOnly _dataLayer As IDataLayer = Nothing
    Private _isLoaded As Boolean
    Private ReadOnly _session As Session = Nothing
    Private _unitOfWork As UnitOfWork = Nothing

    Friend Sub New(ByVal tes As documentoDiSpesa_Tes, ByVal checkHandler As ToolbarForm.RecordCheckHandler)
        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()
        ' Aggiungere le eventuali istruzioni di inizializzazione sotto la chiamata InitializeComponent().

        GetRecords().Session = tes.Session
        _currentExpense = tes
        DataSession = tes.Session
        Validator = checkHandler

        GetRecords().Add(tes)

        GetLinesGrid().DataSource = _currentExpense.righe

        ' This store is separate from DataSession, so objects held here are not bound to the
        ' header's database session.
        _dataLayer = New SimpleDataLayer(New InMemoryDataStore)
        _session = New Session(_dataLayer)

        GetItemsCollection().Session = _session
        GetLinesCollection().Session = _session
        ' The sort is added before Reload so that the reloaded lines come back ordered by codice.
        GetLinesCollection().Sorting.Add(New SortProperty("codice", DevExpress.Xpo.DB.SortingDirection.Ascending))
        GetLinesCollection().Reload()

        ' This replaces the righe binding made just above, so the grid ends up showing the
        ' in-memory item collection.
        GetLinesGrid().DataSource = GetItemsCollection()

        GetAccountingAccounts().Session = DataSession
        GetAccountingAccounts().Reload()
        GetPaymentMethods().Session = DataSession
        GetPaymentMethods().Reload()

        ' A new document hides the linked-document item and uses the current time for both the
        ' creation and last-change captions.
        If (DirectCast(tes, CALTEVEX.COM.dati.BASE_ALL).gid = Guid.Empty) Then
            Me.Text = "Nuova fattura di addebito"
            SetDateCaptions(Date.Now, Date.Now)
            GetLinkedDocumentItem().Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            GetLinesGridView().OptionsBehavior.ReadOnly = False
            GetLinesGridView().OptionsBehavior.Editable = True
        Else
            SetDateCaptions(DirectCast(tes, CALTEVEX.COM.dati.BASE_ALL).dataCreazione, DirectCast(tes, CALTEVEX.COM.dati.BASE_ALL).dataUltimaModifica)
            Me.Text = "Fattura d'addebito"

            CopyChildRecords()

            GetCountEdit().Enabled = False
            ' The count is read after CopyChildRecords and shown in a disabled editor, so it
            ' cannot be edited.
            GetCountEdit().EditValue = GetLinesCollection().Count

            GetLinesGridView().OptionsBehavior.ReadOnly = True
            GetLinesGridView().OptionsBehavior.Editable = False
        End If
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (Me._components Is Nothing) Then
                Me._components.Dispose()
            End If
            If Not (Me._dataLayer Is Nothing) Then
                ' The field is typed as IDataLayer, so a cast is needed to reach Dispose on the
                ' SimpleDataLayer.
                DirectCast(Me._dataLayer, IDisposable).Dispose()
            End If
            If Not (Me._session Is Nothing) Then
                Me._session.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
