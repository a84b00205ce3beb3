<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class RepairListForm
    Inherits PageHostControl

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Me.components IsNot Nothing Then
            Me.components.Dispose()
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
        Me.components = New System.ComponentModel.Container
        Me.lcCentral = New DevExpress.XtraLayout.LayoutControl
        Me._gcData = New DevExpress.XtraGrid.GridControl
        Me._gv = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.lcgRoot = New DevExpress.XtraLayout.LayoutControlGroup
        Me._gcDataItem = New DevExpress.XtraLayout.LayoutControlItem
        Me._xpcData = New DevExpress.Xpo.XPCollection(Me.components)
        Me._gid = New DevExpress.XtraGrid.Columns.GridColumn
        Me._dataCreazione = New DevExpress.XtraGrid.Columns.GridColumn
        Me._tipo = New DevExpress.XtraGrid.Columns.GridColumn
        Me._data = New DevExpress.XtraGrid.Columns.GridColumn
        Me._nota = New DevExpress.XtraGrid.Columns.GridColumn
        Me._cliente = New DevExpress.XtraGrid.Columns.GridColumn
        Me._riparazione = New DevExpress.XtraGrid.Columns.GridColumn
        Me._importo = New DevExpress.XtraGrid.Columns.GridColumn
        Me._pagato = New DevExpress.XtraGrid.Columns.GridColumn
        Me._risolto = New DevExpress.XtraGrid.Columns.GridColumn
        Me._ritirato = New DevExpress.XtraGrid.Columns.GridColumn
        Me._dataAvviso = New DevExpress.XtraGrid.Columns.GridColumn
        Me._dataConsegna = New DevExpress.XtraGrid.Columns.GridColumn
        Me._dataModifica = New DevExpress.XtraGrid.Columns.GridColumn
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcCentral, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcCentral.SuspendLayout()
        CType(Me._gcData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._gv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._gcDataItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._xpcData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lcCentral
        '
        Me.lcCentral.Controls.Add(Me._gcData)
        Me.lcCentral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lcCentral.Location = New System.Drawing.Point(0, 59)
        Me.lcCentral.Name = ResourceStringResolver.GetString(358643298)
        Me.lcCentral.Root = Me.lcgRoot
        Me.lcCentral.Size = New System.Drawing.Size(869, 365)
        Me.lcCentral.TabIndex = 1
        Me.lcCentral.Text = ResourceStringResolver.GetString(358643298)
        '
        '_gcData
        '
        Me._gcData.Cursor = System.Windows.Forms.Cursors.Default
        Me._gcData.DataSource = Me._xpcData
        Me._gcData.Location = New System.Drawing.Point(12, 12)
        Me._gcData.MainView = Me._gv
        Me._gcData.Name = ResourceStringResolver.GetString(358725468)
        Me._gcData.Size = New System.Drawing.Size(845, 341)
        Me._gcData.TabIndex = 4
        Me._gcData.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me._gv})
        '
        '_gv
        '
        Me._gv.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me._gid, Me._dataCreazione, Me._tipo, Me._data, Me._nota, Me._cliente, Me._riparazione, Me._importo, Me._pagato, Me._risolto, Me._ritirato, Me._dataAvviso, Me._dataConsegna, Me._dataModifica})
        Me._gv.GridControl = Me._gcData
        Me._gv.Name = ResourceStringResolver.GetString(358725451)
        Me._gv.OptionsView.ShowGroupPanel = False
        '
        'lcgRoot
        '
        Me.lcgRoot.CustomizationFormText = ResourceStringResolver.GetString(358645110)
        Me.lcgRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.lcgRoot.GroupBordersVisible = False
        Me.lcgRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me._gcDataItem})
        Me.lcgRoot.Location = New System.Drawing.Point(0, 0)
        Me.lcgRoot.Name = ResourceStringResolver.GetString(358645110)
        Me.lcgRoot.Size = New System.Drawing.Size(869, 365)
        Me.lcgRoot.Text = ResourceStringResolver.GetString(358645110)
        Me.lcgRoot.TextVisible = False
        '
        '_gcDataItem
        '
        Me._gcDataItem.Control = Me._gcData
        Me._gcDataItem.CustomizationFormText = ResourceStringResolver.GetString(358645100)
        Me._gcDataItem.Location = New System.Drawing.Point(0, 0)
        Me._gcDataItem.Name = ResourceStringResolver.GetString(358645100)
        Me._gcDataItem.Size = New System.Drawing.Size(849, 345)
        Me._gcDataItem.Text = ResourceStringResolver.GetString(358645100)
        Me._gcDataItem.TextLocation = DevExpress.Utils.Locations.Right
        Me._gcDataItem.TextSize = New System.Drawing.Size(0, 0)
        Me._gcDataItem.TextToControlDistance = 0
        Me._gcDataItem.TextVisible = False
        '
        '_xpcData
        '
        Me._xpcData.ObjectType = GetType(CALTEVEX.COM.dati.riparazioneLaboratorio)
        Me._xpcData.Session = Me.DataSession
        '
        '_gid
        '
        Me._gid.FieldName = ResourceStringResolver.GetString(358704922)
        Me._gid.Name = ResourceStringResolver.GetString(358725307)
        '
        '_dataCreazione
        '
        Me._dataCreazione.FieldName = ResourceStringResolver.GetString(358711935)
        Me._dataCreazione.Name = ResourceStringResolver.GetString(358725266)
        '
        '_tipo
        '
        Me._tipo.FieldName = ResourceStringResolver.GetString(358619135)
        Me._tipo.Name = ResourceStringResolver.GetString(358725366)
        '
        '_data
        '
        Me._data.FieldName = ResourceStringResolver.GetString(358618943)
        Me._data.Name = ResourceStringResolver.GetString(358725335)
        Me._data.Visible = True
        Me._data.VisibleIndex = 4
        '
        '_nota
        '
        Me._nota.FieldName = ResourceStringResolver.GetString(358821477)
        Me._nota.Name = ResourceStringResolver.GetString(358821461)
        Me._nota.Visible = True
        Me._nota.VisibleIndex = 5
        '
        '_cliente
        '
        Me._cliente.FieldName = ResourceStringResolver.GetString(358682632)
        Me._cliente.Name = ResourceStringResolver.GetString(358821440)
        Me._cliente.Visible = True
        Me._cliente.VisibleIndex = 6
        '
        '_riparazione
        '
        Me._riparazione.FieldName = ResourceStringResolver.GetString(358821765)
        Me._riparazione.Name = ResourceStringResolver.GetString(358821301)
        Me._riparazione.Visible = True
        Me._riparazione.VisibleIndex = 7
        '
        '_importo
        '
        Me._importo.FieldName = ResourceStringResolver.GetString(358821287)
        Me._importo.Name = ResourceStringResolver.GetString(358821271)
        Me._importo.Visible = True
        Me._importo.VisibleIndex = 8
        '
        '_pagato
        '
        Me._pagato.FieldName = ResourceStringResolver.GetString(358751554)
        Me._pagato.Name = ResourceStringResolver.GetString(358996461)
        Me._pagato.Visible = True
        Me._pagato.VisibleIndex = 9
        '
        '_risolto
        '
        Me._risolto.FieldName = ResourceStringResolver.GetString(358757850)
        Me._risolto.Name = ResourceStringResolver.GetString(358757825)
        Me._risolto.Visible = True
        Me._risolto.VisibleIndex = 10
        '
        '_ritirato
        '
        Me._ritirato.FieldName = ResourceStringResolver.GetString(358799665)
        Me._ritirato.Name = ResourceStringResolver.GetString(358988472)
        Me._ritirato.Visible = True
        Me._ritirato.VisibleIndex = 11
        '
        '_dataAvviso
        '
        Me._dataAvviso.FieldName = ResourceStringResolver.GetString(358821617)
        Me._dataAvviso.Name = ResourceStringResolver.GetString(358996085)
        Me._dataAvviso.Visible = True
        Me._dataAvviso.VisibleIndex = 12
        '
        '_dataConsegna
        '
        Me._dataConsegna.FieldName = ResourceStringResolver.GetString(358695877)
        Me._dataConsegna.Name = ResourceStringResolver.GetString(358923538)
        Me._dataConsegna.Visible = True
        Me._dataConsegna.VisibleIndex = 13
        '
        '_dataModifica
        '
        Me._dataModifica.FieldName = ResourceStringResolver.GetString(358821374)
        Me._dataModifica.Name = ResourceStringResolver.GetString(358826008)
        '
        'AppearanceObject
        '
        Me.Appearance.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), 10.0!)
        Me.Appearance.Options.UseFont = True
        '
        'RepairListForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lcCentral)
        Me.Name = ResourceStringResolver.GetString(358623374)
        Me.Controls.SetChildIndex(Me.TopPanel, 0)
        Me.Controls.SetChildIndex(Me.lcCentral, 0)
        CType(Me.DataSession, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcCentral, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcCentral.ResumeLayout(False)
        CType(Me._gcData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._gv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._gcDataItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._xpcData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lcCentral As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgRoot As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents _gcData As DevExpress.XtraGrid.GridControl
    Friend WithEvents _gv As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _gcDataItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _xpcData As DevExpress.Xpo.XPCollection
    Friend WithEvents _gid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _dataCreazione As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _tipo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _data As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _nota As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _cliente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _riparazione As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _importo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _pagato As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _risolto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _ritirato As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _dataAvviso As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _dataConsegna As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _dataModifica As DevExpress.XtraGrid.Columns.GridColumn
End Class
