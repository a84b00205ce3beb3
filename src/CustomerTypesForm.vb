' Lists customer types in a grid, lets the user edit one in CustomerEditForm, and puts column
' customization, layout saving and filter changes behind a license check. The constructor asks
' LicenseService.eao and AppPaths whether column customization is restricted, then configures the
' grid and can hide the price-list column. Editing opens a nested unit of work in sessioneLavoro
' and loads the focused row's object by gid. It then passes TrySaveCustomerType to the editor as
' its save callback. On success the callback commits and disposes that session, and the cancel
' branch of the editor rolls it back. onActivate drops the identity map and reloads both
' collections, so the grid shows current database data.
Imports DevExpress.XtraEditors
Imports CALTEVEX.COM.dati

Partial Public Class CustomerTypesForm

    ''' <summary>
    ''' Holds the license state read in the constructor; it is Invalid when the query throws.
    ''' </summary>
    Private licenzaPersonalizzazioneColonne As LicenseStatus = LicenseStatus.Invalid
    ''' <summary>
    ''' Starts True and becomes False only when the license state is allowed and the clock has not
    ''' expired; True is the value that turns off the filter editor below.
    ''' </summary>
    Private licenzaSufficientePersonalizzazioneColonne As Boolean = True
    ''' <summary>
    ''' Shared by onPrintTipoCliente, which opens it, and TrySaveCustomerType, which commits and
    ''' disposes it; Nothing when no edit is open.
    ''' </summary>
    Private sessioneLavoro As DevExpress.Xpo.NestedUnitOfWork = Nothing

    Public Sub New()
        ' La chiamata è richiesta dalla finestra di progettazione.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().

        ' gestione
        Me._layoutKey = ResourceStringResolver.GetString(359037742)

        'lic personalizzazione colonne
        Dim l As LicenseStatus = LicenseStatus.Invalid
        Me.TopPanel.BindGridClient(Me.GridControl)
        Try
            ' Any exception from the license query counts as Invalid, so the form still opens with
            ' customization restricted.
            l = LicenseService.eao(20, 14, True, False)
        Catch ex As Exception
            l = LicenseStatus.Invalid
        End Try
        Me.licenzaPersonalizzazioneColonne = l
        If AppPaths.IsStateAllowed(l) AndAlso Not AppPaths.IsClockExpired() Then
            Me.licenzaSufficientePersonalizzazioneColonne = False
        End If
        Me.ConfigureGridView(Me.GridView, Me.licenzaSufficientePersonalizzazioneColonne)

        'impedisce filterbuilder
        If Me.licenzaSufficientePersonalizzazioneColonne = True Then
            Me.GridView.OptionsFilter.AllowFilterEditor = False
        End If

        'condizionale prezzo
        If SalesDiscounts.LoadDisplayMode() = SalesDiscounts.DisplayMode.nascondi Then
            Me.ListinoColumn.Visible = False
            Me.ListinoColumn.OptionsColumn.ShowInCustomizationForm = False
        End If

    End Sub

#Region "generico"

#Region "funzionalita editor"
    'salvataggio generico con gestione dell'errore
    ''' <summary>
    ''' salvataggio generico della dataclass
    ''' </summary>
    ''' <param name="d">oggetto da salvare</param>
    ''' <param name="esito">true se il salvataggio e andato a buon fine</param>
    ''' <remarks></remarks>
    Friend Sub TrySaveCustomerType(ByRef d As CALTEVEX.COM.dati.BASE_ALL, ByRef esito As Boolean)

        Dim salvaNow As Boolean = False
        ' True when no editor session is open, so this call creates the session, owns it, and must
        ' dispose it even after a failure.
        Dim sessioneLocale As Boolean = Me.sessioneLavoro Is Nothing

        esito = False

        If Me.sessioneLavoro Is Nothing Then
            Me.sessioneLavoro = Me.GetDataSession().BeginNestedUnitOfWork()
        End If

        Try
            'scrittura su db
            '--------------
            'salvataggio normale, gestisce il commit e il rollback
            If d.gid = Guid.Empty Then
                ' A missing gid ends up in the generic handler below, which leaves esito False.
                Throw New Exception("errore non memorizzato globalid")
            End If

            d.dataUltimaModifica = Date.Now

            d.Save()

            ' Records that Save ran, so the generic handler can tell a failed commit from a
            ' failure before saving.
            salvaNow = True

            ' Committing the nested unit of work pushes the changes into its parent session.
            Me.sessioneLavoro.CommitChanges()

            esito = True

        Catch ex As DevExpress.Xpo.DB.Exceptions.ConstraintViolationException

            'gestione della violazione di vincolo
            '------------------------------------
            Dim reporter As New ErrorReporter("Dato già presente su database", ex, "saveObj")
            reporter.ShowErrorDialog(True)

        Catch ex As Exception

            'errore generico
            '---------------
            Dim reporter As New ErrorReporter("salvataggio non riuscito", ex, "saveObj")
            reporter.ShowErrorDialog(True)

            ' When Save ran but the commit failed, gid is cleared. A later attempt then hits the
            ' empty-gid check above instead of reusing this object's id.
            If salvaNow Then
                'se il salvataggio su db è andato a buon fine ma il commit non è acvvenuto perche' 
                'gia aperta la transazione resetto il provider id in memori cosi' non sporca

                d.gid = Guid.Empty

            End If


            esito = False

        Finally

            'chiusura della sessione annidata
            '--------------
            ' The editor's session is kept after a failed save, so a retry saves the same object;
            ' its cancel branch rolls it back and disposes it.
            If esito OrElse sessioneLocale Then
                Me.sessioneLavoro.Dispose()

                Me.sessioneLavoro = Nothing
            End If

        End Try

    End Sub

    Protected Friend Overrides Sub onActivate()

        ' Dropping the identity map makes the reloads read rows from the database instead of
        ' returning cached objects.
        Me.GetDataSession().DropIdentityMap()

        Me.CustomerTypes.Reload()

        Me.PriceLists.Reload()

    End Sub

    Private Sub onShowingEditor_GridView(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GridView.ShowingEditor

        ' Only the description and price-list cells can be edited in place; every other column
        ' cancels its editor.
        If Me.GridView.FocusedColumn.Name <> Me.DescriptionColumn.Name _
            And Me.GridView.FocusedColumn.Name <> Me.ListinoColumn.Name Then

            e.Cancel = True

        End If

    End Sub

#End Region

#Region "gestione col grid"

    Private Sub _onHideColumn_myView_default(ByVal sender As Object, ByVal e As EventArgs)

        ' The handler removes itself first, so it runs once for each opening of the customization
        ' form by onTogglecol_myView_default.
        RemoveHandler Me.GridView.HideCustomizationForm, AddressOf Me._onHideColumn_myView_default

        Dim c As LicenseStatus = LicenseStatus.Invalid

        Try
            c = LicenseService.eao(20, 14, True, False)
        Catch ex As Exception

        End Try

        ' The layout is saved only when the license state is allowed and the clock has not
        ' expired; each failing case shows its own message and returns.
        If AppPaths.IsStateAllowed(c) Then

            If AppPaths.IsClockExpired() Then

                MessageBox.Show("Impossibile salvare la configurazione, licenza scaduta", "attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)

                Exit Sub

            End If

        Else

            MessageBox.Show("Impossibile salvare la configurazione se non si è correttamente autorizzati.", "attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub

        End If

        ' The registry key comes from AppPaths.BuildTitle applied to the layout key set in the
        ' constructor.
        Me.GridView.SaveLayoutToRegistry(AppPaths.BuildTitle(Me._layoutKey))

    End Sub

    Private Sub onTogglecol_myView_default() Handles TopPanel.FlyoutCancelled

        Me.GridView.ShowCustomization()
        AddHandler Me.GridView.HideCustomizationForm, AddressOf Me._onHideColumn_myView_default

    End Sub

    Private Sub _accessoGestioneColonne(ByVal solaLettura As Boolean) Handles TopPanel.CheckedChanged

        ' The read-only flag follows the checked state reported by TopPanel.
        Me.GridView.OptionsBehavior.ReadOnly = solaLettura

    End Sub

    Private Sub onLicenzaNecessariaColonne() Handles TopPanel.FirstButtonClicked

        XtraMessageBox.Show("Funzione non abilitata per la licenza in uso", "attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)

    End Sub

#End Region

#Region "editor"

    Private Sub onPrintTipoCliente() Handles TopPanel.ThirdButtonClicked

        Dim d As tipoCliente = ViewHelpers.GetFocusedRow(Of tipoCliente)(Me.GridView)

        ' The helper gives Nothing when no row is focused, for example in an empty grid.
        If d Is Nothing Then
            XtraMessageBox.Show("Dato selezionato non valido", "attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Me.sessioneLavoro = Me.CustomerTypes.Session.BeginNestedUnitOfWork()

        ' The object is fetched again inside the nested session by its gid, so the editor's
        ' changes stay isolated until a commit.
        Dim rt As tipoCliente = Me.sessioneLavoro.GetObjectByKey(Of tipoCliente)(DirectCast(d, BASE_ALL).gid)

        ' Because sessioneLavoro is already set, TrySaveCustomerType treats the session as the
        ' editor's own and keeps it after a failed save.
        Using ui As New CustomerEditForm(rt, AddressOf TrySaveCustomerType)

            If ui.ShowDialog() = DialogResult.OK Then
                Try

                    Me.CustomerTypes.Reload()

                Catch ex As Exception
                    MessageBox.Show("Errore aggiornamento variabile", "aggiornamento dati", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            Else

                'rollback
                'modifico l'oggetto originale se si apportano modifiche agli oggetti innestati
                If Not Me.sessioneLavoro Is Nothing Then

                    Me.sessioneLavoro.RollbackTransaction()

                    Me.sessioneLavoro.Dispose()

                    Me.sessioneLavoro = Nothing

                End If

            End If
        End Using

    End Sub

    Private Sub onPrintMancanza() Handles TopPanel.FourthButtonClicked

        XtraMessageBox.Show("è necessario selezionare un dato", "attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)

    End Sub

    'gestione filtro generico
    Private Sub _onRibbonFiltro_default() Handles TopPanel.FlyoutConfirmed

        Using f As New FilterDialog

            f.SetGridControl(Me.GridControl)

            ' The dialog starts from the grid's current filter.
            f.GetFilterControl().FilterCriteria = Me.GridView.ActiveFilterCriteria

            If f.ShowDialog(Startup.GetMainForm()) = DialogResult.OK Then

                Dim c As LicenseStatus = LicenseStatus.Invalid

                Try
                    c = LicenseService.eao(20, 14, True, False)
                Catch ex As Exception

                End Try

                ' The same license and clock check as for the layout decides whether the edited
                ' filter is applied.
                If AppPaths.IsStateAllowed(c) Then

                    If AppPaths.IsClockExpired() Then

                        MessageBox.Show("Impossibile salvare il layout, licenza scaduta", "attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)

                        Exit Sub

                    End If

                Else

                    MessageBox.Show("Impossibile salvare la configurazione se non si è correttamente autorizzati.", "attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub

                End If


                Me.GridView.ActiveFilterCriteria = f.GetFilterControl().FilterCriteria

            End If

        End Using

    End Sub

    Private Sub onRibbonPrintAnteprima() Handles TopPanel.FlyoutReset

        ' The preview opens only when the grid reports that printing is available.
        If Me.GridControl.IsPrintingAvailable Then
            Me.GridControl.ShowRibbonPrintPreview()
        End If

    End Sub


#End Region

#End Region


End Class
