' Collects the payments that settle a receipt total: it keeps a list of payment rows bound to a
' grid, plus a running paid sum. Every add, edit or removal updates that sum and then calls
' calcola. calcola derives the change, the remaining-due text, any customer credit amount and
' whether the confirm buttons are enabled. The confirm handler closes the dialog with OK, and
' callers then read the outcome through the getters. Only the public constructor sets the total
' and customer, which calcola needs.
Option Strict Off
Public NotInheritable Class ReceiptPaymentForm
    ''' <summary>
    ''' Creates the list once and binds it to the grid; _ListPg is never reassigned, so the grid and
    ''' GetPayments always share this same instance.
    ''' </summary>
    Private Sub New()
        InitializeComponent()

        Me._InsertMode = False
        Me._RigaGid = Nothing
        Me._ListPg = New List(Of CaltevexCom.clsPagamentoScontrino)


        Me.ItemGrid.DataSource = Me._ListPg
    End Sub

    Public Sub New(ByVal TOT As Decimal, ByVal mcl As CALTEVEX.COM.dati.cliente)
        ' Chains to the private constructor first so the grid exists before calcola refreshes it.
        Me.New()
        Me._cliente = mcl
        Me._Tot = TOT
        Me.TotalLabel.Text = String.Format("Tot : {0}", Me._Tot)
        Me.calcola()
    End Sub
    Private _ClienteAnonimoSeleazionato As Boolean = False
    Private _Pay As Decimal = 0
    Private _OutDifferenza As Decimal
    Private _MontoIncassoCliente As Decimal
    Private _Tot As Decimal
    Private _InsertMode As Boolean
    Private _RigaGid As Guid
    Private _ListPg As List(Of CaltevexCom.clsPagamentoScontrino)
    Private _cliente As CALTEVEX.COM.dati.cliente

    ''' <summary>
    ''' Example: Tot 50 and Pay 60 give change 10 with Confirm enabled. Tot 50 and Pay 30 give Diff
    ''' 20, enabled only on the credit path. Resetting _MontoIncassoCliente first stops an earlier
    ''' credit from surviving once the total is covered.
    ''' </summary>
    Private Sub calcola()
        Me._MontoIncassoCliente = 0
        Dim Diff As Decimal = Me._Tot - Me._Pay


        ' The grid's source is a plain List, which raises no change notifications, so edits only
        ' show after this refresh.
        Me.ItemView.RefreshData()

        If Me._Pay >= Me._Tot Then
            Me.ConfirmButton.Enabled = True
            If Diff = 0 Then
                Me.RemainingLabel.Text = ""
                Me._OutDifferenza = 0
            Else

                Me._OutDifferenza = Me._Pay - Me._Tot


                Me.RemainingLabel.Text = String.Format(ResourceStringResolver.GetString(358907279), Me._OutDifferenza)
            End If

        Else
            ' Leaving an unpaid balance needs both GetCustomerBalanceEnabled and a customer id
            ' above 99.
            ' Only then can Confirm be pressed while underpaid, and the shortfall is kept as the
            ' customer credit. _cliente is read here, so it must be set before calcola runs.
            If AppHelpers.GetCustomerBalanceEnabled() AndAlso Me._cliente.idCliente > 99 Then
                Me.RemainingLabel.Text = String.Format(ResourceStringResolver.GetString(358907389), Diff)
                Me.ConfirmButton.Enabled = True
                Me._MontoIncassoCliente = Diff
            Else
                Me.RemainingLabel.Text = String.Format(ResourceStringResolver.GetString(358907356), Diff)
                Me.ConfirmButton.Enabled = False
            End If

        End If

        ' OkButton always mirrors ConfirmButton, so both confirm paths share the same rule.
        Me.OkButton.Enabled = Me.ConfirmButton.Enabled
    End Sub

    Private Sub calcola_pay()
        ' Rebuilds the sum from the rows; used after a removal or an amount edit, where the
        ' incremental update in AggiungiPagamento cannot apply.
        Me._Pay = 0
        For Each nex As CaltevexCom.clsPagamentoScontrino In Me._ListPg
            Me._Pay += nex.importo
        Next
    End Sub

    Private Sub AggiungiPagamento(ByVal tipoPagamento As DocumentBuilder.PaymentType, ByVal AMT As Decimal)
        Me._ListPg.Add(New CaltevexCom.clsPagamentoScontrino(tipoPagamento, AMT))
        ' Incremental update; _Pay matches the list total only while every addition goes through
        ' here or agg_giftcard.
        Me._Pay += AMT
        Me.calcola()
    End Sub
    Private Sub agg_giftcard(ByVal gid As Guid, ByVal Nome As String, ByVal AMT As Decimal)
        Dim clc As New CaltevexCom.clsPagamentoScontrino
        clc.eTipoPagamento = DocumentBuilder.PaymentType.eGIFT_CARD
        clc.importo = AMT
        clc.tipo = ResourceStringResolver.GetString(358907198) & Nome
        clc.giftCardGid = gid

        Me._ListPg.Add(clc)
        Me._Pay += AMT
        Me.calcola()
    End Sub

    Private Sub btn_contanti_Click(sender As Object, e As EventArgs) Handles CashButton.Click

        Dim lis = Me.GetPayments().Where(Function(p) p.eTipoPagamento = DocumentBuilder.PaymentType.eCASH)

        ' With exactly one cash row, the button edits that row instead of adding a second. With
        ' none or several, a new entry is offered, prefilled with the remaining balance.
        If lis.Count = 1 Then
            Me.ApriRigaIn(lis(0))

        Else

            Using fm As CashEntryForm = New CashEntryForm
                fm.SetTotal(Me._Tot - Me._Pay)
                fm.GetTabGroup().SelectedTabPage = fm.GetCashPage()

                If fm.ShowDialog(Me) = DialogResult.OK Then

                    ' Zero or negative amounts add no row.
                    If fm.GetAmount > 0 Then
                        Me.AggiungiPagamento(DocumentBuilder.PaymentType.eCASH, fm.GetAmount)
                    End If
                End If
            End Using
        End If

    End Sub

    Private Sub btn_tutto_Click(sender As Object, e As EventArgs) Handles OtherPaymentButton.Click, GiftCardButton.Click, CardButton.Click, CustomerButton.Click
        Dim bt As DevExpress.XtraEditors.SimpleButton = TryCast(sender, DevExpress.XtraEditors.SimpleButton)
        If Not bt Is Nothing Then

            ' Each button carries its PaymentType in Tag; Option Strict Off allows this implicit
            ' conversion.
            Dim mmt As DocumentBuilder.PaymentType = bt.Tag

            ' Adds the whole total when nothing is paid, otherwise the shortfall (Tot 80, Pay 30
            ' gives a row of 50); adds nothing once fully paid.
            If Me._Pay = 0 Then
                Me.AggiungiPagamento(mmt, Me._Tot)
            Else
                If Me._Tot > Me._Pay Then
                    Me.AggiungiPagamento(mmt, Me._Tot - Me._Pay)
                End If
            End If


        End If
    End Sub

    Private Sub altro(sender As Object, e As EventArgs) Handles MealVoucherButton.Click
        Using fm As GiftCardDialog = New GiftCardDialog(Me._Tot - Me._Pay)

            If fm.ShowDialog() = DialogResult.OK Then

                ' The card code becomes the label suffix built in agg_giftcard.
                Me.agg_giftcard(fm.GetGiftCardGid, fm.GetCardCode, fm.GetAmountToUse)

            End If
        End Using


    End Sub

    Private Sub GridControl1_Click(sender As Object, e As EventArgs) Handles RemoveButtonEdit.Click
        'rimuovo se quella riga è un gift card
        Dim ix = ViewHelpers.GetFocusedRow(Of CaltevexCom.clsPagamentoScontrino)(Me.ItemView)


        If ix Is Nothing Then Return

        If ix.eTipoPagamento = DocumentBuilder.PaymentType.eGIFT_CARD Then
            Dim d = DevExpress.XtraEditors.XtraMessageBox.Show("Sei sicuro di voler rimuovere il Gift Card ?", "remove", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If d = Windows.Forms.DialogResult.Yes Then
                ' GetPayments returns the bound list itself, so this removes the row from the
                ' grid's source.
                Me.GetPayments().Remove(ix)

                Me.calcola_pay()
                Me.calcola()
            End If
        Else
            ' Any other row type opens the amount editor instead of being removed directly.
            Me.ApriRigaIn(ix)
        End If
    End Sub

    Private Sub ApriRigaIn(ByVal ix As CaltevexCom.clsPagamentoScontrino)
        Dim tot = ix.importo
        Using mm As CashEntryForm = New CashEntryForm(ix.importo)

            mm.SetAmount(ix.importo)
            ' _Pay still includes this row's amount, so the remaining value shown excludes it.
            mm.SetTotal(Me._Tot - Me._Pay)


            If ix.eTipoPagamento = DocumentBuilder.PaymentType.eCASH Then
                mm.GetTabGroup().SelectedTabPage = mm.GetCashPage()

            Else
                mm.GetTabGroup().SelectedTabPage = mm.GetListPage()
            End If


            If mm.ShowDialog(Me) = DialogResult.OK Then


                ' Entering zero is the way to delete a non-gift-card row.
                If mm.GetAmount = 0 Then
                    Me._ListPg.Remove(ix)

                Else
                    ix.importo = mm.GetAmount

                End If
                Me.calcola_pay()
                Me.calcola()
            End If
        End Using

    End Sub

    Private Sub ConfermoPagamento(ByVal sender As Object, ByVal e As EventArgs) Handles ConfirmButton.Click, OkButton.Click

        ' The credit path rechecks the license and customer id, then asks the user before closing.
        If Me._MontoIncassoCliente > 0 Then 'ho un incasso
            If Not AppHelpers.GetCustomerBalanceEnabled() Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Mancanza Licenza Wholesale", "sale", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            End If

            ' idCliente < 100 is the complement of calcola's > 99 test.
            If Me._cliente.idCliente < 100 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358907001), ResourceStringResolver.GetString(358906862), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If

            Dim sms = String.Format("Vuoi lasciare un incasso di {0}€ per il cliente : {1} ?", Me._MontoIncassoCliente, Me._cliente.RagioneSociale)

            If DevExpress.XtraEditors.XtraMessageBox.Show(sms, "pay", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Return
            End If
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            ' The two buttons are told apart by caption, so their texts must differ for the
            ' anonymous flag to be set.
            If CType(sender, DevExpress.XtraEditors.SimpleButton).Text = Me.OkButton.Text Then
                Me._ClienteAnonimoSeleazionato = True
            End If

            ' The change row is appended only on confirm. Example: Tot 50 paid 60 adds an eRESTO
            ' row of 10, which GetChangeAmount also returns.
            If Me._OutDifferenza <> 0 Then
                Me._ListPg.Add(New CaltevexCom.clsPagamentoScontrino(DocumentBuilder.PaymentType.eRESTO, Me._OutDifferenza))
            End If
            Me.DialogResult = Windows.Forms.DialogResult.OK

        End If


    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles CustomerPaymentButton.Click
        ' On OK this adds one row from the other form, records its saved document id, clears the
        ' credit and closes this dialog at once.
        Using gc As PaymentForm4 = New PaymentForm4(Me._cliente, Me._Tot)
            If gc.ShowDialog(Me) = DialogResult.OK Then
                Me._InsertMode = True
                Me._RigaGid = gc.GetSavedDocumentId

                Me._ListPg.Add(New CaltevexCom.clsPagamentoScontrino(gc.GetSelectedPaymentMethod, gc.GetAmountValue))

                _MontoIncassoCliente = 0
                Me.DialogResult = Windows.Forms.DialogResult.OK

            End If
        End Using
    End Sub

    Public Function GetTotalAmount() As Decimal
        Return Me._Tot
    End Function
    ''' <summary>
    ''' Updates only the total and label; calcola is not called, so button state and remaining text
    ''' keep the old total until the next payment change.
    ''' </summary>
    Public Sub SetTotalAmount(ByVal a As Decimal)
        Me._Tot = a
        Me.TotalLabel.Text = String.Format("Tot : {0}", Me._Tot)
    End Sub

    Public Function GetChangeAmount() As Decimal
        Return Me._OutDifferenza
    End Function

    Friend Function GetPayments() As List(Of CaltevexCom.clsPagamentoScontrino)
        Return Me._ListPg
    End Function

    Public Function GetCreditUsed() As Decimal
        Return Me._MontoIncassoCliente
    End Function
    Public Sub SetCreditUsed(ByVal AMT As Decimal)
        Me._MontoIncassoCliente = AMT

    End Sub
    Public Function GetAutoConfirmed() As Boolean
        Return Me._ClienteAnonimoSeleazionato
    End Function
    ''' <summary>
    ''' True only after the CustomerPaymentButton flow or an explicit SetGiftCardUsed(True).
    ''' </summary>
    Public Function GetGiftCardUsed() As Boolean
        Return Me._InsertMode
    End Function
    Public Sub SetGiftCardUsed(ByVal f As Boolean)

        Me._InsertMode = f
    End Sub
    ''' <summary>
    ''' Returns the id saved by PaymentForm4 or set through SetGiftCardId; otherwise the default
    ''' Guid.
    ''' </summary>
    Public Function GetGiftCardId() As Guid
        Return Me._RigaGid
    End Function
    Public Sub SetGiftCardId(ByVal gid As Guid)
        Me._RigaGid = gid
    End Sub

End Class
