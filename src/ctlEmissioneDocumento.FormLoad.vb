' Sets up a data-entry user control when it loads and resets its grid views. settaGriglia restores
' a grid view's saved layout and sort, or locks filtering when the view is marked expired.
' HandleFormLoad runs in a fixed order: it picks which footer items are visible, then restores or
' rearranges the layout, then creates and loads the item, client and promotion collections. It
' also applies operator and quantity display settings. The main form's wait form is closed only at
' the very end, so it stays up while all loading runs.
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.Repository
Imports System.ComponentModel
Imports DevExpress.XtraLayout
Imports DevExpress.Data.Filtering

Partial Public Class ctlEmissioneDocumento
    Inherits DevExpress.XtraEditors.XtraUserControl

    Friend WithEvents spacer2Item As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents columnRowTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents undoButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents undoItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents priceRepository As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents copyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents copyItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pasteButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pasteItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents deleteButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents deleteItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents moveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents moveItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents columnImage As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents pictureRepository As DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
    Friend WithEvents thirdFlyoutPanel As DevExpress.Utils.FlyoutPanel
    Friend WithEvents thirdFlyoutControl As DevExpress.Utils.FlyoutPanelControl
    Friend WithEvents thirdFlyoutContent As StaffTilesForm
    Friend WithEvents terminalLink As ClickablePanel
    Friend WithEvents logoItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents logoButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents logoCaptionItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dataWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents columnSelected As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents sendButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sendItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents emailButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents emailItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents faxButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents faxItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents columnNumber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents columnAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents columnDueDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents verifyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents verifyItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents closeInvoiceButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents closeInvoiceItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents syncWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents columnLastUpdate As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' Temporary document collection whose events this control handles. HandleFormLoad reloads it
    ''' only when an appointment id is set.
    ''' </summary>
    Private WithEvents tmpDocuments As XPCollection(Of tmp.tmpDoc)

    ''' <summary>
    ''' When expired is False, the grid's saved registry layout is restored and sorting is reset to
    ''' a single key column, ascending or descending according to _insertPosition. When expired is
    ''' True, the layout is not restored and the filter editor is turned off. Both paths end by
    ''' clearing the active filter and find text and turning on automatic row height.
    ''' </summary>
    Protected Friend Overridable Sub settaGriglia(ByVal g As DevExpress.XtraGrid.Views.Grid.GridView, ByVal expired As Boolean)
        If Not expired Then
            g.RestoreLayoutFromRegistry(AppPaths.BuildTitle(ResourceStringResolver.GetString(358740486)))

            g.OptionsFilter.AllowFilterEditor = True
            ' Clears every sort order, including any that came with the restored layout, so that
            ' only the key column below decides row order.
            For Each c As DevExpress.XtraGrid.Columns.GridColumn In g.Columns
                c.SortOrder = DevExpress.Data.ColumnSortOrder.None
            Next
            If _insertPosition = DocInsertPosition.Ascending Then
                g.Columns(ResourceStringResolver.GetString(358667947)).SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
            Else
                g.Columns(ResourceStringResolver.GetString(358667947)).SortOrder = DevExpress.Data.ColumnSortOrder.Descending
            End If
        Else

            g.OptionsFilter.AllowFilterEditor = False
        End If

        ' Runs in both branches, so a filter or search text saved with a layout never hides rows
        ' when the grid opens.
        g.ActiveFilterCriteria = Nothing
        g.FindFilterText = String.Empty
        g.OptionsView.RowAutoHeight = True
    End Sub

    Private Sub HandleFormLoad(sender As Object, e As EventArgs)
        ' Exactly one of the footer group and faxItem ends up shown, depending on
        ' pulsantePagamentoUnico.
        If pulsantePagamentoUnico Then
            GetFooterGroup.HideToCustomization()
            faxItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            GetFooterGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            faxItem.HideToCustomization()
        End If

        ' The saved layout is restored only when not auto-printing and no appointment id is set.
        ' In appointment mode the layout is rearranged by code below instead.
        If Not _autoPrint Then
            If _appointmentId = Nothing Then
                GetLayoutHost.RestoreLayoutFromRegistry(AppPaths.BuildSubtitle(ResourceStringResolver.GetString(358740488)))
            End If
        End If

        If _appointmentId <> Nothing Then

            Me.ParentForm.Text = ResourceStringResolver.GetString(358740577)

            ' Batches the layout changes. EndUpdate sits in Finally, so the layout is unlocked
            ' even if an error is reported partway through.
            GetLayoutHost.BeginUpdate()

            Try
                GetSubGroup.MaxSize = New Size(300, GetSubGroup.Height)
                GetMainGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                GetFooterGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                GetHeaderGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                faxItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                ' Adds a new root item that hosts the reset button with no caption, caps its width
                ' at 200, and moves it below the second spacer item.
                Dim tmpB As LayoutControlItem = GetLayoutHost.Root.AddItem
                tmpB.Name = ResourceStringResolver.GetString(358740550)
                tmpB.Control = GetResetButton
                tmpB.TextVisible = False
                tmpB.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
                tmpB.MaxSize = New Size(200, 0)
                tmpB.Move(GetSpacerItem2, DevExpress.XtraLayout.Utils.InsertType.Bottom)
                GetSubGroup.MaxSize = New Size(300, GetSubGroup.Height)

            Catch ex As Exception
                ' The error is reported and not rethrown, so form loading carries on with whatever
                ' part of the layout was applied.
                Dim er As New ErrorReporter(ResourceStringResolver.GetString(358640676), ex, ResourceStringResolver.GetString(358634157))
                er.SendReport()
            Finally
                GetLayoutHost.EndUpdate()
            End Try

            ' Reloaded only after the layout changes are committed, and only in appointment mode.
            tmpDocuments.Reload()
        End If

        CountArticles()
        ' Both collections are created with False as the second argument, so they start unloaded
        ' rather than filled from the session.
        _resultItems = New XPCollection(Of testClass)(GetMainSession(), False)
        _clientCollection = New XPCollection(Of testClass)(GetMainSession(), False)
        LoadArticleCodes()
        LoadClientCodes()
        ' With no customer set, the client fields are cleared so they do not show stale values.
        If _customer Is Nothing Then ClearClient()

        FocusInputControl()
        UpdateReceiptMode()

        GetActiveCheck.Checked = False


        _articlePromotions = New XPCollection(Of CALTEVEX.COM.dati.promozioneArticolo)(GetMainSession())
        ' Each promotion query is parsed with positional parameters: the promotion type, then
        ' Today twice. This set uses BuyXGetY, and the next two use Sconto with different criteria
        ' text. Load runs each query now, during form load.
        _articlePromotions.Criteria = CriteriaOperator.Parse(ResourceStringResolver.GetString(358740554), PromotionPrinter.PromotionType.BuyXGetY, Today, Today)
        _articlePromotions.Load()

        _activePromotions = New XPCollection(Of CALTEVEX.COM.dati.promozioneArticolo)(GetMainSession())
        _activePromotions.Criteria = CriteriaOperator.Parse(ResourceStringResolver.GetString(358740450), PromotionPrinter.PromotionType.Sconto, Today, Today)
        _activePromotions.Load()

        _alternatePromotions = New XPCollection(Of CALTEVEX.COM.dati.promozioneArticolo)(GetMainSession())
        _alternatePromotions.Criteria = CriteriaOperator.Parse(ResourceStringResolver.GetString(358740304), PromotionPrinter.PromotionType.Sconto, Today, Today)
        _alternatePromotions.Load()

        ' Shows the current operator on terminalLink when LabelCatalog.LoadFlag returns True, and
        ' hides it otherwise.
        If LabelCatalog.LoadFlag() Then
            terminalLink.ShowOperator(Startup.GetCurrentOperator())
        Else
            terminalLink.HideOperator()
        End If

        Dim t As Short = ArticleStock.GetQuantityDecimalsSetting()
        ' A negative setting leaves the column's format unchanged. Otherwise the digit count is
        ' appended to the format prefix; for example, t = 2 appends "2".
        If t >= 0 Then GetQuantityColumn.DisplayFormat.FormatString = ResourceStringResolver.GetString(358681569) & CStr(CInt(t))

        ' Closing the wait form last keeps it visible until every collection above has loaded.
        Startup.GetMainForm().CloseWaitForm()
    End Sub

End Class
