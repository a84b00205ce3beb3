''' <summary>
''' Prints orders held in an XPO collection of ordineTes objects as an A4 DevExpress report,
''' measured in tenths of a millimetre at 254 DPI. XpoCollection1, read through Session1, feeds the
''' header, page and footer bands directly. XrSubreport1 repeats a row per ordineRig line of the
''' current order, sorted by codice, under a group header of captions. The parameterless constructor
''' only builds the layout, while the Guid constructor also filters and loads the collection.
''' </summary>
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Public NotInheritable Class OrderReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' Hands out the per-line band inside XrSubreport1, so callers in the assembly can reach the
    ''' row labels bound to ordineRig fields.
    ''' </summary>
    Friend Function GetNestedDetailBand() As DevExpress.XtraReports.UI.DetailBand
        Return XrDetailBand1
    End Function

    ''' <summary>
    ''' This constructor sets no criteria, so the collection is not limited to one order.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Builds the same layout as the parameterless constructor, then limits the collection to one
    ''' order and loads it.
    ''' </summary>
    Public Sub New(ByVal oid As System.Guid)
        MyBase.New
        InitializeComponent()
        ' The order id is passed as a parameter to the "?" placeholder rather than written into
        ' the criteria text. The criteria must be set before Load, because loading uses whatever
        ' criteria is current.
        XpoCollection1.Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", oid)
        ' The collection does not load while loading is disabled, so this must be turned on before
        ' Load.
        XpoCollection1.LoadingEnabled = true
        ' The order is fetched here, so the header and the order-line sub-list bind to an already
        ' filled collection. If no order has this id, the collection is empty.
        XpoCollection1.Load
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Session1 and XpoCollection1 were created with this container, so disposing it also
        ' releases them.
        If disposing AndAlso (Not (components) Is Nothing) Then
            components.Dispose
        End If
        ' The base runs on both the disposing and finalizer paths, while the container is released
        ' only on the disposing path.
        MyBase.Dispose(disposing)
    End Sub

#Region "Designer"

    ''' <summary>
    ''' Owns Session1 and XpoCollection1. It is Nothing until InitializeComponent runs, which is why
    ''' Dispose checks it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.c_codice = New DevExpress.XtraReports.UI.XRLabel()
        Me.c_descrizione1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.c_importo = New DevExpress.XtraReports.UI.XRLabel()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.Session1 = New DevExpress.Xpo.Session(Me.components)
        Me.XpoCollection1 = New DevExpress.Xpo.XPCollection(Me.components)
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.lbloggetto = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrPictureBox1 = New DevExpress.XtraReports.UI.XRPictureBox()
        Me.m_dataora = New DevExpress.XtraReports.UI.XRLabel()
        Me.c_cliente = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.um_mezzo = New DevExpress.XtraReports.UI.CalculatedField()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.m_ubicazione = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrSubreport1 = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.XrDetailBand1 = New DevExpress.XtraReports.UI.DetailBand()
        Me.vr_vettore = New DevExpress.XtraReports.UI.XRLabel()
        Me.m_esenzione = New DevExpress.XtraReports.UI.XRLabel()
        Me.c_n_piano = New DevExpress.XtraReports.UI.XRLabel()
        Me.c_conto = New DevExpress.XtraReports.UI.XRLabel()
        Me.g_note = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderBand = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.len_codice1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.len_descrizione1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.m_prezzo_totale = New DevExpress.XtraReports.UI.XRLabel()
        Me.m_quantita = New DevExpress.XtraReports.UI.XRLabel()
        Me.c_unita_misura = New DevExpress.XtraReports.UI.XRLabel()
        Me.Xrcf_id_padre = New DevExpress.XtraReports.UI.CalculatedField()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.labelweb = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrImg_logo = New DevExpress.XtraReports.UI.XRPictureBox()
        Me.XrPageInfo2 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.m_pagina = New DevExpress.XtraReports.UI.XRLabel()
        Me.m_des_stato_forn = New DevExpress.XtraReports.UI.CalculatedField()
        Me.costo_formated = New DevExpress.XtraReports.UI.CalculatedField()
        Me.c_telefono = New DevExpress.XtraReports.UI.XRLabel()
        Me.c_fax = New DevExpress.XtraReports.UI.XRLabel()
        CType(Me.Session1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.XpoCollection1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me,System.ComponentModel.ISupportInitialize).BeginInit
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.c_codice, Me.c_descrizione1, Me.c_importo})
        Me.Detail.Dpi = 254!
        Me.Detail.HeightF = 119.0625!
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'c_codice
        '
        Me.c_codice.Dpi = 254!
        Me.c_codice.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.c_codice.LocationFloat = New DevExpress.Utils.PointFloat(0!, 0!)
        Me.c_codice.Name = "c_codice"
        Me.c_codice.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254!)
        Me.c_codice.SizeF = New System.Drawing.SizeF(1175.808!, 58.42!)
        Me.c_codice.StylePriority.UseFont = false
        Me.c_codice.Text = "c_codice"
        '
        'c_descrizione1
        '
        Me.c_descrizione1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ordineTes.descrizione")})
        Me.c_descrizione1.Dpi = 254!
        Me.c_descrizione1.LocationFloat = New DevExpress.Utils.PointFloat(0!, 58.41996!)
        Me.c_descrizione1.Name = "c_descrizione1"
        Me.c_descrizione1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254!)
        Me.c_descrizione1.SizeF = New System.Drawing.SizeF(1175.808!, 58.42!)
        Me.c_descrizione1.Text = "c_descrizione1"
        '
        'c_importo
        '
        Me.c_importo.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ordineRig.costo_formated")})
        Me.c_importo.Dpi = 254!
        Me.c_importo.LocationFloat = New DevExpress.Utils.PointFloat(1204.913!, 58.42004!)
        Me.c_importo.Name = "c_importo"
        Me.c_importo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254!)
        Me.c_importo.SizeF = New System.Drawing.SizeF(649.2875!, 58.42001!)
        Me.c_importo.Text = "c_importo"
        '
        'TopMargin
        '
        Me.TopMargin.Dpi = 254!
        Me.TopMargin.HeightF = 76!
        Me.TopMargin.Name = "TopMargin"
        Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254!)
        Me.TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMargin
        '
        Me.BottomMargin.Dpi = 254!
        Me.BottomMargin.HeightF = 58.20833!
        Me.BottomMargin.Name = "BottomMargin"
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Session1
        '
        Me.Session1.IsObjectModifiedOnNonPersistentPropertyChange = CType(Nothing,System.Nullable(Of Boolean))
        Me.Session1.TrackPropertiesModifications = false
        '
        'XpoCollection1
        '
        Me.XpoCollection1.ObjectType = GetType(CALTEVEX.COM.dati.ordineTes)
        Me.XpoCollection1.Session = Me.Session1
        '
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lbloggetto, Me.XrPictureBox1, Me.m_dataora, Me.c_cliente, Me.XrLabel8})
        Me.ReportHeader.Dpi = 254!
        Me.ReportHeader.HeightF = 230.3333!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'lbloggetto
        '
        Me.lbloggetto.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ordineTes.oggetto")})
        Me.lbloggetto.Dpi = 254!
        Me.lbloggetto.LocationFloat = New DevExpress.Utils.PointFloat(901.7504!, 52.22598!)
        Me.lbloggetto.Name = "lbloggetto"
        Me.lbloggetto.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254!)
        Me.lbloggetto.SizeF = New System.Drawing.SizeF(1111.25!, 39.75179!)
        Me.lbloggetto.Text = "lbloggetto"
        '
        'XrPictureBox1
        '
        Me.XrPictureBox1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("ImageUrl", Nothing, "ordineTes.denominazione.Logo")})
        Me.XrPictureBox1.Dpi = 254!
        Me.XrPictureBox1.LocationFloat = New DevExpress.Utils.PointFloat(0!, 0!)
        Me.XrPictureBox1.Name = "XrPictureBox1"
        Me.XrPictureBox1.SizeF = New System.Drawing.SizeF(751.4166!, 224.8958!)
        Me.XrPictureBox1.Sizing = DevExpress.XtraPrinting.ImageSizeMode.ZoomImage
        '
        'm_dataora
        '
        Me.m_dataora.Dpi = 254!
        Me.m_dataora.LocationFloat = New DevExpress.Utils.PointFloat(901.7502!, 100.8441!)
        Me.m_dataora.Name = "m_dataora"
        Me.m_dataora.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254!)
        Me.m_dataora.SizeF = New System.Drawing.SizeF(1111.25!, 45.62521!)
        Me.m_dataora.Text = "m_dataora"
        '
        'c_cliente
        '
        Me.c_cliente.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ordineTes.XPDataObjectID.ProgCommessa")})
        Me.c_cliente.Dpi = 254!
        Me.c_cliente.LocationFloat = New DevExpress.Utils.PointFloat(901.75!, 164.6565!)
        Me.c_cliente.Name = "c_cliente"
        Me.c_cliente.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254!)
        Me.c_cliente.SizeF = New System.Drawing.SizeF(1111.25!, 48.46851!)
        '
        'XrLabel8
        '
        Me.XrLabel8.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ordineTes.annotazioni")})
        Me.XrLabel8.Dpi = 254!
        Me.XrLabel8.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrLabel8.LocationFloat = New DevExpress.Utils.PointFloat(901.7504!, 2.645833!)
        Me.XrLabel8.Name = "XrLabel8"
        Me.XrLabel8.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254!)
        Me.XrLabel8.SizeF = New System.Drawing.SizeF(1111.25!, 47.04687!)
        Me.XrLabel8.StylePriority.UseFont = false
        Me.XrLabel8.Text = "XrLabel8"
        '
        'um_mezzo
        '
        Me.um_mezzo.Expression = "concat ( [ordineTes.vettore.descrizione] , SPACE(20) ,  [ordineTes.mezzo.descriz"& _ 
            "ione] )"
        Me.um_mezzo.Name = "um_mezzo"
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.m_ubicazione})
        Me.PageHeader.Dpi = 254!
        Me.PageHeader.HeightF = 63.5!
        Me.PageHeader.Name = "PageHeader"
        Me.PageHeader.PrintOn = DevExpress.XtraReports.UI.PrintOnPages.NotWithReportFooter
        '
        'm_ubicazione
        '
        Me.m_ubicazione.Dpi = 254!
        Me.m_ubicazione.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.m_ubicazione.LocationFloat = New DevExpress.Utils.PointFloat(0!, 0!)
        Me.m_ubicazione.Name = "m_ubicazione"
        Me.m_ubicazione.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254!)
        Me.m_ubicazione.SizeF = New System.Drawing.SizeF(1175.808!, 58.42!)
        Me.m_ubicazione.StylePriority.UseFont = false
        Me.m_ubicazione.Text = "c_codice"
        '
        'XrSubreport1
        '
        Me.XrSubreport1.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.XrDetailBand1, Me.GroupHeaderBand})
        Me.XrSubreport1.DataMember = "ordineRig"
        Me.XrSubreport1.DataSource = Me.XpoCollection1
        Me.XrSubreport1.Dpi = 254!
        Me.XrSubreport1.Level = 0
        Me.XrSubreport1.Name = "XrSubreport1"
        '
        'XrDetailBand1
        '
        Me.XrDetailBand1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.c_telefono, Me.vr_vettore, Me.m_esenzione, Me.c_n_piano, Me.c_conto, Me.g_note})
        Me.XrDetailBand1.Dpi = 254!
        Me.XrDetailBand1.HeightF = 58.42!
        Me.XrDetailBand1.Name = "XrDetailBand1"
        Me.XrDetailBand1.SortFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("codice", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        '
        'vr_vettore
        '
        Me.vr_vettore.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ordineRig.codice")})
        Me.vr_vettore.Dpi = 254!
        Me.vr_vettore.LocationFloat = New DevExpress.Utils.PointFloat(1511.855!, 0!)
        Me.vr_vettore.Name = "vr_vettore"
        Me.vr_vettore.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254!)
        Me.vr_vettore.SizeF = New System.Drawing.SizeF(271.4867!, 58.42!)
        Me.vr_vettore.Text = "vr_vettore"
        '
        'm_esenzione
        '
        Me.m_esenzione.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ordineRig.note")})
        Me.m_esenzione.Dpi = 254!
        Me.m_esenzione.LocationFloat = New DevExpress.Utils.PointFloat(1391.734!, 0!)
        Me.m_esenzione.Name = "m_esenzione"
        Me.m_esenzione.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254!)
        Me.m_esenzione.SizeF = New System.Drawing.SizeF(120.1211!, 58.42!)
        Me.m_esenzione.Text = "m_esenzione"
        '
        'c_n_piano
        '
        Me.c_n_piano.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ordineRig.produttore")})
        Me.c_n_piano.Dpi = 254!
        Me.c_n_piano.LocationFloat = New DevExpress.Utils.PointFloat(1.08335!, 0!)
        Me.c_n_piano.Name = "c_n_piano"
        Me.c_n_piano.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254!)
        Me.c_n_piano.SizeF = New System.Drawing.SizeF(364.0673!, 58.42!)
        '
        'c_conto
        '
        Me.c_conto.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ordineRig.descrizione")})
        Me.c_conto.Dpi = 254!
        Me.c_conto.LocationFloat = New DevExpress.Utils.PointFloat(365.1507!, 0!)
        Me.c_conto.Name = "c_conto"
        Me.c_conto.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254!)
        Me.c_conto.SizeF = New System.Drawing.SizeF(1026.583!, 58.42!)
        Me.c_conto.Text = "len_codice1"
        '
        'g_note
        '
        Me.g_note.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ordineRig.XPDataObjectID.DescrizioneRiga")})
        Me.g_note.Dpi = 254!
        Me.g_note.LocationFloat = New DevExpress.Utils.PointFloat(1898.171!, 0!)
        Me.g_note.Name = "g_note"
        Me.g_note.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254!)
        Me.g_note.SizeF = New System.Drawing.SizeF(114.8292!, 58.42!)
        Me.g_note.StylePriority.UseTextAlignment = false
        Me.g_note.Text = "c_n_piano"
        Me.g_note.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'GroupHeaderBand
        '
        Me.GroupHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.c_fax, Me.len_codice1, Me.len_descrizione1, Me.m_prezzo_totale, Me.m_quantita, Me.c_unita_misura})
        Me.GroupHeaderBand.Dpi = 254!
        Me.GroupHeaderBand.HeightF = 50.27083!
        Me.GroupHeaderBand.Name = "GroupHeaderBand"
        '
        'len_codice1
        '
        Me.len_codice1.Dpi = 254!
        Me.len_codice1.LocationFloat = New DevExpress.Utils.PointFloat(1511.855!, 0!)
        Me.len_codice1.Name = "len_codice1"
        Me.len_codice1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254!)
        Me.len_codice1.SizeF = New System.Drawing.SizeF(271.4867!, 45.79216!)
        Me.len_codice1.StylePriority.UseTextAlignment = false
        Me.len_codice1.Text = "CODICE"
        Me.len_codice1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'len_descrizione1
        '
        Me.len_descrizione1.Dpi = 254!
        Me.len_descrizione1.LocationFloat = New DevExpress.Utils.PointFloat(1391.734!, 0!)
        Me.len_descrizione1.Name = "len_descrizione1"
        Me.len_descrizione1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254!)
        Me.len_descrizione1.SizeF = New System.Drawing.SizeF(120.121!, 45.79216!)
        Me.len_descrizione1.StylePriority.UseTextAlignment = false
        Me.len_descrizione1.Text = "NOTE"
        Me.len_descrizione1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'm_prezzo_totale
        '
        Me.m_prezzo_totale.Dpi = 254!
        Me.m_prezzo_totale.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.m_prezzo_totale.LocationFloat = New DevExpress.Utils.PointFloat(365.1507!, 0!)
        Me.m_prezzo_totale.Name = "m_prezzo_totale"
        Me.m_prezzo_totale.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254!)
        Me.m_prezzo_totale.SizeF = New System.Drawing.SizeF(1026.583!, 45.79216!)
        Me.m_prezzo_totale.StylePriority.UseFont = false
        Me.m_prezzo_totale.Text = "DESCRIZIONE"
        '
        'm_quantita
        '
        Me.m_quantita.Dpi = 254!
        Me.m_quantita.LocationFloat = New DevExpress.Utils.PointFloat(1.08335!, 0!)
        Me.m_quantita.Name = "m_quantita"
        Me.m_quantita.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254!)
        Me.m_quantita.SizeF = New System.Drawing.SizeF(364.0673!, 45.79216!)
        Me.m_quantita.Text = "PRODUTTORE"
        '
        'c_unita_misura
        '
        Me.c_unita_misura.Dpi = 254!
        Me.c_unita_misura.LocationFloat = New DevExpress.Utils.PointFloat(1898.171!, 0!)
        Me.c_unita_misura.Name = "c_unita_misura"
        Me.c_unita_misura.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254!)
        Me.c_unita_misura.SizeF = New System.Drawing.SizeF(114.8292!, 45.79216!)
        Me.c_unita_misura.StylePriority.UseTextAlignment = false
        Me.c_unita_misura.Text = "U.M."
        Me.c_unita_misura.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'Xrcf_id_padre
        '
        Me.Xrcf_id_padre.DataMember = "ordineRig"
        Me.Xrcf_id_padre.Expression = "Iif ( [ordineRiga.XPDataObjectID.Importo] > 0 , ToStr(Trim([ordineRiga.XPDataObje"& _ 
            "ctID.Importo])), ' ' )"
        Me.Xrcf_id_padre.Name = "Xrcf_id_padre"
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.labelweb, Me.XrImg_logo, Me.XrPageInfo2, Me.XrPageInfo1, Me.m_pagina})
        Me.PageFooter.Dpi = 254!
        Me.PageFooter.HeightF = 119.0625!
        Me.PageFooter.Name = "PageFooter"
        '
        'labelweb
        '
        Me.labelweb.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ordineTes.annotazioni")})
        Me.labelweb.Dpi = 254!
        Me.labelweb.Font = New System.Drawing.Font("Times New Roman", 8!)
        Me.labelweb.LocationFloat = New DevExpress.Utils.PointFloat(282.8123!, 0!)
        Me.labelweb.Name = "labelweb"
        Me.labelweb.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254!)
        Me.labelweb.SizeF = New System.Drawing.SizeF(558.2709!, 43.39165!)
        Me.labelweb.StylePriority.UseFont = false
        Me.labelweb.Text = "XrLabel8"
        '
        'XrImg_logo
        '
        Me.XrImg_logo.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("ImageUrl", Nothing, "ordineTes.denominazione.Logo")})
        Me.XrImg_logo.Dpi = 254!
        Me.XrImg_logo.LocationFloat = New DevExpress.Utils.PointFloat(1.083348!, 0!)
        Me.XrImg_logo.Name = "XrImg_logo"
        Me.XrImg_logo.SizeF = New System.Drawing.SizeF(235.4791!, 101.6!)
        Me.XrImg_logo.Sizing = DevExpress.XtraPrinting.ImageSizeMode.ZoomImage
        '
        'XrPageInfo2
        '
        Me.XrPageInfo2.Dpi = 254!
        Me.XrPageInfo2.LocationFloat = New DevExpress.Utils.PointFloat(841.0833!, 0!)
        Me.XrPageInfo2.Name = "XrPageInfo2"
        Me.XrPageInfo2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254!)
        Me.XrPageInfo2.SizeF = New System.Drawing.SizeF(222.1296!, 52.91666!)
        Me.XrPageInfo2.StylePriority.UseTextAlignment = false
        Me.XrPageInfo2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'XrPageInfo1
        '
        Me.XrPageInfo1.Dpi = 254!
        Me.XrPageInfo1.Format = "{0}"
        Me.XrPageInfo1.LocationFloat = New DevExpress.Utils.PointFloat(1544.688!, 0!)
        Me.XrPageInfo1.Name = "XrPageInfo1"
        Me.XrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254!)
        Me.XrPageInfo1.PageInfo = DevExpress.XtraPrinting.PageInfo.DateTime
        Me.XrPageInfo1.SizeF = New System.Drawing.SizeF(468.3125!, 58.42!)
        '
        'm_pagina
        '
        Me.m_pagina.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ordineTes.denominazione.Fax")})
        Me.m_pagina.Dpi = 254!
        Me.m_pagina.Font = New System.Drawing.Font("Times New Roman", 8!)
        Me.m_pagina.LocationFloat = New DevExpress.Utils.PointFloat(282.8124!, 43.39173!)
        Me.m_pagina.Name = "m_pagina"
        Me.m_pagina.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254!)
        Me.m_pagina.SizeF = New System.Drawing.SizeF(558.2709!, 43.39165!)
        Me.m_pagina.StylePriority.UseFont = false
        '
        'm_des_stato_forn
        '
        Me.m_des_stato_forn.Expression = "Iif ([tblRighe.DescrizioneRiga] is null , '0.00 €' , [tblRighe.costo_formated])," &
            " '0.00  €')"
        Me.m_des_stato_forn.Name = "m_des_stato_forn"
        '
        'costo_formated
        '
        Me.costo_formated.Expression = "iif(Totale>0 , [Totale] , '0.00')"
        Me.costo_formated.Name = "costo_formated"
        '
        'c_telefono
        '
        Me.c_telefono.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ordineTes.denominazione.Telefono")})
        Me.c_telefono.Dpi = 254!
        Me.c_telefono.LocationFloat = New DevExpress.Utils.PointFloat(1783.342!, 0!)
        Me.c_telefono.Name = "c_telefono"
        Me.c_telefono.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96!)
        Me.c_telefono.SizeF = New System.Drawing.SizeF(114.8295!, 58.42!)
        Me.c_telefono.Text = "c_telefono"
        '
        'c_fax
        '
        Me.c_fax.Dpi = 254!
        Me.c_fax.LocationFloat = New DevExpress.Utils.PointFloat(1783.342!, 0!)
        Me.c_fax.Name = "c_fax"
        Me.c_fax.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254!)
        Me.c_fax.SizeF = New System.Drawing.SizeF(114.8292!, 45.79216!)
        Me.c_fax.StylePriority.UseTextAlignment = false
        Me.c_fax.Text = "FAX"
        Me.c_fax.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'OrderReport
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin, Me.ReportHeader, Me.PageHeader, Me.XrSubreport1, Me.PageFooter})
        Me.CalculatedFields.AddRange(New DevExpress.XtraReports.UI.CalculatedField() {Me.um_mezzo, Me.Xrcf_id_padre, Me.m_des_stato_forn, Me.costo_formated})
        Me.DataSource = Me.XpoCollection1
        Me.Dpi = 254!
        Me.Font = New System.Drawing.Font("Times New Roman", 9.75!)
        Me.Margins = New System.Drawing.Printing.Margins(41, 46, 76, 58)
        Me.PageHeight = 2970
        Me.PageWidth = 2100
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.Version = "15.2"
        CType(Me.Session1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.XpoCollection1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me,System.ComponentModel.ISupportInitialize).EndInit

    End Sub

    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    ''' <summary>
    ''' The session the collection loads through. Property modification tracking is turned off on
    ''' it.
    ''' </summary>
    Friend WithEvents Session1 As DevExpress.Xpo.Session
    ''' <summary>
    ''' The data source of both the report and XrSubreport1, so filtering it narrows every band at
    ''' once.
    ''' </summary>
    Friend WithEvents XpoCollection1 As DevExpress.Xpo.XPCollection
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents lbloggetto As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPictureBox1 As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents m_dataora As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents c_cliente As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel8 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Joins the carrier and vehicle descriptions with twenty spaces, so "A" and "B" give "A"
    ''' followed by twenty spaces and then "B".
    ''' </summary>
    Friend WithEvents um_mezzo As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents m_pagina As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents labelweb As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents m_ubicazione As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents c_codice As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents c_descrizione1 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Its DataMember "ordineRig" makes it run once per line of the current order.
    ''' </summary>
    Friend WithEvents XrSubreport1 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents GroupHeaderBand As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents len_descrizione1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents m_prezzo_totale As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrDetailBand1 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents m_esenzione As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents c_conto As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents c_n_piano As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents g_note As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents c_unita_misura As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents c_importo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents vr_vettore As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents XrPageInfo2 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents m_quantita As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents m_des_stato_forn As DevExpress.XtraReports.UI.CalculatedField
    ''' <summary>
    ''' Yields Totale when it is above zero and the text '0.00' otherwise, so a Totale of -5 prints
    ''' 0.00.
    ''' </summary>
    Friend WithEvents costo_formated As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents c_telefono As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents len_codice1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrImg_logo As DevExpress.XtraReports.UI.XRPictureBox
    ''' <summary>
    ''' Evaluated per order line: it gives the trimmed Importo as text when Importo is above zero,
    ''' otherwise a single space.
    ''' </summary>
    Friend WithEvents Xrcf_id_padre As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents c_fax As DevExpress.XtraReports.UI.XRLabel

#End Region

End Class
