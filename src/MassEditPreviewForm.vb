' Shows a grid of mass-edit preview items and, on apply, writes the new prices to each article
' while logging the old and new values. The three flags passed to the constructor pick which price
' groups count: purchase, sale and showcase. They hide the grid columns of unselected groups and
' limit the fields written in the save loop. Notes set through SetNotes become the note on the
' operation header. GetUpdatedCount reports how many article saves succeeded. Failures are
' collected per article and shown in an error dialog after the loop.
Imports CALTEVEX.COM.dati
Imports DevExpress.XtraEditors.Controls

Public NotInheritable Class MassEditPreviewForm

    ''' <summary>
    ''' Private, so the form can only be built through the overload that supplies the items and
    ''' flags.
    ''' </summary>
    Private Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The list itself becomes the grid's data source, so the grid and the save loop read the same
    ''' item objects. Each flag that is False hides the columns of its group.
    ''' </summary>
    Sub New(prItemsToPreview As List(Of CaltevexCom.clsMassEditPreviewItem), prAcquisto As Boolean, prVendita As Boolean, prVetrina As Boolean)
        Me.New()

        mvItemsToPreview = prItemsToPreview
        mvAcquisto = prAcquisto
        mvVendita = prVendita
        mvVetrina = prVetrina
        GridControl.DataSource = mvItemsToPreview

        'nascondo le colonne non selezionate
        If prAcquisto = False Then
            PurchasePriceColumn.Visible = False
            SparklineColumn.Visible = False
        End If

        If prVendita = False Then
            ListPriceVatColumn.Visible = False
            WebPriceColumn.Visible = False
            StockColumn.Visible = False
            WebPriceVatColumn.Visible = False
        End If

        If prVetrina = False Then
            UnitColumn.Visible = False
            PriceHistoryColumn.Visible = False
            LastModifiedColumn.Visible = False
            LastEditorColumn.Visible = False
        End If

    End Sub

#Region "Private member variables"
    Private mvItemsToPreview As List(Of CaltevexCom.clsMassEditPreviewItem)
    Private mvAcquisto As Boolean = False
    Private mvVendita As Boolean = False
    Private mvVetrina As Boolean = False
    ''' <summary>
    ''' Set from outside through SetNotes and copied into the header's note when saving.
    ''' </summary>
    Private mvDescrizioneModifica As String
    ''' <summary>
    ''' Incremented only after an article saves without an exception.
    ''' </summary>
    Private mvNumberOfItems As Integer = 0
#End Region


    ''' <summary>
    ''' Adds one line per selected group, in purchase, sale, showcase order. With only the purchase
    ''' and showcase flags set, it returns two lines, and with no flag set, an empty string.
    ''' </summary>
    Private Function getNotificationMessage() As String
        Dim result As New System.Text.StringBuilder


        If mvAcquisto = True Then
            result.AppendLine("PREZZO ACQUISTO")
        End If
        If mvVendita = True Then
            result.AppendLine("PREZZO VENDITA")
        End If
        If mvVetrina = True Then
            result.AppendLine("PREZZI VETRINA")
        End If

        Return result.ToString
    End Function

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles ApplyButton.Click
        ' These two flags limit error reports to the first article-save failure and the first
        ' log-save failure of each apply click.
        Dim itemEraStatoSalvatoPrimaDeCommit As Boolean = False
        Dim itemBulkEditOpSalvato As Boolean = False
        Dim item As CaltevexCom.clsMassEditPreviewItem
        Dim newArt As articolo
        Dim newBEItem As bulkEditLog
        Dim counter As Integer = 0
        ' Taken before the loop so the progress text can show "counter/total", for example
        ' "Aggiornamento prodotti 3/10".
        Dim numberOfItems As Integer = mvItemsToPreview.Count
        Dim errorList As List(Of CaltevexCom.clsMassEditErrorItem)

        Using SalvataggioArticoloDescrizione As New InputDialog
            ' If the description dialog is cancelled, nothing is written and DialogResult stays
            ' unset, so the form remains open.
            If SalvataggioArticoloDescrizione.ShowDialog(Me) = DialogResult.OK Then
                'Devo salvare i pezzi
                Startup.GetMainForm().ShowProgress()
                Startup.GetMainForm().SetWaitCaption("Aggiornamento prodotti...")
                errorList = New List(Of CaltevexCom.clsMassEditErrorItem)

                ' All objects are fetched or created in this one session, so the header, the
                ' articles and the log rows belong to the same session.
                Using uow As New DevExpress.Xpo.Session

                    ' The header is saved before the loop so that every log row can point to it
                    ' through its bulkEditOp property.
                    Dim testaOp As New bulkEditOp(uow)
                    testaOp.gid = Guid.NewGuid()
                    testaOp.dataCreazione = DateTime.Now
                    testaOp.dataUltimaModifica = DateTime.Now
                    testaOp.descrizione = CStr(SalvataggioArticoloDescrizione.GetInputText())         'descrizione dell'operazione
                    testaOp.note = mvDescrizioneModifica                          'note di dettaglio dell'operazione
                    testaOp.Save()

                    For Each item In mvItemsToPreview

                        counter += 1
                        Startup.GetMainForm().SetWaitDescription(String.Format("Aggiornamento prodotti {0}/{1}", counter, numberOfItems))

                        ' A missing article by gid means it was deleted after the preview was
                        ' built; it is recorded as an error and skipped, so it gets no log row.
                        newArt = uow.GetObjectByKey(Of articolo)(item.gidArticolo)

                        If newArt Is Nothing Then
                            errorList.Add(New CaltevexCom.clsMassEditErrorItem(item.idArticolo, item.descrizione, "L'articolo è stato cancellato"))
                            Continue For
                        End If

                        newBEItem = New bulkEditLog(uow)
                        newBEItem.dataCreazione = DateTime.Now
                        newBEItem.dataUltimaModifica = DateTime.Now
                        newBEItem.gid = Guid.NewGuid
                        newBEItem.bulkEditOp = testaOp


                        If mvAcquisto Then
                            ' Purchase is given net, and the gross value is derived by adding VAT
                            ' at the item's rate. Sale and showcase work the other way: they are
                            ' given gross, and net is derived by removing VAT.
                            newBEItem.acquistoNettoOri = newArt.prezzoAcquisto
                            newBEItem.acquistoNettoNew = item.acquistoNettoNuovo

                            newArt.prezzoAcquisto = item.acquistoNettoNuovo
                            newArt.prezzoAcquistoIvato = PriceMath.AddVat(item.acquistoNettoNuovo, item.pervIva)
                        End If

                        If mvVendita Then
                            newBEItem.venditaIvatoOri = newArt.listinoVenditaIvato
                            newBEItem.venditaIvatoNew = item.venditaIvatoNuovo

                            newArt.listinoVenditaIvato = item.venditaIvatoNuovo

                            newArt.listinoVendita = PriceMath.RemoveVat(item.venditaIvatoNuovo, item.pervIva)
                        End If

                        If mvVetrina Then
                            newBEItem.webIvatoOri = newArt.listinoWebIvato
                            newBEItem.webIvatoNew = item.listinoWebIvatoNuovo

                            newArt.listinoWebIvato = item.listinoWebIvatoNuovo
                            newArt.listinoWeb = PriceMath.RemoveVat((item.listinoWebIvatoNuovo), item.pervIva)
                        End If

                        newArt.dataUltimaModifica = DateTime.Now

                        ' An article that fails to save is added to the error list, but the loop
                        ' continues and its log row is still saved below.
                        Try
                            newArt.Save()
                            mvNumberOfItems += 1
                        Catch ex As Exception
                            If itemEraStatoSalvatoPrimaDeCommit = False Then

                                Dim reporter As New ErrorReporter("Impossibile salvare questo articolo: questo corrisponde ad un bug nel programma.", ex, ResourceStringResolver.GetString(358634157))
                                reporter.SendReport()
                                itemEraStatoSalvatoPrimaDeCommit = True

                            End If
                            errorList.Add(New CaltevexCom.clsMassEditErrorItem(newArt, "Impossibile salvare questo articolo (contattare il servizio assistenza)"))

                        End Try

                        ' Log-save failures are reported once per click but are not added to the
                        ' error list shown to the user.
                        Try
                            newBEItem.Save()
                        Catch ex As Exception
                            If itemBulkEditOpSalvato = False Then

                                Dim reporter As New ErrorReporter("Impossibile salvare il bulkEditItem: questo corrisponde ad un bug nel programma.", ex, ResourceStringResolver.GetString(358634157))
                                reporter.SendReport()
                                itemBulkEditOpSalvato = True

                            End If

                        End Try

                    Next

                End Using

                ' Closed only after the session is disposed, so the wait form covers the whole
                ' loop.
                Startup.GetMainForm().CloseWaitForm()

                If errorList.Count > 0 Then
                    Using dlgErrori As New MassEditErrorForm(errorList)
                        dlgErrori.ShowDialog(Me)
                    End Using
                End If

                ' Set even when some articles failed, after the user has seen the error dialog;
                ' this closes the modal form.
                Me.DialogResult = DialogResult.OK
            End If
        End Using

    End Sub

    Public Function GetNotes() As String
        Return mvDescrizioneModifica
    End Function
    Public Sub SetNotes(value As String)
        mvDescrizioneModifica = value
    End Sub
    ''' <summary>
    ''' Returns the count of successful article saves accumulated by mvNumberOfItems.
    ''' </summary>
    Public Function GetUpdatedCount() As Integer
        Return mvNumberOfItems
    End Function

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles PrintPreviewButton.Click

        ' Print preview opens only when the grid reports that printing is available.
        If GridControl.IsPrintingAvailable Then
            GridControl.ShowRibbonPrintPreview()
        End If

    End Sub

    Private Sub RepositoryItemTextEdit2_ParseEditValue(sender As Object, e As ConvertEditValueEventArgs) Handles TextEditRepository.ParseEditValue
        ' Typed grid values are converted through the shared currency parser before they reach the
        ' bound items.
        ViewHelpers.ParseCurrencyEdit(e)
    End Sub
End Class
