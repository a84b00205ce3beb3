<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class SavedDocumentDialog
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.MainLayout = New DevExpress.XtraLayout.LayoutControl()
        Me.ButtonCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.DocumentsGrid = New DevExpress.XtraGrid.GridControl()
        Me.SavedDocuments = New DevExpress.Xpo.XPCollection(Me.components)
        Me.XpoSession = New DevExpress.Xpo.Session(Me.components)
        Me.DocumentsView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.FirstColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SecondColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ThirdColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ArticleColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ArticleLookUp = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.Customers = New DevExpress.Xpo.XPCollection(Me.components)
        Me.AmountColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.OpenColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.OpenButtonEdit = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.ClearColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ClearButtonEdit = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayout.SuspendLayout()
        CType(Me.DocumentsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SavedDocuments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpoSession, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocumentsView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticleLookUp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Customers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OpenButtonEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClearButtonEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainLayout
        '
        Me.MainLayout.Controls.Add(Me.ButtonCancel)
        Me.MainLayout.Controls.Add(Me.DocumentsGrid)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(0, 0)
        Me.MainLayout.Name = ResourceStringResolver.GetString(358643298)
        Me.MainLayout.Root = Me.RootGroup
        Me.MainLayout.Size = New System.Drawing.Size(847, 358)
        Me.MainLayout.TabIndex = 0
        Me.MainLayout.Text = ResourceStringResolver.GetString(358643298)
        '
        'ButtonCancel
        '
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.Image = ImageResources.CancelIcon
        Me.ButtonCancel.Location = New System.Drawing.Point(12, 308)
        Me.ButtonCancel.Name = ResourceStringResolver.GetString(358766544)
        Me.ButtonCancel.Size = New System.Drawing.Size(823, 38)
        Me.ButtonCancel.StyleController = Me.MainLayout
        Me.ButtonCancel.TabIndex = 5
        Me.ButtonCancel.Text = ResourceStringResolver.GetString(358632549)
        '
        'DocumentsGrid
        '
        Me.DocumentsGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.DocumentsGrid.DataSource = Me.SavedDocuments
        Me.DocumentsGrid.Location = New System.Drawing.Point(12, 12)
        Me.DocumentsGrid.MainView = Me.DocumentsView
        Me.DocumentsGrid.Name = ResourceStringResolver.GetString(358725468)
        Me.DocumentsGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ArticleLookUp, Me.OpenButtonEdit, Me.ClearButtonEdit})
        Me.DocumentsGrid.Size = New System.Drawing.Size(823, 292)
        Me.DocumentsGrid.TabIndex = 4
        Me.DocumentsGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.DocumentsView})
        '
        'SavedDocuments
        '
        Me.SavedDocuments.CriteriaString = ResourceStringResolver.GetString(358766528)
        Me.SavedDocuments.ObjectType = GetType(CALTEVEX.COM.dati.savedDocTes)
        Me.SavedDocuments.Session = Me.XpoSession
        Me.SavedDocuments.Sorting.AddRange(New DevExpress.Xpo.SortProperty() {New DevExpress.Xpo.SortProperty(ResourceStringResolver.GetString(358766395), DevExpress.Xpo.DB.SortingDirection.Ascending)})
        '
        'XpoSession
        '
        Me.XpoSession.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.XpoSession.TrackPropertiesModifications = False
        '
        'DocumentsView
        '
        Me.DocumentsView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.FirstColumn, Me.SecondColumn, Me.ThirdColumn, Me.ArticleColumn, Me.AmountColumn, Me.OpenColumn, Me.ClearColumn})
        Me.DocumentsView.GridControl = Me.DocumentsGrid
        Me.DocumentsView.Name = ResourceStringResolver.GetString(358725451)
        Me.DocumentsView.OptionsBehavior.ReadOnly = True
        Me.DocumentsView.OptionsView.ShowGroupPanel = False
        '
        'FirstColumn
        '
        Me.FirstColumn.FieldName = ResourceStringResolver.GetString(358744472)
        Me.FirstColumn.Name = ResourceStringResolver.GetString(358744461)
        Me.FirstColumn.OptionsColumn.AllowEdit = False
        Me.FirstColumn.Visible = True
        Me.FirstColumn.VisibleIndex = 1
        Me.FirstColumn.Width = 134
        '
        'SecondColumn
        '
        Me.SecondColumn.FieldName = ResourceStringResolver.GetString(358744549)
        Me.SecondColumn.Name = ResourceStringResolver.GetString(358744535)
        Me.SecondColumn.OptionsColumn.AllowEdit = False
        Me.SecondColumn.Visible = True
        Me.SecondColumn.VisibleIndex = 2
        Me.SecondColumn.Width = 134
        '
        'ThirdColumn
        '
        Me.ThirdColumn.DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.ThirdColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ThirdColumn.FieldName = ResourceStringResolver.GetString(358744510)
        Me.ThirdColumn.Name = ResourceStringResolver.GetString(358744329)
        Me.ThirdColumn.OptionsColumn.AllowEdit = False
        Me.ThirdColumn.Visible = True
        Me.ThirdColumn.VisibleIndex = 3
        Me.ThirdColumn.Width = 134
        '
        'ArticleColumn
        '
        Me.ArticleColumn.ColumnEdit = Me.ArticleLookUp
        Me.ArticleColumn.FieldName = ResourceStringResolver.GetString(358744194)
        Me.ArticleColumn.Name = ResourceStringResolver.GetString(358766380)
        Me.ArticleColumn.OptionsColumn.AllowEdit = False
        Me.ArticleColumn.Visible = True
        Me.ArticleColumn.VisibleIndex = 4
        Me.ArticleColumn.Width = 176
        '
        'ArticleLookUp
        '
        Me.ArticleLookUp.AutoHeight = False
        Me.ArticleLookUp.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ArticleLookUp.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618925), ResourceStringResolver.GetString(358766362), 54, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358744301), ResourceStringResolver.GetString(358766347), 85, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.ArticleLookUp.DataSource = Me.Customers
        Me.ArticleLookUp.DisplayMember = ResourceStringResolver.GetString(358744301)
        Me.ArticleLookUp.Name = ResourceStringResolver.GetString(358766438)
        Me.ArticleLookUp.ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'Customers
        '
        Me.Customers.ObjectType = GetType(CALTEVEX.COM.dati.cliente)
        Me.Customers.Session = Me.XpoSession
        '
        'AmountColumn
        '
        Me.AmountColumn.DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.AmountColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.AmountColumn.FieldName = ResourceStringResolver.GetString(358766420)
        Me.AmountColumn.Name = ResourceStringResolver.GetString(358766406)
        Me.AmountColumn.OptionsColumn.AllowEdit = False
        Me.AmountColumn.Visible = True
        Me.AmountColumn.VisibleIndex = 5
        Me.AmountColumn.Width = 145
        '
        'OpenColumn
        '
        Me.OpenColumn.Caption = ResourceStringResolver.GetString(358766263)
        Me.OpenColumn.ColumnEdit = Me.OpenButtonEdit
        Me.OpenColumn.Name = ResourceStringResolver.GetString(358766267)
        Me.OpenColumn.Visible = True
        Me.OpenColumn.VisibleIndex = 6
        Me.OpenColumn.Width = 82
        '
        'OpenButtonEdit
        '
        Me.OpenButtonEdit.AutoHeight = False
        ToolTipTitleItem1.Text = ResourceStringResolver.GetString(358766263)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = ResourceStringResolver.GetString(358766250)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.OpenButtonEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, ResourceStringResolver.GetString(358766263), -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, ImageResources.aadd, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, SuperToolTip1, True)})
        Me.OpenButtonEdit.Name = ResourceStringResolver.GetString(358766217)
        Me.OpenButtonEdit.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'ClearColumn
        '
        Me.ClearColumn.Caption = ResourceStringResolver.GetString(358757637)
        Me.ClearColumn.ColumnEdit = Me.ClearButtonEdit
        Me.ClearColumn.Name = ResourceStringResolver.GetString(358766329)
        Me.ClearColumn.Visible = True
        Me.ClearColumn.VisibleIndex = 0
        '
        'ClearButtonEdit
        '
        Me.ClearButtonEdit.AutoHeight = False
        Me.ClearButtonEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, ResourceStringResolver.GetString(358757637), -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, ImageResources.zzd, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "", Nothing, Nothing, True)})
        Me.ClearButtonEdit.Name = ResourceStringResolver.GetString(358766294)
        Me.ClearButtonEdit.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = ResourceStringResolver.GetString(358645110)
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GridItem, Me.ButtonItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = ResourceStringResolver.GetString(358645110)
        Me.RootGroup.Size = New System.Drawing.Size(847, 358)
        Me.RootGroup.Text = ResourceStringResolver.GetString(358645110)
        Me.RootGroup.TextVisible = False
        '
        'GridItem
        '
        Me.GridItem.Control = Me.DocumentsGrid
        Me.GridItem.CustomizationFormText = ResourceStringResolver.GetString(358645100)
        Me.GridItem.Location = New System.Drawing.Point(0, 0)
        Me.GridItem.Name = ResourceStringResolver.GetString(358645100)
        Me.GridItem.Size = New System.Drawing.Size(827, 296)
        Me.GridItem.Text = ResourceStringResolver.GetString(358645100)
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'ButtonItem
        '
        Me.ButtonItem.Control = Me.ButtonCancel
        Me.ButtonItem.CustomizationFormText = ResourceStringResolver.GetString(358645061)
        Me.ButtonItem.Location = New System.Drawing.Point(0, 296)
        Me.ButtonItem.Name = ResourceStringResolver.GetString(358645061)
        Me.ButtonItem.Size = New System.Drawing.Size(827, 42)
        Me.ButtonItem.Text = ResourceStringResolver.GetString(358645061)
        Me.ButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ButtonItem.TextToControlDistance = 0
        Me.ButtonItem.TextVisible = False
        '
        'SavedDocumentDialog
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(847, 358)
        Me.Controls.Add(Me.MainLayout)
        Me.Name = ResourceStringResolver.GetString(358766279)
        Me.Text = ResourceStringResolver.GetString(358766132)
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayout.ResumeLayout(False)
        CType(Me.DocumentsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SavedDocuments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpoSession, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocumentsView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticleLookUp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Customers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OpenButtonEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClearButtonEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MainLayout As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents XpoSession As DevExpress.Xpo.Session
    Friend WithEvents SavedDocuments As DevExpress.Xpo.XPCollection
    Friend WithEvents Customers As DevExpress.Xpo.XPCollection
    Friend WithEvents DocumentsGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents DocumentsView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents FirstColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SecondColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ThirdColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArticleColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArticleLookUp As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents AmountColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OpenColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents OpenButtonEdit As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents ClearColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ClearButtonEdit As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents ButtonCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ButtonItem As DevExpress.XtraLayout.LayoutControlItem
End Class
