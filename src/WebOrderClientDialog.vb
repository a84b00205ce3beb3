' A modal dialog that links a web order to a local customer and lets the caller read back the
' chosen payment type and document type. The constructor reloads the order into the dialog's
' Session and takes its web customer. Load then either locks the lookup to a customer that is
' already linked or leaves the choice open. The user can relink an existing customer, or create
' one prefilled from the web customer through CustomerForm, which calls SaveCustomer to store it.
' Confirm writes the selected customer onto the order only if it has none, then closes with OK.
Imports CALTEVEX.COM
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo

Public Class WebOrderClientDialog
    ''' <summary>
    ''' Created lazily by SaveCustomer and disposed and cleared in its Finally block, so each save
    ''' begins with a fresh nested unit of work.
    ''' </summary>
    Dim uow As DevExpress.Xpo.UnitOfWork = Nothing

    Dim wePersistent As CALTEVEX.COM.dati.webCliente = Nothing
    Dim weOrdine As CALTEVEX.COM.dati.webOrdine = Nothing

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ordine As CALTEVEX.COM.dati.webOrdine)
        Me.New()
        ' The order is fetched again by gid so the dialog edits an instance owned by its own
        ' Session. On a miss, the error is reported here, and Load checks the null order again and
        ' cancels.
        weOrdine = Session.GetObjectByKey(Of CALTEVEX.COM.dati.webOrdine)(ordine.gid)
        If weOrdine Is Nothing Then
            Dim reporter = New ErrorReporter(ResourceStringResolver.GetString(358960159), Nothing, ResourceStringResolver.GetString(358960240))
            reporter.SetDetails(ResourceStringResolver.GetString(358960042))
            reporter.ShowErrorDialog(True)
            DialogResult = System.Windows.Forms.DialogResult.Cancel
            Return
        End If

        wePersistent = weOrdine.clienteWeb
        If Not wePersistent Is Nothing Then
            ' Only a non-null web customer is added to WebClients.
            WebClients.Add(wePersistent)
        End If
    End Sub

    ''' <summary>
    ''' A checked debit button maps to eBANCOMAT and a checked credit button to eCCREDITO; anything
    ''' else, including no selection, falls back to eCASH.
    ''' </summary>
    Friend Function GetPaymentType() As DocumentBuilder.PaymentType
        If DebitCardButton.Checked Then
            Return DocumentBuilder.PaymentType.eBANCOMAT
        ElseIf CreditCardButton.Checked Then
            Return DocumentBuilder.PaymentType.eCCREDITO
        Else
            Return DocumentBuilder.PaymentType.eCASH
        End If
    End Function

    Private Sub WebOrderClientDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If weOrdine Is Nothing Then
            DialogResult = System.Windows.Forms.DialogResult.Cancel
            Return
        End If
        ' If the web customer already points to a local customer, the lookup shows that customer's
        ' gid, the create and edit buttons are hidden and the lookup is disabled, so the link
        ' can't be changed here.
        If Not wePersistent Is Nothing AndAlso Not wePersistent.idCliente Is Nothing Then
            ClientLookup.EditValue = wePersistent.idCliente.gid
            ClientButtonsGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            ClientLookup.Enabled = False
        End If
    End Sub

    Private Sub EditClientButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditClientButton.Click
        If ClientLookup.EditValue Is Nothing Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358959543), ResourceStringResolver.GetString(358651428))
            Return
        End If
        If wePersistent Is Nothing Then
            Return
        End If

        ' A separate Session is used, so this change is saved apart from the dialog's Session.
        ' Reload refreshes the web customer from the database before its link is replaced.
        Using uow2 = New DevExpress.Xpo.Session
            Dim A1 = uow2.GetObjectByKey(Of CALTEVEX.COM.dati.cliente)(ClientLookup.EditValue)
            If A1 Is Nothing Then
                Dim reporter = New ErrorReporter(ResourceStringResolver.GetString(358751448), Nothing, ResourceStringResolver.GetString(358959507))
                reporter.ShowErrorDialog(True)
                Return
            End If
            Dim U11 = uow2.GetObjectByKey(Of CALTEVEX.COM.dati.webCliente)(wePersistent.gid)
            uow2.Reload(U11)

            U11.idCliente = A1
            U11.Save()
        End Using
    End Sub

    Private Sub CreateClientButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateClientButton.Click
        If wePersistent Is Nothing Then
            Return
        End If
        ' The new customer lives in the dialog's Session. When azienda is blank, the person's
        ' surname and name go to the two descriptions. Otherwise the company becomes the
        ' description and the person goes to the reference name.
        Dim wiclienti As New dati.cliente(Session)
        If String.IsNullOrWhiteSpace(wePersistent.azienda) Then
            wiclienti.descrizione = wePersistent.descrizione
            wiclienti.descrizione2 = wePersistent.nome
        Else
            wiclienti.descrizione = wePersistent.azienda
            wiclienti.nominativoDiRiferimento = String.Format(ResourceStringResolver.GetString(358646157), wePersistent.nome, wePersistent.descrizione)
        End If
        ' The country is matched by the web customer's nazione passed as a criteria parameter.
        ' With no match, FindObject gives Nothing and idNazione stays empty.
        wiclienti.idNazione = Session.FindObject(Of dati.nazione)(DevExpress.Data.Filtering.CriteriaOperator.Parse(ResourceStringResolver.GetString(358913554), New Object() {wePersistent.nazione}))

        ' The two address lines are joined through a format string and cut to 100 characters, and
        ' the province is cut to 4.
        wiclienti.indirizzo = DateFormatter.Truncate(String.Format(ResourceStringResolver.GetString(358646157), wePersistent.indirizzo_1, wePersistent.indirizzo_2), 100)
        wiclienti.CAP = wePersistent.cap
        wiclienti.city = wePersistent.city
        wiclienti.provincia = DateFormatter.Truncate(wePersistent.provincia, 4)
        wiclienti.telefono = wePersistent.telefono
        wiclienti.email = wePersistent.email

        ' CustomerForm receives SaveCustomer as its save callback. On OK, the customer is
        ' selected, and the lookup and both buttons are disabled so the new link stays fixed.
        Using F2 = New CustomerForm(wiclienti, AddressOf SaveCustomer)
            If F2.ShowDialog(Me.ParentForm) = System.Windows.Forms.DialogResult.OK Then
                Try
                    wiclienti.Save()
                    ClientCollection.Add(wiclienti)
                    ClientCollection.Reload()

                    ClientLookup.EditValue = wiclienti.gid
                    EditClientButton.Enabled = False
                    CreateClientButton.Enabled = False
                    ClientLookup.Enabled = False
                Catch ex As Exception
                    Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358751358), ex, ResourceStringResolver.GetString(358634157))
                    reporter.ShowErrorDialog(False)
                End Try
            End If
        End Using
    End Sub

    ''' <summary>
    ''' salvato reports success to the caller. A record with an empty gid is treated as new: it gets
    ''' a gid, a creation time and the next idCliente from SequenceCounter, and the cast assumes it
    ''' is a dati.cliente. The steps run in order: save the record, commit the nested unit, link the
    ''' web customer, then save the counter.
    ''' </summary>
    Friend Sub SaveCustomer(ByRef [nuovo_record] As dati.BASE_ALL, ByRef salvato As Boolean)
        salvato = False
        If uow Is Nothing Then
            uow = Session.BeginNestedUnitOfWork()
        End If

        Dim hls As SequenceCounter = Nothing
        ' A Boolean set to Nothing starts as False.
        Dim azzera_gid As Boolean = Nothing
        Try
            If [nuovo_record].gid = System.Guid.Empty Then
                [nuovo_record].gid = System.Guid.NewGuid
                [nuovo_record].dataCreazione = Date.Now
                azzera_gid = True

                hls = New SequenceCounter(uow.DataLayer, ResourceStringResolver.GetString(358649390), ResourceStringResolver.GetString(358649364), Guid.Empty)
                CType([nuovo_record], dati.cliente).idCliente = hls.Increment(False)
            End If
            [nuovo_record].dataUltimaModifica = Date.Now
            [nuovo_record].Save()

            uow.CommitChanges()

            wePersistent.idCliente = CType([nuovo_record], dati.cliente)
            wePersistent.Save()

            If Not hls Is Nothing Then
                hls.Save()
            End If

            salvato = True
            Return
        Catch hj As DevExpress.Xpo.DB.Exceptions.ConstraintViolationException
            If azzera_gid = True Then
                [nuovo_record].gid = Guid.Empty
            End If

            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358959412), hj, ResourceStringResolver.GetString(358648964))
            reporter.ShowErrorDialog(True)
        Catch ex As Exception
            Dim reporter = New ErrorReporter(ResourceStringResolver.GetString(358750974), ex, ResourceStringResolver.GetString(358649031))
            reporter.ShowErrorDialog(True)
            If azzera_gid = True Then
                [nuovo_record].gid = Guid.Empty
            End If
            salvato = False
        Finally
            ' This runs on success and on failure, so the next call always opens a new nested unit
            ' of work.
            uow.Dispose()
            uow = Nothing

            If Not hls Is Nothing Then
                hls.Dispose()
                hls = Nothing
            End If
        End Try
    End Sub

    Private Sub ConfirmButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfirmButton.Click
        If ClientLookup.EditValue Is Nothing Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358959382), ResourceStringResolver.GetString(358651428), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        ' An order that already has a customer is left unchanged. The customer is fetched through
        ' the order's own Session, so both objects belong to the same Session.
        If weOrdine.cliente Is Nothing Then
            weOrdine.cliente = weOrdine.Session.GetObjectByKey(Of CALTEVEX.COM.dati.cliente)(ClientLookup.EditValue)
            weOrdine.Save()
        End If

        DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' Invoice, delivery note and non-fiscal buttons map to their types; with none of them checked,
    ''' SCONTRINO is the default.
    ''' </summary>
    Public Function GetDocumentType() As DocumentBuilder.eTipoDocumento
        If InvoiceButton.Checked Then
            Return DocumentBuilder.eTipoDocumento.FATTURA
        ElseIf DeliveryNoteButton.Checked Then
            Return DocumentBuilder.eTipoDocumento.DeliveryNote
        ElseIf NonFiscalButton.Checked Then
            Return DocumentBuilder.eTipoDocumento.NON_FISCALE
        Else
            Return DocumentBuilder.eTipoDocumento.SCONTRINO
        End If
    End Function
End Class
