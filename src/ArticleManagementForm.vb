' Builds a panel that binds a grid to order lines kept in their own XPO database, opened through a
' data layer shared by every instance. The constructor reopens that data layer and session, binds
' the collection to the grid, and hides size, color and cup columns based on the size and cup
' settings. It then reads the license level, applies numeric display formats, restores saved grid
' layouts, chooses the selection mode and sets the search delay. Because the data layer is shared,
' each new instance replaces and disposes the one the previous instance was using.
Imports System.IO
Imports DevExpress.Utils
Imports DevExpress.Xpo

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class ArticleManagementForm
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements IActivatable

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit dispose, not during finalization.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private _components As System.ComponentModel.IContainer

    Private _orderLineSource As DevExpress.Xpo.XPCollection
    Private _unitLookUp As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Private _column34 As DevExpress.XtraGrid.Columns.GridColumn
    Private _column35 As DevExpress.XtraGrid.Columns.GridColumn
    Private _column36 As DevExpress.XtraGrid.Columns.GridColumn
    Private _column37 As DevExpress.XtraGrid.Columns.GridColumn
    Private _bar As DevExpress.XtraBars.Bar
    Private _barDockTop As DevExpress.XtraBars.BarDockControl
    Private _barDockBottom As DevExpress.XtraBars.BarDockControl
    Private _barDockLeft As DevExpress.XtraBars.BarDockControl
    Private _barDockRight As DevExpress.XtraBars.BarDockControl
    Private _printBarButton As DevExpress.XtraBars.BarButtonItem
    Private _flyoutSource As DevExpress.Xpo.XPCollection

    Private _flyoutLayout As DevExpress.XtraLayout.LayoutControl
    Private _flyoutOkButton As DevExpress.XtraEditors.SimpleButton
    Private _flyoutCancelButton As DevExpress.XtraEditors.SimpleButton
    Private _flyoutLayoutGroup As DevExpress.XtraLayout.LayoutControlGroup
    Private _flyoutOkItem As DevExpress.XtraLayout.LayoutControlItem
    Private _flyoutCancelItem As DevExpress.XtraLayout.LayoutControlItem

    Private _flyoutLookUp As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Private _column38 As DevExpress.XtraGrid.Columns.GridColumn
    Private _column39 As DevExpress.XtraGrid.Columns.GridColumn
    Private _column40 As DevExpress.XtraGrid.Columns.GridColumn
    Private _column41 As DevExpress.XtraGrid.Columns.GridColumn
    Private _column42 As DevExpress.XtraGrid.Columns.GridColumn
    Private _column43 As DevExpress.XtraGrid.Columns.GridColumn
    Private _column44 As DevExpress.XtraGrid.Columns.GridColumn
    Private _column45 As DevExpress.XtraGrid.Columns.GridColumn
    Private _historySource As DevExpress.Xpo.XPCollection
    Private _historySizeLookUp As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Private _closeButton As DevExpress.XtraEditors.SimpleButton
    Private _closeButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Private _closeSpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Private _column46 As DevExpress.XtraGrid.Columns.GridColumn
    Private _column47 As DevExpress.XtraGrid.Columns.GridColumn

#Region "   Proprieta' Private"

    ''' <summary>
    ''' Shared across instances, so only the most recently constructed form owns a live data layer;
    ''' earlier instances lose theirs when a new one is built.
    ''' </summary>
    Private Shared _dataLayer As DevExpress.Xpo.IDataLayer
    Private _orders As DevExpress.Xpo.XPCollection(Of CaltevexCom.tmp.ordine)

    Private _quantityTotal As Decimal = 1D

    Private _selectedCount As Integer = 0

    Private _sizeCollection As XPCollection(Of CALTEVEX.COM.dati.taglia) = Nothing

    Private _currentFilter As String = String.Empty

    Private _licenseLevel As LicenseStatus = LicenseStatus.prezzo_ingrosso

    Private _isLicensed As Boolean = True

#End Region

#Region "    Metodi Pubblici"
    Friend Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().

        'inizializzazione del dizionario delle classi dell'ordine.
        Dim providerVuoto As New DevExpress.Xpo.Metadata.ReflectionDictionary
        ' Registers the metadata for the order class so the data layer, opened with
        ' DatabaseAndSchema, can create the database and its table when they are missing.
        providerVuoto.CollectClassInfos(GetType(CaltevexCom.tmp.ordine))

        'Creazione della cartella nel caso non esista.
        If Not Directory.Exists(AppPaths.GetCompanyDataPath()) Then
            ' Ensures the company data folder exists before the data layer is opened.
            Directory.CreateDirectory(AppPaths.GetCompanyDataPath())
        End If

        'Dichiarazione dell'oggetto dataLayer.
        Dim previousDataLayer As DevExpress.Xpo.IDataLayer = _dataLayer
        ' The old layer is captured before the shared field is overwritten so it can still be
        ' disposed further down.
        _dataLayer = DevExpress.Xpo.XpoDefault.GetDataLayer(AppPaths.GetSecondaryConnectionString(), providerVuoto, DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema)

        'connessione della session.
        GetSecondarySession().Dispose()
        ' The old session is disposed and cleared before the old data layer, so no session is left
        ' pointing at a disposed layer.
        SetSecondarySession(Nothing)
        Dim previousDisposable As IDisposable = TryCast(previousDataLayer, IDisposable)
        If previousDisposable IsNot Nothing Then
            previousDisposable.Dispose()
        End If
        ' The new session is bound to the newly created shared layer and then connected before any
        ' collection uses it.
        SetSecondarySession(New DevExpress.Xpo.Session(_dataLayer))
        GetSecondarySession().Connect()

        'Inizializzazione della collezione degli ordini.
        SetOrderLines(New DevExpress.Xpo.XPCollection(Of CaltevexCom.tmp.ordine))
        GetOrderLines().Session = GetSecondarySession()
        ' With this set, removing a row from the collection also deletes the persistent order
        ' object in the session.
        GetOrderLines().DeleteObjectOnRemove = True

        'Associazione della collezione al datasource della griglia.
        GetSecondaryGrid().DataSource = GetOrderLines()
        ' Reload runs after binding, so the grid shows the rows currently stored in the database.
        GetOrderLines().Reload()

        'Imposto la visibilita' delle colonne.
        If Not TagliaService.IsSizeManagementEnabled() Then
            GetArticleSizeColumn().Visible = False
            GetArticleColorColumn().Visible = False
            GetColumn32().Visible = False
            GetOrderSizeColumn().Visible = False
        End If

        If TagliaService.IsCupManagementEnabled() Then
            GetArticleCupColumn().Visible = False
            GetOrderCupColumn().Visible = False
        End If

        ' If the license query throws, the level falls back to the same default the field starts
        ' with.
        Try
            _licenseLevel = LicenseService.eao(20UI, 14UI, True, False)
        Catch
            _licenseLevel = LicenseStatus.prezzo_ingrosso
        End Try

        ' The licensed flag changes only when the state is allowed; otherwise it keeps its initial
        ' value of True.
        If AppPaths.IsStateAllowed(_licenseLevel) Then
            If Not AppPaths.IsClockExpired() Then
                _isLicensed = False
            Else
                _isLicensed = True
            End If
        End If

        'Controllo l'impostazione dei decimali per la formattazione dei prezzi.
        Dim ncd As Int16 = ArticleStock.GetQuantityDecimalsSetting()

        ' A negative setting leaves the designer formats untouched. For a setting of 2, each
        ' column's format is the resource prefix followed by "2".
        If ncd >= 0 Then 'Gestione formattazione numerica personalizzata.
            GetColumn16().DisplayFormat.FormatType = FormatType.Numeric
            GetColumn16().DisplayFormat.FormatString = ResourceStringResolver.GetString(358681569) & CStr(ncd)

            GetPriceColumn().DisplayFormat.FormatType = FormatType.Numeric
            GetPriceColumn().DisplayFormat.FormatString = ResourceStringResolver.GetString(358681569) & CStr(ncd)

            GetColumn19().DisplayFormat.FormatType = FormatType.Numeric
            GetColumn19().DisplayFormat.FormatString = ResourceStringResolver.GetString(358681569) & CStr(ncd)

            GetSizeColumn().DisplayFormat.FormatType = FormatType.Numeric
            GetSizeColumn().DisplayFormat.FormatString = ResourceStringResolver.GetString(358681569) & CStr(ncd)

            GetColumn18().DisplayFormat.FormatType = FormatType.Numeric
            GetColumn18().DisplayFormat.FormatString = ResourceStringResolver.GetString(358681569) & CStr(ncd)

            GetLineTotalColumn().DisplayFormat.FormatType = FormatType.Numeric
            GetLineTotalColumn().DisplayFormat.FormatString = ResourceStringResolver.GetString(358681569) & CStr(ncd)

            ' The line-total column keeps this second format, built from a different resource
            ' prefix, because it is assigned after the previous one.
            GetLineTotalColumn().DisplayFormat.FormatString = ResourceStringResolver.GetString(358725758) & CStr(ncd)
        End If

        RestoreGridLayouts()

        ' When the setting is enabled, the helper configures the main view; otherwise the view is
        ' limited to selecting one row at a time.
        If OrderManager.GetSettingEnabled() Then
            'Impostazione del layout di default.
            GridSelectionHelper.ConfigureGridView(GetMainView())
        Else
            GetMainView().OptionsSelection.MultiSelect = False
        End If

        'Gestione AutoSearch mediante uso del SearchControl.
        Try
            Dim intValue As Integer
            intValue = ArticleStock.GetSearchDelaySetting()
            ' A stored value of 0 turns automatic search off. Any other value is in tenths of a
            ' second, so 15 gives a FindDelay of 1500 ms. If reading the setting fails, the catch
            ' applies 1500 ms.
            If intValue = 0 Then
                GetSearch().Properties.AllowAutoApply = False
            Else
                GetSearch().Properties.FindDelay = intValue * 100
            End If

        Catch
            'Imposto 1,5 secondi.
            GetSearch().Properties.FindDelay = 1500

        End Try

    End Sub

#End Region

End Class
