''' <summary>
''' Edits four fiscal-printer settings: Load copies each stored value from FiscalPrinter into its
''' control, and OK writes every control back through the matching Save call, then closes.
''' </summary>
Public NotInheritable Class SettingsForm3
    Private flgInizializzato As Boolean = False
    Public Sub New()

        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()
    End Sub

    Private Sub OkButton_Click(sender As System.Object, e As System.EventArgs) Handles OkButton.Click
        ' PortCombo holds the data-bits value; if a CInt conversion fails, saves already made stay
        ' and the dialog stays open.
        FiscalPrinter.SaveBaudRate(CInt(BaudRateCombo.EditValue))
        FiscalPrinter.SaveDataBits(CInt(PortCombo.EditValue))
        FiscalPrinter.SaveWriteDelay(CInt(ValueSpin.EditValue))
        FiscalPrinter.SaveDoubleWidthFlag(OptionCheck.Checked)
        ' Closes a form shown modally, returning OK.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub Link_OpenLink(sender As Object, e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs)
        flgInizializzato = True
    End Sub

    Private Sub SettingsForm3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        BaudRateCombo.EditValue = FiscalPrinter.LoadBaudRate()
        PortCombo.EditValue = FiscalPrinter.LoadDataBits()
        ValueSpin.EditValue = FiscalPrinter.LoadWriteDelay()
        OptionCheck.Checked = FiscalPrinter.LoadDoubleWidthFlag()
    End Sub
End Class
