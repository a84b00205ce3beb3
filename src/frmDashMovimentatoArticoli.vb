' Builds a purchase dashboard for a chosen date range. The load handler presets the range and
' starts a refresh. The refresh reads acquistoMAN purchase documents and orders from the database
' and copies each article line into a row of elencoO. It then loads or reloads the embedded
' dashboard layout. The dashboard pulls its data through the DataLoading handler, which hands over
' elencoO, so the list must be filled before the viewer asks for it.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo


' THis form needs to be opened without parameters
Public Class frmDashMovimentatoArticoli
    ''' <summary>
    ''' Rows shared between refreshForm, which refills the list, and the DataLoading handler, which
    ''' gives it to the dashboard. There is one row per document or order line, not one merged row
    ''' per article.
    ''' </summary>
    Private elencoO As List(Of clsArticoliMovimentato)


    Private Sub frmJournal_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        DeEsercizioA.EditValue = Today
        ' The default range runs from the first of the current month to today, so on day 15 it
        ' covers days 1 to 15. The query includes both ends.
        DeEsercizio.EditValue = New Date(Today.Year, Today.Month, 1)

        ' The list must exist before refreshForm runs, because refreshForm clears it first.
        Me.elencoO = New List(Of clsArticoliMovimentato)
        Me.refreshForm()
    End Sub

    ''' <summary>
    ''' Questo è il punto in cui costruisco la query e i parametri per i campi variabili quali il valore del parametro
    ''' </summary>
    Private Sub refreshForm()
        ' Clearing keeps rows from earlier refreshes from piling up in the same list.
        Me.elencoO.Clear()
        Dim item As CALTEVEX.COM.dati.docRig
        Dim clsart As clsArticoliMovimentato
        Dim itemOrdine As CALTEVEX.COM.dati.ordineRig
        Using session As New DevExpress.Xpo.Session
            ' The two question marks are filled in order, first with the start date and then with
            ' the end date.
            Using documenti As New XPCollection(Of CALTEVEX.COM.dati.docTes)(session, DevExpress.Data.Filtering.CriteriaOperator.Parse("documentoTipo.documentoTipoNumero = 'acquistoMAN' AND Not(documentoTipo.documentoTipoNumero = 'acquistoFiscale' OR documentoTipo.documentoTipoNumero = 'resoMerce') AND dataDocumento >= ? AND dataDocumento <= ?", DeEsercizio.EditValue, DeEsercizioA.EditValue))
                For Each doc As CALTEVEX.COM.dati.docTes In documenti

                    For Each item In doc.docRigs
                        ' Lines without an article add no row, and neither do codes that
                        ' ArticleStock excludes.
                        If item.idArticolo Is Nothing Then
                            Continue For
                        End If
                        If ArticleStock.IsExcludedCode(item.idArticolo.idArticolo) Then
                            Continue For
                        End If
                        clsart = New clsArticoliMovimentato
                        With clsart
                            .idArticolo = item.idArticolo.idArticolo
                            .descrizione = item.idArticolo.descrizione
                            ' Size, colour, cup and gender are copied only when size management is
                            ' on and the linked record exists. Otherwise they keep their default
                            ' values.
                            If TagliaService.IsSizeManagementEnabled() Then
                                If Not item.idArticolo.taglia Is Nothing Then
                                    .taglia = item.idArticolo.taglia.descrizione
                                End If
                                If Not item.idArticolo.colore Is Nothing Then
                                    .colore = item.idArticolo.colore.descrizione
                                End If
                                If Not item.idArticolo.coppa Is Nothing Then
                                    .coppa = item.idArticolo.coppa.descrizione
                                End If
                                If Not item.idArticolo.genere Is Nothing Then
                                    .genere = item.idArticolo.genere.descrizione
                                End If
                            End If
                            .esi = item.idArticolo.esistenza
                            ' Document rows carry the line quantity in venduto and leave ordinato
                            ' unset, while order rows below do the opposite.
                            .venduto = item.Qta
                        End With
                        Me.elencoO.Add(clsart)
                    Next item
                Next doc
            End Using

            Using ordini As New XPCollection(Of CALTEVEX.COM.dati.ordineTes)(session, DevExpress.Data.Filtering.CriteriaOperator.Parse("dataOrdine >= ? AND dataOrdine <= ?", DeEsercizio.EditValue, DeEsercizioA.EditValue))
                For Each doc As CALTEVEX.COM.dati.ordineTes In ordini
                    For Each itemOrdine In doc.ordineRigs
                        If itemOrdine.articolo Is Nothing Then
                            Continue For
                        End If
                        If ArticleStock.IsExcludedCode(itemOrdine.articolo.idArticolo) Then
                            Continue For
                        End If
                        clsart = New clsArticoliMovimentato
                        With clsart
                            .idArticolo = itemOrdine.articolo.idArticolo
                            .descrizione = itemOrdine.articolo.descrizione
                            .esi = itemOrdine.articolo.esistenza
                            ' Order rows take the delivered quantity, not the ordered one, and
                            ' never get size attributes.
                            .ordinato = itemOrdine.qtaConsegnata
                        End With
                        Me.elencoO.Add(clsart)
                    Next itemOrdine
                Next doc
            End Using
        End Using

        ' The first refresh has no layout yet, so it loads one, and the loader sets its own title.
        ' Later refreshes only reload the data, which raises DataLoading again, and update the
        ' title with the current range.
        If DashboardViewer2.Dashboard Is Nothing Then
            Me.caricadashboard()
            Return
        End If
        DashboardViewer2.ReloadData()
        DashboardViewer2.Dashboard.Title.Text = String.Format("Reportistica acquistato dal {0} al {1}", DeEsercizio.EditValue, DeEsercizioA.EditValue)
    End Sub

    ''' <summary>
    ''' Questa funzione mi permette di caricare il layout file salvato nel programma
    ''' </summary>
    Private Sub caricadashboard()
        Dim fileName = "caltevex.com.reportistica.acquistatoMAN.xml"
        ' Without size management the default layout is used. With size and cup management the
        ' shoppingWithMe layout is chosen, and with size but no cup management the Zenvirio one.
        If TagliaService.IsSizeManagementEnabled() Then
            If TagliaService.IsCupManagementEnabled() Then
                fileName = "caltevex.com.reportistica.acquistatoMAN.shoppingWithMe.xml"
            Else
                fileName = "caltevex.com.reportistica.acquistatoManZenvirio.xml"
            End If
        End If
        ' The name must match an embedded resource exactly. A wrong name returns no stream and
        ' raises the error below.
        Using dashboardStream = System.Reflection.[Assembly].GetExecutingAssembly().GetManifestResourceStream(fileName)
            If dashboardStream Is Nothing Then
                Throw New Exception("Impossibile determinare il tracciato xml del Dahsboard. Sottoporre i sorgenti al team di programmazione.")
            End If

            ' Setup Dashboard.
            Dim newDashboard As New DevExpress.DashboardCommon.Dashboard()
            newDashboard.LoadFromXml(dashboardStream)
            newDashboard.Title.Text = String.Format("Reportistica acquistato dal {0} al {1}", DeEsercizio.EditValue, DeEsercizioA.EditValue)
            newDashboard.Title.Visible = True
            DashboardViewer2.Dashboard = newDashboard
        End Using
    End Sub

    Private Sub DashboardViewer2_DataLoading(ByVal sender As System.Object, ByVal e As DevExpress.DataAccess.DataLoadingEventArgs) Handles DashboardViewer2.DataLoading
        ' Only the source with this name is fed, and any other source gets no data from here.
        If e.DataSourceName = "Data Source 1" Then
            e.Data = Me.elencoO
        End If
    End Sub
    Private Sub btnEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEsci.Click
        Me.Close()
    End Sub

    Private Sub btnStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStampa.Click
        ' Reruns both queries with the dates currently in the editors and then refreshes the
        ' dashboard.
        Me.refreshForm()
    End Sub


End Class
