' Sets up the customer edit form around one cliente. Every data source shares that customer's
' Session, so loaded objects and edits stay in one unit of work. Each source is filtered by a
' parsed criteria that takes the customer, or its gid, as its parameter. Settings decide whether
' the accounts tab, the balance and the affiliates tab are shown. A new customer (empty gid) gets
' its idCliente from a SequenceCounter, and a license check then sets CurrentMode and CanEdit.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraLayout.Utils
Imports CALTEVEX.COM.dati

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class CustomerForm
    Inherits ToolbarForm

    'Richiesto da Progettazione Windows Form
    Private Components As System.ComponentModel.IContainer

    Private LookupCollection As DevExpress.Xpo.XPCollection
    Private LayoutControl As DevExpress.XtraDataLayout.DataLayoutControl
    Private NameEdit2 As DevExpress.XtraEditors.TextEdit
    Private SurnameEdit As DevExpress.XtraEditors.TextEdit
    Private AddressEdit2 As DevExpress.XtraEditors.TextEdit
    Private CapEdit As DevExpress.XtraEditors.TextEdit
    Private CityEdit2 As DevExpress.XtraEditors.TextEdit
    Private ProvinceEdit As DevExpress.XtraEditors.TextEdit
    Private PhoneEdit2 As DevExpress.XtraEditors.TextEdit
    Private FaxEdit2 As DevExpress.XtraEditors.TextEdit
    Private EmailEdit2 As DevExpress.XtraEditors.TextEdit
    Private FiscalCodeEdit As DevExpress.XtraEditors.TextEdit
    Private CountryLookUp As DevExpress.XtraEditors.LookUpEdit
    Private TypeLookUp2 As DevExpress.XtraEditors.LookUpEdit
    Private VatNumberEdit As DevExpress.XtraEditors.TextEdit
    Private NoteEdit As DevExpress.XtraEditors.TextEdit
    Private CodeEdit2 As DevExpress.XtraEditors.TextEdit
    Private WebsiteEdit2 As DevExpress.XtraEditors.TextEdit
    Private MobileEdit As DevExpress.XtraEditors.TextEdit
    Private ReferenceEdit As DevExpress.XtraEditors.TextEdit
    Private ActiveCheck2 As DevExpress.XtraEditors.CheckEdit
    Private RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Private DetailsGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Private NameItem2 As DevExpress.XtraLayout.LayoutControlItem
    Private SurnameItem As DevExpress.XtraLayout.LayoutControlItem
    Private AddressItem2 As DevExpress.XtraLayout.LayoutControlItem
    Private CapItem As DevExpress.XtraLayout.LayoutControlItem
    Private TypesCollection As DevExpress.Xpo.XPCollection
    Private RegionsCollection As DevExpress.Xpo.XPCollection
    Private CountriesCollection As DevExpress.Xpo.XPCollection
    Private MainTabGroup As DevExpress.XtraLayout.TabbedControlGroup
    Private GeneralPage As DevExpress.XtraLayout.LayoutControlGroup
    Private CityItem2 As DevExpress.XtraLayout.LayoutControlItem
    Private ProvinceItem As DevExpress.XtraLayout.LayoutControlItem
    Private PhoneItem2 As DevExpress.XtraLayout.LayoutControlItem
    Private FaxItem2 As DevExpress.XtraLayout.LayoutControlItem
    Private EmailItem2 As DevExpress.XtraLayout.LayoutControlItem
    Private FiscalCodeItem As DevExpress.XtraLayout.LayoutControlItem
    Private CountryItem2 As DevExpress.XtraLayout.LayoutControlItem
    Private RegionItem2 As DevExpress.XtraLayout.LayoutControlItem
    Private TypeItem2 As DevExpress.XtraLayout.LayoutControlItem
    Private VatItem As DevExpress.XtraLayout.LayoutControlItem
    Private DetailsSpacer As DevExpress.XtraLayout.EmptySpaceItem
    Private NoteItem As DevExpress.XtraLayout.LayoutControlItem
    Private CodeItem2 As DevExpress.XtraLayout.LayoutControlItem
    Private WebsiteItem2 As DevExpress.XtraLayout.LayoutControlItem
    Private MobileItem As DevExpress.XtraLayout.LayoutControlItem
    Private ReferenceItem As DevExpress.XtraLayout.LayoutControlItem
    Private ActiveItem2 As DevExpress.XtraLayout.LayoutControlItem
    Private NotesMemo As DevExpress.XtraEditors.MemoEdit
    Private NotesItem2 As DevExpress.XtraLayout.LayoutControlItem
    Private AffiliatesGrid As DevExpress.XtraGrid.GridControl
    Private AffiliatesView As DevExpress.XtraGrid.Views.Grid.GridView
    Private AffiliatesGroup As DevExpress.XtraLayout.LayoutControlGroup
    Private AffiliatesItem As DevExpress.XtraLayout.LayoutControlItem
    Private AffiliateNameColumn As DevExpress.XtraGrid.Columns.GridColumn
    Private AffiliateSurnameColumn As DevExpress.XtraGrid.Columns.GridColumn
    Private AffiliateCityColumn As DevExpress.XtraGrid.Columns.GridColumn
    Private AffiliateTypeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Private AffiliateEmailColumn As DevExpress.XtraGrid.Columns.GridColumn
    Private AffiliatePhoneColumn As DevExpress.XtraGrid.Columns.GridColumn
    Private AffiliateStartColumn As DevExpress.XtraGrid.Columns.GridColumn
    Private AffiliateEndColumn As DevExpress.XtraGrid.Columns.GridColumn
    Private AffiliateActiveColumn As DevExpress.XtraGrid.Columns.GridColumn
    Private AddAffiliateButton As DevExpress.XtraEditors.SimpleButton
    Private AddAffiliateItem As DevExpress.XtraLayout.LayoutControlItem
    Private DeleteAffiliateButton As DevExpress.XtraEditors.SimpleButton
    Private DeleteAffiliateItem As DevExpress.XtraLayout.LayoutControlItem
    Private EditAffiliateButton As DevExpress.XtraEditors.SimpleButton
    Private EditAffiliateItem As DevExpress.XtraLayout.LayoutControlItem
    Private AffiliateSpacer As DevExpress.XtraLayout.EmptySpaceItem

    ''' <summary>
    ''' The record being edited. It is assigned once in the constructor and added to MainCollection
    ''' there.
    ''' </summary>
    Private ReadOnly Customer As cliente
    Private IsLoaded As Boolean = False
    ''' <summary>
    ''' The constructor sets this to an empty list only for a new customer; for an existing one it
    ''' does not assign it.
    ''' </summary>
    Private Affiliations As List(Of SessionTicket)
    ''' <summary>
    ''' Holds the result of LicenseService.CheckLicense, or Unknown if that call throws.
    ''' </summary>
    Private CurrentMode As LicenseStatus = LicenseStatus.Unknown
    ''' <summary>
    ''' Starts True, and the constructor changes it only when AppPaths.IsStateAllowed accepts
    ''' CurrentMode.
    ''' </summary>
    Private CanEdit As Boolean = True


    ''' <summary>
    ''' InitializeComponent must run first, because it creates the collections that the following
    ''' lines configure. Each collection gets its Session before its Criteria and Reload, so the
    ''' queries run against the customer's session.
    ''' </summary>
    Friend Sub New(ByVal cliente As cliente, ByVal handler As ToolbarForm.RecordCheckHandler)
        InitializeComponent()
        ' MainCollection must share cliente's session before cliente is added at the end of setup.
        MainCollection().Session = cliente.Session
        Customer = cliente
        ' DataSession is the same session as cliente.Session, and every later collection is bound
        ' to it.
        DataSession = cliente.Session
        Validator = handler
        OrdersCollection().Session = DataSession
        OrdersCollection().Reload()
        PaymentsCollection().Session = DataSession
        PaymentsCollection().Reload()
        InvoicesCollection().Session = DataSession
        InvoicesCollection().Reload()
        GetDocumentsCollection().Session = DataSession

        ' Documents are filtered by the customer, capped at AppHelpers.GetMaxRecords() rows and
        ' loaded asynchronously, so the constructor does not wait for them.
        GetDocumentsCollection().Criteria = CriteriaOperator.Parse(ResourceStringResolver.GetString(358751419), Customer)
        GetDocumentsCollection().TopReturnedObjects = AppHelpers.GetMaxRecords()
        GetDocumentsCollection().LoadAsync()

        GetServicesSource().Session = DataSession
        GetServicesSource().Criteria = CriteriaOperator.Parse(ResourceStringResolver.GetString(358824008), Customer)
        GetServicesSource().Reload()
        ' When customer balances are off, the accounts tab and the balance are hidden and account entries
        ' are never queried. UpdateBalanceDisplay then does not run either.
        If Not AppHelpers.GetCustomerBalanceEnabled() Then
            GetAccountsGroup().Visibility = LayoutVisibility.Never
            GetBalanceItem().Visibility = LayoutVisibility.Never
        Else
            GetAccountsSource().Session = cliente.Session
            ' The account criteria reuses the services criteria string, with the customer as its
            ' parameter.
            GetAccountsSource().Criteria = CriteriaOperator.Parse(ResourceStringResolver.GetString(358824008), cliente)
            GetAccountsSource().LoadingEnabled = True
            GetAccountsSource().Reload()
            GetAccountsLookUpProperties().DataSource = GetAccountsSource()
            UpdateBalanceDisplay()
        End If
        GetLoyaltyPointsCollection().Session = DataSession
        GetLoyaltyPointsCollection().Criteria = CriteriaOperator.Parse(ResourceStringResolver.GetString(358824008), Customer)
        ' RecalculatePoints() is called here, and its return value is what LoadAsync receives.
        GetLoyaltyPointsCollection().LoadAsync(RecalculatePoints())

        GetContractsCollection().Session = DataSession
        ' Contracts are filtered by Customer.gid rather than by the object, so for a new customer
        ' the parameter is Guid.Empty.
        GetContractsCollection().Criteria = CriteriaOperator.Parse(ResourceStringResolver.GetString(358819768), Customer.gid)
        GetContractsCollection().Reload()


        If Not AffiliateCommissions.ReadBoolSetting() Then
            GetAffiliatesGroup().Visibility = LayoutVisibility.Never
        Else
            ' The grid is bound directly to the customer's affiliati collection, so the rows it
            ' shows are that collection's objects.
            GetAffiliatesGrid().DataSource = Customer.affiliati


            ReloadFilteredData()
        End If

        MainCollection().Add(cliente)
        ' The code field is locked because idCliente is set in code, for a new customer from the
        ' sequence counter below.
        GetCustomerCodeEdit().Enabled = False


        TabsGroup().SelectedTabPageIndex = 0
        ' An empty gid marks a customer that has not been saved yet.
        If cliente.gid = Guid.Empty Then
            Me.Text = ResourceStringResolver.GetString(358819736)
            Affiliations = New List(Of SessionTicket)
            Dim counter As New SequenceCounter(DataSession.DataLayer, ResourceStringResolver.GetString(358649390), ResourceStringResolver.GetString(358649364), System.Guid.Empty)
            ' For example, a result of 1 is below 100, so idCliente becomes 100 and 99 is stored
            ' and saved. A result of 250 becomes idCliente unchanged, and the counter is not saved
            ' in this constructor.
            Dim nnuovostorico As Integer = counter.GetValuePlusOne(False)
            If nnuovostorico < 100 Then
                Customer.idCliente = 100
                counter.SetValue(99)


                counter.Save()
            Else
                Customer.idCliente = nnuovostorico
            End If
            counter.Dispose()
            ' Both caption dates are the current time because the record has no stored dates yet.
            SetDateCaptions(Date.Now, Date.Now)
            ' For a new customer, tabs 1 and 2 are disabled. For an existing one, only tab 1 is
            ' re-enabled, and tab 2 keeps its designer setting.
            TabsGroup().TabPages(1).PageEnabled = False
            TabsGroup().TabPages(2).PageEnabled = False
            ' Any exception while applying the default category is caught, and the form opens
            ' without a default type.
            Try
                If AppHelpers.GetDefaultCategoryId() <> Guid.Empty Then
                    GetCustomerTypeLookUp().EditValue = AppHelpers.GetDefaultCategoryId()
                    ' EditValue holds the category key, and the tipoCliente is fetched by that key
                    ' in DataSession so it belongs to the same session as the customer.
                    Customer.idTipoCliente = DataSession.GetObjectByKey(Of tipoCliente)(GetCustomerTypeLookUp().EditValue)
                End If
            Catch
            End Try
        Else
            SetDateCaptions(cliente.dataCreazione, cliente.dataUltimaModifica)
            Text = ResourceStringResolver.GetString(358819828) & Customer.descrizione

            ' Tab 1 is enabled only for a saved customer.
            TabsGroup().TabPages(1).PageEnabled = True
        End If
        ' AndAlso means operator permissions are read only when LabelCatalog.LoadFlag() is True.
        ' The action button is disabled only when the flag is set and the operator cannot skip
        ' validation.
        If LabelCatalog.LoadFlag() AndAlso Not LabelCatalog.CanSkipValidation(Startup.GetCurrentOperator().GetPermissions()) Then

            GetHeaderBar().GetActionButton().Enabled = False
        End If

        ' A failing license check does not stop the form; CurrentMode falls back to Unknown.
        Try
            CurrentMode = LicenseService.CheckLicense(20UI, 14UI, True, False)
        Catch
            CurrentMode = LicenseStatus.Unknown
        End Try

        ' When the mode is not allowed, CanEdit keeps its default True. When it is allowed, the
        ' clock check decides the value.
        If AppPaths.IsStateAllowed(CurrentMode) Then
            If Not AppPaths.IsClockExpired() Then
                CanEdit = False
            Else
                CanEdit = True
            End If

        End If
    End Sub

    'Il form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components is disposed only on an explicit Dispose, not from finalization, and the base
        ' form is disposed in both cases.
        If disposing AndAlso Components IsNot Nothing Then
            Components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
