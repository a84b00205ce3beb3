<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial NotInheritable Class InvoiceIssueForm
    Inherits MainForm

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Me.DetailView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.KeyColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ClientNameColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DescriptionColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TotalColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CodeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.UnboundTotalColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DocumentGrid = New DevExpress.XtraGrid.GridControl()
        Me.DocumentView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.DocumentNumberColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DateColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.AmountColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.StatusColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LockedColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MainLayout = New DevExpress.XtraLayout.LayoutControl()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ConfirmButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CustomerLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LookUpItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ConfirmItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CancelItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.DetailView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocumentGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocumentView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayout.SuspendLayout()
        CType(Me.CustomerLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ConfirmItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DetailView
        '
        Me.DetailView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.KeyColumn, Me.ClientNameColumn, Me.DescriptionColumn, Me.TotalColumn, Me.CodeColumn, Me.UnboundTotalColumn})
        Me.DetailView.GridControl = Me.DocumentGrid
        Me.DetailView.Name = ResourceStringResolver.GetString(358744908)
        Me.DetailView.OptionsView.ShowGroupPanel = False
        '
        'KeyColumn
        '
        Me.KeyColumn.Caption = ResourceStringResolver.GetString(358735814)
        Me.KeyColumn.FieldName = ResourceStringResolver.GetString(358646766)
        Me.KeyColumn.Name = ResourceStringResolver.GetString(358735814)
        '
        'ClientNameColumn
        '
        Me.ClientNameColumn.Caption = ResourceStringResolver.GetString(358859575)
        Me.ClientNameColumn.FieldName = ResourceStringResolver.GetString(358744751)
        Me.ClientNameColumn.Name = ResourceStringResolver.GetString(358760850)
        Me.ClientNameColumn.Visible = True
        Me.ClientNameColumn.VisibleIndex = 0
        Me.ClientNameColumn.Width = 116
        '
        'DescriptionColumn
        '
        Me.DescriptionColumn.FieldName = ResourceStringResolver.GetString(358618943)
        Me.DescriptionColumn.Name = ResourceStringResolver.GetString(358799811)
        Me.DescriptionColumn.Visible = True
        Me.DescriptionColumn.VisibleIndex = 1
        Me.DescriptionColumn.Width = 521
        '
        'TotalColumn
        '
        Me.TotalColumn.Caption = ResourceStringResolver.GetString(358859576)
        Me.TotalColumn.DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.TotalColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TotalColumn.FieldName = ResourceStringResolver.GetString(358730682)
        Me.TotalColumn.Name = ResourceStringResolver.GetString(358766380)
        Me.TotalColumn.Visible = True
        Me.TotalColumn.VisibleIndex = 2
        '
        'CodeColumn
        '
        Me.CodeColumn.Caption = ResourceStringResolver.GetString(358741827)
        Me.CodeColumn.FieldName = ResourceStringResolver.GetString(358741827)
        Me.CodeColumn.Name = ResourceStringResolver.GetString(358799648)
        Me.CodeColumn.Visible = True
        Me.CodeColumn.VisibleIndex = 3
        '
        'UnboundTotalColumn
        '
        Me.UnboundTotalColumn.Caption = ResourceStringResolver.GetString(358730698)
        Me.UnboundTotalColumn.DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.UnboundTotalColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.UnboundTotalColumn.FieldName = ResourceStringResolver.GetString(358793629)
        Me.UnboundTotalColumn.Name = ResourceStringResolver.GetString(358793629)
        Me.UnboundTotalColumn.UnboundExpression = ResourceStringResolver.GetString(358859540)
        Me.UnboundTotalColumn.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.UnboundTotalColumn.Visible = True
        Me.UnboundTotalColumn.VisibleIndex = 4
        '
        'DocumentGrid
        '
        Me.DocumentGrid.Cursor = System.Windows.Forms.Cursors.Default
        GridLevelNode1.LevelTemplate = Me.DetailView
        GridLevelNode1.RelationName = ResourceStringResolver.GetString(358744652)
        Me.DocumentGrid.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.DocumentGrid.Location = New System.Drawing.Point(12, 36)
        Me.DocumentGrid.MainView = Me.DocumentView
        Me.DocumentGrid.Name = ResourceStringResolver.GetString(358725468)
        Me.DocumentGrid.ShowOnlyPredefinedDetails = True
        Me.DocumentGrid.Size = New System.Drawing.Size(655, 252)
        Me.DocumentGrid.TabIndex = 5
        Me.DocumentGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.DocumentView, Me.DetailView})
        '
        'DocumentView
        '
        Me.DocumentView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.DocumentNumberColumn, Me.DateColumn, Me.AmountColumn, Me.StatusColumn, Me.LockedColumn})
        Me.DocumentView.GridControl = Me.DocumentGrid
        Me.DocumentView.Name = ResourceStringResolver.GetString(358725451)
        Me.DocumentView.OptionsView.ShowGroupPanel = False
        '
        'DocumentNumberColumn
        '
        Me.DocumentNumberColumn.FieldName = ResourceStringResolver.GetString(358744472)
        Me.DocumentNumberColumn.Name = ResourceStringResolver.GetString(358744461)
        Me.DocumentNumberColumn.Visible = True
        Me.DocumentNumberColumn.VisibleIndex = 0
        Me.DocumentNumberColumn.Width = 94
        '
        'DateColumn
        '
        Me.DateColumn.FieldName = ResourceStringResolver.GetString(358744227)
        Me.DateColumn.Name = ResourceStringResolver.GetString(358744213)
        Me.DateColumn.Visible = True
        Me.DateColumn.VisibleIndex = 2
        Me.DateColumn.Width = 99
        '
        'AmountColumn
        '
        Me.AmountColumn.DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.AmountColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.AmountColumn.FieldName = ResourceStringResolver.GetString(358744510)
        Me.AmountColumn.Name = ResourceStringResolver.GetString(358744329)
        Me.AmountColumn.Visible = True
        Me.AmountColumn.VisibleIndex = 3
        Me.AmountColumn.Width = 161
        '
        'StatusColumn
        '
        Me.StatusColumn.FieldName = ResourceStringResolver.GetString(358744418)
        Me.StatusColumn.Name = ResourceStringResolver.GetString(358744410)
        Me.StatusColumn.Visible = True
        Me.StatusColumn.VisibleIndex = 4
        Me.StatusColumn.Width = 172
        '
        'LockedColumn
        '
        Me.LockedColumn.FieldName = ResourceStringResolver.GetString(358659900)
        Me.LockedColumn.Name = ResourceStringResolver.GetString(358744241)
        Me.LockedColumn.OptionsColumn.ReadOnly = True
        Me.LockedColumn.Visible = True
        Me.LockedColumn.VisibleIndex = 1
        Me.LockedColumn.Width = 111
        '
        'MainLayout
        '
        Me.MainLayout.Controls.Add(Me.CancelButton)
        Me.MainLayout.Controls.Add(Me.ConfirmButton)
        Me.MainLayout.Controls.Add(Me.DocumentGrid)
        Me.MainLayout.Controls.Add(Me.CustomerLookUp)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(0, 0)
        Me.MainLayout.Name = ResourceStringResolver.GetString(358643298)
        Me.MainLayout.Root = Me.RootGroup
        Me.MainLayout.Size = New System.Drawing.Size(679, 342)
        Me.MainLayout.TabIndex = 0
        Me.MainLayout.Text = ResourceStringResolver.GetString(358643298)
        '
        'CancelButton
        '
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Image = ImageResources.CancelIcon
        Me.CancelButton.Location = New System.Drawing.Point(12, 292)
        Me.CancelButton.Name = ResourceStringResolver.GetString(358826173)
        Me.CancelButton.Size = New System.Drawing.Size(326, 38)
        Me.CancelButton.StyleController = Me.MainLayout
        Me.CancelButton.TabIndex = 7
        Me.CancelButton.Text = ResourceStringResolver.GetString(358632549)
        '
        'ConfirmButton
        '
        Me.ConfirmButton.Image = ImageResources.OkIcon
        Me.ConfirmButton.Location = New System.Drawing.Point(342, 292)
        Me.ConfirmButton.Name = ResourceStringResolver.GetString(358800094)
        Me.ConfirmButton.Size = New System.Drawing.Size(325, 38)
        Me.ConfirmButton.StyleController = Me.MainLayout
        Me.ConfirmButton.TabIndex = 6
        Me.ConfirmButton.Text = ResourceStringResolver.GetString(358671877)
        '
        'CustomerLookUp
        '
        Me.CustomerLookUp.Location = New System.Drawing.Point(48, 12)
        Me.CustomerLookUp.Name = ResourceStringResolver.GetString(358799938)
        Me.CustomerLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CustomerLookUp.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618925), ResourceStringResolver.GetString(358766362), 54, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358744301), ResourceStringResolver.GetString(358833352), 100, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.CustomerLookUp.Properties.DisplayMember = ResourceStringResolver.GetString(358744301)
        Me.CustomerLookUp.Properties.NullText = ResourceStringResolver.GetString(358799777)
        Me.CustomerLookUp.Properties.ValueMember = ResourceStringResolver.GetString(358619135)
        Me.CustomerLookUp.Size = New System.Drawing.Size(619, 20)
        Me.CustomerLookUp.StyleController = Me.MainLayout
        Me.CustomerLookUp.TabIndex = 4
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = ResourceStringResolver.GetString(358645110)
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LookUpItem, Me.GridItem, Me.ConfirmItem, Me.CancelItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = ResourceStringResolver.GetString(358645110)
        Me.RootGroup.Size = New System.Drawing.Size(679, 342)
        Me.RootGroup.Text = ResourceStringResolver.GetString(358645110)
        Me.RootGroup.TextVisible = False
        '
        'LookUpItem
        '
        Me.LookUpItem.Control = Me.CustomerLookUp
        Me.LookUpItem.CustomizationFormText = ResourceStringResolver.GetString(358710736)
        Me.LookUpItem.Location = New System.Drawing.Point(0, 0)
        Me.LookUpItem.Name = ResourceStringResolver.GetString(358645100)
        Me.LookUpItem.Size = New System.Drawing.Size(659, 24)
        Me.LookUpItem.Text = ResourceStringResolver.GetString(358710736)
        Me.LookUpItem.TextSize = New System.Drawing.Size(33, 13)
        '
        'GridItem
        '
        Me.GridItem.Control = Me.DocumentGrid
        Me.GridItem.CustomizationFormText = ResourceStringResolver.GetString(358645061)
        Me.GridItem.Location = New System.Drawing.Point(0, 24)
        Me.GridItem.Name = ResourceStringResolver.GetString(358645061)
        Me.GridItem.Size = New System.Drawing.Size(659, 256)
        Me.GridItem.Text = ResourceStringResolver.GetString(358645061)
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'ConfirmItem
        '
        Me.ConfirmItem.Control = Me.ConfirmButton
        Me.ConfirmItem.CustomizationFormText = ResourceStringResolver.GetString(358644922)
        Me.ConfirmItem.Location = New System.Drawing.Point(330, 280)
        Me.ConfirmItem.Name = ResourceStringResolver.GetString(358644922)
        Me.ConfirmItem.Size = New System.Drawing.Size(329, 42)
        Me.ConfirmItem.Text = ResourceStringResolver.GetString(358644922)
        Me.ConfirmItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ConfirmItem.TextToControlDistance = 0
        Me.ConfirmItem.TextVisible = False
        '
        'CancelItem
        '
        Me.CancelItem.Control = Me.CancelButton
        Me.CancelItem.CustomizationFormText = ResourceStringResolver.GetString(358644883)
        Me.CancelItem.Location = New System.Drawing.Point(0, 280)
        Me.CancelItem.Name = ResourceStringResolver.GetString(358644883)
        Me.CancelItem.Size = New System.Drawing.Size(330, 42)
        Me.CancelItem.Text = ResourceStringResolver.GetString(358644883)
        Me.CancelItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelItem.TextToControlDistance = 0
        Me.CancelItem.TextVisible = False
        '
        'InvoiceIssueForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.ClientSize = New System.Drawing.Size(679, 342)
        Me.Controls.Add(Me.MainLayout)
        Me.Name = ResourceStringResolver.GetString(358859638)
        Me.Text = ResourceStringResolver.GetString(358758508)
        CType(Me.DetailView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocumentGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocumentView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayout.ResumeLayout(False)
        CType(Me.CustomerLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ConfirmItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MainLayout As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents CustomerLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LookUpItem As DevExpress.XtraLayout.LayoutControlItem
    Friend Shadows WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ConfirmButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DocumentGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents DocumentView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DocumentNumberColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DateColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents AmountColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents StatusColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LockedColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ConfirmItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CancelItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DetailView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents KeyColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ClientNameColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DescriptionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TotalColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents UnboundTotalColumn As DevExpress.XtraGrid.Columns.GridColumn
End Class
