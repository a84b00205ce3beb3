' Creates and maintains one default discount record per producer, each with no merceologica and
' all ten discount slots at zero. EnsureDiscountsForProducers adds the record only where the
' lookup finds none, and RemoveDuplicateDiscounts trims each producer's matches down to the first
' one. GetDiscountValue reads one slot through a property name built from the merceologica's
' position in ColorGuidCatalog. The display mode is kept in ValueStore as a Short.
Partial Public NotInheritable Class SalesDiscounts
   ''' <summary>
   ''' salva un nuovo sconto
   ''' </summary>
   Friend Shared Sub CreateDefaultDiscount(ByRef xpoSession As DevExpress.Xpo.Session, ByRef produttore As CALTEVEX.COM.dati.produttori)
      ' The record is bound to the caller's session, so Save below persists it through that
      ' session's data layer.
      Dim nuovoSconto As New CALTEVEX.COM.dati.sconto(xpoSession)

      nuovoSconto.produttore = produttore
      nuovoSconto.merceologica = Nothing
      ' Each record gets a fresh identifier, so repeated calls create separate rows rather than
      ' updating one.
      nuovoSconto.gid = Guid.NewGuid()
      nuovoSconto.sconto1 = 0
      nuovoSconto.sconto2 = 0
      nuovoSconto.sconto3 = 0
      nuovoSconto.sconto4 = 0
      nuovoSconto.sconto5 = 0
      nuovoSconto.sconto6 = 0
      nuovoSconto.sconto7 = 0
      nuovoSconto.sconto8 = 0
      nuovoSconto.sconto9 = 0
      nuovoSconto.sconto10 = 0
      ' Creation and last-modified times both start at the moment of creation.
      nuovoSconto.dataCreazione = Date.Now
      nuovoSconto.dataUltimaModifica = Date.Now

      nuovoSconto.Save()
   End Sub

   ''' <summary>
   ''' esegue una transazione che crea per ogni produttore uno sconto non associato a nessuna merceologica
   ''' </summary>
   Friend Shared Sub EnsureDiscountsForProducers()
      ' A parameterless Session uses XPO's default data layer, not the caller's session.
      Using xpoSession As New DevExpress.Xpo.Session
         Using produttori As New DevExpress.Xpo.XPCollection(Of CALTEVEX.COM.dati.produttori)(xpoSession)
            Dim scontoProduttore As CALTEVEX.COM.dati.sconto
            For Each produttoreCorrente As CALTEVEX.COM.dati.produttori In produttori
               ' FindObject returns the first match or Nothing, so only producers without a match
               ' get a new record, and running the method again adds nothing for them.
               scontoProduttore = xpoSession.FindObject(Of CALTEVEX.COM.dati.sconto)(DevExpress.Data.Filtering.CriteriaOperator.Parse(ResourceStringResolver.GetString(358701945), produttoreCorrente))

               If scontoProduttore Is Nothing Then
                  scontoProduttore = New CALTEVEX.COM.dati.sconto(xpoSession)
                  scontoProduttore.produttore = produttoreCorrente
                  scontoProduttore.merceologica = Nothing
                  scontoProduttore.gid = Guid.NewGuid()
                  scontoProduttore.dataCreazione = Date.Now
                  scontoProduttore.dataUltimaModifica = Date.Now
                  ' These are the same zeroed slots that CreateDefaultDiscount sets, so both paths
                  ' produce equivalent defaults.
                  scontoProduttore.sconto1 = 0
                  scontoProduttore.sconto2 = 0
                  scontoProduttore.sconto3 = 0
                  scontoProduttore.sconto4 = 0
                  scontoProduttore.sconto5 = 0
                  scontoProduttore.sconto6 = 0
                  scontoProduttore.sconto7 = 0
                  scontoProduttore.sconto8 = 0
                  scontoProduttore.sconto9 = 0
                  scontoProduttore.sconto10 = 0

                  scontoProduttore.Save()
               End If
            Next
         End Using
      End Using
   End Sub

   ''' <summary>
   ''' cancella gli sconti doppi 
   ''' </summary>
   Friend Shared Sub RemoveDuplicateDiscounts()
      Using xpoSession As New DevExpress.Xpo.Session
         Using produttori As New DevExpress.Xpo.XPCollection(Of CALTEVEX.COM.dati.produttori)(xpoSession)
            For Each produttoreCorrente As CALTEVEX.COM.dati.produttori In produttori
               Using sconti As New DevExpress.Xpo.XPCollection(Of CALTEVEX.COM.dati.sconto)(xpoSession, DevExpress.Data.Filtering.CriteriaOperator.Parse(ResourceStringResolver.GetString(358701945), produttoreCorrente))
                  If sconti.Count > 1 Then
                     ' Runs down to index 1, so the record at index 0 is kept; with three matches,
                     ' indexes 2 and 1 are deleted.
                     For index As Integer = sconti.Count - 1 To 1 Step -1
                        sconti(index).Delete()
                     Next
                  End If
               End Using
            Next
         End Using
      End Using
   End Sub

   ''' <summary>
   ''' restituisce il valore di uno sconto per la merceologica che gli viene passata
   ''' </summary>
   ''' <param name="sconto">oggetto sconto da cui estrarre la grandezza</param>
   ''' <param name="idMerceologica">id della merceologica che ci interessa</param>
   ''' <returns>il valore dello sconto</returns>
   Friend Shared Function GetDiscountValue(ByVal sconto As CALTEVEX.COM.dati.sconto, ByVal idMerceologica As Guid) As Decimal
      ' A null discount is rejected before any lookup is attempted.
      If sconto Is Nothing Then Throw New ArgumentException(ResourceStringResolver.GetString(358705582))
      'calcolo indice
      Dim indice As Integer = ColorGuidCatalog.GetGuidPosition(idMerceologica)

      'indice fuori range
      If indice < 0 Then Throw New Exception(ResourceStringResolver.GetString(358705542))


      ' The slot name is the resource prefix followed by the position, so position 3 gives the
      ' prefix followed by "3".
      Dim nomeProprieta As String = ResourceStringResolver.GetString(358705618) & CStr(indice)

      Dim risultato As Decimal
      Try
         ' GetMemberValue returns an Object, which is converted implicitly to Decimal here.
         risultato = sconto.GetMemberValue(nomeProprieta)
      Catch ex As Exception
         Throw
      End Try
      Return risultato

   End Function

   Friend Shared Function LoadDisplayMode() As DisplayMode
      Dim val As Short = 0
      Return ValueStore.LoadShort(ResourceStringResolver.GetString(358705607), val)
   End Function

   Friend Shared Sub SaveDisplayMode(ByVal priorita As DisplayMode)
      ' The enum's underlying type is Short, so this widening keeps the exact stored number.
      Dim v As Short = priorita
      ValueStore.SaveShort(ResourceStringResolver.GetString(358705607), v)
   End Sub

   ' Stored as a Short (SaveDisplayMode); 0, the unset value, is Standard.
   Public Enum DisplayMode As Short
       ''' <summary>
       ''' Members take the implicit values 0 through 12, and these numbers are persisted, so
       ''' inserting or reordering members changes the meaning of stored values.
       ''' </summary>
       Standard
       Extended
       CashRegister
       No
       Disabled
       barcodeGS1
       chnegozio
       nascondi
       canada
       Alternative
       ListinoCliente
       NProdottiNPunti
       Customer
   End Enum

   ' How the discount dialog applies an amount (DiscountDialog2.verificaImporto).
   Public Enum DiscountMode
       scontoListino
   End Enum
End Class
