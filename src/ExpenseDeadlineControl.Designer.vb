<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExpenseDeadlineControl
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.PrintButton = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.Documents = New DevExpress.Xpo.XPCollection(Me.components)
        Me.Session = New DevExpress.Xpo.Session(Me.components)
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.CodeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DescriptionColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SupplierColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SupplierLookUp = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.SupplierView = New DevExpress.Xpo.XPView(Me.components)
        Me.NumberColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.StatusColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PaidColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.AmountColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CurrencyColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.NotesColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RemainingColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ReferenceColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ActionColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ActionButtonEdit = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.FilterButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ReloadButton = New DevExpress.XtraEditors.SimpleButton()
        Me.StartDate = New DevExpress.XtraEditors.DateEdit()
        Me.EndDate = New DevExpress.XtraEditors.DateEdit()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.EndDateItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.StartDateItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ReloadButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FilterButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.PrintButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Documents, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SupplierLookUp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SupplierView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActionButtonEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReloadButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.PrintButton)
        Me.LayoutControl.Controls.Add(Me.GridControl)
        Me.LayoutControl.Controls.Add(Me.FilterButton)
        Me.LayoutControl.Controls.Add(Me.ReloadButton)
        Me.LayoutControl.Controls.Add(Me.StartDate)
        Me.LayoutControl.Controls.Add(Me.EndDate)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(941, 467)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'PrintButton
        '
        Me.PrintButton.Image = ImageResources.Bookstabella16
        Me.PrintButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.PrintButton.Location = New System.Drawing.Point(697, 12)
        Me.PrintButton.Name = "btNuovo"
        Me.PrintButton.Size = New System.Drawing.Size(114, 55)
        Me.PrintButton.StyleController = Me.LayoutControl
        Me.PrintButton.TabIndex = 9
        Me.PrintButton.Text = "Stampa Foglio"
        '
        'GridControl
        '
        Me.GridControl.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControl.DataSource = Me.Documents
        Me.GridControl.Location = New System.Drawing.Point(12, 71)
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.Name = "GridControl1"
        Me.GridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.SupplierLookUp, Me.ActionButtonEdit})
        Me.GridControl.Size = New System.Drawing.Size(917, 384)
        Me.GridControl.TabIndex = 8
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'Documents
        '
        Me.Documents.ObjectType = GetType(CALTEVEX.COM.dati.documentoDiSpesa_Scadenza)
        Me.Documents.Session = Me.Session
        '
        'Session
        '
        Me.Session.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session.TrackPropertiesModifications = False
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.CodeColumn, Me.DescriptionColumn, Me.SupplierColumn, Me.NumberColumn, Me.StatusColumn, Me.PaidColumn, Me.AmountColumn, Me.CurrencyColumn, Me.NotesColumn, Me.RemainingColumn, Me.ReferenceColumn, Me.ActionColumn})
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "totaleDSD", Nothing, "Totale {0}")})
        Me.GridView.Name = "ColumnView1"
        Me.GridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView.OptionsBehavior.ReadOnly = True
        Me.GridView.OptionsView.ShowFooter = True
        '
        'CodeColumn
        '
        Me.CodeColumn.FieldName = "gid"
        Me.CodeColumn.Name = "GridColumn1"
        '
        'DescriptionColumn
        '
        Me.DescriptionColumn.FieldName = "fattura"
        Me.DescriptionColumn.Name = "GridColumn2"
        '
        'SupplierColumn
        '
        Me.SupplierColumn.Caption = "Pagata"
        Me.SupplierColumn.ColumnEdit = Nothing
        Me.SupplierColumn.FieldName = "checkpagata"
        Me.SupplierColumn.Name = "ckvisita"
        Me.SupplierColumn.OptionsColumn.AllowEdit = False
        Me.SupplierColumn.Visible = True
        Me.SupplierColumn.VisibleIndex = 0
        '
        'SupplierLookUp
        '
        Me.SupplierLookUp.AutoHeight = False
        Me.SupplierLookUp.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SupplierLookUp.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ragioneSociale", "Fornitore", 65, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "nome", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("citta", "citta", 27, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.SupplierLookUp.DataSource = Me.SupplierView
        Me.SupplierLookUp.DisplayMember = "descrizione"
        Me.SupplierLookUp.Name = "RepositoryItemLookUpEdit1"
        Me.SupplierLookUp.ValueMember = "idFornitore"
        '
        'SupplierView
        '
        Me.SupplierView.ObjectType = GetType(CALTEVEX.COM.dati.fornitore)
        Me.SupplierView.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {New DevExpress.Xpo.ViewProperty("idFornitore", DevExpress.Xpo.SortDirection.None, "[idFornitore]", False, True), New DevExpress.Xpo.ViewProperty("ragioneSociale", DevExpress.Xpo.SortDirection.None, "[ragioneSociale]", False, True), New DevExpress.Xpo.ViewProperty("nome", DevExpress.Xpo.SortDirection.None, "[nome]", False, True), New DevExpress.Xpo.ViewProperty("citta", DevExpress.Xpo.SortDirection.None, "[citta]", False, True)})
        Me.SupplierView.Session = Me.Session
        '
        'NumberColumn
        '
        Me.NumberColumn.Caption = "Data Emi."
        Me.NumberColumn.FieldName = "dataEmissione"
        Me.NumberColumn.Name = "GridColumn3"
        Me.NumberColumn.OptionsColumn.AllowEdit = False
        Me.NumberColumn.Visible = True
        Me.NumberColumn.VisibleIndex = 1
        '
        'StatusColumn
        '
        Me.StatusColumn.FieldName = "dataVerificaChk"
        Me.StatusColumn.Name = "GridColumn4"
        Me.StatusColumn.OptionsColumn.AllowEdit = False
        Me.StatusColumn.Visible = True
        Me.StatusColumn.VisibleIndex = 2
        '
        'PaidColumn
        '
        Me.PaidColumn.FieldName = "infoPagamento"
        Me.PaidColumn.Name = "GridColumn5"
        Me.PaidColumn.OptionsColumn.AllowEdit = False
        Me.PaidColumn.Visible = True
        Me.PaidColumn.VisibleIndex = 3
        '
        'AmountColumn
        '
        Me.AmountColumn.DisplayFormat.FormatString = "c"
        Me.AmountColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.AmountColumn.FieldName = "totaleDSD"
        Me.AmountColumn.Name = "GridColumn6"
        Me.AmountColumn.OptionsColumn.AllowEdit = False
        Me.AmountColumn.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "totaleDSD", "Somma= {0:c}")})
        Me.AmountColumn.Visible = True
        Me.AmountColumn.VisibleIndex = 4
        '
        'CurrencyColumn
        '
        Me.CurrencyColumn.FieldName = "dataScadenza"
        Me.CurrencyColumn.Name = "GridColumn8"
        Me.CurrencyColumn.OptionsColumn.AllowEdit = False
        Me.CurrencyColumn.Visible = True
        Me.CurrencyColumn.VisibleIndex = 5
        '
        'NotesColumn
        '
        Me.NotesColumn.FieldName = "postSaldo"
        Me.NotesColumn.Name = "GridColumn9"
        Me.NotesColumn.OptionsColumn.AllowEdit = False
        Me.NotesColumn.Visible = True
        Me.NotesColumn.VisibleIndex = 6
        '
        'RemainingColumn
        '
        Me.RemainingColumn.FieldName = "dataUltimoPagamento"
        Me.RemainingColumn.Name = "GridColumn10"
        Me.RemainingColumn.OptionsColumn.AllowEdit = False
        Me.RemainingColumn.Visible = True
        Me.RemainingColumn.VisibleIndex = 7
        '
        'ReferenceColumn
        '
        Me.ReferenceColumn.FieldName = "descrizionePagamento"
        Me.ReferenceColumn.Name = "GridColumn11"
        Me.ReferenceColumn.OptionsColumn.AllowEdit = False
        Me.ReferenceColumn.Visible = True
        Me.ReferenceColumn.VisibleIndex = 8
        '
        'ActionColumn
        '
        Me.ActionColumn.Caption = "Modifica"
        Me.ActionColumn.ColumnEdit = Me.ActionButtonEdit
        Me.ActionColumn.Name = "GridColumn12"
        Me.ActionColumn.Visible = True
        Me.ActionColumn.VisibleIndex = 9
        '
        'ActionButtonEdit
        '
        Me.ActionButtonEdit.AutoHeight = False
        Me.ActionButtonEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, ImageResources.EditGlyph, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True)})
        Me.ActionButtonEdit.Name = "btModificaScad"
        Me.ActionButtonEdit.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'FilterButton
        '
        Me.FilterButton.Image = ImageResources.zoom_32x32x32
        Me.FilterButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.FilterButton.Location = New System.Drawing.Point(597, 12)
        Me.FilterButton.Name = "btFiltro"
        Me.FilterButton.Size = New System.Drawing.Size(96, 55)
        Me.FilterButton.StyleController = Me.LayoutControl
        Me.FilterButton.TabIndex = 7
        Me.FilterButton.Text = "Filtro"
        '
        'ReloadButton
        '
        Me.ReloadButton.Image = ImageResources.stampa_58__1_
        Me.ReloadButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.ReloadButton.Location = New System.Drawing.Point(488, 12)
        Me.ReloadButton.Name = "btStampa"
        Me.ReloadButton.Size = New System.Drawing.Size(105, 55)
        Me.ReloadButton.StyleController = Me.LayoutControl
        Me.ReloadButton.TabIndex = 6
        Me.ReloadButton.Text = "Stampa PDF"
        '
        'StartDate
        '
        Me.StartDate.EditValue = Nothing
        Me.StartDate.Location = New System.Drawing.Point(279, 12)
        Me.StartDate.Name = "DateEdit1"
        Me.StartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDate.Size = New System.Drawing.Size(205, 20)
        Me.StartDate.StyleController = Me.LayoutControl
        Me.StartDate.TabIndex = 5
        '
        'EndDate
        '
        Me.EndDate.EditValue = Nothing
        Me.EndDate.Location = New System.Drawing.Point(54, 12)
        Me.EndDate.Name = "DateEdit2"
        Me.EndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDate.Size = New System.Drawing.Size(179, 20)
        Me.EndDate.StyleController = Me.LayoutControl
        Me.EndDate.TabIndex = 4
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "LayoutControlGroup1"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EndDateItem, Me.StartDateItem, Me.ReloadButtonItem, Me.FilterButtonItem, Me.GridItem, Me.EmptySpaceItem, Me.PrintButtonItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Size = New System.Drawing.Size(941, 467)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'EndDateItem
        '
        Me.EndDateItem.Control = Me.EndDate
        Me.EndDateItem.CustomizationFormText = "Data"
        Me.EndDateItem.Location = New System.Drawing.Point(0, 0)
        Me.EndDateItem.Name = "LayoutControlItem4"
        Me.EndDateItem.Size = New System.Drawing.Size(225, 59)
        Me.EndDateItem.Text = "Data"
        Me.EndDateItem.TextSize = New System.Drawing.Size(39, 13)
        '
        'StartDateItem
        '
        Me.StartDateItem.Control = Me.StartDate
        Me.StartDateItem.CustomizationFormText = "A"
        Me.StartDateItem.Location = New System.Drawing.Point(225, 0)
        Me.StartDateItem.Name = "LayoutControlItem6"
        Me.StartDateItem.Size = New System.Drawing.Size(251, 59)
        Me.StartDateItem.Text = "A"
        Me.StartDateItem.TextSize = New System.Drawing.Size(39, 13)
        '
        'ReloadButtonItem
        '
        Me.ReloadButtonItem.Control = Me.ReloadButton
        Me.ReloadButtonItem.CustomizationFormText = "LayoutControlItem8"
        Me.ReloadButtonItem.Location = New System.Drawing.Point(476, 0)
        Me.ReloadButtonItem.Name = "LayoutControlItem8"
        Me.ReloadButtonItem.Size = New System.Drawing.Size(109, 59)
        Me.ReloadButtonItem.Text = "LayoutControlItem8"
        Me.ReloadButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ReloadButtonItem.TextToControlDistance = 0
        Me.ReloadButtonItem.TextVisible = False
        '
        'FilterButtonItem
        '
        Me.FilterButtonItem.Control = Me.FilterButton
        Me.FilterButtonItem.CustomizationFormText = "LayoutControlItem9"
        Me.FilterButtonItem.Location = New System.Drawing.Point(585, 0)
        Me.FilterButtonItem.Name = "LayoutControlItem9"
        Me.FilterButtonItem.Size = New System.Drawing.Size(100, 59)
        Me.FilterButtonItem.Text = "LayoutControlItem9"
        Me.FilterButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.FilterButtonItem.TextToControlDistance = 0
        Me.FilterButtonItem.TextVisible = False
        '
        'GridItem
        '
        Me.GridItem.Control = Me.GridControl
        Me.GridItem.CustomizationFormText = "LayoutControlItem10"
        Me.GridItem.Location = New System.Drawing.Point(0, 59)
        Me.GridItem.Name = "LayoutControlItem10"
        Me.GridItem.Size = New System.Drawing.Size(921, 388)
        Me.GridItem.Text = "LayoutControlItem10"
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'EmptySpaceItem
        '
        Me.EmptySpaceItem.AllowHotTrack = False
        Me.EmptySpaceItem.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem.Location = New System.Drawing.Point(803, 0)
        Me.EmptySpaceItem.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem.Size = New System.Drawing.Size(118, 59)
        Me.EmptySpaceItem.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'PrintButtonItem
        '
        Me.PrintButtonItem.Control = Me.PrintButton
        Me.PrintButtonItem.CustomizationFormText = "LayoutControlItem1"
        Me.PrintButtonItem.Location = New System.Drawing.Point(685, 0)
        Me.PrintButtonItem.Name = "LayoutControlItem1"
        Me.PrintButtonItem.Size = New System.Drawing.Size(118, 59)
        Me.PrintButtonItem.Text = "LayoutControlItem1"
        Me.PrintButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.PrintButtonItem.TextToControlDistance = 0
        Me.PrintButtonItem.TextVisible = False
        '
        'ExpenseDeadlineControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = "ExpenseDeadlineControl"
        Me.Size = New System.Drawing.Size(941, 467)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Documents, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SupplierLookUp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SupplierView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActionButtonEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReloadButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents FilterButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ReloadButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents StartDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents EndDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents EndDateItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents StartDateItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ReloadButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FilterButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents Session As DevExpress.Xpo.Session
    Friend WithEvents Documents As DevExpress.Xpo.XPCollection
    Friend WithEvents CodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DescriptionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SupplierColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents NumberColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents StatusColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PaidColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents AmountColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CurrencyColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents NotesColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RemainingColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SupplierLookUp As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents SupplierView As DevExpress.Xpo.XPView
    Friend WithEvents ReferenceColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ActionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ActionButtonEdit As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
End Class
