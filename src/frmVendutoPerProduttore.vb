' Lets the user pick a date range and a value in SupplierLookUp, then choose a report layout from
' a grid and preview a report of invoiced docRig rows matched on oidproduttore. Load builds a
' DataSet of report files and shows one filtered view of it in the grid. The print click checks
' the inputs and queries the rows. It chooses a layout through pmgtREPORTSTATIS, which reads the
' grid's current selection, then fills the company name and logo and opens a ribbon preview. Load
' must run before printing, because the grid and its columns come from it.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraReports.UI
Imports CALTEVEX.COM.dati

Public Class frmVendutoPerProduttore

    ''' <summary>
    ''' Filled once on load; its first table's default view is the grid's data source, so the rows
    ''' that pmgtREPORTSTATIS reads come from here.
    ''' </summary>
    Private _ds As Global.System.Data.DataSet

    Private Sub frmVendutoPerProduttore_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The default range runs from the 1st of the current month to today; for example, on the
        ' 15th it covers days 1 to 15.
        EndDateEdit.EditValue = Today
        StartDateEdit.EditValue = New Date(Today.Year, Today.Month, 1)
        _ds = ReportDataBuilder.CreateDataSet
        ReportDataBuilder.LoadReportFiles(_ds)
        ' Only rows whose resource-named column equals 7 are shown, so the user can choose only
        ' among those layouts.
        _ds.Tables(0).DefaultView.RowFilter = "[" & ResourceStringResolver.GetString(358710675) & "]=" & 7
        ReportGrid.DataSource = _ds.Tables(0).DefaultView
        ' Creates the grid columns now, so the lookups by name below find them.
        ReportGrid.ForceInitialize()
        ' Each internal column is hidden and also kept out of the customization form, so the user
        ' cannot show it again.
        ReportView.Columns("oid").Visible = False
        ReportView.Columns("oid").OptionsColumn.ShowInCustomizationForm = False
        ' The layout file column is hidden from the user but still read from the row by pmgtREPORTSTATIS.
        ReportView.Columns(ResourceStringResolver.GetString(358710718)).Visible = False
        ReportView.Columns(ResourceStringResolver.GetString(358710718)).OptionsColumn.ShowInCustomizationForm = False
        ReportView.Columns("indirizzo").Visible = False
        ReportView.Columns("indirizzo").OptionsColumn.ShowInCustomizationForm = False
    End Sub


    Private Sub btnStampa_Click(sender As Object, e As EventArgs) Handles PrintButton.Click
        ' Stops before any query or report is built when an input fails validation.
        If Not ValidationProvider.Validate() Then
            Exit Sub
        End If
        Dim _img As Image = ReportCompanyData.GetLogo
        Dim strRepLayoutDocLayoutDocument As String = pmgtREPORTSTATIS()
        ' The end date counts to the end of its day, as a document's date holds the time it was issued.
        Dim _data As New XPCollection(Of docRig)(Session, CriteriaOperator.Parse("oidproduttore=? AND " &
                                                                                 "CONVERT(datarif, 'System.DateTime')>=? AND CONVERT(datarif, 'System.DateTime')<=? AND " &
                                                                                 "tipoDOC=?",
                                                                                 SupplierLookUp.EditValue,
                                                                                 StartDateEdit.EditValue,
                                                                                 DateFormatter.GetEndOfDay(CDate(EndDateEdit.EditValue)),
                                                                                 ViewHelpers.PaymentTypeToText(DocumentBuilder.PaymentType.eFATTURATO)))
        ' The Finally disposes the query collection even when building or previewing the report
        ' throws.
        Try
            Using _report As New rptStatisVendutoPerProduttore
                ' Layout files are loaded only under an OK license; otherwise the report's
                ' built-in layout stays. The selected row's file wins, and the "Fatturato per
                ' produttore" path is the fallback.
                If LicenseManager.GetLicenseStatus = LicenseManager.LicenseStatus.LICENSE_OK Then
                    If Not String.IsNullOrWhiteSpace(strRepLayoutDocLayoutDocument) AndAlso IO.File.Exists(strRepLayoutDocLayoutDocument) Then
                        _report.LoadLayout(strRepLayoutDocLayoutDocument)
                    ElseIf IO.File.Exists(ReportDataBuilder.ResolveText("Fatturato per produttore", AppPaths.DocumentKind.STATIS)) Then
                        _report.LoadLayout(ReportDataBuilder.ResolveText("Fatturato per produttore", AppPaths.DocumentKind.STATIS))
                    End If
                End If
                ' If the cast to BASE_ALL_DESC fails, the error is shown but the preview still
                ' opens.
                If Startup.GetCurrentCompany IsNot Nothing Then
                    Try
                        _report.Parameters(ResourceStringResolver.GetString(358649440)).Value = CType(Startup.GetCurrentCompany, Global.CALTEVEX.COM.dati.BASE_ALL_DESC).descrizione
                    Catch ex As Exception
                        Dim _temp As New ErrorReporter(ResourceStringResolver.GetString(358958981), ex, ResourceStringResolver.GetString(358959078))
                        _temp.ShowErrorDialog(True)
                    End Try
                Else
                    ' Without a current company the user is warned, and the parameter gets
                    ' resource text so the report can still render.
                    DevExpress.XtraEditors.XtraMessageBox.Show("Azienda non impostata", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    _report.Parameters(ResourceStringResolver.GetString(358649440)).Value = ResourceStringResolver.GetString(358650708)
                End If
                Try
                    ' The logo is applied only when both the image and the picture control exist;
                    ' a failure here is reported without stopping the preview.
                    If _img IsNot Nothing AndAlso _report.picAziLogo IsNot Nothing Then
                        _report.picAziLogo.Image = _img
                        _report.picAziLogo.Sizing = DevExpress.XtraPrinting.ImageSizeMode.ZoomImage
                        _report.picAziLogo.Visible = True
                    End If
                Catch ex As Exception
                    Dim _temp As New ErrorReporter(ResourceStringResolver.GetString(358958966), ex, "Impossibile imposta logo reaprt")
                    _temp.ShowErrorDialog(True)
                End Try
                Using _printReport As ReportPrintTool = New ReportPrintTool(_report)
                    _report.DataSource = _data
                    _report.PrintingSystem.ShowMarginsWarning = False
                    ' Modal: it returns only after the preview closes, and then the Using blocks
                    ' dispose the tool and the report.
                    _printReport.ShowRibbonPreviewDialog()
                End Using
            End Using
        Finally
            _data.Dispose()
        End Try
        ' Reached only when no exception escaped the Try above.
        If _img IsNot Nothing Then _img.Dispose()

    End Sub

    Private Sub btnChiudi_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns the layout file path of the first selected grid row, or an empty string when
    ''' no row is selected.
    ''' </summary>
    Private Function pmgtREPORTSTATIS() As String
        ' When several rows are selected, only the first index is used.
        Dim _rows As Integer() = ReportView.GetSelectedRows()
        If _rows.Length = 0 Then Return String.Empty
        Dim _dr As DataRow = ReportView.GetDataRow(_rows(0))
        ' Concatenating with String.Empty turns the cell value into a String for the return.
        If _dr IsNot Nothing Then Return _dr(ResourceStringResolver.GetString(358710718)) & String.Empty
        Return String.Empty
    End Function

End Class
