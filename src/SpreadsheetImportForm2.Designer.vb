<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class SpreadsheetImportForm2
    Inherits MainForm

    'Form reimposta il metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Spreadsheet = New DevExpress.XtraSpreadsheet.SpreadsheetControl()
        Me.MainLayout = New DevExpress.XtraLayout.LayoutControl()
        Me.SettingsLayout = New DevExpress.XtraLayout.LayoutControl()
        Me.CloseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ImportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DataGrid = New DevExpress.XtraGrid.GridControl()
        Me.MapCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.Session = New DevExpress.Xpo.Session(Me.components)
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.KeyColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.NameColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ValueColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LookupEditor = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.CampiCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.IndexColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CaptionColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DescriptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SettingsGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.DescriptionItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ImportButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CloseButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.SpreadsheetItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SettingsItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SplitterItem = New DevExpress.XtraLayout.SplitterItem()
        Me.SaveDialog = New System.Windows.Forms.SaveFileDialog()
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayout.SuspendLayout()
        CType(Me.SettingsLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SettingsLayout.SuspendLayout()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MapCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookupEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CampiCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SettingsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImportButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CloseButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpreadsheetItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SettingsItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Spreadsheet
        '
        Me.Spreadsheet.Location = New System.Drawing.Point(12, 12)
        Me.Spreadsheet.Name = ResourceStringResolver.GetString(358760752)
        Me.Spreadsheet.Size = New System.Drawing.Size(736, 460)
        Me.Spreadsheet.TabIndex = 0
        Me.Spreadsheet.Text = ResourceStringResolver.GetString(358760752)
        '
        'MainLayout
        '
        Me.MainLayout.Controls.Add(Me.SettingsLayout)
        Me.MainLayout.Controls.Add(Me.Spreadsheet)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(0, 0)
        Me.MainLayout.Name = ResourceStringResolver.GetString(358643298)
        Me.MainLayout.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(982, 486, 250, 350)
        Me.MainLayout.Root = Me.RootGroup
        Me.MainLayout.Size = New System.Drawing.Size(1091, 484)
        Me.MainLayout.TabIndex = 1
        Me.MainLayout.Text = ResourceStringResolver.GetString(358643298)
        '
        'SettingsLayout
        '
        Me.SettingsLayout.Controls.Add(Me.CloseButton)
        Me.SettingsLayout.Controls.Add(Me.ImportButton)
        Me.SettingsLayout.Controls.Add(Me.DataGrid)
        Me.SettingsLayout.Controls.Add(Me.DescriptionLabel)
        Me.SettingsLayout.Location = New System.Drawing.Point(757, 12)
        Me.SettingsLayout.Name = ResourceStringResolver.GetString(358868673)
        Me.SettingsLayout.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(422, 518, 250, 350)
        Me.SettingsLayout.Root = Me.SettingsGroup
        Me.SettingsLayout.Size = New System.Drawing.Size(322, 460)
        Me.SettingsLayout.TabIndex = 4
        Me.SettingsLayout.Text = ResourceStringResolver.GetString(358644406)
        '
        'CloseButton
        '
        Me.CloseButton.Image = CType(ImageResources.CancelIcon, System.Drawing.Image)
        Me.CloseButton.Location = New System.Drawing.Point(12, 410)
        Me.CloseButton.Name = ResourceStringResolver.GetString(358766544)
        Me.CloseButton.Size = New System.Drawing.Size(147, 38)
        Me.CloseButton.StyleController = Me.SettingsLayout
        Me.CloseButton.TabIndex = 7
        Me.CloseButton.Text = ResourceStringResolver.GetString(358632549)
        '
        'ImportButton
        '
        Me.ImportButton.Image = CType(ImageResources.ImportIcon, System.Drawing.Image)
        Me.ImportButton.Location = New System.Drawing.Point(163, 410)
        Me.ImportButton.Name = ResourceStringResolver.GetString(358810253)
        Me.ImportButton.Size = New System.Drawing.Size(147, 38)
        Me.ImportButton.StyleController = Me.SettingsLayout
        Me.ImportButton.TabIndex = 6
        Me.ImportButton.Text = ResourceStringResolver.GetString(358868543)
        '
        'DataGrid
        '
        Me.DataGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.DataGrid.DataSource = Me.MapCollection
        Me.DataGrid.Location = New System.Drawing.Point(12, 41)
        Me.DataGrid.MainView = Me.GridView
        Me.DataGrid.Name = ResourceStringResolver.GetString(358725468)
        Me.DataGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.LookupEditor})
        Me.DataGrid.Size = New System.Drawing.Size(298, 365)
        Me.DataGrid.TabIndex = 5
        Me.DataGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'MapCollection
        '
        Me.MapCollection.ObjectType = GetType(CaltevexCom.memMaps.ClientFieldMap)
        Me.MapCollection.Session = Me.Session
        '
        'Session
        '
        Me.Session.AutoCreateOption = DevExpress.Xpo.DB.AutoCreateOption.None
        Me.Session.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session.TrackPropertiesModifications = False
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.KeyColumn, Me.NameColumn, Me.ValueColumn, Me.IndexColumn, Me.CaptionColumn})
        Me.GridView.GridControl = Me.DataGrid
        Me.GridView.Name = ResourceStringResolver.GetString(358725451)
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'KeyColumn
        '
        Me.KeyColumn.FieldName = ResourceStringResolver.GetString(358667947)
        Me.KeyColumn.Name = ResourceStringResolver.GetString(358730791)
        '
        'NameColumn
        '
        Me.NameColumn.FieldName = ResourceStringResolver.GetString(358761026)
        Me.NameColumn.Name = ResourceStringResolver.GetString(358760882)
        Me.NameColumn.OptionsColumn.AllowEdit = False
        Me.NameColumn.Visible = True
        Me.NameColumn.VisibleIndex = 0
        Me.NameColumn.Width = 70
        '
        'ValueColumn
        '
        Me.ValueColumn.ColumnEdit = Me.LookupEditor
        Me.ValueColumn.FieldName = ResourceStringResolver.GetString(358760865)
        Me.ValueColumn.Name = ResourceStringResolver.GetString(358868513)
        Me.ValueColumn.Visible = True
        Me.ValueColumn.VisibleIndex = 1
        '
        'LookupEditor
        '
        Me.LookupEditor.AutoHeight = False
        Me.LookupEditor.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookupEditor.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358868501), ResourceStringResolver.GetString(358868501), 37, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far)})
        Me.LookupEditor.DataSource = Me.CampiCollection
        Me.LookupEditor.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.LookupEditor.Name = ResourceStringResolver.GetString(358735650)
        Me.LookupEditor.NullText = ResourceStringResolver.GetString(358868486)
        Me.LookupEditor.ValueMember = ResourceStringResolver.GetString(358667947)
        '
        'CampiCollection
        '
        Me.CampiCollection.ObjectType = GetType(CaltevexCom.memMaps.campiDaImportare)
        Me.CampiCollection.Session = Me.Session
        '
        'IndexColumn
        '
        Me.IndexColumn.FieldName = ResourceStringResolver.GetString(358760832)
        Me.IndexColumn.Name = ResourceStringResolver.GetString(358760958)
        Me.IndexColumn.Visible = True
        Me.IndexColumn.VisibleIndex = 2
        Me.IndexColumn.Width = 50
        '
        'CaptionColumn
        '
        Me.CaptionColumn.Caption = ResourceStringResolver.GetString(358868592)
        Me.CaptionColumn.FieldName = ResourceStringResolver.GetString(358760939)
        Me.CaptionColumn.Name = ResourceStringResolver.GetString(358760902)
        Me.CaptionColumn.Visible = True
        Me.CaptionColumn.VisibleIndex = 3
        Me.CaptionColumn.Width = 85
        '
        'DescriptionLabel
        '
        Me.DescriptionLabel.Appearance.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), 14.0!, System.Drawing.FontStyle.Bold)
        Me.DescriptionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.DescriptionLabel.Location = New System.Drawing.Point(12, 12)
        Me.DescriptionLabel.Name = ResourceStringResolver.GetString(358631772)
        Me.DescriptionLabel.Size = New System.Drawing.Size(298, 25)
        Me.DescriptionLabel.StyleController = Me.SettingsLayout
        Me.DescriptionLabel.TabIndex = 4
        Me.DescriptionLabel.Text = ResourceStringResolver.GetString(358760731)
        '
        'SettingsGroup
        '
        Me.SettingsGroup.CustomizationFormText = ResourceStringResolver.GetString(358631559)
        Me.SettingsGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.SettingsGroup.GroupBordersVisible = False
        Me.SettingsGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.DescriptionItem, Me.GridItem, Me.ImportButtonItem, Me.CloseButtonItem})
        Me.SettingsGroup.Location = New System.Drawing.Point(0, 0)
        Me.SettingsGroup.Name = ResourceStringResolver.GetString(358631559)
        Me.SettingsGroup.Size = New System.Drawing.Size(322, 460)
        Me.SettingsGroup.Text = ResourceStringResolver.GetString(358631559)
        Me.SettingsGroup.TextVisible = False
        '
        'DescriptionItem
        '
        Me.DescriptionItem.Control = Me.DescriptionLabel
        Me.DescriptionItem.CustomizationFormText = ResourceStringResolver.GetString(358868590)
        Me.DescriptionItem.Location = New System.Drawing.Point(0, 0)
        Me.DescriptionItem.Name = ResourceStringResolver.GetString(358868590)
        Me.DescriptionItem.Size = New System.Drawing.Size(302, 29)
        Me.DescriptionItem.Text = ResourceStringResolver.GetString(358868590)
        Me.DescriptionItem.TextSize = New System.Drawing.Size(0, 0)
        Me.DescriptionItem.TextToControlDistance = 0
        Me.DescriptionItem.TextVisible = False
        '
        'GridItem
        '
        Me.GridItem.Control = Me.DataGrid
        Me.GridItem.CustomizationFormText = ResourceStringResolver.GetString(358868570)
        Me.GridItem.Location = New System.Drawing.Point(0, 29)
        Me.GridItem.Name = ResourceStringResolver.GetString(358868570)
        Me.GridItem.Size = New System.Drawing.Size(302, 369)
        Me.GridItem.Text = ResourceStringResolver.GetString(358868570)
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'ImportButtonItem
        '
        Me.ImportButtonItem.Control = Me.ImportButton
        Me.ImportButtonItem.CustomizationFormText = ResourceStringResolver.GetString(358645100)
        Me.ImportButtonItem.Location = New System.Drawing.Point(151, 398)
        Me.ImportButtonItem.Name = ResourceStringResolver.GetString(358645100)
        Me.ImportButtonItem.Size = New System.Drawing.Size(151, 42)
        Me.ImportButtonItem.Text = ResourceStringResolver.GetString(358645100)
        Me.ImportButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ImportButtonItem.TextToControlDistance = 0
        Me.ImportButtonItem.TextVisible = False
        '
        'CloseButtonItem
        '
        Me.CloseButtonItem.Control = Me.CloseButton
        Me.CloseButtonItem.CustomizationFormText = ResourceStringResolver.GetString(358645061)
        Me.CloseButtonItem.Location = New System.Drawing.Point(0, 398)
        Me.CloseButtonItem.Name = ResourceStringResolver.GetString(358645061)
        Me.CloseButtonItem.Size = New System.Drawing.Size(151, 42)
        Me.CloseButtonItem.Text = ResourceStringResolver.GetString(358645061)
        Me.CloseButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CloseButtonItem.TextToControlDistance = 0
        Me.CloseButtonItem.TextVisible = False
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = ResourceStringResolver.GetString(358631559)
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SpreadsheetItem, Me.SettingsItem, Me.SplitterItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = ResourceStringResolver.GetString(358631559)
        Me.RootGroup.Size = New System.Drawing.Size(1091, 484)
        Me.RootGroup.Text = ResourceStringResolver.GetString(358631559)
        Me.RootGroup.TextVisible = False
        '
        'SpreadsheetItem
        '
        Me.SpreadsheetItem.Control = Me.Spreadsheet
        Me.SpreadsheetItem.CustomizationFormText = ResourceStringResolver.GetString(358725860)
        Me.SpreadsheetItem.Location = New System.Drawing.Point(0, 0)
        Me.SpreadsheetItem.Name = ResourceStringResolver.GetString(358725860)
        Me.SpreadsheetItem.Size = New System.Drawing.Size(740, 464)
        Me.SpreadsheetItem.Text = ResourceStringResolver.GetString(358725860)
        Me.SpreadsheetItem.TextSize = New System.Drawing.Size(0, 0)
        Me.SpreadsheetItem.TextToControlDistance = 0
        Me.SpreadsheetItem.TextVisible = False
        '
        'SettingsItem
        '
        Me.SettingsItem.Control = Me.SettingsLayout
        Me.SettingsItem.CustomizationFormText = ResourceStringResolver.GetString(358868406)
        Me.SettingsItem.Location = New System.Drawing.Point(745, 0)
        Me.SettingsItem.Name = ResourceStringResolver.GetString(358868406)
        Me.SettingsItem.Size = New System.Drawing.Size(326, 464)
        Me.SettingsItem.Text = ResourceStringResolver.GetString(358868406)
        Me.SettingsItem.TextSize = New System.Drawing.Size(0, 0)
        Me.SettingsItem.TextToControlDistance = 0
        Me.SettingsItem.TextVisible = False
        '
        'SplitterItem
        '
        Me.SplitterItem.AllowHotTrack = True
        Me.SplitterItem.CustomizationFormText = ResourceStringResolver.GetString(358761997)
        Me.SplitterItem.Location = New System.Drawing.Point(740, 0)
        Me.SplitterItem.Name = ResourceStringResolver.GetString(358761997)
        Me.SplitterItem.Size = New System.Drawing.Size(5, 464)
        '
        'SpreadsheetImportForm2
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1091, 484)
        Me.Controls.Add(Me.MainLayout)
        Me.Name = ResourceStringResolver.GetString(358881690)
        Me.Text = ResourceStringResolver.GetString(358625869)
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayout.ResumeLayout(False)
        CType(Me.SettingsLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SettingsLayout.ResumeLayout(False)
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MapCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookupEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CampiCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SettingsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImportButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CloseButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpreadsheetItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SettingsItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Spreadsheet As DevExpress.XtraSpreadsheet.SpreadsheetControl
    Friend WithEvents MainLayout As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents SettingsLayout As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents DataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DescriptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SettingsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents DescriptionItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents SpreadsheetItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SettingsItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SplitterItem As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents Session As DevExpress.Xpo.Session
    Friend WithEvents MapCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents CampiCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents KeyColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents NameColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ValueColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LookupEditor As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents IndexColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ImportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ImportButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CloseButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CaptionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SaveDialog As System.Windows.Forms.SaveFileDialog
End Class
