<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVendutoPerProduttore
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
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.MainLayout = New DevExpress.XtraLayout.LayoutControl()
        Me.PrintButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CloseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.EndDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.StartDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.SupplierLookUp = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.Suppliers = New DevExpress.Xpo.XPCollection(Me.components)
        Me.Session = New DevExpress.Xpo.Session(Me.components)
        Me.SupplierView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.CodeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.NameColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TotalColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.SupplierItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.StartDateItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EndDateItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CloseButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PrintButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ValidationProvider = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.ReportGrid = New DevExpress.XtraGrid.GridControl()
        Me.ReportView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayout.SuspendLayout()
        CType(Me.EndDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SupplierLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Suppliers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SupplierView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SupplierItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CloseButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReportGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReportView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainLayout
        '
        Me.MainLayout.Controls.Add(Me.ReportGrid)
        Me.MainLayout.Controls.Add(Me.PrintButton)
        Me.MainLayout.Controls.Add(Me.CloseButton)
        Me.MainLayout.Controls.Add(Me.EndDateEdit)
        Me.MainLayout.Controls.Add(Me.StartDateEdit)
        Me.MainLayout.Controls.Add(Me.SupplierLookUp)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(0, 0)
        Me.MainLayout.Name = "LayoutControl1"
        Me.MainLayout.Root = Me.RootGroup
        Me.MainLayout.Size = New System.Drawing.Size(561, 332)
        Me.MainLayout.TabIndex = 0
        Me.MainLayout.Text = "LayoutControl1"
        '
        'PrintButton
        '
        Me.PrintButton.Image = Global.CaltevexCom.ImageResources.printer32x32
        Me.PrintButton.Location = New System.Drawing.Point(282, 282)
        Me.PrintButton.Name = "btnStampa"
        Me.PrintButton.Size = New System.Drawing.Size(267, 38)
        Me.PrintButton.StyleController = Me.MainLayout
        Me.PrintButton.TabIndex = 8
        Me.PrintButton.Text = "Stampa"
        '
        'CloseButton
        '
        Me.CloseButton.Image = Global.CaltevexCom.ImageResources.CancelIcon
        Me.CloseButton.Location = New System.Drawing.Point(12, 282)
        Me.CloseButton.Name = "btnChiudi"
        Me.CloseButton.Size = New System.Drawing.Size(266, 38)
        Me.CloseButton.StyleController = Me.MainLayout
        Me.CloseButton.TabIndex = 7
        Me.CloseButton.TabStop = False
        Me.CloseButton.Text = "Chiudi"
        '
        'EndDateEdit
        '
        Me.EndDateEdit.EditValue = Nothing
        Me.EndDateEdit.Location = New System.Drawing.Point(384, 36)
        Me.EndDateEdit.Name = "dtDataFinale"
        Me.EndDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDateEdit.Size = New System.Drawing.Size(165, 20)
        Me.EndDateEdit.StyleController = Me.MainLayout
        Me.EndDateEdit.TabIndex = 6
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "Data richiesta"
        Me.ValidationProvider.SetValidationRule(Me.EndDateEdit, ConditionValidationRule1)
        '
        'StartDateEdit
        '
        Me.StartDateEdit.EditValue = Nothing
        Me.StartDateEdit.Location = New System.Drawing.Point(114, 36)
        Me.StartDateEdit.Name = "dtDataIniziale"
        Me.StartDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDateEdit.Size = New System.Drawing.Size(164, 20)
        Me.StartDateEdit.StyleController = Me.MainLayout
        Me.StartDateEdit.TabIndex = 5
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "Data richiesta"
        Me.ValidationProvider.SetValidationRule(Me.StartDateEdit, ConditionValidationRule2)
        '
        'SupplierLookUp
        '
        Me.SupplierLookUp.Location = New System.Drawing.Point(114, 12)
        Me.SupplierLookUp.Name = "seProduttore"
        Me.SupplierLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SupplierLookUp.Properties.DataSource = Me.Suppliers
        Me.SupplierLookUp.Properties.DisplayMember = "descrizione"
        Me.SupplierLookUp.Properties.NullText = "Seleziona produttore"
        Me.SupplierLookUp.Properties.ValueMember = "oid"
        Me.SupplierLookUp.Properties.View = Me.SupplierView
        Me.SupplierLookUp.Size = New System.Drawing.Size(435, 20)
        Me.SupplierLookUp.StyleController = Me.MainLayout
        Me.SupplierLookUp.TabIndex = 4
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "Produttore richiesto"
        Me.ValidationProvider.SetValidationRule(Me.SupplierLookUp, ConditionValidationRule3)
        '
        'Suppliers
        '
        Me.Suppliers.ObjectType = GetType(CALTEVEX.COM.dati.produttori)
        Me.Suppliers.Session = Me.Session
        '
        'Session
        '
        Me.Session.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session.TrackPropertiesModifications = False
        '
        'SupplierView
        '
        Me.SupplierView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.CodeColumn, Me.NameColumn, Me.TotalColumn})
        Me.SupplierView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.SupplierView.Name = "GridView1"
        Me.SupplierView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.SupplierView.OptionsView.ShowGroupPanel = False
        '
        'CodeColumn
        '
        Me.CodeColumn.FieldName = "oid"
        Me.CodeColumn.Name = "GridColumn1"
        Me.CodeColumn.Visible = True
        Me.CodeColumn.VisibleIndex = 0
        Me.CodeColumn.Width = 126
        '
        'NameColumn
        '
        Me.NameColumn.FieldName = "descrizione"
        Me.NameColumn.Name = "GridColumn2"
        Me.NameColumn.Visible = True
        Me.NameColumn.VisibleIndex = 1
        Me.NameColumn.Width = 1397
        '
        'TotalColumn
        '
        Me.TotalColumn.FieldName = "indirizzo"
        Me.TotalColumn.Name = "GridColumn3"
        Me.TotalColumn.Visible = True
        Me.TotalColumn.VisibleIndex = 2
        Me.TotalColumn.Width = 109
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Root"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SupplierItem, Me.StartDateItem, Me.EndDateItem, Me.CloseButtonItem, Me.PrintButtonItem, Me.GridItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Size = New System.Drawing.Size(561, 332)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'SupplierItem
        '
        Me.SupplierItem.Control = Me.SupplierLookUp
        Me.SupplierItem.CustomizationFormText = "Produttore"
        Me.SupplierItem.Location = New System.Drawing.Point(0, 0)
        Me.SupplierItem.Name = "LayoutControlItem2"
        Me.SupplierItem.Size = New System.Drawing.Size(541, 24)
        Me.SupplierItem.Text = "Produttore"
        Me.SupplierItem.TextSize = New System.Drawing.Size(99, 13)
        '
        'StartDateItem
        '
        Me.StartDateItem.Control = Me.StartDateEdit
        Me.StartDateItem.CustomizationFormText = "Data Iniziale"
        Me.StartDateItem.Location = New System.Drawing.Point(0, 24)
        Me.StartDateItem.Name = "LayoutControlItem3"
        Me.StartDateItem.Size = New System.Drawing.Size(270, 24)
        Me.StartDateItem.Text = "Data Iniziale"
        Me.StartDateItem.TextSize = New System.Drawing.Size(99, 13)
        '
        'EndDateItem
        '
        Me.EndDateItem.Control = Me.EndDateEdit
        Me.EndDateItem.CustomizationFormText = "Data Finale"
        Me.EndDateItem.Location = New System.Drawing.Point(270, 24)
        Me.EndDateItem.Name = "LayoutControlItem4"
        Me.EndDateItem.Size = New System.Drawing.Size(271, 24)
        Me.EndDateItem.Text = "Data Finale"
        Me.EndDateItem.TextSize = New System.Drawing.Size(99, 13)
        '
        'CloseButtonItem
        '
        Me.CloseButtonItem.Control = Me.CloseButton
        Me.CloseButtonItem.CustomizationFormText = "LayoutControlItem2"
        Me.CloseButtonItem.Location = New System.Drawing.Point(0, 270)
        Me.CloseButtonItem.Name = "LayoutControlItem2"
        Me.CloseButtonItem.Size = New System.Drawing.Size(270, 42)
        Me.CloseButtonItem.Text = "LayoutControlItem2"
        Me.CloseButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CloseButtonItem.TextToControlDistance = 0
        Me.CloseButtonItem.TextVisible = False
        '
        'PrintButtonItem
        '
        Me.PrintButtonItem.Control = Me.PrintButton
        Me.PrintButtonItem.CustomizationFormText = "LayoutControlItem3"
        Me.PrintButtonItem.Location = New System.Drawing.Point(270, 270)
        Me.PrintButtonItem.Name = "LayoutControlItem3"
        Me.PrintButtonItem.Size = New System.Drawing.Size(271, 42)
        Me.PrintButtonItem.Text = "LayoutControlItem3"
        Me.PrintButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.PrintButtonItem.TextToControlDistance = 0
        Me.PrintButtonItem.TextVisible = False
        '
        'ValidationProvider
        '
        '
        'ReportGrid
        '
        Me.ReportGrid.Location = New System.Drawing.Point(12, 76)
        Me.ReportGrid.MainView = Me.ReportView
        Me.ReportGrid.Name = "grd"
        Me.ReportGrid.Size = New System.Drawing.Size(537, 202)
        Me.ReportGrid.TabIndex = 9
        Me.ReportGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ReportView})
        '
        'ReportView
        '
        Me.ReportView.GridControl = Me.ReportGrid
        Me.ReportView.Name = "grdV"
        Me.ReportView.OptionsView.ShowGroupPanel = False
        '
        'GridItem
        '
        Me.GridItem.Control = Me.ReportGrid
        Me.GridItem.CustomizationFormText = "Lista documenti"
        Me.GridItem.Location = New System.Drawing.Point(0, 48)
        Me.GridItem.Name = "LayoutControlItem1"
        Me.GridItem.Size = New System.Drawing.Size(541, 222)
        Me.GridItem.Text = "Lista documenti"
        Me.GridItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.GridItem.TextSize = New System.Drawing.Size(99, 13)
        '
        'frmVendutoPerProduttore
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(561, 332)
        Me.Controls.Add(Me.MainLayout)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "frmVendutoPerProduttore"
        Me.Text = "Fatturato per produttore"
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayout.ResumeLayout(False)
        CType(Me.EndDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SupplierLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Suppliers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SupplierView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SupplierItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CloseButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReportGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReportView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainLayout As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EndDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents StartDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ValidationProvider As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents StartDateItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EndDateItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CloseButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PrintButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Session As DevExpress.Xpo.Session
    Friend WithEvents Suppliers As DevExpress.Xpo.XPCollection
    Friend WithEvents SupplierLookUp As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents SupplierView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents NameColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TotalColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ReportGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ReportView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SupplierItem As DevExpress.XtraLayout.LayoutControlItem
End Class
