<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ArticleListControl
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
            If Me.printSession IsNot Nothing Then
                Me.printSession.Dispose()
                Me.printSession = Nothing
            End If
            If Me.printDataLayer IsNot Nothing Then
                CType(Me.printDataLayer, IDisposable).Dispose()
                Me.printDataLayer = Nothing
            End If
            Try
                If Me.ArticleView IsNot Nothing Then
                    Me.ArticleView.Dispose()
                    Me.ArticleView = Nothing
                End If
            Catch
            End Try
        End If
        If disposing AndAlso Me.printForm IsNot Nothing Then
            Try
                Me.printForm.Dispose()
                Me.printForm = Nothing
            Catch
            End Try
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.MainLayout = New DevExpress.XtraLayout.LayoutControl()
        Me.OptionTwoCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.CustomizeButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OptionOneCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.PrintButton = New DevExpress.XtraEditors.SimpleButton()
        Me.MainGrid = New DevExpress.XtraGrid.GridControl()
        Me.ArticleView = New DevExpress.Xpo.XPView(Me.components)
        Me.DataSession = New DevExpress.Xpo.Session(Me.components)
        Me.MainView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.DisplayColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LeadingColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.KeyColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CategoryColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CategoryEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.CategoryList = New DevExpress.Xpo.XPCollection(Me.components)
        Me.QuantityColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PriceColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.HiddenColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SupplierColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SupplierEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.SupplierList = New DevExpress.Xpo.XPCollection(Me.components)
        Me.ReadOnlyColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ItemCodeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ProducerColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ProducerEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.ProducerList = New DevExpress.Xpo.XPCollection(Me.components)
        Me.ColorColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColorEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.ColorView = New DevExpress.Xpo.XPView(Me.components)
        Me.SizeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SizeEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.SizeView = New DevExpress.Xpo.XPView(Me.components)
        Me.ArticleIdColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.NoteColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GenderColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GenderEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GenderList = New DevExpress.Xpo.XPCollection(Me.components)
        Me.MidColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.UnitColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.UnitEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.UnitList = New DevExpress.Xpo.XPCollection(Me.components)
        Me.ReadOnlyLabelColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ComputedColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TrailingColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.AuxiliaryColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SearchBox = New DevExpress.XtraEditors.SearchControl()
        Me.FilterButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.FilterButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SearchItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LeftSpacer = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.PrintButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RightSpacer = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.OptionOneItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CustomizeButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.OptionTwoItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SeasonView = New DevExpress.Xpo.XPView(Me.components)
        Me.SeasonColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SeasonEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayout.SuspendLayout()
        CType(Me.OptionTwoCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionOneCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticleView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SupplierEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SupplierList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProducerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProducerList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SizeEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SizeView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GenderEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GenderList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftSpacer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightSpacer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionOneItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomizeButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionTwoItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeasonView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeasonEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainLayout
        '
        Me.MainLayout.Controls.Add(Me.OptionTwoCheck)
        Me.MainLayout.Controls.Add(Me.CustomizeButton)
        Me.MainLayout.Controls.Add(Me.OptionOneCheck)
        Me.MainLayout.Controls.Add(Me.PrintButton)
        Me.MainLayout.Controls.Add(Me.MainGrid)
        Me.MainLayout.Controls.Add(Me.SearchBox)
        Me.MainLayout.Controls.Add(Me.FilterButton)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(0, 0)
        Me.MainLayout.Name = ResourceStringResolver.GetString(358643298)
        Me.MainLayout.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1131, 375, 250, 350)
        Me.MainLayout.Root = Me.RootGroup
        Me.MainLayout.Size = New System.Drawing.Size(801, 390)
        Me.MainLayout.TabIndex = 0
        Me.MainLayout.Text = ResourceStringResolver.GetString(358643298)
        '
        'OptionTwoCheck
        '
        Me.OptionTwoCheck.EditValue = True
        Me.OptionTwoCheck.Location = New System.Drawing.Point(409, 35)
        Me.OptionTwoCheck.Name = ResourceStringResolver.GetString(359024901)
        Me.OptionTwoCheck.Properties.Caption = ResourceStringResolver.GetString(359025011)
        Me.OptionTwoCheck.Size = New System.Drawing.Size(143, 19)
        Me.OptionTwoCheck.StyleController = Me.MainLayout
        Me.OptionTwoCheck.TabIndex = 14
        '
        'CustomizeButton
        '
        Me.CustomizeButton.Image = ImageResources.zyt
        Me.CustomizeButton.Location = New System.Drawing.Point(127, 12)
        Me.CustomizeButton.Name = ResourceStringResolver.GetString(358924009)
        Me.CustomizeButton.Size = New System.Drawing.Size(133, 38)
        Me.CustomizeButton.StyleController = Me.MainLayout
        ToolTipTitleItem1.Text = ResourceStringResolver.GetString(358915355)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = ResourceStringResolver.GetString(358956191)
        SuperToolTip2.Items.Add(ToolTipTitleItem1)
        SuperToolTip2.Items.Add(ToolTipItem1)
        Me.CustomizeButton.SuperTip = SuperToolTip2
        Me.CustomizeButton.TabIndex = 13
        Me.CustomizeButton.Text = ResourceStringResolver.GetString(359025004)
        '
        'OptionOneCheck
        '
        Me.OptionOneCheck.Location = New System.Drawing.Point(409, 12)
        Me.OptionOneCheck.Name = ResourceStringResolver.GetString(358940656)
        Me.OptionOneCheck.Properties.Caption = ResourceStringResolver.GetString(359024964)
        Me.OptionOneCheck.Size = New System.Drawing.Size(143, 19)
        Me.OptionOneCheck.StyleController = Me.MainLayout
        Me.OptionOneCheck.TabIndex = 8
        '
        'PrintButton
        '
        Me.PrintButton.Image = ImageResources.aaej
        Me.PrintButton.Location = New System.Drawing.Point(274, 12)
        Me.PrintButton.Name = ResourceStringResolver.GetString(358728440)
        Me.PrintButton.Size = New System.Drawing.Size(131, 38)
        Me.PrintButton.StyleController = Me.MainLayout
        Me.PrintButton.TabIndex = 7
        Me.PrintButton.Text = ResourceStringResolver.GetString(358746517)
        '
        'MainGrid
        '
        Me.MainGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.MainGrid.DataSource = Me.ArticleView
        Me.MainGrid.Location = New System.Drawing.Point(12, 58)
        Me.MainGrid.MainView = Me.MainView
        Me.MainGrid.Name = ResourceStringResolver.GetString(358725468)
        Me.MainGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.CategoryEdit, Me.SupplierEdit, Me.ProducerEdit, Me.GenderEdit, Me.UnitEdit, Me.SizeEdit, Me.ColorEdit, Me.SeasonEdit})
        Me.MainGrid.Size = New System.Drawing.Size(777, 320)
        Me.MainGrid.TabIndex = 6
        Me.MainGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.MainView})
        '
        'ArticleView
        '
        Me.ArticleView.ObjectType = GetType(CALTEVEX.COM.dati.articolo)
        Me.ArticleView.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358704922), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358885244), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358711935), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358885206), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358619135), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358841187), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358618943), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358728999), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358619109), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358729160), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358692258), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358728979), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358632942), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358728968), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358729061), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358729043), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358618881), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358729039), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358632907), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358728870), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358724842), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358728849), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358724632), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358728840), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358724685), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358728940), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358724579), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358885197), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358885025), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358884999), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358885115), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358885082), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358724373), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(359024825), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358724470), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(359024808), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358724457), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(359024792), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358724278), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(359024777), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(359018928), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(359024866), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358724183), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(359024851), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358632968), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358884923), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358632958), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358884883), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358641064), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358884865), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358723944), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(359024833), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358705618), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(359024699), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358727231), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(359024682), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(359024665), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(359024754), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358633047), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358884930), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358724032), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(359024749), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358641025), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358884825), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358723775), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(359024705), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358723825), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(359036858), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358884964), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358884948), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358633058), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358884789), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358884772), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358884759), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358884740), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358884855), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358632862), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358884836), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358633048), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358884823), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358727177), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(359036844), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(359036804), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(359036926), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358727256), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(359036886), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358727085), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(359036865), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(359036730), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(359036694), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358726969), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(359036672), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358727037), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(359036796), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358726819), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(359036777), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358726898), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(359036737), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358726714), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(359036578), False, False),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358726742), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(359036567), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358641145), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(359019129), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358802868), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(359036547), False, True)})
        Me.ArticleView.Session = Me.DataSession
        '
        'DataSession
        '
        Me.DataSession.AutoCreateOption = DevExpress.Xpo.DB.AutoCreateOption.None
        Me.DataSession.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.DataSession.TrackPropertiesModifications = False
        '
        'MainView
        '
        Me.MainView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.DisplayColumn, Me.LeadingColumn, Me.KeyColumn, Me.CategoryColumn, Me.QuantityColumn, Me.PriceColumn, Me.HiddenColumn, Me.SupplierColumn, Me.ReadOnlyColumn, Me.ItemCodeColumn, Me.ProducerColumn, Me.ColorColumn, Me.SizeColumn, Me.ArticleIdColumn, Me.NoteColumn, Me.GenderColumn, Me.MidColumn, Me.UnitColumn, Me.ReadOnlyLabelColumn, Me.ComputedColumn, Me.TrailingColumn, Me.AuxiliaryColumn, Me.SeasonColumn})
        Me.MainView.GridControl = Me.MainGrid
        Me.MainView.Name = ResourceStringResolver.GetString(358725451)
        Me.MainView.OptionsBehavior.ReadOnly = True
        Me.MainView.OptionsDetail.EnableMasterViewMode = False
        Me.MainView.OptionsFind.AlwaysVisible = True
        Me.MainView.OptionsFind.FindFilterColumns = ResourceStringResolver.GetString(358618943)
        Me.MainView.OptionsSelection.MultiSelect = True
        Me.MainView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.MainView.OptionsView.ShowGroupPanel = False
        '
        'DisplayColumn
        '
        Me.DisplayColumn.FieldName = ResourceStringResolver.GetString(358618943)
        Me.DisplayColumn.Name = ResourceStringResolver.GetString(358725335)
        Me.DisplayColumn.Visible = True
        Me.DisplayColumn.VisibleIndex = 2
        Me.DisplayColumn.Width = 62
        '
        'LeadingColumn
        '
        Me.LeadingColumn.FieldName = ResourceStringResolver.GetString(358619109)
        Me.LeadingColumn.Name = ResourceStringResolver.GetString(358725371)
        Me.LeadingColumn.Visible = True
        Me.LeadingColumn.VisibleIndex = 1
        Me.LeadingColumn.Width = 62
        '
        'KeyColumn
        '
        Me.KeyColumn.FieldName = ResourceStringResolver.GetString(358692258)
        Me.KeyColumn.Name = ResourceStringResolver.GetString(358725312)
        Me.KeyColumn.Width = 127
        '
        'CategoryColumn
        '
        Me.CategoryColumn.Caption = ResourceStringResolver.GetString(358692654)
        Me.CategoryColumn.ColumnEdit = Me.CategoryEdit
        Me.CategoryColumn.FieldName = ResourceStringResolver.GetString(358632907)
        Me.CategoryColumn.Name = ResourceStringResolver.GetString(358920463)
        Me.CategoryColumn.Visible = True
        Me.CategoryColumn.VisibleIndex = 6
        Me.CategoryColumn.Width = 87
        '
        'CategoryEdit
        '
        Me.CategoryEdit.AutoHeight = False
        Me.CategoryEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CategoryEdit.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {
            New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358619135), ResourceStringResolver.GetString(358619135), 24, DevExpress.Utils.FormatType.None, String.Empty, False, DevExpress.Utils.HorzAlignment.Near),
            New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358632907), ResourceStringResolver.GetString(358692637), 83, DevExpress.Utils.FormatType.Numeric, String.Empty, True, DevExpress.Utils.HorzAlignment.Far),
            New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 63, DevExpress.Utils.FormatType.None, String.Empty, True, DevExpress.Utils.HorzAlignment.Near)})
        Me.CategoryEdit.DataSource = Me.CategoryList
        Me.CategoryEdit.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.CategoryEdit.Name = ResourceStringResolver.GetString(358724748)
        Me.CategoryEdit.ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'CategoryList
        '
        Me.CategoryList.ObjectType = GetType(CALTEVEX.COM.dati.Merceologiche)
        Me.CategoryList.Session = Me.DataSession
        '
        'QuantityColumn
        '
        Me.QuantityColumn.DisplayFormat.FormatString = ResourceStringResolver.GetString(358730677)
        Me.QuantityColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.QuantityColumn.FieldName = ResourceStringResolver.GetString(358724842)
        Me.QuantityColumn.Name = ResourceStringResolver.GetString(358724807)
        Me.QuantityColumn.Width = 48
        '
        'PriceColumn
        '
        Me.PriceColumn.DisplayFormat.FormatString = ResourceStringResolver.GetString(358730677)
        Me.PriceColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PriceColumn.FieldName = ResourceStringResolver.GetString(358724632)
        Me.PriceColumn.Name = ResourceStringResolver.GetString(358724734)
        Me.PriceColumn.Visible = True
        Me.PriceColumn.VisibleIndex = 8
        Me.PriceColumn.Width = 48
        '
        'HiddenColumn
        '
        Me.HiddenColumn.FieldName = ResourceStringResolver.GetString(358632968)
        Me.HiddenColumn.Name = ResourceStringResolver.GetString(358724255)
        Me.HiddenColumn.Width = 48
        '
        'SupplierColumn
        '
        Me.SupplierColumn.ColumnEdit = Me.SupplierEdit
        Me.SupplierColumn.FieldName = ResourceStringResolver.GetString(358632958)
        Me.SupplierColumn.Name = ResourceStringResolver.GetString(358949799)
        Me.SupplierColumn.Width = 48
        '
        'SupplierEdit
        '
        Me.SupplierEdit.AutoHeight = False
        Me.SupplierEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SupplierEdit.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {
            New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358619135), ResourceStringResolver.GetString(358619135), 24, DevExpress.Utils.FormatType.None, String.Empty, False, DevExpress.Utils.HorzAlignment.Near),
            New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358632925), ResourceStringResolver.GetString(358724301), 65, DevExpress.Utils.FormatType.Numeric, String.Empty, True, DevExpress.Utils.HorzAlignment.Far),
            New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 63, DevExpress.Utils.FormatType.None, String.Empty, True, DevExpress.Utils.HorzAlignment.Near)})
        Me.SupplierEdit.DataSource = Me.SupplierList
        Me.SupplierEdit.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.SupplierEdit.Name = ResourceStringResolver.GetString(358634370)
        Me.SupplierEdit.ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'SupplierList
        '
        Me.SupplierList.ObjectType = GetType(CALTEVEX.COM.dati.fornitore)
        Me.SupplierList.Session = Me.DataSession
        '
        'ReadOnlyColumn
        '
        Me.ReadOnlyColumn.Caption = ResourceStringResolver.GetString(358691673)
        Me.ReadOnlyColumn.FieldName = ResourceStringResolver.GetString(358641145)
        Me.ReadOnlyColumn.Name = ResourceStringResolver.GetString(358755219)
        Me.ReadOnlyColumn.OptionsColumn.ReadOnly = True
        Me.ReadOnlyColumn.Visible = True
        Me.ReadOnlyColumn.VisibleIndex = 9
        Me.ReadOnlyColumn.Width = 48
        '
        'ItemCodeColumn
        '
        Me.ItemCodeColumn.FieldName = ResourceStringResolver.GetString(358641064)
        Me.ItemCodeColumn.Name = ResourceStringResolver.GetString(359036665)
        Me.ItemCodeColumn.Width = 58
        '
        'ProducerColumn
        '
        Me.ProducerColumn.Caption = ResourceStringResolver.GetString(358725158)
        Me.ProducerColumn.ColumnEdit = Me.ProducerEdit
        Me.ProducerColumn.FieldName = ResourceStringResolver.GetString(358632942)
        Me.ProducerColumn.Name = ResourceStringResolver.GetString(358725134)
        Me.ProducerColumn.Visible = True
        Me.ProducerColumn.VisibleIndex = 7
        '
        'ProducerEdit
        '
        Me.ProducerEdit.AutoHeight = False
        Me.ProducerEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ProducerEdit.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {
            New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358619135), ResourceStringResolver.GetString(358619135), 24, DevExpress.Utils.FormatType.None, String.Empty, False, DevExpress.Utils.HorzAlignment.Near),
            New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358632942), ResourceStringResolver.GetString(358725242), 73, DevExpress.Utils.FormatType.Numeric, String.Empty, True, DevExpress.Utils.HorzAlignment.Far),
            New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 63, DevExpress.Utils.FormatType.None, String.Empty, True, DevExpress.Utils.HorzAlignment.Near),
            New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358725206), ResourceStringResolver.GetString(358725191), 62, DevExpress.Utils.FormatType.None, String.Empty, True, DevExpress.Utils.HorzAlignment.Near)})
        Me.ProducerEdit.DataSource = Me.ProducerList
        Me.ProducerEdit.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.ProducerEdit.Name = ResourceStringResolver.GetString(358725045)
        Me.ProducerEdit.ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'ProducerList
        '
        Me.ProducerList.ObjectType = GetType(CALTEVEX.COM.dati.produttori)
        Me.ProducerList.Session = Me.DataSession
        '
        'ColorColumn
        '
        Me.ColorColumn.Caption = ResourceStringResolver.GetString(358691896)
        Me.ColorColumn.ColumnEdit = Me.ColorEdit
        Me.ColorColumn.FieldName = ResourceStringResolver.GetString(358633058)
        Me.ColorColumn.Name = ResourceStringResolver.GetString(358727624)
        Me.ColorColumn.Visible = True
        Me.ColorColumn.VisibleIndex = 4
        '
        'ColorEdit
        '
        Me.ColorEdit.AutoHeight = False
        Me.ColorEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ColorEdit.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {
            New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358691896), ResourceStringResolver.GetString(358691896), 41, DevExpress.Utils.FormatType.None, String.Empty, True, DevExpress.Utils.HorzAlignment.Near)})
        Me.ColorEdit.DataSource = Me.ColorView
        Me.ColorEdit.DisplayMember = ResourceStringResolver.GetString(358691896)
        Me.ColorEdit.Name = ResourceStringResolver.GetString(358727480)
        Me.ColorEdit.ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'ColorView
        '
        Me.ColorView.ObjectType = GetType(CALTEVEX.COM.dati.colore)
        Me.ColorView.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358619135), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358841187), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358691896), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358728999), False, True)})
        Me.ColorView.Session = Me.DataSession
        '
        'SizeColumn
        '
        Me.SizeColumn.Caption = ResourceStringResolver.GetString(358691982)
        Me.SizeColumn.ColumnEdit = Me.SizeEdit
        Me.SizeColumn.FieldName = ResourceStringResolver.GetString(358633047)
        Me.SizeColumn.Name = ResourceStringResolver.GetString(358723708)
        Me.SizeColumn.Visible = True
        Me.SizeColumn.VisibleIndex = 3
        '
        'SizeEdit
        '
        Me.SizeEdit.AutoHeight = False
        Me.SizeEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SizeEdit.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {
            New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358691982), 63, DevExpress.Utils.FormatType.None, String.Empty, True, DevExpress.Utils.HorzAlignment.Near)})
        Me.SizeEdit.DataSource = Me.SizeView
        Me.SizeEdit.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.SizeEdit.Name = ResourceStringResolver.GetString(358727608)
        Me.SizeEdit.ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'SizeView
        '
        Me.SizeView.ObjectType = GetType(CALTEVEX.COM.dati.taglia)
        Me.SizeView.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358619135), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358841187), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358618943), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358728999), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358723692), DevExpress.Xpo.SortDirection.Ascending, ResourceStringResolver.GetString(358874827), False, True)})
        Me.SizeView.Session = Me.DataSession
        '
        'ArticleIdColumn
        '
        Me.ArticleIdColumn.FieldName = ResourceStringResolver.GetString(358704922)
        Me.ArticleIdColumn.Name = ResourceStringResolver.GetString(358725307)
        '
        'NoteColumn
        '
        Me.NoteColumn.FieldName = ResourceStringResolver.GetString(358711935)
        Me.NoteColumn.Name = ResourceStringResolver.GetString(358725266)
        '
        'GenderColumn
        '
        Me.GenderColumn.ColumnEdit = Me.GenderEdit
        Me.GenderColumn.FieldName = ResourceStringResolver.GetString(358632862)
        Me.GenderColumn.Name = ResourceStringResolver.GetString(358727493)
        Me.GenderColumn.Visible = True
        Me.GenderColumn.VisibleIndex = 5
        '
        'GenderEdit
        '
        Me.GenderEdit.AutoHeight = False
        Me.GenderEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GenderEdit.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {
            New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 63, DevExpress.Utils.FormatType.None, String.Empty, True, DevExpress.Utils.HorzAlignment.Near),
            New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358727349), ResourceStringResolver.GetString(358727349), 77, DevExpress.Utils.FormatType.None, String.Empty, True, DevExpress.Utils.HorzAlignment.Near)})
        Me.GenderEdit.DataSource = Me.GenderList
        Me.GenderEdit.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.GenderEdit.Name = ResourceStringResolver.GetString(358727329)
        Me.GenderEdit.NullText = ResourceStringResolver.GetString(358725025)
        Me.GenderEdit.ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'GenderList
        '
        Me.GenderList.ObjectType = GetType(CALTEVEX.COM.dati.genere)
        Me.GenderList.Session = Me.DataSession
        '
        'MidColumn
        '
        Me.MidColumn.FieldName = ResourceStringResolver.GetString(358727085)
        Me.MidColumn.Name = ResourceStringResolver.GetString(358727064)
        '
        'UnitColumn
        '
        Me.UnitColumn.Caption = ResourceStringResolver.GetString(359036637)
        Me.UnitColumn.ColumnEdit = Me.UnitEdit
        Me.UnitColumn.FieldName = ResourceStringResolver.GetString(359036730)
        Me.UnitColumn.Name = ResourceStringResolver.GetString(359036609)
        Me.UnitColumn.OptionsColumn.ReadOnly = True
        '
        'UnitEdit
        '
        Me.UnitEdit.AutoHeight = False
        Me.UnitEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.UnitEdit.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {
            New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358727135), ResourceStringResolver.GetString(358727107), 42, DevExpress.Utils.FormatType.None, String.Empty, True, DevExpress.Utils.HorzAlignment.Near),
            New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 63, DevExpress.Utils.FormatType.None, String.Empty, True, DevExpress.Utils.HorzAlignment.Near)})
        Me.UnitEdit.DataSource = Me.UnitList
        Me.UnitEdit.DisplayMember = ResourceStringResolver.GetString(358727135)
        Me.UnitEdit.Name = ResourceStringResolver.GetString(359036466)
        Me.UnitEdit.ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'UnitList
        '
        Me.UnitList.ObjectType = GetType(CALTEVEX.COM.dati.unitaDiMisura)
        Me.UnitList.Session = Me.DataSession
        '
        'ReadOnlyLabelColumn
        '
        Me.ReadOnlyLabelColumn.FieldName = ResourceStringResolver.GetString(358726969)
        Me.ReadOnlyLabelColumn.Name = ResourceStringResolver.GetString(358726935)
        Me.ReadOnlyLabelColumn.OptionsColumn.ReadOnly = True
        '
        'ComputedColumn
        '
        Me.ComputedColumn.Caption = ResourceStringResolver.GetString(358726859)
        Me.ComputedColumn.FieldName = ResourceStringResolver.GetString(358726714)
        Me.ComputedColumn.Name = ResourceStringResolver.GetString(358730102)
        Me.ComputedColumn.OptionsColumn.AllowEdit = False
        Me.ComputedColumn.OptionsColumn.AllowIncrementalSearch = False
        Me.ComputedColumn.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.ComputedColumn.OptionsColumn.ReadOnly = True
        Me.ComputedColumn.OptionsColumn.ShowInCustomizationForm = False
        Me.ComputedColumn.OptionsColumn.ShowInExpressionEditor = False
        '
        'TrailingColumn
        '
        Me.TrailingColumn.FieldName = ResourceStringResolver.GetString(358726742)
        Me.TrailingColumn.Name = ResourceStringResolver.GetString(358726724)
        '
        'AuxiliaryColumn
        '
        Me.AuxiliaryColumn.FieldName = ResourceStringResolver.GetString(358802868)
        Me.AuxiliaryColumn.Name = ResourceStringResolver.GetString(359036455)
        '
        'SearchBox
        '
        Me.SearchBox.Client = Me.MainGrid
        Me.SearchBox.Location = New System.Drawing.Point(584, 12)
        Me.SearchBox.Name = ResourceStringResolver.GetString(358634409)
        Me.SearchBox.Properties.Appearance.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), 10.0!)
        Me.SearchBox.Properties.Appearance.Options.UseFont = True
        SerializableAppearanceObject1.Image = ImageResources.zxs
        SerializableAppearanceObject1.Options.UseImage = True
        Me.SearchBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {
            New DevExpress.XtraEditors.Repository.ClearButton(String.Empty, -1, True, True, DevExpress.XtraEditors.ImageLocation.MiddleLeft, ImageResources.zxs, True, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, String.Empty, Nothing, Nothing, True),
            New DevExpress.XtraEditors.Repository.SearchButton(-1, DevExpress.XtraEditors.ImageLocation.MiddleLeft, ImageResources.aafq, True, True)})
        Me.SearchBox.Properties.Client = Me.MainGrid
        Me.SearchBox.Properties.FindDelay = 1500
        Me.SearchBox.Properties.NullValuePrompt = ResourceStringResolver.GetString(359036442)
        Me.SearchBox.Size = New System.Drawing.Size(205, 27)
        Me.SearchBox.StyleController = Me.MainLayout
        Me.SearchBox.TabIndex = 5
        '
        'FilterButton
        '
        Me.FilterButton.Image = ImageResources.aabl
        Me.FilterButton.Location = New System.Drawing.Point(12, 12)
        Me.FilterButton.Name = ResourceStringResolver.GetString(358927593)
        Me.FilterButton.Size = New System.Drawing.Size(111, 38)
        Me.FilterButton.StyleController = Me.MainLayout
        Me.FilterButton.TabIndex = 4
        Me.FilterButton.Text = ResourceStringResolver.GetString(358825979)
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = ResourceStringResolver.GetString(358645110)
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.FilterButtonItem, Me.SearchItem, Me.GridItem, Me.LeftSpacer, Me.PrintButtonItem, Me.RightSpacer, Me.OptionOneItem, Me.CustomizeButtonItem, Me.OptionTwoItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = ResourceStringResolver.GetString(358631559)
        Me.RootGroup.Size = New System.Drawing.Size(801, 390)
        Me.RootGroup.Text = ResourceStringResolver.GetString(358631559)
        Me.RootGroup.TextVisible = False
        '
        'FilterButtonItem
        '
        Me.FilterButtonItem.Control = Me.FilterButton
        Me.FilterButtonItem.CustomizationFormText = ResourceStringResolver.GetString(359036515)
        Me.FilterButtonItem.Location = New System.Drawing.Point(0, 0)
        Me.FilterButtonItem.Name = ResourceStringResolver.GetString(359036515)
        Me.FilterButtonItem.Size = New System.Drawing.Size(115, 46)
        Me.FilterButtonItem.Text = ResourceStringResolver.GetString(359036515)
        Me.FilterButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.FilterButtonItem.TextToControlDistance = 0
        Me.FilterButtonItem.TextVisible = False
        '
        'SearchItem
        '
        Me.SearchItem.Control = Me.SearchBox
        Me.SearchItem.CustomizationFormText = ResourceStringResolver.GetString(358884586)
        Me.SearchItem.Location = New System.Drawing.Point(572, 0)
        Me.SearchItem.Name = ResourceStringResolver.GetString(358884586)
        Me.SearchItem.Size = New System.Drawing.Size(209, 46)
        Me.SearchItem.Text = ResourceStringResolver.GetString(358884586)
        Me.SearchItem.TextSize = New System.Drawing.Size(0, 0)
        Me.SearchItem.TextToControlDistance = 0
        Me.SearchItem.TextVisible = False
        '
        'GridItem
        '
        Me.GridItem.Control = Me.MainGrid
        Me.GridItem.CustomizationFormText = ResourceStringResolver.GetString(358725860)
        Me.GridItem.Location = New System.Drawing.Point(0, 46)
        Me.GridItem.Name = ResourceStringResolver.GetString(358725860)
        Me.GridItem.Size = New System.Drawing.Size(781, 324)
        Me.GridItem.Text = ResourceStringResolver.GetString(358725860)
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'LeftSpacer
        '
        Me.LeftSpacer.AllowHotTrack = False
        Me.LeftSpacer.CustomizationFormText = ResourceStringResolver.GetString(358644756)
        Me.LeftSpacer.Location = New System.Drawing.Point(252, 0)
        Me.LeftSpacer.Name = ResourceStringResolver.GetString(358644756)
        Me.LeftSpacer.Size = New System.Drawing.Size(10, 46)
        Me.LeftSpacer.Text = ResourceStringResolver.GetString(358644756)
        Me.LeftSpacer.TextSize = New System.Drawing.Size(0, 0)
        '
        'PrintButtonItem
        '
        Me.PrintButtonItem.Control = Me.PrintButton
        Me.PrintButtonItem.CustomizationFormText = ResourceStringResolver.GetString(358955639)
        Me.PrintButtonItem.Location = New System.Drawing.Point(262, 0)
        Me.PrintButtonItem.Name = ResourceStringResolver.GetString(358955639)
        Me.PrintButtonItem.Size = New System.Drawing.Size(135, 46)
        Me.PrintButtonItem.Text = ResourceStringResolver.GetString(358955639)
        Me.PrintButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.PrintButtonItem.TextToControlDistance = 0
        Me.PrintButtonItem.TextVisible = False
        '
        'RightSpacer
        '
        Me.RightSpacer.AllowHotTrack = False
        Me.RightSpacer.CustomizationFormText = ResourceStringResolver.GetString(358643858)
        Me.RightSpacer.Location = New System.Drawing.Point(544, 0)
        Me.RightSpacer.Name = ResourceStringResolver.GetString(358643858)
        Me.RightSpacer.Size = New System.Drawing.Size(28, 46)
        Me.RightSpacer.Text = ResourceStringResolver.GetString(358643858)
        Me.RightSpacer.TextSize = New System.Drawing.Size(0, 0)
        '
        'OptionOneItem
        '
        Me.OptionOneItem.Control = Me.OptionOneCheck
        Me.OptionOneItem.CustomizationFormText = ResourceStringResolver.GetString(358645100)
        Me.OptionOneItem.Location = New System.Drawing.Point(397, 0)
        Me.OptionOneItem.Name = ResourceStringResolver.GetString(358645100)
        Me.OptionOneItem.Size = New System.Drawing.Size(147, 23)
        Me.OptionOneItem.Text = ResourceStringResolver.GetString(358645100)
        Me.OptionOneItem.TextSize = New System.Drawing.Size(0, 0)
        Me.OptionOneItem.TextToControlDistance = 0
        Me.OptionOneItem.TextVisible = False
        '
        'CustomizeButtonItem
        '
        Me.CustomizeButtonItem.Control = Me.CustomizeButton
        Me.CustomizeButtonItem.CustomizationFormText = ResourceStringResolver.GetString(358645061)
        Me.CustomizeButtonItem.Location = New System.Drawing.Point(115, 0)
        Me.CustomizeButtonItem.Name = ResourceStringResolver.GetString(358645061)
        Me.CustomizeButtonItem.Size = New System.Drawing.Size(137, 46)
        Me.CustomizeButtonItem.Text = ResourceStringResolver.GetString(358645061)
        Me.CustomizeButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CustomizeButtonItem.TextToControlDistance = 0
        Me.CustomizeButtonItem.TextVisible = False
        '
        'OptionTwoItem
        '
        Me.OptionTwoItem.Control = Me.OptionTwoCheck
        Me.OptionTwoItem.CustomizationFormText = ResourceStringResolver.GetString(358644922)
        Me.OptionTwoItem.Location = New System.Drawing.Point(397, 23)
        Me.OptionTwoItem.Name = ResourceStringResolver.GetString(358644922)
        Me.OptionTwoItem.Size = New System.Drawing.Size(147, 23)
        Me.OptionTwoItem.Text = ResourceStringResolver.GetString(358644922)
        Me.OptionTwoItem.TextSize = New System.Drawing.Size(0, 0)
        Me.OptionTwoItem.TextToControlDistance = 0
        Me.OptionTwoItem.TextVisible = False
        '
        'SeasonView
        '
        Me.SeasonView.ObjectType = GetType(CALTEVEX.COM.dati.stagione)
        Me.SeasonView.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358619135), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358841187), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358618943), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358728999), False, True),
            New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358727541), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358884730), False, True)})
        Me.SeasonView.Session = Me.DataSession
        '
        'SeasonColumn
        '
        Me.SeasonColumn.Caption = ResourceStringResolver.GetString(358691911)
        Me.SeasonColumn.ColumnEdit = Me.SeasonEdit
        Me.SeasonColumn.FieldName = ResourceStringResolver.GetString(358884740)
        Me.SeasonColumn.Name = ResourceStringResolver.GetString(358884620)
        '
        'SeasonEdit
        '
        Me.SeasonEdit.AutoHeight = False
        Me.SeasonEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SeasonEdit.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {
            New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 63, DevExpress.Utils.FormatType.None, String.Empty, True, DevExpress.Utils.HorzAlignment.Near),
            New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358727541), ResourceStringResolver.GetString(358727541), 34, DevExpress.Utils.FormatType.Numeric, String.Empty, True, DevExpress.Utils.HorzAlignment.Far)})
        Me.SeasonEdit.DataSource = Me.SeasonView
        Me.SeasonEdit.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.SeasonEdit.Name = ResourceStringResolver.GetString(359036510)
        Me.SeasonEdit.ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'ArticleListControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.MainLayout)
        Me.Name = ResourceStringResolver.GetString(358622138)
        Me.Size = New System.Drawing.Size(801, 390)
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayout.ResumeLayout(False)
        CType(Me.OptionTwoCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionOneCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticleView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SupplierEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SupplierList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProducerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProducerList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SizeEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SizeView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GenderEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GenderList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftSpacer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightSpacer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionOneItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomizeButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionTwoItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeasonView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeasonEdit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainLayout As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents SearchBox As DevExpress.XtraEditors.SearchControl
    Friend WithEvents FilterButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FilterButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SearchItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents MainGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents MainView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LeftSpacer As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents DataSession As DevExpress.Xpo.Session
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents RightSpacer As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents DisplayColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LeadingColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents KeyColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CategoryColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CategoryEdit As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents QuantityColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PriceColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents HiddenColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SupplierColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ReadOnlyColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ItemCodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CategoryList As DevExpress.Xpo.XPCollection
    Friend WithEvents ProducerList As DevExpress.Xpo.XPCollection
    Friend WithEvents SupplierList As DevExpress.Xpo.XPCollection
    Friend WithEvents SupplierEdit As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ProducerColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ProducerEdit As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ColorColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SizeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArticleIdColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents NoteColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GenderColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GenderList As DevExpress.Xpo.XPCollection
    Friend WithEvents GenderEdit As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents OptionOneCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionOneItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents MidColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CustomizeButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CustomizeButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents UnitColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ReadOnlyLabelColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents UnitList As DevExpress.Xpo.XPCollection
    Friend WithEvents UnitEdit As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ComputedColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArticleView As DevExpress.Xpo.XPView
    Friend WithEvents ColorEdit As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ColorView As DevExpress.Xpo.XPView
    Friend WithEvents SizeEdit As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents SizeView As DevExpress.Xpo.XPView
    Friend WithEvents TrailingColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents OptionTwoCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionTwoItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents AuxiliaryColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SeasonColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SeasonEdit As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents SeasonView As DevExpress.Xpo.XPView

End Class
