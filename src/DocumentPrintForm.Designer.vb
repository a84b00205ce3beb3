<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend NotInheritable Class DocumentPrintForm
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
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.SearchBox = New DevExpress.XtraEditors.SearchControl()
        Me.ItemsGrid = New DevExpress.XtraGrid.GridControl()
        Me.ItemsGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.OpenButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CloseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CloseButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.OpenButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SearchBoxItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.SearchBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemsGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CloseButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OpenButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchBoxItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.SearchBox)
        Me.LayoutControl.Controls.Add(Me.OpenButton)
        Me.LayoutControl.Controls.Add(Me.CloseButton)
        Me.LayoutControl.Controls.Add(Me.ItemsGrid)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(614, 362)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'SearchBox
        '
        Me.SearchBox.Client = Me.ItemsGrid
        Me.SearchBox.Location = New System.Drawing.Point(12, 12)
        Me.SearchBox.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SearchBox.MinimumSize = New System.Drawing.Size(0, 38)
        Me.SearchBox.Name = "xsrchControl"
        Me.SearchBox.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.SearchBox.Properties.Appearance.FontSizeDelta = 2
        Me.SearchBox.Properties.Appearance.Options.UseFont = True
        Me.SearchBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(48, DevExpress.XtraEditors.ImageLocation.MiddleCenter, ImageResources.ClearIcon, True, True), New DevExpress.XtraEditors.Repository.SearchButton(48, DevExpress.XtraEditors.ImageLocation.MiddleCenter, ImageResources.SearchIcon, True, True)})
        Me.SearchBox.Properties.Client = Me.ItemsGrid
        Me.SearchBox.Properties.FindDelay = 1500
        Me.SearchBox.Properties.NullValuePrompt = "Ricerca rapida..."
        Me.SearchBox.Size = New System.Drawing.Size(590, 30)
        Me.SearchBox.StyleController = Me.LayoutControl
        Me.SearchBox.TabIndex = 16
        '
        'ItemsGrid
        '
        Me.ItemsGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.ItemsGrid.Location = New System.Drawing.Point(12, 54)
        Me.ItemsGrid.MainView = Me.ItemsGridView
        Me.ItemsGrid.Name = "grdView"
        Me.ItemsGrid.Size = New System.Drawing.Size(590, 254)
        Me.ItemsGrid.TabIndex = 4
        Me.ItemsGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ItemsGridView})
        '
        'ItemsGridView
        '
        Me.ItemsGridView.GridControl = Me.ItemsGrid
        Me.ItemsGridView.Name = "GridView1"
        '
        'OpenButton
        '
        Me.OpenButton.Image = ImageResources.OpenIcon
        Me.OpenButton.Location = New System.Drawing.Point(309, 312)
        Me.OpenButton.Name = "btnApri"
        Me.OpenButton.Size = New System.Drawing.Size(293, 38)
        Me.OpenButton.StyleController = Me.LayoutControl
        Me.OpenButton.TabIndex = 6
        Me.OpenButton.Text = "Apri"
        '
        'CloseButton
        '
        Me.CloseButton.Image = ImageResources.CancelIcon
        Me.CloseButton.Location = New System.Drawing.Point(12, 312)
        Me.CloseButton.Name = "btnChiudi"
        Me.CloseButton.Size = New System.Drawing.Size(293, 38)
        Me.CloseButton.StyleController = Me.LayoutControl
        Me.CloseButton.TabIndex = 5
        Me.CloseButton.Text = "Chiudi"
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "RootLayoutGroup"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GridItem, Me.CloseButtonItem, Me.OpenButtonItem, Me.SearchBoxItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "RootLayoutGroup"
        Me.RootGroup.Size = New System.Drawing.Size(614, 362)
        Me.RootGroup.Text = "RootLayoutGroup"
        Me.RootGroup.TextVisible = False
        '
        'GridItem
        '
        Me.GridItem.Control = Me.ItemsGrid
        Me.GridItem.CustomizationFormText = "ItemFor_grdView"
        Me.GridItem.Location = New System.Drawing.Point(0, 42)
        Me.GridItem.Name = "ItemFor_grdView"
        Me.GridItem.Size = New System.Drawing.Size(594, 258)
        Me.GridItem.Text = "ItemFor_grdView"
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'CloseButtonItem
        '
        Me.CloseButtonItem.Control = Me.CloseButton
        Me.CloseButtonItem.CustomizationFormText = "ItemFor_btnChiudi"
        Me.CloseButtonItem.Location = New System.Drawing.Point(0, 300)
        Me.CloseButtonItem.Name = "ItemFor_btnChiudi"
        Me.CloseButtonItem.Size = New System.Drawing.Size(297, 42)
        Me.CloseButtonItem.Text = "ItemFor_btnChiudi"
        Me.CloseButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CloseButtonItem.TextToControlDistance = 0
        Me.CloseButtonItem.TextVisible = False
        '
        'OpenButtonItem
        '
        Me.OpenButtonItem.Control = Me.OpenButton
        Me.OpenButtonItem.CustomizationFormText = "ItemFor_btnApri"
        Me.OpenButtonItem.Location = New System.Drawing.Point(297, 300)
        Me.OpenButtonItem.Name = "ItemFor_btnApri"
        Me.OpenButtonItem.Size = New System.Drawing.Size(297, 42)
        Me.OpenButtonItem.Text = "ItemFor_btnApri"
        Me.OpenButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.OpenButtonItem.TextToControlDistance = 0
        Me.OpenButtonItem.TextVisible = False
        '
        'SearchBoxItem
        '
        Me.SearchBoxItem.Control = Me.SearchBox
        Me.SearchBoxItem.CustomizationFormText = "ItemFor_xsrchControl"
        Me.SearchBoxItem.Location = New System.Drawing.Point(0, 0)
        Me.SearchBoxItem.Name = "ItemFor_xsrchControl"
        Me.SearchBoxItem.Size = New System.Drawing.Size(594, 42)
        Me.SearchBoxItem.Text = "ItemFor_xsrchControl"
        Me.SearchBoxItem.TextSize = New System.Drawing.Size(0, 0)
        Me.SearchBoxItem.TextToControlDistance = 0
        Me.SearchBoxItem.TextVisible = False
        '
        'FastSearchForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.ClientSize = New System.Drawing.Size(614, 362)
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = "FastSearchForm"
        Me.SetAutoMaximized(True)
        Me.Text = "Cerca"
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.SearchBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemsGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CloseButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OpenButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchBoxItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents OpenButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ItemsGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ItemsGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CloseButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OpenButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Public WithEvents SearchBox As DevExpress.XtraEditors.SearchControl
    Friend WithEvents SearchBoxItem As DevExpress.XtraLayout.LayoutControlItem
End Class
