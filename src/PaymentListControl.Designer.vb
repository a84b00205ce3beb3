<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PaymentListControl
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
            If paymentsData IsNot Nothing Then
                paymentsData.Dispose()
                paymentsData = Nothing
            End If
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.MainLayout = New DevExpress.XtraLayout.LayoutControl()
        Me.NewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.EditButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SearchBox = New DevExpress.XtraEditors.SearchControl()
        Me.PaymentsGrid = New DevExpress.XtraGrid.GridControl()
        Me.PaymentsGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.FirstColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SecondColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ThirdColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FourthColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FifthColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RegisterButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DetailLayout = New DevExpress.XtraLayout.LayoutControl()
        Me.DetailGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.DetailItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RegisterItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SearchItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EditItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.NewItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PaymentView = New DevExpress.Xpo.XPView(Me.components)
        Me.Session = New DevExpress.Xpo.Session(Me.components)
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayout.SuspendLayout()
        CType(Me.SearchBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentsGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetailLayout.SuspendLayout()
        CType(Me.DetailGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RegisterItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NewItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainLayout
        '
        Me.MainLayout.Controls.Add(Me.NewButton)
        Me.MainLayout.Controls.Add(Me.EditButton)
        Me.MainLayout.Controls.Add(Me.SearchBox)
        Me.MainLayout.Controls.Add(Me.RegisterButton)
        Me.MainLayout.Controls.Add(Me.DetailLayout)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(0, 0)
        Me.MainLayout.Name = ResourceStringResolver.GetString(358643298)
        Me.MainLayout.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1071, 332, 250, 350)
        Me.MainLayout.Root = Me.RootGroup
        Me.MainLayout.Size = New System.Drawing.Size(790, 411)
        Me.MainLayout.TabIndex = 0
        Me.MainLayout.Text = ResourceStringResolver.GetString(358643298)
        '
        'NewButton
        '
        Me.NewButton.Image = ImageResources.NewPaymentIcon
        Me.NewButton.Location = New System.Drawing.Point(177, 12)
        Me.NewButton.Name = ResourceStringResolver.GetString(359029452)
        Me.NewButton.Size = New System.Drawing.Size(152, 38)
        Me.NewButton.StyleController = Me.MainLayout
        ToolTipTitleItem1.Text = ResourceStringResolver.GetString(359029305)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = ResourceStringResolver.GetString(359029279)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.NewButton.SuperTip = SuperToolTip1
        Me.NewButton.TabIndex = 18
        Me.NewButton.Text = ResourceStringResolver.GetString(359029305)
        '
        'EditButton
        '
        Me.EditButton.Image = ImageResources.EditIcon
        Me.EditButton.Location = New System.Drawing.Point(333, 12)
        Me.EditButton.Name = ResourceStringResolver.GetString(359029347)
        Me.EditButton.Size = New System.Drawing.Size(117, 38)
        Me.EditButton.StyleController = Me.MainLayout
        ToolTipTitleItem2.Text = ResourceStringResolver.GetString(358919711)
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = ResourceStringResolver.GetString(359029343)
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.EditButton.SuperTip = SuperToolTip2
        Me.EditButton.TabIndex = 17
        Me.EditButton.Text = ResourceStringResolver.GetString(358750928)
        '
        'SearchBox
        '
        Me.SearchBox.Client = Me.PaymentsGrid
        Me.SearchBox.Location = New System.Drawing.Point(550, 12)
        Me.SearchBox.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SearchBox.MinimumSize = New System.Drawing.Size(0, 38)
        Me.SearchBox.Name = ResourceStringResolver.GetString(358634409)
        Me.SearchBox.Properties.Appearance.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358615222), 10.0!)
        Me.SearchBox.Properties.Appearance.Options.UseFont = True
        Me.SearchBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(48, DevExpress.XtraEditors.ImageLocation.MiddleLeft, ImageResources.ClearIcon, True, True), New DevExpress.XtraEditors.Repository.SearchButton(48, DevExpress.XtraEditors.ImageLocation.MiddleLeft, ImageResources.SearchIcon, True, True)})
        Me.SearchBox.Properties.Client = Me.PaymentsGrid
        Me.SearchBox.Properties.FindDelay = 1500
        Me.SearchBox.Properties.NullValuePrompt = ResourceStringResolver.GetString(358891877)
        Me.SearchBox.Size = New System.Drawing.Size(228, 27)
        Me.SearchBox.StyleController = Me.MainLayout
        Me.SearchBox.TabIndex = 16
        '
        'PaymentsGrid
        '
        Me.PaymentsGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.PaymentsGrid.Location = New System.Drawing.Point(12, 12)
        Me.PaymentsGrid.MainView = Me.PaymentsGridView
        Me.PaymentsGrid.Name = ResourceStringResolver.GetString(358725468)
        Me.PaymentsGrid.Size = New System.Drawing.Size(742, 321)
        Me.PaymentsGrid.TabIndex = 4
        Me.PaymentsGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.PaymentsGridView})
        '
        'PaymentsGridView
        '
        Me.PaymentsGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.FirstColumn, Me.SecondColumn, Me.ThirdColumn, Me.FourthColumn, Me.FifthColumn})
        Me.PaymentsGridView.GridControl = Me.PaymentsGrid
        Me.PaymentsGridView.Name = ResourceStringResolver.GetString(358725451)
        Me.PaymentsGridView.OptionsView.ShowFooter = True
        Me.PaymentsGridView.OptionsView.ShowGroupPanel = False
        '
        'FirstColumn
        '
        Me.FirstColumn.FieldName = ResourceStringResolver.GetString(358618925)
        Me.FirstColumn.Name = ResourceStringResolver.GetString(358901977)
        Me.FirstColumn.OptionsColumn.ReadOnly = True
        Me.FirstColumn.Visible = True
        Me.FirstColumn.VisibleIndex = 0
        Me.FirstColumn.Width = 90
        '
        'SecondColumn
        '
        Me.SecondColumn.FieldName = ResourceStringResolver.GetString(358744301)
        Me.SecondColumn.Name = ResourceStringResolver.GetString(358744117)
        Me.SecondColumn.OptionsColumn.ReadOnly = True
        Me.SecondColumn.Visible = True
        Me.SecondColumn.VisibleIndex = 1
        Me.SecondColumn.Width = 225
        '
        'ThirdColumn
        '
        Me.ThirdColumn.DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.ThirdColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ThirdColumn.FieldName = ResourceStringResolver.GetString(359029152)
        Me.ThirdColumn.Name = ResourceStringResolver.GetString(359029147)
        Me.ThirdColumn.OptionsColumn.ReadOnly = True
        Me.ThirdColumn.Visible = True
        Me.ThirdColumn.VisibleIndex = 2
        Me.ThirdColumn.Width = 134
        '
        'FourthColumn
        '
        Me.FourthColumn.DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.FourthColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.FourthColumn.FieldName = ResourceStringResolver.GetString(359029233)
        Me.FourthColumn.Name = ResourceStringResolver.GetString(359029206)
        Me.FourthColumn.OptionsColumn.ReadOnly = True
        Me.FourthColumn.Visible = True
        Me.FourthColumn.VisibleIndex = 3
        Me.FourthColumn.Width = 134
        '
        'FifthColumn
        '
        Me.FifthColumn.DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.FifthColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.FifthColumn.FieldName = ResourceStringResolver.GetString(359029194)
        Me.FifthColumn.Name = ResourceStringResolver.GetString(359029049)
        Me.FifthColumn.OptionsColumn.ReadOnly = True
        Me.FifthColumn.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, ResourceStringResolver.GetString(359029194), ResourceStringResolver.GetString(358724838))})
        Me.FifthColumn.Visible = True
        Me.FifthColumn.VisibleIndex = 4
        Me.FifthColumn.Width = 141
        '
        'RegisterButton
        '
        Me.RegisterButton.Image = ImageResources.RegisterIcon
        Me.RegisterButton.Location = New System.Drawing.Point(12, 12)
        Me.RegisterButton.Name = ResourceStringResolver.GetString(359029011)
        Me.RegisterButton.Size = New System.Drawing.Size(161, 38)
        Me.RegisterButton.StyleController = Me.MainLayout
        Me.RegisterButton.TabIndex = 5
        Me.RegisterButton.Text = ResourceStringResolver.GetString(359029006)
        '
        'DetailLayout
        '
        Me.DetailLayout.Controls.Add(Me.PaymentsGrid)
        Me.DetailLayout.Location = New System.Drawing.Point(12, 54)
        Me.DetailLayout.Name = ResourceStringResolver.GetString(358644406)
        Me.DetailLayout.Root = Me.DetailGroup
        Me.DetailLayout.Size = New System.Drawing.Size(766, 345)
        Me.DetailLayout.TabIndex = 4
        Me.DetailLayout.Text = ResourceStringResolver.GetString(358644406)
        '
        'DetailGroup
        '
        Me.DetailGroup.CustomizationFormText = ResourceStringResolver.GetString(358631559)
        Me.DetailGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.DetailGroup.GroupBordersVisible = False
        Me.DetailGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GridItem})
        Me.DetailGroup.Location = New System.Drawing.Point(0, 0)
        Me.DetailGroup.Name = ResourceStringResolver.GetString(358631559)
        Me.DetailGroup.Size = New System.Drawing.Size(766, 345)
        Me.DetailGroup.Text = ResourceStringResolver.GetString(358631559)
        Me.DetailGroup.TextVisible = False
        '
        'GridItem
        '
        Me.GridItem.Control = Me.PaymentsGrid
        Me.GridItem.CustomizationFormText = ResourceStringResolver.GetString(358645061)
        Me.GridItem.Location = New System.Drawing.Point(0, 0)
        Me.GridItem.Name = ResourceStringResolver.GetString(358645061)
        Me.GridItem.Size = New System.Drawing.Size(746, 325)
        Me.GridItem.Text = ResourceStringResolver.GetString(358645061)
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = ResourceStringResolver.GetString(358645110)
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.DetailItem, Me.RegisterItem, Me.SpacerItem, Me.SearchItem, Me.EditItem, Me.NewItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = ResourceStringResolver.GetString(358631559)
        Me.RootGroup.Size = New System.Drawing.Size(790, 411)
        Me.RootGroup.Text = ResourceStringResolver.GetString(358631559)
        Me.RootGroup.TextVisible = False
        '
        'DetailItem
        '
        Me.DetailItem.Control = Me.DetailLayout
        Me.DetailItem.CustomizationFormText = ResourceStringResolver.GetString(358645100)
        Me.DetailItem.Location = New System.Drawing.Point(0, 42)
        Me.DetailItem.Name = ResourceStringResolver.GetString(358645100)
        Me.DetailItem.Size = New System.Drawing.Size(770, 349)
        Me.DetailItem.Text = ResourceStringResolver.GetString(358645100)
        Me.DetailItem.TextSize = New System.Drawing.Size(0, 0)
        Me.DetailItem.TextToControlDistance = 0
        Me.DetailItem.TextVisible = False
        '
        'RegisterItem
        '
        Me.RegisterItem.Control = Me.RegisterButton
        Me.RegisterItem.CustomizationFormText = ResourceStringResolver.GetString(358644922)
        Me.RegisterItem.Location = New System.Drawing.Point(0, 0)
        Me.RegisterItem.Name = ResourceStringResolver.GetString(358644922)
        Me.RegisterItem.Size = New System.Drawing.Size(165, 42)
        Me.RegisterItem.Text = ResourceStringResolver.GetString(358644922)
        Me.RegisterItem.TextSize = New System.Drawing.Size(0, 0)
        Me.RegisterItem.TextToControlDistance = 0
        Me.RegisterItem.TextVisible = False
        '
        'SpacerItem
        '
        Me.SpacerItem.AllowHotTrack = False
        Me.SpacerItem.CustomizationFormText = ResourceStringResolver.GetString(358644756)
        Me.SpacerItem.Location = New System.Drawing.Point(442, 0)
        Me.SpacerItem.Name = ResourceStringResolver.GetString(358644756)
        Me.SpacerItem.Size = New System.Drawing.Size(96, 42)
        Me.SpacerItem.Text = ResourceStringResolver.GetString(358644756)
        Me.SpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'SearchItem
        '
        Me.SearchItem.Control = Me.SearchBox
        Me.SearchItem.CustomizationFormText = ResourceStringResolver.GetString(358644883)
        Me.SearchItem.Location = New System.Drawing.Point(538, 0)
        Me.SearchItem.Name = ResourceStringResolver.GetString(358644883)
        Me.SearchItem.Size = New System.Drawing.Size(232, 42)
        Me.SearchItem.Text = ResourceStringResolver.GetString(358644883)
        Me.SearchItem.TextSize = New System.Drawing.Size(0, 0)
        Me.SearchItem.TextToControlDistance = 0
        Me.SearchItem.TextVisible = False
        '
        'EditItem
        '
        Me.EditItem.Control = Me.EditButton
        Me.EditItem.CustomizationFormText = ResourceStringResolver.GetString(358644872)
        Me.EditItem.Location = New System.Drawing.Point(321, 0)
        Me.EditItem.Name = ResourceStringResolver.GetString(358644872)
        Me.EditItem.Size = New System.Drawing.Size(121, 42)
        Me.EditItem.Text = ResourceStringResolver.GetString(358644872)
        Me.EditItem.TextSize = New System.Drawing.Size(0, 0)
        Me.EditItem.TextToControlDistance = 0
        Me.EditItem.TextVisible = False
        '
        'NewItem
        '
        Me.NewItem.Control = Me.NewButton
        Me.NewItem.CustomizationFormText = ResourceStringResolver.GetString(358644961)
        Me.NewItem.Location = New System.Drawing.Point(165, 0)
        Me.NewItem.Name = ResourceStringResolver.GetString(358644961)
        Me.NewItem.Size = New System.Drawing.Size(156, 42)
        Me.NewItem.Text = ResourceStringResolver.GetString(358644961)
        Me.NewItem.TextSize = New System.Drawing.Size(0, 0)
        Me.NewItem.TextToControlDistance = 0
        Me.NewItem.TextVisible = False
        '
        'PaymentView
        '
        Me.PaymentView.ObjectType = GetType(ClientSummary)
        Me.PaymentView.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358618925), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358901951), False, True), New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358744301), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358901998), False, True), New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(359029152), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(359029092), False, True), New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(359029233), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(359029085), False, True), New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(359029194), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(359028912), False, True)})
        Me.PaymentView.Session = Me.Session
        '
        'Session
        '
        Me.Session.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session.TrackPropertiesModifications = False
        '
        'PaymentListControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.MainLayout)
        Me.Name = ResourceStringResolver.GetString(358615135)
        Me.Size = New System.Drawing.Size(790, 411)
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayout.ResumeLayout(False)
        CType(Me.SearchBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaymentsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaymentsGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailLayout.ResumeLayout(False)
        CType(Me.DetailGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RegisterItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NewItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaymentView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MainLayout As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents Session As DevExpress.Xpo.Session
    Friend WithEvents PaymentView As DevExpress.Xpo.XPView
    Friend WithEvents DetailLayout As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents PaymentsGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents PaymentsGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents FirstColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SecondColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ThirdColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FourthColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FifthColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DetailGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DetailItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents RegisterButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RegisterItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Public WithEvents SearchBox As DevExpress.XtraEditors.SearchControl
    Friend WithEvents SearchItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EditButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EditItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents NewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents NewItem As DevExpress.XtraLayout.LayoutControlItem
End Class
