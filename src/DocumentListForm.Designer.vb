<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DocumentListForm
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
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Me.DetailView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.TitleColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.IdColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.NameColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.AmountColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TaxAmountColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.NetAmountColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DiscountColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CurrencyColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ApprovalColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RemarksColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.Documents = New DevExpress.Xpo.XPCollection(Me.components)
        Me.Session = New DevExpress.Xpo.Session(Me.components)
        Me.MasterView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.KeyColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.NumberColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SeriesColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DateColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.StatusColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TotalColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CustomerColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DescriptionColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ReferenceColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.NotesColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.PrintButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelDialogButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CancelItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.OkItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PrintItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.DetailView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Documents, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MasterView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OkItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DetailView
        '
        Me.DetailView.ChildGridLevelName = ResourceStringResolver.GetString(358758850)
        Me.DetailView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.TitleColumn, Me.IdColumn, Me.NameColumn, Me.AmountColumn, Me.TaxAmountColumn, Me.NetAmountColumn, Me.DiscountColumn, Me.CurrencyColumn, Me.ApprovalColumn, Me.RemarksColumn})
        Me.DetailView.GridControl = Me.GridControl
        Me.DetailView.Name = ResourceStringResolver.GetString(358744908)
        Me.DetailView.OptionsBehavior.Editable = False
        Me.DetailView.OptionsBehavior.ReadOnly = True
        Me.DetailView.OptionsView.ShowGroupPanel = False
        '
        'TitleColumn
        '
        Me.TitleColumn.Caption = ResourceStringResolver.GetString(358735814)
        Me.TitleColumn.FieldName = ResourceStringResolver.GetString(358646766)
        Me.TitleColumn.Name = ResourceStringResolver.GetString(358744764)
        '
        'IdColumn
        '
        Me.IdColumn.Caption = ResourceStringResolver.GetString(358735668)
        Me.IdColumn.FieldName = ResourceStringResolver.GetString(358744751)
        Me.IdColumn.Name = ResourceStringResolver.GetString(358735814)
        Me.IdColumn.Visible = True
        Me.IdColumn.VisibleIndex = 0
        '
        'NameColumn
        '
        Me.NameColumn.Caption = ResourceStringResolver.GetString(358682754)
        Me.NameColumn.FieldName = ResourceStringResolver.GetString(358618943)
        Me.NameColumn.Name = ResourceStringResolver.GetString(358760850)
        Me.NameColumn.Visible = True
        Me.NameColumn.VisibleIndex = 1
        '
        'AmountColumn
        '
        Me.AmountColumn.Caption = ResourceStringResolver.GetString(358924438)
        Me.AmountColumn.DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.AmountColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.AmountColumn.FieldName = ResourceStringResolver.GetString(358730424)
        Me.AmountColumn.Name = ResourceStringResolver.GetString(358766380)
        '
        'TaxAmountColumn
        '
        Me.TaxAmountColumn.Caption = ResourceStringResolver.GetString(358730487)
        Me.TaxAmountColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TaxAmountColumn.FieldName = ResourceStringResolver.GetString(358705618)
        Me.TaxAmountColumn.Name = ResourceStringResolver.GetString(358799648)
        Me.TaxAmountColumn.Visible = True
        Me.TaxAmountColumn.VisibleIndex = 2
        '
        'NetAmountColumn
        '
        Me.NetAmountColumn.Caption = ResourceStringResolver.GetString(358730822)
        Me.NetAmountColumn.DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.NetAmountColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.NetAmountColumn.FieldName = ResourceStringResolver.GetString(358730682)
        Me.NetAmountColumn.Name = ResourceStringResolver.GetString(358793629)
        Me.NetAmountColumn.Visible = True
        Me.NetAmountColumn.VisibleIndex = 4
        '
        'DiscountColumn
        '
        Me.DiscountColumn.Caption = ResourceStringResolver.GetString(358741827)
        Me.DiscountColumn.FieldName = ResourceStringResolver.GetString(358741827)
        Me.DiscountColumn.Name = ResourceStringResolver.GetString(358744781)
        Me.DiscountColumn.Visible = True
        Me.DiscountColumn.VisibleIndex = 3
        '
        'CurrencyColumn
        '
        Me.CurrencyColumn.Caption = ResourceStringResolver.GetString(358744601)
        Me.CurrencyColumn.FieldName = ResourceStringResolver.GetString(358619090)
        Me.CurrencyColumn.Name = ResourceStringResolver.GetString(358744584)
        Me.CurrencyColumn.Visible = True
        Me.CurrencyColumn.VisibleIndex = 5
        '
        'ApprovalColumn
        '
        Me.ApprovalColumn.Caption = ResourceStringResolver.GetString(358838414)
        Me.ApprovalColumn.FieldName = ResourceStringResolver.GetString(358806391)
        Me.ApprovalColumn.Name = ResourceStringResolver.GetString(358856893)
        Me.ApprovalColumn.Visible = True
        Me.ApprovalColumn.VisibleIndex = 6
        '
        'RemarksColumn
        '
        Me.RemarksColumn.Caption = ResourceStringResolver.GetString(358924534)
        Me.RemarksColumn.FieldName = ResourceStringResolver.GetString(358744682)
        Me.RemarksColumn.Name = ResourceStringResolver.GetString(358924518)
        Me.RemarksColumn.Visible = True
        Me.RemarksColumn.VisibleIndex = 7
        '
        'GridControl
        '
        Me.GridControl.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControl.DataSource = Me.Documents
        GridLevelNode1.LevelTemplate = Me.DetailView
        GridLevelNode1.RelationName = ResourceStringResolver.GetString(358744652)
        Me.GridControl.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.GridControl.Location = New System.Drawing.Point(12, 54)
        Me.GridControl.MainView = Me.MasterView
        Me.GridControl.Name = ResourceStringResolver.GetString(358725468)
        Me.GridControl.ShowOnlyPredefinedDetails = True
        Me.GridControl.Size = New System.Drawing.Size(915, 234)
        Me.GridControl.TabIndex = 4
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.MasterView, Me.DetailView})
        '
        'Documents
        '
        Me.Documents.LoadingEnabled = False
        Me.Documents.ObjectType = GetType(CALTEVEX.COM.dati.docTes)
        Me.Documents.Session = Me.Session
        '
        'Session
        '
        Me.Session.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session.TrackPropertiesModifications = False
        '
        'MasterView
        '
        Me.MasterView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.KeyColumn, Me.NumberColumn, Me.SeriesColumn, Me.DateColumn, Me.StatusColumn, Me.TotalColumn, Me.CustomerColumn, Me.DescriptionColumn, Me.ReferenceColumn, Me.NotesColumn})
        Me.MasterView.GridControl = Me.GridControl
        Me.MasterView.Name = ResourceStringResolver.GetString(358725451)
        Me.MasterView.OptionsBehavior.ReadOnly = True
        Me.MasterView.OptionsView.ShowGroupPanel = False
        '
        'KeyColumn
        '
        Me.KeyColumn.FieldName = ResourceStringResolver.GetString(358659900)
        Me.KeyColumn.Name = ResourceStringResolver.GetString(358744241)
        Me.KeyColumn.OptionsColumn.ReadOnly = True
        Me.KeyColumn.Width = 49
        '
        'NumberColumn
        '
        Me.NumberColumn.FieldName = ResourceStringResolver.GetString(358744472)
        Me.NumberColumn.Name = ResourceStringResolver.GetString(358744461)
        Me.NumberColumn.Visible = True
        Me.NumberColumn.VisibleIndex = 0
        Me.NumberColumn.Width = 74
        '
        'SeriesColumn
        '
        Me.SeriesColumn.FieldName = ResourceStringResolver.GetString(358744227)
        Me.SeriesColumn.Name = ResourceStringResolver.GetString(358744213)
        Me.SeriesColumn.Visible = True
        Me.SeriesColumn.VisibleIndex = 1
        Me.SeriesColumn.Width = 74
        '
        'DateColumn
        '
        Me.DateColumn.FieldName = ResourceStringResolver.GetString(358744549)
        Me.DateColumn.Name = ResourceStringResolver.GetString(358744535)
        Me.DateColumn.Visible = True
        Me.DateColumn.VisibleIndex = 3
        Me.DateColumn.Width = 65
        '
        'StatusColumn
        '
        Me.StatusColumn.FieldName = ResourceStringResolver.GetString(358744355)
        Me.StatusColumn.Name = ResourceStringResolver.GetString(358744340)
        '
        'TotalColumn
        '
        Me.TotalColumn.DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.TotalColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TotalColumn.FieldName = ResourceStringResolver.GetString(358744510)
        Me.TotalColumn.Name = ResourceStringResolver.GetString(358744329)
        Me.TotalColumn.Visible = True
        Me.TotalColumn.VisibleIndex = 4
        Me.TotalColumn.Width = 74
        '
        'CustomerColumn
        '
        Me.CustomerColumn.FieldName = ResourceStringResolver.GetString(358744418)
        Me.CustomerColumn.Name = ResourceStringResolver.GetString(358744410)
        Me.CustomerColumn.Visible = True
        Me.CustomerColumn.VisibleIndex = 5
        Me.CustomerColumn.Width = 146
        '
        'DescriptionColumn
        '
        Me.DescriptionColumn.Caption = ResourceStringResolver.GetString(358710736)
        Me.DescriptionColumn.FieldName = ResourceStringResolver.GetString(358924502)
        Me.DescriptionColumn.Name = ResourceStringResolver.GetString(358799811)
        Me.DescriptionColumn.Visible = True
        Me.DescriptionColumn.VisibleIndex = 2
        Me.DescriptionColumn.Width = 154
        '
        'ReferenceColumn
        '
        Me.ReferenceColumn.FieldName = ResourceStringResolver.GetString(358900283)
        Me.ReferenceColumn.Name = ResourceStringResolver.GetString(358853172)
        Me.ReferenceColumn.Visible = True
        Me.ReferenceColumn.VisibleIndex = 6
        Me.ReferenceColumn.Width = 49
        '
        'NotesColumn
        '
        Me.NotesColumn.Caption = ResourceStringResolver.GetString(358744150)
        Me.NotesColumn.FieldName = ResourceStringResolver.GetString(358924489)
        Me.NotesColumn.Name = ResourceStringResolver.GetString(358818249)
        Me.NotesColumn.Visible = True
        Me.NotesColumn.VisibleIndex = 7
        Me.NotesColumn.Width = 49
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.PrintButton)
        Me.LayoutControl.Controls.Add(Me.OkButton)
        Me.LayoutControl.Controls.Add(Me.CancelDialogButton)
        Me.LayoutControl.Controls.Add(Me.GridControl)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = ResourceStringResolver.GetString(358643298)
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(981, 168, 250, 350)
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(939, 342)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = ResourceStringResolver.GetString(358643298)
        '
        'PrintButton
        '
        Me.PrintButton.Image = ImageResources.aaeg
        Me.PrintButton.Location = New System.Drawing.Point(12, 12)
        Me.PrintButton.Name = ResourceStringResolver.GetString(358763377)
        Me.PrintButton.Size = New System.Drawing.Size(113, 38)
        Me.PrintButton.StyleController = Me.LayoutControl
        Me.PrintButton.TabIndex = 7
        Me.PrintButton.Text = ResourceStringResolver.GetString(358746517)
        '
        'OkButton
        '
        Me.OkButton.Image = ImageResources.OkIcon
        Me.OkButton.Location = New System.Drawing.Point(471, 292)
        Me.OkButton.Name = ResourceStringResolver.GetString(358826173)
        Me.OkButton.Size = New System.Drawing.Size(456, 38)
        Me.OkButton.StyleController = Me.LayoutControl
        Me.OkButton.TabIndex = 6
        Me.OkButton.Text = ResourceStringResolver.GetString(358653535)
        '
        'CancelDialogButton
        '
        Me.CancelDialogButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelDialogButton.Image = ImageResources.CancelIcon
        Me.CancelDialogButton.Location = New System.Drawing.Point(12, 292)
        Me.CancelDialogButton.Name = ResourceStringResolver.GetString(358728440)
        Me.CancelDialogButton.Size = New System.Drawing.Size(455, 38)
        Me.CancelDialogButton.StyleController = Me.LayoutControl
        Me.CancelDialogButton.TabIndex = 5
        Me.CancelDialogButton.Text = ResourceStringResolver.GetString(358632549)
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = ResourceStringResolver.GetString(358645110)
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GridItem, Me.CancelItem, Me.OkItem, Me.PrintItem, Me.SpacerItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = ResourceStringResolver.GetString(358631559)
        Me.RootGroup.Size = New System.Drawing.Size(939, 342)
        Me.RootGroup.Text = ResourceStringResolver.GetString(358631559)
        Me.RootGroup.TextVisible = False
        '
        'GridItem
        '
        Me.GridItem.Control = Me.GridControl
        Me.GridItem.CustomizationFormText = ResourceStringResolver.GetString(358645100)
        Me.GridItem.Location = New System.Drawing.Point(0, 42)
        Me.GridItem.Name = ResourceStringResolver.GetString(358645100)
        Me.GridItem.Size = New System.Drawing.Size(919, 238)
        Me.GridItem.Text = ResourceStringResolver.GetString(358645100)
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'CancelItem
        '
        Me.CancelItem.Control = Me.CancelDialogButton
        Me.CancelItem.CustomizationFormText = ResourceStringResolver.GetString(358645061)
        Me.CancelItem.Location = New System.Drawing.Point(0, 280)
        Me.CancelItem.Name = ResourceStringResolver.GetString(358645061)
        Me.CancelItem.Size = New System.Drawing.Size(459, 42)
        Me.CancelItem.Text = ResourceStringResolver.GetString(358645061)
        Me.CancelItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelItem.TextToControlDistance = 0
        Me.CancelItem.TextVisible = False
        '
        'OkItem
        '
        Me.OkItem.Control = Me.OkButton
        Me.OkItem.CustomizationFormText = ResourceStringResolver.GetString(358644922)
        Me.OkItem.Location = New System.Drawing.Point(459, 280)
        Me.OkItem.Name = ResourceStringResolver.GetString(358644922)
        Me.OkItem.Size = New System.Drawing.Size(460, 42)
        Me.OkItem.Text = ResourceStringResolver.GetString(358644922)
        Me.OkItem.TextSize = New System.Drawing.Size(0, 0)
        Me.OkItem.TextToControlDistance = 0
        Me.OkItem.TextVisible = False
        '
        'PrintItem
        '
        Me.PrintItem.Control = Me.PrintButton
        Me.PrintItem.CustomizationFormText = ResourceStringResolver.GetString(358644883)
        Me.PrintItem.Location = New System.Drawing.Point(0, 0)
        Me.PrintItem.Name = ResourceStringResolver.GetString(358644883)
        Me.PrintItem.Size = New System.Drawing.Size(117, 42)
        Me.PrintItem.Text = ResourceStringResolver.GetString(358644883)
        Me.PrintItem.TextSize = New System.Drawing.Size(0, 0)
        Me.PrintItem.TextToControlDistance = 0
        Me.PrintItem.TextVisible = False
        '
        'SpacerItem
        '
        Me.SpacerItem.AllowHotTrack = False
        Me.SpacerItem.CustomizationFormText = ResourceStringResolver.GetString(358644756)
        Me.SpacerItem.Location = New System.Drawing.Point(117, 0)
        Me.SpacerItem.Name = ResourceStringResolver.GetString(358644756)
        Me.SpacerItem.Size = New System.Drawing.Size(802, 42)
        Me.SpacerItem.Text = ResourceStringResolver.GetString(358644756)
        Me.SpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'DocumentListForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(939, 342)
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = ResourceStringResolver.GetString(358924345)
        Me.Text = ResourceStringResolver.GetString(358924319)
        CType(Me.DetailView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Documents, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MasterView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OkItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents Session As DevExpress.Xpo.Session
    Friend WithEvents Documents As DevExpress.Xpo.XPCollection
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelDialogButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents MasterView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents KeyColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents NumberColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SeriesColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DateColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents StatusColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TotalColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CustomerColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DescriptionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ReferenceColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents NotesColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CancelItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OkItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PrintItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents DetailView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TitleColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents IdColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents NameColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents AmountColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TaxAmountColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents NetAmountColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DiscountColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CurrencyColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ApprovalColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RemarksColumn As DevExpress.XtraGrid.Columns.GridColumn
End Class
