<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustomEditLayout
    Inherits DevExpress.XtraLayout.Customization.UserCustomizationForm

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
    'Può essere modificata tramite Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LayoutControlMain = New DevExpress.XtraLayout.LayoutControl()
        Me.ResetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.HiddenItemsListControl = New DevExpress.XtraLayout.Customization.Controls.HiddenItemsList()
        Me.PropertyGridControl = New DevExpress.XtraLayout.Customization.Controls.CustomizationPropertyGrid()
        Me.ButtonsPanelControl = New DevExpress.XtraLayout.Customization.Controls.ButtonsPanel()
        Me.LayoutTreeViewControl = New DevExpress.XtraLayout.Customization.Controls.LayoutTreeView()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedGroup = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.HiddenItemsGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.HiddenItemsItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TreeViewGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TreeViewItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PropertyGridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.MainSplitterItem = New DevExpress.XtraLayout.SplitterItem()
        Me.ButtonsPanelItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TopEmptySpaceItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ResetButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControlMain.SuspendLayout()
        CType(Me.HiddenItemsListControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HiddenItemsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HiddenItemsItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TreeViewGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TreeViewItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PropertyGridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainSplitterItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonsPanelItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopEmptySpaceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResetButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControlMain
        '
        Me.LayoutControlMain.Controls.Add(Me.ResetButton)
        Me.LayoutControlMain.Controls.Add(Me.HiddenItemsListControl)
        Me.LayoutControlMain.Controls.Add(Me.PropertyGridControl)
        Me.LayoutControlMain.Controls.Add(Me.ButtonsPanelControl)
        Me.LayoutControlMain.Controls.Add(Me.LayoutTreeViewControl)
        Me.LayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlMain.Name = ResourceStringResolver.GetString(358643298)
        Me.LayoutControlMain.Root = Me.RootGroup
        Me.LayoutControlMain.Size = New System.Drawing.Size(584, 458)
        Me.LayoutControlMain.TabIndex = 0
        Me.LayoutControlMain.Text = ResourceStringResolver.GetString(358643298)
        '
        'ResetButton
        '
        Me.ResetButton.Image = CType(ImageResources.zxt, System.Drawing.Image)
        Me.ResetButton.Location = New System.Drawing.Point(484, 12)
        Me.ResetButton.Name = ResourceStringResolver.GetString(358829498)
        Me.ResetButton.Size = New System.Drawing.Size(88, 22)
        Me.ResetButton.StyleController = Me.LayoutControlMain
        Me.ResetButton.TabIndex = 1
        Me.ResetButton.Text = ResourceStringResolver.GetString(358635235)
        '
        'HiddenItemsListControl
        '
        Me.HiddenItemsListControl.Location = New System.Drawing.Point(24, 75)
        Me.HiddenItemsListControl.Name = ResourceStringResolver.GetString(358829485)
        Me.HiddenItemsListControl.Size = New System.Drawing.Size(300, 359)
        '
        'PropertyGridControl
        '
        Me.PropertyGridControl.Location = New System.Drawing.Point(345, 41)
        Me.PropertyGridControl.Name = ResourceStringResolver.GetString(358829444)
        Me.PropertyGridControl.Size = New System.Drawing.Size(227, 405)
        '
        'ButtonsPanelControl
        '
        Me.ButtonsPanelControl.Location = New System.Drawing.Point(12, 12)
        Me.ButtonsPanelControl.Name = ResourceStringResolver.GetString(358829541)
        Me.ButtonsPanelControl.Size = New System.Drawing.Size(100, 25)
        '
        'LayoutTreeViewControl
        '
        Me.LayoutTreeViewControl.Location = New System.Drawing.Point(24, 75)
        Me.LayoutTreeViewControl.Name = ResourceStringResolver.GetString(358829521)
        Me.LayoutTreeViewControl.Role = DevExpress.XtraLayout.Customization.Controls.TreeViewRoles.LayoutTree
        Me.LayoutTreeViewControl.ShowHiddenItemsInTreeView = True
        Me.LayoutTreeViewControl.Size = New System.Drawing.Size(300, 359)
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = ResourceStringResolver.GetString(358645110)
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedGroup, Me.PropertyGridItem, Me.MainSplitterItem, Me.ButtonsPanelItem, Me.TopEmptySpaceItem, Me.ResetButtonItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = ResourceStringResolver.GetString(358631559)
        Me.RootGroup.Size = New System.Drawing.Size(584, 458)
        Me.RootGroup.Text = ResourceStringResolver.GetString(358631559)
        Me.RootGroup.TextVisible = False
        '
        'TabbedGroup
        '
        Me.TabbedGroup.CustomizationFormText = ResourceStringResolver.GetString(358809292)
        Me.TabbedGroup.Location = New System.Drawing.Point(0, 29)
        Me.TabbedGroup.Name = ResourceStringResolver.GetString(358809292)
        Me.TabbedGroup.SelectedTabPage = Me.HiddenItemsGroup
        Me.TabbedGroup.SelectedTabPageIndex = 0
        Me.TabbedGroup.Size = New System.Drawing.Size(328, 409)
        Me.TabbedGroup.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.HiddenItemsGroup, Me.TreeViewGroup})
        Me.TabbedGroup.Text = ResourceStringResolver.GetString(358809292)
        '
        'HiddenItemsGroup
        '
        Me.HiddenItemsGroup.CustomizationFormText = ResourceStringResolver.GetString(358829515)
        Me.HiddenItemsGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.HiddenItemsItem})
        Me.HiddenItemsGroup.Location = New System.Drawing.Point(0, 0)
        Me.HiddenItemsGroup.Name = ResourceStringResolver.GetString(358639155)
        Me.HiddenItemsGroup.Size = New System.Drawing.Size(304, 363)
        Me.HiddenItemsGroup.Text = ResourceStringResolver.GetString(358829515)
        '
        'HiddenItemsItem
        '
        Me.HiddenItemsItem.Control = Me.HiddenItemsListControl
        Me.HiddenItemsItem.CustomizationFormText = ResourceStringResolver.GetString(358644922)
        Me.HiddenItemsItem.Location = New System.Drawing.Point(0, 0)
        Me.HiddenItemsItem.MinSize = New System.Drawing.Size(54, 4)
        Me.HiddenItemsItem.Name = ResourceStringResolver.GetString(358644922)
        Me.HiddenItemsItem.Size = New System.Drawing.Size(304, 363)
        Me.HiddenItemsItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.HiddenItemsItem.Text = ResourceStringResolver.GetString(358644922)
        Me.HiddenItemsItem.TextSize = New System.Drawing.Size(0, 0)
        Me.HiddenItemsItem.TextToControlDistance = 0
        Me.HiddenItemsItem.TextVisible = False
        '
        'TreeViewGroup
        '
        Me.TreeViewGroup.CustomizationFormText = ResourceStringResolver.GetString(358746363)
        Me.TreeViewGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TreeViewItem})
        Me.TreeViewGroup.Location = New System.Drawing.Point(0, 0)
        Me.TreeViewGroup.Name = ResourceStringResolver.GetString(358746363)
        Me.TreeViewGroup.Size = New System.Drawing.Size(304, 363)
        Me.TreeViewGroup.Text = ResourceStringResolver.GetString(358829347)
        '
        'TreeViewItem
        '
        Me.TreeViewItem.Control = Me.LayoutTreeViewControl
        Me.TreeViewItem.CustomizationFormText = ResourceStringResolver.GetString(358645061)
        Me.TreeViewItem.Location = New System.Drawing.Point(0, 0)
        Me.TreeViewItem.MinSize = New System.Drawing.Size(24, 24)
        Me.TreeViewItem.Name = ResourceStringResolver.GetString(358645061)
        Me.TreeViewItem.Size = New System.Drawing.Size(304, 363)
        Me.TreeViewItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.TreeViewItem.Text = ResourceStringResolver.GetString(358645061)
        Me.TreeViewItem.TextSize = New System.Drawing.Size(0, 0)
        Me.TreeViewItem.TextToControlDistance = 0
        Me.TreeViewItem.TextVisible = False
        '
        'PropertyGridItem
        '
        Me.PropertyGridItem.Control = Me.PropertyGridControl
        Me.PropertyGridItem.CustomizationFormText = ResourceStringResolver.GetString(358644883)
        Me.PropertyGridItem.Location = New System.Drawing.Point(333, 29)
        Me.PropertyGridItem.MinSize = New System.Drawing.Size(104, 24)
        Me.PropertyGridItem.Name = ResourceStringResolver.GetString(358644883)
        Me.PropertyGridItem.Size = New System.Drawing.Size(231, 409)
        Me.PropertyGridItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.PropertyGridItem.Text = ResourceStringResolver.GetString(358644883)
        Me.PropertyGridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.PropertyGridItem.TextToControlDistance = 0
        Me.PropertyGridItem.TextVisible = False
        '
        'MainSplitterItem
        '
        Me.MainSplitterItem.AllowHotTrack = True
        Me.MainSplitterItem.CustomizationFormText = ResourceStringResolver.GetString(358761997)
        Me.MainSplitterItem.Location = New System.Drawing.Point(328, 29)
        Me.MainSplitterItem.Name = ResourceStringResolver.GetString(358761997)
        Me.MainSplitterItem.Size = New System.Drawing.Size(5, 409)
        '
        'ButtonsPanelItem
        '
        Me.ButtonsPanelItem.Control = Me.ButtonsPanelControl
        Me.ButtonsPanelItem.CustomizationFormText = ResourceStringResolver.GetString(358645100)
        Me.ButtonsPanelItem.Location = New System.Drawing.Point(0, 0)
        Me.ButtonsPanelItem.Name = ResourceStringResolver.GetString(358645100)
        Me.ButtonsPanelItem.Size = New System.Drawing.Size(104, 29)
        Me.ButtonsPanelItem.Text = ResourceStringResolver.GetString(358645100)
        Me.ButtonsPanelItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ButtonsPanelItem.TextToControlDistance = 0
        Me.ButtonsPanelItem.TextVisible = False
        '
        'TopEmptySpaceItem
        '
        Me.TopEmptySpaceItem.AllowHotTrack = False
        Me.TopEmptySpaceItem.CustomizationFormText = ResourceStringResolver.GetString(358644756)
        Me.TopEmptySpaceItem.Image = CType(ImageResources.zxt, System.Drawing.Image)
        Me.TopEmptySpaceItem.Location = New System.Drawing.Point(104, 0)
        Me.TopEmptySpaceItem.Name = ResourceStringResolver.GetString(358644756)
        Me.TopEmptySpaceItem.Size = New System.Drawing.Size(368, 29)
        Me.TopEmptySpaceItem.Text = ResourceStringResolver.GetString(358644756)
        Me.TopEmptySpaceItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'ResetButtonItem
        '
        Me.ResetButtonItem.Control = Me.ResetButton
        Me.ResetButtonItem.CustomizationFormText = ResourceStringResolver.GetString(358644872)
        Me.ResetButtonItem.Location = New System.Drawing.Point(472, 0)
        Me.ResetButtonItem.Name = ResourceStringResolver.GetString(358644872)
        Me.ResetButtonItem.Size = New System.Drawing.Size(92, 29)
        Me.ResetButtonItem.Text = ResourceStringResolver.GetString(358644872)
        Me.ResetButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ResetButtonItem.TextToControlDistance = 0
        Me.ResetButtonItem.TextVisible = False
        '
        'frmCustomEditLayout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 458)
        Me.Controls.Add(Me.LayoutControlMain)
        Me.MinimumSize = New System.Drawing.Size(206, 107)
        Me.Name = ResourceStringResolver.GetString(358829332)
        Me.Text = ResourceStringResolver.GetString(358731297)
        CType(Me.LayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControlMain.ResumeLayout(False)
        CType(Me.HiddenItemsListControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HiddenItemsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HiddenItemsItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TreeViewGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TreeViewItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PropertyGridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainSplitterItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonsPanelItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopEmptySpaceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResetButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControlMain As DevExpress.XtraLayout.LayoutControl
    Private WithEvents ButtonsPanelControl As DevExpress.XtraLayout.Customization.Controls.ButtonsPanel
    Private WithEvents LayoutTreeViewControl As DevExpress.XtraLayout.Customization.Controls.LayoutTreeView
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ButtonsPanelItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TabbedGroup As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents TreeViewGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents TreeViewItem As DevExpress.XtraLayout.LayoutControlItem
    Private WithEvents HiddenItemsListControl As DevExpress.XtraLayout.Customization.Controls.HiddenItemsList
    Friend WithEvents ResetButton As DevExpress.XtraEditors.SimpleButton
    Private WithEvents PropertyGridControl As DevExpress.XtraLayout.Customization.Controls.CustomizationPropertyGrid
    Friend WithEvents HiddenItemsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents HiddenItemsItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PropertyGridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents MainSplitterItem As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents TopEmptySpaceItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ResetButtonItem As DevExpress.XtraLayout.LayoutControlItem
End Class
