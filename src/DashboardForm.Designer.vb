<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class DashboardForm
    Inherits MainForm

    ''' <summary>
    ''' Required designer variable.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary> 
    ''' Clean up any resources being used.
    ''' </summary>
    ''' <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso (components IsNot Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region "Windows Form Designer generated code"

    ''' <summary> 
    ''' Required method for Designer support - do not modify 
    ''' the contents of this method with the code editor.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim serializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.FirstButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SecondButton = New DevExpress.XtraEditors.SimpleButton()
        Me.QuantitySpin = New DevExpress.XtraEditors.SpinEdit()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.HeaderPicture = New DevExpress.XtraEditors.PictureEdit()
        Me.TileControl = New DevExpress.XtraEditors.TileControl()
        Me.TileGroup = New DevExpress.XtraEditors.TileGroup()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TitleItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TileItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PictureItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpinItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SplitterItem = New DevExpress.XtraLayout.SplitterItem()
        Me.SecondButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FirstButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RightFooterButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RightFooterItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LeftFooterButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LeftFooterItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.QuantitySpin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HeaderPicture.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TitleItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightFooterItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftFooterItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.LeftFooterButton)
        Me.LayoutControl.Controls.Add(Me.RightFooterButton)
        Me.LayoutControl.Controls.Add(Me.FirstButton)
        Me.LayoutControl.Controls.Add(Me.SecondButton)
        Me.LayoutControl.Controls.Add(Me.QuantitySpin)
        Me.LayoutControl.Controls.Add(Me.GridControl)
        Me.LayoutControl.Controls.Add(Me.HeaderPicture)
        Me.LayoutControl.Controls.Add(Me.TileControl)
        Me.LayoutControl.Controls.Add(Me.TitleLabel)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(849, 446)
        Me.LayoutControl.TabIndex = 1
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'FirstButton
        '
        Me.FirstButton.Appearance.FontSizeDelta = 4
        Me.FirstButton.Appearance.Options.UseFont = True
        Me.FirstButton.Location = New System.Drawing.Point(12, 165)
        Me.FirstButton.Name = "FirstButton"
        Me.FirstButton.Size = New System.Drawing.Size(73, 26)
        Me.FirstButton.StyleController = Me.LayoutControl
        Me.FirstButton.TabIndex = 12
        Me.FirstButton.Text = "Cod."
        '
        'SecondButton
        '
        Me.SecondButton.Appearance.FontSizeDelta = 4
        Me.SecondButton.Appearance.Options.UseFont = True
        Me.SecondButton.Location = New System.Drawing.Point(351, 165)
        Me.SecondButton.Name = "SecondButton"
        Me.SecondButton.Size = New System.Drawing.Size(67, 26)
        Me.SecondButton.StyleController = Me.LayoutControl
        Me.SecondButton.TabIndex = 9
        Me.SecondButton.Text = "Quantit?"
        '
        'QuantitySpin
        '
        Me.QuantitySpin.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.QuantitySpin.Location = New System.Drawing.Point(89, 165)
        Me.QuantitySpin.Name = "QuantitySpin"
        Me.QuantitySpin.Properties.Appearance.FontSizeDelta = 4
        Me.QuantitySpin.Properties.Appearance.Options.UseFont = True
        Me.QuantitySpin.Properties.Appearance.Options.UseTextOptions = True
        Me.QuantitySpin.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.QuantitySpin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, String.Empty, -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), serializableAppearanceObject1, String.Empty, Nothing, Nothing, True)})
        Me.QuantitySpin.Properties.IsFloatValue = False
        Me.QuantitySpin.Properties.Mask.EditMask = "#"
        Me.QuantitySpin.Size = New System.Drawing.Size(258, 26)
        Me.QuantitySpin.StyleController = Me.LayoutControl
        Me.QuantitySpin.TabIndex = 11
        '
        'GridControl
        '
        Me.GridControl.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControl.Location = New System.Drawing.Point(12, 195)
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.Name = "GridControl"
        Me.GridControl.Size = New System.Drawing.Size(406, 197)
        Me.GridControl.TabIndex = 7
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'HeaderPicture
        '
        Me.HeaderPicture.Location = New System.Drawing.Point(12, 53)
        Me.HeaderPicture.Name = "HeaderPicture"
        Me.HeaderPicture.Size = New System.Drawing.Size(406, 108)
        Me.HeaderPicture.StyleController = Me.LayoutControl
        Me.HeaderPicture.TabIndex = 6
        '
        'TileControl
        '
        Me.TileControl.DragSize = New System.Drawing.Size(0, 0)
        Me.TileControl.Groups.Add(Me.TileGroup)
        Me.TileControl.Location = New System.Drawing.Point(427, 69)
        Me.TileControl.Name = "TileControl1"
        Me.TileControl.Size = New System.Drawing.Size(410, 323)
        Me.TileControl.TabIndex = 5
        Me.TileControl.Text = "TileControl1"
        '
        'TileGroup
        '
        Me.TileGroup.Name = "TileGroup"
        '
        'TitleLabel
        '
        Me.TitleLabel.Appearance.Font = New System.Drawing.Font("Times New Roman", 20.0!)
        Me.TitleLabel.Appearance.FontSizeDelta = 6
        Me.TitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.TitleLabel.Location = New System.Drawing.Point(12, 12)
        Me.TitleLabel.Name = "LabelControl1"
        Me.TitleLabel.Size = New System.Drawing.Size(825, 37)
        Me.TitleLabel.StyleController = Me.LayoutControl
        Me.TitleLabel.TabIndex = 4
        Me.TitleLabel.Text = "LabelControl1"
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "RootGroup"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TitleItem, Me.TileItem, Me.PictureItem, Me.GridItem, Me.SpinItem, Me.SplitterItem, Me.SecondButtonItem, Me.FirstButtonItem, Me.RightFooterItem, Me.LeftFooterItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "RootGroup"
        Me.RootGroup.Size = New System.Drawing.Size(849, 446)
        Me.RootGroup.Text = "RootGroup"
        Me.RootGroup.TextVisible = False
        '
        'TitleItem
        '
        Me.TitleItem.Control = Me.TitleLabel
        Me.TitleItem.CustomizationFormText = "LayoutControlItem1"
        Me.TitleItem.Location = New System.Drawing.Point(0, 0)
        Me.TitleItem.Name = "LayoutControlItem1"
        Me.TitleItem.Size = New System.Drawing.Size(829, 41)
        Me.TitleItem.Text = "LayoutControlItem1"
        Me.TitleItem.TextSize = New System.Drawing.Size(0, 0)
        Me.TitleItem.TextToControlDistance = 0
        Me.TitleItem.TextVisible = False
        '
        'TileItem
        '
        Me.TileItem.Control = Me.TileControl
        Me.TileItem.CustomizationFormText = "LayoutControlItem2"
        Me.TileItem.Location = New System.Drawing.Point(415, 41)
        Me.TileItem.Name = "LayoutControlItem2"
        Me.TileItem.Size = New System.Drawing.Size(414, 343)
        Me.TileItem.Text = "LayoutControlItem2"
        Me.TileItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.TileItem.TextSize = New System.Drawing.Size(96, 13)
        '
        'PictureItem
        '
        Me.PictureItem.Control = Me.HeaderPicture
        Me.PictureItem.CustomizationFormText = "LayoutControlItem3"
        Me.PictureItem.Location = New System.Drawing.Point(0, 41)
        Me.PictureItem.Name = "LayoutControlItem3"
        Me.PictureItem.Size = New System.Drawing.Size(410, 112)
        Me.PictureItem.Text = "LayoutControlItem3"
        Me.PictureItem.TextSize = New System.Drawing.Size(0, 0)
        Me.PictureItem.TextToControlDistance = 0
        Me.PictureItem.TextVisible = False
        '
        'GridItem
        '
        Me.GridItem.Control = Me.GridControl
        Me.GridItem.CustomizationFormText = "LayoutControlItem4"
        Me.GridItem.Location = New System.Drawing.Point(0, 183)
        Me.GridItem.Name = "LayoutControlItem4"
        Me.GridItem.Size = New System.Drawing.Size(410, 201)
        Me.GridItem.Text = "LayoutControlItem4"
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'SpinItem
        '
        Me.SpinItem.Control = Me.QuantitySpin
        Me.SpinItem.CustomizationFormText = "LayoutControlItem5"
        Me.SpinItem.Location = New System.Drawing.Point(77, 153)
        Me.SpinItem.Name = "LayoutControlItem5"
        Me.SpinItem.Size = New System.Drawing.Size(262, 30)
        Me.SpinItem.Text = "LayoutControlItem5"
        Me.SpinItem.TextSize = New System.Drawing.Size(0, 0)
        Me.SpinItem.TextToControlDistance = 0
        Me.SpinItem.TextVisible = False
        '
        'SplitterItem
        '
        Me.SplitterItem.AllowHotTrack = True
        Me.SplitterItem.CustomizationFormText = "SplitterItem1"
        Me.SplitterItem.Location = New System.Drawing.Point(410, 41)
        Me.SplitterItem.Name = "SplitterItem1"
        Me.SplitterItem.Size = New System.Drawing.Size(5, 343)
        '
        'SecondButtonItem
        '
        Me.SecondButtonItem.Control = Me.SecondButton
        Me.SecondButtonItem.CustomizationFormText = "LayoutControlItem6"
        Me.SecondButtonItem.Location = New System.Drawing.Point(339, 153)
        Me.SecondButtonItem.Name = "LayoutControlItem6"
        Me.SecondButtonItem.Size = New System.Drawing.Size(71, 30)
        Me.SecondButtonItem.Text = "LayoutControlItem6"
        Me.SecondButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.SecondButtonItem.TextToControlDistance = 0
        Me.SecondButtonItem.TextVisible = False
        '
        'FirstButtonItem
        '
        Me.FirstButtonItem.Control = Me.FirstButton
        Me.FirstButtonItem.CustomizationFormText = "LayoutControlItem7"
        Me.FirstButtonItem.Location = New System.Drawing.Point(0, 153)
        Me.FirstButtonItem.Name = "LayoutControlItem7"
        Me.FirstButtonItem.Size = New System.Drawing.Size(77, 30)
        Me.FirstButtonItem.Text = "LayoutControlItem7"
        Me.FirstButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.FirstButtonItem.TextToControlDistance = 0
        Me.FirstButtonItem.TextVisible = False
        '
        'RightFooterButton
        '
        Me.RightFooterButton.Image = ImageResources.OkIcon
        Me.RightFooterButton.Location = New System.Drawing.Point(426, 396)
        Me.RightFooterButton.Name = "RightFooterButton"
        Me.RightFooterButton.Size = New System.Drawing.Size(411, 38)
        Me.RightFooterButton.StyleController = Me.LayoutControl
        Me.RightFooterButton.TabIndex = 13
        Me.RightFooterButton.Text = "Chiudi Lista"
        '
        'RightFooterItem
        '
        Me.RightFooterItem.Control = Me.RightFooterButton
        Me.RightFooterItem.CustomizationFormText = "LayoutControlItem8"
        Me.RightFooterItem.Location = New System.Drawing.Point(414, 384)
        Me.RightFooterItem.Name = "LayoutControlItem8"
        Me.RightFooterItem.Size = New System.Drawing.Size(415, 42)
        Me.RightFooterItem.Text = "LayoutControlItem8"
        Me.RightFooterItem.TextSize = New System.Drawing.Size(0, 0)
        Me.RightFooterItem.TextToControlDistance = 0
        Me.RightFooterItem.TextVisible = False
        '
        'LeftFooterButton
        '
        Me.LeftFooterButton.Image = ImageResources.CancelIcon
        Me.LeftFooterButton.Location = New System.Drawing.Point(12, 396)
        Me.LeftFooterButton.Name = "LeftFooterButton"
        Me.LeftFooterButton.Size = New System.Drawing.Size(410, 38)
        Me.LeftFooterButton.StyleController = Me.LayoutControl
        Me.LeftFooterButton.TabIndex = 14
        Me.LeftFooterButton.Text = "Aggiungi al carrello"
        '
        'LeftFooterItem
        '
        Me.LeftFooterItem.Control = Me.LeftFooterButton
        Me.LeftFooterItem.CustomizationFormText = "LayoutControlItem9"
        Me.LeftFooterItem.Location = New System.Drawing.Point(0, 384)
        Me.LeftFooterItem.Name = "LayoutControlItem9"
        Me.LeftFooterItem.Size = New System.Drawing.Size(414, 42)
        Me.LeftFooterItem.Text = "LayoutControlItem9"
        Me.LeftFooterItem.TextSize = New System.Drawing.Size(0, 0)
        Me.LeftFooterItem.TextToControlDistance = 0
        Me.LeftFooterItem.TextVisible = False
        '
        'DashboardForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(849, 446)
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = "DashboardForm"
        Me.Text = "Seleziona un Articolo:"
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.QuantitySpin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HeaderPicture.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TitleItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightFooterItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftFooterItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents HeaderPicture As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents TileControl As DevExpress.XtraEditors.TileControl
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents TitleItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TileItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PictureItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FirstButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SecondButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents QuantitySpin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TileGroup As DevExpress.XtraEditors.TileGroup
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SpinItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SplitterItem As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents SecondButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FirstButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LeftFooterButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RightFooterButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RightFooterItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LeftFooterItem As DevExpress.XtraLayout.LayoutControlItem
End Class
