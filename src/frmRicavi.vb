' Builds an invoiced-revenue report for a date range, both as a printable report and as an
' on-screen grid. The lower bound is read from EndDateEdit and the upper bound from StartDateEdit.
' The upper bound is widened to the end of its day, and only documents of the invoiced type are
' kept. The print path loads document headers and rows through XPO and picks one of three report
' classes from ReportTypeGroup. The grid path runs a parameterised SQL query into an XPDataView,
' and the same ReportTypeGroup value decides which column group the grid shows.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports CALTEVEX.COM.dati

Public Class frmRicavi
    ''' <summary>
    ''' Holds the grid's current data source between refreshes so the previous view can be disposed
    ''' before a new one replaces it.
    ''' </summary>
    Dim cursorXpView As XPDataView = Nothing

    Private Sub frmReportVendite_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Weekday returns 1 for the system's first day of the week, so subtracting Weekday-1 days
        ' gives the start of the current week; for example, on the 3rd day of the week it goes
        ' back 2 days.
        EndDateEdit.EditValue = Today.AddDays(-Weekday(Today, FirstDayOfWeek.System) + 1)
        StartDateEdit.EditValue = Today
    End Sub

    Private Sub btnStampa_Click(sender As Object, e As EventArgs) Handles PrintButton.Click
        Using sessioneXpo As New DevExpress.Xpo.Session

            Using listaDocumenti As New XPCollection(Of docTes)(sessioneXpo)
                With listaDocumenti
                    ' Only invoiced documents are taken. The lower bound is compared with the raw
                    ' EditValue, the upper one through DateFormatter.GetEndOfDay.
                    .Criteria = CriteriaOperator.Parse("[datadoc] >= ? and [datadoc] <= ? and [idTipoDoc] = ?", EndDateEdit.EditValue, DateFormatter.GetEndOfDay(CDate(StartDateEdit.EditValue)), ViewHelpers.PaymentTypeToText(DocumentBuilder.PaymentType.eFATTURATO))
                    ' Forces the query now so that the Count check below sees the real result.
                    .Load()
                End With

                ' Exits before the wait form is shown, so nothing is left open when no document
                ' matches.
                If listaDocumenti.Count = 0 Then
                    XtraMessageBox.Show("Filtro vuoto!", "Report Ricavi", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

                ' The wait form stays up until the preview window's Shown event closes it.
                Startup.GetMainForm().ShowWaitForm()

                Using listaRighi As New XPCollection(Of docRig)(sessioneXpo)
                    With listaRighi
                        ' With loading disabled, the collection never queries the database and
                        ' holds only the rows added below.
                        .LoadingEnabled = False
                    End With
                    For Each documento As docTes In listaDocumenti
                        For Each riga As docRig In documento.docRigs
                            ' Rental rows are skipped, and a non-rental row is added only when it
                            ' has a non-blank idArt.
                            If riga.noleggio = True Then

                            Else
                                If String.IsNullOrWhiteSpace(riga.idArt) = False Then listaRighi.Add(riga)

                            End If
                        Next
                    Next

                    ' All three reports share the same filtered rows and differ only in the report
                    ' class and in the title passed through the par1 parameter.
                    Select Case ReportTypeGroup.EditValue.ToString
                        Case "codice"
                            Using repReport As New DocumentReport3
                                repReport.DataSource = listaRighi
                                repReport.Parameters.Item("par1").Value = String.Format("Report Ricavi dal {0} al {1}", CDate(Me.EndDateEdit.EditValue).ToShortDateString, CDate(Me.StartDateEdit.EditValue).ToShortDateString)

                                Using sp As New ReportPrintTool(repReport)
                                    ' ShowRibbonPreviewDialog is modal, so the report and print
                                    ' tool are disposed only after the user closes the preview.
                                    AddHandler sp.PreviewRibbonForm.Shown, AddressOf Startup.GetMainForm().CloseWaitForm
                                    sp.ShowRibbonPreviewDialog()
                                End Using

                            End Using
                        Case "noleggioNonNoleggio"
                            Using repReport As New DocumentReport4
                                repReport.DataSource = listaRighi
                                repReport.Parameters.Item("par1").Value = String.Format("Report Ricavi dal {0} al {1}", CDate(Me.EndDateEdit.EditValue).ToShortDateString, CDate(Me.StartDateEdit.EditValue).ToShortDateString)

                                Using sp As New ReportPrintTool(repReport)
                                    AddHandler sp.PreviewRibbonForm.Shown, AddressOf Startup.GetMainForm().CloseWaitForm
                                    sp.ShowRibbonPreviewDialog()
                                End Using

                            End Using
                        Case "intestatario"
                            Using repReport As New TotalsRevenueReport
                                repReport.DataSource = listaRighi
                                repReport.Parameters.Item("par1").Value = String.Format("Report Ricavi per intestatario dal {0} al {1}", CDate(Me.EndDateEdit.EditValue).ToShortDateString, CDate(Me.StartDateEdit.EditValue).ToShortDateString)

                                Using sp As New ReportPrintTool(repReport)
                                    AddHandler sp.PreviewRibbonForm.Shown, AddressOf Startup.GetMainForm().CloseWaitForm
                                    sp.ShowRibbonPreviewDialog()
                                End Using

                            End Using
                    End Select
                End Using
            End Using

        End Using
    End Sub

    Private Sub btnTorna_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub

    Private Sub btnAggiornaGrid()
        ' Parameter names come from resource strings and must line up, position by position, with
        ' the params array and the placeholders in the SQL text.
        Dim nomiParametri As String() = {
                        ResourceStringResolver.GetString(358920862),
                        ResourceStringResolver.GetString(358920832),
                        ResourceStringResolver.GetString(358920949)
            }
        ' Uses the same bounds and document type as the print path, so grid and report cover the
        ' same documents.
        Dim params() As Object =
    {
        Me.EndDateEdit.EditValue,
        DateFormatter.GetEndOfDay(CDate(Me.StartDateEdit.EditValue)),
        ViewHelpers.PaymentTypeToText(DocumentBuilder.PaymentType.eFATTURATO)
    }
        Dim sql As String = ReceiptTexts.BuildReceiptSummary()

        Try
            ' The grid suspends redraw while its source is swapped; Finally ends both updates even
            ' when the query fails, so the grid never stays frozen.
            ReportGrid.BeginUpdate()
            ReportGridView.BeginDataUpdate()
            If cursorXpView IsNot Nothing Then
                cursorXpView.Dispose()
                cursorXpView = Nothing
            End If
            cursorXpView = New XPDataView
            ' The view's columns come from the xpReportRicavi class metadata, so the SQL result
            ' must return its columns in a matching shape.
            cursorXpView.PopulateProperties(Session.GetClassInfo(Of xpReportRicavi)())
            cursorXpView.LoadData(Session.ExecuteQuery(sql, nomiParametri, params))
            ReportGrid.DataSource = cursorXpView
        Catch ex As Exception
            ' Any failure while loading is shown in an error dialog instead of propagating, and
            ' the grid keeps whatever source it had before.
            Dim errore As New ErrorReporter(ResourceStringResolver.GetString(358705887), ex, "CaricaGrid")
            errore.ShowErrorDialog(True)
        Finally
            ReportGridView.EndDataUpdate()
            ReportGrid.EndUpdate()
        End Try

    End Sub
    ''' <summary>
    ''' The refresh button only reloads the grid from the current date range.
    ''' </summary>
    Private Sub btnExcel_Click(sender As Object, e As EventArgs) Handles RefreshButton.Click
        Me.btnAggiornaGrid()
    End Sub

    Private Sub rgTipoDivisione_EditValueChanged(sender As Object, e As EventArgs) Handles ReportTypeGroup.EditValueChanged

        ' Both sides are upper-cased, so the match ignores case; an unmatched value leaves the
        ' column visibility as it was.
        Select Case Me.ReportTypeGroup.EditValue.ToString.ToUpper
            Case "codice".ToUpper
                Me.CashAmountColumn.Visible = True
                ' Each case shows one group of three columns at a distinct index range (20s, 30s,
                ' 40s) and hides the other two groups.
                Me.CashAmountColumn.VisibleIndex = 20
                Me.CashTaxColumn.Visible = True
                Me.CashTaxColumn.VisibleIndex = 21
                Me.CashTotalColumn.Visible = True
                Me.CashTotalColumn.VisibleIndex = 22
                Me.CreditAmountColumn.Visible = False
                Me.CreditTaxColumn.Visible = False
                Me.CreditTotalColumn.Visible = False
                Me.ServiceAmountColumn.Visible = False
                Me.ServiceTaxColumn.Visible = False
                Me.ServiceTotalColumn.Visible = False
            Case "noleggioNonNoleggio".ToUpper
                Me.CashAmountColumn.Visible = False
                Me.CashTaxColumn.Visible = False
                Me.CashTotalColumn.Visible = False
                Me.CreditAmountColumn.Visible = True
                Me.CreditAmountColumn.VisibleIndex = 30
                Me.CreditTaxColumn.Visible = True
                Me.CreditTaxColumn.VisibleIndex = 31
                Me.CreditTotalColumn.Visible = True
                Me.CreditTotalColumn.VisibleIndex = 32
                Me.ServiceAmountColumn.Visible = False
                Me.ServiceTaxColumn.Visible = False
                Me.ServiceTotalColumn.Visible = False
            Case "intestatario".ToUpper
                Me.CashAmountColumn.Visible = False
                Me.CashTaxColumn.Visible = False
                Me.CashTotalColumn.Visible = False
                Me.CreditAmountColumn.Visible = False
                Me.CreditTaxColumn.Visible = False
                Me.CreditTotalColumn.Visible = False
                Me.ServiceAmountColumn.Visible = True
                Me.ServiceAmountColumn.VisibleIndex = 40
                Me.ServiceTaxColumn.Visible = True
                Me.ServiceTaxColumn.VisibleIndex = 41
                Me.ServiceTotalColumn.Visible = True
                Me.ServiceTotalColumn.VisibleIndex = 42
        End Select
        ' Index 100 keeps the average column after whichever group is visible.
        Me.AverageColumn.VisibleIndex = 100

    End Sub

    Private Sub btnFiltra_Click(sender As Object, e As EventArgs) Handles FlyoutToggleButton.Click
        Me.FlyoutPanel.ShowBeakForm(False)
    End Sub

    Private Sub meseAnno_accettaEvent(dataDa As Date, dataa As Date) Handles FlyoutContent.DateRangeChanged
        Me.FlyoutPanel.HideBeakForm()
        Me.EndDateEdit.EditValue = dataDa
        ' The range start goes into EndDateEdit and the end into StartDateEdit, matching how both
        ' query paths read these editors.
        Me.StartDateEdit.EditValue = dataa
        ' Clicking the refresh button reloads the grid right after a new range is chosen.
        Me.RefreshButton.PerformClick()
    End Sub

    Private Sub btnStampaAnteprimaNoSchede_Click(sender As Object, e As EventArgs) Handles PrintPreviewButton.Click
        ' Opens the grid's print preview only when the grid reports that printing is available;
        ' otherwise the click does nothing.
        If ReportGrid.IsPrintingAvailable Then
            ReportGridView.ShowRibbonPrintPreview()
        End If
        Return
    End Sub
End Class
