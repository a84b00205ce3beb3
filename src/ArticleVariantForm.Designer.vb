<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ArticleVariantForm
    Inherits MainForm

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
        Me.components = New System.ComponentModel.Container()
        Me.MainLayout = New DevExpress.XtraLayout.LayoutControl()
        Me.AddCoppaButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CoppaListBox = New DevExpress.XtraEditors.ListBoxControl()
        Me.SyncCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.FamilyLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.FamilyCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.Session = New DevExpress.Xpo.Session(Me.components)
        Me.ColorListBox = New DevExpress.XtraEditors.ListBoxControl()
        Me.AddColorButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ConfirmButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SizeCheckList = New DevExpress.XtraEditors.CheckedListBoxControl()
        Me.SizeCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.SystemLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SystemCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.DescriptionEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ArticleIdEdit = New DevExpress.XtraEditors.TextEdit()
        Me.MainLayoutGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ArticleIdItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DescriptionItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CancelItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ConfirmItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ColorAddItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ColorListItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FamilyItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SyncItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RightGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.CoppaItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CoppaAddItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LeftGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.SystemItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SizeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ColorCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.ArticleCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.CoppaCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.FeedbackSource = New DevExpress.Xpo.XPInstantFeedbackSource(Me.components)
        Me.CopySupplierCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.CopySupplierItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayout.SuspendLayout()
        CType(Me.CoppaListBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SyncCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FamilyLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FamilyCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorListBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SizeCheckList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SizeCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SystemLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SystemCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticleIdEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainLayoutGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticleIdItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ConfirmItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorAddItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorListItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FamilyItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SyncItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CoppaItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CoppaAddItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SystemItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SizeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticleCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CoppaCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CopySupplierCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CopySupplierItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainLayout
        '
        Me.MainLayout.Controls.Add(Me.CopySupplierCheck)
        Me.MainLayout.Controls.Add(Me.AddCoppaButton)
        Me.MainLayout.Controls.Add(Me.CoppaListBox)
        Me.MainLayout.Controls.Add(Me.SyncCheck)
        Me.MainLayout.Controls.Add(Me.FamilyLookUp)
        Me.MainLayout.Controls.Add(Me.ColorListBox)
        Me.MainLayout.Controls.Add(Me.AddColorButton)
        Me.MainLayout.Controls.Add(Me.ConfirmButton)
        Me.MainLayout.Controls.Add(Me.CancelButton)
        Me.MainLayout.Controls.Add(Me.SizeCheckList)
        Me.MainLayout.Controls.Add(Me.SystemLookUp)
        Me.MainLayout.Controls.Add(Me.DescriptionEdit)
        Me.MainLayout.Controls.Add(Me.ArticleIdEdit)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(0, 0)
        Me.MainLayout.Name = "lc"
        Me.MainLayout.OptionsFocus.AllowFocusReadonlyEditors = False
        Me.MainLayout.Root = Me.MainLayoutGroup
        Me.MainLayout.Size = New System.Drawing.Size(679, 432)
        Me.MainLayout.TabIndex = 0
        Me.MainLayout.Text = "lc"
        '
        'AddCoppaButton
        '
        Me.AddCoppaButton.Image = ImageResources.plus_blu_16
        Me.AddCoppaButton.Location = New System.Drawing.Point(498, 99)
        Me.AddCoppaButton.Name = "btnAggiungiARaggruppamento"
        Me.AddCoppaButton.Size = New System.Drawing.Size(169, 38)
        Me.AddCoppaButton.StyleController = Me.MainLayout
        Me.AddCoppaButton.TabIndex = 15
        Me.AddCoppaButton.Text = "aggiungi"
        '
        'CoppaListBox
        '
        Me.CoppaListBox.DisplayMember = "descrizione"
        Me.CoppaListBox.Location = New System.Drawing.Point(498, 157)
        Me.CoppaListBox.Name = "lbClassificazione"
        Me.CoppaListBox.Size = New System.Drawing.Size(169, 221)
        Me.CoppaListBox.StyleController = Me.MainLayout
        Me.CoppaListBox.TabIndex = 14
        '
        'SyncCheck
        '
        Me.SyncCheck.EditValue = True
        Me.SyncCheck.Location = New System.Drawing.Point(83, 76)
        Me.SyncCheck.Name = "tgSistema"
        Me.SyncCheck.Properties.Caption = "tg sistema"
        Me.SyncCheck.Size = New System.Drawing.Size(254, 19)
        Me.SyncCheck.StyleController = Me.MainLayout
        Me.SyncCheck.TabIndex = 13
        '
        'FamilyLookUp
        '
        Me.FamilyLookUp.Location = New System.Drawing.Point(83, 52)
        Me.FamilyLookUp.Name = "xleFamiglia"
        Me.FamilyLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.FamilyLookUp.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "descrizione", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("prezzoAcquistoIvato", "Prezzo acquisto ivato", 105, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far)})
        Me.FamilyLookUp.Properties.DataSource = Me.FamilyCollection
        Me.FamilyLookUp.Properties.DisplayMember = "descrizione"
        Me.FamilyLookUp.Properties.NullText = "<selezionare una voce>"
        Me.FamilyLookUp.Properties.ValueMember = "gid"
        Me.FamilyLookUp.Size = New System.Drawing.Size(584, 20)
        Me.FamilyLookUp.StyleController = Me.MainLayout
        Me.FamilyLookUp.TabIndex = 12
        '
        'FamilyCollection
        '
        Me.FamilyCollection.ObjectType = GetType(CALTEVEX.COM.dati.famiglia)
        Me.FamilyCollection.Session = Me.Session
        '
        'Session
        '
        Me.Session.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session.TrackPropertiesModifications = False
        '
        'ColorListBox
        '
        Me.ColorListBox.DisplayMember = "descrizione"
        Me.ColorListBox.Location = New System.Drawing.Point(314, 157)
        Me.ColorListBox.Name = "lbxColori"
        Me.ColorListBox.Size = New System.Drawing.Size(180, 221)
        Me.ColorListBox.StyleController = Me.MainLayout
        Me.ColorListBox.TabIndex = 5
        Me.ColorListBox.ValueMember = "gid"
        '
        'AddColorButton
        '
        Me.AddColorButton.Image = ImageResources.plus_blu_16
        Me.AddColorButton.Location = New System.Drawing.Point(314, 99)
        Me.AddColorButton.Name = "btnAggiungiColore"
        Me.AddColorButton.Size = New System.Drawing.Size(180, 38)
        Me.AddColorButton.StyleController = Me.MainLayout
        Me.AddColorButton.TabIndex = 11
        Me.AddColorButton.Text = "aggiungi"
        '
        'ConfirmButton
        '
        Me.ConfirmButton.Image = ImageResources.OkIcon
        Me.ConfirmButton.Location = New System.Drawing.Point(314, 382)
        Me.ConfirmButton.Name = "btnInserisciArticoli"
        Me.ConfirmButton.Size = New System.Drawing.Size(353, 38)
        Me.ConfirmButton.StyleController = Me.MainLayout
        Me.ConfirmButton.TabIndex = 9
        Me.ConfirmButton.Text = "inserisci articoli (F7)"
        '
        'CancelButton
        '
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Image = ImageResources.CancelIcon
        Me.CancelButton.Location = New System.Drawing.Point(12, 382)
        Me.CancelButton.Name = "btnAnnulla"
        Me.CancelButton.Size = New System.Drawing.Size(298, 38)
        Me.CancelButton.StyleController = Me.MainLayout
        Me.CancelButton.TabIndex = 8
        Me.CancelButton.Text = "annulla"
        '
        'SizeCheckList
        '
        Me.SizeCheckList.CheckOnClick = True
        Me.SizeCheckList.DataSource = Me.SizeCollection
        Me.SizeCheckList.DisplayMember = "descrizione"
        Me.SizeCheckList.Location = New System.Drawing.Point(12, 155)
        Me.SizeCheckList.Name = "lbxTaglieDisponibili"
        Me.SizeCheckList.Size = New System.Drawing.Size(298, 223)
        Me.SizeCheckList.StyleController = Me.MainLayout
        Me.SizeCheckList.TabIndex = 7
        Me.SizeCheckList.ValueMember = "gid"
        '
        'SizeCollection
        '
        Me.SizeCollection.ObjectType = GetType(CALTEVEX.COM.dati.taglia)
        Me.SizeCollection.Session = Me.Session
        Me.SizeCollection.Sorting.AddRange(New DevExpress.Xpo.SortProperty() {New DevExpress.Xpo.SortProperty("descrizione", DevExpress.Xpo.DB.SortingDirection.Ascending)})
        '
        'SystemLookUp
        '
        Me.SystemLookUp.Location = New System.Drawing.Point(12, 115)
        Me.SystemLookUp.Name = "xleTgSistema"
        Me.SystemLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.SystemLookUp.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "descrizione", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("prezzo", "prezzo", 31, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.SystemLookUp.Properties.DataSource = Me.SystemCollection
        Me.SystemLookUp.Properties.DisplayMember = "descrizione"
        Me.SystemLookUp.Properties.ValueMember = "gid"
        Me.SystemLookUp.Size = New System.Drawing.Size(298, 20)
        Me.SystemLookUp.StyleController = Me.MainLayout
        Me.SystemLookUp.TabIndex = 6
        '
        'SystemCollection
        '
        Me.SystemCollection.ObjectType = GetType(CALTEVEX.COM.dati.tgSistema)
        Me.SystemCollection.Session = Me.Session
        '
        'DescriptionEdit
        '
        Me.DescriptionEdit.Location = New System.Drawing.Point(136, 28)
        Me.DescriptionEdit.Name = "txtvalore"
        Me.DescriptionEdit.Properties.ReadOnly = True
        Me.DescriptionEdit.Size = New System.Drawing.Size(531, 20)
        Me.DescriptionEdit.StyleController = Me.MainLayout
        Me.DescriptionEdit.TabIndex = 5
        '
        'ArticleIdEdit
        '
        Me.ArticleIdEdit.Location = New System.Drawing.Point(12, 28)
        Me.ArticleIdEdit.Name = "txtCodice"
        Me.ArticleIdEdit.Properties.ReadOnly = True
        Me.ArticleIdEdit.Size = New System.Drawing.Size(120, 20)
        Me.ArticleIdEdit.StyleController = Me.MainLayout
        Me.ArticleIdEdit.TabIndex = 4
        '
        'MainLayoutGroup
        '
        Me.MainLayoutGroup.CustomizationFormText = "lgMaster"
        Me.MainLayoutGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.MainLayoutGroup.GroupBordersVisible = False
        Me.MainLayoutGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ArticleIdItem, Me.DescriptionItem, Me.CancelItem, Me.ConfirmItem, Me.ColorAddItem, Me.ColorListItem, Me.FamilyItem, Me.SyncItem, Me.RightGroup, Me.LeftGroup, Me.CopySupplierItem})
        Me.MainLayoutGroup.Location = New System.Drawing.Point(0, 0)
        Me.MainLayoutGroup.Name = "lgMaster"
        Me.MainLayoutGroup.Size = New System.Drawing.Size(679, 432)
        Me.MainLayoutGroup.Text = "lgMaster"
        Me.MainLayoutGroup.TextVisible = False
        '
        'ArticleIdItem
        '
        Me.ArticleIdItem.Control = Me.ArticleIdEdit
        Me.ArticleIdItem.CustomizationFormText = "codice"
        Me.ArticleIdItem.Location = New System.Drawing.Point(0, 0)
        Me.ArticleIdItem.Name = "lciCodice"
        Me.ArticleIdItem.Size = New System.Drawing.Size(124, 40)
        Me.ArticleIdItem.Text = "codice"
        Me.ArticleIdItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.ArticleIdItem.TextSize = New System.Drawing.Size(68, 13)
        '
        'DescriptionItem
        '
        Me.DescriptionItem.Control = Me.DescriptionEdit
        Me.DescriptionItem.CustomizationFormText = "valore"
        Me.DescriptionItem.Location = New System.Drawing.Point(124, 0)
        Me.DescriptionItem.Name = "lciValore"
        Me.DescriptionItem.Size = New System.Drawing.Size(535, 40)
        Me.DescriptionItem.Text = "valore"
        Me.DescriptionItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.DescriptionItem.TextSize = New System.Drawing.Size(68, 13)
        '
        'CancelItem
        '
        Me.CancelItem.Control = Me.CancelButton
        Me.CancelItem.CustomizationFormText = "lciAnnulla"
        Me.CancelItem.Location = New System.Drawing.Point(0, 370)
        Me.CancelItem.Name = "lciAnnulla"
        Me.CancelItem.Size = New System.Drawing.Size(302, 42)
        Me.CancelItem.Text = "lciAnnulla"
        Me.CancelItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelItem.TextToControlDistance = 0
        Me.CancelItem.TextVisible = False
        '
        'ConfirmItem
        '
        Me.ConfirmItem.Control = Me.ConfirmButton
        Me.ConfirmItem.CustomizationFormText = "lciConferma"
        Me.ConfirmItem.Location = New System.Drawing.Point(302, 370)
        Me.ConfirmItem.Name = "lciConferma"
        Me.ConfirmItem.Size = New System.Drawing.Size(357, 42)
        Me.ConfirmItem.Text = "lciConferma"
        Me.ConfirmItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ConfirmItem.TextToControlDistance = 0
        Me.ConfirmItem.TextVisible = False
        '
        'ColorAddItem
        '
        Me.ColorAddItem.Control = Me.AddColorButton
        Me.ColorAddItem.CustomizationFormText = "lciInserisci"
        Me.ColorAddItem.Location = New System.Drawing.Point(302, 87)
        Me.ColorAddItem.Name = "lciInserisci"
        Me.ColorAddItem.Size = New System.Drawing.Size(184, 42)
        Me.ColorAddItem.Text = "lciInserisci"
        Me.ColorAddItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ColorAddItem.TextToControlDistance = 0
        Me.ColorAddItem.TextVisible = False
        '
        'ColorListItem
        '
        Me.ColorListItem.Control = Me.ColorListBox
        Me.ColorListItem.CustomizationFormText = "lciColori"
        Me.ColorListItem.Location = New System.Drawing.Point(302, 129)
        Me.ColorListItem.Name = "lciColori"
        Me.ColorListItem.Size = New System.Drawing.Size(184, 241)
        Me.ColorListItem.Text = "colori"
        Me.ColorListItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.ColorListItem.TextSize = New System.Drawing.Size(68, 13)
        '
        'FamilyItem
        '
        Me.FamilyItem.Control = Me.FamilyLookUp
        Me.FamilyItem.CustomizationFormText = "famiglia"
        Me.FamilyItem.Location = New System.Drawing.Point(0, 40)
        Me.FamilyItem.Name = "lciFamiglia"
        Me.FamilyItem.Size = New System.Drawing.Size(659, 24)
        Me.FamilyItem.Text = "famiglia"
        Me.FamilyItem.TextSize = New System.Drawing.Size(68, 13)
        '
        'SyncItem
        '
        Me.SyncItem.Control = Me.SyncCheck
        Me.SyncItem.CustomizationFormText = "sincronizza"
        Me.SyncItem.Location = New System.Drawing.Point(0, 64)
        Me.SyncItem.Name = "lciSincronizza"
        Me.SyncItem.Size = New System.Drawing.Size(329, 23)
        Me.SyncItem.Text = "sincronizza"
        Me.SyncItem.TextSize = New System.Drawing.Size(68, 13)
        '
        'RightGroup
        '
        Me.RightGroup.CustomizationFormText = "lgTaglieETgSistema"
        Me.RightGroup.GroupBordersVisible = False
        Me.RightGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.CoppaItem, Me.CoppaAddItem})
        Me.RightGroup.Location = New System.Drawing.Point(486, 87)
        Me.RightGroup.Name = "lgTaglieETgSistema"
        Me.RightGroup.Size = New System.Drawing.Size(173, 283)
        Me.RightGroup.Text = "lgTaglieETgSistema"
        '
        'CoppaItem
        '
        Me.CoppaItem.Control = Me.CoppaListBox
        Me.CoppaItem.CustomizationFormText = "coppe"
        Me.CoppaItem.Location = New System.Drawing.Point(0, 42)
        Me.CoppaItem.Name = "lciCoppe"
        Me.CoppaItem.Size = New System.Drawing.Size(173, 241)
        Me.CoppaItem.Text = "coppe"
        Me.CoppaItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.CoppaItem.TextSize = New System.Drawing.Size(68, 13)
        '
        'CoppaAddItem
        '
        Me.CoppaAddItem.Control = Me.AddCoppaButton
        Me.CoppaAddItem.CustomizationFormText = "lciAggiungiCoppa"
        Me.CoppaAddItem.Location = New System.Drawing.Point(0, 0)
        Me.CoppaAddItem.Name = "lciAggiungiCoppa"
        Me.CoppaAddItem.Size = New System.Drawing.Size(173, 42)
        Me.CoppaAddItem.Text = "lciAggiungiCoppa"
        Me.CoppaAddItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CoppaAddItem.TextToControlDistance = 0
        Me.CoppaAddItem.TextVisible = False
        '
        'LeftGroup
        '
        Me.LeftGroup.CustomizationFormText = "lgOpzioniModello"
        Me.LeftGroup.GroupBordersVisible = False
        Me.LeftGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SystemItem, Me.SizeItem})
        Me.LeftGroup.Location = New System.Drawing.Point(0, 87)
        Me.LeftGroup.Name = "lgOpzioniModello"
        Me.LeftGroup.Size = New System.Drawing.Size(302, 283)
        Me.LeftGroup.Text = "lgOpzioniModello"
        '
        'SystemItem
        '
        Me.SystemItem.Control = Me.SystemLookUp
        Me.SystemItem.CustomizationFormText = "tgSistema"
        Me.SystemItem.Location = New System.Drawing.Point(0, 0)
        Me.SystemItem.Name = "lciTgSistema"
        Me.SystemItem.Size = New System.Drawing.Size(302, 40)
        Me.SystemItem.Text = "tgSistema"
        Me.SystemItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.SystemItem.TextSize = New System.Drawing.Size(68, 13)
        '
        'SizeItem
        '
        Me.SizeItem.Control = Me.SizeCheckList
        Me.SizeItem.CustomizationFormText = "taglie"
        Me.SizeItem.Location = New System.Drawing.Point(0, 40)
        Me.SizeItem.Name = "lciTaglie"
        Me.SizeItem.Size = New System.Drawing.Size(302, 243)
        Me.SizeItem.Text = "taglie"
        Me.SizeItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.SizeItem.TextSize = New System.Drawing.Size(68, 13)
        '
        'ColorCollection
        '
        Me.ColorCollection.ObjectType = GetType(CALTEVEX.COM.dati.colore)
        Me.ColorCollection.Session = Me.Session
        '
        'ArticleCollection
        '
        Me.ArticleCollection.LoadingEnabled = False
        Me.ArticleCollection.ObjectType = GetType(CALTEVEX.COM.dati.articolo)
        Me.ArticleCollection.Session = Me.Session
        '
        'CoppaCollection
        '
        Me.CoppaCollection.ObjectType = GetType(CALTEVEX.COM.dati.coppa)
        Me.CoppaCollection.Session = Me.Session
        '
        'CopySupplierCheck
        '
        Me.CopySupplierCheck.Location = New System.Drawing.Point(341, 76)
        Me.CopySupplierCheck.Name = "chkUsaCodiceFornitore"
        Me.CopySupplierCheck.Properties.Caption = "utilizza il codice fornitore come IdArticolo"
        Me.CopySupplierCheck.Size = New System.Drawing.Size(326, 19)
        Me.CopySupplierCheck.StyleController = Me.MainLayout
        Me.CopySupplierCheck.TabIndex = 16
        '
        'CopySupplierItem
        '
        Me.CopySupplierItem.Control = Me.CopySupplierCheck
        Me.CopySupplierItem.CustomizationFormText = "lciCodiceFornitore"
        Me.CopySupplierItem.Location = New System.Drawing.Point(329, 64)
        Me.CopySupplierItem.Name = "lciCodiceFornitore"
        Me.CopySupplierItem.Size = New System.Drawing.Size(330, 23)
        Me.CopySupplierItem.Text = "lciCodiceFornitore"
        Me.CopySupplierItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CopySupplierItem.TextToControlDistance = 0
        Me.CopySupplierItem.TextVisible = False
        '
        'ArticleVariantForm
        '
        Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.ClientSize = New System.Drawing.Size(679, 432)
        Me.Controls.Add(Me.MainLayout)
        Me.Name = "ArticleVariantForm"
        Me.Text = "Articolo con varianti"
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayout.ResumeLayout(False)
        CType(Me.CoppaListBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SyncCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FamilyLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FamilyCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Session, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorListBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SizeCheckList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SizeCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SystemLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SystemCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticleIdEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainLayoutGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticleIdItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ConfirmItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorAddItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorListItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FamilyItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SyncItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CoppaItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CoppaAddItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SystemItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SizeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticleCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CoppaCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CopySupplierCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CopySupplierItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainLayout As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents MainLayoutGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents Session As DevExpress.Xpo.Session
    Friend WithEvents ArticleCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents ArticleIdEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ArticleIdItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SystemLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents DescriptionEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DescriptionItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SystemItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SystemCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents SizeCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents SizeCheckList As DevExpress.XtraEditors.CheckedListBoxControl
    Friend WithEvents SizeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ConfirmButton As DevExpress.XtraEditors.SimpleButton
    Friend Shadows WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ConfirmItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ColorListBox As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents ColorCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents AddColorButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ColorAddItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ColorListItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FamilyLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents FamilyItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FamilyCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents SyncCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SyncItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents AddCoppaButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CoppaListBox As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents RightGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents CoppaItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CoppaAddItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CoppaCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents LeftGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents FeedbackSource As DevExpress.Xpo.XPInstantFeedbackSource
    Friend WithEvents CopySupplierCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CopySupplierItem As DevExpress.XtraLayout.LayoutControlItem
End Class
