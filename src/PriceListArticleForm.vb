' A dialog that creates or edits one listinoArticolo, the record that pairs a price list with an
' article and holds its net and VAT-included prices. The constructor binds the form to the item's
' XPO session and loads any fixed price list or article into that session, and the Load handler
' applies those fixed values. The price fields then keep each other in step: net and VAT-included
' prices convert through the selected VAT code, and margin and discount edits derive a new net
' price. ConfirmDialog validates and checks for duplicates, then either passes the item to the
' caller's handler or saves a new record itself.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Controls
Imports CALTEVEX.COM.dati

Public NotInheritable Class PriceListArticleForm
    ''' <summary>
    ''' The record being edited. Every price handler writes its results into it, so the saved values
    ''' come from here rather than from the controls.
    ''' </summary>
    Private currentItem As listinoArticolo
    ''' <summary>
    ''' Loaded in the form's own session, so references assigned to currentItem belong to the
    ''' session currentItem lives in.
    ''' </summary>
    Private fixedPriceList As listino
    Private fixedArticle As articolo = Nothing
    Private isModified As Boolean = False

    ''' <summary>
    ''' checkHandler is stored as Validator. ConfirmDialog calls it and lets it decide whether the
    ''' dialog confirms.
    ''' </summary>
    Friend Sub New(ByVal item As listinoArticolo, ByVal checkHandler As ToolbarForm.RecordCheckHandler, Optional ByVal priceList As listino = Nothing, Optional ByVal article As articolo = Nothing)

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        Me.DataSession = item.Session
        currentItem = item
        Me.Validator = checkHandler

        ' The session is set before the item is added, so LinkCollection works on the same session
        ' as the item.
        LinkCollection.Session = Me.DataSession
        LinkCollection.Add(item)

        ' An empty gid marks a record that has never been saved. Load, CheckDuplicate and
        ' ConfirmDialog make the same test.
        If item.gid = Guid.Empty Then
            Me.Text = "Nuovo Listino Prezzi"
            SetDateCaptions(Date.Now, Date.Now)
            Me.Icon = DevExpress.Utils.ResourceImageHelper.CreateIconFromResourcesEx("ArticoliListiniPrezzi.BlankIcon.ico", GetType(ToolbarForm).Assembly)
        Else
            Me.Text = "Modifica Listino Prezzi"
            SetDateCaptions(item.dataCreazione, item.dataUltimaModifica)
            Me.Icon = DevExpress.Utils.ResourceImageHelper.CreateIconFromResourcesEx("ArticoliListiniPrezzi.BlankIcon.ScaledIcon.ico", GetType(ToolbarForm).Assembly)
        End If

        If priceList IsNot Nothing Then
            ' The passed objects may come from another session, so they are fetched again here by
            ' gid.
            fixedPriceList = Me.DataSession.GetObjectByKey(Of listino)(priceList.gid)
        End If
        If article IsNot Nothing Then
            fixedArticle = Me.DataSession.GetObjectByKey(Of articolo)(article.gid)
        End If
    End Sub
    Private Sub PriceListArticleForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        ' The fixed price list is applied and locked for both new and existing records.
        If fixedPriceList IsNot Nothing Then
            PriceListLookUp.EditValue = fixedPriceList.gid
            PriceListLookUp.Enabled = False
            currentItem.idListino = fixedPriceList
        End If

        ' The fixed article is applied only to new records, so editing a saved item never replaces
        ' its article. The article's VAT code and department become the item's defaults, but only
        ' when the article has them set.
        If currentItem.gid = Guid.Empty AndAlso fixedArticle IsNot Nothing Then
            Me.ArticleLookUp.EditValue = fixedArticle
            Me.ArticleLookUp.Enabled = False
            currentItem.idArticolo = fixedArticle
            If fixedArticle.idCodiceIVA IsNot Nothing Then
                VatCodeLookUp.EditValue = fixedArticle.idCodiceIVA.gid
                currentItem.idIva = Me.DataSession.GetObjectByKey(Of codiciIVA)(fixedArticle.idCodiceIVA.gid)
            End If
            If fixedArticle.idDipartimento IsNot Nothing Then
                DepartmentLookUp.EditValue = fixedArticle.idDipartimento
                currentItem.idRepartoCassa = Me.DataSession.GetObjectByKey(Of Dipartimenti)(fixedArticle.idDipartimento.gid)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns False after warning the user when another listinoArticolo already links the price
    ''' list and article chosen in the lookups. Saved records skip the search, so editing one never
    ''' trips it.
    ''' </summary>
    Private Function CheckDuplicate() As Boolean

        If currentItem.gid = Guid.Empty Then
            Dim filtroCriteria As CriteriaOperator = CriteriaOperator.Parse("idListino eq ? and idArticolo eq ?", PriceListLookUp.EditValue, ArticleLookUp.EditValue)
            Dim a As listinoArticolo = Me.DataSession.FindObject(Of listinoArticolo)(filtroCriteria)
            If a IsNot Nothing Then
                XtraMessageBox.Show("Attenzione Esiste già un articolo in questo listino.", "Attenzione", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)
                Return False
            End If
        End If
        Return True
    End Function
    ''' <summary>
    ''' The steps run in order: control validation, duplicate check, then the save path. If either
    ''' of the first two checks fails, the method returns and the dialog stays open.
    ''' </summary>
    Protected Friend Overrides Sub ConfirmDialog()

        If Not ValidationProvider.Validate Then
            Return
        End If

        If Not CheckDuplicate() Then
            Return
        End If

        If Me.Validator IsNot Nothing Then
            Dim b As Boolean = False
            ' Only when b comes back True after this call is the base confirmation run.
            Me.Validator(currentItem, b)
            If b Then
                MyBase.ConfirmDialog()
            End If
        Else

            'salvo i dati
            If currentItem.gid <> Guid.Empty Then
                Throw New Exception("Errore nel salvataggio")
            End If
            Try
                With currentItem
                    ' A gid and both timestamps are assigned just before Save. If Save fails, the
                    ' gid is reset to Empty so the record counts as new again and a retry can pass
                    ' the check above.
                    .gid = Guid.NewGuid
                    .dataCreazione = Date.Now
                    .dataUltimaModifica = Date.Now
                    .Save()
                End With
                ' Setting DialogResult on a modal WinForms form closes it with OK.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Catch ex As Exception
                currentItem.gid = Guid.Empty
                Dim lmsg As New ErrorReporter("Errore nel salvataggio del Contatto", ex, "Errore Fatale")
                lmsg.ShowErrorDialog(True)
                Return
            End Try

        End If

    End Sub

    Private Sub NetEdit_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles NetEdit.Validated
        If String.IsNullOrWhiteSpace(NetEdit.Text) = False Then
            UpdateVatIncluded()
        End If
    End Sub

    ''' <summary>
    ''' Computes the VAT-included price from the net text and writes it to VatAmountEdit and
    ''' currentItem.ivato. If the text doesn't parse, an error is shown and nothing changes. If no
    ''' VAT code is selected, the method returns without showing anything.
    ''' </summary>
    Private Sub UpdateVatIncluded()
        ' Nothing for a Decimal gives 0.
        Dim prezzoNetto As Decimal = Nothing

        Try
            prezzoNetto = Decimal.Parse(NetEdit.Text, Globalization.NumberStyles.Currency)

        Catch ex As Exception
            Dim lmsg As New ErrorReporter("Errore Prezzo", ex, "Errore")
            lmsg.SetDetails("Valore: " & NetEdit.Text)
            lmsg.ShowErrorDialog(True)
            Exit Sub
        End Try

        Try
            Dim iva As codiciIVA = CType(Me.VatCodeLookUp.GetSelectedDataRow(), codiciIVA)
            If iva Is Nothing Then
                Return
            End If
            Dim prezzoIvato As Decimal = PriceMath.AddVatRounded(prezzoNetto, iva.Percentuale)
            ' Uses the same resolved format string that VatAmountEdit_Validated uses for NetEdit.
            VatAmountEdit.Text = prezzoIvato.ToString(ResourceStringResolver.GetString(358730677))
            currentItem.ivato = prezzoIvato
        Catch ex As Exception
            Dim lmsg As New ErrorReporter("Errore Calcolo", ex, "Errore Fatale")
            lmsg.ShowErrorDialog(True)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' The reverse of UpdateVatIncluded: a non-blank VAT-included price is converted back to net
    ''' with the selected VAT rate. The result goes to NetEdit and currentItem.netto, then margin
    ''' and discount are refreshed from the article in the lookup.
    ''' </summary>
    Private Sub VatAmountEdit_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles VatAmountEdit.Validated
        If String.IsNullOrWhiteSpace(Me.VatAmountEdit.Text) = False Then
            Try
                Dim iva As codiciIVA = CType(Me.VatCodeLookUp.GetSelectedDataRow(), codiciIVA)
                If iva Is Nothing Then
                    Return
                End If
                NetEdit.Text = PriceMath.RemoveVat(Decimal.Parse(Me.VatAmountEdit.Text, Globalization.NumberStyles.Currency), iva.Percentuale).ToString(ResourceStringResolver.GetString(358730677))
                NetEdit.EditValue = PriceMath.RemoveVat(Decimal.Parse(Me.VatAmountEdit.Text, Globalization.NumberStyles.Currency), iva.Percentuale)
                currentItem.netto = PriceMath.RemoveVat(Decimal.Parse(Me.VatAmountEdit.Text, Globalization.NumberStyles.Currency), iva.Percentuale)
                Dim art As articolo = ViewHelpers.GetLookUpSourceRow(Of articolo)(Me.ArticleLookUp)
                If art IsNot Nothing Then
                    CalculateMargin(art, True)
                End If
            Catch ex As Exception
                Dim lmsg As New ErrorReporter("Errore Calcolo", ex, "Errore Fatale")
                lmsg.ShowErrorDialog(True)
                Exit Sub
            End Try
        End If

    End Sub

    Private Sub PriceListLookUp_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PriceListLookUp.EditValueChanged
    End Sub

    Private Function HasRequiredLinks() As Boolean
        If currentItem.idArticolo Is Nothing Then
            Return False
        End If
        If currentItem.idListino Is Nothing Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Both price editors share one parser, so they accept the same currency input.
    ''' </summary>
    Private Sub PriceEdit_ParseEditValue(ByVal sender As Object, ByVal e As ConvertEditValueEventArgs) Handles NetEdit.ParseEditValue, VatAmountEdit.ParseEditValue
        ViewHelpers.ParseCurrencyEdit(e)
    End Sub

    ''' <summary>
    ''' Shows the chosen article's sale and purchase prices as reference values, then recomputes
    ''' discount and margin against them.
    ''' </summary>
    Private Sub ArticleLookUp_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ArticleLookUp.EditValueChanged
        If Me.ArticleLookUp.EditValue IsNot Nothing Then
            Dim ee As articolo = ViewHelpers.GetLookUpSourceRow(Of articolo)(Me.ArticleLookUp)
            If ee IsNot Nothing Then
                SalePriceEdit.EditValue = ee.listinoVendita
                SaleVatIncludedEdit.EditValue = ee.listinoVenditaIvato
                PurchasePriceEdit.EditValue = ee.prezzoAcquisto
                PurchaseVatIncludedEdit.EditValue = ee.prezzoAcquistoIvato

                CalculateMargin(ee)
            End If

        End If

    End Sub
    ''' <summary>
    ''' Runs only when purchase price, sale list price and current net are all positive. This keeps
    ''' the margin division away from zero; otherwise both fields keep their old values. The margin
    ''' is markup on purchase price, so purchase 80 and net 100 give (100 - 80) / 80 * 100 = 25.
    ''' </summary>
    Private Sub CalculateMargin(ByRef ee As articolo, Optional ByVal eb As Boolean = True)
        If ee.prezzoAcquisto > 0 AndAlso ee.listinoVendita > 0 AndAlso Me.currentItem.netto > 0 Then
            DiscountEdit.EditValue = PriceMath.ComputeDiscountPercent(ee.listinoVendita, Me.currentItem.netto)
            MarginEdit.EditValue = ((Me.currentItem.netto - ee.prezzoAcquisto) / ee.prezzoAcquisto) * 100
        End If
    End Sub

    ''' <summary>
    ''' Turns a margin percent into a net price over the purchase price. For example, a purchase
    ''' price of 80 and a margin of 25 give b = 0.25 and a net of 80 + 20 = 100. The VAT-included
    ''' price and the margin and discount fields are then refreshed.
    ''' </summary>
    Private Sub MarginEdit_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MarginEdit.Validated
        If Me.ArticleLookUp.EditValue Is Nothing Then
            Exit Sub
        End If
        Dim b As Decimal = Convert.ToDecimal(CType(sender, TextEdit).EditValue) / 100
        Me.currentItem.netto = Me.PurchasePriceEdit.EditValue + Me.PurchasePriceEdit.EditValue * b
        Me.NetEdit.EditValue = Me.currentItem.netto
        UpdateVatIncluded()

        CalculateMargin(ViewHelpers.GetLookUpSourceRow(Of articolo)(Me.ArticleLookUp))

    End Sub

    ''' <summary>
    ''' Turns a discount percent into a net price off the sale list price of the article linked in
    ''' currentItem, not the one in the lookup. The VAT-included price and the margin and discount
    ''' fields are then refreshed.
    ''' </summary>
    Private Sub DiscountEdit_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles DiscountEdit.Validated

        If Me.ArticleLookUp.EditValue Is Nothing Then
            Exit Sub
        End If

        Dim f As Decimal = System.Convert.ToDecimal(CType(sender, TextEdit).EditValue)
        Me.currentItem.netto = PriceMath.SubtractPercent(Me.currentItem.idArticolo.listinoVendita, f)
        Me.NetEdit.EditValue = Me.currentItem.netto
        UpdateVatIncluded()
        CalculateMargin(ViewHelpers.GetLookUpSourceRow(Of articolo)(Me.ArticleLookUp))

    End Sub
End Class
