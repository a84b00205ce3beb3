<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class WebCategoryPickerForm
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
        Me.Categories = New DevExpress.Xpo.XPCollection(Me.components)
        Me.CategoryTree = New DevExpress.XtraTreeList.TreeList()
        Me.FirstColumn = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.SecondColumn = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.ThirdColumn = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.FourthColumn = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.FifthColumn = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.SixthColumn = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.SeventhColumn = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.EighthColumn = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TreeListItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CancelButtonControl = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OkButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Session = New DevExpress.Xpo.Session(Me.components)
        CType(Me.Categories, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryTree, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TreeListItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OkButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Categories
        '
        Me.Categories.ObjectType = GetType(CALTEVEX.COM.dati.categoriaWeb)
        Me.Categories.Session = Me.Session
        Me.Categories.Sorting.AddRange(New DevExpress.Xpo.SortProperty() {New DevExpress.Xpo.SortProperty("titolo", DevExpress.Xpo.DB.SortingDirection.Ascending)})
        '
        'CategoryTree
        '
        Me.CategoryTree.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.FirstColumn, Me.SecondColumn, Me.ThirdColumn, Me.FourthColumn, Me.FifthColumn, Me.SixthColumn, Me.SeventhColumn, Me.EighthColumn})
        Me.CategoryTree.DataSource = Me.Categories
        Me.CategoryTree.KeyFieldName = "chiave"
        Me.CategoryTree.Location = New System.Drawing.Point(12, 12)
        Me.CategoryTree.Name = "TreeList1"
        Me.CategoryTree.ParentFieldName = "id_padre"
        Me.CategoryTree.Size = New System.Drawing.Size(683, 380)
        Me.CategoryTree.TabIndex = 5
        '
        'FirstColumn
        '
        Me.FirstColumn.FieldName = "titolo"
        Me.FirstColumn.Name = "TreeListColumn3"
        Me.FirstColumn.OptionsColumn.ReadOnly = True
        Me.FirstColumn.Visible = True
        Me.FirstColumn.VisibleIndex = 0
        Me.FirstColumn.Width = 70
        '
        'SecondColumn
        '
        Me.SecondColumn.FieldName = "chiave_genitore"
        Me.SecondColumn.Name = "TreeListColumn4"
        Me.SecondColumn.Width = 73
        '
        'ThirdColumn
        '
        Me.ThirdColumn.FieldName = "id_padre"
        Me.ThirdColumn.Name = "TreeListColumn17"
        Me.ThirdColumn.Width = 73
        '
        'FourthColumn
        '
        Me.FourthColumn.FieldName = "tag_categoria"
        Me.FourthColumn.Name = "TreeListColumn10"
        Me.FourthColumn.Visible = True
        Me.FourthColumn.VisibleIndex = 2
        Me.FourthColumn.Width = 369
        '
        'FifthColumn
        '
        Me.FifthColumn.FieldName = "meta_title"
        Me.FifthColumn.Name = "TreeListColumn1"
        Me.FifthColumn.Width = 73
        '
        'SixthColumn
        '
        Me.SixthColumn.FieldName = "meta_description"
        Me.SixthColumn.Name = "TreeListColumn13"
        Me.SixthColumn.Width = 73
        '
        'SeventhColumn
        '
        Me.SeventhColumn.FieldName = "meta_keywords"
        Me.SeventhColumn.Name = "TreeListColumn14"
        Me.SeventhColumn.Visible = True
        Me.SeventhColumn.VisibleIndex = 1
        Me.SeventhColumn.Width = 87
        '
        'EighthColumn
        '
        Me.EighthColumn.FieldName = "locale"
        Me.EighthColumn.Name = "TreeListColumn15"
        Me.EighthColumn.Visible = True
        Me.EighthColumn.VisibleIndex = 3
        Me.EighthColumn.Width = 139
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.OkButton)
        Me.LayoutControl.Controls.Add(Me.CancelButtonControl)
        Me.LayoutControl.Controls.Add(Me.CategoryTree)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(707, 446)
        Me.LayoutControl.TabIndex = 6
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Root"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TreeListItem, Me.CancelButtonItem, Me.OkButtonItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Size = New System.Drawing.Size(707, 446)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'TreeListItem
        '
        Me.TreeListItem.Control = Me.CategoryTree
        Me.TreeListItem.CustomizationFormText = "LayoutControlItem1"
        Me.TreeListItem.Location = New System.Drawing.Point(0, 0)
        Me.TreeListItem.Name = "LayoutControlItem1"
        Me.TreeListItem.Size = New System.Drawing.Size(687, 384)
        Me.TreeListItem.Text = "LayoutControlItem1"
        Me.TreeListItem.TextSize = New System.Drawing.Size(0, 0)
        Me.TreeListItem.TextToControlDistance = 0
        Me.TreeListItem.TextVisible = False
        '
        'CancelButtonControl
        '
        Me.CancelButtonControl.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButtonControl.Image = ImageResources.CancelIcon
        Me.CancelButtonControl.Location = New System.Drawing.Point(12, 396)
        Me.CancelButtonControl.Name = "cmdCancel"
        Me.CancelButtonControl.Size = New System.Drawing.Size(339, 38)
        Me.CancelButtonControl.StyleController = Me.LayoutControl
        Me.CancelButtonControl.TabIndex = 6
        Me.CancelButtonControl.Text = "&Annulla"
        '
        'CancelButtonItem
        '
        Me.CancelButtonItem.Control = Me.CancelButtonControl
        Me.CancelButtonItem.CustomizationFormText = "LayoutControlItem5"
        Me.CancelButtonItem.Location = New System.Drawing.Point(0, 384)
        Me.CancelButtonItem.Name = "LayoutControlItem5"
        Me.CancelButtonItem.Size = New System.Drawing.Size(343, 42)
        Me.CancelButtonItem.Text = "LayoutControlItem5"
        Me.CancelButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelButtonItem.TextToControlDistance = 0
        Me.CancelButtonItem.TextVisible = False
        '
        'OkButton
        '
        Me.OkButton.Image = ImageResources.OkIcon
        Me.OkButton.Location = New System.Drawing.Point(355, 396)
        Me.OkButton.Name = "cmdSave"
        Me.OkButton.Size = New System.Drawing.Size(340, 38)
        Me.OkButton.StyleController = Me.LayoutControl
        Me.OkButton.TabIndex = 7
        Me.OkButton.Text = "&Ok"
        '
        'OkButtonItem
        '
        Me.OkButtonItem.Control = Me.OkButton
        Me.OkButtonItem.CustomizationFormText = "LayoutControlItem4"
        Me.OkButtonItem.Location = New System.Drawing.Point(343, 384)
        Me.OkButtonItem.Name = "LayoutControlItem4"
        Me.OkButtonItem.Size = New System.Drawing.Size(344, 42)
        Me.OkButtonItem.Text = "LayoutControlItem4"
        Me.OkButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.OkButtonItem.TextToControlDistance = 0
        Me.OkButtonItem.TextVisible = False
        '
        'Session
        '
        Me.Session.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session.TrackPropertiesModifications = False
        '
        'WebCategoryPickerForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(707, 446)
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = "TreeView_categoria_editNode"
        Me.Text = "Seleziona categoria genitore"
        CType(Me.Categories, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryTree, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TreeListItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OkButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Categories As DevExpress.Xpo.XPCollection
    Friend WithEvents CategoryTree As DevExpress.XtraTreeList.TreeList
    Friend WithEvents FirstColumn As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents SecondColumn As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents ThirdColumn As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents FourthColumn As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents FifthColumn As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents SixthColumn As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents SeventhColumn As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents EighthColumn As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents TreeListItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents Session As DevExpress.Xpo.Session
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelButtonControl As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OkButtonItem As DevExpress.XtraLayout.LayoutControlItem
End Class
