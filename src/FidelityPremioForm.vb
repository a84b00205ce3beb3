' Hosts the grid page for managing fidelityPremio records, where the top panel's buttons and
' flyouts drive insert, update, delete, print preview, filtering and layout customization. A
' license check at construction decides whether the page runs in a limited mode, and onActivate
' and the filter dialog consult that result through showOnlyLast100records. Insert and update open
' FidelityPremioForm2 and hand it SaveRecord as the save callback. Both share the nestedUow field
' with that callback, and each disposes and clears it after its dialog closes. Inline grid edits
' are saved directly when a row is updated.
Imports CALTEVEX.COM.dati
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports CALTEVEX.COM
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base

Public NotInheritable Class FidelityPremioForm
    Inherits PageHostControl

#Region "Initialization Code"

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        _layoutKey = "fidelityPremiForm"
        TopPanel.BindGridClient(GridControl)
        ' check the credentials
        Dim stato As LicenseStatus = LicenseStatus.Undefined
        ' Any exception from the check falls back to Undefined, so a failing check is handled like
        ' an unrecognised state.
        Try
            stato = LicenseService.eao(20UI, 14UI, True, False)
        Catch ex As Exception
            stato = LicenseStatus.Undefined
        End Try
        _licenseState = stato
        ' Limited mode is lifted only when the state is allowed and the clock has not expired. A
        ' disallowed state keeps the field's default of True.
        If AppPaths.IsStateAllowed(stato) Then
            If Not AppPaths.IsClockExpired() Then
                showOnlyLast100records = False
            Else
                showOnlyLast100records = True
            End If
        End If
        ConfigureGridView(GridView, showOnlyLast100records)
        ' carica sempre gli articoli
        ArticleItems.Criteria = ArticleStock.StockableArticleCriteria()
    End Sub

#End Region
#Region "Approvazione"
    ''' <summary>
    ''' Records the constructor's check result. The customization hide handler runs its own check
    ''' instead of reading this field.
    ''' </summary>
    Private _licenseState As LicenseStatus = LicenseStatus.Undefined
    Private showOnlyLast100records As Boolean = True

    ''' <summary>
    ''' Dropping the identity map before reloading makes both collections re-read objects from the
    ''' database instead of reusing cached instances, so changes committed through other units of
    ''' work become visible.
    ''' </summary>
    Protected Friend Overrides Sub onActivate()
        ' refresh session and reload
        DataSession.DropIdentityMap()
        PremiItems.Reload()
        ArticleItems.Reload()
        ' In limited mode the articles collection is capped at 100 and reloaded again. When there
        ' is at least one premio row, a notice is shown and the first panel button, which is wired
        ' to goInsert, is disabled.
        If showOnlyLast100records Then
            ' 100 record max
            Me.ArticleItems.TopReturnedObjects = 100
            Me.ArticleItems.Reload()
            If PremiItems.Count >= 1 Then
                DevExpress.XtraEditors.XtraMessageBox.Show("ci sono molte righe a database allora sono visualizzati solo gli ultimi 100 post-it." & vbCrLf &
                                                           "se vuoi vedere tutto devi aggiornare la licenza", "attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                TopPanel.SetFirstButtonEnabled(False)
            End If
        End If
    End Sub
#End Region

#Region "CRUD"

    Private nestedUow As DevExpress.Xpo.UnitOfWork = Nothing
    ''' <summary>
    ''' Serves as the save callback for FidelityPremioForm2. The ByRef cancel flag ends True only
    ''' when both the save and the commit succeed, and False after any exception.
    ''' </summary>
    Friend Sub SaveRecord(ByRef f As BASE_ALL, ByRef cancel As Boolean)
        ' init cancel flag
        cancel = False
        ' use nested uow in modo da salvare o non salvare in seguito
        If nestedUow Is Nothing Then
            ' Reuses the UnitOfWork that goUpdate opened. Otherwise it nests in the grid's
            ' session.
            nestedUow = PremiItems.Session.BeginNestedUnitOfWork
        End If
        Dim tagliaGuidRandom As Boolean

        Try
            ' set the new id if needed
            If f.gid = Guid.Empty Then
                f.gid = Guid.NewGuid
                f.dataCreazione = Date.Now
                tagliaGuidRandom = True
            End If
            f.dataUltimaModifica = Date.Now
            ' save objects
            f.Save()
            ' salva tutto alla sessione padre
            nestedUow.CommitChanges()
            ' ok
            cancel = True
        Catch ex As Exception
            ' reset flag id
            If tagliaGuidRandom Then
                ' Restoring the empty id makes a retry take the new-record path again, so the
                ' retry gets a fresh id and creation date.
                f.gid = Guid.Empty
            End If
            ' se c'e errore lo segnala e poi annulla le modifiche
            cancel = False
            ' messaggio errore
            Dim reporter As ErrorReporter = New ErrorReporter("Errore durante il salvataggio!", ex, "fidelityPremiForm.vb")
            reporter.ShowErrorDialog(True)
        Finally
            ' dispose della session
            If cancel Then
                nestedUow.Dispose()
                ' Cleared after a successful save, so the next call opens a new unit of
                ' work; a failed attempt keeps it for a retry from the same dialog.
                nestedUow = Nothing
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Creates the object in the grid collection's session. After OK it is saved there as well,
    ''' added to the collection, and the collection is reloaded.
    ''' </summary>
    Private Sub goInsert() Handles TopPanel.FirstButtonClicked
        Dim f As New fidelityPremio(PremiItems.Session)
        Using pg As New FidelityPremioForm2(f, AddressOf SaveRecord)
            If pg.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' save changes
                Try
                    f.Save()
                    PremiItems.Add(f)
                    PremiItems.Reload()
                Catch ex As Exception
                    Dim reporter As New ErrorReporter("Errore durante il salvataggio!", ex, "fidelityPremiForm.vb")
                    reporter.ShowErrorDialog(True)
                End Try
            End If
        End Using
        ' Any unit of work left open by a failed save in the dialog is disposed here, so the next
        ' insert or update starts with a fresh one.
        If nestedUow IsNot Nothing Then
            nestedUow.Dispose()
            nestedUow = Nothing
        End If
    End Sub
    Private Sub goUpdate() Handles TopPanel.ThirdButtonClicked
        Dim f As fidelityPremio = ViewHelpers.GetFocusedRow(Of fidelityPremio)(GridView)
        If f Is Nothing Then
            DevExpress.XtraEditors.XtraMessageBox.Show("seleziona una riga prima.", "attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' start new UOW for the change details form
        ' http://documentation.devexpress.com/#Xpo/CustomDocument2802
        nestedUow = New UnitOfWork()
        ' to work with the same object, ensure that you load it in your UnitOfWork
        Dim fUow As fidelityPremio = nestedUow.GetObjectByKey(Of fidelityPremio)(f.gid)

        ' The dialog edits fUow, a separate instance loaded by key into a standalone UnitOfWork,
        ' so grid objects stay untouched until SaveRecord commits. The reload afterwards brings
        ' the committed values into the grid.
        Using pg As New FidelityPremioForm2(fUow, AddressOf SaveRecord)
            If pg.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' changes already saved to uow
                Try
                    PremiItems.Reload()
                Catch ex As Exception
                    Dim reporter As New ErrorReporter("Errore durante il salvataggio!", ex, "fidelityPremiForm.vb")
                    reporter.ShowErrorDialog(True)
                End Try
            End If
        End Using
        ' Releases a unit of work that a failed or abandoned save left open.
        If nestedUow IsNot Nothing Then
            nestedUow.Dispose()
            nestedUow = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Nothing happens when no row is focused or the user answers No. On Yes the object is deleted
    ''' in its own session and the collection is reloaded.
    ''' </summary>
    Private Sub goDelete() Handles TopPanel.FourthButtonClicked
        Dim f As fidelityPremio = ViewHelpers.GetFocusedRow(Of fidelityPremio)(GridView)
        If f IsNot Nothing Then
            If MessageBox.Show(String.Format("Attenzione eliminando il premio '{0}' verrano eliminati anche tutte le sue assegnazioni effettuate." & vbCrLf & "Sei sicuro?", f.descrizione), "elimina?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Try
                    f.Delete()
                    PremiItems.Reload()
                Catch ex As Exception
                    Dim reporter As New ErrorReporter("Errore durante la cancellazione!", ex, "fidelityPremiForm.vb")
                    reporter.ShowErrorDialog(True)
                End Try

            End If
        End If
    End Sub
#End Region

#Region "OVERRIDE"
    ''' <summary>
    ''' Triggered by the panel's FlyoutReset event. The preview opens only when the grid reports
    ''' that printing is available.
    ''' </summary>
    Private Sub standardPrint() Handles TopPanel.FlyoutReset
        ' stampa a video del gridview
        If Me.GridControl.IsPrintingAvailable Then
            Me.GridControl.ShowRibbonPrintPreview()
        End If
    End Sub
    ''' <summary>
    ''' The dialog starts from the grid's current filter. On OK the edited criteria replace the
    ''' active filter, except in limited mode, where a notice is shown and the filter stays as it
    ''' was.
    ''' </summary>
    Private Sub chooseColumnsToExport() Handles TopPanel.FlyoutConfirmed
        Using csf As New FilterDialog
            '
            ' inizializza colonne da esportare
            '
            csf.SetGridControl(GridControl)
            ' reimposta il filtro attuale dalla view verso il form
            csf.FilterControl.FilterCriteria = GridView.ActiveFilterCriteria

            If csf.ShowDialog(Startup.GetMainForm()) = Windows.Forms.DialogResult.OK Then
                ' imposta il filtro sulla griglia
                If Me.showOnlyLast100records Then
                    XtraMessageBox.Show("non consentito in DEMO mode", "attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    GridView.ActiveFilterCriteria = csf.FilterControl.FilterCriteria
                End If
            End If
        End Using
    End Sub

#End Region
#Region "CHANGE HANDLING"
    ''' <summary>
    ''' The flag is copied straight into ReadOnly, so True locks inline editing and with it the
    ''' RowUpdated save below.
    ''' </summary>
    Private Sub fidelityPremioCanSaveEntryInControl(ByVal canSave As Boolean) Handles TopPanel.CheckedChanged
        ' disattiva le opzioni di cancellazione o modifica
        GridView.OptionsBehavior.[ReadOnly] = canSave
    End Sub

    ''' <summary>
    ''' Detaches itself first, so it runs once per opening of the customization form. It repeats the
    ''' license check, treating an exception as Undefined. The layout is written to the registry
    ''' under the key built from _layoutKey only when the state is allowed and the clock has not
    ''' expired. Otherwise a notice explains why nothing was saved.
    ''' </summary>
    Private Sub ForsehandleCustomizationFormhandleCustomizationFormHide(ByVal sender As Object, ByVal e As EventArgs)
        ' remove eventhandler
        RemoveHandler Me.GridView.HideCustomizationForm, AddressOf ForsehandleCustomizationFormhandleCustomizationFormHide
        Dim licenza As LicenseStatus = LicenseStatus.Undefined
        Try
            licenza = LicenseService.eao(20UI, 14UI, True, False)
        Catch
        End Try
        If AppPaths.IsStateAllowed(licenza) Then
            If AppPaths.IsClockExpired() Then
                MessageBox.Show("gui custom non salvata in demo.", "attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        Else
            MessageBox.Show("gui custom non salvata: licenza non valida.", "attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Me.GridView.SaveLayoutToRegistry(AppPaths.BuildTitle(_layoutKey))
    End Sub

    ''' <summary>
    ''' Attaches the hide handler each time the form opens, which pairs with that handler's
    ''' self-removal.
    ''' </summary>
    Private Sub ForsehandleCustomizationForm() Handles TopPanel.FlyoutCancelled
        GridView.ShowCustomization()
        AddHandler Me.GridView.HideCustomizationForm, AddressOf ForsehandleCustomizationFormhandleCustomizationFormHide
    End Sub
    ''' <summary>
    ''' Inline edits stamp the modification time and save the row object immediately in its own
    ''' session.
    ''' </summary>
    Private Sub fidelityPremioGridView_RowUpdated(ByVal sender As Object, ByVal e As RowObjectEventArgs) Handles GridView.RowUpdated
        Dim ff As fidelityPremio = CType(e.Row, fidelityPremio)
        ff.dataUltimaModifica = Date.Now
        ff.Save()
    End Sub
#End Region

End Class
