' Shows workstation records in a grid and runs the edit, delete, filter, layout and print-preview
' actions raised by TopPanel. The constructor filters the Stations collection with a criterion
' parsed from a resource string and Guid.Empty, then sets a restriction flag from the license
' status and the clock check; that flag is passed to ConfigureGridView and blocks applying
' filters. EditItem loads the chosen record into its own UnitOfWork, kept in uowFiglio, and opens
' WorkstationEditForm, which calls SaveItem back to commit. EditItem then disposes whatever unit
' of work is left. Layout changes are saved to the registry only when the license check passes at
' the moment the customization form closes.
Partial Public NotInheritable Class PostazioniListForm

    ''' <summary>
    ''' Set once in the constructor and left at Nessuna when the license query throws.
    ''' </summary>
    Private _licenseState As LicenseStatus = LicenseStatus.Nessuna
    ''' <summary>
    ''' Becomes False only when the license state is allowed and the clock check passes; a
    ''' disallowed state keeps the initial True.
    ''' </summary>
    Private _restricted As Boolean = True
    ''' <summary>
    ''' Shared by EditItem, which creates it, and SaveItem, which commits through it; Nothing when
    ''' no edit is open.
    ''' </summary>
    Private uowFiglio As DevExpress.Xpo.UnitOfWork = Nothing

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Costruttore.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        '
        ' Databinding.
        '
        Stations.Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse(ResourceStringResolver.GetString(359017904), Guid.Empty)
        ' Later passed to AppPaths.BuildTitle to name the registry location for the saved grid
        ' layout.
        _layoutKey = ResourceStringResolver.GetString(359017893)

        TopPanel.BindGridClient(GridControl)
        Dim licenseState As LicenseStatus = LicenseStatus.Nessuna
        ' A failing license query is treated as Nessuna instead of stopping the form from opening.
        Try
            licenseState = LicenseService.eao(20UI, 14UI, True, False)
        Catch
            licenseState = LicenseStatus.Nessuna
        End Try
        _licenseState = licenseState
        ' Allowed and not expired gives False; allowed and expired gives True; a disallowed state
        ' leaves the initial True.
        If AppPaths.IsStateAllowed(licenseState) Then
            If Not AppPaths.IsClockExpired() Then
                _restricted = False
            Else
                _restricted = True
            End If
        End If
        ConfigureGridView(GridView, _restricted)

        TopPanel.SetFirstButtonEnabled(False)
        TopPanel.SetSeventhButtonEnabled(False)
    End Sub
#End Region


#Region " Metodi ereditati di default "
    Protected Friend Overrides Sub onActivate()
        ' Clears the session's cached objects so that Reload builds rows from current database
        ' values, not from stale instances.
        DataSession.DropIdentityMap()
        Stations.Reload()
    End Sub
#End Region

#Region " Handler "

#Region " I tasti "

    ''' <summary>
    ''' Called back by the edit dialog. fAldo reports success. The unit of work is disposed and
    ''' cleared in Finally after a successful commit, so each call commits at most once.
    ''' </summary>
    Friend Sub SaveItem(ByRef record As CALTEVEX.COM.dati.BASE_ALL, ByRef fAldo As Boolean)
        ' Starts as False so every exit path reports failure unless the commit completes.
        fAldo = False
        ' A nested unit of work on the Stations session is created only when EditItem has not
        ' already supplied one.
        If uowFiglio Is Nothing Then
            uowFiglio = Stations.Session.BeginNestedUnitOfWork()
        End If
        Try
            ' A record without a gid is refused before anything is saved, and the Catch shows the
            ' error.
            If record.gid = Guid.Empty Then
                Throw New Exception(ResourceStringResolver.GetString(359017875))
            End If
            record.dataUltimaModifica = Date.Now
            record.Save()
            ' The modification time is stamped before Save, so it is committed together with the
            ' dialog's edits.
            uowFiglio.CommitChanges()
            fAldo = True

        Catch ex As Exception
            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358649031), ex, ResourceStringResolver.GetString(358634157))
            reporter.ShowErrorDialog(True)
            fAldo = False
        Finally
            ' On failure the unit of work stays open with its pending changes for another attempt;
            ' on success it is cleared, so EditItem's final check finds Nothing.
            If fAldo Then
                uowFiglio.Dispose()
                uowFiglio = Nothing
            End If
        End Try
    End Sub

    Private Sub EditItem() Handles TopPanel.ThirdButtonClicked 'Modifica di una riga
        ' Returns Nothing when no row has the focus.
        Dim postazione As CALTEVEX.COM.dati.postazioni = ViewHelpers.GetFocusedRow(Of CALTEVEX.COM.dati.postazioni)(GridView)
        If postazione Is Nothing Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358734557), ResourceStringResolver.GetString(358734396), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If postazione Is Nothing Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(359017770), ResourceStringResolver.GetString(359017847), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' A row with an empty gid can't be found by key in the new unit of work, so editing stops
        ' here.
        If postazione.gid = Guid.Empty Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(359017837), ResourceStringResolver.GetString(358900599), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        'Apertura del dialogo.
        uowFiglio = New DevExpress.Xpo.UnitOfWork
        Dim ImpBase As CALTEVEX.COM.dati.postazioni
        ' The record is reloaded by key in a separate unit of work, so dialog edits stay apart
        ' from the grid's object until SaveItem commits them.
        ImpBase = uowFiglio.GetObjectByKey(Of CALTEVEX.COM.dati.postazioni)(postazione.gid)
        Using dlg As New WorkstationEditForm(ImpBase, AddressOf SaveItem)
            If dlg.ShowDialog() = DialogResult.OK Then
                'E' stata inserita una riga o e' stato modificato il record scelto
                '-> reload della collection.
                Try
                    ' Runs only after OK: the identity map is dropped before Reload so the grid
                    ' shows the committed values instead of cached objects.
                    DataSession.DropIdentityMap()
                    Stations.Reload()
                Catch ex As Exception
                    Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358649031), ex, ResourceStringResolver.GetString(358634157))
                    reporter.ShowErrorDialog(True)
                End Try
            End If
        End Using
        ' Runs after either dialog result and disposes any unit of work SaveItem did not clear,
        ' such as after a cancel or a failed save.
        If uowFiglio IsNot Nothing Then
            uowFiglio.Dispose()
            uowFiglio = Nothing
        End If
    End Sub

    Private Sub DeleteItem() Handles TopPanel.FourthButtonClicked 'Cancellazione elimina una riga assegnata.
        Dim postazione As CALTEVEX.COM.dati.postazioni = ViewHelpers.GetFocusedRow(Of CALTEVEX.COM.dati.postazioni)(GridView)
        If postazione Is Nothing Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(359017770), ResourceStringResolver.GetString(358900097), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        'Seleziona il record da cancellare e poi procedi con conferma dell'utente.
        If MessageBox.Show(String.Format(ResourceStringResolver.GetString(359017656), postazione.descrizione), ResourceStringResolver.GetString(358900097), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Try
                ' Deletes the grid's own object and then reloads the list; an error from either
                ' step is reported in the dialog.
                postazione.Delete()
                Stations.Reload()
            Catch ex As Exception
                Dim reporter As ErrorReporter = New ErrorReporter(ResourceStringResolver.GetString(358661337), ex, ResourceStringResolver.GetString(358634157))
                reporter.ShowErrorDialog(True)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Filtra righe.
    ''' </summary>
    Private Sub FilterRows() Handles TopPanel.FlyoutConfirmed
        Using fDialog As New FilterDialog
            fDialog.SetGridControl(GridControl)
            ' The dialog starts from the grid's current filter, so confirming without edits
            ' reapplies the same criteria.
            fDialog.GetFilterControl().FilterCriteria = GridView.ActiveFilterCriteria
            If fDialog.ShowDialog(Startup.GetMainForm()) = DialogResult.OK Then
                ' When the form is restricted, the chosen filter is discarded and the current one
                ' stays active.
                If Not _restricted Then
                    GridView.ActiveFilterCriteria = fDialog.GetFilterControl().FilterCriteria
                Else
                    DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358733952), ResourceStringResolver.GetString(358637498), MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        End Using
    End Sub
#End Region

#Region " Layout "
    ''' <summary>
    ''' Inibisce o consente la modifica diretta della griglia della finestra.
    ''' </summary>
    Private Sub SetReadOnly(ByVal a As Boolean) Handles TopPanel.CheckedChanged
        ' The toggle state is copied straight into the view's read-only option.
        GridView.OptionsBehavior.ReadOnly = a
    End Sub

    ''' <summary>
    ''' Chiusura della finestra di dialogo di personalizzazione della griglia e
    ''' rimozione dell'event handler che la ha aperta.
    ''' </summary>
    Private Sub OnHideCustomizationForm(ByVal a As Object, ByVal e As EventArgs)
        ' Unsubscribing first makes each ShowGridLayout call save at most once, and repeated
        ' openings don't stack handlers.
        RemoveHandler GridView.HideCustomizationForm, AddressOf OnHideCustomizationForm
        Dim w As LicenseStatus = LicenseStatus.Nessuna
        ' The license is queried again instead of reading _restricted, so the save reflects the
        ' current status; a throwing query leaves Nessuna.
        Try
            w = LicenseService.eao(20UI, 14UI, True, False)
        Catch
        End Try
        ' Disallowed gives a message and no save; allowed but expired gives another message and no
        ' save; only allowed and not expired reaches the save.
        If AppPaths.IsStateAllowed(w) Then
            If AppPaths.IsClockExpired() Then
                MessageBox.Show(ResourceStringResolver.GetString(358723074), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        Else
            MessageBox.Show(ResourceStringResolver.GetString(358722944), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        GridView.SaveLayoutToRegistry(AppPaths.BuildTitle(_layoutKey))
    End Sub
    ''' <summary>
    ''' Layout della griglia.
    ''' </summary>
    Private Sub ShowGridLayout() Handles TopPanel.FlyoutCancelled
        GridView.ShowCustomization()
        ' The handler is attached after the customization form opens and detaches itself when that
        ' form closes.
        AddHandler GridView.HideCustomizationForm, AddressOf OnHideCustomizationForm
    End Sub

#End Region

    ''' <summary>
    ''' UOV: aggiunge data ultima modifica se riga aggiornata.
    ''' </summary>
    Private Sub OnRowUpdated(ByVal fAzioneMod As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView.RowUpdated
        Dim fOrd As CALTEVEX.COM.dati.postazioni = e.Row
        ' Rows edited directly in the grid get the same timestamp and Save that SaveItem applies
        ' to dialog edits.
        fOrd.dataUltimaModifica = Date.Now
        fOrd.Save()
    End Sub

#Region " Stampa "
    ''' <summary>
    ''' Anteprima di stampa.
    ''' </summary>
    Private Sub PrintPreview() Handles TopPanel.FlyoutReset
        ' When printing is unavailable the click does nothing.
        If GridControl.IsPrintingAvailable Then GridControl.ShowRibbonPrintPreview()
    End Sub
#End Region
#End Region


End Class
