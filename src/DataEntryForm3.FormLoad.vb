' Prepares an invoice-style data entry form when it loads, then fills its fields and bound
' collections. OnFormLoad adapts the layout to the document type, presets lookups for invoices,
' and restores values from an existing _document, including linked documents stored as JSON.
' LoadCollections binds every XPCollection to the one session from GetDataSession. FillFormFields
' chooses values from _document, from _savedDocument, or from defaults for a new document. The
' members share _document, _customer, _linkedDocuments and _paymentDetails, and AddLinkedDocument
' can add to _linkedDocuments before loading runs.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports Newtonsoft.Json
Imports CALTEVEX.COM.dati

Partial Public NotInheritable Class DataEntryForm3
    Inherits MainForm

#Region "Variabili"
    ''' <summary>
    ''' These controls are declared WithEvents, so Handles clauses in the class can attach to their
    ''' events. xpCollection10 and textEdit22 are used directly further down.
    ''' </summary>
    Friend WithEvents layoutControlItem43 As LayoutControlItem
    Friend WithEvents layoutControlItem44 As LayoutControlItem
    Friend WithEvents layoutControlItem45 As LayoutControlItem
    Friend WithEvents layoutControlItem46 As LayoutControlItem
    Friend WithEvents layoutControlItem47 As LayoutControlItem
    Friend WithEvents layoutControlItem48 As LayoutControlItem
    Friend WithEvents layoutControlItem49 As LayoutControlItem
    Friend WithEvents layoutControlItem50 As LayoutControlItem
    Friend WithEvents layoutControlItem51 As LayoutControlItem
    Friend WithEvents layoutControlItem52 As LayoutControlItem
    Friend WithEvents emptySpaceItem4 As EmptySpaceItem
    Friend WithEvents layoutControlGroup20 As LayoutControlGroup
    Friend WithEvents xpCollection10 As XPCollection
    Friend WithEvents gridColumn6 As GridColumn
    Friend WithEvents repositoryItemLookUpEdit1 As RepositoryItemLookUpEdit
    Friend WithEvents gridColumn7 As GridColumn
    Friend WithEvents gridColumn8 As GridColumn
    Friend WithEvents gridColumn9 As GridColumn
    Friend WithEvents gridColumn10 As GridColumn
    Friend WithEvents repositoryItemLookUpEdit2 As RepositoryItemLookUpEdit
    Friend WithEvents gridColumn11 As GridColumn
    Friend WithEvents textEdit22 As TextEdit
    Friend WithEvents layoutControlItem53 As LayoutControlItem
    Friend WithEvents layoutControlItem54 As LayoutControlItem
    Friend WithEvents layoutControlItem55 As LayoutControlItem
    Friend WithEvents gridColumn12 As GridColumn
    Friend WithEvents gridColumn13 As GridColumn
    Friend WithEvents gridColumn14 As GridColumn
    Friend WithEvents gridColumn15 As GridColumn
    Friend WithEvents gridColumn16 As GridColumn
    Friend WithEvents gridColumn17 As GridColumn
    Friend WithEvents simpleButton5 As SimpleButton
    Friend WithEvents layoutControlItem56 As LayoutControlItem
    Friend WithEvents textEdit23 As TextEdit
    Friend WithEvents textEdit24 As TextEdit
    Friend WithEvents layoutControlItem57 As LayoutControlItem
    Friend WithEvents layoutControlItem58 As LayoutControlItem
    Friend WithEvents textEdit25 As TextEdit
    Friend WithEvents spinEdit3 As SpinEdit
    Friend WithEvents layoutControlItem59 As LayoutControlItem
    Friend WithEvents gridColumn18 As GridColumn
#End Region

#Region "Form"
    ''' <summary>
    ''' The steps run in a fixed order: layout by type, then invoice defaults, then restored
    ''' document values, which override those defaults.
    ''' </summary>
    Private Sub OnFormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both delivery document types get the same reduced layout: the transport group is forced
        ' visible, and the grid, amounts, summary and other groups are hidden.
        If _documentType = DocumentBuilder.eTipoDocumento.DeliveryNote Or _documentType = DocumentBuilder.eTipoDocumento.BUONO_DI_CONSEGNA Then
            GetLayoutControlGroup7().Visibility = LayoutVisibility.Never
            GetLayoutControlItem11().Visibility = LayoutVisibility.Never
            GetTransportGroup().Visibility = LayoutVisibility.Always
            GetLayoutControlGroup6().Visibility = LayoutVisibility.Never
            GetLayoutControlItem15().Visibility = LayoutVisibility.Never
            GetSummaryItem().Visibility = LayoutVisibility.Never
            ' IIf evaluates both GetString calls before choosing one, and CStr converts its Object
            ' result back to a title string.
            Me.Text = CStr(IIf(_documentType = DocumentBuilder.eTipoDocumento.BUONO_DI_CONSEGNA, ResourceStringResolver.GetString(358863726), ResourceStringResolver.GetString(358863690)))
            GetGridGroup().Visibility = LayoutVisibility.Never
            GetAmountsItem().Visibility = LayoutVisibility.Never
        End If


        ' For FATTURA, each lookup is preset from the first record matching its criteria. If
        ' nothing matches, that lookup keeps its current value.
        If _documentType = DocumentBuilder.eTipoDocumento.FATTURA Then
            Dim tf = GetDataSession().FindObject(Of fatturaTipi)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358674963), ResourceStringResolver.GetString(358671902)))
            If tf IsNot Nothing Then
                GetCurrencyLookUp().EditValue = tf.gid
            End If
            Dim f = GetDataSession().FindObject(Of fattureSerie)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358863524)))
            If f IsNot Nothing Then
                GetCategoryLookUp().EditValue = f.gid
            End If
        End If

        If _document IsNot Nothing Then
            ' When an existing document is opened, one resource substring in the title is replaced
            ' by another.
            Me.Text = Me.Text.Replace(ResourceStringResolver.GetString(358863519), ResourceStringResolver.GetString(358758363))

            '1- Carica documenti collegati precedenti
            If Not String.IsNullOrWhiteSpace(_document.documentiCollegati) Then

                ' Stored entries come first and entries already in memory are appended after them.
                ' For example, 2 stored entries plus 1 added through AddLinkedDocument give a list
                ' of 3 with the stored ones first. If deserialization yields Nothing, the
                ' in-memory list is kept unchanged.
                Try
                    Dim storedDocs = JsonConvert.DeserializeObject(Of List(Of clsDocCollegato))(_document.documentiCollegati)
                    If storedDocs IsNot Nothing Then
                        If _linkedDocuments IsNot Nothing Then storedDocs.AddRange(_linkedDocuments)
                        _linkedDocuments = storedDocs
                    End If
                Catch ex As Exception
                    ' The failure is reported with the raw JSON as details and is not rethrown, so
                    ' the form still loads with whatever _linkedDocuments already held.
                    Dim reporter = New ErrorReporter(ResourceStringResolver.GetString(358863501), ex, ResourceStringResolver.GetString(358634157))
                    reporter.SetDetails(_document.documentiCollegati)
                    reporter.SendReport()
                End Try

            End If

            ' The stored document type is restored whenever one is set.
            If _document.eTipoDoc IsNot Nothing Then
                GetCurrencyLookUp().EditValue = _document.eTipoDoc.gid
            End If

            ' This replaces the FATTURA default series chosen earlier whenever the document has
            ' its own series.
            If _document.serie IsNot Nothing Then GetCategoryLookUp().EditValue = _document.serie.gid

            ' Only a positive amount is written, so a zero amount leaves the spin editor's current
            ' value in place.
            If _document.importoBollo > 0 Then
                GetDiscountSpin().EditValue = _document.importoBollo
            End If
        End If

        ' Both lists are guaranteed non-null for later code, whether or not a document was loaded
        ' and even after a failed deserialization.
        If _linkedDocuments Is Nothing Then _linkedDocuments = New List(Of clsDocCollegato)
        If _paymentDetails Is Nothing Then _paymentDetails = New List(Of clsDettagliPagamento)

    End Sub


    ''' <summary>
    ''' Customers, regions, contacts and payments are loaded at once. Items are only enabled for
    ''' loading, orders are only bound, and the remaining collections are reloaded.
    ''' </summary>
    Private Sub LoadCollections()
        GetOrdersCollection().Session = GetDataSession()
        GetItemsCollection().Session = GetDataSession()
        GetItemsCollection().LoadingEnabled = True
        GetCustomersCollection().Session = GetDataSession()
        GetCustomersCollection().LoadingEnabled = True
        GetCustomersCollection().Load()

        GetRegionsCollection().Session = GetDataSession()
        GetRegionsCollection().LoadingEnabled = True
        GetRegionsCollection().Load()

        GetContactsCollection().Session = GetDataSession()
        GetContactsCollection().LoadingEnabled = True
        GetContactsCollection().Load()

        GetPaymentsCollection().Session = GetDataSession()
        ' The payments collection is filtered by _customer through a criteria parameter, so
        ' _customer must be set before this call.
        GetPaymentsCollection().Criteria = CriteriaOperator.Parse(ResourceStringResolver.GetString(358751419), _customer)
        GetPaymentsCollection().LoadingEnabled = True
        GetPaymentsCollection().Load()

        GetProductsCollection().Session = GetDataSession()
        GetProductsCollection().Reload()

        GetCategoriesCollection().Session = GetDataSession()
        GetCategoriesCollection().Reload()

        GetCurrenciesCollection().Session = GetDataSession()
        GetCurrenciesCollection().Reload()

        xpCollection10.Session = GetDataSession()
        xpCollection10.Reload()
    End Sub



    ''' <summary>
    ''' There are three cases: an existing _document restores date, number, payment, notes and
    ''' series; a _savedDocument restores only date and number; otherwise a new document gets
    ''' defaults.
    ''' </summary>
    Private Sub FillFormFields()

        If _document IsNot Nothing Then

            GetDateEdit1().EditValue = _document.data
            ' numDoc goes through CInt, so it must convert to an integer or an exception is
            ' raised.
            GetTextEdit1().Text = CStr(CInt(_document.numDoc))
            ' For existing documents the number stays editable, while a newly generated number is
            ' locked.
            GetTextEdit1().ReadOnly = False

            If _document.idPagamento IsNot Nothing Then
                GetGridLookUpEdit2().EditValue = _document.idPagamento.gid
                _payment = _document.idPagamento
            End If
            GetCommentsMemo().Text = _document.note

            If _document.riparazione IsNot Nothing Then
                ' The document's repair record supplies _documentGuid, and only when one is
                ' linked.
                _documentGuid = _document.riparazione.gid
            End If

            If _document.serie IsNot Nothing Then
                GetCategoryLookUp().EditValue = _document.serie.gid
            End If
        ElseIf _savedDocument IsNot Nothing Then

            GetDateEdit1().EditValue = _savedDocument.data
            GetTextEdit1().Text = CStr(CInt(_savedDocument.numDoc))
            GetTextEdit1().ReadOnly = False
        Else

            'DATA
            GetDateEdit1().EditValue = Today

            'NUMERO
            GetTextEdit1().Text = CStr(GetNextDocumentNumber())
            GetTextEdit1().ReadOnly = True

            loadPagamentoDefault()
            Dim storedGuid As Guid = InvoiceController.LoadStoredGuid()
            ' Guid.Empty means no stored value, so the agent lookup falls back to the
            ' application's own Guid.
            If storedGuid = Guid.Empty Then
                GetAgentLookUp().EditValue = AppPaths.GetAppGuid()
            Else
                GetAgentLookUp().EditValue = storedGuid
            End If

        End If

        ' _grossAmount is shown with a resource format string as a read-only display.
        GetTextEdit14().Text = _grossAmount.ToString(ResourceStringResolver.GetString(358730677))
        GetTextEdit14().ReadOnly = True

        'intestazione
        loadDefaultDatiFatturazione()

        ' _customer must be non-null here. The bank lookup and IBAN are set or cleared together,
        ' so values from another customer never remain.
        If _customer.idBanca IsNot Nothing Then
            GetGridLookUpEdit1().EditValue = _customer.idBanca.gid
            textEdit22.Text = _customer.IBAN
        Else
            GetGridLookUpEdit1().EditValue = Nothing
            textEdit22.Text = String.Empty
        End If

        ' Payment data and the initial tab are set only after the header and bank fields are
        ' filled.
        LoadPaymentData()
        openTabBasedOnSettings()

    End Sub


    ''' <summary>
    ''' The list is created on demand, so this works before the form loads. OnFormLoad then appends
    ''' these entries after the stored ones, and duplicates are not checked.
    ''' </summary>
    Public Sub AddLinkedDocument(ByVal doc As clsDocCollegato)
        If _linkedDocuments Is Nothing Then _linkedDocuments = New List(Of clsDocCollegato)
        _linkedDocuments.Add(doc)
    End Sub

#End Region

End Class
