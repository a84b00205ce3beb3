' Lists web orders created within a chosen date range, downloads new orders from a remote service,
' marks an order as paid on the server, and generates a sales document for an order. Every refresh
' goes through aggiornaVista, which filters and reloads webOrdineXPCollection. The download path
' asks the service for order IDs newer than the most recent local order, then fetches and converts
' each missing order as JSON in a separate Session. The paid and document actions both work on the
' focused grid row, and both use Session1 to reload or save it.
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering
Imports Newtonsoft.Json
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraLayout
Imports DevExpress.Utils
Imports DevExpress.XtraLayout.Utils

Imports CALTEVEX.COM.dati
Imports DevExpress.Xpo

Public NotInheritable Class OrderManagerControl
    Implements IActivatable

    ''' <summary>
    ''' The default range runs from the first of the current month to today; for example, on 15
    ''' March it is 1 March to 15 March.
    ''' </summary>
    Private Sub ottiene_ordini_web_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        start.EditValue = New DateTime(Today.Year, Today.Month, 1)
        [end].EditValue = Today
    End Sub

    ''' <summary>
    ''' Dropping the identity map makes the reload read fresh values instead of cached objects; a
    ''' failure here is ignored so that the filter still applies.
    ''' </summary>
    Private Sub aggiornaVista()
        Try
            Session1.DropIdentityMap()
        Catch ex As Exception

        End Try

        ' The start date is used as entered, while the end date goes through DateFormatter.GetEndOfDay
        ' before comparison.
        webOrdineXPCollection.Criteria = CriteriaOperator.Parse("[dataCreazione] >= ? and [dataCreazione] <= ? ", start.EditValue, DateFormatter.GetEndOfDay(CDate([end].EditValue)))
        ' The new criteria only take effect on the grid after this reload.
        webOrdineXPCollection.Reload()

    End Sub

    Private Sub show_file(ByVal start As Date, ByVal eend As Date) Handles mostra_file.DateRangeChanged
        fpShowJSON.HideBeakForm()
        ' Both dates are set before the click, so that aggiornaVista, run through btExport,
        ' filters on the new range.
        Me.start.EditValue = start
        Me.[end].EditValue = eend
        btExport.PerformClick()
    End Sub

    Private Sub btnScarica_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnScarica.Click

        Startup.GetMainForm().ShowWaitForm()
        Startup.GetMainForm().SetWaitCaption("Download e aggiorna ordini")

        Dim orderIDs As List(Of Guid)
        Dim lastbs As New CaltevexCom.clsS_WebOrdine
        Try
            Using webO As New XPCollection(Of webOrdine)(Session1)
                ' The top one object in descending creation order is the newest local order; with
                ' no local orders, the service is asked for orders with no date bound.
                webO.TopReturnedObjects = 1
                webO.Sorting.Add(New SortProperty("dataCreazione", DevExpress.Xpo.DB.SortingDirection.Descending))
                If webO.Count = 1 Then orderIDs = lastbs.getOrders(webO(0).dataCreazione) Else orderIDs = lastbs.getOrders()
            End Using
        Catch ex As System.Exception
            ' The wait form is closed before the error dialog, and the method stops without
            ' touching the grid.
            Startup.GetMainForm().CloseWaitForm()
            Dim reporter As New ErrorReporter("errore durante la decodifica degli ordini web:", ex, "Impossibile effettuare la ricerca degli ordini web")
            reporter.ShowErrorDialog(True)
            Exit Sub
        End Try


        ' A Nothing result shows the no-new-orders message directly; an empty list reaches the
        ' same message through a loop with no iterations.
        If orderIDs IsNot Nothing Then
            Dim n As Integer = orderIDs.Count
            Dim num_nuovi As Integer = 0
            Using su As New Session
                For Each oid As Guid In orderIDs
                    Startup.GetMainForm().SetWaitDescription("Scarico ordine " & orderIDs.IndexOf(oid) + 1 & " di " & n)
                    ' An order already found by key in su is skipped and not counted as new.
                    Dim xorder As webOrdine = su.GetObjectByKey(Of webOrdine)(oid)
                    Try
                        If xorder Is Nothing Then
                            Dim str As String = lastbs.getOrdine(oid)
                            Dim ordine As CaltevexCom.clsS_WebOrdine = JsonConvert.DeserializeObject(Of CaltevexCom.clsS_WebOrdine)(str)
                            ordine.getXpoObject(su)
                            num_nuovi += 1
                        End If
                    Catch ex As System.Exception
                        Startup.GetMainForm().CloseWaitForm()
                        Dim reporter As New ErrorReporter("errore durante la decodifica dell'ordine ID: " & oid.ToString, ex, "errore durante la decodifica dell'ordine web")
                        reporter.ShowErrorDialog(True)
                        Startup.GetMainForm().ShowWaitForm()
                    End Try
                Next
                webOrdineXPCollection.Reload()
                Startup.GetMainForm().CloseWaitForm()
                Dim msg As String = String.Empty
                ' For example, 3 gives "3 nuovi ordini scaricati.", 1 gives the singular text and
                ' 0 gives the no-new-orders text.
                If num_nuovi > 1 Then msg = num_nuovi & " nuovi ordini scaricati." Else If num_nuovi = 1 Then msg = "Un nuovo ordine scaricato" Else msg = "non ci sono nuovi ordini."
                XtraMessageBox.Show(msg, "Ordini scaricati", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Using
        Else
            XtraMessageBox.Show("non ci sono nuovi ordini.", "Ordini scaricati", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    Private Sub btnShowFilterJson_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowFilterJson.Click

        fpShowJSON.ShowBeakForm(False)


    End Sub

    Public Sub onActivate() Implements IActivatable.onActivate
        aggiornaVista()


    End Sub

    Private Sub btExport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btExport.Click
        aggiornaVista()
    End Sub

    Private Sub btSegnaComeProcessata_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSegnaComePagato.Click
        Dim rowOBJ As webOrdine = ViewHelpers.GetFocusedRow(Of webOrdine)(webOrdineView)

        Dim ORDINE As webOrdine = rowOBJ
        If ORDINE Is Nothing Then
            XtraMessageBox.Show("nessun valore selezionato.", "attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' A payment date with fewer than 10 ticks counts as unset. Answering Yes to an incomplete
        ' order continues anyway; only No stops.
        If ORDINE.dataPagamento.Ticks < 10 Or ORDINE.gidDocGenerato = Guid.Empty Then
            If XtraMessageBox.Show("impossibile segnare come 'PAGATO' un ordine che non è ancora completo." & vbNewLine & " completare l'ordine e riprovare.", "ordine non completo!", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        End If

        Startup.GetMainForm().ShowWaitForm()

        Startup.GetMainForm().SetWaitCaption("aggiorno ordine")

        Try
            ' The order is refreshed from the database before its id and gid are sent.
            Session1.Reload(ORDINE)
            Dim sw As New CaltevexCom.clsS_webOrdine_stato
            sw.id = ORDINE.id
            sw.gid = ORDINE.gid
            sw.stato = statoOrdine.Pagato

            Startup.GetMainForm().SetWaitDescription("avviso che l'ordine è da leggere...")
            Dim json As String = sw.sendToServer()
            Startup.GetMainForm().SetWaitDescription("aggiornamento stato completato")
            Dim risultato As clsRisultatoOperazione = JsonConvert.DeserializeObject(Of clsRisultatoOperazione)(json)
            ' The local order is changed and saved only when the portal answers "ok"; any other
            ' answer leaves it unchanged and shows nothing.
            If risultato.portalResult = "ok" _
            Then
                ORDINE.stato = statoOrdine.Pagato
                ORDINE.dataUltimaModifica = DateTime.Now
                ORDINE.dataInvio = DateTime.Now
                ' An existing payment date is kept; only an unset one is filled with the current
                ' time.
                If ORDINE.dataPagamento.Ticks < 10 Then ORDINE.dataPagamento = DateTime.Now
                ORDINE.Save()
            End If
        Catch ex As Exception
            ' The wait form is closed before the error dialog; Finally closes it on the success
            ' path as well.
            Startup.GetMainForm().CloseWaitForm()
            Dim reporter As New ErrorReporter("errore nell'aggiornameno dello stato dell'ordine", ex, "errore aggiornamento ordine")
            reporter.ShowErrorDialog(True)
        Finally
            Startup.GetMainForm().CloseWaitForm()
        End Try

    End Sub

    Private Sub btnApriDocumentoFiscale_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnApriDocumentoFiscale.Click

        Dim rowOBJ As webOrdine = ViewHelpers.GetFocusedRow(Of webOrdine)(webOrdineView)


        Dim ORDINE As webOrdine = rowOBJ
        If ORDINE Is Nothing Then
            XtraMessageBox.Show("nessun valore selezionato.", "attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' For a Guid, Nothing equals Guid.Empty, so any non-empty gidDocGenerato means a document
        ' was already issued.
        If ORDINE.gidDocGenerato <> Nothing Then
            XtraMessageBox.Show("è già stato emesso un documento di vendita per questo ordine", "attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        Dim azione_completata As Boolean = False
        Using cl = New WebOrderClientDialog(ORDINE)

            If cl.ShowDialog(ParentForm) = Windows.Forms.DialogResult.OK Then


                Dim Mst As New WebOrderDocumentService(ORDINE)
                ' A delivery note has its own generation path. A receipt (SCONTRINO) takes the
                ' payment type chosen in the dialog, a non-fiscal document uses eNON_FISCALE, and
                ' any other type passes eNONE.
                If cl.GetDocumentType() = DocumentBuilder.eTipoDocumento.DeliveryNote Then
                    azione_completata = Mst.GenerateDeliveryNote()
                Else
                    Dim tf As DocumentBuilder.PaymentType = DocumentBuilder.PaymentType.eNONE
                    If cl.GetDocumentType() = DocumentBuilder.eTipoDocumento.SCONTRINO Then
                        tf = cl.GetPaymentType()
                    Else
                        If cl.GetDocumentType() = DocumentBuilder.eTipoDocumento.NON_FISCALE Then
                            tf = DocumentBuilder.PaymentType.eNON_FISCALE
                        End If
                    End If
                    azione_completata = Mst.GenerateDocument(cl.GetDocumentType(), tf)
                End If

                If azione_completata = True Then
                    ' The payment date is set only after the document was generated and only if it
                    ' was unset; the reload then syncs the grid's object.
                    If ORDINE.dataPagamento.Ticks < 10 Then
                        ORDINE.dataPagamento = Date.Now
                        ORDINE.Save()
                        Session1.Reload(ORDINE)
                    End If
                End If
            End If
        End Using
    End Sub



    ''' <summary>
    ''' Pagato (1) is both sent to the server in the status message and stored on the order.
    ''' </summary>
    Public Enum statoOrdine As Short
        Pagato = 1
    End Enum
End Class
