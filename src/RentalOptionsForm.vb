' Dialog for editing a rental option: a net amount and a VAT-inclusive rate kept in step through
' the percentage of a VAT code loaded by key, plus a quantity and a rental interval. Callers fill
' it with the Set methods, show it, and read back the Get methods after OK has passed validation.
' Both sync handlers read the VAT code, so they depend on the Guid-taking constructor having run.
Imports CALTEVEX.COM.dati
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.DXErrorProvider

Public NotInheritable Class RentalOptionsForm
    Inherits MainForm

    ''' <summary>
    ''' VAT code loaded by the keyed constructor; its Percentuale drives both conversions.
    ''' </summary>
    Private uiva As codiciIVA
    Private uiod As Dipartimenti

    Sub New()

        ' La chiamata è richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().

    End Sub

    ''' <summary>
    ''' Looks up the VAT code and the department in the form's Session by their keys.
    ''' </summary>
    Sub New(ByVal piva As Guid, ByVal itemOD As Guid)

        ' La chiamata è richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().

        uiva = Session.GetObjectByKey(Of codiciIVA)(piva)
        uiod = Session.GetObjectByKey(Of Dipartimenti)(itemOD)

    End Sub

    Private Sub AmountTextEdit_ParseEditValue(sender As Object, e As DevExpress.XtraEditors.Controls.ConvertEditValueEventArgs) Handles AmountTextEdit.ParseEditValue, RateTextEdit.ParseEditValue

        ViewHelpers.ParseCurrencyEdit(e)

    End Sub

    Private Sub RentalOptionsForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' The dialog closes with OK only when every validation rule passes; otherwise it shows a
    ''' warning and stays open.
    ''' </summary>
    Private Sub OkButton_Click(sender As Object, e As EventArgs) Handles OkButton.Click
        If ValidationProvider.Validate Then
            DialogResult = DialogResult.OK
        Else
            DevExpress.XtraEditors.XtraMessageBox.Show(My.Resources.fi13, My.Resources.fi13t, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub AmountTextEdit_Validated(sender As Object, e As EventArgs) Handles AmountTextEdit.Validated
        ' Leaving the amount field recomputes the rate by adding VAT, and the rate's handler does
        ' the reverse, so the field edited last decides both values.
        RateTextEdit.EditValue = PriceMath.AddVat(CDec(AmountTextEdit.EditValue), uiva.Percentuale)
    End Sub

    Private Sub RateTextEdit_Validated(sender As Object, e As EventArgs) Handles RateTextEdit.Validated
        AmountTextEdit.EditValue = PriceMath.RemoveVat(CDec(RateTextEdit.EditValue), uiva.Percentuale)
    End Sub

    Public Function GetRate() As Decimal

        Return CDec(RateTextEdit.EditValue)

    End Function

    Public Sub SetRate(value As Decimal)

        RateTextEdit.EditValue = value

    End Sub

    Public Function GetAmount() As Decimal

        Return CDec(AmountTextEdit.EditValue)

    End Function

    Public Sub SetAmount(value As Decimal)

        AmountTextEdit.EditValue = value

    End Sub

    Public Function GetOperationType() As CaltevexCom.clsArticoloOpzioniNoleggio.RentalInterval

        ' The combo holds the interval as a Short, as SetOperationType stores it, so it is widened
        ' to Integer before the enum cast.
        Return CType(CInt(TypeComboBox.EditValue), CaltevexCom.clsArticoloOpzioniNoleggio.RentalInterval)

    End Function

    Public Sub SetOperationType(value As CaltevexCom.clsArticoloOpzioniNoleggio.RentalInterval)

        TypeComboBox.EditValue = CShort(value)

    End Sub

    Public Function GetQuantity() As Decimal

        Return CDec(QuantitySpinEdit.EditValue)

    End Function

    Public Sub SetQuantity(value As Decimal)

        QuantitySpinEdit.EditValue = value

    End Sub


End Class
