' Shows contante records in a grid and lets the user add, edit and delete them through the top
' panel's buttons and an edit dialog. The constructor checks the license once and stores the
' result in VersioneBase, which sets up the grid and decides whether filters from the filter
' dialog are applied. For editing, the focused row is reloaded into a new unit of work kept in
' UOW. The dialog calls SaveEntity back, which commits through that same unit, and gestioneEdit
' disposes it afterwards. The grid layout is saved to the registry only when the customization
' form closes and a fresh license check passes.
Imports DevExpress.XtraPrinting
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo

Public NotInheritable Class CurrencyListForm
    Inherits PageHostControl

    Private statoLicenza As LicenseStatus = LicenseStatus.Invalid
    ''' <summary>
    ''' Starts True, so an invalid or failed license check keeps the restricted mode. Only an
    ''' allowed state with a clock that has not expired sets it to False.
    ''' </summary>
    Private VersioneBase As Boolean = True
    ''' <summary>
    ''' Shared by gestioneEdit and SaveEntity; Nothing means no unit is pending.
    ''' </summary>
    Private UOW As DevExpress.Xpo.UnitOfWork = Nothing

    Public Sub New()
        InitializeComponent()
        _layoutKey = ResourceStringResolver.GetString(358990110)
        Me.TopPanel.BindGridClient(Me.GridControl)
        Dim stato As LicenseStatus = LicenseStatus.Invalid
        Try
            ' An exception is treated the same as Invalid, so a failing license check never stops
            ' the page from being built.
            stato = LicenseService.CheckLicense(20UI, 14UI, True, False)
        Catch ex As Exception
            stato = LicenseStatus.Invalid
        End Try
        statoLicenza = stato
        ' When the state is not allowed, neither branch runs and VersioneBase keeps its initial
        ' True.
        If AppPaths.IsStateAllowed(stato) Then
            If Not AppPaths.IsClockExpired() Then
                VersioneBase = False
            Else
                VersioneBase = True
            End If
        End If
        ConfigureGridView(Me.GridView, VersioneBase)
    End Sub

    Protected Friend Overrides Sub onActivate()
        ' Drops the identity map before reloading, so rows changed through other units are read
        ' again instead of being served from cached instances.
        Me.DataSession.DropIdentityMap()
        Me.CurrencyCollection.Reload()
    End Sub

#Region "Codice fisso mschera"

    ''' <summary>
    ''' The unit of work is opened only when none is pending and is disposed here only after a successful
    ''' commit. After a failure it stays open, so a retry from the dialog commits through the same
    ''' unit.
    ''' </summary>
    Friend Sub SaveEntity(ByRef oggettoSave As CALTEVEX.COM.dati.BASE_ALL, ByRef esito As Boolean)
        esito = False
        ' From gestioneNuovo, UOW is Nothing, so a nested unit is begun on the collection's
        ' session. From gestioneEdit, the unit created there is reused.
        If UOW Is Nothing Then
            'ho aperto la transazione
            UOW = Me.CurrencyCollection.Session.BeginNestedUnitOfWork
        End If
        Dim nuovo As Boolean
        Try
            ' An empty gid marks a new object, so the key and creation date are assigned only on
            ' the first save.
            If oggettoSave.gid = Guid.Empty Then
                oggettoSave.gid = Guid.NewGuid
                oggettoSave.dataCreazione = Date.Now
                nuovo = True
            End If
            oggettoSave.dataUltimaModifica = Date.Now
            oggettoSave.Save()
            UOW.CommitChanges()
            esito = True
        Catch ex As Exception
            ' Resets the key so a retry is again treated as new and gets a new key and creation
            ' date.
            If nuovo Then oggettoSave.gid = Guid.Empty

            esito = False
            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358649031), ex, ResourceStringResolver.GetString(358634157))
            reporter.ShowErrorDialog(True)
        Finally
            If esito Then
                CType(UOW, Global.System.ComponentModel.Component).Dispose()
                UOW = Nothing
            End If
        End Try
    End Sub

    Private Sub gestioneNuovo() Handles TopPanel.FirstButtonClicked
        ' Created in DataSession rather than in UOW. After OK it is saved again and added to the
        ' collection before the reload.
        Dim obj As New CALTEVEX.COM.dati.contante(Me.DataSession)
        Using f As New EntityEditForm(obj, AddressOf SaveEntity)
            Select Case f.ShowDialog
                Case Windows.Forms.DialogResult.OK
                    Try
                        obj.Save()
                        Me.CurrencyCollection.Add(obj)
                        Me.CurrencyCollection.Reload()
                    Catch ex As Exception
                        Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358649031), ex, ResourceStringResolver.GetString(358634157))
                        reporter.ShowErrorDialog(True)
                    End Try
            End Select
        End Using
    End Sub

    Private Sub gestioneEdit() Handles TopPanel.ThirdButtonClicked
        Dim objSelectReadOnly = ViewHelpers.GetFocusedRow(Of CALTEVEX.COM.dati.contante)(Me.GridView)

        If objSelectReadOnly Is Nothing Then
            'Non ho nulla di cliccato
            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358734557), ResourceStringResolver.GetString(358734396), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Exit Sub
        End If

        ' Refreshes the grid's copy from the data store before the editable copy is loaded.
        Me.CurrencyCollection.Session.Reload(objSelectReadOnly)

        ' Disposes any unit left open by an earlier failed save, so the dialog starts on a clean
        ' unit.
        If UOW IsNot Nothing Then
            CType(UOW, Global.System.ComponentModel.Component).Dispose()
            UOW = Nothing
        End If
        ' A separate unit from the collection's session, so changes made in the dialog stay out of
        ' the grid rows. The reload after OK shows the committed values.
        Me.UOW = New DevExpress.Xpo.UnitOfWork()

        'quindi attraverso l'uow.. mi ricarico l'oggetto

        Dim objSelect = UOW.GetObjectByKey(Of CALTEVEX.COM.dati.contante)(objSelectReadOnly.gid)

        Using f As New EntityEditForm(objSelect, AddressOf SaveEntity)
            Select Case f.ShowDialog
                Case Windows.Forms.DialogResult.OK
                    Try
                        Me.CurrencyCollection.Reload()
                    Catch ex As Exception
                        Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358649031), ex, ResourceStringResolver.GetString(358634157))
                        reporter.ShowErrorDialog(True)
                    End Try
            End Select
        End Using

        ' Runs whether the dialog ended with OK or not, discarding anything that was not
        ' committed.
        If UOW IsNot Nothing Then
            CType(UOW, Global.System.ComponentModel.Component).Dispose()
            UOW = Nothing
        End If

    End Sub

    Private Sub gestioneDelete() Handles TopPanel.FourthButtonClicked

        Dim objSelect = ViewHelpers.GetFocusedRow(Of CALTEVEX.COM.dati.contante)(Me.GridView)

        ' With no focused row it returns silently, unlike gestioneEdit, which shows a message.
        If objSelect Is Nothing Then Exit Sub

        'Chiedo se veramente lo vuole fare....
        If Windows.Forms.MessageBox.Show(String.Format(ResourceStringResolver.GetString(358990149), objSelect.descrizione),
                                         ResourceStringResolver.GetString(358900097),
                                         MessageBoxButtons.YesNo,
                                         MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Try
                ' Deletes through the object's own session, the one bound to the grid, and the
                ' reload then removes the row.
                objSelect.Delete()
                Me.CurrencyCollection.Reload()
            Catch ex As Exception
                Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358661337), ex, ResourceStringResolver.GetString(358634157))
                reporter.ShowErrorDialog(True)
            End Try
        End If


    End Sub

#End Region

#Region "Griglia"

    Private Sub importaListino() Handles TopPanel.FlyoutConfirmed
        Using f2 As New FilterDialog()
            f2.SetGridControl(Me.GridControl)
            f2.FilterControl.FilterCriteria = Me.GridView.ActiveFilterCriteria
            Select Case f2.ShowDialog(Startup.GetMainForm())
                Case Windows.Forms.DialogResult.OK
                    ' In restricted mode only a message is shown and the grid filter is left
                    ' unchanged.
                    If VersioneBase Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358733952), ResourceStringResolver.GetString(358637498), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    Else
                        GridView.ActiveFilterCriteria = f2.FilterControl.FilterCriteria
                    End If
            End Select
        End Using
    End Sub

    ''' <summary>
    ''' The panel's checked state switches the grid between read-only and editable.
    ''' </summary>
    Private Sub repositoryAction(b As Boolean) Handles TopPanel.CheckedChanged
        Me.GridView.OptionsBehavior.ReadOnly = b
    End Sub

    Private Sub salvaLayoutAlChiudereDellaCustomizationForm(sender As Object, e As System.EventArgs)
        Dim r As LicenseStatus = LicenseStatus.Invalid
        Try
            ' An exception leaves r as Invalid, which leads to the "not valid" message below.
            r = LicenseService.CheckLicense(20UI, 14UI, True, False)
        Catch ex As Exception
        End Try
        ' There are three outcomes. A state that is not allowed and an expired clock each show
        ' their own message and return; only the remaining case saves the layout.
        If AppPaths.IsStateAllowed(r) Then
            If AppPaths.IsClockExpired() Then
                System.Windows.Forms.MessageBox.Show("Versione liceu4000enziata non è possibile salvare il layout della griglia", "Griglia", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Exit Sub
            End If
        Else
            System.Windows.Forms.MessageBox.Show("Versione non valida non è possibile salvare il layout della griglia: licenza scaduta, rinnovare o richiedere eventuale supporto.", "Griglia", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Exit Sub
        End If

        Me.GridView.SaveLayoutToRegistry(AppPaths.BuildTitle(_layoutKey))
        ' Detached only after a successful save. When saving is refused the handler stays
        ' attached, so closing the form again retries the check.
        RemoveHandler Me.GridView.HideCustomizationForm, AddressOf salvaLayoutAlChiudereDellaCustomizationForm
    End Sub

    Private Sub gestioneLayout() Handles TopPanel.FlyoutCancelled
        Me.GridView.ShowCustomization()
        ' Removing before adding keeps exactly one subscription, even after repeated clicks, so
        ' the layout is not saved twice.
        RemoveHandler Me.GridView.HideCustomizationForm, AddressOf salvaLayoutAlChiudereDellaCustomizationForm
        AddHandler Me.GridView.HideCustomizationForm, AddressOf salvaLayoutAlChiudereDellaCustomizationForm
    End Sub

    Private Sub GridView_RowUpdated(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView.RowUpdated
        ' Edits made directly in the grid are stamped and saved at once, without going through
        ' SaveEntity or a unit of work.
        Dim o As CALTEVEX.COM.dati.contante = CType(e.Row, CALTEVEX.COM.dati.contante)
        o.dataUltimaModifica = Date.Now
        o.Save()
    End Sub


#End Region

    Private Sub gestioneStampa() Handles TopPanel.FlyoutReset
        ' The preview opens only when the printing library is available; otherwise the click does
        ' nothing.
        If Me.GridControl.IsPrintingAvailable Then Me.GridControl.ShowRibbonPrintPreview()
    End Sub

End Class
