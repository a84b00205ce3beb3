Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB

Partial Public NotInheritable Class PromotionPrinter
   Implements IDisposable

   Private xpoSession As Session = Nothing
   Private dataLayer As IDataLayer = Nothing
   ''' <summary>
   ''' crea un datalayer in memoria e una connessione
   ''' </summary>
   Private Sub creaDatalayerInMemoria()
      ' Each print gets a fresh in-memory store, so print records never reach the real database.
      dataLayer = New SimpleDataLayer(New DevExpress.Xpo.DB.InMemoryDataStore())
      Using schemaSession As New Session(dataLayer)
         ' Tables are created for the persistent types in the assembly that holds stampaArticoli.
         schemaSession.UpdateSchema(GetType(CALTEVEX.COM.dati.stampaArticoli).Assembly)
         schemaSession.CreateObjectTypeRecords()
      End Using
   End Sub

   ''' <summary>
   ''' distrugge il datalayer in memoria e la connessione
   ''' </summary>
   Private Sub distruggiDataLayerInMemoria()
      ' Each release has its own Try, so a failure here (including a session that is Nothing)
      ' still lets the data layer be disposed.
      Try
         xpoSession.Disconnect()
         xpoSession.Dispose()
         ' Clearing the field makes the next print create a new session bound to its new data
         ' layer.
         xpoSession = Nothing
      Catch
      End Try
      Try
         If Not dataLayer Is Nothing Then
            dataLayer.Dispose()
            dataLayer = Nothing
         End If
      Catch
      End Try

   End Sub
   ''' <summary>
   ''' avvia la stampa ed apre la form di seleczione delle stampante
   ''' </summary>
   Public Sub PrintPromotion(ByVal promozione As CALTEVEX.COM.dati.promozione, ByVal azzeraGiacenze As Boolean, ByVal parenteFerma As Form)
      'se non ci sono articoli esce
      If promozione.articoli.Count = 0 Then
         ' An empty promotion shows a message and exits before any in-memory store is created.
         DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358708190), ResourceStringResolver.GetString(358708005), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
         Exit Sub
      End If

      Try
      'crea il database in memoria
      creaDatalayerInMemoria()
      'crea tutti i record che servono per la stampa
      Dim index As Integer = 0

      ' The field must be Nothing at this point so the session binds to the data layer just
      ' created.
      If xpoSession Is Nothing Then xpoSession = New Session(dataLayer)

      Using stampati As New DevExpress.Xpo.XPCollection(Of CALTEVEX.COM.dati.stampaArticoli)(xpoSession)
         Dim STAMPAART As CALTEVEX.COM.dati.stampaArticoli
         For Each promozioneArticolo As CALTEVEX.COM.dati.promozioneArticolo In promozione.articoli
            ' Not azzeraGiacenze is passed, so asking to zero stocks turns that argument off.
            STAMPAART = ArticleStock.BuildPrintRecordSingle(xpoSession, index, promozioneArticolo.idArticolo, True, Not azzeraGiacenze, String.Empty, promozioneArticolo)
            stampati.Add(STAMPAART)
         Next

         Using maschera As New ArticlePrintForm(stampati)
            ' The dialog is modal, so teardown waits until it closes. Teardown also runs if an
            ' exception escapes.
            maschera.ShowDialog(parenteFerma)
         End Using
      End Using
      Finally
      'termina la connessione e poi elimina il database in memoria
      distruggiDataLayerInMemoria()
      End Try
   End Sub

   Friend Enum PromotionType
      BuyXGetY
      Sconto
      ' The percentage promotion, as the promotions list names it.
      Percentuale_promo = Sconto
   End Enum
   Friend Shared Function GetPromotionTypeItems() As ArrayList
      Dim lista As New ArrayList
      ' Ids are the enum's integer values, listed as BuyXGetY then Sconto.
      lista.Add(New IdDescriptionPair(Of Integer, String)(PromotionType.BuyXGetY, GetPromotionTypeName(PromotionType.BuyXGetY)))
      lista.Add(New IdDescriptionPair(Of Integer, String)(PromotionType.Sconto, GetPromotionTypeName(PromotionType.Sconto)))
      Return lista
   End Function

   ''' <summary>
   ''' resituisce il testo da associare al tipo e scoonto di una promozione
   ''' </summary>
   Friend Shared Function GetPromotionTypeName(ByVal tipoSconto As PromotionType) As String
      Select Case tipoSconto
         Case PromotionType.BuyXGetY
            Return ResourceStringResolver.GetString(358707973)
         Case PromotionType.Sconto
            Return ResourceStringResolver.GetString(358708092)
         Case Else
            ' Unknown values throw, with the numeric value appended to the message.
            Throw New ArgumentException(ResourceStringResolver.GetString(358708053) & CInt(tipoSconto))
      End Select
   End Function

   Public Sub Dispose() Implements System.IDisposable.Dispose
      If Not xpoSession Is Nothing Then
         xpoSession.Dispose()
         xpoSession = Nothing
      End If

      If Not dataLayer Is Nothing Then
         dataLayer.Dispose()
         dataLayer = Nothing
      End If
   End Sub

   ''' <summary>
   ''' restituisce il testo associato allo stato di un articolo rispetto a una promozione
   ''' </summary>
   Friend Shared Function GetMatchLevelText(ByVal stato As MatchLevel) As String
      Select Case stato
         Case MatchLevel.Libero
            Return ResourceStringResolver.GetString(358653535)
         Case MatchLevel.Promozione
            Return ResourceStringResolver.GetString(358707902)
         Case MatchLevel.TipoCliente
            Return ResourceStringResolver.GetString(358707863)
         Case Else
            ' Unlike GetPromotionTypeName, unknown states fall back to a text instead of throwing.
            Return ResourceStringResolver.GetString(358707953)
      End Select
   End Function

   ''' <summary>
   ''' dato un articolo ed una promozione ne verifica lo stato rispetto a quella promozione
   ''' </summary>
   ''' <param name="articolo">articolo da controllare</param>
   ''' <param name="promozioneCorrente">promozione da controllare</param>
   ''' <returns>lo stato in cui si trova</returns>
   Friend Shared Function GetMatchLevel(ByVal articolo As CALTEVEX.COM.dati.articolo, ByVal promozioneCorrente As CALTEVEX.COM.dati.promozione) As MatchLevel
      'range di validità della promozione da analizzare
      Dim range As New DateRange(promozioneCorrente.dataInizio, promozioneCorrente.dataFine)

      'carica tutte le aree nella quale è definita la promozione
      Using areeOccupate As New DevExpress.Xpo.XPCollection(Of CALTEVEX.COM.dati.promozioneArticolo)(articolo.Session, DevExpress.Data.Filtering.CriteriaOperator.Parse(ResourceStringResolver.GetString(358650635), articolo))
         For Each areaOccupata As CALTEVEX.COM.dati.promozioneArticolo In areeOccupate
            ' Rows whose group id equals the configured resource value never count as occupied.
            If areaOccupata.idGruppoOmogeneo = ResourceStringResolver.GetString(358647445) Then
               Continue For
            End If
            'se le date si intersecano
            If range.Overlaps(New DateRange(areaOccupata.idPromozione.dataInizio, areaOccupata.idPromozione.dataFine)) Then
               'la promozione che rappresenza occupa già questa area
               If promozioneCorrente.gid = areaOccupata.idPromozione.gid Then
                  ' The first overlapping row decides the result, and later rows are not examined.
                  Return MatchLevel.Promozione
               Else
                  'la promozione che rappresenta non applica tipi cliente per cui l'area va in conflitto
                  If promozioneCorrente.idTipoCliente Is Nothing Then
                     ' A promotion with no customer type conflicts with any other promotion whose
                     ' dates overlap.
                     Return MatchLevel.TipoCliente
                  Else
                     'la promozione che rappresenta applica un tipocliente ma può non applicarlo su tutti gli articoli.
                     If areaOccupata.idPromozione.idTipoCliente Is Nothing OrElse areaOccupata.idPromozione.idTipoCliente.gid = promozioneCorrente.idTipoCliente.gid Then
                        Return MatchLevel.TipoCliente
                     End If
                  End If
               End If
            End If
         Next
      End Using
      'se no trova nessuna intersezione è libero
      Return MatchLevel.Libero
   End Function

   ''' <summary>
   ''' restituisce true se uno dei periodi deve vien attivato con l'articolo e la prmozione
   ''' </summary>
   Friend Shared Function HasOverlappingPromotion(ByVal articolo As CALTEVEX.COM.dati.articolo, ByVal promozione As CALTEVEX.COM.dati.promozione) As Boolean
      Dim range As New DateRange(promozione.dataInizio, promozione.dataFine)
      ' This criterion takes the article and the promotion as parameters, and HasPromotionInPeriod
      ' uses the same one.
      Using areeOccupate As New DevExpress.Xpo.XPCollection(Of CALTEVEX.COM.dati.promozioneArticolo)(articolo.Session, DevExpress.Data.Filtering.CriteriaOperator.Parse(ResourceStringResolver.GetString(358707942), articolo, promozione))
         For Each areaOccupata As CALTEVEX.COM.dati.promozioneArticolo In areeOccupate
            If range.Overlaps(New DateRange(areaOccupata.idPromozione.dataInizio, areaOccupata.idPromozione.dataFine)) Then
               Return True
            End If
         Next
      End Using
      Return False
   End Function

   ''' <summary>
   ''' controlla se l'articolo è sulla promozione indicata nella aree o al range di date indicato
   ''' </summary>
   Friend Shared Function HasPromotionInPeriod(ByVal articolo As CALTEVEX.COM.dati.articolo, ByVal range As DateRange, ByVal promozione As CALTEVEX.COM.dati.promozione) As Boolean

      ' This matches HasOverlappingPromotion except that the caller supplies the range instead of
      ' the promotion's own dates.
      Using areeOccupate As New DevExpress.Xpo.XPCollection(Of CALTEVEX.COM.dati.promozioneArticolo)(articolo.Session, DevExpress.Data.Filtering.CriteriaOperator.Parse(ResourceStringResolver.GetString(358707942), articolo, promozione))
         For Each areaOccupata As CALTEVEX.COM.dati.promozioneArticolo In areeOccupate
            If range.Overlaps(New DateRange(areaOccupata.idPromozione.dataInizio, areaOccupata.idPromozione.dataFine)) Then
               Return True
            End If
         Next
      End Using
      Return False
   End Function


    Public Enum MatchLevel
        Libero
        Promozione
        TipoCliente
        sovrapposta
    End Enum
End Class
