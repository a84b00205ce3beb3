' Lets the user pay a document amount with a gift card. The card is looked up by its scanned code,
' its details and the amount it leaves uncovered are shown, and a payment button saves both the
' document and a debit movement on the card. The amount and the document control that performs the
' save both come in through the constructor. A card must be found before any payment button does
' anything, and a successful payment ends the dialog with OK.
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering

Public NotInheritable Class GiftCardPaymentForm

    ''' <summary>
    ''' Amount to pay, set once by the constructor and compared with the card balance both for
    ''' display and for the debit.
    ''' </summary>
    Dim _valore As Decimal

    Public Sub New(val As Decimal, ByRef contr As CaltevexCom.ctlEmissioneDocumento)

        ' Chiamata richiesta dalla Progettazione.
        InitializeComponent()
        _valore = val
        XtraEmissioneDocumentoEstesa1 = contr
        ' Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent

    End Sub

    Private Sub frmCambiaValore_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AmountEdit.EditValue = _valore
    End Sub

    Private Sub frmCambiaValore_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        CodeEdit.Focus()
    End Sub

    Dim _Pagamento As DocumentBuilder.PaymentType
    Private XtraEmissioneDocumentoEstesa1 As CaltevexCom.ctlEmissioneDocumento
    Private _giftCard As CALTEVEX.COM.dati.giftCard

    Friend Function GetSelectedMethod() As DocumentBuilder.PaymentType
        Return _Pagamento
    End Function

    Friend Sub SetSelectedMethod(value As DocumentBuilder.PaymentType)
        _Pagamento = value
    End Sub

    Private Sub txnGiftCard_KeyDown(sender As Object, e As KeyEventArgs) Handles CodeEdit.KeyDown
        If e.KeyCode = Keys.Enter Then
            TrovaGiftCard()
        End If

    End Sub

    Private Sub txnGiftCard_Validated(sender As Object, e As EventArgs) Handles CodeEdit.Validated
        If String.IsNullOrWhiteSpace(CodeEdit.Text) Then
            Exit Sub
        End If
        ' Validated also fires after Enter has already searched, so an unchanged code that matches
        ' the loaded card is not looked up a second time.
        If _giftCard IsNot Nothing Then
            If _giftCard.bCode = CodeEdit.Text Then
                Exit Sub
            End If
        End If
        TrovaGiftCard()
    End Sub

    Private Sub TrovaGiftCard()
        If String.IsNullOrWhiteSpace(CodeEdit.Text) Then Exit Sub

        ' The code is passed as a criteria parameter rather than joined into the criteria text.
        ' When nothing matches, the previously found card is replaced by Nothing.
        _giftCard = XpoSession.FindObject(Of CALTEVEX.COM.dati.giftCard)(CriteriaOperator.Parse("bCode = ?", CodeEdit.Text))

        If _giftCard IsNot Nothing Then
            AccettaGiftCard()
        Else
            XtraMessageBox.Show("Nessun giftCard esiste con questo codice a barre", "Nessun giftCard trovato", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

    End Sub

    Private Sub AccettaGiftCard()
        HolderEdit.EditValue = _giftCard.intestatario
        ReleaseDateEdit.EditValue = _giftCard.dataRilascio
        ValidUntilEdit.EditValue = _giftCard.validaAl

        BalanceEdit.EditValue = _giftCard.bilancio
        ' Shows what the card leaves uncovered. An amount of 50 with a balance of 30 gives 20, and
        ' a balance of 80 gives 0.
        If (_valore > _giftCard.bilancio) Then
            RemainingBalanceEdit.EditValue = _valore - _giftCard.bilancio
        Else
            RemainingBalanceEdit.EditValue = 0D
        End If
    End Sub

    Private Sub BtnFcf_Click(sender As Object, e As EventArgs) Handles CashButton.Click
        riscatta(DocumentBuilder.PaymentType.eCASH)
    End Sub

    Private Sub btnCFP_Click(sender As Object, e As EventArgs) Handles BancomatButton.Click
        riscatta(DocumentBuilder.PaymentType.eBANCOMAT)
    End Sub

    Private Sub CFS_Click(sender As Object, e As EventArgs) Handles CreditCardButton.Click
        riscatta(DocumentBuilder.PaymentType.eCCREDITO)
    End Sub

    Private Sub riscatta(pag As DocumentBuilder.PaymentType)
        If _giftCard Is Nothing Then
            XtraMessageBox.Show("Non è stato legato neanche un gift card.", "Nessun gift card trovato", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            CodeEdit.Focus()
            Exit Sub
        End If
        Dim pos As CALTEVEX.COM.dati.giftCardsMovimento = New CALTEVEX.COM.dati.giftCardsMovimento(_giftCard.Session)
        Dim _res As Decimal = 0
        pos.gid = Guid.NewGuid
        pos.dataCreazione = Date.Now
        pos.dataUltimaModifica = Date.Now
        pos.giftCard = _giftCard
        ' The debit is negative and never exceeds the balance. With an amount of 50 and a balance
        ' of 30, the movement is -30 and _res is 50 + (-30) = 20. A balance of 80 gives -50 and
        ' _res 0.
        If _giftCard.bilancio >= _valore Then
            pos.valore = -_valore
        Else
            pos.valore = -_giftCard.bilancio
            _res = _valore + pos.valore
        End If
        ' The movement is saved after the document. If the document save throws, the error is
        ' shown, the movement is not saved and the dialog stays open.
        Try
            Me.XtraEmissioneDocumentoEstesa1.SaveWithPaymentKind(pag)
            pos.Save()
        Catch ex As Exception
            Dim iErr As New ErrorReporter(ResourceStringResolver.GetString(358907661), ex, "Impossibile pagare il documento.")
            iErr.ShowErrorDialog(True)
            Exit Sub
        End Try
        ' Only a cash payment with the flag enabled and an uncovered remainder opens the balance
        ' form showing that remainder.
        If (pag = DocumentBuilder.PaymentType.eCASH AndAlso AppPaths.IsFlagEnabled()) Then
            If _res > 0 Then
                Using f As New ClientBalanceForm
                    f.ShowTotal(_res)
                    f.ShowDialog(Me)
                End Using
            End If
        End If
        ' Setting DialogResult closes a modally shown form and reports the completed payment to
        ' the caller.
        Me.DialogResult = DialogResult.OK
    End Sub

End Class
