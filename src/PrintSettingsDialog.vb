' Edits the stored printer name and print-enabled flag: Load copies both from PrinterSettings into
' the editors, the name editor's button can fill the name from a system print dialog, and only OK
' writes both values back.
Imports DevExpress.XtraEditors.Controls

Public NotInheritable Class PrintSettingsDialog
    Inherits MainForm

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub PrintSettingsDialog_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        PrinterNameEdit.EditValue = PrinterSettings.GetPrinterName()
        Me.CheckEdit.Checked = PrinterSettings.GetPrintEnabled()
    End Sub

    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OkButton.Click
        PrinterSettings.SetPrinterName(CStr(PrinterNameEdit.EditValue))
        PrinterSettings.SetPrintEnabled(Me.CheckEdit.Checked)
        ' Setting DialogResult closes a modally shown form and returns OK to its caller.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub PrinterNameEdit_ButtonClick(ByVal sender As Object, ByVal e As ButtonPressedEventArgs) Handles PrinterNameEdit.ButtonClick
        Using fr As New System.Windows.Forms.PrintDialog
            ' Cancelling keeps the name already in the editor.
            If fr.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                PrinterNameEdit.EditValue = fr.PrinterSettings.PrinterName
            End If
        End Using
    End Sub
End Class
