<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CustomerForm2
    Inherits PageHostControl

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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.Grid = New DevExpress.XtraGrid.GridControl()
        Me.Clients = New DevExpress.Xpo.XPCollection(Me.components)
        Me.MainView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.RowIdColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.IdColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.NameColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.VatColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.AddressColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CityColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ZipColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ProvinceColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PhoneColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.EmailColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FaxColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ModifiedColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.NotesColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.NationColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.NationLookup = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.NationsCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.PaymentColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PaymentLookup = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.PaymentsCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.BankColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BankLookup = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.BanksCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.IbanColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SwiftColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CodeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ActiveColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ClientTypeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ClientTypeLookup = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.ClientTypesCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.SinceColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ReferenceColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DateColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.StatusColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RowStatusColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CreatedColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.UpdatedColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FiscalCodeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.VatNumberColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BirthDateColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DocumentsColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.NoteColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SdiColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PecColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CreditColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DiscountColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.AgentColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LayoutRoot = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutItemGrid = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ExtraColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.GetDataSession(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Clients, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NationLookup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NationsCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentLookup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentsCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BankLookup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BanksCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientTypeLookup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientTypesCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutItemGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.Grid)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 59)
        Me.LayoutControl.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.LayoutControl.Name = ResourceStringResolver.GetString(358643298)
        Me.LayoutControl.Root = Me.LayoutRoot
        Me.LayoutControl.Size = New System.Drawing.Size(869, 365)
        Me.LayoutControl.TabIndex = 1
        Me.LayoutControl.Text = ResourceStringResolver.GetString(358643298)
        '
        'Grid
        '
        Me.Grid.Cursor = System.Windows.Forms.Cursors.Default
        Me.Grid.DataSource = Me.Clients
        Me.Grid.Location = New System.Drawing.Point(12, 12)
        Me.Grid.MainView = Me.MainView
        Me.Grid.Name = ResourceStringResolver.GetString(358725468)
        Me.Grid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.NationLookup, Me.PaymentLookup, Me.BankLookup, Me.ClientTypeLookup})
        Me.Grid.Size = New System.Drawing.Size(845, 341)
        Me.Grid.TabIndex = 4
        Me.Grid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.MainView})
        '
        'Clients
        '
        Me.Clients.ObjectType = GetType(CALTEVEX.COM.dati.cliente)
        Me.Clients.Session = Me.GetDataSession()
        '
        'MainView
        '
        Me.MainView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.RowIdColumn, Me.IdColumn, Me.NameColumn, Me.VatColumn, Me.AddressColumn, Me.CityColumn, Me.ZipColumn, Me.ProvinceColumn, Me.PhoneColumn, Me.EmailColumn, Me.FaxColumn, Me.ModifiedColumn, Me.NotesColumn, Me.NationColumn, Me.PaymentColumn, Me.BankColumn, Me.IbanColumn, Me.SwiftColumn, Me.CodeColumn, Me.ActiveColumn, Me.ClientTypeColumn, Me.SinceColumn, Me.ReferenceColumn, Me.DateColumn, Me.StatusColumn, Me.RowStatusColumn, Me.CreatedColumn, Me.UpdatedColumn, Me.FiscalCodeColumn, Me.VatNumberColumn, Me.BirthDateColumn, Me.DocumentsColumn, Me.NoteColumn, Me.SdiColumn, Me.PecColumn, Me.CreditColumn, Me.DiscountColumn, Me.AgentColumn, Me.ExtraColumn})
        Me.MainView.GridControl = Me.Grid
        Me.MainView.Name = ResourceStringResolver.GetString(358725451)
        Me.MainView.OptionsView.ShowGroupPanel = False
        '
        'RowIdColumn
        '
        Me.RowIdColumn.FieldName = ResourceStringResolver.GetString(358618925)
        Me.RowIdColumn.Name = ResourceStringResolver.GetString(358901977)
        Me.RowIdColumn.OptionsColumn.ReadOnly = True
        Me.RowIdColumn.Visible = True
        Me.RowIdColumn.VisibleIndex = 0
        '
        'IdColumn
        '
        Me.IdColumn.FieldName = ResourceStringResolver.GetString(358704922)
        Me.IdColumn.Name = ResourceStringResolver.GetString(358725307)
        '
        'NameColumn
        '
        Me.NameColumn.FieldName = ResourceStringResolver.GetString(358711935)
        Me.NameColumn.Name = ResourceStringResolver.GetString(358725266)
        '
        'VatColumn
        '
        Me.VatColumn.FieldName = ResourceStringResolver.GetString(358619135)
        Me.VatColumn.Name = ResourceStringResolver.GetString(358725366)
        Me.VatColumn.OptionsColumn.Printable = DevExpress.Utils.DefaultBoolean.[False]
        Me.VatColumn.OptionsColumn.ShowInCustomizationForm = False
        Me.VatColumn.OptionsColumn.ShowInExpressionEditor = False
        '
        'AddressColumn
        '
        Me.AddressColumn.Caption = ResourceStringResolver.GetString(358833352)
        Me.AddressColumn.FieldName = ResourceStringResolver.GetString(358618943)
        Me.AddressColumn.Name = ResourceStringResolver.GetString(358725335)
        Me.AddressColumn.Visible = True
        Me.AddressColumn.VisibleIndex = 1
        '
        'CityColumn
        '
        Me.CityColumn.FieldName = ResourceStringResolver.GetString(358821477)
        Me.CityColumn.Name = ResourceStringResolver.GetString(358821461)
        Me.CityColumn.Visible = True
        Me.CityColumn.VisibleIndex = 2
        Me.CityColumn.Width = 121
        '
        'ZipColumn
        '
        Me.ZipColumn.FieldName = ResourceStringResolver.GetString(358682632)
        Me.ZipColumn.Name = ResourceStringResolver.GetString(358821440)
        Me.ZipColumn.Visible = True
        Me.ZipColumn.VisibleIndex = 3
        Me.ZipColumn.Width = 69
        '
        'ProvinceColumn
        '
        Me.ProvinceColumn.Caption = ResourceStringResolver.GetString(358681013)
        Me.ProvinceColumn.FieldName = ResourceStringResolver.GetString(358821765)
        Me.ProvinceColumn.Name = ResourceStringResolver.GetString(358821301)
        Me.ProvinceColumn.Visible = True
        Me.ProvinceColumn.VisibleIndex = 4
        Me.ProvinceColumn.Width = 69
        '
        'PhoneColumn
        '
        Me.PhoneColumn.FieldName = ResourceStringResolver.GetString(358821287)
        Me.PhoneColumn.Name = ResourceStringResolver.GetString(358821271)
        Me.PhoneColumn.Visible = True
        Me.PhoneColumn.VisibleIndex = 5
        Me.PhoneColumn.Width = 69
        '
        'EmailColumn
        '
        Me.EmailColumn.FieldName = ResourceStringResolver.GetString(358751554)
        Me.EmailColumn.Name = ResourceStringResolver.GetString(358996461)
        '
        'FaxColumn
        '
        Me.FaxColumn.FieldName = ResourceStringResolver.GetString(358757850)
        Me.FaxColumn.Name = ResourceStringResolver.GetString(358757825)
        Me.FaxColumn.Visible = True
        Me.FaxColumn.VisibleIndex = 6
        Me.FaxColumn.Width = 69
        '
        'ModifiedColumn
        '
        Me.ModifiedColumn.FieldName = ResourceStringResolver.GetString(358821782)
        Me.ModifiedColumn.Name = ResourceStringResolver.GetString(358923629)
        '
        'NotesColumn
        '
        Me.NotesColumn.FieldName = ResourceStringResolver.GetString(358821768)
        Me.NotesColumn.Name = ResourceStringResolver.GetString(358923525)
        '
        'NationColumn
        '
        Me.NationColumn.ColumnEdit = Me.NationLookup
        Me.NationColumn.FieldName = ResourceStringResolver.GetString(358821250)
        Me.NationColumn.Name = ResourceStringResolver.GetString(358996433)
        Me.NationColumn.Visible = True
        Me.NationColumn.VisibleIndex = 7
        Me.NationColumn.Width = 69
        '
        'NationLookup
        '
        Me.NationLookup.AutoHeight = False
        Me.NationLookup.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.NationLookup.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358682703), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.NationLookup.DataSource = Me.NationsCollection
        Me.NationLookup.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.NationLookup.Name = ResourceStringResolver.GetString(358960612)
        Me.NationLookup.NullText = ResourceStringResolver.GetString(358725025)
        Me.NationLookup.ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'NationsCollection
        '
        Me.NationsCollection.ObjectType = GetType(CALTEVEX.COM.dati.nazione)
        Me.NationsCollection.Session = Me.GetDataSession()
        '
        'PaymentColumn
        '
        Me.PaymentColumn.ColumnEdit = Me.PaymentLookup
        Me.PaymentColumn.FieldName = ResourceStringResolver.GetString(358821034)
        Me.PaymentColumn.Name = ResourceStringResolver.GetString(358996430)
        Me.PaymentColumn.Visible = True
        Me.PaymentColumn.VisibleIndex = 8
        Me.PaymentColumn.Width = 69
        '
        'PaymentLookup
        '
        Me.PaymentLookup.AutoHeight = False
        Me.PaymentLookup.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PaymentLookup.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358825461), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358864754), ResourceStringResolver.GetString(358996285), 92, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358838369), ResourceStringResolver.GetString(358838357), 42, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358766420), ResourceStringResolver.GetString(358996265), 48, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far)})
        Me.PaymentLookup.DataSource = Me.PaymentsCollection
        Me.PaymentLookup.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.PaymentLookup.Name = ResourceStringResolver.GetString(358996231)
        Me.PaymentLookup.NullText = ResourceStringResolver.GetString(358996336)
        Me.PaymentLookup.ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'PaymentsCollection
        '
        Me.PaymentsCollection.ObjectType = GetType(CALTEVEX.COM.dati.pagamento)
        Me.PaymentsCollection.Session = Me.GetDataSession()
        '
        'BankColumn
        '
        Me.BankColumn.ColumnEdit = Me.BankLookup
        Me.BankColumn.FieldName = ResourceStringResolver.GetString(358821107)
        Me.BankColumn.Name = ResourceStringResolver.GetString(358996318)
        Me.BankColumn.Visible = True
        Me.BankColumn.VisibleIndex = 9
        Me.BankColumn.Width = 69
        '
        'BankLookup
        '
        Me.BankLookup.AutoHeight = False
        Me.BankLookup.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BankLookup.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358825789), ResourceStringResolver.GetString(358864832), 27, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.BankLookup.DataSource = Me.BanksCollection
        Me.BankLookup.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.BankLookup.Name = ResourceStringResolver.GetString(358996303)
        Me.BankLookup.NullText = ResourceStringResolver.GetString(358996156)
        Me.BankLookup.ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'BanksCollection
        '
        Me.BanksCollection.ObjectType = GetType(CALTEVEX.COM.dati.banca)
        Me.BanksCollection.Session = Me.GetDataSession()
        '
        'IbanColumn
        '
        Me.IbanColumn.FieldName = ResourceStringResolver.GetString(358685973)
        Me.IbanColumn.Name = ResourceStringResolver.GetString(358996126)
        '
        'SwiftColumn
        '
        Me.SwiftColumn.FieldName = ResourceStringResolver.GetString(358821068)
        Me.SwiftColumn.Name = ResourceStringResolver.GetString(358996096)
        '
        'CodeColumn
        '
        Me.CodeColumn.FieldName = ResourceStringResolver.GetString(358820906)
        Me.CodeColumn.Name = ResourceStringResolver.GetString(358996208)
        '
        'ActiveColumn
        '
        Me.ActiveColumn.FieldName = ResourceStringResolver.GetString(358996197)
        Me.ActiveColumn.Name = ResourceStringResolver.GetString(358793664)
        Me.ActiveColumn.OptionsColumn.Printable = DevExpress.Utils.DefaultBoolean.[False]
        Me.ActiveColumn.OptionsColumn.ShowInCustomizationForm = False
        Me.ActiveColumn.OptionsColumn.ShowInExpressionEditor = False
        '
        'ClientTypeColumn
        '
        Me.ClientTypeColumn.Caption = ResourceStringResolver.GetString(358820235)
        Me.ClientTypeColumn.ColumnEdit = Me.ClientTypeLookup
        Me.ClientTypeColumn.FieldName = ResourceStringResolver.GetString(358821826)
        Me.ClientTypeColumn.Name = ResourceStringResolver.GetString(358996176)
        '
        'ClientTypeLookup
        '
        Me.ClientTypeLookup.AutoHeight = False
        Me.ClientTypeLookup.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ClientTypeLookup.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.ClientTypeLookup.DataSource = Me.ClientTypesCollection
        Me.ClientTypeLookup.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.ClientTypeLookup.Name = ResourceStringResolver.GetString(358821690)
        Me.ClientTypeLookup.NullText = ResourceStringResolver.GetString(358996173)
        Me.ClientTypeLookup.ValueMember = ResourceStringResolver.GetString(358619135)
        '
        'ClientTypesCollection
        '
        Me.ClientTypesCollection.ObjectType = GetType(CALTEVEX.COM.dati.tipoCliente)
        Me.ClientTypesCollection.Session = Me.GetDataSession()
        '
        'SinceColumn
        '
        Me.SinceColumn.FieldName = ResourceStringResolver.GetString(358799665)
        Me.SinceColumn.Name = ResourceStringResolver.GetString(358988472)
        Me.SinceColumn.Visible = True
        Me.SinceColumn.VisibleIndex = 10
        Me.SinceColumn.Width = 69
        '
        'ReferenceColumn
        '
        Me.ReferenceColumn.FieldName = ResourceStringResolver.GetString(358820985)
        Me.ReferenceColumn.Name = ResourceStringResolver.GetString(358996009)
        '
        'DateColumn
        '
        Me.DateColumn.FieldName = ResourceStringResolver.GetString(358695877)
        Me.DateColumn.Name = ResourceStringResolver.GetString(358923538)
        Me.DateColumn.Visible = True
        Me.DateColumn.VisibleIndex = 11
        Me.DateColumn.Width = 79
        '
        'StatusColumn
        '
        Me.StatusColumn.FieldName = ResourceStringResolver.GetString(358820937)
        Me.StatusColumn.Name = ResourceStringResolver.GetString(358995994)
        '
        'RowStatusColumn
        '
        Me.RowStatusColumn.FieldName = ResourceStringResolver.GetString(358821882)
        Me.RowStatusColumn.Name = ResourceStringResolver.GetString(358923634)
        '
        'CreatedColumn
        '
        Me.CreatedColumn.Caption = ResourceStringResolver.GetString(358820152)
        Me.CreatedColumn.FieldName = ResourceStringResolver.GetString(358821617)
        Me.CreatedColumn.Name = ResourceStringResolver.GetString(358996085)
        '
        'UpdatedColumn
        '
        Me.UpdatedColumn.FieldName = ResourceStringResolver.GetString(358996069)
        Me.UpdatedColumn.Name = ResourceStringResolver.GetString(358996048)
        '
        'FiscalCodeColumn
        '
        Me.FiscalCodeColumn.FieldName = ResourceStringResolver.GetString(358821562)
        Me.FiscalCodeColumn.Name = ResourceStringResolver.GetString(358996042)
        '
        'VatNumberColumn
        '
        Me.VatNumberColumn.Caption = ResourceStringResolver.GetString(358991787)
        Me.VatNumberColumn.DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.VatNumberColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.VatNumberColumn.FieldName = ResourceStringResolver.GetString(358991745)
        Me.VatNumberColumn.Name = ResourceStringResolver.GetString(358991859)
        '
        'BirthDateColumn
        '
        Me.BirthDateColumn.Caption = ResourceStringResolver.GetString(358991840)
        Me.BirthDateColumn.DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.BirthDateColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BirthDateColumn.FieldName = ResourceStringResolver.GetString(358991826)
        Me.BirthDateColumn.Name = ResourceStringResolver.GetString(358991809)
        Me.BirthDateColumn.OptionsColumn.ReadOnly = True
        Me.BirthDateColumn.Visible = True
        Me.BirthDateColumn.VisibleIndex = 12
        '
        'DocumentsColumn
        '
        Me.DocumentsColumn.Caption = ResourceStringResolver.GetString(358991675)
        Me.DocumentsColumn.FieldName = ResourceStringResolver.GetString(358991639)
        Me.DocumentsColumn.Name = ResourceStringResolver.GetString(358991619)
        '
        'NoteColumn
        '
        Me.NoteColumn.FieldName = ResourceStringResolver.GetString(358818071)
        Me.NoteColumn.Name = ResourceStringResolver.GetString(358991741)
        '
        'SdiColumn
        '
        Me.SdiColumn.Caption = ResourceStringResolver.GetString(358991722)
        Me.SdiColumn.FieldName = ResourceStringResolver.GetString(358819113)
        Me.SdiColumn.Name = ResourceStringResolver.GetString(358991687)
        '
        'PecColumn
        '
        Me.PecColumn.Caption = ResourceStringResolver.GetString(358649354)
        Me.PecColumn.FieldName = ResourceStringResolver.GetString(358819529)
        Me.PecColumn.Name = ResourceStringResolver.GetString(358991537)
        '
        'CreditColumn
        '
        Me.CreditColumn.Caption = ResourceStringResolver.GetString(358991510)
        Me.CreditColumn.FieldName = ResourceStringResolver.GetString(358819202)
        Me.CreditColumn.Name = ResourceStringResolver.GetString(358991491)
        '
        'DiscountColumn
        '
        Me.DiscountColumn.FieldName = ResourceStringResolver.GetString(358680865)
        Me.DiscountColumn.Name = ResourceStringResolver.GetString(358991610)
        '
        'AgentColumn
        '
        Me.AgentColumn.FieldName = ResourceStringResolver.GetString(358819517)
        Me.AgentColumn.Name = ResourceStringResolver.GetString(358991599)
        '
        'LayoutRoot
        '
        Me.LayoutRoot.CustomizationFormText = ResourceStringResolver.GetString(358645110)
        Me.LayoutRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutRoot.GroupBordersVisible = False
        Me.LayoutRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutItemGrid})
        Me.LayoutRoot.Location = New System.Drawing.Point(0, 0)
        Me.LayoutRoot.Name = ResourceStringResolver.GetString(358645110)
        Me.LayoutRoot.Size = New System.Drawing.Size(869, 365)
        Me.LayoutRoot.Text = ResourceStringResolver.GetString(358645110)
        Me.LayoutRoot.TextVisible = False
        '
        'LayoutItemGrid
        '
        Me.LayoutItemGrid.Control = Me.Grid
        Me.LayoutItemGrid.CustomizationFormText = ResourceStringResolver.GetString(358645100)
        Me.LayoutItemGrid.Location = New System.Drawing.Point(0, 0)
        Me.LayoutItemGrid.Name = ResourceStringResolver.GetString(358645100)
        Me.LayoutItemGrid.Size = New System.Drawing.Size(849, 345)
        Me.LayoutItemGrid.Text = ResourceStringResolver.GetString(358645100)
        Me.LayoutItemGrid.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutItemGrid.TextToControlDistance = 0
        Me.LayoutItemGrid.TextVisible = False
        '
        'ExtraColumn
        '
        Me.ExtraColumn.FieldName = ResourceStringResolver.GetString(358831917)
        Me.ExtraColumn.Name = ResourceStringResolver.GetString(358991555)
        '
        'CustomerForm2
        '
        Me.Appearance.Font = New System.Drawing.Font(ResourceStringResolver.GetString(358627232), 10.0!)
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = ResourceStringResolver.GetString(358625325)
        Me.Controls.SetChildIndex(Me.GetTopPanel, 0)
        Me.Controls.SetChildIndex(Me.LayoutControl, 0)
        CType(Me.GetDataSession(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Clients, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NationLookup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NationsCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaymentLookup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaymentsCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BankLookup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BanksCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientTypeLookup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientTypesCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutItemGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutRoot As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents Grid As DevExpress.XtraGrid.GridControl
    Friend WithEvents MainView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutItemGrid As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Clients As DevExpress.Xpo.XPCollection
    Friend WithEvents IdColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents NameColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents VatColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents AddressColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CityColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ZipColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ProvinceColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PhoneColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EmailColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FaxColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ModifiedColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents NotesColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents NationColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PaymentColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BankColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents IbanColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SwiftColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ActiveColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ClientTypeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SinceColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ReferenceColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DateColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents StatusColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents NationsCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents NationLookup As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents PaymentLookup As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents PaymentsCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents BanksCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents BankLookup As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ClientTypesCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents ClientTypeLookup As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RowIdColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RowStatusColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CreatedColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents UpdatedColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FiscalCodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents VatNumberColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BirthDateColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DocumentsColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents NoteColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SdiColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PecColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CreditColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DiscountColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents AgentColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ExtraColumn As DevExpress.XtraGrid.Columns.GridColumn

End Class
