' Works out the discount a promotion grants to a document line, and re-checks a promotion's items
' when an article is entered. CalculateDiscount branches on the promotion subtype. For the
' count-based kinds it sums the quantities of tmpDoc rows read through the secondary session. It
' returns a LineAmount holding a grouping key, the discount and, in most branches, the promotion
' key. FilterPromoArticles sets a filter on the shared _alternatePromotions collection that is
' still in place after it returns. CheckPromotionForArticle looks the promotion up by article key
' and passes it on to checkPromoItems.
Imports dn_crypt
Imports CALTEVEX.COM
Imports CALTEVEX.COM.dati
Imports System.Drawing.Printing
Imports dnINILib
Imports dnGetAssociatedIcon
Imports CaltevexCom.tmp
Imports DevExpress.Data.Filtering


Partial Public Class ctlEmissioneDocumento
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements IActivatable

    ''' <summary>
    ''' Subtype 0 always applies the article's discount, subtype 1 needs a minimum piece count and
    ''' subtype 2 needs a trigger count; any other subtype reports an error.
    ''' </summary>
    Private Function CalculateDiscount(promo As promozione, promoArticle As promozioneArticolo, addedQty As Decimal) As LineAmount
        Select Case promo.subTipo
            Case 0
                ' Applies unconditionally, with an empty grouping key and no promotion key.
                Return New LineAmount(System.Guid.Empty, promoArticle.sconto)

            Case 1

                If promo.mixMatch = False Then
                    ' Counts only rows of this same article, plus addedQty; for example stored
                    ' rows of 2 and 1 pieces plus 1 added gives 4, which meets a minPezzi of 3.
                    Dim qty As Decimal = (From xx As tmpDoc In New DevExpress.Xpo.XPQuery(Of tmpDoc)(GetSecondarySession())
                                          Where xx.gidArticolo = promoArticle.idArticolo.gid
                                          Select xx).Sum(Function(x) x.qta) + addedQty

                    If qty >= promo.minPezzi Then
                        Dim s As New LineAmount(Guid.Empty, promoArticle.sconto, promo.gid)
                        s.SetIsEnabled(True)
                        Return s
                    End If
                Else

                    ' With mixMatch the count covers every row tagged with this promotion, so
                    ' different articles add up together towards minPezzi.
                    Dim qty As Decimal = (From xx As tmpDoc In New DevExpress.Xpo.XPQuery(Of tmpDoc)(GetSecondarySession())
                                          Where xx.gidPromo = promo.gid
                                          Select xx).Sum(Function(x) x.qta) + addedQty

                    If qty >= promo.minPezzi Then
                        ' The promotion key is also passed as the grouping key, so mix-match lines
                        ' share one group whether or not the threshold is met.
                        Dim s As New LineAmount(promo.gid, promoArticle.sconto, promo.gid)
                        s.SetIsEnabled(True)
                        Return s
                    End If

                    Return New LineAmount(promo.gid, 0, promo.gid)

                End If

                ' Reached only when the non-mixMatch count stays below minPezzi, giving a zero
                ' discount.
                Return New LineAmount(Guid.Empty, 0, promo.gid)


            Case 2

                ' With no homogeneous group id the line gets no discount, only the promotion key
                ' as grouping key.
                If promoArticle.idGruppoOmogeneo = String.Empty Then

                    Return New LineAmount(promo.gid, 0)

                Else


                    If promo.mixMatch Then

                        ' Unlike subtype 1, addedQty is not added here, so only stored rows are
                        ' compared with minPezziTrigger.
                        Dim qty As Decimal = (From xx As tmpDoc In New DevExpress.Xpo.XPQuery(Of tmpDoc)(GetSecondarySession())
                                              Where xx.gidPromo = promo.gid
                                              Select xx).Sum(Function(x) x.qta)

                        If qty >= promo.minPezziTrigger Then
                            Return New LineAmount(System.Guid.Empty, promoArticle.sconto, promo.gid)
                        Else
                            Return New LineAmount(System.Guid.Empty, 0, promo.gid)
                        End If

                    Else


                        ' Each article of the promotion is checked on its own, and the first one
                        ' reaching the trigger count grants the discount; counts are not summed
                        ' across articles.
                        For Each ex As promozioneArticolo In From xx As promozioneArticolo In _alternatePromotions
                                            Where xx.idPromozione.gid = promo.gid

                            Dim qty As Decimal = (From xx As tmpDoc In New DevExpress.Xpo.XPQuery(Of tmpDoc)(GetSecondarySession())
                                                  Where xx.gidArticolo = ex.idArticolo.gid
                                                  Select xx).Sum(Function(x) x.qta)

                            If qty >= promo.minPezziTrigger Then
                                Return New LineAmount(System.Guid.Empty, promoArticle.sconto, promo.gid)
                            End If
                        Next

                        Return New LineAmount(System.Guid.Empty, 0, promo.gid)

                    End If

                End If

                For Each ex As promozioneArticolo In From xx As promozioneArticolo In _alternatePromotions
                                    Where xx.idPromozione.gid = promo.gid

                    Dim qty As Decimal = (From xx As tmpDoc In New DevExpress.Xpo.XPQuery(Of tmpDoc)(GetSecondarySession())
                                          Where xx.gidArticolo = ex.idArticolo.gid
                                          Select xx).Sum(Function(x) x.qta)

                    If qty >= promo.minPezziTrigger Then
                        Return New LineAmount(System.Guid.Empty, promoArticle.sconto)
                    End If

                Next


                Return New LineAmount(Guid.Empty, 0)

            Case Else
                ' After the error dialog, control falls through to return an empty LineAmount.
                Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358742312), Nothing, ResourceStringResolver.GetString(358742384))
                reporter.SetDetails("caso non implementato: " & CInt(promo.subTipo))
                reporter.ShowErrorDialog(True)

        End Select

        Return New LineAmount()
    End Function

    Private Sub FilterPromoArticles(ByRef doc As tmpDoc)
        _alternatePromotions.Filter = CriteriaOperator.Parse("idArticolo=?", doc.gidArticolo)
        ' Items are checked only when exactly one promotion row matches the article; zero or
        ' several matches leave them unchecked.
        If _alternatePromotions.Count = 1 Then
            checkPromoItems(_alternatePromotions(0).idPromozione)
        End If
    End Sub

    Private Sub CheckPromotionForArticle(ByRef doc As tmpDoc)
        Dim promo As promozione = FindPromotionByKey(doc.gidArticolo)

        ' When no promotion is found for the article, nothing is checked.
        If promo Is Nothing Then
        Else
            checkPromoItems(promo)
        End If
    End Sub
End Class
