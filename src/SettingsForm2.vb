''' <summary>
''' Gestisce i parametri di connessione della stampante: host, porta e modalità fiscale
''' </summary>
Public NotInheritable Class SettingsForm2

    ''' <summary>
    ''' Fills the port, host and fiscal-mode editors from ReceiptPrinter2's current values when the
    ''' form loads.
    ''' </summary>
    Private Sub nlog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        IntegerSpinEdit.EditValue = ReceiptPrinter2.GetPort
        MaskedTextEdit.EditValue = ReceiptPrinter2.GetHost
        CheckEdit.Checked = ReceiptPrinter2.IsFiscalMode
    End Sub

    Private Sub btnSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
        ' Saves port, host and fiscal mode through ReceiptPrinter2's setters in that order; the
        ' host line throws if its editor value is Nothing.
        ReceiptPrinter2.SetPort(CInt(IntegerSpinEdit.EditValue))
        ReceiptPrinter2.SetHost(MaskedTextEdit.EditValue.ToString)
        ReceiptPrinter2.SetFiscalMode(CheckEdit.Checked)
        ' When the form is shown modally, setting OK closes it and reports the save to the caller.
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

End Class
