' A WinForms dialog that builds an installment schedule for an amount from a chosen payment
' scheme, shows it in a grid and saves it as a document with its movements. Changing the scheme or
' the amount, or validating the down payment, calls callLookRicercaPagamento. It reloads the
' scheme, rebuilds the shared _lista through creaScadenziario and CreaRate, and refreshes the grid
' bound to that list. Saving creates a docTes from the form's fields and one movimento per list
' row, numbered in list order. Other code reads the inputs through the Friend getters.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo


Public NotInheritable Class PaymentForm5

    Friend Function GetNoteEdit() As DevExpress.XtraEditors.TextEdit
        Return NoteEdit
    End Function

    Friend Function GetNotesEdit() As DevExpress.XtraEditors.MemoEdit
        Return NotesEdit
    End Function

    ''' <summary>
    ''' The pagamento scheme loaded by the key in SchemeEdit; CreaRate reads its installment count,
    ''' per-installment day offsets and month-end flags from it.
    ''' </summary>
    Dim X_documentoPadre As CALTEVEX.COM.dati.pagamento
    Dim mbStarted As Boolean = False
    ''' <summary>
    ''' Down payment read from DiscountEdit before each rebuild; when it is positive,
    ''' creaScadenziario asks before replacing it.
    ''' </summary>
    Dim kk_importoDocumento As Decimal = 0
    ''' <summary>
    ''' True only while a rebuild runs from DiscountEdit validation, so the down payment the user
    ''' typed is kept rather than recomputed from the scheme.
    ''' </summary>
    Dim _programmaticSearch As Boolean = False
    Dim _selfChanging As Boolean = False

    ''' <summary>
    ''' Rows bound to PaymentsGrid; it stays Nothing until the first rebuild creates it and rebinds
    ''' the grid.
    ''' </summary>
    Dim _lista As List(Of CaltevexCom.clsDettagliPagamento)
    Private Sub PaymentForm5_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        PaymentsGrid.DataSource = _lista
    End Sub

#Region "lookup ricerche"

    Private Sub lookup_Clienti_EditValueChanged(sender As Object, e As System.EventArgs) Handles SchemeEdit.EditValueChanged
        callLookRicercaPagamento()
    End Sub

    ''' <summary>
    ''' Without a scheme there is nothing to schedule, so any existing rows are cleared instead of
    ''' rebuilt.
    ''' </summary>
    Private Sub spinEdit_ValidatedQty(sender As Object, e As System.EventArgs) Handles AmountEdit.Validated
        If Not SchemeEdit.EditValue Is Nothing Then
            callLookRicercaPagamento()
        Else

            If Not _lista Is Nothing Then
                Me.PaymentsView.BeginDataUpdate()
                _lista.Clear()
                Me.PaymentsView.EndDataUpdate()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Rebuild order matters: read the current down payment, load the scheme, empty the list, set
    ''' the down payment text, then generate rows. CreaRate parses DiscountEdit, so creaScadenziario
    ''' must run first.
    ''' </summary>
    Private Sub callLookRicercaPagamento()
        If String.IsNullOrWhiteSpace(Me.DiscountEdit.Text) Then
            kk_importoDocumento = 0
        Else
            kk_importoDocumento = CDec(Me.DiscountEdit.EditValue)
        End If
        X_documentoPadre = Me.Session.GetObjectByKey(Of CALTEVEX.COM.dati.pagamento)(Me.SchemeEdit.EditValue)
        mbStarted = True
        Try
            ' BeginDataUpdate/EndDataUpdate batch the list change so the grid refreshes once; the
            ' Finally ends the batch even on error.
            PaymentsView.BeginDataUpdate()
            If _lista Is Nothing Then
                _lista = New List(Of CaltevexCom.clsDettagliPagamento)
                PaymentsGrid.DataSource = _lista
            Else
                _lista.Clear()
            End If
        Catch ex As Exception
            ' A failure while preparing the list is only reported in the background, while a
            ' failure generating rows (below) is shown to the user.
            Dim reporter As New ErrorReporter("Error creename details", ex, ResourceStringResolver.GetString(358634157))
            reporter.SendReport()
        Finally
            PaymentsView.EndDataUpdate()
        End Try

        ' With no scheme the list is left empty.
        If Not X_documentoPadre Is Nothing Then
            Me.creaScadenziario()
            Try
                PaymentsView.BeginDataUpdate()
                CreaRate()
                PaymentsView.RefreshData()
            Catch ex As Exception
                Dim reporter As New ErrorReporter("Error give drop details", ex, ResourceStringResolver.GetString(358634157))
                reporter.ShowErrorDialog(True)
            Finally
                PaymentsView.EndDataUpdate()
            End Try
        End If
        mbStarted = False
    End Sub

    Private Sub creaScadenziario()
        ' con acconto
        If _programmaticSearch Then Exit Sub  ''se il controllo del cambiamento e' forzato non devo creare la riga dell'acconto
        ' If a down payment already exists and the user answers No, it is left unchanged and the
        ' scheme percentage is not applied.
        If Me.kk_importoDocumento > 0 AndAlso XtraMessageBox.Show("Vuoi anticipare l'acconto", "Anticipare acconto", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Return

        If X_documentoPadre Is Nothing Then Return

        If X_documentoPadre.acconto = 0 Then
            Me.DiscountEdit.Text = String.Empty
        Else
            ' The down payment is the amount times the scheme's acconto percentage, rounded half
            ' away from zero to cents, e.g. 99.99 at 15 gives 14.9985, shown as 15.00. It is
            ' written with the current culture's currency format, which CreaRate parses back with
            ' NumberStyles.Currency.
            Dim acc As Decimal = Math.Round(CDec(Me.AmountEdit.EditValue) * X_documentoPadre.acconto / 100, 2, MidpointRounding.AwayFromZero)
            Me.DiscountEdit.Text = acc.ToString("c")
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Fills _lista with an optional paid down-payment row, then either one paid row for the whole
    ''' remainder (nRate = 0) or nRate installments that split the remainder.
    ''' </summary>
    Private Sub CreaRate()
        Dim importoAcconto As Decimal = 0
        Dim importoDocumento As Decimal = CDec(Me.AmountEdit.EditValue)
        If DiscountEdit.Text = String.Empty Then
            importoAcconto = 0
        Else
            importoAcconto = Decimal.Parse(Me.DiscountEdit.Text, Globalization.NumberStyles.Currency)
        End If
        Dim importoResiduoDelDocumento As Decimal = importoDocumento - importoAcconto
        Dim NomePropOreDiffaramento As String = "moraRata"
        Dim MyData As DateTime
        If importoAcconto > 0 Then
            AggiungiAcconto(importoAcconto)
        End If
        Dim MyDataP As Date
        ' With no installments the remainder is one row marked paid on the due date, using the
        ' scheme's payment type or, failing that, the one whose sigla is the first PaymentMethods
        ' entry.
        If X_documentoPadre.nRate = 0 Then
            Dim rx As New CaltevexCom.clsDettagliPagamento
            rx.gid = Guid.Empty
            rx.importo = importoResiduoDelDocumento
            rx.dataPagamento = Me.DueDateEdit.EditValue
            rx.dataScadenza = rx.dataPagamento
            rx.pagata = True
            Dim daop As CALTEVEX.COM.dati.tipoPagamento = Nothing
            If Not Me.X_documentoPadre.idTipoPagamento Is Nothing Then
                daop = Me.Session.FindObject(Of CALTEVEX.COM.dati.tipoPagamento)(CriteriaOperator.Parse("sigla = ?", X_documentoPadre.idTipoPagamento.sigla))
            Else
                daop = Me.Session.FindObject(Of CALTEVEX.COM.dati.tipoPagamento)(CriteriaOperator.Parse("sigla = ?", ElectronicInvoiceExporter.PaymentMethods(0, 0)))
            End If
            If Not daop Is Nothing Then
                rx.gidTipoPagamento = daop.gid
            End If
            Me._lista.Add(rx)
        Else
            ' Example: a remainder of 100 over 3 installments gives 33.33 each if RoundToCents
            ' rounds to cents; since 99.99 differs from 100, the last row becomes 100 - 66.66 =
            ' 33.34.
            Dim rnd_importoRataStd As Decimal = PriceMath.RoundToCents(Decimal.Divide(importoResiduoDelDocumento, X_documentoPadre.nRate))
            For i As Int32 = 1 To X_documentoPadre.nRate
                Dim r As New CaltevexCom.clsDettagliPagamento
                r.gid = Guid.Empty
                r.importo = rnd_importoRataStd
                ' The moraRataN offset in days is split into whole 30-day months and leftover
                ' days, e.g. 45 gives 1 month and 15 days. From a due date of 10 January that is
                ' 10 February plus 15 days, 25 February.
                Dim gg As Int32 = CShort(X_documentoPadre.GetMemberValue(NomePropOreDiffaramento & i)) \ 30
                Dim vv As Int32 = CShort(X_documentoPadre.GetMemberValue(NomePropOreDiffaramento & i)) Mod 30
                MyData = DateAdd(DateInterval.Month, gg, Me.DueDateEdit.EditValue)
                If vv > 0 Then
                    ' When the previous installment was pushed to month end (riporto), leftover
                    ' days count from that previous date in MyDataP instead of from the
                    ' month-shifted due date.
                    If i > 1 AndAlso X_documentoPadre.GetMemberValue("riporto" & i - 1) Then
                        Dim dataPrecedente As Date = MyDataP
                        MyData = DateAdd(DateInterval.Day, vv, dataPrecedente)
                    Else
                        MyData = DateAdd(DateInterval.Day, vv, MyData)
                    End If
                End If
                ' A riporto flag moves this installment to the last day of its month, e.g. 25
                ' February becomes 28 or 29 February.
                If X_documentoPadre.GetMemberValue("riporto" & i) Then
                    r.dataScadenza = New Date(MyData.Year, MyData.Month, Date.DaysInMonth(MyData.Year, MyData.Month))
                Else
                    r.dataScadenza = MyData
                End If
                If Not X_documentoPadre.idTipoPagamento Is Nothing Then
                    r.gidTipoPagamento = X_documentoPadre.idTipoPagamento.gid
                End If

                If rnd_importoRataStd * X_documentoPadre.nRate <> importoResiduoDelDocumento AndAlso i = X_documentoPadre.nRate Then
                    r.importo = importoResiduoDelDocumento - (rnd_importoRataStd * (X_documentoPadre.nRate - 1))
                End If
                ' Kept so the next installment can count from this date when this one was pushed
                ' to month end.
                MyDataP = r.dataScadenza
                _lista.Add(r)
            Next
        End If

    End Sub
    ''' <summary>
    ''' The down-payment row is marked paid today, with the payment type whose sigla is the first
    ''' PaymentMethods entry, when one is found.
    ''' </summary>
    Private Sub AggiungiAcconto(ByRef a As Decimal)
        Dim r As New CaltevexCom.clsDettagliPagamento
        r.importo = a
        Dim daop As CALTEVEX.COM.dati.tipoPagamento = Me.Session.FindObject(Of CALTEVEX.COM.dati.tipoPagamento)(CriteriaOperator.Parse("sigla = ?", ElectronicInvoiceExporter.PaymentMethods(0, 0)))
        If Not daop Is Nothing Then
            r.gidTipoPagamento = daop.gid
        End If
        r.dataScadenza = Date.Now
        r.dataPagamento = Date.Now
        r.importo = a
        r.pagata = True
        _lista.Add(r)
    End Sub

#Region "sottostanti funzionalita' comuni"

    ''' <summary>
    ''' Saving is refused until the validation provider passes. Each row then becomes a movimento
    ''' whose nScadenza runs 1, 2, 3 in list order.
    ''' </summary>
    Private Sub simpleButtonSalta_Click(sender As Object, e As System.EventArgs) Handles SaveButton.Click
        If Not Me.ValidationProvider.Validate Then
            XtraMessageBox.Show("Sono stati inseriti dati non corretti o in modo incompleto. Controlla e correggi gli eventuali errori", "Modifica non permessa", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If
        Dim dt As CALTEVEX.COM.dati.docTes = DocumentFactory.CreateDocumentFromForm(Me, Me.Session)
        Dim o As Integer = 1
        For Each x In Me._lista

            Dim rata As New CALTEVEX.COM.dati.movimento(Me.Session)
            rata.gid = Guid.NewGuid
            rata.dataCreazione = Date.Now
            rata.dataUltimaModifica = Date.Now
            If x.gidTipoPagamento <> Guid.Empty Then
                rata.tipoPagamento = Me.Session.GetObjectByKey(Of CALTEVEX.COM.dati.tipoPagamento)(x.gidTipoPagamento)
            End If
            rata.nScadenza = CShort(o)
            o += 1
            rata.dataMovimento = x.dataScadenza
            rata.importoDovuto = x.importo
            ' Paid rows add to the document's received total, and the first paid row that brings
            ' it to totDocIvato sets the settlement date to that row's due date.
            If x.pagata Then
                rata.importoRicevuto = x.importo
                dt.importoRicevuto += x.importo
                If dt.importoRicevuto >= dt.totDocIvato Then dt.dataSaldo = x.dataScadenza
                dt.Save()
            End If

            rata.insoluto = False
            rata.docTes = dt
            rata.Save()
        Next
        Me.DialogResult = DialogResult.OK
    End Sub

    Friend Function GetAmount() As Decimal
        Return CDec(Me.AmountEdit.EditValue)
    End Function
    Friend Function GetDueDate() As Date
        Return Me.DueDateEdit.EditValue
    End Function

    Friend Function GetCustomerId() As Guid
        Dim o As Object = Me.CustomerEdit.EditValue
        ' Nothing converts to Guid.Empty for this return type, so callers get Guid.Empty when no
        ' customer is set.
        If o Is Nothing Then Return Nothing
        Return o
    End Function

    Private Sub GACCONTO(sender As Object, e As System.EventArgs) Handles DiscountEdit.Validated
        If Not Me.X_documentoPadre Is Nothing Then
            ' The flag keeps creaScadenziario from overwriting the down payment the user just
            ' entered, while the rows are still rebuilt from it.
            _programmaticSearch = True
            callLookRicercaPagamento()
            _programmaticSearch = False
        End If
    End Sub

    Private Sub DiscountEdit_ParseEditValue(sender As Object, e As DevExpress.XtraEditors.Controls.ConvertEditValueEventArgs) Handles DiscountEdit.ParseEditValue
        ViewHelpers.ParseCurrencyEdit(e)
    End Sub

    Private Sub btnGP(sender As Object, e As System.EventArgs) Handles SelectCustomerButton.Click
        SelectCustomer(Me.Customers)
    End Sub

    Friend Sub SelectCustomer(a As DevExpress.Xpo.XPCollection)
        ' A disabled customer field also blocks the picker, both from the button and from F8.
        If Not Me.CustomerEdit.Enabled Then Return
        Dim dg As New CustomerPickerForm2(a)
        Try
            Dim res As DialogResult = dg.ShowDialog(Me.ParentForm)
            If res = Windows.Forms.DialogResult.OK Then
                ' The dialog returns only a Guid; the customer is looked up again in this form's
                ' session. If it is missing, the field is cleared.
                Dim doc As CALTEVEX.COM.dati.cliente = Me.Session.FindObject(Of CALTEVEX.COM.dati.cliente)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358661595), dg.GetSelectedGuid()))
                If Not doc Is Nothing Then
                    Me.CustomerEdit.EditValue = doc.gid
                    Me.SchemeEdit.Focus()
                Else
                    XtraMessageBox.Show("Ha pigiato sulla toppa. Non puo' lavorare da oggi.", "No. No. No", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Me.CustomerEdit.EditValue = Nothing
                End If
                ' Focus ends on NoteEdit after any OK; Cancel clears the customer and returns
                ' focus to its field.
                Me.NoteEdit.Focus()
            Else
                Me.CustomerEdit.EditValue = Nothing
                Me.CustomerEdit.Focus()
            End If
        Finally
            dg.Dispose()
        End Try
    End Sub

    Private Sub PaymentForm5_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' F8 opens the customer picker only while the customer field is the layout's active
        ' control.
        If e.KeyCode = Keys.F8 AndAlso Not Me.dataLayoutControl1.ActiveControl Is Nothing AndAlso Me.dataLayoutControl1.ActiveControl.Name = Me.CustomerEdit.Name Then
            SelectCustomer(Me.Customers)
        End If
    End Sub
#End Region

    Private Sub PaymentsView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles PaymentsView.CellValueChanged
        ' Editing ReferenceColumn keeps the payment date consistent with the paid flag: unpaid
        ' rows lose their date, and paid rows without one get the form's due date.
        If e.Column.Name = Me.ReferenceColumn.Name Then
            Dim l As CaltevexCom.clsDettagliPagamento = ViewHelpers.GetFocusedRow(Of CaltevexCom.clsDettagliPagamento)(Me.PaymentsView)
            If Not l Is Nothing Then
                If Not l.pagata Then
                    l.dataPagamento = Nothing
                ElseIf Not l.dataPagamento.HasValue Then
                    l.dataPagamento = Me.DueDateEdit.EditValue
                End If
            End If
        End If
    End Sub

End Class
