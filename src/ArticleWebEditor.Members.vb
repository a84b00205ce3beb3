Partial Class ArticleWebEditor
    ''' <summary>
    ''' InitializeComponent assigns this one DataLayoutControl to lcArticolo and
    ''' PropertyGridControl1 as well, so the three fields refer to the same control. Its DataSource
    ''' is _familyCollection.
    ''' </summary>
    Friend WithEvents mainLayoutControl As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents lcArticolo As DevExpress.XtraDataLayout.DataLayoutControl
    ''' <summary>
    ''' Because this is the main layout control, the RegisterCustomPropertyGridWrapper call in
    ''' OnFormLoad acts on that control.
    ''' </summary>
    Friend WithEvents PropertyGridControl1 As DevExpress.XtraDataLayout.DataLayoutControl
    ''' <summary>
    ''' Holds three tab pages in the order general, web and images. OnFormLoad's
    ''' SelectedTabPageIndex = 0 therefore opens the general tab.
    ''' </summary>
    Friend WithEvents layGroupCategoriaAvanzate As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents firstPanelItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents secondPanelItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dxValidationProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents _seasons As DevExpress.Xpo.XPCollection
    ''' <summary>
    ''' LoadingEnabled is False, so the collection does not fetch families from the data store. Each
    ''' editor binds its EditValue to a family property in this collection with formatting enabled,
    ''' for example txtPrezzoListinoIvato to listinoVenditaIvato.
    ''' </summary>
    Friend WithEvents _familyCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents FornitoreCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents MerceologicheCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents ProduttoriCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents TgSistemaCollection As DevExpress.Xpo.XPCollection
    ''' <summary>
    ''' Feeds LkpCodiceIvaVendita. OnFormLoad's default VAT code comes from DataSession.FindObject,
    ''' not from this collection.
    ''' </summary>
    Friend WithEvents _vatCodes As DevExpress.Xpo.XPCollection
    Friend WithEvents _departments As DevExpress.Xpo.XPCollection
    Friend WithEvents lkp_IdProduttore As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lkp_IdMerceologica As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _seasonLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lkEditUnitaMisura As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LkpCodiceIvaVendita As DevExpress.XtraEditors.LookUpEdit
    ''' <summary>
    ''' Holds the same LookUpEdit as LkpCodiceIvaVendita, so writing EditValue through either field
    ''' changes the one editor bound to idCodiceIVA.
    ''' </summary>
    Friend WithEvents txt_newCodiceIVA As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents txt_newDipartimento As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents txtPrezzoListinoNonIvato As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPrezzoListinoIvato As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPrezzoAcquisto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPrezzoAcquistoIvato As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' The control is named TextEdit12, bound to listinoWeb and handled by OnWebPriceLeave. Like
    ''' every price edit, it also shares OnPriceConvertValue for ParseEditValue.
    ''' </summary>
    Friend WithEvents _webPriceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _webPriceVatEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FullPictureEdit1 As DevExpress.XtraEditors.PictureEdit
    ''' <summary>
    ''' The same GalleryControl as _gallery, whose image size and layout OnFormLoad sets before
    ''' LoadImageGallery runs.
    ''' </summary>
    Friend WithEvents GalleryControl01 As DevExpress.XtraBars.Ribbon.GalleryControl
    Friend WithEvents _attributesGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView01 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdArticoliMerceologica As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' Refers to the same grid as grdArticoliMerceologica, the web-category grid shown with the
    ''' AddCategory and RemoveCategory buttons.
    ''' </summary>
    Friend WithEvents articoliMerceologicheWebGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents articoliMerceologicheWebGridView As DevExpress.XtraGrid.Views.Grid.GridView

    ''' <summary>
    ''' Returns the shared layout control, the same object as lcArticolo and PropertyGridControl1.
    ''' </summary>
    Friend Function GetMainLayoutControl() As DevExpress.XtraDataLayout.DataLayoutControl
        Return mainLayoutControl
    End Function
    Friend Function GetAttributesGrid() As DevExpress.XtraGrid.GridControl
        Return _attributesGridControl
    End Function
    ''' <summary>
    ''' Returns the gallery that _gallery also refers to, so changes made through either are visible
    ''' in both.
    ''' </summary>
    Friend Function GetImageGallery() As DevExpress.XtraBars.Ribbon.GalleryControl
        Return GalleryControl01
    End Function
    Friend Function GetSeasonLookup() As DevExpress.XtraEditors.LookUpEdit
        Return _seasonLookup
    End Function
    Friend Function GetWebPriceEdit() As DevExpress.XtraEditors.TextEdit
        Return _webPriceEdit
    End Function
    Friend Function GetWebPriceVatEdit() As DevExpress.XtraEditors.TextEdit
        Return _webPriceVatEdit
    End Function
    ''' <summary>
    ''' Returns the season collection that feeds _seasonLookup.
    ''' </summary>
    Friend Function GetXPCollection01() As DevExpress.Xpo.XPCollection
        Return _seasons
    End Function
    ''' <summary>
    ''' With loading disabled, this collection holds only the family objects added to it, which are
    ''' what every bound editor shows.
    ''' </summary>
    Friend Function GetFamilyCollection() As DevExpress.Xpo.XPCollection
        Return _familyCollection
    End Function
    Friend Function GetSuppliersCollection() As DevExpress.Xpo.XPCollection
        Return FornitoreCollection
    End Function
    Friend Function GetProductCategoriesCollection() As DevExpress.Xpo.XPCollection
        Return MerceologicheCollection
    End Function
    Friend Function GetProducersCollection() As DevExpress.Xpo.XPCollection
        Return ProduttoriCollection
    End Function
    Friend Function GetSizeSystemsCollection() As DevExpress.Xpo.XPCollection
        Return TgSistemaCollection
    End Function
    Friend Function GetVatCodesCollection() As DevExpress.Xpo.XPCollection
        Return _vatCodes
    End Function
    Friend Function GetDepartmentsCollection() As DevExpress.Xpo.XPCollection
        Return _departments
    End Function

    ' The layout of the family editor: its data, prices, web categories, attributes and images, bound to
    ' GetFamilyCollection(), the collection the constructor adds the family to.
    Private Shadows Sub InitializeComponent()
        _components = New System.ComponentModel.Container()
        mainLayoutControl = New DevExpress.XtraDataLayout.DataLayoutControl With {.Name = "mainLayoutControl", .Dock = DockStyle.Fill}
        lcArticolo = mainLayoutControl
        PropertyGridControl1 = mainLayoutControl
        layGroupCategoriaAvanzate = New DevExpress.XtraLayout.TabbedControlGroup With {.Name = "layGroupCategoriaAvanzate"}
        dxValidationProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(_components)
        _seasons = NewCollection(GetType(CALTEVEX.COM.dati.stagione))
        _familyCollection = NewCollection(GetType(CALTEVEX.COM.dati.famiglia))
        _familyCollection.LoadingEnabled = False
        FornitoreCollection = NewCollection(GetType(CALTEVEX.COM.dati.fornitore))
        MerceologicheCollection = NewCollection(GetType(CALTEVEX.COM.dati.Merceologiche))
        ProduttoriCollection = NewCollection(GetType(CALTEVEX.COM.dati.produttori))
        TgSistemaCollection = NewCollection(GetType(CALTEVEX.COM.dati.tgSistema))
        _vatCodes = NewCollection(GetType(CALTEVEX.COM.dati.codiciIVA))
        _departments = NewCollection(GetType(CALTEVEX.COM.dati.Dipartimenti))

        Dim nameEdit As New DevExpress.XtraEditors.TextEdit With {.Name = "NameEdit"}
        Dim supplierLookup = ArticleEditForm.NewLookup("SupplierLookup", FornitoreCollection, AddressOf OnSupplierNewValue)
        lkp_IdProduttore = ArticleEditForm.NewLookup("lkp_IdProduttore", ProduttoriCollection, AddressOf OnProducerNewValue)
        lkp_IdMerceologica = ArticleEditForm.NewLookup("lkp_IdMerceologica", MerceologicheCollection, AddressOf OnMerceologicalNewValue)
        _seasonLookup = ArticleEditForm.NewLookup("LookUpEdit01", _seasons, AddressOf OnSeasonNewValue)
        lkEditUnitaMisura = ArticleEditForm.NewLookup("lkEditUnitaMisura", TgSistemaCollection, AddressOf OnSystemNewValue)
        LkpCodiceIvaVendita = ArticleEditForm.NewLookup("LkpCodiceIvaVendita", _vatCodes, Nothing)
        txt_newCodiceIVA = LkpCodiceIvaVendita
        txt_newDipartimento = ArticleEditForm.NewLookup("txt_newDipartimento", _departments, Nothing)
        txtPrezzoListinoNonIvato = ArticleEditForm.NewPriceEdit("txtPrezzoListinoNonIvato", AddressOf OnSellingPriceLeave)
        txtPrezzoListinoIvato = ArticleEditForm.NewPriceEdit("txtPrezzoListinoIvato", AddressOf OnSellingPriceVatLeave)
        txtPrezzoAcquisto = ArticleEditForm.NewPriceEdit("txtPrezzoAcquisto", AddressOf OnPurchasePriceLeave)
        txtPrezzoAcquistoIvato = ArticleEditForm.NewPriceEdit("txtPrezzoAcquistoIvato", AddressOf OnPurchasePriceVatLeave)
        _webPriceEdit = ArticleEditForm.NewPriceEdit("TextEdit12", AddressOf OnWebPriceLeave)
        _webPriceVatEdit = ArticleEditForm.NewPriceEdit("TextEdit13", AddressOf OnWebPriceVatLeave)
        For Each edit In {txtPrezzoListinoNonIvato, txtPrezzoListinoIvato, txtPrezzoAcquisto, txtPrezzoAcquistoIvato, _webPriceEdit, _webPriceVatEdit}
            AddHandler edit.ParseEditValue, AddressOf OnPriceConvertValue
        Next
        For Each b In {Tuple.Create(CType(nameEdit, Control), "descrizione"), Tuple.Create(CType(txtPrezzoListinoNonIvato, Control), "listinoVendita"),
                       Tuple.Create(CType(txtPrezzoListinoIvato, Control), "listinoVenditaIvato"), Tuple.Create(CType(txtPrezzoAcquisto, Control), "prezzoAcquisto"),
                       Tuple.Create(CType(txtPrezzoAcquistoIvato, Control), "prezzoAcquistoIvato"), Tuple.Create(CType(_webPriceEdit, Control), "listinoWeb"),
                       Tuple.Create(CType(_webPriceVatEdit, Control), "listinoWebIvato"), Tuple.Create(CType(supplierLookup, Control), "fornitore"),
                       Tuple.Create(CType(lkp_IdProduttore, Control), "idProduttore"), Tuple.Create(CType(lkp_IdMerceologica, Control), "idMerceologica"),
                       Tuple.Create(CType(_seasonLookup, Control), "stagione"), Tuple.Create(CType(lkEditUnitaMisura, Control), "tgSistema"),
                       Tuple.Create(CType(LkpCodiceIvaVendita, Control), "idCodiceIVA"), Tuple.Create(CType(txt_newDipartimento, Control), "idDipartimento")}
            b.Item1.DataBindings.Add("EditValue", _familyCollection, b.Item2, True)
        Next

        _attributesGridControl = ArticleEditForm.NewGrid("GridControl01", GridView01)
        grdArticoliMerceologica = ArticleEditForm.NewGrid("grdArticoliMerceologica", articoliMerceologicheWebGridView)
        articoliMerceologicheWebGridControl = grdArticoliMerceologica
        FullPictureEdit1 = New DevExpress.XtraEditors.PictureEdit With {.Name = "FullPictureEdit1"}
        GalleryControl01 = New DevExpress.XtraBars.Ribbon.GalleryControl With {.Name = "GalleryControl01"}
        _gallery = GalleryControl01

        Dim general As New DevExpress.XtraLayout.LayoutControlGroup With {.Name = "General", .Text = "Generale"}
        Dim web As New DevExpress.XtraLayout.LayoutControlGroup With {.Name = "Web", .Text = "Web"}
        Dim images As New DevExpress.XtraLayout.LayoutControlGroup With {.Name = "Images", .Text = "Immagini"}
        firstPanelItem = ArticleEditForm.Item(nameEdit)
        secondPanelItem = ArticleEditForm.Item(_webPriceEdit)
        ArticleEditForm.Stack(general, firstPanelItem, ArticleEditForm.Item(supplierLookup), ArticleEditForm.Item(lkp_IdProduttore), ArticleEditForm.Item(lkp_IdMerceologica),
                              ArticleEditForm.Item(_seasonLookup), ArticleEditForm.Item(lkEditUnitaMisura), ArticleEditForm.Item(LkpCodiceIvaVendita), ArticleEditForm.Item(txt_newDipartimento),
                              ArticleEditForm.Item(txtPrezzoListinoNonIvato), ArticleEditForm.Item(txtPrezzoListinoIvato), ArticleEditForm.Item(txtPrezzoAcquisto), ArticleEditForm.Item(txtPrezzoAcquistoIvato))
        ArticleEditForm.Stack(web, secondPanelItem, ArticleEditForm.Item(_webPriceVatEdit), ArticleEditForm.Item(grdArticoliMerceologica), ArticleEditForm.NewButtonItem("AddCategory", AddressOf AddCategory),
                              ArticleEditForm.NewButtonItem("RemoveCategory", AddressOf RemoveCategory), ArticleEditForm.Item(_attributesGridControl),
                              ArticleEditForm.NewButtonItem("AddAttribute", AddressOf AddAttribute), ArticleEditForm.NewButtonItem("RemoveAttribute", AddressOf RemoveAttribute))
        ArticleEditForm.Stack(images, ArticleEditForm.Item(FullPictureEdit1), ArticleEditForm.NewButtonItem("ImageBrowse", AddressOf OnImageBrowse), ArticleEditForm.Item(GalleryControl01),
                              ArticleEditForm.NewButtonItem("AddImage", AddressOf AddImage), ArticleEditForm.NewButtonItem("RemoveImage", AddressOf RemoveImage))
        layGroupCategoriaAvanzate.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {general, web, images})
        mainLayoutControl.DataSource = _familyCollection
        ArticleEditForm.Stack(mainLayoutControl.Root, layGroupCategoriaAvanzate)
        ClientSize = New Size(640, 640)
        Controls.Add(mainLayoutControl)
        mainLayoutControl.BringToFront()
    End Sub

    ''' <summary>
    ''' Each collection joins _components, so disposing that container also disposes the collection.
    ''' Only ObjectType is set here.
    ''' </summary>
    Private Function NewCollection(ByVal objectType As Type) As DevExpress.Xpo.XPCollection
        Return New DevExpress.Xpo.XPCollection(_components) With {.ObjectType = objectType}
    End Function
End Class
