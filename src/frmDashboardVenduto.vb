''' <summary>
''' Shows a dashboard of eFATTURATO documents for a chosen date range. On load the range defaults to
''' the first of the current month through today. LoadXpoCollections then filters two XPO
''' collections, document headers and their rows, by that range and reloads them. It builds the
''' dashboard from an embedded XML resource the first time and only refreshes its data afterwards.
''' DataLoading hands each collection to the dashboard by data source name. Picking a range in the
''' flyout control writes the dates back and reloads.
''' </summary>
Public Class frmDashboardVenduto

    Private Sub frmDashboardVenduto_Load(sender As Object, e As EventArgs) Handles Me.Load
        'Data corrente 

        deDataFine.EditValue = Today
        deDataInizio.EditValue = New Date(Today.Year, Today.Month, 1)
        LoadXpoCollections()
    End Sub


    Private Sub LoadXpoCollections()
        ' Discards cached objects so the reload reads current database values instead of
        ' previously loaded instances.
        Session1.DropIdentityMap()


        ''Dashboard 1

        Dim dataFineSelezionata As DateTime = deDataFine.EditValue
        ' Extends the end date to its last second so that day's documents are included, e.g. 31
        ' March becomes 31 March 23:59:59.
        Dim dataPlus = New Date(dataFineSelezionata.Year, dataFineSelezionata.Month, dataFineSelezionata.Day, 23, 59, 59)

        'Data Inizio selezionata in Dashboard : deDataInizio.EditValue 
        XpoDashboardContainer.Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse( _
                "DataDocumento >= ? and DataDocumento <= ? and Tipo_Doc = ?", _
                deDataInizio.EditValue, dataPlus, ViewHelpers.PaymentTypeToText(DocumentBuilder.PaymentType.eFATTURATO))


        'Dashboard 2
        XpoDashboardRows.Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse( _
                "docTes.DataDocumento >= ? and docTes.DataDocumento <= ? and docTes.Tipo_Doc = ?", _
                deDataInizio.EditValue, dataPlus, ViewHelpers.PaymentTypeToText(DocumentBuilder.PaymentType.eFATTURATO))

        XpoDashboardContainer.Reload()
        XpoDashboardRows.Reload()

        ' Dashboard is assigned only in LoadDashboard, so the XML is parsed once and later calls
        ' just re-query data.
        If (DashboardViewer1.Dashboard Is Nothing) Then
            LoadDashboard()
        Else
            DashboardViewer1.ReloadData()
        End If

    End Sub


    Private Sub LoadDashboard()

        Using xtraDashboardStream = Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream("NegozioFacile.ArticoliVenduti.xml")
            If xtraDashboardStream Is Nothing Then
                Throw New Exception("Embedded Resource not found.")
            End If
            Dim loadedDashboard As New DevExpress.DashboardCommon.Dashboard()
            loadedDashboard.LoadFromXml(xtraDashboardStream)
            loadedDashboard.Title.Text = "Dashboard articoli venduti nel periodo"
            loadedDashboard.Title.Visible = True

            ' Add the Dashboard to the Dashboard Viewer.
            DashboardViewer1.Dashboard = loadedDashboard
        End Using

    End Sub
  

    Private Sub DashboardViewer1_DataLoading(ByVal sender As Object, ByVal e As DevExpress.DataAccess.DataLoadingEventArgs) Handles DashboardViewer1.DataLoading
        ' These names must match the data sources defined in the embedded XML; any other name
        ' leaves e.Data unset.
        Select Case e.DataSourceName
            Case "Prenotazioni Totali Fornitore"
                e.Data = XpoDashboardContainer
            Case "DatiFatture"
                e.Data = XpoDashboardRows
        End Select
    End Sub

   
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnOpenFirst.Click
        Me.Close()
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        LoadXpoCollections()
    End Sub

    Private Sub btnUpdate_Click(sender As Object, e As EventArgs) Handles btnUpdate.Click
        FlyoutPanel1.ShowBeakForm(False)
    End Sub


    Private Sub DashboardFilterCompareControl1_DateRangeChanged(d1 As Date, d2 As Date) Handles DashboardFilterCompareControl1.DateRangeChanged
        FlyoutPanel1.HideBeakForm()

        deDataInizio.EditValue = d1
        deDataFine.EditValue = d2
        ' Reuses the refresh button's handler, which reloads the collections with the new range.
        SimpleButton2.PerformClick()
    End Sub


End Class
