' Shows the transport reasons held in xpc_listino in a DevExpress grid, and handles the new, edit,
' delete, filter, layout and print commands raised by TopPanel. A license check in the constructor
' sets _sa_limitata. That flag caps the rows the collection returns, blocks the filter editor and
' can disable the new button on load. New and edit open TransportCauseEditor with SaveEntity as
' its save callback. SaveEntity and onModify share the uow field, so onModify must set it before
' the editor calls back. Direct grid edits stamp dataUltimaModifica and save the row at once.
Imports System.Windows.Forms
Imports CALTEVEX.COM.dati
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraLayout
Imports DevExpress.XtraGrid
Imports System.Drawing
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.Data.Selection

Imports Newtonsoft.Json

Public NotInheritable Class TransportReasonForm
    Inherits PageHostControl

    ''' <summary>
    ''' Shared between onModify and SaveEntity. It is Nothing when no edit is open, and SaveEntity
    ''' then opens its own nested unit.
    ''' </summary>
    Private uow As DevExpress.Xpo.UnitOfWork = Nothing
    Private ReadOnly _licenseStatus As LicenseStatus = LicenseStatus.Unknown
    ''' <summary>
    ''' Starts True, so an unknown or refused license leaves the form in limited mode.
    ''' </summary>
    Private ReadOnly _sa_limitata As Boolean = True

    Public Sub New()
        InitializeComponent()

        ' Passed to AppPaths.BuildTitle when the grid layout is saved to the registry.
        Me._layoutKey = "causaliTrasporto"

        Try
            _licenseStatus = LicenseService.CheckLicense(20UI, 14UI, True, False)
        Catch ex As Exception
            ' Any failure in the check falls back to Unknown, which IsStateAllowed then judges
            ' like any other status.
            _licenseStatus = LicenseStatus.Unknown
        End Try

        ' Limited mode is lifted only when the status is allowed and the clock has not expired;
        ' every other case keeps the initial True.
        If AppPaths.IsStateAllowed(_licenseStatus) Then
            If AppPaths.IsClockExpired() Then
                _sa_limitata = True
            Else
                _sa_limitata = False
            End If
        End If

        If _sa_limitata Then
            Me.xpc_listino.TopReturnedObjects = 1     'a 1 torna se è la SA_limitata
            Me.GridView.OptionsFilter.AllowFilterEditor = False
        End If

        ' Loading is switched on after the cap above is set.
        Me.xpc_listino.LoadingEnabled = True

        ConfigureGridView(Me.GridView, _sa_limitata)
    End Sub

    Private Sub causaliTrasporto_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' With an empty collection nothing is checked, so the new button stays enabled for the
            ' first record.
            If Me.xpc_listino.Count >= 1 Then

                ' An allowed license with a live clock keeps full access. An allowed one with an
                ' expired clock gets a notice first, and a refused one disables the new button
                ' silently.
                If AppPaths.IsStateAllowed(_licenseStatus) Then
                    If Not AppPaths.IsClockExpired() Then
                        Exit Sub
                    End If
                    XtraMessageBox.Show(z.causale_max_versione_sa_ltd, z.sa_ltd, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

                Me.TopPanel.DisableFirstButton()

            End If
        Catch objSchemaXpo As DevExpress.Xpo.DB.Exceptions.SchemaCorrectionNeededException
            Dim _messaggio = String.Empty

            Dim _e As New ErrorReporter(_messaggio, objSchemaXpo, conf.displaySupport_errors_CaratteristicheDato)
            _e.ShowErrorDialog(True)
        End Try
    End Sub
    Protected Friend Overrides Sub onActivate()
        Try
            ' Wraps the BeginUpdate in LoadGrid, so the grid repaints once after the whole reload.
            Me.GridView.BeginUpdate()
            Me.DataSession.DropIdentityMap() 'il refresh non funzionava nonostante in più query... ora funziona 
            LoadGrid()
        Catch ex As Exception
            Dim reporter As New ErrorReporter("Errore durante il caricamento delle causali.", ex, conf.displaySupport_errors_CaratteristicheDato)
            reporter.ShowErrorDialog(False)
        Finally
            Me.GridView.EndUpdate()
        End Try
    End Sub

    Private Sub LoadGrid()

        If _sa_limitata Then
            ' Each reload re-applies the limited-mode cap before the collection is fetched again.
            Me.xpc_listino.TopReturnedObjects = 3     'a 3 torna se è la SA_limitata
        End If

        Try

            Me.GridView.BeginUpdate()
            Me.xpc_listino.Reload()
        Finally
            Me.GridView.EndUpdate()
        End Try

    End Sub

#Region "GESTIONE NUOVO - MODIFICA - CANCELLAZIONE"

    ''' <summary>
    ''' Save callback for TransportCauseEditor. It stamps the dates, saves the object and commits
    ''' Me.uow, reporting the outcome through _esito_ok instead of an exception. On a duplicate key
    ''' the constraint message is shown and _esito_ok stays False.
    ''' </summary>
    Friend Sub SaveEntity(ByRef _obj As BASE_ALL, ByRef _esito_ok As Boolean)
        _esito_ok = False

        ' Records whether this call owns the unit of work, which decides in Finally whether a
        ' failed save disposes it.
        Dim _uow_locale As Boolean = Me.uow Is Nothing
        If Me.uow Is Nothing Then
            Me.uow = Me.DataSession.BeginNestedUnitOfWork
        End If

        Dim _nuovo_record As Boolean

        Try
            ' An unset gid marks a new record, which gets a fresh Guid and creation date; the
            ' modification date is set on every save.
            If _obj.gid = Nothing Then
                _obj.gid = Guid.NewGuid
                _obj.dataCreazione = Now
                _nuovo_record = True
            End If
            _obj.dataUltimaModifica = Now
            _obj.Save()
            Me.uow.CommitChanges()
            _esito_ok = True

        Catch objConstraint As DevExpress.Xpo.DB.Exceptions.ConstraintViolationException
            XtraMessageBox.Show(z.esiste_gia, z.err_001, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch ex As Exception
            Dim _e = New ErrorReporter(z.msg_err_gen_catch_msg, ex, conf.displaySupport_errors_CaratteristicheDato)
            _e.ShowErrorDialog(False)

            ' A new record's gid is cleared again, so a retry from the editor still treats it as
            ' new and restamps its creation date.
            If _nuovo_record Then
                _obj.gid = Nothing
            End If

            _esito_ok = False
        Finally
            ' A unit opened here is always disposed and cleared; onModify's unit is kept after a
            ' failure, so a retry saves the same object and a cancel rolls it back.
            If _esito_ok OrElse _uow_locale Then
                Me.uow.Dispose()
                Me.uow = Nothing
            End If
        End Try

    End Sub

    Private Sub onNew() Handles TopPanel.FirstButtonClicked
        ' The object lives in DataSession; while Me.uow is Nothing, SaveEntity opens and disposes
        ' a nested unit for each attempt.
        Dim o As New CALTEVEX.COM.dati.causaliTrasporto(Me.DataSession)
        Dim _c As New TransportCauseEditor(o, AddressOf SaveEntity)
        Try
            If _c.ShowDialog(Startup.GetMainForm()) = System.Windows.Forms.DialogResult.OK Then
                Try
                    o.Save()
                    Me.xpc_listino.Add(o)

                    Me.xpc_listino.Reload()
                Catch ex As Exception
                    Dim reporter As New ErrorReporter(z.msg_err_gen_catch_msg_con_fatture_presenti, ex, conf.displaySupport_errors_CaratteristicheDato)
                    reporter.ShowErrorDialog(False)
                End Try

            End If
        Finally
            CType(_c, IDisposable).Dispose()
        End Try
    End Sub

    Private Sub onModify() Handles TopPanel.ThirdButtonClicked
        Dim _r = ViewHelpers.GetFocusedRow(Of CALTEVEX.COM.dati.causaliTrasporto)(Me.GridView)

        If _r Is Nothing Then
            XtraMessageBox.Show("Nessuna riga selezionata.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' Stored in Me.uow before the editor opens, so SaveEntity commits into this unit instead
        ' of a local one; the edited copy is fetched from it by gid.
        Me.uow = New DevExpress.Xpo.UnitOfWork()
        Dim o = Me.uow.GetObjectByKey(Of CALTEVEX.COM.dati.causaliTrasporto)(_r.gid)
        Dim _c As New TransportCauseEditor(o, AddressOf SaveEntity)
        Try
            If _c.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Try
                    Me.xpc_listino.Reload()
                    ' On OK the rollback below is skipped; a successful SaveEntity has already
                    ' disposed and cleared the unit.
                    Exit Sub
                Catch ex As Exception
                    Dim reporter As New ErrorReporter("Errore durante il salvataggio della causale.", ex, conf.displaySupport_errors_CaratteristicheDato)
                    reporter.ShowErrorDialog(False)
                    Exit Sub
                End Try
            End If

            ' Cancel path: discards uncommitted changes, including any left by a failed save, and
            ' clears the field so later calls start fresh.
            Me.uow.RollbackTransaction()
            Me.uow.Dispose()
            Me.uow = Nothing
        Finally
            CType(_c, IDisposable).Dispose()
        End Try
    End Sub

    Private Sub onDelete() Handles TopPanel.FourthButtonClicked
        Dim _r = ViewHelpers.GetFocusedRow(Of CALTEVEX.COM.dati.causaliTrasporto)(Me.GridView)

        If _r Is Nothing Then
            Exit Sub
        End If

        ' Deletes only on Yes; the focused row's description is inserted into the confirmation
        ' text.
        If XtraMessageBox.Show(String.Format(z.beniStrumentali_confirm_cancella, _r.descrizione), z.azienda_capofila_msg_01, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
            'delete 
            _r.Delete()
            Me.xpc_listino.Remove(_r)
            Me.xpc_listino.Reload()
        End If
    End Sub

#End Region


    Private Sub onFilter() Handles TopPanel.FlyoutConfirmed
        Dim repFilter As New FilterDialog
        Try
            ' The dialog starts from the grid's current filter.
            repFilter.SetGridControl(Me.GridControl)
            repFilter.FilterControl.FilterCriteria = Me.GridView.ActiveFilterCriteria
            If repFilter.ShowDialog(Startup.GetMainForm()) = System.Windows.Forms.DialogResult.OK Then

                ' Limited mode is checked only after the user confirms, so the dialog opens but
                ' its filter is never applied.
                If _sa_limitata Then
                    XtraMessageBox.Show("Funzione non disponibile in questa versione.", z.filtro_possibile_solo_classic_ltd, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

                Me.GridView.ActiveFilterCriteria = repFilter.FilterControl.FilterCriteria

            End If
        Finally
            CType(repFilter, IDisposable).Dispose()
        End Try
    End Sub

    Private Sub onReadOnly(ByVal _readOnly As Boolean) Handles TopPanel.CheckedChanged
        ' Toggles in-place editing, which otherwise saves through the CellValueChanged and
        ' RowUpdated handlers below.
        Me.GridView.OptionsBehavior.ReadOnly = _readOnly
    End Sub

#Region "save layout"
    ''' <summary>
    ''' Runs when the customization form closes. It checks the license again and saves the layout
    ''' only if the status is allowed and the clock has not expired.
    ''' </summary>
    Private Sub dlgW_HideCustomizationForm(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim _er As LicenseStatus = LicenseStatus.Unknown

        Try
            _er = LicenseService.CheckLicense(20UI, 14UI, True, False)
        Catch ex As Exception
        End Try

        If AppPaths.IsStateAllowed(_er) Then
            If AppPaths.IsClockExpired() Then
                MessageBox.Show(z.not_permitted_es_account, z.es_account_limit, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        Else
            MessageBox.Show("Licenza non valida: impossibile salvare il layout.", z.es_account_limit, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' The handler detaches itself only after a save, so a refused close keeps it attached for
        ' the next one.
        Me.GridView.SaveLayoutToRegistry(AppPaths.BuildTitle(Me._layoutKey))
        RemoveHandler Me.GridView.HideCustomizationForm, AddressOf dlgW_HideCustomizationForm
    End Sub
#End Region


    Private Sub onCustomize() Handles TopPanel.FlyoutCancelled
        Me.GridView.ShowCustomization()
        ' Removing before adding keeps a single subscription however often customization is
        ' opened.
        RemoveHandler Me.GridView.HideCustomizationForm, AddressOf dlgW_HideCustomizationForm
        AddHandler Me.GridView.HideCustomizationForm, AddressOf dlgW_HideCustomizationForm
    End Sub

#Region "check rw"
    Private Sub grid_view_sui_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GridView.CellValueChanged
        ' Every cell change stamps the focused row and saves it at once.
        Dim _obj = ViewHelpers.GetFocusedRow(Of CALTEVEX.COM.dati.causaliTrasporto)(Me.GridView)

        _obj.dataUltimaModifica = Now
        _obj.Save()

    End Sub
    Private Sub grid_view_sui_RowUpdated(sender As Object, e As RowObjectEventArgs) Handles GridView.RowUpdated
        ' Takes the row from the event rather than from focus, so the committed row is the one
        ' stamped.
        Dim _obj = CType(e.Row, CALTEVEX.COM.dati.causaliTrasporto)
        _obj.dataUltimaModifica = Now
        _obj.Save()
    End Sub
#End Region

    Private Sub onPrintGrid() Handles TopPanel.FlyoutReset
        ' Preview is offered only when grid printing is available.
        If Me.GridControl.IsPrintingAvailable Then
            Me.GridControl.ShowRibbonPrintPreview()
        End If
    End Sub

End Class
