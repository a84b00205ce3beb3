<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PaymentForm2
    Inherits MainForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.CartaDiCredito = New DevExpress.XtraEditors.CheckButton()
        Me.Bancomat = New DevExpress.XtraEditors.CheckButton()
        Me.Contanti = New DevExpress.XtraEditors.CheckButton()
        Me.cbCliente = New DevExpress.XtraEditors.LookUpEdit()
        Me.xpClienti = New DevExpress.Xpo.XPCollection(Me.components)
        Me.Xpo = New DevExpress.Xpo.Session(Me.components)
        Me.cbListino = New DevExpress.XtraEditors.LookUpEdit()
        Me.xpListini = New DevExpress.Xpo.XPCollection(Me.components)
        Me.cbTipoDocumento = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.bOK = New DevExpress.XtraEditors.SimpleButton()
        Me.bCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.textSconto = New DevExpress.XtraEditors.TextEdit()
        Me.textSpese = New DevExpress.XtraEditors.TextEdit()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DxValidationProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.cbCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xpClienti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Xpo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbListino.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xpListini, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbTipoDocumento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textSconto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textSpese.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.CartaDiCredito)
        Me.LayoutControl1.Controls.Add(Me.Bancomat)
        Me.LayoutControl1.Controls.Add(Me.Contanti)
        Me.LayoutControl1.Controls.Add(Me.cbCliente)
        Me.LayoutControl1.Controls.Add(Me.cbListino)
        Me.LayoutControl1.Controls.Add(Me.cbTipoDocumento)
        Me.LayoutControl1.Controls.Add(Me.bOK)
        Me.LayoutControl1.Controls.Add(Me.bCancel)
        Me.LayoutControl1.Controls.Add(Me.textSconto)
        Me.LayoutControl1.Controls.Add(Me.textSpese)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = ResourceStringResolver.GetString(358643298)
        Me.LayoutControl1.Root = Me.Root
        Me.LayoutControl1.Size = New System.Drawing.Size(674, 319)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = ResourceStringResolver.GetString(358643298)
        '
        'CartaDiCredito
        '
        Me.CartaDiCredito.GroupIndex = 1
        Me.CartaDiCredito.Image = ImageResources.CreditCardIcon
        Me.CartaDiCredito.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.CartaDiCredito.Location = New System.Drawing.Point(447, 139)
        Me.CartaDiCredito.Name = ResourceStringResolver.GetString(358902735)
        Me.CartaDiCredito.Size = New System.Drawing.Size(203, 71)
        Me.CartaDiCredito.StyleController = Me.LayoutControl1
        Me.CartaDiCredito.TabIndex = 12
        Me.CartaDiCredito.TabStop = False
        Me.CartaDiCredito.Text = ResourceStringResolver.GetString(358730806)
        '
        'Bancomat
        '
        Me.Bancomat.GroupIndex = 1
        Me.Bancomat.Image = ImageResources.BancomatIcon
        Me.Bancomat.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.Bancomat.Location = New System.Drawing.Point(228, 139)
        Me.Bancomat.Name = ResourceStringResolver.GetString(358902590)
        Me.Bancomat.Size = New System.Drawing.Size(215, 71)
        Me.Bancomat.StyleController = Me.LayoutControl1
        Me.Bancomat.TabIndex = 11
        Me.Bancomat.TabStop = False
        Me.Bancomat.Text = ResourceStringResolver.GetString(358902572)
        '
        'Contanti
        '
        Me.Contanti.Checked = True
        Me.Contanti.GroupIndex = 1
        Me.Contanti.Image = ImageResources.CashIcon
        Me.Contanti.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.Contanti.Location = New System.Drawing.Point(24, 139)
        Me.Contanti.Name = ResourceStringResolver.GetString(358902559)
        Me.Contanti.Size = New System.Drawing.Size(200, 71)
        Me.Contanti.StyleController = Me.LayoutControl1
        Me.Contanti.TabIndex = 10
        Me.Contanti.Text = ResourceStringResolver.GetString(358671146)
        '
        'cbCliente
        '
        Me.cbCliente.Location = New System.Drawing.Point(93, 84)
        Me.cbCliente.Name = ResourceStringResolver.GetString(358724973)
        Me.cbCliente.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbCliente.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618881), ResourceStringResolver.GetString(358724979), 50, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 120, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.cbCliente.Properties.DataSource = Me.xpClienti
        Me.cbCliente.Properties.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.cbCliente.Properties.ValueMember = ResourceStringResolver.GetString(358619135)
        Me.cbCliente.Size = New System.Drawing.Size(569, 20)
        Me.cbCliente.StyleController = Me.LayoutControl1
        Me.cbCliente.TabIndex = 10
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = ResourceStringResolver.GetString(358902541)
        Me.DxValidationProvider1.SetValidationRule(Me.cbCliente, ConditionValidationRule1)
        '
        'xpClienti
        '
        Me.xpClienti.ObjectType = GetType(CALTEVEX.COM.dati.Dipartimenti)
        Me.xpClienti.Session = Me.Xpo
        '
        'Xpo
        '
        Me.Xpo.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Xpo.TrackPropertiesModifications = False
        '
        'cbListino
        '
        Me.cbListino.Location = New System.Drawing.Point(93, 60)
        Me.cbListino.Name = ResourceStringResolver.GetString(358902633)
        Me.cbListino.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbListino.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358725077), ResourceStringResolver.GetString(358725081), 39, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358618943), ResourceStringResolver.GetString(358618943), 100, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(ResourceStringResolver.GetString(358686377), ResourceStringResolver.GetString(358686377), 67, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far)})
        Me.cbListino.Properties.DataSource = Me.xpListini
        Me.cbListino.Properties.DisplayMember = ResourceStringResolver.GetString(358618943)
        Me.cbListino.Properties.ValueMember = ResourceStringResolver.GetString(358619135)
        Me.cbListino.Size = New System.Drawing.Size(569, 20)
        Me.cbListino.StyleController = Me.LayoutControl1
        Me.cbListino.TabIndex = 9
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = ResourceStringResolver.GetString(358902596)
        Me.DxValidationProvider1.SetValidationRule(Me.cbListino, ConditionValidationRule2)
        '
        'xpListini
        '
        Me.xpListini.ObjectType = GetType(CALTEVEX.COM.dati.codiciIVA)
        Me.xpListini.Session = Me.Xpo
        '
        'cbTipoDocumento
        '
        Me.cbTipoDocumento.EditValue = ResourceStringResolver.GetString(358891577)
        Me.cbTipoDocumento.EnterMoveNextControl = True
        Me.cbTipoDocumento.Location = New System.Drawing.Point(93, 36)
        Me.cbTipoDocumento.Name = ResourceStringResolver.GetString(358864601)
        Me.cbTipoDocumento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbTipoDocumento.Properties.Items.AddRange(New Object() {ResourceStringResolver.GetString(358891577), ResourceStringResolver.GetString(358710654), ResourceStringResolver.GetString(358712097)})
        Me.cbTipoDocumento.Size = New System.Drawing.Size(569, 20)
        Me.cbTipoDocumento.StyleController = Me.LayoutControl1
        Me.cbTipoDocumento.TabIndex = 8
        '
        'bOK
        '
        Me.bOK.Image = ImageResources.OkIcon
        Me.bOK.Location = New System.Drawing.Point(338, 269)
        Me.bOK.Name = ResourceStringResolver.GetString(358768534)
        Me.bOK.Size = New System.Drawing.Size(324, 38)
        Me.bOK.StyleController = Me.LayoutControl1
        Me.bOK.TabIndex = 7
        Me.bOK.Text = ResourceStringResolver.GetString(358810362)
        '
        'bCancel
        '
        Me.bCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bCancel.Image = ImageResources.CancelIcon
        Me.bCancel.Location = New System.Drawing.Point(12, 269)
        Me.bCancel.Name = ResourceStringResolver.GetString(358728440)
        Me.bCancel.Size = New System.Drawing.Size(322, 38)
        Me.bCancel.StyleController = Me.LayoutControl1
        Me.bCancel.TabIndex = 6
        Me.bCancel.TabStop = False
        Me.bCancel.Text = ResourceStringResolver.GetString(358632549)
        '
        'textSconto
        '
        Me.textSconto.EnterMoveNextControl = True
        Me.textSconto.Location = New System.Drawing.Point(419, 12)
        Me.textSconto.Name = ResourceStringResolver.GetString(358902437)
        Me.textSconto.Properties.DisplayFormat.FormatString = ResourceStringResolver.GetString(358686254)
        Me.textSconto.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.textSconto.Properties.EditFormat.FormatString = ResourceStringResolver.GetString(358686254)
        Me.textSconto.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.textSconto.Size = New System.Drawing.Size(243, 20)
        Me.textSconto.StyleController = Me.LayoutControl1
        Me.textSconto.TabIndex = 5
        '
        'textSpese
        '
        Me.textSpese.EnterMoveNextControl = True
        Me.textSpese.Location = New System.Drawing.Point(93, 12)
        Me.textSpese.Name = ResourceStringResolver.GetString(358827191)
        Me.textSpese.Properties.DisplayFormat.FormatString = ResourceStringResolver.GetString(358634584)
        Me.textSpese.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.textSpese.Properties.EditFormat.FormatString = ResourceStringResolver.GetString(358681569)
        Me.textSpese.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.textSpese.Size = New System.Drawing.Size(241, 20)
        Me.textSpese.StyleController = Me.LayoutControl1
        Me.textSpese.TabIndex = 4
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.Greater
        ConditionValidationRule3.ErrorText = ResourceStringResolver.GetString(358902430)
        ConditionValidationRule3.Value1 = New Decimal(New Integer() {0, 0, 0, 0})
        Me.DxValidationProvider1.SetValidationRule(Me.textSpese, ConditionValidationRule3)
        '
        'Root
        '
        Me.Root.CustomizationFormText = ResourceStringResolver.GetString(358645110)
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.EmptySpaceItem1, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem2, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlGroup1})
        Me.Root.Location = New System.Drawing.Point(0, 0)
        Me.Root.Name = ResourceStringResolver.GetString(358631559)
        Me.Root.Size = New System.Drawing.Size(674, 319)
        Me.Root.Text = ResourceStringResolver.GetString(358631559)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.textSpese
        Me.LayoutControlItem1.CustomizationFormText = ResourceStringResolver.GetString(358825555)
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = ResourceStringResolver.GetString(358645100)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(326, 24)
        Me.LayoutControlItem1.Text = ResourceStringResolver.GetString(358902516)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(78, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = ResourceStringResolver.GetString(358643858)
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 214)
        Me.EmptySpaceItem1.Name = ResourceStringResolver.GetString(358643858)
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(654, 43)
        Me.EmptySpaceItem1.Text = ResourceStringResolver.GetString(358643858)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.bCancel
        Me.LayoutControlItem4.CustomizationFormText = ResourceStringResolver.GetString(358644922)
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 257)
        Me.LayoutControlItem4.Name = ResourceStringResolver.GetString(358644922)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(326, 42)
        Me.LayoutControlItem4.Text = ResourceStringResolver.GetString(358644922)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.bOK
        Me.LayoutControlItem5.CustomizationFormText = ResourceStringResolver.GetString(358644883)
        Me.LayoutControlItem5.Location = New System.Drawing.Point(326, 257)
        Me.LayoutControlItem5.Name = ResourceStringResolver.GetString(358644883)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(328, 42)
        Me.LayoutControlItem5.Text = ResourceStringResolver.GetString(358644883)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.cbTipoDocumento
        Me.LayoutControlItem6.CustomizationFormText = ResourceStringResolver.GetString(358841785)
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem6.Name = ResourceStringResolver.GetString(358864478)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(654, 24)
        Me.LayoutControlItem6.Text = ResourceStringResolver.GetString(358841785)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(78, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.textSconto
        Me.LayoutControlItem2.CustomizationFormText = ResourceStringResolver.GetString(358902510)
        Me.LayoutControlItem2.Location = New System.Drawing.Point(326, 0)
        Me.LayoutControlItem2.Name = ResourceStringResolver.GetString(358645061)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(328, 24)
        Me.LayoutControlItem2.Text = ResourceStringResolver.GetString(358902510)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(78, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.cbListino
        Me.LayoutControlItem7.CustomizationFormText = ResourceStringResolver.GetString(358725017)
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem7.Name = ResourceStringResolver.GetString(358644961)
        Me.LayoutControlItem7.Size = New System.Drawing.Size(654, 24)
        Me.LayoutControlItem7.Text = ResourceStringResolver.GetString(358725017)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(78, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.cbCliente
        Me.LayoutControlItem8.CustomizationFormText = ResourceStringResolver.GetString(358724927)
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem8.Name = ResourceStringResolver.GetString(358644934)
        Me.LayoutControlItem8.Size = New System.Drawing.Size(654, 24)
        Me.LayoutControlItem8.Text = ResourceStringResolver.GetString(358691699)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(78, 13)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = ResourceStringResolver.GetString(358902492)
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem9, Me.LayoutControlItem10})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlGroup1.Name = ResourceStringResolver.GetString(358902320)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(654, 118)
        Me.LayoutControlGroup1.Text = ResourceStringResolver.GetString(358902492)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.Contanti
        Me.LayoutControlItem3.CustomizationFormText = ResourceStringResolver.GetString(358644799)
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = ResourceStringResolver.GetString(358644799)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(204, 75)
        Me.LayoutControlItem3.Text = ResourceStringResolver.GetString(358644799)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.Bancomat
        Me.LayoutControlItem9.CustomizationFormText = ResourceStringResolver.GetString(358644039)
        Me.LayoutControlItem9.Location = New System.Drawing.Point(204, 0)
        Me.LayoutControlItem9.Name = ResourceStringResolver.GetString(358644039)
        Me.LayoutControlItem9.Size = New System.Drawing.Size(219, 75)
        Me.LayoutControlItem9.Text = ResourceStringResolver.GetString(358644039)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextToControlDistance = 0
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.CartaDiCredito
        Me.LayoutControlItem10.CustomizationFormText = ResourceStringResolver.GetString(358643900)
        Me.LayoutControlItem10.Location = New System.Drawing.Point(423, 0)
        Me.LayoutControlItem10.Name = ResourceStringResolver.GetString(358643900)
        Me.LayoutControlItem10.Size = New System.Drawing.Size(207, 75)
        Me.LayoutControlItem10.Text = ResourceStringResolver.GetString(358643900)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextToControlDistance = 0
        Me.LayoutControlItem10.TextVisible = False
        '
        'PaymentForm2
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(674, 319)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = ResourceStringResolver.GetString(358902295)
        Me.Text = ResourceStringResolver.GetString(358902282)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.cbCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xpClienti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Xpo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbListino.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xpListini, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbTipoDocumento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textSconto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textSpese.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents cbTipoDocumento As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents bOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents bCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents textSconto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents textSpese As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DxValidationProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents cbCliente As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents cbListino As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Xpo As DevExpress.Xpo.Session
    Friend WithEvents xpListini As DevExpress.Xpo.XPCollection
    Friend WithEvents xpClienti As DevExpress.Xpo.XPCollection
    Friend WithEvents Contanti As DevExpress.XtraEditors.CheckButton
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Bancomat As DevExpress.XtraEditors.CheckButton
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CartaDiCredito As DevExpress.XtraEditors.CheckButton
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
End Class
