<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ColorPickerForm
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ColorPickerForm))
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SearchEdit = New DevExpress.XtraEditors.TextEdit()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.Colors = New DevExpress.Xpo.XPCollection(Me.components)
        Me.Session = New DevExpress.Xpo.Session(Me.components)
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.SearchEditItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CancelButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.OkButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.SearchEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Colors, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchEditItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OkButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.OkButton)
        Me.LayoutControl.Controls.Add(Me.CancelButton)
        Me.LayoutControl.Controls.Add(Me.SearchEdit)
        Me.LayoutControl.Controls.Add(Me.GridControl)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1153, 208, 250, 350)
        Me.LayoutControl.OptionsView.HighlightFocusedItem = True
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(510, 435)
        Me.LayoutControl.TabIndex = 3
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'OkButton
        '
        Me.OkButton.Image = CType(resources.GetObject("SimpleButtonCustomize.Image"), System.Drawing.Image)
        Me.OkButton.Location = New System.Drawing.Point(257, 394)
        Me.OkButton.Name = "SimpleButtonCustomize"
        Me.OkButton.Size = New System.Drawing.Size(250, 38)
        Me.OkButton.StyleController = Me.LayoutControl
        Me.OkButton.TabIndex = 6
        Me.OkButton.Text = "Configura Libreria &Colori"
        '
        'CancelButton
        '
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Image = ImageResources.CancelIcon
        Me.CancelButton.Location = New System.Drawing.Point(3, 394)
        Me.CancelButton.Name = "SimpleButtonCancel"
        Me.CancelButton.Size = New System.Drawing.Size(250, 38)
        Me.CancelButton.StyleController = Me.LayoutControl
        Me.CancelButton.TabIndex = 5
        Me.CancelButton.Text = "&Cancel"
        '
        'SearchEdit
        '
        Me.SearchEdit.Location = New System.Drawing.Point(3, 2)
        Me.SearchEdit.Name = "TextEditSearch"
        Me.SearchEdit.Properties.Appearance.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.SearchEdit.Properties.Appearance.Options.UseFont = True
        Me.SearchEdit.Size = New System.Drawing.Size(504, 26)
        Me.SearchEdit.StyleController = Me.LayoutControl
        Me.SearchEdit.TabIndex = 0
        '
        'GridControl
        '
        Me.GridControl.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControl.DataSource = Me.Colors
        Me.GridControl.Location = New System.Drawing.Point(3, 32)
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.Name = "GridControl"
        Me.GridControl.Size = New System.Drawing.Size(504, 358)
        Me.GridControl.TabIndex = 1
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'Colors
        '
        Me.Colors.ObjectType = GetType(CALTEVEX.COM.dati.colore)
        Me.Colors.Session = Me.Session
        '
        'Session
        '
        Me.Session.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session.TrackPropertiesModifications = False
        '
        'GridView
        '
        Me.GridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.GridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView.Appearance.Row.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.GridView.Appearance.Row.Options.UseFont = True
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn})
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView.OptionsBehavior.Editable = False
        Me.GridView.OptionsDetail.EnableMasterViewMode = False
        Me.GridView.OptionsSelection.MultiSelect = True
        Me.GridView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.GridView.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'GridColumn
        '
        Me.GridColumn.Caption = "Descrizione Colore"
        Me.GridColumn.FieldName = "descrizione"
        Me.GridColumn.Name = "GridColumnDescription"
        Me.GridColumn.Visible = True
        Me.GridColumn.VisibleIndex = 1
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Root"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SearchEditItem, Me.GridItem, Me.CancelButtonItem, Me.OkButtonItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.RootGroup.Size = New System.Drawing.Size(510, 435)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'SearchEditItem
        '
        Me.SearchEditItem.Control = Me.SearchEdit
        Me.SearchEditItem.CustomizationFormText = "LayoutControlItemEditSearch"
        Me.SearchEditItem.Location = New System.Drawing.Point(0, 0)
        Me.SearchEditItem.Name = "LayoutControlItemEditSearch"
        Me.SearchEditItem.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 1, 2)
        Me.SearchEditItem.Size = New System.Drawing.Size(508, 29)
        Me.SearchEditItem.Text = "LayoutControlItemEditSearch"
        Me.SearchEditItem.TextSize = New System.Drawing.Size(0, 0)
        Me.SearchEditItem.TextToControlDistance = 0
        Me.SearchEditItem.TextVisible = False
        '
        'GridItem
        '
        Me.GridItem.Control = Me.GridControl
        Me.GridItem.CustomizationFormText = "LayoutControlItemGrid"
        Me.GridItem.Location = New System.Drawing.Point(0, 29)
        Me.GridItem.Name = "LayoutControlItemGrid"
        Me.GridItem.Size = New System.Drawing.Size(508, 362)
        Me.GridItem.Text = "LayoutControlItemGrid"
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'CancelButtonItem
        '
        Me.CancelButtonItem.Control = Me.CancelButton
        Me.CancelButtonItem.CustomizationFormText = "LayoutControlItemButtonCancel"
        Me.CancelButtonItem.Location = New System.Drawing.Point(0, 391)
        Me.CancelButtonItem.Name = "LayoutControlItemButtonCancel"
        Me.CancelButtonItem.Size = New System.Drawing.Size(254, 42)
        Me.CancelButtonItem.Text = "LayoutControlItemButtonCancel"
        Me.CancelButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelButtonItem.TextToControlDistance = 0
        Me.CancelButtonItem.TextVisible = False
        '
        'OkButtonItem
        '
        Me.OkButtonItem.Control = Me.OkButton
        Me.OkButtonItem.CustomizationFormText = "LayoutControlItemButtonCustomize"
        Me.OkButtonItem.Location = New System.Drawing.Point(254, 391)
        Me.OkButtonItem.Name = "LayoutControlItemButtonCustomize"
        Me.OkButtonItem.Size = New System.Drawing.Size(254, 42)
        Me.OkButtonItem.Text = "LayoutControlItemButtonCustomize"
        Me.OkButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.OkButtonItem.TextToControlDistance = 0
        Me.OkButtonItem.TextVisible = False
        '
        'ColorPickerForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.ClientSize = New System.Drawing.Size(510, 435)
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = "FormDialogColoriSelect"
        Me.SetAutoMaximized(True)
        Me.Text = "Selezione Multipla Colori Articolo"
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.SearchEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Colors, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchEditItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OkButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend Shadows WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SearchEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents SearchEditItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CancelButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OkButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Session As DevExpress.Xpo.Session
    Friend WithEvents Colors As DevExpress.Xpo.XPCollection
    Friend WithEvents GridColumn As DevExpress.XtraGrid.Columns.GridColumn
End Class
