<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LayoutDialog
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim TileItemElement1 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement2 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement4 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement3 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.CancelButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TileControl = New DevExpress.XtraEditors.TileControl()
        Me.TileControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TileGroup = New DevExpress.XtraEditors.TileGroup()
        Me.OkTile = New DevExpress.XtraEditors.TileItem()
        Me.CreateTile = New DevExpress.XtraEditors.TileItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.TileControl)
        Me.LayoutControl.Controls.Add(Me.CancelButton)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(695, 251)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'CancelButton
        '
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Image = ImageResources.CancelIcon
        Me.CancelButton.Location = New System.Drawing.Point(12, 201)
        Me.CancelButton.Name = "SimpleButton1"
        Me.CancelButton.Size = New System.Drawing.Size(671, 38)
        Me.CancelButton.StyleController = Me.LayoutControl
        Me.CancelButton.TabIndex = 5
        Me.CancelButton.Text = "Annulla vendita"
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Root"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.CancelButtonItem, Me.TileControlItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Size = New System.Drawing.Size(695, 251)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'CancelButtonItem
        '
        Me.CancelButtonItem.Control = Me.CancelButton
        Me.CancelButtonItem.CustomizationFormText = "LayoutControlItem1"
        Me.CancelButtonItem.Location = New System.Drawing.Point(0, 189)
        Me.CancelButtonItem.Name = "LayoutControlItem1"
        Me.CancelButtonItem.Size = New System.Drawing.Size(675, 42)
        Me.CancelButtonItem.Text = "LayoutControlItem1"
        Me.CancelButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelButtonItem.TextToControlDistance = 0
        Me.CancelButtonItem.TextVisible = False
        '
        'TileControl
        '
        Me.TileControl.AppearanceItem.Normal.FontSizeDelta = 2
        Me.TileControl.AppearanceItem.Normal.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.TileControl.AppearanceItem.Normal.Options.UseFont = True
        Me.TileControl.DragSize = New System.Drawing.Size(0, 0)
        Me.TileControl.Groups.Add(Me.TileGroup)
        Me.TileControl.Location = New System.Drawing.Point(12, 12)
        Me.TileControl.MaxId = 2
        Me.TileControl.Name = "TileControl1"
        Me.TileControl.Size = New System.Drawing.Size(671, 185)
        Me.TileControl.TabIndex = 1
        Me.TileControl.Text = "TileControl1"
        '
        'TileControlItem
        '
        Me.TileControlItem.Control = Me.TileControl
        Me.TileControlItem.CustomizationFormText = "LayoutControlItem2"
        Me.TileControlItem.Location = New System.Drawing.Point(0, 0)
        Me.TileControlItem.Name = "LayoutControlItem2"
        Me.TileControlItem.Size = New System.Drawing.Size(675, 189)
        Me.TileControlItem.Text = "LayoutControlItem2"
        Me.TileControlItem.TextSize = New System.Drawing.Size(0, 0)
        Me.TileControlItem.TextToControlDistance = 0
        Me.TileControlItem.TextVisible = False
        '
        'TileGroup
        '
        Me.TileGroup.Items.Add(Me.OkTile)
        Me.TileGroup.Items.Add(Me.CreateTile)
        Me.TileGroup.Name = "TileGroup1"
        '
        'OkTile
        '
        TileItemElement1.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopCenter
        TileItemElement1.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileItemElement1.Text = "Richiedi spedizione"
        TileItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter
        TileItemElement2.Image = ImageResources.Process_abort_icon_24x24
        TileItemElement2.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopCenter
        TileItemElement2.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileItemElement2.Text = String.Empty
        Me.OkTile.Elements.Add(TileItemElement1)
        Me.OkTile.Elements.Add(TileItemElement2)
        Me.OkTile.Id = 0
        Me.OkTile.ItemSize = DevExpress.XtraEditors.TileItemSize.Wide
        Me.OkTile.Name = "TileItemRichiediSpedizzione"
        '
        'CreateTile
        '
        TileItemElement4.Text = "Annulla"
        TileItemElement4.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter
        TileItemElement3.Image = ImageResources.NewItemIcon
        TileItemElement3.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopCenter
        TileItemElement3.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileItemElement3.Text = String.Empty
        Me.CreateTile.Elements.Add(TileItemElement4)
        Me.CreateTile.Elements.Add(TileItemElement3)
        Me.CreateTile.Id = 1
        Me.CreateTile.ItemSize = DevExpress.XtraEditors.TileItemSize.Wide
        Me.CreateTile.Name = "TileItemAnnulla"
        '
        'FormSceltaAzioneItemVendita
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(695, 251)
        Me.Controls.Add(Me.LayoutControl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FormSceltaAzioneItemVendita"
        Me.Text = "Seleziona un'operazione sull'aticolo"
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend Shadows WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TileControl As DevExpress.XtraEditors.TileControl
    Friend WithEvents TileGroup As DevExpress.XtraEditors.TileGroup
    Friend WithEvents OkTile As DevExpress.XtraEditors.TileItem
    Friend WithEvents CreateTile As DevExpress.XtraEditors.TileItem
    Friend WithEvents TileControlItem As DevExpress.XtraLayout.LayoutControlItem
End Class
