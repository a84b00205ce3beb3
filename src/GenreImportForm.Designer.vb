<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GenreImportForm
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
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.btnIndieto = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCtrlZ = New DevExpress.XtraEditors.SimpleButton()
        Me.dgC = New DevExpress.XtraGrid.GridControl()
        Me.dgV = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.dgC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.btnIndieto)
        Me.LayoutControl1.Controls.Add(Me.btnCtrlZ)
        Me.LayoutControl1.Controls.Add(Me.dgC)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(840, 398)
        Me.LayoutControl1.TabIndex = 5
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'btnIndieto
        '
        Me.btnIndieto.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnIndieto.Image = ImageResources.CancelIcon
        Me.btnIndieto.Location = New System.Drawing.Point(12, 348)
        Me.btnIndieto.Name = "btnIndieto"
        Me.btnIndieto.Size = New System.Drawing.Size(405, 38)
        Me.btnIndieto.StyleController = Me.LayoutControl1
        Me.btnIndieto.TabIndex = 6
        Me.btnIndieto.Text = "&Indietro"
        '
        'btnCtrlZ
        '
        Me.btnCtrlZ.Image = ImageResources.ImportIcon
        Me.btnCtrlZ.Location = New System.Drawing.Point(421, 348)
        Me.btnCtrlZ.Name = "btnCtrlZ"
        Me.btnCtrlZ.Size = New System.Drawing.Size(407, 38)
        Me.btnCtrlZ.StyleController = Me.LayoutControl1
        Me.btnCtrlZ.TabIndex = 5
        Me.btnCtrlZ.Text = "Ri&prova"
        '
        'dgC
        '
        Me.dgC.Cursor = System.Windows.Forms.Cursors.Default
        Me.dgC.Location = New System.Drawing.Point(12, 12)
        Me.dgC.MainView = Me.dgV
        Me.dgC.Name = "dgC"
        Me.dgC.Size = New System.Drawing.Size(816, 332)
        Me.dgC.TabIndex = 4
        Me.dgC.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.dgV})
        '
        'dgV
        '
        Me.dgV.GridControl = Me.dgC
        Me.dgV.Name = "dgV"
        Me.dgV.OptionsView.ShowGroupPanel = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem5, Me.LayoutControlItem2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(840, 398)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.dgC
        Me.LayoutControlItem1.CustomizationFormText = "Gruppo 2"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "Gruppo 2"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(820, 336)
        Me.LayoutControlItem1.Text = "Gruppo 2"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.btnCtrlZ
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(409, 336)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(411, 42)
        Me.LayoutControlItem5.Text = "LayoutControlItem5"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.btnIndieto
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 336)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(409, 42)
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'GenreImportForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(840, 398)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "GenreImportForm"
        Me.Text = "Importa geneli"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.dgC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents btnIndieto As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCtrlZ As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dgC As DevExpress.XtraGrid.GridControl
    Friend WithEvents dgV As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
End Class
