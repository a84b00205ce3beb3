<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ArticlePrintForm
    Inherits MainForm

    'Il form esegue l'override del metodo dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
            Try
                If listinoSession IsNot Nothing Then listinoSession.Dispose()
            Catch ex As Exception
            End Try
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
        Me.components = New System.ComponentModel.Container()
        Dim superToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.Session = New DevExpress.Xpo.Session(Me.components)
        Me.ArticleCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.CustomizeButton = New DevExpress.XtraEditors.SimpleButton()
        Me.Listino3Edit = New DevExpress.XtraEditors.LookUpEdit()
        Me.ListinoView = New DevExpress.Xpo.XPView(Me.components)
        Me.Listino2Edit = New DevExpress.XtraEditors.LookUpEdit()
        Me.Listino1Edit = New DevExpress.XtraEditors.LookUpEdit()
        Me.BlankCountEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.PrintButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CloseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ListGridControl = New DevExpress.XtraGrid.GridControl()
        Me.ListGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ArticleGridControl = New DevExpress.XtraGrid.GridControl()
        Me.ArticleGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.KeyColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FirstColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SecondColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ThirdColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FourthColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FifthColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SixthColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SeventhColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.EighthColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.NinthColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TenthColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.EleventhColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TwelfthColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ThirteenthColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FourteenthColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FifteenthColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SixteenthColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SeventeenthColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.EighteenthColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.NineteenthColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TwentiethColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TwentyFirstColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TwentySecondColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TwentyThirdColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TwentyFourthColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TwentyFifthColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ArticleGridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ListGridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SplitterItem = New DevExpress.XtraLayout.SplitterItem()
        Me.CloseItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PrintItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BlankCountItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LookupGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.Listino1Item = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Listino2Item = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Listino3Item = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CustomizeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ReportCollection = New DevExpress.Xpo.XPCollection(Me.components)
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticleCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.Listino3Edit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ListinoView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Listino2Edit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Listino1Edit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BlankCountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ListGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ListGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticleGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticleGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticleGridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ListGridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CloseItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BlankCountItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookupGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Listino1Item, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Listino2Item, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Listino3Item, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomizeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReportCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Session
        '
        Me.Session.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session.TrackPropertiesModifications = False
        '
        'ArticleCollection
        '
        Me.ArticleCollection.ObjectType = GetType(CALTEVEX.COM.dati.stampaArticoli)
        Me.ArticleCollection.Session = Me.Session
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.CustomizeButton)
        Me.LayoutControl.Controls.Add(Me.Listino3Edit)
        Me.LayoutControl.Controls.Add(Me.Listino2Edit)
        Me.LayoutControl.Controls.Add(Me.Listino1Edit)
        Me.LayoutControl.Controls.Add(Me.BlankCountEdit)
        Me.LayoutControl.Controls.Add(Me.PrintButton)
        Me.LayoutControl.Controls.Add(Me.CloseButton)
        Me.LayoutControl.Controls.Add(Me.ListGridControl)
        Me.LayoutControl.Controls.Add(Me.ArticleGridControl)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "layoutControl1"
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(85, 70, 250, 350)
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(1075, 501)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "layoutControl1"
        '
        'CustomizeButton
        '
        Me.CustomizeButton.Image = ImageResources.zyt
        Me.CustomizeButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.CustomizeButton.Location = New System.Drawing.Point(738, 451)
        Me.CustomizeButton.Name = "btnAppCarattere"
        Me.CustomizeButton.Size = New System.Drawing.Size(47, 38)
        Me.CustomizeButton.StyleController = Me.LayoutControl
        toolTipTitleItem1.Text = "Cartellino"
        toolTipItem1.LeftIndent = 6
        toolTipItem1.Text = "Visualizza articoli inviati precedentemente"
        superToolTip1.Items.Add(toolTipTitleItem1)
        superToolTip1.Items.Add(toolTipItem1)
        Me.CustomizeButton.SuperTip = superToolTip1
        Me.CustomizeButton.TabIndex = 12
        '
        'Listino3Edit
        '
        Me.Listino3Edit.Location = New System.Drawing.Point(792, 391)
        Me.Listino3Edit.Name = "lkpCartellino"
        Me.Listino3Edit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Listino3Edit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.Listino3Edit.Properties.DataSource = Me.ListinoView
        Me.Listino3Edit.Properties.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.Listino3Edit.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.Listino3Edit.Properties.ValueMember = "oid"
        Me.Listino3Edit.Size = New System.Drawing.Size(259, 20)
        Me.Listino3Edit.StyleController = Me.LayoutControl
        Me.Listino3Edit.TabIndex = 11
        '
        'ListinoView
        '
        Me.ListinoView.ObjectType = GetType(CALTEVEX.COM.dati.listino)
        Me.ListinoView.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {New DevExpress.Xpo.ViewProperty("oid", DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358841187), False, True), New DevExpress.Xpo.ViewProperty(ResourceStringResolver.GetString(358618943), DevExpress.Xpo.SortDirection.None, ResourceStringResolver.GetString(358728999), False, True)})
        Me.ListinoView.Session = Me.Session
        '
        'Listino2Edit
        '
        Me.Listino2Edit.Location = New System.Drawing.Point(792, 367)
        Me.Listino2Edit.Name = "lkpListino3"
        Me.Listino2Edit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Listino2Edit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.Listino2Edit.Properties.DataSource = Me.ListinoView
        Me.Listino2Edit.Properties.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.Listino2Edit.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.Listino2Edit.Properties.ValueMember = "oid"
        Me.Listino2Edit.Size = New System.Drawing.Size(259, 20)
        Me.Listino2Edit.StyleController = Me.LayoutControl
        Me.Listino2Edit.TabIndex = 10
        '
        'Listino1Edit
        '
        Me.Listino1Edit.Location = New System.Drawing.Point(792, 343)
        Me.Listino1Edit.Name = "lkpListino2"
        Me.Listino1Edit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Listino1Edit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.Listino1Edit.Properties.DataSource = Me.ListinoView
        Me.Listino1Edit.Properties.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.Listino1Edit.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.Listino1Edit.Properties.ValueMember = "oid"
        Me.Listino1Edit.Size = New System.Drawing.Size(259, 20)
        Me.Listino1Edit.StyleController = Me.LayoutControl
        Me.Listino1Edit.TabIndex = 9
        '
        'BlankCountEdit
        '
        Me.BlankCountEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.BlankCountEdit.Location = New System.Drawing.Point(875, 427)
        Me.BlankCountEdit.Name = "ntxtOmaggio"
        Me.BlankCountEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BlankCountEdit.Size = New System.Drawing.Size(188, 20)
        Me.BlankCountEdit.StyleController = Me.LayoutControl
        Me.BlankCountEdit.TabIndex = 8
        '
        'PrintButton
        '
        Me.PrintButton.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.PrintButton.Appearance.Options.UseFont = True
        Me.PrintButton.Image = ImageResources.aaeg
        Me.PrintButton.Location = New System.Drawing.Point(912, 451)
        Me.PrintButton.Name = "btnEsci"
        Me.PrintButton.Size = New System.Drawing.Size(151, 38)
        Me.PrintButton.StyleController = Me.LayoutControl
        Me.PrintButton.TabIndex = 7
        Me.PrintButton.Text = "Chiudi Stampa"
        '
        'CloseButton
        '
        Me.CloseButton.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.CloseButton.Appearance.Options.UseFont = True
        Me.CloseButton.Image = ImageResources.CancelIcon
        Me.CloseButton.Location = New System.Drawing.Point(789, 451)
        Me.CloseButton.Name = "btnAttribuisciCarattere"
        Me.CloseButton.Size = New System.Drawing.Size(119, 38)
        Me.CloseButton.StyleController = Me.LayoutControl
        Me.CloseButton.TabIndex = 6
        Me.CloseButton.Text = "Opzioni"
        '
        'ListGridControl
        '
        Me.ListGridControl.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListGridControl.Location = New System.Drawing.Point(738, 12)
        Me.ListGridControl.MainView = Me.ListGridView
        Me.ListGridControl.Name = "dxGrid1"
        Me.ListGridControl.Size = New System.Drawing.Size(325, 296)
        Me.ListGridControl.TabIndex = 5
        Me.ListGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ListGridView})
        '
        'ListGridView
        '
        Me.ListGridView.GridControl = Me.ListGridControl
        Me.ListGridView.Name = "dxView1"
        Me.ListGridView.OptionsBehavior.ReadOnly = True
        Me.ListGridView.OptionsView.ShowGroupPanel = False
        '
        'ArticleGridControl
        '
        Me.ArticleGridControl.Cursor = System.Windows.Forms.Cursors.Default
        Me.ArticleGridControl.DataSource = Me.ArticleCollection
        Me.ArticleGridControl.Location = New System.Drawing.Point(12, 12)
        Me.ArticleGridControl.MainView = Me.ArticleGridView
        Me.ArticleGridControl.Name = "dxGrid2"
        Me.ArticleGridControl.Size = New System.Drawing.Size(717, 477)
        Me.ArticleGridControl.TabIndex = 4
        Me.ArticleGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ArticleGridView})
        '
        'ArticleGridView
        '
        Me.ArticleGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.KeyColumn, Me.FirstColumn, Me.SecondColumn, Me.ThirdColumn, Me.FourthColumn, Me.FifthColumn, Me.SixthColumn, Me.SeventhColumn, Me.EighthColumn, Me.NinthColumn, Me.TenthColumn, Me.EleventhColumn, Me.TwelfthColumn, Me.ThirteenthColumn, Me.FourteenthColumn, Me.FifteenthColumn, Me.SixteenthColumn, Me.SeventeenthColumn, Me.EighteenthColumn, Me.NineteenthColumn, Me.TwentiethColumn, Me.TwentyFirstColumn, Me.TwentySecondColumn, Me.TwentyThirdColumn, Me.TwentyFourthColumn, Me.TwentyFifthColumn})
        Me.ArticleGridView.GridControl = Me.ArticleGridControl
        Me.ArticleGridView.Name = "dxView2"
        Me.ArticleGridView.OptionsView.RowAutoHeight = True
        Me.ArticleGridView.OptionsView.ShowGroupPanel = False
        '
        'KeyColumn
        '
        Me.KeyColumn.FieldName = "idArticolo"
        Me.KeyColumn.Name = "col_idArticolo"
        '
        'FirstColumn
        '
        Me.FirstColumn.FieldName = "descrizione"
        Me.FirstColumn.Name = "col_descrizione"
        Me.FirstColumn.Visible = True
        Me.FirstColumn.VisibleIndex = 0
        Me.FirstColumn.Width = 139
        '
        'SecondColumn
        '
        Me.SecondColumn.FieldName = ResourceStringResolver.GetString(358618943)
        Me.SecondColumn.Name = "col_listinoIvato"
        Me.SecondColumn.Visible = True
        Me.SecondColumn.VisibleIndex = 1
        Me.SecondColumn.Width = 237
        '
        'ThirdColumn
        '
        Me.ThirdColumn.FieldName = "listinoNetto"
        Me.ThirdColumn.Name = "col_listinoNetto"
        '
        'FourthColumn
        '
        Me.FourthColumn.FieldName = "promozione"
        Me.FourthColumn.Name = "col_promozione"
        Me.FourthColumn.Visible = True
        Me.FourthColumn.VisibleIndex = 4
        Me.FourthColumn.Width = 83
        '
        'FifthColumn
        '
        Me.FifthColumn.FieldName = ResourceStringResolver.GetString(358956039)
        Me.FifthColumn.Name = ResourceStringResolver.GetString(358956148)
        '
        'SixthColumn
        '
        Me.SixthColumn.FieldName = "nEtichette"
        Me.SixthColumn.Name = "col_nEtichette"
        Me.SixthColumn.Visible = True
        Me.SixthColumn.VisibleIndex = 5
        Me.SixthColumn.Width = 97
        '
        'SeventhColumn
        '
        Me.SeventhColumn.FieldName = ResourceStringResolver.GetString(358956109)
        Me.SeventhColumn.Name = ResourceStringResolver.GetString(358955960)
        '
        'EighthColumn
        '
        Me.EighthColumn.FieldName = ResourceStringResolver.GetString(358955922)
        Me.EighthColumn.Name = ResourceStringResolver.GetString(358955905)
        '
        'NinthColumn
        '
        Me.NinthColumn.FieldName = ResourceStringResolver.GetString(358956027)
        Me.NinthColumn.Name = ResourceStringResolver.GetString(358955988)
        '
        'TenthColumn
        '
        Me.TenthColumn.FieldName = "A"
        Me.TenthColumn.Name = "col_A"
        Me.TenthColumn.Visible = True
        Me.TenthColumn.VisibleIndex = 2
        Me.TenthColumn.Width = 44
        '
        'EleventhColumn
        '
        Me.EleventhColumn.FieldName = "D"
        Me.EleventhColumn.Name = "col_D"
        Me.EleventhColumn.Visible = True
        Me.EleventhColumn.VisibleIndex = 3
        Me.EleventhColumn.Width = 99
        '
        'TwelfthColumn
        '
        Me.TwelfthColumn.FieldName = ResourceStringResolver.GetString(358632865)
        Me.TwelfthColumn.Name = ResourceStringResolver.GetString(358955980)
        '
        'ThirteenthColumn
        '
        Me.ThirteenthColumn.FieldName = ResourceStringResolver.GetString(358632835)
        Me.ThirteenthColumn.Name = ResourceStringResolver.GetString(358955832)
        '
        'FourteenthColumn
        '
        Me.FourteenthColumn.FieldName = ResourceStringResolver.GetString(358632862)
        Me.FourteenthColumn.Name = ResourceStringResolver.GetString(358884719)
        '
        'FifteenthColumn
        '
        Me.FifteenthColumn.FieldName = ResourceStringResolver.GetString(358955794)
        Me.FifteenthColumn.Name = ResourceStringResolver.GetString(358955776)
        '
        'SixteenthColumn
        '
        Me.SixteenthColumn.FieldName = ResourceStringResolver.GetString(358955901)
        Me.SixteenthColumn.Name = ResourceStringResolver.GetString(358955860)
        '
        'SeventeenthColumn
        '
        Me.SeventeenthColumn.FieldName = ResourceStringResolver.GetString(358705618)
        Me.SeventeenthColumn.Name = ResourceStringResolver.GetString(358724048)
        '
        'EighteenthColumn
        '
        Me.EighteenthColumn.FieldName = ResourceStringResolver.GetString(358914659)
        Me.EighteenthColumn.Name = ResourceStringResolver.GetString(358914655)
        '
        'NineteenthColumn
        '
        Me.NineteenthColumn.FieldName = ResourceStringResolver.GetString(358727085)
        Me.NineteenthColumn.Name = ResourceStringResolver.GetString(358727064)
        '
        'TwentiethColumn
        '
        Me.TwentiethColumn.FieldName = ResourceStringResolver.GetString(358955850)
        Me.TwentiethColumn.Name = ResourceStringResolver.GetString(358898644)
        '
        'TwentyFirstColumn
        '
        Me.TwentyFirstColumn.FieldName = ResourceStringResolver.GetString(358955684)
        Me.TwentyFirstColumn.Name = ResourceStringResolver.GetString(358955672)
        '
        'TwentySecondColumn
        '
        Me.TwentySecondColumn.DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.TwentySecondColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TwentySecondColumn.FieldName = ResourceStringResolver.GetString(358955771)
        Me.TwentySecondColumn.Name = ResourceStringResolver.GetString(358955735)
        '
        'TwentyThirdColumn
        '
        Me.TwentyThirdColumn.FieldName = ResourceStringResolver.GetString(358955726)
        Me.TwentyThirdColumn.Name = ResourceStringResolver.GetString(358955559)
        '
        'TwentyFourthColumn
        '
        Me.TwentyFourthColumn.FieldName = ResourceStringResolver.GetString(358726969)
        Me.TwentyFourthColumn.Name = ResourceStringResolver.GetString(358726935)
        '
        'TwentyFifthColumn
        '
        Me.TwentyFifthColumn.Caption = ResourceStringResolver.GetString(358726859)
        Me.TwentyFifthColumn.FieldName = ResourceStringResolver.GetString(358726714)
        Me.TwentyFifthColumn.Name = ResourceStringResolver.GetString(358730102)
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Root"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ArticleGridItem, Me.ListGridItem, Me.SplitterItem, Me.CloseItem, Me.PrintItem, Me.BlankCountItem, Me.LookupGroup, Me.CustomizeItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Size = New System.Drawing.Size(1075, 501)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'ArticleGridItem
        '
        Me.ArticleGridItem.Control = Me.ArticleGridControl
        Me.ArticleGridItem.CustomizationFormText = "Articoli da Confermare"
        Me.ArticleGridItem.Location = New System.Drawing.Point(0, 0)
        Me.ArticleGridItem.Name = "Articoli da Confermare"
        Me.ArticleGridItem.Size = New System.Drawing.Size(721, 481)
        Me.ArticleGridItem.Text = "Articoli da Confermare"
        Me.ArticleGridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ArticleGridItem.TextToControlDistance = 0
        Me.ArticleGridItem.TextVisible = False
        '
        'ListGridItem
        '
        Me.ListGridItem.Control = Me.ListGridControl
        Me.ListGridItem.CustomizationFormText = "Articoli gia Stampati"
        Me.ListGridItem.Location = New System.Drawing.Point(726, 0)
        Me.ListGridItem.Name = "Articoli gia Stampati"
        Me.ListGridItem.Size = New System.Drawing.Size(329, 300)
        Me.ListGridItem.Text = "Articoli gia Stampati"
        Me.ListGridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ListGridItem.TextToControlDistance = 0
        Me.ListGridItem.TextVisible = False
        '
        'SplitterItem
        '
        Me.SplitterItem.AllowHotTrack = True
        Me.SplitterItem.CustomizationFormText = "SplitterItem1"
        Me.SplitterItem.Location = New System.Drawing.Point(721, 0)
        Me.SplitterItem.Name = "SplitterItem1"
        Me.SplitterItem.Size = New System.Drawing.Size(5, 481)
        '
        'CloseItem
        '
        Me.CloseItem.Control = Me.CloseButton
        Me.CloseItem.CustomizationFormText = "Simbolo Rottura Carta"
        Me.CloseItem.Location = New System.Drawing.Point(777, 439)
        Me.CloseItem.Name = "Simbolo Rottura Carta"
        Me.CloseItem.Size = New System.Drawing.Size(123, 42)
        Me.CloseItem.Text = "Simbolo Rottura Carta"
        Me.CloseItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CloseItem.TextToControlDistance = 0
        Me.CloseItem.TextVisible = False
        '
        'PrintItem
        '
        Me.PrintItem.Control = Me.PrintButton
        Me.PrintItem.CustomizationFormText = ResourceStringResolver.GetString(358955639)
        Me.PrintItem.Location = New System.Drawing.Point(900, 439)
        Me.PrintItem.Name = ResourceStringResolver.GetString(358955639)
        Me.PrintItem.Size = New System.Drawing.Size(155, 42)
        Me.PrintItem.Text = ResourceStringResolver.GetString(358955639)
        Me.PrintItem.TextSize = New System.Drawing.Size(0, 0)
        Me.PrintItem.TextToControlDistance = 0
        Me.PrintItem.TextVisible = False
        '
        'BlankCountItem
        '
        Me.BlankCountItem.Control = Me.BlankCountEdit
        Me.BlankCountItem.CustomizationFormText = "Qtà Omaggio :"
        Me.BlankCountItem.Location = New System.Drawing.Point(726, 415)
        Me.BlankCountItem.Name = "LayoutControlItem_ApriCarattere"
        Me.BlankCountItem.Size = New System.Drawing.Size(329, 24)
        Me.BlankCountItem.Text = "Qtà Omaggio :"
        Me.BlankCountItem.TextSize = New System.Drawing.Size(134, 13)
        '
        'LookupGroup
        '
        Me.LookupGroup.CustomizationFormText = "Listini"
        Me.LookupGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.Listino1Item, Me.Listino2Item, Me.Listino3Item})
        Me.LookupGroup.Location = New System.Drawing.Point(726, 300)
        Me.LookupGroup.Name = "layoutControlGroup2"
        Me.LookupGroup.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignLocal
        Me.LookupGroup.Size = New System.Drawing.Size(329, 115)
        Me.LookupGroup.Text = "Listini"
        '
        'Listino1Item
        '
        Me.Listino1Item.Control = Me.Listino1Edit
        Me.Listino1Item.CustomizationFormText = ResourceStringResolver.GetString(358955436)
        Me.Listino1Item.Location = New System.Drawing.Point(0, 0)
        Me.Listino1Item.Name = "layoutControlItem17"
        Me.Listino1Item.Size = New System.Drawing.Size(305, 24)
        Me.Listino1Item.Text = ResourceStringResolver.GetString(358955436)
        Me.Listino1Item.TextSize = New System.Drawing.Size(39, 13)
        '
        'Listino2Item
        '
        Me.Listino2Item.Control = Me.Listino2Edit
        Me.Listino2Item.CustomizationFormText = ResourceStringResolver.GetString(358955420)
        Me.Listino2Item.Location = New System.Drawing.Point(0, 24)
        Me.Listino2Item.Name = "LayoutControlItem_lkpListino2"
        Me.Listino2Item.Size = New System.Drawing.Size(305, 24)
        Me.Listino2Item.Text = ResourceStringResolver.GetString(358955420)
        Me.Listino2Item.TextSize = New System.Drawing.Size(39, 13)
        '
        'Listino3Item
        '
        Me.Listino3Item.Control = Me.Listino3Edit
        Me.Listino3Item.CustomizationFormText = ResourceStringResolver.GetString(358955404)
        Me.Listino3Item.Location = New System.Drawing.Point(0, 48)
        Me.Listino3Item.Name = "LayoutControlItem_lkpListino3"
        Me.Listino3Item.Size = New System.Drawing.Size(305, 24)
        Me.Listino3Item.Text = ResourceStringResolver.GetString(358955404)
        Me.Listino3Item.TextSize = New System.Drawing.Size(39, 13)
        '
        'CustomizeItem
        '
        Me.CustomizeItem.Control = Me.CustomizeButton
        Me.CustomizeItem.CustomizationFormText = ResourceStringResolver.GetString(358644883)
        Me.CustomizeItem.Location = New System.Drawing.Point(726, 439)
        Me.CustomizeItem.Name = ResourceStringResolver.GetString(358644883)
        Me.CustomizeItem.Size = New System.Drawing.Size(51, 42)
        Me.CustomizeItem.Text = ResourceStringResolver.GetString(358644883)
        Me.CustomizeItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CustomizeItem.TextToControlDistance = 0
        Me.CustomizeItem.TextVisible = False
        '
        'ReportCollection
        '
        Me.ReportCollection.ObjectType = GetType(CALTEVEX.COM.dati.reports)
        Me.ReportCollection.Session = Me.Session
        '
        'ArticlePrintForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.ClientSize = New System.Drawing.Size(1075, 501)
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = "Stampa_Articoli"
        Me.Text = ResourceStringResolver.GetString(358622272)
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticleCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.Listino3Edit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ListinoView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Listino2Edit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Listino1Edit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BlankCountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ListGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ListGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticleGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticleGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticleGridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ListGridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CloseItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BlankCountItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookupGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Listino1Item, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Listino2Item, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Listino3Item, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomizeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReportCollection, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Session As DevExpress.Xpo.Session
    Friend WithEvents ArticleCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ListGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents ListGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ArticleGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents ArticleGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ArticleGridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ListGridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SplitterItem As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents CloseItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PrintItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ReportCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents KeyColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FirstColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SecondColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ThirdColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FourthColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FifthColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SixthColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SeventhColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EighthColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents NinthColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents BlankCountEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents BlankCountItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TenthColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EleventhColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TwelfthColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ThirteenthColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FourteenthColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FifteenthColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SixteenthColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SeventeenthColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EighteenthColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents NineteenthColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TwentiethColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Listino3Edit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ListinoView As DevExpress.Xpo.XPView
    Friend WithEvents Listino2Edit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Listino1Edit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LookupGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents Listino1Item As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Listino2Item As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Listino3Item As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TwentyFirstColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TwentySecondColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CustomizeButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CustomizeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TwentyThirdColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TwentyFourthColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TwentyFifthColumn As DevExpress.XtraGrid.Columns.GridColumn
End Class
