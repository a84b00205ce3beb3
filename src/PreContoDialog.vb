' Shows a dialog for pre-bill (PRE_CONTO) entries held as temporary objects, and connects it to
' the document-emission control passed in by the caller. The print button checks the control's
' rows, prints a pre-bill report bound to the supplied document collection, saves the receipt
' through the control and closes with OK. Picking a row imports its XML into the control, and
' deleting a row removes it after confirmation.
Imports DevExpress.XtraReports.UI
Imports System.IO
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports CaltevexCom.tmp
Imports CALTEVEX.COM.dati

Public NotInheritable Class PreContoDialog
    Inherits MainForm

    ''' <summary>
    ''' Shared by all three handlers: printing checks rows and saves the receipt through it, and
    ''' selection imports into it.
    ''' </summary>
    Private ctlEmissione As CaltevexCom.ctlEmissioneDocumento = Nothing
    Private tipoDocumento As String = String.Empty
    ''' <summary>
    ''' Bound as the report's data source; its Count also sets the page height when printing is
    ''' disabled.
    ''' </summary>
    Private documenti As XPCollection(Of tmpDoc)

    ''' <summary>
    ''' Runs only the designer setup; the public constructor chains here first, so the fields are
    ''' set after the controls exist.
    ''' </summary>
    Private Sub New()
        MyBase.New()
        Me.InitializeComponent()
    End Sub

    Public Sub New(ByVal _ctlEmissioneDocumento As CaltevexCom.ctlEmissioneDocumento, ByVal _tipoDocumento As String, ByVal cs As XPCollection(Of tmpDoc))

        ' La chiamata è richiesta da Progettazione Windows Form.
        Me.New()

        ' Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent()
        Me.ctlEmissione = _ctlEmissioneDocumento
        Me.tipoDocumento = _tipoDocumento
        Me.documenti = cs
        ' Limits the grid to saved pre-bill objects; Reload applies the new criterion.
        Me.TmpObjects.Criteria = CriteriaOperator.Parse("tipoDoc=?", PrinterSettings.ReceiptKind.PRE_CONTO)
        Me.TmpObjects.Reload()
    End Sub

    Private Sub PrintButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintButton.Click
        ' A True result stops here, so nothing is printed or saved.
        If Me.ctlEmissione.ReportInvalidRows(True) Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Selezionare un altro conto dalla lista", "ATTENZIONE", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        Dim _rpt As New CaltevexCom.rptPreConto(Me.tipoDocumento)
        Using _rpt
            _rpt.DataSource = documenti
            _rpt.ShowPrintMarginsWarning = False
            _rpt.ShowPrintStatusDialog = False
            ' A custom layout replaces the built-in one only when licensed and the resolved file
            ' exists.
            If LicenseManager.IsLicensed() AndAlso File.Exists(ReportDataBuilder.ResolveText("", AppPaths.DocumentKind.PRE_CONTO)) Then _rpt.LoadLayout(ReportDataBuilder.ResolveText("", AppPaths.DocumentKind.PRE_CONTO))
            ' If the layout has no such parameter, the exception is swallowed and printing goes
            ' on.
            Try
                _rpt.Parameters("Oggetto").Value = Me.tipoDocumento
            Catch ex As Exception
            End Try
            Using _printTool As New DevExpress.XtraReports.UI.ReportPrintTool(_rpt)
                _printTool.PrintingSystem.ShowMarginsWarning = False
                _rpt.PrintingSystem.ShowMarginsWarning = False
                _rpt.ShowPrintMarginsWarning = False
                Try
                    ReportCompanyData.SetReportParameters(_rpt)
                    _rpt.Parameters("CodCliente").Value = ReportCompanyData.GetLogo()
                    _rpt.Parameters("Cliente").Value = ReportCompanyData.GetDescription()
                Catch ex As Exception

                End Try
                Try
                    If Not PrinterSettings.GetPrintEnabled() Then
                        ' Fits the page to the content, e.g. header 100 + detail 20 × 5 documents
                        ' + footer 50 = 250. If a band is missing, the error is reported and the
                        ' layout's own height stays.
                        _rpt.PageHeight = _rpt.Bands(BandKind.ReportHeader).HeightF + _rpt.Bands(BandKind.Detail).HeightF * Me.documenti.Count + _rpt.Bands(BandKind.PageFooter).HeightF
                    End If
                Catch ex As Exception
                    Dim _ex As New ErrorReporter("Variabili non settate in layout (PIE)... Non posso impostare correttamente l'altezza della pagina", ex, "frmPreConto")
                    _ex.SendReport()
                End Try
                _printTool.Print(PrinterSettings.GetPrinterName())
            End Using
        End Using
        ' Runs only after the report and print tool are disposed; setting DialogResult closes the
        ' modal dialog.
        Me.ctlEmissione.SaveReceipt(PrinterSettings.ReceiptKind.PRE_CONTO)
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub SelectEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectEdit.Click
        Dim rr As tmpObj = ViewHelpers.GetFocusedRow(Of tmpObj)(Me.GridView)
        If rr IsNot Nothing Then
            ' The dialog closes only when the import returns True.
            If Me.ctlEmissione.ImportXmlDocument(rr.xmlData, True, rr.gid) Then Me.DialogResult = DialogResult.OK
        End If
    End Sub


    Private Sub DeleteEdit_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles DeleteEdit.ButtonClick
        Dim n As tmpObj = ViewHelpers.GetFocusedRow(Of tmpObj)(Me.GridView)
        If n IsNot Nothing Then
            If DevExpress.XtraEditors.XtraMessageBox.Show("Vuoi cancellare definitivamente il pre-conto?", "DOMANDA", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                n.Delete()
                ' Reloading drops the deleted row from the grid.
                Me.TmpObjects.Reload()
            End If
        End If
    End Sub

End Class
