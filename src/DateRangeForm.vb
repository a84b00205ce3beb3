' Presets a date range and, on a report tile click, loads the matching expense document rows
' through a new XPO session and shows them in a ribbon print preview.
Imports DevExpress.XtraEditors
Imports CALTEVEX.COM

Public NotInheritable Class DateRangeForm
    Inherits MainForm
    Public Sub New()

        InitializeComponent()
        ' The range runs from 1 January to 31 December, and the query's "between" includes both
        ' ends.
        StartDateEdit.EditValue = New Date(2017, 1, 1)
        EndDateEdit.EditValue = New Date(2017, 12, 31)
    End Sub

    Private Sub ReportTile_ItemClick(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles ReportTile.ItemClick
        Using sessione As New DevExpress.Xpo.Session
            ' The two "?" placeholders take the start and end dates in that order, and the rows
            ' are sorted by document number ascending.
            Using vd As New DevExpress.Xpo.XPCollection(Of dati.documentoDiSpesa_Rig)(sessione, DevExpress.Data.Filtering.CriteriaOperator.Parse("cliente.cognomeNome='Vendita al banco' AND cliente.abilitato And Datadocumento between (?, ?)", StartDateEdit.EditValue, EndDateEdit.EditValue), New DevExpress.Xpo.SortProperty("numeroDocumento", DevExpress.Xpo.DB.SortingDirection.Ascending))


                Using bmlr As New ExpenseDocumentReport
                    bmlr.DataSource = vd

                    ' With a debugger attached, an empty result pauses execution here; without
                    ' one, the empty report is shown anyway.
                    If vd.Count = 0 AndAlso System.Diagnostics.Debugger.IsAttached Then System.Diagnostics.Debugger.Break()
                    Using printTool As New DevExpress.XtraReports.UI.ReportPrintTool(bmlr)
                        ' The preview is modal, so the session, collection and report are disposed
                        ' only after it closes.
                        printTool.ShowRibbonPreviewDialog()
                    End Using
                End Using
            End Using
        End Using
    End Sub

End Class
