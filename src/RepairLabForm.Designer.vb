<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class RepairLabForm
    Inherits ToolbarForm

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso (Me.components IsNot Nothing) Then
            Me.components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

#Region "Codice generato da Progettazione Windows Form"

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.centroBuffet = New DevExpress.Xpo.XPCollection(Me.components)
        Me.DataLayoutControl1 = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TextBarcode = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.Root_Group = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TextTipo = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TextNominativo = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TextEmail = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TextTelefono = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TextCitta = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TextCap = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TextQuantitaKg = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TextPrezzoKg = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TextNote = New DevExpress.XtraEditors.MemoEdit()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.centroBuffet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DataLayoutControl1.SuspendLayout()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBarcode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root_Group, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextTipo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextNominativo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextTelefono.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextCitta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextCap.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextQuantitaKg.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextPrezzoKg.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextNote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'centroBuffet
        '
        Me.centroBuffet.LoadingEnabled = False
        Me.centroBuffet.ObjectType = GetType(CALTEVEX.COM.dati.riparazioneLaboratorio)
        Me.centroBuffet.Session = Me.GetSession()
        '
        'DataLayoutControl1
        '
        Me.DataLayoutControl1.Controls.Add(Me.TextBarcode)
        Me.DataLayoutControl1.Controls.Add(Me.TextTipo)
        Me.DataLayoutControl1.Controls.Add(Me.TextNominativo)
        Me.DataLayoutControl1.Controls.Add(Me.TextEmail)
        Me.DataLayoutControl1.Controls.Add(Me.TextTelefono)
        Me.DataLayoutControl1.Controls.Add(Me.TextCitta)
        Me.DataLayoutControl1.Controls.Add(Me.TextCap)
        Me.DataLayoutControl1.Controls.Add(Me.TextQuantitaKg)
        Me.DataLayoutControl1.Controls.Add(Me.TextPrezzoKg)
        Me.DataLayoutControl1.Controls.Add(Me.TextEdit1)
        Me.DataLayoutControl1.Controls.Add(Me.TextNote)
        Me.DataLayoutControl1.DataSource = Me.centroBuffet
        Me.DataLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataLayoutControl1.Location = New System.Drawing.Point(0, 55)
        Me.DataLayoutControl1.Name = "DataLayoutControl1"
        Me.DataLayoutControl1.Root = Me.Root
        Me.DataLayoutControl1.Size = New System.Drawing.Size(883, 366)
        Me.DataLayoutControl1.TabIndex = 5
        Me.DataLayoutControl1.Text = "DataLayoutControl1"
        '
        'Root
        '
        Me.Root.CustomizationFormText = "Root"
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.Root_Group})
        Me.Root.Location = New System.Drawing.Point(0, 0)
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(883, 366)
        Me.Root.Text = "Root"
        Me.Root.TextVisible = False
        '
        'TextBarcode
        '
        Me.TextBarcode.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.centroBuffet, "barcode", True))
        Me.TextBarcode.Location = New System.Drawing.Point(83, 12)
        Me.TextBarcode.MenuManager = Me.GetBarManager()
        Me.TextBarcode.Name = "TextBarcode"
        Me.TextBarcode.Size = New System.Drawing.Size(788, 20)
        Me.TextBarcode.StyleController = Me.DataLayoutControl1
        Me.TextBarcode.TabIndex = 4
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.TextBarcode
        Me.LayoutControlItem1.CustomizationFormText = "barcode"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "liBarcode"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(863, 24)
        Me.LayoutControlItem1.Text = "barcode"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(67, 13)
        '
        'Root_Group
        '
        Me.Root_Group.AllowDrawBackground = False
        Me.Root_Group.CustomizationFormText = "Root_Group"
        Me.Root_Group.GroupBordersVisible = False
        Me.Root_Group.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem6, Me.LayoutControlItem8, Me.LayoutControlItem11, Me.LayoutControlItem10, Me.EmptySpaceItem1, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem7, Me.LayoutControlItem9})
        Me.Root_Group.Location = New System.Drawing.Point(0, 0)
        Me.Root_Group.Name = "Root_Group"
        Me.Root_Group.Size = New System.Drawing.Size(863, 346)
        Me.Root_Group.Text = "Root_Group"
        '
        'TextTipo
        '
        Me.TextTipo.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.centroBuffet, "tipo", True))
        Me.TextTipo.Location = New System.Drawing.Point(83, 36)
        Me.TextTipo.MenuManager = Me.GetBarManager()
        Me.TextTipo.Name = "TextTipo"
        Me.TextTipo.Size = New System.Drawing.Size(788, 20)
        Me.TextTipo.StyleController = Me.DataLayoutControl1
        Me.TextTipo.TabIndex = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.TextTipo
        Me.LayoutControlItem2.CustomizationFormText = "tipo"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem2.Name = "liTipo"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(863, 24)
        Me.LayoutControlItem2.Text = "tipo"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(67, 13)
        '
        'TextNominativo
        '
        Me.TextNominativo.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.centroBuffet, "nominativo", True))
        Me.TextNominativo.Location = New System.Drawing.Point(83, 60)
        Me.TextNominativo.MenuManager = Me.GetBarManager()
        Me.TextNominativo.Name = "TextNominativo"
        Me.TextNominativo.Size = New System.Drawing.Size(63, 20)
        Me.TextNominativo.StyleController = Me.DataLayoutControl1
        Me.TextNominativo.TabIndex = 6
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.TextNominativo
        Me.LayoutControlItem3.CustomizationFormText = "nominativo"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem3.Name = "liNominativo"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(138, 24)
        Me.LayoutControlItem3.Text = "nominativo"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(67, 13)
        '
        'TextEmail
        '
        Me.TextEmail.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.centroBuffet, "email", True))
        Me.TextEmail.Location = New System.Drawing.Point(221, 60)
        Me.TextEmail.MenuManager = Me.GetBarManager()
        Me.TextEmail.Name = "TextEmail"
        Me.TextEmail.Size = New System.Drawing.Size(500, 20)
        Me.TextEmail.StyleController = Me.DataLayoutControl1
        Me.TextEmail.TabIndex = 7
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.TextEmail
        Me.LayoutControlItem4.CustomizationFormText = ResourceStringResolver.GetString(358681013)
        Me.LayoutControlItem4.Location = New System.Drawing.Point(138, 48)
        Me.LayoutControlItem4.Name = "liEMailNominativo"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(575, 24)
        Me.LayoutControlItem4.Text = ResourceStringResolver.GetString(358681013)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(67, 13)
        '
        'TextTelefono
        '
        Me.TextTelefono.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.centroBuffet, "telefono", True))
        Me.TextTelefono.Location = New System.Drawing.Point(796, 60)
        Me.TextTelefono.MenuManager = Me.GetBarManager()
        Me.TextTelefono.Name = "TextTelefono"
        Me.TextTelefono.Properties.MaxLength = 0
        Me.TextTelefono.Size = New System.Drawing.Size(75, 20)
        Me.TextTelefono.StyleController = Me.DataLayoutControl1
        Me.TextTelefono.TabIndex = 8
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.TextTelefono
        Me.LayoutControlItem5.CustomizationFormText = "telefono"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(713, 48)
        Me.LayoutControlItem5.Name = "liTelefono"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(150, 24)
        Me.LayoutControlItem5.Text = "telefono"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(67, 13)
        '
        'TextCitta
        '
        Me.TextCitta.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.centroBuffet, "citta", True))
        Me.TextCitta.Location = New System.Drawing.Point(83, 84)
        Me.TextCitta.MenuManager = Me.GetBarManager()
        Me.TextCitta.Name = "TextCitta"
        Me.TextCitta.Size = New System.Drawing.Size(356, 20)
        Me.TextCitta.StyleController = Me.DataLayoutControl1
        Me.TextCitta.TabIndex = 9
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.TextCitta
        Me.LayoutControlItem6.CustomizationFormText = ResourceStringResolver.GetString(358681017)
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem6.Name = "liCittaNominativo"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(431, 24)
        Me.LayoutControlItem6.Text = ResourceStringResolver.GetString(358681017)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(67, 13)
        '
        'TextCap
        '
        Me.TextCap.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.centroBuffet, "cap", True))
        Me.TextCap.Location = New System.Drawing.Point(514, 84)
        Me.TextCap.MenuManager = Me.GetBarManager()
        Me.TextCap.Name = "TextCap"
        Me.TextCap.Size = New System.Drawing.Size(357, 20)
        Me.TextCap.StyleController = Me.DataLayoutControl1
        Me.TextCap.TabIndex = 10
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.TextCap
        Me.LayoutControlItem7.CustomizationFormText = ResourceStringResolver.GetString(358827080)
        Me.LayoutControlItem7.Location = New System.Drawing.Point(431, 72)
        Me.LayoutControlItem7.Name = "liCap"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(432, 24)
        Me.LayoutControlItem7.Text = ResourceStringResolver.GetString(358827080)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(67, 13)
        '
        'TextQuantitaKg
        '
        Me.TextQuantitaKg.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.centroBuffet, ResourceStringResolver.GetString(358799665), True))
        Me.TextQuantitaKg.Location = New System.Drawing.Point(83, 108)
        Me.TextQuantitaKg.MenuManager = Me.GetBarManager()
        Me.TextQuantitaKg.Name = "TextQuantitaKg"
        Me.TextQuantitaKg.Size = New System.Drawing.Size(356, 20)
        Me.TextQuantitaKg.StyleController = Me.DataLayoutControl1
        Me.TextQuantitaKg.TabIndex = 11
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.TextQuantitaKg
        Me.LayoutControlItem8.CustomizationFormText = ResourceStringResolver.GetString(358799665)
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem8.Name = "peso"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(431, 24)
        Me.LayoutControlItem8.Text = ResourceStringResolver.GetString(358799665)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(67, 13)
        '
        'TextPrezzoKg
        '
        Me.TextPrezzoKg.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.centroBuffet, "sku", True))
        Me.TextPrezzoKg.Location = New System.Drawing.Point(514, 108)
        Me.TextPrezzoKg.MenuManager = Me.GetBarManager()
        Me.TextPrezzoKg.Name = "TextPrezzoKg"
        Me.TextPrezzoKg.Size = New System.Drawing.Size(357, 20)
        Me.TextPrezzoKg.StyleController = Me.DataLayoutControl1
        Me.TextPrezzoKg.TabIndex = 12
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.TextPrezzoKg
        Me.LayoutControlItem9.CustomizationFormText = "riferimento"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(431, 96)
        Me.LayoutControlItem9.Name = "rifermintoNominativo"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(432, 24)
        Me.LayoutControlItem9.Text = "riferimento"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(67, 13)
        '
        'TextEdit1
        '
        Me.TextEdit1.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.centroBuffet, ResourceStringResolver.GetString(358695877), True))
        Me.TextEdit1.Location = New System.Drawing.Point(83, 132)
        Me.TextEdit1.MenuManager = Me.GetBarManager()
        Me.TextEdit1.Name = ResourceStringResolver.GetString(358820957)
        Me.TextEdit1.Size = New System.Drawing.Size(788, 20)
        Me.TextEdit1.StyleController = Me.DataLayoutControl1
        Me.TextEdit1.TabIndex = 13
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.TextEdit1
        Me.LayoutControlItem11.CustomizationFormText = ResourceStringResolver.GetString(358695877)
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem11.Name = ResourceStringResolver.GetString(358820371)
        Me.LayoutControlItem11.Size = New System.Drawing.Size(863, 24)
        Me.LayoutControlItem11.Text = ResourceStringResolver.GetString(358695877)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(67, 13)
        '
        'TextNote
        '
        Me.TextNote.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.centroBuffet, ResourceStringResolver.GetString(358821374), True))
        Me.TextNote.Location = New System.Drawing.Point(12, 173)
        Me.TextNote.MenuManager = Me.GetBarManager()
        Me.TextNote.Name = "TextNote"
        Me.TextNote.Size = New System.Drawing.Size(859, 171)
        Me.TextNote.StyleController = Me.DataLayoutControl1
        Me.TextNote.TabIndex = 14
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.TextNote
        Me.LayoutControlItem10.CustomizationFormText = ResourceStringResolver.GetString(358821374)
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 144)
        Me.LayoutControlItem10.Name = "note"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(863, 192)
        Me.LayoutControlItem10.Text = ResourceStringResolver.GetString(358821374)
        Me.LayoutControlItem10.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(67, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 336)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(863, 10)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'RepairLabForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(883, 448)
        Me.Controls.Add(Me.DataLayoutControl1)
        Me.Name = "riparazioneLaboratorioEditD"
        Me.Text = "riparazioneLaboratorioEditD"
        Me.Controls.SetChildIndex(Me.DataLayoutControl1, 0)
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.centroBuffet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataLayoutControl1.ResumeLayout(False)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBarcode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root_Group, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextTipo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextNominativo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextTelefono.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextCitta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextCap.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextQuantitaKg.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextPrezzoKg.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextNote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region

    Friend WithEvents centroBuffet As DevExpress.Xpo.XPCollection
    Friend WithEvents DataLayoutControl1 As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents TextBarcode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextTipo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextNominativo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEmail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextTelefono As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextCitta As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextCap As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextQuantitaKg As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextPrezzoKg As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextNote As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents Root_Group As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
End Class
