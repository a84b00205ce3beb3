' Data-entry form, derived from MainForm, that sets up a customer document from a customer, an XPO
' session and an optional existing document id. The constructor disposes the inherited data
' session and switches to the customer's own session. It loads the temporary document rows from
' the session passed in, sorted, and computes their VAT-inclusive total. Depending on the document
' type, it fetches an existing invoice or saved delivery document by key, fills the fields, then
' binds empty linked-document and payment lists to two grids.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class DataEntryForm3
    Inherits MainForm

    'Richiesto da Progettazione Windows Form
    Private _components As System.ComponentModel.IContainer

    Private _isInitializing As Boolean = False
    Private _isLoading As Boolean = False

    Private _displayText As String = String.Empty

    Private _isElectronic As Boolean

    Private _documentGuid As System.Guid

    Private _totalAmount As Decimal

    ''' <summary>
    ''' Customer supplied by the caller; its Session becomes the form's data session.
    ''' </summary>
    Private _customer As CALTEVEX.COM.dati.cliente = Nothing
    Private _isFillingForm As Boolean
    Private _payment As CALTEVEX.COM.dati.pagamento = Nothing
    Private _grossAmount As Decimal = 0D
    Private _isConfirmed As Boolean
    Private _isDirty As Boolean
    Private _documentSession As DevExpress.Xpo.Session = Nothing

    ''' <summary>
    ''' Temporary rows read through _documentSession, not through the customer's session.
    ''' </summary>
    Private _docItems As DevExpress.Xpo.XPCollection(Of CaltevexCom.tmp.tmpDoc)

    Private _documentGid As System.Guid = System.Guid.Empty

    Private _buttonChoice As DocumentBuilder.DialogAction

    Private ReadOnly _documentType As DocumentBuilder.eTipoDocumento

    Private _document As CALTEVEX.COM.dati.docTes = Nothing

    Private ReadOnly _savedDocument As CALTEVEX.COM.dati.savedDocTes = Nothing

    Private _isCancelled As Boolean = False

    Private ReadOnly _discounts As List(Of DocumentEntry)

    Private ReadOnly _fidelityCode As Integer = 0

    Private _linkedDocuments As List(Of CaltevexCom.clsDocCollegato)

    Private _paymentDetails As List(Of CaltevexCom.clsDettagliPagamento)

    Private _formMode As LicenseStatus = LicenseStatus.AddMode

    Private _isEditable As Boolean = True

    Public Sub New(ByVal oCliente As CALTEVEX.COM.dati.cliente, ByVal xpSession As DevExpress.Xpo.Session, ByVal lstCli As List(Of DocumentEntry), ByVal index As Integer, ByVal idxCentro As System.Guid, Optional ByVal tDoc As DocumentBuilder.eTipoDocumento = DocumentBuilder.eTipoDocumento.FATTURA, Optional ByVal idxDoc As System.Guid = Nothing)

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        CheckLicenseStatus()

        Me._documentType = tDoc

        Me._documentSession = xpSession

        ' The current session is disposed and cleared before the swap, so later GetObjectByKey
        ' lookups run in the session the customer belongs to.
        Me.GetDataSession().Dispose()
        Me.SetDataSession(Nothing)
        Me.SetDataSession(oCliente.Session)

        Me._customer = oCliente

        Me.SetCentreId(idxCentro)

        Me.LoadCollections()

        Me.GetOrdersCollection().Add(oCliente)

        Me._docItems = New DevExpress.Xpo.XPCollection(Of CaltevexCom.tmp.tmpDoc)(Me._documentSession)
        ' Rows are sorted ascending by a single property, then loaded at once so the total below
        ' sees every row.
        Me._docItems.Sorting.Add(New DevExpress.Xpo.SortProperty(ResourceStringResolver.GetString(358667947), DevExpress.Xpo.DB.SortingDirection.Ascending))
        Me._docItems.LoadingEnabled = True
        Me._docItems.Load()

        ' Must follow Load, because the total is computed from the rows already fetched.
        Me._grossAmount = DocumentBuilder.GetTotalWithVat(Me._docItems)

        ' An omitted idxDoc defaults to Guid.Empty, meaning a new document, and then neither
        ' document field is loaded.
        If idxDoc <> System.Guid.Empty Then

            ' Invoices load a docTes, while delivery notes and BUONO_DI_CONSEGNA load a
            ' savedDocTes. Any other type leaves both fields Nothing.
            If tDoc = DocumentBuilder.eTipoDocumento.FATTURA Then

                Me._document = Me.GetDataSession().GetObjectByKey(Of CALTEVEX.COM.dati.docTes)(idxDoc)

            ElseIf tDoc = DocumentBuilder.eTipoDocumento.DeliveryNote Or tDoc = DocumentBuilder.eTipoDocumento.BUONO_DI_CONSEGNA Then

                Me._savedDocument = Me.GetDataSession().GetObjectByKey(Of CALTEVEX.COM.dati.savedDocTes)(idxDoc)

            End If

        End If

        Me.FillFormFields()

        ' Set after FillFormFields, so the form ends construction marked as modified.
        Me._isDirty = True

        ' Keeps the caller's list reference itself, so later changes by either side are shared.
        Me._discounts = lstCli

        Me._fidelityCode = index

        Me._linkedDocuments = New List(Of CaltevexCom.clsDocCollegato)

        ' The grid is bound to this same list object, so items added to _linkedDocuments are what
        ' the grid displays.
        Me.GetLinkedDocumentsGrid().DataSource = Me._linkedDocuments

        If Me._paymentDetails Is Nothing Then

            Me._paymentDetails = New List(Of CaltevexCom.clsDettagliPagamento)

        End If

        Me.GetSecondaryGrid().DataSource = Me._paymentDetails

        Me._isInitializing = False

    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on explicit disposal and only if the container was created.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
