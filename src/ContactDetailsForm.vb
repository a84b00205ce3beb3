''' <summary>
''' Shows the settings held by ReceiptPrinter3 in editor controls and writes them back when the user
''' confirms. On load, caricaDati copies each stored value into its editor. The OK button runs
''' SalvaImpostazioni, which converts each editor value back with CStr or CInt, and then sets
''' DialogResult to OK. Two editor buttons let the user pick a folder or a file and put its path
''' into an editor, so a choice is stored only when OK is clicked.
''' </summary>
Public NotInheritable Class ContactDetailsForm

#Region "Metodi Inizializzazione"
    Private Sub ContactDetailsForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Replaces the designer's placeholder values 1, 2, 3 and 4 with the stored settings.
        caricaDati()
    End Sub

    ''' <summary>
    ''' Each editor pairs with one ReceiptPrinter3 member, matching SalvaImpostazioni, so a new
    ''' setting needs a line in both methods.
    ''' </summary>
    Private Sub caricaDati()
        CodeEdit.EditValue = ReceiptPrinter3.Telefono
        FaxEdit.EditValue = ReceiptPrinter3.Fax
        PickerEdit.EditValue = ReceiptPrinter3.Info
        DescriptionEdit.EditValue = ReceiptPrinter3.Intestazione
        ImagePathEdit.EditValue = ReceiptPrinter3.Img
        RankEdit.EditValue = ReceiptPrinter3.Margin
        QuantityEdit.EditValue = ReceiptPrinter3.DaysForPriceList
        MaskedNumberEdit.EditValue = ReceiptPrinter3.ReceiptLines
        ActiveCheckEdit.Checked = ReceiptPrinter3.OptimezePrinterStatus
    End Sub

#End Region

#Region "Metodi Salvataggio"
    ''' <summary>
    ''' Assignments run in order, so if one conversion throws, the members assigned before it keep
    ''' their new values.
    ''' </summary>
    Private Sub SalvaImpostazioni()
        ReceiptPrinter3.Telefono = CStr(CodeEdit.EditValue)
        ReceiptPrinter3.Fax = CStr(FaxEdit.EditValue)
        ReceiptPrinter3.Info = CStr(PickerEdit.EditValue)
        ReceiptPrinter3.Intestazione = CStr(DescriptionEdit.EditValue)
        ReceiptPrinter3.Img = CStr(ImagePathEdit.EditValue)
        ' Spin values arrive as Decimal, and CInt rounds halves to even, so 2.5 is saved as 2 and
        ' 3.5 as 4.
        ReceiptPrinter3.Margin = CInt(RankEdit.EditValue)
        ' An empty editor value converts to 0, but text that is not a number makes CInt throw.
        ReceiptPrinter3.DaysForPriceList = CInt(QuantityEdit.EditValue)
        ReceiptPrinter3.ReceiptLines = CInt(MaskedNumberEdit.EditValue)
        ReceiptPrinter3.OptimezePrinterStatus = ActiveCheckEdit.Checked
    End Sub

    Private Sub Salva_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OkButton.Click
        SalvaImpostazioni()

        ' Closes the dialog, reached only when every assignment above succeeded.
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

#End Region

#Region "Metodi Event Click Button Edit"
    Private Sub TxtCellulareButtonClick(
        ByVal sender As System.Object,
        ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs
    ) Handles PickerEdit.ButtonClick

        Using s As FolderPicker = New FolderPicker()
            ' Starts from the stored folder, not from the editor's unsaved text.
            s.SetInitialDirectory(ReceiptPrinter3.Info)
            If s.ShowDialogForOwner(Me) = Windows.Forms.DialogResult.OK Then
                ' The chosen path reaches only the editor until OK saves it.
                PickerEdit.EditValue = s.GetFileName()
            End If
        End Using
    End Sub

    Private Sub TxtImgButtonClick(
        ByVal sender As System.Object,
        ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs
    ) Handles ImagePathEdit.ButtonClick

        ' The filter is set on each click, so this dialog always lists every file type.
        OpenFileDialog.Filter = "All files (*.*)|*.*"

        If OpenFileDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ImagePathEdit.EditValue = OpenFileDialog.FileName
            ImagePathEdit.Text = OpenFileDialog.FileName
        End If
    End Sub
#End Region

End Class
