' Lets the user pick a date range, defaulting to today, then either previews a list of invoiced
' documents in that range or passes the range to the main form's RunReport. PrintReport is Shared,
' so it can run without an open form. It opens and disposes its own session. The export button is
' hidden when AdvancedOptions.CalendarioAnno() is blank.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Public Class frmReportGiornaliero
    Private Sub PrintButton_Click(sender As Object, e As EventArgs) Handles PrintButton.Click
        PrintReport(FromDateEdit.EditValue, ToDateEdit.EditValue)
    End Sub
    Friend Shared Sub PrintReport(DataIni As Date, DataFin As Date)
        Using uow As New Session
            Using DocTess As New XPCollection(Of CALTEVEX.COM.dati.docTes)(uow)
                ' Both bounds are inclusive (the end one to the end of its day, as Data holds the time
                ' too), and only documents whose tipo matches the invoiced payment text are loaded.
                DocTess.Criteria = CriteriaOperator.Parse("[Data]>=? and [Data]<=? and [tipo]=? ", DataIni, DateFormatter.GetEndOfDay(DataFin), ViewHelpers.PaymentTypeToText(DocumentBuilder.PaymentType.eFATTURATO))
                DocTess.Load()
                ' On an empty result the user is told there is nothing to print, and Exit Sub
                ' still disposes the collection and session through their Using blocks.
                If DocTess.Count = 0 Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("Non ci sono fatture da Stampare..")
                    Exit Sub
                End If
                Using rp As New DocumentListReport
                    rp.DataSource = DocTess
                    ' The title shows dates only, so a range of one day reads with the same date
                    ' twice.
                    rp.Parameters(0).Value = String.Format("Stampa dal {0} al {1}", DataIni.ToShortDateString, DataFin.ToShortDateString)
                    Using pt As New DevExpress.XtraReports.UI.ReportPrintTool(rp)
                        ' The report, tool, collection and session stay alive until the preview
                        ' dialog returns.
                        pt.ShowRibbonPreviewDialog()
                    End Using
                End Using
            End Using
        End Using

    End Sub
    Private Sub frmReportGiornaliero_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FromDateEdit.EditValue = Today
        ToDateEdit.EditValue = Today
        ' With export hidden, the two remaining buttons get equal weights (50 each) and BestFit
        ' re-lays them out to share the row.
        If String.IsNullOrWhiteSpace(AdvancedOptions.CalendarioAnno()) Then
            ExportButtonItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            CancelButtonItem.BestFitWeight = 50
            PrintButtonItem.BestFitWeight = 50
            LayoutControl.BestFit()
        End If

    End Sub
    Private Sub CancelButton_Click(sender As Object, e As EventArgs) Handles CancelButton.Click
        Close()
    End Sub


    Private Sub ExportButton_Click(sender As Object, e As EventArgs) Handles ExportButton.Click
        ' Unlike Print, the range is passed as nullable dates.
        Startup.GetMainForm().RunReport(Me, CType(FromDateEdit.EditValue, Date?), CType(ToDateEdit.EditValue, Date?))

    End Sub

    ''' <summary>
    ''' Focus is set in Shown rather than Load because a control must be visible to take focus.
    ''' </summary>
    Private Sub frmReportGiornaliero_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        FromDateEdit.Focus()
    End Sub
End Class
