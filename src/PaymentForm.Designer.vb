<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class PaymentForm
    Inherits PageHostControl

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso xpom_components IsNot Nothing Then
            xpom_components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private xpom_components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.xpom_components = New System.ComponentModel.Container()
        Me.MainLayout = New DevExpress.XtraLayout.LayoutControl()
        Me.GridHost = New DevExpress.XtraGrid.GridControl()
        Me.Pagamenti = New DevExpress.Xpo.XPCollection(Me.xpom_components)
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColumnCodice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnNumero = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnAnno = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnDescrizione = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnTipoPagamento = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TipoPagamentoLookUp = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.TipiPagamento = New DevExpress.Xpo.XPCollection(Me.xpom_components)
        Me.ColumnData = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnImporto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnValuta = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnBanca = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnNote = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnScadenza = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnStato = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnIva = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnSconto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnTotale = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnPagato = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnExtra = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnRiferimento = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnDataPagamento = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColumnRisorsa = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RisorseLookUp = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.Risorse = New DevExpress.Xpo.XPCollection(Me.xpom_components)
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutItemGrid = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.GetDataSession(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayout.SuspendLayout()
        CType(Me.GridHost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pagamenti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TipoPagamentoLookUp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TipiPagamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RisorseLookUp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Risorse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutItemGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainLayout
        '
        Me.MainLayout.Controls.Add(Me.GridHost)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(0, 59)
        Me.MainLayout.Name = ResourceStringResolver.GetString(358643298)
        Me.MainLayout.Root = Me.RootGroup
        Me.MainLayout.Size = New System.Drawing.Size(869, 365)
        Me.MainLayout.TabIndex = 1
        Me.MainLayout.Text = ResourceStringResolver.GetString(358643298)
        '
        'GridHost
        '
        Me.GridHost.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridHost.DataSource = Me.Pagamenti
        Me.GridHost.Location = New System.Drawing.Point(12, 12)
        Me.GridHost.MainView = Me.GridView
        Me.GridHost.Name = ResourceStringResolver.GetString(358725468)
        Me.GridHost.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.TipoPagamentoLookUp, Me.RisorseLookUp})
        Me.GridHost.Size = New System.Drawing.Size(845, 341)
        Me.GridHost.TabIndex = 4
        Me.GridHost.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'Pagamenti
        '
        Me.Pagamenti.ObjectType = GetType(CALTEVEX.COM.dati.pagamento)
        Me.Pagamenti.Session = Me.GetDataSession()
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColumnCodice, Me.ColumnNumero, Me.ColumnAnno, Me.ColumnDescrizione, Me.ColumnTipoPagamento, Me.ColumnData, Me.ColumnImporto, Me.ColumnValuta, Me.ColumnBanca, Me.ColumnNote, Me.ColumnScadenza, Me.ColumnStato, Me.ColumnIva, Me.ColumnSconto, Me.ColumnTotale, Me.ColumnPagato, Me.ColumnExtra, Me.ColumnRiferimento, Me.ColumnDataPagamento, Me.ColumnRisorsa})
        Me.GridView.GridControl = Me.GridHost
        Me.GridView.Name = ResourceStringResolver.GetString(358725451)
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'ColumnCodice
        '
        Me.ColumnCodice.FieldName = ResourceStringResolver.GetString(358704922)
        Me.ColumnCodice.Name = ResourceStringResolver.GetString(358725307)
        '
        'ColumnNumero
        '
        Me.ColumnNumero.FieldName = ResourceStringResolver.GetString(358711935)
        Me.ColumnNumero.Name = ResourceStringResolver.GetString(358725266)
        '
        'ColumnAnno
        '
        Me.ColumnAnno.FieldName = ResourceStringResolver.GetString(358619135)
        Me.ColumnAnno.Name = ResourceStringResolver.GetString(358725366)
        '
        'ColumnDescrizione
        '
        Me.ColumnDescrizione.Caption = ResourceStringResolver.GetString(358825461)
        Me.ColumnDescrizione.FieldName = ResourceStringResolver.GetString(358618943)
        Me.ColumnDescrizione.Name = ResourceStringResolver.GetString(358725335)
        Me.ColumnDescrizione.Visible = True
        Me.ColumnDescrizione.VisibleIndex = 0
        Me.ColumnDescrizione.Width = 214
        '
        'ColumnTipoPagamento
        '
        Me.ColumnTipoPagamento.Caption = ResourceStringResolver.GetString(358825485)
        Me.ColumnTipoPagamento.ColumnEdit = Me.TipoPagamentoLookUp
        Me.ColumnTipoPagamento.FieldName = ResourceStringResolver.GetString(358906016)
        Me.ColumnTipoPagamento.Name = ResourceStringResolver.GetString(358838463)
        Me.ColumnTipoPagamento.Visible = True
        Me.ColumnTipoPagamento.VisibleIndex = 1
        Me.ColumnTipoPagamento.Width = 273
        '
        'TipoPagamentoLookUp
        '
        Me.TipoPagamentoLookUp.AutoHeight = False
        Me.TipoPagamentoLookUp.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TipoPagamentoLookUp.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358684836), ResourceStringResolver.GetString(358807476))})
        Me.TipoPagamentoLookUp.DataSource = Me.TipiPagamento
        Me.TipoPagamentoLookUp.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.TipoPagamentoLookUp.Name = ResourceStringResolver.GetString(358825524)
        Me.TipoPagamentoLookUp.NullText = ResourceStringResolver.GetString(358725025)
        Me.TipoPagamentoLookUp.ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'TipiPagamento
        '
        Me.TipiPagamento.ObjectType = GetType(CALTEVEX.COM.dati.tipoPagamento)
        Me.TipiPagamento.Session = Me.GetDataSession()
        '
        'ColumnData
        '
        Me.ColumnData.Caption = ResourceStringResolver.GetString(358905912)
        Me.ColumnData.FieldName = ResourceStringResolver.GetString(358838369)
        Me.ColumnData.Name = ResourceStringResolver.GetString(358864720)
        Me.ColumnData.Visible = True
        Me.ColumnData.VisibleIndex = 3
        Me.ColumnData.Width = 123
        '
        'ColumnImporto
        '
        Me.ColumnImporto.FieldName = ResourceStringResolver.GetString(358906419)
        Me.ColumnImporto.Name = ResourceStringResolver.GetString(359014419)
        '
        'ColumnValuta
        '
        Me.ColumnValuta.FieldName = ResourceStringResolver.GetString(358906409)
        Me.ColumnValuta.Name = ResourceStringResolver.GetString(359014407)
        '
        'ColumnBanca
        '
        Me.ColumnBanca.FieldName = ResourceStringResolver.GetString(358906378)
        Me.ColumnBanca.Name = ResourceStringResolver.GetString(359014408)
        '
        'ColumnNote
        '
        Me.ColumnNote.FieldName = ResourceStringResolver.GetString(358906464)
        Me.ColumnNote.Name = ResourceStringResolver.GetString(359014524)
        '
        'ColumnScadenza
        '
        Me.ColumnScadenza.FieldName = ResourceStringResolver.GetString(358906437)
        Me.ColumnScadenza.Name = ResourceStringResolver.GetString(359014497)
        '
        'ColumnStato
        '
        Me.ColumnStato.FieldName = ResourceStringResolver.GetString(358906299)
        Me.ColumnStato.Name = ResourceStringResolver.GetString(359014485)
        '
        'ColumnIva
        '
        Me.ColumnIva.FieldName = ResourceStringResolver.GetString(358906268)
        Me.ColumnIva.Name = ResourceStringResolver.GetString(359014470)
        '
        'ColumnSconto
        '
        Me.ColumnSconto.FieldName = ResourceStringResolver.GetString(358906354)
        Me.ColumnSconto.Name = ResourceStringResolver.GetString(359014474)
        '
        'ColumnTotale
        '
        Me.ColumnTotale.FieldName = ResourceStringResolver.GetString(358906327)
        Me.ColumnTotale.Name = ResourceStringResolver.GetString(359018431)
        '
        'ColumnPagato
        '
        Me.ColumnPagato.FieldName = ResourceStringResolver.GetString(358906317)
        Me.ColumnPagato.Name = ResourceStringResolver.GetString(359018403)
        '
        'ColumnExtra
        '
        Me.ColumnExtra.FieldName = ResourceStringResolver.GetString(358906158)
        Me.ColumnExtra.Name = ResourceStringResolver.GetString(359018388)
        '
        'ColumnRiferimento
        '
        Me.ColumnRiferimento.FieldName = ResourceStringResolver.GetString(358906116)
        Me.ColumnRiferimento.Name = ResourceStringResolver.GetString(359018392)
        '
        'ColumnDataPagamento
        '
        Me.ColumnDataPagamento.DisplayFormat.FormatString = ResourceStringResolver.GetString(358686254)
        Me.ColumnDataPagamento.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ColumnDataPagamento.FieldName = ResourceStringResolver.GetString(358766420)
        Me.ColumnDataPagamento.Name = ResourceStringResolver.GetString(358766406)
        Me.ColumnDataPagamento.Visible = True
        Me.ColumnDataPagamento.VisibleIndex = 4
        Me.ColumnDataPagamento.Width = 133
        '
        'ColumnRisorsa
        '
        Me.ColumnRisorsa.Caption = ResourceStringResolver.GetString(359018381)
        Me.ColumnRisorsa.ColumnEdit = Me.RisorseLookUp
        Me.ColumnRisorsa.FieldName = ResourceStringResolver.GetString(358906697)
        Me.ColumnRisorsa.Name = ResourceStringResolver.GetString(358735814)
        Me.ColumnRisorsa.Visible = True
        Me.ColumnRisorsa.VisibleIndex = 2
        Me.ColumnRisorsa.Width = 84
        '
        'RisorseLookUp
        '
        Me.RisorseLookUp.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.RisorseLookUp.AutoHeight = False
        Me.RisorseLookUp.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RisorseLookUp.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358906535), ResourceStringResolver.GetString(358621156), 39, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358685973), ResourceStringResolver.GetString(358685973), 34, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.RisorseLookUp.DataSource = Me.Risorse
        Me.RisorseLookUp.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.RisorseLookUp.Name = ResourceStringResolver.GetString(359018489)
        Me.RisorseLookUp.NullText = ResourceStringResolver.GetString(358806616)
        Me.RisorseLookUp.ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'Risorse
        '
        Me.Risorse.ObjectType = GetType(CALTEVEX.COM.dati.aziRisorse)
        Me.Risorse.Session = Me.GetDataSession()
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = ResourceStringResolver.GetString(358645110)
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutItemGrid})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = ResourceStringResolver.GetString(358645110)
        Me.RootGroup.Size = New System.Drawing.Size(869, 365)
        Me.RootGroup.Text = ResourceStringResolver.GetString(358645110)
        Me.RootGroup.TextVisible = False
        '
        'LayoutItemGrid
        '
        Me.LayoutItemGrid.Control = Me.GridHost
        Me.LayoutItemGrid.CustomizationFormText = ResourceStringResolver.GetString(358725860)
        Me.LayoutItemGrid.Location = New System.Drawing.Point(0, 0)
        Me.LayoutItemGrid.Name = ResourceStringResolver.GetString(358725860)
        Me.LayoutItemGrid.Size = New System.Drawing.Size(849, 345)
        Me.LayoutItemGrid.Text = ResourceStringResolver.GetString(358725860)
        Me.LayoutItemGrid.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutItemGrid.TextToControlDistance = 0
        Me.LayoutItemGrid.TextVisible = False
        '
        'PaymentForm
        '
        Me.Appearance.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), 10.0!)
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.MainLayout)
        Me.Name = ResourceStringResolver.GetString(358629236)
        Me.Controls.SetChildIndex(Me.TopPanel, 0)
        Me.Controls.SetChildIndex(Me.MainLayout, 0)
        CType(Me.GetDataSession(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayout.ResumeLayout(False)
        CType(Me.GridHost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pagamenti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TipoPagamentoLookUp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TipiPagamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RisorseLookUp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Risorse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutItemGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MainLayout As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GridHost As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutItemGrid As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Pagamenti As DevExpress.Xpo.XPCollection
    Friend WithEvents ColumnCodice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnNumero As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnAnno As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnDescrizione As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnTipoPagamento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnData As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnImporto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnValuta As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnBanca As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnNote As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnScadenza As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnStato As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnIva As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnSconto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnTotale As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnPagato As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnExtra As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnRiferimento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColumnDataPagamento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TipiPagamento As DevExpress.Xpo.XPCollection
    Friend WithEvents TipoPagamentoLookUp As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents Risorse As DevExpress.Xpo.XPCollection
    Friend WithEvents ColumnRisorsa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RisorseLookUp As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit

End Class
