<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UnitOfMeasureForm2
    Inherits PageHostControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è necessaria per la finestra
    'Progettazione Windows Form.
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice .
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.GetUnits = New DevExpress.Xpo.XPCollection(Me.components)
		Me.GetGridControl = New DevExpress.XtraGrid.GridControl()
		Me.GetGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
		Me.GetFirstColumn = New DevExpress.XtraGrid.Columns.GridColumn()
		Me.GetSecondColumn = New DevExpress.XtraGrid.Columns.GridColumn()
		Me.GetThirdColumn = New DevExpress.XtraGrid.Columns.GridColumn()
		Me.GetFourthColumn = New DevExpress.XtraGrid.Columns.GridColumn()
		Me.GetFifthColumn = New DevExpress.XtraGrid.Columns.GridColumn()
		Me.GetSixthColumn = New DevExpress.XtraGrid.Columns.GridColumn()
		Me.GetLayoutControl = New DevExpress.XtraLayout.LayoutControl()
		Me.GetRootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
		Me.GetGridItem = New DevExpress.XtraLayout.LayoutControlItem()
		CType(Me.GetDataSession(), System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.GetUnits, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.GetGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.GetGridView, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.GetLayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.GetLayoutControl.SuspendLayout()
		CType(Me.GetRootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.GetGridItem, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'xpUnitaDiMisura
		'
		Me.GetUnits.ObjectType = GetType(CALTEVEX.COM.dati.unitaDiMisura)
		Me.GetUnits.Session = Me.GetDataSession()
		'
		'gridControl
		'
		Me.GetGridControl.Cursor = System.Windows.Forms.Cursors.Default
		Me.GetGridControl.DataSource = Me.GetUnits
		Me.GetGridControl.Location = New System.Drawing.Point(12, 12)
        Me.GetGridControl.MainView = Me.GetGridView
        Me.GetGridControl.Name = "gridControl"
		Me.GetGridControl.Size = New System.Drawing.Size(845, 341)
		Me.GetGridControl.TabIndex = 1
		Me.GetGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GetGridView})
		'
		'gridView
		'
		Me.GetGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GetFirstColumn, Me.GetSecondColumn, Me.GetThirdColumn, Me.GetFourthColumn, Me.GetFifthColumn, Me.GetSixthColumn})
        Me.GetGridView.GridControl = Me.GetGridControl
        Me.GetGridView.Name = "gridView"
		Me.GetGridView.OptionsView.ShowGroupPanel = False
		'
		'colGid
		'
		Me.GetFirstColumn.FieldName = "gid"
		Me.GetFirstColumn.Name = "colGid"
		'
		'colCodice
		'
		Me.GetSecondColumn.FieldName = "idUma"
		Me.GetSecondColumn.Name = "colCodice"
		'
		'colDescrizione
		'
		Me.GetThirdColumn.FieldName = "descrizione"
		Me.GetThirdColumn.Name = "colDescrizione"
		Me.GetThirdColumn.Visible = True
		Me.GetThirdColumn.VisibleIndex = 0
		'
		'colDecimali
		'
		Me.GetFourthColumn.FieldName = "decimali"
		Me.GetFourthColumn.Name = "colDecimali"
		Me.GetFourthColumn.Visible = True
		Me.GetFourthColumn.VisibleIndex = 2
		'
		'colDecimaliVisualizzati
		'
		Me.GetFifthColumn.FieldName = "decimaliVisualizzati"
		Me.GetFifthColumn.Name = "colDecimaliVisualizzati"
		Me.GetFifthColumn.Visible = True
		Me.GetFifthColumn.VisibleIndex = 1
		'
		'colOrdine
		'
		Me.GetSixthColumn.FieldName = "ordine"
		Me.GetSixthColumn.Name = "colOrdine"
		Me.GetSixthColumn.Visible = True
		Me.GetSixthColumn.VisibleIndex = 3
		'
		'LayoutControl2
		'
		Me.GetLayoutControl.Controls.Add(Me.GetGridControl)
		Me.GetLayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
		Me.GetLayoutControl.Location = New System.Drawing.Point(0, 59)
		Me.GetLayoutControl.Name = "LayoutControl2"
		Me.GetLayoutControl.Root = Me.GetRootGroup
		Me.GetLayoutControl.Size = New System.Drawing.Size(869, 365)
		Me.GetLayoutControl.TabIndex = 2
		Me.GetLayoutControl.Text = "LayoutControl2"
		'
		'LayoutControlGroup1
		'
		Me.GetRootGroup.CustomizationFormText = "LayoutControlGroup1"
		Me.GetRootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
		Me.GetRootGroup.GroupBordersVisible = False
		Me.GetRootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GetGridItem})
		Me.GetRootGroup.Location = New System.Drawing.Point(0, 0)
		Me.GetRootGroup.Name = "LayoutControlGroup1"
		Me.GetRootGroup.Size = New System.Drawing.Size(869, 365)
		Me.GetRootGroup.Text = "LayoutControlGroup1"
		Me.GetRootGroup.TextVisible = False
		'
		'LayoutControlItem1
		'
		Me.GetGridItem.Control = Me.GetGridControl
		Me.GetGridItem.CustomizationFormText = "LayoutControlItem1"
		Me.GetGridItem.Location = New System.Drawing.Point(0, 0)
		Me.GetGridItem.Name = "LayoutControlItem1"
		Me.GetGridItem.Size = New System.Drawing.Size(849, 345)
		Me.GetGridItem.Text = "LayoutControlItem1"
		Me.GetGridItem.TextSize = New System.Drawing.Size(0, 0)
		Me.GetGridItem.TextToControlDistance = 0
		Me.GetGridItem.TextVisible = False
		'
		'Appearance
		'
		Me.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
		Me.Appearance.Options.UseFont = True
		Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.Controls.Add(Me.GetLayoutControl)
		Me.Name = "controlloUnitaDiMisura"
		Me.Controls.SetChildIndex(Me.GetTopPanel, 0)
		Me.Controls.SetChildIndex(Me.GetLayoutControl, 0)
		CType(Me.GetDataSession(), System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.GetUnits, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.GetGridControl, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.GetGridView, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.GetLayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
		Me.GetLayoutControl.ResumeLayout(False)
		CType(Me.GetRootGroup, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.GetGridItem, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents GetUnits As DevExpress.Xpo.XPCollection
	Friend WithEvents GetGridControl As DevExpress.XtraGrid.GridControl
	Friend WithEvents GetGridView As DevExpress.XtraGrid.Views.Grid.GridView
	Friend WithEvents GetFirstColumn As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents GetSecondColumn As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents GetThirdColumn As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents GetFourthColumn As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents GetFifthColumn As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents GetSixthColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GetLayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents GetRootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GetGridItem As DevExpress.XtraLayout.LayoutControlItem
End Class
