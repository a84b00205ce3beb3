' Shows contract results for the date picked in DateEdit in a banded grid, and lets the user
' filter, customize, print and open the linked customer or contract. A license check in the
' constructor sets mps_isReadOnly, which FilterButton_Click then uses to block applying new
' filters. Grid layout customization is saved from a HideCustomizationForm handler that
' CustomizeButton_Click attaches and that detaches itself only after a successful save. The link
' handlers read the focused row and load the related record in a fresh XPO session.
Imports clsContrattoEsito = CaltevexCom.clsContrattoEsito
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports CALTEVEX.COM.dati

Public NotInheritable Class ContractsPanel

    Private mpos_accessLevel As LicenseStatus = LicenseStatus.Invalid

    ''' <summary>
    ''' Starts True and is cleared only when the constructor finds an allowed license state and an
    ''' unexpired clock.
    ''' </summary>
    Private mps_isReadOnly As Boolean = True

    ''' <summary>
    ''' Keeps the last list bound to the grid, so rows returned by GetRow are objects from this
    ''' list.
    ''' </summary>
    Private mps_allNoteList As List(Of clsContrattoEsito) = Nothing

    Public Sub New()
        Dim licenseState As LicenseStatus = LicenseStatus.Invalid
        Try
            ' If the check throws, the state falls back to Invalid, which leaves the panel
            ' read-only.
            licenseState = LicenseService.CheckLicense(20UI, 14UI, True, False)
        Catch ex As Exception
            licenseState = LicenseStatus.Invalid
        End Try
        mpos_accessLevel = licenseState
        If AppPaths.IsStateAllowed(licenseState) Then
            If Not AppPaths.IsClockExpired() Then
                mps_isReadOnly = False
            Else
                mps_isReadOnly = True
            End If
        End If

        InitializeComponent()

        ' Must follow InitializeComponent, because DateEdit exists only after the designer code
        ' runs.
        DateEdit.EditValue = Today
    End Sub

#Region "Readonly e gestione utente"

    Protected Friend Sub ConfigureBandedView(ByVal bv As DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView, ByVal isReadOnly As Boolean)
        ' Cells are never edited in place; isReadOnly decides only whether the saved layout is
        ' restored and whether the filter editor is offered.
        bv.OptionsBehavior.ReadOnly = True
        If isReadOnly = False Then
            '   se può modificare la scheda può anche personalizzare la griglia
            bv.RestoreLayoutFromRegistry(AppPaths.BuildTitle(ResourceStringResolver.GetString(358992680)))

            bv.OptionsFilter.AllowFilterEditor = True
            ' Clears any filter that came with the restored layout, so the grid starts unfiltered.
            bv.ActiveFilterCriteria = Nothing
        Else
            bv.OptionsFilter.AllowFilterEditor = False
        End If

    End Sub

#End Region

    Private Sub mps_refresh()

        Dim dm As New ContractService()

        ' CDate converts the editor value, so the list always matches the date shown in DateEdit.
        mps_allNoteList = dm.GetContractResults(CDate(DateEdit.EditValue))

        GridControl.DataSource = mps_allNoteList
    End Sub

    Private Sub BandedView_RowStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles BandedView.RowStyle
        ' GetRow can return Nothing, for example for a group row, hence the check below.
        Dim ctr = CType(BandedView.GetRow(e.RowHandle), clsContrattoEsito)
        If ctr IsNot Nothing Then
            ' Rows whose ok flag is False get a light red background.
            If Not ctr.ok Then
                e.Appearance.BackColor = Color.FromArgb(255, 149, 149)
            End If
        End If
    End Sub

    Private Sub RefreshButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshButton.Click
        mps_refresh()
    End Sub

    Private Sub FilterButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FilterButton.Click

        Using f As New FilterDialog()

            f.SetGridControl(GridControl)
            ' Seeds the dialog with the current filter so the user edits it instead of starting
            ' over.
            f.GetFilterControl().FilterCriteria = BandedView.ActiveFilterCriteria

            If f.ShowDialog(Startup.GetMainForm()) = Windows.Forms.DialogResult.OK Then

                ' A read-only panel still shows the dialog but never applies its result.
                If mps_isReadOnly Then
                    XtraMessageBox.Show("Torna in modalità personalizzazione del riepilogo modifiche per applicare i nuovi filtri.", "Azione non permessa", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    BandedView.ActiveFilterCriteria = f.GetFilterControl().FilterCriteria

                End If
            End If
        End Using

    End Sub

    Private Sub mhe_hideCustomizationFormEnd(ByVal sender As Object, ByVal e As EventArgs)
        Dim licenseState As LicenseStatus = LicenseStatus.Invalid
        Try
            ' The license is checked again when the form closes, so rights that lapse during
            ' customization stop the save.
            licenseState = LicenseService.CheckLicense(20UI, 14UI, True, False)
        Catch ex As Exception
        End Try

        If AppPaths.IsStateAllowed(licenseState) Then
            If AppPaths.IsClockExpired() Then
                MessageBox.Show(ResourceStringResolver.GetString(358723074), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Returning here skips both the save and the RemoveHandler, so the handler stays
                ' attached and runs again on the next close.
                Return
            End If
        Else
            MessageBox.Show(ResourceStringResolver.GetString(358722944), ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        ' Uses the same registry key that ConfigureBandedView restores from.
        BandedView.SaveLayoutToRegistry(AppPaths.BuildTitle(ResourceStringResolver.GetString(358992680)))
        RemoveHandler BandedView.HideCustomizationForm, AddressOf mhe_hideCustomizationFormEnd
    End Sub

    Private Sub CustomizeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomizeButton.Click
        Me.BandedView.ShowCustomization()
        ' Removing first keeps a single subscription even after repeated clicks. Removing a
        ' handler that is not attached does nothing.
        RemoveHandler BandedView.HideCustomizationForm, AddressOf mhe_hideCustomizationFormEnd
        AddHandler BandedView.HideCustomizationForm, AddressOf mhe_hideCustomizationFormEnd
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintButton.Click
        If GridControl.IsPrintingAvailable Then
            BandedView.ShowRibbonPrintPreview()
        End If
    End Sub

    Private Sub rhlinkCliente_OpenLink(ByVal sender As Object, ByVal e As OpenLinkEventArgs) Handles ClientLinkEdit.OpenLink

        Dim ctr = ViewHelpers.GetFocusedBandedRow(Of clsContrattoEsito)(BandedView)
        If ctr IsNot Nothing Then

            Using sess As New DevExpress.Xpo.Session
                Dim cli As cliente = sess.GetObjectByKey(Of cliente)(ctr.gidCliente)
                If cli IsNot Nothing Then
                    Using f As New CustomerForm(cli, Nothing)
                        ' Disables the customer form's header panel before the dialog is shown.
                        f.GetHeaderBar().GetPanelControl().Enabled = False
                        f.ShowDialog(Me.ParentForm)
                    End Using
                End If
            End Using
        Else
            ' Reached when no row is focused.
            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358952781), Nothing, "Tessera non disponibile")
            reporter.ShowErrorDialog(True)
        End If

    End Sub

    Private Sub rhlinkTessera_OpenLink(ByVal sender As Object, ByVal e As OpenLinkEventArgs) Handles ContractLinkEdit.OpenLink
        Dim ctr = ViewHelpers.GetFocusedBandedRow(Of clsContrattoEsito)(BandedView)

        If ctr IsNot Nothing Then

            Using sess As New DevExpress.Xpo.Session
                Dim con As contratto = sess.GetObjectByKey(Of contratto)(ctr.gidContratto)
                If con IsNot Nothing Then
                    Using f As New ContractArticlesForm(con)
                        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
                            ' Notes and the last-change time are saved only when the dialog
                            ' returns OK.
                            con.note = f.GetNotes()
                            con.dataUltimaModifica = DateTime.Now
                            con.Save()
                            ' Copies the notes onto the grid row object so the grid shows them
                            ' without a new mps_refresh.
                            ctr.note = f.GetNotes()
                        End If
                    End Using
                End If
            End Using
        End If

    End Sub

End Class
