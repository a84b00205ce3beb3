' Creates and saves price-list rows (listinoArticolo) that link an article to a price list, each
' with a new guid and the current time as creation and last-change stamps. Two methods take a
' gross price from the caller and compute the net from it with the row's VAT percentage. The third
' copies an existing row's prices onto another article.
#Region "Proxy Host Server formato Fiscale"
Public NotInheritable Class PriceListArticleFactory

    Friend Shared Sub AddPriceListArticle(ByVal ll As CALTEVEX.COM.dati.listino,
                               ByVal a As CALTEVEX.COM.dati.articolo,
                               ByVal prezzoIVA As Decimal,
                               ByVal iva As CALTEVEX.COM.dati.codiciIVA,
                               ByVal reparto As CALTEVEX.COM.dati.Dipartimenti)

        Dim s As New CALTEVEX.COM.dati.listinoArticolo(ll.Session)
        s.gid = System.Guid.NewGuid
        s.dataCreazione = Date.Now
        s.dataUltimaModifica = Date.Now
        s.idListino = ll
        s.idArticolo = a
        ' A Nothing VAT code or department falls back to the article's own, so callers pass
        ' Nothing to keep the article's defaults.
        If iva Is Nothing Then
            s.idIva = a.idCodiceIVA
        Else
            s.idIva = iva
        End If

        If reparto Is Nothing Then
            s.idRepartoCassa = a.idDipartimento
        Else
            s.idRepartoCassa = reparto
        End If

        ' The gross is rounded first (12.345 becomes 12.35), so netto is derived from the stored
        ' gross rather than from the raw input.
        s.ivato = Math.Round(prezzoIVA, 2, MidpointRounding.AwayFromZero)
        s.netto = PriceMath.RemoveVat(s.ivato, s.idIva.Percentuale)
        s.Save()

    End Sub

    Friend Shared Sub AddDiscountedPriceListArticle(ByVal ll As CALTEVEX.COM.dati.listino,
                               ByVal a As CALTEVEX.COM.dati.articolo,
                               ByVal prezzoIVA As Decimal,
                               ByVal sconto As PriceMath.RoundingMode,
                               ByVal iva As CALTEVEX.COM.dati.codiciIVA,
                               ByVal reparto As CALTEVEX.COM.dati.Dipartimenti)

        Dim s As New CALTEVEX.COM.dati.listinoArticolo(ll.Session)
        s.gid = System.Guid.NewGuid
        s.dataCreazione = Date.Now
        s.dataUltimaModifica = Date.Now
        s.idListino = ll
        s.idArticolo = a
        If iva Is Nothing Then
            s.idIva = a.idCodiceIVA
        Else
            s.idIva = iva
        End If

        If reparto Is Nothing Then
            s.idRepartoCassa = a.idDipartimento
        Else
            s.idRepartoCassa = reparto
        End If

        ' The gross comes from the article's listinoVenditaIvato: SubtractPercent gets the negated
        ' prezzoIVA, RoundToStep applies sconto to that result, and the value is then rounded to
        ' two decimals.
        s.ivato = Math.Round(PriceMath.RoundToStep(PriceMath.SubtractPercent(a.listinoVenditaIvato, -prezzoIVA), sconto), 2, MidpointRounding.AwayFromZero)
        s.netto = PriceMath.RemoveVat(s.ivato, s.idIva.Percentuale)
        s.Save()

    End Sub

    Friend Shared Sub CopyPriceListArticle(ByVal a As CALTEVEX.COM.dati.articolo, ByVal ll As CALTEVEX.COM.dati.listinoArticolo)

        Dim s As New CALTEVEX.COM.dati.listinoArticolo(a.Session)
        s.gid = System.Guid.NewGuid
        s.dataCreazione = Date.Now
        s.dataUltimaModifica = Date.Now
        s.idListino = ll.idListino

        s.idArticolo = a
        ' VAT and department come from the target article, while ivato and netto are copied
        ' unchanged from ll rather than recomputed.
        s.idIva = a.idCodiceIVA
        s.idRepartoCassa = a.idDipartimento

        s.ivato = ll.ivato
        s.netto = ll.netto

        s.Save()

    End Sub

End Class
#End Region
