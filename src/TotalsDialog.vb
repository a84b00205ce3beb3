''' <summary>
''' Shows a repair's totals (documents, deposit paid, balance) and asks whether to record a
''' payment (GetOperation is the first choice) or settle the repair, with amount, description, VAT code,
''' department, document type and payment type (what RepairInvoicing takes).
''' </summary>
Public Class TotalsDialog
    Inherits SimpleDialog

    Private ReadOnly _deposit As Decimal
    Private ReadOnly OperationCombo As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    Private ReadOnly AmountEdit As New DevExpress.XtraEditors.SpinEdit
    Private ReadOnly NoteEdit As New DevExpress.XtraEditors.TextEdit
    Private ReadOnly VatLookUp As New DevExpress.XtraEditors.LookUpEdit
    Private ReadOnly DepartmentLookUp As New DevExpress.XtraEditors.LookUpEdit
    Private ReadOnly DocTypeCombo As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
    Private ReadOnly PaymentTypeCombo As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}

    Public Sub New(ByVal repair As CALTEVEX.COM.dati.riparazione, ByVal total As Decimal)
        Text = "Totali riparazione " & repair.codice
        _deposit = repair.accontoVersato
        OperationCombo.Items.AddRange({ResourceStringResolver.GetString(358647573), "Saldo"})
        OperationCombo.SelectedIndex = 0
        For Each lookUp In {VatLookUp, DepartmentLookUp}
            lookUp.Properties.DisplayMember = "descrizione"
            lookUp.Properties.ValueMember = "gid"
        Next
        VatLookUp.Properties.DataSource = New DevExpress.Xpo.XPCollection(Of CALTEVEX.COM.dati.codiciIVA)(repair.Session)
        DepartmentLookUp.Properties.DataSource = New DevExpress.Xpo.XPCollection(Of CALTEVEX.COM.dati.Dipartimenti)(repair.Session)
        DocTypeCombo.Items.AddRange({DocumentBuilder.eTipoDocumento.SCONTRINO, DocumentBuilder.eTipoDocumento.FATTURA, DocumentBuilder.eTipoDocumento.NON_FISCALE})
        DocTypeCombo.SelectedIndex = 0
        PaymentTypeCombo.Items.AddRange({DocumentBuilder.PaymentType.eCASH, DocumentBuilder.PaymentType.eBANCOMAT, DocumentBuilder.PaymentType.eCCREDITO, DocumentBuilder.PaymentType.eASSEGNO, DocumentBuilder.PaymentType.eBONIFICO})
        PaymentTypeCombo.SelectedIndex = 0
        AddRow("Totale documenti", New Label With {.Text = total.ToString("C"), .AutoSize = True})
        AddRow("Acconto versato", New Label With {.Text = _deposit.ToString("C"), .AutoSize = True})
        AddRow("Da saldare", New Label With {.Text = (total - _deposit).ToString("C"), .AutoSize = True})
        AddRow("Operazione", OperationCombo)
        AddRow("Importo", AmountEdit)
        AddRow("Descrizione", NoteEdit)
        AddRow("Codice IVA", VatLookUp)
        AddRow("Dipartimento", DepartmentLookUp)
        AddRow("Documento", DocTypeCombo)
        AddRow("Tipo pagamento", PaymentTypeCombo)
        ClientSize = New Size(480, 380)
        AmountEdit.EditValue = total - _deposit
    End Sub

    ''' <summary>The chosen operation.</summary>
    Friend Function GetOperation() As String
        Return CStr(OperationCombo.SelectedItem)
    End Function

    ''' <summary>The amount paid.</summary>
    Friend Function GetAmount() As Decimal
        Return CDec(If(AmountEdit.EditValue, 0D))
    End Function

    ''' <summary>The description of the payment.</summary>
    Friend Function GetDescription() As String
        Return NoteEdit.Text
    End Function

    ''' <summary>The chosen VAT code's key (empty when none).</summary>
    Friend Function GetVatCodeId() As Guid
        Return If(TypeOf VatLookUp.EditValue Is Guid, CType(VatLookUp.EditValue, Guid), Guid.Empty)
    End Function

    ''' <summary>The chosen department's key (empty when none).</summary>
    Friend Function GetDepartmentId() As Guid
        Return If(TypeOf DepartmentLookUp.EditValue Is Guid, CType(DepartmentLookUp.EditValue, Guid), Guid.Empty)
    End Function

    ''' <summary>The document to issue.</summary>
    Friend Function GetDocumentType() As DocumentBuilder.eTipoDocumento
        Return CType(DocTypeCombo.SelectedItem, DocumentBuilder.eTipoDocumento)
    End Function

    ''' <summary>How the payment is taken.</summary>
    Friend Function GetPaymentType() As DocumentBuilder.PaymentType
        Return CType(PaymentTypeCombo.SelectedItem, DocumentBuilder.PaymentType)
    End Function

    ''' <summary>The payments: the whole amount in the chosen way.</summary>
    Friend Function GetPayments() As List(Of clsPagamentoScontrino)
        Return New List(Of clsPagamentoScontrino) From {New clsPagamentoScontrino(GetPaymentType(), GetAmount())}
    End Function
End Class
