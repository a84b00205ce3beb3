' Event handlers for a bulk article-edit form, each acting on every article in _articles.
' BuildPricePreview works out new purchase, sale and web prices for each article from the form's
' mode combos, spin edits, VAT check boxes and rounding combos. It collects the results and the
' rejected articles, then passes them to MassEditPreviewForm, which reports how many articles it
' updated. The other handlers check a lookup or ask for confirmation, pass one change to an
' ArticleBatchOperations method that returns a count, and then ask a closing question. On Yes,
' DialogResult becomes OK when the count is above zero and None otherwise, so these handlers close
' the form only when something changed.
Imports DevExpress.XtraEditors
Imports CALTEVEX.COM.dati

Partial Public NotInheritable Class ColumnSetupForm
    Inherits MainForm

    ''' <summary>
    ''' Builds the price preview in three blocks run in a fixed order: purchase, then sale, then
    ''' web. Sale mode 3 and web modes 3 and 4 read prices computed earlier for the same article, so
    ''' reordering the blocks changes their base prices.
    ''' </summary>
    Private Sub BuildPricePreview(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If ValidateInput() = False Then
            Exit Sub
        End If

        ' __lista collects articles that get at least one positive price. __errori collects both
        ' articles without a VAT code and articles with no usable price, and is shown only under
        ' the conditions after the loop.
        Dim __lista As New List(Of clsMassEditPreviewItem)
        Dim __errori As New List(Of clsMassEditErrorItem)
        Dim __descr As String = String.Empty
        Dim __iva As Decimal
        Dim __prezzoLV, __prezzoLVI, __prezzoNV, __prezzoNVI, __prezzoCV, __prezzoCVI As Decimal
        ' These counters decide how the error list is offered. A VAT failure shows it without
        ' asking, while discards alone lead to a Yes/No prompt.
        Dim __erroreIVA As Integer = 0
        Dim __articoloScartato As Integer = 0
        ' __numeroArticolo counts only articles that have a VAT code, so the progress text can end
        ' below the total. With 10 articles of which 2 lack a VAT code, the last message reads 8
        ' of 10.
        Dim __numeroArticolo, __numeroArticoli As Integer

        Startup.GetMainForm().ShowWaitForm()
        Startup.GetMainForm().SetWaitCaption(ResourceStringResolver.GetString(358896352))

        __numeroArticoli = Me._articles.Count
        __numeroArticolo = 0
        ' An article without idCodiceIVA is skipped before any price is worked out, because every
        ' branch below needs its VAT percentage.
        For Each __articolo As articolo In Me._articles
            If __articolo.idCodiceIVA Is Nothing Then
                __errori.Add(New clsMassEditErrorItem(__articolo, ResourceStringResolver.GetString(358896332)))
                __erroreIVA += 1
            Else
                ' __descr is rebuilt for each article, but it uses only form values. After the
                ' loop it holds the same notes text that is passed to the preview.
                __descr = String.Empty
                __numeroArticolo += 1
                Startup.GetMainForm().SetWaitDescription(String.Format(ResourceStringResolver.GetString(358693516), __numeroArticolo, __numeroArticoli))

                ' Decimal.MinValue marks a price as not set for this article. Being negative, it
                ' fails every "> 0" test below, both in the cross-channel branches and in the
                ' final keep-or-discard check.
                __prezzoLV = Decimal.MinValue
                __prezzoLVI = Decimal.MinValue
                __prezzoNV = Decimal.MinValue
                __prezzoNVI = Decimal.MinValue
                __prezzoCVI = Decimal.MinValue
                __prezzoCV = Decimal.MinValue

                __iva = __articolo.idCodiceIVA.Percentuale

                ' A purchase mode of 0 leaves the purchase prices at the sentinel. Only 1, 2 and 4
                ' have a branch, so any other value also leaves them unset.
                If CShort(Me.GetPurchasePriceModeCombo().EditValue) > 0 Then
                    Select Case CInt(Me.GetPurchasePriceModeCombo().EditValue)
                        Case 1
                            __descr = String.Format(ResourceStringResolver.GetString(358896156), Me.GetPurchasePriceSpinEdit().EditValue)

                            ' When the VAT box is ticked, the spin value is taken as the
                            ' VAT-inclusive price and the net price is derived from it. Otherwise
                            ' the value is the net price and the gross price is derived from it.
                            If Me.GetPurchasePriceVatCheckBox().Checked = True Then
                                __descr = __descr + ResourceStringResolver.GetString(358896208)
                                __prezzoLVI = CDec(Me.GetPurchasePriceSpinEdit().EditValue)
                                __prezzoLV = PriceMath.RemoveVat(__prezzoLVI, __iva)
                            Else
                                __prezzoLV = CDec(Me.GetPurchasePriceSpinEdit().EditValue)
                                __prezzoLVI = PriceMath.AddVatRounded(__prezzoLV, __iva)
                                PriceMath.AddVat(__prezzoLV, __iva)
                                __descr = __descr + ResourceStringResolver.GetString(358896195)
                            End If

                        Case 2
                            __descr = String.Format(ResourceStringResolver.GetString(358896050), Me.GetPurchasePriceSpinEdit().EditValue, ResourceStringResolver.GetString(358635765))
                            ' Mode 2 scales the article's stored purchase price by the spin
                            ' percentage through DateFormatter.ApplyPercentage, then adds VAT to
                            ' get the gross figure.
                            __prezzoLV = DateFormatter.ApplyPercentage(__articolo.prezzoAcquisto, CDec(Me.GetPurchasePriceSpinEdit().EditValue))
                            __prezzoLVI = PriceMath.AddVat(__prezzoLV, __iva)

                        Case 4
                            __descr = String.Format(ResourceStringResolver.GetString(358896125), Me.GetPurchasePriceSpinEdit().EditValue, ResourceStringResolver.GetString(358635765))
                            ' Mode 4 takes the article's stored listinoVendita, not the purchase
                            ' price, as the base for the percentage.
                            __prezzoLV = DateFormatter.ApplyPercentage(__articolo.listinoVendita, CDec(Me.GetPurchasePriceSpinEdit().EditValue))
                            __prezzoLVI = PriceMath.AddVat(__prezzoLV, __iva)

                    End Select
                End If

                ' The sale block works on the VAT-inclusive price __prezzoNVI. Each branch
                ' re-derives the net __prezzoNV from it with the article's VAT percentage.
                If CShort(Me.GetSalePriceModeCombo().EditValue) > 0 Then
                    Select Case CInt(Me.GetSalePriceModeCombo().EditValue)
                        Case 1
                            __descr = __descr + String.Format(ResourceStringResolver.GetString(358895916), Me.GetSalePriceSpinEdit().EditValue)

                            If Me.GetSalePriceVatCheckBox().Checked = True Then
                                __descr = __descr + ResourceStringResolver.GetString(358896208)
                                __prezzoNVI = CDec(Me.GetSalePriceSpinEdit().EditValue)
                                __prezzoNV = PriceMath.RemoveVat(__prezzoNVI, __iva)
                            Else
                                __prezzoNV = CDec(Me.GetSalePriceSpinEdit().EditValue)
                                __prezzoNVI = PriceMath.AddVat(__prezzoNV, __iva)
                                __descr = __descr + ResourceStringResolver.GetString(358896195)
                            End If

                        Case 2
                            __descr = __descr + String.Format(ResourceStringResolver.GetString(358895971), Me.GetSalePriceSpinEdit().EditValue, ResourceStringResolver.GetString(358635765))
                            ' Mode 2 applies the percentage to the article's current VAT-inclusive
                            ' sale list price.
                            __prezzoNVI = DateFormatter.ApplyPercentage(__articolo.listinoVenditaIvato, CDec(Me.GetSalePriceSpinEdit().EditValue))
                            __prezzoNV = PriceMath.RemoveVat(__prezzoNVI, __iva)

                        Case 3
                            __descr = __descr + String.Format(ResourceStringResolver.GetString(358895789), Me.GetSalePriceSpinEdit().EditValue, ResourceStringResolver.GetString(358635765))
                            ' This uses the purchase price from this run only if the purchase
                            ' block set one. Otherwise __prezzoLV is still Decimal.MinValue, so
                            ' the article's stored prezzoAcquistoIvato becomes the base.
                            If __prezzoLV > 0 Then
                                __prezzoNVI = DateFormatter.ApplyPercentage(__prezzoLVI, CDec(Me.GetSalePriceSpinEdit().EditValue))
                            Else
                                __prezzoNVI = DateFormatter.ApplyPercentage(__articolo.prezzoAcquistoIvato, CDec(Me.GetSalePriceSpinEdit().EditValue))
                            End If
                            __prezzoNV = PriceMath.RemoveVat(__prezzoNVI, __iva)
                    End Select

                    ' Index 0 means no rounding. Any other index is cast to PriceMath.RoundingMode
                    ' and applied to the gross sale price, and the net price is then recomputed so
                    ' the two stay consistent.
                    If Me.GetSalePriceRoundingComboBox().SelectedIndex > 0 Then
                        __descr = __descr + String.Format(ResourceStringResolver.GetString(358895835), CType(Me.GetSalePriceRoundingComboBox().SelectedIndex, PriceMath.RoundingMode), ResourceStringResolver.GetString(358635765))
                        __prezzoNVI = PriceMath.RoundToStep(__prezzoNVI, CType(Me.GetSalePriceRoundingComboBox().SelectedIndex, PriceMath.RoundingMode))
                        __prezzoNV = PriceMath.RemoveVat(__prezzoNVI, __iva)
                    End If
                End If

                ' The web prices follow the same pattern as the sale prices: the gross __prezzoCVI
                ' is computed first and the net __prezzoCV is derived from it.
                If CShort(Me.GetWebPriceModeCombo().EditValue) > 0 Then
                    Select Case CInt(Me.GetWebPriceModeCombo().EditValue)
                        Case 1
                            __descr = __descr + String.Format(ResourceStringResolver.GetString(358895635), Me.GetWebPriceSpinEdit().EditValue)

                            If Me.GetWebPriceVatCheckBox().Checked = True Then
                                __descr = __descr + ResourceStringResolver.GetString(358896208)
                                __prezzoCVI = CDec(Me.GetWebPriceSpinEdit().EditValue)
                                __prezzoCV = PriceMath.RemoveVat(__prezzoCVI, __iva)
                            Else
                                __descr = __descr + ResourceStringResolver.GetString(358896195)
                                __prezzoCV = CDec(Me.GetWebPriceSpinEdit().EditValue)
                                __prezzoCVI = PriceMath.AddVat(__prezzoCV, __iva)
                            End If

                        Case 2
                            __descr = __descr + String.Format(ResourceStringResolver.GetString(358895722), Me.GetWebPriceSpinEdit().EditValue, ResourceStringResolver.GetString(358635765))
                            __prezzoCVI = DateFormatter.ApplyPercentage(__articolo.listinoWebIvato, CDec(Me.GetWebPriceSpinEdit().EditValue))
                            __prezzoCV = PriceMath.RemoveVat(__prezzoCVI, __iva)

                        Case 3
                            __descr = __descr + String.Format(ResourceStringResolver.GetString(358899624), Me.GetWebPriceSpinEdit().EditValue, ResourceStringResolver.GetString(358635765))
                            ' As in the sale block, the purchase price from this run is used only
                            ' when it was set. Otherwise the article's stored prezzoAcquistoIvato
                            ' is the base.
                            If __prezzoLV > 0 Then
                                __prezzoCVI = DateFormatter.ApplyPercentage(__prezzoLVI, CDec(Me.GetWebPriceSpinEdit().EditValue))
                            Else
                                __prezzoCVI = DateFormatter.ApplyPercentage(__articolo.prezzoAcquistoIvato, CDec(Me.GetWebPriceSpinEdit().EditValue))
                            End If
                            __prezzoCV = PriceMath.RemoveVat(__prezzoCVI, __iva)

                        Case 4
                            __descr = __descr + String.Format(ResourceStringResolver.GetString(358899624), Me.GetWebPriceSpinEdit().EditValue, ResourceStringResolver.GetString(358635765))
                            ' Mode 4 builds on this run's sale price if the sale block produced
                            ' one, and otherwise on the article's stored listinoVenditaIvato.
                            If __prezzoNV > 0 Then
                                __prezzoCVI = DateFormatter.ApplyPercentage(__prezzoNVI, CDec(Me.GetWebPriceSpinEdit().EditValue))
                            Else
                                __prezzoCVI = DateFormatter.ApplyPercentage(__articolo.listinoVenditaIvato, CDec(Me.GetWebPriceSpinEdit().EditValue))
                            End If
                            __prezzoCV = PriceMath.RemoveVat(__prezzoCVI, __iva)

                    End Select

                    ' Web rounding changes the gross and net prices like sale rounding does, but
                    ' unlike sale rounding it adds nothing to __descr.
                    If Me.GetWebPriceRoundingComboBox().SelectedIndex > 0 Then
                        __prezzoCVI = PriceMath.RoundToStep(__prezzoCVI, CType(Me.GetWebPriceRoundingComboBox().SelectedIndex, PriceMath.RoundingMode))
                        __prezzoCV = PriceMath.RemoveVat(__prezzoCVI, __iva)
                    End If
                End If

                ' An article is kept if any one channel produced a positive price. The check uses
                ' the net purchase price and the gross sale and web prices. With all three modes
                ' at 0, every value stays at Decimal.MinValue, so the article is discarded.
                If __prezzoLV > 0 Or __prezzoNVI > 0 Or __prezzoCVI > 0 Then
                    __lista.Add(New clsMassEditPreviewItem(__articolo, __prezzoLV, __prezzoNVI, __prezzoCVI))
                Else
                    __errori.Add(New clsMassEditErrorItem(__articolo, ResourceStringResolver.GetString(358899677)))
                    __articoloScartato += 1
                End If
            End If
        Next

        Dim mostraErrori As Boolean = False

        ' The wait form is closed before any message box or dialog below is shown.
        Startup.GetMainForm().CloseWaitForm()

        ' A missing VAT code always opens the error list. If there are only discards, the user
        ' chooses whether to see it. When both kinds occur, the list shows both without asking.
        If __erroreIVA > 0 Then
            mostraErrori = True
        ElseIf __articoloScartato > 0 Then
            If XtraMessageBox.Show(ResourceStringResolver.GetString(358899493), ResourceStringResolver.GetString(358899560), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                mostraErrori = True
            End If
        End If

        If mostraErrori = True Then
            Using __dlg As New MassEditErrorForm(__errori)
                __dlg.ShowDialog(Me)
            End Using
        End If

        ' No preview opens when every article was rejected. The three flags tell the preview which
        ' channels had a mode above 0.
        If __lista.Count > 0 Then
            Using __dlg As New MassEditPreviewForm(__lista, Me.GetPurchasePriceModeCombo().EditValue > 0, Me.GetSalePriceModeCombo().EditValue > 0, Me.GetWebPriceModeCombo().EditValue > 0)

                __dlg.SetNotes(__descr)

                ' DialogResult changes only after the preview returns OK and the user answers Yes.
                ' If the preview reported no updates, DialogResult None keeps the form open.
                If __dlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    If XtraMessageBox.Show(ResourceStringResolver.GetString(358899521), ResourceStringResolver.GetString(358899344), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        If __dlg.GetUpdatedCount() > 0 Then
                            Me.DialogResult = Windows.Forms.DialogResult.OK
                        Else
                            Me.DialogResult = Windows.Forms.DialogResult.None
                        End If
                    End If

                End If
            End Using
        End If

    End Sub

    ''' <summary>
    ''' Needs a VAT code to be chosen, then asks for confirmation before ApplyVatCode receives the
    ''' articles, the chosen code, the price-type radio value and the rounding mode from the combo
    ''' index.
    ''' </summary>
    Private Sub ApplySelectedUpdate(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Me.GetVatCodeLookUp().EditValue Is Nothing Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358899446), ResourceStringResolver.GetString(358720189), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.GetVatCodeLookUp().Focus()
            Exit Sub
        End If

        If XtraMessageBox.Show(ResourceStringResolver.GetString(358899404), ResourceStringResolver.GetString(358899240), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        Dim __cont As Integer = ArticleBatchOperations.ApplyVatCode(Me._articles, CType(Me.GetVatCodeLookUp().EditValue, Guid), Me.GetPriceTypeRadioGroup().EditValue.ToString, CType(Me.GetVatRoundingComboBox().SelectedIndex, PriceMath.RoundingMode))

        ' This closing question repeats in each batch handler. Yes closes the form with OK only if
        ' __cont shows at least one article changed. None keeps it open, as does No.
        If XtraMessageBox.Show(ResourceStringResolver.GetString(358899200), ResourceStringResolver.GetString(358899283), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            If __cont > 0 Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Else
                Me.DialogResult = Windows.Forms.DialogResult.None
            End If
        End If


    End Sub

    Private Sub UpdateControlEnabledState(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The VAT rounding combo is disabled only when the price-type radio holds the value
        ' matching this resource string, and enabled for every other choice.
        Me.GetVatRoundingComboBox().Enabled = Not Me.GetPriceTypeRadioGroup().EditValue.ToString = ResourceStringResolver.GetString(358647653)
    End Sub

    ''' <summary>
    ''' Asks for confirmation before checking the department lookup, then assigns the chosen
    ''' department to every article through AssignDepartment.
    ''' </summary>
    Private Sub RemoveSelectedItem(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If XtraMessageBox.Show(ResourceStringResolver.GetString(358899273), ResourceStringResolver.GetString(358899240), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        If Me.GetDepartmentLookUp().EditValue Is Nothing Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358899088), ResourceStringResolver.GetString(358899157), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.GetDepartmentLookUp().Focus()
            Exit Sub
        End If

        Dim __cont As Integer = ArticleBatchOperations.AssignDepartment(Me._articles, CType(Me.GetDepartmentLookUp().EditValue, Guid))

        If XtraMessageBox.Show(ResourceStringResolver.GetString(358899200), ResourceStringResolver.GetString(358899283), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            If __cont > 0 Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Else
                Me.DialogResult = Windows.Forms.DialogResult.None
            End If
        End If

    End Sub

    Private Sub RemoveItemsByCheckbox(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If XtraMessageBox.Show(ResourceStringResolver.GetString(358898993), ResourceStringResolver.GetString(358899240), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        ' The check box state is applied as given, so an unticked box sets the flag to False on
        ' the articles.
        Dim __cont As Integer = ArticleBatchOperations.SetOutOfAssortment(Me._articles, Me.GetOutOfAssortmentCheckBox().Checked)

        If XtraMessageBox.Show(ResourceStringResolver.GetString(358899200), ResourceStringResolver.GetString(358899283), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            If __cont > 0 Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Else
                Me.DialogResult = Windows.Forms.DialogResult.None
            End If
        End If

    End Sub

    Private Sub DeleteByGuid(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' An empty season selection does not stop the handler. It asks an extra question, and on
        ' Yes AssignSeason is still called with the lookup empty.
        If Me.GetSeasonLookUp().EditValue Is Nothing Then
            If XtraMessageBox.Show(ResourceStringResolver.GetString(358898949), ResourceStringResolver.GetString(358899011), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
        End If


        If XtraMessageBox.Show(ResourceStringResolver.GetString(358898875), ResourceStringResolver.GetString(358899240), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        Dim __cont As Integer = ArticleBatchOperations.AssignSeason(Me._articles, CType(Me.GetSeasonLookUp().EditValue, Guid))

        If XtraMessageBox.Show(ResourceStringResolver.GetString(358899200), ResourceStringResolver.GetString(358899283), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            If __cont > 0 Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Else
                Me.DialogResult = Windows.Forms.DialogResult.None
            End If
        End If
    End Sub

    Private Sub ApplyValueUpdate(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The confirmation text includes the quantity, so the user sees the amount before
        ' AdjustStock applies it to every article.
        If XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358898823), Me.GetQuantitySpinEdit().EditValue), ResourceStringResolver.GetString(358899240), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        Dim __cont As Integer = ArticleBatchOperations.AdjustStock(Me._articles, CDec(Me.GetQuantitySpinEdit().EditValue))

        If XtraMessageBox.Show(ResourceStringResolver.GetString(358899200), ResourceStringResolver.GetString(358899283), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            If __cont > 0 Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Else
                Me.DialogResult = Windows.Forms.DialogResult.None
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets DialogResult to Cancel, which closes the modal form without the OK result the batch
    ''' handlers set after a change.
    ''' </summary>
    Private Sub CancelDialog(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub RemoveByGuidFromList(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Without a chosen supplier, the handler only shows an information message and returns. It
        ' does not move focus to the lookup, unlike the VAT and department handlers.
        If Me.GetSupplierLookUp().EditValue Is Nothing Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358898911), ResourceStringResolver.GetString(358898732), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If XtraMessageBox.Show(ResourceStringResolver.GetString(358898693), ResourceStringResolver.GetString(358899240), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        Dim __cont As Integer = ArticleBatchOperations.AssignSupplier(Me._articles, CType(Me.GetSupplierLookUp().EditValue, Guid))

        If XtraMessageBox.Show(ResourceStringResolver.GetString(358899200), ResourceStringResolver.GetString(358899283), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            If __cont > 0 Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Else
                Me.DialogResult = Windows.Forms.DialogResult.None
            End If
        End If
    End Sub

    Private Sub ImportItems(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The web category comes from a separate picker dialog. If that dialog is closed with any
        ' result other than OK, nothing is assigned and no closing question is asked.
        Using __dlg As New WebCategoryPickerForm
            If __dlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                Dim __cont As Integer = ArticleBatchOperations.AssignWebCategory(Me._articles, __dlg.GetSelectedId())

                If XtraMessageBox.Show(ResourceStringResolver.GetString(358899200), ResourceStringResolver.GetString(358899283), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    If __cont > 0 Then
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                    Else
                        Me.DialogResult = Windows.Forms.DialogResult.None
                    End If
                End If

            End If
        End Using
    End Sub

End Class
