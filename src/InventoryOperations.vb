' Builds and applies a stock count using XPO persistent objects. GenerateInventory writes one
' inventario row per stock-tracked article, or one per lot for articles with scade set, and starts
' each row's correzione equal to the computed quantity. ReconcileInventory later compares each
' row's correzione with current stock and posts adjusting movements through ArticleStock or
' LotStockService. ImportInventoryXml applies counted quantities from "inv" XML elements directly
' to articles. Each long routine shows the main form's wait form before setting its captions and
' closes it in a Finally block or before exiting early; ConstantSynchronizer stores a supplier
' count in a Costanti row.
Imports CALTEVEX.COM.dati
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraEditors
Imports System.Linq
Imports DevExpress.XtraPrinting
Imports System.Xml
Imports System.Windows.Forms

Partial Public NotInheritable Class InventoryOperations

#Region "CARICO GIACENZA INIZIALE"
    ''' <summary>
    ''' r_gidProduttore matters only for SingleProducer; for any other scope op stays Nothing and
    ''' the collection loads every article.
    ''' </summary>
    Public Shared Sub GenerateInventory(ByVal r_contesto As InventoryScope, ByVal r_gidProduttore As Nullable(Of Guid))
        Using uw As New UnitOfWork
            ' leggo tutti gli articoli collegati a magazzino

            Dim a As articolo
            Dim l As lotto
            Dim al As inventario
            Dim contaAggiornamentiIndexDb As Integer
            Dim op As CriteriaOperator = Nothing
            If r_contesto = InventoryScope.SingleProducer Then
                ' The criterion compares against the producer object resolved in this same unit of
                ' work, not against the raw Guid.
                op = CriteriaOperator.Parse("gidProduttore = ?", uw.GetObjectByKey(Of produttori)(r_gidProduttore))
            End If
            Startup.GetMainForm().ShowWaitForm()
            Startup.GetMainForm().SetWaitCaption("analisi articoli")
            Try
                ' 02/02/2011 - APERTURA CON IDENTITY MAP ATTIVA --> POSSO INCORRERE IN ERRORI DI CONCORRENZA NEI CICLI LUNGHI.
                ' DEVO SALVARE I CAMBIAMENTI FREQUENTEMENTE ED ANCHE LA MIA SESSIONE DEVE ESSERE RILANCIATA
                Using cf As New XPCollection(Of articolo)(uw, op)
                    ' tot counts every loaded article, but the progress counter only advances for
                    ' stock-tracked, non-excluded articles, so the shown "x of y" can stop below
                    ' y.
                    Dim tot As Integer = cf.Count
                    contaAggiornamentiIndexDb = 0
                    ' in questo primo ciclo aggiorno l'inventario --> qui gestisco solo gli articoli caricati senza lotto
                    For Each a In cf
                        If a.movimentaMagazzino Then
                            ' gestione magazzino
                            If ArticleStock.IsExcludedCode(a.idArticolo) Then
                                ' Excluded codes get no inventario row and do not advance the
                                ' commit counter.
                                Continue For
                            End If
                            If a.scade = False Then
                                al = New inventario(uw)
                                al.gid = Guid.NewGuid
                                al.scade = a.scade
                                al.gidArticolo = a
                                al.idArticolo = a.idArticolo
                                al.idProduttore = a.idProduttore
                                al.descrizione = a.descrizione
                                ' calcolo l'esistenza a partire dalla giacenza = carico - scarico
                                al.esi = a.carico + a.giacenza - a.scarico
                                ' correzione starts equal to esi, for example carico 10 + giacenza
                                ' 5 - scarico 3 = 12, and ReconcileInventory compares it with the
                                ' article's esistenza.
                                al.correzione = al.esi
                                al.Save()
                            Else
                                ' gestisco inventario separato per lotto
                                For Each l In a.lotti
                                    al = New inventario(uw)
                                    al.gid = Guid.NewGuid
                                    al.scade = a.scade
                                    ' Lot rows leave gidArticolo empty, and ReconcileInventory
                                    ' reaches them only through gidLotto because their scade is
                                    ' True.
                                    al.gidArticolo = Nothing
                                    al.idArticolo = a.idArticolo
                                    al.idProduttore = a.idProduttore
                                    al.descrizione = a.descrizione
                                    al.gidLotto = l
                                    al.idLotto = l.idLotto
                                    al.esi = l.esistenza
                                    al.dataScadenza = l.dataScadenza
                                    al.correzione = al.esi
                                    al.Save()
                                Next
                            End If
                            ' The check runs before the increment, so commits happen at counts 0,
                            ' 100, 200 and so on. With 250 articles that means after articles 1,
                            ' 101 and 201, plus the final commit; all lot rows of one article fall
                            ' in the same batch.
                            If contaAggiornamentiIndexDb Mod 100 = 0 Then uw.CommitChanges()
                            contaAggiornamentiIndexDb += 1
                            Startup.GetMainForm().SetWaitDescription(String.Format("{0} di {1}", contaAggiornamentiIndexDb, tot))
                        End If
                    Next
                    uw.CommitChanges()
                End Using
            Catch ex As Exception
                ' Batches already committed stay saved, while rows created since the last commit
                ' are not committed when the unit of work is disposed.
                Dim err As New ErrorReporter("ARTICOLI", ex, "")
                err.ShowErrorDialog(False)
            Finally
                Startup.GetMainForm().CloseWaitForm()
            End Try
        End Using
    End Sub
#End Region

#Region "MOVIMENTA SCARICO"

    ''' <summary>
    ''' Raw SQL marks every article as stock-tracked without loading objects, and the function
    ''' returns True whenever the statement does not throw.
    ''' </summary>
    Friend Shared Function RunSqlCommand() As Boolean
        Using r_s As New Session
            r_s.ExecuteNonQuery("UPDATE articolo SET movimentaMagazzino = 1 WHERE movimentaMagazzino=0")
            Return True
        End Using
    End Function

    ''' <summary>
    ''' Returns False only when the user answers No; otherwise it returns True, even after an
    ''' exception that was caught and reported.
    ''' </summary>
    Public Shared Function ReconcileInventory() As Boolean
        If XtraMessageBox.Show("Vuoi aggiornare le esistenze con i dati contenuti nell'inventario?", _
                               "Attenzione HAI GIA' INVENTARIATO?", _
                        MessageBoxButtons.YesNo, _
                        MessageBoxIcon.Question) = DialogResult.No Then Return False
        Startup.GetMainForm().ShowWaitForm()
        Try
            Dim a As inventario
            Dim contaAggiornamentiIndexDb As Integer
            Dim contaInventariCorretti As Integer
            Using us As New Session ' usiamo una sessione per vedere modifiche all'interno del ciclo di processoxid
                ' Dropping the identity map makes objects loaded in the loop come from the
                ' database instead of cached instances, so stock values read after earlier
                ' adjustments are current.
                us.DropIdentityMap()
                Using cp As New XPCollection(Of inventario)(us)
                    Dim tot As Integer = cp.Count
                    contaAggiornamentiIndexDb = 0
                    contaInventariCorretti = 0
                    For Each a In cp
                        ' scade chooses the target: False compares the article's esistenza, True
                        ' compares the lot's. A row is adjusted only when that stock differs from
                        ' correzione.
                        If a.scade = False Then
                            ' se ho variati le esistenza creo un movimento di scarico
                            If a.gidArticolo.esistenza <> a.correzione Then
                                ' registro un movimento di scarco/carico
                                ArticleStock.AdjustStock(a.gidArticolo, a.correzione, "CORREZIONE DELLE ESISTENZE")
                                contaInventariCorretti += 1
                            End If
                        Else
                            If a.gidLotto.esistenza <> a.correzione Then
                                ' registro un movimento di scarco/carico
                                LotStockService.SetStockLevel(a.gidLotto, a.correzione, "RETTIFICA ESISTENZA")
                                contaInventariCorretti += 1
                            End If
                        End If
                        ' The progress counter advances for every row, corrected or not, so it
                        ' reaches tot.
                        contaAggiornamentiIndexDb += 1
                        Startup.GetMainForm().SetWaitDescription(String.Format("{0} di {1}", contaAggiornamentiIndexDb, tot))
                    Next a
                End Using
            End Using
        Catch ex As Exception
            Dim err As New ErrorReporter("ATTENZIONE SCARICO GIACENZE", ex, "")
            err.ShowErrorDialog(False)
        Finally
            Startup.GetMainForm().CloseWaitForm()
        End Try
        Return True
    End Function
#End Region

#Region "caricoInventarioXML"
    ''' <summary>
    ''' r_contesto changes behaviour only for setNulla, which zeroes giacenza on all articles before
    ''' any element is read; the other modes skip that step.
    ''' </summary>
    Public Shared Sub ImportInventoryXml(ByVal r_nomeFile As String, ByVal r_contesto As ImportMode)
        Startup.GetMainForm().ShowWaitForm()
        Startup.GetMainForm().SetWaitCaption("inizia carico inventario da xml")
        Startup.GetMainForm().SetWaitDescription("caricamento file xml iniziato")
        Dim xd As New XmlDocument
        ' With no resolver, Load does not fetch external DTDs or entities.
        xd.XmlResolver = Nothing
        Try
            ' A load failure closes the wait form, reports the error and exits before any data is
            ' changed.
            xd.Load(r_nomeFile)
        Catch ex As Exception
            Startup.GetMainForm().CloseWaitForm()
            Dim err As New ErrorReporter("caricamneto file xml fallita", ex, "selezionare un file correttamente formato")
            err.ShowErrorDialog(True)
            Exit Sub
        End Try
        ' Matches "inv" elements at any depth; each is expected to have gid, esi and, as a
        ' fallback key, idarticolo children.
        Dim xnl As XmlNodeList = xd.GetElementsByTagName("inv")
        Dim i As Integer
        Dim xe As XmlElement
        Dim cntFailRecuperoArticolo As Integer = 0
        Dim iTot As Integer = xnl.Count
        i = 0
        Using s As New Session
            ' The zeroing is run on its own before the loop, so aborting later does not undo it.
            If r_contesto = ImportMode.setNulla Then s.ExecuteNonQuery("UPDATE articolo SET giacenza=0 WHERE giacenza<>0")
            For Each xe In xnl
                i += 1
                Startup.GetMainForm().SetWaitDescription(String.Format("elaborazione articolo {0} di {1}", i, iTot))
                Try
                    ' A malformed gid makes the Guid constructor throw, and a missing node fails
                    ' on InnerText; both go to the Catch as a failed element.
                    Dim gidArt As New Guid(xe.SelectSingleNode("gid").InnerText)
                    ' Lookup is by key first, then by idArticolo. An element matching neither is
                    ' skipped silently and is not counted as a failure.
                    Dim a As articolo = s.GetObjectByKey(Of articolo)(gidArt)
                    If a Is Nothing Then
                        Dim idArt As String = xe.SelectSingleNode("idarticolo").InnerText
                        a = s.FindObject(Of articolo)(CriteriaOperator.Parse("idArticolo=?", idArt))
                    End If
                    If Not a Is Nothing Then
                        ' The text converts implicitly to Decimal using the current culture, and
                        ' unparsable text is handled like any other failed element.
                        Dim g As Decimal = xe.SelectSingleNode("esi").InnerText
                        ' registro un movimento di scarco/carico
                        ArticleStock.AdjustStock(a, g, "RILEVAZIONE")
                    End If
                Catch ex As Exception
                    cntFailRecuperoArticolo += 1
                    Startup.GetMainForm().CloseWaitForm()
                    Dim err As New ErrorReporter("recupero articolo fallita", ex, "se la presente avalanch supera 5 procedura interrotta")
                    err.ShowErrorDialog(True)
                    ' The prompt appears from the sixth failure on and again after each later one.
                    ' Answering Yes exits with the wait form already closed, and earlier
                    ' adjustments are not rolled back.
                    If cntFailRecuperoArticolo > 5 Then
                        If XtraMessageBox.Show("RECUPERO DATI INVENTARIO XML FALLITA SU PIU DI 5 ELEMENTI", _
                                               " VUOLI ABORTIRE L'OPERAZIONE?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then Exit Sub
                    End If
                    ' Reopens the wait form closed at the start of this handler so the loop can
                    ' continue reporting progress.
                    Startup.GetMainForm().ShowWaitForm()
                End Try
            Next
            Startup.GetMainForm().SetWaitDescription("caricamento file xml terminato con successo")
            Startup.GetMainForm().CloseWaitForm()
        End Using
    End Sub
#End Region


    Public Enum InventoryScope
        SingleProducer
        AllProducers
    End Enum

    Public Enum ImportMode
        setNulla
        CedoleSpese_1_iva
        CedoleSpese_2_iva
    End Enum
End Class

Public NotInheritable Class ConstantSynchronizer
    ''' <summary>
    ''' Works in the caller's session: it counts fornitore rows and writes the count into the
    ''' Costanti row keyed by StringLookup.FetchTextOne, creating that row when absent.
    ''' </summary>
    Friend Shared Sub SyncConstant(r_s As Session)
        ' Evaluate returns the aggregate as an Object, which is converted with CInt when stored.
        Dim gf = r_s.Evaluate(Of fornitore)(CriteriaOperator.Parse("count(gid)"), Nothing)
        Dim ac = r_s.FindObject(Of Costanti)(CriteriaOperator.Parse("idcostante=?", StringLookup.FetchTextOne()))
        If Not gf Is Nothing Then
            ' Only a newly created constant gets gid, creation date, key and description; an
            ' existing one keeps these and has only its value and modification date updated.
            If ac Is Nothing Then
                ac = New Costanti(r_s)
                ac.gid = Guid.NewGuid
                ac.dataCreazione = Date.Now
                ac.idCostante = StringLookup.FetchTextOne()
                ac.descrizione = StringLookup.FetchTextTwo()
            End If
            ac.valore = CInt(gf)
            ac.dataUltimaModifica = DateTime.Now
            ac.Save()
        End If
    End Sub
End Class
