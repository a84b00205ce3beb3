' Handles the events of the article management control, which lists articles in a main grid and
' builds a cart of order lines in a second grid. The cart lines are ordine objects held in a
' secondary XPO session. Confirming the cart copies them into an ordineTes header with ordineRig
' rows inside a nested unit of work. The handlers also filter the article grid by supplier,
' barcode, or a filter dialog, recompute a cart line when its quantity is edited, and save grid
' layouts. Two fields are shared across handlers: _sizeCollection lives from the size lookup until
' the filter dialog closes, and _currentFilter records which view opened customization so
' SaveGridLayoutOnHide saves that view's layout.
Imports CaltevexCom.tmp
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.Metadata
Imports CALTEVEX.COM.dati
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraNavBar

Partial Public NotInheritable Class ArticleManagementForm
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements IActivatable

    ''' <summary>
    ''' Asks for confirmation, then removes the order grid's focused row object from the cart
    ''' collection. OnDeleteClick calls this.
    ''' </summary>
    Private Sub ConfirmRemoveFocusedRow()
        If XtraMessageBox.Show("Procedo ?", "Rimuovi", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            GetOrderLines().Remove(GetSecondaryView().GetFocusedRow)
        End If
    End Sub
    ''' <summary>
    ''' Turns every cart line into a persisted order. The header and rows are built in a nested unit
    ''' of work and committed together. The sequence counter is saved only after that commit
    ''' succeeds, and the cart is emptied only after both steps.
    ''' </summary>
    Private Sub CreateOrderFromItems(ByVal a As Object, ByVal e As EventArgs) Handles _button01.Click
        'salva ordine
        If GetOrderLines().Count < 1 Then
            XtraMessageBox.Show("Nessun articolo inserito !", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Any answer other than No continues with the save.
        If XtraMessageBox.Show("Confermi l'ordine ?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        Dim info As String = String.Empty
        Dim tim As Integer = 1
        Startup.GetMainForm().ShowWaitForm()
        Startup.GetMainForm().SetWaitCaption("Salvataggio ordine ...")

        ' Gives the order number. The number is taken in memory with Increment(False) and written
        ' by gn.Save after the order commits. The Finally block disposes the counter on every
        ' path.
        Dim gn As New SequenceCounter(GetSession().DataLayer, StringLookup.FetchTextSeven(), StringLookup.FetchTextEight(), Guid.Empty)
        Try
            ' Data updates on the order grid are paused while the cart is read and later cleared.
            ' The outer Finally ends the update on every path.
            GetSecondaryView().BeginDataUpdate()
            Dim uow As NestedUnitOfWork = GetSession().BeginNestedUnitOfWork

            Dim ord As ordineTes
            Dim ridr As ordineRig

            Try
                ord = New ordineTes(uow)


                Try
                    ' Each total is a sum over the ordine cart objects in the secondary session,
                    ' evaluated by XPO as an aggregate criteria expression. If the evaluation or a
                    ' CDec conversion fails, the error is shown and the order is still saved. In
                    ' that case, the totals not yet assigned keep the values the new ordineTes
                    ' had.
                    Dim tot As Decimal = CDec(GetSecondarySession().Evaluate(GetType(ordine), CriteriaOperator.Parse("Sum([totNetto])"), Nothing))
                    Dim totIvato As Decimal = CDec(GetSecondarySession().Evaluate(GetType(ordine), CriteriaOperator.Parse("Sum([totale])"), Nothing))
                    Dim totNettoListino As Decimal = CDec(GetSecondarySession().Evaluate(GetType(ordine), CriteriaOperator.Parse("sum([totNettoListino])"), Nothing))
                    Dim totIvatolistino As Decimal = CDec(GetSecondarySession().Evaluate(GetType(ordine), CriteriaOperator.Parse("sum([totNettoListinoIvato])"), Nothing))

                    ord.totaleIvato = totIvato
                    ord.totaleNetto = tot
                    ord.totaleListinoIvato = totIvatolistino
                    ord.totaleListinoNetto = totNettoListino
                Catch ex As Exception
                    Dim reporter As New ErrorReporter("Impossibile calcolare il netto e ivato totale", ex, "ordini.Salva_Ordine")
                    reporter.ShowErrorDialog(True)
                End Try

                ord.gid = Guid.NewGuid
                ord.numOrdine = gn.Increment(False)
                ord.dataCreazione = Date.Now
                ord.dataUltimaModifica = Date.Now


                ' The company is linked only when exactly one Company record exists. With zero
                ' records or several, ord.azienda is left unset.
                Using colAzi As New XPCollection(Of Company)(uow)
                    If colAzi.Count = 1 Then
                        ord.azienda = colAzi(0)
                    End If
                End Using


                ' The supplier selected in the filter lookup becomes the order's supplier. Its key
                ' is resolved inside the unit of work so the reference belongs to the same session
                ' as the order.
                If GetSupplierFilterLookUp().EditValue IsNot Nothing Then
                    Dim forn As fornitore = uow.GetObjectByKey(Of fornitore)(GetSupplierFilterLookUp().EditValue)
                    ord.fornitore = forn
                Else
                    ord.fornitore = Nothing
                End If

                ord.chiuso = False
                ord.note = info

                ' Creates one ordineRig per cart line, numbered from 1 by tim. For example, three
                ' cart lines get nRiga 1, 2 and 3. Each line's quantity is also added to the
                ' article's ordinato counter in the same unit of work, so the counter is committed
                ' together with the order.
                For Each ordt As ordine In GetOrderLines()
                    ridr = New ordineRig(uow)
                    ridr.gid = Guid.NewGuid
                    ridr.ordine = ord
                    ridr.nRiga = tim
                    Dim art As articolo = uow.GetObjectByKey(Of articolo)(ordt.gidArticolo)
                    Dim Art_modificabile As articolo = art
                    Art_modificabile.ordinato += ordt.qta
                    ridr.articolo = art
                    ridr.qtaOrdinata = ordt.qta
                    ridr.qtaConsegnata = 0

                    ridr.caricato = False
                    ridr.labels = False
                    ridr.dataCreazione = Date.Now
                    ridr.dataUltimaModifica = Date.Now

                    ridr.Save()
                    tim += 1
                Next

                ' Commits the nested unit of work, and with it the header, the rows and the
                ' updated article counters.
                uow.CommitChanges()
                gn.Save()
                ClearOrderItems()

            Finally
                If uow IsNot Nothing Then uow.Dispose()
            End Try

        Catch ex As Exception
            ' On any failure in the save, the counter is not saved and the cart is kept, so the
            ' user can retry. Exit Sub still runs the Finally block below, and the success message
            ' is skipped.
            XtraMessageBox.Show("Impossibile inserire l'ordine", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Startup.GetMainForm().CloseWaitForm()
            Exit Sub
        Finally
            gn.Dispose()
            GetSecondaryView().EndDataUpdate()
            Startup.GetMainForm().CloseWaitForm()
        End Try

        XtraMessageBox.Show("L'ordine è stato salvato con successo", "OK", MessageBoxButtons.OK, MessageBoxIcon.Information)


    End Sub

    ''' <summary>
    ''' Empties the cart after a Yes confirmation.
    ''' </summary>
    Private Sub ConfirmClearOrderItems(ByVal a As Object, ByVal e As EventArgs) Handles _button02.Click
        If XtraMessageBox.Show("Svuotare l'ordine corrente ?", "Ordini", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            ClearOrderItems()
        End If
    End Sub
    ''' <summary>
    ''' Deletes every cart object from the secondary session and purges them so they are physically
    ''' removed. It then clears the supplier selection and calls onActivate.
    ''' </summary>
    Private Sub ClearOrderItems()
        GetSecondarySession().Delete(GetOrderLines())
        GetSecondarySession().PurgeDeletedObjects()
        GetSupplierFilterLookUp().EditValue = Nothing
        onActivate()
    End Sub

    ''' <summary>
    ''' Rebuilds the article grid filter whenever the supplier lookup value changes. The property
    ''' names in the criteria come from ResourceStringResolver ids. The last condition excludes
    ''' articles of kind COMBO_SCARICO_IMMEDIATO. With a supplier selected, the filter also requires
    ''' that supplier.
    ''' </summary>
    Private Sub ApplySupplierFilter(ByVal a As Object, ByVal e As EventArgs) Handles Lookup.EditValueChanged
        Dim forn As fornitore = GetSession().GetObjectByKey(Of fornitore)(GetSupplierFilterLookUp().EditValue)
        Dim f As CriteriaOperator = Nothing

        Try
            ' The filter is cleared first and reassigned inside one data update, so the grid
            ' refreshes once. Finally ends the update even if building the criteria throws.
            GetMainView().BeginDataUpdate()
            GetRecords().Filter = Nothing
            If forn IsNot Nothing Then
                f = GroupOperator.Combine(GroupOperatorType.And,
                                          ArticleStock.ExcludedCodesCriteria(),
                                          New BinaryOperator(ResourceStringResolver.GetString(358641064), True),
                                          New BinaryOperator(ResourceStringResolver.GetString(358641025), False),
                                          New BinaryOperator(ResourceStringResolver.GetString(358632958), forn),
                                          New BinaryOperator(New OperandProperty(ResourceStringResolver.GetString(358641128)), New OperandValue(ArticleStock.ArticleKind.COMBO_SCARICO_IMMEDIATO), BinaryOperatorType.NotEqual))
            Else
                f = GroupOperator.Combine(GroupOperatorType.And,
                                          ArticleStock.ExcludedCodesCriteria(),
                                          New BinaryOperator(ResourceStringResolver.GetString(358641064), True),
                                          New BinaryOperator(ResourceStringResolver.GetString(358641025), False),
                                          New BinaryOperator(New OperandProperty(ResourceStringResolver.GetString(358641128)), New OperandValue(ArticleStock.ArticleKind.COMBO_SCARICO_IMMEDIATO), BinaryOperatorType.NotEqual))
                f = Nothing
            End If
            GetRecords().Filter = f
        Finally
            GetMainView().EndDataUpdate()
        End Try
    End Sub

    ''' <summary>
    ''' The predefined Right button of the supplier lookup clears its value. That in turn raises
    ''' EditValueChanged for the lookup.
    ''' </summary>
    Private Sub ClearSupplierEdit(ByVal a As Object, ByVal e As ButtonPressedEventArgs) Handles Lookup.ButtonClick
        If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Right Then
            GetSupplierFilterLookUp().EditValue = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Adds the selected articles to the cart. When exactly one row is selected, ReorderSelectedRow
    ''' does the work.
    ''' </summary>
    Private Sub ApplyReorderQuantities(ByVal a As Object, ByVal e As EventArgs) Handles ApplyButton.Click
        If GetMainView().SelectedRowsCount = 0 Then
            XtraMessageBox.Show("Nessuna riga selezionata", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        If GetMainView().SelectedRowsCount > 1 Then
            ' Each selected row handle is turned into a cart line. CalculateOrderQuantity is used
            ' only when the article has a positive minimum stock, and its result is truncated to
            ' Integer by CInt.
            Dim so() As Integer = GetMainView().GetSelectedRows
            Dim arto As articolo
            ' qa is reset for each row. A row whose scortaMinima is zero or less takes the
            ' default value of 1.
            Dim qa As Integer = 1

            Try
                GetSecondaryView().BeginDataUpdate()

                For Each ro As Integer In so
                    arto = GetMainView().GetRow(ro)
                    If arto.scortaMinima > 0 Then
                        qa = CInt(CalculateOrderQuantity(arto))
                    Else
                        qa = 1
                    End If
                    CreateOrderLine(arto, qa)
                Next

            Catch ex As Exception
                Dim reporter As New ErrorReporter("Impossibile aggiungere gli articoli all'ordine", ex, "ordini.ApplyReorderQuantities")
                reporter.ShowErrorDialog(True)
                Return
            Finally
                GetSecondaryView().EndDataUpdate()
            End Try

            ' After a successful run, focus moves to the last selected row handle and the
            ' selection is cleared, ready for the next pick.
            GetMainView().FocusedRowHandle = so(so.Count - 1)
            GetMainView().ClearSelection()
        Else
            ReorderSelectedRow()
        End If
    End Sub

    ''' <summary>
    ''' Opens the quantity entry through ReorderRows with an empty string argument.
    ''' </summary>
    Private Sub OpenQuantityDialog(ByVal a As Object, ByVal e As EventArgs) Handles _button03.Click
        ReorderRows(String.Empty)
    End Sub


    ''' <summary>
    ''' Runs while the filter dialog shows a value editor. It applies only when the edited condition
    ''' targets the article size column and the criteria already hold a value for the size system
    ''' column. In that case, the size lookup is limited to non-deleted sizes of that system.
    ''' Otherwise, the editor keeps its existing data source.
    ''' </summary>
    Private Sub LoadSizeLookupSource(ByVal a As DevExpress.XtraEditors.FilterControl, ByVal e As DevExpress.XtraEditors.Filtering.ShowValueEditorEventArgs)
        If e.CurrentNode.FirstOperand.PropertyName = GetArticleSizeColumn().FieldName Then
            Dim crit As CriteriaOperator = a.FilterCriteria
            Dim dict As Dictionary(Of String, Object) = CriteriaValueExtractor.ExtractPropertyValues(crit)
            If dict.ContainsKey(GetSizeSystemColumn().FieldName) Then
                Dim lu As LookUpEdit = CType(e.Editor, LookUpEdit)
                Dim t As tgSistema = GetSession().GetObjectByKey(Of tgSistema)(dict(GetSizeSystemColumn().FieldName))

                If t IsNot Nothing Then
                    _sizeCollection = New XPCollection(Of taglia)(GetSession(), CriteriaOperator.Parse("GCRecord is null and sistema = ?", t))
                    lu.Properties.DataSource = _sizeCollection
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the filter dialog, seeded with the main view's active filter. The edited filter is
    ''' applied only after OK and after the licence check passes.
    ''' </summary>
    Private Sub OpenFilterDialog(ByVal a As Object, ByVal e As EventArgs) Handles _button04.Click
        Dim o As New FilterDialog

        Try
            o.AddValueEditorHandler(AddressOf LoadSizeLookupSource)
            o.SetGridControl(GetMainGrid())
            o.GetFilterControl().FilterCriteria = GetMainView().ActiveFilterCriteria

            If o.ShowDialog(Startup.GetMainForm()) = DialogResult.OK Then
                ' The status starts as Invalid and stays Invalid if LicenseService.eao throws. A
                ' failed call is therefore treated like a missing licence.
                Dim nlic As LicenseStatus = LicenseStatus.Invalid
                Try
                    nlic = LicenseService.eao(20, 14, True, False)

                Catch ex As Exception

                End Try

                ' An allowed status is still refused when AppPaths.IsClockExpired reports true. A
                ' status that is not allowed is refused outright. In both cases the criteria are
                ' not applied.
                If AppPaths.IsStateAllowed(nlic) Then
                    If AppPaths.IsClockExpired() Then
                        Windows.Forms.MessageBox.Show("Non è possibile utilizzare questa funzione dalla versione DEMO !", "Versione di prova", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If
                Else
                    Windows.Forms.MessageBox.Show("Nessuna licenza trovata !", "Versione di prova", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

                GetMainView().ActiveFilterCriteria = o.GetFilterControl().FilterCriteria
            End If

            ' Detaches the size handler and disposes the size collection that LoadSizeLookupSource
            ' created, so the next dialog starts without a size list. The dialog itself is
            ' disposed in Finally.
            o.RemoveValueEditorHandler(AddressOf LoadSizeLookupSource)
            If _sizeCollection IsNot Nothing Then
                _sizeCollection.Dispose()
                _sizeCollection = Nothing
            End If
        Finally
            o.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Barcode lookup runs only when the search text is not blank and the find filter left no
    ''' visible rows.
    ''' </summary>
    Private Sub SearchByBarcode(ByVal a As Object, ByVal e As EventArgs) Handles _search.EditValueChanged
        If (Not String.IsNullOrWhiteSpace(GetSearch().Text)) AndAlso GetMainView().RowCount = 0 Then
            Dim f As CriteriaOperator = Nothing
            ' If the parser recognises the text as a price tag code, its extracted value is
            ' matched against the article code and both barcode fields. Otherwise, the raw text is
            ' matched against them.
            Dim codeParser As New PriceTagCodeParser(GetSearch().Text)

            If codeParser.HasEntry Then
                f = CriteriaOperator.Parse("articolo.codart = ? || CarbRig.CodiceABarre = ? || CarbRig.CodiceAlfabetico = ?", codeParser.ExtractValue, codeParser.ExtractValue, codeParser.ExtractValue)
            Else
                f = CriteriaOperator.Parse("articolo.codart = ? || CarbRig.CodiceABarre = ? || CarbRig.CodiceAlfabetico = ?", GetSearch().Text, GetSearch().Text, GetSearch().Text)
            End If

            Using coll As New XPCollection(Of CodiciABarre)(GetSession(), f)
                ' A single match filters the grid to that article. FindDelay is set to 0 while the
                ' search box is cleared, then restored, so the clearing takes effect at once
                ' instead of after the delay.
                If coll.Count = 1 Then
                    Dim f1 As Integer = GetSearch().Properties.FindDelay
                    GetSearch().Properties.FindDelay = 0
                    GetSearch().EditValue = Nothing
                    GetMainView().ActiveFilterCriteria = CriteriaOperator.Parse("fkArticolo = ?", coll(0).idArticolo.idArticolo)
                    GetSearch().Properties.FindDelay = f1
                Else
                    ' With no match or several matches, a recognised code replaces the search text
                    ' with its extracted value.
                    If codeParser.HasEntry Then GetSearch().EditValue = codeParser.ExtractValue
                End If
            End Using
        ElseIf GetMainView().RowCount = 0 AndAlso GetSupplierFilterLookUp().EditValue Is Nothing Then
            ' When no rows are visible and no supplier is selected, the active filter and find
            ' text are reset so the full list shows again.
            GetMainView().ActiveFilterCriteria = Nothing
            GetMainView().FindFilterText = String.Empty
        End If

    End Sub

    ''' <summary>
    ''' Colours the reintegro cell yellow when its value differs from the ragg value of the order
    ''' grid row with the same row handle. If either value is missing or not numeric, the conversion
    ''' throws and the exception is swallowed, so the cell keeps its normal appearance.
    ''' </summary>
    Private Sub HighlightMismatchedCells(ByVal a As Object, ByVal e As RowCellStyleEventArgs) Handles MainView.RowCellStyle
        If e.Column.FieldName = "reintegro" Then
            Try
                Dim rg As Decimal = CDec(GetSecondaryView().GetRowCellValue(e.RowHandle, GetSecondaryView().Columns("ragg")))
                Dim cg As Decimal = CDec(e.CellValue)
                If cg <> rg Then
                    e.Appearance.BackColor = Color.Yellow
                End If

            Catch ex As Exception

            End Try
        End If

    End Sub
    ''' <summary>
    ''' Shows the flyout panel's beak form at the mouse position. Both customization handlers hide
    ''' it before opening.
    ''' </summary>
    Private Sub ShowBeakHelp(ByVal a As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ReorderButtonItem.ItemClick
        GetFlyoutPanel().ShowBeakForm(MousePosition)
    End Sub

    ''' <summary>
    ''' Opens column customization for the order grid and records that grid's name in
    ''' _currentFilter. The handler is removed before being added, so repeated clicks leave a single
    ''' subscription.
    ''' </summary>
    Private Sub ShowOrderGridCustomization(ByVal a As Object, ByVal e As EventArgs) Handles _button05.Click
        GetFlyoutPanel().HideBeakForm()
        GetSecondaryView().ShowCustomization()
        'mi salvo il avire corrente
        _currentFilter = GetSecondaryView().Name

        RemoveHandler GetSecondaryView().HideCustomizationForm, AddressOf SaveGridLayoutOnHide
        AddHandler GetSecondaryView().HideCustomizationForm, AddressOf SaveGridLayoutOnHide
    End Sub
    ''' <summary>
    ''' Saves the layout of the view whose customization form just closed. The registry key is
    ''' AppPaths.BuildTitle applied to "carrello-" plus that view's name. After saving, the handler
    ''' unsubscribes, so it runs once per opening. When the licence check fails, it returns before
    ''' unsubscribing.
    ''' </summary>
    Private Sub SaveGridLayoutOnHide(ByVal a As Object, ByVal e As EventArgs)
        'salvo il layout solo se la versione è stata registrata
        Dim nlic As LicenseStatus = LicenseStatus.Invalid
        Try
            nlic = LicenseService.eao(20, 14, True, False)
        Catch ex As Exception
        End Try

        If AppPaths.IsStateAllowed(nlic) Then
            If AppPaths.IsClockExpired() Then
                XtraMessageBox.Show("Non è possibile salvare le impostazioni in questa versione del programma !!", "Versione di prova", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        Else
            XtraMessageBox.Show("Nessuna licenza trovata !", "Versione di prova", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim lay As String = "carrello-" & _currentFilter
        ' _currentFilter decides which view is saved. When it matches the order grid's name, the
        ' order grid layout is saved; any other value saves the main grid layout.
        If _currentFilter = GetSecondaryView().Name Then
            GetSecondaryView().SaveLayoutToRegistry(AppPaths.BuildTitle(lay))
            RemoveHandler GetSecondaryView().HideCustomizationForm, AddressOf SaveGridLayoutOnHide
        Else
            GetMainView().SaveLayoutToRegistry(AppPaths.BuildTitle(lay))
            RemoveHandler GetMainView().HideCustomizationForm, AddressOf SaveGridLayoutOnHide
        End If

    End Sub
    ''' <summary>
    ''' Works like ShowOrderGridCustomization, but for the main article grid. It stores the main
    ''' view's name so the close handler saves that layout.
    ''' </summary>
    Private Sub ShowMainGridCustomization(ByVal a As Object, ByVal e As EventArgs)
        GetFlyoutPanel().HideBeakForm()
        GetMainView().ShowCustomization()
        'mi salvo il avire corrente
        _currentFilter = GetMainView().Name

        RemoveHandler GetMainView().HideCustomizationForm, AddressOf SaveGridLayoutOnHide
        AddHandler GetMainView().HideCustomizationForm, AddressOf SaveGridLayoutOnHide
    End Sub

    ''' <summary>
    ''' Recomputes a cart line after an edit in the order grid.
    ''' </summary>
    Private Sub RecalculateOrderLine(ByVal a As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles vistaAnagrafiche.CellValueChanged
        ' Recalculates only when the edited cell belongs to the quantity column.
        If GetSecondaryView().FocusedColumn Is GetQuantityColumn() Then
            Dim view As GridView = GetSecondaryView()
            Dim o As ordine = ViewHelpers.GetFocusedRow(Of ordine)(view)
            SetSecondaryView(view)

            If o IsNot Nothing Then
                ' qtaInserita keeps the quantity as typed. qta is then rounded up to the next
                ' multiple of the article's riordinoMinimo. For example, qta 7 with a minimum of 5
                ' gives 7 Mod 5 = 2 and adds 5 - 2 = 3, giving 10, while qta 10 stays 10. A
                ' minimum of 0 or a missing article skips the rounding.
                o.qtaInserita = o.qta
                Dim art As articolo = GetSession().GetObjectByKey(Of articolo)(o.gidArticolo)
                If art IsNot Nothing AndAlso art.riordinoMinimo <> 0 Then
                    If (o.qta Mod art.riordinoMinimo) <> 0 Then
                        'devo recuperare l'errore
                        o.qta += ((art.riordinoMinimo) - (o.qta Mod art.riordinoMinimo))
                    End If
                End If

                ' The unit price is treated as VAT-inclusive. The net total is derived from it
                ' with percIva, or with the article's VAT rate when percIva is zero (lines made from
                ' a customer order leave it unset); with -1 (no VAT code) totale keeps its value.
                o.totaleIvato = (o.prezzoUnitario) * o.qta
                ' The purchase totals are the net and VAT-inclusive purchase prices multiplied by
                ' the rounded quantity.
                o.totRigoAcquisto = o.prezzoAcquistoNetto * o.qta
                o.totRigoAcquistoIvato = o.prezzoAcquistoIvato * o.qta

                If o.percIva > 0 Then
                    o.totale = PriceMath.RemoveVatRounded(o.totaleIvato, o.percIva)
                ElseIf o.percIva = 0 AndAlso art IsNot Nothing AndAlso art.idCodiceIVA IsNot Nothing Then
                    o.totale = PriceMath.RemoveVatRounded(o.totaleIvato, art.idCodiceIVA.Percentuale)
                End If

                ' Saves the line in its session so the grid and the order totals read the new
                ' values.
                o.Save()
            End If
        End If

    End Sub

    Private Sub OnDeleteClick(ByVal sender As Object, ByVal e As EventArgs)
        ConfirmRemoveFocusedRow()
    End Sub

    ''' <summary>
    ''' Up and Down keys keep the selection on the focused row. With one row selected, the selection
    ''' is cleared and focus moves, so the selection follows the focus. With several rows selected,
    ''' focus stays put and the focused row is added to the selection. Handled stops the grid from
    ''' moving focus a second time.
    ''' </summary>
    Private Sub HandleRowNavigationKey(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MainView.KeyDown
        If e.KeyCode = Keys.Down Then
            If GetMainView().SelectedRowsCount = 1 Then
                'Faccio in modo che la il campo focussed coincida col campo selezionato
                GetMainView().ClearSelection()
                GetMainView().MoveNext()
            End If
            Me.GetMainView().SelectRow(Me.GetMainView().FocusedRowHandle)
            e.Handled = True
            Return
        End If
        If e.KeyCode = Keys.Up Then
            If GetMainView().SelectedRowsCount = 1 Then
                'Faccio in modo che la il campo focussed coincida col campo selezionato
                GetMainView().ClearSelection()
                GetMainView().MovePrev()
            End If
            Me.GetMainView().SelectRow(Me.GetMainView().FocusedRowHandle)
            e.Handled = True
            Return
        End If

    End Sub

End Class
