<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OrderLotsForm
    Inherits MainForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.ArticleLots = New DevExpress.Xpo.XPCollection(Me.components)
        Me.DataSession = New DevExpress.Xpo.Session(Me.components)
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ArticleColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DescriptionColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LotColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LotLookup = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.LotSource = New DevExpress.Xpo.XPCollection(Me.components)
        Me.LotSession = New DevExpress.Xpo.Session(Me.components)
        Me.ExpiryColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.QuantityColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ActionColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ToggleEdit = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.DeleteEdit = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CancelButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SaveButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticleLots, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LotLookup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LotSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LotSession, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DeleteEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SaveButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.SaveButton)
        Me.LayoutControl.Controls.Add(Me.CancelButton)
        Me.LayoutControl.Controls.Add(Me.GridControl)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "layoutControl1"
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(762, 69, 250, 350)
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(727, 414)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "layoutControl1"
        '
        'SaveButton
        '
        Me.SaveButton.Image = ImageResources.OkIcon
        Me.SaveButton.Location = New System.Drawing.Point(365, 364)
        Me.SaveButton.Name = "btnAdd"
        Me.SaveButton.Size = New System.Drawing.Size(350, 38)
        Me.SaveButton.StyleController = Me.LayoutControl
        Me.SaveButton.TabIndex = 6
        Me.SaveButton.Text = "Aggiungi Riga a Carico Custom"
        '
        'CancelButton
        '
        Me.CancelButton.Image = ImageResources.CancelIcon
        Me.CancelButton.Location = New System.Drawing.Point(12, 364)
        Me.CancelButton.Name = "btnSave"
        Me.CancelButton.Size = New System.Drawing.Size(349, 38)
        Me.CancelButton.StyleController = Me.LayoutControl
        Me.CancelButton.TabIndex = 5
        Me.CancelButton.Text = "simpleButton1"
        '
        'GridControl
        '
        Me.GridControl.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControl.DataSource = Me.ArticleLots
        Me.GridControl.Location = New System.Drawing.Point(12, 12)
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.Name = "gruppo_combinato_grid"
        Me.GridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.LotLookup, Me.ToggleEdit, Me.DeleteEdit})
        Me.GridControl.Size = New System.Drawing.Size(703, 348)
        Me.GridControl.TabIndex = 4
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'ArticleLots
        '
        Me.ArticleLots.ObjectType = GetType(Global.CaltevexCom.tmp.ordineArticoliLotti)
        Me.ArticleLots.Session = Me.DataSession
        '
        'DataSession
        '
        Me.DataSession.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.DataSession.TrackPropertiesModifications = False
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ArticleColumn, Me.DescriptionColumn, Me.LotColumn, Me.ExpiryColumn, Me.QuantityColumn, Me.ActionColumn})
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.Name = "vis_gruppo_combinato"
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'ArticleColumn
        '
        Me.ArticleColumn.FieldName = "idArticolo"
        Me.ArticleColumn.Name = "ColidArticolo"
        Me.ArticleColumn.Visible = True
        Me.ArticleColumn.VisibleIndex = 0
        '
        'DescriptionColumn
        '
        Me.DescriptionColumn.FieldName = "desArticolo"
        Me.DescriptionColumn.Name = "ColdesArticolo"
        Me.DescriptionColumn.Visible = True
        Me.DescriptionColumn.VisibleIndex = 1
        '
        'LotColumn
        '
        Me.LotColumn.ColumnEdit = Me.LotLookup
        Me.LotColumn.FieldName = "idLotto"
        Me.LotColumn.Name = "collidLotto"
        Me.LotColumn.Visible = True
        Me.LotColumn.VisibleIndex = 2
        '
        'LotLookup
        '
        Me.LotLookup.AutoHeight = False
        Me.LotLookup.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LotLookup.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Gid", "Gid", 24, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("idLotto", "Lotto", 46, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("dataScadenza", "Scadenza", 81, DevExpress.Utils.FormatType.DateTime, "dd/MM/yyyy", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("idDeposito", "idArticolo", 54, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("idArticolo", "idArticolo", 54, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near)})
        Me.LotLookup.DataSource = Me.LotSource
        Me.LotLookup.DisplayMember = "idLotto"
        Me.LotLookup.Name = "collidLottoRepositoryItem"
        Me.LotLookup.NullText = "Seleziona lotto ..."
        Me.LotLookup.ValueMember = "idLotto"
        '
        'LotSource
        '
        Me.LotSource.ObjectType = GetType(Global.CALTEVEX.COM.dati.lotto)
        Me.LotSource.Session = Me.LotSession
        '
        'LotSession
        '
        Me.LotSession.AutoCreateOption = DevExpress.Xpo.DB.AutoCreateOption.None
        Me.LotSession.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.LotSession.TrackPropertiesModifications = False
        '
        'ExpiryColumn
        '
        Me.ExpiryColumn.FieldName = "scadenza"
        Me.ExpiryColumn.Name = "ImgColore"
        Me.ExpiryColumn.Visible = True
        Me.ExpiryColumn.VisibleIndex = 3
        '
        'QuantityColumn
        '
        Me.QuantityColumn.FieldName = "consegnato"
        Me.QuantityColumn.Name = "ColquantitaOrdine"
        Me.QuantityColumn.Visible = True
        Me.QuantityColumn.VisibleIndex = 4
        '
        'ActionColumn
        '
        Me.ActionColumn.Caption = "Da caricare"
        Me.ActionColumn.ColumnEdit = Me.ToggleEdit
        Me.ActionColumn.Name = "ColquantitaSpedizione"
        Me.ActionColumn.Visible = True
        Me.ActionColumn.VisibleIndex = 5
        '
        'ToggleEdit
        '
        Me.ToggleEdit.AutoHeight = False
        Me.ToggleEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus)})
        Me.ToggleEdit.Name = "editParenteLotto"
        Me.ToggleEdit.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'DeleteEdit
        '
        Me.DeleteEdit.AutoHeight = False
        Me.DeleteEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Minus)})
        Me.DeleteEdit.Name = "editVisibilita"
        Me.DeleteEdit.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "ColoriEItem"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GridItem, Me.CancelButtonItem, Me.SaveButtonItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "ColoriEItem"
        Me.RootGroup.Size = New System.Drawing.Size(727, 414)
        Me.RootGroup.Text = "ColoriEItem"
        Me.RootGroup.TextVisible = False
        '
        'GridItem
        '
        Me.GridItem.Control = Me.GridControl
        Me.GridItem.CustomizationFormText = "GruppoCombinatoGridView"
        Me.GridItem.Location = New System.Drawing.Point(0, 0)
        Me.GridItem.Name = "GruppoCombinatoGridView"
        Me.GridItem.Size = New System.Drawing.Size(707, 352)
        Me.GridItem.Text = "GruppoCombinatoGridView"
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'CancelButtonItem
        '
        Me.CancelButtonItem.Control = Me.CancelButton
        Me.CancelButtonItem.CustomizationFormText = "LayoutControlItem2"
        Me.CancelButtonItem.Location = New System.Drawing.Point(0, 352)
        Me.CancelButtonItem.Name = "LayoutControlItem2"
        Me.CancelButtonItem.Size = New System.Drawing.Size(353, 42)
        Me.CancelButtonItem.Text = "LayoutControlItem2"
        Me.CancelButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelButtonItem.TextToControlDistance = 0
        Me.CancelButtonItem.TextVisible = False
        '
        'SaveButtonItem
        '
        Me.SaveButtonItem.Control = Me.SaveButton
        Me.SaveButtonItem.CustomizationFormText = "LayoutControlItem3"
        Me.SaveButtonItem.Location = New System.Drawing.Point(353, 352)
        Me.SaveButtonItem.Name = "LayoutControlItem3"
        Me.SaveButtonItem.Size = New System.Drawing.Size(354, 42)
        Me.SaveButtonItem.Text = "LayoutControlItem3"
        Me.SaveButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.SaveButtonItem.TextToControlDistance = 0
        Me.SaveButtonItem.TextVisible = False
        '
        'OrderLotsForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.ClientSize = New System.Drawing.Size(727, 414)
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = "OrderLotsForm"
        Me.SetAutoMaximized(True)
        Me.Text = "Gestione Lotti"
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticleLots, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LotLookup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LotSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LotSession, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DeleteEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SaveButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DataSession As DevExpress.Xpo.Session
    Friend WithEvents ArticleLots As DevExpress.Xpo.XPCollection
    Friend WithEvents LotSession As DevExpress.Xpo.Session
    Friend WithEvents ArticleColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DescriptionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LotColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ExpiryColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LotSource As DevExpress.Xpo.XPCollection
    Friend WithEvents LotLookup As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents QuantityColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend Shadows WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SaveButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ActionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ToggleEdit As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents DeleteEdit As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
End Class
