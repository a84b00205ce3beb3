' A designer-generated partial form that edits a product family record. Its constructor first
' works out the license state, and when the form is unlicensed or limited it caps one collection
' at a single returned object. It then binds every data collection to the family's session and
' sets the title and date captions according to whether the family is new. Finally it parses the
' family's JSON attribute text into a list that feeds the attributes grid. Dispose releases the
' designer's component container.
Imports Newtonsoft.Json

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class ArticleWebEditor
    Inherits ToolbarForm

    'Component overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The component container is disposed only on an explicit Dispose call, not on the
        ' finalizer path.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    Private _urlItem As DevExpress.XtraLayout.LayoutControlItem

    Private ReadOnly _family As CALTEVEX.COM.dati.famiglia

    Private _isCalculating As Boolean
    Private _isDirty As Boolean = False
    Private _isLoading As Boolean = False
    Private _isSaving As Boolean = False
    Private _isReadOnly As Boolean = False
    Private _hasLicense As Boolean = False
    Private _isLimited As Boolean = True
    Private ReadOnly _codes As New List(Of String)
    Private _articles As New List(Of CaltevexCom.clsArticoloMerceologicaWebTmp)
    Private _addedCategoryIds As New List(Of Guid)
    ''' <summary>
    ''' Holds the attributes parsed from the family's JSON text, and this same list instance becomes
    ''' the attributes grid's data source.
    ''' </summary>
    Private _attributeItems As List(Of CaltevexCom.clsWebAttributiNonVariabili)
    Private ReadOnly _articleRefs As New List(Of StringTriple)
    Private ReadOnly _deletedImageIds As New List(Of Guid)

    Friend Sub New(ByVal family As CALTEVEX.COM.dati.famiglia, ByVal check As ToolbarForm.RecordCheckHandler)
        InitializeComponent()
        Dim status As LicenseStatus
        ' If reading the license status throws, the status is set to Invalid and still goes
        ' through the IsStateAllowed check below.
        Try
            status = LicenseService.GetStatus(20UI, 14UI, True, False)
        Catch ex As Exception
            status = LicenseStatus.Invalid
            _hasLicense = False
            _isLimited = True
        End Try
        If AppPaths.IsStateAllowed(status) Then
            _hasLicense = True
            ' An allowed license with an expired clock still leaves the form limited.
            If AppPaths.IsClockExpired() Then
                _isLimited = True
            Else
                _isLimited = False
            End If
        Else
            _hasLicense = False
            _isLimited = True
        End If
        ' When the form is unlicensed or limited, this collection returns at most one object.
        If Not _hasLicense Or _isLimited Then
            GetXPCollection01().TopReturnedObjects = 1
        End If
        ' Every collection is given the family's own session, so the objects they load share a
        ' session with the family being edited.
        GetFamilyCollection().Session = family.Session
        GetSuppliersCollection().Session = family.Session
        GetProductCategoriesCollection().Session = family.Session
        GetProducersCollection().Session = family.Session
        GetXPCollection01().Session = family.Session
        GetSizeSystemsCollection().Session = family.Session
        GetProducersCollection().Session = family.Session
        GetVatCodesCollection().Session = family.Session
        GetDepartmentsCollection().Session = family.Session
        _family = family
        DataSession = family.Session
        Validator = check
        GetFamilyCollection().Add(family)
        ' An empty gid marks a family that has not been saved yet, so both date captions show the
        ' current time and there are no attributes.
        If family.gid = Guid.Empty Then
            Text = ResourceStringResolver.GetString(358850863)
            SetDateCaptions(DateTime.Now, DateTime.Now)
            _attributeItems = New List(Of CaltevexCom.clsWebAttributiNonVariabili)
        Else
            Text = ResourceStringResolver.GetString(358850840)
            SetDateCaptions(family.dataCreazione, family.dataUltimaModifica)
            ' Blank text gives an empty list, and invalid JSON also falls back to an empty list
            ' after an error dialog is shown.
            If String.IsNullOrWhiteSpace(_family.attributiNonVariabili) Then
                _attributeItems = New List(Of CaltevexCom.clsWebAttributiNonVariabili)
            Else
                Try
                    _attributeItems = JsonConvert.DeserializeObject(Of List(Of CaltevexCom.clsWebAttributiNonVariabili))(_family.attributiNonVariabili)
                Catch ex As Exception
                    Dim reporter As ErrorReporter
                    Dim inner As Exception = ex
                    _attributeItems = New List(Of CaltevexCom.clsWebAttributiNonVariabili)
                    reporter = New ErrorReporter(ResourceStringResolver.GetString(358794242), inner, ResourceStringResolver.GetString(358794327))
                    reporter.ShowErrorDialog(True)
                End Try
            End If
        End If
        SetPrintVisible(True)
        GetMainLayoutControl().OptionsCustomizationForm.ShowPropertyGrid = True
        GetAttributesGrid().DataSource = _attributeItems
    End Sub

End Class
