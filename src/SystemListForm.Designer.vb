<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SystemListForm
    Inherits PageHostControl

    'Form overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl
        Me.GridControl = New DevExpress.XtraGrid.GridControl
        Me.Systems = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ColumnOne = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColumnTwo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColumnThree = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColumnFour = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColumnFive = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColumnSix = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColumnSeven = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColumnEight = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Systems, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.GridControl)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 59)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(869, 365)
        Me.LayoutControl.TabIndex = 1
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'GridControl
        '
        Me.GridControl.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControl.DataSource = Me.Systems
        Me.GridControl.Location = New System.Drawing.Point(12, 12)
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.Name = "GridControl1"
        Me.GridControl.Size = New System.Drawing.Size(845, 341)
        Me.GridControl.TabIndex = 4
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'Systems
        '
        Me.Systems.ObjectType = GetType(CALTEVEX.COM.dati.tgSistema)
        Me.Systems.Session = Me.DataSession
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColumnOne, Me.ColumnTwo, Me.ColumnThree, Me.ColumnFour, Me.ColumnFive, Me.ColumnSix, Me.ColumnSeven, Me.ColumnEight})
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.Name = "GridView1"
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'ColumnOne
        '
        Me.ColumnOne.FieldName = "gid"
        Me.ColumnOne.Name = "GridColumn1"
        '
        'ColumnTwo
        '
        Me.ColumnTwo.FieldName = "descrizione"
        Me.ColumnTwo.Name = "GridColumnDescrizione"
        '
        'ColumnThree
        '
        Me.ColumnThree.FieldName = "valorePadre.descrizione"
        Me.ColumnThree.Name = "GridColumn3"
        '
        'ColumnFour
        '
        Me.ColumnFour.FieldName = "sigla"
        Me.ColumnFour.Name = "GridColumn8"
        Me.ColumnFour.Visible = True
        Me.ColumnFour.VisibleIndex = 1
        Me.ColumnFour.Width = 480
        '
        'ColumnFive
        '
        Me.ColumnFive.Caption = "Live Cube"
        Me.ColumnFive.FieldName = "ip"
        Me.ColumnFive.Name = "GridColumn7"
        Me.ColumnFive.Visible = True
        Me.ColumnFive.VisibleIndex = 0
        Me.ColumnFive.Width = 218
        '
        'ColumnSix
        '
        Me.ColumnSix.FieldName = "valore"
        Me.ColumnSix.Name = "GridColumn9"
        Me.ColumnSix.Visible = True
        Me.ColumnSix.VisibleIndex = 2
        Me.ColumnSix.Width = 129
        '
        'ColumnSeven
        '
        Me.ColumnSeven.Caption = "Marginale"
        Me.ColumnSeven.FieldName = "marginale"
        Me.ColumnSeven.Name = "GridColumnMarginaleVendita"
        '
        'ColumnEight
        '
        Me.ColumnEight.FieldName = "numero"
        Me.ColumnEight.Name = "GridColumn13"
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Root"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GridItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Size = New System.Drawing.Size(869, 365)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'GridItem
        '
        Me.GridItem.Control = Me.GridControl
        Me.GridItem.CustomizationFormText = "LayoutControlItem1"
        Me.GridItem.Location = New System.Drawing.Point(0, 0)
        Me.GridItem.Name = "LayoutControlItem1"
        Me.GridItem.Size = New System.Drawing.Size(849, 345)
        Me.GridItem.Text = "LayoutControlItem1"
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'Appearance
        '
        Me.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = "frmGestioneZona"
        Me.Controls.SetChildIndex(Me.TopPanel, 0)
        Me.Controls.SetChildIndex(Me.LayoutControl, 0)
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Systems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Systems As DevExpress.Xpo.XPCollection
    Friend WithEvents ColumnOne As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnTwo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnThree As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnFour As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnFive As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnSix As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnSeven As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnEight As DevExpress.XtraGrid.Columns.GridColumn
End Class
