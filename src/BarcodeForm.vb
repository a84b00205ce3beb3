' Manages a grid of barcode records whose top panel supplies add, delete, search and print
' actions. The constructor and the add handler both run the same license check, and an unlicensed
' or clock-expired state caps the list at 200 barcodes. Adding opens an edit dialog that calls
' SaveBarcode back to commit the new record, which is then appended to the Barcodes collection.
' When a search matches no grid rows, the filter handler queries the database directly and narrows
' the grid to the matching article. Printing and two informational flyout messages complete the
' panel's actions.
Imports CALTEVEX.COM.dati

Public NotInheritable Class BarcodeForm

    ''' <summary>
    ''' License state from the constructor's check; if the check throws, it stays NonRegistrato.
    ''' </summary>
    Private statoRegistrazione As LicenseStatus = LicenseStatus.NonRegistrato
    Private isProfessionale As Boolean = False
    ''' <summary>
    ''' True also when the state is allowed but the clock has expired, so the 200-record cap still
    ''' applies.
    ''' </summary>
    Private IsNonRegistrato As Boolean = True

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.TopPanel.HideThirdButtonItem()
        ' Links the panel's search and navigation actions to this grid.
        Me.TopPanel.BindGridClient(Me.BarcodeGrid)

        Try
            ' Any exception from the check is treated as an unregistered client, not as a fatal
            ' error.
            statoRegistrazione = LicenseService.VerificaLicenzaClient(20UI, 14UI, True, False)
        Catch
            statoRegistrazione = LicenseStatus.NonRegistrato
            isProfessionale = False
            IsNonRegistrato = True
        End Try

        ' An allowed state gives isProfessionale = True, but only a clock that has not expired
        ' clears IsNonRegistrato; every other state sets both flags to the restricted values.
        If AppPaths.IsStateAllowed(statoRegistrazione) Then
            isProfessionale = True
            If AppPaths.IsClockExpired() Then
                IsNonRegistrato = True
            Else
                IsNonRegistrato = False
            End If
        Else
            isProfessionale = False
            IsNonRegistrato = True
        End If

        ' The cap applies in restricted mode: with 200 rows loaded the add button is disabled,
        ' while with 199 rows it stays enabled.
        If Not isProfessionale OrElse IsNonRegistrato Then
            Me.Barcodes.TopReturnedObjects = 200
            If Me.Barcodes.Count >= 200 Then
                Me.TopPanel.navigatoreDbAggiungi.Enabled = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Commit callback for BarcodeEditForm; salvato reports the outcome back to the dialog and
    ''' becomes True only after CommitChanges succeeds.
    ''' </summary>
    Friend Sub SaveBarcode(ByRef codice As CodiciABarre, ByRef salvato As Boolean)
        salvato = False
        Using nUOW As DevExpress.Xpo.NestedUnitOfWork = Me.DataSession.BeginNestedUnitOfWork()
            Try
                ' Exiting here disposes the nested unit without committing, so salvato stays
                ' False.
                If codice.idArticolo Is Nothing Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358735510), ResourceStringResolver.GetString(358735585),
                                                               MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                Dim parser As New PriceTagCodeParser(codice.codiceABarre)
                ' When the code parses as a price tag, the user first confirms the linked article,
                ' and the stored barcode is then replaced by the parsed value.
                If parser.HasEntry() Then
                    Dim f As New ArticleForm(codice.codiceABarre, codice.idArticolo)
                    Try
                        f.SetCode(codice.idArticolo.idArticolo)
                        f.SetImagePath(codice.idArticolo.descrizione)
                        ' Cancelling rolls back the nested unit and leaves salvato False.
                        If f.ShowDialog(Me) = Windows.Forms.DialogResult.Cancel Then
                            nUOW.RollbackTransaction()
                            Exit Sub
                        End If
                        codice.codiceABarre = parser.ExtractValue()
                    Finally
                        f.Dispose()
                    End Try
                End If
                ' codice belongs to the grid's session, where the caller adds it, so it is saved there.
                codice.Save()
                nUOW.CommitChanges()
                salvato = True
            Catch ex As DevExpress.Xpo.DB.Exceptions.ConstraintViolationException
                DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358735556), ResourceStringResolver.GetString(358722639),
                                                           MessageBoxButtons.OK, MessageBoxIcon.Error)
            Catch ex As Exception
                DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358735363), ResourceStringResolver.GetString(358640676),
                                                           MessageBoxButtons.OK, MessageBoxIcon.Error)
                salvato = False
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then deletes the focused row inside a nested unit of Barcodes'
    ''' session and reloads the collection so the grid drops the row; failures only show a message.
    ''' </summary>
    Private Sub CodiciABarreAFocusedValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        Using nUOW = Me.Barcodes.Session.BeginNestedUnitOfWork
        Dim rValue As CodiciABarre = ViewHelpers.GetFocusedRow(Of CodiciABarre)(BarcodeView)
        Dim selValue As CodiciABarre = rValue
        If MessageBox.Show(String.Format("il valore '{0}' verrà eliminato,'{1}' Sei Sicuro ?",
                                         selValue.idArticolo, selValue.codiceABarre),
                           ResourceStringResolver.GetString(358735239), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Try
                selValue.Delete()
                nUOW.CommitChanges()
                Me.Barcodes.Reload()
            Catch ex As Exception
                MessageBox.Show("Il valore non può essere eliminato.", "Elmina fallita", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
        End Using
    End Sub

    ''' <summary>
    ''' Reloads the barcode list every time the form is activated.
    ''' </summary>
    Protected Friend Overrides Sub onActivate()
        MyBase.onActivate()
        Me.Barcodes.Reload()
    End Sub

    ''' <summary>
    ''' Add handler: it refreshes Articles, checks the license again and enforces the cap before any
    ''' new record is created.
    ''' </summary>
    Private Sub ref() Handles TopPanel.FirstButtonClicked
        Me.Articles.Reload()
        Dim statoRegistrazione As LicenseStatus = LicenseStatus.NonRegistrato
        Try
            statoRegistrazione = LicenseService.VerificaLicenzaClient(20UI, 14UI, True, False)
        Catch
            statoRegistrazione = LicenseStatus.NonRegistrato
        End Try
        ' Unlike the constructor, an allowed state with a running clock imposes no limit here;
        ' each restricted case stops at 200 rows with its own message.
        If AppPaths.IsStateAllowed(statoRegistrazione) Then
            If AppPaths.IsClockExpired() Then
                If Me.Barcodes.Count >= 200 Then
                    MessageBox.Show("Nella versione di prova non puoi inserire un numero maggiore di 200 codici a barre. ", ResourceStringResolver.GetString(358721417),
                                    MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            End If
        ElseIf Me.Barcodes.Count >= 200 Then
            MessageBox.Show(ResourceStringResolver.GetString(358735110), ResourceStringResolver.GetString(358735182),
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' The new record lives in DataSession but is added to Barcodes only when the dialog
        ' returns OK; SaveBarcode does the saving.
        Dim cat As New CodiciABarre(Me.DataSession)
        Dim f As New BarcodeEditForm(cat, AddressOf SaveBarcode)
        Try
            If f.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                Me.Barcodes.Add(cat)
            End If
        Finally
            f.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Delete handler: it asks for confirmation, marks the focused record deleted and removes it
    ''' from Barcodes, and does nothing if no row is focused.
    ''' </summary>
    Private Sub deleteOnClick() Handles TopPanel.FourthButtonClicked
        Dim rValue As CodiciABarre = ViewHelpers.GetFocusedRow(Of CodiciABarre)(BarcodeView)
        Dim selValue As CodiciABarre = rValue
        If selValue Is Nothing Then
            Exit Sub
        End If
        If DevExpress.XtraEditors.XtraMessageBox.Show("Vuoi eliminare il  Codice a Barre?", ResourceStringResolver.GetString(358735086), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            selValue.Delete()
            Me.Barcodes.Remove(selValue)
        End If
    End Sub

    ''' <summary>
    ''' Fallback search: this runs only when search text is present and the grid filter left no rows
    ''' visible.
    ''' </summary>
    Private Sub BarcodeView_ColumnFilterChanged(sender As Object, e As EventArgs) Handles BarcodeView.ColumnFilterChanged
        If Not String.IsNullOrEmpty(CStr(Me.TopPanel.GetSearchEditValue())) AndAlso
            Me.BarcodeView.RowCount = 0 Then
            Dim criteria As DevExpress.Data.Filtering.CriteriaOperator = Nothing
            ' A price-tag code is searched by its parsed value; any other text is searched as
            ' typed.
            Dim cerca As New PriceTagCodeParser(CStr(Me.TopPanel.SearchInput.EditValue))
            If cerca.HasEntry() Then
                criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("Contains(codiceABarre, ?)", cerca.ExtractValue())
            Else
                criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("Contains(codiceABarre, ?)", Me.TopPanel.SearchInput.EditValue)
            End If
            Dim xpo As New DevExpress.Xpo.XPCollection(Of CodiciABarre)(Me.DataSession, criteria)
            Try
                If xpo.Count = 1 Then
                    ' FindDelay is set to zero while the search box is cleared and restored
                    ' afterwards.
                    Dim misura As Integer = Me.TopPanel.SearchInput.Properties.FindDelay
                    Me.TopPanel.SearchInput.Properties.FindDelay = 0
                    Me.TopPanel.SearchInput.EditValue = Nothing
                    ' A single match narrows the grid to all barcodes of that record's article.
                    Me.BarcodeView.ActiveFilterCriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("idArticolo.idArticolo = ?", xpo(0).idArticolo.idArticolo)
                    Me.TopPanel.SearchInput.Properties.FindDelay = misura
                    Return
                End If
                ' With zero or several matches, the search box is rewritten to the parsed code so
                ' the grid's own search uses it.
                If cerca.HasEntry() Then
                    Me.TopPanel.SearchInput.EditValue = cerca.ExtractValue()
                End If
            Finally
                xpo.Dispose()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Opens the print preview only when the grid reports printing is available.
    ''' </summary>
    Private Sub ApriStampa() Handles TopPanel.FlyoutReset
        If Me.BarcodeGrid.IsPrintingAvailable Then
            Me.BarcodeGrid.ShowRibbonPrintPreview()
        End If

    End Sub

    ''' <summary>
    ''' Informational message only; it changes no data.
    ''' </summary>
    Private Sub TopPanel_FlyoutConfirmed() Handles TopPanel.FlyoutConfirmed
        DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358734894), ResourceStringResolver.GetString(358698688),
                             MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Tells the user that barcodes are deleted from the article screen.
    ''' </summary>
    Private Sub TopPanel_FlyoutCancelled() Handles TopPanel.FlyoutCancelled
        DevExpress.XtraEditors.XtraMessageBox.Show("Per eliminare un barcode ti devi recare nella scheda articolo",
                            ResourceStringResolver.GetString(358698688), MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
End Class
