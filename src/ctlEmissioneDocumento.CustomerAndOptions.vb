' Resolves the text typed in the search box to a cliente, lets the user create a new customer when
' nothing matches, writes a document and its rows to an XML export file, and reads and writes the
' control's persisted options. SearchClient narrows the match through the in-memory client
' collection, then two session lookups, then a selection dialog. When nothing is found it offers
' SaveNewClient, which opens CustomerForm with SaveClientRecord as its save callback and
' afterwards records the form's pending fidelity points. RefreshClientInfo pushes the current
' _customer into the editors. It does this after every successful lookup, creation or edit. State
' shared across these methods lives in _customer, _clientLoaded, _clientTypeId and _unitOfWork,
' while the options region passes a key, a default and a section to the settings object for each
' value.
Imports CALTEVEX.COM.dati
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraLayout.Utils
Imports System.Xml


Partial Public Class ctlEmissioneDocumento
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements IActivatable


#Region "DTD XML scontrino"

    ''' <summary>
    ''' Writes the header of t as attributes of a root element, then one node per row, to the
    ''' exports path. The writer is closed in Finally so the file handle is released even when a row
    ''' write throws.
    ''' </summary>
    Friend Shared Sub BuildDocumentXml(ByVal t As docTes)
        Dim w As New XmlTextWriter(AppPaths.GetExportsPath(), System.Text.Encoding.UTF8)
        Try
        ' The True argument marks the XML declaration as standalone. Formatting and Indentation
        ' are set before any element is written, so they apply to the whole output.
        w.WriteStartDocument(True)
        w.Formatting = System.Xml.Formatting.Indented
        w.Indentation = 3
        'Write the Root Element.
        w.WriteStartElement(ResourceStringResolver.GetString(358660502))
        w.WriteAttributeString(ResourceStringResolver.GetString(358751569), t.numDoc)

        ' The customer-data attribute is left out entirely when the value is blank, rather than
        ' written empty.
        If Not String.IsNullOrWhiteSpace(t.datiCliente) Then
            w.WriteAttributeString(ResourceStringResolver.GetString(358751554), t.datiCliente)
        End If

        For Each rig As docRig In t.docRigs
            ' Rows with no article go to scriviNodoDaDocRow_reso with only their cash description.
            ' Article rows dereference idDipartimento, so each of them must have a department.
            If rig.idArticolo Is Nothing Then
                DateFormatter.scriviNodoDaDocRow_reso(w, rig.desCassa)
            Else
                DateFormatter.scriviNodoDaDocRow(w, rig.idDipartimento.idDipartimento, rig.Qta, rig.listinoIvato, rig.desCassa)
            End If
        Next rig
        'Write Close tag for Root element.
        w.WriteEndElement()
        w.WriteEndDocument()
        Finally
            w.Close()
        End Try
        w = Nothing

    End Sub

#End Region

    ''' <summary>
    ''' Drops the session's identity map so the reloads below fetch fresh objects instead of cached
    ''' instances. The article collection gets its criteria after the first Reload, so the last load
    ''' is the one filtered by ExcludedOrNotSoldCriteria.
    ''' </summary>
    Public Sub onActivate() Implements IActivatable.onActivate
        GetMainSession().DropIdentityMap()
        GetSecondaryCollection().Reload()
        GetSecondaryView().Reload()
        GetArticleCollection().Reload()
        GetArticleCollection().Criteria = ArticleStock.ExcludedOrNotSoldCriteria()
        GetArticleCollection().Reload()

        ' With auto print on, the article list is capped at 100 objects and loaded again with that
        ' cap.
        If _autoPrint Then
            GetArticleCollection().TopReturnedObjects = 100
            GetArticleCollection().Reload()
        End If


    End Sub


    ''' <summary>
    ''' Validating handler of the search edit. Blank text falls back to the default customer. When
    ''' _clientLoaded was set by SaveNewClient, this one validation pass is consumed and the flag
    ''' cleared without searching.
    ''' </summary>
    Private Sub SearchClient(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        If String.IsNullOrWhiteSpace(GetSearchEdit().Text) Then
            ClearClient()
            Exit Sub
        End If
        If _clientLoaded Then
            _clientLoaded = False
            Exit Sub
        End If

        _customer = Nothing
        ' The filter runs over the already loaded _clientCollection with the typed text as
        ' parameter. Only exactly one match is taken directly; zero or several matches fall
        ' through to the database queries below.
        _clientCollection.Filter = CriteriaOperator.Parse(ResourceStringResolver.GetString(358743909), GetSearchEdit().Text)
        If _clientCollection.Count = 1 Then
            _customer = GetMainSession().GetObjectByKey(Of cliente)(_clientCollection(0).id)
        Else
            _customer = GetMainSession().FindObject(Of cliente)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358751563), GetSearchEdit().Text))
            If _customer Is Nothing Then
                ' This FindObject result is replaced by the collection below whenever cc returns
                ' zero or one object. With several matches this method does not reassign _customer
                ' after SelectCustomer.
                _customer = GetMainSession().FindObject(Of cliente)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358751419), GetSearchEdit().Text))
                ' The temporary collection is initialized through BeginInit/EndInit before its
                ' criteria are set. LoadingEnabled lets Count trigger the load, and the Using
                ' block disposes it.
                Using cc As New XPCollection(_components)
                    CType(cc, System.ComponentModel.ISupportInitialize).BeginInit()
                    cc.ObjectType = GetType(cliente)
                    cc.Session = GetMainSession()
                    CType(cc, System.ComponentModel.ISupportInitialize).EndInit()
                    cc.Criteria = CriteriaOperator.Parse(ResourceStringResolver.GetString(358751419), GetSearchEdit().Text)
                    cc.LoadingEnabled = True
                    If cc.Count = 0 Then
                        _customer = Nothing
                    ElseIf cc.Count = 1 Then
                        _customer = CType(cc(0), cliente)
                    ElseIf cc.Count > 1 Then
                        SelectCustomer(cc)
                        _clientLoaded = False
                    End If
                End Using
            End If
        End If

        ' A resolved customer ends the search here. Otherwise the caption is hidden and the user
        ' is asked whether to create a customer from the typed text.
        If Not _customer Is Nothing Then
            RefreshClientInfo()
            Exit Sub
        End If


        GetCaptionItem().Visibility = LayoutVisibility.Never
        If XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358751401), GetSearchEdit().Text, ResourceStringResolver.GetString(358635765)), ResourceStringResolver.GetString(358751448), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            ' Validation is cancelled only when SaveNewClient reports a failed save, which keeps
            ' focus in the search edit. A cancelled form does not cancel validation.
            If Not SaveNewClient() Then
                e.Cancel = True
                Exit Sub
            End If
        Else
            ClearClient()
        End If

    End Sub
    ''' <summary>
    ''' The button path ignores the result of SaveNewClient, so a failed save leaves focus handling
    ''' to the form.
    ''' </summary>
    Private Sub OnNewClientButton(sender As Object, e As ButtonPressedEventArgs)
        SaveNewClient()
    End Sub

    ''' <summary>
    ''' Returns True on a successful save and also when the form is dismissed (after ClearClient).
    ''' It returns False only when saving the customer or its fidelity points throws.
    ''' </summary>
    Private Function SaveNewClient() As Boolean
        Dim c As New cliente(GetMainSession())
        ' SaveClientRecord is passed as the form's RecordCheckHandler, so the form's record saving
        ' is routed to that method.
        Using f As New CustomerForm(c, New ToolbarForm.RecordCheckHandler(AddressOf SaveClientRecord))
            If f.ShowDialog(Me.ParentForm) = DialogResult.OK Then
                Try
                    c.Save()
                    ' Registering the new id, and below the card number when one is set, lets
                    ' later searches match this customer in _clientCollection without a query.
                    _clientCollection.Add(New testClass(GetMainSession(), c.gid, c.idCliente))
                    'colleziona che si debba assegnare punti fedelta
                    'per ogni fidpunto...
                    If Not f.GetPendingMovements() Is Nothing AndAlso f.GetPendingMovements().Count > 0 Then
                        For Each i In f.GetPendingMovements()
                            ' Each pending movement becomes one fidelityPunto with a fresh gid,
                            ' the movement's issue date as creation date, GetSequence as points,
                            ' this customer and the point-of-sale sigla. A movement type is looked
                            ' up only when the token id is not Guid.Empty.
                            Dim fp As New fidelityPunto(GetMainSession())
                            fp.gid = System.Guid.NewGuid()
                            fp.dataCreazione = i.GetIssuedAt()
                            fp.dataUltimaModifica = Date.Now
                            fp.punti = i.GetSequence()
                            If i.GetTokenId() <> System.Guid.Empty Then
                                Dim tm = GetMainSession().GetObjectByKey(Of fidelityTipiMovimento)(i.GetTokenId())
                                fp.tipoMovimento = tm
                            End If
                            fp.cliente = c
                            fp.siglaPV = ReportCompanyData.GetSiglaPv()
                            fp.Save()
                        Next i
                    End If
                    If Not String.IsNullOrWhiteSpace(c.tessera) Then
                        _clientCollection.Add(New testClass(GetMainSession(), c.gid, c.tessera))
                    End If
                    ' GetMainTextEdit().Focus() below moves focus off the search edit and raises
                    ' its validation. _clientLoaded makes SearchClient skip that one pass instead
                    ' of searching the id again.
                    GetSearchEdit().Text = c.idCliente
                    _customer = c
                    Me._clientLoaded = True
                    RefreshClientInfo()
                    ' The privacy report is offered only when its setting is on.
                    If AppHelpers.GetPrivacyReportEnabled() Then
                        If XtraMessageBox.Show(ResourceStringResolver.GetString(358751294), ResourceStringResolver.GetString(358751258), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                            AppHelpers.PrintPrivacyReport(_customer)
                        End If


                    End If
                    GetMainTextEdit().Focus()
                    Return True
                Catch ex As Exception
                    ' Any failure is reported in a non-terminating dialog and turned into False
                    ' for the caller.
                    Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358751358), ex, ResourceStringResolver.GetString(358634157))
                    reporter.ShowErrorDialog(False)
                    Return False
                End Try
            Else
                ClearClient()
                Return True
            End If
        End Using
    End Function
    ''' <summary>
    ''' Refreshes the customer panel from _customer. The parent form must be a DocumentIssueForm,
    ''' because the CType to it throws otherwise. _customerServices is created on first use and
    ''' requeried for the current customer at the end.
    ''' </summary>
    Private Sub RefreshClientInfo()
        GetDocumentLabel().Text = ResourceStringResolver.GetString(358647789)
        If _customerServices Is Nothing Then _customerServices = New DevExpress.Xpo.XPCollection(Of clienteServizi)(GetMainSession())
        CType(Me.ParentForm, DocumentIssueForm).CloseAlert()
        If Not _customer Is Nothing Then


            Dim sospesoNetto As Decimal = 0.0

            ' Only a positive balance shows the caption. For example, a sospeso of 12.50 makes the
            ' caption visible with the formatted amount, while 0 or a negative value hides it and
            ' empties the label.
            If _customer.sospeso > sospesoNetto Then
                GetCaptionItem().Visibility = LayoutVisibility.Always

                GetCaptionLabel().Text = String.Format(ResourceStringResolver.GetString(358724838), _customer.sospeso)
            Else
                GetCaptionItem().Visibility = LayoutVisibility.OnlyInCustomization
                GetCaptionLabel().Text = String.Empty
            End If
            GetSearchEdit().EditValue = _customer.idCliente
            GetWebLinkEditor().EditValue = _customer.RagioneSociale & String.Empty
            GetNotesEditor().Text = _customer.note & String.Empty
            UpdateReceiptMode()

            If Not _customer.idTipoCliente Is Nothing Then
                ' Rows are recalculated only when the document already has rows, a previous
                ' customer type was recorded, and the new type differs. For example, switching
                ' from type A to type B with three rows recalculates them, but the first customer
                ' after a clear (Empty) does not.
                If GetTempDocuments().Count <> 0 AndAlso _clientTypeId <> Guid.Empty AndAlso _clientTypeId <> _customer.idTipoCliente.gid Then
                    RecalculateDocumentRows()
                End If
                _clientTypeId = _customer.idTipoCliente.gid
                ' The clock item shows the type's price list only in ListinoCliente display mode,
                ' with a fallback text when the type has no list.
                If _captionMode = SalesDiscounts.DisplayMode.ListinoCliente Then
                    If Not _customer.idTipoCliente.listino Is Nothing Then
                        GetClockItem().Caption = _customer.idTipoCliente.listino.descrizione
                    Else
                        GetClockItem().Caption = ResourceStringResolver.GetString(358751165)
                    End If
                End If
            Else
                ' A customer without a type is accepted after an information message, and
                ' _clientTypeId takes ColorGuidCatalog's first guid.
                XtraMessageBox.Show(ResourceStringResolver.GetString(358751144), ResourceStringResolver.GetString(358751169), MessageBoxButtons.OK, MessageBoxIcon.Information)
                _clientTypeId = ColorGuidCatalog.GetFirstGuid()
            End If
            ' Ids of 100 and above count as registered customers here, as in UpdateReceiptMode and
            ' OpenClientEditor. For example, id 100 loads points and last visit, while id 99
            ' leaves the label at its reset text.
            If _customer.idCliente > 99 Then
                Try
                    ' _documentNumber receives the customer's loyalty points, which the label then
                    ' shows. A failure is reported and the label keeps the text set at the top of
                    ' the method.
                    _documentNumber = LoyaltyPoints.GetCustomerPoints(_customer, Nothing)
                    GetDocumentLabel().Text = CStr(_documentNumber)
                Catch ex As Exception
                    Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358751022), ex, ResourceStringResolver.GetString(358751093))
                    reporter.ShowErrorDialog(True)
                End Try


                Try
                    ' Without a last visit a fixed text is shown, otherwise the short date. Any
                    ' error while reading it just blanks the field.
                    If _customer.ultimaVisita Is Nothing Then
                        GetDescriptionEdit().Text = ResourceStringResolver.GetString(358750882)
                    Else
                        GetDescriptionEdit().Text = _customer.ultimaVisita.Value.ToShortDateString()
                    End If
                Catch ex2 As Exception
                    GetDescriptionEdit().Text = String.Empty
                End Try

            End If

            _customerServices.Criteria = CriteriaOperator.Parse(ResourceStringResolver.GetString(358750888), _customer)
            _customerServices.Reload()
        Else
            ' Clearing _clientTypeId means the next customer loaded will not trigger a row
            ' recalculation.
            GetSearchEdit().EditValue = String.Empty
            GetWebLinkEditor().Text = String.Empty
            GetNotesEditor().Text = String.Empty
            GetDescriptionEdit().Text = String.Empty
            _clientTypeId = Guid.Empty
        End If
    End Sub

    ''' <summary>
    ''' Loads the default customer by its fixed guid. If that record is missing, GetObjectByKey
    ''' yields Nothing and RefreshClientInfo clears the fields. UpdateReceiptMode runs again here so
    ''' the receipt mode is set in that case too.
    ''' </summary>
    Private Sub ClearClient()
        _customer = GetMainSession().GetObjectByKey(Of cliente)(AppHelpers.DefaultGuid())
        RefreshClientInfo()
        GetSearchEdit().SelectAll()
        UpdateReceiptMode()
    End Sub

    ''' <summary>
    ''' Save callback for CustomerForm, which reports success through the ByRef flag, set True only
    ''' after CommitChanges. A nested unit of work is started if none exists and is always disposed
    ''' and cleared in Finally, so the next call starts a new one.
    ''' </summary>
    Friend Sub SaveClientRecord(ByRef t As BASE_ALL, ByRef bool As Boolean)
        Dim gSealed As Boolean = False
        Dim objID As SequenceCounter = Nothing
        bool = False
        If _unitOfWork Is Nothing Then
            _unitOfWork = GetMainSession().BeginNestedUnitOfWork
        End If
        Try
            ' An Empty gid marks a new record. It gets a gid, a creation date and the next
            ' idCliente from the sequence counter, so t must be a cliente in this case.
            If t.gid = Guid.Empty Then
                t.gid = Guid.NewGuid
                t.dataCreazione = Date.Now
                gSealed = True
                objID = New SequenceCounter(_unitOfWork.DataLayer, ResourceStringResolver.GetString(358649390), ResourceStringResolver.GetString(358649364), Guid.Empty)
                CType(t, cliente).idCliente = objID.Increment(False)
            End If
            t.dataUltimaModifica = Date.Now
            t.Save()
            _unitOfWork.CommitChanges()
            ' The counter is saved only after the commit succeeded.
            If Not objID Is Nothing Then objID.Save()
            bool = True
        Catch exco As DevExpress.Xpo.DB.Exceptions.ConstraintViolationException
            Dim clerr = New ErrorReporter(ResourceStringResolver.GetString(358649061), exco, ResourceStringResolver.GetString(358648964))
            clerr.ShowErrorDialog(True)
            ' gSealed restores the gid to Empty on failure, so a retry is again treated as a new
            ' record and draws a fresh id.
            If gSealed Then
                t.gid = Guid.Empty

            End If
        Catch ex2 As Exception
            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358750974), ex2, ResourceStringResolver.GetString(358649031))
            reporter.ShowErrorDialog(True)
            If gSealed Then
                t.gid = Guid.Empty
            End If
            bool = False
        Finally
            _unitOfWork.Dispose()
            _unitOfWork = Nothing
            If Not objID Is Nothing Then
                objID.Dispose()
                objID = Nothing
            End If

        End Try


    End Sub

    ''' <summary>
    ''' Opens the editor only for a loaded customer with id 100 or above; otherwise a warning is
    ''' shown. After OK the balance is recomputed, the object is re-read from the session's store
    ''' and the panel refreshed, in that order.
    ''' </summary>
    Private Sub OpenClientEditor(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs)
        If _customer Is Nothing Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358651428), ResourceStringResolver.GetString(358750928), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        ElseIf _customer.idCliente < 100 Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358750925), ResourceStringResolver.GetString(358750928), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        Else
            Using c As New CustomerForm(_customer, AddressOf SaveClientRecord)
                If c.ShowDialog(Me.ParentForm) = DialogResult.OK Then
                    _customer.calcolaSospeso(True)
                    GetMainSession().Reload(_customer)
                    RefreshClientInfo()

                End If
            End Using
        End If
    End Sub

    Private Sub ShowHelpBeak(sender As Object, e As EventArgs)
        GetFlyoutPanel1().ShowBeakForm(False)

    End Sub

    Private Sub HideHelpBeak()
        GetFlyoutPanel1().HideBeakForm(False)

    End Sub

    Private Sub ShowSettingsDialog()
        Using rep As New CashMovementForm
            rep.ShowDialog(ParentForm)
        End Using
    End Sub

    ''' <summary>
    ''' Articolo focuses the article edit. Every other stored value focuses the customer search
    ''' edit.
    ''' </summary>
    Friend Sub FocusInputControl()
        Select Case _focusTarget
            Case FocusTarget.Articolo
                GetMainTextEdit().Focus()
            Case Else
                GetSearchEdit().Focus()
        End Select
    End Sub

    ''' <summary>
    ''' Clears _fiscalCode on every call, then sets the include check from _scontrinoMode. MAI also
    ''' hides the check and its layout item, and no other branch shows them again. For
    ''' SE_CLIENTE_REGISTRATO, a customer with id 150 checks the box, while id 42 or no customer
    ''' leaves it unchecked.
    ''' </summary>
    Friend Sub UpdateReceiptMode()

        _fiscalCode = String.Empty
        Select Case _scontrinoMode
            Case eSCONTRINO_PARLANTE.SEMPRE
                GetIncludeCheck().Checked = True
            Case eSCONTRINO_PARLANTE.MAI
                GetIncludeCheck().Visible = False
                GetLayoutItemCheck().Visibility = LayoutVisibility.OnlyInCustomization
            Case eSCONTRINO_PARLANTE.SU_RICHIESTA
                GetIncludeCheck().Checked = False
            Case eSCONTRINO_PARLANTE.SE_CLIENTE_REGISTRATO
                If Not _customer Is Nothing AndAlso _customer.idCliente > 99 Then
                    GetIncludeCheck().Checked = True
                Else
                    GetIncludeCheck().Checked = False
                End If
            Case Else
                GetIncludeCheck().Checked = False
        End Select

    End Sub


#Region "option"

    ''' <summary>
    ''' Each option getter passes the key, a default and the shared section to getValue and returns
    ''' the result. Each setter writes under the same key and section. Here the default is
    ''' FocusTarget.Articolo.
    ''' </summary>
    Friend Shared Function LoadFocusTarget() As FocusTarget
        Dim cfg = SettingsProvider.GetSettings()
        Dim dummy As FocusTarget = FocusTarget.Articolo
        dummy = cfg.getValue(ResourceStringResolver.GetString(358750720), dummy, ResourceStringResolver.GetString(358660329))
        cfg = Nothing
        Return dummy
    End Function

    Friend Shared Sub SaveFocusTarget(ByVal setto As FocusTarget)
        Dim cfg = SettingsProvider.GetSettings()
        cfg.setValue(ResourceStringResolver.GetString(358750720), setto, ResourceStringResolver.GetString(358660329))
    End Sub
    ''' <summary>
    ''' Default SU_RICHIESTA.
    ''' </summary>
    Public Shared Property scontrinoParlante() As eSCONTRINO_PARLANTE
        Get
            Dim cfg = SettingsProvider.GetSettings()
            Dim dummy As eSCONTRINO_PARLANTE = eSCONTRINO_PARLANTE.SU_RICHIESTA
            dummy = cfg.getValue(ResourceStringResolver.GetString(358750846), dummy, ResourceStringResolver.GetString(358660329))
            cfg = Nothing
            Return dummy
        End Get
        Set(ByVal value As eSCONTRINO_PARLANTE)
            Dim cfg = SettingsProvider.GetSettings()
            cfg.setValue(ResourceStringResolver.GetString(358750846), value, ResourceStringResolver.GetString(358660329))
        End Set
    End Property
    ''' <summary>
    ''' Default True.
    ''' </summary>
    Public Shared Property leggiCFeStampaScontrino() As Boolean
        Get
            Dim cfg = SettingsProvider.GetSettings()
            Dim dummy As Boolean = True
            dummy = cfg.getValue(ResourceStringResolver.GetString(358750807), dummy, ResourceStringResolver.GetString(358660329))
            cfg = Nothing
            Return dummy
        End Get
        Set(ByVal value As Boolean)
            Dim cfg = SettingsProvider.GetSettings()
            cfg.setValue(ResourceStringResolver.GetString(358750807), value, ResourceStringResolver.GetString(358660329))
        End Set
    End Property


    ''' <summary>
    ''' Default vuoto.
    ''' </summary>
    Friend Shared Function LoadPrintFormat() As DocumentAction
        Dim cfg = SettingsProvider.GetSettings()
        Dim dummy As DocumentAction = DocumentAction.vuoto
        dummy = cfg.getValue(ResourceStringResolver.GetString(358750786), dummy, ResourceStringResolver.GetString(358660329))
        cfg = Nothing
        Return dummy
    End Function

    Friend Shared Sub SavePrintFormat(ByVal setto As DocumentAction)
        Dim cfg = SettingsProvider.GetSettings()
        cfg.setValue(ResourceStringResolver.GetString(358750786), setto, ResourceStringResolver.GetString(358660329))
    End Sub

    ''' <summary>
    ''' Default empty string.
    ''' </summary>
    Friend Shared Function LoadReceiptText() As String
        Dim cfg = SettingsProvider.GetSettings()
        Dim dummy As String = String.Empty
        dummy = cfg.getValue(ResourceStringResolver.GetString(358750643), dummy, ResourceStringResolver.GetString(358660329))
        cfg = Nothing
        Return dummy
    End Function

    Friend Shared Sub SaveReceiptText(ByVal setto As String)
        Dim cfg = SettingsProvider.GetSettings()
        cfg.setValue(ResourceStringResolver.GetString(358750643), setto, ResourceStringResolver.GetString(358660329))
    End Sub

    ''' <summary>
    ''' Default noAssociazioneACliente.
    ''' </summary>
    Friend Shared Function LoadInsertPosition() As DocInsertPosition
        Dim cfg = SettingsProvider.GetSettings()
        Dim dummy As DocInsertPosition = DocInsertPosition.noAssociazioneACliente
        dummy = cfg.getValue(ResourceStringResolver.GetString(358750637), dummy, ResourceStringResolver.GetString(358660329))
        cfg = Nothing
        Return dummy
    End Function

    Friend Shared Sub SaveInsertPosition(ByVal setto As DocInsertPosition)
        Dim cfg = SettingsProvider.GetSettings()
        cfg.setValue(ResourceStringResolver.GetString(358750637), setto, ResourceStringResolver.GetString(358660329))
    End Sub
    ''' <summary>
    ''' Default False.
    ''' </summary>
    Friend Shared Function LoadPrintDiscountLine() As Boolean
        Dim cfg = SettingsProvider.GetSettings()
        Dim dummy As Boolean = False
        dummy = cfg.getValue(ResourceStringResolver.GetString(358750599), dummy, ResourceStringResolver.GetString(358660329))
        cfg = Nothing
        Return dummy
    End Function

    Friend Shared Sub SavePrintDiscountLine(ByVal value As Boolean)
        Dim cfg = SettingsProvider.GetSettings()
        cfg.setValue(ResourceStringResolver.GetString(358750599), value, ResourceStringResolver.GetString(358660329))
    End Sub
    ''' <summary>
    ''' Default 2000.
    ''' </summary>
    Friend Shared Function LoadDefaultLimit() As Integer
        Dim cfg = SettingsProvider.GetSettings()
        Dim dummy As Integer = 2000
        dummy = cfg.getValue(ResourceStringResolver.GetString(358750711), dummy, ResourceStringResolver.GetString(358660329))
        cfg = Nothing
        Return dummy
    End Function

    Friend Shared Sub SaveDefaultLimit(ByVal value As Integer)
        Dim cfg = SettingsProvider.GetSettings()
        cfg.setValue(ResourceStringResolver.GetString(358750711), value, ResourceStringResolver.GetString(358660329))
    End Sub


    ''' <summary>
    ''' Default True, while scontrino_StampaBarcode below defaults to False.
    ''' </summary>
    Public Shared Property scontrinoRegalo_StampaBarcode() As Boolean
        Get
            Dim cfg = SettingsProvider.GetSettings()
            Dim dummy As Boolean = True
            dummy = cfg.getValue(ResourceStringResolver.GetString(358750695), dummy, ResourceStringResolver.GetString(358660329))
            cfg = Nothing
            Return dummy
        End Get
        Set(ByVal value As Boolean)
            Dim cfg = SettingsProvider.GetSettings()
            cfg.setValue(ResourceStringResolver.GetString(358750695), value, ResourceStringResolver.GetString(358660329))
        End Set
    End Property
    Public Shared Property scontrino_StampaBarcode() As Boolean
        Get
            Dim cfg = SettingsProvider.GetSettings()
            Dim dummy As Boolean = False
            dummy = cfg.getValue(ResourceStringResolver.GetString(358750697), dummy, ResourceStringResolver.GetString(358660329))
            cfg = Nothing
            Return dummy
        End Get
        Set(ByVal value As Boolean)
            Dim cfg = SettingsProvider.GetSettings()
            cfg.setValue(ResourceStringResolver.GetString(358750697), value, ResourceStringResolver.GetString(358660329))
        End Set
    End Property

    ''' <summary>
    ''' Default True.
    ''' </summary>
    Friend Shared Function LoadSearchUnknownBarcode() As Boolean
        Dim cfg = SettingsProvider.GetSettings()
        Dim dummy As Boolean = True
        dummy = cfg.getValue(ResourceStringResolver.GetString(358750682), dummy, ResourceStringResolver.GetString(358660329))
        cfg = Nothing
        Return dummy
    End Function

    Friend Shared Sub SaveSearchUnknownBarcode(ByVal val As Boolean)
        Dim cfg = SettingsProvider.GetSettings()
        cfg.setValue(ResourceStringResolver.GetString(358750682), val, ResourceStringResolver.GetString(358660329))
    End Sub
    ''' <summary>
    ''' Default False.
    ''' </summary>
    Friend Shared Function LoadMultiSelect() As Boolean
        Dim cfg = SettingsProvider.GetSettings()
        Dim dummy As Boolean = False
        dummy = cfg.getValue(ResourceStringResolver.GetString(358750514), dummy, ResourceStringResolver.GetString(358660329))
        cfg = Nothing
        Return dummy
    End Function

    Friend Shared Sub SaveMultiSelect(ByVal val As Boolean)
        Dim cfg = SettingsProvider.GetSettings()
        cfg.setValue(ResourceStringResolver.GetString(358750514), val, ResourceStringResolver.GetString(358660329))
    End Sub
    ''' <summary>
    ''' aggiunge un buono regalo in associazione a ogni articolo
    ''' </summary>
    Public Shared Property UnoScontrinoRegaloPerOgniArticolo() As Boolean
        Get
            ' Stored through ValueStore instead of the settings object, with default False.
            Dim dummy As Boolean = False
            Return ValueStore.LoadBool(ResourceStringResolver.GetString(358750497), dummy)
        End Get
        Set(ByVal value As Boolean)
            ValueStore.SaveBool(ResourceStringResolver.GetString(358750497), value)
        End Set
    End Property
    ''' <summary>
    ''' Default False.
    ''' </summary>
    Public Shared Property pulsantePagamentoUnico() As Boolean
        Get
            Dim cfg = SettingsProvider.GetSettings()
            Dim dummy As Boolean = False
            dummy = cfg.getValue(ResourceStringResolver.GetString(358750492), dummy, ResourceStringResolver.GetString(358660329))
            cfg = Nothing
            Return dummy
        End Get
        Set(ByVal value As Boolean)
            Dim cfg = SettingsProvider.GetSettings()
            cfg.setValue(ResourceStringResolver.GetString(358750492), value, ResourceStringResolver.GetString(358660329))
        End Set
    End Property
    ''' <summary>
    ''' Reads and writes _isSaving, so any code that sets that field also changes this property.
    ''' </summary>
    Public Property noMoneyWarned() As Boolean
        Get
            Return _isSaving
        End Get
        Set(ByVal value As Boolean)
            _isSaving = value
        End Set
    End Property

    ''' <summary>
    ''' Default -1.
    ''' </summary>
    Public Shared Property altezzaRighe As Integer
        Get
            Dim dns As DNSettings = SettingsProvider.GetSettings()
            Dim result As Integer = -1
            result = dns.getValue(ResourceStringResolver.GetString(358750581), result, ResourceStringResolver.GetString(358660329))
            dns = Nothing
            Return result
        End Get
        Set(value As Integer)
            Dim dns As DNSettings = SettingsProvider.GetSettings()
            dns.setValue(ResourceStringResolver.GetString(358750581), value, ResourceStringResolver.GetString(358660329))
        End Set
    End Property


    ''' <summary>
    ''' The getter's default and the setter's fallback are the same resource string. Any value other
    ''' than the two accepted strings is stored as that default, so an unrecognized input such as an
    ''' arbitrary word is saved as the default.
    ''' </summary>
    Public Shared Property stampaBuonoSeScontrinoNegativo() As String
        Get
            Dim dns As DNSettings = SettingsProvider.GetSettings()
            Dim result As String = ResourceStringResolver.GetString(358640473)
            result = dns.getValue(ResourceStringResolver.GetString(358710722), result, ResourceStringResolver.GetString(358660329))
            dns = Nothing
            Return result
        End Get
        Set(value As String)
            If value <> ResourceStringResolver.GetString(358640600) And value <> ResourceStringResolver.GetString(358640473) Then value = ResourceStringResolver.GetString(358640473)

            Dim dns As DNSettings = SettingsProvider.GetSettings()
            dns.setValue(ResourceStringResolver.GetString(358710722), value, ResourceStringResolver.GetString(358660329))
        End Set
    End Property
    Public Property gidAccontoScontrino() As Guid
        Get
            Return _accontoScontrinoId
        End Get
        Set(ByVal value As Guid)
            _accontoScontrinoId = value
        End Set
    End Property
    ''' <summary>
    ''' Backed by _documentId.
    ''' </summary>
    Public Property processingAcconto() As Guid
        Get
            Return _documentId
        End Get
        Set(ByVal value As Guid)
            _documentId = value
        End Set
    End Property

    ''' <summary>
    ''' Default False.
    ''' </summary>
    Public Shared Property verificaScontoMassimo() As Boolean

        Get
            Dim cfg = SettingsProvider.GetSettings()
            Dim dummy As Boolean = False
            dummy = cfg.getValue(ResourceStringResolver.GetString(358750565), dummy, ResourceStringResolver.GetString(358660329))
            cfg = Nothing
            Return dummy
        End Get
        Set(ByVal value As Boolean)
            Dim cfg = SettingsProvider.GetSettings()
            cfg.setValue(ResourceStringResolver.GetString(358750565), value, ResourceStringResolver.GetString(358660329))
        End Set
    End Property
#End Region


    Private Sub OnHelpItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        ' Opens the help flyout at the current mouse position.
        GetFlyoutPanel2().ShowBeakForm(MousePosition)

    End Sub

    Private Sub ShowCustomizationPanel()
        GetFlyoutPanel2().HideBeakForm()
        GetMainGridView().ShowCustomization()
        ' Removing the handler before adding it keeps exactly one subscription, however many times
        ' the customization panel is opened.
        RemoveHandler GetMainGridView().HideCustomizationForm, AddressOf OnLayoutFormHidden
        AddHandler GetMainGridView().HideCustomizationForm, AddressOf OnLayoutFormHidden

    End Sub


    ' The print format (LoadPrintFormat, unset: vuoto), the device a receipt goes to, and the
    ' document context of the control.
    Public Enum DocumentAction
        vuoto
        Receipt
        DOCUMENT
        Export
        Xml
        PaymentReceipt
        ReceiptFile
        ReceiptWriter
        ReceiptPrinter
        ReceiptPrinter2
        ReceiptPrinter3
        ReceiptPrinter6
        ReceiptPrinter7
        FiscalPrinter
        CefPrinter
        FTEXPORT
        RT_GENERIC
        CUSTOM_RT
        ORION_790
        ORION_790_XML
        OLIVETTI_8000
        OLIVETTI_PRT500A
        stampanteCFeRemota
        stampanteCFeTimbro
        stampanteAXFiscale
        ticketSmart
        resetOrderSmart
        creaComposizione
        preventivazione
        fatturazione
        carico
        ordini
        fattureXct
        fattureCct
        spesa
        resoCliente
    End Enum

    ''' <summary>
    ''' LoadInsertPosition returns noAssociazioneACliente when no value is stored.
    ''' </summary>
    Public Enum DocInsertPosition
        noAssociazioneACliente
        Documento
        Ascending
        Bottom
        tagliorapido
        goccia
    End Enum

    ' Stored as the index of the configuration's combo box.
    Public Enum FocusTarget
        Articolo
    End Enum
End Class
