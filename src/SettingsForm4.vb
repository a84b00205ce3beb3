' Copies the ReceiptPrinter5 settings into the editors when the form loads, and writes the edited
' values back on OK. Nothing is saved unless validation passes.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls

Partial Public NotInheritable Class SettingsForm4

	Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
		' When validation fails, the method returns before any setter runs, and the dialog stays
		' open.
		If Not ValidationProvider.Validate Then Exit Sub
		ReceiptPrinter5.SetReportPath(CStr(NameTextEdit.EditValue))
		ReceiptPrinter5.SetBancomatTerminalCode(CInt(TopLeftSpinEdit.EditValue))
		ReceiptPrinter5.SetDebitTerminalCode(CInt(TopRightSpinEdit.EditValue))
		ReceiptPrinter5.SetTransferTerminalCode(CInt(BottomSpinEdit.EditValue))
		' The check box stands for printer type 7; unchecked saves 6.
		If FlagCheckEdit.Checked Then
			ReceiptPrinter5.SetPrinterType(7)
		Else
			ReceiptPrinter5.SetPrinterType(6)
		End If
		' Setting DialogResult closes a modally shown form with OK.
		Me.DialogResult = System.Windows.Forms.DialogResult.OK
	End Sub

	Private Sub XtraForm1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
		NameTextEdit.EditValue = ReceiptPrinter5.GetReportPath()
		TopLeftSpinEdit.EditValue = ReceiptPrinter5.GetBancomatTerminalCode()
		TopRightSpinEdit.EditValue = ReceiptPrinter5.GetDebitTerminalCode()
		BottomSpinEdit.EditValue = ReceiptPrinter5.GetTransferTerminalCode()
		' Any stored type other than 7 leaves the box unchecked, so pressing OK would then save 6.
		If ReceiptPrinter5.GetPrinterType() = 7 Then
			FlagCheckEdit.Checked = True
		Else
			FlagCheckEdit.Checked = False
		End If
	End Sub
End Class
