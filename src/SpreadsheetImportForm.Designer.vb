<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SpreadsheetImportForm
    Inherits MainForm

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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
        Me.SaveDialog = New System.Windows.Forms.SaveFileDialog()
        Me.ImportFields = New DevExpress.Xpo.XPCollection(Me.components)
        Me.Session = New DevExpress.Xpo.Session(Me.components)
        Me.Maps = New DevExpress.Xpo.XPCollection(Me.components)
        Me.MainLayout = New DevExpress.XtraLayout.LayoutControl()
        Me.SideLayout = New DevExpress.XtraLayout.LayoutControl()
        Me.CloseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ExportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.Grid = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.KeyColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DescriptionColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LookupColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LookupEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.ValueColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CaptionColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SideRootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.CaptionItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CloseItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ExportItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Spreadsheet = New DevExpress.XtraSpreadsheet.SpreadsheetControl()
        Me.MainRootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.SpreadsheetItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SideLayoutItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SplitterItem = New DevExpress.XtraLayout.SplitterItem()
        CType(Me.ImportFields, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Maps, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayout.SuspendLayout()
        CType(Me.SideLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SideLayout.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookupEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SideRootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CaptionItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CloseItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExportItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainRootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpreadsheetItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SideLayoutItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ImportFields
        '
        Me.ImportFields.ObjectType = GetType(CaltevexCom.memMaps.campiDaImportare)
        Me.ImportFields.Session = Me.Session
        '
        'Session
        '
        Me.Session.AutoCreateOption = DevExpress.Xpo.DB.AutoCreateOption.None
        Me.Session.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session.TrackPropertiesModifications = False
        '
        'Maps
        '
        Me.Maps.ObjectType = GetType(CaltevexCom.memMaps.ClientFieldMap)
        Me.Maps.Session = Me.Session
        '
        'MainLayout
        '
        Me.MainLayout.Controls.Add(Me.SideLayout)
        Me.MainLayout.Controls.Add(Me.Spreadsheet)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(0, 0)
        Me.MainLayout.Name = "LayoutControl1"
        Me.MainLayout.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(982, 486, 250, 350)
        Me.MainLayout.Root = Me.MainRootGroup
        Me.MainLayout.Size = New System.Drawing.Size(1048, 478)
        Me.MainLayout.TabIndex = 2
        Me.MainLayout.Text = "LayoutControl1"
        '
        'SideLayout
        '
        Me.SideLayout.Controls.Add(Me.CloseButton)
        Me.SideLayout.Controls.Add(Me.ExportButton)
        Me.SideLayout.Controls.Add(Me.Grid)
        Me.SideLayout.Controls.Add(Me.CaptionLabel)
        Me.SideLayout.Location = New System.Drawing.Point(691, 12)
        Me.SideLayout.Name = "pannelloRiepilogo"
        Me.SideLayout.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(422, 518, 250, 350)
        Me.SideLayout.Root = Me.SideRootGroup
        Me.SideLayout.Size = New System.Drawing.Size(345, 454)
        Me.SideLayout.TabIndex = 4
        Me.SideLayout.Text = "pannelloRiepilogo"
        '
        'CloseButton
        '
        Me.CloseButton.Image = CType(ImageResources.CancelIcon, System.Drawing.Image)
        Me.CloseButton.Location = New System.Drawing.Point(12, 404)
        Me.CloseButton.Name = "btnAnnulla"
        Me.CloseButton.Size = New System.Drawing.Size(158, 38)
        Me.CloseButton.StyleController = Me.SideLayout
        Me.CloseButton.TabIndex = 7
        Me.CloseButton.Text = "Annulla"
        '
        'ExportButton
        '
        Me.ExportButton.Image = CType(ImageResources.ImportIcon, System.Drawing.Image)
        Me.ExportButton.Location = New System.Drawing.Point(174, 404)
        Me.ExportButton.Name = "btnModif"
        Me.ExportButton.Size = New System.Drawing.Size(159, 38)
        Me.ExportButton.StyleController = Me.SideLayout
        Me.ExportButton.TabIndex = 6
        Me.ExportButton.Text = "Standard"
        '
        'Grid
        '
        Me.Grid.Cursor = System.Windows.Forms.Cursors.Default
        Me.Grid.DataSource = Me.Maps
        Me.Grid.Location = New System.Drawing.Point(12, 41)
        Me.Grid.MainView = Me.GridView
        Me.Grid.Name = "gridCampi"
        Me.Grid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.LookupEdit})
        Me.Grid.Size = New System.Drawing.Size(321, 359)
        Me.Grid.TabIndex = 5
        Me.Grid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.KeyColumn, Me.DescriptionColumn, Me.LookupColumn, Me.ValueColumn, Me.CaptionColumn})
        Me.GridView.GridControl = Me.Grid
        Me.GridView.Name = "GridView1"
        Me.GridView.OptionsCustomization.AllowColumnMoving = False
        Me.GridView.OptionsCustomization.AllowFilter = False
        Me.GridView.OptionsCustomization.AllowGroup = False
        Me.GridView.OptionsCustomization.AllowQuickHideColumns = False
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'KeyColumn
        '
        Me.KeyColumn.FieldName = "Oid"
        Me.KeyColumn.Name = "GridColumn1"
        '
        'DescriptionColumn
        '
        Me.DescriptionColumn.FieldName = "importaIn"
        Me.DescriptionColumn.Name = "GridColumn2"
        Me.DescriptionColumn.OptionsColumn.AllowEdit = False
        Me.DescriptionColumn.Visible = True
        Me.DescriptionColumn.VisibleIndex = 0
        Me.DescriptionColumn.Width = 70
        '
        'LookupColumn
        '
        Me.LookupColumn.ColumnEdit = Me.LookupEdit
        Me.LookupColumn.FieldName = "da"
        Me.LookupColumn.Name = "GridColumn3"
        Me.LookupColumn.Visible = True
        Me.LookupColumn.VisibleIndex = 1
        '
        'LookupEdit
        '
        Me.LookupEdit.AutoHeight = False
        Me.LookupEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookupEdit.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "descrizione", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("indice", "indice", 37, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far)})
        Me.LookupEdit.DataSource = Me.ImportFields
        Me.LookupEdit.DisplayMember = "descrizione"
        Me.LookupEdit.Name = "RepositoryItemLookUpEdit1"
        Me.LookupEdit.NullText = "Scegli"
        Me.LookupEdit.ValueMember = "Oid"
        '
        'ValueColumn
        '
        Me.ValueColumn.FieldName = "valoreFisso"
        Me.ValueColumn.Name = "GridColumn5"
        Me.ValueColumn.Visible = True
        Me.ValueColumn.VisibleIndex = 2
        Me.ValueColumn.Width = 50
        '
        'CaptionColumn
        '
        Me.CaptionColumn.Caption = "Indice"
        Me.CaptionColumn.FieldName = "da.indice"
        Me.CaptionColumn.Name = "GridColumn4"
        Me.CaptionColumn.Width = 85
        '
        'CaptionLabel
        '
        Me.CaptionLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.CaptionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.CaptionLabel.Location = New System.Drawing.Point(12, 12)
        Me.CaptionLabel.Name = "lblTxtIstruzioni"
        Me.CaptionLabel.Size = New System.Drawing.Size(321, 25)
        Me.CaptionLabel.StyleController = Me.SideLayout
        Me.CaptionLabel.TabIndex = 4
        Me.CaptionLabel.Text = "nome file"
        '
        'SideRootGroup
        '
        Me.SideRootGroup.CustomizationFormText = "Root"
        Me.SideRootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True
        Me.SideRootGroup.GroupBordersVisible = False
        Me.SideRootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.CaptionItem, Me.GridItem, Me.CloseItem, Me.ExportItem})
        Me.SideRootGroup.Location = New System.Drawing.Point(0, 0)
        Me.SideRootGroup.Name = "Root"
        Me.SideRootGroup.Size = New System.Drawing.Size(345, 454)
        Me.SideRootGroup.Text = "Root"
        Me.SideRootGroup.TextVisible = False
        '
        'CaptionItem
        '
        Me.CaptionItem.Control = Me.CaptionLabel
        Me.CaptionItem.CustomizationFormText = "LayoutControlItem1"
        Me.CaptionItem.Location = New System.Drawing.Point(0, 0)
        Me.CaptionItem.Name = "LayoutControlItem1"
        Me.CaptionItem.Size = New System.Drawing.Size(325, 29)
        Me.CaptionItem.Text = "LayoutControlItem1"
        Me.CaptionItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CaptionItem.TextToControlDistance = 0
        Me.CaptionItem.TextVisible = False
        '
        'GridItem
        '
        Me.GridItem.Control = Me.Grid
        Me.GridItem.CustomizationFormText = "LayoutControlItem2"
        Me.GridItem.Location = New System.Drawing.Point(0, 29)
        Me.GridItem.Name = "LayoutControlItem2"
        Me.GridItem.Size = New System.Drawing.Size(325, 363)
        Me.GridItem.Text = "LayoutControlItem2"
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'CloseItem
        '
        Me.CloseItem.Control = Me.ExportButton
        Me.CloseItem.CustomizationFormText = "LayoutControlItem4"
        Me.CloseItem.Location = New System.Drawing.Point(162, 392)
        Me.CloseItem.Name = "LayoutControlItem4"
        Me.CloseItem.Size = New System.Drawing.Size(163, 42)
        Me.CloseItem.Text = "LayoutControlItem4"
        Me.CloseItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CloseItem.TextToControlDistance = 0
        Me.CloseItem.TextVisible = False
        '
        'ExportItem
        '
        Me.ExportItem.Control = Me.CloseButton
        Me.ExportItem.CustomizationFormText = "LayoutControlItem5"
        Me.ExportItem.Location = New System.Drawing.Point(0, 392)
        Me.ExportItem.Name = "LayoutControlItem5"
        Me.ExportItem.Size = New System.Drawing.Size(162, 42)
        Me.ExportItem.Text = "LayoutControlItem5"
        Me.ExportItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ExportItem.TextToControlDistance = 0
        Me.ExportItem.TextVisible = False
        '
        'Spreadsheet
        '
        Me.Spreadsheet.Location = New System.Drawing.Point(12, 12)
        Me.Spreadsheet.Name = "IsofficeFrameControl1"
        Me.Spreadsheet.Size = New System.Drawing.Size(670, 454)
        Me.Spreadsheet.TabIndex = 0
        Me.Spreadsheet.Text = "IsofficeFrameControl1"
        '
        'MainRootGroup
        '
        Me.MainRootGroup.CustomizationFormText = "Root"
        Me.MainRootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True
        Me.MainRootGroup.GroupBordersVisible = False
        Me.MainRootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SpreadsheetItem, Me.SideLayoutItem, Me.SplitterItem})
        Me.MainRootGroup.Location = New System.Drawing.Point(0, 0)
        Me.MainRootGroup.Name = "Root"
        Me.MainRootGroup.Size = New System.Drawing.Size(1048, 478)
        Me.MainRootGroup.Text = "Root"
        Me.MainRootGroup.TextVisible = False
        '
        'SpreadsheetItem
        '
        Me.SpreadsheetItem.Control = Me.Spreadsheet
        Me.SpreadsheetItem.CustomizationFormText = "LayoutControlItem3"
        Me.SpreadsheetItem.Location = New System.Drawing.Point(0, 0)
        Me.SpreadsheetItem.Name = "LayoutControlItem3"
        Me.SpreadsheetItem.Size = New System.Drawing.Size(674, 458)
        Me.SpreadsheetItem.Text = "LayoutControlItem3"
        Me.SpreadsheetItem.TextSize = New System.Drawing.Size(0, 0)
        Me.SpreadsheetItem.TextToControlDistance = 0
        Me.SpreadsheetItem.TextVisible = False
        '
        'SideLayoutItem
        '
        Me.SideLayoutItem.Control = Me.SideLayout
        Me.SideLayoutItem.CustomizationFormText = "LayoutControlItem6"
        Me.SideLayoutItem.Location = New System.Drawing.Point(679, 0)
        Me.SideLayoutItem.Name = "LayoutControlItem6"
        Me.SideLayoutItem.Size = New System.Drawing.Size(349, 458)
        Me.SideLayoutItem.Text = "LayoutControlItem6"
        Me.SideLayoutItem.TextSize = New System.Drawing.Size(0, 0)
        Me.SideLayoutItem.TextToControlDistance = 0
        Me.SideLayoutItem.TextVisible = False
        '
        'SplitterItem
        '
        Me.SplitterItem.AllowHotTrack = True
        Me.SplitterItem.CustomizationFormText = "SplitterItem1"
        Me.SplitterItem.Location = New System.Drawing.Point(674, 0)
        Me.SplitterItem.Name = "SplitterItem1"
        Me.SplitterItem.Size = New System.Drawing.Size(5, 458)
        '
        'SpreadsheetImportForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.ClientSize = New System.Drawing.Size(1048, 478)
        Me.Controls.Add(Me.MainLayout)
        Me.Name = "angoloImport"
        Me.Text = "Importatore Avanzato"
        CType(Me.ImportFields, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Maps, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayout.ResumeLayout(False)
        CType(Me.SideLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SideLayout.ResumeLayout(False)
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookupEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SideRootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CaptionItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CloseItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExportItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainRootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpreadsheetItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SideLayoutItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SaveDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ImportFields As DevExpress.Xpo.XPCollection
    Friend WithEvents Session As DevExpress.Xpo.Session
    Friend WithEvents Maps As DevExpress.Xpo.XPCollection
    Friend WithEvents MainLayout As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents SideLayout As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Grid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents KeyColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DescriptionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LookupColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LookupEdit As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ValueColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CaptionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SideRootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents CaptionItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CloseItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ExportItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Spreadsheet As DevExpress.XtraSpreadsheet.SpreadsheetControl
    Friend WithEvents MainRootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents SpreadsheetItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SideLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SplitterItem As DevExpress.XtraLayout.SplitterItem
End Class
