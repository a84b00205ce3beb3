<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SupplierImportWizard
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
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.WizardControl = New DevExpress.XtraWizard.WizardControl()
        Me.WelcomePage = New DevExpress.XtraWizard.WelcomeWizardPage()
        Me.SupplierPage = New DevExpress.XtraWizard.WizardPage()
        Me.SupplierLayout = New DevExpress.XtraLayout.LayoutControl()
        Me.SupplierLookUp = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.Suppliers = New DevExpress.Xpo.XPCollection(Me.components)
        Me.Session = New DevExpress.Xpo.Session(Me.components)
        Me.SupplierGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SupplierIdColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SupplierNameColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ProducerLookUp = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.Producers = New DevExpress.Xpo.XPCollection(Me.components)
        Me.ProducerGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ProducerCodeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ProducerNameColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ProducerDetailColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ProducerItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SupplierItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CompletionPage = New DevExpress.XtraWizard.CompletionWizardPage()
        Me.FilePage = New DevExpress.XtraWizard.WizardPage()
        Me.FileLayout = New DevExpress.XtraLayout.LayoutControl()
        Me.FileEdit = New DevExpress.XtraEditors.ButtonEdit()
        Me.FileRootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.FileItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ValidationProvider = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        CType(Me.WizardControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardControl.SuspendLayout()
        Me.SupplierPage.SuspendLayout()
        CType(Me.SupplierLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SupplierLayout.SuspendLayout()
        CType(Me.SupplierLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Suppliers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SupplierGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProducerLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Producers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProducerGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProducerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SupplierItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilePage.SuspendLayout()
        CType(Me.FileLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FileLayout.SuspendLayout()
        CType(Me.FileEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FileRootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FileItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'WizardControl
        '
        Me.WizardControl.CancelText = ResourceStringResolver.GetString(358632549)
        Me.WizardControl.Controls.Add(Me.WelcomePage)
        Me.WizardControl.Controls.Add(Me.SupplierPage)
        Me.WizardControl.Controls.Add(Me.CompletionPage)
        Me.WizardControl.Controls.Add(Me.FilePage)
        Me.WizardControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardControl.FinishText = ResourceStringResolver.GetString(359032013)
        Me.WizardControl.Location = New System.Drawing.Point(0, 0)
        Me.WizardControl.Name = ResourceStringResolver.GetString(358632382)
        Me.WizardControl.NextText = ResourceStringResolver.GetString(358632363)
        Me.WizardControl.Pages.AddRange(New DevExpress.XtraWizard.BaseWizardPage() {Me.WelcomePage, Me.SupplierPage, Me.FilePage, Me.CompletionPage})
        Me.WizardControl.PreviousText = ResourceStringResolver.GetString(358632347)
        Me.WizardControl.Size = New System.Drawing.Size(744, 468)
        Me.WizardControl.Text = ResourceStringResolver.GetString(358884205)
        '
        'WelcomePage
        '
        Me.WelcomePage.IntroductionText = ResourceStringResolver.GetString(359031840)
        Me.WelcomePage.Name = ResourceStringResolver.GetString(358632071)
        Me.WelcomePage.ProceedText = ResourceStringResolver.GetString(359031881)
        Me.WelcomePage.Size = New System.Drawing.Size(527, 335)
        Me.WelcomePage.Text = ResourceStringResolver.GetString(359031697)
        '
        'SupplierPage
        '
        Me.SupplierPage.Controls.Add(Me.SupplierLayout)
        Me.SupplierPage.DescriptionText = ResourceStringResolver.GetString(359031790)
        Me.SupplierPage.Name = ResourceStringResolver.GetString(358632049)
        Me.SupplierPage.Size = New System.Drawing.Size(712, 323)
        Me.SupplierPage.Text = ResourceStringResolver.GetString(359031589)
        '
        'SupplierLayout
        '
        Me.SupplierLayout.Controls.Add(Me.SupplierLookUp)
        Me.SupplierLayout.Controls.Add(Me.ProducerLookUp)
        Me.SupplierLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SupplierLayout.Location = New System.Drawing.Point(0, 0)
        Me.SupplierLayout.Name = ResourceStringResolver.GetString(358643298)
        Me.SupplierLayout.Root = Me.RootGroup
        Me.SupplierLayout.Size = New System.Drawing.Size(712, 323)
        Me.SupplierLayout.TabIndex = 0
        Me.SupplierLayout.Text = ResourceStringResolver.GetString(358643298)
        '
        'SupplierLookUp
        '
        Me.SupplierLookUp.Location = New System.Drawing.Point(12, 68)
        Me.SupplierLookUp.Name = ResourceStringResolver.GetString(359031668)
        Me.SupplierLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SupplierLookUp.Properties.DataSource = Me.Suppliers
        Me.SupplierLookUp.Properties.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.SupplierLookUp.Properties.ValueMember = ResourceStringResolver.GetString(358632925)
        Me.SupplierLookUp.Properties.View = Me.SupplierGridView
        Me.SupplierLookUp.Size = New System.Drawing.Size(688, 20)
        Me.SupplierLookUp.StyleController = Me.SupplierLayout
        Me.SupplierLookUp.TabIndex = 5
        Me.SupplierLookUp.Visible = False
        '
        'Suppliers
        '
        Me.Suppliers.ObjectType = GetType(CALTEVEX.COM.dati.fornitore)
        Me.Suppliers.Session = Me.Session
        '
        'Session
        '
        Me.Session.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session.TrackPropertiesModifications = False
        '
        'SupplierGridView
        '
        Me.SupplierGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.SupplierIdColumn, Me.SupplierNameColumn})
        Me.SupplierGridView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.SupplierGridView.Name = ResourceStringResolver.GetString(359031651)
        Me.SupplierGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.SupplierGridView.OptionsView.ShowGroupPanel = False
        '
        'SupplierIdColumn
        '
        Me.SupplierIdColumn.FieldName = ResourceStringResolver.GetString(358632925)
        Me.SupplierIdColumn.Name = ResourceStringResolver.GetString(358961319)
        Me.SupplierIdColumn.Visible = True
        Me.SupplierIdColumn.VisibleIndex = 0
        '
        'SupplierNameColumn
        '
        Me.SupplierNameColumn.FieldName = ResourceStringResolver.GetString(358618943)
        Me.SupplierNameColumn.Name = ResourceStringResolver.GetString(358755257)
        Me.SupplierNameColumn.Visible = True
        Me.SupplierNameColumn.VisibleIndex = 1
        '
        'ProducerLookUp
        '
        Me.ProducerLookUp.Location = New System.Drawing.Point(12, 28)
        Me.ProducerLookUp.Name = ResourceStringResolver.GetString(358891198)
        Me.ProducerLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ProducerLookUp.Properties.DataSource = Me.Producers
        Me.ProducerLookUp.Properties.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.ProducerLookUp.Properties.NullText = ResourceStringResolver.GetString(358805658)
        Me.ProducerLookUp.Properties.ValueMember = ResourceStringResolver.GetString(358619135)
        Me.ProducerLookUp.Properties.View = Me.ProducerGridView
        Me.ProducerLookUp.Size = New System.Drawing.Size(688, 20)
        Me.ProducerLookUp.StyleController = Me.SupplierLayout
        Me.ProducerLookUp.TabIndex = 4
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = ResourceStringResolver.GetString(358854334)
        Me.ValidationProvider.SetValidationRule(Me.ProducerLookUp, ConditionValidationRule1)
        '
        'Producers
        '
        Me.Producers.ObjectType = GetType(CALTEVEX.COM.dati.produttori)
        Me.Producers.Session = Me.Session
        '
        'ProducerGridView
        '
        Me.ProducerGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ProducerCodeColumn, Me.ProducerNameColumn, Me.ProducerDetailColumn})
        Me.ProducerGridView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.ProducerGridView.Name = ResourceStringResolver.GetString(358799744)
        Me.ProducerGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.ProducerGridView.OptionsView.ShowGroupPanel = False
        Me.ProducerGridView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.ProducerCodeColumn, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ProducerCodeColumn
        '
        Me.ProducerCodeColumn.FieldName = ResourceStringResolver.GetString(358632942)
        Me.ProducerCodeColumn.Name = ResourceStringResolver.GetString(358755214)
        Me.ProducerCodeColumn.Visible = True
        Me.ProducerCodeColumn.VisibleIndex = 0
        Me.ProducerCodeColumn.Width = 177
        '
        'ProducerNameColumn
        '
        Me.ProducerNameColumn.FieldName = ResourceStringResolver.GetString(358618943)
        Me.ProducerNameColumn.Name = ResourceStringResolver.GetString(358725335)
        Me.ProducerNameColumn.Visible = True
        Me.ProducerNameColumn.VisibleIndex = 1
        Me.ProducerNameColumn.Width = 765
        '
        'ProducerDetailColumn
        '
        Me.ProducerDetailColumn.FieldName = ResourceStringResolver.GetString(358725206)
        Me.ProducerDetailColumn.Name = ResourceStringResolver.GetString(358755320)
        Me.ProducerDetailColumn.Visible = True
        Me.ProducerDetailColumn.VisibleIndex = 2
        Me.ProducerDetailColumn.Width = 272
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = ResourceStringResolver.GetString(358645110)
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ProducerItem, Me.SupplierItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = ResourceStringResolver.GetString(358645110)
        Me.RootGroup.Size = New System.Drawing.Size(712, 323)
        Me.RootGroup.Text = ResourceStringResolver.GetString(358645110)
        Me.RootGroup.TextVisible = False
        '
        'ProducerItem
        '
        Me.ProducerItem.Control = Me.ProducerLookUp
        Me.ProducerItem.CustomizationFormText = ResourceStringResolver.GetString(358725158)
        Me.ProducerItem.Location = New System.Drawing.Point(0, 0)
        Me.ProducerItem.Name = ResourceStringResolver.GetString(358645100)
        Me.ProducerItem.Size = New System.Drawing.Size(692, 40)
        Me.ProducerItem.Text = ResourceStringResolver.GetString(358725158)
        Me.ProducerItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.ProducerItem.TextSize = New System.Drawing.Size(52, 13)
        '
        'SupplierItem
        '
        Me.SupplierItem.Control = Me.SupplierLookUp
        Me.SupplierItem.CustomizationFormText = ResourceStringResolver.GetString(358724340)
        Me.SupplierItem.Location = New System.Drawing.Point(0, 40)
        Me.SupplierItem.Name = ResourceStringResolver.GetString(358645061)
        Me.SupplierItem.Size = New System.Drawing.Size(692, 263)
        Me.SupplierItem.Text = ResourceStringResolver.GetString(358724340)
        Me.SupplierItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.SupplierItem.TextSize = New System.Drawing.Size(52, 13)
        Me.SupplierItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'CompletionPage
        '
        Me.CompletionPage.FinishText = ResourceStringResolver.GetString(359031623)
        Me.CompletionPage.Name = ResourceStringResolver.GetString(358643487)
        Me.CompletionPage.ProceedText = ResourceStringResolver.GetString(359031464)
        Me.CompletionPage.Size = New System.Drawing.Size(527, 335)
        Me.CompletionPage.Text = ResourceStringResolver.GetString(358868091)
        '
        'FilePage
        '
        Me.FilePage.Controls.Add(Me.FileLayout)
        Me.FilePage.DescriptionText = ResourceStringResolver.GetString(359031520)
        Me.FilePage.Name = ResourceStringResolver.GetString(358643241)
        Me.FilePage.Size = New System.Drawing.Size(712, 323)
        Me.FilePage.Text = ResourceStringResolver.GetString(358867140)
        '
        'FileLayout
        '
        Me.FileLayout.Controls.Add(Me.FileEdit)
        Me.FileLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FileLayout.Location = New System.Drawing.Point(0, 0)
        Me.FileLayout.Name = ResourceStringResolver.GetString(358644406)
        Me.FileLayout.Root = Me.FileRootGroup
        Me.FileLayout.Size = New System.Drawing.Size(712, 323)
        Me.FileLayout.TabIndex = 0
        Me.FileLayout.Text = ResourceStringResolver.GetString(358644406)
        '
        'FileEdit
        '
        Me.FileEdit.Location = New System.Drawing.Point(12, 12)
        Me.FileEdit.Name = ResourceStringResolver.GetString(359031499)
        Me.FileEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.FileEdit.Size = New System.Drawing.Size(688, 20)
        Me.FileEdit.StyleController = Me.FileLayout
        Me.FileEdit.TabIndex = 4
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = ResourceStringResolver.GetString(358867140)
        Me.ValidationProvider.SetValidationRule(Me.FileEdit, ConditionValidationRule2)
        '
        'FileRootGroup
        '
        Me.FileRootGroup.CustomizationFormText = ResourceStringResolver.GetString(358631559)
        Me.FileRootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.FileRootGroup.GroupBordersVisible = False
        Me.FileRootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.FileItem, Me.SpacerItem})
        Me.FileRootGroup.Location = New System.Drawing.Point(0, 0)
        Me.FileRootGroup.Name = ResourceStringResolver.GetString(358631559)
        Me.FileRootGroup.Size = New System.Drawing.Size(712, 323)
        Me.FileRootGroup.Text = ResourceStringResolver.GetString(358631559)
        Me.FileRootGroup.TextVisible = False
        '
        'FileItem
        '
        Me.FileItem.Control = Me.FileEdit
        Me.FileItem.CustomizationFormText = ResourceStringResolver.GetString(358644922)
        Me.FileItem.Location = New System.Drawing.Point(0, 0)
        Me.FileItem.Name = ResourceStringResolver.GetString(358644922)
        Me.FileItem.Size = New System.Drawing.Size(692, 24)
        Me.FileItem.Text = ResourceStringResolver.GetString(358644922)
        Me.FileItem.TextSize = New System.Drawing.Size(0, 0)
        Me.FileItem.TextToControlDistance = 0
        Me.FileItem.TextVisible = False
        '
        'SpacerItem
        '
        Me.SpacerItem.AllowHotTrack = False
        Me.SpacerItem.CustomizationFormText = ResourceStringResolver.GetString(358644756)
        Me.SpacerItem.Location = New System.Drawing.Point(0, 24)
        Me.SpacerItem.Name = ResourceStringResolver.GetString(358644756)
        Me.SpacerItem.Size = New System.Drawing.Size(692, 279)
        Me.SpacerItem.Text = ResourceStringResolver.GetString(358644756)
        Me.SpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.FileName = ResourceStringResolver.GetString(358867428)
        '
        'SupplierImportWizard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(744, 468)
        Me.Controls.Add(Me.WizardControl)
        Me.Name = ResourceStringResolver.GetString(359031353)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ResourceStringResolver.GetString(359031337)
        CType(Me.WizardControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardControl.ResumeLayout(False)
        Me.SupplierPage.ResumeLayout(False)
        CType(Me.SupplierLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SupplierLayout.ResumeLayout(False)
        CType(Me.SupplierLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Suppliers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SupplierGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProducerLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Producers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProducerGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProducerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SupplierItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilePage.ResumeLayout(False)
        CType(Me.FileLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FileLayout.ResumeLayout(False)
        CType(Me.FileEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FileRootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FileItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents WizardControl As DevExpress.XtraWizard.WizardControl
    Friend WithEvents WelcomePage As DevExpress.XtraWizard.WelcomeWizardPage
    Friend WithEvents SupplierPage As DevExpress.XtraWizard.WizardPage
    Friend WithEvents CompletionPage As DevExpress.XtraWizard.CompletionWizardPage
    Friend WithEvents SupplierLayout As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents ProducerLookUp As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents ProducerGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ProducerItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Session As DevExpress.Xpo.Session
    Friend WithEvents Producers As DevExpress.Xpo.XPCollection
    Friend WithEvents SupplierLookUp As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents SupplierGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SupplierItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Suppliers As DevExpress.Xpo.XPCollection
    Friend WithEvents SupplierIdColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SupplierNameColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ProducerCodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ProducerNameColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ProducerDetailColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ValidationProvider As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents FilePage As DevExpress.XtraWizard.WizardPage
    Friend WithEvents FileLayout As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents FileEdit As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents FileRootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents FileItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
End Class
