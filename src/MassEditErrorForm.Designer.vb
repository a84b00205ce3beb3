<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class MassEditErrorForm
    Inherits MainForm

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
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
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.RightButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LeftButton = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LeftButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RightButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.RightButton)
        Me.LayoutControl1.Controls.Add(Me.LeftButton)
        Me.LayoutControl1.Controls.Add(Me.GridControl1)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.RootGroup
        Me.LayoutControl1.Size = New System.Drawing.Size(744, 484)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'RightButton
        '
        Me.RightButton.Image = ImageResources.OkIcon
        Me.RightButton.Location = New System.Drawing.Point(373, 434)
        Me.RightButton.Name = "RightButton"
        Me.RightButton.Size = New System.Drawing.Size(359, 38)
        Me.RightButton.StyleController = Me.LayoutControl1
        Me.RightButton.TabIndex = 6
        Me.RightButton.Text = "Ok"
        '
        'LeftButton
        '
        Me.LeftButton.Image = ImageResources.CancelExitIcon
        Me.LeftButton.Location = New System.Drawing.Point(12, 434)
        Me.LeftButton.Name = "LeftButton"
        Me.LeftButton.Size = New System.Drawing.Size(357, 38)
        Me.LeftButton.StyleController = Me.LayoutControl1
        Me.LeftButton.TabIndex = 5
        Me.LeftButton.Text = "Annulla - esci"
        '
        'GridControl1
        '
        Me.GridControl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControl1.Location = New System.Drawing.Point(12, 12)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(720, 418)
        Me.GridControl1.TabIndex = 4
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "RootGroup"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GridItem, Me.LeftButtonItem, Me.RightButtonItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "RootGroup"
        Me.RootGroup.Size = New System.Drawing.Size(744, 484)
        Me.RootGroup.Text = "RootGroup"
        Me.RootGroup.TextVisible = False
        '
        'GridItem
        '
        Me.GridItem.Control = Me.GridControl1
        Me.GridItem.CustomizationFormText = "GridItem"
        Me.GridItem.Location = New System.Drawing.Point(0, 0)
        Me.GridItem.Name = "GridItem"
        Me.GridItem.Size = New System.Drawing.Size(724, 422)
        Me.GridItem.Text = "GridItem"
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'LeftButtonItem
        '
        Me.LeftButtonItem.Control = Me.LeftButton
        Me.LeftButtonItem.CustomizationFormText = "LeftButtonItem"
        Me.LeftButtonItem.Location = New System.Drawing.Point(0, 422)
        Me.LeftButtonItem.Name = "LeftButtonItem"
        Me.LeftButtonItem.Size = New System.Drawing.Size(361, 42)
        Me.LeftButtonItem.Text = "LeftButtonItem"
        Me.LeftButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.LeftButtonItem.TextToControlDistance = 0
        Me.LeftButtonItem.TextVisible = False
        '
        'RightButtonItem
        '
        Me.RightButtonItem.Control = Me.RightButton
        Me.RightButtonItem.CustomizationFormText = "RightButtonItem"
        Me.RightButtonItem.Location = New System.Drawing.Point(361, 422)
        Me.RightButtonItem.Name = "RightButtonItem"
        Me.RightButtonItem.Size = New System.Drawing.Size(363, 42)
        Me.RightButtonItem.Text = "RightButtonItem"
        Me.RightButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.RightButtonItem.TextToControlDistance = 0
        Me.RightButtonItem.TextVisible = False
        '
        'MassEditErrorForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(744, 484)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "MassEditErrorForm"
        Me.Text = "ModificaProdottoListino"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents RightButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LeftButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LeftButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents RightButtonItem As DevExpress.XtraLayout.LayoutControlItem
End Class
