' Runs the appointment form's editing logic. On load it fills the customer-code autocomplete and
' applies a limit check; it copies the appointment controller's values into the editors, and on
' save it validates, copies the editors back and applies the changes. Article rows are tmpAA
' objects in a separate ArticlesUnitOfWork, and adding or deleting one recomputes a minute total
' that moves the end date forward from the start date. A nesting counter keeps LoadDisplayTimes
' from running while values are being loaded. TrySave persists a record through a nested unit of
' work and gives new records a sequence number.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports CALTEVEX.COM.dati

Partial Public Class AppointmentForm
    Inherits MainForm

    Friend WithEvents StatusLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BalanceEdit As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' BalanceLayoutItem is shown only when the loaded cliente has a positive sospeso, with
    ''' BalanceEdit holding that value.
    ''' </summary>
    Friend WithEvents BalanceLayoutItem As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' Nesting depth of BeginUpdating/EndUpdating; any value above zero makes IsUpdating True.
    ''' </summary>
    Private _lockUpdateCount As Integer

#Region "autocompleter"

    ''' <summary>
    ''' The False argument disables database loading, so _autoCompleteList starts empty and holds
    ''' only what LoadAutoCompleteSource adds. When _hasLimit is set, a result above 15 shows a
    ''' message and disables SaveButton; SaveAppointment repeats the same check before saving.
    ''' </summary>
    Private Sub HandleLoad(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        _autoCompleteList = New XPCollection(Of CaltevexCom.testClass)(MainUnitOfWork, False)
        LoadAutoCompleteSource()

        If _hasLimit Then
            ' The parsed resource string is the aggregate expression, and Nothing as the criteria
            ' means no filter, so it is evaluated over every appuntamento.
            Dim minutiAgenda = MainUnitOfWork().Evaluate(Of appuntamento)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358680534)), Nothing)

            ' A Nothing result skips the limit entirely.
            If Not minutiAgenda Is Nothing AndAlso CInt(minutiAgenda) > 15 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358795198), ResourceStringResolver.GetString(358637498), MessageBoxButtons.OK, MessageBoxIcon.Information)
                SaveButton.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills two matching lists from the cliente records: _autoCompleteList gets testClass entries,
    ''' and the MaskBox custom source gets the strings the user sees. One set is built from every
    ''' cliente through BuildCustomerKey; a second set comes from those passing HasCard and pairs
    ''' gid with tessera.
    ''' </summary>
    Private Sub LoadAutoCompleteSource()
        With CustomerCodeEdit.MaskBox
            .AutoCompleteCustomSource.Clear()
            .AutoCompleteSource = AutoCompleteSource.CustomSource
            .AutoCompleteMode = AutoCompleteMode.SuggestAppend
        End With

        ' The collection is disposed at End Using, so both lazy queries below must be enumerated
        ' inside this block.
        Using cin = New DevExpress.Xpo.XPCollection(Of cliente)(MainUnitOfWork)
            ' Select is lazy: BuildCustomerKey runs again on each pass over AdrPers, once for the
            ' loop and once for the label array.
            Dim AdrPers = cin.Select(AddressOf BuildCustomerKey)

            For Each cin1 In AdrPers
                _autoCompleteList.Add(New CaltevexCom.testClass(MainUnitOfWork, cin1.Second, CStr(cin1.First)))
            Next

            CustomerCodeEdit.MaskBox.AutoCompleteCustomSource.AddRange(AdrPers.Select(AddressOf GetCustomerKeyLabel).ToArray)

            Dim clienticustom = From cinX In cin.AsEnumerable
                                Where HasCard(cinX)
                                Select SelectCustomer(cinX)

            For Each cinEx In clienticustom
                _autoCompleteList.Add(New CaltevexCom.testClass(MainUnitOfWork, cinEx.gid, cinEx.tessera))
            Next

            CustomerCodeEdit.MaskBox.AutoCompleteCustomSource.AddRange(
                    clienticustom.Select(AddressOf GetCardNumber).ToArray)
        End Using

        MainUnitOfWork.Query(Of cliente)()

    End Sub
#End Region

    ''' <summary>
    ''' Switches the article grid to another session. It disposes the old ArticlesUnitOfWork,
    ''' detaches with ResetArticlesSession(Nothing), attaches newSession, then rebinds
    ''' ArticlesCollection to what ArticlesUnitOfWork returns and reloads it. EndUpdate in Finally
    ''' unlocks the grid even if a step throws; errors are only shown in debug mode.
    ''' </summary>
    Friend Sub SetSession(ByVal newSession As DevExpress.Xpo.Session)

        ArticlesGrid.BeginUpdate()

        Try
            ArticlesUnitOfWork.Dispose()
            ResetArticlesSession(Nothing) 'reset appointments to release them from the deleted Unit Of Work
            ResetArticlesSession(newSession)
            ArticlesCollection.Session = ArticlesUnitOfWork()
            ArticlesCollection.LoadingEnabled = True 'Add to reload items from database and skip the 'requires session reloading' message
            ArticlesCollection.Reload()
        Catch ex As Exception
            If AppPaths.IsDebugMode Then MsgBox(ex.Message)
        Finally
            ArticlesGrid.EndUpdate()
        End Try
    End Sub


#Region "#IsLockingEnabled"
    ''' <summary>
    ''' Calls nest: each BeginUpdating is paired with an EndUpdating, normally in a Finally; an
    ''' unmatched EndUpdating leaves the count at zero.
    ''' </summary>
    Protected Sub BeginUpdating()
        _lockUpdateCount += 1
    End Sub
    Protected Sub EndUpdating()
        If _lockUpdateCount > 0 Then _lockUpdateCount -= 1
    End Sub
#End Region ' #IsLockingEnabled

    ''' <summary>
    ''' Storage is assigned to the three scheduler editors before any of their values are set. The
    ''' lock covers customer, status, label and description; the date editors and resource are set
    ''' after it is released.
    ''' </summary>
    Private Sub LoadFormFromController()
        BeginUpdating()
        StatusEdit.Storage = Scheduler.Storage
        LabelEdit.Storage = Scheduler.Storage
        ResourceEdit.Storage = Scheduler.Storage
        Try
            ' With no cliente only the lookup is cleared; CustomerCodeEdit and _customer keep
            ' whatever they held.
            If _appointmentController.cliente Is Nothing Then
                CustomerLookupEdit.EditValue = Nothing
            Else
                CustomerLookupEdit.EditValue = _appointmentController.cliente.gid
                CustomerCodeEdit.EditValue = _appointmentController.cliente.idCliente
                _customer = _appointmentController.cliente
            End If

            StatusEdit.Status = GetAppointmentStorage().Statuses(_appointmentController.StatusId)
            LabelEdit.Label = GetAppointmentStorage().Labels(_appointmentController.LabelId)
            DescriptionEdit.Text = _appointmentController.Description
        Finally
            EndUpdating()
        End Try

        ' Date ticks plus TimeOfDay ticks give the same instant as DisplayStart, e.g. midnight of
        ' the day plus 10.5 hours of ticks for 10:30, with DateTimeKind Unspecified.
        StartDateEdit.DateTime = New DateTime(_appointmentController.DisplayStart.Date.Ticks + _appointmentController.DisplayStart.TimeOfDay.Ticks)
        EndDateEdit.DateTime = New DateTime(_appointmentController.DisplayEnd.Date.Ticks + _appointmentController.DisplayEnd.TimeOfDay.Ticks)

        ResourceEdit.ResourceId = _appointmentController.ResourceId

        ' The lock is released by now, so LoadDisplayTimes runs and sets both date editors again
        ' through EditValue.
        LoadDisplayTimes()
    End Sub
    ''' <summary>
    ''' Returns at once while a lock is held, so calls made inside a BeginUpdating block leave the
    ''' date editors untouched.
    ''' </summary>
    Protected Sub LoadDisplayTimes()
        If IsUpdating() Then Return
        BeginUpdating()
        Try
            StartDateEdit.EditValue = New DateTime(_appointmentController.DisplayStart.Ticks)
            EndDateEdit.EditValue = New DateTime(_appointmentController.DisplayEnd.Ticks)
        Finally
            EndUpdating()
        End Try
    End Sub

    ''' <summary>
    ''' IsNot compares references, so StatusEdit is written only when the controller proposes a
    ''' different status object.
    ''' </summary>
    Private Sub UpdateStatus()
        Dim currentStatus As AppointmentStatus = StatusEdit.Status
        Dim proposedStatus As AppointmentStatus = _appointmentController.UpdateAppointmentStatus(currentStatus)
        If proposedStatus IsNot currentStatus Then StatusEdit.Status = proposedStatus
    End Sub
    ''' <summary>
    ''' Runs the validation provider, then requires a lookup value; if _customer is still Nothing,
    ''' it is fetched by that key from _dataSession for SaveAppointment to use.
    ''' </summary>
    Private Function ValidateInput() As Boolean
        If Not ValidationProvider.Validate() Then Return False
        If CustomerLookupEdit.EditValue Is Nothing Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358738167), ResourceStringResolver.GetString(358799427), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        If _customer Is Nothing Then _customer = _dataSession.GetObjectByKey(Of cliente)(CustomerLookupEdit.EditValue)
        Return True
    End Function

    ''' <summary>
    ''' Runs the save. It repeats the load-time limit check (here it also aborts), validates, copies
    ''' the editors into the controller, asks for confirmation if conflicts remain, then calls
    ''' ApplyChanges. Every failure returns with the dialog open; only a successful apply sets
    ''' DialogResult OK, which closes the modal form.
    ''' </summary>
    Private Sub SaveAppointment(ByVal sender As Object, ByVal e As EventArgs)

        If _hasLimit Then
            Dim minutiAgenda = MainUnitOfWork().Evaluate(Of appuntamento)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358680534)), Nothing)

            If Not minutiAgenda Is Nothing AndAlso CInt(minutiAgenda) > 15 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358795198), ResourceStringResolver.GetString(358637498), MessageBoxButtons.OK, MessageBoxIcon.Information)
                SaveButton.Enabled = False
                Exit Sub
            End If
        End If

        If Not ValidateInput() Then Return

        ' Subject is taken from RagioneSociale; without a cliente the controller keeps its
        ' existing Subject.
        If Not _customer Is Nothing Then _appointmentController.Subject = _customer.RagioneSociale
        _appointmentController.SetStatus(StatusEdit.Status)
        _appointmentController.Description = DescriptionEdit.Text
        _appointmentController.SetLabel(LabelEdit.Label)
        _appointmentController.ResourceId = ResourceEdit.ResourceId
        _appointmentController.DisplayStart = StartDateEdit.DateTime
        _appointmentController.DisplayEnd = EndDateEdit.DateTime

        _appointmentController.cliente = Me._customer

        ' Unresolved conflicts can still be saved by answering Yes; No returns before
        ' ApplyChanges.
        If (Not _appointmentController.IsConflictResolved()) Then
            If DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358795202),
                                    ResourceStringResolver.GetString(358795104), MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.No Then
                Return
            End If
        End If

        Try
            _appointmentController.ApplyChanges()

        Catch ex As DevExpress.Xpo.DB.Exceptions.LockingException
            ' On a locking exception the active main view reloads its data before the error
            ' dialog, so it shows what is currently stored.
            Startup.GetMainForm().GetActiveView().ReloadData()
            Dim reporter As ErrorReporter = New ErrorReporter(ResourceStringResolver.GetString(358795097), ex, ResourceStringResolver.GetString(358794901))
            reporter.ShowErrorDialog(True)
            Return


        Catch ex As Exception

            Dim reporter As ErrorReporter = New ErrorReporter(ResourceStringResolver.GetString(358795097), ex, ResourceStringResolver.GetString(358794811))
            reporter.ShowErrorDialog(True)
            Return
        End Try


        Me.DialogResult = System.Windows.Forms.DialogResult.OK

    End Sub

    Protected Function GetAppointmentStorage() As DevExpress.XtraScheduler.AppointmentStorage
        Return Scheduler.Storage.Appointments
    End Function
    Protected Function IsUpdating() As Boolean
        Return _lockUpdateCount > 0
    End Function

#Region "Articoli"

    ''' <summary>
    ''' Looks up the chosen gid in MainUnitOfWork; a missing article shows a warning instead of
    ''' being added.
    ''' </summary>
    Private Sub SelectArticle(ByVal sender As Object, ByVal e As EventArgs)
        Using form2 = New ArticleSelectionForm
            If form2.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                Dim art = MainUnitOfWork.GetObjectByKey(Of articolo)(form2.GetSelectedArticleGid)
                If Not art Is Nothing Then AddArticle(art) Else DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358794753),
                                    ResourceStringResolver.GetString(358794852), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End Using
    End Sub

    ''' <summary>
    ''' The new tmpAA lives in ArticlesUnitOfWork, not MainUnitOfWork, and copies id, gid,
    ''' description and minutes from the article. _quantity resets to 1 afterwards, so a quantity
    ''' chosen in SelectQuantity applies to the next added article only, even during a multi-select.
    ''' </summary>
    Private Sub AddArticle(ByVal article As articolo)
        If _isReadOnly Then Exit Sub
        Dim art As New CaltevexCom.tmpAAs.tmpAA(ArticlesUnitOfWork)
        art.idArticolo = article.idArticolo
        art.gidArticolo = article.gid
        art.descrizione = article.descrizione
        art.qta = _quantity
        art.minuti = article.minuti
        art.Save()
        ArticlesCollection().Add(art)
        RecalculateMinutes()
        _quantity = 1
    End Sub

    ''' <summary>
    ''' Asks for confirmation first. With no focused row a warning is shown and nothing changes;
    ''' otherwise the row is deleted from its session, removed from the collection and minutes are
    ''' recomputed.
    ''' </summary>
    Private Sub DeleteSelectedArticle()
        If _isReadOnly Then Exit Sub
        If DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358736925), ResourceStringResolver.GetString(358794842), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
            Dim Existing = ViewHelpers.GetFocusedRow(Of CaltevexCom.tmpAAs.tmpAA)(ArticlesGridView)
            If Existing Is Nothing Then DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358794687),
                                    ResourceStringResolver.GetString(358734557), MessageBoxButtons.OK, MessageBoxIcon.Exclamation) : Exit Sub
            Existing.Delete()
            ArticlesCollection().Remove(Existing)
            RecalculateMinutes()
        End If
    End Sub

    Private Sub HandleGridKeyDown(ByVal sender As Object, ByVal e As PreviewKeyDownEventArgs)
        If e.KeyCode = Keys.Delete Then DeleteSelectedArticle()
    End Sub
    Private Sub DeleteClick(ByVal sender As Object, ByVal e As EventArgs)
        DeleteSelectedArticle()
    End Sub

    ''' <summary>
    ''' _itemCount comes from an aggregate over tmpAA in ArticlesUnitOfWork. An empty collection
    ''' gives 0 without querying, and an error while evaluating or applying also gives 0; in the
    ''' first two cases ApplyDuration is not reached, so EndDateEdit keeps its value.
    ''' </summary>
    Private Sub RecalculateMinutes()
        If ArticlesCollection.Count = 0 Then
            _itemCount = 0
        Else
            Try
                _itemCount = ArticlesUnitOfWork.Evaluate(Of CaltevexCom.tmpAAs.tmpAA)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358794634)), Nothing)
                ApplyDuration()
            Catch
                _itemCount = 0
            End Try
        End If
    End Sub

    ''' <summary>
    ''' End = start + _itemCount minutes, e.g. start 09:00 with 45 gives 09:45; a total of zero
    ''' leaves the end date alone.
    ''' </summary>
    Private Sub ApplyDuration()
        If _itemCount > 0 Then EndDateEdit.EditValue = DateAdd(DateInterval.Minute, _itemCount, StartDateEdit.EditValue)
    End Sub

    Private Sub SelectQuantity(ByVal sender As Object, ByVal e As EventArgs)
        Using form2 = New DiscountForm
            ' Cancelling the dialog resets the pending quantity to 1.
            If form2.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then _quantity = form2.GetSelectedQuantity Else _quantity = 1
        End Using

    End Sub

    Private Sub AddArticleClick(ByVal sender As Object, ByVal e As EventArgs)
        ' Routed through SelectArticles, so if a customer editor has focus the customer picker
        ' opens instead.
        SelectArticles()
    End Sub

    Private Sub RefreshMinutesClick(ByVal sender As Object, ByVal e As EventArgs)
        RecalculateMinutes()
    End Sub

    ''' <summary>
    ''' If setting the chosen Guid or loading its details throws, the lookup is cleared and the
    ''' details are reloaded, which empties the customer fields.
    ''' </summary>
    Private Sub SelectCustomer()
        Using form2 = New CustomerPickerForm2
            If form2.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then

                Try
                    CustomerLookupEdit.EditValue = form2.GetSelectedGuid
                    LoadCustomerDetails()
                Catch ex As Exception
                    CustomerLookupEdit.EditValue = Nothing
                    LoadCustomerDetails()
                End Try

            End If
        End Using

    End Sub

    ''' <summary>
    ''' Reached from F8 and the add button. Focus on the customer lookup, or on a control whose
    ''' parent is CustomerCodeEdit such as its MaskBox, opens the customer picker; otherwise the
    ''' article picker opens with SetActiveOnly(True).
    ''' </summary>
    Private Sub SelectArticles()
        If _isReadOnly Then Exit Sub

        Dim Used As Windows.Forms.Control = Nothing

        ' An InvalidCastException leaves Used as Nothing, which leads to the article picker.
        Try
            Used = MainLayoutControl.ActiveControl
        Catch ex As InvalidCastException
        End Try


        If Not Used Is Nothing AndAlso (Used.Name = CustomerLookupEdit.Name _
            Or Used.Parent.Name = CustomerCodeEdit.Name) Then
            SelectCustomer()
        Else


            Using FrmGRU = New ArticleSelectionForm2

                FrmGRU.EnableMultiSelect(CaltevexCom.ctlEmissioneDocumento.LoadMultiSelect)
                FrmGRU.SetActiveOnly(True)

                If FrmGRU.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                    ' Each selected id is resolved separately; ids with no article are skipped
                    ' without a message, unlike in SelectArticle.
                    If FrmGRU.IsMultiSelect Then
                        For Each pippo In FrmGRU.SelectedIds
                            Dim art = MainUnitOfWork.GetObjectByKey(Of articolo)(pippo)
                            If Not art Is Nothing Then AddArticle(art)
                        Next

                    Else
                        Dim art = MainUnitOfWork.GetObjectByKey(Of articolo)(FrmGRU.SelectedGuid)
                        If Not art Is Nothing Then AddArticle(art)

                    End If
                End If
            End Using
        End If
    End Sub

    Private Sub HandleKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F8 Then
            SelectArticles()
            e.Handled = True
        End If
    End Sub

#End Region

#Region "Cliente"

    ''' <summary>
    ''' Any error from the key lookup yields Nothing instead of propagating.
    ''' </summary>
    Private Function FindCustomer() As cliente
        Dim adr As cliente = Nothing
        Try
            adr = _dataSession.GetObjectByKey(Of cliente)(CustomerLookupEdit.EditValue)
        Catch
            'not my business
        End Try
        Return adr
    End Function

    ''' <summary>
    ''' Fills the customer panel from the matched cliente and stores it in _customer. With no match
    ''' the text fields are cleared, while _customer and the balance item's visibility keep their
    ''' previous state.
    ''' </summary>
    Private Sub LoadCustomerDetails()
        Dim adr = FindCustomer()
        If adr Is Nothing Then CustomerCodeEdit.Text = String.Empty : NoteEdit.Text = String.Empty : FirstDocumentUserEdit.Text = String.Empty : FirstDocumentDateEdit.Text = String.Empty : AppointmentsCountEdit.Text = String.Empty : AttendedCountEdit.Text = String.Empty : Exit Sub

        _customer = adr

        CustomerCodeEdit.Text = adr.idCliente.ToString


        NoteEdit.Text = adr.note

        'sospeso

        If (adr.sospeso > 0) Then
            BalanceLayoutItem.Visibility = LayoutVisibility.Always
            BalanceEdit.EditValue = adr.sospeso
        Else
            BalanceLayoutItem.Visibility = LayoutVisibility.Never
        End If

        ' A count of zero or below shows a resource text instead of a number.
        If AppointmentCounts.CountAppointmentsSince(adr) <= 0 Then
            AppointmentsCountEdit.Text = ResourceStringResolver.GetString(358707953)
        Else
            AppointmentsCountEdit.Text = AppointmentCounts.CountAppointmentsSince(adr).ToString
        End If

        ' Here only negative values show the text, so an attended count of 0 is displayed as 0.
        If AppointmentCounts.CountAttendedAppointmentsSince(adr) < 0 Then
            AttendedCountEdit.Text = ResourceStringResolver.GetString(358707953)
        Else
            AttendedCountEdit.Text = AppointmentCounts.CountAttendedAppointmentsSince(adr).ToString
        End If

        'Primo


        Using pinco = New DevExpress.Xpo.XPCollection(Of docTes)(_customer.Session, CriteriaOperator.Parse(ResourceStringResolver.GetString(358751419), _customer), New DevExpress.Xpo.SortProperty() {New DevExpress.Xpo.SortProperty(ResourceStringResolver.GetString(358744549) _
                                , DevExpress.Xpo.DB.SortingDirection.Descending)})

            ' With the descending sort, only the docTes that sorts first is loaded; Count is 1 if
            ' the cliente matches any, otherwise 0.
            pinco.TopReturnedObjects = 1
            pinco.Load()

            If pinco.Count = 1 Then
                FirstDocumentDateEdit.Text = pinco(0).dataDoc.ToShortDateString
                ' A docTes without idUtente leaves the user field blank.
                FirstDocumentUserEdit.Text = If(Not pinco(0).idUtente Is Nothing, pinco(0).idUtente.nomeVisualizzato, String.Empty)
            Else
                FirstDocumentDateEdit.Text = String.Empty
                FirstDocumentUserEdit.Text = String.Empty
            End If
        End Using
    End Sub

    Private Sub CustomerChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Reloads only when no cliente is loaded or the lookup's Guid differs from it, so
        ' reselecting the same cliente does no work.
        If _customer Is Nothing Then LoadCustomerDetails() Else If _customer.gid <> CType(CustomerLookupEdit.EditValue, Guid) Then LoadCustomerDetails()
    End Sub

#End Region

#Region "new"
    ''' <summary>
    ''' Saves record through a nested unit of work that is created on demand and always disposed and
    ''' cleared in Finally, so each call starts fresh. A record whose gid is empty is new: it gets a
    ''' Guid, a creation date and, after DirectCast to cliente, the next idCliente from a
    ''' SequenceCounter. success is True only when the commit finishes; on an exception a new
    ''' record's gid goes back to empty, so a retry treats it as new again.
    ''' </summary>
    Friend Sub TrySave(ByRef record As BASE_ALL, ByRef success As Boolean)
        success = False

        If _nestedUnitOfWork Is Nothing Then
            _nestedUnitOfWork = MainUnitOfWork.BeginNestedUnitOfWork
        End If

        Dim num As SequenceCounter = Nothing
        Dim isnew As Boolean

        Try
            ' For a Guid, Nothing means Guid.Empty.
            If record.gid = Nothing Then
                record.gid = Guid.NewGuid
                record.dataCreazione = Date.Now
                isnew = True

                num = New SequenceCounter(_nestedUnitOfWork.DataLayer, ResourceStringResolver.GetString(358649390), ResourceStringResolver.GetString(358649364), Nothing)
                DirectCast(record, cliente).idCliente = num.Increment(False)
            End If
            record.dataUltimaModifica = Date.Now


            record.Save()
            _nestedUnitOfWork.CommitChanges()
            ' num.Save runs only after CommitChanges returns; if the commit throws, the counter is
            ' disposed in Finally without being saved.
            If Not num Is Nothing Then num.Save()

            success = True


        Catch cvEx As DevExpress.Xpo.DB.Exceptions.ConstraintViolationException


            Dim reporter As ErrorReporter = New ErrorReporter(ResourceStringResolver.GetString(358649061), cvEx, ResourceStringResolver.GetString(358648964))
            reporter.ShowErrorDialog(True)

            ' success stays False from the start of the method.
            If isnew Then record.gid = Nothing

        Catch ex As Exception
            Dim reporter As ErrorReporter = New ErrorReporter(ResourceStringResolver.GetString(358750974), ex, ResourceStringResolver.GetString(358649031))
            reporter.ShowErrorDialog(True)
            If isnew Then record.gid = Nothing
            success = False
        Finally
            _nestedUnitOfWork.Dispose()
            _nestedUnitOfWork = Nothing
            If Not num Is Nothing Then
                num.Dispose()
                num = Nothing
            End If
        End Try

    End Sub

#End Region

End Class
