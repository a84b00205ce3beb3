' Sets the radio group from a payment's type code: cash, codes the exporter recognises, or bank
' for anything else.
Imports DevExpress.XtraEditors

Public Class PaymentMethodForm
    Public Sub New()

        ' Creazione dell'istanza
        InitializeComponent()

    End Sub

    Public Sub SelectPaymentType(ByVal pag As CALTEVEX.COM.dati.pagamento)
        ' Without a payment type, the current selection is left unchanged.
        If pag.idTipoPagamento IsNot Nothing Then
            ' The cash check runs first, so "CON" selects cash even if the exporter also
            ' recognises it.
            If pag.idTipoPagamento.sigla = "CON" Then
                PaymentTypeRadio.EditValue = "Contanti"
            ElseIf ElectronicInvoiceExporter.IsPaymentMethodCode(pag.idTipoPagamento.sigla) Then
                PaymentTypeRadio.EditValue = "Altro"
            Else
                PaymentTypeRadio.EditValue = "Banca"
            End If
        End If

    End Sub
End Class
