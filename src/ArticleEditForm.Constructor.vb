' Builds the edit form for one article. The constructor checks a license, points every lookup
' collection at the article's own persistence session, then branches on whether the article is new
' (empty gid) or already stored. New articles get defaults, an editable code and in-memory lists
' for the linked and upsell grids. Stored articles get session-backed collections filtered on the
' article, and their JSON text for non-variable attributes and rental options is deserialized into
' lists. Shared steps then set the name mask, the lookup load, the gallery and the web categories,
' and bind the attribute and rental grids last, so both branches must assign those two lists
' first.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Partial Public NotInheritable Class ArticleEditForm
    Inherits ToolbarForm

    Private _isDirty As Boolean = False
    Private _isLocked As Boolean = False
    Private _autoCodeEnabled As Boolean = True
    Private _canEditCode As Boolean = False
    Private _canEditPrice As Boolean = False
    Private _canEditStock As Boolean = False
    Private _canEditWeight As Boolean = False
    Private _canEditTitle As Boolean = False
    Private _canEditDescription As Boolean = False
    Private _canEditVariants As Boolean = False
    Private _canEditPackage As Boolean = False
    ''' <summary>
    ''' Both flags are overwritten by the license check in the constructor, so these initial values
    ''' only hold until then.
    ''' </summary>
    Private _hasChanges As Boolean = False
    Private _forceDuplicateCheck As Boolean = True
    ''' <summary>
    ''' Starts True and stays True through the whole constructor; it is cleared only after the
    ''' layout options are applied near its end.
    ''' </summary>
    Private _closeRequested As Boolean = True
    ''' <summary>
    ''' These lists are created at field initialization, so they are never Nothing once the form
    ''' exists; the ReadOnly ones can change contents but cannot be replaced.
    ''' </summary>
    Private _barcodeList As List(Of String) = New List(Of String)
    Private _deletedBarcodeOids As List(Of Integer) = New List(Of Integer)
    Private ReadOnly _pendingImageFiles As List(Of String) = New List(Of String)
    Private ReadOnly _itemRecords As List(Of StringTriple) = New List(Of StringTriple)
    Private ReadOnly _deletedImageGuids As List(Of Guid) = New List(Of Guid)
    Private _merchandiseWebTemps As List(Of CaltevexCom.clsArticoloMerceologicaWebTmp) = New List(Of CaltevexCom.clsArticoloMerceologicaWebTmp)
    Private _addedCategoryGuids As List(Of Guid) = New List(Of Guid)
    Private _attachments As List(Of PriceListArticleFactory) = New List(Of PriceListArticleFactory)

    'LISTE PER GESTIONE ARTICOLI COLLEGATI E UPSELL

    'LISTE PER ANAGRAFICA WEB

    Friend Sub New(ByVal article As CALTEVEX.COM.dati.articolo, ByVal checkHandler As ToolbarForm.RecordCheckHandler)

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        Dim status As LicenseStatus
        ' Any exception from the license check is treated as CheckFailed, so the form still opens
        ' on the restricted path instead of failing.
        Try
            status = LicenseService.CheckLicense(20UI, 14UI, True, False)
        Catch ex As Exception
            status = LicenseStatus.CheckFailed
            _hasChanges = False
            _forceDuplicateCheck = True
        End Try

        ' An allowed state sets _hasChanges True and _forceDuplicateCheck to the clock-expiry
        ' result; any other state gives False and True. Example: allowed but clock expired gives
        ' True and True, so the next line still applies the limit.
        If AppPaths.IsStateAllowed(status) Then
            _hasChanges = True
            If AppPaths.IsClockExpired() Then
                _forceDuplicateCheck = True
            Else
                _forceDuplicateCheck = False
            End If
        Else
            _hasChanges = False
            _forceDuplicateCheck = True
        End If
        ' Or evaluates both sides; either restricted condition caps the orders collection at one
        ' returned object, and only an allowed license with an unexpired clock leaves it uncapped.
        If _hasChanges = False Or _forceDuplicateCheck = True Then GetOrders().TopReturnedObjects = 1

        'ASSEGNO LA SESSIONE
        GetContacts().Session = article.Session
        GetProducersCollection().Session = article.Session
        GetVatCodesCollection().Session = article.Session
        GetDepartmentsCollection().Session = article.Session
        GetOrders().Session = article.Session
        GetProductCategoriesCollection().Session = article.Session
        GetDocuments().Session = article.Session
        Categories().Session = article.Session
        Regions().Session = article.Session
        Cities().Session = article.Session
        States().Session = article.Session
        PostalCodes().Session = article.Session
        Types().Session = article.Session
        Classes().Session = article.Session
        Lookups().Session = article.Session
        GetSuppliers().Session = article.Session
        GetManufacturers().Session = article.Session
        GetStatisticalGroups().Session = article.Session

        Me._article = article
        ' DataSession must be set before the branch below, because the filtered collections built
        ' there load through it.
        DataSession = article.Session : Validator = checkHandler

        ' The article is added to this collection only after that collection's session was matched
        ' to the article's session above.
        GetContacts().Add(article)

        InitializeGridColumns()

        If _article.gid = Guid.Empty Then 'NUOVO ARTICOLO NON SALVATO
            Me.Text = ResourceStringResolver.GetString(358794370)

            SetDateCaptions(Date.Now, Date.Now) 'DATA CREAZIONE E ULTIMA MOD CON LA DATA DI OGGI
            ' A new article defaults to moving stock and to an ordered quantity of zero.
            _article.movimentaMagazzino = True
            _article.ordinato = 0

            NameTextEditItem().Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            ' A record that has never been saved has nothing to cancel back to.
            CancelButton().Enabled = False

            ' When the flag is set and the current operator's permissions do not allow the
            ' alternate cache, the action button is disabled and an information message is shown;
            ' the stored-article branch repeats the same check.
            If LabelCatalog.LoadFlag() AndAlso Not LabelCatalog.CanUseAlternateCache(Startup.GetCurrentOperator().GetPermissions()) Then
                GetHeaderBar().GetActionButton().Enabled = False
                DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358794495), ResourceStringResolver.GetString(358760248), MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            ' Automatic coding is turned off only in Pieces stock mode; every other mode keeps it
            ' on.
            If ArticleStock.GetStockMode() = ArticleStock.StockMode.Pieces Then
                _autoCodeEnabled = False
            Else
                _autoCodeEnabled = True
            End If

            ' A new article has no stored links, so in-memory lists back the linked and upsell
            ' grids, and the two column field names are set only in this branch.
            _linkedArticles = New List(Of CaltevexCom.clsArticoliCollegati)
            GetLinkedArticlesGrid().DataSource = _linkedArticles

            GetDisplayColumn().FieldName = ResourceStringResolver.GetString(358618943)
            GetFirstColumn().FieldName = ResourceStringResolver.GetString(358619109)

            _linkedArticleList = New List(Of CaltevexCom.clsArticoliCollegati)
            GetFirstGrid().DataSource = _linkedArticleList

            'INSERISCO UN LISTBINDING WEB TMP
            _nonVariableAttributes = New List(Of CaltevexCom.clsWebAttributiNonVariabili)
            _rentalOptions = New List(Of CaltevexCom.clsArticoloOpzioniNoleggio)

        Else
            ' The code of a stored article is locked.
            GetArticleCodeEdit().Enabled = False

            If LabelCatalog.LoadFlag() AndAlso Not LabelCatalog.CanUseAlternateCache(Startup.GetCurrentOperator().GetPermissions()) Then
                GetHeaderBar().GetActionButton().Enabled = False
                DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358794495), ResourceStringResolver.GetString(358760248), MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            SetDateCaptions(_article.dataCreazione, _article.dataUltimaModifica) 'VALORIZZO LE DATE CREAZIONE E ULTIMA MODIFICA

            _family = article.famiglia

            NameTextEditItem().Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

            'INIZIALIZZO LE GRIDCONTROL PER ITEM COLLEGATI E ITEM UPSELL
            BrowseButtonEdit().EditValue = _article.articoloSingolo?.descrizione
            ' Both collections load through DataSession with a criteria whose single parameter is
            ' the article itself.
            _articleLinkCollection = New XPCollection(Of CALTEVEX.COM.dati.articoliCollegati)(DataSession, CriteriaOperator.Parse(ResourceStringResolver.GetString(358794274), _article))
            GetLinkedArticlesGrid().DataSource = _articleLinkCollection

            'INSERISCO LE LISTE PER ARTICOLI UPSELL
            _upsellArticles = New XPCollection(Of CALTEVEX.COM.dati.articoloUpsell)(DataSession, CriteriaOperator.Parse(ResourceStringResolver.GetString(358794259), _article))
            GetFirstGrid().DataSource = _upsellArticles

            'INSERISCO UNA LISTBINDING PER GLI ATTRIBUTI NON VARIABILI
            If _article.famiglia IsNot Nothing Then 'solo se ho una famiglia settata
                GetRightGroup().Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                _nonVariableAttributes = New List(Of CaltevexCom.clsWebAttributiNonVariabili)
            Else
                GetLeftGroup().Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                If String.IsNullOrWhiteSpace(_article.attributiNonVariabili) Then
                    _nonVariableAttributes = New List(Of CaltevexCom.clsWebAttributiNonVariabili)
                Else
                    Try
                        _nonVariableAttributes = Newtonsoft.Json.JsonConvert.DeserializeObject(Of List(Of CaltevexCom.clsWebAttributiNonVariabili))(_article.attributiNonVariabili)
                    Catch ex As Exception
                        _nonVariableAttributes = New List(Of CaltevexCom.clsWebAttributiNonVariabili)
                        Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358794242), ex, ResourceStringResolver.GetString(358794327))
                        reporter.ShowErrorDialog(True)
                    End Try
                End If
            End If

            'INSERISCO UNA LISTBINDING PER LE OPZIONI DI NOLEGGIO
            If Not String.IsNullOrWhiteSpace(_article.opzioniNoleggio) Then
                ' As with the attributes, bad JSON falls back to an empty list; here the error
                ' report also carries the raw text through SetDetails.
                Try
                    _rentalOptions = Newtonsoft.Json.JsonConvert.DeserializeObject(Of List(Of CaltevexCom.clsArticoloOpzioniNoleggio))(_article.opzioniNoleggio)

                Catch ex As Exception
                    _rentalOptions = New List(Of CaltevexCom.clsArticoloOpzioniNoleggio)
                    Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358794179), ex, ResourceStringResolver.GetString(358794029))
                    reporter.SetDetails(_article.opzioniNoleggio)
                    reporter.ShowErrorDialog(True)
                End Try

            Else
                _rentalOptions = New List(Of CaltevexCom.clsArticoloOpzioniNoleggio)

            End If

            ' Tipo 4 makes the stock editor read-only.
            If _article.tipo = 4 Then
                GetStockEdit().Enabled = False
            End If

        End If

        If ArticleStock.GetStockMode() = ArticleStock.StockMode.PiecesAndCartons Then 'Pezzi e cartoni
            Dim qtyNumIntCartone As Int16
            ' Example: a category code length of 2 and 4 code digits give 6, so MaxLength becomes 8
            ' and the mask is built around 6.
            qtyNumIntCartone = ArticleStock.GetCategoryCodeLengthSetting() + ArticleStock.GetCodeDigits()

            GetNameEdit().Properties.MaxLength = 2 + qtyNumIntCartone
            GetNameEdit().Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
            ' BeginUpdate and EndUpdate batch the mask change so the editor applies it once, after
            ' the regex text is complete.
            GetNameEdit().Properties.Mask.BeginUpdate()
            GetNameEdit().Properties.Mask.EditMask = ResourceStringResolver.GetString(358794053) & qtyNumIntCartone & ResourceStringResolver.GetString(358703503)
            GetNameEdit().Properties.Mask.EndUpdate()
        End If

        ' The till description length is capped by the default label count setting.
        GetTillDescriptionEdit().Properties.MaxLength = ArticleStock.GetDefaultLabelCount()

        SetPrintVisible(False)
        'OPZIONI LAYOUT
        GetDataLayout().OptionsCustomizationForm.ShowPropertyGrid = True
        GetMainTabs().SelectedTabPageIndex = 0

        _closeRequested = False
        ApplyDisplayFormats()

        FooterGroup().Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

        ' The criteria is set before LoadingEnabled is turned on and Load is called, so the first
        ' load is already filtered on the article.
        Lookups().Session = DataSession
        Lookups().Criteria = CriteriaOperator.Parse(ResourceStringResolver.GetString(358650635), _article)
        Lookups().LoadingEnabled = True
        Lookups().Load()

        ' Gallery images are zoomed to fit 150 by 150 pixel cells, with item text shown.
        GetImageGallery().Gallery.ItemImageLayout = DevExpress.Utils.Drawing.ImageLayoutMode.ZoomInside
        GetImageGallery().Gallery.ImageSize = New Size(150, 150)
        GetImageGallery().Gallery.ShowItemText = True

        LoadWebCategories()

        'Datasource per gridwebattribnonvariabili
        GetSecondGrid().DataSource = _nonVariableAttributes

        ' The grids are bound last, after both branches have assigned the attribute and rental
        ' lists.
        GetRentalOptionsGrid().DataSource = _rentalOptions

    End Sub

    <DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The component container is released only on an explicit Dispose call, not on
        ' finalization; the base form is disposed in both cases.
        If (disposing AndAlso (Not Me._components Is Nothing)) Then
            Me._components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
