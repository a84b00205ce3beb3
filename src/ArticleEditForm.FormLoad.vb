' Prepares the article edit form when it first loads, tuning lookups, read-only states and layout
' groups to the article held in _article. A new article, marked by an empty gid, gets default VAT
' and department records and has its history group disabled. A saved article instead starts an
' asynchronous load of its movements and checks the categories it already belongs to. Every load
' resets _checkedGuids, which then lists the statistical-group gids found linked to the article.
' Layout visibility depends on size management being enabled and on the sales discount display
' mode, and the image gallery loads last.
Imports System
Imports DevExpress.Xpo
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports CALTEVEX.COM.dati

Partial Public Class ArticleEditForm
    Inherits ToolbarForm

#Region " Variabili membro "

    ''' <summary>
    ''' WithEvents fields let handlers declared with Handles elsewhere in the class bind to these
    ''' layout items, grids and buttons.
    ''' </summary>
    Friend WithEvents channelSpacerItem As EmptySpaceItem
    Friend WithEvents channelPriceButton As SimpleButton
    Friend WithEvents channelPriceItem As LayoutControlItem
    Friend WithEvents channelPriceSpinEdit As SpinEdit
    Friend WithEvents channelPriceSpinItem As LayoutControlItem
    Friend WithEvents leftGroup As LayoutControlGroup
    Friend WithEvents spacerLeft As EmptySpaceItem
    Friend WithEvents firstGrid As GridControl
    Friend WithEvents firstGridView As GridView
    Friend WithEvents middleGroup As LayoutControlGroup
    Friend WithEvents middleGridItem As LayoutControlItem
    Friend WithEvents firstColumn As GridColumn
    Friend WithEvents secondColumn As GridColumn
    Friend WithEvents addButton As SimpleButton
    Friend WithEvents removeButton As SimpleButton
    Friend WithEvents addButtonItem As LayoutControlItem
    Friend WithEvents removeButtonItem As LayoutControlItem
    Friend WithEvents firstToggle As ToggleSwitch
    Friend WithEvents firstToggleItem As LayoutControlItem
    Friend WithEvents secondToggle As ToggleSwitch
    Friend WithEvents secondToggleItem As LayoutControlItem
    Friend WithEvents bundleGridControl As GridControl
    Friend WithEvents bundleGridView As GridView
    Friend WithEvents bundleGridItem As LayoutControlItem
    Friend WithEvents addBundleButton As SimpleButton
    Friend WithEvents deleteButton As SimpleButton
    Friend WithEvents bundleGroup As LayoutControlGroup
    Friend WithEvents bundleSpacerItem As EmptySpaceItem
    Friend WithEvents bundleButtonsItem As LayoutControlItem
    Friend WithEvents bundleFooterItem As LayoutControlItem
    Friend WithEvents bundleQtyRepository As RepositoryItemTextEdit
    Friend WithEvents comboGridControl As GridControl
    Friend WithEvents comboGridView As GridView
    Friend WithEvents comboGridItem As LayoutControlItem
    Friend WithEvents addComboButton As SimpleButton
    Friend WithEvents comboCancelButton As SimpleButton
    Friend WithEvents addComboItem As LayoutControlItem
    Friend WithEvents comboSpacerItem As EmptySpaceItem
    Friend WithEvents comboNameColumn As GridColumn
    Friend WithEvents comboQtyColumn As GridColumn
    Friend WithEvents comboPriceColumn As GridColumn
    Friend WithEvents comboOrderColumn As GridColumn
    ''' <summary>
    ''' Items in this combo are checked during load for each statistical group already linked to a
    ''' saved article.
    ''' </summary>
    Friend WithEvents categoriesCheckedCombo As CheckedComboBoxEdit
    Friend WithEvents categoriesItem As LayoutControlItem
    Friend WithEvents statisticalGroups As XPCollection
    Private WithEvents columnOne As GridColumn
    Private WithEvents columnTwo As GridColumn
    Private WithEvents columnThree As GridColumn

#End Region

    Private Sub HandleFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load
        GetDataLayout.RegisterCustomPropertyGridWrapper(GetType(LayoutControlItem), GetType(CaltevexCom.clsLayoutItemPropertyWrapper))
        ' The second button of the lookup shows only when the lookup holds a real value, and then
        ' the family details are shown; a value of Nothing or DBNull hides that button.
        If PostalCodeLookup.EditValue IsNot Nothing AndAlso PostalCodeLookup.EditValue IsNot DBNull.Value Then
            PostalCodeLookup.Properties.Buttons(1).Visible = True
            ShowFamilyDetails(_article.famiglia)
        Else
            PostalCodeLookup.Properties.Buttons(1).Visible = False
        End If

        ' When the article's scade flag is set, the stock editor becomes read-only; otherwise it
        ' stays editable.
        If _article.scade Then
            GetStockEdit.ReadOnly = True
        Else
            GetStockEdit.ReadOnly = False
        End If

        ' Recreated on every load, so a new article always starts with an empty list of checked
        ' groups.
        _checkedGuids = New List(Of Guid)()

        ' An empty gid marks an article that has not been saved yet.
        If _article.gid = Guid.Empty Then
            Try
                If _article.idCodiceIVA Is Nothing Then
                    ' If no record matches the criteria, FindObject returns Nothing and reading
                    ' vatCode.gid throws, so the catch leaves the VAT code unset.
                    Dim vatCode As codiciIVA = CType(DataSession.FindObject(GetType(codiciIVA), CriteriaOperator.Parse(ResourceStringResolver.GetString(358661195), True)), codiciIVA)
                    _isReadOnly = True
                    GetVatCodeLookUp.EditValue = vatCode.gid
                    _article.idCodiceIVA = vatCode
                End If
            Catch ex As Exception
            End Try

            Try
                If _article.idDipartimento Is Nothing Then
                    ' Uses the same criteria string as the VAT default, and any failure leaves the
                    ' department unset in the same way.
                    Dim department As Dipartimenti = CType(DataSession.FindObject(GetType(Dipartimenti), CriteriaOperator.Parse(ResourceStringResolver.GetString(358661195), True)), Dipartimenti)
                    GetDepartmentLookUp.EditValue = department.gid
                    _article.idDipartimento = department
                End If
            Catch ex As Exception
            End Try

            GetHistoryGroup.Enabled = False
            ' In automatic-code mode the article code is filled in first, and focus then moves to
            ' the description so entry can begin there.
            If ArticleStock.GetStockMode() = ArticleStock.StockMode.AutomaticCode Then
                SyncArticleCode()
                GetDescriptionEdit.Focus()
            End If
        Else
            ' The criteria are set before loading is enabled, so the first asynchronous load
            ' already applies the article filter.
            GetArticleMovements.Criteria = CriteriaOperator.Parse(ResourceStringResolver.GetString(358650635), _article)
            GetArticleMovements.LoadingEnabled = True
            GetArticleMovements.LoadAsync()

            Dim item As CheckedListBoxItem
            Dim items As CheckedListBoxItemCollection = categoriesCheckedCombo.Properties.GetItems()
            ' The Using block disposes the collection once the linked groups have been read.
            Using groups As New XPCollection(Of articoloGruppoStatistico)(DataSession)
                groups.Criteria = CriteriaOperator.Parse(ResourceStringResolver.GetString(358737589), _article.gid)
                ' Records marked as deleted are excluded, so they neither enter _checkedGuids nor
                ' check a combo item.
                groups.SelectDeleted = False
                For Each w As articoloGruppoStatistico In groups
                    If w.gruppoStatistico IsNot Nothing Then
                        ' The gid is recorded even when no matching combo item is found below.
                        _checkedGuids.Add(w.gruppoStatistico.gid)
                        item = DateFormatter.FindCheckedItem(items, w.gruppoStatistico)
                        If item IsNot Nothing Then
                            item.CheckState = CheckState.Checked
                        End If
                    End If
                Next
            End Using
        End If

        If Not TagliaService.IsSizeManagementEnabled() Then
            ' With size management off, the group is shown only while the layout is being
            ' customized.
            MainGroup.Visibility = LayoutVisibility.OnlyInCustomization
        End If

        If SalesDiscounts.LoadDisplayMode() = SalesDiscounts.DisplayMode.Extended Then
            FooterCenterGroup.Visibility = LayoutVisibility.Always
            ' In extended mode the group is always visible but is enabled only for a saved
            ' article, whose gid is not empty.
            If _article IsNot Nothing AndAlso _article.gid <> Guid.Empty Then
                FooterCenterGroup.Enabled = True
            Else
                FooterCenterGroup.Enabled = False
            End If
        Else
            FooterCenterGroup.Visibility = LayoutVisibility.Never
        End If

        ' Runs for both new and saved articles, after every other setup step.
        LoadImageGallery()
    End Sub

End Class
