' Partial form code that declares the editor's layout items and input controls and prepares the
' form when it loads. On load it registers a custom property-grid wrapper for layout items. It
' then preselects a VAT code and a department by looking each up in DataSession with the same
' resource-resolved criteria and copying the result into its editor and onto _family. Last, it
' selects the first advanced tab, sets how the image gallery displays items, and fills the gallery
' and the web category list.
Imports CALTEVEX.COM.dati
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports System.Drawing.Imaging
Imports DevExpress.XtraBars.Ribbon.Gallery
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraBars.Ribbon.ViewInfo
Imports DevExpress.Utils.Drawing
Imports System.Drawing.Printing
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Actions
Imports DevExpress.Data.Linq.Helpers
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraLayout
Imports fc = CaltevexCom.fastConn
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class ArticleWebEditor
    Inherits ToolbarForm

    ''' <summary>
    ''' Declared WithEvents so that handlers in this partial class can attach to these controls
    ''' through Handles clauses.
    ''' </summary>
    Friend WithEvents _metaItem As LayoutControlItem
    Friend WithEvents _titleEdit As TextEdit
    Friend WithEvents _keywordsEdit As TextEdit
    Friend WithEvents _metaEdit As TextEdit
    Friend WithEvents _urlEdit As TextEdit
    Friend WithEvents _canonicalEdit As TextEdit
    Friend WithEvents _altEdit As TextEdit
    Friend WithEvents _widthEdit As TextEdit
    Friend WithEvents _heightEdit As TextEdit
    Friend WithEvents _weightEdit As TextEdit
    Friend WithEvents _eanEdit As TextEdit
    Friend WithEvents _skuEdit As TextEdit
    Friend WithEvents _shippingGroup As LayoutControlGroup
    Friend WithEvents _extraGroup As LayoutControlGroup
    Friend WithEvents _weightItem As LayoutControlItem
    Friend WithEvents _eanItem As LayoutControlItem
    Friend WithEvents _skuItem As LayoutControlItem
    Friend WithEvents _widthItem As LayoutControlItem
    Friend WithEvents _heightItem As LayoutControlItem
    Friend WithEvents _lengthItem As LayoutControlItem
    Friend WithEvents _shippingItem As LayoutControlItem
    Friend WithEvents _dimensionItem As LayoutControlItem
    Friend WithEvents _packageItem As LayoutControlItem
    Friend WithEvents _customsItem As LayoutControlItem
    Friend WithEvents _barcodeItem As LayoutControlItem
    Friend WithEvents _notesGroup As LayoutControlGroup
    Friend WithEvents _notesMemo As MemoEdit
    Friend WithEvents _notesItem As LayoutControlItem
    Friend WithEvents _publishedSwitch As ToggleSwitch
    Friend WithEvents _publishedItem As LayoutControlItem
    Friend WithEvents _bottomSpacerItem As EmptySpaceItem
    Friend WithEvents _externalCodeEdit As TextEdit
    Friend WithEvents _supplierCodeEdit As TextEdit
    Friend WithEvents _externalCodeItem As LayoutControlItem
    Friend WithEvents _supplierCodeItem As LayoutControlItem
    Friend WithEvents _featuredSwitch As ToggleSwitch
    Friend WithEvents _featuredItem As LayoutControlItem
    Friend WithEvents _priceEdit As TextEdit
    Friend WithEvents _discountEdit As TextEdit
    Friend WithEvents _discountItem As LayoutControlItem
    Friend WithEvents _promoItem As LayoutControlItem
    Friend WithEvents _saveButton As SimpleButton
    Friend WithEvents _cancelButton As SimpleButton
    Friend WithEvents _variantsGrid As GridControl
    Friend WithEvents _variantsView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _stockGroup As LayoutControlGroup
    Friend WithEvents _stockItem As LayoutControlItem
    Friend WithEvents _locationItem As LayoutControlItem
    Friend WithEvents _stockSpacerItem As EmptySpaceItem
    Friend WithEvents _quantityItem As LayoutControlItem
    Friend WithEvents _galleryGroup As LayoutControlGroup
    Friend WithEvents _gallery As GalleryControl
    Friend WithEvents _galleryClient As GalleryControlClient
    Friend WithEvents _galleryItem As LayoutControlItem
    Friend WithEvents _galleryAddButton As SimpleButton
    Friend WithEvents _galleryButtonItem As LayoutControlItem
    Friend WithEvents _galleryRemoveButton As SimpleButton
    Friend WithEvents _galleryRemoveItem As LayoutControlItem
    Friend WithEvents _gallerySpacerItem As EmptySpaceItem
    Friend WithEvents _galleryLookup As LookUpEdit
    Friend WithEvents _galleryLookupItem As LayoutControlItem
    Friend WithEvents _attributes As XPCollection

    ''' <summary>
    ''' Runs once when the form's Load event fires. Each lookup sits in its own Try block, so a
    ''' failed VAT-code lookup does not stop the department lookup or the gallery setup that
    ''' follows.
    ''' </summary>
    Private Sub OnFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load


        ' Once registered, any LayoutControlItem shown in PropertyGridControl1 is presented
        ' through clsLayoutItemPropertyWrapper rather than with its own property list.
        PropertyGridControl1.RegisterCustomPropertyGridWrapper(GetType(LayoutControlItem), GetType(clsLayoutItemPropertyWrapper))

        Try
            ' FindObject returns the first persisted codiciIVA matching the parsed criteria, or
            ' Nothing when none matches. In that case reading gid throws, and the empty Catch
            ' skips both assignments, so the editor and _family keep whatever they held. The
            ' editor is set before _family, so if only the second assignment fails, the editor is
            ' still updated.
            Dim codiceIva As codiciIVA = CType(DataSession.FindObject(GetType(codiciIVA), CriteriaOperator.Parse(ResourceStringResolver.GetString(358661195), True)), codiciIVA)
            txt_newCodiceIVA.EditValue = codiceIva.gid
            _family.idCodiceIVA = codiceIva
        Catch
        End Try

        Try
            ' Same pattern and same criteria string as the VAT-code lookup, applied to
            ' Dipartimenti.
            Dim dip As Dipartimenti = CType(DataSession.FindObject(GetType(Dipartimenti), CriteriaOperator.Parse(ResourceStringResolver.GetString(358661195), True)), Dipartimenti)
            txt_newDipartimento.EditValue = dip.gid
            _family.idDipartimento = dip
        Catch
        End Try


        ' Opens the advanced category tabs on their first page, whichever page was active in the
        ' designer.
        layGroupCategoriaAvanzate.SelectedTabPageIndex = 0
        ' ZoomInside scales each image to fit inside the 150 by 150 cell while keeping its
        ' proportions, so a 600 by 300 picture is drawn at 150 by 75.
        _gallery.Gallery.ItemImageLayout = ImageLayoutMode.ZoomInside
        _gallery.Gallery.ImageSize = New Size(150, 150)
        _gallery.Gallery.ShowItemText = True

        ' Called last, once the gallery's display settings and the default VAT code and department
        ' are in place.
        LoadImageGallery()
        LoadWebCategories()
    End Sub


End Class
