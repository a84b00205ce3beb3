<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OrderManagerControl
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim GridLevelNode2 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OrderManagerControl))
        Me.webOrdine_dettaglioView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GC_prodianid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GC_qta = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GC_codice_oppure_barcode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GC_descrizione = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GC_iva_perc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GC_prezzo_base = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GC_sconto_perc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GC_prezzo_applicato = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grdWebOrdine = New DevExpress.XtraGrid.GridControl()
        Me.webOrdineXPCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.Session1 = New DevExpress.Xpo.Session(Me.components)
        Me.WebOrdine_dettaglio_mediaView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.CL_gid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CL_num_orders = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CL_customer_riferimento_aziendale = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CL_id = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CL_tot_block = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GC_prezzo_scontato = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.webOrdineView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GC_dataCreazione = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GC_dataUltimaModifica = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GC_dati = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GC_WOM_dati_azienda = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GC_gid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GC_order_detail_list_rowprice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GC_nome = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GC_stato = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.imgList = New DevExpress.Utils.ImageCollection(Me.components)
        Me.GC_payment = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GC_total_paid_tax_incl = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GC_total_discounts_tax_incl = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GC_total_paid_real = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GC_carrier_name = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GC_total_shipping = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GC_data_ordine = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GC_data_pagamento = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GC_data_dislocamento = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GC_id = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GC_id_customer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GC_email_cliente = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GC_ip_address = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GC_current_state = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GC_total_products_tax_incl = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CL_customer_business_name = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GC_WOM_date_add = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GC_WOM_document_type = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GC_WOM_document_gid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GC_WOM_media_gid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GC_WOM_mime_type = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.btnApriDocumentoFiscale = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSegnaComePagato = New DevExpress.XtraEditors.SimpleButton()
        Me.btnScarica = New DevExpress.XtraEditors.SimpleButton()
        Me.cbStato = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.btExport = New DevExpress.XtraEditors.SimpleButton()
        Me.btnShowFilterJson = New DevExpress.XtraEditors.SimpleButton()
        Me.start = New DevExpress.XtraEditors.DateEdit()
        Me.[end] = New DevExpress.XtraEditors.DateEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.fpShowJSON = New DevExpress.Utils.FlyoutPanel()
        Me.FlyoutPanelControl1 = New DevExpress.Utils.FlyoutPanelControl()
        Me.mostra_file = New DateRangePanel()
        CType(Me.webOrdine_dettaglioView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdWebOrdine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.webOrdineXPCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WebOrdine_dettaglio_mediaView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.webOrdineView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.cbStato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.start.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.start.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.[end].Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.[end].Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fpShowJSON, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fpShowJSON.SuspendLayout()
        CType(Me.FlyoutPanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlyoutPanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'webOrdine_dettaglioView
        '
        Me.webOrdine_dettaglioView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GC_prodianid, Me.GC_qta, Me.GC_codice_oppure_barcode, Me.GC_descrizione, Me.GC_iva_perc, Me.GC_prezzo_base, Me.GC_sconto_perc, Me.GC_prezzo_applicato})
        Me.webOrdine_dettaglioView.GridControl = Me.grdWebOrdine
        Me.webOrdine_dettaglioView.Name = "webOrdine_dettaglioView"
        Me.webOrdine_dettaglioView.OptionsView.ShowGroupPanel = False
        '
        'GC_prodianid
        '
        Me.GC_prodianid.Caption = "GridColumn1"
        Me.GC_prodianid.FieldName = "_prodianid"
        Me.GC_prodianid.Name = "GC_prodianid"
        Me.GC_prodianid.Visible = True
        Me.GC_prodianid.VisibleIndex = 0
        '
        'GC_qta
        '
        Me.GC_qta.Caption = "Qtà"
        Me.GC_qta.FieldName = "qta"
        Me.GC_qta.Name = "GC_qta"
        Me.GC_qta.Visible = True
        Me.GC_qta.VisibleIndex = 1
        '
        'GC_codice_oppure_barcode
        '
        Me.GC_codice_oppure_barcode.Caption = "Codice o Barcode"
        Me.GC_codice_oppure_barcode.FieldName = "codice_oppure_barcode"
        Me.GC_codice_oppure_barcode.Name = "GC_codice_oppure_barcode"
        Me.GC_codice_oppure_barcode.Visible = True
        Me.GC_codice_oppure_barcode.VisibleIndex = 2
        '
        'GC_descrizione
        '
        Me.GC_descrizione.Caption = "Descrizione"
        Me.GC_descrizione.FieldName = "descrizione"
        Me.GC_descrizione.Name = "GC_descrizione"
        Me.GC_descrizione.Visible = True
        Me.GC_descrizione.VisibleIndex = 3
        '
        'GC_iva_perc
        '
        Me.GC_iva_perc.Caption = "IVA %"
        Me.GC_iva_perc.FieldName = "iva_perc"
        Me.GC_iva_perc.Name = "GC_iva_perc"
        Me.GC_iva_perc.Visible = True
        Me.GC_iva_perc.VisibleIndex = 4
        '
        'GC_prezzo_base
        '
        Me.GC_prezzo_base.Caption = "Prezzo base"
        Me.GC_prezzo_base.FieldName = "prezzo_base"
        Me.GC_prezzo_base.Name = "GC_prezzo_base"
        Me.GC_prezzo_base.Visible = True
        Me.GC_prezzo_base.VisibleIndex = 5
        '
        'GC_sconto_perc
        '
        Me.GC_sconto_perc.Caption = "Sconto %"
        Me.GC_sconto_perc.FieldName = "sconto_perc"
        Me.GC_sconto_perc.Name = "GC_sconto_perc"
        Me.GC_sconto_perc.Visible = True
        Me.GC_sconto_perc.VisibleIndex = 6
        '
        'GC_prezzo_applicato
        '
        Me.GC_prezzo_applicato.Caption = "Prezzo NETTO finale"
        Me.GC_prezzo_applicato.FieldName = "prezzo_applicato"
        Me.GC_prezzo_applicato.Name = "GC_prezzo_applicato"
        Me.GC_prezzo_applicato.Visible = True
        Me.GC_prezzo_applicato.VisibleIndex = 7
        '
        'grdWebOrdine
        '
        Me.grdWebOrdine.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdWebOrdine.DataSource = Me.webOrdineXPCollection
        GridLevelNode1.LevelTemplate = Me.webOrdine_dettaglioView
        GridLevelNode1.RelationName = "_dettaglio"
        GridLevelNode2.LevelTemplate = Me.WebOrdine_dettaglio_mediaView
        GridLevelNode2.RelationName = "webOrdine_dettaglio_media"
        Me.grdWebOrdine.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1, GridLevelNode2})
        Me.grdWebOrdine.Location = New System.Drawing.Point(12, 71)
        Me.grdWebOrdine.MainView = Me.webOrdineView
        Me.grdWebOrdine.Name = "grdWebOrdine"
        Me.grdWebOrdine.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox1})
        Me.grdWebOrdine.Size = New System.Drawing.Size(878, 282)
        Me.grdWebOrdine.TabIndex = 6
        Me.grdWebOrdine.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.WebOrdine_dettaglio_mediaView, Me.webOrdineView, Me.webOrdine_dettaglioView})
        '
        'webOrdineXPCollection
        '
        Me.webOrdineXPCollection.ObjectType = GetType(CALTEVEX.COM.dati.webOrdine)
        Me.webOrdineXPCollection.Session = Me.Session1
        '
        'Session1
        '
        Me.Session1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session1.TrackPropertiesModifications = False
        '
        'WebOrdine_dettaglio_mediaView
        '
        Me.WebOrdine_dettaglio_mediaView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.CL_gid, Me.CL_num_orders, Me.CL_customer_riferimento_aziendale, Me.CL_id, Me.CL_tot_block, Me.GC_prezzo_scontato})
        Me.WebOrdine_dettaglio_mediaView.GridControl = Me.grdWebOrdine
        Me.WebOrdine_dettaglio_mediaView.Name = "WebOrdine_dettaglio_mediaView"
        Me.WebOrdine_dettaglio_mediaView.OptionsView.ShowGroupPanel = False
        Me.WebOrdine_dettaglio_mediaView.ViewCaption = "3"
        '
        'CL_gid
        '
        Me.CL_gid.Caption = "GID"
        Me.CL_gid.FieldName = "_gid"
        Me.CL_gid.Name = "CL_gid"
        Me.CL_gid.Visible = True
        Me.CL_gid.VisibleIndex = 0
        '
        'CL_num_orders
        '
        Me.CL_num_orders.Caption = "Num ordini"
        Me.CL_num_orders.FieldName = "_num_orders"
        Me.CL_num_orders.Name = "CL_num_orders"
        Me.CL_num_orders.Visible = True
        Me.CL_num_orders.VisibleIndex = 1
        '
        'CL_customer_riferimento_aziendale
        '
        Me.CL_customer_riferimento_aziendale.Caption = "Riferimento aziendale"
        Me.CL_customer_riferimento_aziendale.FieldName = "riferimento_aziendale"
        Me.CL_customer_riferimento_aziendale.Name = "CL_customer_riferimento_aziendale"
        Me.CL_customer_riferimento_aziendale.Visible = True
        Me.CL_customer_riferimento_aziendale.VisibleIndex = 2
        '
        'CL_id
        '
        Me.CL_id.FieldName = "id"
        Me.CL_id.Name = "CL_id"
        Me.CL_id.Visible = True
        Me.CL_id.VisibleIndex = 3
        '
        'CL_tot_block
        '
        Me.CL_tot_block.Caption = "Totale importo omaggio"
        Me.CL_tot_block.DisplayFormat.FormatString = "c"
        Me.CL_tot_block.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.CL_tot_block.FieldName = "_tot_block"
        Me.CL_tot_block.Name = "CL_tot_block"
        Me.CL_tot_block.Visible = True
        Me.CL_tot_block.VisibleIndex = 4
        '
        'GC_prezzo_scontato
        '
        Me.GC_prezzo_scontato.Caption = "Totale dopo lo sconto"
        Me.GC_prezzo_scontato.DisplayFormat.FormatString = "c"
        Me.GC_prezzo_scontato.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GC_prezzo_scontato.FieldName = "_prezzo_scontato"
        Me.GC_prezzo_scontato.Name = "GC_prezzo_scontato"
        Me.GC_prezzo_scontato.UnboundExpression = "[total_products_tax_incl] - [_totale_omaggio]"
        Me.GC_prezzo_scontato.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        Me.GC_prezzo_scontato.Visible = True
        Me.GC_prezzo_scontato.VisibleIndex = 5
        '
        'webOrdineView
        '
        Me.webOrdineView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GC_dataCreazione, Me.GC_dataUltimaModifica, Me.GC_dati, Me.GC_WOM_dati_azienda, Me.GC_gid, Me.GC_order_detail_list_rowprice, Me.GC_nome, Me.GC_stato, Me.GC_payment, Me.GC_total_paid_tax_incl, Me.GC_total_discounts_tax_incl, Me.GC_total_paid_real, Me.GC_carrier_name, Me.GC_total_shipping, Me.GC_data_ordine, Me.GC_data_pagamento, Me.GC_data_dislocamento, Me.GC_id, Me.GC_id_customer, Me.GC_email_cliente, Me.GC_ip_address, Me.GC_current_state, Me.GC_total_products_tax_incl, Me.CL_customer_business_name, Me.GC_WOM_date_add, Me.GC_WOM_document_type, Me.GC_WOM_document_gid, Me.GC_WOM_media_gid, Me.GC_WOM_mime_type, Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5})
        Me.webOrdineView.GridControl = Me.grdWebOrdine
        Me.webOrdineView.Name = "webOrdineView"
        Me.webOrdineView.OptionsBehavior.ReadOnly = True
        '
        'GC_dataCreazione
        '
        Me.GC_dataCreazione.FieldName = "dataCreazione"
        Me.GC_dataCreazione.Name = "GC_dataCreazione"
        '
        'GC_dataUltimaModifica
        '
        Me.GC_dataUltimaModifica.FieldName = "dataUltimaModifica"
        Me.GC_dataUltimaModifica.Name = "GC_dataUltimaModifica"
        '
        'GC_dati
        '
        Me.GC_dati.FieldName = "dati"
        Me.GC_dati.Name = "GC_dati"
        Me.GC_dati.OptionsColumn.ShowInCustomizationForm = False
        Me.GC_dati.OptionsColumn.ShowInExpressionEditor = False
        '
        'GC_WOM_dati_azienda
        '
        Me.GC_WOM_dati_azienda.FieldName = "_dati_azienda"
        Me.GC_WOM_dati_azienda.Name = "GC_WOM_dati_azienda"
        Me.GC_WOM_dati_azienda.OptionsColumn.ShowInCustomizationForm = False
        Me.GC_WOM_dati_azienda.OptionsColumn.ShowInExpressionEditor = False
        '
        'GC_gid
        '
        Me.GC_gid.FieldName = "_gid"
        Me.GC_gid.Name = "GC_gid"
        Me.GC_gid.OptionsColumn.ReadOnly = True
        Me.GC_gid.OptionsColumn.ShowInCustomizationForm = False
        Me.GC_gid.OptionsColumn.ShowInExpressionEditor = False
        '
        'GC_order_detail_list_rowprice
        '
        Me.GC_order_detail_list_rowprice.FieldName = "_order_detail_list_rowprice"
        Me.GC_order_detail_list_rowprice.Name = "GC_order_detail_list_rowprice"
        Me.GC_order_detail_list_rowprice.OptionsColumn.ShowInCustomizationForm = False
        Me.GC_order_detail_list_rowprice.OptionsColumn.ShowInExpressionEditor = False
        '
        'GC_nome
        '
        Me.GC_nome.FieldName = "_title_cliente"
        Me.GC_nome.Name = "GC_nome"
        Me.GC_nome.Visible = True
        Me.GC_nome.VisibleIndex = 0
        '
        'GC_stato
        '
        Me.GC_stato.ColumnEdit = Me.RepositoryItemImageComboBox1
        Me.GC_stato.FieldName = "stato"
        Me.GC_stato.Name = "GC_stato"
        Me.GC_stato.Visible = True
        Me.GC_stato.VisibleIndex = 1
        '
        'RepositoryItemImageComboBox1
        '
        Me.RepositoryItemImageComboBox1.AutoHeight = False
        Me.RepositoryItemImageComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox1.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem(CType(0, Short), 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem(CType(1, Short), 1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem(CType(2, Short), 2), New DevExpress.XtraEditors.Controls.ImageComboBoxItem(CType(3, Short), 3), New DevExpress.XtraEditors.Controls.ImageComboBoxItem(CType(4, Short), 4), New DevExpress.XtraEditors.Controls.ImageComboBoxItem(CType(5, Short), 5), New DevExpress.XtraEditors.Controls.ImageComboBoxItem(CType(6, Short), 6)})
        Me.RepositoryItemImageComboBox1.LargeImages = Me.imgList
        Me.RepositoryItemImageComboBox1.Name = "RepositoryItemImageComboBox1"
        Me.RepositoryItemImageComboBox1.SmallImages = Me.imgList
        '
        'imgList
        '
        Me.imgList.ImageStream = CType(resources.GetObject("imgList.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.imgList.Images.SetKeyName(0, "bullet_ball_red.png")
        Me.imgList.Images.SetKeyName(1, "bullet_ball_wine.png")
        Me.imgList.Images.SetKeyName(2, "bullet_ball_orange.png")
        Me.imgList.Images.SetKeyName(3, "bullet_ball_green.png")
        Me.imgList.Images.SetKeyName(4, "bullet_ball_glass_blue.png")
        Me.imgList.Images.SetKeyName(5, "bullet_ball_glass_yellow.png")
        Me.imgList.Images.SetKeyName(6, "help_16x16.png")
        '
        'GC_payment
        '
        Me.GC_payment.FieldName = "payment"
        Me.GC_payment.Name = "GC_payment"
        Me.GC_payment.Visible = True
        Me.GC_payment.VisibleIndex = 2
        '
        'GC_total_paid_tax_incl
        '
        Me.GC_total_paid_tax_incl.DisplayFormat.FormatString = "c"
        Me.GC_total_paid_tax_incl.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GC_total_paid_tax_incl.FieldName = "total_paid_tax_incl"
        Me.GC_total_paid_tax_incl.Name = "GC_total_paid_tax_incl"
        Me.GC_total_paid_tax_incl.Visible = True
        Me.GC_total_paid_tax_incl.VisibleIndex = 3
        '
        'GC_total_discounts_tax_incl
        '
        Me.GC_total_discounts_tax_incl.FieldName = "total_discounts_tax_incl"
        Me.GC_total_discounts_tax_incl.Name = "GC_total_discounts_tax_incl"
        '
        'GC_total_paid_real
        '
        Me.GC_total_paid_real.DisplayFormat.FormatString = "c"
        Me.GC_total_paid_real.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GC_total_paid_real.FieldName = "_total_paid_real"
        Me.GC_total_paid_real.Name = "GC_total_paid_real"
        Me.GC_total_paid_real.Visible = True
        Me.GC_total_paid_real.VisibleIndex = 4
        '
        'GC_carrier_name
        '
        Me.GC_carrier_name.FieldName = "carrier_name"
        Me.GC_carrier_name.Name = "GC_carrier_name"
        Me.GC_carrier_name.Visible = True
        Me.GC_carrier_name.VisibleIndex = 5
        '
        'GC_total_shipping
        '
        Me.GC_total_shipping.FieldName = "total_shipping"
        Me.GC_total_shipping.Name = "GC_total_shipping"
        '
        'GC_data_ordine
        '
        Me.GC_data_ordine.FieldName = "_data_ordine"
        Me.GC_data_ordine.Name = "GC_data_ordine"
        Me.GC_data_ordine.Visible = True
        Me.GC_data_ordine.VisibleIndex = 6
        '
        'GC_data_pagamento
        '
        Me.GC_data_pagamento.FieldName = "dataPagamento"
        Me.GC_data_pagamento.Name = "GC_data_pagamento"
        '
        'GC_data_dislocamento
        '
        Me.GC_data_dislocamento.FieldName = "_data_dislocamento"
        Me.GC_data_dislocamento.Name = "GC_data_dislocamento"
        '
        'GC_id
        '
        Me.GC_id.FieldName = "id"
        Me.GC_id.Name = "GC_id"
        '
        'GC_id_customer
        '
        Me.GC_id_customer.FieldName = "_id_customer"
        Me.GC_id_customer.Name = "GC_id_customer"
        '
        'GC_email_cliente
        '
        Me.GC_email_cliente.FieldName = "_email_cliente"
        Me.GC_email_cliente.Name = "GC_email_cliente"
        '
        'GC_ip_address
        '
        Me.GC_ip_address.FieldName = "_ip_address"
        Me.GC_ip_address.Name = "GC_ip_address"
        '
        'GC_current_state
        '
        Me.GC_current_state.FieldName = "_current_state"
        Me.GC_current_state.Name = "GC_current_state"
        '
        'GC_total_products_tax_incl
        '
        Me.GC_total_products_tax_incl.FieldName = "total_products_tax_incl"
        Me.GC_total_products_tax_incl.Name = "GC_total_products_tax_incl"
        Me.GC_total_products_tax_incl.Visible = True
        Me.GC_total_products_tax_incl.VisibleIndex = 7
        '
        'CL_customer_business_name
        '
        Me.CL_customer_business_name.Caption = "Business name"
        Me.CL_customer_business_name.FieldName = "_business_name"
        Me.CL_customer_business_name.Name = "CL_customer_business_name"
        '
        'GC_WOM_date_add
        '
        Me.GC_WOM_date_add.FieldName = "_date_add"
        Me.GC_WOM_date_add.Name = "GC_WOM_date_add"
        '
        'GC_WOM_document_type
        '
        Me.GC_WOM_document_type.FieldName = "_document_type"
        Me.GC_WOM_document_type.Name = "GC_WOM_document_type"
        '
        'GC_WOM_document_gid
        '
        Me.GC_WOM_document_gid.FieldName = "_document_gid"
        Me.GC_WOM_document_gid.Name = "GC_WOM_document_gid"
        Me.GC_WOM_document_gid.Visible = True
        Me.GC_WOM_document_gid.VisibleIndex = 8
        '
        'GC_WOM_media_gid
        '
        Me.GC_WOM_media_gid.FieldName = "_media_gid"
        Me.GC_WOM_media_gid.Name = "GC_WOM_media_gid"
        Me.GC_WOM_media_gid.Visible = True
        Me.GC_WOM_media_gid.VisibleIndex = 9
        '
        'GC_WOM_mime_type
        '
        Me.GC_WOM_mime_type.FieldName = "_mime_type"
        Me.GC_WOM_mime_type.Name = "GC_WOM_mime_type"
        Me.GC_WOM_mime_type.OptionsColumn.ShowInCustomizationForm = False
        '
        'GridColumn1
        '
        Me.GridColumn1.FieldName = "GridColumn1"
        Me.GridColumn1.Name = "GridColumn1"
        '
        'GridColumn2
        '
        Me.GridColumn2.FieldName = "GridColumn2"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 10
        '
        'GridColumn3
        '
        Me.GridColumn3.FieldName = "GridColumn3"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 11
        '
        'GridColumn4
        '
        Me.GridColumn4.FieldName = "GridColumn4"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.ShowInCustomizationForm = False
        Me.GridColumn4.OptionsColumn.ShowInExpressionEditor = False
        '
        'GridColumn5
        '
        Me.GridColumn5.FieldName = "GridColumn5"
        Me.GridColumn5.Name = "GridColumn5"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.btnApriDocumentoFiscale)
        Me.LayoutControl1.Controls.Add(Me.btnSegnaComePagato)
        Me.LayoutControl1.Controls.Add(Me.btnScarica)
        Me.LayoutControl1.Controls.Add(Me.cbStato)
        Me.LayoutControl1.Controls.Add(Me.btExport)
        Me.LayoutControl1.Controls.Add(Me.btnShowFilterJson)
        Me.LayoutControl1.Controls.Add(Me.start)
        Me.LayoutControl1.Controls.Add(Me.grdWebOrdine)
        Me.LayoutControl1.Controls.Add(Me.[end])
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(878, 184, 250, 350)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(902, 365)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'btnApriDocumentoFiscale
        '
        Me.btnApriDocumentoFiscale.Image = ImageResources.aach
        Me.btnApriDocumentoFiscale.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnApriDocumentoFiscale.Location = New System.Drawing.Point(792, 12)
        Me.btnApriDocumentoFiscale.Name = "btnApriDocumentoFiscale"
        Me.btnApriDocumentoFiscale.Size = New System.Drawing.Size(98, 55)
        Me.btnApriDocumentoFiscale.StyleController = Me.LayoutControl1
        Me.btnApriDocumentoFiscale.TabIndex = 13
        Me.btnApriDocumentoFiscale.Text = "crea DDT/Scontrino/Non fiscale" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "DOCUMENTO DI VENDITA"
        '
        'btnSegnaComePagato
        '
        Me.btnSegnaComePagato.Image = CType(resources.GetObject("btnSegnaComePagato.Image"), System.Drawing.Image)
        Me.btnSegnaComePagato.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSegnaComePagato.Location = New System.Drawing.Point(691, 12)
        Me.btnSegnaComePagato.Name = "btnSegnaComePagato"
        Me.btnSegnaComePagato.Size = New System.Drawing.Size(97, 55)
        Me.btnSegnaComePagato.StyleController = Me.LayoutControl1
        Me.btnSegnaComePagato.TabIndex = 12
        Me.btnSegnaComePagato.Text = "segna come PAGATO"
        '
        'btnScarica
        '
        Me.btnScarica.Image = CType(resources.GetObject("btnScarica.Image"), System.Drawing.Image)
        Me.btnScarica.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnScarica.Location = New System.Drawing.Point(551, 12)
        Me.btnScarica.Name = "btnScarica"
        Me.btnScarica.Size = New System.Drawing.Size(136, 55)
        Me.btnScarica.StyleController = Me.LayoutControl1
        Me.btnScarica.TabIndex = 11
        Me.btnScarica.Text = "scarica"
        '
        'cbStato
        '
        Me.cbStato.Location = New System.Drawing.Point(76, 38)
        Me.cbStato.Name = "cbStato"
        Me.cbStato.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbStato.Size = New System.Drawing.Size(370, 20)
        Me.cbStato.StyleController = Me.LayoutControl1
        Me.cbStato.TabIndex = 10
        '
        'btExport
        '
        Me.btExport.Image = CType(resources.GetObject("btExport.Image"), System.Drawing.Image)
        Me.btExport.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btExport.Location = New System.Drawing.Point(450, 12)
        Me.btExport.Name = "btExport"
        Me.btExport.Size = New System.Drawing.Size(86, 55)
        Me.btExport.StyleController = Me.LayoutControl1
        Me.btExport.TabIndex = 9
        Me.btExport.Text = "Esporta Excel"
        '
        'btnShowFilterJson
        '
        Me.btnShowFilterJson.Image = CType(resources.GetObject("btnShowFilterJson.Image"), System.Drawing.Image)
        Me.btnShowFilterJson.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.btnShowFilterJson.Location = New System.Drawing.Point(417, 12)
        Me.btnShowFilterJson.Name = "btnShowFilterJson"
        Me.btnShowFilterJson.Size = New System.Drawing.Size(29, 22)
        Me.btnShowFilterJson.StyleController = Me.LayoutControl1
        Me.btnShowFilterJson.TabIndex = 8
        Me.btnShowFilterJson.Text = "btnApriDocumentoFiscale"
        '
        'start
        '
        Me.start.EditValue = Nothing
        Me.start.Location = New System.Drawing.Point(76, 12)
        Me.start.Name = "start"
        Me.start.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.start.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.start.Size = New System.Drawing.Size(116, 20)
        Me.start.StyleController = Me.LayoutControl1
        Me.start.TabIndex = 7
        '
        'end
        '
        Me.[end].EditValue = Nothing
        Me.[end].Location = New System.Drawing.Point(260, 12)
        Me.[end].Name = "end"
        Me.[end].Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.[end].Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.[end].Size = New System.Drawing.Size(153, 20)
        Me.[end].StyleController = Me.LayoutControl1
        Me.[end].TabIndex = 5
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.Root, Me.LayoutControlItem8, Me.EmptySpaceItem1, Me.LayoutControlItem7, Me.LayoutControlItem10})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(902, 365)
        Me.LayoutControlGroup1.Text = "Root"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.grdWebOrdine
        Me.LayoutControlItem1.CustomizationFormText = "Grid webservice"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 59)
        Me.LayoutControlItem1.Name = "Grid webservice"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(882, 286)
        Me.LayoutControlItem1.Text = "Grid webservice"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.btExport
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(438, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(90, 59)
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'Root
        '
        Me.Root.CustomizationFormText = "Filtro ricerca"
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem9, Me.LayoutControlItem3, Me.LayoutControlItem6})
        Me.Root.Location = New System.Drawing.Point(0, 0)
        Me.Root.Name = "Filtro ricerca"
        Me.Root.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignLocal
        Me.Root.Size = New System.Drawing.Size(438, 59)
        Me.Root.Text = "Filtro ricerca"
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.start
        Me.LayoutControlItem5.CustomizationFormText = "Dal"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "filtro_dal"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(184, 26)
        Me.LayoutControlItem5.Text = "Dal"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(61, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.[end]
        Me.LayoutControlItem9.CustomizationFormText = "Fino a"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(184, 0)
        Me.LayoutControlItem9.Name = "filtro_al"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(221, 26)
        Me.LayoutControlItem9.Text = "Fino a"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(61, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.btnShowFilterJson
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(405, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(33, 26)
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.cbStato
        Me.LayoutControlItem6.CustomizationFormText = "Stato ordini"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 26)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(438, 33)
        Me.LayoutControlItem6.Text = "Stato ordini"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(61, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.btnScarica
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(539, 0)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(84, 42)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(140, 59)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.Text = "LayoutControlItem8"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextToControlDistance = 0
        Me.LayoutControlItem8.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(528, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(11, 59)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.btnSegnaComePagato
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(679, 0)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(86, 42)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(101, 59)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.Text = "LayoutControlItem7"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.btnApriDocumentoFiscale
        Me.LayoutControlItem10.CustomizationFormText = "LayoutControlItem10"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(780, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(102, 59)
        Me.LayoutControlItem10.Text = "LayoutControlItem10"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextToControlDistance = 0
        Me.LayoutControlItem10.TextVisible = False
        '
        'fpShowJSON
        '
        Me.fpShowJSON.Controls.Add(Me.FlyoutPanelControl1)
        Me.fpShowJSON.Location = New System.Drawing.Point(314, 40)
        Me.fpShowJSON.Name = "fpShowJSON"
        Me.fpShowJSON.OwnerControl = Me.btnShowFilterJson
        Me.fpShowJSON.Size = New System.Drawing.Size(274, 284)
        Me.fpShowJSON.TabIndex = 16
        '
        'FlyoutPanelControl1
        '
        Me.FlyoutPanelControl1.Controls.Add(Me.mostra_file)
        Me.FlyoutPanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlyoutPanelControl1.FlyoutPanel = Me.fpShowJSON
        Me.FlyoutPanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.FlyoutPanelControl1.Name = "FlyoutPanelControl1"
        Me.FlyoutPanelControl1.Size = New System.Drawing.Size(274, 284)
        Me.FlyoutPanelControl1.TabIndex = 0
        '
        'mostra_file
        '
        Me.mostra_file.Dock = System.Windows.Forms.DockStyle.Fill
        Me.mostra_file.Location = New System.Drawing.Point(2, 2)
        Me.mostra_file.Name = "mostra_file"
        Me.mostra_file.Size = New System.Drawing.Size(270, 280)
        Me.mostra_file.TabIndex = 0
        '
        'OrderManagerControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.fpShowJSON)
        Me.Name = "OrderManagerControl"
        Me.Size = New System.Drawing.Size(902, 365)
        CType(Me.webOrdine_dettaglioView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdWebOrdine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.webOrdineXPCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WebOrdine_dettaglio_mediaView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.webOrdineView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.cbStato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.start.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.start.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.[end].Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.[end].Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fpShowJSON, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fpShowJSON.ResumeLayout(False)
        CType(Me.FlyoutPanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlyoutPanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents start As DevExpress.XtraEditors.DateEdit
    Friend WithEvents grdWebOrdine As DevExpress.XtraGrid.GridControl
    Friend WithEvents webOrdineView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents [end] As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Session1 As DevExpress.Xpo.Session
    Friend WithEvents btExport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnShowFilterJson As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cbStato As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents webOrdineXPCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents GC_dataCreazione As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GC_dataUltimaModifica As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GC_dati As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GC_WOM_dati_azienda As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GC_gid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GC_order_detail_list_rowprice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GC_nome As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GC_stato As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GC_payment As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GC_total_paid_tax_incl As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GC_total_discounts_tax_incl As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GC_total_paid_real As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GC_carrier_name As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GC_total_shipping As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GC_data_ordine As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GC_data_pagamento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GC_data_dislocamento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GC_id As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GC_id_customer As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GC_email_cliente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GC_ip_address As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GC_current_state As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GC_total_products_tax_incl As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CL_customer_business_name As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GC_WOM_date_add As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GC_WOM_document_type As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GC_WOM_document_gid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GC_WOM_media_gid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GC_WOM_mime_type As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents fpShowJSON As DevExpress.Utils.FlyoutPanel
    Friend WithEvents FlyoutPanelControl1 As DevExpress.Utils.FlyoutPanelControl
    Friend WithEvents mostra_file As DateRangePanel
    Friend WithEvents btnScarica As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents btnSegnaComePagato As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents imgList As DevExpress.Utils.ImageCollection
    Friend WithEvents btnApriDocumentoFiscale As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents WebOrdine_dettaglio_mediaView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CL_gid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CL_num_orders As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CL_customer_riferimento_aziendale As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CL_id As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CL_tot_block As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GC_prezzo_scontato As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents webOrdine_dettaglioView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GC_prodianid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GC_qta As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GC_codice_oppure_barcode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GC_descrizione As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GC_iva_perc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GC_prezzo_base As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GC_sconto_perc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GC_prezzo_applicato As DevExpress.XtraGrid.Columns.GridColumn
End Class
