''' <summary>
''' Lets the user pick a date range, defaulting to the current calendar month, then loads the
''' document headers dated in that range whose type is the invoiced type and previews their article
''' rows in a ribbon report. A wait form is opened before the rows are gathered and is closed by
''' pt_shw once the preview window appears.
''' </summary>
Public Class frmReportIVAMensile
    Private Sub frmRepVenEff_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.editDataDa.EditValue = New Date(Today.Year, Today.Month, 1)
        ' This gives the last day of the month: for example, 1 March plus one month is 1 April,
        ' and minus one day gives 31 March.
        Me.editDataA.EditValue = CDate(Me.editDataDa.EditValue).AddMonths(1).AddDays(-1)
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnVenEff_Click(sender As Object, e As EventArgs) Handles btnVenEff.Click
        Using ses = New DevExpress.Xpo.Session
            Using col = New DevExpress.Xpo.XPCollection(Of CALTEVEX.COM.dati.docTes)(ses)
                col.Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("regDatDoc >= ? and regDatDoc <= ? and csdTipoDoc = ?", Me.editDataDa.EditValue, Me.editDataA.EditValue, ViewHelpers.PaymentTypeToText(DocumentBuilder.PaymentType.eFATTURATO))
                col.Load()
                ' With no headers the method returns before the wait form opens, so nothing is
                ' left to close.
                If col.Count = 0 Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("Non ci sono dati da trattare (vuoi le fatture di acquisto??!!!)", "Report per aziende (IVA, ecc.)", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
                Startup.GetMainForm().ShowWaitForm()
                Using col1 = New DevExpress.Xpo.XPCollection(Of CALTEVEX.COM.dati.docRig)(ses)
                    ' Loading is turned off so the collection holds only the rows added below and
                    ' does not query the data store for every row.
                    col1.LoadingEnabled = False
                    For Each w In col
                        For Each z In w.docRigs
                            If String.IsNullOrWhiteSpace(z.idArt) = False Then
                                col1.Add(z)
                            End If
                        Next
                    Next
                    Using rpt As New DocumentRowsReport
                        rpt.DataSource = col1
                        rpt.SetPrintingCancelled(CBool(Me.RadioGroup1.EditValue))
                        rpt.Parameters("Titolo").Value = String.Format("Stampato con periodo dal {0} al {1}", CDate(Me.editDataDa.EditValue).ToShortDateString, CDate(Me.editDataA.EditValue).ToShortDateString)
                        Using pt As New DevExpress.XtraReports.UI.ReportPrintTool(rpt)
                            ' The handler must be attached before ShowRibbonPreviewDialog, which
                            ' blocks until the preview closes, or the wait form would stay open
                            ' behind it.
                            AddHandler pt.PreviewRibbonForm.Shown, AddressOf pt_shw
                            pt.ShowRibbonPreviewDialog()
                        End Using
                    End Using
                End Using
            End Using
        End Using
    End Sub

    Private Sub pt_shw(sender As Object, e As EventArgs)
        Startup.GetMainForm().CloseWaitForm()
    End Sub
End Class
