<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContractsPanel
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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
    'Non modificarla mediante Progettazione Editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl
        Me.PrintButton = New DevExpress.XtraEditors.SimpleButton
        Me.CustomizeButton = New DevExpress.XtraEditors.SimpleButton
        Me.FilterButton = New DevExpress.XtraEditors.SimpleButton
        Me.DateEdit = New DevExpress.XtraEditors.DateEdit
        Me.GridControl = New DevExpress.XtraGrid.GridControl
        Me.BandedView = New DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView
        Me.MainBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.ContractColumn = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ContractLinkEdit = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
        Me.ClientColumn = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ClientLinkEdit = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
        Me.NumberColumn = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ItemColumn = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.StartDateColumn = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.EndDateColumn = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.NoteColumn = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.RankColumn = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.AmountColumn = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.QuantityColumn = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.TotalColumn = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.PriceColumn = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.ValueColumn = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.DetailsColumn = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.FlagColumn = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.RefreshButton = New DevExpress.XtraEditors.SimpleButton
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup
        Me.RefreshButtonItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.DateItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.FilterItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.CustomizeButtonItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.PrintItem = New DevExpress.XtraLayout.LayoutControlItem
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.DateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContractLinkEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientLinkEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RefreshButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomizeButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.PrintButton)
        Me.LayoutControl.Controls.Add(Me.CustomizeButton)
        Me.LayoutControl.Controls.Add(Me.FilterButton)
        Me.LayoutControl.Controls.Add(Me.DateEdit)
        Me.LayoutControl.Controls.Add(Me.GridControl)
        Me.LayoutControl.Controls.Add(Me.RefreshButton)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(941, 453)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'PrintButton
        '
        Me.PrintButton.Image = ImageResources.RU26
        Me.PrintButton.Location = New System.Drawing.Point(702, 12)
        Me.PrintButton.Name = "btn_cercaCLiente"
        Me.PrintButton.Size = New System.Drawing.Size(86, 38)
        Me.PrintButton.StyleController = Me.LayoutControl
        Me.PrintButton.TabIndex = 9
        Me.PrintButton.Text = "Cerca cliente"
        '
        'CustomizeButton
        '
        Me.CustomizeButton.Image = ImageResources.RU24
        Me.CustomizeButton.Location = New System.Drawing.Point(587, 12)
        Me.CustomizeButton.Name = "btnEditaTessera"
        Me.CustomizeButton.Size = New System.Drawing.Size(111, 38)
        Me.CustomizeButton.StyleController = Me.LayoutControl
        Me.CustomizeButton.TabIndex = 8
        Me.CustomizeButton.Text = "Edita tessera"
        '
        'FilterButton
        '
        Me.FilterButton.Image = ImageResources.RU22
        Me.FilterButton.Location = New System.Drawing.Point(472, 12)
        Me.FilterButton.Name = "btn_nuovo"
        Me.FilterButton.Size = New System.Drawing.Size(111, 38)
        Me.FilterButton.StyleController = Me.LayoutControl
        Me.FilterButton.TabIndex = 7
        Me.FilterButton.Text = "Nuovo Contratto"
        '
        'DateEdit
        '
        Me.DateEdit.EditValue = Nothing
        Me.DateEdit.Location = New System.Drawing.Point(12, 12)
        Me.DateEdit.Name = "DEDataDisdetta"
        Me.DateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit.Size = New System.Drawing.Size(456, 20)
        Me.DateEdit.StyleController = Me.LayoutControl
        Me.DateEdit.TabIndex = 6
        '
        'GridControl
        '
        Me.GridControl.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControl.Location = New System.Drawing.Point(12, 54)
        Me.GridControl.MainView = Me.BandedView
        Me.GridControl.Name = "grid_contatti"
        Me.GridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ClientLinkEdit, Me.ContractLinkEdit})
        Me.GridControl.Size = New System.Drawing.Size(917, 387)
        Me.GridControl.TabIndex = 5
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BandedView})
        '
        'BandedView
        '
        Me.BandedView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.MainBand})
        Me.BandedView.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.ContractColumn, Me.ClientColumn, Me.NumberColumn, Me.StartDateColumn, Me.EndDateColumn, Me.NoteColumn, Me.RankColumn, Me.DetailsColumn, Me.AmountColumn, Me.QuantityColumn, Me.TotalColumn, Me.PriceColumn, Me.FlagColumn, Me.ValueColumn, Me.ItemColumn})
        Me.BandedView.GridControl = Me.GridControl
        Me.BandedView.Name = "GVContratto"
        Me.BandedView.OptionsView.ColumnAutoWidth = True
        Me.BandedView.OptionsView.ShowGroupPanel = False
        '
        'MainBand
        '
        Me.MainBand.Caption = "Anagrafica"
        Me.MainBand.Columns.Add(Me.ContractColumn)
        Me.MainBand.Columns.Add(Me.ClientColumn)
        Me.MainBand.Columns.Add(Me.NumberColumn)
        Me.MainBand.Columns.Add(Me.ItemColumn)
        Me.MainBand.Columns.Add(Me.StartDateColumn)
        Me.MainBand.Columns.Add(Me.EndDateColumn)
        Me.MainBand.Columns.Add(Me.NoteColumn)
        Me.MainBand.Columns.Add(Me.RankColumn)
        Me.MainBand.Columns.Add(Me.AmountColumn)
        Me.MainBand.Columns.Add(Me.QuantityColumn)
        Me.MainBand.Columns.Add(Me.TotalColumn)
        Me.MainBand.Columns.Add(Me.PriceColumn)
        Me.MainBand.Columns.Add(Me.ValueColumn)
        Me.MainBand.Columns.Add(Me.DetailsColumn)
        Me.MainBand.Columns.Add(Me.FlagColumn)
        Me.MainBand.Name = "BandedGridColumn1"
        Me.MainBand.VisibleIndex = 0
        Me.MainBand.Width = 1042
        '
        'ContractColumn
        '
        Me.ContractColumn.Caption = "Cliente"
        Me.ContractColumn.ColumnEdit = Me.ContractLinkEdit
        Me.ContractColumn.FieldName = "cliente"
        Me.ContractColumn.Name = "CLIENTE"
        Me.ContractColumn.Visible = True
        Me.ContractColumn.Width = 85
        '
        'ContractLinkEdit
        '
        Me.ContractLinkEdit.AutoHeight = False
        Me.ContractLinkEdit.Name = "GC_PanCliente"
        Me.ContractLinkEdit.SingleClick = True
        '
        'ClientColumn
        '
        Me.ClientColumn.Caption = "Contratto"
        Me.ClientColumn.ColumnEdit = Me.ClientLinkEdit
        Me.ClientColumn.FieldName = "contratto"
        Me.ClientColumn.Name = "numero"
        Me.ClientColumn.Visible = True
        Me.ClientColumn.Width = 92
        '
        'ClientLinkEdit
        '
        Me.ClientLinkEdit.AutoHeight = False
        Me.ClientLinkEdit.Name = "GC_PanContratto"
        Me.ClientLinkEdit.SingleClick = True
        '
        'NumberColumn
        '
        Me.NumberColumn.Caption = "Data inserimento"
        Me.NumberColumn.FieldName = "dataInserimento"
        Me.NumberColumn.Name = "tipo"
        Me.NumberColumn.Visible = True
        Me.NumberColumn.Width = 69
        '
        'ItemColumn
        '
        Me.ItemColumn.Caption = "Data inizio%"
        Me.ItemColumn.FieldName = "data_inizio"
        Me.ItemColumn.Name = "dataInizio"
        Me.ItemColumn.Visible = True
        '
        'StartDateColumn
        '
        Me.StartDateColumn.Caption = "Data inizio fatturazione"
        Me.StartDateColumn.FieldName = "data_inizio_fatturazione"
        Me.StartDateColumn.Name = "dataFine"
        Me.StartDateColumn.Visible = True
        Me.StartDateColumn.Width = 98
        '
        'EndDateColumn
        '
        Me.EndDateColumn.Caption = "Scad. contratto"
        Me.EndDateColumn.FieldName = "data_scadenza_contratto"
        Me.EndDateColumn.Name = "stato"
        Me.EndDateColumn.Visible = True
        Me.EndDateColumn.Width = 44
        '
        'NoteColumn
        '
        Me.NoteColumn.Caption = "Preavviso rinnovo"
        Me.NoteColumn.FieldName = "giorni_preavviso_rinnovo"
        Me.NoteColumn.Name = "DATA_DISDETTA"
        Me.NoteColumn.Visible = True
        Me.NoteColumn.Width = 154
        '
        'RankColumn
        '
        Me.RankColumn.Caption = "Pagamento"
        Me.RankColumn.FieldName = "giorni_pagamento"
        Me.RankColumn.Name = "rata"
        Me.RankColumn.Visible = True
        Me.RankColumn.Width = 32
        '
        'AmountColumn
        '
        Me.AmountColumn.Caption = "Report"
        Me.AmountColumn.DisplayFormat.FormatString = "n2"
        Me.AmountColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.AmountColumn.FieldName = "report"
        Me.AmountColumn.Name = "commento"
        Me.AmountColumn.Visible = True
        Me.AmountColumn.Width = 45
        '
        'QuantityColumn
        '
        Me.QuantityColumn.Caption = "Stampa"
        Me.QuantityColumn.FieldName = "stampa"
        Me.QuantityColumn.Name = "descrizione"
        Me.QuantityColumn.Visible = True
        Me.QuantityColumn.Width = 45
        '
        'TotalColumn
        '
        Me.TotalColumn.Caption = "Non elab."
        Me.TotalColumn.DisplayFormat.FormatString = "n0"
        Me.TotalColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TotalColumn.FieldName = "daElaborare"
        Me.TotalColumn.Name = "GridBand8"
        Me.TotalColumn.Visible = True
        Me.TotalColumn.Width = 51
        '
        'PriceColumn
        '
        Me.PriceColumn.Caption = "Spesa media"
        Me.PriceColumn.DisplayFormat.FormatString = "n0"
        Me.PriceColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PriceColumn.FieldName = "speseMedio_Mese"
        Me.PriceColumn.Name = "GridBand9"
        Me.PriceColumn.Visible = True
        Me.PriceColumn.Width = 80
        '
        'ValueColumn
        '
        Me.ValueColumn.Caption = "Ult. elab."
        Me.ValueColumn.DisplayFormat.FormatString = "n0"
        Me.ValueColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ValueColumn.FieldName = "data_ultima_elaborazione"
        Me.ValueColumn.Name = "GridBand6"
        Me.ValueColumn.Visible = True
        Me.ValueColumn.Width = 172
        '
        'DetailsColumn
        '
        Me.DetailsColumn.Caption = "Dati pagamento"
        Me.DetailsColumn.FieldName = "dati_pagamento"
        Me.DetailsColumn.Name = "GridBand5"
        Me.DetailsColumn.RowIndex = 1
        Me.DetailsColumn.Visible = True
        Me.DetailsColumn.Width = 900
        '
        'FlagColumn
        '
        Me.FlagColumn.Caption = "Note"
        Me.FlagColumn.FieldName = "note"
        Me.FlagColumn.Name = "GridBand11"
        Me.FlagColumn.Visible = True
        '
        'RefreshButton
        '
        Me.RefreshButton.Image = ImageResources.RU23
        Me.RefreshButton.Location = New System.Drawing.Point(792, 12)
        Me.RefreshButton.Name = "simpleButton2"
        Me.RefreshButton.Size = New System.Drawing.Size(137, 38)
        Me.RefreshButton.StyleController = Me.LayoutControl
        Me.RefreshButton.TabIndex = 4
        Me.RefreshButton.Text = "Personalizza colonne"
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Root"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.RefreshButtonItem, Me.GridItem, Me.DateItem, Me.FilterItem, Me.CustomizeButtonItem, Me.PrintItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Size = New System.Drawing.Size(941, 453)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'RefreshButtonItem
        '
        Me.RefreshButtonItem.Control = Me.RefreshButton
        Me.RefreshButtonItem.CustomizationFormText = "LayoutControlItem3"
        Me.RefreshButtonItem.Location = New System.Drawing.Point(780, 0)
        Me.RefreshButtonItem.Name = "LayoutControlItem3"
        Me.RefreshButtonItem.Size = New System.Drawing.Size(141, 42)
        Me.RefreshButtonItem.Text = "LayoutControlItem3"
        Me.RefreshButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.RefreshButtonItem.TextToControlDistance = 0
        Me.RefreshButtonItem.TextVisible = False
        '
        'GridItem
        '
        Me.GridItem.Control = Me.GridControl
        Me.GridItem.CustomizationFormText = "LayoutControlItem4"
        Me.GridItem.Location = New System.Drawing.Point(0, 42)
        Me.GridItem.Name = "LayoutControlItem4"
        Me.GridItem.Size = New System.Drawing.Size(921, 391)
        Me.GridItem.Text = "LayoutControlItem4"
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'DateItem
        '
        Me.DateItem.Control = Me.DateEdit
        Me.DateItem.CustomizationFormText = "LayoutControlItem5"
        Me.DateItem.Location = New System.Drawing.Point(0, 0)
        Me.DateItem.Name = "LayoutControlItem5"
        Me.DateItem.Size = New System.Drawing.Size(460, 42)
        Me.DateItem.Text = "LayoutControlItem5"
        Me.DateItem.TextSize = New System.Drawing.Size(0, 0)
        Me.DateItem.TextToControlDistance = 0
        Me.DateItem.TextVisible = False
        '
        'FilterItem
        '
        Me.FilterItem.Control = Me.FilterButton
        Me.FilterItem.CustomizationFormText = "LayoutControlItem6"
        Me.FilterItem.Location = New System.Drawing.Point(460, 0)
        Me.FilterItem.Name = "LayoutControlItem6"
        Me.FilterItem.Size = New System.Drawing.Size(115, 42)
        Me.FilterItem.Text = "LayoutControlItem6"
        Me.FilterItem.TextSize = New System.Drawing.Size(0, 0)
        Me.FilterItem.TextToControlDistance = 0
        Me.FilterItem.TextVisible = False
        '
        'CustomizeButtonItem
        '
        Me.CustomizeButtonItem.Control = Me.CustomizeButton
        Me.CustomizeButtonItem.CustomizationFormText = "ItemCliente"
        Me.CustomizeButtonItem.Location = New System.Drawing.Point(575, 0)
        Me.CustomizeButtonItem.Name = "ItemCliente"
        Me.CustomizeButtonItem.Size = New System.Drawing.Size(115, 42)
        Me.CustomizeButtonItem.Text = "ItemCliente"
        Me.CustomizeButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CustomizeButtonItem.TextToControlDistance = 0
        Me.CustomizeButtonItem.TextVisible = False
        '
        'PrintItem
        '
        Me.PrintItem.Control = Me.PrintButton
        Me.PrintItem.CustomizationFormText = "LayoutControlItem7"
        Me.PrintItem.Location = New System.Drawing.Point(690, 0)
        Me.PrintItem.Name = "LayoutControlItem7"
        Me.PrintItem.Size = New System.Drawing.Size(90, 42)
        Me.PrintItem.Text = "LayoutControlItem7"
        Me.PrintItem.TextSize = New System.Drawing.Size(0, 0)
        Me.PrintItem.TextToControlDistance = 0
        Me.PrintItem.TextVisible = False
        '
        'ContractsPanel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = "ContractsPanel"
        Me.Size = New System.Drawing.Size(941, 453)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.DateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContractLinkEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientLinkEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RefreshButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomizeButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents RefreshButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RefreshButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DateItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BandedView As DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView
    Friend WithEvents ContractColumn As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ClientColumn As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents NumberColumn As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents StartDateColumn As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents EndDateColumn As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents NoteColumn As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents RankColumn As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents AmountColumn As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents QuantityColumn As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents TotalColumn As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents DetailsColumn As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents PriceColumn As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents FlagColumn As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ValueColumn As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents CustomizeButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FilterButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FilterItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CustomizeButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemColumn As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents MainBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents ClientLinkEdit As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents ContractLinkEdit As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit

End Class
