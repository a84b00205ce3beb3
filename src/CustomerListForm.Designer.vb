<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CustomerListForm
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LayoutControl_anagrafica = New DevExpress.XtraLayout.LayoutControl()
        Me.BottoneAnnulla = New DevExpress.XtraEditors.SimpleButton()
        Me.PulsanteOK = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControl_referenze = New DevExpress.XtraGrid.GridControl()
        Me.GridView_referenze = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LayoutControlGroup_anagrafica = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem_griglia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem_PulsanteOK = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem_PulsanteAnnulla = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl_anagrafica, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl_anagrafica.SuspendLayout()
        CType(Me.GridControl_referenze, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView_referenze, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup_anagrafica, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem_griglia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem_PulsanteOK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem_PulsanteAnnulla, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl_anagrafica
        '
        Me.LayoutControl_anagrafica.Controls.Add(Me.BottoneAnnulla)
        Me.LayoutControl_anagrafica.Controls.Add(Me.PulsanteOK)
        Me.LayoutControl_anagrafica.Controls.Add(Me.GridControl_referenze)
        Me.LayoutControl_anagrafica.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl_anagrafica.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl_anagrafica.Name = "LayoutControl_anagrafica"
        Me.LayoutControl_anagrafica.Root = Me.LayoutControlGroup_anagrafica
        Me.LayoutControl_anagrafica.Size = New System.Drawing.Size(647, 341)
        Me.LayoutControl_anagrafica.TabIndex = 0
        Me.LayoutControl_anagrafica.Text = "LayoutControl_anagrafica"
        '
        'BottoneAnnulla
        '
        Me.BottoneAnnulla.Image = ImageResources.OkIcon
        Me.BottoneAnnulla.Location = New System.Drawing.Point(325, 291)
        Me.BottoneAnnulla.Name = "BottoneAnnulla"
        Me.BottoneAnnulla.Size = New System.Drawing.Size(310, 38)
        Me.BottoneAnnulla.StyleController = Me.LayoutControl_anagrafica
        Me.BottoneAnnulla.TabIndex = 6
        Me.BottoneAnnulla.Text = "ANNULLA"
        '
        'PulsanteOK
        '
        Me.PulsanteOK.Image = ImageResources.PrintIcon
        Me.PulsanteOK.Location = New System.Drawing.Point(12, 291)
        Me.PulsanteOK.Name = "PulsanteOK"
        Me.PulsanteOK.Size = New System.Drawing.Size(309, 38)
        Me.PulsanteOK.StyleController = Me.LayoutControl_anagrafica
        Me.PulsanteOK.TabIndex = 5
        Me.PulsanteOK.Text = "APRI IN DOCUMENTO"
        '
        'GridControl_referenze
        '
        Me.GridControl_referenze.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControl_referenze.Location = New System.Drawing.Point(12, 12)
        Me.GridControl_referenze.MainView = Me.GridView_referenze
        Me.GridControl_referenze.Name = "GridControl_referenze"
        Me.GridControl_referenze.Size = New System.Drawing.Size(623, 275)
        Me.GridControl_referenze.TabIndex = 4
        Me.GridControl_referenze.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView_referenze})
        '
        'GridView_referenze
        '
        Me.GridView_referenze.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4})
        Me.GridView_referenze.GridControl = Me.GridControl_referenze
        Me.GridView_referenze.Name = "GridView_referenze"
        Me.GridView_referenze.OptionsBehavior.ReadOnly = True
        Me.GridView_referenze.OptionsDetail.EnableMasterViewMode = False
        Me.GridView_referenze.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "DATA"
        Me.GridColumn1.FieldName = "Data"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "ARTICOLI"
        Me.GridColumn2.FieldName = "DescrizioneReparto"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "RIFERIMENTO"
        Me.GridColumn3.FieldName = "Riferimento"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "NOTE"
        Me.GridColumn4.FieldName = "DescrizioneRiferimento"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        '
        'LayoutControlGroup_anagrafica
        '
        Me.LayoutControlGroup_anagrafica.CustomizationFormText = "LayoutControlGroup_anagrafica"
        Me.LayoutControlGroup_anagrafica.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup_anagrafica.GroupBordersVisible = False
        Me.LayoutControlGroup_anagrafica.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem_griglia, Me.LayoutControlItem_PulsanteOK, Me.LayoutControlItem_PulsanteAnnulla})
        Me.LayoutControlGroup_anagrafica.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup_anagrafica.Name = "LayoutControlGroup_anagrafica"
        Me.LayoutControlGroup_anagrafica.Size = New System.Drawing.Size(647, 341)
        Me.LayoutControlGroup_anagrafica.Text = "LayoutControlGroup_anagrafica"
        Me.LayoutControlGroup_anagrafica.TextVisible = False
        '
        'LayoutControlItem_griglia
        '
        Me.LayoutControlItem_griglia.Control = Me.GridControl_referenze
        Me.LayoutControlItem_griglia.CustomizationFormText = "LayoutControlItem_griglia"
        Me.LayoutControlItem_griglia.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem_griglia.Name = "LayoutControlItem_griglia"
        Me.LayoutControlItem_griglia.Size = New System.Drawing.Size(627, 279)
        Me.LayoutControlItem_griglia.Text = "LayoutControlItem_griglia"
        Me.LayoutControlItem_griglia.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem_griglia.TextToControlDistance = 0
        Me.LayoutControlItem_griglia.TextVisible = False
        '
        'LayoutControlItem_PulsanteOK
        '
        Me.LayoutControlItem_PulsanteOK.Control = Me.PulsanteOK
        Me.LayoutControlItem_PulsanteOK.CustomizationFormText = "LayoutControlItem_PulsanteOK"
        Me.LayoutControlItem_PulsanteOK.Location = New System.Drawing.Point(0, 279)
        Me.LayoutControlItem_PulsanteOK.Name = "LayoutControlItem_PulsanteOK"
        Me.LayoutControlItem_PulsanteOK.Size = New System.Drawing.Size(313, 42)
        Me.LayoutControlItem_PulsanteOK.Text = "LayoutControlItem_PulsanteOK"
        Me.LayoutControlItem_PulsanteOK.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem_PulsanteOK.TextToControlDistance = 0
        Me.LayoutControlItem_PulsanteOK.TextVisible = False
        '
        'LayoutControlItem_PulsanteAnnulla
        '
        Me.LayoutControlItem_PulsanteAnnulla.Control = Me.BottoneAnnulla
        Me.LayoutControlItem_PulsanteAnnulla.CustomizationFormText = "LayoutControlItem_PulsanteAnnulla"
        Me.LayoutControlItem_PulsanteAnnulla.Location = New System.Drawing.Point(313, 279)
        Me.LayoutControlItem_PulsanteAnnulla.Name = "LayoutControlItem_PulsanteAnnulla"
        Me.LayoutControlItem_PulsanteAnnulla.Size = New System.Drawing.Size(314, 42)
        Me.LayoutControlItem_PulsanteAnnulla.Text = "LayoutControlItem_PulsanteAnnulla"
        Me.LayoutControlItem_PulsanteAnnulla.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem_PulsanteAnnulla.TextToControlDistance = 0
        Me.LayoutControlItem_PulsanteAnnulla.TextVisible = False
        '
        'ElencoPagamentoProfessionista
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(647, 341)
        Me.Controls.Add(Me.LayoutControl_anagrafica)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "ElencoPagamentoProfessionista"
        Me.Text = "ELENCO REFERENZE DEL CLIENTE-FORNITORE"
        CType(Me.LayoutControl_anagrafica, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl_anagrafica.ResumeLayout(False)
        CType(Me.GridControl_referenze, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView_referenze, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup_anagrafica, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem_griglia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem_PulsanteOK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem_PulsanteAnnulla, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl_anagrafica As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup_anagrafica As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents BottoneAnnulla As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PulsanteOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridControl_referenze As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView_referenze As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem_griglia As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem_PulsanteOK As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem_PulsanteAnnulla As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
End Class
