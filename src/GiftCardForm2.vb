' Hosts the gift card grid page. The constructor checks the license once, and the result decides
' whether the grid view and the filter are restricted. The top panel buttons route to handlers
' that create, edit, delete, filter, top up and print gift cards. A card is edited in a modal
' GiftCardForm, which gets SaveGiftCard as its save callback. That callback commits through the
' UnitOfWork1 field, which each dialog handler either prepares or cleans up afterwards.
Imports System.IO
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports CALTEVEX.COM.dati

Partial Public NotInheritable Class GiftCardForm2
    Inherits PageHostControl


    ''' <summary>
    ''' License state read in the constructor; it is kept here and not read again in this file.
    ''' </summary>
    Dim mLico As LicenseStatus = LicenseStatus.LITE
    ''' <summary>
    ''' True means the page runs restricted: it is passed to ConfigureGridView and makes funcFiltro
    ''' refuse a new filter. It starts True and only the constructor can clear it.
    ''' </summary>
    Dim mbLico As Boolean = True
    ''' <summary>
    ''' Unit of work that SaveGiftCard commits. funcEditDoc sets it before opening the dialog;
    ''' otherwise SaveGiftCard creates a nested one on demand. The handlers that open the dialog
    ''' dispose whatever is left once the dialog closes.
    ''' </summary>
    Dim UnitOfWork1 As DevExpress.Xpo.UnitOfWork = Nothing

    Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        Me._layoutKey = "GiftCardForm2_20150325"
        ' Links the top panel to this grid so its buttons act on the same GridControl.
        Me.TopPanel.BindGridClient(Me.GridControl)

        Dim vLico As LicenseStatus = LicenseStatus.LITE
        Try
            ' Any exception from the license call falls back to LITE rather than stopping the page
            ' from opening.
            vLico = LicenseService.eao(20UI, 14UI, True, False)
        Catch ex As Exception
            vLico = LicenseStatus.LITE
        End Try
        Me.mLico = vLico
        ' mbLico becomes False only when the state is allowed and the clock has not expired. For
        ' example, an allowed state with an expired clock sets True, and a disallowed state keeps
        ' the initial True.
        If AppPaths.IsStateAllowed(vLico) Then
            If Not AppPaths.IsClockExpired() Then
                Me.mbLico = False
            Else
                Me.mbLico = True
            End If
        End If
        Me.ConfigureGridView(Me.MainView, Me.mbLico)
        Me.MainView.OptionsDetail.EnableMasterViewMode = True

        ' The fifth button is handled by funcCarica, and the second by funcSingleRep.
        Me.TopPanel.ShowFifthButtonItem()
        Me.TopPanel.FifthButton.Image = CType(ImageResources.zyo, System.Drawing.Image)
        Me.TopPanel.FifthButton.Text = "Conteggi"
        Dim superToolTip1 As New DevExpress.Utils.SuperToolTip
        Dim toolTipTitleItem1 As New DevExpress.Utils.ToolTipTitleItem
        toolTipTitleItem1.Text = "Filtro sui Dati"
        Dim toolTipItem1 As New DevExpress.Utils.ToolTipItem
        toolTipItem1.Text = "Consente di filtra i Dati visibili in griglia per:" + Microsoft.VisualBasic.ControlChars.Lf + " - Data" + Microsoft.VisualBasic.ControlChars.Lf + " - Attivo|Disattivo" + Microsoft.VisualBasic.ControlChars.Lf + " - Tipo di task"
        superToolTip1.Items.Add(toolTipTitleItem1)
        superToolTip1.Items.Add(toolTipItem1)
        CType(Me.TopPanel.FifthButton, DevExpress.XtraEditors.BaseControl).SuperTip = superToolTip1

        Me.TopPanel.ShowSecondButtonItem()
        Me.TopPanel.SecondButton.Image = CType(ImageResources.aaej, System.Drawing.Image)
        Me.TopPanel.SecondButton.Text = "Report"
        Dim superToolTip2 As New DevExpress.Utils.SuperToolTip
        Dim toolTipTitleItem2 As New DevExpress.Utils.ToolTipTitleItem
        toolTipTitleItem2.Text = "Scelta del layout di stampa"
        Dim toolTipItem2 As New DevExpress.Utils.ToolTipItem
        toolTipItem2.Text = "Permette la scelta del layout di stampa in base ai report personalizzati inseriti in: /Esecuzione/Report"
        superToolTip2.Items.Add(toolTipTitleItem2)
        superToolTip2.Items.Add(toolTipItem2)
        CType(Me.TopPanel.SecondButton, DevExpress.XtraEditors.BaseControl).SuperTip = superToolTip2

    End Sub

    Protected Friend Overrides Sub onActivate()
        ' Drops cached objects so that the Reload below reads current rows from the data store
        ' instead of reusing instances the session already holds.
        Me.DataSession.DropIdentityMap()
        Me.GiftCards.Reload()
        Me.MainView.OptionsDetail.EnableMasterViewMode = True
        ' The property is set to False and then True, so the view is always left read-only after
        ' activation.
        Me.MainView.OptionsBehavior.ReadOnly = False
        Me.MainView.OptionsBehavior.ReadOnly = True
        ' Arms a one-shot tick, handled by startupTimer, which repeats the read-only toggle after
        ' activation has finished.
        Me.RefreshTimer.Enabled = True

    End Sub
    Private Sub GiftCardForm2_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Me.MainView.OptionsDetail.EnableMasterViewMode = True
    End Sub


    Private Sub startupTimer(sender As Object, e As EventArgs) Handles RefreshTimer.Tick
        ' Disabling on the first tick makes the timer fire once per activation.
        Me.RefreshTimer.Enabled = False
        Me.MainView.OptionsBehavior.ReadOnly = False
        Me.MainView.OptionsBehavior.ReadOnly = True
    End Sub
#Region " Codice relativo al businness object "
    ''' <summary>
    ''' Saves a card or any BASE_ALL object, and for a new card also records its opening movement.
    ''' Despite its name, pvbErrore ends True only when CommitChanges succeeded and False on any
    ''' exception. A new object is recognised by an empty gid.
    ''' </summary>
    Friend Sub SaveGiftCard(ByRef pBaseAllDesc As CALTEVEX.COM.dati.BASE_ALL, ByRef pvbErrore As Boolean)
        pvbErrore = False
        ' When funcEditDoc has already set a standalone unit of work, that one is committed.
        ' Otherwise a nested unit of work of the GiftCards session is started.
        If Me.UnitOfWork1 Is Nothing Then
            Me.UnitOfWork1 = Me.GiftCards.Session.BeginNestedUnitOfWork()
        End If
        Dim vbNew As Boolean
        Try
            If pBaseAllDesc.gid = Guid.Empty Then
                pBaseAllDesc.gid = Guid.NewGuid
                pBaseAllDesc.dataCreazione = Date.Now
                vbNew = True
            End If
            pBaseAllDesc.dataUltimaModifica = Date.Now
            pBaseAllDesc.Save()
            ' A new card gets one movement whose valore is its importoIniziale. For example, a
            ' card created with 50 starts with a single +50 movement. The cast to giftCard fails
            ' for any other BASE_ALL type and lands in the Catch.
            If vbNew Then
                Dim myGiftCardsMovimento As New CALTEVEX.COM.dati.giftCardsMovimento(pBaseAllDesc.Session)
                myGiftCardsMovimento.gid = Guid.NewGuid
                myGiftCardsMovimento.dataCreazione = Date.Now
                myGiftCardsMovimento.dataUltimaModifica = Date.Now
                myGiftCardsMovimento.giftCard = CType(pBaseAllDesc, CALTEVEX.COM.dati.giftCard)
                myGiftCardsMovimento.valore = CType(pBaseAllDesc, CALTEVEX.COM.dati.giftCard).importoIniziale
                myGiftCardsMovimento.Save()
            End If
            Me.UnitOfWork1.CommitChanges()
            pvbErrore = True
        Catch ex As Exception
            If vbNew Then
                ' Resetting gid lets a retry from the dialog take the new-object path again and
                ' create the opening movement once more.
                pBaseAllDesc.gid = Guid.Empty
            End If
            pvbErrore = False
            Dim thisEx As New ErrorReporter("FRT200051", ex, "SAVE")
            thisEx.ShowErrorDialog(True)
        Finally
            ' Kept after a failure so a retry from the dialog commits through it; the caller
            ' releases it when the dialog closes.
            If pvbErrore Then
                Me.UnitOfWork1.Dispose()
                Me.UnitOfWork1 = Nothing
            End If
        End Try
    End Sub


    Private Sub funcNewDoc() Handles TopPanel.FirstButtonClicked
        ' The card is created in DataSession, not in UnitOfWork1. After OK it is saved again there
        ' and added to the grid collection.
        Dim myGiftCard As New CALTEVEX.COM.dati.giftCard(Me.DataSession)
        Using objForm_EditInModal As New GiftCardForm(myGiftCard, AddressOf SaveGiftCard)
            If objForm_EditInModal.ShowDialog = DialogResult.OK Then
                Try
                    myGiftCard.Save()
                    Me.GiftCards.Add(myGiftCard)
                    Me.GiftCards.Reload()
                Catch ex As Exception
                    Dim thisEx As New ErrorReporter("FRT200051", ex, "SAVE")
                    thisEx.ShowErrorDialog(True)
                End Try
            End If
        End Using
        ' Disposes a unit of work left behind by failed saves.
        If Me.UnitOfWork1 IsNot Nothing Then
            Me.UnitOfWork1.Dispose()
            Me.UnitOfWork1 = Nothing
        End If
    End Sub
    Private Sub funcEditDoc() Handles TopPanel.ThirdButtonClicked
        Dim vRowSel As giftCard = ViewHelpers.GetFocusedRow(Of giftCard)(Me.MainView)
        If vRowSel Is Nothing Then
            XtraMessageBox.Show("Selezionare un elemento dalla griglia !", "Modifica", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' Loads the focused card by gid into a separate unit of work. Dialog edits therefore touch
        ' that copy, and the grid's object stays as it was until the commit in SaveGiftCard and
        ' the Reload below.
        Me.UnitOfWork1 = New DevExpress.Xpo.UnitOfWork
        Dim objDoc As giftCard = DirectCast(Me.UnitOfWork1.GetObjectByKey(GetType(giftCard), vRowSel.gid), CALTEVEX.COM.dati.giftCard)
        Using objForm_EditInModal As New GiftCardForm(objDoc, AddressOf SaveGiftCard)

            If objForm_EditInModal.ShowDialog = DialogResult.OK Then
                Try
                    Me.GiftCards.Reload()
                Catch ex As Exception
                    Dim thisEx As New ErrorReporter("FRT200051", ex, "SAVE")
                    thisEx.ShowErrorDialog(True)
                End Try
            End If
        End Using
        If Me.UnitOfWork1 IsNot Nothing Then
            Me.UnitOfWork1.Dispose()
            Me.UnitOfWork1 = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Unlike editing, an empty selection exits silently with no message.
    ''' </summary>
    Private Sub funcDeleteDoc() Handles TopPanel.FourthButtonClicked
        'NO UOW nested
        Dim vRowSel As giftCard = ViewHelpers.GetFocusedRow(Of giftCard)(Me.MainView)
        If vRowSel Is Nothing Then
            Exit Sub
        End If
        If XtraMessageBox.Show(String.Format("Confermi la cancellazione dell'oggetto:{0} ?", vRowSel.bCode), "Cancella!", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Try
                ' Movements are deleted and saved before the card itself. A card with three
                ' movements loses all three first, then the card is deleted.
                If vRowSel.giftCardsMovimenti.Count > 0 Then
                    vRowSel.Session.Delete(CType(vRowSel.giftCardsMovimenti, ICollection))
                    vRowSel.Session.Save(CType(vRowSel.giftCardsMovimenti, ICollection))
                End If
                vRowSel.Delete()
                Me.GiftCards.Reload()
            Catch ex As Exception
                Dim thisEx As New ErrorReporter("FRT200076", ex, "SAVE")
                thisEx.ShowErrorDialog(True)
            End Try
        End If
    End Sub

    Private Sub funcFiltro() Handles TopPanel.FlyoutConfirmed
        Using objForm_EditInModal As New FilterDialog
            ' The dialog starts from the grid's current criteria, so the user edits the active
            ' filter rather than starting from an empty one.
            objForm_EditInModal.SetGridControl(Me.GridControl)

            'attacco il filtro corrente
            objForm_EditInModal.GetFilterControl().FilterCriteria = Me.MainView.ActiveFilterCriteria

            If objForm_EditInModal.ShowDialog(Startup.GetMainForm()) = DialogResult.OK Then
                ' In restricted mode the chosen criteria are discarded and the previous filter
                ' stays.
                If Me.mbLico Then
                    XtraMessageBox.Show("Per utilizzare i filtri è necessario aggiornare la licenza.", "Funzionalità non disponibile", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    Me.MainView.ActiveFilterCriteria = objForm_EditInModal.GetFilterControl().FilterCriteria
                End If
            End If
        End Using
    End Sub

    Private Sub funcSetLayoutEditable(bVal As Boolean) Handles TopPanel.CheckedChanged
        ' The checked state maps straight onto ReadOnly, so a checked box makes the grid not
        ' editable.
        Me.MainView.OptionsBehavior.ReadOnly = bVal
    End Sub


    ''' <summary>
    ''' Runs when the customization form closes. It checks the license again and saves the layout to
    ''' the registry under a title built from _layoutKey. On a refusal it exits before
    ''' RemoveHandler, so the handler stays attached and runs again the next time the form closes.
    ''' </summary>
    Private Sub funcAfterLayoutRestored(sender As Object, e As EventArgs)
        Dim vLico As LicenseStatus = LicenseStatus.LITE
        Try
            vLico = LicenseService.eao(20UI, 14UI, True, False)
        Catch ex As Exception

        End Try
        If AppPaths.IsStateAllowed(vLico) Then
            If AppPaths.IsClockExpired() Then
                MessageBox.Show("Operazione non autorizzata: licenza scaduta.", "Funzionalità non autorizzata", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        Else
            MessageBox.Show("Operazione non autorizzata.", "Funzionalità non autorizzata", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Me.MainView.SaveLayoutToRegistry(AppPaths.BuildTitle(Me._layoutKey))
        RemoveHandler Me.MainView.HideCustomizationForm, AddressOf funcAfterLayoutRestored

    End Sub
    Private Sub funcPersonalizeLayout() Handles TopPanel.FlyoutCancelled
        Me.MainView.ShowCustomization()
        ' Removing before adding keeps at most one subscription, however often the user opens
        ' customization.
        RemoveHandler Me.MainView.HideCustomizationForm, AddressOf funcAfterLayoutRestored
        AddHandler Me.MainView.HideCustomizationForm, AddressOf funcAfterLayoutRestored
    End Sub

#Region "Custom"
    Private Sub giftCardGrid_Update(sender As Object, e As RowObjectEventArgs) _
                                                      Handles MainView.RowUpdated
        ' The row is saved through its own session each time the grid commits an edit.
        Dim objX As CALTEVEX.COM.dati.giftCard = DirectCast(e.Row, CALTEVEX.COM.dati.giftCard)
        objX.dataUltimaModifica = Date.Now
        objX.Save()
    End Sub

    Private Sub funcPreviewGrid() Handles TopPanel.FlyoutReset
        If Me.GridControl.IsPrintingAvailable Then Me.GridControl.ShowRibbonPrintPreview()
    End Sub

    Private Sub funcCarica() Handles TopPanel.FifthButtonClicked
        'NO  uow nested
        Dim vGiftCard As giftCard = ViewHelpers.GetFocusedRow(Of giftCard)(Me.MainView)
        If vGiftCard Is Nothing Then
            XtraMessageBox.Show("Selezionare una gift card dalla griglia.", "GiftCard", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' Cancelling the value dialog creates nothing.
        Using objForm_Carica As New ValueEditForm
            If objForm_Carica.ShowDialog = DialogResult.OK Then
                Dim vGiftCardsMovimento As New giftCardsMovimento(vGiftCard.Session)
                vGiftCardsMovimento.gid = Guid.NewGuid
                vGiftCardsMovimento.dataCreazione = Date.Now
                vGiftCardsMovimento.dataUltimaModifica = Date.Now
                ' The entered decimal goes into valore as typed.
                vGiftCardsMovimento.valore = objForm_Carica.GetDecimalValue()
                vGiftCardsMovimento.giftCard = vGiftCard
                vGiftCardsMovimento.Save()
                ' Reloading the collection makes the new movement appear in the detail view.
                vGiftCard.giftCardsMovimenti.Reload()
            End If
        End Using
    End Sub

    Private Sub funcSingleRep() Handles TopPanel.SecondButtonClicked
        'NO uow nested
        Dim vGiftCard As giftCard = ViewHelpers.GetFocusedRow(Of giftCard)(Me.MainView)
        If vGiftCard Is Nothing Then
            XtraMessageBox.Show("Selezionare una gift card dalla griglia.", "GiftCard", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Dim vReportGiftCard As New CaltevexCom.rptGiftCard(vGiftCard.gid)
        Dim vImage As Image = ReportCompanyData.GetLogo()
        Dim vCountBackpaper As Integer = 0
        Dim vLayout As String = String.Empty

        ' The dialog gives the number of blank detail rows and the path of the chosen layout.
        ' Cancelling leaves the method without printing.
        Using objFormSetup As New ReportSelectDialog(ReportTypeResolver.eTIPI_REPORT.GIFT_CARD)
            If objFormSetup.ShowDialog = DialogResult.OK Then
                vCountBackpaper = objFormSetup.GetSpinValue()
                vLayout = objFormSetup.GetSelectedName()
                ' Jumping out of the Using block disposes the dialog before the report is
                ' configured.
                GoTo BREAK
            Else
                Exit Sub
            End If
        End Using

BREAK:
        ' Custom layouts load only with an OK license. The selected file is tried first, then the
        ' default resolved for this page. If neither file exists, the report keeps its built-in
        ' layout.
        If LicenseManager.GetLicenseStatus() = LicenseManager.LicenseStatus.LICENSE_OK Then
            If Not String.IsNullOrWhiteSpace(vLayout) AndAlso File.Exists(vLayout) Then
                vReportGiftCard.LoadLayout(vLayout)
            Else
                Dim vNameFileDefaultLayout As String = ReportDataBuilder.ResolveText("GiftCardForm2_20150325", AppPaths.DocumentKind.GIFT_CARD)
                If File.Exists(vNameFileDefaultLayout) Then
                    vReportGiftCard.LoadLayout(vNameFileDefaultLayout)
                End If
            End If
        End If
        If Startup.GetCurrentCompany() IsNot Nothing Then
            ' Failures while filling company parameters or the logo are ignored, so the report
            ' still opens.
            Try
                vReportGiftCard.Parameters("intestazione").Value = Startup.GetCurrentCompany().descrizione
                vReportGiftCard.Parameters("aziendaIndirizzo").Value = Startup.GetCurrentCompany().via
                vReportGiftCard.Parameters("aziendaSocial").Value = String.Format("{0} {1} ({2})", Startup.GetCurrentCompany().cap, Startup.GetCurrentCompany().city, Startup.GetCurrentCompany().prov)
            Catch ex As Exception

            End Try

            If vImage IsNot Nothing Then
                Try
                    vReportGiftCard.setImage(vImage)
                Catch ex As Exception

                End Try
            End If
        Else
            vReportGiftCard.Parameters("intestazione").Value = "Azienda non abilitata"
        End If
        Using pt As DevExpress.XtraReports.UI.ReportPrintTool = New DevExpress.XtraReports.UI.ReportPrintTool(vReportGiftCard)
            pt.PrintingSystem.ShowMarginsWarning = False
            vReportGiftCard.PrintingSystem.ShowMarginsWarning = False
            vReportGiftCard.ShowPrintMarginsWarning = False
            ' The spin value from the setup dialog becomes the number of blank detail rows; 0 adds
            ' none.
            vReportGiftCard.ReportPrintOptions.BlankDetailCount = vCountBackpaper
            pt.ShowRibbonPreviewDialog()
        End Using

        ' Disposed after the preview closes, because ShowRibbonPreviewDialog is modal.
        If vImage IsNot Nothing Then
            vImage.Dispose()
        End If
    End Sub
#End Region
#End Region
End Class
