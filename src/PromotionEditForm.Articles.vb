' Handles the article pages of a promotion edit form: it turns articles picked in a selection
' dialog into promotion-article records in the form's data session, deletes selected rows, and
' keeps price and discount in step during grid edits. Every change follows the same order: create
' or delete objects in DataSession, save them, commit if the session is a UnitOfWork or
' NestedUnitOfWork, then add to or reload the bound list. Priced articles go into GetItemSources
' and prize articles into GetPromotionList, and the two grids read from those lists. Other
' handlers fill a default text, print the promotion and set the sub-type from checkboxes. One
' handler saves the order grid layout after customization, after a license check.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Xpo

Partial Public NotInheritable Class PromotionEditForm
    Inherits ToolbarForm

#Region "promozioni articoli"
    ''' <summary>
    ''' Takes articles matching ArticleStock.ExcludedOrNotSoldCriteria, checks each one against the
    ''' current promotion, and builds a priced promotion-article for each free one. The Using blocks
    ''' dispose the collection and the dialog on every exit path. A selected id that no longer
    ''' resolves to an article in the session is skipped without a message.
    ''' </summary>
    Private Sub AddArticlesWithPricing(sender As Object, e As EventArgs) Handles _saveButton2.Click
        Dim articoli As New DevExpress.Xpo.XPCollection(Me.DataSession, GetType(CALTEVEX.COM.dati.articolo), ArticleStock.ExcludedOrNotSoldCriteria())
        Using articoli
            Using selezione As New ArticleSelectionForm2(articoli, True)
                If (selezione.ShowDialog(Me) = Windows.Forms.DialogResult.OK) Then
                    ' A Nothing id list counts as no selection and ends the handler with a warning
                    ' before anything is created.
                    If (selezione.SelectedIds() Is Nothing) Then
                        XtraMessageBox.Show(ResourceStringResolver.GetString(358908057), ResourceStringResolver.GetString(358721571), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Warning)
                        Exit Sub
                    End If

                    ' Rejected articles are gathered here so that all conflicts appear together
                    ' once the loop and the commit are done.
                    Dim articoliErrati As New List(Of CaltevexCom.clsPromozioniErroriDiInserimento)()

                    For Each uniqueIdArticolo As Guid In selezione.SelectedIds()
                        Dim objArticolo As CALTEVEX.COM.dati.articolo = Me.DataSession.GetObjectByKey(Of CALTEVEX.COM.dati.articolo)(uniqueIdArticolo)
                        If objArticolo IsNot Nothing Then
                            ' Only articles with MatchLevel.Libero are added. Every other level is
                            ' collected with its reason text and shown in one dialog after the
                            ' commit.
                            Dim codiceErroreInserimentoElemento As PromotionPrinter.MatchLevel = PromotionPrinter.GetMatchLevel(objArticolo, Me.CurrentPromotion)
                            If (codiceErroreInserimentoElemento = PromotionPrinter.MatchLevel.Libero) Then
                                Dim promoArticolo As New CALTEVEX.COM.dati.promozioneArticolo(Me.DataSession)
                                promoArticolo.gid = Guid.NewGuid
                                promoArticolo.dataCreazione = DateTime.Now
                                promoArticolo.dataUltimaModifica = DateTime.Now
                                promoArticolo.idPromozione = Me.CurrentPromotion
                                promoArticolo.idArticolo = objArticolo

                                ' Prices are filled only when the promotion tipo is 1. For any
                                ' other tipo the record keeps only its links, its fidelity points
                                ' and its group code. Within tipo 1, a tipoSconto of 1 subtracts a
                                ' fixed amount from the VAT-inclusive list price, and any other
                                ' value applies sconto as a percentage.
                                If (Me.CurrentPromotion.tipo = 1) Then
                                    'prezzo
                                    If (Me.CurrentPromotion.tipoSconto = 1) Then
                                        'Con Promozione Sconto Finale. Si determina quale Prezzo Promozionale avrebbe l'articolo
                                        promoArticolo.prezzoIvato = objArticolo.listinoVenditaIvato - Me.CurrentPromotion.sconto
                                        ' With a list price of 10.00 and a fixed discount of 2.50,
                                        ' prezzoIvato is 7.50, and sconto is then derived from
                                        ' those two prices by ComputeDiscountPercent, so the
                                        ' stored percentage matches the stored price.
                                        promoArticolo.sconto = PriceMath.ComputeDiscountPercent(objArticolo.listinoVenditaIvato, promoArticolo.prezzoIvato)

                                        ' A fixed discount at or above the list price gives a zero
                                        ' or negative price. The price is clamped to 0 and the
                                        ' article gets its own warning. It is then deleted from the
                                        ' session and skipped before Save and before being added to
                                        ' the grid, so it never reaches the conflict list.
                                        If (promoArticolo.prezzoIvato <= 0) Then
                                            promoArticolo.prezzoIvato = 0
                                            XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358908106), objArticolo.idArticolo, objArticolo.descrizione), ResourceStringResolver.GetString(358907976), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Warning)
                                            promoArticolo.Delete()
                                            Continue For
                                        End If

                                    Else
                                        'Con Sconto in %. Determina quale sarebbe il Prezzo Promozionale rispetto al Prezzo di Listino
                                        promoArticolo.prezzoIvato = PriceMath.SubtractPercent(objArticolo.listinoVenditaIvato, Me.CurrentPromotion.sconto)
                                        ' The percentage is stored as given, and the price is
                                        ' derived from it by SubtractPercent.
                                        promoArticolo.sconto = Me.CurrentPromotion.sconto
                                    End If

                                    'calcolo prezzo senza iva
                                    promoArticolo.prezzo = PriceMath.RemoveVat(promoArticolo.prezzoIvato, objArticolo.idCodiceIVA.Percentuale)
                                End If

                                ' Fidelity points and the group code are set for every accepted
                                ' article, priced or not. Adding the record to GetItemSources
                                ' makes it appear in the grid before the commit that follows the
                                ' loop.
                                promoArticolo.puntiFidelity = Me.CurrentPromotion.puntiFidelity
                                promoArticolo.idGruppoOmogeneo = ResourceStringResolver.GetString(358640473)
                                promoArticolo.Save()
                                Me.GetItemSources().Add(promoArticolo)
                            Else
                                Dim errorePerInserimento As New CaltevexCom.clsPromozioniErroriDiInserimento()
                                errorePerInserimento.idArticolo = objArticolo.idArticolo
                                errorePerInserimento.descrizione = objArticolo.descrizione
                                errorePerInserimento.motivo = PromotionPrinter.GetMatchLevelText(codiceErroreInserimentoElemento)
                                articoliErrati.Add(errorePerInserimento)
                            End If

                        End If
                    Next

                    ' The commit runs whenever at least one id was selected, even if every article
                    ' was rejected. Only sessions whose exact runtime type is NestedUnitOfWork or
                    ' UnitOfWork are committed. Any other session type, a subclass included, keeps
                    ' its changes pending.
                    If (selezione.SelectedIds().Count() > 0) Then
                        If Me.DataSession.[GetType]() Is GetType(NestedUnitOfWork) Then
                            DirectCast(Me.DataSession, NestedUnitOfWork).CommitChanges()
                        ElseIf Me.DataSession.[GetType]() Is GetType(UnitOfWork) Then
                            DirectCast(Me.DataSession, UnitOfWork).CommitChanges()
                        End If
                    End If

                    ' The conflict dialog opens only after the commit, so accepted articles are
                    ' already committed while the user reads the rejections.
                    If (articoliErrati.Count > 0) Then
                        Using fc As New ConflictForm(articoliErrati)
                            fc.ShowDialog(Me)
                        End Using
                    End If

                End If
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Deletes the selected rows of the order grid after a yes/no confirmation, commits the
    ''' session, and reloads GetItemSources so the grid drops the deleted records.
    ''' </summary>
    Private Sub DeleteSelectedPromotionArticles(sender As Object, e As EventArgs) Handles _resetButton2.Click
        'elimina
        If (Me.GetOrderGridView().SelectedRowsCount < 1) Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358911910), ResourceStringResolver.GetString(358911877), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
            Exit Sub
        End If

        If (XtraMessageBox.Show(ResourceStringResolver.GetString(358911994), ResourceStringResolver.GetString(358911877), System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes) Then
            ' The selection is walked from the last index down, so a row removed by a delete does
            ' not shift the indices still to be read.
            For i As Integer = Me.GetOrderGridView().SelectedRowsCount - 1 To 0 Step -1
                Dim riga As CALTEVEX.COM.dati.promozioneArticolo = DirectCast(Me.GetOrderGridView().GetRow(Me.GetOrderGridView().GetSelectedRows()(i)), CALTEVEX.COM.dati.promozioneArticolo)
                riga.Delete()
            Next

            If Me.DataSession.[GetType]() Is GetType(NestedUnitOfWork) Then
                DirectCast(Me.DataSession, NestedUnitOfWork).CommitChanges()
            ElseIf Me.DataSession.[GetType]() Is GetType(UnitOfWork) Then
                DirectCast(Me.DataSession, UnitOfWork).CommitChanges()
            End If

            Me.GetItemSources().Reload()

        End If
    End Sub

    ''' <summary>
    ''' Converts a typed currency text into a Decimal for the editor. Nothing and DBNull pass
    ''' through untouched, and Handled stays False for them.
    ''' </summary>
    Private Sub ParseCurrencyEditValue2(sender As Object, e As ConvertEditValueEventArgs)

        If (e.Value Is Nothing) Or (e.Value Is DBNull.Value) Then
            Return
        End If

        Dim txt As String

        txt = e.Value.ToString

        ' When the text lacks the current currency separator and that separator equals one
        ' resource string, a second resource string in the text is replaced with the separator.
        ' When the separator is present, the first resource string is replaced with it instead.
        ' The result is parsed with NumberStyles.Currency under the current culture, and text that
        ' still does not parse throws a FormatException out of the handler.
        If (Not txt.Contains(AppPaths.GetCurrencySeparator())) Then
            If (AppPaths.GetCurrencySeparator() = ResourceStringResolver.GetString(358693353)) Then
                txt = txt.Replace(ResourceStringResolver.GetString(358630430), AppPaths.GetCurrencySeparator())
            End If
        Else
            txt = txt.Replace(ResourceStringResolver.GetString(358693353), AppPaths.GetCurrencySeparator())
        End If

        e.Value = Decimal.Parse(txt, System.Globalization.NumberStyles.Currency)
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Keeps the price and the discount of the focused promotion-article in step after a cell edit
    ''' in the order grid. Nothing happens when no row is focused or when the focused column is
    ''' neither the price column nor the amount column.
    ''' </summary>
    Private Sub RecalculateOnCellChange(sender As Object, e As CellValueChangedEventArgs) Handles _orderGridView.CellValueChanged
        Dim vista As GridView = Me.GetOrderGridView()
        Dim promoArticolo As CALTEVEX.COM.dati.promozioneArticolo = ViewHelpers.GetFocusedRow(Of CALTEVEX.COM.dati.promozioneArticolo)(vista)
        Me.SetOrderGridView(vista)
        If (promoArticolo IsNot Nothing) Then
            ' This follows the focused column, not the edited one. An edit in the GetPriceColumn
            ' column recomputes the discount from the entered price. An edit in the GetAmountColumn
            ' column recomputes the price from the discount. Both round to 2 places away from
            ' zero, so 12.345 becomes 12.35.
            Select Case Me.GetOrderGridView().FocusedColumn.Name
                ' Columns are matched by Name, so each branch depends on the price and amount
                ' columns having distinct names.
                Case Me.GetPriceColumn().Name
                    'aggiorna lo sconto
                    promoArticolo.sconto = Math.Round(PriceMath.ComputeDiscountPercent(promoArticolo.idArticolo.listinoVenditaIvato, promoArticolo.prezzoIvato), 2, MidpointRounding.AwayFromZero)

                Case Me.GetAmountColumn().Name
                    'aggiorna il prezzo
                    promoArticolo.prezzoIvato = Math.Round(PriceMath.SubtractPercent(promoArticolo.idArticolo.listinoVenditaIvato, promoArticolo.sconto), 2, MidpointRounding.AwayFromZero)
            End Select

        End If
    End Sub

#End Region

    ''' <summary>
    ''' On leaving the title editor, fills an empty end-date editor with the title text passed
    ''' through DateFormatter.Truncate with ArticleStock.GetDefaultLabelCount(). A blank title, or
    ''' an end-date editor that already has text, leaves everything unchanged.
    ''' </summary>
    Private Sub FillEmptyTextFromFirst(sender As Object, e As EventArgs) Handles _titleEdit.Leave
        'date
        If (String.IsNullOrWhiteSpace(Me.GetTitleEdit().Text)) Then
            Exit Sub
        End If

        If (String.IsNullOrWhiteSpace(Me.GetEndDateEdit().Text)) Then
            Me.GetEndDateEdit().Text = DateFormatter.Truncate(Me.GetTitleEdit().Text, ArticleStock.GetDefaultLabelCount())
        End If

    End Sub

    ''' <summary>
    ''' Prints only when the promotion has at least one article, passing the state of the zero-stock
    ''' check to PromotionPrinter. An empty promotion gets an information message instead.
    ''' </summary>
    Private Sub PrintPromotion(sender As Object, e As EventArgs) Handles _cancelButton.Click
        If (Me.CurrentPromotion.articoli.Count > 0) Then

            Dim stampa As New PromotionPrinter()
            stampa.PrintPromotion(Me.CurrentPromotion, Me.GetZeroStockCheck().Checked, Me)

        Else

            XtraMessageBox.Show(ResourceStringResolver.GetString(358708190), ResourceStringResolver.GetString(358708005), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)

        End If
    End Sub

    ''' <summary>
    ''' Switches five option and edit controls together, so a caller can lock or unlock them with
    ''' one call.
    ''' </summary>
    Private Sub SetControlsEnabled(enabled As Boolean)
        Me.GetPercentOption().Enabled = enabled
        Me.GetFlagCheck().Enabled = enabled
        Me.GetActiveCheckBox().Enabled = enabled
        Me.GetLevelSpinEdit().Enabled = enabled
        Me.GetWeightSpinEdit().Enabled = enabled
    End Sub

    ''' <summary>
    ''' Recomputes subTipo from the percent option and the flag check whenever any of the three
    ''' handled checks changes. The stored sub-type therefore follows the controls, not which check
    ''' fired.
    ''' </summary>
    Private Sub SetSubTypeFromSelection(sender As Object, e As EventArgs) Handles _archivedCheck.CheckedChanged, _flagCheck.CheckedChanged, _approvedCheck.CheckedChanged

        ' The grid group is hidden first, so it shows only for sub-type 2. The percent option
        ' takes precedence if both checks are set.
        Me.GetGridGroup().Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

        If Me.GetPercentOption().Checked Then
            Me.CurrentPromotion.subTipo = 0
        ElseIf Me.GetFlagCheck().Checked Then
            Me.CurrentPromotion.subTipo = 1
        Else
            ' Reached only when neither the percent option nor the flag check is checked.
            Me.GetGridGroup().Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Me.CurrentPromotion.subTipo = 2
        End If
    End Sub
    ''' <summary>
    ''' Adds prize articles with the same selection and commit order as the priced path. This path
    ''' has no match-level check and sets no prices or fidelity points. It uses a different group
    ''' code and puts the records in GetPromotionList. Every resolved article is added, so no
    ''' conflict list is built.
    ''' </summary>
    Private Sub AddArticlesWithoutPricing(sender As Object, e As EventArgs) Handles CloseButton.Click
        'premio merce
        Using articoli As New DevExpress.Xpo.XPCollection(Me.DataSession, GetType(CALTEVEX.COM.dati.articolo), ArticleStock.ExcludedOrNotSoldCriteria())
            Using selezione As New ArticleSelectionForm2(articoli, True)
                If (selezione.ShowDialog(Me) = Windows.Forms.DialogResult.OK) Then
                    If (selezione.SelectedIds() Is Nothing) Then
                        XtraMessageBox.Show(ResourceStringResolver.GetString(358908057), ResourceStringResolver.GetString(358721571), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If

                    For Each uniqueIdArticolo As Guid In selezione.SelectedIds()
                        Dim objArticolo As CALTEVEX.COM.dati.articolo = Me.DataSession.GetObjectByKey(Of CALTEVEX.COM.dati.articolo)(uniqueIdArticolo)
                        If objArticolo IsNot Nothing Then
                            Dim promoArticolo As New CALTEVEX.COM.dati.promozioneArticolo(Me.DataSession)
                            promoArticolo.gid = Guid.NewGuid
                            promoArticolo.dataCreazione = DateTime.Now
                            promoArticolo.dataUltimaModifica = DateTime.Now

                            promoArticolo.idPromozione = Me.CurrentPromotion
                            promoArticolo.idArticolo = objArticolo

                            promoArticolo.idGruppoOmogeneo = ResourceStringResolver.GetString(358647445)
                            promoArticolo.Save()
                            Me.GetPromotionList().Add(promoArticolo)
                        End If
                    Next

                    ' Same commit rule as the priced path: it runs only when ids were selected,
                    ' and only for a session whose exact type is UnitOfWork or NestedUnitOfWork.
                    If (selezione.SelectedIds().Count() > 0) Then
                        If Me.DataSession.[GetType]() Is GetType(NestedUnitOfWork) Then
                            DirectCast(Me.DataSession, NestedUnitOfWork).CommitChanges()
                        ElseIf Me.DataSession.[GetType]() Is GetType(UnitOfWork) Then
                            DirectCast(Me.DataSession, UnitOfWork).CommitChanges()
                        End If
                    End If

                End If
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Deletes the selected prize-grid rows after confirmation, walking from the last selected
    ''' index down as in the order grid, then commits. Both GetPromotionList and GetItemSources are
    ''' reloaded, since both lists hold promotion-article records from the same session.
    ''' </summary>
    Private Sub RemoveSelectedPromotionRows(sender As Object, e As EventArgs) Handles SaveButton.Click
        'elimina premio merce
        If (Me.GetPrizeGridView().SelectedRowsCount < 1) Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358911910), ResourceStringResolver.GetString(358911795), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
            Exit Sub
        End If

        If (XtraMessageBox.Show(ResourceStringResolver.GetString(358911760), ResourceStringResolver.GetString(358911795), System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes) Then
            For i As Integer = Me.GetPrizeGridView().SelectedRowsCount - 1 To 0 Step -1
                Dim riga As CALTEVEX.COM.dati.promozioneArticolo = DirectCast(Me.GetPrizeGridView().GetRow(Me.GetPrizeGridView().GetSelectedRows()(i)), CALTEVEX.COM.dati.promozioneArticolo)
                riga.Delete()
            Next

            If Me.DataSession.[GetType]() Is GetType(NestedUnitOfWork) Then
                DirectCast(Me.DataSession, NestedUnitOfWork).CommitChanges()
            ElseIf Me.DataSession.[GetType]() Is GetType(UnitOfWork) Then
                DirectCast(Me.DataSession, UnitOfWork).CommitChanges()
            End If

            Me.GetPromotionList().Reload()
            Me.GetItemSources().Reload()
        End If
    End Sub

    ''' <summary>
    ''' Runs when the order grid's customization form closes. The license status starts as Cancel
    ''' and keeps that value if CheckStatus throws, and IsStateAllowed then judges it like any other
    ''' status. An allowed state with an expired clock also stops the save, with its own message.
    ''' </summary>
    Private Sub SaveGridLayoutOnHide(sender As Object, e As EventArgs)
        Dim stato As LicenseStatus = LicenseStatus.Cancel
        Try
            stato = LicenseService.CheckStatus(20UI, 14UI, True, False)
        Catch
        End Try

        If (AppPaths.IsStateAllowed(stato)) Then
            If AppPaths.IsClockExpired() Then
                MessageBox.Show(ResourceStringResolver.GetString(358723074), ResourceStringResolver.GetString(358722985), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                Exit Sub
            End If
        Else
            MessageBox.Show(ResourceStringResolver.GetString(358722944), ResourceStringResolver.GetString(358722985), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
            Exit Sub
        End If

        ' The layout is written under a registry key built by AppPaths.BuildTitle. The handler
        ' then detaches itself, so each opening of the customization form leads to at most one
        ' save.
        Me.GetOrderGridView().SaveLayoutToRegistry(AppPaths.BuildTitle(ResourceStringResolver.GetString(358909394)))
        RemoveHandler Me.GetOrderGridView().HideCustomizationForm, New EventHandler(AddressOf SaveGridLayoutOnHide)
    End Sub

    ''' <summary>
    ''' Opens the column customization form for the order grid and attaches SaveGridLayoutOnHide so
    ''' that it runs when that form closes.
    ''' </summary>
    Private Sub ShowGridCustomization(sender As Object, e As EventArgs) Handles ResetButton.Click
        Me.GetOrderGridView().ShowCustomization()
        ' A handler left attached by a refused save is detached first, so only one is attached.
        RemoveHandler Me.GetOrderGridView().HideCustomizationForm, New EventHandler(AddressOf SaveGridLayoutOnHide)
        AddHandler Me.GetOrderGridView().HideCustomizationForm, New EventHandler(AddressOf SaveGridLayoutOnHide)
    End Sub
End Class
