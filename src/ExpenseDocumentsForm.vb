' Hosts a grid of expense documents with toolbar actions to add, edit, delete, filter, print and
' customise columns, plus buttons to import electronic invoice XML files or open the supplier
' import form. The constructor builds the extra buttons, checks the licence once and stores the
' result in lockedMode, which limits grid configuration and filter changes. Activation and most
' edits end by reloading DocumentsData and SuppliersData from the shared data session. Add and
' edit dialogs receive SaveEntity as a callback, and editUnitOfWork carries the unit of work the
' callback commits. EditRow disposes and clears that unit of work when its dialog closes.
Imports Newtonsoft.Json.Linq
Imports CALTEVEX.COM.dati
Imports System.IO
Imports DevExpress.XtraLayout
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Data.Filtering

Public NotInheritable Class ExpenseDocumentsForm

    ''' <summary>
    ''' Kept after the import form is shown, so DownloadForm_FormClosed can unhook itself and read
    ''' whether an invoice was added.
    ''' </summary>
    Private downloadForm As frmTTScaricaFattureFornitori

    ''' <summary>
    ''' Licence state read once at construction; any failure during the check leaves it at Gratuito.
    ''' </summary>
    Private currentLicenseStatus As LicenseStatus = LicenseStatus.Gratuito
    ''' <summary>
    ''' Starts True and turns False only when the licence state is allowed and the clock has not
    ''' expired. When True, ShowFilterDialog refuses to change the filter.
    ''' </summary>
    Private lockedMode As Boolean = True
    ''' <summary>
    ''' Unit of work that SaveEntity commits. EditRow replaces it with a fresh one before opening
    ''' its dialog. SaveEntity creates a nested one on the documents session when this is Nothing.
    ''' </summary>
    Private editUnitOfWork As DevExpress.Xpo.UnitOfWork = Nothing

#Region "Pulsante Follow"
    Private downloadButton As DevExpress.XtraEditors.SimpleButton
    Private downloadButtonItem As LayoutControlItem
#End Region

#Region "Pulsante Carica fatture xml"
    Private loadXmlButton As DevExpress.XtraEditors.SimpleButton
    Private loadXmlButtonItem As LayoutControlItem
#End Region

    Public Sub New()
        Call MyBase.New()

        'Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' The same feature check decides where AddLoadXmlButton places its button, so this call
        ' has to run before that one.
        If LicenseManager.HasFeature4096() Then
            AddDownloadButton()
        End If

        AddLoadXmlButton()

        ' Key under which OnCustomizationHidden saves the column layout to the registry.
        Me._layoutKey = ResourceStringResolver.GetString(359002281)

        Me.GetTopPanel.BindGridClient(Me.DocumentGrid)

        Dim status As LicenseStatus = LicenseStatus.Gratuito
        Try
            ' A thrown exception is treated as the free state, so the form still opens with
            ' lockedMode left True.
            status = LicenseService.GeneraLicenzaECaricaAbilitazione(20UI, 14UI, True, False)
        Catch ex As Exception

            status = LicenseStatus.Gratuito
        End Try
        Me.currentLicenseStatus = status


        If AppPaths.IsStateAllowed(status) Then
            If Not AppPaths.IsClockExpired() Then
                Me.lockedMode = False
            Else
                Me.lockedMode = True
            End If
        End If

        Me.ConfigureGridView(Me.DocumentsView, Me.lockedMode)

        Me.DocumentsView.OptionsDetail.EnableMasterViewMode = True
    End Sub

    ''' <summary>
    ''' Adds the supplier invoice download button to the top panel's layout and places it to the
    ''' right of the panel's fourth button. It runs only when the licence feature checked in the
    ''' constructor is present.
    ''' </summary>
    Private Sub AddDownloadButton()


        Me.downloadButton = New DevExpress.XtraEditors.SimpleButton()

        ' BeginUpdate/EndUpdate batch the control insertion and the layout item changes into a
        ' single relayout.
        Me.GetTopPanel.GetButtonsLayout.BeginUpdate()
        Me.GetTopPanel.GetButtonsLayout.Controls.Add(Me.downloadButton)

        Me.downloadButton.Image = ImageResources.supermarket
        Me.downloadButton.Location = New System.Drawing.Point(24, 290)
        Me.downloadButton.Name = "supermarket"
        Me.downloadButton.Size = New System.Drawing.Size(160, 38)
        Me.downloadButton.StyleController = Me.GetTopPanel.GetButtonsLayout
        Me.downloadButton.TabIndex = 18

        Me.downloadButton.Text = "Scarica fatture FIVA"
        Me.downloadButton.ToolTip = "Scarica fatture FIVA"


        ' 
        ' lcgControlli
        ' 
        Me.downloadButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.downloadButtonItem.Control = Me.downloadButton
        Me.downloadButtonItem.CustomizationFormText = ResourceStringResolver.GetString(359005887)
        Me.downloadButtonItem.Location = New System.Drawing.Point(80, 0)
        Me.downloadButtonItem.Name = ResourceStringResolver.GetString(359005853)
        Me.downloadButtonItem.Size = New System.Drawing.Size(106, 49)
        Me.downloadButtonItem.Text = ResourceStringResolver.GetString(359005945)
        Me.downloadButtonItem.TextSize = New System.Drawing.Size(0, 0)
        ' Custom constraints let MaxSize cap the width at 150 and the panel height while the item
        ' is added and moved. The type is switched back to Default afterwards.
        Me.downloadButtonItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.downloadButtonItem.MaxSize = New System.Drawing.Size(150, Me.GetTopPanel.GetButtonsLayout.Height)
        Me.downloadButtonItem.TextToControlDistance = 0
        Me.downloadButtonItem.TextVisible = False
        Me.downloadButtonItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Me.GetTopPanel.GetRootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.downloadButtonItem})
        Me.downloadButtonItem.Move(Me.GetTopPanel.GetFourthButtonItem, DevExpress.XtraLayout.Utils.InsertType.Right)
        Me.downloadButtonItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Default

        Me.GetTopPanel.GetButtonsLayout.EndUpdate()

        AddHandler Me.downloadButton.Click, AddressOf DownloadButton_Click

    End Sub

    ''' <summary>
    ''' Adds the XML load button in the same way as AddDownloadButton. Its anchor depends on the
    ''' feature check, so it sits after the download button when that button exists and after the
    ''' fourth button otherwise.
    ''' </summary>
    Private Sub AddLoadXmlButton()

        Me.loadXmlButton = New DevExpress.XtraEditors.SimpleButton()

        Me.GetTopPanel.GetButtonsLayout.BeginUpdate()
        Me.GetTopPanel.GetButtonsLayout.Controls.Add(Me.loadXmlButton)

        Me.loadXmlButton.Image = ImageResources.add_script
        Me.loadXmlButton.Location = New System.Drawing.Point(24, 337)
        Me.loadXmlButton.Name = "cousCarica"
        Me.loadXmlButton.Size = New System.Drawing.Size(194, 38)
        Me.loadXmlButton.StyleController = Me.GetTopPanel.GetButtonsLayout
        Me.loadXmlButton.TabIndex = 18

        Me.loadXmlButton.Text = "Carica File fattura xml"
        Me.loadXmlButton.ToolTip = "Premi qui per caricare file XML delle fatture"


        ' 
        ' lcgControlli
        ' 
        Me.loadXmlButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.loadXmlButtonItem.Control = Me.loadXmlButton
        Me.loadXmlButtonItem.CustomizationFormText = ResourceStringResolver.GetString(359005720)
        Me.loadXmlButtonItem.Location = New System.Drawing.Point(90, 0)
        Me.loadXmlButtonItem.Name = ResourceStringResolver.GetString(359005816)
        Me.loadXmlButtonItem.Size = New System.Drawing.Size(106, 49)
        Me.loadXmlButtonItem.Text = ResourceStringResolver.GetString(359005816)
        Me.loadXmlButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.loadXmlButtonItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.loadXmlButtonItem.MaxSize = New System.Drawing.Size(150, Me.GetTopPanel.GetButtonsLayout.Height)
        Me.loadXmlButtonItem.TextToControlDistance = 0
        Me.loadXmlButtonItem.TextVisible = False
        Me.loadXmlButtonItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Me.GetTopPanel.GetRootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.loadXmlButtonItem})
        If LicenseManager.HasFeature4096() Then
            ' downloadButtonItem exists only if AddDownloadButton ran, so this branch relies on
            ' the constructor calling it first under the same condition.
            Me.loadXmlButtonItem.Move(Me.downloadButtonItem, DevExpress.XtraLayout.Utils.InsertType.Right)
        Else
            Me.loadXmlButtonItem.Move(Me.GetTopPanel.GetFourthButtonItem, DevExpress.XtraLayout.Utils.InsertType.Right)
        End If
        Me.loadXmlButtonItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Default

        Me.GetTopPanel.GetButtonsLayout.EndUpdate()

        AddHandler Me.loadXmlButton.Click, AddressOf LoadXmlButton_Click

    End Sub

    Protected Friend Overrides Sub onActivate()

        loadData()

    End Sub

    ''' <summary>
    ''' Dropping the identity map makes the reloads fetch fresh objects instead of reusing cached
    ''' instances. The timer then flips the view to read-only once.
    ''' </summary>
    Private Sub loadData()
        Me.GetDataSession.DropIdentityMap()

        Me.loadDataScadenzario()

        Me.RefreshTimer.Enabled = True

    End Sub

    Private Sub loadDataScadenzario()
        Me.DocumentsData.Reload()
        Me.SuppliersData.Reload()
    End Sub

    ''' <summary>
    ''' Callback for ExpenseDocumentForm that saves an entity and commits editUnitOfWork, reporting
    ''' the outcome through saved. A new record (empty gid) gets a new gid, a creation time and the
    ''' next internal id. That cast assumes a documentoDiSpesa_Tes, and any other type ends in the
    ''' error dialog.
    ''' </summary>
    Friend Sub SaveEntity(ByRef entity As BASE_ALL, ByRef saved As Boolean)

        saved = False

        ' In the add flow no unit is open, so one nested on the documents session is created here.
        ' It stays in the field for later calls.
        If Me.editUnitOfWork Is Nothing Then
            Me.editUnitOfWork = Me.DocumentsData.Session.BeginNestedUnitOfWork()
        End If

        Dim isNew As Boolean = False
        Try
            If entity.gid = Guid.Empty Then
                entity.gid = Guid.NewGuid()
                entity.dataCreazione = Date.Now
                Dim doc As documentoDiSpesa_Tes = DirectCast(entity, documentoDiSpesa_Tes)
                doc.idInterno = DataFolder.GetNextInternalId(entity.Session)
                isNew = True
            End If
            entity.dataUltimaModifica = Date.Now
            entity.Save()

            Me.editUnitOfWork.CommitChanges()

            saved = True
        Catch ex As Exception

            ' Restoring the empty gid means a retry is handled as new again, with a fresh gid,
            ' creation date and internal id.
            If isNew Then entity.gid = Guid.Empty
            saved = False
            Dim reporter As New ErrorReporter("Errore", ex, ResourceStringResolver.GetString(358634157))
            reporter.ShowErrorDialog(True)
        End Try
    End Sub

    ''' <summary>
    ''' Creates a header in the main session, lets the dialog fill and save it, then adds it to the
    ''' grid source and reloads it with its lines and due dates. It also copies any chosen
    ''' attachment and refreshes suppliers if the dialog created one.
    ''' </summary>
    Private Sub AddRow() Handles TopPanel.FirstButtonClicked

        Dim a As documentoDiSpesa_Tes = New documentoDiSpesa_Tes(Me.GetDataSession)

        Using dialog As New ExpenseDocumentForm(a, AddressOf SaveEntity)

            If dialog.ShowDialog() = DialogResult.OK Then
                Try
                    a.Save()

                    Me.DocumentsData.Add(a)

                    Me.DocumentsData.Reload()

                    Me.GetDataSession.Reload(a)

                    a.righe.Reload()
                    a.scadenze.Reload()

                    If Not String.IsNullOrWhiteSpace(a.allegato) Then
                        Try
                            ' Copies the picked file (dialog subtitle) to the archive path (dialog
                            ' title). A failure only shows a message, and the saved document
                            ' stays.
                            FileUtilities.CopyFileCreatingDirectory(dialog.GetDialogSubtitle(), dialog.GetDialogTitle(), False)
                        Catch ex As BankSyncException
                            DevExpress.XtraEditors.XtraMessageBox.Show(String.Format("Impossibile copiare il file {0} nella cartella delle fatture. Verificare che sia specificato il percorso della cartella nelle impostazioni", dialog.GetDialogSubtitle()), ResourceStringResolver.GetString(359005686), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Catch ex As Exception
                            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(359005678), ex, ResourceStringResolver.GetString(359005490))
                            reporter.ShowErrorDialog(True)
                        End Try

                    End If

                    If CBool(dialog.IsSupplierCreated()) Then

                        ' A supplier created in the dialog would not appear in the cached supplier
                        ' list, so the map is dropped and both sources reloaded.
                        Me.GetDataSession.DropIdentityMap()
                        Me.loadDataScadenzario()

                    End If

                Catch ex As Exception
                    Dim reporter As New ErrorReporter("Errore", ex, ResourceStringResolver.GetString(358634157))
                    reporter.ShowErrorDialog(True)
                End Try
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Opens the record in a separate new unit of work fetched by gid, so dialog edits do not touch
    ''' the grid's instance until SaveEntity commits them. On OK, the grid's copy and its child
    ''' collections are reloaded from the main session to show the committed values. The unit is
    ''' always disposed and cleared afterwards, so the next SaveEntity call starts clean.
    ''' </summary>
    Private Sub EditRow(ByRef _riga As documentoDiSpesa_Tes)

        If Me.editUnitOfWork IsNot Nothing Then Me.editUnitOfWork.Dispose()
        Me.editUnitOfWork = New DevExpress.Xpo.UnitOfWork()

        Dim nm As documentoDiSpesa_Tes = Me.editUnitOfWork.GetObjectByKey(Of documentoDiSpesa_Tes)(_riga.gid)

        Using dialog As New ExpenseDocumentForm(nm, AddressOf SaveEntity)

            If dialog.ShowDialog() = DialogResult.OK Then
                Try
                    Me.GetDataSession.Reload(_riga)

                    _riga.righe.Reload()
                    _riga.scadenze.Reload()

                    Me.DocumentsData.Reload()
                Catch ex As Exception
                    Dim reporter As New ErrorReporter("Errore", ex, ResourceStringResolver.GetString(358634157))
                    reporter.ShowErrorDialog(True)
                End Try
            End If
        End Using
        Me.editUnitOfWork.Dispose()
        Me.editUnitOfWork = Nothing
    End Sub

    ''' <summary>
    ''' Edits the focused grid row, or shows a message and stops when no row is focused.
    ''' </summary>
    Private Sub EditRow() Handles TopPanel.ThirdButtonClicked

        Dim _riga As documentoDiSpesa_Tes = ViewHelpers.GetFocusedRow(Of documentoDiSpesa_Tes)(Me.DocumentsView)

        If _riga Is Nothing Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Nessuna riga selezionata da modificare.", ResourceStringResolver.GetString(358734396), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        Me.EditRow(_riga)

    End Sub

    ''' <summary>
    ''' Deletes the focused document after confirmation, with an extra prompt when it has due dates.
    ''' The attachment file is sent to the recycle bin only if the user also agrees to that.
    ''' Declining keeps the file but still deletes the record.
    ''' </summary>
    Private Sub DeleteRow() Handles TopPanel.FourthButtonClicked

        Dim _riga As documentoDiSpesa_Tes = ViewHelpers.GetFocusedRow(Of documentoDiSpesa_Tes)(Me.DocumentsView)

        If _riga IsNot Nothing Then
            If MessageBox.Show(String.Format("Sicuro di voler rimuovere la fattura selezionata?"), ResourceStringResolver.GetString(358900097), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then

                If _riga.scadenze.Count > 0 Then
                    If DevExpress.XtraEditors.XtraMessageBox.Show("Le scadenze relative ai pagamenti delle fatture verranno cancellati.Continuare?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then
                        Return
                    End If
                End If

                Try

                    If Not String.IsNullOrWhiteSpace(_riga.allegato) Then

                        Dim sp As String = IO.Path.Combine(DataFolder.GetDatabaseFilePath(), _riga.allegato)

                        If IO.File.Exists(sp) Then
                            If DevExpress.XtraEditors.XtraMessageBox.Show("Verrà cancellato anche il file allegato in archivio Continuare?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then

                                My.Computer.FileSystem.DeleteFile(sp, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin)

                            End If

                        End If

                    End If

                    ' Lines and due dates are deleted and saved before the header itself is
                    ' deleted.
                    Me.GetDataSession.Delete(_riga.righe)
                    Me.GetDataSession.Save(_riga.righe)
                    Me.GetDataSession.Delete(_riga.scadenze)
                    Me.GetDataSession.Save(_riga.scadenze)
                    _riga.Delete()

                    Me.DocumentsData.Reload()

                Catch ex As Exception

                    Dim reporter As New ErrorReporter("Errore durante la cancellazione", ex, ResourceStringResolver.GetString(358634157))
                    reporter.ShowErrorDialog(True)

                End Try
            End If

        Else
            DevExpress.XtraEditors.XtraMessageBox.Show("Nessuna riga selezionata da cancellare.", ResourceStringResolver.GetString(358838158), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

    End Sub

    ''' <summary>
    ''' Opens the filter dialog preset with the current criteria. When lockedMode is set, the result
    ''' is discarded and a message shown instead.
    ''' </summary>
    Private Sub ShowFilterDialog() Handles TopPanel.FlyoutConfirmed

        Using dialog As New FilterDialog()

            dialog.SetGridControl(Me.DocumentGrid)

            dialog.GetFilterControl.FilterCriteria = Me.DocumentsView.ActiveFilterCriteria

            If dialog.ShowDialog(CType(Startup.GetMainForm(), IWin32Window)) = DialogResult.OK Then
                If Me.lockedMode Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("Per cambiare i criteri di ricerca è necessario toccare un aggiornamento non automatico in AGENDA avanti", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    Me.DocumentsView.ActiveFilterCriteria = dialog.GetFilterControl.FilterCriteria
                End If
            End If

        End Using
    End Sub

    ''' <summary>
    ''' Mirrors the top panel toggle onto the grid's read-only flag.
    ''' </summary>
    Private Sub SetReadOnlyMode(mode As Boolean) Handles TopPanel.CheckedChanged
        Me.DocumentsView.OptionsBehavior.ReadOnly = mode
    End Sub


    ''' <summary>
    ''' Runs when the column customisation form closes and repeats the licence check before saving
    ''' the layout under _layoutKey. On either refusal it returns before removing itself, so the
    ''' next close of the form checks again.
    ''' </summary>
    Private Sub OnCustomizationHidden(sender As Object, e As EventArgs)

        Dim status As LicenseStatus = LicenseStatus.Gratuito
        Try
            status = LicenseService.GeneraLicenzaECaricaAbilitazione(20UI, 14UI, True, False)
        Catch ex As Exception
        End Try

        ' A failed check leaves status at Gratuito. If that state is not allowed, the else branch
        ' shows its message.
        If AppPaths.IsStateAllowed(status) Then
            If AppPaths.IsClockExpired() Then
                MessageBox.Show("Per eliminare una colonna dalla vista passare al modulo di Agenda", ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If
        Else
            MessageBox.Show("Per eliminare una colonna dalla vista è necessari essere abilitati con almeno piano rosso", ResourceStringResolver.GetString(358722985), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        Me.DocumentsView.SaveLayoutToRegistry(AppPaths.BuildTitle(Me._layoutKey))
        RemoveHandler Me.DocumentsView.HideCustomizationForm, AddressOf OnCustomizationHidden

    End Sub

    ''' <summary>
    ''' Removing before adding keeps exactly one OnCustomizationHidden subscription, however often
    ''' customisation is opened.
    ''' </summary>
    Private Sub ShowColumnCustomization() Handles TopPanel.FlyoutCancelled

        Me.DocumentsView.ShowCustomization()
        RemoveHandler Me.DocumentsView.HideCustomizationForm, AddressOf OnCustomizationHidden
        AddHandler Me.DocumentsView.HideCustomizationForm, AddressOf OnCustomizationHidden

    End Sub


    ''' <summary>
    ''' Inline grid edits are stamped with the modification time and saved straight away.
    ''' </summary>
    Private Sub DocumentsView_RowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles DocumentsView.RowUpdated
        Dim row As documentoDiSpesa_Tes = CType(e.Row, documentoDiSpesa_Tes)
        row.dataUltimaModifica = DateTime.Now
        row.Save()
    End Sub

    Private Sub PrintGrid() Handles TopPanel.FlyoutReset

        If Me.DocumentGrid.IsPrintingAvailable Then
            Me.DocumentGrid.ShowRibbonPrintPreview()
        End If

    End Sub

    ''' <summary>
    ''' Columns whose field name starts with "FK_", and the status column, are never editable
    ''' inline.
    ''' </summary>
    Private Sub DocumentsView_ShowingEditor(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles DocumentsView.ShowingEditor

        If Me.DocumentsView.FocusedColumn.FieldName.StartsWith("FK_") Then
            e.Cancel = True
        End If

        If Me.DocumentsView.FocusedColumn Is Me.StatusColumn Then
            e.Cancel = True
        End If

    End Sub

    ''' <summary>
    ''' Fires once after loadData enables it, since it disables itself first. Setting ReadOnly to
    ''' False and then True always leaves the view read-only, whatever the top panel toggle says.
    ''' </summary>
    Private Sub RefreshTimer_Tick(sender As Object, e As EventArgs) Handles RefreshTimer.Tick
        Me.RefreshTimer.Enabled = False
        Me.DocumentsView.OptionsBehavior.ReadOnly = False
        Me.DocumentsView.OptionsBehavior.ReadOnly = True
    End Sub

    ''' <summary>
    ''' Opens the focused document's attachment from the database folder. XML files are loaded into
    ''' clsFE_Document and shown as a report preview. Other files are started with Process.Start,
    ''' which opens them with the program the shell associates with their type.
    ''' </summary>
    Private Sub AttachmentButtonEdit_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles AttachmentButtonEdit.ButtonClick
        Dim document As documentoDiSpesa_Tes = ViewHelpers.GetFocusedRow(Of documentoDiSpesa_Tes)(Me.DocumentsView)
        If document IsNot Nothing AndAlso Not String.IsNullOrWhiteSpace(document.allegato) Then
            Dim strfile As String = IO.Path.Combine(DataFolder.GetDatabaseFilePath(), document.allegato)
            If IO.File.Exists(strfile) Then
                If strfile.EndsWith(".xml", StringComparison.InvariantCultureIgnoreCase) Then
                    Dim cFED As New clsFE_Document
                    cFED.caricaFile(strfile)
                    Using report As New DocumentReport5
                        report.DataSource = cFED
                        report.GetFooterLinesSubreport.ReportSource.DataSource = cFED
                        report.GetFooterTotalsSubreport.ReportSource.DataSource = cFED
                        Using r As New DevExpress.XtraReports.UI.ReportPrintTool(report)
                            r.ShowRibbonPreviewDialog()
                        End Using
                    End Using
                Else
                    Process.Start(strfile)
                End If
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show("File non trovato. Verificare esistenza", ResourceStringResolver.GetString(358952663), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Re-checks the feature before opening the import form, then waits for its close to decide
    ''' whether to reload.
    ''' </summary>
    Private Sub DownloadButton_Click(sender As Object, e As EventArgs)
        If Not LicenseManager.HasFeature4096() Then
            Return
        End If
        Me.downloadForm = Startup.GetMainForm().GetSupplierImportForm()
        AddHandler Me.downloadForm.FormClosed, AddressOf DownloadForm_FormClosed
        Me.downloadForm.Show()
    End Sub

    Private Sub DownloadForm_FormClosed(sender As Object, e As FormClosedEventArgs)
        RemoveHandler Me.downloadForm.FormClosed, AddressOf DownloadForm_FormClosed
        ' Reloads only when the import form reports that an invoice was added.
        If Me.downloadForm.fatturaAggiunta Then
            Me.loadData()
        End If
        Startup.GetMainForm().CloseWaitForm()
    End Sub

    ''' <summary>
    ''' Lets the user pick one invoice file and turns it into an XML path. Signed files are verified
    ''' and their content extracted next to them, and files with the second checked extension are
    ''' renamed to .xml in place. The result is loaded into clsFE_Document and shown in
    ''' ElectronicInvoiceForm. On OK both sources reload, and when confirmation is ticked the
    ''' created document opens in EditRow.
    ''' </summary>
    Private Sub LoadXmlButton_Click(sender As Object, e As EventArgs)
        Using fileDialog As New OpenFileDialog()
            fileDialog.Filter = ResourceStringResolver.GetString(359005288)
            fileDialog.Multiselect = False
            fileDialog.Title = ResourceStringResolver.GetString(359005101)
            If fileDialog.ShowDialog(Me.ParentForm) = DialogResult.OK AndAlso IO.File.Exists(fileDialog.FileName) Then
                Dim extractedPath As String
                Dim invoiceForm As ElectronicInvoiceForm
                Dim fileName As String = fileDialog.FileName
                Dim document As clsFE_Document

                If IO.Path.GetExtension(fileDialog.FileName) = ResourceStringResolver.GetString(359005065) Then
                    Using crypt As New Chilkat.Crypt2()
                        ' The target drops the last extension and ensures a .xml ending. For
                        ' example, "inv.xml.x" gives "inv.xml", left as is, and "inv.x" gives
                        ' "inv", which becomes "inv.xml".
                        extractedPath = IO.Path.Combine(IO.Path.GetDirectoryName(fileDialog.FileName), IO.Path.GetFileNameWithoutExtension(fileDialog.FileName))
                        If Not extractedPath.EndsWith(".xml", StringComparison.InvariantCultureIgnoreCase) Then
                            extractedPath &= ".xml"
                        End If
                        Dim reporter As ErrorReporter
                        Dim verified As Boolean = crypt.VerifyP7M(fileDialog.FileName, extractedPath)
                        ' When verification fails, the error text is shown and fileName stays the
                        ' selected file, so loading is still attempted on it.
                        If Not verified Then
                            reporter = New ErrorReporter(ResourceStringResolver.GetString(359005180), Nothing, ResourceStringResolver.GetString(359005139))
                            reporter.SetDetails(crypt.LastErrorText)
                            reporter.ShowErrorDialog(True)
                        Else
                            fileName = extractedPath
                        End If
                    End Using
                End If

                ' This check uses the originally selected name, not the possibly extracted one.
                ' The file is moved on disk, so its old name no longer exists afterwards.
                If IO.Path.GetExtension(fileDialog.FileName) = ResourceStringResolver.GetString(358682344) Then
                    fileName = IO.Path.ChangeExtension(fileDialog.FileName, ".xml")
                    IO.File.Move(fileDialog.FileName, fileName)
                End If

                document = New clsFE_Document(fileName)
                ' Stops silently when the file could not be parsed; any message is left to
                ' clsFE_Document.
                If Not document.isFileLoaded Then
                    Return
                End If

                invoiceForm = New ElectronicInvoiceForm(document)
                Using invoiceForm
                    invoiceForm.SetConfirmCheckVisible(True)
                    If invoiceForm.ShowDialog(Me.ParentForm) = DialogResult.OK Then
                        Me.DocumentsData.Reload()
                        Me.SuppliersData.Reload()
                        If invoiceForm.IsConfirmChecked() Then
                            ' The created document is looked up in the main session by the id the
                            ' invoice form reports, then edited through its own unit of work.
                            Dim created As documentoDiSpesa_Tes = Me.GetDataSession.GetObjectByKey(Of documentoDiSpesa_Tes)(invoiceForm.GetCreatedDocumentId())
                            Me.EditRow(created)
                        End If
                    End If
                End Using
            End If
        End Using
    End Sub

    ''' <summary>
    ''' For XML attachments, loads the invoice and shows its lines in an export grid. Other file
    ''' types only get a message, and a missing file gets the not-found warning.
    ''' </summary>
    Private Sub PreviewButtonEdit_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles PreviewButtonEdit.ButtonClick
        Dim document As documentoDiSpesa_Tes = ViewHelpers.GetFocusedRow(Of documentoDiSpesa_Tes)(Me.DocumentsView)
        If document IsNot Nothing AndAlso Not String.IsNullOrWhiteSpace(document.allegato) Then
            Dim strfile As String = IO.Path.Combine(DataFolder.GetDatabaseFilePath(), document.allegato)
            If IO.File.Exists(strfile) Then
                If strfile.EndsWith(".xml", StringComparison.InvariantCultureIgnoreCase) Then
                    Dim cFED As New clsFE_Document
                    cFED.caricaFile(strfile)
                    Using exportForm As New GridExportForm(cFED)
                        exportForm.GetGridControl.DataSource = cFED.righe
                        exportForm.ShowDialog()
                    End Using
                Else
                    DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(359004938))
                End If
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show("File non trovato. Verificare esistenza", ResourceStringResolver.GetString(358952663), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End If
    End Sub
End Class
