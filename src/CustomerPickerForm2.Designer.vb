<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CustomerPickerForm2
    Inherits DevExpress.XtraEditors.XtraForm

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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CustomerPickerForm2))
        Me.MainLayout = New DevExpress.XtraLayout.LayoutControl()
        Me.CustomizeButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SelectButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CustomerGridControl = New DevExpress.XtraGrid.GridControl()
        Me.CustomerView = New DevExpress.Xpo.XPView(Me.components)
        Me.DataSession = New DevExpress.Xpo.Session(Me.components)
        Me.CustomerGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.FirstColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FourthColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SecondColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ThirdColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FifthColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SixthColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SeventhColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.EighthColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.NinthColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TenthColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SearchEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.SearchItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CancelItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SelectItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CustomizeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CustomerCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.WildcardCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayout.SuspendLayout()
        CType(Me.CustomerGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomerView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomerGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SelectItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomizeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomerCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WildcardCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainLayout
        '
        Me.MainLayout.Controls.Add(Me.WildcardCheck)
        Me.MainLayout.Controls.Add(Me.CustomizeButton)
        Me.MainLayout.Controls.Add(Me.SelectButton)
        Me.MainLayout.Controls.Add(Me.CancelButton)
        Me.MainLayout.Controls.Add(Me.CustomerGridControl)
        Me.MainLayout.Controls.Add(Me.SearchEdit)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(0, 0)
        Me.MainLayout.Name = "LayoutControl1"
        Me.MainLayout.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(854, 309, 250, 350)
        Me.MainLayout.Root = Me.RootGroup
        Me.MainLayout.Size = New System.Drawing.Size(939, 483)
        Me.MainLayout.TabIndex = 0
        Me.MainLayout.Text = "LayoutControl1"
        '
        'CustomizeButton
        '
        Me.CustomizeButton.Image = ImageResources.CustomizeIcon
        Me.CustomizeButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.CustomizeButton.Location = New System.Drawing.Point(890, 12)
        Me.CustomizeButton.Name = "CustomizeButton"
        Me.CustomizeButton.Size = New System.Drawing.Size(37, 22)
        Me.CustomizeButton.StyleController = Me.MainLayout
        ToolTipTitleItem1.Text = "Seleziona dal cliente dal database"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Seleziona"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.CustomizeButton.SuperTip = SuperToolTip1
        Me.CustomizeButton.TabIndex = 8
        Me.CustomizeButton.Text = "..."
        Me.CustomizeButton.ToolTip = "..."
        '
        'SelectButton
        '
        Me.SelectButton.Image = ImageResources.OkIcon
        Me.SelectButton.Location = New System.Drawing.Point(472, 433)
        Me.SelectButton.Name = "SelectButton"
        Me.SelectButton.Size = New System.Drawing.Size(455, 38)
        Me.SelectButton.StyleController = Me.MainLayout
        Me.SelectButton.TabIndex = 7
        Me.SelectButton.Text = "Seleziona riga cliente"
        '
        'CancelButton
        '
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Image = ImageResources.CancelIcon
        Me.CancelButton.Location = New System.Drawing.Point(12, 433)
        Me.CancelButton.Name = "CancelButton"
        Me.CancelButton.Size = New System.Drawing.Size(456, 38)
        Me.CancelButton.StyleController = Me.MainLayout
        Me.CancelButton.TabIndex = 6
        Me.CancelButton.Text = "Chiudi senza selezionare"
        '
        'CustomerGridControl
        '
        Me.CustomerGridControl.Cursor = System.Windows.Forms.Cursors.Default
        Me.CustomerGridControl.DataSource = Me.CustomerView
        Me.CustomerGridControl.Location = New System.Drawing.Point(12, 61)
        Me.CustomerGridControl.MainView = Me.CustomerGridView
        Me.CustomerGridControl.Name = "CustomerGridControl"
        Me.CustomerGridControl.Size = New System.Drawing.Size(915, 368)
        Me.CustomerGridControl.TabIndex = 5
        Me.CustomerGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.CustomerGridView})
        '
        'CustomerView
        '
        Me.CustomerView.CriteriaString = "Deleted='0'"
        Me.CustomerView.ObjectType = GetType(CALTEVEX.COM.dati.cliente)
        Me.CustomerView.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {New DevExpress.Xpo.ViewProperty("ragioneSociale", DevExpress.Xpo.SortDirection.None, "ragioneSociale", False, True), New DevExpress.Xpo.ViewProperty("oid", DevExpress.Xpo.SortDirection.None, "oid", False, True), New DevExpress.Xpo.ViewProperty("gid", DevExpress.Xpo.SortDirection.None, "gid", False, True), New DevExpress.Xpo.ViewProperty("Deleted", DevExpress.Xpo.SortDirection.None, "Deleted", False, True), New DevExpress.Xpo.ViewProperty("cap", DevExpress.Xpo.SortDirection.None, "cap", False, True), New DevExpress.Xpo.ViewProperty("nome", DevExpress.Xpo.SortDirection.None, "nome", False, True), New DevExpress.Xpo.ViewProperty("comune", DevExpress.Xpo.SortDirection.None, "comune", False, True), New DevExpress.Xpo.ViewProperty("cf", DevExpress.Xpo.SortDirection.None, "cf", False, True), New DevExpress.Xpo.ViewProperty("provincia", DevExpress.Xpo.SortDirection.None, "provincia", False, True), New DevExpress.Xpo.ViewProperty("piva", DevExpress.Xpo.SortDirection.None, "piva", False, True), New DevExpress.Xpo.ViewProperty("idCliente", DevExpress.Xpo.SortDirection.None, "idCliente", False, True), New DevExpress.Xpo.ViewProperty("indirizzo", DevExpress.Xpo.SortDirection.None, "indirizzo", False, True), New DevExpress.Xpo.ViewProperty("mare", DevExpress.Xpo.SortDirection.None, "mare", False, True), New DevExpress.Xpo.ViewProperty("provincia", DevExpress.Xpo.SortDirection.None, "provincia", False, True), New DevExpress.Xpo.ViewProperty("cognome", DevExpress.Xpo.SortDirection.None, "cognome", False, True), New DevExpress.Xpo.ViewProperty("telFisso", DevExpress.Xpo.SortDirection.None, "telFisso", False, True), New DevExpress.Xpo.ViewProperty("email", DevExpress.Xpo.SortDirection.None, "email", False, True), New DevExpress.Xpo.ViewProperty("telCellulare", DevExpress.Xpo.SortDirection.None, "telCellulare", False, True)})
        Me.CustomerView.Session = Me.DataSession
        '
        'DataSession
        '
        Me.DataSession.AutoCreateOption = DevExpress.Xpo.DB.AutoCreateOption.None
        Me.DataSession.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.DataSession.TrackPropertiesModifications = False
        '
        'CustomerGridView
        '
        Me.CustomerGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.FirstColumn, Me.FourthColumn, Me.SecondColumn, Me.ThirdColumn, Me.FifthColumn, Me.SixthColumn, Me.SeventhColumn, Me.EighthColumn, Me.NinthColumn, Me.TenthColumn})
        Me.CustomerGridView.GridControl = Me.CustomerGridControl
        Me.CustomerGridView.Name = "CustomerGridView"
        Me.CustomerGridView.OptionsBehavior.ReadOnly = True
        Me.CustomerGridView.OptionsDetail.EnableMasterViewMode = False
        Me.CustomerGridView.OptionsView.ShowGroupPanel = False
        '
        'FirstColumn
        '
        Me.FirstColumn.FieldName = "idCliente"
        Me.FirstColumn.Name = "GridColumn2"
        Me.FirstColumn.Visible = True
        Me.FirstColumn.VisibleIndex = 0
        Me.FirstColumn.Width = 93
        '
        'FourthColumn
        '
        Me.FourthColumn.FieldName = "UnboundColumn"
        Me.FourthColumn.Name = "GridColumn_UnboundColumn"
        Me.FourthColumn.UnboundExpression = "Concat([ragioneSociale], ' ', [cognome], ' ', [nome])"
        Me.FourthColumn.UnboundType = DevExpress.Data.UnboundColumnType.String
        Me.FourthColumn.Visible = True
        Me.FourthColumn.VisibleIndex = 1
        Me.FourthColumn.Width = 274
        '
        'SecondColumn
        '
        Me.SecondColumn.FieldName = "piva"
        Me.SecondColumn.Name = "GridColumn3"
        Me.SecondColumn.Visible = True
        Me.SecondColumn.VisibleIndex = 2
        Me.SecondColumn.Width = 159
        '
        'ThirdColumn
        '
        Me.ThirdColumn.FieldName = "telCellulare"
        Me.ThirdColumn.Name = "GridColumn_mare"
        Me.ThirdColumn.Visible = True
        Me.ThirdColumn.VisibleIndex = 3
        Me.ThirdColumn.Width = 190
        '
        'FifthColumn
        '
        Me.FifthColumn.Caption = "Indirizzo"
        Me.FifthColumn.FieldName = "mare"
        Me.FifthColumn.Name = "GridColumn_indirizzo"
        Me.FifthColumn.Visible = True
        Me.FifthColumn.VisibleIndex = 4
        Me.FifthColumn.Width = 181
        '
        'SixthColumn
        '
        Me.SixthColumn.FieldName = "cognome"
        Me.SixthColumn.Name = "GridColumn6"
        '
        'SeventhColumn
        '
        Me.SeventhColumn.FieldName = "Deleted"
        Me.SeventhColumn.Name = "GridColumn1"
        Me.SeventhColumn.OptionsColumn.ShowInCustomizationForm = False
        '
        'EighthColumn
        '
        Me.EighthColumn.FieldName = "indirizzo"
        Me.EighthColumn.Name = "gcIndirizzo"
        Me.EighthColumn.OptionsColumn.ShowInCustomizationForm = False
        '
        'NinthColumn
        '
        Me.NinthColumn.FieldName = "cap"
        Me.NinthColumn.Name = "gcCap"
        '
        'TenthColumn
        '
        Me.TenthColumn.Caption = "Comune"
        Me.TenthColumn.FieldName = "comune"
        Me.TenthColumn.Name = "gcComune"
        '
        'SearchEdit
        '
        Me.SearchEdit.Location = New System.Drawing.Point(12, 12)
        Me.SearchEdit.Name = "SearchEdit"
        Me.SearchEdit.Size = New System.Drawing.Size(874, 20)
        Me.SearchEdit.StyleController = Me.MainLayout
        Me.SearchEdit.TabIndex = 4
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Root"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SearchItem, Me.GridItem, Me.CancelItem, Me.SelectItem, Me.CustomizeItem, Me.CheckItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Size = New System.Drawing.Size(939, 483)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'SearchItem
        '
        Me.SearchItem.Control = Me.SearchEdit
        Me.SearchItem.CustomizationFormText = "Cercca"
        Me.SearchItem.Location = New System.Drawing.Point(0, 0)
        Me.SearchItem.Name = "Cercca"
        Me.SearchItem.Size = New System.Drawing.Size(878, 26)
        Me.SearchItem.Text = "Cercca"
        Me.SearchItem.TextSize = New System.Drawing.Size(0, 0)
        Me.SearchItem.TextToControlDistance = 0
        Me.SearchItem.TextVisible = False
        '
        'GridItem
        '
        Me.GridItem.Control = Me.CustomerGridControl
        Me.GridItem.CustomizationFormText = "tree clienti"
        Me.GridItem.Location = New System.Drawing.Point(0, 49)
        Me.GridItem.Name = "tree clienti"
        Me.GridItem.Size = New System.Drawing.Size(919, 372)
        Me.GridItem.Text = "tree clienti"
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'CancelItem
        '
        Me.CancelItem.Control = Me.CancelButton
        Me.CancelItem.CustomizationFormText = "LayoutControlItem14"
        Me.CancelItem.Location = New System.Drawing.Point(0, 421)
        Me.CancelItem.Name = "LayoutControlItem14"
        Me.CancelItem.Size = New System.Drawing.Size(460, 42)
        Me.CancelItem.Text = "LayoutControlItem14"
        Me.CancelItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelItem.TextToControlDistance = 0
        Me.CancelItem.TextVisible = False
        '
        'SelectItem
        '
        Me.SelectItem.Control = Me.SelectButton
        Me.SelectItem.CustomizationFormText = "LayoutControlItem15"
        Me.SelectItem.Location = New System.Drawing.Point(460, 421)
        Me.SelectItem.Name = "LayoutControlItem15"
        Me.SelectItem.Size = New System.Drawing.Size(459, 42)
        Me.SelectItem.Text = "LayoutControlItem15"
        Me.SelectItem.TextSize = New System.Drawing.Size(0, 0)
        Me.SelectItem.TextToControlDistance = 0
        Me.SelectItem.TextVisible = False
        '
        'CustomizeItem
        '
        Me.CustomizeItem.Control = Me.CustomizeButton
        Me.CustomizeItem.CustomizationFormText = "LayoutControlItem1"
        Me.CustomizeItem.Location = New System.Drawing.Point(878, 0)
        Me.CustomizeItem.Name = "LayoutControlItem1"
        Me.CustomizeItem.Size = New System.Drawing.Size(41, 26)
        Me.CustomizeItem.Text = "LayoutControlItem1"
        Me.CustomizeItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CustomizeItem.TextToControlDistance = 0
        Me.CustomizeItem.TextVisible = False
        '
        'CustomerCollection
        '
        Me.CustomerCollection.CriteriaString = "Deleted='0'"
        Me.CustomerCollection.ObjectType = GetType(CALTEVEX.COM.dati.cliente)
        Me.CustomerCollection.Session = Me.DataSession
        '
        'WildcardCheck
        '
        Me.WildcardCheck.Location = New System.Drawing.Point(12, 38)
        Me.WildcardCheck.Name = "WildcardCheck"
        Me.WildcardCheck.Properties.Caption = "il testo cercato dividi in parti"
        Me.WildcardCheck.Size = New System.Drawing.Size(915, 19)
        Me.WildcardCheck.StyleController = Me.MainLayout
        Me.WildcardCheck.TabIndex = 8
        '
        'CheckItem
        '
        Me.CheckItem.Control = Me.WildcardCheck
        Me.CheckItem.CustomizationFormText = "LayoutControlItem2"
        Me.CheckItem.Location = New System.Drawing.Point(0, 26)
        Me.CheckItem.Name = "LayoutControlItem2"
        Me.CheckItem.Size = New System.Drawing.Size(919, 23)
        Me.CheckItem.Text = "LayoutControlItem2"
        Me.CheckItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CheckItem.TextToControlDistance = 0
        Me.CheckItem.TextVisible = False
        '
        'CustomerPickerForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(939, 483)
        Me.Controls.Add(Me.MainLayout)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "CustomerPickerForm2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "cerca cliente"
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayout.ResumeLayout(False)
        CType(Me.CustomerGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomerView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomerGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SelectItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomizeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomerCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WildcardCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainLayout As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents SearchEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents SearchItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CustomerGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents CustomerGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SelectButton As DevExpress.XtraEditors.SimpleButton
    Friend Shadows WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SelectItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DataSession As DevExpress.Xpo.Session
    Friend WithEvents CustomerCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents FirstColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SecondColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ThirdColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FourthColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FifthColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CustomerView As DevExpress.Xpo.XPView
    Friend WithEvents SixthColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SeventhColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EighthColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents NinthColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TenthColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CustomizeButton As DevExpress.XtraEditors.SimpleButton
    Private WithEvents CustomizeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents WildcardCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckItem As DevExpress.XtraLayout.LayoutControlItem
End Class
