' Handles the events of an editor for one article record held in _family: lookup entries for new
' values, paired price boxes, dialog confirmation and image files. When a user types an unknown
' value into a supplier, category, producer, system or season lookup, the matching handler asks
' for confirmation and opens an edit dialog for a new record. It then adds that record to the
' bound collection, links it to _family and, for most lookups, raises a flag that the *Changed
' functions report to callers. Leave handlers convert between paired price boxes using the rate of
' the row selected in LkpCodiceIvaVendita and write each result back to _family. ConfirmDialog
' either defers to an assigned Validator or gives _family a new gid and saves it, while the image
' routines copy chosen files into the backup and application folders, or queue them in _codes
' while the gid is still empty.
Partial Public NotInheritable Class ArticleWebEditor
    Inherits ToolbarForm

    Private Sub OnSupplierNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)

        ' Blank or whitespace-only text takes the Else branch, which clears the supplier lookup
        ' instead of offering to create a record.
        If Not String.IsNullOrWhiteSpace(e.DisplayValue.ToString) Then
            ' Not binds tighter than Or, so the count check runs when _hasLicense is False or when
            ' _isLimited is True; in either case one or more suppliers matching the parsed
            ' criteria blocks creation with an information message.
            If Not _hasLicense Or _isLimited Then
                Try

                    ' DataSession.Evaluate runs the parsed aggregate criteria against the
                    ' fornitore table and CInt converts the returned object, so a failure in
                    ' either the query or the conversion lands in the Catch below.
                    Dim Count As Integer = CInt(DataSession.Evaluate(GetType(CALTEVEX.COM.dati.fornitore), DevExpress.Data.Filtering.CriteriaOperator.Parse(ResourceStringResolver.GetString(358805301)), Nothing))

                    If Count >= 1 Then


                        DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358805284),
                                                                   ResourceStringResolver.GetString(358637498),
                                                                   MessageBoxButtons.OK,
                                                                   MessageBoxIcon.Information)
                        Exit Sub

                    End If
                Catch ex As Exception
                    ' Any failure while counting also aborts the handler, so no supplier is
                    ' created when the count cannot be read.
                    DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358805338),
                                                               ResourceStringResolver.GetString(358805224),
                                                               MessageBoxButtons.OK,
                                                               MessageBoxIcon.Error)
                    Exit Sub
                End Try
            End If
            ' The typed text is formatted into the prompt; answering No leaves both the lookup and
            ' _family untouched.
            If DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358805195), e.DisplayValue.ToString),
                                                                         ResourceStringResolver.GetString(358804890),
                                                                         MessageBoxButtons.YesNo,
                                                                         MessageBoxIcon.Question) = DialogResult.Yes Then

                ' The new supplier is created in the form's DataSession, prefilled with the typed
                ' text so the dialog opens with it.
                Dim Spesa = New CALTEVEX.COM.dati.fornitore(DataSession)
                Spesa.descrizione = e.DisplayValue.ToString


                Using f As New SupplierEditForm(Spesa, Nothing)
                    ' This dialog is owned by the main form returned by Startup, while the other
                    ' creation dialogs in this class are shown without an explicit owner.
                    If f.ShowDialog(Startup.GetMainForm()) = DialogResult.OK Then
                        Try
                            ' Save runs first, so a failed save skips every step below and leaves
                            ' the collection, the lookup and _family unchanged.
                            Spesa.Save()
                            Me.FornitoreCollection.Add(Spesa)
                            ' Reload after Add refreshes the collection so the new gid can be
                            ' matched when it is assigned as EditValue next.
                            Me.FornitoreCollection.Reload()
                            Me.lkp_IdProduttore.EditValue = Spesa.gid
                            Me.lkp_IdProduttore.Text = Spesa.descrizione
                            _family.fornitore = Spesa
                            ' _isDirty is the flag SupplierChanged returns after the dialog
                            ' closes.
                            _isDirty = True
                        Catch ex As Exception
                            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358733807),
                                                                     ResourceStringResolver.GetString(358640676),
                                                                     MessageBoxButtons.OK,
                                                                     MessageBoxIcon.Error)

                        End Try
                    End If
                End Using
            End If
        Else
            ' Empty text clears the selection instead of leaving the previous supplier selected.
            Me.lkp_IdProduttore.EditValue = Nothing
        End If
    End Sub
    Private Sub OnMerceologicalNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)

        ' Only an exactly empty string clears the category lookup and stops; whitespace-only text
        ' still reaches the creation prompt.
        If e.DisplayValue.ToString = String.Empty Then
            Me.lkp_IdMerceologica.EditValue = Nothing
            Exit Sub
        End If
        If DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358805099), e.DisplayValue.ToString),
                                                                         ResourceStringResolver.GetString(358804890),
                                                                         MessageBoxButtons.YesNo,
                                                                         MessageBoxIcon.Question) = DialogResult.Yes Then

            ' A new category record in DataSession, prefilled with the typed text for
            ' CategoryEditForm.
            Dim Merc = New CALTEVEX.COM.dati.Merceologiche(DataSession)
            Merc.descrizione = e.DisplayValue.ToString
            Using f As New CategoryEditForm(Merc, Nothing)
                If f.ShowDialog() = DialogResult.OK Then
                    Try
                        ' Save must succeed before the record is added to MerceologicheCollection;
                        ' on failure ErrorReporter shows the exception and nothing is linked to
                        ' _family.
                        Merc.Save()
                        Me.MerceologicheCollection.Add(Merc)
                        Me.MerceologicheCollection.Reload()
                        Me.lkp_IdMerceologica.Text = Merc.descrizione
                        ' _family.idMerceologica holds the category object itself, not a key.
                        _family.idMerceologica = Merc
                        ' _isSaving is the flag MerceologicalChanged returns.
                        _isSaving = True
                    Catch ex As Exception
                        Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358733807),
                                            ex,
                                            ResourceStringResolver.GetString(358634157))
                        reporter.ShowErrorDialog(True)
                    End Try
                End If
            End Using
        End If
    End Sub

    Private Sub OnProducerNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        ' Empty text exits without touching any lookup.
        If e.DisplayValue.ToString = String.Empty Then
            Exit Sub
        End If
        ' This prompt uses the standard Windows Forms MessageBox rather than XtraMessageBox.
        If System.Windows.Forms.MessageBox.Show(String.Format(ResourceStringResolver.GetString(358804961), e.DisplayValue.ToString),
                                                                         ResourceStringResolver.GetString(358804780),
                                                                         MessageBoxButtons.YesNo,
                                                                         MessageBoxIcon.Question) = DialogResult.Yes Then

            ' The produttori record is created in DataSession with the typed description; this
            ' handler calls no Save, so after OK the record is only added to ProduttoriCollection
            ' and linked to _family.
            Dim Merc = New CALTEVEX.COM.dati.produttori(DataSession)
            Merc.descrizione = e.DisplayValue.ToString
            Using f As New ProducerEditForm(Merc, Nothing)
                If f.ShowDialog() = DialogResult.OK Then
                    Try
                        Me.ProduttoriCollection.Add(Merc)
                        Me.ProduttoriCollection.Reload()
                        Me.lkp_IdProduttore.Text = Merc.descrizione
                        _family.idProduttore = Merc
                        ' _isLoading is the flag ProducerChanged returns.
                        _isLoading = True
                    Catch ex As Exception
                        Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358733807),
                                            ex,
                                            ResourceStringResolver.GetString(358634157))
                        reporter.ShowErrorDialog(True)
                    End Try
                End If
            End Using
        End If
    End Sub
    Private Sub OnSystemNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)

        ' Empty text falls through to the Else branch and exits.
        If Not e.DisplayValue.ToString = String.Empty Then

            ' When HasFeature16 is False and WebCatalogSync.GetSystemId returns 1 or more, an
            ' information message replaces the creation prompt.
            If Not LicenseManager.HasFeature16() AndAlso WebCatalogSync.GetSystemId() >= 1 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358804751),
                                                         ResourceStringResolver.GetString(358804654),
                                                         MessageBoxButtons.OK,
                                                         MessageBoxIcon.Information)
                Exit Sub
            End If
            If System.Windows.Forms.MessageBox.Show(String.Format(ResourceStringResolver.GetString(358804725), e.DisplayValue.ToString),
                                                                         ResourceStringResolver.GetString(358804540),
                                                                         MessageBoxButtons.YesNo,
                                                                         MessageBoxIcon.Question) = DialogResult.Yes Then


                ' The tgSistema record gets the typed description and, as with producers, is added
                ' and linked without a Save in this handler.
                Dim Um = New CALTEVEX.COM.dati.tgSistema(DataSession)
                Um.descrizione = e.DisplayValue.ToString
                Using f As New SystemEditForm(Um, Nothing)
                    If f.ShowDialog() = DialogResult.OK Then
                        Try

                            Me.TgSistemaCollection.Add(Um)
                            Me.TgSistemaCollection.Reload()
                            Me.lkEditUnitaMisura.Text = Um.descrizione
                            _family.tgSistema = Um
                            ' _isReadOnly is the flag SystemChanged returns.
                            _isReadOnly = True
                        Catch ex As Exception
                            Dim hndl As New ErrorReporter(ResourceStringResolver.GetString(358733807),
                                                ex,
                                                ResourceStringResolver.GetString(358634157))
                            hndl.ShowErrorDialog(True)
                        End Try
                    End If
                End Using
            End If
        Else
            Exit Sub
        End If
    End Sub

    Private Sub OnSeasonNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)

        ' Empty text clears the season lookup and stops.
        If e.DisplayValue.ToString = String.Empty Then
            Me.GetSeasonLookup.EditValue = Nothing
            Exit Sub
        End If
        If DevExpress.XtraEditors.XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358853833), e.DisplayValue.ToString),
                                                                         ResourceStringResolver.GetString(358853750),
                                                                         MessageBoxButtons.YesNo,
                                                                         MessageBoxIcon.Question) = DialogResult.Yes Then

            Dim Merc = New CALTEVEX.COM.dati.stagione(DataSession)
            Merc.descrizione = e.DisplayValue.ToString
            Using f As New SeasonForm(Merc, Nothing)
                If f.ShowDialog() = DialogResult.OK Then
                    Try
                        ' The season is saved before it is added to GetXPCollection01, so a failed
                        ' save leaves the collection and _family unchanged.
                        Merc.Save()
                        Me.GetXPCollection01.Add(Merc)
                        Me.GetXPCollection01.Reload()
                        Me.GetSeasonLookup.Text = Merc.descrizione
                        ' No changed flag is raised for seasons, so callers see the new season
                        ' only through _family.stagione.
                        _family.stagione = Merc
                    Catch ex As Exception
                        Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358853739),
                                            ex,
                                            ResourceStringResolver.GetString(358634157))
                        reporter.ShowErrorDialog(True)
                    End Try
                End If
            End Using
        End If
    End Sub

    Private Sub OnSellingPriceVatLeave(sender As Object, e As System.EventArgs)
        ' Empty text, or text that converts to zero, leaves the paired box alone.
        If Me.txtPrezzoListinoIvato.Text = String.Empty Then
            Exit Sub
        Else
            ' A conversion failure is swallowed here, so text that CType cannot read goes on to
            ' Decimal.Parse below, where the outer handler reports the failure.
            Try
                If CType(Me.txtPrezzoListinoIvato.Text, Decimal) = 0 Then
                    Exit Sub
                End If
            Catch ex As Exception

            End Try

        End If

        Try
            ' DirectCast of a missing selection yields Nothing, and the handler then stops before
            ' any box changes.
            Dim Iva As CALTEVEX.COM.dati.codiciIVA = DirectCast(LkpCodiceIvaVendita.GetSelectedDataRow, CALTEVEX.COM.dati.codiciIVA)
            ' _isCalculating is raised before the Nothing check; the Finally below resets it on
            ' every exit path, including the early Exit Sub inside the Try.
            Me._isCalculating = True
            If Iva Is Nothing Then
                Exit Sub
            End If
            ' The text is parsed with NumberStyles.Currency, so currency symbols and group
            ' separators are accepted; the AddVatRounded result is formatted with a resource
            ' format string into txtPrezzoListinoNonIvato.
            Me.txtPrezzoListinoNonIvato.Text = PriceMath.AddVatRounded(Decimal.Parse(Me.txtPrezzoListinoIvato.Text, Globalization.NumberStyles.Currency), Iva.Percentuale).ToString(ResourceStringResolver.GetString(358730677))
            ' The calculation is repeated for _family.listinoVenditaIvato, so the stored value is
            ' the Decimal result, unaffected by the display format.
            _family.listinoVenditaIvato = PriceMath.AddVatRounded(Decimal.Parse(Me.txtPrezzoListinoIvato.Text, Globalization.NumberStyles.Currency), Iva.Percentuale)
            ' BeginInvoke queues FocusFirstPanel to run after the Leave event finishes, so focus
            ' is not moved while the current focus change is still in progress.
            Me.BeginInvoke(New MethodInvoker(AddressOf FocusFirstPanel))
        Catch ex As Exception
            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358803734),
                                        ex,
                                        ResourceStringResolver.GetString(358803828))
            reporter.SetDetails(ResourceStringResolver.GetString(358853555))
            reporter.ShowErrorDialog(True)
        Finally
            Me._isCalculating = False
        End Try

    End Sub

    Private Sub OnSellingPriceLeave(sender As Object, e As System.EventArgs)
        ' Only empty text is skipped here; a zero price is still converted.
        If txtPrezzoListinoNonIvato.Text = String.Empty Then
            Exit Sub
        End If
        Try
            Dim Iva As CALTEVEX.COM.dati.codiciIVA = DirectCast(LkpCodiceIvaVendita.GetSelectedDataRow, CALTEVEX.COM.dati.codiciIVA)
            If Iva Is Nothing Then
                Exit Sub
            End If
            ' Text gets the formatted RemoveVat result, then EditValue gets the same Decimal, so
            ' the editor's value does not depend on reparsing the formatted text.
            Me.txtPrezzoListinoIvato.Text = PriceMath.RemoveVat(Decimal.Parse(Me.txtPrezzoListinoNonIvato.Text, Globalization.NumberStyles.Currency), Iva.Percentuale).ToString(ResourceStringResolver.GetString(358730677))
            Me.txtPrezzoListinoIvato.EditValue = PriceMath.RemoveVat(Decimal.Parse(Me.txtPrezzoListinoNonIvato.Text, Globalization.NumberStyles.Currency), Iva.Percentuale)
            ' The parse and RemoveVat call are repeated for each of the three assignments, all
            ' from txtPrezzoListinoNonIvato.
            _family.listinoVendita = PriceMath.RemoveVat(Decimal.Parse(Me.txtPrezzoListinoNonIvato.Text, Globalization.NumberStyles.Currency), Iva.Percentuale)
        Catch ex As Exception
            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358803784),
                                        ex,
                                        ResourceStringResolver.GetString(358803828))
            reporter.ShowErrorDialog(True)
        End Try

    End Sub

    Private Sub OnPurchasePriceVatLeave(sender As Object, e As System.EventArgs)
        If Me.txtPrezzoAcquistoIvato.Text = String.Empty Then
            Exit Sub
        Else
            Try
                ' Same guard as the selling price handler: empty or zero text exits, and text
                ' CType cannot read is left for Decimal.Parse below.
                If CType(Me.txtPrezzoAcquistoIvato.Text, Decimal) = 0 Then
                    Exit Sub
                End If
            Catch ex As Exception

            End Try

        End If

        Try
            ' The purchase price handlers also take their rate from LkpCodiceIvaVendita.
            Dim Iva As CALTEVEX.COM.dati.codiciIVA = DirectCast(LkpCodiceIvaVendita.GetSelectedDataRow, CALTEVEX.COM.dati.codiciIVA)
            If Iva Is Nothing Then
                Exit Sub
            End If
            ' Here _isCalculating is set after the Nothing check, so it is raised only when a VAT
            ' row is selected.
            Me._isCalculating = True
            Dim Pa As Decimal
            ' Pa is computed once and reused for the text and for _family.prezzoAcquistoIvato; the
            ' format string comes from a different resource than the one the selling and web
            ' prices use.
            Pa = PriceMath.AddVatRounded(Decimal.Parse(Me.txtPrezzoAcquistoIvato.Text, Globalization.NumberStyles.Currency), Iva.Percentuale)
            Me.txtPrezzoAcquisto.Text = Pa.ToString(ResourceStringResolver.GetString(358634584))
            _family.prezzoAcquistoIvato = Pa
        Catch ex As Exception
            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358803602),
                                        ex,
                                        ResourceStringResolver.GetString(358803828))
            reporter.ShowErrorDialog(True)
        Finally
            Me._isCalculating = False
        End Try

    End Sub

    Private Sub OnPurchasePriceLeave(sender As Object, e As System.EventArgs)
        If txtPrezzoAcquisto.Text = String.Empty Then
            Exit Sub
        End If
        Try
            Dim Iva As CALTEVEX.COM.dati.codiciIVA = DirectCast(LkpCodiceIvaVendita.GetSelectedDataRow, CALTEVEX.COM.dati.codiciIVA)
            If Iva Is Nothing Then
                Exit Sub
            End If
            Dim Pa As Decimal
            ' RemoveVat on the parsed txtPrezzoAcquisto; Pa is written to the paired box as text
            ' and as EditValue, and to _family.prezzoAcquisto.
            Pa = PriceMath.RemoveVat(Decimal.Parse(Me.txtPrezzoAcquisto.Text, Globalization.NumberStyles.Currency), Iva.Percentuale)
            Me.txtPrezzoAcquistoIvato.Text = Pa.ToString(ResourceStringResolver.GetString(358634584))
            Me.txtPrezzoAcquistoIvato.EditValue = Pa
            _family.prezzoAcquisto = Pa
        Catch ex As Exception
            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358803705),
                                        ex,
                                        ResourceStringResolver.GetString(358803828))
            reporter.ShowErrorDialog(True)
        End Try

    End Sub

    Private Sub OnWebPriceVatLeave(sender As Object, e As System.EventArgs)
        ' Follows OnSellingPriceVatLeave for the web price pair, except that focus is not moved
        ' afterwards.
        If Me.GetWebPriceVatEdit.Text = String.Empty Then
            Exit Sub
        Else
            Try
                If CType(Me.GetWebPriceVatEdit.Text, Decimal) = 0 Then
                    Exit Sub
                End If
            Catch ex As Exception

            End Try

        End If

        Try
            Dim Iva As CALTEVEX.COM.dati.codiciIVA = DirectCast(LkpCodiceIvaVendita.GetSelectedDataRow, CALTEVEX.COM.dati.codiciIVA)
            Me._isCalculating = True
            If Iva Is Nothing Then
                Exit Sub
            End If
            ' The AddVatRounded result goes to GetWebPriceEdit as formatted text and, recomputed,
            ' to _family.listinoWebIvato.
            Me.GetWebPriceEdit.Text = PriceMath.AddVatRounded(Decimal.Parse(Me.GetWebPriceVatEdit.Text, Globalization.NumberStyles.Currency), Iva.Percentuale).ToString(ResourceStringResolver.GetString(358730677))
            _family.listinoWebIvato = PriceMath.AddVatRounded(Decimal.Parse(Me.GetWebPriceVatEdit.Text, Globalization.NumberStyles.Currency), Iva.Percentuale)
        Catch ex As Exception
            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358853537),
                                        ex,
                                        ResourceStringResolver.GetString(358803828))
            reporter.SetDetails(ResourceStringResolver.GetString(358853555))
            reporter.ShowErrorDialog(True)
        Finally
            Me._isCalculating = False
        End Try

    End Sub

    Private Sub OnWebPriceLeave(sender As Object, e As System.EventArgs)
        ' Follows OnSellingPriceLeave for the web pair; zero is converted, and the result goes to
        ' GetWebPriceVatEdit and _family.listinoWeb.
        If Me.GetWebPriceEdit.Text = String.Empty Then
            Exit Sub
        End If
        Try
            Dim Iva As CALTEVEX.COM.dati.codiciIVA = DirectCast(LkpCodiceIvaVendita.GetSelectedDataRow, CALTEVEX.COM.dati.codiciIVA)
            If Iva Is Nothing Then
                Exit Sub
            End If
            Me.GetWebPriceVatEdit.Text = PriceMath.RemoveVat(Decimal.Parse(Me.GetWebPriceEdit.Text, Globalization.NumberStyles.Currency), Iva.Percentuale).ToString(ResourceStringResolver.GetString(358730677))
            Me.GetWebPriceVatEdit.EditValue = PriceMath.RemoveVat(Decimal.Parse(Me.GetWebPriceEdit.Text, Globalization.NumberStyles.Currency), Iva.Percentuale)
            _family.listinoWeb = PriceMath.RemoveVat(Decimal.Parse(Me.GetWebPriceEdit.Text, Globalization.NumberStyles.Currency), Iva.Percentuale)
        Catch ex As Exception
            Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358815658),
                                        ex,
                                        ResourceStringResolver.GetString(358803828))
            reporter.ShowErrorDialog(True)
        End Try

    End Sub


    Protected Friend Overrides Sub ConfirmDialog()
        ' Nothing is saved or closed unless dxValidationProvider1.Validate returns True.
        If Me.dxValidationProvider1.Validate = False Then Exit Sub

        ' With a Validator assigned, this form saves nothing itself; ChiudiForm is passed with
        ' _family and read afterwards, and the base ConfirmDialog runs only if it is then True.
        If Me.Validator IsNot Nothing Then
            Dim ChiudiForm As Boolean = False
            Me.Validator.Invoke(_family, ChiudiForm)
            If ChiudiForm = True Then
                MyBase.ConfirmDialog()
            End If
        Else
            ' Without a Validator only a record with an empty gid may be saved here; a record that
            ' already has a gid raises an exception instead.
            If _family.gid <> Guid.Empty Then
                Throw New Exception(ResourceStringResolver.GetString(358814727))
            End If

            Try

                With _family
                    ' A new gid and both timestamps are assigned from Guid.NewGuid and
                    ' DateTime.Now just before Save.
                    .gid = Guid.NewGuid
                    .dataCreazione = DateTime.Now
                    .dataUltimaModifica = DateTime.Now
                    .Save()
                End With
                ' Setting DialogResult on a modal form closes it with OK.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Catch ex As Exception
                ' Resetting gid to Guid.Empty after a failed save lets the user confirm again;
                ' otherwise the gid check above would throw on the next attempt.
                _family.gid = Guid.Empty
                Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358755776),
                                    ex,
                                    ResourceStringResolver.GetString(358634157))
                reporter.ShowErrorDialog(True)
            End Try

        End If
    End Sub

    Protected Friend Overrides Sub CancelDialog()
        MyBase.CancelDialog()
    End Sub
    Private Sub OnPriceConvertValue(sender As Object, e As DevExpress.XtraEditors.Controls.ConvertEditValueEventArgs)


        ' Nothing, DBNull and blank values are left unconverted; Or does not short-circuit, so all
        ' three tests are evaluated for every value.
        If e.Value Is Nothing Or e.Value Is DBNull.Value Or String.IsNullOrWhiteSpace(CStr(e.Value & String.Empty)) Then
            Exit Sub
        End If
        Dim valore As String = e.Value.ToString

        ' If the text already contains AppPaths' currency separator, every occurrence of one
        ' resource string is replaced by that separator; otherwise, and only when the separator
        ' equals that same string, a second resource string is replaced instead.
        If valore.Contains(AppPaths.GetCurrencySeparator) Then
            valore = valore.Replace(ResourceStringResolver.GetString(358693353), AppPaths.GetCurrencySeparator)
        Else
            If AppPaths.GetCurrencySeparator = ResourceStringResolver.GetString(358693353) Then
                valore = valore.Replace(ResourceStringResolver.GetString(358630430), AppPaths.GetCurrencySeparator)
            End If
        End If
        ' The normalised text is parsed with NumberStyles.Currency; text that still fails to parse
        ' throws out of the handler, and Handled is set only after a successful parse.
        e.Value = Decimal.Parse(valore, System.Globalization.NumberStyles.Currency)
        e.Handled = True

    End Sub

    ''' <summary>
    ''' These four functions each return the flag set by one creation handler: supplier _isDirty,
    ''' producer _isLoading, category _isSaving, system _isReadOnly.
    ''' </summary>
    Public Function SupplierChanged() As Boolean
        Return Me._isDirty
    End Function
    Public Function ProducerChanged() As Boolean
        Return Me._isLoading
    End Function
    Public Function MerceologicalChanged() As Boolean
        Return Me._isSaving
    End Function
    Public Function SystemChanged() As Boolean
        Return Me._isReadOnly
    End Function

    Public Function GetWebAttributes() As List(Of CaltevexCom.clsWebAttributiNonVariabili)
        ' Returns the _attributeItems list object itself, so callers work on the form's own list.
        Return Me._attributeItems
    End Function

    ''' <summary>
    ''' Category rows are returned only when HasFeature512 is True; otherwise callers receive
    ''' Nothing and must handle it.
    ''' </summary>
    Public Function GetCategoryItems() As List(Of StringTriple)
        If LicenseManager.HasFeature512() Then
            Return Me._articleRefs
        Else
            Return Nothing
        End If
    End Function

    Public Function GetSelectedGuids() As List(Of Guid)
        ' Returns the _deletedImageIds list object itself.
        Return _deletedImageIds
    End Function
    ''' <summary>
    ''' Runs on the form's Shown event; BeginInvoke queues FocusSecondPanel so focus moves after
    ''' showing has completed.
    ''' </summary>
    Private Sub OnImageListRefresh(sender As Object, e As System.EventArgs) Handles Me.Shown
        Me.BeginInvoke(New MethodInvoker(AddressOf FocusSecondPanel))
    End Sub


    Protected Friend Overrides Sub OnPrintRequested()
        ' The print request opens the layout control's customization form instead of printing.
        lcArticolo.ShowCustomizationForm()
    End Sub


    Private Sub OnImageBrowse(sender As System.Object, e As System.EventArgs)

        Using f As New OpenFileDialog
            ' The filter text comes from ViewHelpers.GetLabelText with an all-files pattern, so
            ' any file can be picked.
            f.Filter = ViewHelpers.GetLabelText & "|*.*"
            f.CheckFileExists = True
            If f.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                ' The thumbnail on _family is rebuilt from the chosen file, scaled by
                ' GetThumbnailHeight, before either storage branch runs.
                _family.imgThumb = ImageHelper.LoadResizedBitmap(f.FileName, ImageHelper.GetThumbnailHeight)
                If _family.gid = Guid.Empty Then
                    'Il prodotto è nuovo, per cui le immagini sono salvate temporaneamente (le salvo quando salvo il prodotto)

                    _codes.Add(f.FileName)
                    ' While gid is empty there is no gid to build the stored name from, so the
                    ' source path is queued in _codes, exposed by GetPendingImagePaths, and the
                    ' preview loads the original file.
                    Me.FullPictureEdit1.LoadAsync(f.FileName)
                Else
                    'Il prodotto ha già un id (il prodotto non è nuovo), quindi le immagini vengono salvate immediatamente

                    Dim NewFn As String = SaveImage(f.FileName, _family)
                    ' imgFileName holds only the name tail from SaveImage; full paths are rebuilt
                    ' by combining it with GetAppSubfolder or GetBackupFolder.
                    _family.imgFileName = NewFn

                    ' The preview loads the resized copy that SaveImage wrote to the application
                    ' subfolder.
                    Me.FullPictureEdit1.LoadAsync(IO.Path.Combine(ImageHelper.GetAppSubfolder, NewFn))

                End If
            End If
        End Using


    End Sub
    ''' <summary>
    ''' Copies the chosen file unchanged to the backup folder and a resized copy to the application
    ''' subfolder, both under one name formatted from prodotto.gid and the source file name, after
    ''' the files of any previous image are removed.
    ''' </summary>
    Friend Shared Function SaveImage(ByVal sFileName As String, ByVal prodotto As CALTEVEX.COM.dati.famiglia) As String
        'Restituisce il valore che deve essere assegnato alla proprietà imgFileName del prodotto

        Dim sFileNameTail As String = String.Format(ResourceStringResolver.GetString(358692083), prodotto.gid.ToString, IO.Path.GetFileName(sFileName))
        Dim sDestinationFullName As String = IO.Path.Combine(ImageHelper.GetBackupFolder, sFileNameTail)
        ' Both destinations share one tail, which is what lets DeleteImageFiles find both copies
        ' from a single imgFileName.
        Dim sDestinationFullNameThumb As String = IO.Path.Combine(ImageHelper.GetAppSubfolder, sFileNameTail)

        'Hello, if prodotto has an IMG, old img will be deleted
        If Not String.IsNullOrWhiteSpace(prodotto.imgFileName) Then
            ' Old files are deleted before copying, so a new name equal to the old one is removed
            ' first and then written again.
            DeleteImageFiles(prodotto.imgFileName)
        End If

        FileUtilities.CopyFileCreatingDirectory(sFileName, sDestinationFullName, True)


        'Preparo i dati per l'immagine Thumb
        Dim Img As Bitmap = ImageHelper.LoadResizedBitmap(sFileName, ImageHelper.GetThumbnailWidth)
        Dim tmpImgFileName As String
        Try
            ' The resized bitmap is saved to a temporary file first, then copied to the subfolder
            ' with the same helper used for the backup copy.
            tmpImgFileName = IO.Path.GetTempFileName
            Dim FormatoImgOriginale As System.Drawing.Imaging.ImageFormat

            FormatoImgOriginale = System.Drawing.Imaging.ImageFormat.Jpeg

            ' The Jpeg default is replaced at once, so the saved format is whatever GetImageFormat
            ' returns for the source file.
            FormatoImgOriginale = ImageHelper.GetImageFormat(sFileName)

            Img.Save(tmpImgFileName, FormatoImgOriginale)

            FileUtilities.CopyFileCreatingDirectory(tmpImgFileName, sDestinationFullNameThumb, True)
            IO.File.Delete(tmpImgFileName)
        Finally
            ' Finally disposes the bitmap whether saving and copying succeed or throw.
            If Img IsNot Nothing Then
                Img.Dispose()
            End If
        End Try

        Return sFileNameTail
    End Function

    Friend Shared Sub DeleteImageFiles(ByVal ImgFileName As String)
        ' A blank name means no image is stored, so there is nothing to delete.
        If String.IsNullOrWhiteSpace(ImgFileName) Then
            Exit Sub
        End If
        ' The same name tail is looked up in both folders, matching how SaveImage wrote it.
        Dim NewFn As String = IO.Path.Combine(ImageHelper.GetBackupFolder, ImgFileName)
        Dim NewThumbFn As String = IO.Path.Combine(ImageHelper.GetAppSubfolder, ImgFileName)
        If IO.File.Exists(NewFn) Then
            ' A delete failure is sent through ErrorReporter.SendReport instead of a dialog, and
            ' does not stop the thumbnail delete that follows.
            Try
                IO.File.Delete(NewFn)
            Catch ex As Exception
                Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358811635), ex, ResourceStringResolver.GetString(358811610))
                reporter.SendReport()

            End Try
        End If
        If IO.File.Exists(NewThumbFn) Then
            Try
                IO.File.Delete(NewThumbFn)
            Catch ex As Exception
                Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358811435), ex, ResourceStringResolver.GetString(358811610))
                reporter.SendReport()

            End Try
        End If
    End Sub
    Public Function GetPendingImagePaths() As List(Of String)
        ' Returns the _codes list itself: the source paths OnImageBrowse queued while _family.gid
        ' was empty.
        Return Me._codes
    End Function

    Private Sub LoadImageGallery()
        Dim Fn As String
        '------------------------------
        'Elaboro l'immagine principale
        '------------------------------
        If Not String.IsNullOrWhiteSpace(_family.imgFileName) Then
            ' The preview loads the copy in the application subfolder only if that file exists, so
            ' a missing file leaves the preview empty.
            Fn = IO.Path.Combine(ImageHelper.GetAppSubfolder, _family.imgFileName)
            If IO.File.Exists(Fn) Then
                Me.FullPictureEdit1.LoadAsync(Fn)
            End If
        End If

        '------------------------------
        'Visualizzo le immagini
        '------------------------------
        If LicenseManager.HasFeature512() Then
            ' Gallery items are built only when HasFeature512 is True; each carries its image gid
            ' in Tag and is added to the first group, which must already exist.
            Dim item As DevExpress.XtraBars.Ribbon.GalleryItem
            For Each Img As CALTEVEX.COM.dati.famigliaImmagine In _family.immagini
                item = New DevExpress.XtraBars.Ribbon.GalleryItem(Img.immagine.immagine, Img.immagine.descrizione, String.Empty)
                item.Tag = Img.immagine.gid
                Me.GetImageGallery.Gallery.Groups(0).Items.Add(item)
            Next

        Else
            ' Without the feature the first group's caption is set to a resource text instead of
            ' listing images.
            Me.GetImageGallery.Gallery.Groups(0).Caption = ResourceStringResolver.GetString(358811510)
        End If

    End Sub

    Private Sub LoadWebCategories()
        'Load arcoliMerceolodicaWeb
        For Each cat As CALTEVEX.COM.dati.famigliaCategorieWeb In _family.categorieWeb
            ' Each web category of _family is wrapped and appended to _articles; the list is not
            ' cleared first, so entries already there are kept.
            _articles.Add(New CaltevexCom.clsArticoloMerceologicaWebTmp(cat.categoriaWeb))
        Next
        Me.grdArticoliMerceologica.DataSource = _articles
        ' RefreshDataSource makes the grid show the appended items even when _articles was already
        ' its data source.
        Me.grdArticoliMerceologica.RefreshDataSource()
    End Sub


End Class
