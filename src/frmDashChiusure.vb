' Shows a dashboard of closing records for a date range picked in two date editors or a calendar
' flyout. Loading and each refresh re-filter two XPO collections, then either build the dashboard
' from an embedded XML layout on first use or just reload its data. The dashboard asks for data by
' source name: "chiusure" gets the Closings collection and "chiusure2" gets a SQL resource run
' into a fresh XPDataView. The date editors are the shared state read at every step.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports System.Reflection

Public Class frmDashChiusure

    ''' <summary>
    ''' Kept so the view built for "chiusure2" can be disposed before the next one replaces it.
    ''' </summary>
    Private QueryDataView As XPDataView = Nothing

    Private Sub frmDashChiusure_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.FromDateEdit.EditValue = Today
        Me.ToDateEdit.EditValue = Today
        CaricaDati()
    End Sub

    Private Shared Function GetParentChildStatement() As String
        Return My.Resources.SQLParentChild
    End Function

    Private Sub CaricaDati()
        ' Dropping the identity map makes the reloads fetch fresh rows instead of reusing cached
        ' objects.
        Session1.DropIdentityMap()
        Dim dataA As DateTime = Me.ToDateEdit.EditValue
        ' The end date is pushed to 23:59:59 so "between" covers the whole last day; a To date of
        ' 5 March gives 5 March 23:59:59.
        Dim dataFino = New DateTime(dataA.Year, dataA.Month, dataA.Day, 23, 59, 59)
        DocumentsCollection.Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("tipoDoc.idChiusura= ?  and dataDoc between ? and ? and tipoDoc.tipo = ?", Me.FromDateEdit.EditValue, dataFino, ViewHelpers.PaymentTypeToText(DocumentBuilder.PaymentType.eFATTURATO))
        Closings.Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("dataRif between ? and ?", Me.FromDateEdit.EditValue, dataFino)
        DocumentsCollection.Reload()
        Closings.Reload()
        'aggiorno solo i dati o anche il layout?
        If DashboardViewer.Dashboard Is Nothing Then
            CaricoLayout()
        Else
            ' With a dashboard already set, ReloadData raises DataLoading again, so both sources
            ' are queried with the new dates.
            DashboardViewer.ReloadData()
        End If
    End Sub

    ' Loads the dashboard from an embedded resource and sets up the data sources.
    Private Sub CaricoLayout()
        Using stream As IO.Stream = Assembly.GetExecutingAssembly().GetManifestResourceStream("NegozioFacile.ChiusAncle.xml")
            If stream Is Nothing Then
                Throw New Exception("Embedded resource not found.")
            End If
            Dim dash As New DevExpress.DashboardCommon.Dashboard()
            dash.LoadFromXml(stream)
            dash.Title.Text = "Controllo Chiusure"
            dash.Title.Visible = True

            ' Sources stored in the XML are dropped; items are rebound by name below.
            dash.DataSources.Clear()
            Dim ds As New DevExpress.DashboardCommon.DataSource("chiusure")
            Dim ds2 As New DevExpress.DashboardCommon.DataSource("chiusure2")
            ' For a March dataRif and a value of 65: 3 * Int(65/30) + 65 mod 30 = 3 * 2 + 5 = 11.
            ds.CalculatedFields.Add("GiorniAperturaUtenteTot", "Month([dataRif]) * Int([giorniAperturaUtente]/30) +  [giorniAperturaUtente] mod 30", DevExpress.DashboardCommon.CalculatedFieldType.Integer)
            ds.CalculatedFields.Add("GiorniAperturaCC_AXONETot", "Month([dataRif]) * Int([giorniAperturaCC_AXONE]/30) +  [giorniAperturaCC_AXONE] mod 30", DevExpress.DashboardCommon.CalculatedFieldType.Integer)
            ds.CalculatedFields.Add("orePersonaleTot", "Month([dataRif]) * Int([orePersonale]/30) +  [orePersonale] mod 30", DevExpress.DashboardCommon.CalculatedFieldType.Integer)
            dash.DataSources.Add(ds)
            dash.DataSources.Add(ds2)
            ' Assign this data source to the necessary dashboard items.
            For Each item As DevExpress.DashboardCommon.DataDashboardItem In From i In dash.Items Where TypeOf i Is DevExpress.DashboardCommon.DataDashboardItem
                ' Items named "chiusure0" and "incassi" use the closings source; every other data
                ' item uses the SQL source.
                Select Case item.Name
                    Case "chiusure0"
                        item.DataSource = ds
                    Case "incassi"
                        item.DataSource = ds
                    Case Else
                        item.DataSource = ds2
                End Select
            Next
            Me.DashboardViewer.Dashboard = dash

            ' Assigning the dashboard and reloading raises DataLoading for each source.
            Me.DashboardViewer.ReloadData()
        End Using

    End Sub

    Private Sub DashboardViewer_DataLoading(sender As Object, e As DevExpress.DataAccess.DataLoadingEventArgs) Handles DashboardViewer.DataLoading
        Select Case e.DataSourceName
            Case "chiusure"
                e.Data = Closings

            Case "chiusure2"
                ' idCassa is bound to the From date and data2 to the end of the To day. Result set
                ' 0 describes the columns and result set 1 holds the rows.
                Dim queryResult = Session1.ExecuteQueryWithMetadata(GetParentChildStatement(), {"idCassa", "data2"}, {Me.FromDateEdit.EditValue, DateFormatter.GetEndOfDay(CDate(Me.ToDateEdit.EditValue))})

                If QueryDataView IsNot Nothing Then
                    QueryDataView.Dispose()
                    QueryDataView = Nothing
                End If

                QueryDataView = New XPDataView()

                For Each row In queryResult.ResultSet(0).Rows
                    ' Value 0 is the column name and value 2 the DBColumnType name; Enum.Parse
                    ' throws if the text is not a member name.
                    QueryDataView.AddProperty(DirectCast(row.Values(0), String), DBColumn.GetType(DirectCast([Enum].Parse(GetType(DBColumnType), DirectCast(row.Values(2), String)), DBColumnType)))
                Next

                QueryDataView.LoadData(New SelectedData(queryResult.ResultSet(1)))

                e.Data = QueryDataView
        End Select
    End Sub

    Private Sub RefreshButton_Click(sender As Object, e As EventArgs) Handles RefreshButton.Click
        CaricaDati()
    End Sub

    ''' <summary>
    ''' The flyout is hidden, the range copied and the refresh path reused through PerformClick.
    ''' </summary>
    Private Sub Calendar_DateRangeChanged(dataInizio As Date, dataFine As Date) Handles Calendar.DateRangeChanged
        FlyoutPanel.HideBeakForm()
        Me.FromDateEdit.EditValue = dataInizio
        Me.ToDateEdit.EditValue = dataFine
        Me.RefreshButton.PerformClick()
    End Sub

    Private Sub btnImpostaDataSel_Click(sender As Object, e As EventArgs) Handles CalendarButton.Click
        ' The calendar's DateRangeChanged event completes the selection started here.
        FlyoutPanel.ShowBeakForm(False)
    End Sub

End Class
