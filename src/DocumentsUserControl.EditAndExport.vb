' Event handlers for a documents user control that lists documents in a grid. The editing,
' validation and export handlers read the focused row by getting the record view, reading its
' focused docTes, and writing the view back with SetRecordView. The edit handler refuses documents
' by operator rights, type and linked movements. It then rebuilds the document's rows in a
' separate session for DocumentIssueForm and reloads the control's data only when that dialog
' returns OK. The filter, export and related-document handlers share the date-from and date-to
' edits. The last handler pulls electronic-invoice status from a portal client, writes it onto
' matching documents and posts an update item back for some entries.
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Data.Filtering
Imports DevExpress.Skins
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Customization
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.Fields
Imports DevExpress.XtraRichEdit.Services
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports CALTEVEX.COM.dati
Imports DevExpress.Data.Filtering.Helpers
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraReports.UI
Imports Newtonsoft.Json
Imports System.Threading
Imports System.IO

Partial Public NotInheritable Class DocumentsUserControl
    Inherits XtraUserControl
    Implements IActivatable

    ''' <summary>
    ''' Permission gate applies only while LoadFlag is set: the operator passes with role
    ''' ins_vel_fatt or with permissions accepted by CanUseFastPath. Then three checks run in order
    ''' (focused row present, tipoDoc in UpdatableDocumentTypes, no linked movements). Each failure
    ''' shows its own message and returns before the wait form appears.
    ''' </summary>
    Private Sub EditSelectedDocument(a As Object, e As EventArgs)
        If LabelCatalog.LoadFlag() Then
            If (Startup.GetCurrentOperator().GetRole() <> LabelCatalog.UserRole.ins_vel_fatt) AndAlso Not LabelCatalog.CanUseFastPath(Startup.GetCurrentOperator().GetPermissions()) Then
                XtraMessageBox.Show(ResourceStringResolver.GetString(358754033), ResourceStringResolver.GetString(358760248), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
        End If
        ' The focused row is read first and the view is handed back through SetRecordView before
        ' the row is used, the same sequence every handler here uses.
        Dim view As GridView = GetRecordView()
        Dim sDoc As docTes = ViewHelpers.GetFocusedRow(Of docTes)(view)
        SetRecordView(view)
        If sDoc Is Nothing Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358753855), ResourceStringResolver.GetString(358758710), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If
        If Not DocumentBuilder.UpdatableDocumentTypes.Contains(sDoc.tipoDoc) Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358753792), ResourceStringResolver.GetString(358753878), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        If DocumentFactory.HasLinkedMovements(sDoc) Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358753719), ResourceStringResolver.GetString(358760145), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        Startup.GetMainForm().ShowWaitForm()
        Dim pathFileLog As String = String.Empty
        ' The dialog supplies its own data layer, so session s is separate from the control's
        ' session and holds only the temporary copies that ToTmpDoc builds from each row.
        Using ifa As New DocumentIssueForm(sDoc.gid, DocumentBuilder.GetDocumentType(sDoc), sDoc.idCliente.gid)
            Using s As New Session(ifa.GetDataLayer())
                pathFileLog = ifa.GetFilePath()

                ' Rows are reloaded in ascending order so that ToTmpDoc processes them in
                ' that sequence.
                sDoc.docRigs.Sorting.Add(New SortProperty(ResourceStringResolver.GetString(358646766), SortingDirection.Ascending))
                sDoc.docRigs.Reload()

                ' A failing row is reported in its own error dialog and the loop goes on with the
                ' next row, so the dialog can still open with only some rows copied.
                For Each c As docRig In sDoc.docRigs
                    Try
                        DocumentBuilder.ToTmpDoc(c, s, Nothing)
                    Catch ex As Exception
                        Dim log As New ErrorReporter(ResourceStringResolver.GetString(358745530), ex, ResourceStringResolver.GetString(358753737))
                        log.ShowErrorDialog(True)
                    End Try
                Next

                ' Only on OK does the code reload the document in the control's session, then its
                ' docRigs and datiFatt collections, then the whole record collection, so the grid
                ' reflects what the dialog saved. On cancel nothing is reloaded.
                If ifa.ShowDialog(Startup.GetMainForm()) = DialogResult.OK Then
                    Me.GetSession().Reload(sDoc)

                    sDoc.docRigs.Reload()
                    sDoc.datiFatt.Reload()

                    Me.GetRecords().Reload()
                End If
            End Using
        End Using
        Startup.GetMainForm().CloseWaitForm()

        ' The log path comes from the dialog before it is disposed. After a 540 ms pause the file
        ' is deleted, and any exception from the delete is swallowed so it never reaches the user.
        Try
            Thread.Sleep(540)
            System.IO.File.Delete(pathFileLog)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Cancels the edit when no row is focused or when GetDocumentType reports SCONTRINO. For any
    ''' other focused row the edit is allowed, whichever column is focused.
    ''' </summary>
    Private Sub ValidateFocusedDocument(a As Object, e As System.ComponentModel.CancelEventArgs)
        Dim view As GridView = GetRecordView()
        Dim sDoc As docTes = ViewHelpers.GetFocusedRow(Of docTes)(view)
        SetRecordView(view)
        If sDoc Is Nothing Then
            e.Cancel = True
            Return
        End If

        If DocumentBuilder.GetDocumentType(sDoc) = DocumentBuilder.eTipoDocumento.SCONTRINO Then
            e.Cancel = True
            Return
        End If

        If (GetRecordView().FocusedColumn.Name = Me.GetDocumentNumberColumn().Name) Or GetRecordView().FocusedColumn Is Me.GetDocumentDateColumn() Then
            'istruzioni se true
            e.Cancel = False
        End If
        ' The final assignment decides the outcome for every document that passed the two checks
        ' above.
        e.Cancel = False
    End Sub

    ''' <summary>
    ''' Uses the same role and permission gate as editing, but only when an operator is signed in. A
    ''' blocked operator gets no message, and the grid and button image stay as they were.
    ''' </summary>
    Private Sub ToggleReadOnlyMode(a As Object, e As EventArgs)
        If Startup.GetCurrentOperator() IsNot Nothing AndAlso LabelCatalog.LoadFlag() Then
            If (Startup.GetCurrentOperator().GetRole() <> LabelCatalog.UserRole.ins_vel_fatt) AndAlso Not LabelCatalog.CanUseFastPath(Startup.GetCurrentOperator().GetPermissions()) Then
                Return
            End If
        End If
        ' The lock button's checked state drives three settings together: icon, ReadOnly and
        ' Editable, with Editable always the opposite of ReadOnly.
        Me.GetLockButton().Image = If(Me.GetLockButton().Checked, ImageResources.LockIcon, ImageResources.UnlockIcon)
        GetRecordView().OptionsBehavior.ReadOnly = Me.GetLockButton().Checked
        GetRecordView().OptionsBehavior.Editable = Not Me.GetLockButton().Checked
    End Sub

    ''' <summary>
    ''' Each row event stamps the current local time and saves that row at once, so each edited
    ''' document is persisted on its own rather than in a batch.
    ''' </summary>
    Private Sub SaveRowModifiedDate(a As Object, e As RowObjectEventArgs)
        Dim r As docTes = DirectCast(e.Row, docTes)
        r.dataUltimaModifica = DateTime.Now
        r.Save()
    End Sub

    Private Sub PrintMainGridPreview(a As Object, e As EventArgs)
        ' Each preview handler first checks IsPrintingAvailable on its control, so nothing opens
        ' when printing is not available.
        If Me.GetRecordGrid().IsPrintingAvailable Then
            GetRecordView().ShowRibbonPrintPreview()
        End If
    End Sub

    Private Sub PrintSummaryPreview(a As Object, e As EventArgs)
        ' The pivot preview prints the summary pivot grid, while the other two previews print the
        ' record grid through its view or through the grid control.
        If Me.GetPivotGrid().IsPrintingAvailable Then
            Me.GetPivotGrid().ShowRibbonPrintPreview()
        End If
    End Sub

    Private Sub PrintDetailPreview(a As Object, e As EventArgs)
        If Me.GetRecordGrid().IsPrintingAvailable Then
            Me.GetRecordGrid().ShowRibbonPrintPreview()
        End If
    End Sub

    Private Sub FilterByEditValue(a As Object, e As EventArgs)
        ' A null account value clears the filter entirely; otherwise the value is bound as the
        ' single parameter of the parsed criteria.
        If GetAccountFilterEdit().EditValue Is Nothing Then
            Me.GetRecords().Filter = Nothing
        Else
            Me.GetRecords().Filter = CriteriaOperator.Parse(ResourceStringResolver.GetString(358753622), GetAccountFilterEdit().EditValue)
        End If
    End Sub

    Private Sub HideDateRangePopup(a As Object, e As System.EventArgs)
        Me.GetDateRangeFlyout().ShowBeakForm(False)
    End Sub

    ''' <summary>
    ''' Parameters a and e are the start and end of the range. After the flyout hides, both date
    ''' edits are set and the confirm button is clicked in code, so the range is applied by whatever
    ''' handles that click.
    ''' </summary>
    Private Sub ApplyDateRangeFilter(a As DateTime, e As DateTime)
        Me.GetDateRangeFlyout().HideBeakForm()

        Me.GetDateFromEdit().EditValue = a
        Me.GetDateToEdit().EditValue = e
        Me.GetConfirmButton().PerformClick()
    End Sub

    Private Sub SelectedTabChanged(a As Object, e As EventArgs)
        ' Tab names are compared with the group control names: the summary tab runs
        ' ProcessSelectedDocument, the chart tab opens a print preview, and any other tab does
        ' nothing.
        Dim n As String = Me.GetPageTabs().SelectedTabPageName
        If n = Me.GetSummaryGroup().Name Then
            ProcessSelectedDocument()
        ElseIf n = Me.GetChartGroup().Name Then
            ShowPrintPreview()
        End If
    End Sub

    Private Sub RunTabPageAction(a As Object, e As EventArgs)
        Dim n As String = Me.GetPageTabs().SelectedTabPageName
        If n = Me.GetSummaryGroup().Name Then
            ' On the summary tab the focused document is emailed only when its tipoDoc equals one
            ' of the two codes tested below; otherwise an information message is shown and nothing
            ' is sent.
            Dim view As GridView = GetRecordView()
            Dim r As docTes = ViewHelpers.GetFocusedRow(Of docTes)(view)
            SetRecordView(view)
            If r Is Nothing Then
                XtraMessageBox.Show(ResourceStringResolver.GetString(358753601), ResourceStringResolver.GetString(358753430), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If
            If (r.tipoDoc <> ResourceStringResolver.GetString(358647565)) AndAlso (r.tipoDoc <> ResourceStringResolver.GetString(358647629)) Then
                XtraMessageBox.Show(ResourceStringResolver.GetString(358753416), ResourceStringResolver.GetString(358753480), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If
            InvoiceController.EmailInvoice(r, String.Empty)
        ElseIf n = Me.GetChartGroup().Name Then
            ShowPrintPreview()
        End If
    End Sub

    Private Sub ExportDocumentsReport(a As System.Object, e As System.EventArgs)
        ' Uses a fresh Session of its own rather than the control's session. The criteria takes
        ' two parameters (from and to dates) or three when a station is also chosen.
        Using s As New Session
            Using c As New XPCollection(Of docTes)(s)
                ' When a station is chosen on the pivot tab, the criteria takes it as a third parameter after
                ' the date range.
                If Me.GetPivotStationLookup().EditValue IsNot Nothing Then
                    c.Criteria = CriteriaOperator.Parse(ResourceStringResolver.GetString(358753322), Me.GetDateFromEdit().EditValue, Me.GetDateToEdit().EditValue, Me.GetPivotStationLookup().EditValue)
                Else
                    c.Criteria = CriteriaOperator.Parse(ResourceStringResolver.GetString(358753360), Me.GetDateFromEdit().EditValue, Me.GetDateToEdit().EditValue)
                End If
                ' Reading Count loads the collection. An empty result shows a message and returns
                ' before the wait form is shown.
                If c.Count = 0 Then
                    XtraMessageBox.Show(ResourceStringResolver.GetString(358753174), ResourceStringResolver.GetString(358753268), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                End If
                Startup.GetMainForm().ShowWaitForm()

                Startup.GetMainForm().SetWaitCaption(ResourceStringResolver.GetString(358753248))
                InvoiceController.ExportInvoicesZip(c, String.Empty)

                Startup.GetMainForm().CloseWaitForm()
            End Using
        End Using
    End Sub

    ''' <summary> Visualizza i padri e i figli del documento selezionato. </summary>
    Private Sub ShowRelatedDocuments(a As Object, e As EventArgs)
        ' The row comes from the summary view and is cast to DataViewRecord; with no focused row
        ' the result is Nothing and a message is shown.
        Dim d As DevExpress.Xpo.DataViewRecord = DirectCast(GetSummaryView().GetRow(GetSummaryView().FocusedRowHandle), DataViewRecord)
        If d Is Nothing Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358734557))
            Return
        End If
        ' The loaded id drives a ContainsOperator, which keeps documents whose related collection
        ' has an element equal to that id. This is combined with AND with a Between on a date
        ' property over the two date edits, and the query runs in the control's session.
        Dim idTesCaricata As String = CStr(d(ResourceStringResolver.GetString(358619109)))
        Dim abcdefghij As New ContainsOperator(ResourceStringResolver.GetString(358744652), New BinaryOperator(ResourceStringResolver.GetString(358735803), idTesCaricata))
        Dim abcdefghilk As New BetweenOperator(ResourceStringResolver.GetString(358659900), Me.GetDateFromEdit().EditValue, Me.GetDateToEdit().EditValue)
        Using pollo As New XPCollection(Of docTes)(Me.GetSession(), New GroupOperator(GroupOperatorType.And, New CriteriaOperator() {abcdefghij, abcdefghilk}))
            pollo.Sorting.Add(New SortProperty(ResourceStringResolver.GetString(358744549), SortingDirection.Ascending))

            ' Matching documents open in a modal DocumentListForm sorted ascending; the collection
            ' is disposed only after that dialog closes.
            If pollo.Count > 0 Then
                Using c As New DocumentListForm(pollo)
                    c.ShowDialog(Me.ParentForm)
                End Using
            Else
                XtraMessageBox.Show(ResourceStringResolver.GetString(358753218), ResourceStringResolver.GetString(358753027), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If
        End Using
    End Sub

    Private Sub PrintListPreview(a As Object, e As EventArgs)
        If Me.GetSummaryGrid().IsPrintingAvailable Then
            Me.GetSummaryGrid().ShowRibbonPrintPreview()
        End If
    End Sub

    Private Sub ShowGridCustomization(a As Object, e As EventArgs)
        ' When the customization form of the record view closes, SaveDefaultLayout runs; the
        ' summary view's customization uses SaveNamedLayout instead.
        GetRecordView().ShowCustomization()
        AddHandler GetRecordView().HideCustomizationForm, AddressOf SaveDefaultLayout
    End Sub

    Private Sub ShowLayoutCustomization(a As Object, e As EventArgs)
        GetSummaryView().ShowCustomization()
        AddHandler GetSummaryView().HideCustomizationForm, AddressOf SaveNamedLayout
    End Sub

    Private Sub SendElectronicInvoice(a As Object, e As EventArgs)
        ' The popup menu is hidden first. A document without a serie proceeds only if the user
        ' answers Yes, while a serie whose fatturaElettronica flag is off stops the export with an
        ' error.
        Me.GetPopupMenu().HidePopup()

        Dim view As GridView = GetRecordView()
        Dim sDoc As docTes = ViewHelpers.GetFocusedRow(Of docTes)(view)
        SetRecordView(view)
        If sDoc Is Nothing Then Return
        If sDoc.serie Is Nothing Then
            If XtraMessageBox.Show(ResourceStringResolver.GetString(358753147), ResourceStringResolver.GetString(358752901), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                Return
            End If
        Else
            If Not sDoc.serie.fatturaElettronica Then
                XtraMessageBox.Show(ResourceStringResolver.GetString(358753004), ResourceStringResolver.GetString(358752901), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
        End If
        ElectronicInvoiceExporter.ExportInvoiceXml(sDoc)
    End Sub

    Private Sub UpdateDocumentNumber(a As Object, e As CellValueChangedEventArgs)
        ' Only edits in the document number column are handled. Without a serie the raw value
        ' becomes sNumDoc; with a serie the value and the serie code are combined through a format
        ' string, and the document is saved at once.
        If e.Column.Name = Me.GetDocumentNumberColumn().Name Then
            Dim view As GridView = GetRecordView()
            Dim sDoc As docTes = ViewHelpers.GetFocusedRow(Of docTes)(view)
            SetRecordView(view)
            If sDoc.serie Is Nothing Then
                sDoc.sNumDoc = CStr(e.Value)
            Else
                sDoc.sNumDoc = String.Format(ResourceStringResolver.GetString(358667572), e.Value, sDoc.serie.serie)
            End If
            sDoc.Save()
        End If
    End Sub

    Private Sub ActivateFirstSwitch(a As Object, e As EventArgs)
        ' Keeps at least one of the two switches on: if both are off after a toggle, this handler
        ' turns the credit-notes switch back on, and the next handler turns the invoices switch
        ' back on.
        If Not Me.InvoicesSwitch().IsOn AndAlso Not Me.CreditNotesSwitch().IsOn Then
            Me.CreditNotesSwitch().IsOn = True
        End If
    End Sub

    Private Sub ActivateSecondSwitch(a As Object, e As EventArgs)
        If Not Me.CreditNotesSwitch().IsOn AndAlso Not Me.InvoicesSwitch().IsOn Then
            Me.InvoicesSwitch().IsOn = True
        End If
    End Sub

    Private Sub ImportFatturaMetadata(a As Object, e As EventArgs)
        ' Without HasFeature4096 the import stops with a message before any portal call or wait
        ' form.
        If Not LicenseManager.HasFeature4096() Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358752779), ResourceStringResolver.GetString(358752643), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        Startup.GetMainForm().ShowWaitForm()

        Startup.GetMainForm().SetWaitCaption(ResourceStringResolver.GetString(358752711))
        Dim err As ErrorReporter
        Dim pathFileLog As String = String.Empty
        Try

#Region "Scarica i dati delle fatture"

            Dim resp As New PortalClient
            resp.SetName(ConfigClient.GetPortalSession())

            ' The string returned by ExecuteDefault is parsed as JSON into clsExport and is also
            ' what the error dialogs show as details if anything later fails.
            pathFileLog = resp.ExecuteDefault()

            Dim obj As clsExport = JsonConvert.DeserializeObject(Of clsExport)(pathFileLog)
            If obj IsNot Nothing Then
                ' cont is a 1-based position shown with the item total in the wait description.
                ' For three entries it reads 1 of 3, then 2 of 3, then 3 of 3.
                Dim cont As Integer = 1
                For Each k As FAmetadata In obj.message
                    Startup.GetMainForm().SetWaitDescription(String.Format(ResourceStringResolver.GetString(358752575), cont, obj.message.Count))
                    cont += 1
                    Dim ftaElectronic As New PortalClient
                    ' Every metadata dictionary of the entry is applied in order to a new client
                    ' created for that entry only, so no state carries over between entries.
                    For Each mDic As Dictionary(Of String, String) In k.metadata
                        ftaElectronic.ApplySettings(mDic)
                    Next
                    ' A document is matched on the client's category and the year of its start
                    ' date, and the first match found in the control's session is used.
                    Dim doc As docTes = Me.GetSession().FindObject(Of docTes)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358752518), ftaElectronic.GetCategory(), ftaElectronic.GetStartDateValue().Year))

                    If doc IsNot Nothing Then
                        Try
                            'aggiorna i dati fattura elettronica
                            doc.FE_Status = CShort(ftaElectronic.ParseStatus())

                            doc.FE_DataInvio = ftaElectronic.GetEndDateValue()
                            doc.TT_SEZIONALE = ftaElectronic.GetOwner()
                            If Not String.IsNullOrEmpty(ftaElectronic.GetDescription()) Then
                                doc.TT_SDI_ID = ftaElectronic.GetDescription()
                            End If
                            doc.Save()
                        Catch ex1 As Exception
                            ' The wait form is closed so the error dialog is visible, then shown
                            ' again, and the loop continues with the next entry.
                            Startup.GetMainForm().CloseWaitForm()
                            err = New ErrorReporter(ResourceStringResolver.GetString(358752609), ex1, ResourceStringResolver.GetString(358634157))
                            err.SetDetails(String.Format(ResourceStringResolver.GetString(358752433), pathFileLog, ResourceStringResolver.GetString(358635765), ftaElectronic.GetCategory(), ftaElectronic.GetStartDateValue(), cont))
                            err.ShowErrorDialog(True)
                            Startup.GetMainForm().ShowWaitForm()
                        End Try

                        ' For statuses that IsExemptionReferenceRequired accepts, one update item
                        ' is posted. It is keyed by BuildParameterSets and carries a single
                        ' metadata entry set to True.
                        If ElectronicInvoiceExporter.IsExemptionReferenceRequired(ftaElectronic.ParseStatus()) Then
                            Dim uItems As New List(Of clsTTFatturaUpdate_Item)
                            Dim ulist As New List(Of Dictionary(Of String, Object))
                            Dim uItem As New clsTTFatturaUpdate_Item
                            uItem.keys = ftaElectronic.BuildParameterSets()
                            Dim mDic As New Dictionary(Of String, Object)
                            mDic.Add(ResourceStringResolver.GetString(358752407), True)
                            ulist.Add(mDic)
                            uItem.metadata = ulist
                            uItems.Add(uItem)

                            Dim postToApi As New clsTTFatturaUpdate(ftaElectronic)
                            For Each it As clsTTFatturaUpdate_Item In uItems
                                postToApi.items.Add(it)
                            Next
                            ftaElectronic.ExecuteWithItems(uItems)
                            System.Windows.Forms.Application.DoEvents()
                        End If
                    Else
                        ' When no document matches, an error naming the category and start date is
                        ' shown. The same update item is then posted without the status check made
                        ' in the matched branch.
                        Startup.GetMainForm().CloseWaitForm()

                        err = New ErrorReporter(ResourceStringResolver.GetString(358752389), Nothing, String.Format(ResourceStringResolver.GetString(358752507), ftaElectronic.GetCategory(), ftaElectronic.GetStartDateValue().ToShortDateString()))
                        err.ShowErrorDialog(True)

                        Startup.GetMainForm().ShowWaitForm()

                        Dim uItems As New List(Of clsTTFatturaUpdate_Item)
                        Dim ulist As New List(Of Dictionary(Of String, Object))
                        Dim uItem As New clsTTFatturaUpdate_Item
                        uItem.keys = ftaElectronic.BuildParameterSets()
                        Dim mDic As New Dictionary(Of String, Object)
                        mDic.Add(ResourceStringResolver.GetString(358752407), True)
                        ulist.Add(mDic)
                        uItem.metadata = ulist
                        uItems.Add(uItem)

                        Dim postToApi As New clsTTFatturaUpdate(ftaElectronic)
                        For Each it As clsTTFatturaUpdate_Item In uItems
                            postToApi.items.Add(it)
                        Next
                        ftaElectronic.ExecuteWithItems(uItems)
                        ' DoEvents lets the UI repaint between entries, since the whole loop runs
                        ' on the UI thread.
                        System.Windows.Forms.Application.DoEvents()
                    End If

                Next
            End If

            ' The wait form is closed here on success and again in Finally, which also covers
            ' every error path.
            Startup.GetMainForm().CloseWaitForm()

            Using ary As New XPCollection(Of docTes)(Me.GetSession())
            End Using

#End Region

        Catch ex As FaultException
            ' A FaultException is reported with the portal response as details, then a process is
            ' started from a resource string.
            err = New ErrorReporter(ResourceStringResolver.GetString(358752307), ex, ResourceStringResolver.GetString(358752272))
            err.SetDetails(pathFileLog)
            err.ShowErrorDialog(True)

            Try
                Process.Start(ResourceStringResolver.GetString(358756350))
            Finally
            End Try
        Catch ex As Exception
            ' Any other exception is reported the same way, with the portal response text as
            ' details.
            Dim ilk As New ErrorReporter(ResourceStringResolver.GetString(358756291), ex, ResourceStringResolver.GetString(358756124))
            ilk.SetDetails(pathFileLog)
            ilk.ShowErrorDialog(True)
        Finally
            ' Runs on every exit, so the wait form opened at the start never stays open after an
            ' error.
            Startup.GetMainForm().CloseWaitForm()
        End Try

    End Sub

End Class
