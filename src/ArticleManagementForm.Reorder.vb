' Builds temporary reorder lines from articles selected in the main grid and keeps the two grids'
' data current. onActivate clears the lookup, drops the identity maps of both sessions and reloads
' the article collections under a combined filter, then reloads the pending order lines.
' ReorderSelectedRow computes each article's shortfall from its stock figures and creates a line
' on its own when the shortfall is positive. Otherwise it falls back to ReorderRows, which asks
' for a quantity in a QuantityDialog. CreateOrderLine rounds every quantity up to the article's
' reorder multiple, saves the line in SecondarySession and appends it to OrderLines.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports CALTEVEX.COM.dati
Imports DevExpress.Data.Filtering

Partial Public NotInheritable Class ArticleManagementForm
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements IActivatable

    Friend WithEvents StockCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents SupplierLookUp As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents SupplierColumn As GridColumn
    Friend WithEvents CodeColumn As GridColumn
    Friend WithEvents DescriptionColumn As GridColumn
    Friend WithEvents QuantityColumn As GridColumn
    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents ToolBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents ReorderButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents OrdersCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents FlyoutPanel As DevExpress.Utils.FlyoutPanel
    Friend WithEvents FlyoutPanelControl As DevExpress.Utils.FlyoutPanelControl
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents ConfirmButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ReorderItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ArticleLookUp As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ArticleColumn As GridColumn
    Friend WithEvents ColorColumn As GridColumn
    Friend WithEvents SizeColumn As GridColumn
    Friend WithEvents CupColumn As GridColumn
    Friend WithEvents GenderColumn As GridColumn
    Friend WithEvents PriceColumn As GridColumn
    Friend WithEvents VatColumn As GridColumn
    Friend WithEvents TotalColumn As GridColumn
    Friend WithEvents ItemsCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents ProviderLookUp As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ApplyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ApplyItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents StockColumn As GridColumn
    Friend WithEvents OrderedColumn As GridColumn
    ''' <summary>
    ''' Pending order lines. onActivate reloads them after SecondarySession's identity map is
    ''' dropped, and CreateOrderLine appends each line it saves.
    ''' </summary>
    Private WithEvents OrderLines As DevExpress.Xpo.XPCollection(Of CaltevexCom.tmp.ordine)

    ''' <summary>
    ''' Saved layouts are restored only when _isLicensed is False. Row auto height is set for both
    ''' views in every case.
    ''' </summary>
    Private Sub RestoreGridLayouts()
        If Not _isLicensed Then
            vistaAnagrafiche.RestoreLayoutFromRegistry(AppPaths.BuildTitle(ResourceStringResolver.GetString(359021773) & vistaAnagrafiche.Name))
            ' Clearing the filter and find text right after the restore keeps a saved filter from
            ' hiding rows when the view opens.
            vistaAnagrafiche.ActiveFilterCriteria = Nothing
            vistaAnagrafiche.FindFilterText = String.Empty
            MainView.RestoreLayoutFromRegistry(AppPaths.BuildTitle(ResourceStringResolver.GetString(359021773) & MainView.Name))

            MainView.ActiveFilterCriteria = Nothing
            MainView.FindFilterText = String.Empty
        End If


        vistaAnagrafiche.OptionsView.RowAutoHeight = True
        MainView.OptionsView.RowAutoHeight = True
    End Sub

    Public Sub onActivate() Implements IActivatable.onActivate
        Lookup.EditValue = Nothing

        Try

            ' Grid repainting is suspended during the reloads. The Finally block always pairs it
            ' with EndDataUpdate, even when a reload throws.
            MainView.BeginDataUpdate()
            ' Dropping the identity map makes the reloads fetch current values instead of reusing
            ' objects cached in the session.
            Session.DropIdentityMap()

            ' Rows must match all four conditions: the excluded-codes criteria, two boolean
            ' property tests, and a kind different from COMBO_SCARICO_IMMEDIATO.
            Dim criteria As CriteriaOperator = GroupOperator.Combine(GroupOperatorType.And, New CriteriaOperator() _
                                                                {ArticleStock.ExcludedCodesCriteria(), _
                                                                 New BinaryOperator(ResourceStringResolver.GetString(358641064), True), _
                                                                 New BinaryOperator(ResourceStringResolver.GetString(358641025), False), _
                                                                 New BinaryOperator(New OperandProperty(ResourceStringResolver.GetString(358641128)), New OperandValue(ArticleStock.ArticleKind.COMBO_SCARICO_IMMEDIATO), BinaryOperatorType.NotEqual)})


            Records.Criteria = criteria
            Records.Reload()

            FilteredRecords.Reload()
            XpoAgenti.Reload()
            Records4.Reload()
            Records5.Reload()
            StockCollection.Reload()
            OrdersCollection.Reload()

        Catch ex As Exception
            Dim exLocal As New ErrorReporter(ResourceStringResolver.GetString(359004869), ex, ResourceStringResolver.GetString(359021631))
            exLocal.SendReport()
        Finally
            MainView.EndDataUpdate()
        End Try

        ' This block is separate, so a failure in the article reloads does not stop OrderLines
        ' from being refreshed.
        Try
            vistaAnagrafiche.BeginDataUpdate()
            SecondarySession.DropIdentityMap()

            OrderLines.Reload()
        Catch ex As Exception
            Dim exLocal As New ErrorReporter(ResourceStringResolver.GetString(358640676), ex, ResourceStringResolver.GetString(358634157))
            exLocal.SendReport()
        Finally
            vistaAnagrafiche.EndDataUpdate()
        End Try

    End Sub

    ''' <summary>
    ''' The quantity is rounded up to a multiple of riordinoMinimo. With a minimum of 6, an entry of
    ''' 4 becomes 6, 12 stays 12, and 14 becomes 14 + (6 - 14 Mod 6) = 18.
    ''' </summary>
    Private Function CreateOrderLine(ByVal articolo As CALTEVEX.COM.dati.articolo, ByVal qtaInserita As Decimal) As Decimal
        Dim qta As Decimal = Nothing
        ' A minimum below 1 is written back to the article as 1. This also keeps the Mod below
        ' from dividing by zero.
        If articolo.riordinoMinimo < 1 Then articolo.riordinoMinimo = 1
        If qtaInserita < articolo.riordinoMinimo Then
            qta = articolo.riordinoMinimo
        Else
            If (qtaInserita Mod articolo.riordinoMinimo) <> 0 Then
                qta = qtaInserita + (articolo.riordinoMinimo - (qtaInserita Mod articolo.riordinoMinimo))
            Else
                qta = qtaInserita
            End If
        End If
        Dim o As New CaltevexCom.tmp.ordine(SecondarySession)
        With o
            .gidArticolo = articolo.gid
            .idArticolo = articolo.idArticolo
            .descrizione = articolo.descrizione
            ' An article without a supplier leaves gidFornitore as Nothing.
            .gidFornitore = If(articolo.fornitore Is Nothing, Nothing, articolo.fornitore.gid)
            .codiceFornitore = articolo.codiceFornitore
            .qta = qta
            .qtaInserita = qtaInserita

            .taglia = If(articolo.taglia IsNot Nothing, articolo.taglia.descrizione, String.Empty)
            .colore = If(articolo.colore IsNot Nothing, articolo.colore.descrizione, String.Empty)
            .coppa = If(articolo.coppa IsNot Nothing, articolo.coppa.descrizione, String.Empty)
            .genere = If(articolo.genere IsNot Nothing, articolo.genere.descrizione, String.Empty)

            .prezzoUnitario = articolo.listinoVenditaIvato
            ' Purchase prices are rounded to two decimals, away from zero, before the line totals
            ' use them. For example, 2.345 becomes 2.35, and the totals then multiply that rounded
            ' price by qta.
            .prezzoAcquistoNetto = Math.Round(articolo.prezzoAcquisto, 2, MidpointRounding.AwayFromZero)
            .prezzoAcquistoIvato = Math.Round(articolo.prezzoAcquistoIvato, 2, MidpointRounding.AwayFromZero)

            ' Every total uses the rounded qta, not the quantity the user entered.
            .totaleIvato = .prezzoUnitario * .qta
            .totRigoAcquisto = .prezzoAcquistoNetto * .qta
            .totRigoAcquistoIvato = .prezzoAcquistoIvato * .qta
            ' With no VAT code, totale is left unset and percIva is set to -1.
            If articolo.idCodiceIVA IsNot Nothing Then
                .totale = PriceMath.RemoveVatRounded(.totaleIvato, articolo.idCodiceIVA.Percentuale)
                .percIva = articolo.idCodiceIVA.Percentuale
            Else
                .percIva = -1
            End If

            .Save()
        End With
        ' The saved line is added to OrderLines directly, so the collection holds it without
        ' another reload.
        OrderLines.Add(o)

        ' The rounded quantity is returned so that ReorderRows can tell whether rounding changed
        ' the entered value.
        Return qta
    End Function
    ''' <summary>
    ''' Shortfall = scortaMinima − (giacenza + carico − scarico − impegnato) − ordinato. For
    ''' example, with 10, 3, 2, 1, 1 and 2 on order, the available stock is 3 and the result is 10 −
    ''' 3 − 2 = 5.
    ''' </summary>
    Private Shared Function CalculateOrderQuantity(ByVal articolo As CALTEVEX.COM.dati.articolo) As Decimal
        Return ((articolo.scortaMinima - ((articolo.giacenza + articolo.carico) - (articolo.scarico + articolo.impegnato))) - articolo.ordinato)
    End Function
    Public Sub ReorderSelectedRow()
        Dim row As CALTEVEX.COM.dati.articolo
        Dim qtaKanban As Decimal
        Dim selectedRows() As Integer
        selectedRows = MainView.GetSelectedRows
        row = Nothing
        Try
            ' When no row is selected, selectedRows(0) throws. The handler shows a message,
            ' reports the error and leaves without creating anything.
            row = DirectCast(MainView.GetRow(selectedRows(0)), CALTEVEX.COM.dati.articolo)
        Catch ex As Exception
            XtraMessageBox.Show(ResourceStringResolver.GetString(359021691), ResourceStringResolver.GetString(358622725), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Dim exLocal As New ErrorReporter(ResourceStringResolver.GetString(358622725), ex, ResourceStringResolver.GetString(359021691))
            exLocal.SendReport()
            Exit Sub
        End Try
        If Not row Is Nothing Then
            ' A line is created automatically only when both the minimum stock and the shortfall
            ' are positive. Every other case goes to the manual quantity dialog.
            If row.scortaMinima > 0 Then
                qtaKanban = CalculateOrderQuantity(row)
                If qtaKanban > 0 Then
                    ' The rounded quantity that is returned is ignored here, so no alert appears
                    ' when rounding changes the shortfall.
                    CreateOrderLine(row, qtaKanban)

                    ' Focus moves on to the next row, so repeated calls walk down the grid.
                    MainView.MoveNext()

                Else
                    ' The character passed here is built from an empty string and reaches
                    ' QuantityDialog as its text argument.
                    Me.ReorderRows(CChar(String.Empty))
                End If
            Else
                Me.ReorderRows(CChar(String.Empty))
            End If
        End If


    End Sub


    ''' <summary>
    ''' carattere is converted to a string and handed to QuantityDialog in both branches.
    ''' </summary>
    Public Sub ReorderRows(ByVal carattere As Char)

        ' With several rows selected, a single dialog asks for one quantity. That quantity is
        ' applied to every selected article, and each article is rounded to its own minimum.
        If MainView.SelectedRowsCount > 1 Then

            Using fNewInserimDaLettore As New QuantityDialog(String.Format(ResourceStringResolver.GetString(359021639), MainView.SelectedRowsCount), CStr(carattere))


                If fNewInserimDaLettore.ShowDialog(Startup.GetMainForm()) = Windows.Forms.DialogResult.OK Then

                    Dim selectedRows() As Integer
                    Dim articolo As CALTEVEX.COM.dati.articolo
                    selectedRows = MainView.GetSelectedRows
                    For Each rowHandleSelezionata As Integer In selectedRows
                        articolo = DirectCast(MainView.GetRow(rowHandleSelezionata), CALTEVEX.COM.dati.articolo)
                        CreateOrderLine(articolo, fNewInserimDaLettore.GetQuantity())
                    Next

                    ' Focus moves to the last selected handle before the selection is cleared, so
                    ' the grid stays near the processed rows.
                    MainView.FocusedRowHandle = selectedRows(selectedRows.Count - 1)
                    MainView.ClearSelection()

                End If
            End Using

        ElseIf MainView.SelectedRowsCount = 1 Then
            ' Unlike ReorderSelectedRow, the Catch below does not exit. articolo stays Nothing,
            ' which skips the dialog, and MoveNext still runs.
            Dim articolo As CALTEVEX.COM.dati.articolo = Nothing
            Dim selectedRows() As Integer
            selectedRows = MainView.GetSelectedRows
            Try
                articolo = DirectCast(MainView.GetRow(selectedRows(0)), CALTEVEX.COM.dati.articolo)
            Catch ex As Exception
                XtraMessageBox.Show(ResourceStringResolver.GetString(359021467), ResourceStringResolver.GetString(358622725), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Dim exLocal As New ErrorReporter(ResourceStringResolver.GetString(358622725), ex, ResourceStringResolver.GetString(359021563))
                exLocal.SendReport()
            End Try


            If Not articolo Is Nothing Then
                Using fNewInserimDaLettore As New QuantityDialog(String.Format(ResourceStringResolver.GetString(358857173), articolo.idArticolo, articolo.descrizione), CStr(carattere))


                    If fNewInserimDaLettore.ShowDialog(Startup.GetMainForm()) = Windows.Forms.DialogResult.OK Then
                        Dim qtaOrdinata As Decimal = CreateOrderLine(articolo, fNewInserimDaLettore.GetQuantity())
                        ' An alert is raised when rounding to the reorder minimum produced a
                        ' quantity different from the one entered.
                        If fNewInserimDaLettore.GetQuantity() <> qtaOrdinata Then
                            Startup.GetMainForm().ShowAlert(ResourceStringResolver.GetString(359021510), ResourceStringResolver.GetString(359021348), False, Nothing)
                        End If

                    End If
                End Using
            End If

        End If
        ' This runs in every branch, including a cancelled dialog, a failed cast or no selection
        ' at all.
        MainView.MoveNext()
    End Sub


    ''' <summary>
    ''' Pressing Delete delegates to ConfirmRemoveFocusedRow. The casts throw if the sender is not a
    ''' GridControl whose MainView is a GridView.
    ''' </summary>
    Private Sub OnGridPreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles _mainGrid.PreviewKeyDown
        If e.KeyCode = Windows.Forms.Keys.Delete Then
            Dim g As GridControl = DirectCast(sender, GridControl)
            Dim v As GridView = DirectCast(g.MainView, GridView)
            ConfirmRemoveFocusedRow()
        End If

    End Sub


End Class
