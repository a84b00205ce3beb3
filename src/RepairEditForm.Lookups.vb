' Code-behind for the repair edit form that handles the customer, category, producer, status and
' lab lookups, and saves a new repair record. When the form loads, it either applies a default
' status (new record) or shows the customer's phone numbers (existing record). When a user types a
' value a lookup does not know, the matching ProcessNewValue handler offers to create that record.
' The new record is edited in its own dialog, saved, added to the lookup's collection and assigned
' to Me.Repair. ConfirmDialog either hands the record to an external Validator callback or assigns
' a key, timestamps and a sequence-based code and saves it. Several handlers set private flags
' that the SaveProducer, SaveCategory and SaveLab properties expose to callers.
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Partial Public NotInheritable Class RepairEditForm
    Inherits ToolbarForm

    ''' <summary>
    ''' WithEvents controls for the phone fields, the article grid and the client buttons; being
    ''' WithEvents lets handlers such as NewClientButton_Click bind to them with a Handles clause.
    ''' </summary>
    Friend WithEvents MobileEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PhoneEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MobileItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PhoneItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents MainGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents OpenClientButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ArticlesGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ArticlesView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ArticlesGridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ArticlesToolbarItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents AddArticleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AddArticleItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ArticleColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PriceColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DeleteColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DeleteButtonEdit As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents PriceEditor As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents NewClientButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents NewClientItem As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' Pressing F8 in the customer lookup opens a picker dialog. Only an OK result writes the
    ''' picked key into the lookup; cancelling leaves the current value unchanged.
    ''' </summary>
    Private Sub CustomerLookupKeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles _stateLookUp.KeyDown
        If e.KeyCode = Keys.F8 Then
            Using picker As New CustomerPickerForm2
                If picker.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    Me.GetCustomerLookup().EditValue = picker.GetSelectedGuid()
                End If
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Runs on Load. A record whose gid is still Guid.Empty is treated as new and gets a default
    ''' status, fetched by a fixed key from the resource resolver. An existing record instead fills
    ''' in the customer's phone fields.
    ''' </summary>
    Private Sub InitializeDefaults(sender As Object, e As EventArgs) Handles MyBase.Load
        If Me.Repair.gid = Guid.Empty Then
            Dim stato As CALTEVEX.COM.dati.riparazioneStato = Me.DataSession.GetObjectByKey(Of CALTEVEX.COM.dati.riparazioneStato)(New Guid(ResourceStringResolver.GetString(358709585)))
            ' GetObjectByKey returns Nothing when no row has that key, so in that case the status
            ' lookup is left unset rather than failing.
            If stato IsNot Nothing Then
                Me.GetStatusLookup().EditValue = stato.gid
            End If
        Else
            LoadCustomerInfo()
        End If
    End Sub

    ''' <summary>
    ''' Shown is raised while the form is still finishing its display. BeginInvoke posts
    ''' FocusDescription to the message queue, so it runs only after this handler and the pending
    ''' Shown processing are done.
    ''' </summary>
    Private Sub ScheduleFocus(sender As Object, e As EventArgs) Handles Me.Shown
        Me.BeginInvoke(New MethodInvoker(AddressOf FocusDescription))
    End Sub

    ''' <summary>
    ''' Saves the dialog in stages: validation, an optional warning about a missing customer, then
    ''' one of two save paths.
    ''' </summary>
    Protected Friend Overrides Sub ConfirmDialog()
        ' A failed validation shows a message and returns, leaving the dialog open with nothing
        ' saved.
        If Not Me.GetValidationProvider().Validate() Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358918642), ResourceStringResolver.GetString(358918432), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Return
        End If
        ' AndAlso ensures the Yes/No question is asked only when no customer is selected.
        ' Answering No aborts; answering Yes continues and saves with no customer.
        If Me.GetCustomerLookup().EditValue Is Nothing AndAlso XtraMessageBox.Show(ResourceStringResolver.GetString(358918404), ResourceStringResolver.GetString(358651428), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Return
        End If

        Dim counter As SequenceCounter
        Dim reporter As ErrorReporter
        ' When a Validator callback is set, it decides the outcome. It receives the record and
        ' sets ok by reference, and only ok = True calls the base ConfirmDialog. In that case this
        ' form does no key or code assignment of its own.
        If Me.Validator IsNot Nothing Then
            Dim ok As Boolean = False
            Dim check As ToolbarForm.RecordCheckHandler = Me.Validator
            Dim record As CALTEVEX.COM.dati.BASE_ALL = Me.Repair
            check.Invoke(record, ok)
            If ok Then
                MyBase.ConfirmDialog()
            End If
        Else
            ' The direct-save path accepts only unsaved records: a record that already has a gid
            ' makes it throw instead of saving.
            If Me.Repair.gid <> Guid.Empty Then
                Throw New Exception(ResourceStringResolver.GetString(358814727))
            End If
            counter = Nothing
            Try
                With Me.Repair
                    .gid = Guid.NewGuid()
                    .dataCreazione = DateTime.Now
                    .dataUltimaModifica = DateTime.Now
                    ' The counter is built on the session's data layer. Its incremented value is
                    ' formatted into the repair's codice before the counter and the record are
                    ' saved.
                    counter = New SequenceCounter(Me.DataSession.DataLayer, ResourceStringResolver.GetString(358709547), ResourceStringResolver.GetString(358709521), Guid.Empty)
                    .codice = RepairInvoicing.FormatDocumentNumber(counter.Increment(False))
                    ' The counter is saved before the job, so if counter.Save throws, the job is
                    ' never saved.
                    If counter IsNot Nothing Then
                        counter.Save()
                    End If
                    .Save()
                End With
                ' DialogResult is set only after both saves succeed, so the form closes with OK
                ' only on success.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Catch ex As Exception
                ' Resetting gid to Guid.Empty undoes the key assigned above. Without it, a second
                ' Confirm after an error would hit the gid check and throw instead of retrying.
                Me.Repair.gid = Guid.Empty
                reporter = New ErrorReporter(ResourceStringResolver.GetString(358733807), ex, ResourceStringResolver.GetString(358634157))
                reporter.ShowErrorDialog(True)
            Finally
                ' The Finally block disposes the counter whether the save succeeded or failed. The
                ' counter stays Nothing if the failure happened before it was created.
                If counter IsNot Nothing Then
                    counter.Dispose()
                End If
            End Try
        End If
    End Sub

#Region "Property"
    ''' <summary>
    ''' Reads and writes _isInitializing, which ProducerLookup_ProcessNewValue sets to True after a
    ''' new producer is saved.
    ''' </summary>
    Public Property SaveProducer() As Boolean
        Get
            Return _isInitializing
        End Get
        Set(ByVal value As Boolean)
            _isInitializing = value
        End Set
    End Property

    ''' <summary>
    ''' Reads and writes _categoryChanged, which CategoryLookup_ProcessNewValue sets to True after a
    ''' new category is saved.
    ''' </summary>
    Public Property SaveCategory() As Boolean
        Get
            Return _categoryChanged
        End Get
        Set(ByVal value As Boolean)
            _categoryChanged = value
        End Set
    End Property

    ''' <summary>
    ''' Reads and writes _isLoaded, which LabLookup_ProcessNewValue sets to True after a new lab is
    ''' saved.
    ''' </summary>
    Public Property SaveLab() As Boolean
        Get
            Return _isLoaded
        End Get
        Set(ByVal value As Boolean)
            _isLoaded = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the ArticleRows list instance itself, not a copy, so a caller that changes it
    ''' changes the form's own list.
    ''' </summary>
    Public ReadOnly Property Articles() As List(Of clsRiparazioneArticolo)
        Get
            Return ArticleRows
        End Get
    End Property

    ''' <summary>
    ''' Returns the FileRows list instance itself, so a caller shares it with the form.
    ''' </summary>
    Public ReadOnly Property Files() As List(Of clsRiparazioneFile)
        Get
            Return FileRows
        End Get
    End Property


    ''' <summary>
    ''' Exposes the _deletedArticleIds list by reference; callers read and modify the same list the
    ''' form holds.
    ''' </summary>
    Friend ReadOnly Property DeletedArticleIds As List(Of Guid)
        Get
            Return _deletedArticleIds
        End Get
    End Property


    ''' <summary>
    ''' Exposes the _deletedFileIds list by reference, the same way as DeletedArticleIds.
    ''' </summary>
    Friend ReadOnly Property DeletedFileIds As List(Of Guid)
        Get
            Return _deletedFileIds
        End Get
    End Property


    ''' <summary>
    ''' Fills the mobile and phone boxes from the currently selected customer, or clears both when
    ''' none resolves. Load, the customer edit button and every EditValueChanged on the customer
    ''' lookup call this method.
    ''' </summary>
    Private Sub LoadCustomerInfo()
        Dim mcliente As CALTEVEX.COM.dati.cliente = GetCustomerByKey()
        If mcliente IsNot Nothing Then
            ' Concatenating String.Empty turns a Nothing value into "", so a customer with no
            ' mobile number shows an empty box instead of failing.
            Me.GetCustomerMobileEdit().Text = mcliente.mobile & String.Empty
            Me.GetCustomerPhoneEdit().Text = mcliente.telefono & String.Empty
        Else
            Me.GetCustomerMobileEdit().Text = String.Empty
            Me.GetCustomerPhoneEdit().Text = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' Resolves the lookup's EditValue to a customer in DataSession. It returns Nothing when there
    ''' is no session, no value, or DBNull.
    ''' </summary>
    Private Function GetCustomerByKey() As CALTEVEX.COM.dati.cliente
        Dim mRet As CALTEVEX.COM.dati.cliente = Nothing

        If Me.DataSession Is Nothing Then Return Nothing
        If Me.GetCustomerLookup().EditValue Is Nothing Or Me.GetCustomerLookup().EditValue Is System.DBNull.Value Then Return Nothing
        ' Any exception from the key lookup, such as an EditValue of the wrong key type, is
        ' swallowed, so the caller simply gets Nothing.
        Try
            mRet = Me.DataSession.GetObjectByKey(Of CALTEVEX.COM.dati.cliente)(Me.GetCustomerLookup().EditValue)
        Catch
        End Try

        Return mRet
    End Function

    ''' <summary>
    ''' Edits the selected customer in a dialog. On OK, it refreshes the copies this form shows.
    ''' </summary>
    Private Sub EditCustomerClick(sender As System.Object, e As System.EventArgs) Handles _searchButton.Click
        Dim mcliente As CALTEVEX.COM.dati.cliente = GetCustomerByKey()
        If mcliente IsNot Nothing Then

            ' The customer is re-fetched by gid in a separate Session, so the dialog edits a
            ' different object instance from the one the form's lookups hold.
            Using s As New Session
                Dim NewCliente As CALTEVEX.COM.dati.cliente = s.GetObjectByKey(Of CALTEVEX.COM.dati.cliente)(mcliente.gid)
                If NewCliente IsNot Nothing Then
                    Try
                        Using myf As New CustomerForm(NewCliente, AddressOf Me.WriteSaveState)
                            If myf.ShowDialog(Me.ParentForm) = Windows.Forms.DialogResult.OK Then
                                ' After a confirmed edit, the original instance is reloaded in the
                                ' repairs collection's session and the customers collection is
                                ' reloaded, so the lookup and the phone fields show the saved
                                ' values.
                                Me.GetRepairsCollection().Session.Reload(mcliente)

                                Me.GetCustomersCollection().Reload()
                                LoadCustomerInfo()
                            End If
                        End Using
                    Catch ex As Exception
                        Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358918182), ex, ResourceStringResolver.GetString(358634157))
                        reporter.ShowErrorDialog(True)
                    End Try
                End If
            End Using

        End If
    End Sub

    Private Sub NewClientButton_Click(sender As System.Object, e As System.EventArgs) Handles NewClientButton.Click
        ''inserimento cliente
        Me.InsertNewCustomer(System.String.Empty)
    End Sub

    ''' <summary>
    ''' Offers to create a category from text typed into the lookup. An empty entry clears the
    ''' lookup's EditValue instead.
    ''' </summary>
    Private Sub CategoryLookup_ProcessNewValue(sender As Object, e As ProcessNewValueEventArgs) Handles _countryLookup.ProcessNewValue
        If e.DisplayValue.ToString = String.Empty Then
            Me.GetCategoryLookup().EditValue = Nothing
            Return
        End If

        If XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358805099), e.DisplayValue.ToString), ResourceStringResolver.GetString(358804890), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

            Dim mOggetto As CALTEVEX.COM.dati.Merceologiche = Nothing

            Dim s As Session = Nothing
            ' The type checks are exact, so subclasses do not match. For a UnitOfWork or
            ' NestedUnitOfWork, the new object is created and saved in a separate Session, which
            ' keeps the save out of the form's unit of work. For any other session, the object is
            ' created directly in DataSession.
            If Me.DataSession.GetType Is GetType(NestedUnitOfWork) Or Me.DataSession.GetType Is GetType(UnitOfWork) Then
                s = New Session
                mOggetto = New CALTEVEX.COM.dati.Merceologiche(s)
            Else
                mOggetto = New CALTEVEX.COM.dati.Merceologiche(Me.DataSession)
            End If

            mOggetto.descrizione = e.DisplayValue.ToString

            Using myF As New CategoryEditForm(mOggetto, Nothing)
                If myF.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Try
                        mOggetto.Save()
                        If s IsNot Nothing Then
                            ' The saved object belongs to the separate Session, so it is fetched
                            ' again by gid from DataSession. That lets the collection and
                            ' Me.Repair reference an object from their own session.
                            Dim NewParent = Me.DataSession.GetObjectByKey(Of CALTEVEX.COM.dati.Merceologiche)(mOggetto.gid)
                            Me.GetCategoriesCollection().Add(NewParent)
                            Me.GetCategoriesCollection().Reload()

                            Me.GetCategoryLookup().Text = mOggetto.descrizione
                            Me.Repair.merceologica = NewParent
                        Else
                            Me.GetCategoriesCollection().Add(mOggetto)
                            Me.GetCategoriesCollection().Reload()

                            Me.GetCategoryLookup().Text = mOggetto.descrizione
                            Me.Repair.merceologica = mOggetto
                        End If
                        Me._categoryChanged = True
                    Catch ex As Exception
                        Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358640676), ex, ResourceStringResolver.GetString(358733807))
                        reporter.ShowErrorDialog(True)
                    End Try
                End If
            End Using
            ' The separate Session is disposed only after the dialog and the save are finished.
            ' This runs whether the user confirmed or cancelled.
            If s IsNot Nothing Then s.Dispose()

        End If

    End Sub

    ''' <summary>
    ''' Offers to create a producer from typed text, using the same separate-session pattern as the
    ''' category handler. Empty text returns without changing anything.
    ''' </summary>
    Private Sub ProducerLookup_ProcessNewValue(sender As Object, e As ProcessNewValueEventArgs) Handles _regionLookup.ProcessNewValue
        If e.DisplayValue.ToString = String.Empty Then Return

        If XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358804961), e.DisplayValue.ToString), ResourceStringResolver.GetString(358804780), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

            Dim mOggetto As CALTEVEX.COM.dati.produttori = Nothing

            Dim s As Session = Nothing
            If Me.DataSession.GetType Is GetType(NestedUnitOfWork) Or Me.DataSession.GetType Is GetType(UnitOfWork) Then
                s = New Session
                mOggetto = New CALTEVEX.COM.dati.produttori(s)
            Else
                mOggetto = New CALTEVEX.COM.dati.produttori(Me.DataSession)
            End If

            mOggetto.descrizione = e.DisplayValue.ToString

            Using myF As New ProducerEditForm(mOggetto, Nothing)
                If myF.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Try
                        mOggetto.Save()
                        If s IsNot Nothing Then
                            Dim NewParent = Me.DataSession.GetObjectByKey(Of CALTEVEX.COM.dati.produttori)(mOggetto.gid)
                            Me.GetProducersCollection().Add(NewParent)
                            Me.GetProducersCollection().Reload()

                            ' In this branch both Text and EditValue are set from the re-fetched
                            ' producer, so the lookup points at its gid.
                            Me.GetProducerLookup().Text = NewParent.descrizione
                            Me.GetProducerLookup().EditValue = NewParent.gid
                            Me.Repair.produttore = NewParent
                        Else
                            Me.GetProducersCollection().Add(mOggetto)
                            Me.GetProducersCollection().Reload()

                            Me.GetProducerLookup().Text = mOggetto.descrizione
                            Me.Repair.produttore = mOggetto
                        End If
                        Me._isInitializing = True
                    Catch ex As Exception
                        Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358733807), ex, ResourceStringResolver.GetString(358634157))
                        reporter.ShowErrorDialog(True)
                    End Try
                End If
            End Using
            If s IsNot Nothing Then s.Dispose()

        End If

    End Sub

    ''' <summary>
    ''' Creates a customer whose descrizione starts as citta. That is the typed lookup text from
    ''' CustomerLookup_ProcessNewValue, or "" from NewClientButton_Click.
    ''' </summary>
    Private Sub InsertNewCustomer(ByVal citta As String)
        Dim mOggetto As CALTEVEX.COM.dati.cliente = Nothing
        Dim s As Session = Nothing

        ' Uses the same session choice as the lookup handlers: a UnitOfWork or NestedUnitOfWork
        ' gets a separate Session that is disposed at the end.
        If Me.DataSession.GetType Is GetType(NestedUnitOfWork) Or Me.DataSession.GetType Is GetType(UnitOfWork) Then
            s = New Session
            mOggetto = New CALTEVEX.COM.dati.cliente(s)
        Else
            mOggetto = New CALTEVEX.COM.dati.cliente(Me.DataSession)
        End If
        mOggetto.descrizione = citta

        Using myf As New CustomerForm(mOggetto, AddressOf ReadSaveState)
            If myf.ShowDialog(Me.ParentForm) = Windows.Forms.DialogResult.OK Then
                Try
                    mOggetto.Save()
                    If s IsNot Nothing Then
                        Dim NewCliente As CALTEVEX.COM.dati.cliente = Me.DataSession.GetObjectByKey(Of CALTEVEX.COM.dati.cliente)(mOggetto.gid)
                        Me.GetCustomersCollection().Add(NewCliente)
                        Me.GetCustomersCollection().Reload()
                        Me.Repair.cliente = NewCliente
                    Else
                        Me.GetCustomersCollection().Add(mOggetto)
                        Me.GetCustomersCollection().Reload()
                        Me.Repair.cliente = mOggetto
                    End If
                    ' The lookup is set to the new gid in both branches; the gid is the same key
                    ' whichever session the object was loaded from.
                    Me.GetCustomerLookup().EditValue = mOggetto.gid
                    Me.GetEditCustomerButton().Enabled = False
                Catch ex As Exception
                    Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358751358), ex, ResourceStringResolver.GetString(358634157))
                    reporter.ShowErrorDialog(False)
                End Try
            Else

                ' Cancelling the customer dialog clears both the repair's customer and the lookup,
                ' so the lookup keeps no typed text and no previous selection.
                Me.Repair.cliente = Nothing
                Me.GetCustomerLookup().EditValue = Nothing

            End If
        End Using
        If s IsNot Nothing Then s.Dispose()
    End Sub


    ''' <summary>
    ''' Asks whether to create a customer from the unknown text. The prompt combines the typed value
    ''' with a second resource string.
    ''' </summary>
    Private Sub CustomerLookup_ProcessNewValue(sender As Object, e As ProcessNewValueEventArgs) Handles _stateLookUp.ProcessNewValue
        If e.DisplayValue.ToString = String.Empty Then Return

        Dim c As String = String.Format(ResourceStringResolver.GetString(358918322), e.DisplayValue, ResourceStringResolver.GetString(358635765))

        If XtraMessageBox.Show(c, ResourceStringResolver.GetString(358751448), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            ' The lookup's text and value are cleared and its popup closed before the customer
            ' dialog opens. Afterwards the lookup holds the new customer's gid or, after a cancel,
            ' nothing.
            Me.GetCustomerLookup().Text = String.Empty
            Me.GetCustomerLookup().EditValue = Nothing
            Me.GetCustomerLookup().ClosePopup()
            Me.InsertNewCustomer(e.DisplayValue.ToString)
        End If
    End Sub

    ''' <summary>
    ''' Offers to create a lab from typed text, following the same create, save, re-fetch and assign
    ''' steps as the producer handler. The result is stored in Me.Repair.labExt.
    ''' </summary>
    Private Sub LabLookup_ProcessNewValue(sender As Object, e As ProcessNewValueEventArgs) Handles _groupLookup.ProcessNewValue
        If e.DisplayValue.ToString = String.Empty Then Return

        If XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358918394), e.DisplayValue.ToString), ResourceStringResolver.GetString(358804780), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

            Dim mOggetto As CALTEVEX.COM.dati.riparazioneLaboratorio = Nothing

            Dim s As Session = Nothing
            If Me.DataSession.GetType Is GetType(NestedUnitOfWork) Or Me.DataSession.GetType Is GetType(UnitOfWork) Then
                s = New Session
                mOggetto = New CALTEVEX.COM.dati.riparazioneLaboratorio(s)
            Else
                mOggetto = New CALTEVEX.COM.dati.riparazioneLaboratorio(Me.DataSession)
            End If

            mOggetto.descrizione = e.DisplayValue.ToString

            Using myF As New RepairLabForm(mOggetto, Nothing)
                If myF.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Try
                        mOggetto.Save()
                        If s IsNot Nothing Then
                            Dim NewParent = Me.DataSession.GetObjectByKey(Of CALTEVEX.COM.dati.riparazioneLaboratorio)(mOggetto.gid)
                            Me.GetLabsCollection().Add(NewParent)
                            Me.GetLabsCollection().Reload()

                            Me.GetLabLookup().Text = NewParent.descrizione
                            Me.GetLabLookup().EditValue = NewParent.gid
                            Me.Repair.labExt = NewParent
                        Else
                            Me.GetLabsCollection().Add(mOggetto)
                            Me.GetLabsCollection().Reload()

                            Me.GetLabLookup().Text = mOggetto.descrizione
                            Me.Repair.labExt = mOggetto
                        End If
                        Me._isLoaded = True
                    Catch ex As Exception
                        Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358733807), ex, ResourceStringResolver.GetString(358634157))
                        reporter.ShowErrorDialog(True)
                    End Try
                End If
            End Using
            If s IsNot Nothing Then s.Dispose()

        End If
    End Sub

    ''' <summary>
    ''' Keeps the phone fields in sync with each change of the customer lookup's value, including
    ''' values set by code such as the F8 picker.
    ''' </summary>
    Private Sub CustomerLookupEditValueChanged(sender As Object, e As EventArgs) Handles _stateLookUp.EditValueChanged
        LoadCustomerInfo()
    End Sub

    ''' <summary>
    ''' An empty handler with no Handles clause; it has no effect when it is called.
    ''' </summary>
    Private Sub IgnoreEvent(sender As Object, e As EventArgs)
    End Sub

#End Region
End Class
