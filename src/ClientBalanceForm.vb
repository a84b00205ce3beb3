' A payment dialog that compares what a customer hands over with a sale total, shows the change or
' the unpaid remainder, and on confirmation can book that remainder as debt on the customer's
' account. The caller passes the customer and document to the constructor and sets the total
' through ShowTotal. Leaving the paid field then fills the change or balance field. Keypad events
' are forwarded to the focused editor, and a lookup button issues a document for the same sale.
Imports DevExpress.XtraEditors
Imports CALTEVEX.COM

Public NotInheritable Class ClientBalanceForm
    Inherits MainForm

    ''' <summary>
    ''' Becomes True only after the confirm button books an underpayment, or when set through the
    ''' IsConfirmed overload that takes a value.
    ''' </summary>
    Private confirmed As Boolean = False
    ''' <summary>
    ''' Stays 0 until ShowTotal is called, so a paid amount validated before then counts entirely as
    ''' change.
    ''' </summary>
    Private totalAmount As Decimal = 0
    ''' <summary>
    ''' Holds the last successfully parsed paid value; a blank field or a failed parse keeps the
    ''' previous one.
    ''' </summary>
    Private paidAmount As Decimal = 0

    Private ReadOnly client As dati.cliente
    Private document As dati.docTes
    Private closedWithOk As Boolean = False


    ''' <summary>
    ''' Client and document stay Nothing, so confirming skips all balance handling, while the lookup
    ''' button needs a document.
    ''' </summary>
    Public Sub New()
        Me.InitializeComponent()

        Me.client = Nothing
        Me.document = Nothing

    End Sub

    Public Sub New(ByVal cli As dati.cliente, ByVal docT As dati.docTes)
        Me.InitializeComponent()

        Me.client = cli
        Me.document = docT


        ' The balance row is shown only when customer balances are on and the client id is 100 or
        ' more. With them on, cli must not be Nothing, because its id is read here.
        If AppHelpers.GetCustomerBalanceEnabled() Then
            If Me.client.idCliente < 100 Then
                Me.BalanceItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If
        Else
            Me.BalanceItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

    End Sub

    ''' <summary>
    ''' Keeps the raw total for the arithmetic and shows it as currency in the current culture.
    ''' </summary>
    Friend Sub ShowTotal(ByVal amount As Decimal)

        Me.totalAmount = amount
        Me.TotalEdit.EditValue = amount.ToString("c")


    End Sub

    Public Function IsConfirmed() As Boolean
        Return Me.confirmed
    End Function

    Public Sub IsConfirmed(ByVal value As Boolean)
        Me.confirmed = value
    End Sub

    Private Sub PaidEdit_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles PaidEdit.Validated
        If Not String.IsNullOrWhiteSpace(Me.PaidEdit.Text) Then
            Try

                ' The current culture's currency rules apply, so a currency symbol and group
                ' separators are accepted.
                Me.paidAmount = Decimal.Parse(Me.PaidEdit.Text, Globalization.NumberStyles.Currency)

                If AppHelpers.GetCustomerBalanceEnabled() Then
                    ' Example: total 50 and paid 30 gives balance 20 with change cleared; paid 60
                    ' gives change 10 with balance cleared.
                    If Me.paidAmount < totalAmount Then
                        Me.ChangeEdit.EditValue = String.Empty
                        Me.BalanceEdit.EditValue = Me.totalAmount - Me.paidAmount
                    Else
                        Me.BalanceEdit.EditValue = String.Empty
                        Me.ChangeEdit.EditValue = Me.paidAmount - Me.totalAmount
                    End If
                Else
                    ' Without balances an underpayment shows as negative change: total 50 and paid
                    ' 30 gives -20.
                    Me.ChangeEdit.EditValue = Me.paidAmount - Me.totalAmount
                End If


            Catch
                XtraMessageBox.Show("Il dato inserito non e' un numero.", "NON CORRETTO", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.PaidEdit.Focus()
            End Try
        End If
    End Sub

    Private Sub OnKeypadKeyPressed(ByVal key As String) Handles ItemGrid.KeyPressed
        NumericKeypad.InsertText(Me.LayoutControl, key)
    End Sub

    Private Sub OnKeypadSubmit() Handles ItemGrid.Submit
        NumericKeypad.SendKeystroke()
    End Sub

    Private Sub OnKeypadNegate() Handles ItemGrid.Negate
        Me.ItemGrid.NegateEditValue(Me.LayoutControl)
    End Sub

    Private Sub OnKeypadBackspace() Handles ItemGrid.Backspace
        NumericKeypad.MoveCaretLeft(Me.LayoutControl)
    End Sub

    Private Sub OnKeypadClear() Handles ItemGrid.Clear
        NumericKeypad.MoveCaretRight(Me.LayoutControl)
    End Sub

    Private Sub ConfirmButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ConfirmButton.Click
        Try
            ' On the first press, with a paid amount typed but no change shown, focus moves to the
            ' change field so the paid field validates and fills change or balance; a second press
            ' continues. A missing active control or parent is swallowed here.
            If Me.LayoutControl.ActiveControl.Parent.Name = Me.PaidEdit.Name AndAlso _
                String.IsNullOrWhiteSpace(Me.ChangeEdit.Text) AndAlso _
                Not String.IsNullOrWhiteSpace(Me.PaidEdit.Text) Then

                Me.ChangeEdit.Focus()
                Exit Sub
            End If
        Catch
        End Try

        ' Only a known customer with id 100 or more, with balances enabled, gets balance handling;
        ' anyone else closes with OK at once.
        If Me.client IsNot Nothing AndAlso AppHelpers.GetCustomerBalanceEnabled() AndAlso Me.client.idCliente > 99 Then
            If String.IsNullOrEmpty(Me.PaidEdit.Text) Then
                ' No is the default; Yes closes with OK and books nothing.
                If XtraMessageBox.Show("Non hai inserito il totale ricevuto da questo cliente. Vuoi vendergli merce senza ricevere i soldi ?", "attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                    Me.PaidEdit.Focus()
                    Exit Sub
                End If
            Else
                ' An exact payment or overpayment books nothing and leaves confirmed False.
                If paidAmount < Me.totalAmount Then
                    Try
                        ' Failures are already reported inside RegisterOutstanding, so the dialog
                        ' just stays open.
                        RegisterOutstanding(Me.totalAmount - Me.paidAmount)
                    Catch
                        Exit Sub
                    End Try
                    Me.confirmed = True
                End If
            End If
        End If


        Me.closedWithOk = True
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub


    ''' <summary>
    ''' se si paga in sospeso, registra a quale conto e' stato attribuito il pagamento.
    ''' cosi' se poi si annulla tutto, si ha traccia del suo movimento
    ''' </summary>
    Private Sub RegisterOutstanding(ByVal amount As Decimal)

        ' This repeats the caller's id threshold, but here it returns without throwing.
        If Me.client.idCliente < 100 Then
            XtraMessageBox.Show("questa operazione non e' consentita per clienti da bar" & Chr(13) & "un cliente da bar cambia continuamente" & Chr(13) & "e non puo' prevedere un suo conto", "attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Try
            Dim mov As New dati.clienteConto(Me.client.Session)
            mov.gid = Guid.NewGuid
            mov.cliente = Me.client
            mov.dataCreazione = Date.Now
            mov.dataUltimaModifica = Date.Now

            mov.tipo = "Negozio"
            mov.debito = amount
            mov.credito = 0
            mov.docTes = Me.document

            mov.Save()

            ' The customer's outstanding total grows by the booked amount, e.g. 20 for total 50
            ' and paid 30.
            Me.client.sospesoQuick += amount
            Me.client.Save()

            Startup.GetMainForm().ShowAlert("sospeso aumentato!", String.Format("il cliente aveva pagato meno e rimane in sospeso {0} €" & Chr(13) & _
                                                           "{1}, cosi' e'" & Chr(13) & _
                                                           "servito lasciando in sospeso la somma di", Me.totalAmount - Me.paidAmount, client.RagioneSociale), False, ImageResources.ico64bits_information)


        Catch ex As Exception

            ' Errors are reported here and passed on, so the caller neither confirms nor closes
            ' with OK.
            Dim myErr As New ErrorReporter("saveDocTesSospeso", ex, "Errore durante la registrazione del sospeso.")
            myErr.ShowErrorDialog(True)
            Throw


        End Try


    End Sub


    Private Sub LookupButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LookupButton.Click
        Dim picker As New CustomerPickerForm

        Try

            ' The picker starts from this sale's document number and customer, so document must
            ' not be Nothing.
            picker.SetCode(Me.document.numDoc)
            picker.SetSelectedClient(Me.document.idCliente)



            Select Case picker.ShowDialog

                Case Windows.Forms.DialogResult.OK
                    Try

                        ' Issue errors are reported and not passed on, so the form stays open.
                        Dim issuer As New DocumentIssuer(Me.document,
                                               picker.GetCode(),
                                               picker.GetSelectedClient(),
                                               picker.GetMode())
                        issuer.IssueDocument()
                    Catch ex As Exception
                        Dim myErr As New ErrorReporter("stampa_fattura", ex, ex.Message)
                        myErr.ShowErrorDialog(True)
                    End Try

            End Select


        Finally
            ' Disposed explicitly because a form shown with ShowDialog is not disposed when it
            ' closes.
            picker.Dispose()
        End Try


    End Sub

    Private Sub ClientBalanceForm_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If Not Me.LayoutControl.ActiveControl.Parent.Name = Me.ChangeEdit.Name Then
            Exit Sub
        End If

        If e.KeyCode = Keys.Enter Then
            ' Enter closes with OK only when change is shown, booking nothing and leaving
            ' confirmed unchanged; with balances on and an underpayment the change field is empty,
            ' so Enter does nothing.
            If Not String.IsNullOrWhiteSpace(CStr(Me.ChangeEdit.EditValue)) Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        End If
    End Sub

    Private Sub ClientBalanceForm_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        Me.Activate()
    End Sub
End Class
