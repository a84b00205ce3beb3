' Lets the user pick one customer from those who own a set of documents, shows that customer's
' documents, and on confirmation builds an invoice from them. The constructor derives the customer
' list from the documents before the designer code runs, and Load binds the lookup and grid and
' applies the first filter. Each confirm click creates an in-memory temporary session, copies the
' documents' rows into it, and opens the entry dialog over it. On OK, the source documents are
' marked invoiced and paid, the new invoice may be printed or emailed, and the customer leaves the
' lookup.
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports CALTEVEX.COM.dati

Public Class InvoiceIssueForm

    ''' <summary>
    ''' Documents supplied by the caller; its Filter follows the selected customer, and the same
    ''' collection is iterated when copying rows and when marking documents.
    ''' </summary>
    Private mergeDocNotIncluded As XPCollection(Of docTes) = Nothing
    ''' <summary>
    ''' One entry per distinct customer among the documents, filled only in the constructor.
    ''' </summary>
    Private customers As XPCollection(Of cliente) = Nothing
    Private mainSession As Session = Nothing
    ''' <summary>
    ''' The data layer and temporary session exist only while a confirm click is running, between
    ''' CreateTempSession and DisposeTempSession.
    ''' </summary>
    Private memoryDataLayer As IDataLayer = Nothing
    Private tempSession As Session = Nothing

    Friend Sub New(ByVal docNotIncluded As XPCollection(Of docTes))
        ' Reusing the documents' session lets later key lookups and saves act on the same objects
        ' the grid shows.
        mainSession = docNotIncluded.Session
        mergeDocNotIncluded = docNotIncluded
        customers = New XPCollection(Of cliente)(mainSession, False)

        ' Holds the customer gids already added, so a customer with several documents appears
        ' once: three documents for two customers give two entries.
        Dim arDocID As New List(Of Guid)
        For Each d As docTes In mergeDocNotIncluded
            If arDocID.Contains(d.idCliente.gid) Then Continue For

            ' Copies only the key and display fields, keeping the gid so the lookup's value can be
            ' compared with each document's customer gid.
            Dim newCustomer As New cliente(mainSession)
            newCustomer.gid = d.idCliente.gid
            newCustomer.descrizione = d.idCliente.descrizione
            newCustomer.descrizione2 = d.idCliente.descrizione2
            newCustomer.idCliente = d.idCliente.idCliente
            customers.Add(newCustomer)

            arDocID.Add(d.idCliente.gid)
        Next

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The schema for the tmp assembly is created through a short-lived session, then the working
    ''' session is opened on the same in-memory store; any earlier temporary session is disposed
    ''' first.
    ''' </summary>
    Private Sub CreateTempSession()
        memoryDataLayer = New SimpleDataLayer(New InMemoryDataStore())
        Dim schemaSession As New Session(memoryDataLayer)
        Try
            schemaSession.UpdateSchema(GetType(CaltevexCom.tmp.tmpDoc).Assembly)
            schemaSession.CreateObjectTypeRecords()
            If tempSession IsNot Nothing Then
                tempSession.Dispose()
                tempSession = Nothing
            End If
            tempSession = New Session(memoryDataLayer)
            tempSession.Connect()
        Finally
            schemaSession.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' CreateTempSession must have run first; both fields are Nothing afterwards.
    ''' </summary>
    Private Sub DisposeTempSession()
        tempSession.Disconnect()
        tempSession.Dispose()
        tempSession = Nothing
        memoryDataLayer.Dispose()
        memoryDataLayer = Nothing
    End Sub

    Private Sub InvoiceIssueForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        CustomerLookUp.Properties.DataSource = customers
        DocumentGrid.DataSource = mergeDocNotIncluded
        ApplyCustomerFilter()
    End Sub

    Private Sub ApplyCustomerFilter()
        ' The criterion text comes from resources, with the lookup's current value as its single
        ' parameter.
        mergeDocNotIncluded.Filter = CriteriaOperator.Parse(ResourceStringResolver.GetString(358859625), New Object() {CustomerLookUp.EditValue})
    End Sub

    Private Sub CustomerLookUp_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CustomerLookUp.EditValueChanged
        ApplyCustomerFilter()
    End Sub

    Private Sub ConfirmButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ConfirmButton.Click
        If XtraMessageBox.Show(ResourceStringResolver.GetString(358859587), ResourceStringResolver.GetString(358859435), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            Return
        End If

        ' Created before the checks, so each of the two early exits that follow disposes it.
        CreateTempSession()

        Dim dataForm As DataEntryForm3
        ' Returns Nothing when no customer is chosen, which stops the process with a message.
        Dim selectedCustomer As cliente = mainSession.GetObjectByKey(Of cliente)(CustomerLookUp.EditValue)
        If selectedCustomer Is Nothing Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358859507), ResourceStringResolver.GetString(358751448), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            DisposeTempSession()
            Return
        End If
        ' Outside debug mode, customers whose idCliente is below 100 are refused.
        If Not AppPaths.IsDebugMode() AndAlso selectedCustomer.idCliente < 100 Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358738152), ResourceStringResolver.GetString(358671877), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            DisposeTempSession()
            Return
        End If

        For Each doc As docTes In mergeDocNotIncluded
            ' A document from another customer only raises a message; its rows are still copied.
            If doc.idCliente.gid <> CType(CustomerLookUp.EditValue, Guid) Then
                XtraMessageBox.Show(ResourceStringResolver.GetString(358859456))
                If AppPaths.IsDebugMode() Then
                    Debugger.Break()
                End If
            End If

            ' Each document adds a text row built from its number and date, followed by one
            ' converted row per detail line.
            DocumentBuilder.AddTextRow(String.Format(ResourceStringResolver.GetString(358697230), ResourceStringResolver.GetString(358680068), doc.numDoc, doc.data), tempSession)
            For Each row As docRig In doc.docRigs
                DocumentBuilder.ToTmpDoc(row, tempSession, Nothing)
            Next
        Next

        ' Without this feature, a count of documents taken from the main session gates the dialog:
        ' five or more, or any failure while counting, ends the click.
        If Not LicenseManager.HasFeature2() Then
            Try
                Dim documentCount As Integer = Integer.Parse(CStr(mainSession.Evaluate(Of docTes)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358680534)), CriteriaOperator.Parse(ResourceStringResolver.GetString(358749731), ResourceStringResolver.GetString(358640473)))))
                If documentCount >= 5 Then
                    XtraMessageBox.Show(ResourceStringResolver.GetString(358680520), ResourceStringResolver.GetString(358680463), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                End If
            Catch ex As Exception
                XtraMessageBox.Show(ResourceStringResolver.GetString(358680245), ResourceStringResolver.GetString(358680279), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End Try
        End If

        ' The dialog edits the temporary rows as an invoice for the chosen customer; it starts
        ' marked cancelled and unchanged.
        dataForm = New DataEntryForm3(selectedCustomer, tempSession, New List(Of DocumentEntry)(), 0, Guid.Empty, DocumentBuilder.eTipoDocumento.FATTURA, Nothing)
        Try
            dataForm.SetIsCancelled(True)
            dataForm.SetIsDirty(False)
            If dataForm.ShowDialog(Me.ParentForm) = DialogResult.OK Then
                For Each doc As docTes In mergeDocNotIncluded
                    Try
                        doc.modalitaPagamento = ViewHelpers.PaymentTypeToText(DocumentBuilder.PaymentType.eFATTURATO)
                        doc.pagato = True
                        doc.Save()
                    Catch ex As Exception
                        ' If saving the bound instance throws, the document is fetched again by
                        ' gid and the same changes are applied and saved.
                        Dim savedDoc As docTes = mainSession.GetObjectByKey(Of docTes)(doc.gid)
                        If savedDoc IsNot Nothing Then
                            savedDoc.modalitaPagamento = ViewHelpers.PaymentTypeToText(DocumentBuilder.PaymentType.eFATTURATO)
                            savedDoc.pagato = True
                            savedDoc.Save()
                        End If
                    End Try
                Next

                ' The dialog reports which follow-up the user chose; both branches use the gid of
                ' the invoice it created.
                Select Case dataForm.GetCurrentKind()
                    Case DocumentBuilder.DialogAction.Print
                        InvoiceController.PrintInvoice(mainSession, dataForm.GetDocumentGid(), String.Empty, False)
                    Case DocumentBuilder.DialogAction.Email
                        Dim createdDoc As docTes = mainSession.GetObjectByKey(Of docTes)(dataForm.GetDocumentGid())
                        InvoiceController.EmailInvoice(createdDoc, String.Empty)
                End Select

                Dim issuedCustomer As cliente = CType(CustomerLookUp.GetSelectedDataRow(), cliente)
                ' Clearing the value fires EditValueChanged, which reapplies the filter; removing
                ' the customer stops a second invoice for the same documents.
                CustomerLookUp.EditValue = Nothing
                customers.Remove(issuedCustomer)
            End If
        Finally
            dataForm.Dispose()
        End Try

        DisposeTempSession()
    End Sub

End Class
