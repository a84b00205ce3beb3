' Manages the price, lookup-creation and rental-option behaviour of the article editing form,
' keeping the net and VAT-inclusive editors and the bound _article price fields in step. Leave
' handlers on net fields derive the VAT-inclusive value with PriceMath.AddVatRounded from the row
' selected in the VAT lookup, and handlers on VAT-inclusive fields derive the net value with
' PriceMath.RemoveVat. Each conversion is skipped when its field is empty or no VAT row is
' selected. The three ProcessNewValue handlers create a missing genere, coppa or unitaDiMisura
' from typed text and attach it to the lookup source and the article. Exceptions inside the
' conversion and creation handlers go to ErrorReporter instead of propagating.
Imports CALTEVEX.COM.dati
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils

Partial Public NotInheritable Class ArticleEditForm
    Inherits ToolbarForm

    ''' <summary>
    ''' Runs when the user types a value that is not in the genere lookup. Empty text does nothing.
    ''' Otherwise the user confirms, edits the new record in GenreEditForm, and on OK the record is
    ''' saved, added to Types(), selected and assigned to the article.
    ''' </summary>
    Private Sub CreateGenere(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        If e.DisplayValue.ToString() = String.Empty Then
            Exit Sub
        End If
        If XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358804028), e.DisplayValue.ToString()), ResourceStringResolver.GetString(358804068), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
            Dim int As genere = Nothing
            Dim intses As DevExpress.Xpo.Session = Nothing
            ' When the form works in a nested unit of work, the new record is created in a
            ' separate plain Session. Saving it there persists it without the parent's commit, and
            ' the saved object is then loaded back by gid into DataSession. The lookup and
            ' _article therefore hold an object owned by the form's own session.
            If DataSession.GetType() Is GetType(DevExpress.Xpo.NestedUnitOfWork) Then
                intses = New DevExpress.Xpo.Session()
                int = New genere(intses)
            Else
                int = New genere(DataSession)
            End If
            int.descrizione = e.DisplayValue.ToString()
            Using intcurr As New GenreEditForm(int, Nothing)
                ' Cancelling the dialog discards the unsaved object. The temporary session, if
                ' any, is still disposed below.
                If (intcurr.ShowDialog() = DialogResult.OK) Then
                    Try
                        int.Save()
                        If Not intses Is Nothing Then
                            Dim m As genere = DataSession.GetObjectByKey(Of genere)(int.gid)
                            Types().Add(m)
                            Types().Reload()
                            TypeLookup().Text = m.descrizione
                            _article.genere = m
                        Else
                            Types().Add(int)
                            Types().Reload()
                            TypeLookup().Text = int.descrizione
                            _article.genere = int
                        End If
                        ' Marks the price editors as usable now that the article has a genere.
                        _canEditPrice = True
                    Catch ex As Exception
                        Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358733807), ex, ResourceStringResolver.GetString(358634157))
                        reporter.ShowErrorDialog(True)
                    End Try
                End If
            End Using
            ' The temporary session is disposed only after the copy has been fetched into
            ' DataSession, because the lookup and article keep that copy rather than the original.
            If Not intses Is Nothing Then
                intses.Dispose()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow as CreateGenere, applied to the coppa lookup and CoppaEditForm.
    ''' </summary>
    Private Sub CreateCoppa(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        If e.DisplayValue.ToString() = String.Empty Then
            Exit Sub
        End If
        If XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358804059), e.DisplayValue.ToString()), ResourceStringResolver.GetString(358803843), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
            Dim int As coppa = Nothing
            Dim intses As DevExpress.Xpo.Session = Nothing
            If DataSession.GetType() Is GetType(DevExpress.Xpo.NestedUnitOfWork) Then
                intses = New DevExpress.Xpo.Session()
                int = New coppa(intses)
            Else
                int = New coppa(DataSession)
            End If
            int.descrizione = e.DisplayValue.ToString()
            Using intcurr As New CoppaEditForm(int, Nothing)
                If (intcurr.ShowDialog() = DialogResult.OK) Then
                    Try
                        int.Save()
                        If Not intses Is Nothing Then
                            Dim m As coppa = DataSession.GetObjectByKey(Of coppa)(int.gid)
                            Classes().Add(m)
                            Classes().Reload()
                            ClassLookup().Text = m.descrizione
                            _article.coppa = m
                        Else
                            Classes().Add(int)
                            Classes().Reload()
                            ClassLookup().Text = int.descrizione
                            _article.coppa = int
                        End If
                        ' On success, package editing is enabled instead of price editing.
                        _canEditPackage = True
                    Catch ex As Exception
                        Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358733807), ex, ResourceStringResolver.GetString(358634157))
                        reporter.ShowErrorDialog(True)
                    End Try
                End If
            End Using
            If Not intses Is Nothing Then
                intses.Dispose()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow as CreateGenere, applied to units of measure. The typed text becomes idUma rather
    ''' than a description.
    ''' </summary>
    Private Sub CreateUnitOfMeasure(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        If e.DisplayValue.ToString() = String.Empty Then
            Exit Sub
        End If
        If XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358803942), e.DisplayValue.ToString()), ResourceStringResolver.GetString(358803843), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
            Dim int As unitaDiMisura = Nothing
            Dim intses As DevExpress.Xpo.Session = Nothing
            If DataSession.GetType() Is GetType(DevExpress.Xpo.NestedUnitOfWork) Then
                intses = New DevExpress.Xpo.Session()
                int = New unitaDiMisura(intses)
            Else
                int = New unitaDiMisura(DataSession)
            End If
            int.idUma = e.DisplayValue.ToString()
            Using intcurr As New UnitOfMeasureForm(int, Nothing)
                If (intcurr.ShowDialog() = DialogResult.OK) Then
                    Try
                        int.Save()
                        If Not intses Is Nothing Then
                            Dim m As unitaDiMisura = DataSession.GetObjectByKey(Of unitaDiMisura)(int.gid)
                            UnitsOfMeasure().Add(m)
                            UnitsOfMeasure().Reload()
                            UnitLookup().Text = m.idUma
                            _article.unitaDiMisura = m
                        Else
                            UnitsOfMeasure().Add(int)
                            UnitsOfMeasure().Reload()
                            UnitLookup().Text = int.idUma
                            _article.unitaDiMisura = int
                        End If
                        ' A saved unit of measure sets _isValid, unlike the other two creators.
                        _isValid = True
                    Catch ex As Exception
                        Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358733807), ex, ResourceStringResolver.GetString(358634157))
                        reporter.ShowErrorDialog(True)
                    End Try
                End If
            End Using
            If Not intses Is Nothing Then
                intses.Dispose()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds VAT to the net sale price, then refreshes the dependent price fields. The refresh also
    ''' runs when ApplyVatToSalePrice exits early.
    ''' </summary>
    Private Sub OnSalePriceLeave(sender As System.Object, e As System.EventArgs)
        ApplyVatToSalePrice()
        RefreshPriceFields(True)
    End Sub

    ''' <summary>
    ''' Fills the VAT-inclusive sale editor and _article.listinoVenditaIvato from the net sale text.
    ''' If the text reads as zero, the VAT-inclusive value is left as it is.
    ''' </summary>
    Private Sub ApplyVatToSalePrice()
        If GetSalePriceEdit().Text <> String.Empty Then
            Try
                ' Text that CDec cannot convert only skips this zero test. For example, "abc"
                ' falls through, fails in Decimal.Parse below, and is reported through the error
                ' dialog.
                If CDec(GetSalePriceEdit().Text) = 0 Then
                    Exit Sub
                End If
            Catch
            End Try
            Try
                Dim iva As codiciIVA = Me.GetVatCodeLookUp().GetSelectedDataRow
                If iva Is Nothing Then
                    Exit Sub
                End If
                ' Raised only while the editors are being written, and lowered in Finally. It is
                ' therefore cleared on parse errors and on the early exit as well.
                _isCalculatingPrices = True
                GetSalePriceVatEdit().Text = PriceMath.AddVatRounded(Decimal.Parse(GetSalePriceEdit().Text, Globalization.NumberStyles.Currency), iva.Percentuale).ToString(ResourceStringResolver.GetString(358730677))
                ' The stored value is parsed back from the same formatted string shown in the
                ' editor, so the article holds exactly the displayed precision.
                _article.listinoVenditaIvato = CDec(PriceMath.AddVatRounded(Decimal.Parse(GetSalePriceEdit().Text, Globalization.NumberStyles.Currency), iva.Percentuale).ToString(ResourceStringResolver.GetString(358730677)))
            Catch ex As Exception
                Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358803734), ex, ResourceStringResolver.GetString(358803828))
                reporter.ShowErrorDialog(True)
            Finally
                _isCalculatingPrices = False
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Reverse direction: derives the net sale price from the VAT-inclusive one. It sets the
    ''' editor's Text, its EditValue and _article.listinoVendita from the same RemoveVat result.
    ''' </summary>
    Private Sub OnSalePriceWithVatLeave(sender As System.Object, e As System.EventArgs)
        If GetSalePriceVatEdit().Text = String.Empty Then
            Exit Sub
        End If
        Try
            Dim iva As codiciIVA = Me.GetVatCodeLookUp().GetSelectedDataRow
            If iva Is Nothing Then
                Exit Sub
            End If
            GetSalePriceEdit().Text = PriceMath.RemoveVat(Decimal.Parse(GetSalePriceVatEdit().Text, Globalization.NumberStyles.Currency), iva.Percentuale).ToString(ResourceStringResolver.GetString(358730677))
            GetSalePriceEdit().EditValue = PriceMath.RemoveVat(Decimal.Parse(GetSalePriceVatEdit().Text, Globalization.NumberStyles.Currency), iva.Percentuale)
            _article.listinoVendita = PriceMath.RemoveVat(Decimal.Parse(GetSalePriceVatEdit().Text, Globalization.NumberStyles.Currency), iva.Percentuale)
        Catch ex As Exception
            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358803784), ex, ResourceStringResolver.GetString(358803828))
            reporter.ShowErrorDialog(True)
        End Try
        ' Sits outside the Try, so it also runs after a reported parse error. It does not run
        ' after the Exit Sub taken when no VAT row is selected.
        RefreshPriceFields(True)
    End Sub

    ''' <summary>
    ''' Purchase side has no separate refresh here. ApplyVatToPurchasePrice calls RefreshPriceFields
    ''' itself.
    ''' </summary>
    Private Sub OnPurchasePriceLeave(sender As System.Object, e As System.EventArgs)
        ApplyVatToPurchasePrice()
    End Sub

    ''' <summary>
    ''' Purchase counterpart of ApplyVatToSalePrice, with the same empty, zero and missing-VAT
    ''' exits.
    ''' </summary>
    Private Sub ApplyVatToPurchasePrice()
        If GetPurchasePriceEdit().Text <> String.Empty Then
            Try
                If CDec(GetPurchasePriceEdit().Text) = 0 Then
                    Exit Sub
                End If
            Catch
            End Try
            Try
                Dim iva As codiciIVA = Me.GetVatCodeLookUp().GetSelectedDataRow
                If iva Is Nothing Then
                    Exit Sub
                End If
                _isCalculatingPrices = True
                Dim b As Decimal = PriceMath.AddVatRounded(Decimal.Parse(GetPurchasePriceEdit().Text, Globalization.NumberStyles.Currency), iva.Percentuale)
                ' Display uses a different format resource from the sale price, and
                ' _article.prezzoAcquistoIvato keeps the unformatted decimal b rather than a
                ' reparsed string.
                GetPurchaseVatEdit().Text = b.ToString(ResourceStringResolver.GetString(358634584))
                _article.prezzoAcquistoIvato = b
                RefreshPriceFields(True)
                ' While no net sale price is set, focus is steered to the markup editor. It is
                ' made tab-reachable and focused now, and FocusPrimaryElement is queued with
                ' BeginInvoke so it runs after the current Leave event has finished.
                If _article.listinoVendita = 0 Then
                    GetMarkupEdit().TabStop = True
                    BeginInvoke(New MethodInvoker(AddressOf FocusPrimaryElement))
                    GetMarkupEdit().Focus()
                End If
            Catch ex As Exception
                Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358803602), ex, ResourceStringResolver.GetString(358803828))
                reporter.ShowErrorDialog(True)
            Finally
                _isCalculatingPrices = False
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Derives the net purchase price from the VAT-inclusive purchase field. It updates the editor
    ''' Text, EditValue and _article.prezzoAcquisto.
    ''' </summary>
    Private Sub OnPurchasePriceWithVatLeave(sender As System.Object, e As System.EventArgs)
        If GetPurchaseVatEdit().Text = String.Empty Then
            Exit Sub
        End If
        Try
            Dim iva As codiciIVA = Me.GetVatCodeLookUp().GetSelectedDataRow
            If iva Is Nothing Then
                Exit Sub
            End If
            GetPurchasePriceEdit().Text = PriceMath.RemoveVat(Decimal.Parse(GetPurchaseVatEdit().Text, Globalization.NumberStyles.Currency), iva.Percentuale).ToString(ResourceStringResolver.GetString(358730677))
            GetPurchasePriceEdit().EditValue = PriceMath.RemoveVat(Decimal.Parse(GetPurchaseVatEdit().Text, Globalization.NumberStyles.Currency), iva.Percentuale)
            _article.prezzoAcquisto = PriceMath.RemoveVat(Decimal.Parse(GetPurchaseVatEdit().Text, Globalization.NumberStyles.Currency), iva.Percentuale)
        Catch ex As Exception
            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358803705), ex, ResourceStringResolver.GetString(358803828))
            reporter.ShowErrorDialog(True)
        End Try
        ' Unlike the Exit Sub for a missing VAT row, a reported parse error still leads to the
        ' refresh and the markup focus check below.
        RefreshPriceFields(True)
        If _article.listinoVendita = 0 Then
            GetMarkupEdit().TabStop = True
            ' Uses FocusSecondaryElement, where the net-price path queues FocusPrimaryElement.
            BeginInvoke(New MethodInvoker(AddressOf FocusSecondaryElement))
            GetMarkupEdit().Focus()
        End If
    End Sub

    ''' <summary>
    ''' Opens RentalOptionsForm for the article's VAT code and cash department. Both references must
    ''' be set, or dereferencing .gid throws before the dialog appears.
    ''' </summary>
    Private Sub AddRentalOption(sender As Object, e As System.EventArgs)
        Using uiv As New RentalOptionsForm(_article.idCodiceIVA.gid, _article.idDipartimento.gid)
            If uiv.ShowDialog(Me) = DialogResult.OK Then
                Try
                    ' Builds the option from the dialog's values and stamps it with the article's
                    ' VAT and department gids, then appends it to GetRentalOptions().
                    Dim clsi As New clsArticoloOpzioniNoleggio()
                    clsi.intervallo = uiv.GetOperationType()
                    clsi.importoIvato = uiv.GetRate()
                    clsi.importoNetto = uiv.GetAmount()
                    clsi.gidIVA = _article.idCodiceIVA.gid
                    clsi.gidRepartoCassa = _article.idDipartimento.gid
                    clsi.Quantità = uiv.GetQuantity()
                    GetRentalOptions().Add(clsi)
                    ' Wrapping the refresh in BeginDataUpdate and EndDataUpdate lets the grid
                    ' rebuild once for the new row.
                    GetRentalGridView().BeginDataUpdate()
                    GetRentalGridView().RefreshData()
                    GetRentalGridView().EndDataUpdate()
                Catch ex As Exception
                    Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358803656), ex, ResourceStringResolver.GetString(358803486))
                    reporter.ShowErrorDialog(True)
                End Try
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Removes the rental option focused in the grid. With no focused row, nothing changes.
    ''' </summary>
    Private Sub RemoveRentalOption(sender As System.Object, e As System.EventArgs)
        Dim view As GridView = GetRentalGridView()
        Dim idx As clsArticoloOpzioniNoleggio = ViewHelpers.GetFocusedRow(Of clsArticoloOpzioniNoleggio)(view)
        SetRentalGridView(view)
        If Not idx Is Nothing Then
            ' Removes from the _rentalOptions field, then refreshes the grid so the row
            ' disappears.
            _rentalOptions.Remove(idx)
            GetRentalGridView().RefreshData()
        End If
    End Sub

    ''' <summary>
    ''' Web-price counterpart of ApplyVatToSalePrice: it fills the VAT-inclusive web editor and
    ''' _article.listinoWebIvato.
    ''' </summary>
    Private Sub OnWebPriceLeave(sender As Object, e As System.EventArgs)
        ' The sender is converted to TextEdit, so this handler is meant for TextEdit controls
        ' only. Any other sender type fails the conversion.
        Dim t As DevExpress.XtraEditors.TextEdit = sender
        If t.Text <> String.Empty Then

            Try
                If CDec(t.Text) = 0 Then
                    Exit Sub
                End If
            Catch
            End Try
            Try
                Dim iva As codiciIVA = Me.GetVatCodeLookUp().GetSelectedDataRow
                If iva Is Nothing Then
                    Exit Sub
                End If
                _isCalculatingPrices = True
                GetWebPriceVatEdit().Text = PriceMath.AddVatRounded(Decimal.Parse(GetWebPriceEdit().Text, Globalization.NumberStyles.Currency), iva.Percentuale).ToString(ResourceStringResolver.GetString(358730677))
                ' As with the sale price, the article receives the value reparsed from the
                ' displayed formatted string.
                _article.listinoWebIvato = CDec(PriceMath.AddVatRounded(Decimal.Parse(GetWebPriceEdit().Text, Globalization.NumberStyles.Currency), iva.Percentuale).ToString(ResourceStringResolver.GetString(358730677)))
            Catch ex As Exception
                Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358803523), ex, ResourceStringResolver.GetString(358803828))
                reporter.ShowErrorDialog(True)
            Finally
                _isCalculatingPrices = False
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Derives the net web price from the VAT-inclusive one. Unlike the sale and purchase paths, no
    ''' RefreshPriceFields call follows.
    ''' </summary>
    Private Sub OnWebPriceWithVatLeave(sender As System.Object, e As System.EventArgs)
        If GetWebPriceVatEdit().Text = String.Empty Then
            Exit Sub
        End If
        Try
            Dim iva As codiciIVA = Me.GetVatCodeLookUp().GetSelectedDataRow
            If iva Is Nothing Then
                Exit Sub
            End If
            GetWebPriceEdit().Text = PriceMath.RemoveVat(Decimal.Parse(GetWebPriceVatEdit().Text, Globalization.NumberStyles.Currency), iva.Percentuale).ToString(ResourceStringResolver.GetString(358730677))
            GetWebPriceEdit().EditValue = PriceMath.RemoveVat(Decimal.Parse(GetWebPriceVatEdit().Text, Globalization.NumberStyles.Currency), iva.Percentuale)
            _article.listinoWeb = PriceMath.RemoveVat(Decimal.Parse(GetWebPriceVatEdit().Text, Globalization.NumberStyles.Currency), iva.Percentuale)
        Catch ex As Exception
            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358815658), ex, ResourceStringResolver.GetString(358803828))
            reporter.ShowErrorDialog(True)
        End Try
    End Sub


    ''' <summary>
    ''' Reacts to a change of VAT code by recomputing one side of the sale and purchase prices from
    ''' the other. The article's current idCodiceIVA is used, not the lookup's selected row.
    ''' </summary>
    Private Sub OnVatCodeChanged(sender As System.Object, e As System.EventArgs)
        ' _isReadOnly acts as a one-shot suppressor. The first change after it is set is ignored
        ' and the flag is cleared, so the next change is handled normally.
        If _isReadOnly Then
            _isReadOnly = False
            Exit Sub
        End If
        ' A new article (empty gid) with either sale value at zero is left alone. For example,
        ' listinoVendita 10 with listinoVenditaIvato 0 exits, because Or needs only one side to be
        ' zero.
        If _article.gid = Guid.Empty AndAlso (_article.listinoVendita = 0 Or _article.listinoVenditaIvato = 0) Then
            Exit Sub
        End If
        If Not _article.idCodiceIVA Is Nothing Then
            ' Yes keeps the net prices and recomputes both VAT-inclusive prices with the new rate.
            ' No keeps the VAT-inclusive prices and recomputes the net ones.
            If XtraMessageBox.Show(ResourceStringResolver.GetString(358719718), ResourceStringResolver.GetString(358815728), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                _article.listinoVenditaIvato = PriceMath.AddVatRounded(_article.listinoVendita, _article.idCodiceIVA.Percentuale)
                GetSalePriceVatEdit().EditValue = _article.listinoVenditaIvato

                _article.prezzoAcquistoIvato = PriceMath.AddVatRounded(_article.prezzoAcquisto, _article.idCodiceIVA.Percentuale)
                GetPurchaseVatEdit().EditValue = _article.prezzoAcquistoIvato

            Else
                _article.listinoVendita = PriceMath.RemoveVat(_article.listinoVenditaIvato, _article.idCodiceIVA.Percentuale)
                GetSalePriceEdit().EditValue = _article.listinoVendita

                _article.prezzoAcquisto = PriceMath.RemoveVat(_article.prezzoAcquistoIvato, _article.idCodiceIVA.Percentuale)
                GetPurchasePriceEdit().EditValue = _article.prezzoAcquisto

            End If
        Else
            ' A change that leaves the article without a VAT code only shows an error message, and
            ' no price is touched.
            XtraMessageBox.Show(ResourceStringResolver.GetString(358723485), ResourceStringResolver.GetString(358723548), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub


End Class
