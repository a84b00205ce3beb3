' Generates variant articles in one batch from a source article. It creates one new article for
' each checked size, crossed with each chosen colour and, when any cups are chosen, with each
' chosen cup. It skips the combination the source article already has. The constructor reloads the
' source in the form's session and binds the colour and cup lists, and the load handler locks
' system and family to the source's values. Changing the system reloads the checkable size list.
' On confirm, an existing or newly built family supplies the shared fields, the source is linked
' to that family if it had none, and CreateVariantArticle saves each variant and copies the
' source's price lists to it.
Imports DevExpress.Utils.Controls
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports CALTEVEX.COM.dati
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
''' <summary>
''' form che gestisce l'inserimento in blocco di articoli (modello)
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class ArticleVariantForm
    Inherits MainForm

    ''' <summary>
    ''' Source article as fetched in this form's own Session, so it is edited and saved in the same
    ''' session as the family and variants created here.
    ''' </summary>
    Dim _articoloSorgente As articolo
    ''' <summary>
    ''' Bound to ColorListBox; filled only through AddColorButton_Click, which adds each colour at
    ''' most once; every colour here yields variants on confirm.
    ''' </summary>
    Dim _elencoColori As List(Of colore) = Nothing
    ''' <summary>
    ''' Bound to CoppaListBox; when it stays empty, confirm creates variants without a cup instead
    ''' of creating none.
    ''' </summary>
    Dim _elencoCoppe As List(Of coppa) = Nothing

    Public Sub New(ByVal p_articolo As articolo)
        MyBase.New()
        Me.InitializeComponent()

        ' With no article passed the form warns and closes; Exit Sub keeps the rest of the
        ' constructor from using the missing article.
        If p_articolo Is Nothing Then
            XtraMessageBox.Show("eu.il sistema non ha passato nessun articolo da clonare", "tiposto.defaultName", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.Close()
            Exit Sub
        End If

        ' Looks the article up again by gid in this form's Session rather than keeping the passed
        ' instance; if the key is not found, an error dialog is shown and the form closes.
        Me._articoloSorgente = Me.Session.GetObjectByKey(Of articolo)(p_articolo.gid)
        If Me._articoloSorgente Is Nothing Then
            Dim reporter As New ErrorReporter("eu.l'articolo originale non è stato reperito", Nothing, "eu.dichiarazione inizializzata")
            reporter.ShowErrorDialog(True)
            Me.Close()
            Exit Sub
        End If

        Me.ArticleIdEdit.Text = p_articolo.idArticolo
        Me.DescriptionEdit.Text = p_articolo.descrizione

        ' Both lists are created before binding, so the add handlers and the confirm loops can
        ' rely on them being non-null.
        Me._elencoColori = New List(Of colore)
        Me.ColorListBox.DataSource = Me._elencoColori
        Me._elencoCoppe = New List(Of coppa)
        Me.CoppaListBox.DataSource = Me._elencoCoppe

        ' When cup management is off, the right layout group is hidden.
        If Not TagliaService.IsCupManagementEnabled() Then
            Me.RightGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

    End Sub

    ''' <summary>
    ''' verifica la configurazione della form
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ArticleVariantForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Without the feature the form only shows a message and keeps loading; ConfirmButton_Click
        ' repeats this check and stops there.
        If Not LicenseManager.HasFeature16() Then
            XtraMessageBox.Show("enl.non è possibile procedere senza accesso al sitema", "enl.titolo dialog", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        'forzo il tg sistema presente nell'articolo sorgente
        If Not Me._articoloSorgente.tgSistema Is Nothing Then
            ' Setting EditValue raises SystemLookUp_EditValueChanged, which filters the sizes to
            ' the source's system; disabling then prevents choosing another system.
            Me.SystemLookUp.EditValue = Me._articoloSorgente.tgSistema.gid
            Me.SystemLookUp.Enabled = False
        Else
            ' Leaves the system choosable; the size list is then filtered on the empty Guid until
            ' a system is picked.
            Me.SystemLookUp.EditValue = Nothing
        End If

        'forzo la famiglia presente nell'articolo sorgente
        If Not Me._articoloSorgente.famiglia Is Nothing Then
            ' The family is forced and locked, so confirm adds the variants to this existing
            ' family instead of building a new one.
            Me.FamilyLookUp.EditValue = Me._articoloSorgente.famiglia.gid
            Me.FamilyLookUp.Enabled = False

            'carico le impostazioni della famiglia
            Dim currentFamiglia As famiglia = Me.FamilyLookUp.GetSelectedDataRow()
            ' GetSelectedDataRow returns Nothing when the gid is not in the lookup's data source;
            ' the sync check then keeps its current state and stays enabled.
            If Not currentFamiglia Is Nothing Then
                Me.SyncCheck.Checked = currentFamiglia.sincronizzaArticoli
                Me.SyncCheck.Enabled = False
            End If
        End If


    End Sub
    ''' <summary>
    ''' al variare della scelta di tgSistema
    '''  rilegge l'elenco delle taglie per il sistema selezionato
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub SystemLookUp_EditValueChanged(sender As Object, e As EventArgs) Handles SystemLookUp.EditValueChanged
        If Not Me.SystemLookUp.EditValue Is Nothing Then
            ' Filters sizes by the selected system object taken from the lookup's data row.
            Me.SizeCollection.Criteria = CriteriaOperator.Parse("sistema=?", SystemLookUp.GetSelectedDataRow)
        Else
            Me.SizeCollection.Criteria = CriteriaOperator.Parse("sistema=?", System.Guid.Empty)
        End If
        ' Reload is needed for the new criteria to repopulate the collection behind SizeCheckList.
        Me.SizeCollection.Reload()
    End Sub
    ''' <summary>
    ''' visualizza guida scelta colori in tabella
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub AddColorButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddColorButton.Click
        ' The picker is offered ColorCollection as the set to choose from; Using disposes the
        ' dialog after reading its selection.
        Using formColori As New ColorPickerForm(Me.ColorCollection)
            If formColori.ShowDialog = Windows.Forms.DialogResult.OK Then
                For Each currentColore As colore In formColori.GetSelectedColors()
                    ' Contains skips colours already in the list, so repeating a pick does not
                    ' create the same variants twice.
                    If Not Me._elencoColori.Contains(currentColore) Then Me._elencoColori.Add(currentColore)
                Next
            End If
        End Using
    End Sub
    ''' <summary>
    ''' visualizza guida scelta coppe in tabella
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub AddCoppaButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddCoppaButton.Click
        ' The picker is offered CoppaCollection; the Using block disposes it after the selection
        ' is read.
        Using formCoppe As New CoppaSelectionForm(Me.CoppaCollection)
            If formCoppe.ShowDialog = Windows.Forms.DialogResult.OK Then
                For Each currentCoppa As coppa In formCoppe.GetSelectedCoppe()
                    ' Duplicate cups are skipped for the same reason as colours.
                    If Not Me._elencoCoppe.Contains(currentCoppa) Then Me._elencoCoppe.Add(currentCoppa)
                Next
            End If
        End Using
    End Sub
    ''' <summary>
    ''' Se non è scelta una famiglia la crea dall'articolo sorgente
    ''' e la associa al modello se questo non ne ha una.
    ''' Poi per ogni taglia selezionata, ogni colore e ogni coppa inserita (o senza coppa se non inserita)
    ''' crea l'articolo variante, escluso l'articolo sorgente
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ConfirmButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfirmButton.Click
        'verifico che il sistema sia in accesso
        If Not LicenseManager.HasFeature16() Then
            ' The license check blocks confirm entirely, unlike the load handler, which only
            ' warns.
            XtraMessageBox.Show("enl.non è possibile procedere senza accesso al sitema", "enl.titolo dialog", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        Else
            'verifico che esista almeno una taglia selezionata

            If Me.SizeCheckList.CheckedItems.Count = 0 Then
                ' At least one size must be checked; zero colours is not checked here and simply
                ' leads to "nessun articolo inserito".
                XtraMessageBox.Show("lbxTaglieDisponibile_nessunaTagliaSelezionata_dialogBox", "selezione taglie", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            Else
                ' Answering No aborts before any family, source or variant is saved.
                If XtraMessageBox.Show("lbxTaglieDisponibile_sicuro_dialogBox", "articoli varianti", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
            End If
        End If

        Dim famigliaAttiva As famiglia

        ' Passed ByRef to every CreateVariantArticle call, so the price-list error dialog appears
        ' at most once per confirm, however many variants fail.
        Dim erroriRiportatiMessaggioUtente As Boolean = False

        'acquisisco la famiglia dell'articolo selezionato quando è scelto
        If Me.FamilyLookUp.EditValue Is Nothing Then
            ' No family chosen: a new family is built from the source article's fields, with the
            ' system from the lookup and the sync flag from the check.
            famigliaAttiva = New famiglia(Me.Session)
            famigliaAttiva.gid = System.Guid.NewGuid
            famigliaAttiva.dataCreazione = Date.Now
            famigliaAttiva.dataUltimaModifica = Date.Now
            famigliaAttiva.descrizione = Me._articoloSorgente.descrizione

            famigliaAttiva.idProduttore = Me._articoloSorgente.idProduttore
            famigliaAttiva.idCodiceIVA = Me._articoloSorgente.idCodiceIVA
            famigliaAttiva.idDipartimento = Me._articoloSorgente.idDipartimento
            famigliaAttiva.idMerceologica = Me._articoloSorgente.idMerceologica
            famigliaAttiva.listinoVendita = Me._articoloSorgente.listinoVendita
            famigliaAttiva.listinoVenditaIvato = Me._articoloSorgente.listinoVenditaIvato
            famigliaAttiva.prezzoAcquisto = Me._articoloSorgente.prezzoAcquisto
            famigliaAttiva.prezzoAcquistoIvato = Me._articoloSorgente.prezzoAcquistoIvato
            famigliaAttiva.fornitore = Me._articoloSorgente.fornitore
            famigliaAttiva.ivaSuListino = Me._articoloSorgente.ivaSuListino
            famigliaAttiva.scade = Me._articoloSorgente.scade

            famigliaAttiva.tgSistema = Me.SystemLookUp.GetSelectedDataRow
            famigliaAttiva.stagione = Me._articoloSorgente.stagione
            famigliaAttiva.sincronizzaArticoli = Me.SyncCheck.Checked

            famigliaAttiva.unitaDiMisura = Me._articoloSorgente.unitaDiMisura
            famigliaAttiva.qtaRelativa = Me._articoloSorgente.qtaRelativa
            famigliaAttiva.genere = Me._articoloSorgente.genere
            famigliaAttiva.desEstesa = Me._articoloSorgente.desEstesa

            famigliaAttiva.listinoWeb = Me._articoloSorgente.listinoWeb
            famigliaAttiva.listinoWebIvato = Me._articoloSorgente.listinoWebIvato

            ' Saved before the variants, which take all their shared fields and their family
            ' reference from it.
            famigliaAttiva.Save()
        Else
            'sto lavorando aggiungendo varianti su una famiglia esistente
            famigliaAttiva = Me.FamilyLookUp.GetSelectedDataRow
        End If

        'associo la famiglia al modello se non presente
        If Me._articoloSorgente.famiglia Is Nothing Then
            ' Links the source to the family only when it had none; a source that already has a
            ' family keeps it.
            Me._articoloSorgente.famiglia = famigliaAttiva
            Me._articoloSorgente.dataUltimaModifica = Date.Now
            Me._articoloSorgente.Save()
        End If

        'inserisco gli articoli
        Dim articoliGenerati As Integer = 0
        Dim currentTaglia As taglia

        'preparo la barra dello stato
        Startup.GetMainForm().ShowWaitForm()
        Startup.GetMainForm().SetWaitCaption("inserimento articoli varianti")

        'isolo e inizializzo la sessione
        Dim objSession As DevExpress.Xpo.XPCollection(Of listino)

        objSession = Nothing
        objSession = New DevExpress.Xpo.XPCollection(Of listino)(Me.Session)

        'lo faccio qui solo, cosi evito di fare reload di una connessione dentro all'altra

        For currTaglieCheckedIndx As Integer = 0 To Me.SizeCheckList.CheckedItems.Count - 1
            ' CheckedItems hold size keys, each loaded as a taglia from this Session.
            currentTaglia = Me.Session.GetObjectByKey(Of taglia)(Me.SizeCheckList.CheckedItems(currTaglieCheckedIndx))

            For Each currentColore As colore In Me._elencoColori
                ' Number of variants = sizes × colours × max(cups, 1), less the source's own
                ' combination. For example, 2 sizes, 3 colours and no cups gives 6, or 5 if the
                ' source's size and colour are among them.
                If Me._elencoCoppe.Count > 0 Then
                    For Each currentCoppa As coppa In Me._elencoCoppe
                        Startup.GetMainForm().SetWaitDescription(String.Format("inizio inserimento variante per taglia {0} colore {1} coppa {2}", currentTaglia.descrizione, currentColore.descrizione, currentCoppa.descrizione))
                        ' Skips only when the source has colour, size and cup and all three gids
                        ' match; if any of them is Nothing on the source, every combination is
                        ' created.
                        If Not Me._articoloSorgente.colore Is Nothing AndAlso _
                                Not Me._articoloSorgente.taglia Is Nothing AndAlso _
                                Not Me._articoloSorgente.coppa Is Nothing AndAlso _
                                Me._articoloSorgente.colore.gid = currentColore.gid AndAlso _
                                Me._articoloSorgente.taglia.gid = currentTaglia.gid AndAlso _
                                Me._articoloSorgente.coppa.gid = currentCoppa.gid Then
                            'blocco per rientro dell'articolo iniziale
                        Else
                            'continuo con i componenti della variante
                            CreateVariantArticle(erroriRiportatiMessaggioUtente, famigliaAttiva, currentTaglia, currentColore, currentCoppa)

                            ' Counted once the article is saved, even if copying its price lists
                            ' fails afterwards.
                            articoliGenerati += 1
                        End If
                    Next
                Else 'nessuna coppa selezionata
                    Startup.GetMainForm().SetWaitDescription(String.Format("inizio inserimento variante per taglia {0} colore {1}", currentTaglia.descrizione, currentColore.descrizione))
                    ' Without cups only colour and size are compared, so a source with a cup is
                    ' still skipped when its colour and size match.
                    If Not Me._articoloSorgente.colore Is Nothing AndAlso _
                            Not Me._articoloSorgente.taglia Is Nothing AndAlso _
                            Me._articoloSorgente.colore.gid = currentColore.gid AndAlso _
                            Me._articoloSorgente.taglia.gid = currentTaglia.gid Then
                        'blocco per rientro dell'articolo iniziale
                    Else
                        'continuo con i componenti della variante
                        CreateVariantArticle(erroriRiportatiMessaggioUtente, famigliaAttiva, currentTaglia, currentColore, Nothing)

                        articoliGenerati += 1
                    End If

                End If
            Next
        Next
        If Not objSession Is Nothing Then

            CType(objSession, IDisposable).Dispose()
            objSession = Nothing
        End If
        ' Picks the wording for zero, one or many generated articles.
        Dim msgResoconto As String = String.Empty
        If articoliGenerati = 0 Then
            msgResoconto = "nessun articolo inserito"
        ElseIf articoliGenerati = 1 Then
            msgResoconto = "inserito 1 articolo"
        Else
            msgResoconto = String.Format("inseriti {0} articoli", articoliGenerati)
        End If
        Startup.GetMainForm().CloseWaitForm()
        XtraMessageBox.Show(msgResoconto, "articoli varianti", MessageBoxButtons.OK, MessageBoxIcon.Information)

        ' Setting DialogResult closes the form when it was opened with ShowDialog and tells the
        ' caller that variants were processed.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
    ''' <summary>
    ''' crea l'articolo variante per la famiglia, la taglia, il colore e la coppa indicati
    ''' e gli associa i listini dell'articolo sorgente
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CreateVariantArticle(ByRef a_erroriRiportatiMessaggioUtente As Boolean, ByVal p_famiglia As famiglia, ByVal p_taglia As taglia, ByVal p_colore As colore, ByVal p_coppa As coppa)
        ' New article in the form's Session, with a fresh gid and both timestamps set to now.
        Dim nuovoArticolo As New articolo(Me.Session)
        nuovoArticolo.gid = System.Guid.NewGuid
        nuovoArticolo.dataCreazione = Date.Now
        nuovoArticolo.dataUltimaModifica = Date.Now

        Dim esponentialeRaggruppamento As String = String.Format("{0}_{1}", p_famiglia.idProduttore.codiceAlfa, p_famiglia.idMerceologica.idMerceologica)

        ' In sequential mode the next free code is used; otherwise the code is derived from the
        ' family's producer and commodity category.
        If ArticleStock.GetStockMode() = ArticleStock.StockMode.Sequential Then
            nuovoArticolo.idArticolo = ArticleStock.GenerateNextCode(p_famiglia.Session)

        Else
            nuovoArticolo.idArticolo = ArticleStock.GenerateArticleCode(p_famiglia.idProduttore, p_famiglia.idMerceologica, p_famiglia.Session)
        End If


        nuovoArticolo.descrizione = p_famiglia.descrizione
        ' The cash description is the description cut to the default label length.
        nuovoArticolo.descrizioneCassa = DateFormatter.Truncate(nuovoArticolo.descrizione, ArticleStock.GetDefaultLabelCount())

        ' Shared fields come from the family, not the source, so when an existing family is chosen
        ' its values win over the source's.
        nuovoArticolo.idProduttore = p_famiglia.idProduttore
        nuovoArticolo.idCodiceIVA = p_famiglia.idCodiceIVA
        nuovoArticolo.idDipartimento = p_famiglia.idDipartimento
        nuovoArticolo.idMerceologica = p_famiglia.idMerceologica
        nuovoArticolo.listinoVendita = p_famiglia.listinoVendita
        nuovoArticolo.listinoVenditaIvato = p_famiglia.listinoVenditaIvato
        nuovoArticolo.prezzoAcquisto = p_famiglia.prezzoAcquisto
        nuovoArticolo.prezzoAcquistoIvato = p_famiglia.prezzoAcquistoIvato
        ' Every variant starts with zero stock and zero movements, moves stock, and has discounts
        ' off.
        nuovoArticolo.carico = 0
        nuovoArticolo.scarico = 0
        nuovoArticolo.giacenza = 0
        nuovoArticolo.scortaMinima = 0
        nuovoArticolo.ordinato = 0
        nuovoArticolo.fornitore = p_famiglia.fornitore
        nuovoArticolo.movimentaMagazzino = True
        nuovoArticolo.applicaSconto = False
        nuovoArticolo.ivaSuListino = p_famiglia.ivaSuListino
        nuovoArticolo.scade = p_famiglia.scade

        nuovoArticolo.tgSistema = p_famiglia.tgSistema
        nuovoArticolo.taglia = p_taglia
        nuovoArticolo.stagione = p_famiglia.stagione
        nuovoArticolo.colore = p_colore
        ' With no cup given, coppa is not assigned and stays as the new object left it.
        If Not p_coppa Is Nothing Then
            nuovoArticolo.coppa = p_coppa
        End If

        nuovoArticolo.famiglia = p_famiglia
        nuovoArticolo.unitaDiMisura = p_famiglia.unitaDiMisura
        nuovoArticolo.qtaRelativa = p_famiglia.qtaRelativa
        nuovoArticolo.genere = p_famiglia.genere
        nuovoArticolo.desEstesa = p_famiglia.desEstesa

        nuovoArticolo.listinoWeb = p_famiglia.listinoWeb
        nuovoArticolo.listinoWebIvato = p_famiglia.listinoWebIvato

        ' The supplier code is copied from the source only when CopySupplierCheck is set.
        If Me.CopySupplierCheck.Checked Then nuovoArticolo.codiceFornitore = Me._articoloSorgente.codiceFornitore

        ' Saved before the price lists are copied, so a failure in copying leaves the article
        ' saved with only the lists copied so far.
        nuovoArticolo.Save()

        Try
            'associo i listini
            For Each currentListinoFammiglia As listinoArticolo In Me._articoloSorgente.listini
                ' Each price list of the source article is copied onto the new variant.
                PriceListArticleFactory.CopyPriceListArticle(nuovoArticolo, currentListinoFammiglia)
            Next
        Catch ex As Exception
            ' Only the first failure in the batch shows a dialog; later failures are silent, and
            ' the loop over variants goes on.
            If Not a_erroriRiportatiMessaggioUtente Then
                a_erroriRiportatiMessaggioUtente = True
                Dim reporter As New ErrorReporter("eu.errore in fase di aggiunta listino.consultare Mario Rossi", ex, "eu.errore")
                reporter.ShowErrorDialog(True)
            End If
        End Try

    End Sub

    ''' <summary>
    ''' aggiorna il tgsistema in funzione della selezione dellla famiglia
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub FamilyLookUp_Validated(sender As Object, e As EventArgs) Handles FamilyLookUp.Validated
        ' Unlike the load handler, a family chosen here only updates the sync check and leaves it
        ' enabled.
        If Not Me.FamilyLookUp.EditValue Is Nothing Then
            'carico le impostazioni della famiglia
            Dim currentFamiglia As famiglia = Me.FamilyLookUp.GetSelectedDataRow()
            If Not currentFamiglia Is Nothing Then
                Me.SyncCheck.Checked = currentFamiglia.sincronizzaArticoli
            End If
        End If
    End Sub
End Class
