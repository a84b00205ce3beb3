<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelectionPanel
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (Me.components Is Nothing) Then
                Me.components.Dispose()
            End If

            If Not familyData Is Nothing Then
                familyData.Dispose()
                familyData = Nothing
            End If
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
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.MainLayout = New DevExpress.XtraLayout.LayoutControl()
        Me.RefreshButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ExportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ConfirmButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CloseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.AddButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.ActionButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ActionItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LookupGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LookupItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.AddItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BottomGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.CloseItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ConfirmItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ExportItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RefreshItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayout.SuspendLayout()
        CType(Me.LookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActionItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookupGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookupItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AddItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CloseItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ConfirmItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExportItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RefreshItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'layoutControl1
        '
        Me.MainLayout.Controls.Add(Me.RefreshButton)
        Me.MainLayout.Controls.Add(Me.ExportButton)
        Me.MainLayout.Controls.Add(Me.ConfirmButton)
        Me.MainLayout.Controls.Add(Me.CloseButton)
        Me.MainLayout.Controls.Add(Me.AddButton)
        Me.MainLayout.Controls.Add(Me.LookUpEdit)
        Me.MainLayout.Controls.Add(Me.ActionButton)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(0, 0)
        Me.MainLayout.Name = "layoutControl1"
        Me.MainLayout.Root = Me.RootGroup
        Me.MainLayout.Size = New System.Drawing.Size(403, 274)
        Me.MainLayout.TabIndex = 0
        Me.MainLayout.Text = "layoutControl1"
        '
        'simpleButton5
        '
        Me.RefreshButton.Image = ImageResources.right_32x32
        Me.RefreshButton.Location = New System.Drawing.Point(203, 12)
        Me.RefreshButton.Name = "simpleButton5"
        Me.RefreshButton.Size = New System.Drawing.Size(188, 38)
        Me.RefreshButton.StyleController = Me.MainLayout
        Me.RefreshButton.TabIndex = 23
        Me.RefreshButton.Text = "Avanti"
        '
        'simpleButton4
        '
        Me.ExportButton.Image = ImageResources.Preview_48x48
        Me.ExportButton.Location = New System.Drawing.Point(12, 205)
        Me.ExportButton.Name = "simpleButton4"
        Me.ExportButton.Size = New System.Drawing.Size(379, 38)
        Me.ExportButton.StyleController = Me.MainLayout
        Me.ExportButton.TabIndex = 22
        Me.ExportButton.Text = "Visualizza Prodotti"
        '
        'simpleButton6
        '
        Me.ConfirmButton.Image = ImageResources.Downloads_48x48
        Me.ConfirmButton.Location = New System.Drawing.Point(206, 163)
        Me.ConfirmButton.Name = "simpleButton6"
        Me.ConfirmButton.Size = New System.Drawing.Size(185, 38)
        Me.ConfirmButton.StyleController = Me.MainLayout
        ToolTipTitleItem2.Text = "Carica Catalogo"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Carica il catalogo delle alimentazioni da file"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.ConfirmButton.SuperTip = SuperToolTip2
        Me.ConfirmButton.TabIndex = 21
        Me.ConfirmButton.Text = "Carica Catalogo"
        '
        'simpleButton7
        '
        Me.CloseButton.Image = ImageResources.toolbox_16x16
        Me.CloseButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.CloseButton.Location = New System.Drawing.Point(12, 163)
        Me.CloseButton.Name = "simpleButton7"
        Me.CloseButton.Size = New System.Drawing.Size(184, 38)
        Me.CloseButton.StyleController = Me.MainLayout
        ToolTipTitleItem1.Text = "Gestione Catalogo"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Apre gestore del catalogo per la modifica delle specifiche tecniche"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.CloseButton.SuperTip = SuperToolTip1
        Me.CloseButton.TabIndex = 20
        Me.CloseButton.Text = "Gestione Catalogo"
        '
        'simpleButton1
        '
        Me.AddButton.Image = ImageResources.aziende_48x48
        Me.AddButton.Location = New System.Drawing.Point(24, 109)
        Me.AddButton.Name = "simpleButton1"
        Me.AddButton.Size = New System.Drawing.Size(355, 38)
        Me.AddButton.StyleController = Me.MainLayout
        Me.AddButton.TabIndex = 6
        Me.AddButton.Text = "Classificazione"
        '
        'lookUpEdit1
        '
        Me.LookUpEdit.Location = New System.Drawing.Point(24, 85)
        Me.LookUpEdit.Name = "lookUpEdit1"
        Me.LookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit.Properties.NullText = "Indica la famiglia"
        Me.LookUpEdit.Size = New System.Drawing.Size(355, 20)
        Me.LookUpEdit.StyleController = Me.MainLayout
        Me.LookUpEdit.TabIndex = 5
        '
        'simpleButton3
        '
        Me.ActionButton.Image = ImageResources.aziende_48x48
        Me.ActionButton.Location = New System.Drawing.Point(12, 12)
        Me.ActionButton.Name = "simpleButton3"
        Me.ActionButton.Size = New System.Drawing.Size(187, 38)
        Me.ActionButton.StyleController = Me.MainLayout
        Me.ActionButton.TabIndex = 4
        Me.ActionButton.Text = "Registra Specifiche Tecniche"
        '
        'layoutControlGroup1
        '
        Me.RootGroup.CustomizationFormText = "layoutControlGroup1"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ActionItem, Me.LookupGroup, Me.BottomGroup, Me.RefreshItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "layoutControlGroup1"
        Me.RootGroup.Size = New System.Drawing.Size(403, 274)
        Me.RootGroup.Text = "layoutControlGroup1"
        Me.RootGroup.TextVisible = False
        '
        'layoutControlItem1
        '
        Me.ActionItem.Control = Me.ActionButton
        Me.ActionItem.CustomizationFormText = "layoutControlItem1"
        Me.ActionItem.Location = New System.Drawing.Point(0, 0)
        Me.ActionItem.Name = "layoutControlItem1"
        Me.ActionItem.Size = New System.Drawing.Size(191, 42)
        Me.ActionItem.Text = "layoutControlItem1"
        Me.ActionItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ActionItem.TextToControlDistance = 0
        Me.ActionItem.TextVisible = False
        '
        'layoutControlGroup2
        '
        Me.LookupGroup.CustomizationFormText = "layoutControlGroup2"
        Me.LookupGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LookupItem, Me.AddItem})
        Me.LookupGroup.Location = New System.Drawing.Point(0, 42)
        Me.LookupGroup.Name = "layoutControlGroup2"
        Me.LookupGroup.Size = New System.Drawing.Size(383, 109)
        Me.LookupGroup.Text = "layoutControlGroup2"
        '
        'layoutControlItem2
        '
        Me.LookupItem.Control = Me.LookUpEdit
        Me.LookupItem.CustomizationFormText = "layoutControlItem2"
        Me.LookupItem.Location = New System.Drawing.Point(0, 0)
        Me.LookupItem.Name = "layoutControlItem2"
        Me.LookupItem.Size = New System.Drawing.Size(359, 24)
        Me.LookupItem.Text = "layoutControlItem2"
        Me.LookupItem.TextSize = New System.Drawing.Size(0, 0)
        Me.LookupItem.TextToControlDistance = 0
        Me.LookupItem.TextVisible = False
        '
        'layoutControlItem3
        '
        Me.AddItem.Control = Me.AddButton
        Me.AddItem.CustomizationFormText = "layoutControlItem3"
        Me.AddItem.Location = New System.Drawing.Point(0, 24)
        Me.AddItem.Name = "layoutControlItem3"
        Me.AddItem.Size = New System.Drawing.Size(359, 42)
        Me.AddItem.Text = "layoutControlItem3"
        Me.AddItem.TextSize = New System.Drawing.Size(0, 0)
        Me.AddItem.TextToControlDistance = 0
        Me.AddItem.TextVisible = False
        '
        'layoutControlGroup3
        '
        Me.BottomGroup.CustomizationFormText = "layoutControlGroup3"
        Me.BottomGroup.GroupBordersVisible = False
        Me.BottomGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.CloseItem, Me.ConfirmItem, Me.ExportItem})
        Me.BottomGroup.Location = New System.Drawing.Point(0, 151)
        Me.BottomGroup.Name = "layoutControlGroup3"
        Me.BottomGroup.Size = New System.Drawing.Size(383, 103)
        Me.BottomGroup.Text = "layoutControlGroup3"
        '
        'layoutControlItem4
        '
        Me.CloseItem.Control = Me.CloseButton
        Me.CloseItem.CustomizationFormText = "layoutControlItem4"
        Me.CloseItem.Location = New System.Drawing.Point(0, 0)
        Me.CloseItem.Name = "layoutControlItem4"
        Me.CloseItem.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 5, 2, 2)
        Me.CloseItem.Size = New System.Drawing.Size(191, 42)
        Me.CloseItem.Text = "layoutControlItem4"
        Me.CloseItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CloseItem.TextToControlDistance = 0
        Me.CloseItem.TextVisible = False
        '
        'layoutControlItem5
        '
        Me.ConfirmItem.Control = Me.ConfirmButton
        Me.ConfirmItem.CustomizationFormText = "layoutControlItem5"
        Me.ConfirmItem.Location = New System.Drawing.Point(191, 0)
        Me.ConfirmItem.Name = "layoutControlItem5"
        Me.ConfirmItem.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        Me.ConfirmItem.Size = New System.Drawing.Size(192, 42)
        Me.ConfirmItem.Text = "layoutControlItem5"
        Me.ConfirmItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ConfirmItem.TextToControlDistance = 0
        Me.ConfirmItem.TextVisible = False
        '
        'layoutControlItem6
        '
        Me.ExportItem.Control = Me.ExportButton
        Me.ExportItem.CustomizationFormText = "layoutControlItem6"
        Me.ExportItem.Location = New System.Drawing.Point(0, 42)
        Me.ExportItem.Name = "layoutControlItem6"
        Me.ExportItem.Size = New System.Drawing.Size(383, 61)
        Me.ExportItem.Text = "layoutControlItem6"
        Me.ExportItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ExportItem.TextToControlDistance = 0
        Me.ExportItem.TextVisible = False
        '
        'layoutControlItem7
        '
        Me.RefreshItem.Control = Me.RefreshButton
        Me.RefreshItem.CustomizationFormText = "layoutControlItem7"
        Me.RefreshItem.Location = New System.Drawing.Point(191, 0)
        Me.RefreshItem.Name = "layoutControlItem7"
        Me.RefreshItem.Size = New System.Drawing.Size(192, 42)
        Me.RefreshItem.Text = "layoutControlItem7"
        Me.RefreshItem.TextSize = New System.Drawing.Size(0, 0)
        Me.RefreshItem.TextToControlDistance = 0
        Me.RefreshItem.TextVisible = False
        '
        'SelectionPanel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.MainLayout)
        Me.Name = "leMieClassificazioniSpecificheTecnicheProdotti"
        Me.Size = New System.Drawing.Size(403, 274)
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayout.ResumeLayout(False)
        CType(Me.LookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActionItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookupGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookupItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AddItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CloseItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ConfirmItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExportItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RefreshItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MainLayout As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ActionButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ActionItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents AddButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LookupGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LookupItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents AddItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ConfirmButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BottomGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents CloseItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ConfirmItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ExportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExportItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents RefreshButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RefreshItem As DevExpress.XtraLayout.LayoutControlItem
End Class
