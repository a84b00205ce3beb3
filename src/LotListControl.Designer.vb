<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LotListControl
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.SearchControl = New DevExpress.XtraEditors.SearchControl()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.Lots = New DevExpress.Xpo.XPCollection(Me.components)
        Me.Session = New DevExpress.Xpo.Session(Me.components)
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.NameColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CodeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LinkColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LinkEdit = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.DescriptionColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.QuantityColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PriceColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.IdColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LotLookUpEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.FilterButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PrintButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PrintItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FilterItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SearchItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.PreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PreviewItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.SearchControl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lots, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinkEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LotLookUpEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PreviewItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.PreviewButton)
        Me.LayoutControl.Controls.Add(Me.SearchControl)
        Me.LayoutControl.Controls.Add(Me.FilterButton)
        Me.LayoutControl.Controls.Add(Me.PrintButton)
        Me.LayoutControl.Controls.Add(Me.GridControl)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(850, 239, 250, 350)
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(851, 450)
        Me.LayoutControl.TabIndex = 1
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'SearchControl
        '
        Me.SearchControl.Client = Me.GridControl
        Me.SearchControl.Location = New System.Drawing.Point(423, 12)
        Me.SearchControl.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.SearchControl.MinimumSize = New System.Drawing.Size(0, 38)
        Me.SearchControl.Name = "SearchControl1"
        Me.SearchControl.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.SearchControl.Properties.Appearance.Options.UseFont = True
        Me.SearchControl.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(48, DevExpress.XtraEditors.ImageLocation.MiddleCenter, ImageResources.zxs, True, True), New DevExpress.XtraEditors.Repository.SearchButton(48, DevExpress.XtraEditors.ImageLocation.MiddleCenter, ImageResources.aafq, True, True)})
        Me.SearchControl.Properties.Client = Me.GridControl
        Me.SearchControl.Properties.FindDelay = 1500
        Me.SearchControl.Properties.NullValuePrompt = "Cerca nel database"
        Me.SearchControl.Size = New System.Drawing.Size(416, 38)
        Me.SearchControl.StyleController = Me.LayoutControl
        Me.SearchControl.TabIndex = 16
        '
        'GridControl
        '
        Me.GridControl.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControl.DataSource = Me.Lots
        Me.GridControl.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl.Location = New System.Drawing.Point(12, 54)
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl.Name = "GridControl1"
        Me.GridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.LotLookUpEdit, Me.LinkEdit})
        Me.GridControl.Size = New System.Drawing.Size(827, 384)
        Me.GridControl.TabIndex = 4
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'Lots
        '
        Me.Lots.CriteriaString = "stampato"
        Me.Lots.ObjectType = GetType(CALTEVEX.COM.dati.lotto)
        Me.Lots.Session = Me.Session
        Me.Lots.Sorting.AddRange(New DevExpress.Xpo.SortProperty() {New DevExpress.Xpo.SortProperty("dataCreazione", DevExpress.Xpo.DB.SortingDirection.Ascending)})
        '
        'Session
        '
        Me.Session.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session.TrackPropertiesModifications = False
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.NameColumn, Me.CodeColumn, Me.LinkColumn, Me.DescriptionColumn, Me.QuantityColumn, Me.PriceColumn, Me.IdColumn})
        StyleFormatCondition1.Appearance.BackColor = System.Drawing.Color.Brown
        StyleFormatCondition1.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        StyleFormatCondition1.Appearance.ForeColor = System.Drawing.Color.White
        StyleFormatCondition1.Appearance.Options.UseBackColor = True
        StyleFormatCondition1.Appearance.Options.UseFont = True
        StyleFormatCondition1.Appearance.Options.UseForeColor = True
        StyleFormatCondition1.ApplyToRow = True
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        StyleFormatCondition1.Expression = "stampato"
        Me.GridView.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1})
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.Name = "GridView1"
        Me.GridView.OptionsBehavior.ReadOnly = True
        Me.GridView.OptionsDetail.EnableMasterViewMode = False
        '
        'NameColumn
        '
        Me.NameColumn.FieldName = "gid"
        Me.NameColumn.Name = "GridColumn1"
        Me.NameColumn.Visible = True
        Me.NameColumn.VisibleIndex = 0
        '
        'CodeColumn
        '
        Me.CodeColumn.FieldName = "idArticolo"
        Me.CodeColumn.Name = "GridColumn2"
        Me.CodeColumn.Visible = True
        Me.CodeColumn.VisibleIndex = 1
        '
        'LinkColumn
        '
        Me.LinkColumn.Caption = "Lotto"
        Me.LinkColumn.ColumnEdit = Me.LinkEdit
        Me.LinkColumn.FieldName = "lotto"
        Me.LinkColumn.Name = "GridColumn4"
        Me.LinkColumn.Visible = True
        Me.LinkColumn.VisibleIndex = 2
        '
        'LinkEdit
        '
        Me.LinkEdit.AutoHeight = False
        Me.LinkEdit.Name = "RepositoryItemHyperLinkEdit6"
        Me.LinkEdit.SingleClick = True
        '
        'DescriptionColumn
        '
        Me.DescriptionColumn.Caption = "Azioni"
        Me.DescriptionColumn.FieldName = "eventi"
        Me.DescriptionColumn.Name = "GridColumn5"
        Me.DescriptionColumn.Visible = True
        Me.DescriptionColumn.VisibleIndex = 3
        '
        'QuantityColumn
        '
        Me.QuantityColumn.Caption = "Data"
        Me.QuantityColumn.FieldName = "dataCreazione"
        Me.QuantityColumn.Name = "GridColumn6"
        Me.QuantityColumn.Visible = True
        Me.QuantityColumn.VisibleIndex = 5
        '
        'PriceColumn
        '
        Me.PriceColumn.Caption = "Stampata"
        Me.PriceColumn.DisplayFormat.FormatString = "d"
        Me.PriceColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PriceColumn.FieldName = "stampaUltima"
        Me.PriceColumn.Name = "GridColumn9"
        Me.PriceColumn.Visible = True
        Me.PriceColumn.VisibleIndex = 4
        '
        'IdColumn
        '
        Me.IdColumn.FieldName = "stampato"
        Me.IdColumn.Name = "GridColumn7"
        Me.IdColumn.OptionsColumn.ReadOnly = True
        Me.IdColumn.Visible = True
        Me.IdColumn.VisibleIndex = 6
        '
        'LotLookUpEdit
        '
        Me.LotLookUpEdit.AutoHeight = False
        Me.LotLookUpEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LotLookUpEdit.Name = "RepositoryItemLookUpEdit1"
        '
        'FilterButton
        '
        Me.FilterButton.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.FilterButton.Appearance.Options.UseFont = True
        Me.FilterButton.Image = ImageResources.aabl
        Me.FilterButton.Location = New System.Drawing.Point(283, 12)
        Me.FilterButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.FilterButton.Name = "SimpleButton8"
        Me.FilterButton.Size = New System.Drawing.Size(94, 38)
        Me.FilterButton.StyleController = Me.LayoutControl
        Me.FilterButton.TabIndex = 6
        Me.FilterButton.Text = "Stampa"
        '
        'PrintButton
        '
        Me.PrintButton.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.PrintButton.Appearance.Options.UseFont = True
        Me.PrintButton.Image = ImageResources.aaeg
        Me.PrintButton.Location = New System.Drawing.Point(12, 12)
        Me.PrintButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PrintButton.Name = "SimpleButton7"
        Me.PrintButton.Size = New System.Drawing.Size(149, 38)
        Me.PrintButton.StyleController = Me.LayoutControl
        Me.PrintButton.TabIndex = 5
        Me.PrintButton.Text = "Aggiungi lotto"
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "LayoutControlGroup1"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GridItem, Me.PrintItem, Me.FilterItem, Me.SearchItem, Me.SpacerItem, Me.PreviewItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "LayoutControlGroup1"
        Me.RootGroup.Size = New System.Drawing.Size(851, 450)
        Me.RootGroup.Text = "LayoutControlGroup1"
        Me.RootGroup.TextVisible = False
        '
        'GridItem
        '
        Me.GridItem.Control = Me.GridControl
        Me.GridItem.CustomizationFormText = "GridControl1"
        Me.GridItem.Location = New System.Drawing.Point(0, 42)
        Me.GridItem.Name = "LayoutControlItem1"
        Me.GridItem.Size = New System.Drawing.Size(831, 388)
        Me.GridItem.Text = "LayoutControlItem1"
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'PrintItem
        '
        Me.PrintItem.Control = Me.PrintButton
        Me.PrintItem.CustomizationFormText = "LayoutControlItem2"
        Me.PrintItem.Location = New System.Drawing.Point(0, 0)
        Me.PrintItem.Name = "LayoutControlItem2"
        Me.PrintItem.Size = New System.Drawing.Size(153, 42)
        Me.PrintItem.Text = "LayoutControlItem2"
        Me.PrintItem.TextSize = New System.Drawing.Size(0, 0)
        Me.PrintItem.TextToControlDistance = 0
        Me.PrintItem.TextVisible = False
        '
        'FilterItem
        '
        Me.FilterItem.Control = Me.FilterButton
        Me.FilterItem.CustomizationFormText = "LayoutControlItem3"
        Me.FilterItem.Location = New System.Drawing.Point(271, 0)
        Me.FilterItem.Name = "LayoutControlItem3"
        Me.FilterItem.Size = New System.Drawing.Size(98, 42)
        Me.FilterItem.Text = "LayoutControlItem3"
        Me.FilterItem.TextSize = New System.Drawing.Size(0, 0)
        Me.FilterItem.TextToControlDistance = 0
        Me.FilterItem.TextVisible = False
        '
        'SearchItem
        '
        Me.SearchItem.Control = Me.SearchControl
        Me.SearchItem.CustomizationFormText = "LayoutControlItem4"
        Me.SearchItem.Location = New System.Drawing.Point(411, 0)
        Me.SearchItem.Name = "LayoutControlItem4"
        Me.SearchItem.Size = New System.Drawing.Size(420, 42)
        Me.SearchItem.Text = "LayoutControlItem4"
        Me.SearchItem.TextSize = New System.Drawing.Size(0, 0)
        Me.SearchItem.TextToControlDistance = 0
        Me.SearchItem.TextVisible = False
        '
        'SpacerItem
        '
        Me.SpacerItem.AllowHotTrack = False
        Me.SpacerItem.CustomizationFormText = "EmptySpaceItem1"
        Me.SpacerItem.Location = New System.Drawing.Point(369, 0)
        Me.SpacerItem.Name = "EmptySpaceItem1"
        Me.SpacerItem.Size = New System.Drawing.Size(42, 42)
        Me.SpacerItem.Text = "EmptySpaceItem1"
        Me.SpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'PreviewButton
        '
        Me.PreviewButton.Image = ImageResources.aaeg
        Me.PreviewButton.Location = New System.Drawing.Point(165, 12)
        Me.PreviewButton.Name = "SimpleButton1"
        Me.PreviewButton.Size = New System.Drawing.Size(114, 38)
        Me.PreviewButton.StyleController = Me.LayoutControl
        Me.PreviewButton.TabIndex = 17
        Me.PreviewButton.Text = "Esci larghezza"
        '
        'PreviewItem
        '
        Me.PreviewItem.Control = Me.PreviewButton
        Me.PreviewItem.CustomizationFormText = "LayoutControlItem5"
        Me.PreviewItem.Location = New System.Drawing.Point(153, 0)
        Me.PreviewItem.Name = "LayoutControlItem5"
        Me.PreviewItem.Size = New System.Drawing.Size(118, 42)
        Me.PreviewItem.Text = "LayoutControlItem5"
        Me.PreviewItem.TextSize = New System.Drawing.Size(0, 0)
        Me.PreviewItem.TextToControlDistance = 0
        Me.PreviewItem.TextVisible = False
        '
        'LotListControl
        '
        Me.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "dc"
        Me.Size = New System.Drawing.Size(851, 450)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.SearchControl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lots, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinkEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LotLookUpEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PreviewItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LotLookUpEdit As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents Session As DevExpress.Xpo.Session
    Friend WithEvents Lots As DevExpress.Xpo.XPCollection
    Friend WithEvents NameColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents IdColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FilterButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FilterItem As DevExpress.XtraLayout.LayoutControlItem
    Public WithEvents SearchControl As DevExpress.XtraEditors.SearchControl
    Friend WithEvents SearchItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents DescriptionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LinkColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LinkEdit As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents QuantityColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PriceColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PreviewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PreviewItem As DevExpress.XtraLayout.LayoutControlItem

End Class
