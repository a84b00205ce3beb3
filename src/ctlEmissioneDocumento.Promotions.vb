Imports CaltevexCom.tmp
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports CALTEVEX.COM
Imports CALTEVEX.COM.dati
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.Utils
Imports DevExpress.Data

Partial Public Class ctlEmissioneDocumento
    Inherits XtraUserControl
    Implements IActivatable

    ''' <summary>
    ''' aggiorna le promozioni e il gruppo di riga quando viene inserito un nuovo articolo
    ''' </summary>
    ''' <param name="tmp">documento temporaneo</param>
    ''' <param name="art">articolo</param>
    ''' <remarks></remarks>
    Private Sub AddArticleLine(ByVal tmp As tmpDoc, ByVal art As articolo)
        ' Stays Guid.Empty when _articlePromotions does not hold exactly one entry, so all
        ' such articles share the batch keyed by Guid.Empty, with the flag left False.
        Dim mgid As Guid
        'se è un articolo di un gruppo  promo
        If HasSinglePromotion(art) Then
            Dim x As Boolean = False 'flag per indicare che è ad importo
            ' With exactly one promotion, a mix-match one keys the batch by the promotion gid,
            ' so different articles of that promotion share a batch. Otherwise the article's
            ' own gid is the key.
            If _articlePromotions.Count = 1 Then
                'solo in questo caso me importo del mixmatch ....
                'altrimenti se potrei anche trovate un altra promo che non
                'è mixmatch e meglio non considerare me......
                If _articlePromotions(0).idPromozione.mixMatch Then
                    mgid = CType(_articlePromotions(0).idPromozione, BASE_ALL).gid
                    x = True
                Else
                    mgid = CType(art, BASE_ALL).gid 'sopra l'id articolo
                    x = False
                End If
            End If

            ' An existing key reuses its batch. A new batch gets its flag set and is cached
            ' before the row update, so the update can find it.
            If _cache.ContainsKey(mgid) Then
                'ho già questo gruppo , stesso promo
                UpdatePromoRow(art, tmp)
            Else
                'nuovo gruppo
                Dim g As New DocumentBatch()
                g.SetActive(x)
                _cache.Add(mgid, g)
                UpdatePromoRow(art, tmp)
            End If
        Else 'caso normale (non promo o non gruppo)
            Dim prom As Integer = GetLoyaltyPoints(art)
            If prom > 0 Then
                ' Only negative quantities are refused. A zero quantity still records a coupon
                ' line, and the return exits before anything is added.
                If tmp.qta < 0 Then
                    'promo non ammessa per i resi
                    XtraMessageBox.Show("promo non ammessa per i resi", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If

                ' CInt rounds a fractional quantity to the nearest even integer, e.g. 2.5
                ' becomes 2 and 3.5 becomes 4.
                _couponLines.Add(New CouponLine(tmp, prom, CInt(tmp.qta)))
            End If
        End If
    End Sub

    ''' <summary>
    ''' SE L'ARTICOLO FA PARTE DI UNA PROMOZIONE RESTITUISCE QUEST'ULTIMA ALTRIMENTI NULL
    ''' </summary>
    ''' <param name="art">articolo </param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function FindPromotion(ByVal art As articolo) As promozione

        If art Is Nothing Then
            Return Nothing
        End If
        ' This replaces the filter on the shared collection, and ComputeDiscount does the
        ' same. Zero or several matches give Nothing.
        _activePromotions.Filter = CriteriaOperator.Parse("articolo=?", art)
        'dando per scontato che un articolo appartenga a 
        'al massimo una promo alla volta....
        If _activePromotions.Count = 1 Then
            Return _activePromotions(0).idPromozione
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' SE L'ARTICOLO FA PARTE DI UNA PROMOZIONE RESTITUISCE QUEST'ULTIMA ALTRIMENTI NULL
    ''' </summary>
    ''' <param name="idArt">guid articolo </param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function FindPromotionByKey(ByVal idArt As Guid) As promozione
        Return FindPromotion(GetMainSession().GetObjectByKey(Of articolo)(idArt))
    End Function

    Private Function ComputeDiscount(ByVal art As articolo, ByVal qta As Decimal) As LineAmount
        ' Needs _customer to be set when the promotion has a customer type or is card-only,
        ' because both checks read it.
        _activePromotions.Filter = CriteriaOperator.Parse("articolo=?", art)
        Dim p As promozione
        If _activePromotions.Count = 1 Then
            p = _activePromotions(0).idPromozione
            If p IsNot Nothing Then

                ' A promotion without a customer type applies to everyone. Otherwise the types
                ' must match, or a zero line carrying the promotion gid is returned.
                If p.idTipoCliente Is Nothing OrElse (CType(p.idTipoCliente, BASE_ALL).gid = CType(_customer.idTipoCliente, BASE_ALL).gid) Then

                    If p.soloConTessera Then
                        ' At 99 or below, the card-only promotion gives nothing, but the
                        ' promotion gid is kept as the parent key.
                        If _customer.idCliente > 99 Then
                            Return CalculateDiscount(p, _activePromotions(0), qta)
                        End If
                        Dim noCard As New LineAmount()
                        noCard.SetKey(Guid.Empty)
                        noCard.SetAmount(Decimal.Zero)
                        noCard.SetParentKey(CType(p, BASE_ALL).gid)
                        Return noCard
                    End If
                    Return CalculateDiscount(p, _activePromotions(0), qta)

                Else
                    'ID TIPO CLIENTE diversi
                    Return New LineAmount(Guid.Empty, Decimal.Zero, CType(p, BASE_ALL).gid)
                End If
            Else
                'articolo privo del link associato verso la tabells promozione articolo ..
                Dim er2 As New ErrorReporter("promozione", Nothing, "articolo senza promo")
                er2.ShowErrorDialog(True)
                Return New LineAmount()
            End If
        Else
            ' Reached when the active collection has zero or several matches.
            _alternatePromotions.Filter = CriteriaOperator.Parse("articolo=?", art)
            If _alternatePromotions.Count = 1 Then
                'OK qua l'articolo che si sta considerando su accodare fa 
                'parte di un gruppo promoziale ad importo stabilito...
                'quindi imposto come gruppo lo prendo dal primo articolo inserito
                'e metto l'importo a zero per memorizzare un valore nullo
                If _alternatePromotions(0).idPromozione.mixMatch Then
                    ' Keyed by the promotion gid with a zero amount, so the article joins its
                    ' mix-match group without adding money.
                    Dim mixLine As New LineAmount(CType(_alternatePromotions(0).idPromozione, BASE_ALL).gid, Decimal.Zero)
                    mixLine.SetIsVisible(True)
                    Return mixLine
                Else
                    Dim plainLine As New LineAmount()
                    plainLine.SetIsVisible(True)
                    Return plainLine
                End If

            Else
                'OK non c'è promo quindì non faccio niente
                Return New LineAmount()
            End If
        End If

    End Function

End Class
