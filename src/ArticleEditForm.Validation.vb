' Validates and saves the article being edited, and handles the lot grid, label printing and
' several editor events for the form. ConfirmDialog runs ValidateInput first and then the form's
' validator. After that it either passes the article to the Validator delegate or saves it
' directly under a new key. A gid of Guid.Empty marks an unsaved article throughout. It decides
' whether the code is checked for uniqueness, whether producer and category are derived from the
' code, and whether the content group is enabled. Each lot operation works in its own Session or
' UnitOfWork, then reloads the lines collection and the article from DataSession. PrintLabels
' keeps an in-memory data layer and session alive until the print form closes, and
' OnPrintFormClosed disposes them.
Imports System.Globalization
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering
Imports CALTEVEX.COM.dati

Partial Public NotInheritable Class ArticleEditForm
    Inherits ToolbarForm
    ''' <summary>
    ''' Returned by CanEditSupplier; it stays False until something in the class assigns it.
    ''' </summary>
    Private _canEditSupplier As Boolean
    ''' <summary>
    ''' Checks run in a fixed order, and the first failure shows a message and returns False, so
    ''' later checks are skipped. Size, colour and cup checks apply only when a size system is set.
    ''' The unit check applies only when a unit of measure is set. Subscription and combo articles
    ''' get an extra confirmation prompt.
    ''' </summary>
    Private Function ValidateInput() As Boolean
        'Controllo sempre le coppie taglia/colore/famiglia
        If _article.tgSistema IsNot Nothing Then
            ' Once a size system is chosen, a size is mandatory, whatever the family.
            If _article.taglia Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358815685), ResourceStringResolver.GetString(358815506), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                Return False
            End If
            If _article.famiglia IsNot Nothing Then
                If _article.taglia IsNot Nothing Then
                    If _article.coppa Is Nothing Then
                        ' With no cup, the query's parameters are family, size and colour. A saved
                        ' article can match itself, so only a match with a different gid counts as
                        ' a duplicate. Example: saved article with gid G. The query returns only
                        ' G, the loop finds no other gid, and the check passes.
                        Dim CollArticoliPerControllo = New XPCollection(Of articolo)(_article.Session, CriteriaOperator.Parse(ResourceStringResolver.GetString(358815496), _article.famiglia, _article.taglia, _article.colore))
                        If CollArticoliPerControllo.Count > 0 Then
                            For Each art In CollArticoliPerControllo
                                If art.gid <> _article.gid Then
                                    DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358815583), ResourceStringResolver.GetString(358815457), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                                    Return False
                                End If
                            Next
                        End If
                    Else
                        ' With a cup set, the cup is a fourth parameter, so two combinations that
                        ' differ only in cup do not collide.
                        Dim CollArticoliPerControllo = New XPCollection(Of articolo)(_article.Session, CriteriaOperator.Parse(ResourceStringResolver.GetString(358815429), _article.famiglia, _article.taglia, _article.colore, _article.coppa))
                        If CollArticoliPerControllo.Count > 0 Then
                            For Each art In CollArticoliPerControllo
                                If art.gid <> _article.gid Then
                                    DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358815260), ResourceStringResolver.GetString(358815457), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                                    Return False
                                End If
                            Next
                        End If
                    End If
                End If
                ' Colour is required only when the family's colour-variant name is non-blank and
                ' its upper-case form differs from the resource string. A blank name skips the
                ' check. On failure the variants tab is selected and CountryLookup gets focus and
                ' an error text. On success the error text is cleared, so a mark left by an
                ' earlier failed attempt disappears.
                If Not String.IsNullOrWhiteSpace(_article.famiglia.nomeVarianteColore) AndAlso _article.famiglia.nomeVarianteColore.ToUpper <> ResourceStringResolver.GetString(358650311) Then
                    If _article.colore Is Nothing Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358650312), ResourceStringResolver.GetString(358815145), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                        CountryLookup().Focus()
                        GetMainTabs().SelectedTabPage = GetVariantsGroup()
                        CountryLookup().ErrorText = ResourceStringResolver.GetString(358815109)
                        Return False
                    Else
                        CountryLookup().ErrorText = String.Empty
                    End If
                End If
                ' Same rule as for colour, applied to the family's cup-variant name, with
                ' ClassLookup as the editor that gets focus and the error text.
                If Not String.IsNullOrWhiteSpace(_article.famiglia.nomeVarianteCoppa) AndAlso _article.famiglia.nomeVarianteCoppa.ToUpper <> ResourceStringResolver.GetString(358649916) Then
                    If _article.coppa Is Nothing Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358649888), ResourceStringResolver.GetString(358815145), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                        ClassLookup().Focus()
                        GetMainTabs().SelectedTabPage = GetVariantsGroup()
                        ClassLookup().ErrorText = ResourceStringResolver.GetString(358815109)
                        Return False
                    Else
                        ClassLookup().ErrorText = String.Empty
                    End If
                End If
            End If
        End If
        If _article.unitaDiMisura IsNot Nothing Then
            ' qtaRelativa must be strictly positive once a unit is chosen; a value of 0 fails just
            ' like a negative one.
            If _article.qtaRelativa <= 0 Then
                GetUnitEdit().ErrorText = ResourceStringResolver.GetString(358815206)
                DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358815172), ResourceStringResolver.GetString(358815088), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                GetMainTabs().SelectedTabPage = GetFeaturesGroup()
                GetUnitEdit().Focus()
                ' The unit editor is focused first, then the layout's focus helper moves focus to
                ' the relative-quantity element on the features tab just selected.
                GetDataLayout().FocusHelper.FocusElement(GetRelativeQtyEdit(), False)
                Return False
            Else
                GetUnitEdit().ErrorText = String.Empty
            End If
        End If
        ' For an unsaved article (gid empty) the pending _linkedArticles list is counted;
        ' otherwise the persisted _articleLinkCollection is counted. With none, the user is asked.
        ' No blocks the save, and Yes lets validation pass.
        Select Case CType(_article.tipo, ArticleStock.ArticleKind)
            Case ArticleStock.ArticleKind.ABBONAMENTO, ArticleStock.ArticleKind.COMBO
                Dim MessaggioInfo As Boolean = False
                If _article.gid = Guid.Empty Then
                    If _linkedArticles.Count = 0 Then MessaggioInfo = True
                Else
                    If _articleLinkCollection.Count = 0 Then MessaggioInfo = True
                End If
                If MessaggioInfo Then
                    If DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358815085), ResourceStringResolver.GetString(358814875), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Return False
                End If
        End Select
        Return True
    End Function
    ''' <summary>
    ''' Saving happens only after ValidateInput and the form validator both pass. Then either the
    ''' Validator delegate decides, or the article is saved here as a new record.
    ''' </summary>
    Protected Friend Overrides Sub ConfirmDialog()
        If ValidateInput() = False Then Return
        Dim decprova As Decimal
        ' The stock editor text is parsed in the current culture. Leading whitespace, a leading
        ' sign, a decimal point and thousands separators are allowed. Example: "1.234,5" under an
        ' Italian culture gives 1234.5. If parsing fails, _basePrice keeps its previous value.
        If Decimal.TryParse(GetStockEdit().Text, NumberStyles.AllowLeadingWhite Or NumberStyles.AllowLeadingSign Or NumberStyles.AllowDecimalPoint Or NumberStyles.AllowThousands, CultureInfo.CurrentCulture, decprova) = True Then
            _basePrice = decprova
        End If
        If GetValidator().Validate Then
            If Validator Is Nothing = False Then
                Dim bjj As Boolean = False
                ' Captured before the delegate runs, so it records whether the article was unsaved
                ' when confirmation started, whatever the delegate does to gid.
                Dim nuovo As Boolean = _article.gid = Guid.Empty
                ' bjj is read after the call. The base ConfirmDialog runs only if bjj is True by
                ' then; otherwise the dialog stays open.
                Validator(_article, bjj)
                If bjj = True Then
                    If nuovo Then
                        _familyLoaded = False
                        Dim message = String.Empty
                        ' Both prompts write the same variable. When both conditions hold, the
                        ' cash-register message replaces the expiry message, and only one question
                        ' is shown.
                        If _article.scade Then
                            If LicenseManager.HasFeature1() Then
                                message = ResourceStringResolver.GetString(358814971)
                            End If
                        End If
                        If SalesDiscounts.LoadDisplayMode() = SalesDiscounts.DisplayMode.CashRegister Then
                            If LicenseManager.HasFeature2() Then
                                message = ResourceStringResolver.GetString(358814919)
                            End If
                        End If
                        If Not String.IsNullOrWhiteSpace(message) Then
                            If DevExpress.XtraEditors.XtraMessageBox.Show(message, ResourceStringResolver.GetString(358814753), Windows.Forms.MessageBoxButtons.YesNo, Windows.Forms.MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                                ' _familyLoaded was reset at the start of this branch, so it ends
                                ' True only if the user answered Yes.
                                _familyLoaded = True
                            End If
                        End If
                    End If
                    MyBase.ConfirmDialog()
                End If
            Else
                ' Without a delegate, this path saves only new articles; an article that already
                ' has a gid raises an exception.
                If _article.gid <> Guid.Empty Then Throw New Exception(ResourceStringResolver.GetString(358814727))
                ' The key and both dates are set before Save. If Save throws, gid is reset to
                ' Guid.Empty so the article counts as unsaved again, and a retry comes back here
                ' instead of throwing at the gid check.
                Try
                    With _article
                        .gid = Guid.NewGuid
                        .dataCreazione = Date.Now
                        .dataUltimaModifica = Date.Now
                        .Save()
                    End With
                    ' Setting DialogResult closes the modal form; the base ConfirmDialog is not
                    ' called on this path.
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                Catch ex As Exception
                    _article.gid = Guid.Empty
                    Dim MyLog As New ErrorReporter(ResourceStringResolver.GetString(358733807), ex, ResourceStringResolver.GetString(358634157))
                    MyLog.ShowErrorDialog(True)
                End Try
            End If
        Else
            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358814804), ResourceStringResolver.GetString(358814619), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
            ' Focus goes to the first control the validator reports as invalid.
            GetValidator().GetInvalidControls().Item(0).Focus()
        End If
    End Sub
    Protected Friend Overrides Sub CancelDialog()
        MyBase.CancelDialog()
    End Sub
    ''' <summary>
    ''' Runs only for unsaved articles with a non-blank code. If an article with the same code
    ''' already exists in the article's session, the message is shown and e.Cancel rejects the value
    ''' for the event that raised it.
    ''' </summary>
    Private Sub ValidateCode(sender As Object, e As System.ComponentModel.CancelEventArgs)
        If _article.gid = Guid.Empty Then
            If Not String.IsNullOrWhiteSpace(GetNameEdit().Text) Then
                Dim art = ArticleStock.FindArticleByCode(GetNameEdit().Text, _article.Session)
                If art Is Nothing = False Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358814712), ResourceStringResolver.GetString(358814664), Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                    e.Cancel = True
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs only for new articles in ProducerCode stock mode with a code of at least two
    ''' characters. The first two characters are the producer code.
    ''' </summary>
    Private Sub ApplyProducerFromCode(sender As Object, e As EventArgs)
        If _article.gid = Guid.Empty Then
            If ArticleStock.GetStockMode() = ArticleStock.StockMode.ProducerCode Then
                If GetNameEdit().Text.Length > 1 Then
                    Dim CodiceProduttore = GetNameEdit().Text.Substring(0, 2)
                    Try
                        ' If FindObject finds no producer, reading gid of Nothing throws. The
                        ' catch then shows the error with the code, and idProduttore is left as
                        ' Nothing.
                        _article.idProduttore = CType(DataSession.FindObject(GetType(produttori), CriteriaOperator.Parse(ResourceStringResolver.GetString(358708565), CodiceProduttore)), produttori)
                        GetProducerLookUp().EditValue = _article.idProduttore.gid
                    Catch
                        MessageBox.Show(ResourceStringResolver.GetString(358814508) & CodiceProduttore, ResourceStringResolver.GetString(358708337), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try

                    ' The category code follows the producer code, and its length comes from
                    ' GetCategoryCodeLengthSetting. With code "AB012X" and a setting of 3, producer
                    ' is "AB" and category is CInt("012") = 12. Leading zeros are dropped before
                    ' the lookup.
                    Dim LunghezzaMerceologia As Integer = CInt(ArticleStock.GetCategoryCodeLengthSetting())
                    Dim CodiceMerceologiaLegacy As Integer
                    ' Returns silently when the code is too short for the category slice or the
                    ' slice is not an integer. Example: "AB01" with a setting of 3 has length 4,
                    ' which is less than 5, so it returns. The producer assignment above is kept.
                    If GetNameEdit().Text.Length < 2 + LunghezzaMerceologia OrElse Not Integer.TryParse(GetNameEdit().Text.Substring(2, LunghezzaMerceologia), CodiceMerceologiaLegacy) Then Return
                    Try
                        ' Same pattern as the producer lookup: a missing category throws on gid,
                        ' and the catch reports the parsed number.
                        _article.idMerceologica = CType(DataSession.FindObject(GetType(Merceologiche), CriteriaOperator.Parse(ResourceStringResolver.GetString(358692452), CodiceMerceologiaLegacy)), Merceologiche)
                        GetProductCategoryLookUp().EditValue = _article.idMerceologica.gid
                    Catch
                        MessageBox.Show(ResourceStringResolver.GetString(358814565) & CodiceMerceologiaLegacy, ResourceStringResolver.GetString(358814374), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Converts the editor text to a Decimal. Nothing, DBNull or blank text return without setting
    ''' Handled, so the editor's default conversion applies. Text that contains the configured
    ''' currency separator has every occurrence of the first resource string replaced by it. If the
    ''' separator is absent, another resource-defined string is replaced only when the separator
    ''' equals that first resource string. The result is parsed with NumberStyles.Currency in the
    ''' current culture, and a parse failure throws out of the handler.
    ''' </summary>
    Private Sub ParseCurrencyValue(sender As Object, e As ConvertEditValueEventArgs)
        If e.Value Is Nothing Or e.Value Is DBNull.Value Or String.IsNullOrWhiteSpace(CStr(e.Value & String.Empty)) Then Return
        Dim value As String = e.Value.ToString
        If value.Contains(AppPaths.GetCurrencySeparator) = False Then
            If AppPaths.GetCurrencySeparator = ResourceStringResolver.GetString(358693353) Then
                value = value.Replace(ResourceStringResolver.GetString(358630430), AppPaths.GetCurrencySeparator)
            End If
        Else
            value = value.Replace(ResourceStringResolver.GetString(358693353), AppPaths.GetCurrencySeparator)
        End If
        e.Value = Decimal.Parse(value, NumberStyles.Currency)
        e.Handled = True
    End Sub
    ''' <summary>
    ''' The CanEdit getters return stored flags and compute nothing themselves.
    ''' </summary>
    Public Function CanEditCode() As Boolean
        Return _canEditCode
    End Function
    Public Function CanEditStock() As Boolean
        Return _canEditStock
    End Function
    Public Function CanEditWeight() As Boolean
        Return _canEditWeight
    End Function
    Public Function CanEditPrice() As Boolean
        Return _canEditPrice
    End Function
    ''' <summary>
    ''' Returns _basePrice, the same field ConfirmDialog fills from the stock editor text and
    ''' SetQuantityValue overwrites.
    ''' </summary>
    Public Function GetQuantityValue() As Decimal
        Return _basePrice
    End Function
    Public Sub SetQuantityValue(pz As Decimal)
        _basePrice = pz
    End Sub
    Public Function GetDescriptionText() As String
        Return NameTextEdit().Text
    End Function
    Public Function CanEditTitle() As Boolean
        Return _canEditTitle
    End Function
    Public Function CanEditDescription() As Boolean
        Return _canEditDescription
    End Function
    Public Function CanEditSupplier() As Boolean
        Return _canEditSupplier
    End Function
    Public Function CanEditBarcode() As Boolean
        Return _canEditBarcode
    End Function
    Public Function CanEditPackage() As Boolean
        Return _canEditPackage
    End Function
    ''' <summary>
    ''' Reads _isValid, the field that SetQuantityLocked writes.
    ''' </summary>
    Public Function IsQuantityLocked() As Boolean
        Return _isValid
    End Function
    Public Sub SetQuantityLocked(sa As Boolean)
        _isValid = sa
    End Sub
    Public Function IsReadOnly() As Boolean
        Return _isDirty
    End Function
    ''' <summary>
    ''' Returns the field's own list reference, so changes made by the caller affect the form's
    ''' list. The getters below do the same.
    ''' </summary>
    Public Function GetTags2() As List(Of String)
        Return _pendingImageFiles
    End Function
    Public Function GetVariants() As List(Of StringTriple)
        ' Returns Nothing when the feature is not licensed, so callers must handle Nothing as well
        ' as an empty list.
        If LicenseManager.HasFeature512() Then Return _itemRecords Else Return Nothing
    End Function
    Public Function GetSelectedIds() As List(Of Guid)
        Return _deletedImageGuids
    End Function
    Public Function GetAttachments() As List(Of PriceListArticleFactory)
        Return _attachments
    End Function
    Friend Function GetLinkedArticlesCache() As List(Of clsArticoliCollegati)
        Return _linkedArticleList
    End Function
    Public Function GetNonVariableAttributes() As List(Of clsWebAttributiNonVariabili)
        Return _nonVariableAttributes
    End Function
    Public Function GetRentalOptions() As List(Of clsArticoloOpzioniNoleggio)
        Return _rentalOptions
    End Function
    Public Function GetCheckedColorIds() As List(Of Guid)
        ' Built fresh from the combo's checked items on each call. Every checked value must be a
        ' Guid or the Cast fails.
        Return GetGroupComboBox().Properties.GetItems.GetCheckedValues.Cast(Of Guid).ToList()
    End Function
    Public Function GetCheckedGuids() As List(Of Guid)
        Return _checkedGuids
    End Function
    ''' <summary>
    ''' When the notes editor holds a non-zero value, and either _hasChanges is False or
    ''' _forceDuplicateCheck is set, the user is informed. The editor and scortaMinima are then both
    ''' reset to 0, so the form and the article stay in step.
    ''' </summary>
    Private Sub ResetStockOnChange(sender As Object, e As EventArgs)
        If CInt(GetNotesEdit().EditValue) <> 0 Then
            If _hasChanges = False OrElse _forceDuplicateCheck Then
                DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358814361), ResourceStringResolver.GetString(358637498), MessageBoxButtons.OK, MessageBoxIcon.Information)
                GetNotesEdit().EditValue = 0
                _article.scortaMinima = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' The content group stays disabled with no article or an unsaved one. For a saved article it
    ''' follows the expiry switch, and the stock editor is read-only while expiry is on, since
    ''' quantities then come from lots.
    ''' </summary>
    Private Sub UpdateGroupEnabled(sender As Object, e As EventArgs)
        If _article Is Nothing Then
            GetContentGroup().Enabled = False
        ElseIf _article.gid = Guid.Empty Then
            GetContentGroup().Enabled = False
        Else
            If GetExpiresSwitch().IsOn Then
                GetContentGroup().Enabled = True
                GetStockEdit().ReadOnly = True
            Else
                GetContentGroup().Enabled = False
                GetStockEdit().ReadOnly = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Each time the content tab is selected, the lines collection is rebound to the article's
    ''' session. Its criteria take the article as parameter, a sort is added, and it is reloaded.
    ''' The lot buttons and grid are only ever enabled here, never disabled.
    ''' </summary>
    Private Sub OnTabPageChanged(sender As Object, e As LayoutTabPageChangedEventArgs)
        If GetMainTabs().SelectedTabPage Is GetContentGroup() Then
            GetLines().Session = _article.Session
            GetLines().Criteria = CriteriaOperator.Parse(ResourceStringResolver.GetString(358650635), _article)
            GetLines().Sorting.Add(New SortProperty(ResourceStringResolver.GetString(358806391), DevExpress.Xpo.DB.SortingDirection.Ascending))
            GetLines().LoadingEnabled = True
            GetLines().Reload()
            If _article.scade Then
                GetPrintLabelsButton().Enabled = True
                GetAddLotButton().Enabled = True
                GetDeleteLotButton().Enabled = True
                SubmitButton().Enabled = True
                GetLinesGrid().Enabled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Without Feature1, the resource-defined expression is evaluated over lotto objects and parsed
    ''' as an integer. A value of 5 or more stops the add with a message. Any evaluation or parse
    ''' failure shows an error and also stops.
    ''' </summary>
    Private Sub AddLot(sender As Object, e As EventArgs)
        If LicenseManager.HasFeature1() = False Then
            Try
                If Integer.Parse(CStr(_article.Session.Evaluate(Of lotto)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358680534)), Nothing))) >= 5 Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358814426), ResourceStringResolver.GetString(358814277), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                End If
            Catch
                DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358814120), ResourceStringResolver.GetString(358814006), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End Try
        End If
        ' The new lot lives in a separate session, so the article is fetched into that same
        ' session by key before being linked. Objects from different sessions cannot reference
        ' each other.
        Using NewSession = New Session
            Dim Obj As New lotto(NewSession) With {.gid = Guid.Empty}
            Dim ArticoloSessione = NewSession.GetObjectByKey(Of articolo)(_article.gid)
            Obj.idArticolo = ArticoloSessione
            Using FormNewTransf As New LottoEditForm(Obj, ArticoloSessione)
                Dim result = FormNewTransf.ShowDialog(Me)
                If result = Windows.Forms.DialogResult.OK Then
                    ' After OK, the lot is looked up by its gid in the grid collection's session.
                    ' If the edit form did not persist it, the lookup returns Nothing and the grid
                    ' is left unchanged.
                    Dim objj = GetLines().Session.GetObjectByKey(Of lotto)(Obj.gid)
                    If objj IsNot Nothing Then
                        GetLines().Add(objj)
                    End If
                    DataSession.Reload(_article)
                End If
            End Using
        End Using
    End Sub
    ''' <summary>
    ''' SetLinesView runs before the null check, so it happens even when no row is focused. The lot
    ''' is edited in a fresh session, with its current esistenza passed to the form before it opens.
    ''' On OK the row, the collection and the article are reloaded from DataSession.
    ''' </summary>
    Private Sub EditLot(sender As Object, e As EventArgs)
        Using NewSession = New Session
            Dim view As GridView = GetLinesView()
            Dim riga = ViewHelpers.GetFocusedRow(Of lotto)(view)
            SetLinesView(view)
            If riga Is Nothing Then Return
            Dim obj As lotto = NewSession.GetObjectByKey(Of lotto)(riga.gid)
            Using FormNewTransf As New LottoEditForm(obj, obj.idArticolo)
                Dim esistenzaDaScalare As Decimal = obj.esistenza
                FormNewTransf.SetAmount(esistenzaDaScalare)
                Dim result = FormNewTransf.ShowDialog(Me)
                If result = Windows.Forms.DialogResult.OK Then
                    DataSession.Reload(riga)
                    GetLines().Reload()
                    DataSession.Reload(_article)
                End If
            End Using
        End Using
    End Sub
    ''' <summary>
    ''' Deletion and the stock-total recalculation share one UnitOfWork and are committed together.
    ''' The grid is updated only after the commit. On any failure an error is shown and the
    ''' UnitOfWork is disposed without committing.
    ''' </summary>
    Private Sub DeleteLot(sender As Object, e As EventArgs)
        Dim view As GridView = GetLinesView()
        Dim riga = ViewHelpers.GetFocusedRow(Of lotto)(view)
        SetLinesView(view)
        If riga Is Nothing Then Return
        Using uow As New UnitOfWork
            Dim objj = uow.GetObjectByKey(Of lotto)(riga.gid)
            If objj Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358813980), ResourceStringResolver.GetString(358814059), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            Dim result As DialogResult = MessageBox.Show(String.Format(ResourceStringResolver.GetString(358814019), objj.idLotto), ResourceStringResolver.GetString(358813870), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = Windows.Forms.DialogResult.Yes Then
                Try
                    objj.Delete()
                    ArticleStock.RecalculateStockTotals(_article, objj.Session)
                    uow.CommitChanges()
                    GetLines().Remove(objj)
                    GetLines().Reload()
                    DataSession.Reload(_article)
                Catch
                    MessageBox.Show(ResourceStringResolver.GetString(358661337), ResourceStringResolver.GetString(358732809), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            End If
        End Using
    End Sub
    ''' <summary>
    ''' Each call replaces _dataLayer with a new in-memory store and creates the schema for the
    ''' assembly that holds stampaArticoli. The temporary session is disposed, but the data layer is
    ''' kept for PrintLabels.
    ''' </summary>
    Private Sub InitializeReportSchema()
        _dataLayer = New SimpleDataLayer(New DevExpress.Xpo.DB.InMemoryDataStore())
        Using SessionReload = New Session(_dataLayer)
            SessionReload.UpdateSchema(GetType(stampaArticoli).Assembly)
            SessionReload.CreateObjectTypeRecords()
        End Using
    End Sub
    ''' <summary>
    ''' An open print form is closed first. Its FormClosed handler sets _context to Nothing, so if
    ''' _context is still set the close did not complete and printing stops.
    ''' </summary>
    Private Sub PrintLabels(sender As Object, e As EventArgs)
        If _context IsNot Nothing Then
            _context.Close()
            If _context IsNot Nothing Then Return
        End If
        InitializeReportSchema()

        ' After OnPrintFormClosed, _session is Nothing, so a new session is bound to the data
        ' layer just created.
        If _session Is Nothing Then
            _session = New Session(_dataLayer)
        End If

        Dim NumeroClassificazione As Integer = 0
        Dim CollectionStampa = New XPCollection(Of stampaArticoli)(_session)
        ' Each selected lotto row becomes one print record carrying its article, esistenza and lot
        ' id. Rows that are not lotto are skipped. With no selection, the print form still opens
        ' with an empty collection.
        For Each indexRow In GetLinesView().GetSelectedRows
            Dim riga = TryCast(GetLinesView().GetRow(indexRow), lotto)
            If riga Is Nothing = False Then
                Dim objStampa = ArticleStock.BuildPrintRecord(_session, NumeroClassificazione, riga.idArticolo, riga.esistenza, False, riga.idLotto, Nothing)
                CollectionStampa.Add(objStampa)
            End If
        Next

        ' Shown modeless, so the session and data layer must outlive this method.
        ' OnPrintFormClosed releases them when the form closes.
        _context = New ArticlePrintForm(CollectionStampa)
        AddHandler _context.FormClosed, AddressOf OnPrintFormClosed
        _context.Show()
    End Sub
    ''' <summary>
    ''' Unhooks itself and disposes the session, the data layer and the form. Any exception is
    ''' swallowed, with a debugger break in debug mode only. _context is cleared in every case so
    ''' PrintLabels can open a new form.
    ''' </summary>
    Private Sub OnPrintFormClosed(sender As Object, e As FormClosedEventArgs)
        Try
            RemoveHandler _context.FormClosed, AddressOf OnPrintFormClosed

            _session.Dispose()
            _session = Nothing
            _dataLayer.Dispose()
            _dataLayer = Nothing

            _context.Dispose()
        Catch
            If AppPaths.IsDebugMode() Then Debugger.Break()
        End Try
        _context = Nothing
    End Sub
    ''' <summary>
    ''' BeginInvoke defers the focus change until the Shown event has finished. Online stock mode
    ''' focuses the upsell element, and every other mode focuses the attribute element.
    ''' </summary>
    Private Sub OnShownDeferred(sender As Object, e As EventArgs) Handles Me.Shown
        If ArticleStock.GetStockMode() <> ArticleStock.StockMode.Online Then
            Me.BeginInvoke(New MethodInvoker(AddressOf FocusAttributeElement))
        Else
            Me.BeginInvoke(New MethodInvoker(AddressOf FocusUpsellElement))
        End If
    End Sub
    Private Sub CopyNameToDescription(sender As Object, e As EventArgs)
        If String.IsNullOrWhiteSpace(GetDescriptionEdit().Text) Then Return
        ' The name is copied into the cash description only when that field is empty, so existing
        ' text is never overwritten. The copy goes through Truncate with the limit from
        ' GetDefaultLabelCount.
        If String.IsNullOrWhiteSpace(GetTillDescriptionEdit().Text) Then
            GetTillDescriptionEdit().Text = DateFormatter.Truncate(GetDescriptionEdit().Text, ArticleStock.GetDefaultLabelCount())
            ' The truncated text is also written to descrizioneCassa, so the article holds exactly
            ' what the editor shows.
            _article.descrizioneCassa = GetTillDescriptionEdit().Text
        End If
    End Sub
End Class
