<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ColorsForm
    Inherits PageHostControl
    'UserControl overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container()
        Me.layoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.GC = New DevExpress.XtraGrid.GridControl()
        Me.listaMain = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GV = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.clmDescrizione = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcCodice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcQuantita = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcPeso = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcUM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.layoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.layoutControl1.SuspendLayout()
        CType(Me.GC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.listaMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'layoutControl1
        '
        Me.layoutControl1.Controls.Add(Me.GC)
        Me.layoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutControl1.Location = New System.Drawing.Point(0, 59)
        Me.layoutControl1.Name = "layoutControl1"
        Me.layoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(881, 219, 250, 350)
        Me.layoutControl1.Root = Me.layoutControlGroup1
        Me.layoutControl1.Size = New System.Drawing.Size(869, 365)
        Me.layoutControl1.TabIndex = 1
        Me.layoutControl1.Text = "layoutControl1"
        '
        'GC
        '
        Me.GC.Cursor = System.Windows.Forms.Cursors.Default
        Me.GC.DataSource = Me.listaMain
        Me.GC.Location = New System.Drawing.Point(12, 12)
        Me.GC.MainView = Me.GV
        Me.GC.Name = "GC"
        Me.GC.Size = New System.Drawing.Size(845, 341)
        Me.GC.TabIndex = 4
        Me.GC.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GV})
        '
        'listaMain
        '
        Me.listaMain.ObjectType = GetType(CALTEVEX.COM.dati.colore)
        Me.listaMain.Session = Me.DataSession
        '
        'GV
        '
        Me.GV.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.clmDescrizione, Me.gcCodice, Me.gcQuantita, Me.gcPeso, Me.gcUM})
        Me.GV.GridControl = Me.GC
        Me.GV.Name = "GV"
        Me.GV.OptionsView.ShowGroupPanel = False
        '
        'clmDescrizione
        '
        Me.clmDescrizione.FieldName = "descrizione"
        Me.clmDescrizione.Name = "clmDescrizione"
        Me.clmDescrizione.Visible = True
        Me.clmDescrizione.VisibleIndex = 0
        '
        'gcCodice
        '
        Me.gcCodice.FieldName = "codeCloud"
        Me.gcCodice.Name = "gcCodice"
        '
        'gcQuantita
        '
        Me.gcQuantita.FieldName = "quantita"
        Me.gcQuantita.Name = "gcQuantita"
        '
        'gcPeso
        '
        Me.gcPeso.FieldName = "peso"
        Me.gcPeso.Name = "gcPeso"
        Me.gcPeso.Visible = True
        Me.gcPeso.VisibleIndex = 1
        '
        'gcUM
        '
        Me.gcUM.Caption = "UM"
        Me.gcUM.FieldName = "umPeso"
        Me.gcUM.Name = "gcUM"
        '
        'layoutControlGroup1
        '
        Me.layoutControlGroup1.CustomizationFormText = "layoutControlGroup1"
        Me.layoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.layoutControlGroup1.GroupBordersVisible = False
        Me.layoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutControlItem1})
        Me.layoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlGroup1.Name = "layoutControlGroup1"
        Me.layoutControlGroup1.Size = New System.Drawing.Size(869, 365)
        Me.layoutControlGroup1.Text = "layoutControlGroup1"
        Me.layoutControlGroup1.TextVisible = False
        '
        'layoutControlItem1
        '
        Me.layoutControlItem1.Control = Me.GC
        Me.layoutControlItem1.CustomizationFormText = "layoutControlItem1"
        Me.layoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.layoutControlItem1.Name = "layoutControlItem1"
        Me.layoutControlItem1.Size = New System.Drawing.Size(849, 345)
        Me.layoutControlItem1.Text = "layoutControlItem1"
        Me.layoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutControlItem1.TextToControlDistance = 0
        Me.layoutControlItem1.TextVisible = False
        '
        'ColorsForm
        '
        Me.Appearance.Font = New System.Drawing.Font("Calibri", 10.0!)
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.layoutControl1)
        Me.Name = "fjColori"
        Me.Controls.SetChildIndex(Me.TopPanel, 0)
        Me.Controls.SetChildIndex(Me.layoutControl1, 0)
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.layoutControl1.ResumeLayout(False)
        CType(Me.GC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.listaMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents layoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents layoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents listaMain As DevExpress.Xpo.XPCollection
    Friend WithEvents GC As DevExpress.XtraGrid.GridControl
    Friend WithEvents GV As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents clmDescrizione As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcCodice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcQuantita As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcPeso As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents layoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents gcUM As DevExpress.XtraGrid.Columns.GridColumn
End Class
