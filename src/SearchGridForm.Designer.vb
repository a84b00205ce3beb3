<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SearchGridForm
    Inherits PageHostControl

    'Component overrides dispose method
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

        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.SearchControl = New DevExpress.XtraEditors.SearchControl()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.RightButton = New DevExpress.XtraEditors.SimpleButton()
        Me.MiddleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LeftButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LeftButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.MiddleButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RightButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SearchItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.GetDataSession(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.SearchControl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MiddleButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.SearchControl)
        Me.LayoutControl.Controls.Add(Me.GridControl)
        Me.LayoutControl.Controls.Add(Me.RightButton)
        Me.LayoutControl.Controls.Add(Me.MiddleButton)
        Me.LayoutControl.Controls.Add(Me.LeftButton)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LayoutControl.Name = ResourceStringResolver.GetString(358643298)
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(833, 301, 250, 350)
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(707, 424)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = ResourceStringResolver.GetString(358643298)
        '
        'SearchControl
        '
        Me.SearchControl.Client = Me.GridControl
        Me.SearchControl.Location = New System.Drawing.Point(491, 12)
        Me.SearchControl.Name = ResourceStringResolver.GetString(358634409)
        Me.SearchControl.Properties.Appearance.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), 10.0!)
        Me.SearchControl.Properties.Appearance.Options.UseFont = True
        Me.SearchControl.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Repository.SearchButton(-1, DevExpress.XtraEditors.ImageLocation.MiddleCenter, CType(ImageResources.aafq, System.Drawing.Image), False, True)})
        Me.SearchControl.Properties.FindDelay = 300
        Me.SearchControl.Size = New System.Drawing.Size(204, 24)
        Me.SearchControl.StyleController = Me.LayoutControl
        Me.SearchControl.TabIndex = 8
        '
        'GridControl
        '
        Me.GridControl.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControl.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl.Location = New System.Drawing.Point(12, 54)
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl.Name = ResourceStringResolver.GetString(358725468)
        Me.GridControl.Size = New System.Drawing.Size(683, 358)
        Me.GridControl.TabIndex = 7
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.Name = ResourceStringResolver.GetString(358725451)
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'RightButton
        '
        Me.RightButton.Appearance.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), 10.0!)
        Me.RightButton.Appearance.Options.UseFont = True
        Me.RightButton.Image = CType(ImageResources.aagw, System.Drawing.Image)
        Me.RightButton.Location = New System.Drawing.Point(308, 12)
        Me.RightButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RightButton.Name = ResourceStringResolver.GetString(358826222)
        Me.RightButton.Size = New System.Drawing.Size(145, 38)
        Me.RightButton.StyleController = Me.LayoutControl
        ToolTipItem1.Text = ResourceStringResolver.GetString(358982068)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.RightButton.SuperTip = SuperToolTip1
        Me.RightButton.TabIndex = 6
        Me.RightButton.Text = ResourceStringResolver.GetString(358757637)
        '
        'MiddleButton
        '
        Me.MiddleButton.Appearance.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), 10.0!)
        Me.MiddleButton.Appearance.Options.UseFont = True
        Me.MiddleButton.Image = CType(ImageResources.aadv, System.Drawing.Image)
        Me.MiddleButton.Location = New System.Drawing.Point(170, 12)
        Me.MiddleButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MiddleButton.Name = ResourceStringResolver.GetString(358988371)
        Me.MiddleButton.Size = New System.Drawing.Size(134, 38)
        Me.MiddleButton.StyleController = Me.LayoutControl
        ToolTipItem2.Text = ResourceStringResolver.GetString(358982037)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.MiddleButton.SuperTip = SuperToolTip2
        Me.MiddleButton.TabIndex = 5
        Me.MiddleButton.Text = ResourceStringResolver.GetString(358758363)
        '
        'LeftButton
        '
        Me.LeftButton.Appearance.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), 10.0!)
        Me.LeftButton.Appearance.Options.UseFont = True
        Me.LeftButton.Image = CType(ImageResources.aaec, System.Drawing.Image)
        Me.LeftButton.Location = New System.Drawing.Point(12, 12)
        Me.LeftButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LeftButton.Name = ResourceStringResolver.GetString(358982131)
        Me.LeftButton.Size = New System.Drawing.Size(154, 38)
        Me.LeftButton.StyleController = Me.LayoutControl
        ToolTipItem3.Text = ResourceStringResolver.GetString(358982115)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.LeftButton.SuperTip = SuperToolTip3
        Me.LeftButton.TabIndex = 4
        Me.LeftButton.Text = ResourceStringResolver.GetString(358982082)
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = ResourceStringResolver.GetString(358631559)
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LeftButtonItem, Me.MiddleButtonItem, Me.RightButtonItem, Me.GridItem, Me.SpacerItem, Me.SearchItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = ResourceStringResolver.GetString(358631559)
        Me.RootGroup.Size = New System.Drawing.Size(707, 424)
        Me.RootGroup.Text = ResourceStringResolver.GetString(358631559)
        Me.RootGroup.TextVisible = False
        '
        'LeftButtonItem
        '
        Me.LeftButtonItem.Control = Me.LeftButton
        Me.LeftButtonItem.CustomizationFormText = ResourceStringResolver.GetString(358981942)
        Me.LeftButtonItem.Location = New System.Drawing.Point(0, 0)
        Me.LeftButtonItem.Name = ResourceStringResolver.GetString(358981942)
        Me.LeftButtonItem.Size = New System.Drawing.Size(158, 42)
        Me.LeftButtonItem.Text = ResourceStringResolver.GetString(358981942)
        Me.LeftButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.LeftButtonItem.TextToControlDistance = 0
        Me.LeftButtonItem.TextVisible = False
        '
        'MiddleButtonItem
        '
        Me.MiddleButtonItem.Control = Me.MiddleButton
        Me.MiddleButtonItem.CustomizationFormText = ResourceStringResolver.GetString(358981947)
        Me.MiddleButtonItem.Location = New System.Drawing.Point(158, 0)
        Me.MiddleButtonItem.Name = ResourceStringResolver.GetString(358981947)
        Me.MiddleButtonItem.Size = New System.Drawing.Size(138, 42)
        Me.MiddleButtonItem.Text = ResourceStringResolver.GetString(358981947)
        Me.MiddleButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.MiddleButtonItem.TextToControlDistance = 0
        Me.MiddleButtonItem.TextVisible = False
        '
        'RightButtonItem
        '
        Me.RightButtonItem.Control = Me.RightButton
        Me.RightButtonItem.CustomizationFormText = ResourceStringResolver.GetString(358741223)
        Me.RightButtonItem.Location = New System.Drawing.Point(296, 0)
        Me.RightButtonItem.Name = ResourceStringResolver.GetString(358741223)
        Me.RightButtonItem.Size = New System.Drawing.Size(149, 42)
        Me.RightButtonItem.Text = ResourceStringResolver.GetString(358741223)
        Me.RightButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.RightButtonItem.TextToControlDistance = 0
        Me.RightButtonItem.TextVisible = False
        '
        'GridItem
        '
        Me.GridItem.Control = Me.GridControl
        Me.GridItem.CustomizationFormText = ResourceStringResolver.GetString(358725860)
        Me.GridItem.Location = New System.Drawing.Point(0, 42)
        Me.GridItem.Name = ResourceStringResolver.GetString(358725860)
        Me.GridItem.Size = New System.Drawing.Size(687, 362)
        Me.GridItem.Text = ResourceStringResolver.GetString(358725860)
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'SpacerItem
        '
        Me.SpacerItem.AllowHotTrack = False
        Me.SpacerItem.CustomizationFormText = ResourceStringResolver.GetString(358644756)
        Me.SpacerItem.Location = New System.Drawing.Point(445, 0)
        Me.SpacerItem.Name = ResourceStringResolver.GetString(358644756)
        Me.SpacerItem.Size = New System.Drawing.Size(34, 42)
        Me.SpacerItem.Text = ResourceStringResolver.GetString(358644756)
        Me.SpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'SearchItem
        '
        Me.SearchItem.Control = Me.SearchControl
        Me.SearchItem.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.SearchItem.CustomizationFormText = ResourceStringResolver.GetString(358884586)
        Me.SearchItem.Location = New System.Drawing.Point(479, 0)
        Me.SearchItem.MinSize = New System.Drawing.Size(54, 28)
        Me.SearchItem.Name = ResourceStringResolver.GetString(358884586)
        Me.SearchItem.Size = New System.Drawing.Size(208, 42)
        Me.SearchItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.SearchItem.Text = ResourceStringResolver.GetString(358884586)
        Me.SearchItem.TextSize = New System.Drawing.Size(0, 0)
        Me.SearchItem.TextToControlDistance = 0
        Me.SearchItem.TextVisible = False
        '
        'SearchGridForm
        '
        Me.Appearance.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), 10.0!)
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = ResourceStringResolver.GetString(358981933)
        CType(Me.GetDataSession(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.SearchControl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MiddleButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RightButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MiddleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LeftButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LeftButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents MiddleButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents RightButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SearchItem As DevExpress.XtraLayout.LayoutControlItem
    Public WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Public WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Public WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents SearchControl As DevExpress.XtraEditors.SearchControl
End Class
