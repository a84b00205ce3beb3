<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ClientImportForm
    Inherits MainForm

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere inizializzata attraverso Progettazione Windows Form.  
    'Non inizializzarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MainLayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.CancelImportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ConfirmButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ClientsGrid = New DevExpress.XtraGrid.GridControl()
        Me.ClientsView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ClientsGridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ConfirmButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CancelButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.MainLayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayoutControl.SuspendLayout()
        CType(Me.ClientsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientsView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientsGridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ConfirmButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainLayoutControl
        '
        Me.MainLayoutControl.Controls.Add(Me.CancelImportButton)
        Me.MainLayoutControl.Controls.Add(Me.ConfirmButton)
        Me.MainLayoutControl.Controls.Add(Me.ClientsGrid)
        Me.MainLayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.MainLayoutControl.Name = "LayoutControl1"
        Me.MainLayoutControl.Root = Me.RootGroup
        Me.MainLayoutControl.Size = New System.Drawing.Size(899, 362)
        Me.MainLayoutControl.TabIndex = 3
        Me.MainLayoutControl.Text = "LayoutControl1"
        '
        'CancelImportButton
        '
        Me.CancelImportButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelImportButton.Image = ImageResources.CancelIcon
        Me.CancelImportButton.Location = New System.Drawing.Point(12, 312)
        Me.CancelImportButton.Name = "btnClose"
        Me.CancelImportButton.Size = New System.Drawing.Size(433, 38)
        Me.CancelImportButton.StyleController = Me.MainLayoutControl
        Me.CancelImportButton.TabIndex = 6
        Me.CancelImportButton.Text = "&Chiudi"
        '
        'ConfirmButton
        '
        Me.ConfirmButton.Image = ImageResources.ImportIcon
        Me.ConfirmButton.Location = New System.Drawing.Point(449, 312)
        Me.ConfirmButton.Name = "btnPrintPreview"
        Me.ConfirmButton.Size = New System.Drawing.Size(438, 38)
        Me.ConfirmButton.StyleController = Me.MainLayoutControl
        Me.ConfirmButton.TabIndex = 5
        Me.ConfirmButton.Text = "Stampa &visualizza"
        '
        'ClientsGrid
        '
        Me.ClientsGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.ClientsGrid.Location = New System.Drawing.Point(12, 12)
        Me.ClientsGrid.MainView = Me.ClientsView
        Me.ClientsGrid.Name = "GRIDFESTIVITA"
        Me.ClientsGrid.Size = New System.Drawing.Size(875, 296)
        Me.ClientsGrid.TabIndex = 4
        Me.ClientsGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ClientsView})
        '
        'ClientsView
        '
        Me.ClientsView.GridControl = Me.ClientsGrid
        Me.ClientsView.Name = "gridFestivita"
        Me.ClientsView.OptionsView.ShowGroupPanel = False
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "gruppoRoot"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ClientsGridItem, Me.ConfirmButtonItem, Me.CancelButtonItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "gruppoRoot"
        Me.RootGroup.Size = New System.Drawing.Size(899, 362)
        Me.RootGroup.Text = "gruppoRoot"
        Me.RootGroup.TextVisible = False
        '
        'ClientsGridItem
        '
        Me.ClientsGridItem.Control = Me.ClientsGrid
        Me.ClientsGridItem.CustomizationFormText = "barraBottoni"
        Me.ClientsGridItem.Location = New System.Drawing.Point(0, 0)
        Me.ClientsGridItem.Name = "barraBottoni"
        Me.ClientsGridItem.Size = New System.Drawing.Size(879, 300)
        Me.ClientsGridItem.Text = "barraBottoni"
        Me.ClientsGridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ClientsGridItem.TextToControlDistance = 0
        Me.ClientsGridItem.TextVisible = False
        '
        'ConfirmButtonItem
        '
        Me.ConfirmButtonItem.Control = Me.ConfirmButton
        Me.ConfirmButtonItem.CustomizationFormText = "itemGrid"
        Me.ConfirmButtonItem.Location = New System.Drawing.Point(437, 300)
        Me.ConfirmButtonItem.Name = "itemGrid"
        Me.ConfirmButtonItem.Size = New System.Drawing.Size(442, 42)
        Me.ConfirmButtonItem.Text = "itemGrid"
        Me.ConfirmButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ConfirmButtonItem.TextToControlDistance = 0
        Me.ConfirmButtonItem.TextVisible = False
        '
        'CancelButtonItem
        '
        Me.CancelButtonItem.Control = Me.CancelImportButton
        Me.CancelButtonItem.CustomizationFormText = "btnPrintPreviewItem"
        Me.CancelButtonItem.Location = New System.Drawing.Point(0, 300)
        Me.CancelButtonItem.Name = "btnPrintPreviewItem"
        Me.CancelButtonItem.Size = New System.Drawing.Size(437, 42)
        Me.CancelButtonItem.Text = "btnPrintPreviewItem"
        Me.CancelButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelButtonItem.TextToControlDistance = 0
        Me.CancelButtonItem.TextVisible = False
        '
        'ClientImportForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(899, 362)
        Me.Controls.Add(Me.MainLayoutControl)
        Me.Name = "ClientImportForm"
        Me.Text = "Lista festività"
        CType(Me.MainLayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayoutControl.ResumeLayout(False)
        CType(Me.ClientsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientsView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientsGridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ConfirmButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainLayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents CancelImportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ConfirmButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ClientsGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ClientsView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ClientsGridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ConfirmButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CancelButtonItem As DevExpress.XtraLayout.LayoutControlItem
End Class
