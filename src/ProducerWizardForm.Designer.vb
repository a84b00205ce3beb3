<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class ProducerWizardForm
    Inherits MainForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.WizardControl = New DevExpress.XtraWizard.WizardControl()
        Me.WelcomePage = New DevExpress.XtraWizard.WelcomeWizardPage()
        Me.SelectPage = New DevExpress.XtraWizard.WizardPage()
        Me.SelectPanel = New System.Windows.Forms.Panel()
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.ProducerLookUp = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.ProducerCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.Session = New DevExpress.Xpo.Session(Me.components)
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.NameColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CodeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DetailColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LayoutRoot = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LookUpItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ChoiceGroup = New DevExpress.XtraEditors.RadioGroup()
        Me.CompletionPage = New DevExpress.XtraWizard.CompletionWizardPage()
        CType(Me.WizardControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardControl.SuspendLayout()
        Me.SelectPage.SuspendLayout()
        Me.SelectPanel.SuspendLayout()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.ProducerLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProducerCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChoiceGroup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'WizardControl
        '
        Me.WizardControl.CancelText = ResourceStringResolver.GetString(358632549)
        Me.WizardControl.Controls.Add(Me.WelcomePage)
        Me.WizardControl.Controls.Add(Me.SelectPage)
        Me.WizardControl.Controls.Add(Me.CompletionPage)
        Me.WizardControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardControl.FinishText = ResourceStringResolver.GetString(358632535)
        Me.WizardControl.Location = New System.Drawing.Point(0, 0)
        Me.WizardControl.Name = ResourceStringResolver.GetString(358632382)
        Me.WizardControl.NextText = ResourceStringResolver.GetString(358632363)
        Me.WizardControl.Pages.AddRange(New DevExpress.XtraWizard.BaseWizardPage() {Me.WelcomePage, Me.SelectPage, Me.CompletionPage})
        Me.WizardControl.PreviousText = ResourceStringResolver.GetString(358632347)
        Me.WizardControl.Size = New System.Drawing.Size(630, 445)
        Me.WizardControl.Text = ResourceStringResolver.GetString(358887547)
        '
        'WelcomePage
        '
        Me.WelcomePage.IntroductionText = ResourceStringResolver.GetString(358887517)
        Me.WelcomePage.Name = ResourceStringResolver.GetString(358632071)
        Me.WelcomePage.ProceedText = ResourceStringResolver.GetString(358891459)
        Me.WelcomePage.Size = New System.Drawing.Size(413, 312)
        Me.WelcomePage.Text = ResourceStringResolver.GetString(358891305)
        '
        'SelectPage
        '
        Me.SelectPage.Controls.Add(Me.SelectPanel)
        Me.SelectPage.Controls.Add(Me.ChoiceGroup)
        Me.SelectPage.DescriptionText = ResourceStringResolver.GetString(358891276)
        Me.SelectPage.Name = ResourceStringResolver.GetString(358632049)
        Me.SelectPage.Size = New System.Drawing.Size(598, 300)
        Me.SelectPage.Text = ResourceStringResolver.GetString(358891348)
        '
        'SelectPanel
        '
        Me.SelectPanel.Controls.Add(Me.LayoutControl)
        Me.SelectPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SelectPanel.Location = New System.Drawing.Point(0, 84)
        Me.SelectPanel.Name = ResourceStringResolver.GetString(358891341)
        Me.SelectPanel.Size = New System.Drawing.Size(598, 216)
        Me.SelectPanel.TabIndex = 1
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.ProducerLookUp)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = ResourceStringResolver.GetString(358643298)
        Me.LayoutControl.Root = Me.LayoutRoot
        Me.LayoutControl.Size = New System.Drawing.Size(598, 216)
        Me.LayoutControl.TabIndex = 1
        Me.LayoutControl.Text = ResourceStringResolver.GetString(358643298)
        '
        'ProducerLookUp
        '
        Me.ProducerLookUp.Enabled = False
        Me.ProducerLookUp.Location = New System.Drawing.Point(12, 28)
        Me.ProducerLookUp.Name = ResourceStringResolver.GetString(358891198)
        Me.ProducerLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ProducerLookUp.Properties.DataSource = Me.ProducerCollection
        Me.ProducerLookUp.Properties.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.ProducerLookUp.Properties.NullText = ResourceStringResolver.GetString(358891178)
        Me.ProducerLookUp.Properties.ValueMember = ResourceStringResolver.GetString(358619135)
        Me.ProducerLookUp.Properties.View = Me.GridView
        Me.ProducerLookUp.Size = New System.Drawing.Size(574, 20)
        Me.ProducerLookUp.StyleController = Me.LayoutControl
        Me.ProducerLookUp.TabIndex = 0
        '
        'ProducerCollection
        '
        Me.ProducerCollection.ObjectType = GetType(CALTEVEX.COM.dati.produttori)
        Me.ProducerCollection.Session = Me.Session
        '
        'Session
        '
        Me.Session.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session.TrackPropertiesModifications = False
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.NameColumn, Me.CodeColumn, Me.DetailColumn})
        Me.GridView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView.Name = ResourceStringResolver.GetString(358799744)
        Me.GridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'NameColumn
        '
        Me.NameColumn.FieldName = ResourceStringResolver.GetString(358618943)
        Me.NameColumn.Name = ResourceStringResolver.GetString(358725335)
        Me.NameColumn.Visible = True
        Me.NameColumn.VisibleIndex = 1
        Me.NameColumn.Width = 889
        '
        'CodeColumn
        '
        Me.CodeColumn.FieldName = ResourceStringResolver.GetString(358632942)
        Me.CodeColumn.Name = ResourceStringResolver.GetString(358755214)
        Me.CodeColumn.Visible = True
        Me.CodeColumn.VisibleIndex = 0
        Me.CodeColumn.Width = 156
        '
        'DetailColumn
        '
        Me.DetailColumn.FieldName = ResourceStringResolver.GetString(358725206)
        Me.DetailColumn.Name = ResourceStringResolver.GetString(358755320)
        Me.DetailColumn.Visible = True
        Me.DetailColumn.VisibleIndex = 2
        Me.DetailColumn.Width = 169
        '
        'LayoutRoot
        '
        Me.LayoutRoot.CustomizationFormText = ResourceStringResolver.GetString(358645110)
        Me.LayoutRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutRoot.GroupBordersVisible = False
        Me.LayoutRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LookUpItem})
        Me.LayoutRoot.Location = New System.Drawing.Point(0, 0)
        Me.LayoutRoot.Name = ResourceStringResolver.GetString(358645110)
        Me.LayoutRoot.Size = New System.Drawing.Size(598, 216)
        Me.LayoutRoot.Text = ResourceStringResolver.GetString(358645110)
        Me.LayoutRoot.TextVisible = False
        '
        'LookUpItem
        '
        Me.LookUpItem.Control = Me.ProducerLookUp
        Me.LookUpItem.CustomizationFormText = ResourceStringResolver.GetString(358725158)
        Me.LookUpItem.Location = New System.Drawing.Point(0, 0)
        Me.LookUpItem.Name = ResourceStringResolver.GetString(358645100)
        Me.LookUpItem.Size = New System.Drawing.Size(578, 196)
        Me.LookUpItem.Text = ResourceStringResolver.GetString(358725158)
        Me.LookUpItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.LookUpItem.TextSize = New System.Drawing.Size(52, 13)
        '
        'ChoiceGroup
        '
        Me.ChoiceGroup.Dock = System.Windows.Forms.DockStyle.Top
        Me.ChoiceGroup.EditValue = ResourceStringResolver.GetString(358640600)
        Me.ChoiceGroup.Location = New System.Drawing.Point(0, 0)
        Me.ChoiceGroup.Name = ResourceStringResolver.GetString(358891144)
        Me.ChoiceGroup.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(ResourceStringResolver.GetString(358640600), ResourceStringResolver.GetString(358887429)), New DevExpress.XtraEditors.Controls.RadioGroupItem(ResourceStringResolver.GetString(358647485), ResourceStringResolver.GetString(358891232))})
        Me.ChoiceGroup.Size = New System.Drawing.Size(598, 84)
        Me.ChoiceGroup.TabIndex = 0
        '
        'CompletionPage
        '
        Me.CompletionPage.FinishText = ResourceStringResolver.GetString(358891229)
        Me.CompletionPage.Name = ResourceStringResolver.GetString(358643487)
        Me.CompletionPage.ProceedText = ResourceStringResolver.GetString(358891106)
        Me.CompletionPage.Size = New System.Drawing.Size(413, 312)
        Me.CompletionPage.Text = ResourceStringResolver.GetString(358868091)
        '
        'ProducerWizardForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.ClientSize = New System.Drawing.Size(630, 445)
        Me.Controls.Add(Me.WizardControl)
        Me.Name = ResourceStringResolver.GetString(358890917)
        Me.SetAutoMaximized(True)
        Me.Text = ResourceStringResolver.GetString(358890907)
        CType(Me.WizardControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardControl.ResumeLayout(False)
        Me.SelectPage.ResumeLayout(False)
        Me.SelectPanel.ResumeLayout(False)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.ProducerLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProducerCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChoiceGroup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents WizardControl As DevExpress.XtraWizard.WizardControl
    Friend WithEvents WelcomePage As DevExpress.XtraWizard.WelcomeWizardPage
    Friend WithEvents SelectPage As DevExpress.XtraWizard.WizardPage
    Friend WithEvents CompletionPage As DevExpress.XtraWizard.CompletionWizardPage
    Friend WithEvents ChoiceGroup As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents SelectPanel As System.Windows.Forms.Panel
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents ProducerLookUp As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutRoot As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LookUpItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Session As DevExpress.Xpo.Session
    Friend WithEvents ProducerCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents NameColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DetailColumn As DevExpress.XtraGrid.Columns.GridColumn
End Class
