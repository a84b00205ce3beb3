Partial Class DataEntryForm2
    Inherits MainForm

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.
    'Non modificarla usando l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.DocNumberEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NoteEdit = New DevExpress.XtraEditors.TextEdit()
        Me.InternalNoteEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.TotalEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CustomerLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtnomecliente = New DevExpress.XtraEditors.TextEdit()
        Me.btnok = New DevExpress.XtraEditors.SimpleButton()
        Me.btnannulla = New DevExpress.XtraEditors.SimpleButton()
        Me.grd = New DevExpress.XtraGrid.GridControl()
        Me.xpc = New DevExpress.Xpo.XPCollection(Me._components)
        Me.Session1 = New DevExpress.Xpo.Session(Me._components)
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colnrdocum = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldata = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colragSoc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coltotfinr = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtsconto1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtmodpag = New DevExpress.XtraEditors.TextEdit()
        Me.txtverso = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtbollo = New DevExpress.XtraEditors.TextEdit()
        Me.txtmarca = New DevExpress.XtraEditors.TextEdit()
        Me.txtpiva = New DevExpress.XtraEditors.TextEdit()
        Me.btnvisuali = New DevExpress.XtraEditors.SimpleButton()
        Me.btnsalva = New DevExpress.XtraEditors.SimpleButton()
        Me.btncopia = New DevExpress.XtraEditors.SimpleButton()
        Me.txtnote2 = New DevExpress.XtraEditors.MemoEdit()
        Me.txtnote = New DevExpress.XtraEditors.MemoEdit()
        Me.txtprovincia = New DevExpress.XtraEditors.TextEdit()
        Me.txtdatascadenzapagamento = New DevExpress.XtraEditors.DateEdit()
        Me.txtcap = New DevExpress.XtraEditors.TextEdit()
        Me.rlunazione = New DevExpress.XtraEditors.LookUpEdit()
        Me.xpc2x = New DevExpress.Xpo.XPCollection(Me._components)
        Me.txtmail = New DevExpress.XtraEditors.TextEdit()
        Me.txtcitta = New DevExpress.XtraEditors.TextEdit()
        Me.txtsconto2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtaspbeni = New DevExpress.XtraEditors.TextEdit()
        Me.rlucmes = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtcurrency = New DevExpress.XtraEditors.TextEdit()
        Me.txtcambio = New DevExpress.XtraEditors.TextEdit()
        Me.txtcat = New DevExpress.XtraEditors.TextEdit()
        Me.rlutipocatDoc = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtnumerodoc = New DevExpress.XtraEditors.TextEdit()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lci17 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lci18 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.prov = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Num = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Ref = New DevExpress.XtraLayout.LayoutControlItem()
        Me.act = New DevExpress.XtraLayout.LayoutControlItem()
        Me.za = New DevExpress.XtraLayout.LayoutControlItem()
        Me.zz = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lba = New DevExpress.XtraLayout.LayoutControlItem()
        Me.saddd = New DevExpress.XtraLayout.LayoutControlItem()
        Me.xsxs = New DevExpress.XtraLayout.LayoutControlItem()
        Me.csx = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lcit = New DevExpress.XtraLayout.LayoutControlItem()
        Me.[as] = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ass = New DevExpress.XtraLayout.LayoutControlItem()
        Me.iis = New DevExpress.XtraLayout.LayoutControlItem()
        Me.xs = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcix = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dadad = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.als = New DevExpress.XtraLayout.LayoutControlItem()
        Me.weq = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ffrefr = New DevExpress.XtraLayout.LayoutControlItem()
        Me.mex = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.wds = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.lci20 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.eee = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ref2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.aa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ref1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.zxxz = New DevExpress.XtraLayout.LayoutControlItem()
        Me.www = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciok = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ex = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.lci22 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.AddressItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.VatItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TaxCodeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PostalCodeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CityItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ProvinceItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.cc = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.DateItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DocNumberItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.NoteItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.InternalNoteItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TotalItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CustomerItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.xpc3 = New DevExpress.Xpo.XPCollection(Me._components)
        Me.lciGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lcg3 = New DevExpress.XtraLayout.LayoutControlGroup()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.DocNumberEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NoteEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InternalNoteEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TotalEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomerLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnomecliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xpc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtsconto1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmodpag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtverso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbollo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmarca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtpiva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnote2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtprovincia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtdatascadenzapagamento.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtdatascadenzapagamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcap.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rlunazione.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xpc2x, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcitta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtsconto2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtaspbeni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rlucmes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcambio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rlutipocatDoc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumerodoc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lci17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lci18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.prov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ref, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.act, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.za, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.zz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lba, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.saddd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xsxs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.csx, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.[as], System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ass, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dadad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.als, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.weq, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ffrefr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wds, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lci20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.eee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ref2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.aa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ref1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.zxxz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.www, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lci22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AddressItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VatItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TaxCodeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PostalCodeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CityItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProvinceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocNumberItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NoteItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InternalNoteItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TotalItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xpc3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcg3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.DocNumberEdit)
        Me.LayoutControl1.Controls.Add(Me.NoteEdit)
        Me.LayoutControl1.Controls.Add(Me.InternalNoteEdit)
        Me.LayoutControl1.Controls.Add(Me.DateEdit)
        Me.LayoutControl1.Controls.Add(Me.TotalEdit)
        Me.LayoutControl1.Controls.Add(Me.CustomerLookUp)
        Me.LayoutControl1.Controls.Add(Me.txtnomecliente)
        Me.LayoutControl1.Controls.Add(Me.btnok)
        Me.LayoutControl1.Controls.Add(Me.btnannulla)
        Me.LayoutControl1.Controls.Add(Me.grd)
        Me.LayoutControl1.Controls.Add(Me.txtsconto1)
        Me.LayoutControl1.Controls.Add(Me.txtmodpag)
        Me.LayoutControl1.Controls.Add(Me.txtverso)
        Me.LayoutControl1.Controls.Add(Me.txtbollo)
        Me.LayoutControl1.Controls.Add(Me.txtmarca)
        Me.LayoutControl1.Controls.Add(Me.txtpiva)
        Me.LayoutControl1.Controls.Add(Me.btnvisuali)
        Me.LayoutControl1.Controls.Add(Me.btnsalva)
        Me.LayoutControl1.Controls.Add(Me.btncopia)
        Me.LayoutControl1.Controls.Add(Me.txtnote2)
        Me.LayoutControl1.Controls.Add(Me.txtnote)
        Me.LayoutControl1.Controls.Add(Me.txtprovincia)
        Me.LayoutControl1.Controls.Add(Me.txtdatascadenzapagamento)
        Me.LayoutControl1.Controls.Add(Me.txtcap)
        Me.LayoutControl1.Controls.Add(Me.rlunazione)
        Me.LayoutControl1.Controls.Add(Me.txtmail)
        Me.LayoutControl1.Controls.Add(Me.txtcitta)
        Me.LayoutControl1.Controls.Add(Me.txtsconto2)
        Me.LayoutControl1.Controls.Add(Me.txtaspbeni)
        Me.LayoutControl1.Controls.Add(Me.rlucmes)
        Me.LayoutControl1.Controls.Add(Me.txtcurrency)
        Me.LayoutControl1.Controls.Add(Me.txtcambio)
        Me.LayoutControl1.Controls.Add(Me.txtcat)
        Me.LayoutControl1.Controls.Add(Me.rlutipocatDoc)
        Me.LayoutControl1.Controls.Add(Me.txtnumerodoc)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(126, 342, 479, 559)
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(976, 618)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'txtcodicefiscale
        '
        Me.DocNumberEdit.Location = New System.Drawing.Point(322, 348)
        Me.DocNumberEdit.Name = "txtcodicefiscale"
        Me.DocNumberEdit.Size = New System.Drawing.Size(135, 20)
        Me.DocNumberEdit.StyleController = Me.LayoutControl1
        Me.DocNumberEdit.TabIndex = 42
        '
        'txtalternativa
        '
        Me.NoteEdit.Location = New System.Drawing.Point(104, 348)
        Me.NoteEdit.Name = "txtalternativa"
        Me.NoteEdit.Size = New System.Drawing.Size(134, 20)
        Me.NoteEdit.StyleController = Me.LayoutControl1
        Me.NoteEdit.TabIndex = 41
        '
        'txtindirizzo
        '
        Me.InternalNoteEdit.Location = New System.Drawing.Point(104, 324)
        Me.InternalNoteEdit.Name = "txtindirizzo"
        Me.InternalNoteEdit.Size = New System.Drawing.Size(353, 20)
        Me.InternalNoteEdit.StyleController = Me.LayoutControl1
        Me.InternalNoteEdit.TabIndex = 40
        '
        'txtdata
        '
        Me.DateEdit.EditValue = Nothing
        Me.DateEdit.Location = New System.Drawing.Point(322, 300)
        Me.DateEdit.Name = "txtdata"
        Me.DateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit.Size = New System.Drawing.Size(135, 20)
        Me.DateEdit.StyleController = Me.LayoutControl1
        Me.DateEdit.TabIndex = 39
        '
        'txtperiodo
        '
        Me.TotalEdit.Location = New System.Drawing.Point(104, 300)
        Me.TotalEdit.Name = "txtperiodo"
        Me.TotalEdit.Size = New System.Drawing.Size(134, 20)
        Me.TotalEdit.StyleController = Me.LayoutControl1
        Me.TotalEdit.TabIndex = 38
        '
        'rlucmescliente
        '
        Me.CustomerLookUp.Location = New System.Drawing.Point(104, 276)
        Me.CustomerLookUp.Name = "rlucmescliente"
        Me.CustomerLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CustomerLookUp.Size = New System.Drawing.Size(353, 20)
        Me.CustomerLookUp.StyleController = Me.LayoutControl1
        Me.CustomerLookUp.TabIndex = 37
        '
        'txtnomecliente
        '
        Me.txtnomecliente.Location = New System.Drawing.Point(116, 170)
        Me.txtnomecliente.Name = "txtnomecliente"
        Me.txtnomecliente.Size = New System.Drawing.Size(343, 20)
        Me.txtnomecliente.StyleController = Me.LayoutControl1
        Me.txtnomecliente.TabIndex = 36
        '
        'btnok
        '
        Me.btnok.Image = ImageResources.aaft
        Me.btnok.Location = New System.Drawing.Point(793, 426)
        Me.btnok.Name = "btnok"
        Me.btnok.Size = New System.Drawing.Size(171, 38)
        Me.btnok.StyleController = Me.LayoutControl1
        Me.btnok.TabIndex = 35
        Me.btnok.Text = "&SALVA E CHIUDI"
        '
        'btnannulla
        '
        Me.btnannulla.Image = ImageResources.aaec
        Me.btnannulla.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnannulla.Location = New System.Drawing.Point(910, 273)
        Me.btnannulla.Name = "btnannulla"
        Me.btnannulla.Size = New System.Drawing.Size(42, 38)
        Me.btnannulla.StyleController = Me.LayoutControl1
        Me.btnannulla.TabIndex = 34
        '
        'grd
        '
        Me.grd.Cursor = System.Windows.Forms.Cursors.Default
        Me.grd.DataSource = Me.xpc
        Me.grd.Location = New System.Drawing.Point(485, 273)
        Me.grd.MainView = Me.GridView1
        Me.grd.Name = "grd"
        Me.grd.Size = New System.Drawing.Size(421, 95)
        Me.grd.TabIndex = 33
        Me.grd.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'xpc
        '
        Me.xpc.LoadingEnabled = False
        Me.xpc.ObjectType = GetType(CALTEVEX.COM.dati.docTes)
        Me.xpc.Session = Me.Session1
        '
        'Session1
        '
        Me.Session1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session1.TrackPropertiesModifications = False
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colnrdocum, Me.coldata, Me.colragSoc, Me.coltotfinr})
        Me.GridView1.GridControl = Me.grd
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsDetail.EnableMasterViewMode = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colnrdocum
        '
        Me.colnrdocum.FieldName = "idDoc"
        Me.colnrdocum.Name = "colnrdocum"
        Me.colnrdocum.Visible = True
        Me.colnrdocum.VisibleIndex = 0
        '
        'coldata
        '
        Me.coldata.FieldName = "data"
        Me.coldata.Name = "coldata"
        Me.coldata.Visible = True
        Me.coldata.VisibleIndex = 1
        '
        'colragSoc
        '
        Me.colragSoc.FieldName = "ragSoc"
        Me.colragSoc.Name = "colragSoc"
        Me.colragSoc.Visible = True
        Me.colragSoc.VisibleIndex = 2
        '
        'coltotfinr
        '
        Me.coltotfinr.DisplayFormat.FormatString = "c2"
        Me.coltotfinr.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.coltotfinr.FieldName = "totFinValuta"
        Me.coltotfinr.Name = "coltotfinr"
        Me.coltotfinr.Visible = True
        Me.coltotfinr.VisibleIndex = 3
        '
        'txtsconto1
        '
        Me.txtsconto1.Location = New System.Drawing.Point(247, 324)
        Me.txtsconto1.Name = "txtsconto1"
        Me.txtsconto1.Properties.DisplayFormat.FormatString = "c2"
        Me.txtsconto1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtsconto1.Properties.EditFormat.FormatString = "c2"
        Me.txtsconto1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtsconto1.Properties.ReadOnly = True
        Me.txtsconto1.Size = New System.Drawing.Size(210, 20)
        Me.txtsconto1.StyleController = Me.LayoutControl1
        Me.txtsconto1.TabIndex = 32
        '
        'txtmodpag
        '
        Me.txtmodpag.Location = New System.Drawing.Point(247, 300)
        Me.txtmodpag.Name = "txtmodpag"
        Me.txtmodpag.Properties.DisplayFormat.FormatString = "c2"
        Me.txtmodpag.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtmodpag.Properties.EditFormat.FormatString = "c2"
        Me.txtmodpag.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtmodpag.Properties.ReadOnly = True
        Me.txtmodpag.Size = New System.Drawing.Size(210, 20)
        Me.txtmodpag.StyleController = Me.LayoutControl1
        Me.txtmodpag.TabIndex = 30
        '
        'txtverso
        '
        Me.txtverso.Location = New System.Drawing.Point(247, 276)
        Me.txtverso.Name = "txtverso"
        Me.txtverso.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtverso.Properties.Items.AddRange(New Object() {"Fattura di Acquisto", "Fattura di Vendita", "DDT Vendita", "DDT Acquisto"})
        Me.txtverso.Size = New System.Drawing.Size(210, 20)
        Me.txtverso.StyleController = Me.LayoutControl1
        Me.txtverso.TabIndex = 29
        '
        'txtbollo
        '
        Me.txtbollo.Location = New System.Drawing.Point(405, 122)
        Me.txtbollo.Name = "txtbollo"
        Me.txtbollo.Size = New System.Drawing.Size(54, 20)
        Me.txtbollo.StyleController = Me.LayoutControl1
        Me.txtbollo.TabIndex = 28
        '
        'txtmarca
        '
        Me.txtmarca.Location = New System.Drawing.Point(199, 122)
        Me.txtmarca.Name = "txtmarca"
        Me.txtmarca.Size = New System.Drawing.Size(202, 20)
        Me.txtmarca.StyleController = Me.LayoutControl1
        Me.txtmarca.TabIndex = 27
        '
        'txtpiva
        '
        Me.txtpiva.Location = New System.Drawing.Point(284, 194)
        Me.txtpiva.Name = "txtpiva"
        Me.txtpiva.Size = New System.Drawing.Size(175, 20)
        Me.txtpiva.StyleController = Me.LayoutControl1
        Me.txtpiva.TabIndex = 26
        '
        'btnvisuali
        '
        Me.btnvisuali.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnvisuali.Image = ImageResources.CancelIcon
        Me.btnvisuali.Location = New System.Drawing.Point(793, 510)
        Me.btnvisuali.Name = "btnvisuali"
        Me.btnvisuali.Size = New System.Drawing.Size(171, 38)
        Me.btnvisuali.StyleController = Me.LayoutControl1
        Me.btnvisuali.TabIndex = 25
        Me.btnvisuali.Text = "VISUALIZZA E CHI&UDI"
        '
        'btnsalva
        '
        Me.btnsalva.Image = ImageResources.aafi
        Me.btnsalva.Location = New System.Drawing.Point(793, 468)
        Me.btnsalva.Name = "btnsalva"
        Me.btnsalva.Size = New System.Drawing.Size(171, 38)
        Me.btnsalva.StyleController = Me.LayoutControl1
        Me.btnsalva.TabIndex = 24
        Me.btnsalva.Text = "SALVA"
        '
        'btncopia
        '
        Me.btncopia.Image = ImageResources.aaej
        Me.btncopia.Location = New System.Drawing.Point(793, 384)
        Me.btncopia.Name = "btncopia"
        Me.btncopia.Size = New System.Drawing.Size(171, 38)
        Me.btncopia.StyleController = Me.LayoutControl1
        Me.btncopia.TabIndex = 23
        Me.btncopia.Text = "COPIA"
        '
        'txtnote2
        '
        Me.txtnote2.Location = New System.Drawing.Point(24, 421)
        Me.txtnote2.Name = "txtnote2"
        Me.txtnote2.Size = New System.Drawing.Size(753, 173)
        Me.txtnote2.StyleController = Me.LayoutControl1
        Me.txtnote2.TabIndex = 22
        '
        'txtnote
        '
        Me.txtnote.Location = New System.Drawing.Point(24, 421)
        Me.txtnote.Name = "txtnote"
        Me.txtnote.Size = New System.Drawing.Size(753, 173)
        Me.txtnote.StyleController = Me.LayoutControl1
        Me.txtnote.TabIndex = 21
        '
        'txtprovincia
        '
        Me.txtprovincia.Location = New System.Drawing.Point(81, 324)
        Me.txtprovincia.Name = "txtprovincia"
        Me.txtprovincia.Size = New System.Drawing.Size(105, 20)
        Me.txtprovincia.StyleController = Me.LayoutControl1
        Me.txtprovincia.TabIndex = 20
        '
        'txtdatascadenzapagamento
        '
        Me.txtdatascadenzapagamento.EditValue = Nothing
        Me.txtdatascadenzapagamento.Location = New System.Drawing.Point(81, 300)
        Me.txtdatascadenzapagamento.Name = "txtdatascadenzapagamento"
        Me.txtdatascadenzapagamento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtdatascadenzapagamento.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtdatascadenzapagamento.Size = New System.Drawing.Size(105, 20)
        Me.txtdatascadenzapagamento.StyleController = Me.LayoutControl1
        Me.txtdatascadenzapagamento.TabIndex = 19
        '
        'txtcap
        '
        Me.txtcap.Location = New System.Drawing.Point(116, 194)
        Me.txtcap.Name = "txtcap"
        Me.txtcap.Size = New System.Drawing.Size(138, 20)
        Me.txtcap.StyleController = Me.LayoutControl1
        Me.txtcap.TabIndex = 16
        '
        'rlunazione
        '
        Me.rlunazione.Location = New System.Drawing.Point(567, 146)
        Me.rlunazione.Name = "rlunazione"
        Me.rlunazione.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.rlunazione.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "des", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.rlunazione.Properties.DataSource = Me.xpc2x
        Me.rlunazione.Properties.DisplayMember = "descrizione"
        Me.rlunazione.Properties.ValueMember = "idDoc"
        Me.rlunazione.Size = New System.Drawing.Size(373, 20)
        Me.rlunazione.StyleController = Me.LayoutControl1
        Me.rlunazione.TabIndex = 15
        '
        'xpc2x
        '
        Me.xpc2x.LoadingEnabled = False
        Me.xpc2x.ObjectType = GetType(CALTEVEX.COM.dati.nazione)
        Me.xpc2x.Session = Me.Session1
        '
        'txtmail
        '
        Me.txtmail.Location = New System.Drawing.Point(885, 122)
        Me.txtmail.Name = "txtmail"
        Me.txtmail.Size = New System.Drawing.Size(55, 20)
        Me.txtmail.StyleController = Me.LayoutControl1
        Me.txtmail.TabIndex = 14
        '
        'txtcitta
        '
        Me.txtcitta.Location = New System.Drawing.Point(650, 122)
        Me.txtcitta.Name = "txtcitta"
        Me.txtcitta.Size = New System.Drawing.Size(231, 20)
        Me.txtcitta.StyleController = Me.LayoutControl1
        Me.txtcitta.TabIndex = 13
        '
        'txtsconto2
        '
        Me.txtsconto2.Location = New System.Drawing.Point(567, 122)
        Me.txtsconto2.Name = "txtsconto2"
        Me.txtsconto2.Size = New System.Drawing.Size(79, 20)
        Me.txtsconto2.StyleController = Me.LayoutControl1
        Me.txtsconto2.TabIndex = 12
        '
        'txtaspbeni
        '
        Me.txtaspbeni.Location = New System.Drawing.Point(567, 98)
        Me.txtaspbeni.Name = "txtaspbeni"
        Me.txtaspbeni.Size = New System.Drawing.Size(373, 20)
        Me.txtaspbeni.StyleController = Me.LayoutControl1
        Me.txtaspbeni.TabIndex = 11
        '
        'rlucmes
        '
        Me.rlucmes.Location = New System.Drawing.Point(567, 74)
        Me.rlucmes.Name = "rlucmes"
        Me.rlucmes.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.rlucmes.Size = New System.Drawing.Size(373, 20)
        Me.rlucmes.StyleController = Me.LayoutControl1
        Me.rlucmes.TabIndex = 10
        '
        'txtcurrency
        '
        Me.txtcurrency.Location = New System.Drawing.Point(116, 122)
        Me.txtcurrency.Name = "txtcurrency"
        Me.txtcurrency.Size = New System.Drawing.Size(79, 20)
        Me.txtcurrency.StyleController = Me.LayoutControl1
        Me.txtcurrency.TabIndex = 6
        '
        'txtcambio
        '
        Me.txtcambio.Location = New System.Drawing.Point(116, 98)
        Me.txtcambio.Name = "txtcambio"
        Me.txtcambio.Size = New System.Drawing.Size(343, 20)
        Me.txtcambio.StyleController = Me.LayoutControl1
        Me.txtcambio.TabIndex = 5
        '
        'txtcat
        '
        Me.txtcat.Location = New System.Drawing.Point(116, 74)
        Me.txtcat.Name = "txtcat"
        Me.txtcat.Size = New System.Drawing.Size(343, 20)
        Me.txtcat.StyleController = Me.LayoutControl1
        Me.txtcat.TabIndex = 4
        '
        'rlutipocatDoc
        '
        Me.rlutipocatDoc.Location = New System.Drawing.Point(116, 146)
        Me.rlutipocatDoc.Name = "rlutipocatDoc"
        Me.rlutipocatDoc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.rlutipocatDoc.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "des", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.rlutipocatDoc.Properties.DataSource = Me.xpc2x
        Me.rlutipocatDoc.Properties.DisplayMember = "descrizione"
        Me.rlutipocatDoc.Properties.NullText = ""
        Me.rlutipocatDoc.Properties.ValueMember = "idDoc"
        Me.rlutipocatDoc.Size = New System.Drawing.Size(343, 20)
        Me.rlutipocatDoc.StyleController = Me.LayoutControl1
        Me.rlutipocatDoc.TabIndex = 9
        '
        'txtnumerodoc
        '
        Me.txtnumerodoc.Location = New System.Drawing.Point(81, 276)
        Me.txtnumerodoc.Name = "txtnumerodoc"
        Me.txtnumerodoc.Size = New System.Drawing.Size(105, 20)
        Me.txtnumerodoc.StyleController = Me.LayoutControl1
        Me.txtnumerodoc.TabIndex = 18
        '
        'Root
        '
        Me.Root.CustomizationFormText = "Root"
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lci17, Me.als, Me.weq, Me.ffrefr, Me.mex, Me.wds, Me.ref1, Me.lciok, Me.ex})
        Me.Root.Location = New System.Drawing.Point(0, 0)
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(976, 618)
        Me.Root.Text = "Root"
        Me.Root.TextVisible = False
        '
        'lci17
        '
        Me.lci17.CustomizationFormText = "Dati Barra"
        Me.lci17.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lci18, Me.csx})
        Me.lci17.Location = New System.Drawing.Point(0, 0)
        Me.lci17.Name = "lci17"
        Me.lci17.Size = New System.Drawing.Size(956, 230)
        Me.lci17.Text = "Dati Barra"
        '
        'lci18
        '
        Me.lci18.CustomizationFormText = "Dati Generali"
        Me.lci18.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.prov, Me.Num, Me.Ref, Me.act, Me.za, Me.zz, Me.lba, Me.saddd, Me.xsxs})
        Me.lci18.Location = New System.Drawing.Point(0, 0)
        Me.lci18.Name = "lci18"
        Me.lci18.Size = New System.Drawing.Size(451, 187)
        Me.lci18.Text = "Dati Generali"
        '
        'prov
        '
        Me.prov.Control = Me.txtcat
        Me.prov.CustomizationFormText = "Categoria"
        Me.prov.Location = New System.Drawing.Point(0, 0)
        Me.prov.Name = "prov"
        Me.prov.Size = New System.Drawing.Size(427, 24)
        Me.prov.Text = "Categoria"
        Me.prov.TextSize = New System.Drawing.Size(77, 13)
        '
        'Num
        '
        Me.Num.Control = Me.txtcambio
        Me.Num.CustomizationFormText = "Cambio"
        Me.Num.Location = New System.Drawing.Point(0, 24)
        Me.Num.Name = "Num"
        Me.Num.Size = New System.Drawing.Size(427, 24)
        Me.Num.Text = "Cambio"
        Me.Num.TextSize = New System.Drawing.Size(77, 13)
        '
        'Ref
        '
        Me.Ref.Control = Me.txtcurrency
        Me.Ref.CustomizationFormText = "Currency"
        Me.Ref.Location = New System.Drawing.Point(0, 48)
        Me.Ref.Name = "Ref"
        Me.Ref.Size = New System.Drawing.Size(163, 24)
        Me.Ref.Text = "Currency"
        Me.Ref.TextSize = New System.Drawing.Size(77, 13)
        '
        'act
        '
        Me.act.Control = Me.rlutipocatDoc
        Me.act.CustomizationFormText = "Tipo Categ. Doc."
        Me.act.Location = New System.Drawing.Point(0, 72)
        Me.act.Name = "act"
        Me.act.Size = New System.Drawing.Size(427, 24)
        Me.act.Text = "Tipo Categ. Doc."
        Me.act.TextSize = New System.Drawing.Size(77, 13)
        '
        'za
        '
        Me.za.Control = Me.txtcap
        Me.za.CustomizationFormText = "Cap/Prece. CAt."
        Me.za.Location = New System.Drawing.Point(0, 120)
        Me.za.Name = "za"
        Me.za.Size = New System.Drawing.Size(222, 24)
        Me.za.Text = "Cap/Prece. CAt."
        Me.za.TextSize = New System.Drawing.Size(77, 13)
        '
        'zz
        '
        Me.zz.Control = Me.txtpiva
        Me.zz.CustomizationFormText = "Dat/Pagamento Sca"
        Me.zz.Location = New System.Drawing.Point(222, 120)
        Me.zz.Name = "zz"
        Me.zz.Size = New System.Drawing.Size(205, 24)
        Me.zz.Text = "Dat/Pagamento Sca"
        Me.zz.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.zz.TextSize = New System.Drawing.Size(21, 13)
        Me.zz.TextToControlDistance = 5
        '
        'lba
        '
        Me.lba.Control = Me.txtmarca
        Me.lba.CustomizationFormText = "nummero documento"
        Me.lba.Location = New System.Drawing.Point(163, 48)
        Me.lba.Name = "lba"
        Me.lba.Size = New System.Drawing.Size(206, 24)
        Me.lba.Text = "nummero documento"
        Me.lba.TextSize = New System.Drawing.Size(0, 0)
        Me.lba.TextToControlDistance = 0
        Me.lba.TextVisible = False
        '
        'saddd
        '
        Me.saddd.Control = Me.txtbollo
        Me.saddd.CustomizationFormText = "layoutControlItem38"
        Me.saddd.Location = New System.Drawing.Point(369, 48)
        Me.saddd.Name = "saddd"
        Me.saddd.Size = New System.Drawing.Size(58, 24)
        Me.saddd.Text = "layoutControlItem38"
        Me.saddd.TextSize = New System.Drawing.Size(0, 0)
        Me.saddd.TextToControlDistance = 0
        Me.saddd.TextVisible = False
        '
        'xsxs
        '
        Me.xsxs.Control = Me.txtnomecliente
        Me.xsxs.CustomizationFormText = "Nome Cliente"
        Me.xsxs.Location = New System.Drawing.Point(0, 96)
        Me.xsxs.Name = "xsxs"
        Me.xsxs.Size = New System.Drawing.Size(427, 24)
        Me.xsxs.Text = "Nome Cliente"
        Me.xsxs.TextSize = New System.Drawing.Size(77, 13)
        '
        'csx
        '
        Me.csx.CustomizationFormText = "Dati Componenti/Container"
        Me.csx.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lcit, Me.[as], Me.ass, Me.iis, Me.xs, Me.lcix, Me.dadad})
        Me.csx.Location = New System.Drawing.Point(451, 0)
        Me.csx.Name = "csx"
        Me.csx.Size = New System.Drawing.Size(481, 187)
        Me.csx.Text = "Dati Componenti/Container"
        '
        'lcit
        '
        Me.lcit.Control = Me.rlucmes
        Me.lcit.CustomizationFormText = "Aspetto Beni"
        Me.lcit.Location = New System.Drawing.Point(0, 0)
        Me.lcit.Name = "lcit"
        Me.lcit.Size = New System.Drawing.Size(457, 24)
        Me.lcit.Text = "Aspetto Beni"
        Me.lcit.TextSize = New System.Drawing.Size(77, 13)
        '
        'as
        '
        Me.[as].Control = Me.txtaspbeni
        Me.[as].CustomizationFormText = "Aspetto Beni"
        Me.[as].Location = New System.Drawing.Point(0, 24)
        Me.[as].Name = "as"
        Me.[as].Size = New System.Drawing.Size(457, 24)
        Me.[as].Text = "Aspetto Beni"
        Me.[as].TextSize = New System.Drawing.Size(77, 13)
        '
        'ass
        '
        Me.ass.Control = Me.txtsconto2
        Me.ass.CustomizationFormText = "Currency"
        Me.ass.Location = New System.Drawing.Point(0, 48)
        Me.ass.Name = "ass"
        Me.ass.Size = New System.Drawing.Size(163, 24)
        Me.ass.Text = "Currency"
        Me.ass.TextSize = New System.Drawing.Size(77, 13)
        '
        'iis
        '
        Me.iis.Control = Me.txtcitta
        Me.iis.CustomizationFormText = "iis"
        Me.iis.Location = New System.Drawing.Point(163, 48)
        Me.iis.Name = "iis"
        Me.iis.Size = New System.Drawing.Size(235, 24)
        Me.iis.Text = "nummero documento"
        Me.iis.TextSize = New System.Drawing.Size(0, 0)
        Me.iis.TextToControlDistance = 0
        Me.iis.TextVisible = False
        '
        'xs
        '
        Me.xs.Control = Me.txtmail
        Me.xs.CustomizationFormText = "xs"
        Me.xs.Location = New System.Drawing.Point(398, 48)
        Me.xs.Name = "xs"
        Me.xs.Size = New System.Drawing.Size(59, 24)
        Me.xs.Text = "layoutControlItem38"
        Me.xs.TextSize = New System.Drawing.Size(0, 0)
        Me.xs.TextToControlDistance = 0
        Me.xs.TextVisible = False
        '
        'lcix
        '
        Me.lcix.Control = Me.rlunazione
        Me.lcix.CustomizationFormText = "lcix"
        Me.lcix.Location = New System.Drawing.Point(0, 72)
        Me.lcix.Name = "lcix"
        Me.lcix.Size = New System.Drawing.Size(457, 24)
        Me.lcix.Text = "Tipo Categ. Doc."
        Me.lcix.TextSize = New System.Drawing.Size(77, 13)
        '
        'dadad
        '
        Me.dadad.AllowHotTrack = False
        Me.dadad.CustomizationFormText = "dadad"
        Me.dadad.Location = New System.Drawing.Point(0, 96)
        Me.dadad.Name = "dadad"
        Me.dadad.Size = New System.Drawing.Size(457, 48)
        Me.dadad.Text = "dadad"
        Me.dadad.TextSize = New System.Drawing.Size(0, 0)
        '
        'als
        '
        Me.als.Control = Me.btncopia
        Me.als.CustomizationFormText = "als"
        Me.als.Location = New System.Drawing.Point(781, 372)
        Me.als.Name = "als"
        Me.als.Size = New System.Drawing.Size(175, 42)
        Me.als.Text = "als"
        Me.als.TextSize = New System.Drawing.Size(0, 0)
        Me.als.TextToControlDistance = 0
        Me.als.TextVisible = False
        '
        'weq
        '
        Me.weq.Control = Me.btnsalva
        Me.weq.CustomizationFormText = "weq"
        Me.weq.Location = New System.Drawing.Point(781, 456)
        Me.weq.Name = "weq"
        Me.weq.Size = New System.Drawing.Size(175, 42)
        Me.weq.Text = "weq"
        Me.weq.TextSize = New System.Drawing.Size(0, 0)
        Me.weq.TextToControlDistance = 0
        Me.weq.TextVisible = False
        '
        'ffrefr
        '
        Me.ffrefr.Control = Me.btnvisuali
        Me.ffrefr.CustomizationFormText = "ffrefr"
        Me.ffrefr.Location = New System.Drawing.Point(781, 498)
        Me.ffrefr.Name = "ffrefr"
        Me.ffrefr.Size = New System.Drawing.Size(175, 42)
        Me.ffrefr.Text = "ffrefr"
        Me.ffrefr.TextSize = New System.Drawing.Size(0, 0)
        Me.ffrefr.TextToControlDistance = 0
        Me.ffrefr.TextVisible = False
        '
        'mex
        '
        Me.mex.AllowHotTrack = False
        Me.mex.CustomizationFormText = "mex"
        Me.mex.Location = New System.Drawing.Point(781, 540)
        Me.mex.Name = "mex"
        Me.mex.Size = New System.Drawing.Size(175, 58)
        Me.mex.Text = "mex"
        Me.mex.TextSize = New System.Drawing.Size(0, 0)
        '
        'wds
        '
        Me.wds.CustomizationFormText = "wds"
        Me.wds.Location = New System.Drawing.Point(0, 372)
        Me.wds.Name = "wds"
        Me.wds.SelectedTabPage = Me.lci20
        Me.wds.SelectedTabPageIndex = 0
        Me.wds.Size = New System.Drawing.Size(781, 226)
        Me.wds.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lci20, Me.ref2})
        Me.wds.Text = "wds"
        '
        'lci20
        '
        Me.lci20.CaptionImage = ImageResources.aagq
        Me.lci20.CustomizationFormText = "Dettagli Documento"
        Me.lci20.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.eee})
        Me.lci20.Location = New System.Drawing.Point(0, 0)
        Me.lci20.Name = "lci20"
        Me.lci20.Size = New System.Drawing.Size(757, 177)
        Me.lci20.Text = "Dettagli Documento"
        '
        'eee
        '
        Me.eee.Control = Me.txtnote
        Me.eee.CustomizationFormText = "eee"
        Me.eee.Location = New System.Drawing.Point(0, 0)
        Me.eee.Name = "eee"
        Me.eee.Size = New System.Drawing.Size(757, 177)
        Me.eee.Text = "eee"
        Me.eee.TextSize = New System.Drawing.Size(0, 0)
        Me.eee.TextToControlDistance = 0
        Me.eee.TextVisible = False
        '
        'ref2
        '
        Me.ref2.CaptionImage = ImageResources.aagq
        Me.ref2.CustomizationFormText = "Note"
        Me.ref2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.aa})
        Me.ref2.Location = New System.Drawing.Point(0, 0)
        Me.ref2.Name = "ref2"
        Me.ref2.Size = New System.Drawing.Size(757, 177)
        Me.ref2.Text = "Note"
        '
        'aa
        '
        Me.aa.Control = Me.txtnote2
        Me.aa.CustomizationFormText = "aa"
        Me.aa.Location = New System.Drawing.Point(0, 0)
        Me.aa.Name = "aa"
        Me.aa.Size = New System.Drawing.Size(757, 177)
        Me.aa.Text = "aa"
        Me.aa.TextLocation = DevExpress.Utils.Locations.Top
        Me.aa.TextSize = New System.Drawing.Size(0, 0)
        Me.aa.TextToControlDistance = 0
        Me.aa.TextVisible = False
        '
        'ref1
        '
        Me.ref1.CustomizationFormText = "Note"
        Me.ref1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.zxxz, Me.www})
        Me.ref1.Location = New System.Drawing.Point(461, 230)
        Me.ref1.Name = "ref1"
        Me.ref1.Size = New System.Drawing.Size(495, 142)
        Me.ref1.Text = "Note"
        '
        'zxxz
        '
        Me.zxxz.Control = Me.grd
        Me.zxxz.CustomizationFormText = "zxxz"
        Me.zxxz.Location = New System.Drawing.Point(0, 0)
        Me.zxxz.Name = "zxxz"
        Me.zxxz.Size = New System.Drawing.Size(425, 99)
        Me.zxxz.Text = "zxxz"
        Me.zxxz.TextSize = New System.Drawing.Size(0, 0)
        Me.zxxz.TextToControlDistance = 0
        Me.zxxz.TextVisible = False
        '
        'www
        '
        Me.www.Control = Me.btnannulla
        Me.www.CustomizationFormText = "www"
        Me.www.Location = New System.Drawing.Point(425, 0)
        Me.www.Name = "www"
        Me.www.Size = New System.Drawing.Size(46, 99)
        Me.www.Text = "www"
        Me.www.TextSize = New System.Drawing.Size(0, 0)
        Me.www.TextToControlDistance = 0
        Me.www.TextVisible = False
        '
        'lciok
        '
        Me.lciok.Control = Me.btnok
        Me.lciok.CustomizationFormText = "lciok"
        Me.lciok.Location = New System.Drawing.Point(781, 414)
        Me.lciok.Name = "lciok"
        Me.lciok.Size = New System.Drawing.Size(175, 42)
        Me.lciok.Text = "lciok"
        Me.lciok.TextSize = New System.Drawing.Size(0, 0)
        Me.lciok.TextToControlDistance = 0
        Me.lciok.TextVisible = False
        '
        'ex
        '
        Me.ex.CustomizationFormText = "Pagam."
        Me.ex.Location = New System.Drawing.Point(0, 230)
        Me.ex.Name = "ex"
        Me.ex.SelectedTabPage = Me.cc
        Me.ex.SelectedTabPageIndex = 0
        Me.ex.Size = New System.Drawing.Size(461, 142)
        Me.ex.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.cc, Me.lci22})
        Me.ex.Text = "Pagam."
        '
        'lci22
        '
        Me.lci22.CustomizationFormText = "Pagam."
        Me.lci22.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.AddressItem, Me.VatItem, Me.TaxCodeItem, Me.PostalCodeItem, Me.CityItem, Me.ProvinceItem})
        Me.lci22.Location = New System.Drawing.Point(0, 0)
        Me.lci22.Name = "lci22"
        Me.lci22.Size = New System.Drawing.Size(437, 96)
        Me.lci22.Text = "Pagam."
        '
        'AddressItem
        '
        Me.AddressItem.Control = Me.CustomerLookUp
        Me.AddressItem.CustomizationFormText = "Cliente"
        Me.AddressItem.Location = New System.Drawing.Point(0, 0)
        Me.AddressItem.Name = "AddressItem"
        Me.AddressItem.Size = New System.Drawing.Size(437, 24)
        Me.AddressItem.Text = "Cliente"
        Me.AddressItem.TextSize = New System.Drawing.Size(77, 13)
        '
        'VatItem
        '
        Me.VatItem.Control = Me.TotalEdit
        Me.VatItem.CustomizationFormText = "Peso Lordo"
        Me.VatItem.Location = New System.Drawing.Point(0, 24)
        Me.VatItem.Name = "VatItem"
        Me.VatItem.Size = New System.Drawing.Size(218, 24)
        Me.VatItem.Text = "Peso Lordo"
        Me.VatItem.TextSize = New System.Drawing.Size(77, 13)
        '
        'TaxCodeItem
        '
        Me.TaxCodeItem.Control = Me.DateEdit
        Me.TaxCodeItem.CustomizationFormText = "Data"
        Me.TaxCodeItem.Location = New System.Drawing.Point(218, 24)
        Me.TaxCodeItem.Name = "TaxCodeItem"
        Me.TaxCodeItem.Size = New System.Drawing.Size(219, 24)
        Me.TaxCodeItem.Text = "Data"
        Me.TaxCodeItem.TextSize = New System.Drawing.Size(77, 13)
        '
        'PostalCodeItem
        '
        Me.PostalCodeItem.Control = Me.InternalNoteEdit
        Me.PostalCodeItem.CustomizationFormText = "Peso Netto"
        Me.PostalCodeItem.Location = New System.Drawing.Point(0, 48)
        Me.PostalCodeItem.Name = "PostalCodeItem"
        Me.PostalCodeItem.Size = New System.Drawing.Size(437, 24)
        Me.PostalCodeItem.Text = "Peso Netto"
        Me.PostalCodeItem.TextSize = New System.Drawing.Size(77, 13)
        '
        'CityItem
        '
        Me.CityItem.Control = Me.NoteEdit
        Me.CityItem.CustomizationFormText = "Numero Colli"
        Me.CityItem.Location = New System.Drawing.Point(0, 72)
        Me.CityItem.Name = "CityItem"
        Me.CityItem.Size = New System.Drawing.Size(218, 24)
        Me.CityItem.Text = "Numero Colli"
        Me.CityItem.TextSize = New System.Drawing.Size(77, 13)
        '
        'ProvinceItem
        '
        Me.ProvinceItem.Control = Me.DocNumberEdit
        Me.ProvinceItem.CustomizationFormText = "Provincia"
        Me.ProvinceItem.Location = New System.Drawing.Point(218, 72)
        Me.ProvinceItem.Name = "ProvinceItem"
        Me.ProvinceItem.Size = New System.Drawing.Size(219, 24)
        Me.ProvinceItem.Text = "Provincia"
        Me.ProvinceItem.TextSize = New System.Drawing.Size(77, 13)
        '
        'cc
        '
        Me.cc.CustomizationFormText = "Pagamento"
        Me.cc.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.DateItem, Me.DocNumberItem, Me.NoteItem, Me.InternalNoteItem, Me.TotalItem, Me.CustomerItem})
        Me.cc.Location = New System.Drawing.Point(0, 0)
        Me.cc.Name = "cc"
        Me.cc.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignLocal
        Me.cc.Size = New System.Drawing.Size(437, 96)
        Me.cc.Text = "Pagamento"
        '
        'DateItem
        '
        Me.DateItem.Control = Me.txtnumerodoc
        Me.DateItem.CustomizationFormText = "Valuta"
        Me.DateItem.Location = New System.Drawing.Point(0, 0)
        Me.DateItem.Name = "DateItem"
        Me.DateItem.Size = New System.Drawing.Size(166, 24)
        Me.DateItem.Text = "Valuta"
        Me.DateItem.TextSize = New System.Drawing.Size(54, 13)
        '
        'DocNumberItem
        '
        Me.DocNumberItem.Control = Me.txtdatascadenzapagamento
        Me.DocNumberItem.CustomizationFormText = "Periodo"
        Me.DocNumberItem.Location = New System.Drawing.Point(0, 24)
        Me.DocNumberItem.Name = "DocNumberItem"
        Me.DocNumberItem.Size = New System.Drawing.Size(166, 24)
        Me.DocNumberItem.Text = "Periodo"
        Me.DocNumberItem.TextSize = New System.Drawing.Size(54, 13)
        '
        'NoteItem
        '
        Me.NoteItem.Control = Me.txtprovincia
        Me.NoteItem.CustomizationFormText = "Dat.ricez."
        Me.NoteItem.Location = New System.Drawing.Point(0, 48)
        Me.NoteItem.Name = "NoteItem"
        Me.NoteItem.Size = New System.Drawing.Size(166, 48)
        Me.NoteItem.Text = "Dat.ricez."
        Me.NoteItem.TextSize = New System.Drawing.Size(54, 13)
        '
        'InternalNoteItem
        '
        Me.InternalNoteItem.Control = Me.txtmodpag
        Me.InternalNoteItem.CustomizationFormText = "Mod. Pag."
        Me.InternalNoteItem.Location = New System.Drawing.Point(166, 24)
        Me.InternalNoteItem.Name = "InternalNoteItem"
        Me.InternalNoteItem.Size = New System.Drawing.Size(271, 24)
        Me.InternalNoteItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.InternalNoteItem.Text = "Mod. Pag."
        Me.InternalNoteItem.TextSize = New System.Drawing.Size(54, 13)
        '
        'TotalItem
        '
        Me.TotalItem.Control = Me.txtverso
        Me.TotalItem.CustomizationFormText = "Tipo Doc."
        Me.TotalItem.Location = New System.Drawing.Point(166, 0)
        Me.TotalItem.Name = "TotalItem"
        Me.TotalItem.Size = New System.Drawing.Size(271, 24)
        Me.TotalItem.Text = "Tipo Doc."
        Me.TotalItem.TextSize = New System.Drawing.Size(54, 13)
        '
        'CustomerItem
        '
        Me.CustomerItem.Control = Me.txtsconto1
        Me.CustomerItem.CustomizationFormText = "Sconto"
        Me.CustomerItem.Location = New System.Drawing.Point(166, 48)
        Me.CustomerItem.Name = "CustomerItem"
        Me.CustomerItem.Size = New System.Drawing.Size(271, 48)
        Me.CustomerItem.Text = "Sconto"
        Me.CustomerItem.TextSize = New System.Drawing.Size(54, 13)
        '
        'xpc3
        '
        Me.xpc3.LoadingEnabled = False
        Me.xpc3.ObjectType = GetType(CALTEVEX.COM.dati.cliente)
        Me.xpc3.Session = Me.Session1
        '
        'lciGroup1
        '
        Me.lciGroup1.CustomizationFormText = "Dati Barra"
        Me.lciGroup1.Location = New System.Drawing.Point(0, 0)
        Me.lciGroup1.Name = "lciGroup1"
        Me.lciGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.lciGroup1.Size = New System.Drawing.Size(948, 178)
        Me.lciGroup1.Text = "Dati Barra"
        '
        'lciGroup2
        '
        Me.lciGroup2.CustomizationFormText = "Dati Barra"
        Me.lciGroup2.Location = New System.Drawing.Point(0, 0)
        Me.lciGroup2.Name = "lciGroup1"
        Me.lciGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.lciGroup2.Size = New System.Drawing.Size(936, 149)
        Me.lciGroup2.Text = "Dati Barra"
        '
        'lcg3
        '
        Me.lcg3.CustomizationFormText = "Dati Barra"
        Me.lcg3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciGroup2})
        Me.lcg3.Location = New System.Drawing.Point(0, 0)
        Me.lcg3.Name = "lciGroup1"
        Me.lcg3.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.lcg3.Size = New System.Drawing.Size(948, 178)
        Me.lcg3.Text = "Dati Barra"
        '
        'DataEntryForm2
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(976, 618)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "DataEntryForm2"
        Me.Text = "DOCUMENTI IN ACQUISTO E IN VENDITA"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.DocNumberEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NoteEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InternalNoteEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TotalEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomerLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnomecliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xpc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtsconto1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmodpag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtverso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbollo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmarca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtpiva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnote2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtprovincia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdatascadenzapagamento.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdatascadenzapagamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcap.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rlunazione.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xpc2x, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcitta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtsconto2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtaspbeni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rlucmes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcambio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rlutipocatDoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumerodoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lci17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lci18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.prov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ref, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.act, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.za, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.zz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lba, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.saddd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xsxs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.csx, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.[as], System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ass, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dadad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.als, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.weq, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ffrefr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wds, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lci20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.eee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ref2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.aa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ref1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.zxxz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.www, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lci22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AddressItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VatItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TaxCodeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PostalCodeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CityItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProvinceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocNumberItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NoteItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InternalNoteItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TotalItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xpc3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcg3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
