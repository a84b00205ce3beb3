<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BlockListForm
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
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DeleteButton = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.BlocksCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.Session = New DevExpress.Xpo.Session(Me.components)
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ArticoloColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ArticoloLookUp = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.ArticoliCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.DescriptionColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DescriptionLookUp = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.PostazioneColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PostazioneLookUp = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.PostazioniCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.GridLayoutItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DeleteButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.OkButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BlocksCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticoloLookUp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticoliCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionLookUp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PostazioneLookUp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PostazioniCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLayoutItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DeleteButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OkButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.OkButton)
        Me.LayoutControl.Controls.Add(Me.DeleteButton)
        Me.LayoutControl.Controls.Add(Me.GridControl)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(528, 495)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'OkButton
        '
        Me.OkButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OkButton.Image = ImageResources.OkIcon
        Me.OkButton.Location = New System.Drawing.Point(265, 445)
        Me.OkButton.Name = "SimpleButton_No"
        Me.OkButton.Size = New System.Drawing.Size(251, 38)
        Me.OkButton.StyleController = Me.LayoutControl
        Me.OkButton.TabIndex = 5
        Me.OkButton.Text = "NO"
        '
        'DeleteButton
        '
        Me.DeleteButton.Image = ImageResources.YesIcon
        Me.DeleteButton.Location = New System.Drawing.Point(12, 445)
        Me.DeleteButton.Name = "SimpleButton_Si"
        Me.DeleteButton.Size = New System.Drawing.Size(249, 38)
        Me.DeleteButton.StyleController = Me.LayoutControl
        Me.DeleteButton.TabIndex = 4
        Me.DeleteButton.Text = "SI"
        '
        'GridControl
        '
        Me.GridControl.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControl.DataSource = Me.BlocksCollection
        Me.GridControl.Location = New System.Drawing.Point(12, 12)
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.Name = "gridControl1"
        Me.GridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ArticoloLookUp, Me.DescriptionLookUp, Me.PostazioneLookUp})
        Me.GridControl.Size = New System.Drawing.Size(504, 429)
        Me.GridControl.TabIndex = 1
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'BlocksCollection
        '
        Me.BlocksCollection.ObjectType = GetType(CALTEVEX.COM.dati.blocchi_AC)
        Me.BlocksCollection.Session = Me.Session
        '
        'Session
        '
        Me.Session.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session.TrackPropertiesModifications = False
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ArticoloColumn, Me.DescriptionColumn, Me.PostazioneColumn})
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.Name = "gridView1"
        Me.GridView.OptionsBehavior.Editable = False
        Me.GridView.OptionsBehavior.ReadOnly = True
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'ArticoloColumn
        '
        Me.ArticoloColumn.Caption = "Codice"
        Me.ArticoloColumn.ColumnEdit = Me.ArticoloLookUp
        Me.ArticoloColumn.FieldName = "gidArticolo"
        Me.ArticoloColumn.Name = "gridColumn_id"
        Me.ArticoloColumn.Visible = True
        Me.ArticoloColumn.VisibleIndex = 0
        Me.ArticoloColumn.Width = 132
        '
        'ArticoloLookUp
        '
        Me.ArticoloLookUp.AutoHeight = False
        Me.ArticoloLookUp.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ArticoloLookUp.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("idArticolo", "Codice", 57, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "descrizione", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.ArticoloLookUp.DataSource = Me.ArticoliCollection
        Me.ArticoloLookUp.DisplayMember = "idArticolo"
        Me.ArticoloLookUp.Name = "repositoryItemLookUpEdit1"
        Me.ArticoloLookUp.ValueMember = "gid"
        '
        'ArticoliCollection
        '
        Me.ArticoliCollection.ObjectType = GetType(CALTEVEX.COM.dati.articolo)
        Me.ArticoliCollection.Session = Me.Session
        '
        'DescriptionColumn
        '
        Me.DescriptionColumn.Caption = "Id articolo"
        Me.DescriptionColumn.ColumnEdit = Me.DescriptionLookUp
        Me.DescriptionColumn.FieldName = "gidArticolo"
        Me.DescriptionColumn.Name = "gridColumn_idArticolo"
        Me.DescriptionColumn.Visible = True
        Me.DescriptionColumn.VisibleIndex = 1
        Me.DescriptionColumn.Width = 354
        '
        'DescriptionLookUp
        '
        Me.DescriptionLookUp.AutoHeight = False
        Me.DescriptionLookUp.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DescriptionLookUp.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "descrizione", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("idArticolo", "Codice", 57, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.DescriptionLookUp.DataSource = Me.ArticoliCollection
        Me.DescriptionLookUp.DisplayMember = "descrizione"
        Me.DescriptionLookUp.Name = "repositoryItemLookUpEdit2"
        Me.DescriptionLookUp.ValueMember = "gid"
        '
        'PostazioneColumn
        '
        Me.PostazioneColumn.Caption = "Descrizione"
        Me.PostazioneColumn.ColumnEdit = Me.PostazioneLookUp
        Me.PostazioneColumn.FieldName = "gidPostazione"
        Me.PostazioneColumn.Name = "gridColumn_descrizione"
        '
        'PostazioneLookUp
        '
        Me.PostazioneLookUp.AutoHeight = False
        Me.PostazioneLookUp.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PostazioneLookUp.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "descrizione", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.PostazioneLookUp.DataSource = Me.PostazioniCollection
        Me.PostazioneLookUp.DisplayMember = "descrizione"
        Me.PostazioneLookUp.Name = "repositoryItemLookUpEdit_descrizione"
        Me.PostazioneLookUp.ValueMember = "gid"
        '
        'PostazioniCollection
        '
        Me.PostazioniCollection.ObjectType = GetType(CALTEVEX.COM.dati.postazioni)
        Me.PostazioniCollection.Session = Me.Session
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "LayoutControlGroup1"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GridLayoutItem, Me.DeleteButtonItem, Me.OkButtonItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "LayoutControlGroup1"
        Me.RootGroup.Size = New System.Drawing.Size(528, 495)
        Me.RootGroup.Text = "LayoutControlGroup1"
        Me.RootGroup.TextVisible = False
        '
        'GridLayoutItem
        '
        Me.GridLayoutItem.Control = Me.GridControl
        Me.GridLayoutItem.CustomizationFormText = "LayoutControlItem_principale"
        Me.GridLayoutItem.Location = New System.Drawing.Point(0, 0)
        Me.GridLayoutItem.Name = "LayoutControlItem_principale"
        Me.GridLayoutItem.Size = New System.Drawing.Size(508, 433)
        Me.GridLayoutItem.Text = "LayoutControlItem_principale"
        Me.GridLayoutItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridLayoutItem.TextToControlDistance = 0
        Me.GridLayoutItem.TextVisible = False
        '
        'DeleteButtonItem
        '
        Me.DeleteButtonItem.Control = Me.DeleteButton
        Me.DeleteButtonItem.CustomizationFormText = "LayoutControlItem_Si"
        Me.DeleteButtonItem.Location = New System.Drawing.Point(0, 433)
        Me.DeleteButtonItem.Name = "LayoutControlItem_Si"
        Me.DeleteButtonItem.Size = New System.Drawing.Size(253, 42)
        Me.DeleteButtonItem.Text = "LayoutControlItem_Si"
        Me.DeleteButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.DeleteButtonItem.TextToControlDistance = 0
        Me.DeleteButtonItem.TextVisible = False
        '
        'OkButtonItem
        '
        Me.OkButtonItem.Control = Me.OkButton
        Me.OkButtonItem.CustomizationFormText = "LayoutControlItem_No"
        Me.OkButtonItem.Location = New System.Drawing.Point(253, 433)
        Me.OkButtonItem.Name = "LayoutControlItem_No"
        Me.OkButtonItem.Size = New System.Drawing.Size(255, 42)
        Me.OkButtonItem.Text = "LayoutControlItem_No"
        Me.OkButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.OkButtonItem.TextToControlDistance = 0
        Me.OkButtonItem.TextVisible = False
        '
        'BlockListForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(528, 495)
        Me.Controls.Add(Me.LayoutControl)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "SP_BloccoAC"
        Me.Text = "SP_BloccoAC"
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BlocksCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticoloLookUp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticoliCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionLookUp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PostazioneLookUp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PostazioniCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLayoutItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DeleteButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OkButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DeleteButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DeleteButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OkButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Session As DevExpress.Xpo.Session
    Friend WithEvents BlocksCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents ArticoloColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PostazioneColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArticoliCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents ArticoloLookUp As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents DescriptionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DescriptionLookUp As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents PostazioniCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents PostazioneLookUp As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
End Class
